' Drives the per-frame behaviour of three effects tied to each enemy slot: homing ray segments
' fired from the player, lock-on markers over on-screen enemies, and item and coin drops that the
' player can collect. All of them are parallel arrays indexed by enemy slot (0 to ch_Teki1_1_MAX),
' with a second index for segments or drop slots. Flags link the effects: a ray hit sets
' ch_Teki1_1_BonBon, which stops the lock marker. ch_Teki1_1_BonBon_Cnt reaching 18 or 20 spawns
' items or coins. Objects are retired by parking them far off-screen at fixed coordinates, and
' off-screen tests then free their slots. The Init routines must run before the Move routines so
' that every slot starts parked and inactive, and enemies are spawned only into inactive slots.
Imports System.Runtime.InteropServices
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Updates one ray set per enemy slot, each set holding segments 0 to 19, in three passes: arm
    ''' idle sets, spawn one segment per frame, then steer, move and collide every active segment.
    ''' </summary>
    Public Sub MoveJiki1_1_Ray1_1()
        '-------------------------------------------------------------
        If m_Laser_On = 1 Then
            Dim ri, ri2, rn, rm3, rm4 As Integer
            '
            For ri = 0 To ch_Teki1_1_MAX
                ' Arms a set only when it is idle and its enemy is at or left of B1280 + 550, so
                ' enemies far beyond the right edge are not targeted.
                If (ch_Teki1_1_Px(ri) <= (B1280 + 550)) And (bl_Ray2_ww1_Set_Active(ri) = 0) Then
                    ' Even slots start 10 pixels below the player's reference point and odd slots
                    ' start 20 below, so paired rays leave from slightly different heights.
                    If (ri = 0 Or ri = 2 Or ri = 4 Or ri = 6 Or ri = 8 Or ri = 10 Or ri = 12 Or ri = 14 Or ri = 16 Or ri = 18 Or _
       ri = 20 Or ri = 22 Or ri = 24 Or ri = 26 Or ri = 28 Or ri = 30 Or ri = 32 Or ri = 34 Or ri = 36 Or ri = 38 Or ri = 40 Or ri = 42 Or ri = 44 Or ri = 46 Or _
       ri = 48 Or ri = 50 Or ri = 52 Or ri = 54) Then
                        ch_jiki1_Ray2_ww1_x(ri) = ch_Jiki1_1_Px + 10
                        ch_jiki1_Ray2_ww1_y(ri) = ch_Jiki1_1_Py + 10
                    End If
                    ' ch_Teki1_1_MAX sits in the odd list, so if it is even this block runs after
                    ' the even one and its +20 offset wins.
                    If (ri = 1 Or ri = 3 Or ri = 5 Or ri = 7 Or ri = 9 Or ri = 11 Or ri = 13 Or ri = 15 Or ri = 17 Or ri = 19 Or _
       ri = 21 Or ri = 23 Or ri = 25 Or ri = 27 Or ri = 29 Or ri = 31 Or ri = 33 Or ri = 35 Or ri = 37 Or ri = 39 Or ri = 41 Or ri = 43 Or ri = 45 Or ri = 47 Or _
       ri = 49 Or ri = 51 Or ri = 53 Or ri = ch_Teki1_1_MAX) Then
                        ch_jiki1_Ray2_ww1_x(ri) = ch_Jiki1_1_Px + 10
                        ch_jiki1_Ray2_ww1_y(ri) = ch_Jiki1_1_Py + 20
                    End If
                    '
                    If (ri >= 51) And (ri <= 54) Then
                        bl_Ray2_ww1_St(ri) = -25
                    ElseIf (ri = ch_Teki1_1_MAX) Then
                        bl_Ray2_ww1_St(ri) = -225
                    Else
                        bl_Ray2_ww1_St(ri) = -15
                    End If
                    ' Marks the set busy so this pass skips it until a hit or an off-screen exit
                    ' releases it.
                    bl_Ray2_ww1_Set_Active(ri) = 1
                End If
            Next
            ' 
            For ri = 0 To ch_Teki1_1_MAX
                If bl_Ray2_ww1_Set_Active(ri) = 1 Then
                    bl_Ray2_ww1_St(ri) = bl_Ray2_ww1_St(ri) + 1
                    ' When the countdown ends, the origin is retaken from the player's current
                    ' position, since the player may have moved during the delay. All 20 segment
                    ' positions are also reset to that origin.
                    If bl_Ray2_ww1_St(ri) = 0 Then
                        If (ri = 0 Or ri = 2 Or ri = 4 Or ri = 6 Or ri = 8 Or ri = 10 Or ri = 12 Or ri = 14 Or ri = 16 Or ri = 18 Or _
       ri = 20 Or ri = 22 Or ri = 24 Or ri = 26 Or ri = 28 Or ri = 30 Or ri = 32 Or ri = 34 Or ri = 36 Or ri = 38 Or ri = 40 Or ri = 42 Or ri = 44 Or ri = 46 Or _
       ri = 48 Or ri = 50 Or ri = 52 Or ri = 54) Then
                            ch_jiki1_Ray2_ww1_x(ri) = ch_Jiki1_1_Px + 10
                            ch_jiki1_Ray2_ww1_y(ri) = ch_Jiki1_1_Py + 10
                        End If
                        If (ri = 1 Or ri = 3 Or ri = 5 Or ri = 7 Or ri = 9 Or ri = 11 Or ri = 13 Or ri = 15 Or ri = 17 Or ri = 19 Or _
   ri = 21 Or ri = 23 Or ri = 25 Or ri = 27 Or ri = 29 Or ri = 31 Or ri = 33 Or ri = 35 Or ri = 37 Or ri = 39 Or ri = 41 Or ri = 43 Or ri = 45 Or ri = 47 Or _
   ri = 49 Or ri = 51 Or ri = 53 Or ri = ch_Teki1_1_MAX) Then
                            ch_jiki1_Ray2_ww1_x(ri) = ch_Jiki1_1_Px + 10
                            ch_jiki1_Ray2_ww1_y(ri) = ch_Jiki1_1_Py + 20
                        End If
                        For rm4 = 0 To 19
                            sp_bl_1y_Ray2_ww1_x(ri, rm4) = ch_jiki1_Ray2_ww1_x(ri) + 1
                            sp_bl_1y_Ray2_ww1_y(ri, rm4) = ch_jiki1_Ray2_ww1_y(ri) + 1
                        Next
                    End If
                    ' Spawns the segment whose index equals St, one per frame, so segment k
                    ' appears k frames after the countdown ends. St reaches 20 here, so the second
                    ' array dimension must also hold index 20.
                    If (bl_Ray2_ww1_St(ri) >= 0) And (bl_Ray2_ww1_St(ri) <= 20) Then
                        sp_bl_1y_Ray2_ww1_x(ri, bl_Ray2_ww1_St(ri)) = ch_jiki1_Ray2_ww1_x(ri) + 1
                        sp_bl_1y_Ray2_ww1_y(ri, bl_Ray2_ww1_St(ri)) = ch_jiki1_Ray2_ww1_y(ri) + 1
                        ' Dr starts at a half turn, so the first heading is the target direction
                        ' plus pi: each segment leaves pointing away from its enemy and curves
                        ' back toward it.
                        bl_Ray2_ww1_Dr(ri, bl_Ray2_ww1_St(ri)) = Math.PI
                        ' Dr2 is the angle from the segment point (+1) to the enemy's centre,
                        ' taken as its position +15 on both axes.
                        bl_Ray2_ww1_Dr2(ri, bl_Ray2_ww1_St(ri)) = Math.Atan2((ch_Teki1_1_Py(ri) + 15) - (sp_bl_1y_Ray2_ww1_y(ri, bl_Ray2_ww1_St(ri)) + 1), (ch_Teki1_1_Px(ri) + 15) - (sp_bl_1y_Ray2_ww1_x(ri, bl_Ray2_ww1_St(ri)) + 1))
                        bl_Ray2_ww1_D_Mt(ri, bl_Ray2_ww1_St(ri)) = (bl_Ray2_ww1_Dr(ri, bl_Ray2_ww1_St(ri)) + bl_Ray2_ww1_Dr2(ri, bl_Ray2_ww1_St(ri))) * (180 / Math.PI)
                        sp_bl_1y_Ray2_ww1_rot(ri, bl_Ray2_ww1_St(ri)) = bl_Ray2_ww1_D_Mt(ri, bl_Ray2_ww1_St(ri))
                        '
                        bl_Ray2_ww1_dx(ri, bl_Ray2_ww1_St(ri)) = 0
                        bl_Ray2_ww1_dy(ri, bl_Ray2_ww1_St(ri)) = 0
                        bl_Ray2_ww1_D_Mv(ri, bl_Ray2_ww1_St(ri)) = 0
                        sp_bl_1y_Ray2_ww1_active(ri, bl_Ray2_ww1_St(ri)) = 1
                    End If
                End If
            Next
            '
            For rm3 = 0 To ch_Teki1_1_MAX
                '
                For rm4 = 0 To 19
                    If sp_bl_1y_Ray2_ww1_active(rm3, rm4) = 1 Then
                        ' The turning window runs while St is between rm4 and rm4 + 20, which is
                        ' 21 frames starting on the spawn frame. Over those frames Dr moves by 21
                        ' x 8.5 = 178.5 degrees, ending 1.5 degrees off a straight line to the
                        ' target.
                        If (bl_Ray2_ww1_St(rm3) >= 0 + rm4) And (bl_Ray2_ww1_St(rm3) <= 20 + rm4) Then
                            '
                            If (rm3 = 1 Or rm3 = 3 Or rm3 = 5 Or rm3 = 7 Or rm3 = 9 Or rm3 = 11 Or rm3 = 13 Or rm3 = 15 Or rm3 = 17 Or rm3 = 19 Or _
   rm3 = 21 Or rm3 = 23 Or rm3 = 25 Or rm3 = 27 Or rm3 = 29 Or rm3 = 31 Or rm3 = 33 Or rm3 = 35 Or rm3 = 37 Or rm3 = 39 Or rm3 = 41 Or rm3 = 43 Or rm3 = 45 Or rm3 = 47 Or _
   rm3 = 49 Or rm3 = 51 Or rm3 = 53 Or rm3 = ch_Teki1_1_MAX) Then
                                ' Odd slots turn clockwise and even slots anticlockwise, so paired
                                ' rays sweep out in mirrored arcs.
                                bl_Ray2_ww1_Dr(rm3, rm4) = bl_Ray2_ww1_Dr(rm3, rm4) + (-8.5 * Math.PI / 180)
                            End If
                            If (rm3 = 0 Or rm3 = 2 Or rm3 = 4 Or rm3 = 6 Or rm3 = 8 Or rm3 = 10 Or rm3 = 12 Or rm3 = 14 Or rm3 = 16 Or rm3 = 18 Or _
       rm3 = 20 Or rm3 = 22 Or rm3 = 24 Or rm3 = 26 Or rm3 = 28 Or rm3 = 30 Or rm3 = 32 Or rm3 = 34 Or rm3 = 36 Or rm3 = 38 Or rm3 = 40 Or rm3 = 42 Or rm3 = 44 Or rm3 = 46 Or _
       rm3 = 48 Or rm3 = 50 Or rm3 = 52 Or rm3 = 54) Then
                                bl_Ray2_ww1_Dr(rm3, rm4) = bl_Ray2_ww1_Dr(rm3, rm4) + (8.5 * Math.PI / 180)
                            End If
                            ' Dr2 is recomputed every frame, so the curve keeps tracking a moving
                            ' enemy while Dr supplies the turning offset.
                            bl_Ray2_ww1_Dr2(rm3, rm4) = Math.Atan2((ch_Teki1_1_Py(rm3) + 15) - (sp_bl_1y_Ray2_ww1_y(rm3, rm4) + 1), (ch_Teki1_1_Px(rm3) + 15) - (sp_bl_1y_Ray2_ww1_x(rm3, rm4) + 1))
                            bl_Ray2_ww1_D_Mt(rm3, rm4) = (bl_Ray2_ww1_Dr(rm3, rm4) + bl_Ray2_ww1_Dr2(rm3, rm4)) * (180 / Math.PI)
                            sp_bl_1y_Ray2_ww1_rot(rm3, rm4) = bl_Ray2_ww1_D_Mt(rm3, rm4)
                            '
                            bl_Ray2_ww1_dx(rm3, rm4) = 18 * Math.Cos(bl_Ray2_ww1_Dr(rm3, rm4) + bl_Ray2_ww1_Dr2(rm3, rm4))
                            ' During turning, the step is 18 horizontally and 15 vertically along
                            ' the combined angle, so the arc is flattened vertically. dx above
                            ' uses the same angle.
                            bl_Ray2_ww1_dy(rm3, rm4) = 15 * Math.Sin(bl_Ray2_ww1_Dr(rm3, rm4) + bl_Ray2_ww1_Dr2(rm3, rm4))
                            '
                            sp_bl_1y_Ray2_ww1_x(rm3, rm4) = sp_bl_1y_Ray2_ww1_x(rm3, rm4) + bl_Ray2_ww1_dx(rm3, rm4)
                            sp_bl_1y_Ray2_ww1_y(rm3, rm4) = sp_bl_1y_Ray2_ww1_y(rm3, rm4) + bl_Ray2_ww1_dy(rm3, rm4)
                        End If
                        ' Once St passes rm4 + 20, Dr is no longer changed, and only Dr2 follows
                        ' the enemy. The segment then moves 24 pixels per frame on both axes,
                        ' almost straight at the target.
                        If bl_Ray2_ww1_St(rm3) >= (21 + rm4) Then
                            bl_Ray2_ww1_Dr2(rm3, rm4) = Math.Atan2((ch_Teki1_1_Py(rm3) + 15) - (sp_bl_1y_Ray2_ww1_y(rm3, rm4) + 1), (ch_Teki1_1_Px(rm3) + 15) - (sp_bl_1y_Ray2_ww1_x(rm3, rm4) + 1))
                            bl_Ray2_ww1_D_Mt(rm3, rm4) = (bl_Ray2_ww1_Dr(rm3, rm4) + bl_Ray2_ww1_Dr2(rm3, rm4)) * (180 / Math.PI)
                            sp_bl_1y_Ray2_ww1_rot(rm3, rm4) = bl_Ray2_ww1_D_Mt(rm3, rm4)
                            '
                            bl_Ray2_ww1_dx(rm3, rm4) = 24 * Math.Cos(bl_Ray2_ww1_Dr(rm3, rm4) + bl_Ray2_ww1_Dr2(rm3, rm4))
                            bl_Ray2_ww1_dy(rm3, rm4) = 24 * Math.Sin(bl_Ray2_ww1_Dr(rm3, rm4) + bl_Ray2_ww1_Dr2(rm3, rm4))
                            '
                            sp_bl_1y_Ray2_ww1_x(rm3, rm4) = sp_bl_1y_Ray2_ww1_x(rm3, rm4) + bl_Ray2_ww1_dx(rm3, rm4)
                            sp_bl_1y_Ray2_ww1_y(rm3, rm4) = sp_bl_1y_Ray2_ww1_y(rm3, rm4) + bl_Ray2_ww1_dy(rm3, rm4)
                        End If


                        ' The hit box is the enemy's 30 by 30 square from its top-left position,
                        ' with strict bounds, so a point exactly on an edge does not count.
                        If (sp_bl_1y_Ray2_ww1_x(rm3, rm4) > ch_Teki1_1_Px(rm3)) And _
                          (sp_bl_1y_Ray2_ww1_x(rm3, rm4) < (ch_Teki1_1_Px(rm3) + 30)) And _
                          (sp_bl_1y_Ray2_ww1_y(rm3, rm4) > ch_Teki1_1_Py(rm3)) And _
                          (sp_bl_1y_Ray2_ww1_y(rm3, rm4) < (ch_Teki1_1_Py(rm3) + 30)) Then
                            ' Flags the enemy as hit. PutJiki1_1_Lock1_1 stops tracking any enemy
                            ' whose flag is non-zero.
                            ch_Teki1_1_BonBon(rm3) = 1
                            sp_bl_1y_Ray2_ww1_active(rm3, rm4) = 0
                            sp_bl_1y_Ray2_ww1_x(rm3, rm4) = -1550
                            sp_bl_1y_Ray2_ww1_y(rm3, rm4) = -3550
                            sp_bl_1y_Ray2_ww1_rot(rm3, rm4) = 0
                            ' The whole set is released only when segment 19 is also inside the
                            ' box at this moment. Other hits just retire the single segment and
                            ' leave the set armed.
                            If (sp_bl_1y_Ray2_ww1_x(rm3, 19) > ch_Teki1_1_Px(rm3)) And _
                          (sp_bl_1y_Ray2_ww1_x(rm3, 19) < (ch_Teki1_1_Px(rm3) + 30)) And _
                          (sp_bl_1y_Ray2_ww1_y(rm3, 19) > ch_Teki1_1_Py(rm3)) And _
                          (sp_bl_1y_Ray2_ww1_y(rm3, 19) < (ch_Teki1_1_Py(rm3) + 30)) Then

                                ' Clearing Set_Active lets the arming pass restart this set on the
                                ' next frame if the enemy is still in range. St is overwritten
                                ' with a new delay then.
                                bl_Ray2_ww1_Set_Active(rm3) = 0
                                bl_Ray2_ww1_St(rm3) = -1
                                If rm3 >= 0 Then
                                    ch_jiki1_Ray2_ww1_x(rm3) = ch_Jiki1_1_Px
                                    ch_jiki1_Ray2_ww1_y(rm3) = ch_Jiki1_1_Py
                                End If
                                ' Moves the current segment back to the origin after it was
                                ' parked. Its active flag stays 0, so it is not drawn as moving
                                ' until it is respawned.
                                sp_bl_1y_Ray2_ww1_x(rm3, rm4) = ch_jiki1_Ray2_ww1_x(rm3) + 1
                                sp_bl_1y_Ray2_ww1_y(rm3, rm4) = ch_jiki1_Ray2_ww1_y(rm3) + 1
                                sp_bl_1y_Ray2_ww1_rot(rm3, 20) = 0
                            End If
                        End If
                        '-------------------------------------
                        If (sp_bl_1y_Ray2_ww1_x(rm3, rm4) > (2080)) Or (sp_bl_1y_Ray2_ww1_x(rm3, rm4) < (-800)) Or _
                        (sp_bl_1y_Ray2_ww1_y(rm3, rm4) > (B1280 - 112)) Or (sp_bl_1y_Ray2_ww1_y(rm3, rm4) < (0 - 100)) Then
                            ' A segment is retired once it leaves the band x from -800 to 2080 or
                            ' y from -100 to B1280 - 112. It is parked at (-1550, -3550) and
                            ' deactivated.
                            sp_bl_1y_Ray2_ww1_active(rm3, rm4) = 0
                            sp_bl_1y_Ray2_ww1_x(rm3, rm4) = -1550
                            sp_bl_1y_Ray2_ww1_y(rm3, rm4) = -3550
                            sp_bl_1y_Ray2_ww1_rot(rm3, rm4) = 0
                            ' The same release rule as for hits applies: the set frees only when
                            ' segment 19 is also outside the band.
                            If (sp_bl_1y_Ray2_ww1_x(rm3, 19) > (2080)) Or (sp_bl_1y_Ray2_ww1_x(rm3, 19) < (-800)) Or _
                            (sp_bl_1y_Ray2_ww1_y(rm3, 19) > (B1280 - 112)) Or (sp_bl_1y_Ray2_ww1_y(rm3, 19) < (0 - 100)) Then
                                bl_Ray2_ww1_Set_Active(rm3) = 0
                                bl_Ray2_ww1_St(rm3) = -1
                                If rm3 >= 0 Then
                                    ch_jiki1_Ray2_ww1_x(rm3) = ch_Jiki1_1_Px
                                    ch_jiki1_Ray2_ww1_y(rm3) = ch_Jiki1_1_Py
                                End If
                                sp_bl_1y_Ray2_ww1_x(rm3, rm4) = ch_jiki1_Ray2_ww1_x(rm3) + 1
                                sp_bl_1y_Ray2_ww1_y(rm3, rm4) = ch_jiki1_Ray2_ww1_y(rm3) + 1
                                sp_bl_1y_Ray2_ww1_rot(rm3, 20) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Keeps one lock marker per enemy, placed 10 pixels up-left of it, while the enemy's centre is
    ''' inside the inner screen window and the enemy has not been hit.
    ''' </summary>
    Public Sub PutJiki1_1_Lock1_1()
        Dim c1_1, c2_1, c1_2 As Integer

        For c2_1 = 0 To ch_Teki1_1_MAX
            ' The window is measured on the enemy centre (position +15): x from 90 to B1280 - 80
            ' and y from 72 to B720 - 72.
            If ((((ch_Teki1_1_Px(c2_1) + 15) >= 90) And ((ch_Teki1_1_Px(c2_1) + 15) <= B1280 - 80)) And _
                (((ch_Teki1_1_Py(c2_1) + 15) >= 72) And ((ch_Teki1_1_Py(c2_1) + 15) <= B720 - 72))) And _
                (ch_Teki1_1_BonBon(c2_1) = 0) Then
                ' Counters reset only on the transition from inactive to active, so the marker
                ' animation plays once per entry into the window.
                If (ch_Jiki1_1_Lock1_1_Active(c2_1) = 0) And (ch_Teki1_1_BonBon(c2_1) = 0) Then
                    ch_Jiki1_1_Lock1_1_x(c2_1) = ch_Teki1_1_Px(c2_1) + (-10)
                    ch_Jiki1_1_Lock1_1_y(c2_1) = ch_Teki1_1_Py(c2_1) + (-10)
                    ch_Jiki1_1_Lock1_1_cnt(c2_1) = 0
                    ch_Jiki1_1_Lock1_1_cn(c2_1) = 0
                    ch_Jiki1_1_Lock1_1_Active(c2_1) = 1
                End If
                If (ch_Jiki1_1_Lock1_1_Active(c2_1) = 1) And (ch_Teki1_1_BonBon(c2_1) = 0) Then
                    ch_Jiki1_1_Lock1_1_x(c2_1) = ch_Teki1_1_Px(c2_1) + (-10)
                    ch_Jiki1_1_Lock1_1_y(c2_1) = ch_Teki1_1_Py(c2_1) + (-10)
                End If
                ' cnt counts 1 to 13 while cn gains 11 each frame, ending at 13 x 11 = 143. cnt is
                ' then held at 14, which fails every range test, so cn stays at 143.
                If (ch_Jiki1_1_Lock1_1_cnt(c2_1) >= 0) And (ch_Jiki1_1_Lock1_1_cnt(c2_1) <= 13) Then
                    ch_Jiki1_1_Lock1_1_cnt(c2_1) = ch_Jiki1_1_Lock1_1_cnt(c2_1) + 1
                End If
                If (ch_Jiki1_1_Lock1_1_cnt(c2_1) >= 1) And (ch_Jiki1_1_Lock1_1_cnt(c2_1) <= 13) Then
                    ch_Jiki1_1_Lock1_1_cn(c2_1) = ch_Jiki1_1_Lock1_1_cn(c2_1) + 11
                End If
                If (ch_Jiki1_1_Lock1_1_cnt(c2_1) >= 13) Then
                    ch_Jiki1_1_Lock1_1_cnt(c2_1) = 14
                End If
            Else
                ' An enemy that leaves the window or is hit loses its marker, which is parked and
                ' deactivated. Re-entering restarts the animation from zero.
                ch_Jiki1_1_Lock1_1_x(c2_1) = -5550
                ch_Jiki1_1_Lock1_1_y(c2_1) = +5550
                ch_Jiki1_1_Lock1_1_Active(c2_1) = 0
            End If
        Next

    End Sub

    ''' <summary>
    ''' Parks every item slot of every enemy at (-5550, 5550) with zero motion and both state flags
    ''' cleared, so MoveItem1_1 sees them all as free.
    ''' </summary>
    Public Sub InitItem1_1()

        Dim c2_1, c1_1, c1_2 As Integer

        For c2_1 = 0 To ch_Teki1_1_MAX
            For c1_1 = 0 To ch_Item1_1_MAX
                ch_Item1_1_x(c2_1, c1_1) = -5550
                ch_Item1_1_y(c2_1, c1_1) = +5550
                ch_Item1_1_dx(c2_1, c1_1) = 0
                ch_Item1_1_dy(c2_1, c1_1) = 0
                ch_Item1_1_cnt1_1(c2_1, c1_1) = 0
                ch_Item1_1_cn1_1(c2_1, c1_1) = 0
                ch_Item1_1_Active(c2_1, c1_1) = 0
                ch_Item1_1_Active2(c2_1, c1_1) = 0
            Next
        Next


    End Sub

    ''' <summary>
    ''' Spawns, moves, collects and frees item drops per enemy. Active marks a slot in flight, and
    ''' Active2 tracks collection: 1 while the pickup animation runs, 2 once it is finished.
    ''' </summary>
    Public Sub MoveItem1_1()
        Dim c1_1, c2_1, c1_2 As Integer

        For c2_1 = 0 To ch_Teki1_1_MAX
            For c1_1 = 0 To ch_Item1_1_MAX
                ' Spawning fires only on the frame BonBon_Cnt equals exactly 18. Every free slot
                ' of that enemy spawns at the same point with the same leftward speed of 6.
                If (ch_Item1_1_Active(c2_1, c1_1) = 0) And (ch_Teki1_1_BonBon_Cnt(c2_1) = 18) Then
                    ch_Item1_1_x(c2_1, c1_1) = ch_Teki1_1_Px(c2_1) + (-1)
                    ch_Item1_1_y(c2_1, c1_1) = ch_Teki1_1_Py(c2_1) + (+7)
                    ch_Item1_1_dx(c2_1, c1_1) = -6
                    ch_Item1_1_dy(c2_1, c1_1) = 0
                    ch_Item1_1_cnt1_1(c2_1, c1_1) = 0
                    ch_Item1_1_cn1_1(c2_1, c1_1) = 0
                    ch_Item1_1_Active2(c2_1, c1_1) = 0
                    ch_Item1_1_Active(c2_1, c1_1) = 1
                End If
                If (ch_Item1_1_Active(c2_1, c1_1) = 1) Then
                    If 1 = 1 Then
                        ' Moves the item by its step each frame. The step is zeroed once the item
                        ' is collected.
                        ch_Item1_1_x(c2_1, c1_1) = ch_Item1_1_x(c2_1, c1_1) + ch_Item1_1_dx(c2_1, c1_1)
                        ch_Item1_1_y(c2_1, c1_1) = ch_Item1_1_y(c2_1, c1_1) + ch_Item1_1_dy(c2_1, c1_1)
                    End If
                End If
                ' The pickup animation advances cn by +2 for cnt 1 to 10, then by -4 for cnt 11 to
                ' 20, so cn goes 2 to 20 and then down to -20.
                If ch_Item1_1_Active2(c2_1, c1_1) = 1 Then
                    ch_Item1_1_dx(c2_1, c1_1) = 0
                    ch_Item1_1_dy(c2_1, c1_1) = 0
                    If (ch_Item1_1_cnt1_1(c2_1, c1_1) >= 0) And (ch_Item1_1_cnt1_1(c2_1, c1_1) <= 20) Then
                        ch_Item1_1_cnt1_1(c2_1, c1_1) = ch_Item1_1_cnt1_1(c2_1, c1_1) + 1
                    End If
                    If (ch_Item1_1_cnt1_1(c2_1, c1_1) >= 1) And (ch_Item1_1_cnt1_1(c2_1, c1_1) <= 10) Then
                        ch_Item1_1_cn1_1(c2_1, c1_1) = ch_Item1_1_cn1_1(c2_1, c1_1) + 2
                    End If
                    If (ch_Item1_1_cnt1_1(c2_1, c1_1) >= 11) And (ch_Item1_1_cnt1_1(c2_1, c1_1) <= 20) Then
                        ch_Item1_1_cn1_1(c2_1, c1_1) = ch_Item1_1_cn1_1(c2_1, c1_1) - 4
                    End If
                    ' On the final frame the item is parked at x = -5550. The left-edge test below
                    ' then frees the slot in the same frame.
                    If (ch_Item1_1_cnt1_1(c2_1, c1_1) >= 20) Then
                        ch_Item1_1_cnt1_1(c2_1, c1_1) = 21
                        ch_Item1_1_x(c2_1, c1_1) = -5550
                        ch_Item1_1_y(c2_1, c1_1) = +5550
                        ch_Item1_1_Active2(c2_1, c1_1) = 2
                    End If
                End If


                ' Collection happens when the item point (x + 16, y + 8) lies inside the player's
                ' 80 by 50 box.
                If (ch_Item1_1_x(c2_1, c1_1) + 16 >= ch_Jiki1_1_Px) And (ch_Item1_1_x(c2_1, c1_1) + 16 <= ch_Jiki1_1_Px + 80) And _
                   (ch_Item1_1_y(c2_1, c1_1) + 8 >= ch_Jiki1_1_Py) And (ch_Item1_1_y(c2_1, c1_1) + 8 <= ch_Jiki1_1_Py + 50) Then
                    ch_Item1_1_Active2(c2_1, c1_1) = 1
                End If

                ' Items that drift past x = -100 are reset and freed. Active2 is left as it is
                ' here and is cleared only when the slot respawns.
                If (ch_Item1_1_x(c2_1, c1_1) <= -100) Then

                    ch_Item1_1_x(c2_1, c1_1) = -5550
                    ch_Item1_1_y(c2_1, c1_1) = +5550
                    ch_Item1_1_dx(c2_1, c1_1) = 0
                    ch_Item1_1_dy(c2_1, c1_1) = 0
                    ch_Item1_1_cnt1_1(c2_1, c1_1) = 0
                    ch_Item1_1_cn1_1(c2_1, c1_1) = 0
                    ch_Item1_1_Active(c2_1, c1_1) = 0
                End If

            Next
        Next


    End Sub


    ''' <summary>
    ''' Parks and clears every coin slot of every enemy, in the same way InitItem1_1 does for items.
    ''' </summary>
    Public Sub InitCoinItem1_1()

        Dim c2_1, c1_1, c1_2 As Integer

        For c2_1 = 0 To ch_Teki1_1_MAX
            For c1_1 = 0 To ch_CoinItem1_1_MAX
                ch_CoinItem1_1_x(c2_1, c1_1) = -5550
                ch_CoinItem1_1_y(c2_1, c1_1) = +5550
                ch_CoinItem1_1_dx(c2_1, c1_1) = 0
                ch_CoinItem1_1_dy(c2_1, c1_1) = 0
                ch_CoinItem1_1_cnt1_1(c2_1, c1_1) = 0
                ch_CoinItem1_1_cn1_1(c2_1, c1_1) = 0
                ch_CoinItem1_1_Active(c2_1, c1_1) = 0
                ch_CoinItem1_1_Active2(c2_1, c1_1) = 0
            Next
        Next


    End Sub

    ''' <summary>
    ''' Handles coin drops with the same spawn, move, collect and free cycle as items. A fresh
    ''' Random is created on each call, and collecting a coin adds to the score.
    ''' </summary>
    Public Sub MoveCoinItem1_1()
        Dim c1_1, c2_1, c1_2 As Integer
        Dim ran1_1 As New Random

        For c2_1 = 0 To ch_Teki1_1_MAX
            For c1_1 = 0 To ch_CoinItem1_1_MAX
                ' Coins spawn on the frame BonBon_Cnt equals exactly 20, each free slot at the
                ' enemy position offset by (10, 8).
                If (ch_CoinItem1_1_Active(c2_1, c1_1) = 0) And (ch_Teki1_1_BonBon_Cnt(c2_1) = 20) Then
                    ch_CoinItem1_1_x(c2_1, c1_1) = ch_Teki1_1_Px(c2_1) + (+10)
                    ch_CoinItem1_1_y(c2_1, c1_1) = ch_Teki1_1_Py(c2_1) + (+8)
                    ' dx is -(a + b) - 1 with a and b from 0 to 9, giving -19 to -1. For example,
                    ' draws 3 and 7 give -11. dy is c - d + 1 with c and d from 0 to 3, giving -2
                    ' to 4.
                    ch_CoinItem1_1_dx(c2_1, c1_1) = 0 - ran1_1.Next(10) - ran1_1.Next(10) - 1
                    ch_CoinItem1_1_dy(c2_1, c1_1) = ran1_1.Next(4) - ran1_1.Next(4) + 1
                    ch_CoinItem1_1_cnt1_1(c2_1, c1_1) = 0
                    ch_CoinItem1_1_cn1_1(c2_1, c1_1) = 0
                    ch_CoinItem1_1_Active2(c2_1, c1_1) = 0
                    ch_CoinItem1_1_Active(c2_1, c1_1) = 1
                End If
                If (ch_CoinItem1_1_Active(c2_1, c1_1) = 1) Then
                    If 1 = 1 Then
                        ch_CoinItem1_1_x(c2_1, c1_1) = ch_CoinItem1_1_x(c2_1, c1_1) + ch_CoinItem1_1_dx(c2_1, c1_1)
                        ch_CoinItem1_1_y(c2_1, c1_1) = ch_CoinItem1_1_y(c2_1, c1_1) + ch_CoinItem1_1_dy(c2_1, c1_1)
                    End If
                End If
                If ch_CoinItem1_1_Active2(c2_1, c1_1) = 1 Then
                    ch_CoinItem1_1_dx(c2_1, c1_1) = 0
                    ch_CoinItem1_1_dy(c2_1, c1_1) = 0
                    If (ch_CoinItem1_1_cnt1_1(c2_1, c1_1) >= 0) And (ch_CoinItem1_1_cnt1_1(c2_1, c1_1) <= 20) Then
                        ch_CoinItem1_1_cnt1_1(c2_1, c1_1) = ch_CoinItem1_1_cnt1_1(c2_1, c1_1) + 1
                    End If
                    If (ch_CoinItem1_1_cnt1_1(c2_1, c1_1) >= 1) And (ch_CoinItem1_1_cnt1_1(c2_1, c1_1) <= 10) Then
                        ch_CoinItem1_1_cn1_1(c2_1, c1_1) = ch_CoinItem1_1_cn1_1(c2_1, c1_1) + 2
                    End If
                    If (ch_CoinItem1_1_cnt1_1(c2_1, c1_1) >= 11) And (ch_CoinItem1_1_cnt1_1(c2_1, c1_1) <= 20) Then
                        ch_CoinItem1_1_cn1_1(c2_1, c1_1) = ch_CoinItem1_1_cn1_1(c2_1, c1_1) - 4
                    End If
                    ' The score rises by 10 exactly once per coin, because Active2 becomes 2 here
                    ' and this block needs Active2 = 1.
                    If (ch_CoinItem1_1_cnt1_1(c2_1, c1_1) >= 20) Then
                        ch_CoinItem1_1_cnt1_1(c2_1, c1_1) = 21
                        ch_CoinItem1_1_x(c2_1, c1_1) = -5550
                        ch_CoinItem1_1_y(c2_1, c1_1) = +5550
                        ch_CoinItem1_1_Active2(c2_1, c1_1) = 2
                        m_Score = m_Score + 10
                    End If
                End If


                ' The coin point (x + 5, y + 7) must lie in the player box, which is 60 wide and
                ' extends 20 above the player as well as 50 below.
                If (ch_CoinItem1_1_x(c2_1, c1_1) + 5 >= ch_Jiki1_1_Px) And (ch_CoinItem1_1_x(c2_1, c1_1) + 5 <= ch_Jiki1_1_Px + 60) And _
                   (ch_CoinItem1_1_y(c2_1, c1_1) + 7 >= ch_Jiki1_1_Py - 20) And (ch_CoinItem1_1_y(c2_1, c1_1) + 7 <= ch_Jiki1_1_Py + 50) Then
                    ch_CoinItem1_1_Active2(c2_1, c1_1) = 1
                End If

                ' Coins past x = -100 are reset and freed. This includes collected coins parked at
                ' -5550.
                If (ch_CoinItem1_1_x(c2_1, c1_1) <= -100) Then

                    ch_CoinItem1_1_x(c2_1, c1_1) = -5550
                    ch_CoinItem1_1_y(c2_1, c1_1) = +5550
                    ch_CoinItem1_1_dx(c2_1, c1_1) = 0
                    ch_CoinItem1_1_dy(c2_1, c1_1) = 0
                    ch_CoinItem1_1_cnt1_1(c2_1, c1_1) = 0
                    ch_CoinItem1_1_cn1_1(c2_1, c1_1) = 0
                    ch_CoinItem1_1_Active(c2_1, c1_1) = 0
                End If

            Next
        Next


    End Sub

    ''' <summary>
    ''' Spawns an enemy at x = -200 with a random y from 0 to B720 - 31. The Static Random persists
    ''' across calls, so successive spawns draw different values.
    ''' </summary>
    Private Sub PutTeki1_1(ByVal ti1_1 As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        Static ran1_1 As New Random
        ' An active slot is left untouched, so calls for a busy index do nothing.
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ch_Teki1_1_Px(ti1_1) = -200
            ch_Teki1_1_Py(ti1_1) = ran1_1.Next(B720 - 30)
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ' Clearing the hit flag and its counter re-enables lock-on and resets the drop timing
            ' for the reused slot.
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
            ' The slot is marked active only after all its state is reset.
            ch_Teki1_1_Active(ti1_1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Does the same as PutTeki1_1, but the caller supplies the start position instead of the fixed
    ''' left edge and random height.
    ''' </summary>
    Private Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
            ch_Teki1_1_Active(ti1_1) = 1

        End If

    End Sub

End Class
