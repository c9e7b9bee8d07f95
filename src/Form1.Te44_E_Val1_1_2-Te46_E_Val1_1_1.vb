' Spawns, moves and hit-tests straight-flying shots fired from enemy slots 44 and 46, each pattern
' keeping parallel arrays for position, speed, angle and an active flag, plus one fire counter. A
' Set routine is called repeatedly; while its enemy passes a ch_Teki1_1_BonBon and
' horizontal-position check, it counts the pattern's counter up and asks Put to fill slots 0 to 6
' as the count reaches 1 to 7. Put places a shot at a fixed offset from the enemy, gives it a
' speed of a base plus m_Back_No and a fixed angle in radians, and resets that same counter. Move
' advances each active slot along its angle, parks slots that leave the bounds at -5550 as
' inactive, and sets ch_Jiki1_1_BonBon to 1 when a shot point lands in the player's 80 by 40 box.
' Each Init zeroes its pattern's slots and counter, so run it before the matching Set to start
' with every slot free.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The enemy slots whose fire patterns this file reads through a name: Te44 is enemy 44 and
    ''' Te46 is enemy 46, the same slots that the other Te44 and Te46 routines index by number.
    ''' </summary>
    Enum E_Val1_1
        Te44 = 44
        Te46 = 46
    End Enum

