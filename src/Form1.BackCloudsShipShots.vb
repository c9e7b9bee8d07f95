' Advances the background, cloud, ship and ship-shot state once per step, driven by the shared
' counters m_GameTime and m_Back_No. Routines that script a timeline test m_GameTime against exact
' values, so each must run once per step or its windows are skipped. The cloud and shot pools
' reuse fixed slots through an Active flag of 0 or 1, and free slots are parked far off screen.
' These routines only change positions, speeds and counters. Shot hits are recorded as Stb and
' bonbon flags for other code to act on.
Option Explicit On

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' One generator shared by both cloud pools for respawn heights and speeds, so the values each
    ''' pool gets depend on call order.
    ''' </summary>
    Private Shared ReadOnly s_KumoRnd As New Random()


    ''' <summary>
    ''' Picks the horizontal speed of the far mountain layer from the stage number m_Back_No and the
    ''' time, then scrolls the layer left and wraps it.
    ''' </summary>
    Private Sub MoveBack1_1()  '通常の背景移動 遠景の山地形用（センターの山）
        If m_GameTime = 200 Then
            ch_Back1_1_Px = 0
            ch_Back1_1_Py = 0
        End If
        ' Stage 3 speed is set only inside ticks 4001-6000, and outside that window Dx keeps its
        ' last value. In 5501-5999 it ramps; at tick 5999, -10 - 49.8 = -59.8, which CInt rounds
        ' to -60.
        If m_GameTime >= 4001 And m_GameTime <= 6000 Then
            If m_Back_No = 3 And m_GameTime >= 5501 And m_GameTime <= 5999 Then
                ch_Back1_1_Dx = CInt(-10 - ((m_GameTime - 5501) * 0.1))
            ElseIf m_Back_No = 3 Then
                ch_Back1_1_Dx = -10
            End If
        End If
        ' Stages 1 and 2 use a base speed of -20. The ramps reach CInt(-119.8) = -120 at tick 1999
        ' for stage 1 and CInt(-119.6) = -120 at tick 3999 for stage 2.
        If m_Back_No = 1 And m_GameTime >= 1001 And m_GameTime <= 1999 Then
            ch_Back1_1_Dx = CInt(-20 - ((m_GameTime - 1001) * 0.1))
        ElseIf m_Back_No = 2 And m_GameTime >= 3501 And m_GameTime <= 3999 Then
            ch_Back1_1_Dx = CInt(-20 - ((m_GameTime - 3501) * 0.2))
        ElseIf m_Back_No = 1 Or m_Back_No = 2 Then
            ch_Back1_1_Dx = -20
        End If
        ' Stages 4 and 5 crawl at -2, and their ramps end at -52 (tick 7999) and -102 (tick 9999).
        ' Any other stage number, such as 6, leaves Dx as it was.
        If m_Back_No = 4 And m_GameTime >= 7501 And m_GameTime <= 7999 Then
            ch_Back1_1_Dx = CInt(-2 - ((m_GameTime - 7501) * 0.1))
        ElseIf m_Back_No = 5 And m_GameTime >= 9001 And m_GameTime <= 9999 Then
            ch_Back1_1_Dx = CInt(-2 - ((m_GameTime - 9001) * 0.1))
        ElseIf m_Back_No = 4 Or m_Back_No = 5 Then
            ch_Back1_1_Dx = -2
        End If

        ch_Back1_1_Px = ch_Back1_1_Px + ch_Back1_1_Dx
        ' The wrap sets Px to 0 instead of adding B1280, so any distance past -B1280 is dropped.
        ' For example, Px of -B1280+10 with Dx -20 becomes 0, not -10.
        If ch_Back1_1_Px <= -B1280 Then
            ch_Back1_1_Px = 0
        End If
    End Sub

    ''' <summary>
    ''' Parks every slot from 0 to ch_Kumo1_1_0_MAX inclusive, so the arrays need MAX+1 entries, far
    ''' off screen with zero speed and Active 0. The next MoveKumo1_1_0 call then respawns them all.
    ''' </summary>
    Public Sub InitKumo1_1_0()
        For i As Integer = 0 To ch_Kumo1_1_0_MAX
            ch_Kumo1_1_0_Px(i) = -2550
            ch_Kumo1_1_0_Py(i) = -5550
            ch_Kumo1_1_0_Dx(i) = 0
            ch_Kumo1_1_0_Dy(i) = 0
            ch_Kumo1_1_0_Drt(i) = 0
            ch_Kumo1_1_0_Dr(i) = 0
            ch_Kumo1_1_0_Active(i) = 0
        Next i
    End Sub
    Public Sub MoveKumo1_1_0() '雲1_1_0の移動
        ' Clouds move only in stages 1 and 2, and in any other stage active clouds stay frozen
        ' where they are.
        If m_Back_No = 1 Or m_Back_No = 2 Then
            For i As Integer = 0 To ch_Kumo1_1_0_MAX
                ' An inactive slot respawns just right of the screen and is moved in the same
                ' pass, so a slot freed in one call is back in use on the next.
                If ch_Kumo1_1_0_Active(i) = 0 Then
                    ch_Kumo1_1_0_Px(i) = B1280 + 100
                    ' Next(350) gives 0-349, so the height is -120 to 229. Next(82) gives 0-81, so
                    ' Dx is -30 to -111 pixels per call.
                    ch_Kumo1_1_0_Py(i) = s_KumoRnd.Next(350) - 120
                    ch_Kumo1_1_0_Dx(i) = -s_KumoRnd.Next(82) - 30
                    ch_Kumo1_1_0_Dy(i) = 0
                    ch_Kumo1_1_0_Drt(i) = 0
                    ch_Kumo1_1_0_Dr(i) = 0
                    ch_Kumo1_1_0_Active(i) = 1
                End If
                If ch_Kumo1_1_0_Active(i) = 1 Then
                    ch_Kumo1_1_0_Px(i) = ch_Kumo1_1_0_Px(i) + ch_Kumo1_1_0_Dx(i)
                    ' Dy is set to 0 at spawn, so in practice only the left bound ends a cloud. At
                    ' Dx -30, a cloud from B1280+100 crosses -300 after (B1280+400)/30 calls.
                    If ch_Kumo1_1_0_Px(i) <= -300 Or ch_Kumo1_1_0_Px(i) >= B1280 + 300 _
                    Or ch_Kumo1_1_0_Py(i) <= -300 Or ch_Kumo1_1_0_Py(i) >= B720 + 300 Then
                        ch_Kumo1_1_0_Active(i) = 0
                    End If
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Parks the second cloud pool the same way as InitKumo1_1_0.
    ''' </summary>
    Public Sub InitKumo1_1_1()
        For i As Integer = 0 To ch_Kumo1_1_1_MAX
            ch_Kumo1_1_1_Px(i) = -2550
            ch_Kumo1_1_1_Py(i) = -5550
            ch_Kumo1_1_1_Dx(i) = 0
            ch_Kumo1_1_1_Dy(i) = 0
            ch_Kumo1_1_1_Drt(i) = 0
            ch_Kumo1_1_1_Dr(i) = 0
            ch_Kumo1_1_1_Active(i) = 0
        Next i
    End Sub
    Public Sub MoveKumo1_1_1() '雲1_1_1の移動。夜空の星用なので未登録
        If m_Back_No = 1 Or m_Back_No = 2 Then
            For i As Integer = 0 To ch_Kumo1_1_1_MAX
                If ch_Kumo1_1_1_Active(i) = 0 Then
                    ch_Kumo1_1_1_Px(i) = B1280 + 100
                    ' This pool spawns lower than the first, since Next(220)+400 gives 400 to 619.
                    ' Its speed range and exit bounds match MoveKumo1_1_0.
                    ch_Kumo1_1_1_Py(i) = s_KumoRnd.Next(220) + 400
                    ch_Kumo1_1_1_Dx(i) = -s_KumoRnd.Next(82) - 30
                    ch_Kumo1_1_1_Dy(i) = 0
                    ch_Kumo1_1_1_Drt(i) = 0
                    ch_Kumo1_1_1_Dr(i) = 0
                    ch_Kumo1_1_1_Active(i) = 1
                End If
                If ch_Kumo1_1_1_Active(i) = 1 Then
                    ch_Kumo1_1_1_Px(i) = ch_Kumo1_1_1_Px(i) + ch_Kumo1_1_1_Dx(i)
                    If ch_Kumo1_1_1_Px(i) <= -300 Or ch_Kumo1_1_1_Px(i) >= B1280 + 300 _
                    Or ch_Kumo1_1_1_Py(i) <= -300 Or ch_Kumo1_1_1_Py(i) >= B720 + 300 Then
                        ch_Kumo1_1_1_Active(i) = 0
                    End If
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Scripts a background sprite that darts in from the left and spins, once in stage 1 (ticks
    ''' 200-300) and once in stage 6 (ticks 10200-10300).
    ''' </summary>
    Private Sub MoveJBack0_1() '丸で通過場面
        If m_Back_No = 1 Then
            If m_GameTime = 200 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = -300
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            ' Stage 1 trace: starting at -300, 40 ticks of +12 reach 180, 10 ticks of +6 reach
            ' 240, and 50 ticks of -12 end at -360, so the sprite backs out the way it came. Py is
            ' reset to the same centre on each tick.
            If m_GameTime >= 201 And m_GameTime <= 240 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = ch_Back0_1_Px + 12
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            If m_GameTime >= 241 And m_GameTime <= 250 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = ch_Back0_1_Px + 6
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            If m_GameTime >= 251 And m_GameTime <= 300 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = ch_Back0_1_Px - 12
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            ' Both timelines share one spin. Sxyt counts 1 to 20 and wraps, and its four 5-step
            ' phases move Sx1_1/Sy1_1 by +30, -30, -30, +30 while the _2 pair mirrors them. So
            ' they sit 30 above their start after step 5, 30 below after step 15, and back at the
            ' start after step 20.
            If m_GameTime >= 200 And m_GameTime <= 300 Then 'ぐるぐる回す 角度ステップが6°
                'ch_Teki1_1_Sxyt1(i) 0〜20 までで一周を表し、1/2(丁度0°)と1/4(丁度90°)が画像を縦横に変形する瞬間
                '測量でなく感覚を優先
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 = ch_Back0_1_Sxyt1_1 + 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 + 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 + 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 - 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 - 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 - 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 - 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 + 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 + 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 - 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 - 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 + 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 + 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 + 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 + 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 - 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 - 6
                End If
                ' The reset is checked after the phases, so step 20 still gets its +6 before the
                ' counter returns to 0.
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                ' BkfCt runs the same 20-step cycle. BkfCnt climbs by 1 on steps 1-10 and falls by
                ' 1 on steps 11-20, so it peaks 10 above its start and returns to it.
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 = ch_Back0_1_BkfCt1_1 + 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 = ch_Back0_1_BkfCnt1_1 + 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 = ch_Back0_1_BkfCnt1_1 - 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If

        If m_Back_No = 6 Then 'Delete
            If m_GameTime = 10200 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = -300
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            ' Stage 6 trace: starting at -300, 40 ticks of +16 reach 340, 10 of +8 reach 420, and
            ' 50 of +26 reach 1720, so this pass leaves to the right instead of backing out.
            If m_GameTime >= 10201 And m_GameTime <= 10240 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = ch_Back0_1_Px + 16
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            If m_GameTime >= 10241 And m_GameTime <= 10250 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = ch_Back0_1_Px + 8
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            If m_GameTime >= 10251 And m_GameTime <= 10300 Then 'ちょっと勢いよく登場
                ch_Back0_1_Px = ch_Back0_1_Px + 26
                ch_Back0_1_Py = CInt((B720 - 100) / 2)
            End If

            ' As in stage 1, the spin window includes the placement tick, here 10200.
            If m_GameTime >= 10200 And m_GameTime <= 10300 Then 'ぐるぐる回す 角度ステップが6°
                'ch_Teki1_1_Sxyt1(i) 0〜20 までで一周を表し、1/2(丁度0°)と1/4(丁度90°)が画像を縦横に変形する瞬間
                '測量でなく感覚を優先
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 = ch_Back0_1_Sxyt1_1 + 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 + 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 + 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 - 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 - 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 - 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 - 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 + 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 + 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 - 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 - 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 + 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 + 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 = ch_Back0_1_Sx1_1 + 6
                    ch_Back0_1_Sy1_1 = ch_Back0_1_Sy1_1 + 6
                    ch_Back0_1_Sx1_2 = ch_Back0_1_Sx1_2 - 6
                    ch_Back0_1_Sy1_2 = ch_Back0_1_Sy1_2 - 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 = ch_Back0_1_BkfCt1_1 + 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 = ch_Back0_1_BkfCnt1_1 + 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 = ch_Back0_1_BkfCnt1_1 - 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the ship by Dx/Dy, clamps it to its allowed box and advances its BkfCnt cycle, but
    ''' only while ch_Jiki1_1_Active is 1.
    ''' </summary>
    Private Sub MoveJiki1_1() '1_1の移動
        If ch_Jiki1_1_Active = 1 Then 'Deleteされないまで
            If m_GameTime = 200 Then 'ちょっと勢いよく登場
                ch_Jiki1_1_Px = -200
                ch_Jiki1_1_Py = CInt((B720 - 40) / 2)
            End If
            ' Twenty ticks at +5 move the ship 100 pixels right, and from tick 221 Dx is 0.
            ' Neither Dx nor Dy is otherwise set here, so whatever values they hold are applied on
            ' each tick.
            If m_GameTime >= 201 And m_GameTime <= 220 Then 'ちょっと勢いよく登場
                ch_Jiki1_1_Dx = 5
            End If
            If m_GameTime = 221 Then 'ちょっと勢いよく登場後止まる
                ch_Jiki1_1_Dx = 0
            End If
            ch_Jiki1_1_Px = ch_Jiki1_1_Px + ch_Jiki1_1_Dx
            ch_Jiki1_1_Py = ch_Jiki1_1_Py + ch_Jiki1_1_Dy
            'Jiki1_1の座標を制限する
            If ch_Jiki1_1_Px <= 0 Then ch_Jiki1_1_Px = 0 'x
            If ch_Jiki1_1_Px >= B1280 - 940 Then ch_Jiki1_1_Px = B1280 - 940
            If ch_Jiki1_1_Py <= 100 Then ch_Jiki1_1_Py = 100 'y
            If ch_Jiki1_1_Py >= B720 - 40 - 100 Then ch_Jiki1_1_Py = B720 - 40 - 100

            ' Runs the same 0-10-0 BkfCnt cycle as the background sprite, with the ship's own
            ' counters.
            If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCt1_1 = ch_Jiki1_1_BkfCt1_1 + 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 + 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 - 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 20 Then ch_Jiki1_1_BkfCt1_1 = 0
        End If
    End Sub

    ''' <summary>
    ''' m_Suu is untyped and converted with CInt at each use. A slot that is still active is left
    ''' alone, so its turn in the volley is skipped rather than reused.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_1(m_Suu)
        If ch_Jiki1_1_Shot1_1_Active(CInt(m_Suu)) = 0 Then
            ch_Jiki1_1_Shot1_1_Px(CInt(m_Suu)) = ch_Jiki1_1_Px + 50
            ch_Jiki1_1_Shot1_1_Py(CInt(m_Suu)) = ch_Jiki1_1_Py
            ch_Jiki1_1_Shot1_1_Stf(CInt(m_Suu)) = 1
            ch_Jiki1_1_Shot1_1_Active(CInt(m_Suu)) = 1
        End If
    End Sub
    Private Sub MoveJiki1_1Shot1_1() 'ショットの移動
        ' While Py_Ft is 1, Py_St counts up once per call and places one shot every 2 ticks, slots
        ' 1 to 18 at 2, 4, and so on to 36, then wraps to 0. The increment comes before the tests,
        ' so the first value seen after a wrap is 1, and slot 0 is placed only when the counter
        ' enters at -1.
        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
            ch_Jiki1_1_Shot1_1_Py_St = ch_Jiki1_1_Shot1_1_Py_St + 1
            If ch_Jiki1_1_Shot1_1_Py_St = 0 Then PutJiki1_1Shot1_1(0)
            If ch_Jiki1_1_Shot1_1_Py_St = 2 Then PutJiki1_1Shot1_1(1)
            If ch_Jiki1_1_Shot1_1_Py_St = 4 Then PutJiki1_1Shot1_1(2)
            If ch_Jiki1_1_Shot1_1_Py_St = 6 Then PutJiki1_1Shot1_1(3)
            If ch_Jiki1_1_Shot1_1_Py_St = 8 Then PutJiki1_1Shot1_1(4)
            If ch_Jiki1_1_Shot1_1_Py_St = 10 Then PutJiki1_1Shot1_1(5)
            If ch_Jiki1_1_Shot1_1_Py_St = 12 Then PutJiki1_1Shot1_1(6)
            If ch_Jiki1_1_Shot1_1_Py_St = 14 Then PutJiki1_1Shot1_1(7)
            If ch_Jiki1_1_Shot1_1_Py_St = 16 Then PutJiki1_1Shot1_1(8)
            If ch_Jiki1_1_Shot1_1_Py_St = 18 Then PutJiki1_1Shot1_1(9)
            If ch_Jiki1_1_Shot1_1_Py_St = 20 Then PutJiki1_1Shot1_1(10)
            If ch_Jiki1_1_Shot1_1_Py_St = 22 Then PutJiki1_1Shot1_1(11)
            If ch_Jiki1_1_Shot1_1_Py_St = 24 Then PutJiki1_1Shot1_1(12)
            If ch_Jiki1_1_Shot1_1_Py_St = 26 Then PutJiki1_1Shot1_1(13)
            If ch_Jiki1_1_Shot1_1_Py_St = 28 Then PutJiki1_1Shot1_1(14)
            If ch_Jiki1_1_Shot1_1_Py_St = 30 Then PutJiki1_1Shot1_1(15)
            If ch_Jiki1_1_Shot1_1_Py_St = 32 Then PutJiki1_1Shot1_1(16)
            If ch_Jiki1_1_Shot1_1_Py_St = 34 Then PutJiki1_1Shot1_1(17)
            If ch_Jiki1_1_Shot1_1_Py_St = 36 Then PutJiki1_1Shot1_1(18)
            If ch_Jiki1_1_Shot1_1_Py_St >= 36 Then ch_Jiki1_1_Shot1_1_Py_St = 0
        End If
        ' Shots fly right at 40 pixels per tick. Once Px reaches B1280+100, the slot is parked at
        ' -5550 and freed for PutJiki1_1Shot1_1.
        For i As Integer = 0 To 18
            If ch_Jiki1_1_Shot1_1_Active(i) <> 0 Then
                ch_Jiki1_1_Shot1_1_Dx(i) = 40
                ch_Jiki1_1_Shot1_1_Dy(i) = 0
                ch_Jiki1_1_Shot1_1_Px(i) = ch_Jiki1_1_Shot1_1_Px(i) + ch_Jiki1_1_Shot1_1_Dx(i)
                ch_Jiki1_1_Shot1_1_Py(i) = ch_Jiki1_1_Shot1_1_Py(i) + ch_Jiki1_1_Shot1_1_Dy(i)
            End If
            If ch_Jiki1_1_Shot1_1_Px(i) >= B1280 + 100 Then
                ch_Jiki1_1_Shot1_1_Px(i) = -5550
                ch_Jiki1_1_Shot1_1_Py(i) = -5550
                ch_Jiki1_1_Shot1_1_Active(i) = 0
            End If
            ' A hit only sets flags. The shot stays active and keeps flying; DisplayImage reads Stb
            ' on the next tick, destroys enemy j and clears it. The shot box is Px to Px+30 by Py to
            ' Py+30. The enemy box is Px-40 to Px+30 by Py to Py+60, and enemies beyond B1280+100
            ' are skipped.
            For j As Integer = 0 To ch_Teki1_1_MAX
                If ch_Teki1_1_Px(j) <= B1280 + 100 And
                    ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) - 40 And
                    ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And
                    ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And
                    ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                    ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                End If
            Next j
            ' The second test covers each enemy's M_Val objects, checked only where x <=
            ' B1280-300, with a box from x-10 to x+40 by y to y+30. For example, a shot at (500,
            ' 300) and an object at (520, 310) give 530 >= 510, 500 <= 560, 330 >= 310 and 300 <=
            ' 340, which is a hit.
            For j As Integer = 0 To ch_Teki1_1_MAX
                For k As Integer = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                    If ch_Teki1_1_M_Val1_1_0_x(j, k) <= B1280 - 300 And
                    ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_0_x(j, k) - 10 And
                    ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_M_Val1_1_0_x(j, k) + 40 And
                    ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_0_y(j, k) And
                    ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_M_Val1_1_0_y(j, k) + 30 Then
                        ch_Teki1_1_M_Val1_1_0_bonbon(j, k) = 1
                        ' Besides marking the object in bonbon, a hit on an object of enemy j sets
                        ' the same Stb(i, j) flag that a direct hit on j sets.
                        ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                    End If
                Next k
            Next j
        Next i
    End Sub


End Class
