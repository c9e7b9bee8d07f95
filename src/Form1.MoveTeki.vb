' Advances one slot of the ch_Teki1_1 enemy arrays by one step, picked by the index ti1_1. While
' the slot's Active flag is 1, it first ticks the slot's looping counters: a backfire pulse, the
' attack-phase counter and, when D2_1D is 1, a mirrored spread offset. It then moves the slot by a
' rule chosen from its index range, the stage number m_Back_No and the game clock m_GameTime.
' Slots 0 to 19 drift or bob during fixed time windows and otherwise steer onto a horizontal row,
' while slots 20 and up weave along sine and cosine paths or circle. Every cycle length below is
' counted in calls to this method. The bounds check at the end runs for any slot, active or not,
' and parks a slot that has left the playfield by clearing its Active flag.
Partial Public Class Form1
    Inherits Form
    '******************************************************************************

    '敵砲台1

    '******************************************************************************
    Private Sub MoveTeki1_1(ByVal ti1_1 As Integer)
        '******************************************************************************
        '返却値】	なし
        '【機能】	MoveTeki関数
        '  1.敵の動き（向き）
        '******************************************************************************
        If ch_Teki1_1_Active(ti1_1) = 1 Then
            '*** 敵のバックファイア ***
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                ' BkfCt counts 0 to 20 and wraps; a negative value is never advanced, which
                ' freezes the pulse.
                ch_Teki1_1_BkfCt1_1(ti1_1) += 1
            End If
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then
                ' Counts 1 to 10 raise BkfCnt by one and counts 11 to 20 lower it, so over one
                ' 20-call cycle BkfCnt climbs by 10 and returns to its start, a triangle wave.
                ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
            End If
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
            End If

            ' Checked after the decrement so that count 20 still lowers BkfCnt before the wrap; a
            ' value above 20 set elsewhere is also pulled back to 0 here.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            End If

            '*** 敵の攻撃フェーズ *** Rt1_1 runs 0 to 140 and wraps; the Set routines fire on its values.
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            ' The wrap follows the increment, so one full cycle of Rt1_1 lasts 141 calls.
            If ch_Teki1_1_Rt1_1(ti1_1) > 140 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If


            ' D2_1D is one switch shared by every slot; while it is not 1, the spread counter and
            ' offsets keep their values.
            If D2_1D = 1 Then
                '*** 敵の動き(スプレット) ***
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 0 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ' Sxyt1_1 counts 0 to 40 in four quarters of 10 calls.
                    ch_Teki1_1_Sxyt1_1(ti1_1) += 1
                End If
                ' The _1 and _2 offsets always move by opposite amounts, so they stay mirrored.
                ' Trace from 0: Sx1_1 is +20 after quarter one, 0 after quarter two, -20 after
                ' quarter three and 0 again after quarter four.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                ' The reset comes after the 31 to 40 block, so step 40 is applied before wrapping
                ' and the net change over a cycle stays zero.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                End If
            End If

            ' Slots 0 to 19 use the time-window rules below; slots 20 and up are handled by the
            ' later block.
            If ti1_1 >= 0 And ti1_1 <= 19 Then
                ' In VB And binds tighter than Or, so this is five separate ranges: ticks 641 to
                ' 1000, 2641 to 3000 and so on. That gives one 360-tick window every 2000 ticks,
                ' the last ending at 9000.
                If m_GameTime >= 641 And m_GameTime <= 1000 Or m_GameTime >= 2641 And m_GameTime <= 3000 Or m_GameTime >= 4641 And m_GameTime <= 5000 Or m_GameTime >= 6641 And m_GameTime <= 7000 Or m_GameTime >= 8641 And m_GameTime <= 9000 Then
                    ' Inside a window the slot keeps its current velocity; only on stages 3 and 5
                    ' is Dy then adjusted, and the new Dy takes effect on the next call.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    If m_Back_No = 3 Or m_Back_No = 5 Then
                        If ti1_1 = 0 Or ti1_1 = 2 Or ti1_1 = 4 Or ti1_1 = 6 Or ti1_1 = 8 Or ti1_1 = 10 Or ti1_1 = 12 Or ti1_1 = 14 Or ti1_1 = 16 Or ti1_1 = 18 Or ti1_1 = 20 Then
                            ' With C = (B720 - 30) / 2, even slots bob in a 35-pixel band above C.
                            ' Py at or past C - 70 sets Dy to -3, and Py at or below C - 105 sets
                            ' it to 3. Dy flips only at the band edges, so a slot entering the
                            ' window elsewhere keeps its old Dy until it reaches one.
                            If ch_Teki1_1_Py(ti1_1) >= (B720 - 30) / 2 - 70 Then
                                ch_Teki1_1_Dy(ti1_1) = -3
                            End If
                            If ch_Teki1_1_Py(ti1_1) <= (B720 - 30) / 2 - 70 - 35 Then
                                ch_Teki1_1_Dy(ti1_1) = 3
                            End If
                        End If
                        If ti1_1 = 1 Or ti1_1 = 3 Or ti1_1 = 5 Or ti1_1 = 7 Or ti1_1 = 9 Or ti1_1 = 11 Or ti1_1 = 13 Or ti1_1 = 15 Or ti1_1 = 17 Or ti1_1 = 19 Then
                            ' Odd slots mirror this on the other side of C, between C + 70 and C +
                            ' 105.
                            If ch_Teki1_1_Py(ti1_1) <= (B720 - 30) / 2 + 70 Then
                                ch_Teki1_1_Dy(ti1_1) = 3
                            End If
                            If ch_Teki1_1_Py(ti1_1) >= (B720 - 30) / 2 + 70 + 35 Then
                                ch_Teki1_1_Dy(ti1_1) = -3
                            End If
                        End If
                    End If

                Else
                    ' Outside the windows the slot moves first and is then re-steered, so the
                    ' velocities chosen below apply from the next call.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    '//戦艦///
                    If ch_Teki1_1_Px(ti1_1) <= B1280 - 200 Then
                        ' For even slots the Ifs run in order and later ones overwrite earlier
                        ' ones, so the velocity depends only on Py. Below C - 290 - 12*m_Back_No
                        ' the slot moves straight along Py at 16. From there to C - 100 -
                        ' 12*m_Back_No it moves diagonally at (-8, 16), and past that it moves
                        ' horizontally at Dx -16, Dy 0, holding its row. Example with m_Back_No =
                        ' 2: the diagonal starts at C - 314 and the row is C - 124.
                        If ti1_1 = 0 Or ti1_1 = 2 Or ti1_1 = 4 Or ti1_1 = 6 Or ti1_1 = 8 Or ti1_1 = 10 Or ti1_1 = 12 Or ti1_1 = 14 Or ti1_1 = 16 Or ti1_1 = 18 Or ti1_1 = 20 Then
                            If ch_Teki1_1_Px(ti1_1) <= B1280 - 200 Then
                                ch_Teki1_1_Dx(ti1_1) = 0
                                ch_Teki1_1_Dy(ti1_1) = 16
                            End If
                            If ch_Teki1_1_Py(ti1_1) >= (B720 - 30) / 2 - 290 - 12 * m_Back_No Then
                                ch_Teki1_1_Dx(ti1_1) = -8
                                ch_Teki1_1_Dy(ti1_1) = 16
                            End If
                            ' Steps of 16 overshoot, so the row settles up to 15 pixels past this
                            ' threshold rather than exactly on it.
                            If ch_Teki1_1_Py(ti1_1) >= (B720 - 30) / 2 - 100 - 12 * m_Back_No Then
                                ch_Teki1_1_Dx(ti1_1) = -16
                                ch_Teki1_1_Dy(ti1_1) = 0
                            End If
                        End If
                        ' Odd slots mirror this with Dy negative and thresholds C + 290 +
                        ' 12*m_Back_No and C + 100 + 12*m_Back_No, so with m_Back_No = 2 they
                        ' settle on row C + 124.
                        If ti1_1 = 1 Or ti1_1 = 3 Or ti1_1 = 5 Or ti1_1 = 7 Or ti1_1 = 9 Or ti1_1 = 11 Or ti1_1 = 13 Or ti1_1 = 15 Or ti1_1 = 17 Or ti1_1 = 19 Then
                            If ch_Teki1_1_Px(ti1_1) <= B1280 - 200 Then
                                ch_Teki1_1_Dx(ti1_1) = 0
                                ch_Teki1_1_Dy(ti1_1) = -16
                            End If
                            If ch_Teki1_1_Py(ti1_1) <= (B720 - 30) / 2 + 290 + 12 * m_Back_No Then
                                ch_Teki1_1_Dx(ti1_1) = -8
                                ch_Teki1_1_Dy(ti1_1) = -16
                            End If
                            If ch_Teki1_1_Py(ti1_1) <= (B720 - 30) / 2 + 100 + 12 * m_Back_No Then
                                ch_Teki1_1_Dx(ti1_1) = -16
                                ch_Teki1_1_Dy(ti1_1) = 0
                            End If
                        End If
                    End If
                End If
            End If


            If ti1_1 >= 20 And ti1_1 <= ch_Teki1_1_MAX Then
                ' With m_Back_No of 0 or less, no slot from 20 up moves here; only the bounds
                ' check below still applies.
                If m_Back_No >= 1 Then
                    '// 爆撃機
                    If (ti1_1 >= 20 And ti1_1 <= 29) Or (ti1_1 >= 32 And ti1_1 <= 46) Then

                        ' On stages 1, 3 and 5 the angle Mr1_1 swings in 3-degree steps over a
                        ' 120-call cycle: up 90 by call 30, back by 60, down 90 by 90 and back by
                        ' 120. Stage numbers above 5 match neither this nor the stage 2/4 block,
                        ' so bombers do not move then.
                        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ' Base drift by the velocity comes first; the weave is added on top.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                            ' Since cos(PI + a) = -cos(a) and sin(PI + a) = -sin(a), these lines
                            ' add 2*Dx*cos(Mr) to Px and -Dx/2*sin(Mr) to Py. With the base step,
                            ' Px moves by Dx*(1 + 2*cos(Mr)) per call: 3*Dx at Mr = 0 and Dx at Mr
                            ' = ±90. Py moves by Dy - Dx/2*sin(Mr). Both offsets scale with Dx, so
                            ' a slot with Dx = 0 does not weave.
                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                        End If

                        ' Stages 2 and 4 use 6-degree steps, so Mr swings to ±180 over the same
                        ' 120 calls.
                        If m_Back_No = 2 Or m_Back_No = 4 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ' The tripled base step makes the x motion faster than on the odd
                            ' stages.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * 3
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                            ' Per call Px moves by Dx*(3 + 2*cos(Mr)): 5*Dx at Mr = 0, falling to
                            ' Dx at Mr = ±180. The Py offset -Dx/2*sin(Mr) peaks at ±90 and
                            ' vanishes at 0 and ±180.
                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                        End If
                    End If

                    ' Slot 30 adds 3 degrees on every call, since all four quarters add. Mr1_1 is
                    ' never reduced, so it grows by 360 per 120-call cycle, which sin and cos
                    ' absorb.
                    If ti1_1 = 30 Then
                        If m_Back_No >= 1 Then
                            '// MOAB_1
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' Adds a unit step at angle Mr + 180 degrees; 120 unit steps make a
                            ' full turn. Relative to the Dx/Dy drift, the slot therefore traces a
                            ' circle of radius 120 / (2*PI), about 19 pixels.
                            ch_Teki1_1_Px(ti1_1) += 1 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                            ch_Teki1_1_Py(ti1_1) += 1 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                        End If
                    End If

                    ' Slot 31 mirrors slot 30 with -3 degrees per call, so it circles the other
                    ' way at the same radius.
                    If ti1_1 = 31 Then
                        If m_Back_No >= 1 Then
                            '// MOAB_2
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ch_Teki1_1_Px(ti1_1) += 1 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                            ch_Teki1_1_Py(ti1_1) += 1 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    ' Slots 47 to 54 use the stage 1/3/5 bomber weave, a ±90-degree swing with x
                    ' step Dx*(1 + 2*cos(Mr)), on every stage from 1 up.
                    If ti1_1 >= 47 And ti1_1 <= 54 Then
                        '// T_Bomb
                        If m_Back_No >= 1 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                        End If
                    End If

                    ' The slot at index ch_Teki1_1_MAX uses the same ±90-degree weave, followed by
                    ' a clamp.
                    If ti1_1 = ch_Teki1_1_MAX Then
                        '// 核弾頭
                        If m_Back_No >= 1 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180.0)

                            ' The clamp runs after all motion, so Px never ends a call below B1280
                            ' - 500. Once the slot reaches that x it stays there while Py keeps
                            ' weaving.
                            If ch_Teki1_1_Px(ti1_1) <= B1280 - 500 Then
                                ch_Teki1_1_Px(ti1_1) = B1280 - 500
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Runs whether or not the slot is active. The box is uneven: 2000 beyond either x edge,
        ' 1500 below Py = 0 and only 470 beyond B720.
        If ch_Teki1_1_Px(ti1_1) <= -2000 Or ch_Teki1_1_Px(ti1_1) >= B1280 + 2000 Or ch_Teki1_1_Py(ti1_1) <= -1500 Or ch_Teki1_1_Py(ti1_1) >= B720 + 470 Then
            ' A parked slot sits at x 2550 and the centre height; CInt rounds a .5 result to the
            ' nearest even integer when B720 - 30 is odd. Active = 0 stops every update above for
            ' this slot.
            ch_Teki1_1_Px(ti1_1) = 2550
            ch_Teki1_1_Py(ti1_1) = CInt((B720 - 30) / 2)
            ch_Teki1_1_Active(ti1_1) = 0
        End If

    End Sub '// MoveTeki1_1
End Class