''' <summary>
''' Fills slot Kazu1 of the first Te44 pattern only when that slot is free; a busy slot is left
''' untouched and the fire counter is not reset. Kazu1 comes from Set as 0 to 6, so each slot array
''' needs at least seven elements.
''' </summary>
Public Sub PutTeki1_1_Te44_E_Val1_1_2(ByVal Kazu1 As Integer)

    '使用されていなければ
    If (ch_Teki1_1_Te44_E_Val1_1_2_active(Kazu1) = 0) Then
        '位置をセット
        ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) = ch_Teki1_1_Px(E_Val1_1.Te44) + (10 - 6)
        ' The shot starts 4 to the right of and 76 below enemy 44's Px and Py; the other two Te44
        ' patterns use the same start point.
        ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) = ch_Teki1_1_Py(E_Val1_1.Te44) + (10 + 66)
        '移動量をセット
        ch_Teki1_1_Te44_E_Val1_1_2_dx(Kazu1) = 25 + m_Back_No
        ' Speed and angle together fix the step that Move adds on each call. With m_Back_No at 0
        ' and dr = 0.9599310885968813 rad (55 degrees), x grows by CInt(25 × 0.5736) = 14 and y by
        ' CInt(25 × 0.8192) = 20.
        ch_Teki1_1_Te44_E_Val1_1_2_dy(Kazu1) = 25 + m_Back_No
        '方向をセット
        ch_Teki1_1_Te44_E_Val1_1_2_dr(Kazu1) = 0.9599310885968813
        ' The fire counter reset just below is the same one Set counts up, so filling a free slot
        ' makes Set's count start again from 0.
        ch_Teki1_1_Te44_E_Val1_1_2_drt(Kazu1) = 0
        '加速回数
        ch_Teki1_1_Te44_E_Val1_1_2_acnt(Kazu1) = 0
        '発射タイマーを初期化
        ch_Teki1_1_Te44_E_Val1_1_2_cnt = 0
        '使用中
        ch_Teki1_1_Te44_E_Val1_1_2_active(Kazu1) = 1
    End If
End Sub


''' <summary>
''' Counts calls while enemy 44 may fire and hands out slots 0 to 6 in order; which slot gets filled
''' on which call depends on Put resetting the counter.
''' </summary>
Public Sub SetTeki1_1_Te44_E_Val1_1_2()

    ' Firing needs ch_Teki1_1_BonBon(44) to be 0 and Px(44) to lie between -300 and B1280 - 60,
    ' both ends included; otherwise the counter is held where it is.
    If (ch_Teki1_1_BonBon(E_Val1_1.Te44) = 0 And
        ch_Teki1_1_Px(E_Val1_1.Te44) >= -300 And
        ch_Teki1_1_Px(E_Val1_1.Te44) <= B1280 - 60) Then
        '発射タイマー増やす
        ch_Teki1_1_Te44_E_Val1_1_2_cnt = ch_Teki1_1_Te44_E_Val1_1_2_cnt + 1
        ' Trace from a fresh Init: call 1 raises cnt to 1 and Put(0) fills slot 0, dropping cnt to
        ' 0, so none of the later checks match. Call 2 raises cnt to 1 again, but slot 0 is busy,
        ' so cnt stays 1. Call 3 reaches 2 and fills slot 1, again dropping cnt to 0. Slot k is
        ' therefore filled once the count climbs back to k + 1.
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt = 1) Then
            PutTeki1_1_Te44_E_Val1_1_2(0)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt = 2) Then
            PutTeki1_1_Te44_E_Val1_1_2(1)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt = 3) Then
            PutTeki1_1_Te44_E_Val1_1_2(2)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt = 4) Then
            PutTeki1_1_Te44_E_Val1_1_2(3)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt = 5) Then
            PutTeki1_1_Te44_E_Val1_1_2(4)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt = 6) Then
            PutTeki1_1_Te44_E_Val1_1_2(5)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt = 7) Then
            PutTeki1_1_Te44_E_Val1_1_2(6)
        End If
        ' Once all seven slots are busy, no Put resets the count, so it runs up to 40 and wraps to
        ' 0. A slot freed by Move is refilled the next time the count reaches its number.
        If (ch_Teki1_1_Te44_E_Val1_1_2_cnt >= 40) Then
            ch_Teki1_1_Te44_E_Val1_1_2_cnt = 0
        End If
    End If

End Sub

''' <summary>
''' Runs over every slot on each call: moves the active ones, retires those that leave the bounds,
''' then hit-tests what is left. The hit test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon
''' is 0; either condition alone is enough.
''' </summary>
Public Sub MoveTeki1_1_Te44_E_Val1_1_2()
    Dim Kazu1 As Integer

    ' The loop bound is inclusive, so MAX + 1 slots are visited; inactive slots still go through
    ' the bounds and hit checks below.
    For Kazu1 = 0 To ch_Teki1_1_Te44_E_Val1_1_2_MAX
        '使用中？
        If (ch_Teki1_1_Te44_E_Val1_1_2_active(Kazu1) = 1) Then

            '移動
            ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) = ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) + CInt(ch_Teki1_1_Te44_E_Val1_1_2_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te44_E_Val1_1_2_dr(Kazu1)))
            ' CInt rounds each component to the nearest integer on its own, so the step is fixed
            ' per shot and the angle only holds to within a pixel per call.
            ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) = ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) + CInt(ch_Teki1_1_Te44_E_Val1_1_2_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te44_E_Val1_1_2_dr(Kazu1)))

        End If

        '画面外に出たら
        If (ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) <= -30 Or ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) >= B1280 + 30 Or ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) <= -60 Or ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) >= B720 + 60) Then
            '位置を消す
            ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) = -5550
            ' -5550 lies below both the -30 and -60 limits, so a parked slot keeps failing the x >
            ' 0 hit gate and is harmlessly re-parked on later calls. A slot still at Init's (0, 0)
            ' is inside the bounds but also fails x > 0.
            ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) = -5550
            '移動量を消す
            ch_Teki1_1_Te44_E_Val1_1_2_dx(Kazu1) = 0
            ch_Teki1_1_Te44_E_Val1_1_2_dy(Kazu1) = 0
            '不使用中にする
            ch_Teki1_1_Te44_E_Val1_1_2_active(Kazu1) = 0
        End If

        '画面内にあれば
        If (ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) > 0) Then
            '自キャラ
            'パーフェクトガードでなく、攻撃無効でなければ
            If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                'キャラの領域にあれば
                If (ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te44_E_Val1_1_2_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                    ' The shot point is (x + 5, y + 5), tested against the player box with
                    ' inclusive edges. For a player at (100, 200), a hit needs x from 95 to 175
                    ' and y from 195 to 235. A shot that hits stays active and can set the flag
                    ' again on later calls.
                    If (ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te44_E_Val1_1_2_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                        '自キャラに当たった
                        ch_Jiki1_1_BonBon = 1
                    End If
                End If
            End If
        End If
    Next

End Sub

''' <summary>
''' Clears every slot of the second Te44 pattern, MAX included, and its fire counter, so Set begins
''' at slot 0 and every slot reads free.
''' </summary>
Public Sub InitTeki1_1_Te44_E_Val1_1_3()
    Dim Kazu1 As Integer

    '工程数分
    For Kazu1 = 0 To ch_Teki1_1_Te44_E_Val1_1_3_MAX
        '位置を消す
        ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) = 0
        ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) = 0
        '移動量を消す
        ch_Teki1_1_Te44_E_Val1_1_3_dx(Kazu1) = 0
        ch_Teki1_1_Te44_E_Val1_1_3_dy(Kazu1) = 0
        '方向を消す
        ch_Teki1_1_Te44_E_Val1_1_3_dr(Kazu1) = 0
        ch_Teki1_1_Te44_E_Val1_1_3_drt(Kazu1) = 0
        '加速回数を消す
        ch_Teki1_1_Te44_E_Val1_1_3_acnt(Kazu1) = 0
        '使用されていない
        ch_Teki1_1_Te44_E_Val1_1_3_active(Kazu1) = 0
    Next
    'モードのカウンターを消す
    ch_Teki1_1_Te44_E_Val1_1_3_cnt = 0
