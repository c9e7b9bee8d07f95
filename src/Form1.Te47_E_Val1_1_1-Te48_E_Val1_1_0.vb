' Spawns, moves and hit-tests groups of fixed-angle projectiles fired from enemy slots 47 and 48.
' Each group is a set of parallel per-slot arrays (position, step, angle, active flag) plus one
' counter that the group's Set and Put routines share. Each call, Set reads the enemy's
' ch_Teki1_1_Rt1_1 value. At 40 or 61 it resets the group. While the value stays in 40..80 and the
' enemy's ch_Teki1_1_BonBon is 0, it ticks the counter and asks Put to fill slots 0 to 6 in turn.
' Move advances each active slot along its angle, parks slots that leave the padded screen, and
' sets ch_Jiki1_1_BonBon when a projectile point falls inside the ch_Jiki1_1_Px/Py box.
Partial Public Class Form1
    Inherits Form

    Sub SetTeki1_1_Te47_E_Val1_1_1()
        ' Both 40 and 61 lie inside the 40..80 window below, so the reset lands on a call that
        ' also counts; clearing the counter first makes the tick below equal 1 and target slot 0.
        If ch_Teki1_1_Rt1_1(47) = 40 Or ch_Teki1_1_Rt1_1(47) = 61 Then
            InitTeki1_1_Te47_E_Val1_1_1()
        End If
        ' Outside this window the counter is neither advanced nor cleared, so it keeps its value
        ' until the next reset or tick.
        If ch_Teki1_1_BonBon(47) = 0 And ch_Teki1_1_Rt1_1(47) >= 40 And ch_Teki1_1_Rt1_1(47) <= 80 Then
            ch_Teki1_1_Te47_E_Val1_1_1_cnt += 1
            ' Put zeroes the counter whenever it fills a slot, so the ticks do not run straight
            ' through 1..7. Tick 1 fills slot 0 and drops the counter to 0. The next tick 1 finds
            ' slot 0 busy, so the count survives and reaches 2, which fills slot 1. In general
            ' slot k is filled k+1 ticks after slot k-1. After a fill, the later Ifs in this chain
            ' see 0 and do nothing.
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt = 1 Then
                PutTeki1_1_Te47_E_Val1_1_1(0)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt = 2 Then
                PutTeki1_1_Te47_E_Val1_1_1(1)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt = 3 Then
                PutTeki1_1_Te47_E_Val1_1_1(2)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt = 4 Then
                PutTeki1_1_Te47_E_Val1_1_1(3)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt = 5 Then
                PutTeki1_1_Te47_E_Val1_1_1(4)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt = 6 Then
                PutTeki1_1_Te47_E_Val1_1_1(5)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt = 7 Then
                PutTeki1_1_Te47_E_Val1_1_1(6)
            End If
            ' Once slots 0..6 are all busy, no Put zeroes the counter. It climbs to 40 and wraps
            ' to 0, and the next pass refills any slot that Move has freed since.
            If ch_Teki1_1_Te47_E_Val1_1_1_cnt >= 40 Then
                ch_Teki1_1_Te47_E_Val1_1_1_cnt = 0
            End If

        End If
    End Sub

    Sub MoveTeki1_1_Te47_E_Val1_1_1()
        ' The bound is inclusive, so each array needs MAX+1 elements. Within one pass, each slot
        ' is moved, then bounds-checked, then hit-tested.
        For i As Integer = 0 To ch_Teki1_1_Te47_E_Val1_1_1_MAX
            If ch_Teki1_1_Te47_E_Val1_1_1_active(i) = 1 Then
                ' Each step is dx·cos(dr) horizontally and dy·sin(dr) vertically, with dr in
                ' radians. CInt rounds each part to the nearest integer (halves to even), so the
                ' same rounded step repeats on every frame.
                ch_Teki1_1_Te47_E_Val1_1_1_x(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_1_dx(i) * Math.Cos(ch_Teki1_1_Te47_E_Val1_1_1_dr(i)))
                ch_Teki1_1_Te47_E_Val1_1_1_y(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_1_dy(i) * Math.Sin(ch_Teki1_1_Te47_E_Val1_1_1_dr(i)))
            End If
            ' The bounds are padded: 30 beyond either side horizontally and 60 beyond the top or
            ' bottom, measured against B1280 and B720.
            If ch_Teki1_1_Te47_E_Val1_1_1_x(i) <= -30 Or ch_Teki1_1_Te47_E_Val1_1_1_x(i) >= B1280 + 30 Or ch_Teki1_1_Te47_E_Val1_1_1_y(i) <= -60 Or ch_Teki1_1_Te47_E_Val1_1_1_y(i) >= B720 + 60 Then
                ' Parking at -5550 makes the x > 0 guard below false, so a parked slot is never
                ' hit-tested. A parked slot also meets this test on every later frame and is
                ' simply parked again.
                ch_Teki1_1_Te47_E_Val1_1_1_x(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_1_y(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_1_dx(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_1_dy(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_1_active(i) = 0
            End If
            ' The guard is x > 0, not the active flag. It excludes parked slots and slots left at
            ' 0 by Init, but it also skips an on-screen projectile whose x is between -30 and 0.
            If ch_Teki1_1_Te47_E_Val1_1_1_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    ' The projectile counts as the single point (x+5, y+5) inside the inclusive
                    ' box Px..Px+80 by Py..Py+40. For example, with Px = 100, a projectile at x
                    ' 180 tests 185 and misses. A hit does not deactivate the projectile, so it
                    ' can set the flag again on later frames.
                    If ch_Teki1_1_Te47_E_Val1_1_1_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te47_E_Val1_1_1_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te47_E_Val1_1_1_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te47_E_Val1_1_1_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Returns every slot of this group to inactive at (0,0) with zero step and angle. It also
    ''' zeroes the shared counter, so the next Set tick targets slot 0.
    ''' </summary>
    Sub InitTeki1_1_Te47_E_Val1_1_2()
        For i As Integer = 0 To ch_Teki1_1_Te47_E_Val1_1_2_MAX
            ch_Teki1_1_Te47_E_Val1_1_2_x(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_2_y(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_2_dx(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_2_dy(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_2_dr(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_2_drt(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_2_acnt(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_2_active(i) = 0
        Next
        ch_Teki1_1_Te47_E_Val1_1_2_cnt = 0
    End Sub

    ''' <summary>
    ''' Fills slot Kazu1 only when it is inactive, so a call for a busy slot does nothing and an
    ''' in-flight projectile is never restarted. Kazu1 must lie within 0..MAX, or the array access
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Sub PutTeki1_1_Te47_E_Val1_1_2(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te47_E_Val1_1_2_active(Kazu1) = 0 Then

            ' The launch point is offset from enemy 47's position. For example, Px = 900 and Py =
            ' 200 give x = 900+10-198 = 712 and y = 200+10+6 = 216.
            ch_Teki1_1_Te47_E_Val1_1_2_x(Kazu1) = ch_Teki1_1_Px(47) + 10 - 198
            ch_Teki1_1_Te47_E_Val1_1_2_y(Kazu1) = ch_Teki1_1_Py(47) + 10 + 6
            ' dx and dy are always equal, so dr alone sets the direction and m_Back_No scales the
            ' speed along it.
            ch_Teki1_1_Te47_E_Val1_1_2_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te47_E_Val1_1_2_dy(Kazu1) = 40 + m_Back_No
            ' This angle lies between π/2 and π, so cos is negative and sin positive: Move sends
            ' the projectile toward lower x and higher y.
            ch_Teki1_1_Te47_E_Val1_1_2_dr(Kazu1) = 2.5307274153917776
            ch_Teki1_1_Te47_E_Val1_1_2_drt(Kazu1) = 0

            ch_Teki1_1_Te47_E_Val1_1_2_acnt(Kazu1) = 0
            ' The counter is zeroed only on a successful fill, and that is what spaces the fills
            ' in Set. It can reach 40 only while slots 0..6 are all busy.
            ch_Teki1_1_Te47_E_Val1_1_2_cnt = 0
            ch_Teki1_1_Te47_E_Val1_1_2_active(Kazu1) = 1

        End If

    End Sub

    Sub SetTeki1_1_Te47_E_Val1_1_2()
        If ch_Teki1_1_Rt1_1(47) = 40 Or ch_Teki1_1_Rt1_1(47) = 61 Then
            InitTeki1_1_Te47_E_Val1_1_2()
        End If
        ' Each group keeps its own counter, so this group's timing does not depend on the other
        ' groups, even though they all read enemy 47's state.
        If ch_Teki1_1_BonBon(47) = 0 And ch_Teki1_1_Rt1_1(47) >= 40 And ch_Teki1_1_Rt1_1(47) <= 80 Then
            ch_Teki1_1_Te47_E_Val1_1_2_cnt += 1
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt = 1 Then
                PutTeki1_1_Te47_E_Val1_1_2(0)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt = 2 Then
                PutTeki1_1_Te47_E_Val1_1_2(1)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt = 3 Then
                PutTeki1_1_Te47_E_Val1_1_2(2)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt = 4 Then
                PutTeki1_1_Te47_E_Val1_1_2(3)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt = 5 Then
                PutTeki1_1_Te47_E_Val1_1_2(4)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt = 6 Then
                PutTeki1_1_Te47_E_Val1_1_2(5)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt = 7 Then
                PutTeki1_1_Te47_E_Val1_1_2(6)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_cnt >= 40 Then
                ch_Teki1_1_Te47_E_Val1_1_2_cnt = 0
            End If

        End If
    End Sub

    Sub MoveTeki1_1_Te47_E_Val1_1_2()
        For i As Integer = 0 To ch_Teki1_1_Te47_E_Val1_1_2_MAX
            If ch_Teki1_1_Te47_E_Val1_1_2_active(i) = 1 Then
                ' With this group's angle and dx = dy = 40 (m_Back_No 0), each step is
                ' CInt(-32.77) = -33 in x and CInt(22.94) = 23 in y.
                ch_Teki1_1_Te47_E_Val1_1_2_x(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_2_dx(i) * Math.Cos(ch_Teki1_1_Te47_E_Val1_1_2_dr(i)))
                ch_Teki1_1_Te47_E_Val1_1_2_y(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_2_dy(i) * Math.Sin(ch_Teki1_1_Te47_E_Val1_1_2_dr(i)))
            End If
            ' Continuing that example, a launch at x 712 needs 23 steps of -33 to reach -47 ≤ -30
            ' and be parked, unless y passes its own bound first.
            If ch_Teki1_1_Te47_E_Val1_1_2_x(i) <= -30 Or ch_Teki1_1_Te47_E_Val1_1_2_x(i) >= B1280 + 30 Or ch_Teki1_1_Te47_E_Val1_1_2_y(i) <= -60 Or ch_Teki1_1_Te47_E_Val1_1_2_y(i) >= B720 + 60 Then
                ch_Teki1_1_Te47_E_Val1_1_2_x(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_2_y(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_2_dx(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_2_dy(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_2_active(i) = 0
            End If
            If ch_Teki1_1_Te47_E_Val1_1_2_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te47_E_Val1_1_2_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te47_E_Val1_1_2_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te47_E_Val1_1_2_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te47_E_Val1_1_2_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Resets the third enemy-47 group the same way as the second: every slot is cleared to
    ''' inactive and the counter to 0.
    ''' </summary>
    Sub InitTeki1_1_Te47_E_Val1_1_3()
        For i As Integer = 0 To ch_Teki1_1_Te47_E_Val1_1_3_MAX
            ch_Teki1_1_Te47_E_Val1_1_3_x(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_y(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_dx(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_dy(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_dr(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_drt(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_acnt(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_active(i) = 0
        Next
        ch_Teki1_1_Te47_E_Val1_1_3_cnt = 0
    End Sub

    Sub PutTeki1_1_Te47_E_Val1_1_3(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te47_E_Val1_1_3_active(Kazu1) = 0 Then

            ch_Teki1_1_Te47_E_Val1_1_3_x(Kazu1) = ch_Teki1_1_Px(47) + 10 - 198
            ch_Teki1_1_Te47_E_Val1_1_3_y(Kazu1) = ch_Teki1_1_Py(47) + 10 + 6
            ch_Teki1_1_Te47_E_Val1_1_3_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te47_E_Val1_1_3_dy(Kazu1) = 40 + m_Back_No
            ' This angle also lies between π/2 and π but nearer π/2, so the vertical part
            ' dominates. A step of 40 moves CInt(-16.91) = -17 in x and CInt(36.25) = 36 in y.
            ch_Teki1_1_Te47_E_Val1_1_3_dr(Kazu1) = 2.007128639793479
            ch_Teki1_1_Te47_E_Val1_1_3_drt(Kazu1) = 0

            ch_Teki1_1_Te47_E_Val1_1_3_acnt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_3_cnt = 0
            ch_Teki1_1_Te47_E_Val1_1_3_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Set passes only indices 0..6 to Put, so any slots above 6 in this group stay idle even if
    ''' MAX is larger.
    ''' </summary>
    Sub SetTeki1_1_Te47_E_Val1_1_3()
        If ch_Teki1_1_Rt1_1(47) = 40 Or ch_Teki1_1_Rt1_1(47) = 61 Then
            InitTeki1_1_Te47_E_Val1_1_3()
        End If
        If ch_Teki1_1_BonBon(47) = 0 And ch_Teki1_1_Rt1_1(47) >= 40 And ch_Teki1_1_Rt1_1(47) <= 80 Then
            ch_Teki1_1_Te47_E_Val1_1_3_cnt += 1
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt = 1 Then
                PutTeki1_1_Te47_E_Val1_1_3(0)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt = 2 Then
                PutTeki1_1_Te47_E_Val1_1_3(1)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt = 3 Then
                PutTeki1_1_Te47_E_Val1_1_3(2)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt = 4 Then
                PutTeki1_1_Te47_E_Val1_1_3(3)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt = 5 Then
                PutTeki1_1_Te47_E_Val1_1_3(4)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt = 6 Then
                PutTeki1_1_Te47_E_Val1_1_3(5)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt = 7 Then
                PutTeki1_1_Te47_E_Val1_1_3(6)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_cnt >= 40 Then
                ch_Teki1_1_Te47_E_Val1_1_3_cnt = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' This routine moves, parks and hit-tests exactly as the other Move routines do; only the
    ''' arrays differ.
    ''' </summary>
    Sub MoveTeki1_1_Te47_E_Val1_1_3()
        For i As Integer = 0 To ch_Teki1_1_Te47_E_Val1_1_3_MAX
            If ch_Teki1_1_Te47_E_Val1_1_3_active(i) = 1 Then
                ch_Teki1_1_Te47_E_Val1_1_3_x(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_3_dx(i) * Math.Cos(ch_Teki1_1_Te47_E_Val1_1_3_dr(i)))
                ch_Teki1_1_Te47_E_Val1_1_3_y(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_3_dy(i) * Math.Sin(ch_Teki1_1_Te47_E_Val1_1_3_dr(i)))
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_x(i) <= -30 Or ch_Teki1_1_Te47_E_Val1_1_3_x(i) >= B1280 + 30 Or ch_Teki1_1_Te47_E_Val1_1_3_y(i) <= -60 Or ch_Teki1_1_Te47_E_Val1_1_3_y(i) >= B720 + 60 Then
                ch_Teki1_1_Te47_E_Val1_1_3_x(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_3_y(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_3_dx(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_3_dy(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_3_active(i) = 0
            End If
            If ch_Teki1_1_Te47_E_Val1_1_3_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te47_E_Val1_1_3_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te47_E_Val1_1_3_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te47_E_Val1_1_3_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te47_E_Val1_1_3_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
    End Sub
    Sub InitTeki1_1_Te47_E_Val1_1_4()
        For i As Integer = 0 To ch_Teki1_1_Te47_E_Val1_1_4_MAX
            ch_Teki1_1_Te47_E_Val1_1_4_x(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_y(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_dx(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_dy(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_dr(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_drt(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_acnt(i) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_active(i) = 0
        Next
        ch_Teki1_1_Te47_E_Val1_1_4_cnt = 0
    End Sub

    ''' <summary>
    ''' Reads the same enemy-47 origin and step size as the other groups, so all enemy-47 groups
    ''' launch from one point.
    ''' </summary>
    Sub PutTeki1_1_Te47_E_Val1_1_4(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te47_E_Val1_1_4_active(Kazu1) = 0 Then

            ch_Teki1_1_Te47_E_Val1_1_4_x(Kazu1) = ch_Teki1_1_Px(47) + 10 - 198
            ch_Teki1_1_Te47_E_Val1_1_4_y(Kazu1) = ch_Teki1_1_Py(47) + 10 + 6
            ch_Teki1_1_Te47_E_Val1_1_4_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te47_E_Val1_1_4_dy(Kazu1) = 40 + m_Back_No
            ' This angle lies nearer π, so the horizontal part dominates. A step of 40 moves
            ' CInt(-36.25) = -36 in x and CInt(16.91) = 17 in y.
            ch_Teki1_1_Te47_E_Val1_1_4_dr(Kazu1) = 2.705260340591211
            ch_Teki1_1_Te47_E_Val1_1_4_drt(Kazu1) = 0

            ch_Teki1_1_Te47_E_Val1_1_4_acnt(Kazu1) = 0
            ch_Teki1_1_Te47_E_Val1_1_4_cnt = 0
            ch_Teki1_1_Te47_E_Val1_1_4_active(Kazu1) = 1

        End If

    End Sub

    Sub SetTeki1_1_Te47_E_Val1_1_4()
        If ch_Teki1_1_Rt1_1(47) = 40 Or ch_Teki1_1_Rt1_1(47) = 61 Then
            InitTeki1_1_Te47_E_Val1_1_4()
        End If
        ' If BonBon(47) turns nonzero mid-window, counting stops. Projectiles already out keep
        ' moving, because Move never checks enemy 47's state.
        If ch_Teki1_1_BonBon(47) = 0 And ch_Teki1_1_Rt1_1(47) >= 40 And ch_Teki1_1_Rt1_1(47) <= 80 Then
            ch_Teki1_1_Te47_E_Val1_1_4_cnt += 1
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt = 1 Then
                PutTeki1_1_Te47_E_Val1_1_4(0)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt = 2 Then
                PutTeki1_1_Te47_E_Val1_1_4(1)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt = 3 Then
                PutTeki1_1_Te47_E_Val1_1_4(2)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt = 4 Then
                PutTeki1_1_Te47_E_Val1_1_4(3)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt = 5 Then
                PutTeki1_1_Te47_E_Val1_1_4(4)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt = 6 Then
                PutTeki1_1_Te47_E_Val1_1_4(5)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt = 7 Then
                PutTeki1_1_Te47_E_Val1_1_4(6)
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_cnt >= 40 Then
                ch_Teki1_1_Te47_E_Val1_1_4_cnt = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Every projectile in every group writes the same ch_Jiki1_1_BonBon flag, so one hit from any
    ''' group is enough. Nothing in these routines clears the flag.
    ''' </summary>
    Sub MoveTeki1_1_Te47_E_Val1_1_4()
        For i As Integer = 0 To ch_Teki1_1_Te47_E_Val1_1_4_MAX
            If ch_Teki1_1_Te47_E_Val1_1_4_active(i) = 1 Then
                ch_Teki1_1_Te47_E_Val1_1_4_x(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_4_dx(i) * Math.Cos(ch_Teki1_1_Te47_E_Val1_1_4_dr(i)))
                ch_Teki1_1_Te47_E_Val1_1_4_y(i) += CInt(ch_Teki1_1_Te47_E_Val1_1_4_dy(i) * Math.Sin(ch_Teki1_1_Te47_E_Val1_1_4_dr(i)))
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_x(i) <= -30 Or ch_Teki1_1_Te47_E_Val1_1_4_x(i) >= B1280 + 30 Or ch_Teki1_1_Te47_E_Val1_1_4_y(i) <= -60 Or ch_Teki1_1_Te47_E_Val1_1_4_y(i) >= B720 + 60 Then
                ch_Teki1_1_Te47_E_Val1_1_4_x(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_4_y(i) = -5550
                ch_Teki1_1_Te47_E_Val1_1_4_dx(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_4_dy(i) = 0
                ch_Teki1_1_Te47_E_Val1_1_4_active(i) = 0
            End If
            If ch_Teki1_1_Te47_E_Val1_1_4_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te47_E_Val1_1_4_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te47_E_Val1_1_4_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te47_E_Val1_1_4_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te47_E_Val1_1_4_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Resets the single group fired from enemy slot 48. Its layout and counter handling mirror the
    ''' enemy-47 groups.
    ''' </summary>
    Sub InitTeki1_1_Te48_E_Val1_1_0()
        For i As Integer = 0 To ch_Teki1_1_Te48_E_Val1_1_0_MAX
            ch_Teki1_1_Te48_E_Val1_1_0_x(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_y(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_dx(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_dy(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_dr(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_drt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_acnt(i) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_active(i) = 0
        Next
        ch_Teki1_1_Te48_E_Val1_1_0_cnt = 0
    End Sub

    Sub PutTeki1_1_Te48_E_Val1_1_0(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te48_E_Val1_1_0_active(Kazu1) = 0 Then

            ' These are the same offsets as in the enemy-47 groups, taken from enemy 48's position
            ' instead.
            ch_Teki1_1_Te48_E_Val1_1_0_x(Kazu1) = ch_Teki1_1_Px(48) + 10 - 198
            ch_Teki1_1_Te48_E_Val1_1_0_y(Kazu1) = ch_Teki1_1_Py(48) + 10 + 6
            ch_Teki1_1_Te48_E_Val1_1_0_dx(Kazu1) = 40 + m_Back_No
            ch_Teki1_1_Te48_E_Val1_1_0_dy(Kazu1) = 40 + m_Back_No
            ' At this angle cos and sin have equal magnitude and opposite sign. A step of 40 moves
            ' CInt(-28.28) = -28 in x and CInt(28.28) = 28 in y.
            ch_Teki1_1_Te48_E_Val1_1_0_dr(Kazu1) = 2.356194490192345
            ch_Teki1_1_Te48_E_Val1_1_0_drt(Kazu1) = 0

            ch_Teki1_1_Te48_E_Val1_1_0_acnt(Kazu1) = 0
            ch_Teki1_1_Te48_E_Val1_1_0_cnt = 0
            ch_Teki1_1_Te48_E_Val1_1_0_active(Kazu1) = 1

        End If

    End Sub

    Sub SetTeki1_1_Te48_E_Val1_1_0()
        ' This routine is keyed on enemy 48's Rt1_1 and BonBon, so its reset and firing window
        ' follow that enemy alone.
        If ch_Teki1_1_Rt1_1(48) = 40 Or ch_Teki1_1_Rt1_1(48) = 61 Then
            InitTeki1_1_Te48_E_Val1_1_0()
        End If
        If ch_Teki1_1_BonBon(48) = 0 And ch_Teki1_1_Rt1_1(48) >= 40 And ch_Teki1_1_Rt1_1(48) <= 80 Then
            ch_Teki1_1_Te48_E_Val1_1_0_cnt += 1
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt = 1 Then
                PutTeki1_1_Te48_E_Val1_1_0(0)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt = 2 Then
                PutTeki1_1_Te48_E_Val1_1_0(1)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt = 3 Then
                PutTeki1_1_Te48_E_Val1_1_0(2)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt = 4 Then
                PutTeki1_1_Te48_E_Val1_1_0(3)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt = 5 Then
                PutTeki1_1_Te48_E_Val1_1_0(4)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt = 6 Then
                PutTeki1_1_Te48_E_Val1_1_0(5)
            End If
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt = 7 Then
                PutTeki1_1_Te48_E_Val1_1_0(6)
            End If
            ' The counter wraps at 40 as in the other groups, and the next fill pass starts again
            ' from slot 0.
            If ch_Teki1_1_Te48_E_Val1_1_0_cnt >= 40 Then
                ch_Teki1_1_Te48_E_Val1_1_0_cnt = 0
            End If

        End If
    End Sub

End Class
