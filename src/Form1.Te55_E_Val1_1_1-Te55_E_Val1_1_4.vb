' Keeps four pools of projectiles, each held in parallel arrays, launched from the point stored at
' index ch_Teki1_1_MAX of ch_Teki1_1_Px and ch_Teki1_1_Py, with the pattern chosen by
' ch_Teki1_1_Rt1_1 at that same index. Init zeroes a pool and its shared counter. Put fills one
' inactive slot with a start point, speed and angle, and marks it active. In the first three
' pools, each call to Set may reset the pool and feeds slots 0 to 6 to Put in order. In those
' pools, Move advances the active slots, clears the pool once slot 6 leaves the padded screen
' area, and sets ch_Jiki1_1_BonBon to 1 when a shot touches the ch_Jiki1_1 box. The pools differ
' only in their launch angles.
Partial Public Class Form1
    Inherits Form

#Region "InitTeki1_1_Te55_E_Val1_1_1"

    ''' <summary>
    ''' Clears every slot from 0 through ch_Teki1_1_Te55_E_Val1_1_1_MAX inclusive, so the arrays
    ''' need MAX+1 elements. A zeroed x also keeps the slot out of the hit test in Move, which
    ''' requires x &gt; 0.
    ''' </summary>
    Public Sub InitTeki1_1_Te55_E_Val1_1_1()

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_1_MAX Step 1

            ch_Teki1_1_Te55_E_Val1_1_1_x(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_y(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_dx(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_dy(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_dr(i) = 0.0
            ch_Teki1_1_Te55_E_Val1_1_1_drt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_acnt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_active(i) = 0

        Next
        ' The shared counter restarts so that the next counting call to Set places slot 0 again.
        ch_Teki1_1_Te55_E_Val1_1_1_cnt = 0
    End Sub

#End Region

#Region "PutTeki1_1_Te55_E_Val1_1_1"

    ''' <summary>
    ''' Does nothing when slot Kazu1 is already active, so a repeat call never pulls a live shot
    ''' back to the launch point.
    ''' </summary>
    Public Sub PutTeki1_1_Te55_E_Val1_1_1(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te55_E_Val1_1_1_active(Kazu1) = 0 Then

            ' Rt1_1 values 1 to 10 launch 91 right of and 291 below the spawn point at 35 degrees,
            ' so x and y both grow each move. For example, Px = 100 and Py = 50 give a start of
            ' (191, 341).
            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10 Then
                ch_Teki1_1_Te55_E_Val1_1_1_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_1_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 281
                ' Speed is 34 plus m_Back_No on each axis; Move scales it by the cosine and sine
                ' of the angle.
                ch_Teki1_1_Te55_E_Val1_1_1_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_1_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_1_dr(Kazu1) = 35 * Math.PI / 180
            End If

            ' Rt1_1 values 61 to 140 launch 251 left of and 91 below the spawn point at 125
            ' degrees, a quarter turn from the first case, so x shrinks while y grows. Values
            ' outside both ranges keep the old position, speed and angle, yet the slot is still
            ' activated below.
            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140 Then
                ch_Teki1_1_Te55_E_Val1_1_1_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 - 261
                ch_Teki1_1_Te55_E_Val1_1_1_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_1_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_1_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_1_dr(Kazu1) = 125 * Math.PI / 180
            End If

            ' Resetting the shared counter on every placement restarts Set's count. Slot 0 goes
            ' out on the first call. The next call finds slot 0 active and only raises the count
            ' to 1. Slot 1 follows on the third call and slot 2 on the sixth, so the gaps grow by
            ' one call each.
            ch_Teki1_1_Te55_E_Val1_1_1_drt(Kazu1) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_acnt(Kazu1) = 0
            ch_Teki1_1_Te55_E_Val1_1_1_cnt = 0
            ch_Teki1_1_Te55_E_Val1_1_1_active(Kazu1) = 1
        End If
    End Sub

#End Region

#Region "SetTeki1_1_Te55_E_Val1_1_1"

    ''' <summary>
    ''' Rt1_1 values 1, 61, 86, 102, 118 and 134 wipe the pool before counting, removing shots still
    ''' in flight. With Rt1_1 = 1, the count then becomes 1 and slot 0 launches in the same call.
    ''' </summary>
    Public Sub SetTeki1_1_Te55_E_Val1_1_1()

        If _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 1 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 61 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 86 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 102 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 118 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 134 Then
            InitTeki1_1_Te55_E_Val1_1_1()
        End If

        ' Only the two ranges Put knows how to launch from are counted; any other Rt1_1 value
        ' leaves the counter untouched.
        If _
        (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10) Or _
        (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140) Then
            ch_Teki1_1_Te55_E_Val1_1_1_cnt = ch_Teki1_1_Te55_E_Val1_1_1_cnt + 1

            ' Counts 1 to 7 map to slots 0 to 6. Because Put drops the count back to 0 after each
            ' placement, a count above 1 is reached only on calls where the lower slots are
            ' already active.
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt = 1 Then
                PutTeki1_1_Te55_E_Val1_1_1(0)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt = 2 Then
                PutTeki1_1_Te55_E_Val1_1_1(1)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt = 3 Then
                PutTeki1_1_Te55_E_Val1_1_1(2)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt = 4 Then
                PutTeki1_1_Te55_E_Val1_1_1(3)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt = 5 Then
                PutTeki1_1_Te55_E_Val1_1_1(4)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt = 6 Then
                PutTeki1_1_Te55_E_Val1_1_1(5)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt = 7 Then
                PutTeki1_1_Te55_E_Val1_1_1(6)
            End If
            ' Once all seven slots are live, Put stops resetting the count, so it climbs to 40 and
            ' wraps to 0. During that run, counts 1 to 7 reach Put on active slots, which do
            ' nothing.
            If ch_Teki1_1_Te55_E_Val1_1_1_cnt >= 40 Then
                ch_Teki1_1_Te55_E_Val1_1_1_cnt = 0
            End If
        End If
    End Sub

#End Region

#Region "MoveTeki1_1_Te55_E_Val1_1_1"

    ''' <summary>
    ''' Each active slot moves by its speed times the cosine and sine of its angle, rounded by CInt.
    ''' At 35 degrees with m_Back_No = 0, 34 × cos 35 ≈ 27.85 gives 28 in x, and 34 × sin 35 ≈ 19.50
    ''' rounds up to 20 in y.
    ''' </summary>
    Public Sub MoveTeki1_1_Te55_E_Val1_1_1()

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_1_MAX Step 1

            If ch_Teki1_1_Te55_E_Val1_1_1_active(i) = 1 Then
                ch_Teki1_1_Te55_E_Val1_1_1_x(i) = ch_Teki1_1_Te55_E_Val1_1_1_x(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_1_dx(i) * Math.Cos(ch_Teki1_1_Te55_E_Val1_1_1_dr(i)))
                ch_Teki1_1_Te55_E_Val1_1_1_y(i) = ch_Teki1_1_Te55_E_Val1_1_1_y(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_1_dy(i) * Math.Sin(ch_Teki1_1_Te55_E_Val1_1_1_dr(i)))
            End If

            ' The bounds test reads slot 6 for every i; its limits are -30 < x < B1280 + 30 and
            ' -60 < y < B720 + 60. When slot 6 is outside, slot i is parked at -5550 and
            ' deactivated. The parked value keeps slot 6 outside until Init zeroes it, so every
            ' slot is cleared on each call until then. Before slot 6 is placed, its zeroed
            ' position lies inside the limits.
            If ch_Teki1_1_Te55_E_Val1_1_1_x(6) <= -30 Or ch_Teki1_1_Te55_E_Val1_1_1_x(6) >= B1280 + 30 Or ch_Teki1_1_Te55_E_Val1_1_1_y(6) <= -60 Or ch_Teki1_1_Te55_E_Val1_1_1_y(6) >= B720 + 60 Then
                ch_Teki1_1_Te55_E_Val1_1_1_x(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_1_y(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_1_dx(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_1_dy(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_1_active(i) = 0
            End If

            ' The x > 0 gate, not the active flag, screens out zeroed and parked slots. The point
            ' at offset (5, 5) must lie in the 80 by 40 box at ch_Jiki1_1_Px, ch_Jiki1_1_Py, edges
            ' included. For example, with the box at (200, 300), a shot at (270, 330) tests (275,
            ' 335) and hits.
            If ch_Teki1_1_Te55_E_Val1_1_1_x(i) > 0 Then
                ' The test runs while ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is still 0. A
                ' hit only sets the flag to 1; nothing here clears it.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te55_E_Val1_1_1_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te55_E_Val1_1_1_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te55_E_Val1_1_1_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te55_E_Val1_1_1_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next


    End Sub

#End Region

#Region "InitTeki1_1_Te55_E_Val1_1_2"

    ''' <summary>
    ''' Same reset as the first pool, over the ch_Teki1_1_Te55_E_Val1_1_2 arrays up to their own
    ''' MAX.
    ''' </summary>
    Public Sub InitTeki1_1_Te55_E_Val1_1_2()

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_2_MAX Step 1

            ch_Teki1_1_Te55_E_Val1_1_2_x(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_2_y(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_2_dx(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_2_dy(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_2_dr(i) = 0.0
            ch_Teki1_1_Te55_E_Val1_1_2_drt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_2_acnt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_2_active(i) = 0

        Next
        ch_Teki1_1_Te55_E_Val1_1_2_cnt = 0
    End Sub

#End Region

#Region "PutTeki1_1_Te55_E_Val1_1_2"

    ''' <summary>
    ''' Same placement rules as PutTeki1_1_Te55_E_Val1_1_1, but the launch angles are 55 and 145
    ''' degrees, 20 degrees past the first pool.
    ''' </summary>
    Public Sub PutTeki1_1_Te55_E_Val1_1_2(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te55_E_Val1_1_2_active(Kazu1) = 0 Then

            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10 Then
                ch_Teki1_1_Te55_E_Val1_1_2_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_2_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 281
                ch_Teki1_1_Te55_E_Val1_1_2_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_2_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_2_dr(Kazu1) = 55 * Math.PI / 180
            End If

            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140 Then
                ch_Teki1_1_Te55_E_Val1_1_2_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 - 261
                ch_Teki1_1_Te55_E_Val1_1_2_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_2_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_2_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_2_dr(Kazu1) = 145 * Math.PI / 180
            End If

            ch_Teki1_1_Te55_E_Val1_1_2_drt(Kazu1) = 0
            ch_Teki1_1_Te55_E_Val1_1_2_acnt(Kazu1) = 0
            ' As in the first pool, this reset stretches the gaps between the placements made by
            ' SetTeki1_1_Te55_E_Val1_1_2.
            ch_Teki1_1_Te55_E_Val1_1_2_cnt = 0
            ch_Teki1_1_Te55_E_Val1_1_2_active(Kazu1) = 1
        End If
    End Sub

#End Region

#Region "SetTeki1_1_Te55_E_Val1_1_2"

    ''' <summary>
    ''' Uses the same reset values and counting ranges as the first pool, so when both are called
    ''' with the same Rt1_1 sequence, their pools restart and fill on the same calls.
    ''' </summary>
    Public Sub SetTeki1_1_Te55_E_Val1_1_2()

        If _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 1 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 61 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 86 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 102 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 118 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 134 Then
            InitTeki1_1_Te55_E_Val1_1_2()
        End If

        If _
        (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10) Or _
        (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140) Then
            ch_Teki1_1_Te55_E_Val1_1_2_cnt = ch_Teki1_1_Te55_E_Val1_1_2_cnt + 1

            If ch_Teki1_1_Te55_E_Val1_1_2_cnt = 1 Then
                PutTeki1_1_Te55_E_Val1_1_2(0)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_2_cnt = 2 Then
                PutTeki1_1_Te55_E_Val1_1_2(1)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_2_cnt = 3 Then
                PutTeki1_1_Te55_E_Val1_1_2(2)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_2_cnt = 4 Then
                PutTeki1_1_Te55_E_Val1_1_2(3)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_2_cnt = 5 Then
                PutTeki1_1_Te55_E_Val1_1_2(4)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_2_cnt = 6 Then
                PutTeki1_1_Te55_E_Val1_1_2(5)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_2_cnt = 7 Then
                PutTeki1_1_Te55_E_Val1_1_2(6)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_2_cnt >= 40 Then
                ch_Teki1_1_Te55_E_Val1_1_2_cnt = 0
            End If
        End If
    End Sub

#End Region

#Region "MoveTeki1_1_Te55_E_Val1_1_2"

    ''' <summary>
    ''' Moves, clears and hit-tests as the first pool does. At 55 degrees with m_Back_No = 0, a step
    ''' is 20 in x (34 × cos 55 ≈ 19.50, rounded up) and 28 in y.
    ''' </summary>
    Public Sub MoveTeki1_1_Te55_E_Val1_1_2()

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_2_MAX Step 1

            If ch_Teki1_1_Te55_E_Val1_1_2_active(i) = 1 Then
                ch_Teki1_1_Te55_E_Val1_1_2_x(i) = ch_Teki1_1_Te55_E_Val1_1_2_x(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_2_dx(i) * Math.Cos(ch_Teki1_1_Te55_E_Val1_1_2_dr(i)))
                ch_Teki1_1_Te55_E_Val1_1_2_y(i) = ch_Teki1_1_Te55_E_Val1_1_2_y(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_2_dy(i) * Math.Sin(ch_Teki1_1_Te55_E_Val1_1_2_dr(i)))
            End If

            ' This test is keyed on slot 6 of this pool's own arrays, so the pool is cleared
            ' independently of the first one.
            If ch_Teki1_1_Te55_E_Val1_1_2_x(6) <= -30 Or ch_Teki1_1_Te55_E_Val1_1_2_x(6) >= B1280 + 30 Or ch_Teki1_1_Te55_E_Val1_1_2_y(6) <= -60 Or ch_Teki1_1_Te55_E_Val1_1_2_y(6) >= B720 + 60 Then
                ch_Teki1_1_Te55_E_Val1_1_2_x(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_2_y(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_2_dx(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_2_dy(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_2_active(i) = 0
            End If

            If ch_Teki1_1_Te55_E_Val1_1_2_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te55_E_Val1_1_2_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te55_E_Val1_1_2_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te55_E_Val1_1_2_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te55_E_Val1_1_2_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next


    End Sub

#End Region

#Region "InitTeki1_1_Te55_E_Val1_1_3"

    ''' <summary>
    ''' Same reset as the first pool, over the ch_Teki1_1_Te55_E_Val1_1_3 arrays.
    ''' </summary>
    Public Sub InitTeki1_1_Te55_E_Val1_1_3()

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_3_MAX Step 1

            ch_Teki1_1_Te55_E_Val1_1_3_x(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_y(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_dx(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_dy(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_dr(i) = 0.0
            ch_Teki1_1_Te55_E_Val1_1_3_drt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_acnt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_active(i) = 0

        Next
        ch_Teki1_1_Te55_E_Val1_1_3_cnt = 0
    End Sub

#End Region

#Region "PutTeki1_1_Te55_E_Val1_1_3"

    ''' <summary>
    ''' Same placement rules, but with launch angles of 25 and 115 degrees, 10 degrees short of the
    ''' first pool.
    ''' </summary>
    Public Sub PutTeki1_1_Te55_E_Val1_1_3(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te55_E_Val1_1_3_active(Kazu1) = 0 Then

            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10 Then
                ch_Teki1_1_Te55_E_Val1_1_3_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_3_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 281
                ch_Teki1_1_Te55_E_Val1_1_3_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_3_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_3_dr(Kazu1) = 25 * Math.PI / 180
            End If

            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140 Then
                ch_Teki1_1_Te55_E_Val1_1_3_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 - 261
                ch_Teki1_1_Te55_E_Val1_1_3_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_3_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_3_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_3_dr(Kazu1) = 115 * Math.PI / 180
            End If

            ch_Teki1_1_Te55_E_Val1_1_3_drt(Kazu1) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_acnt(Kazu1) = 0
            ch_Teki1_1_Te55_E_Val1_1_3_cnt = 0
            ch_Teki1_1_Te55_E_Val1_1_3_active(Kazu1) = 1
        End If
    End Sub

#End Region

#Region "SetTeki1_1_Te55_E_Val1_1_3"

    ''' <summary>
    ''' Same reset values, counting ranges and slot order as the first pool, feeding
    ''' PutTeki1_1_Te55_E_Val1_1_3.
    ''' </summary>
    Public Sub SetTeki1_1_Te55_E_Val1_1_3()

        If _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 1 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 61 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 86 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 102 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 118 Or _
        ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) = 134 Then
            InitTeki1_1_Te55_E_Val1_1_3()
        End If

        If _
        (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10) Or _
        (ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140) Then
            ch_Teki1_1_Te55_E_Val1_1_3_cnt = ch_Teki1_1_Te55_E_Val1_1_3_cnt + 1

            If ch_Teki1_1_Te55_E_Val1_1_3_cnt = 1 Then
                PutTeki1_1_Te55_E_Val1_1_3(0)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_3_cnt = 2 Then
                PutTeki1_1_Te55_E_Val1_1_3(1)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_3_cnt = 3 Then
                PutTeki1_1_Te55_E_Val1_1_3(2)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_3_cnt = 4 Then
                PutTeki1_1_Te55_E_Val1_1_3(3)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_3_cnt = 5 Then
                PutTeki1_1_Te55_E_Val1_1_3(4)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_3_cnt = 6 Then
                PutTeki1_1_Te55_E_Val1_1_3(5)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_3_cnt = 7 Then
                PutTeki1_1_Te55_E_Val1_1_3(6)
            End If
            If ch_Teki1_1_Te55_E_Val1_1_3_cnt >= 40 Then
                ch_Teki1_1_Te55_E_Val1_1_3_cnt = 0
            End If
        End If
    End Sub

#End Region

#Region "MoveTeki1_1_Te55_E_Val1_1_3"

    ''' <summary>
    ''' At 25 degrees with m_Back_No = 0, a step is CInt(34 × 0.906) = 31 in x and CInt(34 × 0.423)
    ''' = 14 in y.
    ''' </summary>
    Public Sub MoveTeki1_1_Te55_E_Val1_1_3()

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_3_MAX Step 1

            If ch_Teki1_1_Te55_E_Val1_1_3_active(i) = 1 Then
                ch_Teki1_1_Te55_E_Val1_1_3_x(i) = ch_Teki1_1_Te55_E_Val1_1_3_x(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_3_dx(i) * Math.Cos(ch_Teki1_1_Te55_E_Val1_1_3_dr(i)))
                ch_Teki1_1_Te55_E_Val1_1_3_y(i) = ch_Teki1_1_Te55_E_Val1_1_3_y(i) + CInt(ch_Teki1_1_Te55_E_Val1_1_3_dy(i) * Math.Sin(ch_Teki1_1_Te55_E_Val1_1_3_dr(i)))
            End If

            ' As in the other pools, leaving the bounds is judged on slot 6 alone, and clearing
            ' sweeps every slot.
            If ch_Teki1_1_Te55_E_Val1_1_3_x(6) <= -30 Or ch_Teki1_1_Te55_E_Val1_1_3_x(6) >= B1280 + 30 Or ch_Teki1_1_Te55_E_Val1_1_3_y(6) <= -60 Or ch_Teki1_1_Te55_E_Val1_1_3_y(6) >= B720 + 60 Then
                ch_Teki1_1_Te55_E_Val1_1_3_x(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_3_y(i) = -5550
                ch_Teki1_1_Te55_E_Val1_1_3_dx(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_3_dy(i) = 0
                ch_Teki1_1_Te55_E_Val1_1_3_active(i) = 0
            End If

            ' Same 80 by 40 contact box and x > 0 gate as the first pool.
            If ch_Teki1_1_Te55_E_Val1_1_3_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te55_E_Val1_1_3_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te55_E_Val1_1_3_x(i) + 5 <= ch_Jiki1_1_Px + 80 Then
                        If ch_Teki1_1_Te55_E_Val1_1_3_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te55_E_Val1_1_3_y(i) + 5 <= ch_Jiki1_1_Py + 40 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next


    End Sub

#End Region

#Region "InitTeki1_1_Te55_E_Val1_1_4"

    ''' <summary>
    ''' Same reset as the first pool, over the ch_Teki1_1_Te55_E_Val1_1_4 arrays.
    ''' </summary>
    Public Sub InitTeki1_1_Te55_E_Val1_1_4()

        For i = 0 To ch_Teki1_1_Te55_E_Val1_1_4_MAX Step 1

            ch_Teki1_1_Te55_E_Val1_1_4_x(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_4_y(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_4_dx(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_4_dy(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_4_dr(i) = 0.0
            ch_Teki1_1_Te55_E_Val1_1_4_drt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_4_acnt(i) = 0
            ch_Teki1_1_Te55_E_Val1_1_4_active(i) = 0

        Next
        ch_Teki1_1_Te55_E_Val1_1_4_cnt = 0
    End Sub

#End Region

#Region "PutTeki1_1_Te55_E_Val1_1_4"

    ''' <summary>
    ''' Same placement rules, with launch angles of 65 and 155 degrees. At 65 degrees with m_Back_No
    ''' = 0, cos and sin give steps of about 14 in x and 31 in y.
    ''' </summary>
    Public Sub PutTeki1_1_Te55_E_Val1_1_4(ByVal Kazu1 As Integer)

        If ch_Teki1_1_Te55_E_Val1_1_4_active(Kazu1) = 0 Then

            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 1 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10 Then
                ch_Teki1_1_Te55_E_Val1_1_4_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_4_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 281
                ch_Teki1_1_Te55_E_Val1_1_4_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_4_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_4_dr(Kazu1) = 65 * Math.PI / 180
            End If

            If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 61 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140 Then
                ch_Teki1_1_Te55_E_Val1_1_4_x(Kazu1) = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 10 - 261
                ch_Teki1_1_Te55_E_Val1_1_4_y(Kazu1) = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 10 + 81
                ch_Teki1_1_Te55_E_Val1_1_4_dx(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_4_dy(Kazu1) = 34 + m_Back_No
                ch_Teki1_1_Te55_E_Val1_1_4_dr(Kazu1) = 155 * Math.PI / 180
            End If

            ch_Teki1_1_Te55_E_Val1_1_4_drt(Kazu1) = 0
            ch_Teki1_1_Te55_E_Val1_1_4_acnt(Kazu1) = 0
            ' Resets the shared counter on each placement, just as the other pools do.
            ch_Teki1_1_Te55_E_Val1_1_4_cnt = 0
            ch_Teki1_1_Te55_E_Val1_1_4_active(Kazu1) = 1
        End If
    End Sub

#End Region

End Class
