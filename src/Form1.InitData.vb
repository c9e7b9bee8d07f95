' Puts the positions, velocities, counters and active flags kept in Form1's fields back to
' starting values, all inside the single sub InitData1_1. Fixed-size loops walk arrays indexed by
' enemy slot (0 to ch_Teki1_1_MAX inclusive) and, for two-dimensional arrays, by a second index.
' They set coordinates to fixed start or parking values and zero everything else. The ch_Back1_1
' and ch_Jiki1_1 groups are reset only when m_Back_No is 1; for any other value they keep what
' they held before the call. Calls to other Init routines run in a fixed order, interleaved with
' the inline Val36, item and coin resets, and coordinates are written as multiples of 50.
Option Strict Off
Option Explicit On


Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '背景座標

    '複数ビームの初期化

    '複数ビームの初期化End

    Private Sub InitData1_1()
        ' i and j index the 30 shot slots and their per-enemy-slot flags; ii and jj index enemy
        ' slots and the second dimension of the two-dimensional arrays.
        Dim i As Integer
        Dim j As Integer
        Dim ii As Integer
        Dim jj As Integer


        '座標初期化
        If m_Back_No = 1 Then
            ' The ch_Back1_1 position and delta go back to the origin only when m_Back_No is 1;
            ' otherwise their earlier values carry through unchanged.
            ch_Back1_1_Px = 0
            ch_Back1_1_Py = 0
            ch_Back1_1_Dx = 0
            ch_Back1_1_Dy = 0
        End If

        ' The start x is -6 * 50 = -300, and CInt turns the Double expression into an Integer. The
        ' start y is half of B720 minus 100, so B720 = 720 would give 310. CInt rounds a .5 result
        ' to the nearest even integer, so B720 = 721 also gives 310 rather than 311.
        ch_Back0_1_Px = CInt(-1.0# * 6 * 50)
        ch_Back0_1_Py = CInt((B720 - (50 * 2)) / 2)
        ch_Back0_1_Dx = 0
        ch_Back0_1_Dy = 0
        ch_Back0_1_Sxyt1_1 = 0
        ch_Back0_1_Sx1_1 = 0
        ch_Back0_1_Sx1_2 = 0
        ch_Back0_1_Sy1_1 = 0
        ch_Back0_1_Sy1_2 = 0
        ch_Back0_1_BkfCt1_1 = 0
        ch_Back0_1_BkfCnt1_1 = 0

        ' The whole ch_Jiki1_1 group, its 30 shot slots included, is reset only for m_Back_No = 1.
        ' It is the only block here that sets an Active flag to 1 rather than 0.
        If m_Back_No = 1 Then
            ' -2 * 2 * 50 gives x = -200; y is (B720 - 40) / 2, rounded by CInt in the same way as
            ' the start above.
            ch_Jiki1_1_Px = CInt(-2.0# * 2 * 50)
            ch_Jiki1_1_Py = CInt((B720 - (20 * 2)) / 2)
            ch_Jiki1_1_Dx = 0
            ch_Jiki1_1_Dy = 0
            ch_Jiki1_1_Sx1_1 = 0
            ch_Jiki1_1_Sx1_2 = 0
            ch_Jiki1_1_Sy1_1 = 0
            ch_Jiki1_1_Sy1_2 = 0
            ch_Jiki1_1_BkfCt1_1 = 0
            ch_Jiki1_1_BkfCnt1_1 = 0
            ch_Jiki1_1_BonBon = 0
            ch_Jiki1_1_BonBon_Cnt = 0
            ch_Jiki1_1_Active = 1
            ' Shot slots run 0 to 29 inclusive, so every shot array needs an upper bound of at
            ' least 29.
            For i = 0 To 29
                ' Each shot slot is parked at (-5550, -5550) with its velocity, Active and Stf
                ' cleared.
                ch_Jiki1_1_Shot1_1_Px(i) = -111 * 50
                ch_Jiki1_1_Shot1_1_Py(i) = -111 * 50
                ch_Jiki1_1_Shot1_1_Dx(i) = 0
                ch_Jiki1_1_Shot1_1_Dy(i) = 0
                ch_Jiki1_1_Shot1_1_Active(i) = 0
                ch_Jiki1_1_Shot1_1_Stf(i) = 0
                ' The inner bound is inclusive, so Stb's second dimension must reach at least
                ' ch_Teki1_1_MAX; every shot-by-enemy-slot entry is cleared.
                For j = 0 To ch_Teki1_1_MAX
                    '有限loop
                    ch_Jiki1_1_Shot1_1_Stb(i, j) = 0
                Next
            Next
            ch_Jiki1_1_Shot1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_Py_St = 0
        End If

        ' For each enemy slot, entries 0 to 20 (21 per slot) of the Ray2_ww1 arrays are parked at
        ' (-2550, -3550) and zeroed. The per-slot Ray2_ww1 flags and counters are then cleared
        ' after the inner loop.
        For ii = 0 To ch_Teki1_1_MAX
            '有限loop
            For jj = 0 To 20
                '有限loop
                sp_bl_1y_Ray2_ww1_x(ii, jj) = -1.0# * 51 * 50
                sp_bl_1y_Ray2_ww1_y(ii, jj) = -71 * 50
                sp_bl_1y_Ray2_ww1_active(ii, jj) = 0
                bl_Ray2_ww1_Dr(ii, jj) = 0
                bl_Ray2_ww1_Dr2(ii, jj) = 0
                bl_Ray2_ww1_D_Mt(ii, jj) = 0
                bl_Ray2_ww1_dx(ii, jj) = 0
                bl_Ray2_ww1_dy(ii, jj) = 0
                sp_bl_1y_Ray2_ww1_rot(ii, jj) = 0
                bl_Ray2_ww1_D_Mv(ii, jj) = 0
            Next
            bl_Ray2_ww1_Set_Active(ii) = 0
            bl_Ray2_ww1_St(ii) = 0
            bl_Ray2_ww1_On(ii) = 0
            ' -1.0# * 51 * 50 is a Double, -2550. With Option Strict Off it is assigned without an
            ' explicit conversion, unlike the CInt-wrapped start values earlier in the sub.
            ch_jiki1_Ray2_ww1_x(ii) = -1.0# * 51 * 50
            ch_jiki1_Ray2_ww1_y(ii) = -71 * 50
            bl_Ray2_ww1_Suugi100(ii) = 0
            bl_Ray2_ww1_Suugi100_2(ii) = 0
        Next

        ' Lock entries are parked at x = -5550 and y = +5550, which differs from the shot parking
        ' point, with both counters and Active zeroed.
        For ii = 0 To ch_Teki1_1_MAX
            '有限loop
            ch_Jiki1_1_Lock1_1_x(ii) = -111 * 50
            ch_Jiki1_1_Lock1_1_y(ii) = 111 * 50
            ch_Jiki1_1_Lock1_1_cnt(ii) = 0
            ch_Jiki1_1_Lock1_1_cn(ii) = 0
            ch_Jiki1_1_Lock1_1_Active(ii) = 0
        Next

        ' Every enemy slot starts at x = 51 * 50 = 2550 and y = (B720 - 30) / 2. It starts
        ' inactive, with all motion, rotation, timer and counter fields at zero.
        For ii = 0 To ch_Teki1_1_MAX
            '有限loop

            ch_Teki1_1_Px(ii) = CInt(1.0# * 51 * 50)
            ch_Teki1_1_Py(ii) = CInt((B720 - (10 * 3)) / 2)
            ch_Teki1_1_Dx(ii) = 0
            ch_Teki1_1_Dy(ii) = 0
            ch_Teki1_1_BonBon(ii) = 0
            ch_Teki1_1_BonBon_Cnt(ii) = 0
            ch_Teki1_1_Active(ii) = 0
            ch_Teki1_1_Mrt1_1(ii) = 0
            ch_Teki1_1_Mr1_1(ii) = 0
            ch_Teki1_1_Drt1_1(ii) = 0
            ch_Teki1_1_Dr1_1(ii) = 0
            ch_Teki1_1_Drt1_1(ii) = 0
            ch_Teki1_1_Dr1_1(ii) = 0
            ch_Teki1_1_Rt1_1(ii) = 0
            ch_Teki1_1_Rot1_1(ii) = 0
            ch_Teki1_1_Rt1_2(ii) = 0
            ch_Teki1_1_Rot1_2(ii) = 0
            ch_Teki1_1_Rt1_3(ii) = 0
            ch_Teki1_1_Rot1_3(ii) = 0
            ch_Teki1_1_Sxyt1_1(ii) = 0
            ch_Teki1_1_Sx1_1(ii) = 0
            ch_Teki1_1_Sx1_2(ii) = 0
            ch_Teki1_1_Sy1_1(ii) = 0
            ch_Teki1_1_Sy1_2(ii) = 0
            ch_Teki1_1_BkfCt1_1(ii) = 0
            ch_Teki1_1_BkfCnt1_1(ii) = 0
        Next

        ' These Init routines run in this fixed order. They follow the enemy-slot reset and
        ' precede the inline Val36 reset below.
        Init_Teki1_1_E_K_Val0_1_0() 'Val0
        InitTeki1_1_E_Val0_1_0() 'Val0
        InitTeki1_1_E_Val1_1_0() 'Val1
        InitTeki1_1_E_Val1_1_1() 'Val1
        InitTeki1_1_E_Val1_1_2() 'Val1
        InitTeki1_1_E_Val1_1_3() 'Val1
        InitTeki1_1_E_Val1_1_4() 'Val1
        InitTeki1_1_E_Val1_1_5() 'Val1
        InitTeki1_1_E_Val1_1_6() 'Val1
        InitTeki1_1_E_Val1_1_7() 'Val1
        InitTeki1_1_E_Val1_1_8() 'Val1

        InitTeki1_1_Te44_E_Val1_1_0() 'Val1
        InitTeki1_1_Te44_E_Val1_1_1() 'Val1
        InitTeki1_1_Te44_E_Val1_1_2() 'Val1
        InitTeki1_1_Te44_E_Val1_1_3() 'Val1
        InitTeki1_1_Te44_E_Val1_1_4() 'Val1

        InitTeki1_1_Te46_E_Val1_1_0() 'Val1
        InitTeki1_1_Te46_E_Val1_1_1() 'Val1
        InitTeki1_1_Te46_E_Val1_1_2() 'Val1
        InitTeki1_1_Te46_E_Val1_1_3() 'Val1
        InitTeki1_1_Te46_E_Val1_1_4() 'Val1

        InitTeki1_1_Te47_E_Val1_1_0() 'Val1
        InitTeki1_1_Te47_E_Val1_1_1() 'Val1
        InitTeki1_1_Te47_E_Val1_1_2() 'Val1
        InitTeki1_1_Te47_E_Val1_1_3() 'Val1
        InitTeki1_1_Te47_E_Val1_1_4() 'Val1

        InitTeki1_1_Te48_E_Val1_1_0() 'Val1
        InitTeki1_1_Te48_E_Val1_1_1() 'Val1
        InitTeki1_1_Te48_E_Val1_1_2() 'Val1
        InitTeki1_1_Te48_E_Val1_1_3() 'Val1
        InitTeki1_1_Te48_E_Val1_1_4() 'Val1

        InitTeki1_1_Te49_E_Val1_1_0() 'Val1
        InitTeki1_1_Te49_E_Val1_1_1() 'Val1
        InitTeki1_1_Te49_E_Val1_1_2() 'Val1
        InitTeki1_1_Te49_E_Val1_1_3() 'Val1
        InitTeki1_1_Te49_E_Val1_1_4() 'Val1

        InitTeki1_1_Te52_S_Val1_1_0() 'Val1
        InitTeki1_1_Te52_S_Val1_1_1() 'Val1
        InitTeki1_1_Te53_S_Val1_1_0() 'Val1
        InitTeki1_1_Te53_S_Val1_1_1() 'Val1

        InitTeki1_1_Te55_E_Val1_1_0() 'Val1
        InitTeki1_1_Te55_E_Val1_1_1() 'Val1
        InitTeki1_1_Te55_E_Val1_1_2() 'Val1
        InitTeki1_1_Te55_E_Val1_1_3() 'Val1
        InitTeki1_1_Te55_E_Val1_1_4() 'Val1

        InitTeki1_1_L_Val1_8_b_1_1_0() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_1() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_2() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_3() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_4() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_5() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_6() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_7() 'Val1
        InitTeki1_1_L_Val1_8_b_1_1_8() 'Val1


        ' Each enemy slot gets 37 entries (0 to 36) in each of the nine Val36 array families. Each
        ' entry is parked at (-2550, -3550) with its velocity and active flag zeroed. Only the
        ' 1_1_1, 1_2_1 and Val36e families also clear acnt.
        For ii = 0 To ch_Teki1_1_MAX
            '有限loop
            For jj = 0 To 36
                '有限loop
                ch_Teki1_1_Val36_1_1_1_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_1_1_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_1_1_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_1_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_1_acnt(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_1_active(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_2_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_1_2_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_1_2_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_2_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_2_active(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_3_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_1_3_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_1_3_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_3_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_3_active(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_4_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_1_4_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_1_4_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_4_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_1_4_active(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_1_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_2_1_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_2_1_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_1_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_1_acnt(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_1_active(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_2_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_2_2_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_2_2_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_2_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_2_active(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_3_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_2_3_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_2_3_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_3_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_3_active(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_4_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36_1_2_4_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36_1_2_4_dx(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_4_dy(ii, jj) = 0
                ch_Teki1_1_Val36_1_2_4_active(ii, jj) = 0

                ch_Teki1_1_Val36e_1_1_x(ii, jj) = -51 * 50
                ch_Teki1_1_Val36e_1_1_y(ii, jj) = -71 * 50
                ch_Teki1_1_Val36e_1_1_dx(ii, jj) = 0
                ch_Teki1_1_Val36e_1_1_dy(ii, jj) = 0
                ch_Teki1_1_Val36e_1_1_acnt(ii, jj) = 0
                ch_Teki1_1_Val36e_1_1_active(ii, jj) = 0
            Next
            ' Each of the nine families' per-slot cnt is cleared once per enemy slot, outside the
            ' 37-entry inner loop.
            ch_Teki1_1_Val36_1_1_1_cnt(ii) = 0
            ch_Teki1_1_Val36_1_1_2_cnt(ii) = 0
            ch_Teki1_1_Val36_1_1_3_cnt(ii) = 0
            ch_Teki1_1_Val36_1_1_4_cnt(ii) = 0

            ch_Teki1_1_Val36_1_2_1_cnt(ii) = 0
            ch_Teki1_1_Val36_1_2_2_cnt(ii) = 0
            ch_Teki1_1_Val36_1_2_3_cnt(ii) = 0
            ch_Teki1_1_Val36_1_2_4_cnt(ii) = 0

            ch_Teki1_1_Val36e_1_1_cnt(ii) = 0

        Next

        ' The laser Init routines run after the Val36 reset; E54 and E55 each have more than one
        ' routine, called one after another.
        InitTeki1_1_E47_B_Laser1_1() 'E47
        InitTeki1_1_E48_B_Laser1_1() 'E48
        InitTeki1_1_E49_B_Laser1_1() 'E49
        InitTeki1_1_E51_B_Laser1_1() 'E51
        InitTeki1_1_E52_B_Laser1_1() 'E52
        InitTeki1_1_E53_B_Laser1_1() 'E53
        InitTeki1_1_E54_B_Laser1_1() 'E54
        InitTeki1_1_E54_B_Laser1_3() 'E54
        InitTeki1_1_E55_B_Laser1_1() 'E55
        InitTeki1_1_E55_B_Laser1_2() 'E55
        InitTeki1_1_E55_B_Laser1_3() 'E55

        InitTeki1_1_M_Val1_1_0() 'Val1

        ' Item arrays are two-dimensional, by enemy slot and by item index up to ch_Item1_1_MAX
        ' inclusive. Every entry is parked at (-5550, 5550) with its velocity, both counters,
        ' Active and Active2 cleared.
        For ii = 0 To ch_Teki1_1_MAX
            '有限loop
            For jj = 0 To ch_Item1_1_MAX
                '有限loop
                ch_Item1_1_x(ii, jj) = -111 * 50
                ch_Item1_1_y(ii, jj) = 111 * 50
                ch_Item1_1_dx(ii, jj) = 0
                ch_Item1_1_dy(ii, jj) = 0
                ch_Item1_1_cnt1_1(ii, jj) = 0
                ch_Item1_1_cn1_1(ii, jj) = 0
                ch_Item1_1_Active(ii, jj) = 0
                ch_Item1_1_Active2(ii, jj) = 0
            Next
        Next

        ' Coin items follow the same pattern and parking point as the items above, bounded by
        ' ch_CoinItem1_1_MAX inclusive instead.
        For ii = 0 To ch_Teki1_1_MAX
            '有限loop
            For jj = 0 To ch_CoinItem1_1_MAX
                '有限loop
                ch_CoinItem1_1_x(ii, jj) = -111 * 50
                ch_CoinItem1_1_y(ii, jj) = 111 * 50
                ch_CoinItem1_1_dx(ii, jj) = 0
                ch_CoinItem1_1_dy(ii, jj) = 0
                ch_CoinItem1_1_cnt1_1(ii, jj) = 0
                ch_CoinItem1_1_cn1_1(ii, jj) = 0
                ch_CoinItem1_1_Active(ii, jj) = 0
                ch_CoinItem1_1_Active2(ii, jj) = 0
            Next
        Next

    End Sub


End Class
