' Moves enemy projectiles and tests them against the player for several patterns, each with its
' own set of per-enemy, per-slot arrays. Each pattern follows the same cycle: Init clears the
' arrays, Set is called repeatedly with an enemy index and advances that enemy's counter, and the
' counter decides when Put fills a free slot. Put copies the enemy's position from
' ch_Teki1_1_Px/Py and fills in the speed and angle. Move then steps every active slot and parks
' slots that leave the screen. It sets ch_Jiki1_1_BonBon to 1 when a shot overlaps the box at
' ch_Jiki1_1_Px/Py.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counter-driven spawner: calls 1 to 7 of each 80-call cycle ask Put for slots 0 to 6 in
    ''' order, and calls 8 to 79 place nothing, so a burst of seven shots repeats every 80 calls per
    ''' enemy.
    ''' </summary>
    Sub SetTeki1_1_L_Val1_8_b_1_1_7(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 1 Then Call PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 2 Then Call PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 3 Then Call PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 4 Then Call PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 5 Then Call PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 6 Then Call PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 7 Then Call PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 6)
        ' On the 80th call the count returns to 0, so the next call counts 1 and starts the burst
        ' again.
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Only slots whose active flag is 1 are stepped, but the bounds test and the hit test run for
    ''' every slot. Parked or cleared slots are filtered out by the x &gt; 0 test further down.
    ''' </summary>
    Sub MoveTeki1_1_L_Val1_8_b_1_1_7()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_L_Val1_8_b_1_1_7_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_7_active(i, j) = 1 Then
                    ' CInt rounds the product before it is added, so the step is a whole number of
                    ' pixels. Its size is dx times the cosine of the slot's angle and dy times the
                    ' sine.
                    ch_Teki1_1_L_Val1_8_b_1_1_7_x(i, j) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_7_dx(i, j) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_7_dr(i, j)))
                    ch_Teki1_1_L_Val1_8_b_1_1_7_y(i, j) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_7_dy(i, j) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_7_dr(i, j)))
                End If
                ' The margin is 30 pixels horizontally and 60 vertically beyond the B1280 by B720
                ' area before a shot is dropped.
                If ch_Teki1_1_L_Val1_8_b_1_1_7_x(i, j) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_7_x(i, j) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_7_y(i, j) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_7_y(i, j) >= B720 + 60 Then
                    ' Parking at -5550 keeps the slot outside every later test. The next frame's
                    ' bounds check re-parks it, and the x > 0 check skips its collision.
                    ch_Teki1_1_L_Val1_8_b_1_1_7_x(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_7_y(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_7_dx(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_7_dy(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_7_active(i, j) = 0
                End If
                ' Cleared slots sit at x = 0 after Init and parked ones at -5550, so this test
                ' keeps both out of the hit check.
                If ch_Teki1_1_L_Val1_8_b_1_1_7_x(i, j) > 0 Then
                    ' A hit is tested while the player is active, or while ch_Jiki1_1_BonBon is
                    ' still 0.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The point (x+5, y+5) is tested against an 80-by-40 box whose corner is
                        ' at ch_Jiki1_1_Px/Py. With Px = 100, a shot at x = 95 gives 100 and
                        ' counts, while x = 176 gives 181 and misses.
                        If ch_Teki1_1_L_Val1_8_b_1_1_7_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_7_x(i, j) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_7_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_7_y(i, j) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Must run before the first Set for this pattern, so that every per-enemy counter starts at 0
    ''' and all slots are inactive at (0, 0).
    ''' </summary>
    Sub InitTeki1_1_L_Val1_8_b_1_1_8()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_L_Val1_8_b_1_1_8_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_y(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_dx(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_dy(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_dr(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_drt(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_active(i, j) = 0
            Next j
            ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Fills one slot only if it is inactive, so an in-flight shot is never overwritten. The shot
    ''' starts 10 pixels right and 10 below the enemy's stored position.
    ''' </summary>
    Sub PutTeki1_1_L_Val1_8_b_1_1_8(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_8_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_8_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' Speed grows with m_Back_No: 34 when it is 0, and 36 when it is 2.
            ch_Teki1_1_L_Val1_8_b_1_1_8_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_8_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' The angle is in radians and lies between pi/2 and pi, so the cosine is negative and
            ' the sine positive. At speed 34, Move adds CInt(-26.05) = -26 to x and CInt(21.86) =
            ' 22 to y each frame.
            ch_Teki1_1_L_Val1_8_b_1_1_8_dr(Kazu0, Kazu1) = 2.443460952792061
            ch_Teki1_1_L_Val1_8_b_1_1_8_drt(Kazu0, Kazu1) = 0
            ' Placing a shot resets the enemy's counter to 0, which changes how the Set loop below
            ' advances.
            ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_8_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Because Put resets the counter whenever it places a shot, each slot is filled only after the
    ''' earlier ones are already active. Call 1 places slot 0 and the count goes back to 0. Call 2
    ''' counts 1, finds slot 0 busy and keeps the count at 1. Call 3 counts 2 and places slot 1.
    ''' </summary>
    Sub SetTeki1_1_L_Val1_8_b_1_1_8(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 1 Then Call PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 2 Then Call PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 3 Then Call PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 4 Then Call PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 5 Then Call PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 6 Then Call PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 7 Then Call PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 6)
        ' The wrap at 80 is only reached on calls where Put placed nothing and so left the count
        ' unchanged.
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Uses the same per-frame step, 30/60-pixel off-screen margin, parking at -5550 and 80-by-40
    ''' hit box as the pattern above, applied to this pattern's arrays.
    ''' </summary>
    Sub MoveTeki1_1_L_Val1_8_b_1_1_8()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_L_Val1_8_b_1_1_8_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_8_active(i, j) = 1 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_8_dx(i, j) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_8_dr(i, j)))
                    ch_Teki1_1_L_Val1_8_b_1_1_8_y(i, j) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_8_dy(i, j) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_8_dr(i, j)))
                End If
                If ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_8_y(i, j) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_8_y(i, j) >= B720 + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_8_y(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_8_dx(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_8_dy(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_8_active(i, j) = 0
                End If
                If ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_8_x(i, j) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_8_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_8_y(i, j) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' The shot appears 30 pixels right of and 40 pixels above the enemy's stored position, with a
    ''' speed of 26 on both axes. Its counter acnt starts at 0, and the active flag keeps a busy
    ''' slot from being replaced.
    ''' </summary>
    Sub PutTeki1_1Val36_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 50
            ch_Teki1_1_Val36_1_1_1_dx(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_1_1_1_dy(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_1_1_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Each call adds 1, and every even count from 2 to 72 places the next slot, from 1 to 36. One
    ''' shot is therefore queued every second call.
    ''' </summary>
    Sub SetTeki1_1Val36_1_1_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) += 1
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 0)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 2 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 1)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 4 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 2)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 6 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 3)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 8 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 4)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 10 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 5)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 12 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 6)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 14 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 7)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 16 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 8)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 18 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 9)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 20 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 10)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 22 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 11)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 24 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 12)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 26 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 13)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 28 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 14)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 30 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 15)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 32 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 16)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 34 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 17)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 36 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 18)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 38 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 19)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 40 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 20)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 42 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 21)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 44 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 22)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 46 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 23)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 48 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 24)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 50 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 25)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 52 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 26)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 54 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 27)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 56 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 28)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 58 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 29)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 60 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 30)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 62 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 31)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 64 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 32)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 66 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 33)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 68 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 34)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 70 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 35)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 72 Then Call PutTeki1_1Val36_1_1_1(Kazu0, 36)
        ' The wrap comes right after slot 36 is placed at count 72, so the next call counts 1 and
        ' placement resumes at count 2.
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) >= 72 Then ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Each slot j has a fixed direction of 3*pi/2 plus j*10 degrees. The x step is subtracted, so
    ''' across slots 0 to 36 the directions cover a full ring in 10-degree steps.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_1_1()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            ' The upper bound is a literal 36, so slots 0 to 36 are walked whatever ch_Teki1_1_MAX
            ' is.
            For j = 0 To 36
                If ch_Teki1_1_Val36_1_1_1_active(i, j) = 1 Then
                    ' When m_Back_No is 0, CInt rounds the sine and cosine themselves to -1, 0 or
                    ' 1 before multiplying. For j = 3, cos gives CInt(0.5) = 0 and sin gives
                    ' CInt(-0.87) = -1, so x stays put and y changes by -26.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_1_1_x(i, j) -= ch_Teki1_1_Val36_1_1_1_dx(i, j) * CInt(Math.Cos(Math.PI * 3 / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_1_y(i, j) += ch_Teki1_1_Val36_1_1_1_dy(i, j) * CInt(Math.Sin(Math.PI * 3 / 2 + 10 * j * Math.PI / 180))
                    End If
                    ' For m_Back_No 1 to 5 the product is rounded instead. For j = 3 with dx = dy
                    ' = 26, x changes by -13 and y by CInt(-22.5) = -23. Other m_Back_No values
                    ' leave active shots where they are.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_1_1_x(i, j) -= CInt(ch_Teki1_1_Val36_1_1_1_dx(i, j) * Math.Cos(Math.PI * 3 / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_1_y(i, j) += CInt(ch_Teki1_1_Val36_1_1_1_dy(i, j) * Math.Sin(Math.PI * 3 / 2 + 10 * j * Math.PI / 180))
                    End If
                End If
                ' This pattern uses a 30-pixel margin on all four sides and parks dropped shots at
                ' (-2550, -3550). Both values keep x <= 0, so the parked shot skips the hit test.
                If ch_Teki1_1_Val36_1_1_1_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_1_1_x(i, j) >= B1280 + 30 Or ch_Teki1_1_Val36_1_1_1_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_1_1_y(i, j) >= B720 + 30 Then
                    ch_Teki1_1_Val36_1_1_1_x(i, j) = -2550
                    ch_Teki1_1_Val36_1_1_1_y(i, j) = -3550
                    ch_Teki1_1_Val36_1_1_1_dx(i, j) = 0
                    ch_Teki1_1_Val36_1_1_1_dy(i, j) = 0
                    ch_Teki1_1_Val36_1_1_1_active(i, j) = 0
                End If
                ' Slots never placed stay at x = 0 after clearing and are skipped here, the same
                ' as parked ones.
                If ch_Teki1_1_Val36_1_1_1_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' A hit needs the shot's x to be 10 to 30 pixels right of ch_Jiki1_1_Px,
                        ' and its y to be 10 to 30 pixels below ch_Jiki1_1_Py, which gives a
                        ' 20-by-20 area. With Px = 100, x = 115 hits and x = 135 misses.
                        If ch_Teki1_1_Val36_1_1_1_x(i, j) - ch_Jiki1_1_Px >= 10 And ch_Teki1_1_Val36_1_1_1_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If ch_Teki1_1_Val36_1_1_1_y(i, j) - ch_Jiki1_1_Py >= 10 And ch_Teki1_1_Val36_1_1_1_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Uses the same spawn offset as the previous pattern, 30 right and 40 up from the enemy, but
    ''' sets no acnt value.
    ''' </summary>
    Sub PutTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 50
            ' Speed 16 on both axes, slower than the 26 used by the previous pattern.
            ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

End Class
