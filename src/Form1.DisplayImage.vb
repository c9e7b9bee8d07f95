Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The frame that DisplayImage draws, B1280 by B720, shown in picOnScreen1.
    ''' </summary>
    Dim m_Screen1 As Bitmap
    ''' <summary>
    ''' Built once with the form and shared by both score lines in every frame, so DisplayImage
    ''' makes no new Font per call.
    ''' </summary>
    Dim m_ScoreFont As New Font(FontFamily.GenericSansSerif, 20, FontStyle.Bold)

    ''' <summary>
    ''' Draws one frame from the game's state, back to front, with the sprites that Form1_Load put
    ''' into the hidden PictureBoxes, then shows it in picOnScreen1.
    ''' </summary>
    Private Sub DisplayImage()
        ' The bitmap is made on the first call and reused after that. Each frame clears and
        ' redraws the same object, and picOnScreen1 keeps showing that one instance. Its size is
        ' fixed from B1280 and B720 as they stood at that first call.
        If m_Screen1 Is Nothing Then m_Screen1 = New Bitmap(B1280, B720)
        ' Using disposes only the Graphics at the end of the frame; the bitmap it draws into lives
        ' on in m_Screen1.
        Using g As Graphics = Graphics.FromImage(m_Screen1)
            ' NearestNeighbor keeps the stretched sprites from DrawSized and DrawBeam pixel-sharp
            ' instead of blurred.
            g.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
            ' Half offset lines up pixel centres, so nearest-neighbour scaling does not shift a
            ' sprite by half a pixel.
            g.PixelOffsetMode = Drawing2D.PixelOffsetMode.Half
            ' Clearing every frame means nothing from the last frame survives. When m_Back_No is
            ' outside 1 to 6 no background is chosen, and the sprites sit on plain black.
            g.Clear(Color.Black)

            '背景
            Dim back As PictureBox = Nothing
            ' Each stage number picks one background image, but all of them share the same scroll
            ' offset, ch_Back1_1_Px and Py, that MoveBack1_1 advances.
            Select Case m_Back_No
                Case 1 : back = picBack1_1
                Case 2 : back = picBack1_1_bd_0_0
                Case 3 : back = picBack2_1
                Case 4 : back = picBack1_2_0
                Case 5 : back = picBack1_2_1
                Case 6 : back = picBack1_1_01l
            End Select
            If back IsNot Nothing Then
                ' Two copies placed side by side cover the screen at any offset from 0 down to
                ' -B1280. At Px -500 the first spans -500 to 780 and the second spans 780 to 2060.
                ' When MoveBack1_1 resets Px to 0, the second copy was already where the first now
                ' lands, so the wrap shows no seam.
                g.DrawImage(back.Image, ch_Back1_1_Px, ch_Back1_1_Py, B1280, B720)
                g.DrawImage(back.Image, ch_Back1_1_Px + B1280, ch_Back1_1_Py, B1280, B720)
            End If

            '雲
            For i As Integer = 0 To ch_Kumo1_1_0_MAX
                ' Only slots with Active 1 are drawn, so slots parked by InitKumo1_1_0 at (-2550,
                ' -5550) are skipped rather than drawn off screen.
                If ch_Kumo1_1_0_Active(i) = 1 Then DrawSprite(g, picKumo1_1_0, ch_Kumo1_1_0_Px(i), ch_Kumo1_1_0_Py(i))
            Next
            For i As Integer = 0 To ch_Kumo1_1_1_MAX
                ' The second cloud set is drawn with the same picKumo1_1_0 image; only the Py band
                ' it spawns in differs.
                If ch_Kumo1_1_1_Active(i) = 1 Then DrawSprite(g, picKumo1_1_0, ch_Kumo1_1_1_Px(i), ch_Kumo1_1_1_Py(i))
            Next

            '発進する母艦
            DrawSized(g, picJBack0_1, ch_Back0_1_Px, ch_Back0_1_Py, ch_Back0_1_Sx1_1, ch_Back0_1_Sx1_2, ch_Back0_1_Sy1_1, ch_Back0_1_Sy1_2)

            'ロックオン
            For i As Integer = 0 To ch_Teki1_1_MAX
                ' Lock-on marks are indexed by enemy, one per enemy slot, and drawn under the
                ' enemies so an enemy stays visible through its mark.
                If ch_Jiki1_1_Lock1_1_Active(i) = 1 Then DrawSprite(g, picLockMk1_1, ch_Jiki1_1_Lock1_1_x(i), ch_Jiki1_1_Lock1_1_y(i))
            Next

            '敵
            For i As Integer = 0 To ch_Teki1_1_MAX
                ' An enemy is drawn either whole, while BonBon is 0, or as an explosion, while
                ' BonBon is 1, never both in the same frame.
                If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_BonBon(i) = 0 Then
                    DrawSized(g, TekiImage(i), ch_Teki1_1_Px(i), ch_Teki1_1_Py(i), ch_Teki1_1_Sx1_1(i), ch_Teki1_1_Sx1_2(i), ch_Teki1_1_Sy1_1(i), ch_Teki1_1_Sy1_2(i))
                End If
                If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_BonBon(i) = 1 Then
                    ' ぼんぼん: BonBon_Cnt runs 1 to 21. MoveItem1_1 drops the item at 18 and
                    ' MoveCoinItem1_1 the coins at 20; at 21 the wreck is parked as MoveTeki1_1 parks
                    ' an enemy that left the field.
                    If ch_Teki1_1_BonBon_Cnt(i) < 21 Then ch_Teki1_1_BonBon_Cnt(i) += 1
                    ' Cnt is 1 only on the first explosion tick, so each destroyed enemy adds 100
                    ' once, as long as its Cnt was 0 when BonBon was set. The score is added in
                    ' the draw pass, not in any Move routine.
                    If ch_Teki1_1_BonBon_Cnt(i) = 1 Then m_Score = m_Score + 100
                    ' At Cnt 21 DrawBakuhatu draws nothing, so the wreck vanishes on the same tick
                    ' it is parked.
                    DrawBakuhatu(g, ch_Teki1_1_Px(i), ch_Teki1_1_Py(i), ch_Teki1_1_BonBon_Cnt(i))
                    If ch_Teki1_1_BonBon_Cnt(i) = 21 Then
                        ' The parking x of 2550 is beyond B1280+100 (1380 at width 1280), so
                        ' MoveJiki1_1Shot1_1 skips this enemy in its hit test.
                        ch_Teki1_1_Px(i) = 2550
                        ch_Teki1_1_Py(i) = CInt((B720 - 30) / 2)
                        ch_Teki1_1_Active(i) = 0
                    End If
                End If
            Next

            'アイテムとコイン
            For i As Integer = 0 To ch_Teki1_1_MAX
                For j As Integer = 0 To ch_Item1_1_MAX
                    ' The item is drawn cn1_1 pixels above its y, so raising cn1_1 lifts the
                    ' sprite without moving its stored position.
                    If ch_Item1_1_Active(i, j) = 1 Then DrawSprite(g, picItem1_1, ch_Item1_1_x(i, j), ch_Item1_1_y(i, j) - ch_Item1_1_cn1_1(i, j))
                Next
                For j As Integer = 0 To ch_CoinItem1_1_MAX
                    If ch_CoinItem1_1_Active(i, j) = 1 Then DrawSprite(g, picCoin1_1, ch_CoinItem1_1_x(i, j), ch_CoinItem1_1_y(i, j) - ch_CoinItem1_1_cn1_1(i, j))
                Next
            Next

            '敵弾
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_K_Val0_1_0_x, ch_Teki1_1_E_K_Val0_1_0_y, ch_Teki1_1_E_K_Val0_1_0_active)
            ' Which DrawShots overload runs depends on whether the arrays passed have one or two
            ' dimensions. Either way only slots whose active entry is 1 are drawn.
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val0_1_0_x, ch_Teki1_1_E_Val0_1_0_y, ch_Teki1_1_E_Val0_1_0_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_0_x, ch_Teki1_1_E_Val1_1_0_y, ch_Teki1_1_E_Val1_1_0_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_1_x, ch_Teki1_1_E_Val1_1_1_y, ch_Teki1_1_E_Val1_1_1_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_2_x, ch_Teki1_1_E_Val1_1_2_y, ch_Teki1_1_E_Val1_1_2_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_3_x, ch_Teki1_1_E_Val1_1_3_y, ch_Teki1_1_E_Val1_1_3_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_4_x, ch_Teki1_1_E_Val1_1_4_y, ch_Teki1_1_E_Val1_1_4_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_5_x, ch_Teki1_1_E_Val1_1_5_y, ch_Teki1_1_E_Val1_1_5_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_6_x, ch_Teki1_1_E_Val1_1_6_y, ch_Teki1_1_E_Val1_1_6_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_7_x, ch_Teki1_1_E_Val1_1_7_y, ch_Teki1_1_E_Val1_1_7_active)
            DrawShots(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_8_x, ch_Teki1_1_E_Val1_1_8_y, ch_Teki1_1_E_Val1_1_8_active)

            ' These families share picE_Val1_3. Later calls draw over earlier ones, so the
            ' stacking order of bullet types follows this call order.
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te44_E_Val1_1_0_x, ch_Teki1_1_Te44_E_Val1_1_0_y, ch_Teki1_1_Te44_E_Val1_1_0_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te44_E_Val1_1_1_x, ch_Teki1_1_Te44_E_Val1_1_1_y, ch_Teki1_1_Te44_E_Val1_1_1_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te44_E_Val1_1_2_x, ch_Teki1_1_Te44_E_Val1_1_2_y, ch_Teki1_1_Te44_E_Val1_1_2_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te44_E_Val1_1_3_x, ch_Teki1_1_Te44_E_Val1_1_3_y, ch_Teki1_1_Te44_E_Val1_1_3_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te44_E_Val1_1_4_x, ch_Teki1_1_Te44_E_Val1_1_4_y, ch_Teki1_1_Te44_E_Val1_1_4_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te46_E_Val1_1_0_x, ch_Teki1_1_Te46_E_Val1_1_0_y, ch_Teki1_1_Te46_E_Val1_1_0_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te46_E_Val1_1_1_x, ch_Teki1_1_Te46_E_Val1_1_1_y, ch_Teki1_1_Te46_E_Val1_1_1_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te46_E_Val1_1_2_x, ch_Teki1_1_Te46_E_Val1_1_2_y, ch_Teki1_1_Te46_E_Val1_1_2_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te46_E_Val1_1_3_x, ch_Teki1_1_Te46_E_Val1_1_3_y, ch_Teki1_1_Te46_E_Val1_1_3_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te46_E_Val1_1_4_x, ch_Teki1_1_Te46_E_Val1_1_4_y, ch_Teki1_1_Te46_E_Val1_1_4_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te47_E_Val1_1_0_x, ch_Teki1_1_Te47_E_Val1_1_0_y, ch_Teki1_1_Te47_E_Val1_1_0_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te47_E_Val1_1_1_x, ch_Teki1_1_Te47_E_Val1_1_1_y, ch_Teki1_1_Te47_E_Val1_1_1_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te47_E_Val1_1_2_x, ch_Teki1_1_Te47_E_Val1_1_2_y, ch_Teki1_1_Te47_E_Val1_1_2_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te47_E_Val1_1_3_x, ch_Teki1_1_Te47_E_Val1_1_3_y, ch_Teki1_1_Te47_E_Val1_1_3_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te47_E_Val1_1_4_x, ch_Teki1_1_Te47_E_Val1_1_4_y, ch_Teki1_1_Te47_E_Val1_1_4_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te48_E_Val1_1_0_x, ch_Teki1_1_Te48_E_Val1_1_0_y, ch_Teki1_1_Te48_E_Val1_1_0_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te48_E_Val1_1_1_x, ch_Teki1_1_Te48_E_Val1_1_1_y, ch_Teki1_1_Te48_E_Val1_1_1_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te48_E_Val1_1_2_x, ch_Teki1_1_Te48_E_Val1_1_2_y, ch_Teki1_1_Te48_E_Val1_1_2_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te48_E_Val1_1_3_x, ch_Teki1_1_Te48_E_Val1_1_3_y, ch_Teki1_1_Te48_E_Val1_1_3_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te48_E_Val1_1_4_x, ch_Teki1_1_Te48_E_Val1_1_4_y, ch_Teki1_1_Te48_E_Val1_1_4_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te49_E_Val1_1_0_x, ch_Teki1_1_Te49_E_Val1_1_0_y, ch_Teki1_1_Te49_E_Val1_1_0_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te49_E_Val1_1_1_x, ch_Teki1_1_Te49_E_Val1_1_1_y, ch_Teki1_1_Te49_E_Val1_1_1_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te49_E_Val1_1_2_x, ch_Teki1_1_Te49_E_Val1_1_2_y, ch_Teki1_1_Te49_E_Val1_1_2_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te49_E_Val1_1_3_x, ch_Teki1_1_Te49_E_Val1_1_3_y, ch_Teki1_1_Te49_E_Val1_1_3_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te49_E_Val1_1_4_x, ch_Teki1_1_Te49_E_Val1_1_4_y, ch_Teki1_1_Te49_E_Val1_1_4_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te55_E_Val1_1_0_x, ch_Teki1_1_Te55_E_Val1_1_0_y, ch_Teki1_1_Te55_E_Val1_1_0_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te55_E_Val1_1_1_x, ch_Teki1_1_Te55_E_Val1_1_1_y, ch_Teki1_1_Te55_E_Val1_1_1_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te55_E_Val1_1_2_x, ch_Teki1_1_Te55_E_Val1_1_2_y, ch_Teki1_1_Te55_E_Val1_1_2_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te55_E_Val1_1_3_x, ch_Teki1_1_Te55_E_Val1_1_3_y, ch_Teki1_1_Te55_E_Val1_1_3_active)
            DrawShots(g, picE_Val1_3, ch_Teki1_1_Te55_E_Val1_1_4_x, ch_Teki1_1_Te55_E_Val1_1_4_y, ch_Teki1_1_Te55_E_Val1_1_4_active)

            ' The S_Val families of enemies 52 and 53 use picE_Val1_4.
            DrawShots(g, picE_Val1_4, ch_Teki1_1_Te52_S_Val1_1_0_x, ch_Teki1_1_Te52_S_Val1_1_0_y, ch_Teki1_1_Te52_S_Val1_1_0_active)
            DrawShots(g, picE_Val1_4, ch_Teki1_1_Te52_S_Val1_1_1_x, ch_Teki1_1_Te52_S_Val1_1_1_y, ch_Teki1_1_Te52_S_Val1_1_1_active)
            DrawShots(g, picE_Val1_4, ch_Teki1_1_Te53_S_Val1_1_0_x, ch_Teki1_1_Te53_S_Val1_1_0_y, ch_Teki1_1_Te53_S_Val1_1_0_active)
            DrawShots(g, picE_Val1_4, ch_Teki1_1_Te53_S_Val1_1_1_x, ch_Teki1_1_Te53_S_Val1_1_1_y, ch_Teki1_1_Te53_S_Val1_1_1_active)

            ' All nine Val36 families share picE_Val1_5.
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_1_1_x, ch_Teki1_1_Val36_1_1_1_y, ch_Teki1_1_Val36_1_1_1_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_1_2_x, ch_Teki1_1_Val36_1_1_2_y, ch_Teki1_1_Val36_1_1_2_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_1_3_x, ch_Teki1_1_Val36_1_1_3_y, ch_Teki1_1_Val36_1_1_3_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_1_4_x, ch_Teki1_1_Val36_1_1_4_y, ch_Teki1_1_Val36_1_1_4_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_2_1_x, ch_Teki1_1_Val36_1_2_1_y, ch_Teki1_1_Val36_1_2_1_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_2_2_x, ch_Teki1_1_Val36_1_2_2_y, ch_Teki1_1_Val36_1_2_2_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_2_3_x, ch_Teki1_1_Val36_1_2_3_y, ch_Teki1_1_Val36_1_2_3_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36_1_2_4_x, ch_Teki1_1_Val36_1_2_4_y, ch_Teki1_1_Val36_1_2_4_active)
            DrawShots(g, picE_Val1_5, ch_Teki1_1_Val36e_1_1_x, ch_Teki1_1_Val36e_1_1_y, ch_Teki1_1_Val36e_1_1_active)

            ' Unlike the families above, each L_Val1_8 family has its own image.
            DrawShots(g, picL_Val1_8_b_1_1_0, ch_Teki1_1_L_Val1_8_b_1_1_0_x, ch_Teki1_1_L_Val1_8_b_1_1_0_y, ch_Teki1_1_L_Val1_8_b_1_1_0_active)
            DrawShots(g, picL_Val1_8_b_1_1_1, ch_Teki1_1_L_Val1_8_b_1_1_1_x, ch_Teki1_1_L_Val1_8_b_1_1_1_y, ch_Teki1_1_L_Val1_8_b_1_1_1_active)
            DrawShots(g, picL_Val1_8_b_1_1_2, ch_Teki1_1_L_Val1_8_b_1_1_2_x, ch_Teki1_1_L_Val1_8_b_1_1_2_y, ch_Teki1_1_L_Val1_8_b_1_1_2_active)
            DrawShots(g, picL_Val1_8_b_1_1_3, ch_Teki1_1_L_Val1_8_b_1_1_3_x, ch_Teki1_1_L_Val1_8_b_1_1_3_y, ch_Teki1_1_L_Val1_8_b_1_1_3_active)
            DrawShots(g, picL_Val1_8_b_1_1_4, ch_Teki1_1_L_Val1_8_b_1_1_4_x, ch_Teki1_1_L_Val1_8_b_1_1_4_y, ch_Teki1_1_L_Val1_8_b_1_1_4_active)
            DrawShots(g, picL_Val1_8_b_1_1_5, ch_Teki1_1_L_Val1_8_b_1_1_5_x, ch_Teki1_1_L_Val1_8_b_1_1_5_y, ch_Teki1_1_L_Val1_8_b_1_1_5_active)
            DrawShots(g, picL_Val1_8_b_1_1_6, ch_Teki1_1_L_Val1_8_b_1_1_6_x, ch_Teki1_1_L_Val1_8_b_1_1_6_y, ch_Teki1_1_L_Val1_8_b_1_1_6_active)
            DrawShots(g, picL_Val1_8_b_1_1_7, ch_Teki1_1_L_Val1_8_b_1_1_7_x, ch_Teki1_1_L_Val1_8_b_1_1_7_y, ch_Teki1_1_L_Val1_8_b_1_1_7_active)
            DrawShots(g, picL_Val1_8_b_1_1_8, ch_Teki1_1_L_Val1_8_b_1_1_8_x, ch_Teki1_1_L_Val1_8_b_1_1_8_y, ch_Teki1_1_L_Val1_8_b_1_1_8_active)

            'ミサイル
            Dim zayBon() As PictureBox = {picZayBon1, picZayBon2, picZayBon3, picZayBon4}
            ' This is the same enemy-by-missile grid that MoveJiki1_1Shot1_1 tests shots against
            ' and marks with bonbon.
            For i As Integer = 0 To ch_Teki1_1_MAX
                For j As Integer = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                    ' A missile with bonbon set is not drawn as a missile; the test below draws
                    ' its explosion instead.
                    If ch_Teki1_1_M_Val1_1_0_active(i, j) = 1 And ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 0 Then
                        DrawSprite(g, picM_Val1_1, ch_Teki1_1_M_Val1_1_0_x(i, j), ch_Teki1_1_M_Val1_1_0_y(i, j))
                    End If
                    If ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 1 Then
                        ' A missile that a shot reached explodes for 8 ticks, then its slot is parked
                        ' as MoveTeki1_1_M_Val1_1_0 parks one that left the field.
                        ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) += 1
                        ' Frame index is (cnt + 1) \ 2 - 1. Cnt 1 and 2 show picZayBon1, 3 and 4
                        ' picZayBon2, 5 and 6 picZayBon3, and 7 and 8 picZayBon4, so each image
                        ' lasts two ticks.
                        DrawSprite(g, zayBon((ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) + 1) \ 2 - 1), ch_Teki1_1_M_Val1_1_0_x(i, j), ch_Teki1_1_M_Val1_1_0_y(i, j))
                        If ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) >= 8 Then
                            ' B1280+2550 (3830 at width 1280) is above B1280-300, so a parked
                            ' missile fails the shot test's x bound and cannot be hit again.
                            ch_Teki1_1_M_Val1_1_0_x(i, j) = B1280 + 2550
                            ch_Teki1_1_M_Val1_1_0_y(i, j) = CInt((B720 - 10) / 2)
                            ch_Teki1_1_M_Val1_1_0_dx(i, j) = 0
                            ch_Teki1_1_M_Val1_1_0_dy(i, j) = 0
                            ch_Teki1_1_M_Val1_1_0_active(i, j) = 0
                            ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 0
                        End If
                    End If
                Next
            Next

            'ビーム
            DrawBeam(g, picB_Laser1_1, ch_Teki1_1_E47_B_Laser1_1_Px, ch_Teki1_1_E47_B_Laser1_1_Py, ch_Teki1_1_E47_B_Laser1_1_Active, ch_Teki1_1_E47_B_Laser1_1_acnt)
            ' acnt is passed ByRef, so each call both grows the stored beam length and draws it.
            ' The beam therefore lengthens once per DisplayImage call.
            DrawBeam(g, picB_Laser1_2, ch_Teki1_1_E48_B_Laser1_1_Px, ch_Teki1_1_E48_B_Laser1_1_Py, ch_Teki1_1_E48_B_Laser1_1_Active, ch_Teki1_1_E48_B_Laser1_1_acnt)
            DrawBeam(g, picB_Laser1_3, ch_Teki1_1_E49_B_Laser1_1_Px, ch_Teki1_1_E49_B_Laser1_1_Py, ch_Teki1_1_E49_B_Laser1_1_Active, ch_Teki1_1_E49_B_Laser1_1_acnt)
            DrawBeam(g, picB_Laser1_4, ch_Teki1_1_E51_B_Laser1_1_Px, ch_Teki1_1_E51_B_Laser1_1_Py, ch_Teki1_1_E51_B_Laser1_1_Active, ch_Teki1_1_E51_B_Laser1_1_acnt)
            DrawBeam(g, picB_Laser1_5, ch_Teki1_1_E52_B_Laser1_1_Px, ch_Teki1_1_E52_B_Laser1_1_Py, ch_Teki1_1_E52_B_Laser1_1_Active, ch_Teki1_1_E52_B_Laser1_1_acnt)
            DrawBeam(g, picB_Laser1_6, ch_Teki1_1_E53_B_Laser1_1_Px, ch_Teki1_1_E53_B_Laser1_1_Py, ch_Teki1_1_E53_B_Laser1_1_Active, ch_Teki1_1_E53_B_Laser1_1_acnt)
            DrawBeam(g, picB_Laser1_7, ch_Teki1_1_E54_B_Laser1_1_Px, ch_Teki1_1_E54_B_Laser1_1_Py, ch_Teki1_1_E54_B_Laser1_1_Active, ch_Teki1_1_E54_B_Laser1_1_acnt)
            DrawBeam(g, picB_Laser1_8, ch_Teki1_1_E54_B_Laser1_3_Px, ch_Teki1_1_E54_B_Laser1_3_Py, ch_Teki1_1_E54_B_Laser1_3_Active, ch_Teki1_1_E54_B_Laser1_3_acnt)
            ' The three E55 beams share picB_Laser1_9 but keep separate positions and lengths.
            DrawBeam(g, picB_Laser1_9, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_E55_B_Laser1_1_Active, ch_Teki1_1_E55_B_Laser1_1_acnt)
            DrawBeam(g, picB_Laser1_9, ch_Teki1_1_E55_B_Laser1_2_Px, ch_Teki1_1_E55_B_Laser1_2_Py, ch_Teki1_1_E55_B_Laser1_2_Active, ch_Teki1_1_E55_B_Laser1_2_acnt)
            DrawBeam(g, picB_Laser1_9, ch_Teki1_1_E55_B_Laser1_3_Px, ch_Teki1_1_E55_B_Laser1_3_Py, ch_Teki1_1_E55_B_Laser1_3_Active, ch_Teki1_1_E55_B_Laser1_3_acnt)

            '自機ショット
            Dim shot As PictureBox = ShotImage(m_Jiki_No, ch_Jiki1_1_Shot1_1_No)
            ' This loop covers slots 0 to 29 while MoveJiki1_1Shot1_1 covers 0 to 18. The shot
            ' arrays, and the first dimension of Stb, must therefore have at least 30 entries.
            For i As Integer = 0 To 29
                If ch_Jiki1_1_Shot1_1_Active(i) = 1 Then DrawSprite(g, shot, ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i))
                ' A shot that reached enemy j, or one of its missiles, destroys it.
                For j As Integer = 0 To ch_Teki1_1_MAX
                    ' The flag is cleared once it is acted on, so each hit is handled once, and
                    ' BonBon stays 1 so repeat hits do not restart the explosion. Enemies were
                    ' already drawn earlier in this frame, so the explosion first appears on the
                    ' next call.
                    If ch_Jiki1_1_Shot1_1_Stb(i, j) = 1 Then
                        ch_Teki1_1_BonBon(j) = 1
                        ch_Jiki1_1_Shot1_1_Stb(i, j) = 0
                    End If
                Next
            Next

            'ジークフリート（ホーミング）
            Dim ray As Image = picMyshot1ygy.Image
            ' ch_Teki1_1_MAX rows by 22 slots; the ray arrays must be at least that large.
            For i As Integer = 0 To ch_Teki1_1_MAX
                For j As Integer = 0 To 21
                    If sp_bl_1y_Ray2_ww1_active(i, j) = 1 Then
                        ' Moving the origin to the slot's point and then rotating makes the ray
                        ' turn about that point; RotateTransform takes degrees.
                        g.TranslateTransform(CSng(sp_bl_1y_Ray2_ww1_x(i, j)), CSng(sp_bl_1y_Ray2_ww1_y(i, j)))
                        g.RotateTransform(CSng(sp_bl_1y_Ray2_ww1_rot(i, j)))
                        ' Drawing at minus half the size centres the image on the origin. For a 20
                        ' by 8 image it spans -10 to 10 and -4 to 4.
                        g.DrawImage(ray, -ray.Width \ 2, -ray.Height \ 2, ray.Width, ray.Height)
                        ' Without the reset, every later draw in this frame would inherit this
                        ' ray's offset and rotation.
                        g.ResetTransform()
                    End If
                Next
            Next

            '自機
            Dim jiki As PictureBox = picJiki1_1
            ' Any m_Jiki_No other than 2 draws the first ship.
            If m_Jiki_No = 2 Then jiki = picJiki1_2
            ' The ship is drawn whole only while it is alive and not exploding; once BonBon is 1
            ' only the explosion below is shown.
            If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                DrawSized(g, jiki, ch_Jiki1_1_Px, ch_Jiki1_1_Py, ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Sx1_2, ch_Jiki1_1_Sy1_1, ch_Jiki1_1_Sy1_2)
            End If
            If ch_Jiki1_1_BonBon = 1 Then
                ' A hit ship explodes for 20 ticks and is then lost until InitData1_1 starts the next round.
                If ch_Jiki1_1_BonBon_Cnt < 21 Then ch_Jiki1_1_BonBon_Cnt += 1
                DrawBakuhatu(g, ch_Jiki1_1_Px, ch_Jiki1_1_Py, ch_Jiki1_1_BonBon_Cnt)
                ' BonBon is left at 1 after Active drops to 0, and that pair is what the game-over
                ' test further down looks for.
                If ch_Jiki1_1_BonBon_Cnt = 21 Then ch_Jiki1_1_Active = 0
            End If

            '文字
            If m_GameTime < 200 Then
                ' The title and ship selection show only before tick 200, the tick at which
                ' MoveJiki1_1 and MoveJBack0_1 place their sprites.
                DrawSprite(g, picTitle01, 0, 0)
                Dim sel As Rectangle = Centred(picJikiSelect01, 0)
                g.DrawImage(picJikiSelect01.Image, sel)
                ' The highlight is half the width of the selection image. In VB, * binds tighter
                ' than \, so with a 400-wide image, m_Jiki_No 1 gives an offset of 0 and m_Jiki_No
                ' 2 gives (1 * 400) \ 2 = 200, the right half.
                g.DrawImage(picJikiSelect02.Image, sel.X + (m_Jiki_No - 1) * sel.Width \ 2, sel.Y, sel.Width \ 2, sel.Height)
            End If
            If m_Back_No >= 1 And m_Back_No <= 5 Then
                ' Mod 2000 repeats the banner in every 2000-tick block: START shows at 200 to 300,
                ' 2200 to 2300 and so on. At tick 3650, 3650 Mod 2000 = 1650, which falls in the
                ' WARNING span of 1631 to 1730.
                If m_GameTime Mod 2000 >= 200 And m_GameTime Mod 2000 <= 300 Then g.DrawImage(picStart1_1.Image, Centred(picStart1_1, 0))
                If m_GameTime Mod 2000 >= 1631 And m_GameTime Mod 2000 <= 1730 Then g.DrawImage(picWarning1_1.Image, Centred(picWarning1_1, 0))
            End If
            ' While m_Back_No is 6, the clear image is drawn on every frame with no time limit.
            If m_Back_No = 6 Then g.DrawImage(picClear1_1.Image, Centred(picClear1_1, 0))
            ' Game over appears only after the explosion has run to Cnt 21.
            If ch_Jiki1_1_Active = 0 And ch_Jiki1_1_BonBon = 1 Then
                g.DrawImage(picOver1_1.Image, Centred(picOver1_1, 0))
                ' Passing picOver1_1's height as below places picOver1_2 directly under it, both
                ' centred across the frame.
                g.DrawImage(picOver1_2.Image, Centred(picOver1_2, picOver1_1.Image.Height))
            End If

            '得点
            g.DrawString("SCORE " & m_Score, m_ScoreFont, Brushes.White, 20, 10)
            ' The scores are drawn last so nothing covers them, at y 10 and y 40 from the top
            ' left.
            g.DrawString("HI-SCORE " & m_HiScore, m_ScoreFont, Brushes.White, 20, 40)
        End Using
        picOnScreen1.Image = m_Screen1
        ' Invalidate asks for a repaint, so the bitmap's new contents show even though
        ' picOnScreen1 keeps the same Image instance.
        picOnScreen1.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws a sprite at its image's own size with its top left corner at (x, y).
    ''' </summary>
    Private Sub DrawSprite(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer)
        ' Width and height are passed explicitly so GDI+ draws at pixel size; DrawImage given only
        ' x and y scales by the image's resolution.
        g.DrawImage(pic.Image, x, y, pic.Image.Width, pic.Image.Height)
    End Sub

    ''' <summary>
    ''' The size rule of the ship, the enemies and picJBack0_1: the sprite fills (x - sx1, y - sy1)
    ''' to (x + w - sx2, y + h - sy2), so the Sx/Sy counters that the keys and the spread drive
    ''' stretch and squeeze it.
    ''' </summary>
    Private Sub DrawSized(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer, ByVal sx1 As Integer, ByVal sx2 As Integer, ByVal sy1 As Integer, ByVal sy2 As Integer)
        ' Width is w - sx2 + sx1. With w 100, sx1 30 and sx2 -30, the rectangle starts 30 left of
        ' x and is 160 wide, so it grows 30 on each side. With all four at 0 the sprite keeps its
        ' own size.
        g.DrawImage(pic.Image, New Rectangle(x - sx1, y - sy1, pic.Image.Width - sx2 + sx1, pic.Image.Height - sy2 + sy1))
    End Sub

    ''' <summary>
    ''' Explosion frame picBakuhatu1_k, k = (cnt + 1) \ 2, for cnt 1 to 20; nothing otherwise.
    ''' </summary>
    Private Sub DrawBakuhatu(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal cnt As Integer)
        ' The frame table is rebuilt on each call; index 0 is picBakuhatu1_1.
        Dim bakuhatu() As PictureBox = {picBakuhatu1_1, picBakuhatu1_2, picBakuhatu1_3, picBakuhatu1_4, picBakuhatu1_5, _
                                        picBakuhatu1_6, picBakuhatu1_7, picBakuhatu1_8, picBakuhatu1_9, picBakuhatu1_10}
        ' Cnt 1 and 2 show frame 1, and cnt 19 and 20 show frame 10. Cnt 21 is out of range and
        ' draws nothing, which is why callers stop counting at 21.
        If cnt >= 1 And cnt <= 20 Then DrawSprite(g, bakuhatu((cnt + 1) \ 2 - 1), x, y)
    End Sub

    ''' <summary>
    ''' Every active slot of one enemy bullet family, one row per enemy.
    ''' </summary>
    Private Sub DrawShots(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x(,) As Integer, ByVal y(,) As Integer, ByVal active(,) As Integer)
        ' Bounds come from active, so x and y must be at least as large as active in both
        ' dimensions.
        For i As Integer = 0 To active.GetUpperBound(0)
            For j As Integer = 0 To active.GetUpperBound(1)
                If active(i, j) = 1 Then DrawSprite(g, pic, x(i, j), y(i, j))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Every active slot of one bullet family that a single enemy owns.
    ''' </summary>
    Private Sub DrawShots(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x() As Integer, ByVal y() As Integer, ByVal active() As Integer)
        ' Bounds come from active, so x and y must hold at least as many entries.
        For j As Integer = 0 To active.GetUpperBound(0)
            If active(j) = 1 Then DrawSprite(g, pic, x(j), y(j))
        Next
    End Sub

    ''' <summary>
    ''' An active beam grows by 40 a tick, to 2000, and is stretched over the span its hit test uses:
    ''' x from Px - acnt to Px - 216, y from Py - 20 to Py + 20. While acnt is 216 or less the span
    ''' is empty and nothing is drawn.
    ''' </summary>
    Private Sub DrawBeam(ByVal g As Graphics, ByVal pic As PictureBox, ByVal px As Integer, ByVal py As Integer, ByVal active As Integer, ByRef acnt As Integer)
        ' Starting from acnt 0, the sixth active tick reaches 240, the first value over 216, and
        ' draws a 24-wide beam. The cap of 2000 is reached after 50 ticks, at a drawn width of
        ' 1784.
        If active = 1 Then acnt = Math.Min(acnt + 40, 2000)
        ' acnt is not reset here when the beam is inactive, so it resumes from its stored value
        ' unless other code clears it.
        If active = 1 And acnt > 216 Then g.DrawImage(pic.Image, New Rectangle(px - acnt, py - 20, acnt - 216, 40))
    End Sub

    ''' <summary>
    ''' The sprite of enemy i: 0-19 picTeki1_1, 20-29 and 32-43 picTeki1_2, 30-31 picTeki1_3, 44-46
    ''' picTeki1_4, 47-49 picTeki1_5, 50-51 picTeki1_6, 52-54 picTeki1_7, 55 picTeki1_8.
    ''' </summary>
    Private Function TekiImage(ByVal i As Integer) As PictureBox
        ' Select Case takes the first matching case, so 30 and 31 must be tested before 20 To 43,
        ' or they would get picTeki1_2.
        Select Case i
            Case 0 To 19 : Return picTeki1_1
            Case 30, 31 : Return picTeki1_3
            Case 20 To 43 : Return picTeki1_2
            Case 44 To 46 : Return picTeki1_4
            Case 47 To 49 : Return picTeki1_5
            Case 50, 51 : Return picTeki1_6
            Case 52 To 54 : Return picTeki1_7
            ' Index 55, and any index not matched above, including a negative one, gets
            ' picTeki1_8.
            Case Else : Return picTeki1_8
        End Select
    End Function

    ''' <summary>
    ''' Shot type no (1 to 6) of ship 1 (picJiki1_1Shot1_N) or ship 2 (picJiki1_2Shot1_N).
    ''' </summary>
    Private Function ShotImage(ByVal jikiNo As Integer, ByVal no As Integer) As PictureBox
        ' Both tables are rebuilt on each call.
        Dim ship1() As PictureBox = {picJiki1_1Shot1_1, picJiki1_1Shot1_2, picJiki1_1Shot1_3, picJiki1_1Shot1_4, picJiki1_1Shot1_5, picJiki1_1Shot1_6}
        Dim ship2() As PictureBox = {picJiki1_2Shot1_1, picJiki1_2Shot1_2, picJiki1_2Shot1_3, picJiki1_2Shot1_4, picJiki1_2Shot1_5, picJiki1_2Shot1_6}
        ' no must be 1 to 6, or the array access throws. Any jikiNo other than 2 uses the first
        ' ship's shots.
        If jikiNo = 2 Then Return ship2(no - 1)
        Return ship1(no - 1)
    End Function

    ''' <summary>
    ''' A text image centred across the frame, centred down it and moved down by below.
    ''' </summary>
    Private Function Centred(ByVal pic As PictureBox, ByVal below As Integer) As Rectangle
        ' Integer division centres the image: a 400-wide image at width 1280 starts at (1280 -
        ' 400) \ 2 = 440. An image larger than the frame gets a negative offset and stays centred.
        Return New Rectangle((B1280 - pic.Image.Width) \ 2, (B720 - pic.Image.Height) \ 2 + below, pic.Image.Width, pic.Image.Height)
    End Function

End Class
