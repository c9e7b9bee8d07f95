' Launches, moves and collision-checks groups of moving slots kept in parallel Form fields: x, y,
' dx, dy, dr, an active flag and a counter per group. Each family follows the same cycle. Init
' zeroes every slot. Set is called repeatedly and steps a counter that hands slot numbers 0 to 6
' to Put. Put fills a free slot from ch_Teki1_1_Px/Py and m_Back_No. Move steps each active slot
' along angle dr, parks slots that leave the bounds, and sets ch_Jiki1_1_BonBon when a slot point
' falls inside the ch_Jiki1_1 box. The L_Val1_8_b families index every array by ch_Teki1_1 row and
' slot and differ in launch angle, while the Te55 family uses a single row of seven slots.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub SetTeki1_1_Te55_E_Val1_1_4()

        '登場時の設定
        Dim a_boo As Boolean

        ' The first test looks only at six exact values of the ch_Teki1_1_Rt1_1 entry at
        ' ch_Teki1_1_MAX. On those values it runs InitTeki1_1_Te55_E_Val1_1_4 before the counting
        ' below, so the init and the counting happen in the same call.
        a_boo = False
        If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 1 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 61 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 86 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 102 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 118 Or ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 134 Then
            a_boo = True
        End If

        If a_boo = True Then
            Call InitTeki1_1_Te55_E_Val1_1_4()
        End If

        ' The counting runs only while that entry is in 1..10 or 61..140. Outside those ranges the
        ' counter is neither advanced nor reset, so it resumes from where it stopped.
        a_boo = False
        If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10 Then
            a_boo = True
        ElseIf ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140 Then
            a_boo = True
        End If

        If a_boo = True Then
            ' Counter values 1 to 7 launch slots 0 to 6 on seven consecutive counted calls, and
            ' values 8 to 39 launch nothing. Reaching 40 sets the counter to 0, so the next
            ' counted call gives 1 and launches slot 0 again, a period of 40 counted calls.
            ch_Teki1_1_Te55_E_Val1_1_4_cnt = ch_Teki1_1_Te55_E_Val1_1_4_cnt + 1
            If ch_Teki1_1_Te55_E_Val1_1_4_cnt = 1 Then
                Call PutTeki1_1_Te55_E_Val1_1_4(0)
            ElseIf ch_Teki1_1_Te55_E_Val1_1_4_cnt = 2 Then
                Call PutTeki1_1_Te55_E_Val1_1_4(1)
            ElseIf ch_Teki1_1_Te55_E_Val1_1_4_cnt = 3 Then
                Call PutTeki1_1_Te55_E_Val1_1_4(2)
            ElseIf ch_Teki1_1_Te55_E_Val1_1_4_cnt = 4 Then
                Call PutTeki1_1_Te55_E_Val1_1_4(3)
            ElseIf ch_Teki1_1_Te55_E_Val1_1_4_cnt = 5 Then
                Call PutTeki1_1_Te55_E_Val1_1_4(4)
            ElseIf ch_Teki1_1_Te55_E_Val1_1_4_cnt = 6 Then
                Call PutTeki1_1_Te55_E_Val1_1_4(5)
            ElseIf ch_Teki1_1_Te55_E_Val1_1_4_cnt = 7 Then
                Call PutTeki1_1_Te55_E_Val1_1_4(6)
            ElseIf ch_Teki1_1_Te55_E_Val1_1_4_cnt >= 40 Then
                ch_Teki1_1_Te55_E_Val1_1_4_cnt = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Walks slot indexes 0 to 6, the same seven that SetTeki1_1_Te55_E_Val1_1_4 hands out, so the
    ''' slot arrays need at least seven entries.
    ''' </summary>
    Public Sub MoveTeki1_1_Te55_E_Val1_1_4()
        Dim i As Integer
        i = 0
        Do
            If ch_Teki1_1_Te55_E_Val1_1_4_active(i) = 1 Then
                ' Each step is CInt of speed times the cosine or sine of dr, so both axes move by
                ' whole numbers. For example, dx 34 with dr = π gives -34 on x, and the sine term
                ' rounds to 0.
                ch_Teki1_1_Te55_E_Val1_1_4_x(i) = ch_Teki1_1_Te55_E_Val1_1_4_x(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_4_dx(i) * Math.Cos(ch_Teki1_1_Te55_E_Val1_1_4_dr(i)))
                ch_Teki1_1_Te55_E_Val1_1_4_y(i) = ch_Teki1_1_Te55_E_Val1_1_4_y(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_4_dy(i) * Math.Sin(ch_Teki1_1_Te55_E_Val1_1_4_dr(i)))
            End If

            If ch_Teki1_1_Te55_E_Val1_1_4_x(6) <= -1 * (30) Or ch_Teki1_1_Te55_E_Val1_1_4_x(6) >= B1280 + 30 Or ch_Teki1_1_Te55_E_Val1_1_4_y(6) <= -1 * (60) Or ch_Teki1_1_Te55_E_Val1_1_4_y(6) >= B720 + 60 Then
                ch_Teki1_1_Te55_E_Val1_1_4_x(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_4_y(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_4_dx(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_4_dy(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_4_active(i) = 0
            End If

            ' Parked slots (-5550) and zeroed slots have x not above 0, so they never reach the
            ' hit test. Any slot still at or left of x = 0 is skipped as well.
            If ch_Teki1_1_Te55_E_Val1_1_4_x(i) > 0 Then
                ' The test runs while ch_Jiki1_1_Active is 1 or BonBon is still 0. Once BonBon is
                ' 1 and Active is not 1, no slot can set it again.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    ' The hit point is the slot position plus 5 on each axis, checked against an
                    ' inclusive box 80 by 40 at ch_Jiki1_1_Px/Py. With Px = 100 and Py = 200, a
                    ' slot at (95, 195) tests (100, 200) and hits on the corner. A slot at (176,
                    ' 196) tests x = 181 and misses.
                    If ch_Teki1_1_Te55_E_Val1_1_4_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te55_E_Val1_1_4_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te55_E_Val1_1_4_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te55_E_Val1_1_4_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
            i = i + 1
        Loop Until i > 6
    End Sub


    ''' <summary>
    ''' Clears rows 0 to ch_Teki1_1_MAX and slots 0 to ch_Teki1_1_L_Val1_8_b_1_1_0_MAX, both
    ''' inclusive, along with each row's counter. Put launches only into slots whose active flag is
    ''' 0, so this has to run before a row is first used.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_0()
        '弾の初期化 Teki1_1_L_Val1_8_b_1_1_0
        Dim i As Integer
        Dim j As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_L_Val1_8_b_1_1_0_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_0_x(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_y(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_dx(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_dy(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_dr(j, i) = 0.0#
                ch_Teki1_1_L_Val1_8_b_1_1_0_drt(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_active(j, i) = 0
            Next i
            ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(j) = 0
        Next j
    End Sub

    ''' <summary>
    ''' Kazu0 picks the ch_Teki1_1 row, whose current Px/Py becomes the start point, and Kazu1 picks
    ''' the slot. If that slot is already active, the call changes nothing, including the counter.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '弾を発射 Teki1_1_L_Val1_8_b_1_1_0
        If ch_Teki1_1_L_Val1_8_b_1_1_0_active(Kazu0, Kazu1) = 0 Then
            ' The start point is read once, at launch, so later movement of the row does not drag
            ' the slot along.
            ch_Teki1_1_L_Val1_8_b_1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0#
            ch_Teki1_1_L_Val1_8_b_1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0#
            ' Both speeds grow with m_Back_No. With m_Back_No = 0 and dr = π, the slot moves 34
            ' along -x per Move call with no y change.
            ch_Teki1_1_L_Val1_8_b_1_1_0_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_0_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_0_dr(Kazu0, Kazu1) = Math.PI
            ch_Teki1_1_L_Val1_8_b_1_1_0_drt(Kazu0, Kazu1) = 0
            ' Filling a slot restarts this row's Set count. Trace with all slots free: call 1
            ' counts to 1, launches slot 0 and resets to 0. Call 2 counts to 1 again and finds
            ' slot 0 busy. Call 3 counts to 2 and launches slot 1, and so on.
            ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Meant to be called once per step for row Kazu0. Counter values 1 to 7 map to slots 0 to 6,
    ''' and 80 or more returns the counter to 0. Because Put resets the count, 8 is reached only
    ''' when the call at 7 found slot 6 busy.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_0(ByVal Kazu0 As Integer)
        'Teki1_1_L_Val1_8_b_1_1_0
        '弾の位置変更、発射

        ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) + 1

        If ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 1 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 0)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 2 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 1)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 3 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 2)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 4 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 3)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 5 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 4)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 6 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 5)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 7 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 6)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) >= 8 * 10 Then
            ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Same steps as MoveTeki1_1_Te55_E_Val1_1_4, done for each enemy row j: move, clear each
    ''' slot that left, then the hit test.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_0()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_L_Val1_8_b_1_1_0_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_0_active(j, i) = 1 Then
                    k = j
                    ' k is set equal to j, so slot (j, i) is moved with its own speed and angle.
                    ch_Teki1_1_L_Val1_8_b_1_1_0_x(k, i) = ch_Teki1_1_L_Val1_8_b_1_1_0_x(k, i) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_0_dx(j, i) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_0_dr(j, i)))
                    k = j
                    ch_Teki1_1_L_Val1_8_b_1_1_0_y(k, i) = ch_Teki1_1_L_Val1_8_b_1_1_0_y(k, i) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_0_dy(j, i) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_0_dr(j, i)))
                End If

                ' The margins are exclusive: x stays while above -30 and below B1280 + 30, and y
                ' while above -60 and below B720 + 60. Trace with step -34 from x = 40: 6, then
                ' -28 (kept, but x > 0 now fails so no hit), then -62, which is cleared.
                If ch_Teki1_1_L_Val1_8_b_1_1_0_x(j, i) <= -1 * (30) Or ch_Teki1_1_L_Val1_8_b_1_1_0_x(j, i) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_0_y(j, i) <= -1 * (60) Or ch_Teki1_1_L_Val1_8_b_1_1_0_y(j, i) >= B720 + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_0_x(j, i) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_0_y(j, i) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_0_dx(j, i) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_0_dy(j, i) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_0_active(j, i) = 0
                End If


                ' This runs after the clear step, so a slot parked in the same call already sits
                ' at -5550 and cannot register a hit.
                If ch_Teki1_1_L_Val1_8_b_1_1_0_x(j, i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_0_x(j, i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_0_x(j, i) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_0_y(j, i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_0_y(j, i) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next i
        Next j
    End Sub

    ''' <summary>
    ''' Same reset as InitTeki1_1_L_Val1_8_b_1_1_0, applied to the _1 arrays and bounded by
    ''' ch_Teki1_1_L_Val1_8_b_1_1_1_MAX.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_1()
        '弾の初期化 Teki1_1_L_Val1_8_b_1_1_1
        Dim i As Integer
        Dim j As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_L_Val1_8_b_1_1_1_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_1_x(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_y(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_dx(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_dy(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_dr(j, i) = 0.0#
                ch_Teki1_1_L_Val1_8_b_1_1_1_drt(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_active(j, i) = 0
            Next i
            ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(j) = 0
        Next j
    End Sub

    ''' <summary>
    ''' Same launch rules as PutTeki1_1_L_Val1_8_b_1_1_0: a busy slot is left alone, and the start
    ''' point is the row's Px/Py plus 10.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '弾を発射 Teki1_1_L_Val1_8_b_1_1_1
        If ch_Teki1_1_L_Val1_8_b_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0#
            ch_Teki1_1_L_Val1_8_b_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0#
            ch_Teki1_1_L_Val1_8_b_1_1_1_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_1_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' cos of this angle is about -0.985 and sin about -0.174. At m_Back_No = 0, each Move
            ' step is CInt(-33.48) = -33 on x and CInt(-5.90) = -6 on y.
            ch_Teki1_1_L_Val1_8_b_1_1_1_dr(Kazu0, Kazu1) = 3.316125578789226
            ch_Teki1_1_L_Val1_8_b_1_1_1_drt(Kazu0, Kazu1) = 0
            ' As in family _0, filling a slot restarts this row's counter.
            ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Uses the same schedule as SetTeki1_1_L_Val1_8_b_1_1_0 (slots 0 to 6 on counts 1 to 7, reset
    ''' at 80), applied to the _1 counter and slots.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_1(ByVal Kazu0 As Integer)
        'Teki1_1_L_Val1_8_b_1_1_1
        '弾の位置変更、発射

        ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) + 1

        If ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 1 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 0)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 2 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 1)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 3 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 2)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 4 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 3)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 5 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 4)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 6 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 5)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 7 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 6)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) >= 8 * 10 Then
            ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Same move, clear and hit steps as the _0 family. Only the step vector differs, through the
    ''' dr value set at launch.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_1()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_L_Val1_8_b_1_1_1_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_1_active(j, i) = 1 Then
                    k = j
                    ch_Teki1_1_L_Val1_8_b_1_1_1_x(k, i) = ch_Teki1_1_L_Val1_8_b_1_1_1_x(k, i) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_1_dx(j, i) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_1_dr(j, i)))
                    k = j
                    ch_Teki1_1_L_Val1_8_b_1_1_1_y(k, i) = ch_Teki1_1_L_Val1_8_b_1_1_1_y(k, i) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_1_dy(j, i) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_1_dr(j, i)))
                End If

                ' With the -6 y step, y can trigger the clear before x does. A slot launched at x
                ' = 1000, y = 30 reaches y = -60 after 15 steps while x is still 505, and is
                ' cleared then.
                If ch_Teki1_1_L_Val1_8_b_1_1_1_x(j, i) <= -1 * (30) Or ch_Teki1_1_L_Val1_8_b_1_1_1_x(j, i) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_1_y(j, i) <= -1 * (60) Or ch_Teki1_1_L_Val1_8_b_1_1_1_y(j, i) >= B720 + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_1_x(j, i) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_1_y(j, i) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_1_dx(j, i) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_1_dy(j, i) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_1_active(j, i) = 0
                End If


                If ch_Teki1_1_L_Val1_8_b_1_1_1_x(j, i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_1_x(j, i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_1_x(j, i) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_1_y(j, i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_1_y(j, i) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next i
        Next j
    End Sub

    ''' <summary>
    ''' Same reset as the other Init routines, applied to the _2 arrays and bounded by
    ''' ch_Teki1_1_L_Val1_8_b_1_1_2_MAX.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_2()
        '弾の初期化 Teki1_1_L_Val1_8_b_1_1_2
        Dim i As Integer
        Dim j As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_L_Val1_8_b_1_1_2_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_2_x(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_y(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_dx(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_dy(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_dr(j, i) = 0.0#
                ch_Teki1_1_L_Val1_8_b_1_1_2_drt(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_active(j, i) = 0
            Next i
            ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(j) = 0
        Next j
    End Sub

    ''' <summary>
    ''' Fills slot Kazu1 of row Kazu0 only when it is free, with the same start offset and speed as
    ''' the other families.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '弾を発射 Teki1_1_L_Val1_8_b_1_1_2
        If ch_Teki1_1_L_Val1_8_b_1_1_2_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0#
            ch_Teki1_1_L_Val1_8_b_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0#
            ch_Teki1_1_L_Val1_8_b_1_1_2_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_2_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' cos of this angle is about -0.985 and sin about +0.174. At m_Back_No = 0, each step
            ' is -33 on x and +6 on y, the same as family _1 with the y sign flipped.
            ch_Teki1_1_L_Val1_8_b_1_1_2_dr(Kazu0, Kazu1) = 2.9670597283903604
            ch_Teki1_1_L_Val1_8_b_1_1_2_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Uses the same counter schedule as the other Set routines, applied to the _2 counter. Put's
    ''' reset of the counter applies here too.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_2(ByVal Kazu0 As Integer)
        'Teki1_1_L_Val1_8_b_1_1_2
        '弾の位置変更、発射

        ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) + 1

        If ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 1 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 0)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 2 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 1)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 3 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 2)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 4 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 3)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 5 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 4)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 6 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 5)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 7 Then
            Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 6)
        ElseIf ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) >= 8 * 10 Then
            ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Same move, clear and hit steps as the _0 family, applied to the _2 arrays.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_2()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_L_Val1_8_b_1_1_2_MAX
                If ch_Teki1_1_L_Val1_8_b_1_1_2_active(j, i) = 1 Then
                    k = j
                    ch_Teki1_1_L_Val1_8_b_1_1_2_x(k, i) = ch_Teki1_1_L_Val1_8_b_1_1_2_x(k, i) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_2_dx(j, i) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_2_dr(j, i)))
                    k = j
                    ch_Teki1_1_L_Val1_8_b_1_1_2_y(k, i) = ch_Teki1_1_L_Val1_8_b_1_1_2_y(k, i) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_2_dy(j, i) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_2_dr(j, i)))
                End If

                ' With a positive y step, the y side of this test ends a slot once y reaches B720
                ' + 60. The x side still ends it at -30 or less, whichever comes first.
                If ch_Teki1_1_L_Val1_8_b_1_1_2_x(j, i) <= -1 * (30) Or ch_Teki1_1_L_Val1_8_b_1_1_2_x(j, i) >= B1280 + 30 Or ch_Teki1_1_L_Val1_8_b_1_1_2_y(j, i) <= -1 * (60) Or ch_Teki1_1_L_Val1_8_b_1_1_2_y(j, i) >= B720 + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_2_x(j, i) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_2_y(j, i) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_2_dx(j, i) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_2_dy(j, i) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_2_active(j, i) = 0
                End If


                If ch_Teki1_1_L_Val1_8_b_1_1_2_x(j, i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_2_x(j, i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_2_x(j, i) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_2_y(j, i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_2_y(j, i) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ' Only the flag is set. The slot stays active, so a slot that
                                ' keeps overlapping the box sets 1 again on later calls.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next i
        Next j
    End Sub

    ''' <summary>
    ''' Same reset as the other Init routines, applied to the _3 arrays and bounded by
    ''' ch_Teki1_1_L_Val1_8_b_1_1_3_MAX.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_3()
        '弾の初期化 Teki1_1_L_Val1_8_b_1_1_3
        Dim i As Integer
        Dim j As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_L_Val1_8_b_1_1_3_MAX
                ch_Teki1_1_L_Val1_8_b_1_1_3_x(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_y(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_dx(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_dy(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_dr(j, i) = 0.0#
                ch_Teki1_1_L_Val1_8_b_1_1_3_drt(j, i) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_active(j, i) = 0
            Next i
            ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(j) = 0
        Next j
    End Sub

    ''' <summary>
    ''' Launch step for family _3, with the same free-slot check, start offset and speed as the
    ''' others.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '弾を発射 Teki1_1_L_Val1_8_b_1_1_3
        If ch_Teki1_1_L_Val1_8_b_1_1_3_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0#
            ch_Teki1_1_L_Val1_8_b_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0#
            ch_Teki1_1_L_Val1_8_b_1_1_3_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_3_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' cos of this angle is about -0.940 and sin about -0.342. At m_Back_No = 0, each step
            ' is CInt(-31.95) = -32 on x and CInt(-11.63) = -12 on y, the largest y change of the
            ' four families.
            ch_Teki1_1_L_Val1_8_b_1_1_3_dr(Kazu0, Kazu1) = 3.490658503988659
            ch_Teki1_1_L_Val1_8_b_1_1_3_drt(Kazu0, Kazu1) = 0
            ' Filling a slot restarts the _3 counter for row Kazu0, matching the other Put
            ' routines.
            ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub


End Class
