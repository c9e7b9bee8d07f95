' Runs stage one of the game: a script keyed on m_GameTime spawns enemies and resets pools at
' fixed times, and a pool of shots fired from enemy positions is spawned, steered and hit-tested
' against the player. State is shared through two-dimensional arrays indexed by enemy (Kazu0) and
' shot slot (Kazu1), with an active flag of 0 or 1 per slot. SetTeki1_1_M_Val1_1_0 advances one
' enemy's counter and asks PutTeki1_1_M_Val1_1_0 to fill slots 0 to 6, and MoveTeki1_1_M_Val1_1_0
' then updates every slot once per call. Put reads m_Back_No, which Put_Game_No_1 sets to 1 at its
' start.
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one shot slot only when it is free, so a call on an active slot does nothing and
    ''' leaves that shot's motion alone. The shot starts 10 right of the enemy at the enemy's y,
    ''' with heading π/2 and speed 24 + m_Back_No on both axes (25 once m_Back_No is 1).
    ''' </summary>
    Public Sub PutTeki1_1_M_Val1_1_0(ByVal Kazu0 As Integer, _
                ByVal Kazu1 As Integer)
        If ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 10
            ch_Teki1_1_M_Val1_1_0_dx(Kazu0, Kazu1) = 24 + m_Back_No
            ch_Teki1_1_M_Val1_1_0_dy(Kazu0, Kazu1) = 24 + m_Back_No
            ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = Math.PI * 0.5
            ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_acnt(Kazu0, Kazu1) = 0
            ' Clearing the enemy's counter, which all its slots share, makes SetTeki's thresholds
            ' count from the last shot that actually spawned: slot 0 spawns at 10 and the count
            ' restarts, reaches 10 again with slot 0 busy, and slot 1 then fires at 20.
            ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_M_Val1_1_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Each call adds one to this enemy's counter and tries slot n-1 when the counter reaches 10·n,
    ''' for n from 1 to 7. A slot that is still active is skipped without effect. The counter wraps
    ''' to 0 once it reaches 780 or more, so the pattern repeats unless a spawn resets it sooner.
    ''' </summary>
    Public Sub SetTeki1_1_M_Val1_1_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) += 1
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 10 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 0)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 20 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 30 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 40 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 50 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 4)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 60 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 5)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 70 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 6)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) >= 780 Then
            ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Advances every shot of every enemy by one step. Both loops include their _MAX bounds, so the
    ''' arrays need MAX+1 entries per dimension. drt counts steps since spawn and picks the heading
    ''' dr phase by phase.
    ''' </summary>
    Public Sub MoveTeki1_1_M_Val1_1_0()
        Dim Kazu0, Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                If ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 1 Then
                    ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) += 1

                    ' Steps 1 to 5 use a fixed heading of 1.7453292519943295 rad, where cos ≈
                    ' -0.17 and sin ≈ 0.98. At speed 25 a step moves x by CInt(-4.34) = -4 and y
                    ' by CInt(24.6) = 25.
                    If ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) <= 5 Then
                        ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = 1.7453292519943295
                    End If

                    ' Steps 6 to 15 re-aim on every step. Atan2 of the player-to-shot offset,
                    ' shifted by π, gives the direction from the shot's point (x+5, y+5) toward
                    ' (Px+40, Py+20), the centre of the 80 by 40 box used in the hit test below.
                    ' For example, a player centre straight left of the shot gives atan2(0,
                    ' positive) = 0, so dr = π.
                    If ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) >= 6 And ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) <= 15 Then
                        ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = Math.PI + _
                    Math.Atan2(ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), _
                            ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
                    End If
                    ' Steps 16 to 60 use heading π. Cos is -1, so the shot moves dx pixels left
                    ' each step, and CInt(25·sin π) is 0, so y does not change.
                    If ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) >= 16 And ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) <= 60 Then
                        ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = Math.PI
                    End If

                    ' Holding drt at 61 stops it growing. The next step raises it to 62, which
                    ' matches none of the ranges above, so dr keeps π, and this clamp brings drt
                    ' back to 61.
                    If ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) >= 60 Then
                        ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) = 61
                    End If
                    ' CInt rounds to the nearest integer, with ties going to even, before the
                    ' value is added, so positions stay whole numbers.
                    ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) += CInt(ch_Teki1_1_M_Val1_1_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1)))
                    ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_M_Val1_1_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1)))
                End If
                ' Runs for every slot, active or not. Leaving the box from -130 to B1280+30
                ' horizontally or from -60 to B720+60 vertically frees the slot and parks it at
                ' B1280+2550. That point is itself past the right edge, so a parked slot meets
                ' this test again on each step and stays inactive.
                If ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) <= -130 Or _
                        ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) >= B1280 + 30 Or _
                        ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) <= -60 Or _
                        ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) >= B720 + 60 Then
                    ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = B1280 + 2550
                    ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = CInt((B720 - 10) / 2)
                    ch_Teki1_1_M_Val1_1_0_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_M_Val1_1_0_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 0
                End If
                ' Jiki とのあたり判定
                If ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px And _
                                ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 80 _
                            Then
                            If ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py And _
                                 ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 40 _
                            Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next Kazu1
        Next Kazu0
    End Sub

    ''' <summary>
    ''' Each If fires only on the call whose m_GameTime equals its value, so a skipped value skips
    ''' that event. The order of the blocks does not matter either: the 1731 block placed below the
    ''' 1741 ones still runs first in time.
    ''' </summary>
    Public Sub Put_Game_No_1()
        ' At time 2, m_Back_No becomes 1, which makes shots spawned by PutTeki1_1_M_Val1_1_0 move
        ' at speed 25. The cloud and data setup also runs here, before any enemy appears.
        If m_GameTime = 2 Then
            m_Back_No = 1
            InitKumo1_1_0()
            InitKumo1_1_1()

            InitData1_1()
        End If

        ' Six pairs arrive from 220 to 270, ten apart, with first arguments 0 to 11. Each pair
        ' enters at B1280+10, with its third argument 270 above and 270 below (B720-30)/2, and -10
        ' as the fourth argument.
        If m_GameTime = 220 Then
            PutTeki1_1p(0, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(1, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If
        If m_GameTime = 230 Then
            PutTeki1_1p(2, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(3, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If
        If m_GameTime = 240 Then
            PutTeki1_1p(4, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(5, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If
        If m_GameTime = 250 Then
            PutTeki1_1p(6, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(7, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If
        If m_GameTime = 260 Then
            PutTeki1_1p(8, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(9, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If
        If m_GameTime = 270 Then
            PutTeki1_1p(10, B1280 + 10, (B720 - 30) / 2 - 270, -10, 0)
            PutTeki1_1p(11, B1280 + 10, (B720 - 30) / 2 + 270, -10, 0)
        End If
        If m_GameTime = 301 Then
            PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If
        ' The two 321 checks both run on the same call, placing 21 and 22 at 50 on either side of
        ' centre.
        If m_GameTime = 321 Then
            PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
        End If
        If m_GameTime = 321 Then
            PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
        End If

        If m_GameTime = 361 Then
            PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2 - 50 - 81, -4, 0)
        End If
        If m_GameTime = 381 Then
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 50 - 131, -4, 0)
        End If
        If m_GameTime = 391 Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 50 - 131, -4, 0)
        End If

        If m_GameTime = 401 Then
            PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 + 50 + 51, -4, 0)
        End If
        If m_GameTime = 421 Then
            PutTeki1_1p(27, B1280 + 100, (B720 - 30) / 2 - 50 + 101, -4, 0)
        End If
        If m_GameTime = 441 Then
            PutTeki1_1p(28, B1280 + 100, (B720 - 30) / 2 + 50 + 101, -4, 0)
        End If

        If m_GameTime = 481 Then
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If
        ' First arguments 24, 25 and 29 are reused later with new positions, and the 29 call at
        ' 621 passes -8 instead of -4.
        If m_GameTime = 521 Then
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 100, -4, 0)
        End If
        If m_GameTime = 521 Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 100, -4, 0)
        End If

        If m_GameTime = 551 Then
            PutTeki1_1p(30, B1280 + 100, (B720 - 30) / 2 - 150, -6, 0)
        End If
        If m_GameTime = 551 Then
            PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 150, -6, 0)
        End If
        If m_GameTime = 621 Then
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -8, 0)
        End If

        ' From 641 to 821, pairs enter every 20 steps at B1280+100. Offsets are ±120 for first
        ' arguments 0 to 9 and ±240 for 10 to 19.
        If m_GameTime = 641 Then
            PutTeki1_1p(0, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(1, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If
        If m_GameTime = 661 Then
            PutTeki1_1p(2, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(3, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If
        If m_GameTime = 681 Then
            PutTeki1_1p(4, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(5, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If
        If m_GameTime = 701 Then
            PutTeki1_1p(6, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(7, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If
        If m_GameTime = 721 Then
            PutTeki1_1p(8, B1280 + 100, (B720 - 30) / 2 - 120, -4, 0)
            PutTeki1_1p(9, B1280 + 100, (B720 - 30) / 2 + 120, -4, 0)
        End If
        If m_GameTime = 741 Then
            PutTeki1_1p(10, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(11, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If
        If m_GameTime = 761 Then
            PutTeki1_1p(12, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(13, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If
        If m_GameTime = 781 Then
            PutTeki1_1p(14, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(15, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If
        If m_GameTime = 801 Then
            PutTeki1_1p(16, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(17, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If
        If m_GameTime = 821 Then
            PutTeki1_1p(18, B1280 + 100, (B720 - 30) / 2 - 240, -4, 0)
            PutTeki1_1p(19, B1280 + 100, (B720 - 30) / 2 + 240, -4, 0)
        End If

        ' 中ボスの登場
        If m_GameTime = 860 Then
            ' Calls 44 to 49 start at B1280+330, farther right than the other waves, and from 1000
            ' on their fourth argument is -7.
            PutTeki1_1p(44, B1280 + 330, (B720 - 30) / 2 - 50 - 81, -4, 0)
        End If
        If m_GameTime = 900 Then
            PutTeki1_1p(45, B1280 + 330, (B720 - 30) / 2 + 50 + 41, -4, 0)
        End If
        If m_GameTime = 940 Then
            PutTeki1_1p(46, B1280 + 330, (B720 - 30) / 2 + 10 - 31, -4, 0)
        End If

        If m_GameTime = 1000 Then
            PutTeki1_1p(47, B1280 + 330, (B720 - 30) / 2 - 50 - 81, -7, 0)
        End If
        If m_GameTime = 1060 Then
            PutTeki1_1p(48, B1280 + 330, (B720 - 30) / 2 - 50 - 71, -7, 0)
        End If
        If m_GameTime = 1120 Then
            PutTeki1_1p(49, B1280 + 330, (B720 - 30) / 2 - 50 - 81, -7, 0)
        End If
        ' InitTeki1_1_E_Val0_1_0 runs three steps before the 1181 wave begins.
        If m_GameTime = 1178 Then
            InitTeki1_1_E_Val0_1_0()
        End If
        If m_GameTime = 1181 Then
            PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2, -4, 0)
        End If
        If m_GameTime = 1211 Then
            PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
        End If
        If m_GameTime = 1211 Then
            PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
        End If
        If m_GameTime = 1241 Then
            PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 100, -6, 0)
        End If
        If m_GameTime = 1241 Then
            PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 100, -6, 0)
        End If
        If m_GameTime = 1271 Then
            PutTeki1_1p(30, B1280 + 100, (B720 - 30) / 2 - 150, -6, 0)
        End If
        If m_GameTime = 1271 Then
            PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 150, -6, 0)
        End If

        If m_GameTime = 1331 Then
            PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 - 80, -4, 0)
        End If
        If m_GameTime = 1361 Then
            PutTeki1_1p(27, B1280 + 100, (B720 - 30) / 2 - 80 - 60, -4, 0)
        End If
        If m_GameTime = 1361 Then
            PutTeki1_1p(28, B1280 + 100, (B720 - 30) / 2 - 80 + 60, -4, 0)
        End If
        If m_GameTime = 1391 Then
            PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 - 80, -4, 0)
        End If
        If m_GameTime = 1421 Then
            PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2 - 120 - 60, -4, 0)
        End If
        If m_GameTime = 1421 Then
            PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2 - 120 + 60, -4, 0)
        End If

        ' At 1730 both the E and M pools are reinitialised, before the last three calls at 1731
        ' and 1741.
        If m_GameTime = 1730 Then
            InitTeki1_1_E_Val0_1_0()
            InitTeki1_1_M_Val1_1_0()
        End If
        If m_GameTime = 1741 Then
            PutTeki1_1p(21, B1280 + 100 + 90 + 90, (B720 - 30) / 2 - 100 - 90 - 70, -5, 0)
        End If
        If m_GameTime = 1741 Then
            PutTeki1_1p(22, B1280 + 100 + 90 + 90, (B720 - 30) / 2 + 60 + 100 - 70, -5, 0)
        End If
        If m_GameTime = 1731 Then
            PutTeki1_1p(51, B1280 + 100 + 50 + 90, (B720 - 30) / 2 - 70, -4, 0)
        End If
    End Sub


End Class
