' Runs the timed set-up for stage patterns 4, 5 and 6. Each method compares the shared counter
' m_GameTime with fixed tick values and, on an exact match, calls PutTeki1_1p, InitData1_1 or the
' InitTeki1_1_ routines. The methods keep no state of their own: they read m_GameTime and write
' only m_Back_No. Because every test is an exact equality, a call happens only if the method runs
' while m_GameTime holds exactly that value, and a skipped value means its calls never run.
' Put_Game_No_4 covers ticks 6202 to 7731, Put_Game_No_5 repeats that schedule 2000 ticks later,
' and Put_Game_No_6 acts only at tick 10202.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------


    Public Sub Put_Game_No_4()

        ' Put_Game_No_4 does nothing unless m_GameTime equals one of its literal ticks, 6202
        ' through 7731. On tick 6202, m_Back_No is set to 4 first and InitData1_1 runs after it,
        ' both in the same call.
        If m_GameTime = 6202 Then
            m_Back_No = 4             'パターン番号設定
            InitData1_1()
        End If

        ' Six pairs, ten ticks apart from 6220 to 6270, pass first arguments 0 through 11. Each
        ' pair uses B1280 + 10 and -10 and sits 270 either side of (B720 - 30) / 2. That division
        ' gives a Double and CInt rounds halves to even, so if B720 - 30 were 691, then 345.5 +
        ' 270 = 615.5 would become 616, and 345.5 - 270 = 75.5 would become 76.
        If m_GameTime = 6220 Then
            PutTeki1_1p(0, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(1, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 6230 Then
            PutTeki1_1p(2, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(3, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 6240 Then
            PutTeki1_1p(4, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(5, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 6250 Then
            PutTeki1_1p(6, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(7, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 6260 Then
            PutTeki1_1p(8, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(9, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 6270 Then
            PutTeki1_1p(10, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(11, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If

        ' Single calls from 6301 to 6621 pass first arguments 20 to 31 with B1280 + 100. Their
        ' offsets from the centre are built as sums: at 6381 the offset is -50 - 131 = -181, and
        ' at 6421 it is -50 + 101 = 51.
        If m_GameTime = 6301 Then PutTeki1_1p(20, B1280 + 100, CInt((B720 - 30) / 2), -4, 0)
        ' When two statements test the same tick, both run on that call in source order, so 6321
        ' passes 21 and 22 at 50 either side of the centre.
        If m_GameTime = 6321 Then PutTeki1_1p(21, B1280 + 100, CInt((B720 - 30) / 2 - 50), -4, 0)
        If m_GameTime = 6321 Then PutTeki1_1p(22, B1280 + 100, CInt((B720 - 30) / 2 + 50), -4, 0)
        If m_GameTime = 6361 Then PutTeki1_1p(23, B1280 + 100, CInt((B720 - 30) / 2 - 131), -4, 0)
        If m_GameTime = 6381 Then PutTeki1_1p(24, B1280 + 100, CInt((B720 - 30) / 2 - 50 - 131), -4, 0)
        If m_GameTime = 6391 Then PutTeki1_1p(25, B1280 + 100, CInt((B720 - 30) / 2 + 50 - 131), -4, 0)
        If m_GameTime = 6401 Then PutTeki1_1p(26, B1280 + 100, CInt((B720 - 30) / 2 + 101), -4, 0)
        If m_GameTime = 6421 Then PutTeki1_1p(27, B1280 + 100, CInt((B720 - 30) / 2 - 50 + 101), -4, 0)
        If m_GameTime = 6441 Then PutTeki1_1p(28, B1280 + 100, CInt((B720 - 30) / 2 + 50 + 101), -4, 0)
        If m_GameTime = 6481 Then PutTeki1_1p(29, B1280 + 100, CInt((B720 - 30) / 2), -4, 0)
        ' First arguments 24 and 25 were already passed at 6381 and 6391. Here they are passed
        ' again on one tick, with offsets -100 and +100.
        If m_GameTime = 6521 Then PutTeki1_1p(24, B1280 + 100, CInt((B720 - 30) / 2 - 100), -4, 0)
        If m_GameTime = 6521 Then PutTeki1_1p(25, B1280 + 100, CInt((B720 - 30) / 2 + 100), -4, 0)
        ' Both calls share tick 6551 and use -6 in place of -4, at 150 either side of the centre.
        If m_GameTime = 6551 Then PutTeki1_1p(30, B1280 + 100, CInt((B720 - 30) / 2 - 150), -6, 0)
        If m_GameTime = 6551 Then PutTeki1_1p(31, B1280 + 100, CInt((B720 - 30) / 2 + 150), -6, 0)
        ' First argument 29 was passed at 6481 with -4 and is passed again here with -8.
        If m_GameTime = 6621 Then PutTeki1_1p(29, B1280 + 100, CInt((B720 - 30) / 2), -8, 0)

        '--------------
        If m_GameTime = 6641 Then
            ' Five pairs, 20 ticks apart from 6641 to 6721, pass first arguments 0 to 9 again, the
            ' same values as the opening burst. These pairs use B1280 + 100, -4 and offsets of
            ' ±120.
            PutTeki1_1p(0, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(1, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 6661 Then
            PutTeki1_1p(2, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(3, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 6681 Then
            PutTeki1_1p(4, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(5, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 6701 Then
            PutTeki1_1p(6, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(7, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 6721 Then
            PutTeki1_1p(8, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(9, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If

        '--------------
        If m_GameTime = 6741 Then
            ' Five more pairs, from 6741 to 6821, pass 10 to 19 at ±240. First arguments 10 and 11
            ' were also passed at 6270.
            PutTeki1_1p(10, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(11, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 6761 Then
            PutTeki1_1p(12, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(13, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 6781 Then
            PutTeki1_1p(14, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(15, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 6801 Then
            PutTeki1_1p(16, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(17, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 6821 Then
            PutTeki1_1p(18, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(19, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If

        '-----------------------------------
        If m_GameTime = 6860 Then PutTeki1_1p(44, B1280 + 330, CInt((B720 - 30) / 2 - 131), -4, 0)
        ' With the 6860 call above, single calls from 6860 to 7120 pass 44 to 49 with B1280 + 330.
        ' The first three use -4, and the last three, 60 ticks apart, use -7.
        If m_GameTime = 6900 Then PutTeki1_1p(45, B1280 + 330, CInt((B720 - 30) / 2 + 91), -4, 0)
        If m_GameTime = 6940 Then PutTeki1_1p(46, B1280 + 330, CInt((B720 - 30) / 2 - 21), -4, 0)
        If m_GameTime = 7000 Then PutTeki1_1p(47, B1280 + 330, CInt((B720 - 30) / 2 - 131), -7, 0)
        If m_GameTime = 7060 Then PutTeki1_1p(48, B1280 + 330, CInt((B720 - 30) / 2 - 121), -7, 0)
        If m_GameTime = 7120 Then PutTeki1_1p(49, B1280 + 330, CInt((B720 - 30) / 2 - 131), -7, 0)

        '---------------------------------------------------ぐるぐるボス--------------------------------------------------------------
        If m_GameTime = 7178 Then InitTeki1_1_E_Val0_1_0()
        ' InitTeki1_1_E_Val0_1_0 runs alone on tick 7178, so its call is complete before this 7181
        ' call begins the section between the two marker comments. That section passes first
        ' arguments from 20 to 31 again, at offsets around the centre.
        If m_GameTime = 7181 Then PutTeki1_1p(29, B1280 + 100, CInt((B720 - 30) / 2), -4, 0)
        If m_GameTime = 7211 Then PutTeki1_1p(21, B1280 + 100, CInt((B720 - 30) / 2 - 50), -4, 0)
        If m_GameTime = 7211 Then PutTeki1_1p(22, B1280 + 100, CInt((B720 - 30) / 2 + 50), -4, 0)
        If m_GameTime = 7241 Then PutTeki1_1p(24, B1280 + 100, CInt((B720 - 30) / 2 - 100), -6, 0)
        If m_GameTime = 7241 Then PutTeki1_1p(25, B1280 + 100, CInt((B720 - 30) / 2 + 100), -6, 0)
        If m_GameTime = 7271 Then PutTeki1_1p(30, B1280 + 100, CInt((B720 - 30) / 2 - 150), -6, 0)
        If m_GameTime = 7271 Then PutTeki1_1p(31, B1280 + 100, CInt((B720 - 30) / 2 + 150), -6, 0)
        ' Offsets here are built around -80: 7361 passes 27 at -140 and 28 at -20.
        If m_GameTime = 7331 Then PutTeki1_1p(26, B1280 + 100, CInt((B720 - 30) / 2 - 80), -4, 0)
        If m_GameTime = 7361 Then PutTeki1_1p(27, B1280 + 100, CInt((B720 - 30) / 2 - 80 - 60), -4, 0)
        If m_GameTime = 7361 Then PutTeki1_1p(28, B1280 + 100, CInt((B720 - 30) / 2 - 80 + 60), -4, 0)

        ' In Put_Game_No_4, first arguments 38, 39 and 40 appear only here. At tick 7461, 23 and
        ' 20 are passed at -100 - 120 = -220 and -100 + 120 = 20.
        If m_GameTime = 7401 Then PutTeki1_1p(38, B1280 + 100, CInt((B720 - 30) / 2 - 100), -4, 0)
        If m_GameTime = 7431 Then PutTeki1_1p(39, B1280 + 100, CInt((B720 - 30) / 2 - 100 - 80), -4, 0)
        If m_GameTime = 7431 Then PutTeki1_1p(40, B1280 + 100, CInt((B720 - 30) / 2 - 100 + 80), -4, 0)
        If m_GameTime = 7461 Then PutTeki1_1p(23, B1280 + 100, CInt((B720 - 30) / 2 - 100 - 120), -4, 0)
        If m_GameTime = 7461 Then PutTeki1_1p(20, B1280 + 100, CInt((B720 - 30) / 2 - 100 + 120), -4, 0)

        '----------------------------------------------------ここまで   ========================================================
        If m_GameTime = 7700 Then InitTeki1_1_E_Val0_1_0() : InitTeki1_1_M_Val1_1_0()
        ' The preceding line's single-line If has two colon-separated statements, and both belong
        ' to its Then part, so both InitTeki1_1_ calls run only on tick 7700. One tick later, 21
        ' and 22 are passed with B1280 + 260 and offsets -280 and -190.
        If m_GameTime = 7701 Then PutTeki1_1p(21, B1280 + 10 + 250, CInt((B720 - 30) / 2 - 210 - 70), -4, 0)
        If m_GameTime = 7701 Then PutTeki1_1p(22, B1280 + 10 + 250, CInt((B720 - 30) / 2 - 120 - 70), -4, 0)


        ' This is the last scheduled call of Put_Game_No_4: first argument 54, B1280 + 400, offset
        ' -301 and -7. For any m_GameTime above 7731 the method does nothing.
        If m_GameTime = 7731 Then PutTeki1_1p(54, B1280 + 110 + 290, CInt((B720 - 30) / 2 - 301), -7, 0)

    End Sub

    ''' <summary>
    ''' Put_Game_No_5 uses Put_Game_No_4's schedule shifted by exactly 2000 ticks, with the same
    ''' arguments, except at 9401 to 9431 and at the final call.
    ''' </summary>
    Public Sub Put_Game_No_5()

        ' m_Back_No becomes 5 before InitData1_1 runs, both on tick 8202.
        If m_GameTime = 8202 Then
            m_Back_No = 5             'パターン番号設定
            InitData1_1()
        End If

        ' This burst matches 6220 to 6270: six pairs, ten ticks apart, at ±270 with -10.
        If m_GameTime = 8220 Then
            PutTeki1_1p(0, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(1, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 8230 Then
            PutTeki1_1p(2, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(3, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 8240 Then
            PutTeki1_1p(4, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(5, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 8250 Then
            PutTeki1_1p(6, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(7, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 8260 Then
            PutTeki1_1p(8, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(9, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If
        If m_GameTime = 8270 Then
            PutTeki1_1p(10, B1280 + 10, CInt((B720 - 30) / 2 - 270), -10, 0)
            PutTeki1_1p(11, B1280 + 10, CInt((B720 - 30) / 2 + 270), -10, 0)
        End If

        ' Ticks 8301 to 8621 repeat the 6301 to 6621 calls unchanged, including the repeated first
        ' arguments 24, 25 and 29.
        If m_GameTime = 8301 Then PutTeki1_1p(20, B1280 + 100, CInt((B720 - 30) / 2), -4, 0)
        If m_GameTime = 8321 Then PutTeki1_1p(21, B1280 + 100, CInt((B720 - 30) / 2 - 50), -4, 0)
        If m_GameTime = 8321 Then PutTeki1_1p(22, B1280 + 100, CInt((B720 - 30) / 2 + 50), -4, 0)
        If m_GameTime = 8361 Then PutTeki1_1p(23, B1280 + 100, CInt((B720 - 30) / 2 - 131), -4, 0)
        If m_GameTime = 8381 Then PutTeki1_1p(24, B1280 + 100, CInt((B720 - 30) / 2 - 50 - 131), -4, 0)
        If m_GameTime = 8391 Then PutTeki1_1p(25, B1280 + 100, CInt((B720 - 30) / 2 + 50 - 131), -4, 0)
        If m_GameTime = 8401 Then PutTeki1_1p(26, B1280 + 100, CInt((B720 - 30) / 2 + 101), -4, 0)
        If m_GameTime = 8421 Then PutTeki1_1p(27, B1280 + 100, CInt((B720 - 30) / 2 - 50 + 101), -4, 0)
        If m_GameTime = 8441 Then PutTeki1_1p(28, B1280 + 100, CInt((B720 - 30) / 2 + 50 + 101), -4, 0)
        If m_GameTime = 8481 Then PutTeki1_1p(29, B1280 + 100, CInt((B720 - 30) / 2), -4, 0)
        If m_GameTime = 8521 Then PutTeki1_1p(24, B1280 + 100, CInt((B720 - 30) / 2 - 100), -4, 0)
        If m_GameTime = 8521 Then PutTeki1_1p(25, B1280 + 100, CInt((B720 - 30) / 2 + 100), -4, 0)
        If m_GameTime = 8551 Then PutTeki1_1p(30, B1280 + 100, CInt((B720 - 30) / 2 - 150), -6, 0)
        If m_GameTime = 8551 Then PutTeki1_1p(31, B1280 + 100, CInt((B720 - 30) / 2 + 150), -6, 0)
        If m_GameTime = 8621 Then PutTeki1_1p(29, B1280 + 100, CInt((B720 - 30) / 2), -8, 0)

        '--------------
        If m_GameTime = 8641 Then
            ' These pairs at ±120 pass first arguments 0 to 9 again, as in Put_Game_No_4.
            PutTeki1_1p(0, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(1, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 8661 Then
            PutTeki1_1p(2, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(3, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 8681 Then
            PutTeki1_1p(4, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(5, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 8701 Then
            PutTeki1_1p(6, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(7, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If
        If m_GameTime = 8721 Then
            PutTeki1_1p(8, B1280 + 100, CInt((B720 - 30) / 2 - 120), -4, 0)
            PutTeki1_1p(9, B1280 + 100, CInt((B720 - 30) / 2 + 120), -4, 0)
        End If

        '--------------
        If m_GameTime = 8741 Then
            ' These pairs at ±240 pass first arguments 10 to 19, 20 ticks apart.
            PutTeki1_1p(10, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(11, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 8761 Then
            PutTeki1_1p(12, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(13, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 8781 Then
            PutTeki1_1p(14, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(15, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 8801 Then
            PutTeki1_1p(16, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(17, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If
        If m_GameTime = 8821 Then
            PutTeki1_1p(18, B1280 + 100, CInt((B720 - 30) / 2 - 240), -4, 0)
            PutTeki1_1p(19, B1280 + 100, CInt((B720 - 30) / 2 + 240), -4, 0)
        End If

        '-----------------------------------
        If m_GameTime = 8860 Then PutTeki1_1p(44, B1280 + 330, CInt((B720 - 30) / 2 - 131), -4, 0)
        ' Ticks 8860 to 9120 pass 44 to 49 with B1280 + 330, using -4 and then -7, as in
        ' Put_Game_No_4.
        If m_GameTime = 8900 Then PutTeki1_1p(45, B1280 + 330, CInt((B720 - 30) / 2 + 91), -4, 0)
        If m_GameTime = 8940 Then PutTeki1_1p(46, B1280 + 330, CInt((B720 - 30) / 2 - 21), -4, 0)
        If m_GameTime = 9000 Then PutTeki1_1p(47, B1280 + 330, CInt((B720 - 30) / 2 - 131), -7, 0)
        If m_GameTime = 9060 Then PutTeki1_1p(48, B1280 + 330, CInt((B720 - 30) / 2 - 121), -7, 0)
        If m_GameTime = 9120 Then PutTeki1_1p(49, B1280 + 330, CInt((B720 - 30) / 2 - 131), -7, 0)

        '---------------------------------------------------ぐるぐるボス--------------------------------------------------------------
        If m_GameTime = 9178 Then InitTeki1_1_E_Val0_1_0()
        ' InitTeki1_1_E_Val0_1_0 ran alone on tick 9178, three ticks before this first call of the
        ' marked section.
        If m_GameTime = 9181 Then PutTeki1_1p(29, B1280 + 100, CInt((B720 - 30) / 2), -4, 0)
        If m_GameTime = 9211 Then PutTeki1_1p(21, B1280 + 100, CInt((B720 - 30) / 2 - 50), -4, 0)
        If m_GameTime = 9211 Then PutTeki1_1p(22, B1280 + 100, CInt((B720 - 30) / 2 + 50), -4, 0)
        If m_GameTime = 9241 Then PutTeki1_1p(24, B1280 + 100, CInt((B720 - 30) / 2 - 100), -6, 0)
        If m_GameTime = 9241 Then PutTeki1_1p(25, B1280 + 100, CInt((B720 - 30) / 2 + 100), -6, 0)
        If m_GameTime = 9271 Then PutTeki1_1p(30, B1280 + 100, CInt((B720 - 30) / 2 - 150), -6, 0)
        If m_GameTime = 9271 Then PutTeki1_1p(31, B1280 + 100, CInt((B720 - 30) / 2 + 150), -6, 0)
        If m_GameTime = 9331 Then PutTeki1_1p(26, B1280 + 100, CInt((B720 - 30) / 2 - 80), -4, 0)
        If m_GameTime = 9361 Then PutTeki1_1p(27, B1280 + 100, CInt((B720 - 30) / 2 - 80 - 60), -4, 0)
        If m_GameTime = 9361 Then PutTeki1_1p(28, B1280 + 100, CInt((B720 - 30) / 2 - 80 + 60), -4, 0)

        ' Here the first arguments are 41, 42 and 43, where the matching ticks in Put_Game_No_4
        ' pass 38, 39 and 40. Ticks and offsets are otherwise identical.
        If m_GameTime = 9401 Then PutTeki1_1p(41, B1280 + 100, CInt((B720 - 30) / 2 - 100), -4, 0)
        If m_GameTime = 9431 Then PutTeki1_1p(42, B1280 + 100, CInt((B720 - 30) / 2 - 100 - 80), -4, 0)
        If m_GameTime = 9431 Then PutTeki1_1p(43, B1280 + 100, CInt((B720 - 30) / 2 - 100 + 80), -4, 0)
        If m_GameTime = 9461 Then PutTeki1_1p(23, B1280 + 100, CInt((B720 - 30) / 2 - 100 - 120), -4, 0)
        If m_GameTime = 9461 Then PutTeki1_1p(20, B1280 + 100, CInt((B720 - 30) / 2 - 100 + 120), -4, 0)

        '----------------------------------------------------ここまで   ========================================================
        If m_GameTime = 9700 Then InitTeki1_1_E_Val0_1_0() : InitTeki1_1_M_Val1_1_0()
        ' Both InitTeki1_1_ calls on the preceding line ran on tick 9700, one tick before these
        ' two calls.
        If m_GameTime = 9701 Then PutTeki1_1p(21, B1280 + 10 + 250, CInt((B720 - 30) / 2 - 210 - 70), -4, 0)
        If m_GameTime = 9701 Then PutTeki1_1p(22, B1280 + 10 + 250, CInt((B720 - 30) / 2 - 120 - 70), -4, 0)

        ' The first argument is ch_Teki1_1_MAX rather than a literal. The second argument, B1280 +
        ' 110 + 990 = B1280 + 1100, is the largest in these methods, and -12 is the
        ' largest-magnitude fourth argument.
        If m_GameTime = 9731 Then PutTeki1_1p(ch_Teki1_1_MAX, B1280 + 110 + 990, CInt((B720 - 30) / 2 - 184), -12, 0)

    End Sub

    ''' <summary>
    ''' Put_Game_No_6 is Private, unlike the other two methods, and acts only on tick 10202.
    ''' </summary>
    Private Sub Put_Game_No_6()
        ' Both tests check tick 10202, so InitData1_1 runs and then m_Back_No becomes 6 within one
        ' call. This is the reverse of the order used in Put_Game_No_4 and Put_Game_No_5.
        If m_GameTime = 10202 Then
            InitData1_1()
        End If
        If m_GameTime = 10202 Then
            m_Back_No = 6             'パターン番号設定
        End If


    End Sub

End Class