End Sub

''' <summary>
''' Same start point and speed as the first Te44 pattern; only the angle differs. At
''' 0.4363323129985824 rad (25 degrees) and m_Back_No 0, each Move adds CInt(25 × 0.9063) = 23 to x
''' and CInt(25 × 0.4226) = 11 to y, a flatter path than the 55-degree pattern.
''' </summary>
Public Sub PutTeki1_1_Te44_E_Val1_1_3(ByVal Kazu1 As Integer)

    '使用されていなければ
    If (ch_Teki1_1_Te44_E_Val1_1_3_active(Kazu1) = 0) Then
        '位置をセット
        ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) = ch_Teki1_1_Px(E_Val1_1.Te44) + (10 - 6)
        ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) = ch_Teki1_1_Py(E_Val1_1.Te44) + (10 + 66)
        '移動量をセット
        ch_Teki1_1_Te44_E_Val1_1_3_dx(Kazu1) = 25 + m_Back_No
        ch_Teki1_1_Te44_E_Val1_1_3_dy(Kazu1) = 25 + m_Back_No
        '方向をセット
        ch_Teki1_1_Te44_E_Val1_1_3_dr(Kazu1) = 0.4363323129985824
        ch_Teki1_1_Te44_E_Val1_1_3_drt(Kazu1) = 0
        '加速回数
        ch_Teki1_1_Te44_E_Val1_1_3_acnt(Kazu1) = 0
        '発射タイマーを初期化
        ch_Teki1_1_Te44_E_Val1_1_3_cnt = 0
        '使用中
        ch_Teki1_1_Te44_E_Val1_1_3_active(Kazu1) = 1
    End If
End Sub


''' <summary>
''' Same gate and slot schedule as the first Te44 pattern, but counted on this pattern's own
''' counter, so the two patterns fill their slots independently.
''' </summary>
Public Sub SetTeki1_1_Te44_E_Val1_1_3()

    If (ch_Teki1_1_BonBon(E_Val1_1.Te44) = 0 And
        ch_Teki1_1_Px(E_Val1_1.Te44) >= -300 And
        ch_Teki1_1_Px(E_Val1_1.Te44) <= B1280 - 60) Then
        '発射タイマー増やす
        ch_Teki1_1_Te44_E_Val1_1_3_cnt = ch_Teki1_1_Te44_E_Val1_1_3_cnt + 1
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt = 1) Then
            PutTeki1_1_Te44_E_Val1_1_3(0)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt = 2) Then
            PutTeki1_1_Te44_E_Val1_1_3(1)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt = 3) Then
            PutTeki1_1_Te44_E_Val1_1_3(2)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt = 4) Then
            PutTeki1_1_Te44_E_Val1_1_3(3)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt = 5) Then
            PutTeki1_1_Te44_E_Val1_1_3(4)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt = 6) Then
            PutTeki1_1_Te44_E_Val1_1_3(5)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt = 7) Then
            PutTeki1_1_Te44_E_Val1_1_3(6)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_3_cnt >= 40) Then
            ch_Teki1_1_Te44_E_Val1_1_3_cnt = 0
        End If
    End If

End Sub

''' <summary>
''' Identical logic to the first Te44 Move, applied to this pattern's arrays: the same bounds, the
''' same -5550 parking and the same 80 by 40 player box with the +5 offset.
''' </summary>
Public Sub MoveTeki1_1_Te44_E_Val1_1_3()
    Dim Kazu1 As Integer

    For Kazu1 = 0 To ch_Teki1_1_Te44_E_Val1_1_3_MAX
        '使用中？
        If (ch_Teki1_1_Te44_E_Val1_1_3_active(Kazu1) = 1) Then

            '移動
            ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) = ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) + CInt(ch_Teki1_1_Te44_E_Val1_1_3_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te44_E_Val1_1_3_dr(Kazu1)))
            ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) = ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) + CInt(ch_Teki1_1_Te44_E_Val1_1_3_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te44_E_Val1_1_3_dr(Kazu1)))

        End If

        '画面外に出たら
        If (ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) <= -30 Or ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) >= B1280 + 30 Or ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) <= -60 Or ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) >= B720 + 60) Then
            '位置を消す
            ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) = -5550
            ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) = -5550
            '移動量を消す
            ch_Teki1_1_Te44_E_Val1_1_3_dx(Kazu1) = 0
            ch_Teki1_1_Te44_E_Val1_1_3_dy(Kazu1) = 0
            '不使用中にする
            ch_Teki1_1_Te44_E_Val1_1_3_active(Kazu1) = 0
        End If

        '画面内にあれば
        If (ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) > 0) Then
            '自キャラ
            'パーフェクトガードでなく、攻撃無効でなければ
            If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                'キャラの領域にあれば
                If (ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te44_E_Val1_1_3_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                    If (ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te44_E_Val1_1_3_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                        '自キャラに当たった
                        ch_Jiki1_1_BonBon = 1
                    End If
                End If
            End If
        End If
    Next

End Sub

''' <summary>
''' Resets all slots of the third Te44 pattern and its counter. Without it, a slot left active would
''' be skipped by Put and never refilled.
''' </summary>
Public Sub InitTeki1_1_Te44_E_Val1_1_4()
    Dim Kazu1 As Integer

    '工程数分
    For Kazu1 = 0 To ch_Teki1_1_Te44_E_Val1_1_4_MAX
        '位置を消す
        ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) = 0
        ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) = 0
        '移動量を消す
        ch_Teki1_1_Te44_E_Val1_1_4_dx(Kazu1) = 0
        ch_Teki1_1_Te44_E_Val1_1_4_dy(Kazu1) = 0
        '方向を消す
        ch_Teki1_1_Te44_E_Val1_1_4_dr(Kazu1) = 0
        ch_Teki1_1_Te44_E_Val1_1_4_drt(Kazu1) = 0
        '加速回数を消す
        ch_Teki1_1_Te44_E_Val1_1_4_acnt(Kazu1) = 0
        '使用されていない
        ch_Teki1_1_Te44_E_Val1_1_4_active(Kazu1) = 0
    Next
    'モードのカウンターを消す
    ch_Teki1_1_Te44_E_Val1_1_4_cnt = 0
End Sub

''' <summary>
''' At 1.1344640137963142 rad (65 degrees) and m_Back_No 0, each step is CInt(25 × 0.4226) = 11 in x
''' and CInt(25 × 0.9063) = 23 in y, the steepest of the three Te44 angles; start point and speed
''' match the other two.
''' </summary>
Public Sub PutTeki1_1_Te44_E_Val1_1_4(ByVal Kazu1 As Integer)

    '使用されていなければ
    If (ch_Teki1_1_Te44_E_Val1_1_4_active(Kazu1) = 0) Then
        '位置をセット
        ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) = ch_Teki1_1_Px(E_Val1_1.Te44) + (10 - 6)
        ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) = ch_Teki1_1_Py(E_Val1_1.Te44) + (10 + 66)
        '移動量をセット
        ch_Teki1_1_Te44_E_Val1_1_4_dx(Kazu1) = 25 + m_Back_No
        ch_Teki1_1_Te44_E_Val1_1_4_dy(Kazu1) = 25 + m_Back_No
        '方向をセット
        ch_Teki1_1_Te44_E_Val1_1_4_dr(Kazu1) = 1.1344640137963142
        ch_Teki1_1_Te44_E_Val1_1_4_drt(Kazu1) = 0
        '加速回数
        ch_Teki1_1_Te44_E_Val1_1_4_acnt(Kazu1) = 0
        '発射タイマーを初期化
        ch_Teki1_1_Te44_E_Val1_1_4_cnt = 0
        '使用中
        ch_Teki1_1_Te44_E_Val1_1_4_active(Kazu1) = 1
    End If
