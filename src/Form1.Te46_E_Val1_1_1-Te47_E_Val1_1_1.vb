' Runs several groups of moving objects, each stored as its own set of parallel arrays indexed by
' slot from 0 to that group's MAX, plus one launch counter per group. For each group, Init clears
' every slot, a per-call Set routine advances the counter and hands slots 0 to 6 to Put one at a
' time, and Put launches an idle slot from an offset of ch_Teki1_1 entry 46 or 47 with a fixed
' angle. Move steps each active slot along its angle, parks slots that leave a margin around the
' B1280 by B720 area, and sets ch_Jiki1_1_BonBon when a slot's point falls inside the ch_Jiki1_1
' box. The groups share this layout and differ in launch angle, launch offset and the gate on Set;
' the Te47_E_Val1_1_0 group also clears itself at two values of ch_Teki1_1_Rt1_1(47).
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Advances every active slot of this group by one step, then retires any slot that has left
    ''' the field, then tests slots still at positive x against the ch_Jiki1_1 box. All three passes
    ''' run in that order for each slot, so a slot that leaves the field on this step is parked
    ''' before its hit test and cannot register a hit.
    ''' </summary>
    Public Sub MoveTeki1_1_Te46_E_Val1_1_1()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_1_MAX
            If ch_Teki1_1_Te46_E_Val1_1_1_active(Kazu1) = 1 Then
                ' The step is dx·cos(dr) and dy·sin(dr), and each is rounded by CInt, which rounds
                ' to the nearest integer and sends halves to the even neighbour. A slot therefore
                ' keeps a fixed integer step for as long as dx, dy and dr stay unchanged.
                ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_1_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te46_E_Val1_1_1_dr(Kazu1)))
                ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_1_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te46_E_Val1_1_1_dr(Kazu1)))
            End If
            ' The margin is 30 on each side in x and 60 in y. The test also runs for inactive
            ' slots, but Init leaves them at (0,0), which lies inside the margin, so they are not
            ' touched here.
            If ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) <= -30 Or ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) >= B1280 + 30 _
            Or ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) <= -60 Or ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) >= B720 + 60 Then
                ' Parking at -5550 keeps the slot far outside the margin and makes the x > 0 test
                ' below fail. A parked slot meets this condition again on every later call and is
                ' simply written with the same values.
                ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_1_dx(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_1_dy(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_1_active(Kazu1) = 0
            End If
            ' Inactive slots sit at either 0 or -5550, so this test keeps them out of the hit
            ' check. It also skips any active slot whose x has reached 0 or less before it passes
            ' the -30 margin.
            If ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) > 0 Then
                ' The hit test runs when either ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is
                ' still 0. If the flag is already 1 while Active is 1, the test still runs and may
                ' set the flag to 1 again.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    ' The tested point is the slot position offset by 5 in both axes, checked
                    ' against an 80-wide by 40-high box anchored at ch_Jiki1_1_Px, ch_Jiki1_1_Py,
                    ' with both edges included. For example, with Px = 100, slot x values from 95
                    ' to 175 pass this check.
                    If (ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ' Only the flag is set here. The slot stays active and keeps moving,
                            ' and any other slot inside the box on the same call sets the same
                            ' flag.
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next Kazu1
    End Sub
    ''' <summary>
    ''' Returns every slot of this group to inactive at (0,0) with zero steps and angle, and
    ''' restarts the launch counter. Until Put launches a slot, Move leaves it alone, because it is
    ''' inside the margin and its x is not positive.
    ''' </summary>
    Public Sub InitTeki1_1_Te46_E_Val1_1_2()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_2_MAX
            ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_2_dx(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_2_dy(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_2_dr(Kazu1) = 0.0
            ch_Teki1_1_Te46_E_Val1_1_2_drt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_2_acnt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_2_active(Kazu1) = 0
        Next Kazu1
        ch_Teki1_1_Te46_E_Val1_1_2_cnt = 0
    End Sub
    ''' <summary>
    ''' Works only on an idle slot, so calling it for a slot still in flight changes nothing,
    ''' including the counter.
    ''' </summary>
    Public Sub PutTeki1_1_Te46_E_Val1_1_2(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te46_E_Val1_1_2_active(Kazu1) = 0 Then
            ' The launch point is fixed relative to entry 46: x is Px(46) − 210 and y is Py(46) +
            ' 106, taken at the moment of launch. Later movement of entry 46 does not affect a
            ' slot already in flight.
            ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) = ch_Teki1_1_Px(46) + 10 - 220
            ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) = ch_Teki1_1_Py(46) + 10 + 96
            ' Both step sizes grow with m_Back_No. When it is 0 the step length is 40 before
            ' rounding.
            ch_Teki1_1_Te46_E_Val1_1_2_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te46_E_Val1_1_2_dy(Kazu1) = 40 + m_Back_No
            ' With dx = dy = 40, cos is about −0.766 and sin about 0.643, so Move applies
            ' CInt(−30.64) = −31 to x and CInt(25.71) = 26 to y on each call.
            ch_Teki1_1_Te46_E_Val1_1_2_dr(Kazu1) = 2.443460952792061
            ch_Teki1_1_Te46_E_Val1_1_2_drt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_2_acnt(Kazu1) = 0
            ' Resetting the shared counter on each successful launch is what spaces the launches
            ' apart. The counter must climb back to the next slot's trigger value before that slot
            ' can launch.
            ch_Teki1_1_Te46_E_Val1_1_2_cnt = 0
            ch_Teki1_1_Te46_E_Val1_1_2_active(Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Counts only while entry 46 has BonBon 0 and its Px lies between −300 and B1280 + 60. Outside
    ''' that window the counter holds its value, and nothing launches.
    ''' </summary>
    Public Sub SetTeki1_1_Te46_E_Val1_1_2()
        If ch_Teki1_1_BonBon(46) = 0 And (ch_Teki1_1_Px(46) >= -300 And ch_Teki1_1_Px(46) <= B1280 + 60) Then
            ch_Teki1_1_Te46_E_Val1_1_2_cnt += 1
            ' Trace from a fresh Init: call 1 sets cnt to 1 and launches slot 0, and Put resets
            ' cnt to 0. Calls 2 to 3 reach cnt 2 and launch slot 1, because slot 0 is busy by
            ' then. Calls 4 to 6 launch slot 2, and so on. Slot k therefore launches k + 1 calls
            ' after slot k − 1, as long as the earlier slots are still active.
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt = 1 Then
                PutTeki1_1_Te46_E_Val1_1_2(0)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt = 2 Then
                PutTeki1_1_Te46_E_Val1_1_2(1)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt = 3 Then
                PutTeki1_1_Te46_E_Val1_1_2(2)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt = 4 Then
                PutTeki1_1_Te46_E_Val1_1_2(3)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt = 5 Then
                PutTeki1_1_Te46_E_Val1_1_2(4)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt = 6 Then
                PutTeki1_1_Te46_E_Val1_1_2(5)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt = 7 Then
                PutTeki1_1_Te46_E_Val1_1_2(6)
            End If
            ' The counter only reaches 40 when no launch has reset it. That happens when the slot
            ' for each value from 1 to 7 is still active, so the cycle then starts over from slot
            ' 0.
            If ch_Teki1_1_Te46_E_Val1_1_2_cnt >= 40 Then
                ch_Teki1_1_Te46_E_Val1_1_2_cnt = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same three passes as the other Move routines, over this group's own arrays, which Put fills
    ''' with an angle of about 2.44.
    ''' </summary>
    Public Sub MoveTeki1_1_Te46_E_Val1_1_2()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_2_MAX
            If ch_Teki1_1_Te46_E_Val1_1_2_active(Kazu1) = 1 Then
                ' From a launch with m_Back_No = 0, x changes by −31 and y by 26 on each call, so
                ' a slot starting at x = 400 reaches the −30 margin after 14 steps.
                ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_2_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te46_E_Val1_1_2_dr(Kazu1)))
                ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_2_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te46_E_Val1_1_2_dr(Kazu1)))
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) <= -30 Or ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) >= B1280 + 30 _
            Or ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) <= -60 Or ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) >= B720 + 60 Then
                ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_2_dx(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_2_dy(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_2_active(Kazu1) = 0
            End If
            If ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If (ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te46_E_Val1_1_2_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te46_E_Val1_1_2_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next Kazu1
    End Sub
    ''' <summary>
    ''' Clears this group in the same way as the other Init routines. The group's Put differs only
    ''' in its launch angle.
    ''' </summary>
    Public Sub InitTeki1_1_Te46_E_Val1_1_3()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_3_MAX
            ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_dx(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_dy(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_dr(Kazu1) = 0.0
            ch_Teki1_1_Te46_E_Val1_1_3_drt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_acnt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_active(Kazu1) = 0
        Next Kazu1
        ch_Teki1_1_Te46_E_Val1_1_3_cnt = 0
    End Sub
    Public Sub PutTeki1_1_Te46_E_Val1_1_3(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te46_E_Val1_1_3_active(Kazu1) = 0 Then
            ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) = ch_Teki1_1_Px(46) + 10 - 220
            ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) = ch_Teki1_1_Py(46) + 10 + 96
            ch_Teki1_1_Te46_E_Val1_1_3_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te46_E_Val1_1_3_dy(Kazu1) = 40 + m_Back_No
            ' With a step length of 40, cos is about −0.342 and sin about 0.940, which gives steps
            ' of CInt(−13.68) = −14 in x and CInt(37.59) = 38 in y. The y margin is therefore
            ' usually reached before the x margin.
            ch_Teki1_1_Te46_E_Val1_1_3_dr(Kazu1) = 1.9198621771937625
            ch_Teki1_1_Te46_E_Val1_1_3_drt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_acnt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_3_cnt = 0
            ch_Teki1_1_Te46_E_Val1_1_3_active(Kazu1) = 1
        End If
    End Sub
    Public Sub SetTeki1_1_Te46_E_Val1_1_3()
        ' Uses the same gate on entry 46 as the Val1_1_2 group but keeps its own counter, so the
        ' two groups launch on independent timelines.
        If ch_Teki1_1_BonBon(46) = 0 And (ch_Teki1_1_Px(46) >= -300 And ch_Teki1_1_Px(46) <= B1280 + 60) Then
            ch_Teki1_1_Te46_E_Val1_1_3_cnt += 1
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt = 1 Then
                PutTeki1_1_Te46_E_Val1_1_3(0)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt = 2 Then
                PutTeki1_1_Te46_E_Val1_1_3(1)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt = 3 Then
                PutTeki1_1_Te46_E_Val1_1_3(2)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt = 4 Then
                PutTeki1_1_Te46_E_Val1_1_3(3)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt = 5 Then
                PutTeki1_1_Te46_E_Val1_1_3(4)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt = 6 Then
                PutTeki1_1_Te46_E_Val1_1_3(5)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt = 7 Then
                PutTeki1_1_Te46_E_Val1_1_3(6)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_cnt >= 40 Then
                ch_Teki1_1_Te46_E_Val1_1_3_cnt = 0
            End If
        End If
    End Sub
    Public Sub MoveTeki1_1_Te46_E_Val1_1_3()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_3_MAX
            If ch_Teki1_1_Te46_E_Val1_1_3_active(Kazu1) = 1 Then
                ' The y step is the larger one here, so the B720 + 60 test is usually what parks
                ' these slots.
                ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_3_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te46_E_Val1_1_3_dr(Kazu1)))
                ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_3_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te46_E_Val1_1_3_dr(Kazu1)))
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) <= -30 Or ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) >= B1280 + 30 _
            Or ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) <= -60 Or ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) >= B720 + 60 Then
                ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_3_dx(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_3_dy(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_3_active(Kazu1) = 0
            End If
            If ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If (ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te46_E_Val1_1_3_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te46_E_Val1_1_3_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next Kazu1
    End Sub
    ''' <summary>
    ''' Clears this group in the same way as the other Init routines; its Put launches at an angle
    ''' of about 2.62.
    ''' </summary>
    Public Sub InitTeki1_1_Te46_E_Val1_1_4()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_4_MAX
            ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_dx(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_dy(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_dr(Kazu1) = 0.0
            ch_Teki1_1_Te46_E_Val1_1_4_drt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_acnt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_active(Kazu1) = 0
        Next Kazu1
        ch_Teki1_1_Te46_E_Val1_1_4_cnt = 0
    End Sub
    Public Sub PutTeki1_1_Te46_E_Val1_1_4(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te46_E_Val1_1_4_active(Kazu1) = 0 Then
            ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) = ch_Teki1_1_Px(46) + 10 - 220
            ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) = ch_Teki1_1_Py(46) + 10 + 96
            ch_Teki1_1_Te46_E_Val1_1_4_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te46_E_Val1_1_4_dy(Kazu1) = 40 + m_Back_No
            ' With a step length of 40, cos is about −0.866 and sin is 0.5, which gives steps of
            ' CInt(−34.64) = −35 in x and 20 in y.
            ch_Teki1_1_Te46_E_Val1_1_4_dr(Kazu1) = 2.6179938779914944
            ch_Teki1_1_Te46_E_Val1_1_4_drt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_acnt(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_4_cnt = 0
            ch_Teki1_1_Te46_E_Val1_1_4_active(Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Uses the same gate on entry 46 and the same seven-slot spacing, with this group's own
    ''' counter.
    ''' </summary>
    Public Sub SetTeki1_1_Te46_E_Val1_1_4()
        If ch_Teki1_1_BonBon(46) = 0 And (ch_Teki1_1_Px(46) >= -300 And ch_Teki1_1_Px(46) <= B1280 + 60) Then
            ch_Teki1_1_Te46_E_Val1_1_4_cnt += 1
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt = 1 Then
                PutTeki1_1_Te46_E_Val1_1_4(0)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt = 2 Then
                PutTeki1_1_Te46_E_Val1_1_4(1)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt = 3 Then
                PutTeki1_1_Te46_E_Val1_1_4(2)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt = 4 Then
                PutTeki1_1_Te46_E_Val1_1_4(3)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt = 5 Then
                PutTeki1_1_Te46_E_Val1_1_4(4)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt = 6 Then
                PutTeki1_1_Te46_E_Val1_1_4(5)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt = 7 Then
                PutTeki1_1_Te46_E_Val1_1_4(6)
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_cnt >= 40 Then
                ch_Teki1_1_Te46_E_Val1_1_4_cnt = 0
            End If
        End If
    End Sub
    Public Sub MoveTeki1_1_Te46_E_Val1_1_4()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_4_MAX
            If ch_Teki1_1_Te46_E_Val1_1_4_active(Kazu1) = 1 Then
                ' Starting from this group's launch values, x falls by 35 and y rises by 20 on
                ' each call.
                ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_4_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te46_E_Val1_1_4_dr(Kazu1)))
                ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) += CInt(ch_Teki1_1_Te46_E_Val1_1_4_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te46_E_Val1_1_4_dr(Kazu1)))
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) <= -30 Or ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) >= B1280 + 30 _
            Or ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) <= -60 Or ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) >= B720 + 60 Then
                ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) = -5550
                ch_Teki1_1_Te46_E_Val1_1_4_dx(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_4_dy(Kazu1) = 0
                ch_Teki1_1_Te46_E_Val1_1_4_active(Kazu1) = 0
            End If
            If ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If (ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te46_E_Val1_1_4_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te46_E_Val1_1_4_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next Kazu1
    End Sub
    ''' <summary>
    ''' Clears this group in the same way as the other Init routines. SetTeki1_1_Te47_E_Val1_1_0
    ''' also calls it, which clears slots still in flight.
    ''' </summary>
    Public Sub InitTeki1_1_Te47_E_Val1_1_0()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te47_E_Val1_1_0_MAX
            ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_dx(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_dy(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_dr(Kazu1) = 0.0
            ch_Teki1_1_Te47_E_Val1_1_0_drt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_acnt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_active(Kazu1) = 0
        Next Kazu1
        ch_Teki1_1_Te47_E_Val1_1_0_cnt = 0
    End Sub
    Public Sub PutTeki1_1_Te47_E_Val1_1_0(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te47_E_Val1_1_0_active(Kazu1) = 0 Then
            ' Launch point relative to entry 47: x is Px(47) − 188 and y is Py(47) + 16.
            ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) = ch_Teki1_1_Px(47) + 10 - 198
            ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) = ch_Teki1_1_Py(47) + 10 + 6
            ch_Teki1_1_Te47_E_Val1_1_0_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te47_E_Val1_1_0_dy(Kazu1) = 40 + m_Back_No
            ' Equal cos and sin of about ±0.7071 give steps of CInt(−28.28) = −28 in x and 28 in y
            ' when the step length is 40.
            ch_Teki1_1_Te47_E_Val1_1_0_dr(Kazu1) = 2.356194490192345
            ch_Teki1_1_Te47_E_Val1_1_0_drt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_acnt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_0_cnt = 0
            ch_Teki1_1_Te47_E_Val1_1_0_active(Kazu1) = 1
        End If
    End Sub
    Public Sub SetTeki1_1_Te47_E_Val1_1_0()
        ' When Rt1_1(47) equals 40 or 61, the whole group is cleared before counting. Any slot in
        ' flight then returns to (0,0) and becomes inactive, and launching restarts from slot 0 on
        ' the same call.
        If ch_Teki1_1_Rt1_1(47) = 40 Or ch_Teki1_1_Rt1_1(47) = 61 Then
            InitTeki1_1_Te47_E_Val1_1_0()
        End If
        ' Counting is gated on Rt1_1(47) instead of on position: only values from 40 to 80
        ' inclusive count, and BonBon(47) must be 0. A restart at 61 lands inside this window, so
        ' launching starts over during the window.
        If ch_Teki1_1_BonBon(47) = 0 And (ch_Teki1_1_Rt1_1(47) >= 40 And ch_Teki1_1_Rt1_1(47) <= 80) Then
            ch_Teki1_1_Te47_E_Val1_1_0_cnt += 1
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt = 1 Then
                PutTeki1_1_Te47_E_Val1_1_0(0)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt = 2 Then
                PutTeki1_1_Te47_E_Val1_1_0(1)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt = 3 Then
                PutTeki1_1_Te47_E_Val1_1_0(2)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt = 4 Then
                PutTeki1_1_Te47_E_Val1_1_0(3)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt = 5 Then
                PutTeki1_1_Te47_E_Val1_1_0(4)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt = 6 Then
                PutTeki1_1_Te47_E_Val1_1_0(5)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt = 7 Then
                PutTeki1_1_Te47_E_Val1_1_0(6)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_cnt >= 40 Then
                ch_Teki1_1_Te47_E_Val1_1_0_cnt = 0
            End If
        End If
    End Sub
    Public Sub MoveTeki1_1_Te47_E_Val1_1_0()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te47_E_Val1_1_0_MAX
            If ch_Teki1_1_Te47_E_Val1_1_0_active(Kazu1) = 1 Then
                ' From a launch with m_Back_No = 0, each call moves a slot 28 left and 28 along y.
                ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) += CInt(ch_Teki1_1_Te47_E_Val1_1_0_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te47_E_Val1_1_0_dr(Kazu1)))
                ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) += CInt(ch_Teki1_1_Te47_E_Val1_1_0_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te47_E_Val1_1_0_dr(Kazu1)))
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) <= -30 Or ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) >= B1280 + 30 _
            Or ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) <= -60 Or ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) >= B720 + 60 Then
                ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) = -5550
                ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) = -5550
                ch_Teki1_1_Te47_E_Val1_1_0_dx(Kazu1) = 0
                ch_Teki1_1_Te47_E_Val1_1_0_dy(Kazu1) = 0
                ch_Teki1_1_Te47_E_Val1_1_0_active(Kazu1) = 0
            End If
            If ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If (ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te47_E_Val1_1_0_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                        If (ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te47_E_Val1_1_0_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next Kazu1
    End Sub
    Public Sub InitTeki1_1_Te47_E_Val1_1_1()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To ch_Teki1_1_Te47_E_Val1_1_1_MAX
            ch_Teki1_1_Te47_E_Val1_1_1_x(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_y(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_dx(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_dy(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_dr(Kazu1) = 0.0
            ch_Teki1_1_Te47_E_Val1_1_1_drt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_acnt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_active(Kazu1) = 0
        Next Kazu1
        ch_Teki1_1_Te47_E_Val1_1_1_cnt = 0
    End Sub
    ''' <summary>
    ''' Launches an idle slot of this group from the same point as the Te47_E_Val1_1_0 group, but
    ''' with its own angle.
    ''' </summary>
    Public Sub PutTeki1_1_Te47_E_Val1_1_1(ByVal Kazu1 As Integer)
        If ch_Teki1_1_Te47_E_Val1_1_1_active(Kazu1) = 0 Then
            ch_Teki1_1_Te47_E_Val1_1_1_x(Kazu1) = ch_Teki1_1_Px(47) + 10 - 198
            ch_Teki1_1_Te47_E_Val1_1_1_y(Kazu1) = ch_Teki1_1_Py(47) + 10 + 6
            ch_Teki1_1_Te47_E_Val1_1_1_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te47_E_Val1_1_1_dy(Kazu1) = 40 + m_Back_No
            ' With a step length of 40, cos is about −0.574 and sin about 0.819, which gives steps
            ' of CInt(−22.94) = −23 in x and CInt(32.77) = 33 in y.
            ch_Teki1_1_Te47_E_Val1_1_1_dr(Kazu1) = 2.181661564992912
            ch_Teki1_1_Te47_E_Val1_1_1_drt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_acnt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_1_cnt = 0
            ch_Teki1_1_Te47_E_Val1_1_1_active(Kazu1) = 1
        End If
    End Sub

End Class
