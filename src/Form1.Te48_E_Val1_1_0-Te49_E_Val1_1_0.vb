' Drives several families of moving objects, each held in parallel per-slot arrays (x, y, dx, dy,
' dr, active) stored in the Form's shared fields. For each family, Set watches
' ch_Teki1_1_Rt1_1(48) and ch_Teki1_1_BonBon(48). It clears the family through Init when that
' value is 40 or 61, and while it lies in 40..80 it ticks a counter that makes Put fill slots 0 to
' 6 from a point relative to ch_Teki1_1_Px(48)/Py(48). Move steps each active slot along its fixed
' angle, parks slots that leave the padded bounds, and sets ch_Jiki1_1_BonBon to 1 when a slot's
' point falls inside the ch_Jiki1_1 box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances each slot of the _0 family by one step, retires it once it is past the padded
    ''' bounds, then tests it against the ch_Jiki1_1 box; every Move routine below repeats these
    ''' three phases on its own arrays.
    ''' </summary>
    Sub MoveTeki1_1_Te48_E_Val1_1_0()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_0_MAX
            If ch_Teki1_1_Te48_E_Val1_1_0_active(i) = 1 Then
                ' The step is rebuilt from the unchanged dx and dr on each call and rounded by
                ' CInt alone, so a slot moves by the same integer amount every call and rounding
                ' error is never carried over.
                ch_Teki1_1_Te48_E_Val1_1_0_x(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_0_dx(i) * Math.Cos(ch_Teki1_1_Te48_E_Val1_1_0_dr(i)))
                ch_Teki1_1_Te48_E_Val1_1_0_y(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_0_dy(i) * Math.Sin(ch_Teki1_1_Te48_E_Val1_1_0_dr(i)))
            End If
            ' Bounds are checked for every slot, active or not, with a margin of 30 in x and 60 in
            ' y beyond 0 and B1280/B720; for example x = -30 retires a slot while x = -29 keeps
            ' it. Parked slots at -5550 match again on each call, which only rewrites the same
            ' values.
            If ch_Teki1_1_Te48_E_Val1_1_0_x(i) <= -30 Or ch_Teki1_1_Te48_E_Val1_1_0_x(i) >= B1280 + 30 Or ch_Teki1_1_Te48_E_Val1_1_0_y(i) <= -60 Or ch_Teki1_1_Te48_E_Val1_1_0_y(i) >= B720 + 60 Then
                ' Parking far outside with zero speed, together with active = 0, frees the slot
                ' for Put, which only fills inactive slots.
                ch_Teki1_1_Te48_E_Val1_1_0_x(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_0_y(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_0_dx(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_0_dy(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_0_active(i) = 0
            End If
            ' Any slot with x of 0 or less is left out of the hit test, which covers parked slots
            ' at -5550 and slots cleared by Init to (0, 0).
            If ch_Teki1_1_Te48_E_Val1_1_0_x(i) > 0 Then
                ' VB's Or evaluates both sides; the test is skipped only when ch_Jiki1_1_Active is
                ' not 1 and ch_Jiki1_1_BonBon is already nonzero.
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    ' The slot's point is (x+5, y+5) and must lie in an 80 by 40 box cornered at
                    ' (ch_Jiki1_1_Px, ch_Jiki1_1_Py), edges included; with Px = 100 and Py = 200,
                    ' a slot at (170, 230) gives (175, 235) and hits, while x = 176 gives 181 and
                    ' misses.
                    If (ch_Teki1_1_Te48_E_Val1_1_0_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te48_E_Val1_1_0_x(i) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te48_E_Val1_1_0_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te48_E_Val1_1_0_y(i) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ' Only sets the flag; nothing here clears it, and the slot keeps
                            ' moving after the hit.
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears every slot of the _1 family, including slots still in flight, and restarts its spawn
    ''' counter; cleared slots sit inactive at (0, 0), which Move's x &gt; 0 guard keeps out of hit
    ''' tests.
    ''' </summary>
    Sub InitTeki1_1_Te48_E_Val1_1_1()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_1_MAX
            ch_Teki1_1_Te48_E_Val1_1_1_x(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_y(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_dx(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_dy(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_dr(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_drt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_acnt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_active(i) = 0
        Next
        ch_Teki1_1_Te48_E_Val1_1_1_cnt = 0
    End Sub

    ''' <summary>
    ''' Fills slot Kazu1 only when it is inactive, so a call on a live slot changes nothing, the
    ''' counter included. Kazu1 must be a valid index; Set passes 0 through 6.
    ''' </summary>
    Sub PutTeki1_1_Te48_E_Val1_1_1(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te48_E_Val1_1_1_active(Kazu1) = 0 Then
            ' The spawn point is ch_Teki1_1_Px(48) + 10 - 198 = Px - 188 in x and
            ' ch_Teki1_1_Py(48) + 16 in y, shared by all four families.
            ch_Teki1_1_Te48_E_Val1_1_1_x(Kazu1) = CInt(ch_Teki1_1_Px(48) + 10 - 198)
            ch_Teki1_1_Te48_E_Val1_1_1_y(Kazu1) = CInt(ch_Teki1_1_Py(48) + 10 + 6)
            ' Speed rises with m_Back_No; with m_Back_No = 0 both components are 40.
            ch_Teki1_1_Te48_E_Val1_1_1_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te48_E_Val1_1_1_dy(Kazu1) = 40 + m_Back_No
            ' Fixed heading in radians; at speed 40 each Move step is CInt(40 * Cos) = -23 in x
            ' and CInt(40 * Sin) = 33 in y, so x falls and y rises on every step.
            ch_Teki1_1_Te48_E_Val1_1_1_dr(Kazu1) = 2.181661564992912
            ch_Teki1_1_Te48_E_Val1_1_1_drt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_1_acnt(Kazu1) = 0
            ' Resetting the family counter on a spawn restarts Set's count. Once slot 0 spawns,
            ' the counter must climb to 2 for slot 1, then to 3 for slot 2, and so on, while
            ' repeated Put calls on still-active earlier slots do nothing.
            ch_Teki1_1_Te48_E_Val1_1_1_cnt = 0
            ch_Teki1_1_Te48_E_Val1_1_1_active(Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Each call is one tick of the _1 family's spawn schedule, gated by ch_Teki1_1_Rt1_1(48) and
    ''' ch_Teki1_1_BonBon(48).
    ''' </summary>
    Sub SetTeki1_1_Te48_E_Val1_1_1()
        ' Values 40 and 61 clear the family first; at 40 the range test below also passes, so the
        ' same call ticks the counter to 1 and spawns slot 0.
        If ch_Teki1_1_Rt1_1(48) = 40 Or ch_Teki1_1_Rt1_1(48) = 61 Then
            InitTeki1_1_Te48_E_Val1_1_1()
        End If
        ' The counter ticks only while ch_Teki1_1_BonBon(48) is 0 and Rt1_1(48) is within 40..80
        ' inclusive; outside that window it keeps its value.
        If ch_Teki1_1_BonBon(48) = 0 And (ch_Teki1_1_Rt1_1(48) >= 40 And ch_Teki1_1_Rt1_1(48) <= 80) Then
            ch_Teki1_1_Te48_E_Val1_1_1_cnt += 1
            ' Counter values 1 to 7 select slots 0 to 6. Since Put resets the counter on each
            ' spawn, if every slot stays active the spawns land on ticks 1, 3, 6, 10, 15, 21 and
            ' 28 counted from the first tick.
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt = 1 Then
                PutTeki1_1_Te48_E_Val1_1_1(0)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt = 2 Then
                PutTeki1_1_Te48_E_Val1_1_1(1)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt = 3 Then
                PutTeki1_1_Te48_E_Val1_1_1(2)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt = 4 Then
                PutTeki1_1_Te48_E_Val1_1_1(3)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt = 5 Then
                PutTeki1_1_Te48_E_Val1_1_1(4)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt = 6 Then
                PutTeki1_1_Te48_E_Val1_1_1(5)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt = 7 Then
                PutTeki1_1_Te48_E_Val1_1_1(6)
            End If

            ' Once all seven slots are live, no Put resets the counter, so it keeps climbing; at
            ' 40 it wraps to 0 and the schedule retries from slot 0, refilling any slot retired in
            ' the meantime.
            If ch_Teki1_1_Te48_E_Val1_1_1_cnt >= 40 Then
                ch_Teki1_1_Te48_E_Val1_1_1_cnt = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same stepping, culling and hit test as the _0 routine, applied to the _1 arrays.
    ''' </summary>
    Sub MoveTeki1_1_Te48_E_Val1_1_1()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_1_MAX
            If ch_Teki1_1_Te48_E_Val1_1_1_active(i) = 1 Then
                ch_Teki1_1_Te48_E_Val1_1_1_x(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_1_dx(i) * Math.Cos(ch_Teki1_1_Te48_E_Val1_1_1_dr(i)))
                ch_Teki1_1_Te48_E_Val1_1_1_y(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_1_dy(i) * Math.Sin(ch_Teki1_1_Te48_E_Val1_1_1_dr(i)))
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_x(i) <= -30 Or ch_Teki1_1_Te48_E_Val1_1_1_x(i) >= B1280 + 30 Or ch_Teki1_1_Te48_E_Val1_1_1_y(i) <= -60 Or ch_Teki1_1_Te48_E_Val1_1_1_y(i) >= B720 + 60 Then
                ch_Teki1_1_Te48_E_Val1_1_1_x(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_1_y(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_1_dx(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_1_dy(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_1_active(i) = 0
            End If
            If ch_Teki1_1_Te48_E_Val1_1_1_x(i) > 0 Then
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    If (ch_Teki1_1_Te48_E_Val1_1_1_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te48_E_Val1_1_1_x(i) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te48_E_Val1_1_1_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te48_E_Val1_1_1_y(i) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the _2 family and its counter the same way as the _1 Init, leaving slots inactive at
    ''' (0, 0).
    ''' </summary>
    Sub InitTeki1_1_Te48_E_Val1_1_2()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_2_MAX
            ch_Teki1_1_Te48_E_Val1_1_2_x(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_y(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_dx(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_dy(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_dr(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_drt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_acnt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_active(i) = 0
        Next
        ch_Teki1_1_Te48_E_Val1_1_2_cnt = 0
    End Sub

    ''' <summary>
    ''' Same spawn rules as the _1 Put, including the counter reset; only the heading differs.
    ''' </summary>
    Sub PutTeki1_1_Te48_E_Val1_1_2(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te48_E_Val1_1_2_active(Kazu1) = 0 Then
            ch_Teki1_1_Te48_E_Val1_1_2_x(Kazu1) = CInt(ch_Teki1_1_Px(48) + 10 - 198)
            ch_Teki1_1_Te48_E_Val1_1_2_y(Kazu1) = CInt(ch_Teki1_1_Py(48) + 10 + 6)
            ch_Teki1_1_Te48_E_Val1_1_2_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te48_E_Val1_1_2_dy(Kazu1) = 40 + m_Back_No
            ' At speed 40 the step is -33 in x and 23 in y.
            ch_Teki1_1_Te48_E_Val1_1_2_dr(Kazu1) = 2.5307274153917776
            ch_Teki1_1_Te48_E_Val1_1_2_drt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_acnt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_2_cnt = 0
            ch_Teki1_1_Te48_E_Val1_1_2_active(Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Uses the same gating values and schedule as the _1 family, so when both Set routines are
    ''' called together their slots spawn on the same ticks.
    ''' </summary>
    Sub SetTeki1_1_Te48_E_Val1_1_2()
        If ch_Teki1_1_Rt1_1(48) = 40 Or ch_Teki1_1_Rt1_1(48) = 61 Then
            InitTeki1_1_Te48_E_Val1_1_2()
        End If
        If ch_Teki1_1_BonBon(48) = 0 And (ch_Teki1_1_Rt1_1(48) >= 40 And ch_Teki1_1_Rt1_1(48) <= 80) Then
            ch_Teki1_1_Te48_E_Val1_1_2_cnt += 1
            If ch_Teki1_1_Te48_E_Val1_1_2_cnt = 1 Then
                PutTeki1_1_Te48_E_Val1_1_2(0)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_cnt = 2 Then
                PutTeki1_1_Te48_E_Val1_1_2(1)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_cnt = 3 Then
                PutTeki1_1_Te48_E_Val1_1_2(2)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_cnt = 4 Then
                PutTeki1_1_Te48_E_Val1_1_2(3)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_cnt = 5 Then
                PutTeki1_1_Te48_E_Val1_1_2(4)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_cnt = 6 Then
                PutTeki1_1_Te48_E_Val1_1_2(5)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_cnt = 7 Then
                PutTeki1_1_Te48_E_Val1_1_2(6)
            End If

            If ch_Teki1_1_Te48_E_Val1_1_2_cnt >= 40 Then
                ch_Teki1_1_Te48_E_Val1_1_2_cnt = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same stepping, culling and hit test as above, applied to the _2 arrays.
    ''' </summary>
    Sub MoveTeki1_1_Te48_E_Val1_1_2()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_2_MAX
            If ch_Teki1_1_Te48_E_Val1_1_2_active(i) = 1 Then
                ch_Teki1_1_Te48_E_Val1_1_2_x(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_2_dx(i) * Math.Cos(ch_Teki1_1_Te48_E_Val1_1_2_dr(i)))
                ch_Teki1_1_Te48_E_Val1_1_2_y(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_2_dy(i) * Math.Sin(ch_Teki1_1_Te48_E_Val1_1_2_dr(i)))
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_x(i) <= -30 Or ch_Teki1_1_Te48_E_Val1_1_2_x(i) >= B1280 + 30 Or ch_Teki1_1_Te48_E_Val1_1_2_y(i) <= -60 Or ch_Teki1_1_Te48_E_Val1_1_2_y(i) >= B720 + 60 Then
                ch_Teki1_1_Te48_E_Val1_1_2_x(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_2_y(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_2_dx(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_2_dy(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_2_active(i) = 0
            End If
            If ch_Teki1_1_Te48_E_Val1_1_2_x(i) > 0 Then
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    If (ch_Teki1_1_Te48_E_Val1_1_2_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te48_E_Val1_1_2_x(i) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te48_E_Val1_1_2_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te48_E_Val1_1_2_y(i) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the _3 family and its counter, leaving slots inactive at (0, 0).
    ''' </summary>
    Sub InitTeki1_1_Te48_E_Val1_1_3()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_3_MAX
            ch_Teki1_1_Te48_E_Val1_1_3_x(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_y(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_dx(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_dy(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_dr(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_drt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_acnt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_active(i) = 0
        Next
        ch_Teki1_1_Te48_E_Val1_1_3_cnt = 0
    End Sub

    ''' <summary>
    ''' Same spawn rules as the other Put routines; only the heading differs.
    ''' </summary>
    Sub PutTeki1_1_Te48_E_Val1_1_3(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te48_E_Val1_1_3_active(Kazu1) = 0 Then
            ch_Teki1_1_Te48_E_Val1_1_3_x(Kazu1) = CInt(ch_Teki1_1_Px(48) + 10 - 198)
            ch_Teki1_1_Te48_E_Val1_1_3_y(Kazu1) = CInt(ch_Teki1_1_Py(48) + 10 + 6)
            ch_Teki1_1_Te48_E_Val1_1_3_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te48_E_Val1_1_3_dy(Kazu1) = 40 + m_Back_No
            ' At speed 40 the step is -17 in x and 36 in y, the steepest of the four families.
            ch_Teki1_1_Te48_E_Val1_1_3_dr(Kazu1) = 2.007128639793479
            ch_Teki1_1_Te48_E_Val1_1_3_drt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_acnt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_3_cnt = 0
            ch_Teki1_1_Te48_E_Val1_1_3_active(Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same window and tick schedule as the _1 and _2 families.
    ''' </summary>
    Sub SetTeki1_1_Te48_E_Val1_1_3()
        If ch_Teki1_1_Rt1_1(48) = 40 Or ch_Teki1_1_Rt1_1(48) = 61 Then
            InitTeki1_1_Te48_E_Val1_1_3()
        End If
        If ch_Teki1_1_BonBon(48) = 0 And (ch_Teki1_1_Rt1_1(48) >= 40 And ch_Teki1_1_Rt1_1(48) <= 80) Then
            ch_Teki1_1_Te48_E_Val1_1_3_cnt += 1
            If ch_Teki1_1_Te48_E_Val1_1_3_cnt = 1 Then
                PutTeki1_1_Te48_E_Val1_1_3(0)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_cnt = 2 Then
                PutTeki1_1_Te48_E_Val1_1_3(1)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_cnt = 3 Then
                PutTeki1_1_Te48_E_Val1_1_3(2)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_cnt = 4 Then
                PutTeki1_1_Te48_E_Val1_1_3(3)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_cnt = 5 Then
                PutTeki1_1_Te48_E_Val1_1_3(4)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_cnt = 6 Then
                PutTeki1_1_Te48_E_Val1_1_3(5)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_cnt = 7 Then
                PutTeki1_1_Te48_E_Val1_1_3(6)
            End If

            If ch_Teki1_1_Te48_E_Val1_1_3_cnt >= 40 Then
                ch_Teki1_1_Te48_E_Val1_1_3_cnt = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same stepping, culling and hit test, applied to the _3 arrays.
    ''' </summary>
    Sub MoveTeki1_1_Te48_E_Val1_1_3()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_3_MAX
            If ch_Teki1_1_Te48_E_Val1_1_3_active(i) = 1 Then
                ch_Teki1_1_Te48_E_Val1_1_3_x(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_3_dx(i) * Math.Cos(ch_Teki1_1_Te48_E_Val1_1_3_dr(i)))
                ch_Teki1_1_Te48_E_Val1_1_3_y(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_3_dy(i) * Math.Sin(ch_Teki1_1_Te48_E_Val1_1_3_dr(i)))
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_x(i) <= -30 Or ch_Teki1_1_Te48_E_Val1_1_3_x(i) >= B1280 + 30 Or ch_Teki1_1_Te48_E_Val1_1_3_y(i) <= -60 Or ch_Teki1_1_Te48_E_Val1_1_3_y(i) >= B720 + 60 Then
                ch_Teki1_1_Te48_E_Val1_1_3_x(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_3_y(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_3_dx(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_3_dy(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_3_active(i) = 0
            End If
            If ch_Teki1_1_Te48_E_Val1_1_3_x(i) > 0 Then
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    If (ch_Teki1_1_Te48_E_Val1_1_3_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te48_E_Val1_1_3_x(i) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te48_E_Val1_1_3_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te48_E_Val1_1_3_y(i) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the _4 family and its counter, leaving slots inactive at (0, 0).
    ''' </summary>
    Sub InitTeki1_1_Te48_E_Val1_1_4()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_4_MAX
            ch_Teki1_1_Te48_E_Val1_1_4_x(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_y(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_dx(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_dy(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_dr(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_drt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_acnt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_active(i) = 0
        Next
        ch_Teki1_1_Te48_E_Val1_1_4_cnt = 0
    End Sub

    ''' <summary>
    ''' Same spawn rules as the other Put routines; only the heading differs.
    ''' </summary>
    Sub PutTeki1_1_Te48_E_Val1_1_4(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te48_E_Val1_1_4_active(Kazu1) = 0 Then
            ch_Teki1_1_Te48_E_Val1_1_4_x(Kazu1) = CInt(ch_Teki1_1_Px(48) + 10 - 198)
            ch_Teki1_1_Te48_E_Val1_1_4_y(Kazu1) = CInt(ch_Teki1_1_Py(48) + 10 + 6)
            ch_Teki1_1_Te48_E_Val1_1_4_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te48_E_Val1_1_4_dy(Kazu1) = 40 + m_Back_No
            ' At speed 40 the step is -36 in x and 17 in y. Across the four families the steps are
            ' (-17, 36), (-23, 33), (-33, 23) and (-36, 17), so slots spawned on the same tick
            ' spread out as a fan.
            ch_Teki1_1_Te48_E_Val1_1_4_dr(Kazu1) = 2.705260340591211
            ch_Teki1_1_Te48_E_Val1_1_4_drt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_acnt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_4_cnt = 0
            ch_Teki1_1_Te48_E_Val1_1_4_active(Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same window and tick schedule as the other families.
    ''' </summary>
    Sub SetTeki1_1_Te48_E_Val1_1_4()
        If ch_Teki1_1_Rt1_1(48) = 40 Or ch_Teki1_1_Rt1_1(48) = 61 Then
            InitTeki1_1_Te48_E_Val1_1_4()
        End If
        If ch_Teki1_1_BonBon(48) = 0 And (ch_Teki1_1_Rt1_1(48) >= 40 And ch_Teki1_1_Rt1_1(48) <= 80) Then
            ch_Teki1_1_Te48_E_Val1_1_4_cnt += 1
            If ch_Teki1_1_Te48_E_Val1_1_4_cnt = 1 Then
                PutTeki1_1_Te48_E_Val1_1_4(0)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_cnt = 2 Then
                PutTeki1_1_Te48_E_Val1_1_4(1)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_cnt = 3 Then
                PutTeki1_1_Te48_E_Val1_1_4(2)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_cnt = 4 Then
                PutTeki1_1_Te48_E_Val1_1_4(3)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_cnt = 5 Then
                PutTeki1_1_Te48_E_Val1_1_4(4)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_cnt = 6 Then
                PutTeki1_1_Te48_E_Val1_1_4(5)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_cnt = 7 Then
                PutTeki1_1_Te48_E_Val1_1_4(6)
            End If

            If ch_Teki1_1_Te48_E_Val1_1_4_cnt >= 40 Then
                ch_Teki1_1_Te48_E_Val1_1_4_cnt = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same stepping, culling and hit test, applied to the _4 arrays.
    ''' </summary>
    Sub MoveTeki1_1_Te48_E_Val1_1_4()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_4_MAX
            If ch_Teki1_1_Te48_E_Val1_1_4_active(i) = 1 Then
                ch_Teki1_1_Te48_E_Val1_1_4_x(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_4_dx(i) * Math.Cos(ch_Teki1_1_Te48_E_Val1_1_4_dr(i)))
                ch_Teki1_1_Te48_E_Val1_1_4_y(i) += CInt(ch_Teki1_1_Te48_E_Val1_1_4_dy(i) * Math.Sin(ch_Teki1_1_Te48_E_Val1_1_4_dr(i)))
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_x(i) <= -30 Or ch_Teki1_1_Te48_E_Val1_1_4_x(i) >= B1280 + 30 Or ch_Teki1_1_Te48_E_Val1_1_4_y(i) <= -60 Or ch_Teki1_1_Te48_E_Val1_1_4_y(i) >= B720 + 60 Then
                ch_Teki1_1_Te48_E_Val1_1_4_x(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_4_y(i) = -5550
                ch_Teki1_1_Te48_E_Val1_1_4_dx(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_4_dy(i) = 0
                ch_Teki1_1_Te48_E_Val1_1_4_active(i) = 0
            End If
            If ch_Teki1_1_Te48_E_Val1_1_4_x(i) > 0 Then
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    If (ch_Teki1_1_Te48_E_Val1_1_4_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te48_E_Val1_1_4_x(i) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te48_E_Val1_1_4_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te48_E_Val1_1_4_y(i) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears every slot of the Te49 _0 family to inactive at (0, 0) and zeroes its counter,
    ''' matching the Te48 Init routines.
    ''' </summary>
    Sub InitTeki1_1_Te49_E_Val1_1_0()
        For i As Integer = 0 To ch_Teki1_1_Te49_E_Val1_1_0_MAX
            ch_Teki1_1_Te49_E_Val1_1_0_x(i) = 0
            ch_Teki1_1_Te49_E_Val1_1_0_y(i) = 0
            ch_Teki1_1_Te49_E_Val1_1_0_dx(i) = 0
            ch_Teki1_1_Te49_E_Val1_1_0_dy(i) = 0
            ch_Teki1_1_Te49_E_Val1_1_0_dr(i) = 0
            ch_Teki1_1_Te49_E_Val1_1_0_drt(i) = 0
            ch_Teki1_1_Te49_E_Val1_1_0_acnt(i) = 0
            ch_Teki1_1_Te49_E_Val1_1_0_active(i) = 0
        Next
        ch_Teki1_1_Te49_E_Val1_1_0_cnt = 0
    End Sub

End Class