End Sub


''' <summary>
''' Uses the same enemy-44 gate and the same 1-to-7 slot schedule with a wrap at 40, on this
''' pattern's own counter.
''' </summary>
Public Sub SetTeki1_1_Te44_E_Val1_1_4()

    If (ch_Teki1_1_BonBon(E_Val1_1.Te44) = 0 And
        ch_Teki1_1_Px(E_Val1_1.Te44) >= -300 And
        ch_Teki1_1_Px(E_Val1_1.Te44) <= B1280 - 60) Then
        '発射タイマー増やす
        ch_Teki1_1_Te44_E_Val1_1_4_cnt = ch_Teki1_1_Te44_E_Val1_1_4_cnt + 1
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt = 1) Then
            PutTeki1_1_Te44_E_Val1_1_4(0)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt = 2) Then
            PutTeki1_1_Te44_E_Val1_1_4(1)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt = 3) Then
            PutTeki1_1_Te44_E_Val1_1_4(2)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt = 4) Then
            PutTeki1_1_Te44_E_Val1_1_4(3)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt = 5) Then
            PutTeki1_1_Te44_E_Val1_1_4(4)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt = 6) Then
            PutTeki1_1_Te44_E_Val1_1_4(5)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt = 7) Then
            PutTeki1_1_Te44_E_Val1_1_4(6)
        End If
        If (ch_Teki1_1_Te44_E_Val1_1_4_cnt >= 40) Then
            ch_Teki1_1_Te44_E_Val1_1_4_cnt = 0
        End If
    End If

