' Spawns, moves, retires and hit-tests several pools of enemy shots. Each pool is a set of
' parallel arrays indexed by slot (x, y, dx, dy, dr, drt, acnt, active) plus one counter. Init
' clears a pool. Set raises the counter on each call and asks Put to fill the slot the counter
' names. Put places a free slot relative to a firing enemy's position, and Move steps each active
' slot by dx·cos(dr), dy·sin(dr). Move parks slots that leave the area at (-5550, -5550) and frees
' them, and sets ch_Jiki1_1_BonBon to 1 when a shot's test point lies inside the player's box.
Imports System.Runtime.InteropServices
Imports System.IO.Compression

Partial Public Class Form1
 Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps every active Te49 shot along its heading dr, then retires slots outside the margin
    ''' around the B1280 by B720 area and tests the rest against the player box. Nothing here
    ''' changes dr, so each shot keeps a straight course.
    ''' </summary>
    Sub MoveTeki1_1_Te49_E_Val1_1_4()

        Dim t1 As Integer

        For i = 0 To ch_Teki1_1_Te49_E_Val1_1_4_MAX

            If ch_Teki1_1_Te49_E_Val1_1_4_active(i) = 1 Then

                ' CInt rounds each component to the nearest integer, with halves going to even. At
                ' heading π, sin gives a tiny non-zero value that rounds to 0, so a speed of 24
                ' moves exactly -24 in x and nothing in y.
                ch_Teki1_1_Te49_E_Val1_1_4_x(i) = ch_Teki1_1_Te49_E_Val1_1_4_x(i) + _
                CInt(ch_Teki1_1_Te49_E_Val1_1_4_dx(i) * Math.Cos(ch_Teki1_1_Te49_E_Val1_1_4_dr(i)))
                ch_Teki1_1_Te49_E_Val1_1_4_y(i) = ch_Teki1_1_Te49_E_Val1_1_4_y(i) + _
                CInt(ch_Teki1_1_Te49_E_Val1_1_4_dy(i) * Math.Sin(ch_Teki1_1_Te49_E_Val1_1_4_dr(i)))

            End If

            ' Runs for inactive slots too. Parked slots at -5550 match this test on every call and
            ' are simply parked again. A slot left at 0,0 by Init does not match and stays put.
            ' The left margin here is -30, tighter than the -100 used by the Te52 movers.
            If ch_Teki1_1_Te49_E_Val1_1_4_x(i) <= -30 Or ch_Teki1_1_Te49_E_Val1_1_4_x(i) >= B1280 + 30 Or _
                ch_Teki1_1_Te49_E_Val1_1_4_y(i) <= -60 Or ch_Teki1_1_Te49_E_Val1_1_4_y(i) >= B720 + 60 Then

                ' -5550 lies beyond every bound and below zero, which also keeps the slot out of
                ' the hit test that follows.
                ch_Teki1_1_Te49_E_Val1_1_4_x(i) = -5550
                ch_Teki1_1_Te49_E_Val1_1_4_y(i) = -5550
                ch_Teki1_1_Te49_E_Val1_1_4_dx(i) = 0
                ch_Teki1_1_Te49_E_Val1_1_4_dy(i) = 0
                ch_Teki1_1_Te49_E_Val1_1_4_active(i) = 0

            End If

            t1 = i

            ' Only shots with x above zero are tested, which excludes both parked slots and slots
            ' still at x = 0 after Init.
            If ch_Teki1_1_Te49_E_Val1_1_4_x(t1) > 0 Then

                ' The hit is checked while the player is active or not yet marked hit. VB's Or
                ' evaluates both sides.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                    ' The test point is the shot position plus 5 and must fall inside an inclusive
                    ' box 80 wide and 40 tall starting at Px, Py. For example, Px = 200 accepts
                    ' shot x from 195 to 275.
                    If ch_Teki1_1_Te49_E_Val1_1_4_x(t1) + 5 >= ch_Jiki1_1_Px And _
                        ch_Teki1_1_Te49_E_Val1_1_4_x(t1) + 5 <= ch_Jiki1_1_Px + 80 Then

                        If ch_Teki1_1_Te49_E_Val1_1_4_y(t1) + 5 >= ch_Jiki1_1_Py And _
                            ch_Teki1_1_Te49_E_Val1_1_4_y(t1) + 5 <= ch_Jiki1_1_Py + 40 Then

                            ' Nothing here clears the flag or frees the shot, so the same shot can
                            ' keep matching the box on later calls.
                            ch_Jiki1_1_BonBon = 1

                        End If

                    End If

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns every slot of the first Te52 pool to zero and inactive, and restarts its launch
    ''' counter. Slots then sit at 0,0, which the hit test skips because it needs x above zero.
    ''' </summary>
    Sub InitTeki1_1_Te52_S_Val1_1_0()

        For i = 0 To ch_Teki1_1_Te52_S_Val1_1_0_MAX

            ch_Teki1_1_Te52_S_Val1_1_0_x(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_0_y(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_0_dx(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_0_dy(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_0_dr(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_0_drt(i) = 0

            ch_Teki1_1_Te52_S_Val1_1_0_acnt(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_0_active(i) = 0

        Next

        ch_Teki1_1_Te52_S_Val1_1_0_cnt = 0

    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 only if it is free; an active slot is left as is and the counter is not
    ''' reset. The start point is enemy 52's position with 321 subtracted from x and 151 added to y.
    ''' For example, Px(52) = 900 and Py(52) = 100 give (579, 251).
    ''' </summary>
    Sub PutTeki1_1_Te52_S_Val1_1_0(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te52_S_Val1_1_0_active(Kazu1) = 0 Then

            ch_Teki1_1_Te52_S_Val1_1_0_x(Kazu1) = ch_Teki1_1_Px(52) + 10 - 331
            ch_Teki1_1_Te52_S_Val1_1_0_y(Kazu1) = ch_Teki1_1_Py(52) + 10 + 141

            ' m_Back_No raises both speeds by the same amount. With it at 0, each diagonal step in
            ' Move is 17 in x and 8 in y, since CInt(24·0.7071 = 16.97) is 17 and CInt(12·0.7071 =
            ' 8.49) is 8.
            ch_Teki1_1_Te52_S_Val1_1_0_dx(Kazu1) = 24 + m_Back_No
            ch_Teki1_1_Te52_S_Val1_1_0_dy(Kazu1) = 12 + m_Back_No
            ' This heading is replaced before the first step, because Move raises drt to 1 and
            ' sets dr to 1.25π before moving.
            ch_Teki1_1_Te52_S_Val1_1_0_dr(Kazu1) = Math.PI
            ch_Teki1_1_Te52_S_Val1_1_0_drt(Kazu1) = 0

            ch_Teki1_1_Te52_S_Val1_1_0_acnt(Kazu1) = 0

            ' Resetting the counter on each successful launch makes Set count up from 1 again,
            ' offering slots 0 onward before it reaches the next unused one.
            ch_Teki1_1_Te52_S_Val1_1_0_cnt = 0

            ch_Teki1_1_Te52_S_Val1_1_0_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Spaces out launches of the first Te52 pool. While enemy 52's BonBon entry is 0, the counter
    ''' rises by one per call, and a value k from 1 to 37 offers slot k-1 to Put. Trace: call 1
    ''' gives 1, fills slot 0 and resets to 0; call 2 gives 1 again with slot 0 busy; call 3 gives
    ''' 2, fills slot 1 and resets. So slot k is reached only while slots 0 to k-1 are all still
    ''' active, and a freed lower slot is refilled first.
    ''' </summary>
    Sub SetTeki1_1_Te52_S_Val1_1_0()

        ' If BonBon(52) is non-zero, the counter stops rising. A stopped value from 1 to 37 still
        ' offers its slot on every call. Once Put fills that slot, the counter drops to 0 and
        ' stays there.
        If ch_Teki1_1_BonBon(52) = 0 And _
            (ch_Teki1_1_Te52_S_Val1_1_0_cnt >= 0 And _
            ch_Teki1_1_Te52_S_Val1_1_0_cnt <= 100) Then

            ch_Teki1_1_Te52_S_Val1_1_0_cnt = _
                ch_Teki1_1_Te52_S_Val1_1_0_cnt + 1

        End If

        ' Put is called with indices 0 to 36, so each array of this pool needs at least 37
        ' entries.
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 1 Then
            PutTeki1_1_Te52_S_Val1_1_0(0)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 2 Then
            PutTeki1_1_Te52_S_Val1_1_0(1)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 3 Then
            PutTeki1_1_Te52_S_Val1_1_0(2)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 4 Then
            PutTeki1_1_Te52_S_Val1_1_0(3)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 5 Then
            PutTeki1_1_Te52_S_Val1_1_0(4)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 6 Then
            PutTeki1_1_Te52_S_Val1_1_0(5)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 7 Then
            PutTeki1_1_Te52_S_Val1_1_0(6)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 8 Then
            PutTeki1_1_Te52_S_Val1_1_0(7)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 9 Then
            PutTeki1_1_Te52_S_Val1_1_0(8)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 10 Then
            PutTeki1_1_Te52_S_Val1_1_0(9)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 11 Then
            PutTeki1_1_Te52_S_Val1_1_0(10)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 12 Then
            PutTeki1_1_Te52_S_Val1_1_0(11)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 13 Then
            PutTeki1_1_Te52_S_Val1_1_0(12)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 14 Then
            PutTeki1_1_Te52_S_Val1_1_0(13)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 15 Then
            PutTeki1_1_Te52_S_Val1_1_0(14)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 16 Then
            PutTeki1_1_Te52_S_Val1_1_0(15)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 17 Then
            PutTeki1_1_Te52_S_Val1_1_0(16)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 18 Then
            PutTeki1_1_Te52_S_Val1_1_0(17)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 19 Then
            PutTeki1_1_Te52_S_Val1_1_0(18)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 20 Then
            PutTeki1_1_Te52_S_Val1_1_0(19)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 21 Then
            PutTeki1_1_Te52_S_Val1_1_0(20)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 22 Then
            PutTeki1_1_Te52_S_Val1_1_0(21)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 23 Then
            PutTeki1_1_Te52_S_Val1_1_0(22)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 24 Then
            PutTeki1_1_Te52_S_Val1_1_0(23)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 25 Then
            PutTeki1_1_Te52_S_Val1_1_0(24)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 26 Then
            PutTeki1_1_Te52_S_Val1_1_0(25)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 27 Then
            PutTeki1_1_Te52_S_Val1_1_0(26)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 28 Then
            PutTeki1_1_Te52_S_Val1_1_0(27)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 29 Then
            PutTeki1_1_Te52_S_Val1_1_0(28)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 30 Then
            PutTeki1_1_Te52_S_Val1_1_0(29)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 31 Then
            PutTeki1_1_Te52_S_Val1_1_0(30)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 32 Then
            PutTeki1_1_Te52_S_Val1_1_0(31)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 33 Then
            PutTeki1_1_Te52_S_Val1_1_0(32)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 34 Then
            PutTeki1_1_Te52_S_Val1_1_0(33)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 35 Then
            PutTeki1_1_Te52_S_Val1_1_0(34)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 36 Then
            PutTeki1_1_Te52_S_Val1_1_0(35)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt = 37 Then
            PutTeki1_1_Te52_S_Val1_1_0(36)
        End If

        ' The counter only passes 37 when all 37 slots were busy during one climb. It then runs
        ' idle from 38 to 100 and restarts at 0, so about 63 calls pass before slot 0 is offered
        ' again.
        If ch_Teki1_1_Te52_S_Val1_1_0_cnt >= 100 Then

            ch_Teki1_1_Te52_S_Val1_1_0_cnt = 0

        End If

    End Sub

    ''' <summary>
    ''' Moves each active shot of the first Te52 pool in a zigzag. drt counts 1 to 20 and wraps,
    ''' giving 10 calls at 1.25π and then 10 at 0.75π. Both headings have cos = -0.707, so x always
    ''' decreases. The sign of sin flips, so y decreases for ten calls and then increases for ten.
    ''' With dy = 12 that is 8 per call, a swing of 80 each way.
    ''' </summary>
    Sub MoveTeki1_1_Te52_S_Val1_1_0()

        Dim t1 As Integer

        For i = 0 To ch_Teki1_1_Te52_S_Val1_1_0_MAX

            If ch_Teki1_1_Te52_S_Val1_1_0_active(i) = 1 Then

                ' drt never stays above 20, because the wrap below resets it on the call where it
                ' reaches 20.
                If ch_Teki1_1_Te52_S_Val1_1_0_drt(i) >= 0 And _
                    ch_Teki1_1_Te52_S_Val1_1_0_drt(i) <= 20 Then

                    ch_Teki1_1_Te52_S_Val1_1_0_drt(i) = _
                        ch_Teki1_1_Te52_S_Val1_1_0_drt(i) + 1

                End If

                If ch_Teki1_1_Te52_S_Val1_1_0_drt(i) >= 1 And _
                    ch_Teki1_1_Te52_S_Val1_1_0_drt(i) <= 10 Then

                    ch_Teki1_1_Te52_S_Val1_1_0_dr(i) = Math.PI * 1.25

                End If

                ' At drt = 20 this heading is set before the wrap, so the last call of the second
                ' half still uses 0.75π.
                If ch_Teki1_1_Te52_S_Val1_1_0_drt(i) >= 11 And _
                    ch_Teki1_1_Te52_S_Val1_1_0_drt(i) <= 20 Then

                    ch_Teki1_1_Te52_S_Val1_1_0_dr(i) = Math.PI * 0.75

                End If

                ' This check comes after the heading tests so the call that reaches 20 keeps
                ' 0.75π. The next call raises drt from 0 to 1 and switches back to 1.25π.
                If ch_Teki1_1_Te52_S_Val1_1_0_drt(i) >= 20 Then

                    ch_Teki1_1_Te52_S_Val1_1_0_drt(i) = 0

                End If

                ch_Teki1_1_Te52_S_Val1_1_0_x(i) = ch_Teki1_1_Te52_S_Val1_1_0_x(i) + _
                CInt(ch_Teki1_1_Te52_S_Val1_1_0_dx(i) * Math.Cos(ch_Teki1_1_Te52_S_Val1_1_0_dr(i)))
                ch_Teki1_1_Te52_S_Val1_1_0_y(i) = ch_Teki1_1_Te52_S_Val1_1_0_y(i) + _
                CInt(ch_Teki1_1_Te52_S_Val1_1_0_dy(i) * Math.Sin(ch_Teki1_1_Te52_S_Val1_1_0_dr(i)))

            End If

            ' Same retirement and hit logic as the Te49 mover, but the left margin is -100 instead
            ' of -30.
            If ch_Teki1_1_Te52_S_Val1_1_0_x(i) <= -100 Or ch_Teki1_1_Te52_S_Val1_1_0_x(i) >= B1280 + 30 Or _
                ch_Teki1_1_Te52_S_Val1_1_0_y(i) <= -60 Or ch_Teki1_1_Te52_S_Val1_1_0_y(i) >= B720 + 60 Then

                ch_Teki1_1_Te52_S_Val1_1_0_x(i) = -5550
                ch_Teki1_1_Te52_S_Val1_1_0_y(i) = -5550
                ch_Teki1_1_Te52_S_Val1_1_0_dx(i) = 0
                ch_Teki1_1_Te52_S_Val1_1_0_dy(i) = 0
                ch_Teki1_1_Te52_S_Val1_1_0_active(i) = 0

            End If

            t1 = i

            If ch_Teki1_1_Te52_S_Val1_1_0_x(t1) > 0 Then

                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                    If ch_Teki1_1_Te52_S_Val1_1_0_x(t1) + 5 >= ch_Jiki1_1_Px And _
                        ch_Teki1_1_Te52_S_Val1_1_0_x(t1) + 5 <= ch_Jiki1_1_Px + 80 Then

                        If ch_Teki1_1_Te52_S_Val1_1_0_y(t1) + 5 >= ch_Jiki1_1_Py And _
                            ch_Teki1_1_Te52_S_Val1_1_0_y(t1) + 5 <= ch_Jiki1_1_Py + 40 Then

                            ch_Jiki1_1_BonBon = 1

                        End If

                    End If

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Same reset as the first Te52 pool, applied to the second pool's arrays and counter.
    ''' </summary>
    Sub InitTeki1_1_Te52_S_Val1_1_1()

        For i = 0 To ch_Teki1_1_Te52_S_Val1_1_1_MAX

            ch_Teki1_1_Te52_S_Val1_1_1_x(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_1_y(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_1_dx(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_1_dy(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_1_dr(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_1_drt(i) = 0

            ch_Teki1_1_Te52_S_Val1_1_1_acnt(i) = 0
            ch_Teki1_1_Te52_S_Val1_1_1_active(i) = 0

        Next

        ch_Teki1_1_Te52_S_Val1_1_1_cnt = 0

    End Sub

    ''' <summary>
    ''' Same launch as the first Te52 pool, with the same offset from enemy 52 and the same speeds.
    ''' Shots of both pools launched on the same call therefore start at the same point.
    ''' </summary>
    Sub PutTeki1_1_Te52_S_Val1_1_1(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te52_S_Val1_1_1_active(Kazu1) = 0 Then

            ch_Teki1_1_Te52_S_Val1_1_1_x(Kazu1) = ch_Teki1_1_Px(52) + 10 - 331
            ch_Teki1_1_Te52_S_Val1_1_1_y(Kazu1) = ch_Teki1_1_Py(52) + 10 + 141

            ch_Teki1_1_Te52_S_Val1_1_1_dx(Kazu1) = 24 + m_Back_No
            ch_Teki1_1_Te52_S_Val1_1_1_dy(Kazu1) = 12 + m_Back_No
            ch_Teki1_1_Te52_S_Val1_1_1_dr(Kazu1) = Math.PI
            ch_Teki1_1_Te52_S_Val1_1_1_drt(Kazu1) = 0

            ch_Teki1_1_Te52_S_Val1_1_1_acnt(Kazu1) = 0

            ch_Teki1_1_Te52_S_Val1_1_1_cnt = 0

            ch_Teki1_1_Te52_S_Val1_1_1_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Same counter scheme as the first Te52 pool and the same BonBon(52) gate, but with its own
    ''' counter. The two pools launch in step only while their slots fill and free in step.
    ''' </summary>
    Sub SetTeki1_1_Te52_S_Val1_1_1()

        If ch_Teki1_1_BonBon(52) = 0 And _
            (ch_Teki1_1_Te52_S_Val1_1_1_cnt >= 0 And _
            ch_Teki1_1_Te52_S_Val1_1_1_cnt <= 100) Then

            ch_Teki1_1_Te52_S_Val1_1_1_cnt = _
                ch_Teki1_1_Te52_S_Val1_1_1_cnt + 1

        End If

        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 1 Then
            PutTeki1_1_Te52_S_Val1_1_1(0)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 2 Then
            PutTeki1_1_Te52_S_Val1_1_1(1)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 3 Then
            PutTeki1_1_Te52_S_Val1_1_1(2)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 4 Then
            PutTeki1_1_Te52_S_Val1_1_1(3)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 5 Then
            PutTeki1_1_Te52_S_Val1_1_1(4)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 6 Then
            PutTeki1_1_Te52_S_Val1_1_1(5)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 7 Then
            PutTeki1_1_Te52_S_Val1_1_1(6)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 8 Then
            PutTeki1_1_Te52_S_Val1_1_1(7)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 9 Then
            PutTeki1_1_Te52_S_Val1_1_1(8)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 10 Then
            PutTeki1_1_Te52_S_Val1_1_1(9)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 11 Then
            PutTeki1_1_Te52_S_Val1_1_1(10)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 12 Then
            PutTeki1_1_Te52_S_Val1_1_1(11)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 13 Then
            PutTeki1_1_Te52_S_Val1_1_1(12)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 14 Then
            PutTeki1_1_Te52_S_Val1_1_1(13)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 15 Then
            PutTeki1_1_Te52_S_Val1_1_1(14)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 16 Then
            PutTeki1_1_Te52_S_Val1_1_1(15)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 17 Then
            PutTeki1_1_Te52_S_Val1_1_1(16)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 18 Then
            PutTeki1_1_Te52_S_Val1_1_1(17)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 19 Then
            PutTeki1_1_Te52_S_Val1_1_1(18)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 20 Then
            PutTeki1_1_Te52_S_Val1_1_1(19)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 21 Then
            PutTeki1_1_Te52_S_Val1_1_1(20)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 22 Then
            PutTeki1_1_Te52_S_Val1_1_1(21)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 23 Then
            PutTeki1_1_Te52_S_Val1_1_1(22)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 24 Then
            PutTeki1_1_Te52_S_Val1_1_1(23)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 25 Then
            PutTeki1_1_Te52_S_Val1_1_1(24)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 26 Then
            PutTeki1_1_Te52_S_Val1_1_1(25)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 27 Then
            PutTeki1_1_Te52_S_Val1_1_1(26)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 28 Then
            PutTeki1_1_Te52_S_Val1_1_1(27)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 29 Then
            PutTeki1_1_Te52_S_Val1_1_1(28)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 30 Then
            PutTeki1_1_Te52_S_Val1_1_1(29)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 31 Then
            PutTeki1_1_Te52_S_Val1_1_1(30)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 32 Then
            PutTeki1_1_Te52_S_Val1_1_1(31)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 33 Then
            PutTeki1_1_Te52_S_Val1_1_1(32)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 34 Then
            PutTeki1_1_Te52_S_Val1_1_1(33)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 35 Then
            PutTeki1_1_Te52_S_Val1_1_1(34)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 36 Then
            PutTeki1_1_Te52_S_Val1_1_1(35)
        End If
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt = 37 Then
            PutTeki1_1_Te52_S_Val1_1_1(36)
        End If

        ' As in the first pool, this restart after the idle run is what lets slot 0 be offered
        ' again.
        If ch_Teki1_1_Te52_S_Val1_1_1_cnt >= 100 Then

            ch_Teki1_1_Te52_S_Val1_1_1_cnt = 0

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the first Te52 mover, with the two halves swapped: 0.75π for drt 1 to 10, then
    ''' 1.25π for 11 to 20. y increases first and decreases second, while x decreases exactly as
    ''' before. Shots of the two pools launched on the same call move apart and come back together
    ''' every 20 calls, 160 apart in y at the midpoint when dy = 12.
    ''' </summary>
    Sub MoveTeki1_1_Te52_S_Val1_1_1()

        Dim t1 As Integer

        For i = 0 To ch_Teki1_1_Te52_S_Val1_1_1_MAX

            If ch_Teki1_1_Te52_S_Val1_1_1_active(i) = 1 Then

                If ch_Teki1_1_Te52_S_Val1_1_1_drt(i) >= 0 And _
                    ch_Teki1_1_Te52_S_Val1_1_1_drt(i) <= 20 Then

                    ch_Teki1_1_Te52_S_Val1_1_1_drt(i) = _
                        ch_Teki1_1_Te52_S_Val1_1_1_drt(i) + 1

                End If

                If ch_Teki1_1_Te52_S_Val1_1_1_drt(i) >= 1 And _
                    ch_Teki1_1_Te52_S_Val1_1_1_drt(i) <= 10 Then

                    ch_Teki1_1_Te52_S_Val1_1_1_dr(i) = Math.PI * 0.75

                End If

                If ch_Teki1_1_Te52_S_Val1_1_1_drt(i) >= 11 And _
                    ch_Teki1_1_Te52_S_Val1_1_1_drt(i) <= 20 Then

                    ch_Teki1_1_Te52_S_Val1_1_1_dr(i) = Math.PI * 1.25

                End If

                If ch_Teki1_1_Te52_S_Val1_1_1_drt(i) >= 20 Then

                    ch_Teki1_1_Te52_S_Val1_1_1_drt(i) = 0

                End If

                ch_Teki1_1_Te52_S_Val1_1_1_x(i) = ch_Teki1_1_Te52_S_Val1_1_1_x(i) + _
                CInt(ch_Teki1_1_Te52_S_Val1_1_1_dx(i) * Math.Cos(ch_Teki1_1_Te52_S_Val1_1_1_dr(i)))
                ch_Teki1_1_Te52_S_Val1_1_1_y(i) = ch_Teki1_1_Te52_S_Val1_1_1_y(i) + _
                CInt(ch_Teki1_1_Te52_S_Val1_1_1_dy(i) * Math.Sin(ch_Teki1_1_Te52_S_Val1_1_1_dr(i)))

            End If

            ' Same -100 left margin as the first Te52 mover; parked or untouched slots are skipped
            ' by the x check below.
            If ch_Teki1_1_Te52_S_Val1_1_1_x(i) <= -100 Or ch_Teki1_1_Te52_S_Val1_1_1_x(i) >= B1280 + 30 Or _
                ch_Teki1_1_Te52_S_Val1_1_1_y(i) <= -60 Or ch_Teki1_1_Te52_S_Val1_1_1_y(i) >= B720 + 60 Then

                ch_Teki1_1_Te52_S_Val1_1_1_x(i) = -5550
                ch_Teki1_1_Te52_S_Val1_1_1_y(i) = -5550
                ch_Teki1_1_Te52_S_Val1_1_1_dx(i) = 0
                ch_Teki1_1_Te52_S_Val1_1_1_dy(i) = 0
                ch_Teki1_1_Te52_S_Val1_1_1_active(i) = 0

            End If

            t1 = i

            If ch_Teki1_1_Te52_S_Val1_1_1_x(t1) > 0 Then

                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                    If ch_Teki1_1_Te52_S_Val1_1_1_x(t1) + 5 >= ch_Jiki1_1_Px And _
                        ch_Teki1_1_Te52_S_Val1_1_1_x(t1) + 5 <= ch_Jiki1_1_Px + 80 Then

                        If ch_Teki1_1_Te52_S_Val1_1_1_y(t1) + 5 >= ch_Jiki1_1_Py And _
                            ch_Teki1_1_Te52_S_Val1_1_1_y(t1) + 5 <= ch_Jiki1_1_Py + 40 Then

                            ch_Jiki1_1_BonBon = 1

                        End If

                    End If

                End If

            End If

        Next

    End Sub


    ''' <summary>
    ''' Clears the Te53 pool the same way as the Te52 pools, leaving every slot inactive at 0,0 with
    ''' its counter at 0.
    ''' </summary>
    Sub InitTeki1_1_Te53_S_Val1_1_0()

        For i = 0 To ch_Teki1_1_Te53_S_Val1_1_0_MAX

            ch_Teki1_1_Te53_S_Val1_1_0_x(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_0_y(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_0_dx(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_0_dy(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_0_dr(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_0_drt(i) = 0

            ch_Teki1_1_Te53_S_Val1_1_0_acnt(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_0_active(i) = 0

        Next

        ch_Teki1_1_Te53_S_Val1_1_0_cnt = 0

    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 only if it is free. The start point is enemy 53's position with 361
    ''' subtracted from x and 188 added to y. The horizontal speed is 38 and the vertical speed 10,
    ''' each plus m_Back_No. Like the Te52 launchers, it starts at heading π and resets its pool's
    ''' counter.
    ''' </summary>
    Sub PutTeki1_1_Te53_S_Val1_1_0(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te53_S_Val1_1_0_active(Kazu1) = 0 Then

            ch_Teki1_1_Te53_S_Val1_1_0_x(Kazu1) = ch_Teki1_1_Px(53) + 10 - 371
            ch_Teki1_1_Te53_S_Val1_1_0_y(Kazu1) = ch_Teki1_1_Py(53) + 10 + 178

            ' Compared with Te52, this gives a flatter diagonal: with m_Back_No at 0, a 0.707
            ' component would give steps of 27 in x against 7 in y.
            ch_Teki1_1_Te53_S_Val1_1_0_dx(Kazu1) = 38 + m_Back_No
            ch_Teki1_1_Te53_S_Val1_1_0_dy(Kazu1) = 10 + m_Back_No
            ch_Teki1_1_Te53_S_Val1_1_0_dr(Kazu1) = Math.PI
            ch_Teki1_1_Te53_S_Val1_1_0_drt(Kazu1) = 0

            ch_Teki1_1_Te53_S_Val1_1_0_acnt(Kazu1) = 0

            ch_Teki1_1_Te53_S_Val1_1_0_cnt = 0

            ch_Teki1_1_Te53_S_Val1_1_0_active(Kazu1) = 1

        End If

    End Sub


End Class
