' Runs five kinds of enemy shots. Each kind keeps parallel 2-D arrays indexed first by enemy and
' then by shot slot, plus a per-enemy counter cnt. Init parks every slot as idle. Set takes an
' enemy index, advances its counter and calls Put at fixed counter values. Put fills a free slot
' from ch_Teki1_1_Px/Py and zeroes the counter, so each later slot waits one call longer than the
' one before. Move steps active shots by speed times Cos/Sin of dr, parks shots that leave the
' bounds, and sets ch_Jiki1_1_BonBon to 1 when a shot overlaps the player box.
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "テキ Init & Put & Set & Move DATA配置空間"


    '---------------------------------------------------------------
    '　テキ_直進X方向_玉散弾_★
    '---------------------------------------------------------------
    '****************************
    '   テキの初期化
    '****************************
    Public Sub Init_Teki1_1_E_K_Val0_1_0()
        '   통상탄
        For i As Integer = 0 To 19
            ' This kind fixes the enemy range at 0 to 19 instead of using ch_Teki1_1_MAX; Put's
            ' even/odd angle choice covers exactly these 20 indices.
            For j As Integer = 0 To ch_Teki1_1_E_K_Val0_1_0_MAX
                ' -5550 parks the slot far off screen, so the x > 0 guard in Move's hit test skips
                ' it.
                ch_Teki1_1_E_K_Val0_1_0_x(i, j) = -5550
                ch_Teki1_1_E_K_Val0_1_0_y(i, j) = -5550
                ch_Teki1_1_E_K_Val0_1_0_dx(i, j) = 0
                ch_Teki1_1_E_K_Val0_1_0_dy(i, j) = 0
                '   停止_2
                ch_Teki1_1_E_K_Val0_1_0_dr(i, j) = 0
                ch_Teki1_1_E_K_Val0_1_0_drt(i, j) = 0

                ' A slot with active = 0 is the only kind Put will fill.
                ch_Teki1_1_E_K_Val0_1_0_active(i, j) = 0
            Next
            ' With cnt at 0, the next Set call raises it to 1 and places slot 0.
            ch_Teki1_1_E_K_Val0_1_0_cnt(i) = 0
        Next
    End Sub
    '****************************
    '   テキの配置
    '****************************
    Public Sub PutTeki1_1_E_K_Val0_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' If the slot is still in flight the call does nothing, and cnt is not zeroed either.
        ' Set's timing depends on that.
        If (ch_Teki1_1_E_K_Val0_1_0_active(Kazu0, Kazu1) = 0) Then
            ' The shot spawns 15 left of and 15 above the enemy's stored position.
            ch_Teki1_1_E_K_Val0_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-15)
            ch_Teki1_1_E_K_Val0_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-15)
            ' 15 * 4 / 3 evaluates to 20, so both speed components are 20.
            ch_Teki1_1_E_K_Val0_1_0_dx(Kazu0, Kazu1) = 15 * 4 / 3
            ch_Teki1_1_E_K_Val0_1_0_dy(Kazu0, Kazu1) = 20
            '   爆発Type:
            If (Kazu0 = 0 Or Kazu0 = 2 Or Kazu0 = 4 Or Kazu0 = 6 Or Kazu0 = 8 Or Kazu0 = 10 Or Kazu0 = 12 Or Kazu0 = 14 Or Kazu0 = 16 Or Kazu0 = 18) Then
                ch_Teki1_1_E_K_Val0_1_0_dr(Kazu0, Kazu1) = PI / 180 * 135
            End If
            If (Kazu0 = 1 Or Kazu0 = 3 Or Kazu0 = 5 Or Kazu0 = 7 Or Kazu0 = 9 Or Kazu0 = 11 Or Kazu0 = 13 Or Kazu0 = 15 Or Kazu0 = 17 Or Kazu0 = 19) Then
                ' At 225 degrees both Cos and Sin are about -0.707, so Move steps the shot by
                ' (-14, -14) per call.
                ch_Teki1_1_E_K_Val0_1_0_dr(Kazu0, Kazu1) = PI / 180 * 225
            End If
            ch_Teki1_1_E_K_Val0_1_0_drt(Kazu0, Kazu1) = 0
            ' Zeroing the shared counter restarts Set's count, so the next slot needs one more Set
            ' call than the last one did.
            ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_K_Val0_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    '****************************
    '   テキの設定
    '****************************
    Public Sub SetTeki1_1_E_K_Val0_1_0(ByVal Kazu0 As Integer)
        ' Trace from cnt = 0 with all slots free and no shot leaving meanwhile: call 1 places slot
        ' 0 and resets cnt, call 3 places slot 1, and call 6 places slot 2.
        ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 1) Then
            PutTeki1_1_E_K_Val0_1_0(Kazu0, 0)
        End If
        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_K_Val0_1_0(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_K_Val0_1_0(Kazu0, 2)
        End If
        ' Once all three slots are busy, cnt counts up to 80 and wraps to 0. Set then retries slot
        ' 0 when cnt reaches 1.
        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 0
        End If
    End Sub
    '****************************
    '   テキの移動
    '****************************
    Public Sub MoveTeki1_1_E_K_Val0_1_0()

        '   Teki
        For i As Integer = 0 To 19
            ' Only active shots move and are cleared, but the hit test below runs for every slot,
            ' idle ones included.
            For j As Integer = 0 To ch_Teki1_1_E_K_Val0_1_0_MAX
                '   移動
                If (ch_Teki1_1_E_K_Val0_1_0_active(i, j) = 1) Then
                    '   速度
                    ch_Teki1_1_E_K_Val0_1_0_x(i, j) += CInt(ch_Teki1_1_E_K_Val0_1_0_dx(i, j) * System.Math.Cos(0 + ch_Teki1_1_E_K_Val0_1_0_dr(i, j)))
                    ' CInt rounds each step to a whole number. At 135 degrees, 20 * Cos gives
                    ' -14.14, which becomes -14, and 20 * Sin gives 14.14, which becomes 14, so x
                    ' falls and y rises by 14 per call.
                    ch_Teki1_1_E_K_Val0_1_0_y(i, j) += CInt(ch_Teki1_1_E_K_Val0_1_0_dy(i, j) * System.Math.Sin(0 + ch_Teki1_1_E_K_Val0_1_0_dr(i, j)))
                End If

                '   消去
                If (ch_Teki1_1_E_K_Val0_1_0_active(i, j) = 1 And (ch_Teki1_1_E_K_Val0_1_0_x(i, j) <= -60 Or ch_Teki1_1_E_K_Val0_1_0_x(i, j) >= B1280 + 0 Or ch_Teki1_1_E_K_Val0_1_0_y(i, j) <= -60 Or ch_Teki1_1_E_K_Val0_1_0_y(i, j) >= B720 + 60)) Then
                    ' Exit bounds are x <= -60 or x >= B1280 with no margin, and y <= -60 or y >=
                    ' B720 + 60. dr is not reset, because Put sets it again.
                    ch_Teki1_1_E_K_Val0_1_0_x(i, j) = -5550
                    ch_Teki1_1_E_K_Val0_1_0_y(i, j) = -5550
                    ch_Teki1_1_E_K_Val0_1_0_dx(i, j) = 0
                    ch_Teki1_1_E_K_Val0_1_0_dy(i, j) = 0

                    ' Zeroing cnt when any shot leaves restarts Set's placement sequence for that
                    ' enemy.
                    ch_Teki1_1_E_K_Val0_1_0_cnt(i) = 0

                    ch_Teki1_1_E_K_Val0_1_0_active(i, j) = 0
                End If

                ' Parked slots sit at -5550, so this guard keeps them out of the hit test.
                If (ch_Teki1_1_E_K_Val0_1_0_x(i, j) > 0) Then
                    ' The hit test goes ahead when ch_Jiki1_1_Active is 1 or when
                    ' ch_Jiki1_1_BonBon is still 0.
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The shot's x minus the player's x must lie between -40 and 30 inclusive.
                        ' With the player at x = 100, a shot at 130 passes and one at 131 fails.
                        If (-40 <= ch_Teki1_1_E_K_Val0_1_0_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_K_Val0_1_0_x(i, j) - ch_Jiki1_1_Px <= 30) Then
                            If (-40 <= ch_Teki1_1_E_K_Val0_1_0_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_K_Val0_1_0_y(i, j) - ch_Jiki1_1_Py <= 30) Then
                                ' This method only ever sets the flag to 1 and never clears it.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Sub

    '---------------------------------------------------------------
    '　テキ_直進X方向_玉_★
    '---------------------------------------------------------------
    '****************************
    '   テキの初期化
    '****************************
    Public Sub InitTeki1_1_E_Val0_1_0()
        '   通常弾
        For i As Integer = 0 To ch_Teki1_1_MAX
            ' Five shots per enemy.
            For j As Integer = 0 To ch_Teki1_1_E_Val0_1_0_MAX
                ' This kind parks idle slots at 0 rather than -5550. Move's x > 0 guard still
                ' keeps them out of the hit test.
                ch_Teki1_1_E_Val0_1_0_x(i, j) = 0
                ch_Teki1_1_E_Val0_1_0_y(i, j) = 0
                ch_Teki1_1_E_Val0_1_0_dx(i, j) = 0
                ch_Teki1_1_E_Val0_1_0_dy(i, j) = 0
                '   停止_2
                ch_Teki1_1_E_Val0_1_0_dr(i, j) = 0
                ch_Teki1_1_E_Val0_1_0_drt(i, j) = 0

                ch_Teki1_1_E_Val0_1_0_active(i, j) = 0
            Next
            ' A fresh counter of 0 means Set's first placement (slot 1) happens on its second
            ' call.
            ch_Teki1_1_E_Val0_1_0_cnt(i) = 0
        Next
    End Sub
    '****************************
    '   テキの配置
    '****************************
    Public Sub PutTeki1_1_E_Val0_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' This is the same free-slot guard: a busy slot leaves both the slot and cnt unchanged.
        If (ch_Teki1_1_E_Val0_1_0_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val0_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val0_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' The speed is 24 plus m_Back_No, so m_Back_No = 0 gives 24 per call and 3 gives 27.
            ch_Teki1_1_E_Val0_1_0_dx(Kazu0, Kazu1) = 24 + m_Back_No
            ' With dr set to PI below, Cos is -1 and Sin is about 1.2e-16. The shot therefore
            ' moves left by its full speed and its y step rounds to 0.
            ch_Teki1_1_E_Val0_1_0_dy(Kazu0, Kazu1) = 24 + m_Back_No
            '   停止_1
            ch_Teki1_1_E_Val0_1_0_dr(Kazu0, Kazu1) = PI
            ch_Teki1_1_E_Val0_1_0_drt(Kazu0, Kazu1) = 0

            ' Resetting the enemy's counter makes each later slot wait one Set call longer than
            ' the one before.
            ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val0_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    '****************************
    '   テキの設定
    '****************************
    Public Sub SetTeki1_1_E_Val0_1_0(ByVal Kazu0 As Integer)
        ' Only slots 1 to 4 are placed here. From cnt = 0 with free slots they appear on calls 2,
        ' 5, 9 and 14.
        ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 4)
        End If
        ' After the last placement, cnt runs to 80 and wraps, and the sequence starts over against
        ' whichever slots are free.
        If (ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 0
        End If
    End Sub
    '****************************
    '   テキの移動
    '****************************
    Public Sub MoveTeki1_1_E_Val0_1_0()

        '   Teki
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_E_Val0_1_0_MAX
                '   移動
                If (ch_Teki1_1_E_Val0_1_0_active(i, j) = 1) Then
                    '   速度
                    ch_Teki1_1_E_Val0_1_0_x(i, j) += CInt(ch_Teki1_1_E_Val0_1_0_dx(i, j) * System.Math.Cos(0 + ch_Teki1_1_E_Val0_1_0_dr(i, j)))
                    ' Example: from x = 500 at speed 24, x takes the values -4, then -28, then
                    ' -52. The shot leaves at the 23rd step, the first at or below -30.
                    ch_Teki1_1_E_Val0_1_0_y(i, j) += CInt(ch_Teki1_1_E_Val0_1_0_dy(i, j) * System.Math.Sin(0 + ch_Teki1_1_E_Val0_1_0_dr(i, j)))
                End If

                '   消去
                If (ch_Teki1_1_E_Val0_1_0_active(i, j) = 1 And (ch_Teki1_1_E_Val0_1_0_x(i, j) <= -30 Or ch_Teki1_1_E_Val0_1_0_x(i, j) >= B1280 + 30 Or ch_Teki1_1_E_Val0_1_0_y(i, j) <= -60 Or ch_Teki1_1_E_Val0_1_0_y(i, j) >= B720 + 60)) Then
                    ' Each active shot is cleared once it leaves, and the counter restarts.
                    ch_Teki1_1_E_Val0_1_0_x(i, j) = -5550
                    ' This exit test uses -30 and B1280 + 30 horizontally and -60 and B720 + 60
                    ' vertically. It also requires active, so slots parked at 0 are left alone.
                    ch_Teki1_1_E_Val0_1_0_y(i, j) = -5550
                    ch_Teki1_1_E_Val0_1_0_dx(i, j) = 0
                    ch_Teki1_1_E_Val0_1_0_dy(i, j) = 0

                    ch_Teki1_1_E_Val0_1_0_cnt(i) = 0
                    ch_Teki1_1_E_Val0_1_0_active(i, j) = 0
                End If

                ' This guard excludes both the 0 left by Init and the -5550 left by clearing.
                If (ch_Teki1_1_E_Val0_1_0_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The box accepts offsets of 10 to 30 on both axes. With the player at
                        ' (100, 100), a shot at (115, 125) hits, but one at (105, 125) misses.
                        If (10 <= ch_Teki1_1_E_Val0_1_0_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val0_1_0_x(i, j) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_E_Val0_1_0_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val0_1_0_y(i, j) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    '---------------------------------------------------------------
    '　テキ_弾_★
    '---------------------------------------------------------------
    '****************************
    '   テキの初期化
    '****************************
    Public Sub InitTeki1_1_E_Val1_1_0()
        '   変化弾
        For i As Integer = 0 To ch_Teki1_1_MAX
            ' Seven shots per enemy.
            For j As Integer = 0 To ch_Teki1_1_E_Val1_1_0_MAX
                ' These slots also start at 0, and the x > 0 hit guard skips them.
                ch_Teki1_1_E_Val1_1_0_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_0_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_0_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_0_dy(i, j) = 0
                '   停止_2
                ch_Teki1_1_E_Val1_1_0_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_0_drt(i, j) = 0

                ' acnt is zeroed in Init and in Put.
                ch_Teki1_1_E_Val1_1_0_acnt(i, j) = 0

                ch_Teki1_1_E_Val1_1_0_active(i, j) = 0
            Next
            ch_Teki1_1_E_Val1_1_0_cnt(i) = 0
        Next
    End Sub
    '****************************
    '   テキの配置
    '****************************
    Public Sub PutTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' A slot already in flight is not re-aimed and does not reset cnt.
        If (ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' The speed is 34 plus m_Back_No on each axis.
            ch_Teki1_1_E_Val1_1_0_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ' In the Atan2 below, \ binds tighter than + and -, so 15 \ 3 = 5, 60 \ 3 = 20 and 120
            ' \ 3 = 40. dr is therefore the angle of (shot x + 5 - (player x + 40), shot y + 5 -
            ' (player y + 20)), pointing from the player point toward the shot.
            ch_Teki1_1_E_Val1_1_0_dy(Kazu0, Kazu1) = 34 + m_Back_No
            '   停止_1
            ch_Teki1_1_E_Val1_1_0_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) + 15 \ 3 - (ch_Jiki1_1_Py + 60 \ 3), ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) + 15 \ 3 - (ch_Jiki1_1_Px + 120 \ 3))
            ch_Teki1_1_E_Val1_1_0_drt(Kazu0, Kazu1) = 0
            '   変化弾
            ch_Teki1_1_E_Val1_1_0_acnt(Kazu0, Kazu1) = 0
            ' Zeroing cnt spaces the seven placements at growing intervals.
            ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    '****************************
    '   テキの設定
    '****************************
    Public Sub SetTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer)
        ' From cnt = 0 with all seven slots free, slots 0 to 6 are placed on Set calls 1, 3, 6,
        ' 10, 15, 21 and 28.
        ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 1) Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 0)
        End If
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 7) Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 6)
        End If
        ' After the last slot is placed, cnt wraps at 80 and Set begins trying slot 0 again.
        If (ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 0
        End If
    End Sub
    '****************************
    '   テキの移動
    '****************************
    Public Sub MoveTeki1_1_E_Val1_1_0()

        '   Teki
        For i As Integer = 0 To ch_Teki1_1_MAX
            ' This kind's exit test has no active check. Slots parked at -5550 meet x <= -30 on
            ' every call and are parked again, while slots left at 0 by Init do not meet it.
            For j As Integer = 0 To ch_Teki1_1_E_Val1_1_0_MAX
                '   移動
                If (ch_Teki1_1_E_Val1_1_0_active(i, j) = 1) Then
                    '   変化
                    ch_Teki1_1_E_Val1_1_0_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_0_dx(i, j) * System.Math.Cos(1 * PI + ch_Teki1_1_E_Val1_1_0_dr(i, j)))
                    ' Adding PI reverses dr, so the shot heads toward the player point. For
                    ' example, offsets of (300, 300) give dr = 45 degrees, then 225 degrees, and a
                    ' step of (-24, -24). dr is fixed at Put, so the shot keeps that line.
                    ch_Teki1_1_E_Val1_1_0_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_0_dy(i, j) * System.Math.Sin(1 * PI + ch_Teki1_1_E_Val1_1_0_dr(i, j)))
                End If


                '   消去
                If (ch_Teki1_1_E_Val1_1_0_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_0_x(i, j) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_0_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_0_y(i, j) >= B720 + 60) Then
                    ' Each shot clears once it leaves. Unlike the straight types, cnt is left
                    ' alone here.
                    ch_Teki1_1_E_Val1_1_0_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_0_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_0_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_0_dy(i, j) = 0

                    ' Only the slot is freed. Set's counter keeps running on its own until it
                    ' wraps at 80.
                    ch_Teki1_1_E_Val1_1_0_active(i, j) = 0
                End If

                ' Cleared slots sit at -5550, which this guard keeps out of the hit test.
                If (ch_Teki1_1_E_Val1_1_0_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The shot point x + 5 must lie from Px to Px + 80 (240 \ 3), and y + 5
                        ' from Py to Py + 40 (120 \ 3). With the player at (100, 100), a shot at
                        ' (170, 130) tests (175, 135) and hits.
                        If (ch_Teki1_1_E_Val1_1_0_x(i, j) + 15 \ 3 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_0_x(i, j) + 15 \ 3 <= ch_Jiki1_1_Px + 240 \ 3) Then
                            If (ch_Teki1_1_E_Val1_1_0_y(i, j) + 15 \ 3 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_0_y(i, j) + 15 \ 3 <= ch_Jiki1_1_Py + 120 \ 3) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Sub

    '---------------------------------------------------------------
    '　テキ_弾_★変化弾
    '---------------------------------------------------------------
    '****************************
    '   テキの初期化
    '****************************
    Public Sub InitTeki1_1_E_Val1_1_1()
        '   青針_3
        For i As Integer = 0 To ch_Teki1_1_MAX
            ' Same layout as the aimed type above: seven shots per enemy.
            For j As Integer = 0 To ch_Teki1_1_E_Val1_1_1_MAX
                ' Slots start at 0 with active = 0; Move's exit test and hit guard treat them as
                ' for the previous kind.
                ch_Teki1_1_E_Val1_1_1_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_1_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_1_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_1_dy(i, j) = 0
                '   停止_2
                ch_Teki1_1_E_Val1_1_1_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_1_drt(i, j) = 0

                ch_Teki1_1_E_Val1_1_1_acnt(i, j) = 0

                ch_Teki1_1_E_Val1_1_1_active(i, j) = 0
            Next
            ch_Teki1_1_E_Val1_1_1_cnt(i) = 0
        Next
    End Sub
    '****************************
    '   テキの配置
    '****************************
    Public Sub PutTeki1_1_E_Val1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' This is the same guard as the aimed kind: a busy slot is neither re-aimed nor counted.
        If (ch_Teki1_1_E_Val1_1_1_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_1_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ' The aim is computed exactly as in the previous kind: dr points from (player x + 40,
            ' player y + 20) toward (shot x + 5, shot y + 5).
            ch_Teki1_1_E_Val1_1_1_dy(Kazu0, Kazu1) = 34 + m_Back_No
            '   停止_1
            ch_Teki1_1_E_Val1_1_1_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_1_y(Kazu0, Kazu1) + 15 \ 3 - (ch_Jiki1_1_Py + 60 \ 3), ch_Teki1_1_E_Val1_1_1_x(Kazu0, Kazu1) + 15 \ 3 - (ch_Jiki1_1_Px + 120 \ 3))
            ch_Teki1_1_E_Val1_1_1_drt(Kazu0, Kazu1) = 0
            '   変化弾
            ch_Teki1_1_E_Val1_1_1_acnt(Kazu0, Kazu1) = 0
            ' The placement schedule matches the previous kind: calls 1, 3, 6, 10, 15, 21 and 28
            ' from a fresh counter.
            ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    '****************************
    '   テキの設定
    '****************************
    Public Sub SetTeki1_1_E_Val1_1_1(ByVal Kazu0 As Integer)
        ' Slots 0 to 6 are placed one per listed counter value. Because Put zeroes cnt, the gaps
        ' between placements grow by one each time.
        ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 1) Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 0)
        End If
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 7) Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 6)
        End If
        If (ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 0
        End If
    End Sub
    '****************************
    '   テキの移動
    '****************************
    Public Sub MoveTeki1_1_E_Val1_1_1()

        '   Teki
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_E_Val1_1_1_MAX
                '   移動
                If (ch_Teki1_1_E_Val1_1_1_active(i, j) = 1) Then
                    '   変化
                    ch_Teki1_1_E_Val1_1_1_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_1_dx(i, j) * System.Math.Cos(PI / 180 * 170 + ch_Teki1_1_E_Val1_1_1_dr(i, j)))
                    ' The offset is 170 degrees instead of 180, so the shot flies 10 degrees off
                    ' the aimed line. With dr = 45 degrees, the angle becomes 215 degrees and the
                    ' step is (-28, -20) after CInt rounding.
                    ch_Teki1_1_E_Val1_1_1_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_1_dy(i, j) * System.Math.Sin(PI / 180 * 170 + ch_Teki1_1_E_Val1_1_1_dr(i, j)))
                End If

                '   消去
                If (ch_Teki1_1_E_Val1_1_1_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_1_x(i, j) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_1_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_1_y(i, j) >= B720 + 60) Then
                    ' There is no active check here, so slots already parked at -5550 are parked
                    ' again on each call.
                    ch_Teki1_1_E_Val1_1_1_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_1_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_1_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_1_dy(i, j) = 0

                    ch_Teki1_1_E_Val1_1_1_active(i, j) = 0
                End If

                If (ch_Teki1_1_E_Val1_1_1_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' This is the same box as the aimed kind: x + 5 within Px to Px + 80, and
                        ' y + 5 within Py to Py + 40.
                        If (ch_Teki1_1_E_Val1_1_1_x(i, j) + 15 \ 3 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_1_x(i, j) + 15 \ 3 <= ch_Jiki1_1_Px + 240 \ 3) Then
                            If (ch_Teki1_1_E_Val1_1_1_y(i, j) + 15 \ 3 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_1_y(i, j) + 15 \ 3 <= ch_Jiki1_1_Py + 120 \ 3) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Sub

    '---------------------------------------------------------------
    '　テキ_弾_★変化弾
    '---------------------------------------------------------------
    '****************************
    '   テキの初期化
    '****************************
    Public Sub InitTeki1_1_E_Val1_1_2()
        '   変化弾
        For i As Integer = 0 To ch_Teki1_1_MAX
            ' Every slot of every enemy starts idle at position 0.
            For j As Integer = 0 To ch_Teki1_1_E_Val1_1_2_MAX
                ch_Teki1_1_E_Val1_1_2_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_2_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_2_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_2_dy(i, j) = 0
                '   停止_2
                ch_Teki1_1_E_Val1_1_2_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_2_drt(i, j) = 0

                ' acnt starts at 0 here, and Put zeroes it again.
                ch_Teki1_1_E_Val1_1_2_acnt(i, j) = 0

                ch_Teki1_1_E_Val1_1_2_active(i, j) = 0
            Next
            ch_Teki1_1_E_Val1_1_2_cnt(i) = 0
        Next
    End Sub
    '****************************
    '   テキの配置
    '****************************
    Public Sub PutTeki1_1_E_Val1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Only a free slot is filled; a call on a busy slot changes nothing.
        If (ch_Teki1_1_E_Val1_1_2_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_2_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ' The speed is 34 plus m_Back_No, the same as the other aimed kinds.
            ch_Teki1_1_E_Val1_1_2_dy(Kazu0, Kazu1) = 34 + m_Back_No
            '   停止_1
            ch_Teki1_1_E_Val1_1_2_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_2_y(Kazu0, Kazu1) + 15 \ 3 - (ch_Jiki1_1_Py + 60 \ 3), ch_Teki1_1_E_Val1_1_2_x(Kazu0, Kazu1) + 15 \ 3 - (ch_Jiki1_1_Px + 120 \ 3))
            ch_Teki1_1_E_Val1_1_2_drt(Kazu0, Kazu1) = 0
            '   変化弾
            ch_Teki1_1_E_Val1_1_2_acnt(Kazu0, Kazu1) = 0
            ' Zeroing the enemy's counter restarts its timing on every successful placement.
            ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 0
            ' Setting active to 1 last marks the slot busy, so later Put calls on it do nothing
            ' until it is cleared.
            ch_Teki1_1_E_Val1_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

#End Region


End Class
