' Runs several groups of straight-line shots, each kept in parallel arrays indexed first by
' emitter (0 to ch_Teki1_1_MAX, positioned by ch_Teki1_1_Px/Py) and then by slot. Per group, Init
' clears every slot, Put arms one idle slot at the emitter with a fixed heading, and Set is called
' repeatedly per emitter, choosing a slot from a per-emitter counter. Move steps every armed shot,
' parks shots that leave the play band, and sets ch_Jiki1_1_BonBon when a shot lands in the box at
' ch_Jiki1_1_Px/Py. Put and Set share the counter array, so arming a shot also restarts that
' emitter's count.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arms slots from a per-emitter counter. After the increment, a count of 1 to 7 calls the
    ''' group's Put routine for slot 0 to 6, and counts 8 to 79 call nothing. Reaching 80 wraps the
    ''' count to 0. Slots above 6 are never chosen here, and each emitter's count advances
    ''' independently of the others.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_3(ByVal Kazu0 As Integer)

        ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 6)
        ' The wrap check comes after the Put calls, so the call that reaches 80 arms nothing and
        ' the next call counts 1 again.
        If ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 0
    End Sub 'SetTeki1_1_L_Val1_8_b_1_1_3
    ''' <summary>
    ''' Steps every armed shot of this group, then runs the band check and hit test on every slot,
    ''' armed or not; the x &gt; 0 guard below keeps cleared and parked slots out of the hit test.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_3()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_3_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_3_active(kz0, kz1) = 1 Then
                    ' Each step adds speed times the cosine or sine of the heading in radians,
                    ' rounded by CInt to the nearest integer with halves going to even. Because
                    ' the heading never changes here, the shot keeps one direction.
                    ch_Teki1_1_L_Val1_8_b_1_1_3_x(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_3_dx(kz0, kz1) * (Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_3_dr(kz0, kz1))))
                    ch_Teki1_1_L_Val1_8_b_1_1_3_y(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_3_dy(kz0, kz1) * (Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_3_dr(kz0, kz1))))
                End If

                ' Each shot is retired once it is outside the band of -30 to B1280 + 30 in x and
                ' -60 to B720 + 60 in y.
                If ch_Teki1_1_L_Val1_8_b_1_1_3_x(kz0, kz1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_3_x(kz0, kz1) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_3_y(kz0, kz1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_3_y(kz0, kz1) >= B720 + 60 Then
                    ' Parking at -5550 with zero speed puts the slot far outside the band, so the
                    ' x > 0 test below skips it. A parked slot is re-checked each call but does
                    ' not move, because it is no longer armed.
                    ch_Teki1_1_L_Val1_8_b_1_1_3_x(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_3_y(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_3_dx(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_3_dy(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_3_active(kz0, kz1) = 0
                End If

                ' x must be strictly positive, which excludes slots left at 0 by Init, parked
                ' slots at -5550 and any live shot at or left of x = 0.
                If ch_Teki1_1_L_Val1_8_b_1_1_3_x(kz0, kz1) > 0 Then
                    ' The hit test runs when ch_Jiki1_1_Active is 1 or no hit has been flagged
                    ' yet; VB's Or evaluates both sides.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The test point is the shot position offset by 5 on each axis, checked
                        ' inclusively against an 80 by 40 box starting at ch_Jiki1_1_Px/Py. For
                        ' example, with the box at (100, 300), a shot at (150, 320) tests (155,
                        ' 325) and hits. A hit only sets the flag; the shot is not retired and
                        ' keeps moving.
                        If ch_Teki1_1_L_Val1_8_b_1_1_3_x(kz0, kz1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_3_x(kz0, kz1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_3_y(kz0, kz1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_3_y(kz0, kz1) + 5 <= ch_Jiki1_1_Py + 40 Then ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            Next kz1
        Next kz0
    End Sub 'MoveTeki1_1_L_Val1_8_b_1_1_3
    ''' <summary>
    ''' Resets every group-4 slot of every emitter to zero and idle, and clears each emitter's
    ''' counter. Cleared slots sit at (0, 0), inside the band, so Move does not park them, but the x
    ''' &gt; 0 guard keeps them from hitting.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_4()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_4_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_y(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_dx(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_dy(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_dr(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_drt(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_active(kz0, kz1) = 0
            Next kz1
            ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(kz0) = 0
        Next kz0
    End Sub 'InitTeki1_1_L_Val1_8_b_1_1_4
    ''' <summary>
    ''' Arms slot Kazu1 of emitter Kazu0 only if it is idle, so a shot in flight is never restarted.
    ''' Calling it on an armed slot changes nothing, including the counter.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_active(Kazu0, Kazu1) = 0 Then
            ' The start point is the emitter's current position plus 10 on both axes, read once,
            ' so later emitter movement does not carry the shot.
            ch_Teki1_1_L_Val1_8_b_1_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' Speed grows with m_Back_No: 34 when it is 0, 36 when it is 2. Both axes get the same
            ' value, so the heading alone sets the direction.
            ch_Teki1_1_L_Val1_8_b_1_1_4_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_4_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' 2.792526803190927 radians is 160 degrees. At speed 34, each Move step adds CInt(34 ×
            ' cos 160°) = CInt(-31.95) = -32 to x and CInt(34 × sin 160°) = CInt(11.63) = 12 to y.
            ch_Teki1_1_L_Val1_8_b_1_1_4_dr(Kazu0, Kazu1) = 2.792526803190927
            ch_Teki1_1_L_Val1_8_b_1_1_4_drt(Kazu0, Kazu1) = 0
            ' Clearing the shared counter here restarts the Set routine's count each time a shot
            ' is actually armed.
            ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub 'PutTeki1_1_L_Val1_8_b_1_1_4
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_4(ByVal Kazu0 As Integer)

        ' Because Put zeroes this counter whenever it arms a shot, the count does not run straight
        ' from 1 to 7. Starting with all slots idle, call 1 arms slot 0 and resets the count to 0.
        ' Call 2 counts 1, finds slot 0 still flying and arms nothing. Call 3 counts 2 and arms
        ' slot 1, and call 6 counts 3 and arms slot 2. A slot retired meanwhile is armed again
        ' when its count comes round, which also resets the count.
        ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 6)
        ' This wrap is reached only when no Put call along the way armed a shot, since any arming
        ' resets the count to 0.
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 0
    End Sub 'SetTeki1_1_L_Val1_8_b_1_1_4
    ''' <summary>
    ''' Same step, park and hit order as the group-3 routine, applied to the group-4 arrays.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_4()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_4_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_4_active(kz0, kz1) = 1 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_4_dx(kz0, kz1) * (Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_4_dr(kz0, kz1))))
                    ch_Teki1_1_L_Val1_8_b_1_1_4_y(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_4_dy(kz0, kz1) * (Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_4_dr(kz0, kz1))))
                End If

                ' The band check uses the position just updated, so a shot that crosses out in
                ' this step is parked before the hit test and cannot score on the same call.
                If ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_4_y(kz0, kz1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_4_y(kz0, kz1) >= B720 + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_4_y(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_4_dx(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_4_dy(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_4_active(kz0, kz1) = 0
                End If

                If ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_4_x(kz0, kz1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_4_y(kz0, kz1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_4_y(kz0, kz1) + 5 <= ch_Jiki1_1_Py + 40 Then ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            Next kz1
        Next kz0
    End Sub 'MoveTeki1_1_L_Val1_8_b_1_1_4
    ''' <summary>
    ''' Clears all group-5 slots and counters in the same way as the group-4 Init routine.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_5()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_5_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_y(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_dx(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_dy(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_dr(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_drt(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_active(kz0, kz1) = 0
            Next kz1
            ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(kz0) = 0
        Next kz0
    End Sub 'InitTeki1_1_L_Val1_8_b_1_1_5
    ''' <summary>
    ''' Same idle-only arming rule and counter reset as group 4; only the heading differs.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_5(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_5_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_5_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_5_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_5_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' 3.665191429188092 radians is 210 degrees. At speed 34, a step adds CInt(-29.44) =
            ' -29 to x and CInt(-17.0) = -17 to y, so both coordinates decrease.
            ch_Teki1_1_L_Val1_8_b_1_1_5_dr(Kazu0, Kazu1) = 3.665191429188092
            ch_Teki1_1_L_Val1_8_b_1_1_5_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_5_active(Kazu0, Kazu1) = 1
        End If
    End Sub 'PutTeki1_1_L_Val1_8_b_1_1_5
    ''' <summary>
    ''' Follows the same counting pattern as group 4, because Put for group 5 also clears this
    ''' counter when it arms a shot.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_5(ByVal Kazu0 As Integer)

        ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 6)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 0
    End Sub 'SetTeki1_1_L_Val1_8_b_1_1_5
    ''' <summary>
    ''' Moves, parks and hit-tests group-5 shots in the same order as the other Move routines, so
    ''' the band and hit rules stay identical across groups.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_5()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_5_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_5_active(kz0, kz1) = 1 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_5_dx(kz0, kz1) * (Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_5_dr(kz0, kz1))))
                    ch_Teki1_1_L_Val1_8_b_1_1_5_y(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_5_dy(kz0, kz1) * (Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_5_dr(kz0, kz1))))
                End If

                If ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_5_y(kz0, kz1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_5_y(kz0, kz1) >= B720 + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_5_y(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_5_dx(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_5_dy(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_5_active(kz0, kz1) = 0
                End If

                ' Parked and never-armed slots fail this test, so only shots that have been placed
                ' and are still inside the band can set the hit flag.
                If ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_5_x(kz0, kz1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_5_y(kz0, kz1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_5_y(kz0, kz1) + 5 <= ch_Jiki1_1_Py + 40 Then ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            Next kz1
        Next kz0
    End Sub 'MoveTeki1_1_L_Val1_8_b_1_1_5
    ''' <summary>
    ''' Clears all group-6 slots and counters, leaving every slot idle at (0, 0).
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_6()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_6_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_y(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_dx(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_dy(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_dr(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_drt(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_active(kz0, kz1) = 0
            Next kz1
            ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(kz0) = 0
        Next kz0
    End Sub 'InitTeki1_1_L_Val1_8_b_1_1_6
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_6(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_6_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_6_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_6_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_6_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' 2.6179938779914944 radians is 150 degrees. At speed 34, a step adds CInt(-29.44) =
            ' -29 to x and CInt(17.0) = 17 to y, mirroring the 210-degree group in y.
            ch_Teki1_1_L_Val1_8_b_1_1_6_dr(Kazu0, Kazu1) = 2.6179938779914944
            ch_Teki1_1_L_Val1_8_b_1_1_6_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_6_active(Kazu0, Kazu1) = 1
        End If
    End Sub 'PutTeki1_1_L_Val1_8_b_1_1_6
    ''' <summary>
    ''' Same counter behaviour as group 4, with Put for group 6 resetting the count on each shot it
    ''' arms.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_6(ByVal Kazu0 As Integer)

        ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 6)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 0
    End Sub 'SetTeki1_1_L_Val1_8_b_1_1_6
    ''' <summary>
    ''' Advances group-6 shots with the same rounding and then applies the same band and hit rules
    ''' as the other groups.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_6()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_6_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_6_active(kz0, kz1) = 1 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_6_dx(kz0, kz1) * (Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_6_dr(kz0, kz1))))
                    ch_Teki1_1_L_Val1_8_b_1_1_6_y(kz0, kz1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_6_dy(kz0, kz1) * (Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_6_dr(kz0, kz1))))
                End If

                ' Slots already parked fall inside this test again on every call and are simply
                ' re-parked with the same values.
                If ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_6_y(kz0, kz1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_6_y(kz0, kz1) >= B720 + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_6_y(kz0, kz1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_6_dx(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_6_dy(kz0, kz1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_6_active(kz0, kz1) = 0
                End If

                ' The +5 offset and the 80 by 40 box are the same for every group, so all groups
                ' share one hit size.
                If ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_6_x(kz0, kz1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_6_y(kz0, kz1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_6_y(kz0, kz1) + 5 <= ch_Jiki1_1_Py + 40 Then ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            Next kz1
        Next kz0
    End Sub 'MoveTeki1_1_L_Val1_8_b_1_1_6
    ''' <summary>
    ''' Clears all group-7 slots and counters, leaving every slot idle at (0, 0).
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_7()
        For kz0 As Integer = 0 To ch_Teki1_1_MAX
            For kz1 As Integer = 0 To ch_Teki1_1_L_Val1_8_b_1_1_7_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_7_x(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_y(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_dx(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_dy(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_dr(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_drt(kz0, kz1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_active(kz0, kz1) = 0
            Next kz1
            ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(kz0) = 0
        Next kz0
    End Sub 'InitTeki1_1_L_Val1_8_b_1_1_7
    ''' <summary>
    ''' Arms a group-7 slot only when it is idle, starting it 10 units from the emitter on both axes
    ''' with speed 34 plus m_Back_No.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_7(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_7_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_7_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_7_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_7_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' 3.839724354387525 radians is 220 degrees. At speed 34, a step adds CInt(-26.05) =
            ' -26 to x and CInt(-21.85) = -22 to y.
            ch_Teki1_1_L_Val1_8_b_1_1_7_dr(Kazu0, Kazu1) = 3.839724354387525
            ch_Teki1_1_L_Val1_8_b_1_1_7_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 0
            ' The slot then stays armed until something writes 0 here. Init for this group does
            ' so, and further calls to this routine for the same slot leave it untouched.
            ch_Teki1_1_L_Val1_8_b_1_1_7_active(Kazu0, Kazu1) = 1
        End If
    End Sub 'PutTeki1_1_L_Val1_8_b_1_1_7
End Class