End Sub

''' <summary>
''' Moves and hit-tests the third Te44 pattern's slots. A slot is freed only when it crosses the
''' bounds, never on a hit.
''' </summary>
Public Sub MoveTeki1_1_Te44_E_Val1_1_4()
    Dim Kazu1 As Integer

    For Kazu1 = 0 To ch_Teki1_1_Te44_E_Val1_1_4_MAX
        '使用中？
        If (ch_Teki1_1_Te44_E_Val1_1_4_active(Kazu1) = 1) Then

            '移動
            ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) = ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) + CInt(ch_Teki1_1_Te44_E_Val1_1_4_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te44_E_Val1_1_4_dr(Kazu1)))
            ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) = ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) + CInt(ch_Teki1_1_Te44_E_Val1_1_4_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te44_E_Val1_1_4_dr(Kazu1)))

        End If

        '画面外に出たら
        If (ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) <= -30 Or ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) >= B1280 + 30 Or ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) <= -60 Or ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) >= B720 + 60) Then
            '位置を消す
            ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) = -5550
            ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) = -5550
            '移動量を消す
            ch_Teki1_1_Te44_E_Val1_1_4_dx(Kazu1) = 0
            ch_Teki1_1_Te44_E_Val1_1_4_dy(Kazu1) = 0
            '不使用中にする
            ch_Teki1_1_Te44_E_Val1_1_4_active(Kazu1) = 0
        End If

        '画面内にあれば
        If (ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) > 0) Then
            '自キャラ
            'パーフェクトガードでなく、攻撃無効でなければ
            If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                'キャラの領域にあれば
                If (ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te44_E_Val1_1_4_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                    If (ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te44_E_Val1_1_4_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                        '自キャラに当たった
                        ch_Jiki1_1_BonBon = 1
                    End If
                End If
            End If
        End If
    Next

End Sub

''' <summary>
''' Zeroes every slot of the first Te46 pattern and its counter, leaving each slot inactive at (0,
''' 0), which the hit gate ignores.
''' </summary>
Public Sub InitTeki1_1_Te46_E_Val1_1_0()
    Dim Kazu1 As Integer

    '工程数分
    For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_0_MAX
        '位置を消す
        ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) = 0
        ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) = 0
        '移動量を消す
        ch_Teki1_1_Te46_E_Val1_1_0_dx(Kazu1) = 0
        ch_Teki1_1_Te46_E_Val1_1_0_dy(Kazu1) = 0
        '方向を消す
        ch_Teki1_1_Te46_E_Val1_1_0_dr(Kazu1) = 0
        ch_Teki1_1_Te46_E_Val1_1_0_drt(Kazu1) = 0
        '加速回数を消す
        ch_Teki1_1_Te46_E_Val1_1_0_acnt(Kazu1) = 0
        '使用されていない
        ch_Teki1_1_Te46_E_Val1_1_0_active(Kazu1) = 0
    Next
    'モードのカウンターを消す
    ch_Teki1_1_Te46_E_Val1_1_0_cnt = 0
End Sub

''' <summary>
''' Starts 210 to the left of and 106 below enemy 46's Px and Py, with a base speed of 40. At
''' 2.2689280275926285 rad (130 degrees) and m_Back_No 0, each Move adds CInt(40 × -0.6428) = -26 to
''' x and CInt(40 × 0.7660) = 31 to y, so x decreases.
''' </summary>
Public Sub PutTeki1_1_Te46_E_Val1_1_0(ByVal Kazu1 As Integer)

    '使用されていなければ
    If (ch_Teki1_1_Te46_E_Val1_1_0_active(Kazu1) = 0) Then
        '位置をセット
        ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) = ch_Teki1_1_Px(E_Val1_1.Te46) + (10 - 220)
        ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) = ch_Teki1_1_Py(E_Val1_1.Te46) + (10 + 96)
        '移動量をセット
        ch_Teki1_1_Te46_E_Val1_1_0_dx(Kazu1) = 40 + m_Back_No
        ch_Teki1_1_Te46_E_Val1_1_0_dy(Kazu1) = 40 + m_Back_No
        '方向をセット
        ch_Teki1_1_Te46_E_Val1_1_0_dr(Kazu1) = 2.2689280275926285
        ch_Teki1_1_Te46_E_Val1_1_0_drt(Kazu1) = 0
        '加速回数
        ch_Teki1_1_Te46_E_Val1_1_0_acnt(Kazu1) = 0
        '発射タイマーを初期化
        ch_Teki1_1_Te46_E_Val1_1_0_cnt = 0
        '使用中
        ch_Teki1_1_Te46_E_Val1_1_0_active(Kazu1) = 1
    End If
End Sub


Public Sub SetTeki1_1_Te46_E_Val1_1_0()

    ' Unlike the Te44 gates, the upper limit here is B1280 + 60, so enemy 46 may fire from farther
    ' right than enemy 44.
    If (ch_Teki1_1_BonBon(E_Val1_1.Te46) = 0 And
        ch_Teki1_1_Px(E_Val1_1.Te46) >= -300 And
        ch_Teki1_1_Px(E_Val1_1.Te46) <= B1280 + 60) Then
        '発射タイマー増やす
        ch_Teki1_1_Te46_E_Val1_1_0_cnt = ch_Teki1_1_Te46_E_Val1_1_0_cnt + 1
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt = 1) Then
            PutTeki1_1_Te46_E_Val1_1_0(0)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt = 2) Then
            PutTeki1_1_Te46_E_Val1_1_0(1)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt = 3) Then
            PutTeki1_1_Te46_E_Val1_1_0(2)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt = 4) Then
            PutTeki1_1_Te46_E_Val1_1_0(3)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt = 5) Then
            PutTeki1_1_Te46_E_Val1_1_0(4)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt = 6) Then
            PutTeki1_1_Te46_E_Val1_1_0(5)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt = 7) Then
            PutTeki1_1_Te46_E_Val1_1_0(6)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_0_cnt >= 40) Then
            ch_Teki1_1_Te46_E_Val1_1_0_cnt = 0
        End If
    End If

End Sub

''' <summary>
''' Same move, retire and hit sequence as the Te44 patterns. Shots heading toward smaller x are
''' retired once x reaches -30 or less.
''' </summary>
Public Sub MoveTeki1_1_Te46_E_Val1_1_0()
    Dim Kazu1 As Integer

    For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_0_MAX
        '使用中？
        If (ch_Teki1_1_Te46_E_Val1_1_0_active(Kazu1) = 1) Then

            '移動
            ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) = ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) + CInt(ch_Teki1_1_Te46_E_Val1_1_0_dx(Kazu1) * Math.Cos(ch_Teki1_1_Te46_E_Val1_1_0_dr(Kazu1)))
            ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) = ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) + CInt(ch_Teki1_1_Te46_E_Val1_1_0_dy(Kazu1) * Math.Sin(ch_Teki1_1_Te46_E_Val1_1_0_dr(Kazu1)))

        End If

        '画面外に出たら
        If (ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) <= -30 Or ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) >= B1280 + 30 Or ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) <= -60 Or ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) >= B720 + 60) Then
            '位置を消す
            ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) = -5550
            ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) = -5550
            '移動量を消す
            ch_Teki1_1_Te46_E_Val1_1_0_dx(Kazu1) = 0
            ch_Teki1_1_Te46_E_Val1_1_0_dy(Kazu1) = 0
            '不使用中にする
            ch_Teki1_1_Te46_E_Val1_1_0_active(Kazu1) = 0
        End If

        '画面内にあれば
        If (ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) > 0) Then
            '自キャラ
            'パーフェクトガードでなく、攻撃無効でなければ
            If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                'キャラの領域にあれば
                If (ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te46_E_Val1_1_0_x(Kazu1) + 5 <= ch_Jiki1_1_Px + 80) Then
                    If (ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te46_E_Val1_1_0_y(Kazu1) + 5 <= ch_Jiki1_1_Py + 40) Then
                        '自キャラに当たった
                        ch_Jiki1_1_BonBon = 1
                    End If
                End If
            End If
        End If
    Next

End Sub

''' <summary>
''' Clears the second Te46 pattern's slots and its counter so Put treats every slot as free.
''' </summary>
Public Sub InitTeki1_1_Te46_E_Val1_1_1()
    Dim Kazu1 As Integer

    '工程数分
    For Kazu1 = 0 To ch_Teki1_1_Te46_E_Val1_1_1_MAX
        '位置を消す
        ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) = 0
        ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) = 0
        '移動量を消す
        ch_Teki1_1_Te46_E_Val1_1_1_dx(Kazu1) = 0
        ch_Teki1_1_Te46_E_Val1_1_1_dy(Kazu1) = 0
        '方向を消す
        ch_Teki1_1_Te46_E_Val1_1_1_dr(Kazu1) = 0
        ch_Teki1_1_Te46_E_Val1_1_1_drt(Kazu1) = 0
        '加速回数を消す
        ch_Teki1_1_Te46_E_Val1_1_1_acnt(Kazu1) = 0
        '使用されていない
        ch_Teki1_1_Te46_E_Val1_1_1_active(Kazu1) = 0
    Next
    'モードのカウンターを消す
    ch_Teki1_1_Te46_E_Val1_1_1_cnt = 0
