' Spawns, moves and hit-tests three pools of moving objects on the form; each pool is a set of
' parallel arrays (x, y, dx, dy, dr, drt, acnt, active) indexed by slot, plus a shared spawn
' counter. A Set routine advances its counter and hands a slot index to Put, which fills only an
' inactive slot with a start point taken from ch_Teki1_1_Px/Py, speeds raised by m_Back_No and an
' angle in radians. Move then steps every active slot by speed times the cosine or sine of its
' angle, parks slots that leave the area bounded by B1280 and B720 at -5550 and clears them, and
' sets ch_Jiki1_1_BonBon to 1 when a slot's point falls inside the ch_Jiki1_1 box. The Te55 pool
' is also timed by ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX), which decides when it is cleared, spawned and
' aimed. Init must run before a pool's first Set, because Put only writes into a slot whose active
' flag is 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands out slot indices 0 to 36 in order, one per call. The counter goes 1 to 37 and Put gets
    ''' counter minus one, so a full cycle takes 37 calls.
    ''' </summary>
    Public Sub SetTeki1_1_Te53_S_Val1_1_0()
        ' The upper bound of 37 lets the counter reach 37 and place slot 36 before the reset
        ' below. A counter set outside 0 to 37 elsewhere is never incremented, and no slot is
        ' placed until it is brought back into range.
        If (0 <= ch_Teki1_1_Te53_S_Val1_1_0_cnt And ch_Teki1_1_Te53_S_Val1_1_0_cnt <= 37) Then
            ch_Teki1_1_Te53_S_Val1_1_0_cnt = ch_Teki1_1_Te53_S_Val1_1_0_cnt + 1
        End If

        ' At most one branch matches per call, so each call passes at most one slot to Put.
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 1) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(0)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 2) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(1)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 3) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(2)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 4) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(3)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 5) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(4)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 6) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(5)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 7) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(6)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 8) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(7)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 9) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(8)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 10) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(9)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 11) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(10)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 12) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(11)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 13) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(12)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 14) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(13)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 15) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(14)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 16) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(15)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 17) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(16)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 18) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(17)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 19) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(18)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 20) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(19)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 21) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(20)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 22) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(21)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 23) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(22)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 24) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(23)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 25) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(24)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 26) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(25)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 27) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(26)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 28) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(27)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 29) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(28)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 30) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(29)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 31) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(30)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 32) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(31)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 33) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(32)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 34) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(33)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 35) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(34)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 36) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(35)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt = 37) Then
            Call PutTeki1_1_Te53_S_Val1_1_0(36)
        End If

        ' Trace: counter 36 becomes 37, slot 36 is placed, then the counter returns to 0, so the
        ' next call places slot 0 again.
        If (ch_Teki1_1_Te53_S_Val1_1_0_cnt >= 37) Then
            ch_Teki1_1_Te53_S_Val1_1_0_cnt = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves each active slot on a 30-step zigzag, removes slots that leave the area and tests
    ''' every slot against the ch_Jiki1_1 box.
    ''' </summary>
    Public Sub MoveTeki1_1_Te53_S_Val1_1_0()
        Dim i As Integer
        ' The loop runs to MAX inclusive, so the arrays need MAX + 1 elements. The out-of-bounds
        ' and hit tests below run for inactive slots too.
        For i = 0 To ch_Teki1_1_Te53_S_Val1_1_0_MAX
            If (ch_Teki1_1_Te53_S_Val1_1_0_active(i) = 1) Then
                ' drt counts 1 to 30 and then starts over, giving the turning phase of each slot.
                If (0 <= ch_Teki1_1_Te53_S_Val1_1_0_drt(i) And ch_Teki1_1_Te53_S_Val1_1_0_drt(i) <= 30) Then
                    ch_Teki1_1_Te53_S_Val1_1_0_drt(i) = ch_Teki1_1_Te53_S_Val1_1_0_drt(i) + 1
                End If

                ' For steps 1 to 15 the angle is 225 degrees, where cosine and sine are both about
                ' -0.707, so x and y both shrink.
                If (ch_Teki1_1_Te53_S_Val1_1_0_drt(i) >= 1 And ch_Teki1_1_Te53_S_Val1_1_0_drt(i) <= 15) Then
                    ch_Teki1_1_Te53_S_Val1_1_0_dr(i) = 225 * (Math.PI / 180)
                End If

                ' For steps 16 to 30 the angle is 135 degrees, where cosine is about -0.707 and
                ' sine about +0.707. x keeps shrinking while y grows, which makes the zigzag.
                If (ch_Teki1_1_Te53_S_Val1_1_0_drt(i) >= 16 And ch_Teki1_1_Te53_S_Val1_1_0_drt(i) <= 30) Then
                    ch_Teki1_1_Te53_S_Val1_1_0_dr(i) = 135 * (Math.PI / 180)
                End If

                ' Step 30 has already set 135 degrees, so resetting here makes the next call count
                ' 1 and switch back to 225. Each leg therefore lasts exactly 15 calls.
                If (ch_Teki1_1_Te53_S_Val1_1_0_drt(i) >= 30) Then
                    ch_Teki1_1_Te53_S_Val1_1_0_drt(i) = 0
                End If

                ' CInt rounds to the nearest integer, and exact halves go to the even integer. The
                ' fraction of a step is dropped and does not build up from call to call, so small
                ' speeds can round a component to 0.
                ch_Teki1_1_Te53_S_Val1_1_0_x(i) = ch_Teki1_1_Te53_S_Val1_1_0_x(i) + CInt(ch_Teki1_1_Te53_S_Val1_1_0_dx(i) * Math.Cos(ch_Teki1_1_Te53_S_Val1_1_0_dr(i)))
                ch_Teki1_1_Te53_S_Val1_1_0_y(i) = ch_Teki1_1_Te53_S_Val1_1_0_y(i) + CInt(ch_Teki1_1_Te53_S_Val1_1_0_dy(i) * Math.Sin(ch_Teki1_1_Te53_S_Val1_1_0_dr(i)))

            End If

            ' The limits are asymmetric: 100 past the left edge, 30 past the right, and 60 above
            ' and below the B1280 by B720 area.
            If ((ch_Teki1_1_Te53_S_Val1_1_0_x(i) <= -100 Or ch_Teki1_1_Te53_S_Val1_1_0_x(i) >= B1280 + 30) _
            Or (ch_Teki1_1_Te53_S_Val1_1_0_y(i) <= -60 Or ch_Teki1_1_Te53_S_Val1_1_0_y(i) >= B720 + 60)) Then
                ' Parking at -5550 keeps the slot far outside the area. The left test re-parks it
                ' on every later call, and the x > 0 test below skips it.
                ch_Teki1_1_Te53_S_Val1_1_0_x(i) = -5550
                ch_Teki1_1_Te53_S_Val1_1_0_y(i) = -5550
                ch_Teki1_1_Te53_S_Val1_1_0_dx(i) = 0
                ch_Teki1_1_Te53_S_Val1_1_0_dy(i) = 0
                ch_Teki1_1_Te53_S_Val1_1_0_active(i) = 0
            End If

            ' x > 0 skips parked slots and slots left at 0 by an Init.
            If (ch_Teki1_1_Te53_S_Val1_1_0_x(i) > 0) Then
                ' The hit test runs while ch_Jiki1_1_Active is 1 or no hit is recorded yet. When
                ' Active is not 1, only the first hit sets BonBon.
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    ' The slot's reference point is (x + 5, y + 5). It counts as a hit when it
                    ' lies inside the box from (Px, Py) to (Px + 80, Py + 40), edges included.
                    If (ch_Teki1_1_Te53_S_Val1_1_0_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te53_S_Val1_1_0_x(i) + 5 <= (ch_Jiki1_1_Px + 80)) Then
                        If (ch_Teki1_1_Te53_S_Val1_1_0_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te53_S_Val1_1_0_y(i) + 5 <= (ch_Jiki1_1_Py + 40)) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If


        Next i
    End Sub

    ''' <summary>
    ''' Resets every slot of the second Te53 pool to zero and inactive, and restarts its spawn
    ''' counter, so that Put accepts each slot again.
    ''' </summary>
    Public Sub InitTeki1_1_Te53_S_Val1_1_1()
        Dim i As Integer

        For i = 0 To ch_Teki1_1_Te53_S_Val1_1_1_MAX
            ch_Teki1_1_Te53_S_Val1_1_1_x(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_1_y(i) = 0

            ch_Teki1_1_Te53_S_Val1_1_1_dx(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_1_dy(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_1_dr(i) = 0#
            ch_Teki1_1_Te53_S_Val1_1_1_drt(i) = 0
            ch_Teki1_1_Te53_S_Val1_1_1_acnt(i) = 0

            ch_Teki1_1_Te53_S_Val1_1_1_active(i) = 0
        Next i
        ' Zeroing the counter makes the next Set call hand out slot 0.
        ch_Teki1_1_Te53_S_Val1_1_1_cnt = 0
    End Sub


    ''' <summary>
    ''' Places one object of the second Te53 pool in slot Kazu1 if that slot is free. Kazu1 must lie
    ''' within 0 to MAX.
    ''' </summary>
    Public Sub PutTeki1_1_Te53_S_Val1_1_1(ByVal Kazu1 As Integer)

        ' If the slot is still active, the call does nothing, so an object in flight is never
        ' restarted.
        If (ch_Teki1_1_Te53_S_Val1_1_1_active(Kazu1) = 0) Then
            ' The start point is offset from the entry at index 53 of ch_Teki1_1_Px/Py: 361 to the
            ' left and 188 below it.
            ch_Teki1_1_Te53_S_Val1_1_1_x(Kazu1) = CInt(ch_Teki1_1_Px(53) + 10 - 371)
            ch_Teki1_1_Te53_S_Val1_1_1_y(Kazu1) = CInt(ch_Teki1_1_Py(53) + 10 + 178)
            ' Trace with m_Back_No = 0: dx 38 gives CInt(38 * -0.707) = -27 in x each call, and dy
            ' 10 gives a y change of 7 each call. m_Back_No raises both speeds by the same amount.
            ch_Teki1_1_Te53_S_Val1_1_1_dx(Kazu1) = 38 + m_Back_No
            ch_Teki1_1_Te53_S_Val1_1_1_dy(Kazu1) = 10 + m_Back_No
            ' Move replaces this 180-degree angle on its first pass, because drt becomes 1 there,
            ' so this value is not used for movement.
            ch_Teki1_1_Te53_S_Val1_1_1_dr(Kazu1) = 180 * (Math.PI / 180)
            ch_Teki1_1_Te53_S_Val1_1_1_drt(Kazu1) = 0
            ch_Teki1_1_Te53_S_Val1_1_1_acnt(Kazu1) = 0
            ' Resetting the Set counter means the next Set call starts again at slot 0 and passes
            ' over slots that are still active. While earlier slots stay active, consecutive calls
            ' place slot 0 on call 1, slot 1 on call 3 and slot 2 on call 6.
            ch_Teki1_1_Te53_S_Val1_1_1_cnt = 0

            ch_Teki1_1_Te53_S_Val1_1_1_active(Kazu1) = 1
        End If
    End Sub


    ''' <summary>
    ''' Uses the same counter scheme as the first Set, but with the second pool's counter and Put,
    ''' whose reset of the counter changes the timing as described there.
    ''' </summary>
    Public Sub SetTeki1_1_Te53_S_Val1_1_1()
        ' Slots are only placed while the counter is within 0 to 37. A counter pushed outside this
        ' range elsewhere is never incremented.
        If (0 <= ch_Teki1_1_Te53_S_Val1_1_1_cnt And ch_Teki1_1_Te53_S_Val1_1_1_cnt <= 37) Then
            ch_Teki1_1_Te53_S_Val1_1_1_cnt = ch_Teki1_1_Te53_S_Val1_1_1_cnt + 1
        End If

        ' Counter value n passes slot n - 1, so Put receives slots 0 to 36.
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 1) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(0)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 2) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(1)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 3) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(2)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 4) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(3)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 5) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(4)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 6) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(5)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 7) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(6)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 8) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(7)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 9) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(8)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 10) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(9)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 11) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(10)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 12) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(11)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 13) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(12)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 14) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(13)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 15) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(14)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 16) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(15)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 17) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(16)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 18) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(17)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 19) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(18)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 20) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(19)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 21) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(20)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 22) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(21)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 23) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(22)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 24) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(23)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 25) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(24)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 26) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(25)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 27) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(26)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 28) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(27)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 29) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(28)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 30) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(29)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 31) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(30)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 32) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(31)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 33) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(32)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 34) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(33)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 35) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(34)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 36) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(35)
        End If
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt = 37) Then
            Call PutTeki1_1_Te53_S_Val1_1_1(36)
        End If

        ' If the counter reaches 37, it is cleared so that the cycle starts again from slot 0.
        If (ch_Teki1_1_Te53_S_Val1_1_1_cnt >= 37) Then
            ch_Teki1_1_Te53_S_Val1_1_1_cnt = 0
        End If
    End Sub

    ''' <summary>
    ''' Works like the first Move but with the phases swapped: y grows for the first 15 steps and
    ''' shrinks for the next 15.
    ''' </summary>
    Public Sub MoveTeki1_1_Te53_S_Val1_1_1()
        Dim i As Integer
        For i = 0 To ch_Teki1_1_Te53_S_Val1_1_1_MAX
            If (ch_Teki1_1_Te53_S_Val1_1_1_active(i) = 1) Then
                If (0 <= ch_Teki1_1_Te53_S_Val1_1_1_drt(i) And ch_Teki1_1_Te53_S_Val1_1_1_drt(i) <= 30) Then
                    ch_Teki1_1_Te53_S_Val1_1_1_drt(i) = ch_Teki1_1_Te53_S_Val1_1_1_drt(i) + 1
                End If

                ' At 135 degrees: with dx 38 and dy 10, each call moves -27 in x and +7 in y.
                If (ch_Teki1_1_Te53_S_Val1_1_1_drt(i) >= 1 And ch_Teki1_1_Te53_S_Val1_1_1_drt(i) <= 15) Then
                    ch_Teki1_1_Te53_S_Val1_1_1_dr(i) = 135 * (Math.PI / 180)
                End If

                ' At 225 degrees: each call moves -27 in x and -7 in y, so over 30 calls y returns
                ' to its start while x has moved 810 to the left.
                If (ch_Teki1_1_Te53_S_Val1_1_1_drt(i) >= 16 And ch_Teki1_1_Te53_S_Val1_1_1_drt(i) <= 30) Then
                    ch_Teki1_1_Te53_S_Val1_1_1_dr(i) = 225 * (Math.PI / 180)
                End If

                If (ch_Teki1_1_Te53_S_Val1_1_1_drt(i) >= 30) Then
                    ch_Teki1_1_Te53_S_Val1_1_1_drt(i) = 0
                End If


                ' The x and y steps use separate speeds, dx and dy. The path is not a true
                ' 45-degree line unless the two speeds are equal.
                ch_Teki1_1_Te53_S_Val1_1_1_x(i) = ch_Teki1_1_Te53_S_Val1_1_1_x(i) + CInt(ch_Teki1_1_Te53_S_Val1_1_1_dx(i) * Math.Cos(ch_Teki1_1_Te53_S_Val1_1_1_dr(i)))
                ch_Teki1_1_Te53_S_Val1_1_1_y(i) = ch_Teki1_1_Te53_S_Val1_1_1_y(i) + CInt(ch_Teki1_1_Te53_S_Val1_1_1_dy(i) * Math.Sin(ch_Teki1_1_Te53_S_Val1_1_1_dr(i)))

            End If


            ' Uses the same limits as the first pool. A slot parked by this test stays inactive
            ' until Put refills it.
            If ((ch_Teki1_1_Te53_S_Val1_1_1_x(i) <= -100 Or ch_Teki1_1_Te53_S_Val1_1_1_x(i) >= B1280 + 30) _
            Or (ch_Teki1_1_Te53_S_Val1_1_1_y(i) <= -60 Or ch_Teki1_1_Te53_S_Val1_1_1_y(i) >= B720 + 60)) Then
                ch_Teki1_1_Te53_S_Val1_1_1_x(i) = -5550
                ch_Teki1_1_Te53_S_Val1_1_1_y(i) = -5550
                ch_Teki1_1_Te53_S_Val1_1_1_dx(i) = 0
                ch_Teki1_1_Te53_S_Val1_1_1_dy(i) = 0
                ch_Teki1_1_Te53_S_Val1_1_1_active(i) = 0
            End If

            ' The hit box and its conditions match the first pool.
            If (ch_Teki1_1_Te53_S_Val1_1_1_x(i) > 0) Then
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    'バンバン
                    If (ch_Teki1_1_Te53_S_Val1_1_1_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te53_S_Val1_1_1_x(i) + 5 <= (ch_Jiki1_1_Px + 80)) Then
                        If (ch_Teki1_1_Te53_S_Val1_1_1_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te53_S_Val1_1_1_y(i) + 5 <= (ch_Jiki1_1_Py + 40)) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next i
    End Sub


    ''' <summary>
    ''' Clears every Te55 slot and its counter. SetTeki1_1_Te55_E_Val1_1_0 calls it at fixed values
    ''' of ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX), so objects still in flight vanish there.
    ''' </summary>
    Public Sub InitTeki1_1_Te55_E_Val1_1_0()
        Dim i As Integer

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_0_MAX
            ch_Teki1_1_Te55_E_Val1_1_0_x(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_0_y(i) = 0

            ch_Teki1_1_Te55_E_Val1_1_0_dx(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_0_dy(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_0_dr(i) = 0#
            ch_Teki1_1_Te55_E_Val1_1_0_drt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_0_acnt(i) = 0

            ch_Teki1_1_Te55_E_Val1_1_0_active(i) = 0
        Next i
        ch_Teki1_1_Te55_E_Val1_1_0_cnt = 0
    End Sub

    ''' <summary>
    ''' Fills free slot Kazu1 with a start point and heading chosen from the current value of
    ''' ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX).
    ''' </summary>
    Public Sub PutTeki1_1_Te55_E_Val1_1_0(ByVal Kazu1 As Integer)

        If (ch_Teki1_1_Te55_E_Val1_1_0_active(Kazu1) = 0) Then
            ' Values 1 to 10 place the object 91 right and 291 below the ch_Teki1_1_MAX anchor,
            ' heading 45 degrees.
            If (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10) Then
                ' The anchor is the Px/Py entry at index ch_Teki1_1_MAX, so these arrays must have
                ' at least that many elements plus one.
                ch_Teki1_1_Te55_E_Val1_1_0_x(Kazu1) = CInt(ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 + 81)
                ch_Teki1_1_Te55_E_Val1_1_0_y(Kazu1) = CInt(ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 281)
                ch_Teki1_1_Te55_E_Val1_1_0_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_0_dy(Kazu1) = 34 + m_Back_No
                ' At 45 degrees, with m_Back_No = 0, the 34 speed gives CInt(34 * 0.707) = 24, so
                ' the object moves +24 in x and +24 in y on each call.
                ch_Teki1_1_Te55_E_Val1_1_0_dr(Kazu1) = 45 * (Math.PI / 180)
            End If

            ' Values 61 to 140 place the object 251 left and 91 below the anchor, heading 135
            ' degrees: -24 in x and +24 in y on each call.
            If (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140) Then
                ch_Teki1_1_Te55_E_Val1_1_0_x(Kazu1) = CInt(ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 - 261)
                ch_Teki1_1_Te55_E_Val1_1_0_y(Kazu1) = CInt(ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 81)
                ch_Teki1_1_Te55_E_Val1_1_0_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_0_dy(Kazu1) = 34 + m_Back_No
                ' If the value fits neither range, position, speed and angle keep their old
                ' values, but the slot is still made active below. Set only calls Put inside these
                ' ranges.
                ch_Teki1_1_Te55_E_Val1_1_0_dr(Kazu1) = 135 * (Math.PI / 180)
            End If

            ch_Teki1_1_Te55_E_Val1_1_0_drt(Kazu1) = 0
            ch_Teki1_1_Te55_E_Val1_1_0_acnt(Kazu1) = 0
            ' As in the second Te53 pool, clearing the counter makes later Set calls walk from
            ' slot 0 again, passing over active slots.
            ch_Teki1_1_Te55_E_Val1_1_0_cnt = 0

            ch_Teki1_1_Te55_E_Val1_1_0_active(Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Drives the Te55 pool from ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX): the pool is cleared at set
    ''' values, and at most seven slots are placed while the value lies in 1 to 10 or 61 to 140.
    ''' </summary>
    Public Sub SetTeki1_1_Te55_E_Val1_1_0()
        ' Values 1 and 61 open the two spawn ranges, and 86, 102, 118 and 134 restart the pool
        ' inside the second range. Init runs before the count below, so such a call already places
        ' slot 0.
        If (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 1 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 61 _
        Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 86 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 102 _
        Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 118 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 134) Then
            Call InitTeki1_1_Te55_E_Val1_1_0()
        End If

        ' Outside both ranges the counter is not touched, so it keeps its value until the next
        ' range or reset.
        If (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10) Or (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140) Then

            ' This counter has no lower guard, unlike the Te53 counters. It is held in check by
            ' Put's reset and by the test against 40.
            ch_Teki1_1_Te55_E_Val1_1_0_cnt = ch_Teki1_1_Te55_E_Val1_1_0_cnt + 1

            ' Only counter values 1 to 7 place objects, in slots 0 to 6.
            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt = 1) Then
                Call PutTeki1_1_Te55_E_Val1_1_0(0)
            End If
            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt = 2) Then
                Call PutTeki1_1_Te55_E_Val1_1_0(1)
            End If
            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt = 3) Then
                Call PutTeki1_1_Te55_E_Val1_1_0(2)
            End If
            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt = 4) Then
                Call PutTeki1_1_Te55_E_Val1_1_0(3)
            End If

            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt = 5) Then
                Call PutTeki1_1_Te55_E_Val1_1_0(4)
            End If

            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt = 6) Then
                Call PutTeki1_1_Te55_E_Val1_1_0(5)
            End If

            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt = 7) Then
                Call PutTeki1_1_Te55_E_Val1_1_0(6)
            End If

            ' Once all seven slots are active, Put no longer resets the counter, so it climbs to
            ' 40 and wraps, and a later call tries slot 0 again.
            If (ch_Teki1_1_Te55_E_Val1_1_0_cnt >= 40) Then
                ch_Teki1_1_Te55_E_Val1_1_0_cnt = 0

            End If

        End If
    End Sub

    ''' <summary>
    ''' Moves Te55 objects in straight lines, with no zigzag phase, then runs the same removal and
    ''' hit tests as the Te53 pools.
    ''' </summary>
    Public Sub MoveTeki1_1_Te55_E_Val1_1_0()
        Dim i As Integer
        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_0_MAX
            If (ch_Teki1_1_Te55_E_Val1_1_0_active(i) = 1) Then
                ' dr is fixed by Put, so each active slot moves by the same step on every call
                ' until it is removed.
                ch_Teki1_1_Te55_E_Val1_1_0_x(i) = ch_Teki1_1_Te55_E_Val1_1_0_x(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_0_dx(i) * Math.Cos(ch_Teki1_1_Te55_E_Val1_1_0_dr(i)))
                ch_Teki1_1_Te55_E_Val1_1_0_y(i) = ch_Teki1_1_Te55_E_Val1_1_0_y(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_0_dy(i) * Math.Sin(ch_Teki1_1_Te55_E_Val1_1_0_dr(i)))

            End If


            ' The bounds test reads slot 6, the last slot Set places, instead of slot i. Once slot
            ' 6 is outside the area, every slot the loop reaches is parked and made inactive. The
            ' left limit here is -30, not -100.
            If (ch_Teki1_1_Te55_E_Val1_1_0_x(6) <= -30 Or ch_Teki1_1_Te55_E_Val1_1_0_x(6) >= B1280 + 30) _
            Or (ch_Teki1_1_Te55_E_Val1_1_0_y(6) <= -60 Or ch_Teki1_1_Te55_E_Val1_1_0_y(6) >= B720 + 60) Then
                ch_Teki1_1_Te55_E_Val1_1_0_x(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_0_y(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_0_dx(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_0_dy(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_0_active(i) = 0
            End If

            ' Parked slots at -5550 and cleared slots at 0 are skipped. The hit box matches the
            ' Te53 pools: point (x + 5, y + 5) inside an 80 by 40 box from (Px, Py).
            If (ch_Teki1_1_Te55_E_Val1_1_0_x(i) > 0) Then
                If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                    If (ch_Teki1_1_Te55_E_Val1_1_0_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te55_E_Val1_1_0_x(i) + 5 <= (ch_Jiki1_1_Px + 80)) Then
                        If (ch_Teki1_1_Te55_E_Val1_1_0_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te55_E_Val1_1_0_y(i) + 5 <= (ch_Jiki1_1_Py + 40)) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If



        Next i
    End Sub

End Class
