' Runs rings of 37 enemy shots per enemy, held in shared Form1 arrays indexed by enemy i (0 to
' ch_Teki1_1_MAX) and ring slot ii (0 to 36). Put methods spawn one slot at its enemy's position.
' Set methods pace those spawns with a per-enemy counter. Move methods aim each slot 10 degrees
' further round the circle than the slot before it. They also park shots that leave the screen and
' test live shots against the player ship, setting ch_Jiki1_1_BonBon to 1 on contact. The shared
' m_Back_No value picks the direction formula each Move method uses.
Partial Public Class Form1
    Inherits Form

    'チーム1

    'ＴＥＫＩ１＿１＿３６４（増殖＊ホワイト）
    'ＴＥＫＩ１＿１＿３６４（増殖＊ホワイト）
    Public Sub MoveTeki1_1Val36_1_1_4()

        ' Every enemy and every slot is visited each call, inactive ones included, so the cost is
        ' fixed at (ch_Teki1_1_MAX + 1) × 37 iterations.
        For i = 0 To ch_Teki1_1_MAX
            For ii = 0 To 36
                ' Only active slots move; the off-screen and hit tests below still run for
                ' inactive ones.
                If ch_Teki1_1_Val36_1_1_4_active(i, ii) = 1 Then
                    '敵機体がいるとき
                    If m_Back_No = 1 Then
                        ' In mode 1, CInt rounds the cosine and sine themselves to -1, 0 or 1
                        ' before scaling, so the shot moves a full dx or dy or nothing on each
                        ' axis. For ii = 3 (30°), cos 0.866 becomes 1 and sin 0.5 becomes 0 under
                        ' .NET banker's rounding, so the shot moves only along x, by -dx.
                        ch_Teki1_1_Val36_1_1_4_x(i, ii) -= ch_Teki1_1_Val36_1_1_4_dx(i, ii) * CInt(Math.Cos(10 * ii * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_4_y(i, ii) += ch_Teki1_1_Val36_1_1_4_dy(i, ii) * CInt(Math.Sin(10 * ii * Math.PI / 180))
                    End If
                    ' Any m_Back_No outside 1 to 5, such as 0, matches neither branch, so the shot
                    ' stays where it is.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ' Modes 2 to 5 round the scaled product instead, keeping the true angle to
                        ' within a pixel. For dx = 16 and ii = 3, 16 × 0.866 = 13.86 rounds to 14.
                        ' The x step is subtracted and the y step added, so slot 0 heads left.
                        ch_Teki1_1_Val36_1_1_4_x(i, ii) -= CInt(ch_Teki1_1_Val36_1_1_4_dx(i, ii) * Math.Cos(0 + 10 * ii * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_4_y(i, ii) += CInt(ch_Teki1_1_Val36_1_1_4_dy(i, ii) * Math.Sin(0 + 10 * ii * Math.PI / 180))
                    End If
                End If
                ' The screen box runs from -30 to 30 past B1280 and B720. Parked coordinates of
                ' -2550 and -3550 are themselves below -30, so a parked slot is parked again every
                ' call, which keeps its x negative.
                If ch_Teki1_1_Val36_1_1_4_x(i, ii) <= -30 Or ch_Teki1_1_Val36_1_1_4_x(i, ii) >= B1280 + 30 Or ch_Teki1_1_Val36_1_1_4_y(i, ii) <= -30 Or ch_Teki1_1_Val36_1_1_4_y(i, ii) >= B720 + 30 Then
                    '敵機体が画面から出たとき
                    ch_Teki1_1_Val36_1_1_4_x(i, ii) = -2550
                    ch_Teki1_1_Val36_1_1_4_y(i, ii) = -3550
                    ' Zeroed speeds and active = 0 free the slot, so the matching Put method will
                    ' accept a new spawn there.
                    ch_Teki1_1_Val36_1_1_4_dx(i, ii) = 0
                    ch_Teki1_1_Val36_1_1_4_dy(i, ii) = 0
                    ch_Teki1_1_Val36_1_1_4_active(i, ii) = 0
                End If
                ' Requiring x > 0 keeps parked slots out of the hit test. A shot sitting exactly
                ' on or left of the screen's left edge is skipped too.
                If ch_Teki1_1_Val36_1_1_4_x(i, ii) > 0 Then '敵には意味がある ch_Teki_Val36_1_1_2_dy
                    ' Because of the Or, the test runs whenever the ship is active, or whenever it
                    ' has not yet exploded, even if it is not active.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then '味方機体が操作中だったら判定を行う
                        '敵と味方の当たり判定を行う
                        If 10 <= ch_Teki1_1_Val36_1_1_4_x(i, ii) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_4_x(i, ii) - ch_Jiki1_1_Px <= 30 Then
                            ' A hit needs both the x and y gaps from the player's Px and Py to lie
                            ' between 10 and 30 inclusive. With Px = 100 and Py = 200, a shot at
                            ' (115, 225) hits, while one at (105, 225) misses on x.
                            If 10 <= ch_Teki1_1_Val36_1_1_4_y(i, ii) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_4_y(i, ii) - ch_Jiki1_1_Py <= 30 Then
                                ' Only sets the flag; several hits in one call just set it again,
                                ' and nothing in this method clears it.
                                ch_Jiki1_1_BonBon = 1 '爆発したよ
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    ' ＴＥＫＩ１＿１＿３６＿１（チームφ）　(1)
    Public Sub PutTeki1_1Val36_1_2_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        'チーム
        If ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 0 Then
            ' A shot starts 30 pixels right of and below its enemy's Px and Py. The active = 0
            ' guard means a slot still in flight is never restarted; it must first be parked by
            ' the Move method.
            ch_Teki1_1_Val36_1_2_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' Ring (1) travels 26 pixels per axis before the angle factor, faster than the 16 used
            ' by rings (2) and (3).
            ch_Teki1_1_Val36_1_2_1_dx(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_1_2_1_dy(Kazu0, Kazu1) = 26
            ' Only this ring clears an acnt counter on spawn.
            ch_Teki1_1_Val36_1_2_1_acnt(Kazu0, Kazu1) = 0
            ' Setting active last marks the slot live only after its position and speed are
            ' written.
            ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Counts calls for one enemy and spawns slot n when the counter reaches 2n, so the ring fills
    ''' one shot every other call, each shot 10 degrees round from the last.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_2_1(ByVal Kazu0 As Integer)
        'チームの発射タイミング (1)
        ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) += 1
        ' The counter is increased before these tests, so each test sees the new value; for
        ' example, the call that raises it from 5 to 6 spawns slot 3.
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 72 Then
            ' At 72, slot 36 spawns and the reset below runs in the same call, so the next call
            ' starts the cycle again at 1.
            PutTeki1_1Val36_1_2_1(Kazu0, 36)
        End If

        ' Using >= rather than = also wraps a counter that was already above 72 when this call
        ' began.
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) >= 72 Then '(1)
            ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves ring (1) like the method above, but each slot's angle is rotated by PI/2, a quarter
    ''' turn.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_2_1()
        'チーム
        For i = 0 To ch_Teki1_1_MAX
            For ii = 0 To 36
                If ch_Teki1_1_Val36_1_2_1_active(i, ii) = 1 Then
                    '敵機体がいるとき
                    If m_Back_No = 0 Then
                        ' Mode 0 rounds the trig values to -1, 0 or 1 and subtracts both steps.
                        ' For ii = 0 the angle is 90°: cos is near 0 and sin is 1, so x is
                        ' unchanged and y drops by 26, sending the shot upward.
                        ch_Teki1_1_Val36_1_2_1_x(i, ii) -= ch_Teki1_1_Val36_1_2_1_dx(i, ii) * CInt(Math.Cos(Math.PI / 2 + 10 * ii * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(i, ii) -= ch_Teki1_1_Val36_1_2_1_dy(i, ii) * CInt(Math.Sin(Math.PI / 2 + 10 * ii * Math.PI / 180))
                    End If
                    ' Unlike the 1_1_4 ring, this ring also moves in mode 1, and here in the same
                    ' way as modes 2 to 5.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ' Here both steps are added, with the product rounded. For ii = 0, y rises
                        ' by 26 and the shot heads down the screen; for ii = 9 (180°), x falls by
                        ' 26 and it heads left. Mode 0 sends every slot the opposite way.
                        ch_Teki1_1_Val36_1_2_1_x(i, ii) += CInt(ch_Teki1_1_Val36_1_2_1_dx(i, ii) * Math.Cos(Math.PI / 2 + 10 * ii * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(i, ii) += CInt(ch_Teki1_1_Val36_1_2_1_dy(i, ii) * Math.Sin(Math.PI / 2 + 10 * ii * Math.PI / 180))
                    End If
                End If
                ' Same retirement as the ring above: a 30 pixel margin, then parking at -2550 and
                ' -3550 with zero speed and active cleared.
                If ch_Teki1_1_Val36_1_2_1_x(i, ii) <= -30 Or ch_Teki1_1_Val36_1_2_1_x(i, ii) >= B1280 + 30 Or ch_Teki1_1_Val36_1_2_1_y(i, ii) <= -30 Or ch_Teki1_1_Val36_1_2_1_y(i, ii) >= B720 + 30 Then
                    '敵機体が画面から出たとき
                    ch_Teki1_1_Val36_1_2_1_x(i, ii) = -2550
                    ch_Teki1_1_Val36_1_2_1_y(i, ii) = -3550
                    ch_Teki1_1_Val36_1_2_1_dx(i, ii) = 0
                    ch_Teki1_1_Val36_1_2_1_dy(i, ii) = 0
                    ch_Teki1_1_Val36_1_2_1_active(i, ii) = 0
                End If
                ' The x > 0 filter and the 10 to 30 pixel hit window match the ring above, so
                ' changing one window without the others makes the rings collide differently.
                If ch_Teki1_1_Val36_1_2_1_x(i, ii) > 0 Then '敵には意味がある ch_Teki_Val36_1_1_2_dy
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then '味方機体が操作中だったら判定を行う
                        '敵と味方の当たり判定を行う
                        If 10 <= ch_Teki1_1_Val36_1_2_1_x(i, ii) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_1_x(i, ii) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_2_1_y(i, ii) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_1_y(i, ii) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1 '爆発したよ
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    'ＴＥＫＩ１＿１＿３６＿２（チームox）　(2)
    Public Sub PutTeki1_1Val36_1_2_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        'チーム
        If ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 0 Then
            ' Spawns the same way as ring (1), 30 pixels from the enemy origin, and only into a
            ' free slot.
            ch_Teki1_1_Val36_1_2_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' Speed 16 per axis, and unlike ring (1) no acnt value is reset here.
            ch_Teki1_1_Val36_1_2_2_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_2_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same pacing as SetTeki1_1Val36_1_2_1, with its own counter, so the two rings can be at
    ''' different points in their cycles for the same enemy.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_2_2(ByVal Kazu0 As Integer)
        'チームの発射タイミング (2)
        ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) += 1
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 36)
        End If

        ' Wraps the ring (2) counter the same way, after slot 36 has had its chance to spawn.
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) >= 72 Then '(2)
            ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves ring (2), whose angles are rotated by PI, so slot 0 points the opposite way from slot
    ''' 0 of the 1_1_4 ring.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_2_2()
        'チーム
        For i = 0 To ch_Teki1_1_MAX
            For ii = 0 To 36
                If ch_Teki1_1_Val36_1_2_2_active(i, ii) = 1 Then
                    '敵機体がいるとき
                    If m_Back_No = 0 Then
                        ' In mode 0 with ii = 0, the angle is 180°: CInt(cos) is -1, so x -= 16 ×
                        ' -1 moves the shot 16 pixels right, and the sine near 0 leaves y
                        ' unchanged.
                        ch_Teki1_1_Val36_1_2_2_x(i, ii) -= ch_Teki1_1_Val36_1_2_2_dx(i, ii) * CInt(Math.Cos(Math.PI + 10 * ii * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(i, ii) -= ch_Teki1_1_Val36_1_2_2_dy(i, ii) * CInt(Math.Sin(Math.PI + 10 * ii * Math.PI / 180))
                    End If
                    ' Mode 5 is left out here because it has its own branch below, unlike ring
                    ' (1), where modes 1 to 5 share one formula.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ' In modes 1 to 4 with ii = 0, x changes by CInt(16 × -1) = -16, so slot 0
                        ' heads left, the reverse of mode 0.
                        ch_Teki1_1_Val36_1_2_2_x(i, ii) += CInt(ch_Teki1_1_Val36_1_2_2_dx(i, ii) * Math.Cos(Math.PI + 10 * ii * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(i, ii) += CInt(ch_Teki1_1_Val36_1_2_2_dy(i, ii) * Math.Sin(Math.PI + 10 * ii * Math.PI / 180))
                    End If
                    If m_Back_No = 5 Then
                        ' Mode 5 replaces the PI offset with a fixed radian constant, turning the
                        ' whole ring by a fixed angle relative to modes 1 to 4 while keeping the
                        ' 10 degree spacing between slots.
                        ch_Teki1_1_Val36_1_2_2_x(i, ii) += CInt(ch_Teki1_1_Val36_1_2_2_dx(i, ii) * Math.Cos(3.6651914291880923 + 10 * ii * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(i, ii) += CInt(ch_Teki1_1_Val36_1_2_2_dy(i, ii) * Math.Sin(3.6651914291880923 + 10 * ii * Math.PI / 180))
                    End If
                End If
                ' Ring (2) uses the same -30 margin and parking values, so the x > 0 filter below
                ' also skips its parked slots.
                If ch_Teki1_1_Val36_1_2_2_x(i, ii) <= -30 Or ch_Teki1_1_Val36_1_2_2_x(i, ii) >= B1280 + 30 Or ch_Teki1_1_Val36_1_2_2_y(i, ii) <= -30 Or ch_Teki1_1_Val36_1_2_2_y(i, ii) >= B720 + 30 Then
                    '敵機体が画面から出たとき
                    ch_Teki1_1_Val36_1_2_2_x(i, ii) = -2550
                    ch_Teki1_1_Val36_1_2_2_y(i, ii) = -3550
                    ch_Teki1_1_Val36_1_2_2_dx(i, ii) = 0
                    ch_Teki1_1_Val36_1_2_2_dy(i, ii) = 0
                    ch_Teki1_1_Val36_1_2_2_active(i, ii) = 0
                End If
                If ch_Teki1_1_Val36_1_2_2_x(i, ii) > 0 Then '敵には意味がある ch_Teki_Val36_1_1_2_dy
                    ' The same ship-state gate as the other rings decides whether ring (2) can hit
                    ' the ship.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then '味方機体が操作中だったら判定を行う
                        '敵と味方の当たり判定を行う
                        If 10 <= ch_Teki1_1_Val36_1_2_2_x(i, ii) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_2_x(i, ii) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_2_2_y(i, ii) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_2_y(i, ii) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1 '爆発したよ
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    'ＴＥＫＩ１＿１＿３６＿３（チームΩ）　
    Public Sub PutTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        'チーム
        If ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 0 Then
            ' Ring Ω spawns from the same 30 pixel offset as rings (1) and (2), and only into a
            ' slot whose active flag is 0.
            ch_Teki1_1_Val36_1_2_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' Speed 16 as in ring (2), and as there no acnt value is reset.
            ch_Teki1_1_Val36_1_2_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_3_dy(Kazu0, Kazu1) = 16
            ' Setting the flag makes the slot visible to any loop that checks active = 1.
            ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

End Class