End Sub

''' <summary>
''' Shares the first Te46 pattern's start offset and speed. At 2.0943951023931957 rad (120 degrees)
''' and m_Back_No 0, each step is CInt(40 × -0.5) = -20 in x and CInt(40 × 0.8660) = 35 in y.
''' </summary>
Public Sub PutTeki1_1_Te46_E_Val1_1_1(ByVal Kazu1 As Integer)

    '使用されていなければ
    If (ch_Teki1_1_Te46_E_Val1_1_1_active(Kazu1) = 0) Then
        '位置をセット
        ch_Teki1_1_Te46_E_Val1_1_1_x(Kazu1) = ch_Teki1_1_Px(E_Val1_1.Te46) + (10 - 220)
        ch_Teki1_1_Te46_E_Val1_1_1_y(Kazu1) = ch_Teki1_1_Py(E_Val1_1.Te46) + (10 + 96)
        '移動量をセット
        ch_Teki1_1_Te46_E_Val1_1_1_dx(Kazu1) = 40 + m_Back_No
        ch_Teki1_1_Te46_E_Val1_1_1_dy(Kazu1) = 40 + m_Back_No
        '方向をセット
        ch_Teki1_1_Te46_E_Val1_1_1_dr(Kazu1) = 2.0943951023931957
        ch_Teki1_1_Te46_E_Val1_1_1_drt(Kazu1) = 0
        '加速回数
        ch_Teki1_1_Te46_E_Val1_1_1_acnt(Kazu1) = 0
        '発射タイマーを初期化
        ch_Teki1_1_Te46_E_Val1_1_1_cnt = 0
        '使用中
        ch_Teki1_1_Te46_E_Val1_1_1_active(Kazu1) = 1
    End If
