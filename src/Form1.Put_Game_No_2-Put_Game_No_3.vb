Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stage 2 script. Each block fires only on a call where m_GameTime equals its value exactly,
    ''' so a skipped tick drops that wave. Stage 2 uses 2002 to 3731 and stage 3 uses 4202 to 5731,
    ''' so the two scripts never fire on the same tick.
    ''' </summary>
    Sub Put_Game_No_2()

        '第２面

        If m_GameTime = 2002 Then
            ' Stage start comes 218 ticks before the first wave at 2220. Stage 3 leaves only 18
            ' ticks between the same two steps.
            m_Back_No = 2
            ' Both steps run only when m_GameTime lands exactly on 2002. m_Back_No is set before
            ' InitData1_1 is called, so that call already runs with the value 2 in place.
            InitData1_1()
        End If


        ' With B720 = 720 the centre is (720 - 30) / 2 = 345, so this pair lands at y 75 and y
        ' 615. In Visual Basic the / operator yields a Double, so if B720 - 30 were odd the y
        ' argument would carry a half before PutTeki1_1p receives it.
        If m_GameTime = (220 + 2000) Then
            ' Twelve enemies in pairs mirrored about the centre, ±270. The first argument is the
            ' slot index; this run uses slots 0 to 11 at speed -10.
            PutTeki1_1p(0, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            ' The minus-side call runs first within the tick. Both use x B1280 + 10, the right
            ' margin shared by the whole 2220 to 2270 run.
            PutTeki1_1p(1, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        ' Ticks step by 10 and slot indices by 2, so tick 2220 + 10k fills slots 2k and 2k + 1.
        ' For k = 1 that is tick 2230 and slots 2 and 3.
        If m_GameTime = (230 + 2000) Then
            PutTeki1_1p(2, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(3, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (240 + 2000) Then
            PutTeki1_1p(4, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            ' Slots 4 and 5 land at 2240, midway through the six-pair run, which ends at 2270, 31
            ' ticks before slot 20 enters at 2301.
            PutTeki1_1p(5, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (250 + 2000) Then
            PutTeki1_1p(6, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(7, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (260 + 2000) Then
            PutTeki1_1p(8, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(9, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (270 + 2000) Then
            PutTeki1_1p(10, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(11, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        'Ｂ。
        If m_GameTime = (301 + 2000) Then
            ' From here the x margin is 100 instead of 10 and the speed is slower, -4.
            PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (321 + 2000) Then
            PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
        End If

        ' Same tick as the block above. Both fire on one call, in source order.
        If m_GameTime = (321 + 2000) Then
            PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (361 + 2000) Then
            ' Offsets work out to -131 here, -181 for slot 24 and -81 for slot 25.
            PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2 - 50 - 81, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (381 + 2000) Then
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 50 - 131, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (391 + 2000) Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 50 - 131, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (401 + 2000) Then
            ' The 2401 to 2441 trio repeats the shape of the 2361 to 2391 trio on the other side:
            ' offsets +101, +51 and +151 against -131, -181 and -81, each a base plus 0, -50 and
            ' +50.
            PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 + 101, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (421 + 2000) Then
            PutTeki1_1p(27, B1280 + 100, (B720 - 30) / 2 - 50 + 101, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (441 + 2000) Then
            PutTeki1_1p(28, B1280 + 100, (B720 - 30) / 2 + 50 + 101, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (481 + 2000) Then
            ' Slot 29 enters on the centre line, y 345 with B720 = 720, 40 ticks after slot 28.
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (521 + 2000) Then
            ' Slots 24 and 25 were already placed at 381 and 391. These calls pass the same
            ' indices again.
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 100, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (521 + 2000) Then
            ' With the block above, slots 24 and 25 enter together at ±100, which is y 245 and 445
            ' with B720 = 720.
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 100, -4, 0)
        End If

        If m_GameTime = (551 + 2000) Then
            ' Slots 30 and 31 spawn together at ±150 and speed -6. The same pair returns with
            ' identical arguments at 3271.
            PutTeki1_1p(30, B1280 + 100, (B720 - 30) / 2 - 150, -6, 0)
        End If

        If m_GameTime = (551 + 2000) Then
            PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 150, -6, 0)
        End If

        'Ｂ。
        If m_GameTime = (621 + 2000) Then
            ' Slot 29 is reused: first at 481 with speed -4, now at -8, and again at 1181.
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -8, 0)
        End If

        If m_GameTime = (641 + 2000) Then
            ' Slots 0 to 19 follow in ten pairs 20 ticks apart, from 2641 to 2821. The first five
            ' pairs, slots 0 to 9, sit at ±120 (y 225 and 465 with B720 = 720), and the next five,
            ' slots 10 to 19, at ±240. Slots 0 to 11 here are the same indices passed at 2220 to
            ' 2270.
            PutTeki1_1p(0, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(1, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (661 + 2000) Then
            PutTeki1_1p(2, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(3, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (681 + 2000) Then
            ' Slots 4 and 5 close the ±120 pairs written with a literal offset. The next two pairs
            ' reach the same ±120 through 20 * 6.
            PutTeki1_1p(4, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(5, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (701 + 2000) Then
            ' 20 * 6 = 120, the same offset as the three pairs before it. The 20 * 12 pairs below
            ' sit at ±240.
            PutTeki1_1p(6, B1280 + 100, (B720 - 30) / 2 - 20 * 6, -4, 0)
            PutTeki1_1p(7, B1280 + 100, (B720 - 30) / 2 + 20 * 6, -4, 0)
        End If

        If m_GameTime = (721 + 2000) Then
            PutTeki1_1p(8, B1280 + 100, (B720 - 30) / 2 - 20 * 6, -4, 0)
            PutTeki1_1p(9, B1280 + 100, (B720 - 30) / 2 + 20 * 6, -4, 0)
        End If

        If m_GameTime = (741 + 2000) Then
            ' With B720 = 720 the ±240 offset gives y 105 and y 585.
            PutTeki1_1p(10, B1280 + 100, (B720 - 30) / 2 - 20 * 12, -4, 0)
            PutTeki1_1p(11, B1280 + 100, (B720 - 30) / 2 + 20 * 12, -4, 0)
        End If

        If m_GameTime = (761 + 2000) Then
            PutTeki1_1p(12, B1280 + 100, (B720 - 30) / 2 - 20 * 12, -4, 0)
            PutTeki1_1p(13, B1280 + 100, (B720 - 30) / 2 + 20 * 12, -4, 0)
        End If

        If m_GameTime = (781 + 2000) Then
            PutTeki1_1p(14, B1280 + 100, (B720 - 30) / 2 - 20 * 12, -4, 0)
            PutTeki1_1p(15, B1280 + 100, (B720 - 30) / 2 + 20 * 12, -4, 0)
        End If

        If m_GameTime = (801 + 2000) Then
            PutTeki1_1p(16, B1280 + 100, (B720 - 30) / 2 - 20 * 12, -4, 0)
            PutTeki1_1p(17, B1280 + 100, (B720 - 30) / 2 + 20 * 12, -4, 0)
        End If

        If m_GameTime = (821 + 2000) Then
            PutTeki1_1p(18, B1280 + 100, (B720 - 30) / 2 - 20 * 12, -4, 0)
            PutTeki1_1p(19, B1280 + 100, (B720 - 30) / 2 + 20 * 12, -4, 0)
        End If

        If m_GameTime = (860 + 2000) Then
            ' Slots 44 to 49 start further right, at B1280 + 330. The last three run at speed -7.
            PutTeki1_1p(44, B1280 + 100 + 230, (B720 - 30) / 2 - 131, -4, 0)
        End If


        ' With B720 = 720, slot 44 is y 214, slot 45 here is y 436 and slot 46 is y 324, with 40
        ' ticks between each.
        If m_GameTime = (900 + 2000) Then
            PutTeki1_1p(45, B1280 + 100 + 230, (B720 - 30) / 2 + 91, -4, 0)
        End If

        If m_GameTime = (940 + 2000) Then
            PutTeki1_1p(46, B1280 + 100 + 230, (B720 - 30) / 2 - 21, -4, 0)
        End If
        If m_GameTime = (1000 + 2000) Then
            ' Slots 47 to 49 come 60 ticks apart at y offsets -131, -121 and -131, so slot 48 sits
            ' 10 further along y than the other two.
            PutTeki1_1p(47, B1280 + 100 + 230, (B720 - 30) / 2 - 131, -7, 0)
        End If
        If m_GameTime = (1060 + 2000) Then
            PutTeki1_1p(48, B1280 + 100 + 230, (B720 - 30) / 2 - 121, -7, 0)
        End If
        If m_GameTime = (1120 + 2000) Then
            PutTeki1_1p(49, B1280 + 100 + 230, (B720 - 30) / 2 - 131, -7, 0)
        End If


        ' Runs three ticks before slot 29 is placed again at 1181.
        If m_GameTime = (1178 + 2000) Then
            InitTeki1_1_E_Val0_1_0()
        End If

        If m_GameTime = (1181 + 2000) Then
            ' Same arguments as the 2481 call, 700 ticks later.
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If


        ' Slots 21 and 22 return with the same arguments as at 2321, 890 ticks later, and again
        ' fire together on one tick.
        If m_GameTime = (1211 + 2000) Then
            PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
        End If

        If m_GameTime = (1211 + 2000) Then
            PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
        End If

        If m_GameTime = (1241 + 2000) Then
            ' Slots 24 and 25 return at speed -6 instead of -4.
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 100, -6, 0)
        End If

        If m_GameTime = (1241 + 2000) Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 100, -6, 0)
        End If


        If m_GameTime = (1271 + 2000) Then
            ' Identical to the 2551 pair, 720 ticks on.
            PutTeki1_1p(30, B1280 + 100, (B720 - 30) / 2 - 150, -6, 0)
        End If

        If m_GameTime = (1271 + 2000) Then
            PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 150, -6, 0)
        End If


        If m_GameTime = (1331 + 2000) Then
            ' Slots 26 to 28 form a spread: one at -80 (y 265 with B720 = 720), then 30 ticks
            ' later a pair at -80 - 60 and -80 + 60, which is y 205 and 325.
            PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 - 80, -4, 0)
        End If

        If m_GameTime = (1361 + 2000) Then
            PutTeki1_1p(27, B1280 + 100, (B720 - 30) / 2 - 80 - 60, -4, 0)
        End If

        If m_GameTime = (1361 + 2000) Then
            PutTeki1_1p(28, B1280 + 100, (B720 - 30) / 2 - 80 + 60, -4, 0)
        End If


        If m_GameTime = (1401 + 2000) Then
            ' Stage 2 uses slots 32 to 34 here. Stage 3 uses 35 to 37 at the same ticks.
            PutTeki1_1p(32, B1280 + 100, (B720 - 30) / 2 - 100, -4, 0)
        End If

        ' The 3401 to 3431 group has the same shape shifted 20 further negative: -100, then -180
        ' and -20 (y 245, 165 and 325 with B720 = 720).
        If m_GameTime = (1431 + 2000) Then
            PutTeki1_1p(33, B1280 + 100, (B720 - 30) / 2 - 100 - 80, -4, 0)
        End If

        If m_GameTime = (1431 + 2000) Then
            PutTeki1_1p(34, B1280 + 100, (B720 - 30) / 2 - 100 + 80, -4, 0)
        End If


        If m_GameTime = (1461 + 2000) Then
            ' Slots 23 and 20 go ±120 around the -100 line, which is y 125 and 365 with B720 =
            ' 720. The minus side runs first.
            PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2 - 100 - 120, -4, 0)
        End If

        If m_GameTime = (1461 + 2000) Then
            PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2 - 100 + 120, -4, 0)
        End If

        ' Both resets run one tick before slots 21 and 22 are placed at 1701. Stage 3 does the
        ' same at 1650, 21 ticks ahead of its 1671 spawns.
        If m_GameTime = (1700 + 2000) Then
            ' The E reset runs before the M reset on the same call, and stage 3 keeps that order
            ' at 5650.
            InitTeki1_1_E_Val0_1_0()
            InitTeki1_1_M_Val1_1_0()
        End If

        If m_GameTime = (1701 + 2000) Then
            ' With B720 = 720 this is y 65, and slot 22 below is y 155.
            PutTeki1_1p(21, B1280 + 10 + 170, (B720 - 30) / 2 - 210 - 70, -4, 0)
        End If
        '-x + 170、
        If m_GameTime = (1701 + 2000) Then
            ' x is B1280 + 180 for both slots on this tick, 110 less than the x of the final spawn
            ' at 3731.
            PutTeki1_1p(22, B1280 + 10 + 170, (B720 - 30) / 2 - 120 - 70, -4, 0)
        End If

        If m_GameTime = (1731 + 2000) Then
            ' Final spawn of stage 2, slot 52 at B1280 + 290.
            PutTeki1_1p(52, B1280 + 100 + 190, (B720 - 30) / 2 - 120, -4, 0)
        End If
    End Sub
    ''' <summary>
    ''' Stage 3 script. It repeats stage 2 with base 4000, except for its start tick, slots 35 to
    ''' 37, the end times and the last spawns.
    ''' </summary>
    Sub Put_Game_No_3()

        ' 202 + 4000 differs in form from stage 2's bare 2002, so stage 3 starts 200 local ticks
        ' later.
        If m_GameTime = (202 + 4000) Then
            ' As in stage 2, the background number is set before InitData1_1 runs, and only a call
            ' landing exactly on 4202 triggers either step.
            m_Back_No = 3
            InitData1_1()
        End If


        ' Same mirrored ±270 pairs as stage 2, in slots 0 to 11.
        If m_GameTime = (220 + 4000) Then
            PutTeki1_1p(0, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(1, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (230 + 4000) Then
            PutTeki1_1p(2, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(3, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (240 + 4000) Then
            PutTeki1_1p(4, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(5, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (250 + 4000) Then
            PutTeki1_1p(6, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(7, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (260 + 4000) Then
            PutTeki1_1p(8, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(9, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        If m_GameTime = (270 + 4000) Then
            PutTeki1_1p(10, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(11, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If

        'Ｂ。
        If m_GameTime = (301 + 4000) Then
            ' From 4301 to 5461 the blocks match stage 2's tick for tick, 2000 later, apart from
            ' slots 35 to 37. A change to one script's timing or slots does not reach the other.
            PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (321 + 4000) Then
            PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
        End If

        If m_GameTime = (321 + 4000) Then
            ' Shares tick 4321 with slot 21 above, so the two fire in source order on the same
            ' call.
            PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (361 + 4000) Then
            PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2 - 50 - 81, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (381 + 4000) Then
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 50 - 131, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (391 + 4000) Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 50 - 131, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (401 + 4000) Then
            PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 + 101, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (421 + 4000) Then
            PutTeki1_1p(27, B1280 + 100, (B720 - 30) / 2 - 50 + 101, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (441 + 4000) Then
            PutTeki1_1p(28, B1280 + 100, (B720 - 30) / 2 + 50 + 101, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (481 + 4000) Then
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (521 + 4000) Then
            ' Slots 24 and 25 are passed again at ±100, as in stage 2 at 2521.
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 100, -4, 0)
        End If

        'Ｂ。
        If m_GameTime = (521 + 4000) Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 100, -4, 0)
        End If

        If m_GameTime = (551 + 4000) Then
            PutTeki1_1p(30, B1280 + 100, (B720 - 30) / 2 - 150, -6, 0)
        End If

        If m_GameTime = (551 + 4000) Then
            PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 150, -6, 0)
        End If

        'Ｂ。
        If m_GameTime = (621 + 4000) Then
            ' Slot 29 again at -8, twice the speed of its 4481 entry.
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -8, 0)
        End If

        If m_GameTime = (641 + 4000) Then
            ' Slots 0 to 19 follow the same ten-pair schedule as stage 2, 20 ticks apart from 4641
            ' to 4821.
            PutTeki1_1p(0, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(1, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (661 + 4000) Then
            PutTeki1_1p(2, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(3, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (681 + 4000) Then
            PutTeki1_1p(4, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(5, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (701 + 4000) Then
            ' Written as a literal 120 where stage 2 uses 20 * 6. The resulting y is the same.
            PutTeki1_1p(6, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(7, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (721 + 4000) Then
            PutTeki1_1p(8, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(9, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If

        If m_GameTime = (741 + 4000) Then
            ' The literal 240 here matches stage 2's 20 * 12. With B720 = 720 these are y 105 and
            ' y 585.
            PutTeki1_1p(10, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(11, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If

        If m_GameTime = (761 + 4000) Then
            PutTeki1_1p(12, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(13, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If

        If m_GameTime = (781 + 4000) Then
            PutTeki1_1p(14, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(15, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If

        If m_GameTime = (801 + 4000) Then
            PutTeki1_1p(16, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(17, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If

        If m_GameTime = (821 + 4000) Then
            PutTeki1_1p(18, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(19, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If

        If m_GameTime = (860 + 4000) Then
            ' Slots 44 to 49 start at B1280 + 330, with the same y offsets and speeds as in stage
            ' 2.
            PutTeki1_1p(44, B1280 + 100 + 230, (B720 - 30) / 2 - 131, -4, 0)
        End If


        If m_GameTime = (900 + 4000) Then
            PutTeki1_1p(45, B1280 + 100 + 230, (B720 - 30) / 2 + 91, -4, 0)
        End If

        If m_GameTime = (940 + 4000) Then
            PutTeki1_1p(46, B1280 + 100 + 230, (B720 - 30) / 2 - 21, -4, 0)
        End If
        If m_GameTime = (1000 + 4000) Then
            ' Slots 47 to 49 keep stage 2's 60-tick spacing and speed -7.
            PutTeki1_1p(47, B1280 + 100 + 230, (B720 - 30) / 2 - 131, -7, 0)
        End If
        If m_GameTime = (1060 + 4000) Then
            PutTeki1_1p(48, B1280 + 100 + 230, (B720 - 30) / 2 - 121, -7, 0)
        End If
        If m_GameTime = (1120 + 4000) Then
            PutTeki1_1p(49, B1280 + 100 + 230, (B720 - 30) / 2 - 131, -7, 0)
        End If


        If m_GameTime = (1178 + 4000) Then
            ' Three ticks ahead of slot 29's entry at 5181, the same gap stage 2 keeps at 3178.
            InitTeki1_1_E_Val0_1_0()
        End If

        If m_GameTime = (1181 + 4000) Then
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If


        If m_GameTime = (1211 + 4000) Then
            PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
        End If

        If m_GameTime = (1211 + 4000) Then
            PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
        End If

        If m_GameTime = (1241 + 4000) Then
            ' Speed -6 for slots 24 and 25 here, matching stage 2's 3241 entries.
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 100, -6, 0)
        End If

        If m_GameTime = (1241 + 4000) Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 100, -6, 0)
        End If


        If m_GameTime = (1271 + 4000) Then
            ' Slots 30 and 31 repeat their 4551 arguments 720 ticks later.
            PutTeki1_1p(30, B1280 + 100, (B720 - 30) / 2 - 150, -6, 0)
        End If

        If m_GameTime = (1271 + 4000) Then
            PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 150, -6, 0)
        End If


        If m_GameTime = (1331 + 4000) Then
            ' Same -80 spread as stage 2's 3331 to 3361 group: y 265, then 205 and 325 with B720 =
            ' 720.
            PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 - 80, -4, 0)
        End If

        If m_GameTime = (1361 + 4000) Then
            PutTeki1_1p(27, B1280 + 100, (B720 - 30) / 2 - 80 - 60, -4, 0)
        End If

        If m_GameTime = (1361 + 4000) Then
            PutTeki1_1p(28, B1280 + 100, (B720 - 30) / 2 - 80 + 60, -4, 0)
        End If


        If m_GameTime = (1401 + 4000) Then
            ' Slots 35 to 37 replace stage 2's 32 to 34 at these ticks.
            PutTeki1_1p(35, B1280 + 100, (B720 - 30) / 2 - 100, -4, 0)
        End If

        If m_GameTime = (1431 + 4000) Then
            ' Offsets -180 and -20 around slot 35's -100 line, the same as slots 33 and 34 take in
            ' stage 2.
            PutTeki1_1p(36, B1280 + 100, (B720 - 30) / 2 - 100 - 80, -4, 0)
        End If

        If m_GameTime = (1431 + 4000) Then
            PutTeki1_1p(37, B1280 + 100, (B720 - 30) / 2 - 100 + 80, -4, 0)
        End If


        If m_GameTime = (1461 + 4000) Then
            PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2 - 100 - 120, -4, 0)
        End If

        If m_GameTime = (1461 + 4000) Then
            ' Slots 23 and 20 go to -220 and +20 as in stage 2. These are the last blocks whose
            ' ticks and arguments both match stage 2 with 2000 added.
            PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2 - 100 + 120, -4, 0)
        End If

        If m_GameTime = (1650 + 4000) Then
            ' The E reset precedes the M reset on this call, the same order as stage 2 at 3700.
            InitTeki1_1_E_Val0_1_0()
            InitTeki1_1_M_Val1_1_0()
        End If

        If m_GameTime = (1671 + 4000) Then
            ' Stage 3 uses an x margin of 10 + 250 against stage 2's 10 + 170. Slot 22 sits at -90
            ' - 70 = -160 instead of -190.
            PutTeki1_1p(21, B1280 + 10 + 250, (B720 - 30) / 2 - 210 - 70, -4, 0)
        End If

        If m_GameTime = (1671 + 4000) Then
            ' With B720 = 720 this is y 185, while slot 21 on the same tick keeps stage 2's y 65.
            ' Both start at x B1280 + 260.
            PutTeki1_1p(22, B1280 + 10 + 250, (B720 - 30) / 2 - 90 - 70, -4, 0)
        End If

        If m_GameTime = (1731 + 4000) Then
            ' Final spawn of stage 3, slot 53 at B1280 + 400 moving at -7. Stage 2 ends with slot
            ' 52.
            PutTeki1_1p(53, B1280 + 110 + 290, (B720 - 30) / 2 - 170, -7, 0)
        End If
    End Sub


End Class
