' Runs shot patterns for the Teki1_1 enemies. Each pattern keeps its own set of parallel arrays,
' indexed by enemy i and shot slot j. Per pattern, the Init routine zeroes every slot and the
' enemy's counter. The Set routine is called repeatedly per enemy and uses that counter to choose
' which of slots 0 to 6 to hand to Put, and Put launches an idle slot from the enemy's position
' with an angle measured from the ship. The Move routine steps every active slot, parks it once it
' leaves the screen margin, and flags a hit on the ship through ch_Jiki1_1_BonBon.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per step for enemy Kazu0. The counter it advances chooses the slot index handed
    ''' to PutTeki1_1_E_Val1_1_2, so slot n is requested when the counter reads n + 1. If nothing
    ''' else changes the counter, slots 0 to 6 are requested on seven consecutive calls and then
    ''' nothing until the wrap, giving an 80-call cycle.
    ''' </summary>
    Sub SetTeki1_1_E_Val1_1_2(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 1) Then PutTeki1_1_E_Val1_1_2(Kazu0, 0)
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 2) Then PutTeki1_1_E_Val1_1_2(Kazu0, 1)
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 3) Then PutTeki1_1_E_Val1_1_2(Kazu0, 2)
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 4) Then PutTeki1_1_E_Val1_1_2(Kazu0, 3)
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 5) Then PutTeki1_1_E_Val1_1_2(Kazu0, 4)
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 6) Then PutTeki1_1_E_Val1_1_2(Kazu0, 5)
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 7) Then PutTeki1_1_E_Val1_1_2(Kazu0, 6)
        ' The wrap comes after the slot checks, so the call that brings the counter to 80 requests
        ' nothing, and the next call starts again at 1.
        If (ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) >= 80) Then ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Advances each active shot by one frame, clears each shot once it is off
    ''' screen, then tests each shot against the ship. A shot that crosses the margin this frame is
    ''' parked before the hit test reaches it.
    ''' </summary>
    Sub MoveTeki1_1_E_Val1_1_2()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_2_MAX
                If (ch_Teki1_1_E_Val1_1_2_active(i, j) = 1) Then
                    ' 3.316125578789226 radians is 190 degrees. Added to the slot's dr it gives
                    ' the heading, and dx and dy scale its cosine and sine into a per-frame step,
                    ' each rounded to a whole pixel by CInt.
                    ch_Teki1_1_E_Val1_1_2_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_2_dx(i, j) * Math.Cos(3.316125578789226 + ch_Teki1_1_E_Val1_1_2_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_2_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_2_dy(i, j) * Math.Sin(3.316125578789226 + ch_Teki1_1_E_Val1_1_2_dr(i, j)))
                End If
                ' Slot j is cleared once it is 30 past either x limit or 60 past either y limit.
                If (ch_Teki1_1_E_Val1_1_2_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_2_x(i, j) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_2_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_2_y(i, j) >= B720 + 60) Then
                    ' -5550 puts a cleared slot far outside the margin, so the bounds test keeps
                    ' matching it on later frames and the x > 0 guard below skips it.
                    ch_Teki1_1_E_Val1_1_2_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_2_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_2_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_2_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_2_active(i, j) = 0
                End If
                ' Requiring x > 0 also skips any slot still sitting at x 0, which is where an Init
                ' routine leaves unused slots, so those can never register a hit.
                If (ch_Teki1_1_E_Val1_1_2_x(i, j) > 0) Then
                    ' The box test runs while the ship is active or not yet flagged; once BonBon
                    ' is 1 and Active is not 1, further overlaps are ignored.
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The point 5 right of and 5 below the shot's x, y must fall in the 80 by
                        ' 40 box whose top-left is Px, Py, edges included. With Px 100, a shot at
                        ' x 175 gives 180, which is inside, while x 176 gives 181, which is
                        ' outside.
                        If (ch_Teki1_1_E_Val1_1_2_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_2_x(i, j) + 5 <= ch_Jiki1_1_Px + 80) Then
                            If (ch_Teki1_1_E_Val1_1_2_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_2_y(i, j) + 5 <= ch_Jiki1_1_Py + 40) Then
                                ' Only the flag is set; the shot stays active and keeps moving.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Leaves every pattern-3 slot idle at x 0, y 0 with all eight arrays zeroed, and clears each
    ''' enemy's counter.
    ''' </summary>
    Sub InitTeki1_1_E_Val1_1_3()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_3_MAX
                ch_Teki1_1_E_Val1_1_3_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_dy(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_drt(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_acnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_active(i, j) = 0
            Next
            ' The counter reset sits in the outer loop, so it runs once per enemy rather than once
            ' per slot.
            ch_Teki1_1_E_Val1_1_3_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 of enemy Kazu0 only if that slot is idle; a call on an active slot
    ''' changes nothing, the counter included.
    ''' </summary>
    Sub PutTeki1_1_E_Val1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 0) Then
            ' The spawn point is the enemy's position offset by 10 on each axis.
            ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' dx and dy get the same value, so the per-frame travel is about 34 + m_Back_No pixels
            ' along the heading whatever its direction; with m_Back_No 0 that is 34.
            ch_Teki1_1_E_Val1_1_3_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_3_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' dr is the angle from the ship's aim point (Px + 40, Py + 20, the middle of the 80 by
            ' 40 hit box) to the shot's point 5 in from its corner, so it points away from the
            ' ship. If the shot point is level with the aim point and to its right, Atan2(0,
            ' positive) gives 0.
            ch_Teki1_1_E_Val1_1_3_dr(Kazu0, Kazu1) = Math.Atan2((ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 20), (ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_3_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_3_acnt(Kazu0, Kazu1) = 0
            ' Resetting the enemy's counter here ties Put to Set: after each launch, the next Set
            ' call sees 1 again and requests slot 0 first.
            ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Because Put zeroes the counter on each launch, the counter only moves past a slot that is
    ''' already active. Example: with slot 0 idle, a call reads 1 and launches slot 0, and the
    ''' counter drops to 0. If slot 0 is still active, the next call reads 1 and does nothing, and
    ''' the call after reads 2 and launches slot 1.
    ''' </summary>
    Sub SetTeki1_1_E_Val1_1_3(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 1) Then PutTeki1_1_E_Val1_1_3(Kazu0, 0)
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 2) Then PutTeki1_1_E_Val1_1_3(Kazu0, 1)
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 3) Then PutTeki1_1_E_Val1_1_3(Kazu0, 2)
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 4) Then PutTeki1_1_E_Val1_1_3(Kazu0, 3)
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 5) Then PutTeki1_1_E_Val1_1_3(Kazu0, 4)
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 6) Then PutTeki1_1_E_Val1_1_3(Kazu0, 5)
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 7) Then PutTeki1_1_E_Val1_1_3(Kazu0, 6)
        ' Reached only after a run of calls in which no slot launched, since each launch sets the
        ' counter back to 0.
        If (ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) >= 80) Then ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Same per-frame pass as MoveTeki1_1_E_Val1_1_2, over pattern 3's arrays: step active slots,
    ''' park any beyond the margin, then test against the ship.
    ''' </summary>
    Sub MoveTeki1_1_E_Val1_1_3()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_3_MAX
                If (ch_Teki1_1_E_Val1_1_3_active(i, j) = 1) Then
                    ' 2.792526803190927 radians is 160 degrees. Because dr points from the ship to
                    ' the shot, adding 180 degrees would head straight at the ship, and 160 stays
                    ' 20 short of that. Example with m_Back_No 0 and dr 0: 34 × cos 160° ≈ -31.95
                    ' rounds to -32, and 34 × sin 160° ≈ 11.63 rounds to 12, so the shot moves 32
                    ' left and 12 down each frame.
                    ch_Teki1_1_E_Val1_1_3_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_3_dx(i, j) * Math.Cos(2.792526803190927 + ch_Teki1_1_E_Val1_1_3_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_3_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_3_dy(i, j) * Math.Sin(2.792526803190927 + ch_Teki1_1_E_Val1_1_3_dr(i, j)))
                End If
                ' Runs for idle slots as well, so a slot parked at -5550 is parked again every
                ' frame; drt and acnt keep their values.
                If (ch_Teki1_1_E_Val1_1_3_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_3_x(i, j) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_3_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_3_y(i, j) >= B720 + 60) Then
                    ch_Teki1_1_E_Val1_1_3_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_3_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_3_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_3_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_3_active(i, j) = 0
                End If
                ' Same hit box and flag as pattern 2: the shot's +5 point inside Px..Px+80,
                ' Py..Py+40.
                If (ch_Teki1_1_E_Val1_1_3_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        If (ch_Teki1_1_E_Val1_1_3_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_3_x(i, j) + 5 <= ch_Jiki1_1_Px + 80) Then
                            If (ch_Teki1_1_E_Val1_1_3_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_3_y(i, j) + 5 <= ch_Jiki1_1_Py + 40) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same reset as pattern 3, applied to pattern 4's arrays and counter.
    ''' </summary>
    Sub InitTeki1_1_E_Val1_1_4()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_4_MAX
                ch_Teki1_1_E_Val1_1_4_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_dy(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_drt(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_acnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_active(i, j) = 0
            Next
            ch_Teki1_1_E_Val1_1_4_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Same launch rule as PutTeki1_1_E_Val1_1_3: idle slots only, angle measured from the ship's
    ''' aim point, and the enemy's pattern-4 counter zeroed on launch.
    ''' </summary>
    Sub PutTeki1_1_E_Val1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_4_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_4_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_4_dr(Kazu0, Kazu1) = Math.Atan2((ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 20), (ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_4_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_4_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same counter walk as pattern 3; each launch through PutTeki1_1_E_Val1_1_4 sets the counter
    ''' back to 0.
    ''' </summary>
    Sub SetTeki1_1_E_Val1_1_4(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 1) Then PutTeki1_1_E_Val1_1_4(Kazu0, 0)
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 2) Then PutTeki1_1_E_Val1_1_4(Kazu0, 1)
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 3) Then PutTeki1_1_E_Val1_1_4(Kazu0, 2)
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 4) Then PutTeki1_1_E_Val1_1_4(Kazu0, 3)
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 5) Then PutTeki1_1_E_Val1_1_4(Kazu0, 4)
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 6) Then PutTeki1_1_E_Val1_1_4(Kazu0, 5)
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 7) Then PutTeki1_1_E_Val1_1_4(Kazu0, 6)
        If (ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) >= 80) Then ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Same step, park and hit pass as pattern 3; only the angle added to dr differs.
    ''' </summary>
    Sub MoveTeki1_1_E_Val1_1_4()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_4_MAX
                If (ch_Teki1_1_E_Val1_1_4_active(i, j) = 1) Then
                    ' 3.490658503988659 radians is 200 degrees, 20 past the straight line toward
                    ' the ship, on the opposite side from pattern 3's 160. Example with m_Back_No
                    ' 0 and dr 0: 34 × cos 200° ≈ -31.95 rounds to -32, and 34 × sin 200° ≈ -11.63
                    ' rounds to -12, so the shot moves 32 left and 12 up.
                    ch_Teki1_1_E_Val1_1_4_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_4_dx(i, j) * Math.Cos(3.490658503988659 + ch_Teki1_1_E_Val1_1_4_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_4_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_4_dy(i, j) * Math.Sin(3.490658503988659 + ch_Teki1_1_E_Val1_1_4_dr(i, j)))
                End If
                If (ch_Teki1_1_E_Val1_1_4_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_4_x(i, j) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_4_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_4_y(i, j) >= B720 + 60) Then
                    ch_Teki1_1_E_Val1_1_4_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_4_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_4_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_4_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_4_active(i, j) = 0
                End If
                If (ch_Teki1_1_E_Val1_1_4_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        If (ch_Teki1_1_E_Val1_1_4_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_4_x(i, j) + 5 <= ch_Jiki1_1_Px + 80) Then
                            If (ch_Teki1_1_E_Val1_1_4_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_4_y(i, j) + 5 <= ch_Jiki1_1_Py + 40) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same reset as pattern 3, applied to pattern 5's arrays and counter.
    ''' </summary>
    Sub InitTeki1_1_E_Val1_1_5()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_5_MAX
                ch_Teki1_1_E_Val1_1_5_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_5_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_5_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_5_dy(i, j) = 0
                ch_Teki1_1_E_Val1_1_5_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_5_drt(i, j) = 0
                ch_Teki1_1_E_Val1_1_5_acnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_5_active(i, j) = 0
            Next
            ch_Teki1_1_E_Val1_1_5_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Same launch rule as the other patterns: spawn at the enemy plus 10, speed 34 + m_Back_No,
    ''' and the pattern-5 counter zeroed on launch.
    ''' </summary>
    Sub PutTeki1_1_E_Val1_1_5(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_1_5_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_5_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_5_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_5_dr(Kazu0, Kazu1) = Math.Atan2((ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 20), (ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_5_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_5_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_5_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same counter walk as pattern 3, driven by PutTeki1_1_E_Val1_1_5's reset on launch.
    ''' </summary>
    Sub SetTeki1_1_E_Val1_1_5(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 1) Then PutTeki1_1_E_Val1_1_5(Kazu0, 0)
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 2) Then PutTeki1_1_E_Val1_1_5(Kazu0, 1)
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 3) Then PutTeki1_1_E_Val1_1_5(Kazu0, 2)
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 4) Then PutTeki1_1_E_Val1_1_5(Kazu0, 3)
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 5) Then PutTeki1_1_E_Val1_1_5(Kazu0, 4)
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 6) Then PutTeki1_1_E_Val1_1_5(Kazu0, 5)
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 7) Then PutTeki1_1_E_Val1_1_5(Kazu0, 6)
        If (ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) >= 80) Then ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Same step, park and hit pass as pattern 3, with its own angle.
    ''' </summary>
    Sub MoveTeki1_1_E_Val1_1_5()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_5_MAX
                If (ch_Teki1_1_E_Val1_1_5_active(i, j) = 1) Then
                    ' 2.6179938779914944 radians is 150 degrees, 30 short of the straight line
                    ' toward the ship. Example with m_Back_No 0 and dr 0: 34 × cos 150° ≈ -29.44
                    ' rounds to -29, and 34 × sin 150° = 17, so the step is 29 left and 17 down.
                    ch_Teki1_1_E_Val1_1_5_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_5_dx(i, j) * Math.Cos(2.6179938779914944 + ch_Teki1_1_E_Val1_1_5_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_5_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_5_dy(i, j) * Math.Sin(2.6179938779914944 + ch_Teki1_1_E_Val1_1_5_dr(i, j)))
                End If
                If (ch_Teki1_1_E_Val1_1_5_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_5_x(i, j) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_5_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_5_y(i, j) >= B720 + 60) Then
                    ch_Teki1_1_E_Val1_1_5_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_5_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_5_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_5_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_5_active(i, j) = 0
                End If
                If (ch_Teki1_1_E_Val1_1_5_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        If (ch_Teki1_1_E_Val1_1_5_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_5_x(i, j) + 5 <= ch_Jiki1_1_Px + 80) Then
                            If (ch_Teki1_1_E_Val1_1_5_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_5_y(i, j) + 5 <= ch_Jiki1_1_Py + 40) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same reset as the other patterns, applied to pattern 6's arrays and counter.
    ''' </summary>
    Sub InitTeki1_1_E_Val1_1_6()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_6_MAX
                ch_Teki1_1_E_Val1_1_6_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_6_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_6_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_6_dy(i, j) = 0
                ch_Teki1_1_E_Val1_1_6_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_6_drt(i, j) = 0
                ch_Teki1_1_E_Val1_1_6_acnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_6_active(i, j) = 0
            Next
            ch_Teki1_1_E_Val1_1_6_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Same launch rule as the other patterns: idle slots only, with the enemy's pattern-6 counter
    ''' zeroed whenever a slot launches.
    ''' </summary>
    Sub PutTeki1_1_E_Val1_1_6(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_1_6_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_6_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_6_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_6_dr(Kazu0, Kazu1) = Math.Atan2((ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 20), (ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_6_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_6_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_6_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same counter walk as pattern 3: a launch in PutTeki1_1_E_Val1_1_6 zeroes the counter, so
    ''' later slots are reached only while earlier ones stay active.
    ''' </summary>
    Sub SetTeki1_1_E_Val1_1_6(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 1) Then PutTeki1_1_E_Val1_1_6(Kazu0, 0)
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 2) Then PutTeki1_1_E_Val1_1_6(Kazu0, 1)
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 3) Then PutTeki1_1_E_Val1_1_6(Kazu0, 2)
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 4) Then PutTeki1_1_E_Val1_1_6(Kazu0, 3)
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 5) Then PutTeki1_1_E_Val1_1_6(Kazu0, 4)
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 6) Then PutTeki1_1_E_Val1_1_6(Kazu0, 5)
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 7) Then PutTeki1_1_E_Val1_1_6(Kazu0, 6)
        ' As in the other Set routines, the wrap is reached only after 80 calls without a launch.
        If (ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) >= 80) Then ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 0
    End Sub

End Class