End Sub


''' <summary>
''' Applies the enemy-46 gate and hands out slots 0 to 6 of this pattern's arrays as the count
''' reaches 1 to 7. Each free slot Put fills drops the count back to 0.
''' </summary>
Public Sub SetTeki1_1_Te46_E_Val1_1_1()

    If (ch_Teki1_1_BonBon(E_Val1_1.Te46) = 0 And
        ch_Teki1_1_Px(E_Val1_1.Te46) >= -300 And
        ch_Teki1_1_Px(E_Val1_1.Te46) <= B1280 + 60) Then
        '発射タイマー増やす
        ch_Teki1_1_Te46_E_Val1_1_1_cnt = ch_Teki1_1_Te46_E_Val1_1_1_cnt + 1
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt = 1) Then
            PutTeki1_1_Te46_E_Val1_1_1(0)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt = 2) Then
            PutTeki1_1_Te46_E_Val1_1_1(1)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt = 3) Then
            PutTeki1_1_Te46_E_Val1_1_1(2)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt = 4) Then
            PutTeki1_1_Te46_E_Val1_1_1(3)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt = 5) Then
            PutTeki1_1_Te46_E_Val1_1_1(4)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt = 6) Then
            PutTeki1_1_Te46_E_Val1_1_1(5)
        End If
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt = 7) Then
            PutTeki1_1_Te46_E_Val1_1_1(6)
        End If
        ' When no free slot resets the count, it wraps from 40 to 0 so the schedule comes round
        ' again.
        If (ch_Teki1_1_Te46_E_Val1_1_1_cnt >= 40) Then
            ch_Teki1_1_Te46_E_Val1_1_1_cnt = 0
        End If
    End If

End Sub

End Class
