' Runs one frame of the game on each Timer1 tick and lets the keyboard steer that loop through
' shared fields. Each tick draws first, then moves the background, every Teki1_1 slot and Jiki1_1.
' For each projectile group it calls the Set routine while the owning slot's ch_Teki1_1_Px is past
' a threshold relative to B1280, then calls the Move routine. Finally it advances m_GameTime,
' which wraps at 11400. KeyDown writes direction, step, shot-type and fire fields and KeyUp clears
' them; the tick's routines run with whatever values are current. m_Back_No decides which groups
' are set and moved, and higher values switch on more of them.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: DisplayImage runs before any Move call, so each frame shows the
    ''' positions computed on the previous tick, and every threshold check below reads ch_Teki1_1_Px
    ''' after this tick's MoveTeki1_1 calls.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' m_GameTime returns to 0 at 11400, so it passes 201 once per round. The score from the
        ' finished round therefore stays in m_Score for 201 more ticks after m_HiScore has been
        ' updated, and is then cleared.
        If m_GameTime = 201 Then
            m_Score = 0
        End If

        DisplayImage()

        MoveBack1_1()

        ' The Kumo layers are moved only for m_Back_No 1 or 2; at any other value they are not
        ' advanced.
        If m_Back_No = 1 Or m_Back_No = 2 Then
            MoveKumo1_1_0()
            MoveKumo1_1_1()
        End If

        MoveJBack0_1()

        ' Slots 0 to 55 (54 + 1 is 55) are each moved once per tick, in index order.
        MoveTeki1_1(0)
        MoveTeki1_1(1)
        MoveTeki1_1(2)
        MoveTeki1_1(3)
        MoveTeki1_1(4)
        MoveTeki1_1(5)
        MoveTeki1_1(6)
        MoveTeki1_1(7)
        MoveTeki1_1(8)
        MoveTeki1_1(9)
        MoveTeki1_1(10)
        MoveTeki1_1(11)
        MoveTeki1_1(12)
        MoveTeki1_1(13)
        MoveTeki1_1(14)
        MoveTeki1_1(15)
        MoveTeki1_1(16)
        MoveTeki1_1(17)
        MoveTeki1_1(18)
        MoveTeki1_1(19)
        MoveTeki1_1(20)
        MoveTeki1_1(21)
        MoveTeki1_1(22)
        MoveTeki1_1(23)
        MoveTeki1_1(24)
        MoveTeki1_1(25)
        MoveTeki1_1(26)
        MoveTeki1_1(27)
        MoveTeki1_1(28)
        MoveTeki1_1(29)
        MoveTeki1_1(30)
        MoveTeki1_1(31)
        MoveTeki1_1(32)
        MoveTeki1_1(33)
        MoveTeki1_1(34)
        MoveTeki1_1(35)
        MoveTeki1_1(36)
        MoveTeki1_1(37)
        MoveTeki1_1(38)
        MoveTeki1_1(39)
        MoveTeki1_1(40)
        MoveTeki1_1(41)
        MoveTeki1_1(42)
        MoveTeki1_1(43)
        MoveTeki1_1(44)
        MoveTeki1_1(45)
        MoveTeki1_1(46)
        MoveTeki1_1(47)
        MoveTeki1_1(48)
        MoveTeki1_1(49)
        MoveTeki1_1(50)
        MoveTeki1_1(51)
        MoveTeki1_1(52)
        MoveTeki1_1(53)
        MoveTeki1_1(54)
        MoveTeki1_1(54 + 1)

        ' Set is called on every tick while the condition holds, so any limit on how often a laser
        ' starts has to live inside the Set routine. Move is called whatever the condition, so
        ' lasers already launched keep updating. A slot at B1280 + 51 does not trigger; at B1280 +
        ' 50 it does.
        If m_Back_No >= 1 Then
            If ch_Teki1_1_Px(47) <= B1280 + 50 Then
                SetTeki1_1_E47_B_Laser1_1()
            End If
            MoveTeki1_1_E47_B_Laser1_1()
            If ch_Teki1_1_Px(48) <= B1280 + 50 Then
                SetTeki1_1_E48_B_Laser1_1()
            End If
            MoveTeki1_1_E48_B_Laser1_1()
            If ch_Teki1_1_Px(49) <= B1280 + 50 Then
                SetTeki1_1_E49_B_Laser1_1()
            End If
            MoveTeki1_1_E49_B_Laser1_1()
        End If

        ' Slots 51 to 54 use the tighter B1280 - 50 threshold and are not gated by m_Back_No.
        If ch_Teki1_1_Px(51) <= B1280 - 50 Then
            SetTeki1_1_E51_B_Laser1_1()
        End If
        MoveTeki1_1_E51_B_Laser1_1()
        If ch_Teki1_1_Px(52) <= B1280 - 50 Then
            SetTeki1_1_E52_B_Laser1_1()
        End If
        MoveTeki1_1_E52_B_Laser1_1()
        If ch_Teki1_1_Px(53) <= B1280 - 50 Then
            SetTeki1_1_E53_B_Laser1_1()
        End If
        MoveTeki1_1_E53_B_Laser1_1()
        If ch_Teki1_1_Px(54) <= B1280 - 50 Then
            SetTeki1_1_E54_B_Laser1_1()
        End If
        MoveTeki1_1_E54_B_Laser1_1()
        ' Slot 54's second laser uses B1280 + 250, so it starts 300 units of position earlier than
        ' its Laser1_1 at B1280 - 50.
        If ch_Teki1_1_Px(54) <= B1280 + 250 Then
            SetTeki1_1_E54_B_Laser1_3()
        End If
        MoveTeki1_1_E54_B_Laser1_3()

        ' All three of slot 55's laser kinds share one threshold, so they begin on the same tick.
        If ch_Teki1_1_Px(54 + 1) <= B1280 - 50 Then
            SetTeki1_1_E55_B_Laser1_1()
        End If
        MoveTeki1_1_E55_B_Laser1_1()
        If ch_Teki1_1_Px(54 + 1) <= B1280 - 50 Then
            SetTeki1_1_E55_B_Laser1_2()
        End If
        MoveTeki1_1_E55_B_Laser1_2()
        If ch_Teki1_1_Px(54 + 1) <= B1280 - 50 Then
            SetTeki1_1_E55_B_Laser1_3()
        End If
        MoveTeki1_1_E55_B_Laser1_3()

        Dim a1 As Integer
        Dim b1 As Integer

        Dim c1c As Integer
        Dim d1c As Integer

        ' Only slots 0 to 19 whose ch_Teki1_1_Rt1_1 lies in 16 to 30 inclusive qualify. The test
        ' does not depend on b1, so a qualifying slot gets ch_Teki1_1_E_K_Val0_1_0_MAX + 1 calls
        ' per tick, one for each b1 value.
        For a1 = 0 To 20 - 1
            For b1 = 0 To ch_Teki1_1_E_K_Val0_1_0_MAX
                If ch_Teki1_1_Px(a1) <= B1280 - 60 Then
                    If ch_Teki1_1_Rt1_1(a1) >= 16 And ch_Teki1_1_Rt1_1(a1) <= 30 Then
                        PutTeki1_1_E_K_Val0_1_0(a1, b1)
                    End If
                End If
            Next
        Next

        ' Slots 20 to ch_Teki1_1_MAX inclusive, with the same B1280 - 60 threshold as the loop
        ' above.
        For c1c = 20 To ch_Teki1_1_MAX
            If ch_Teki1_1_Px(c1c) <= B1280 - 60 Then
                SetTeki1_1_E_Val0_1_0(c1c)
            End If
        Next
        ' The Val1_1 groups are tiered by m_Back_No. Group _0 is always set, and each step adds
        ' two more. For example, m_Back_No 3 gives five Set calls (_0 to _4) per qualifying slot,
        ' and m_Back_No 5 or more gives all nine.
        For d1c = 20 To ch_Teki1_1_MAX
            If ch_Teki1_1_Px(d1c) <= B1280 - 60 Then
                SetTeki1_1_E_Val1_1_0(d1c)

                If m_Back_No >= 2 Then
                    SetTeki1_1_E_Val1_1_1(d1c)
                    SetTeki1_1_E_Val1_1_2(d1c)
                End If

                If m_Back_No >= 3 Then
                    SetTeki1_1_E_Val1_1_3(d1c)
                    SetTeki1_1_E_Val1_1_4(d1c)
                End If

                If m_Back_No >= 4 Then
                    SetTeki1_1_E_Val1_1_5(d1c)
                    SetTeki1_1_E_Val1_1_6(d1c)
                End If

                If m_Back_No >= 5 Then
                    SetTeki1_1_E_Val1_1_7(d1c)
                    SetTeki1_1_E_Val1_1_8(d1c)
                End If
            End If
        Next

        ' The Move calls use the same tiers as the Set calls. If m_Back_No falls, the higher
        ' groups simply stop being moved and keep whatever state they hold.
        MoveTeki1_1_E_K_Val0_1_0()
        MoveTeki1_1_E_Val0_1_0()
        MoveTeki1_1_E_Val1_1_0()
        If m_Back_No >= 2 Then
            MoveTeki1_1_E_Val1_1_1()
            MoveTeki1_1_E_Val1_1_2()
        End If
        If m_Back_No >= 3 Then
            MoveTeki1_1_E_Val1_1_3()
            MoveTeki1_1_E_Val1_1_4()
        End If
        If m_Back_No >= 4 Then
            MoveTeki1_1_E_Val1_1_5()
            MoveTeki1_1_E_Val1_1_6()
        End If
        If m_Back_No >= 5 Then
            MoveTeki1_1_E_Val1_1_7()
            MoveTeki1_1_E_Val1_1_8()
        End If


        ' Slots 44 and 46 to 49 each own five Te groups. All five are set together once the slot
        ' is at or past B1280 - 60, and moved on every tick while m_Back_No >= 1.
        If m_Back_No >= 1 Then
            If ch_Teki1_1_Px(44) <= B1280 - 60 Then
                SetTeki1_1_Te44_E_Val1_1_0()
                SetTeki1_1_Te44_E_Val1_1_1()
                SetTeki1_1_Te44_E_Val1_1_2()
                SetTeki1_1_Te44_E_Val1_1_3()
                SetTeki1_1_Te44_E_Val1_1_4()
            End If

            MoveTeki1_1_Te44_E_Val1_1_0()
            MoveTeki1_1_Te44_E_Val1_1_1()
            MoveTeki1_1_Te44_E_Val1_1_2()
            MoveTeki1_1_Te44_E_Val1_1_3()
            MoveTeki1_1_Te44_E_Val1_1_4()
        End If

        If m_Back_No >= 1 Then
            If ch_Teki1_1_Px(46) <= B1280 - 60 Then
                SetTeki1_1_Te46_E_Val1_1_0()
                SetTeki1_1_Te46_E_Val1_1_1()
                SetTeki1_1_Te46_E_Val1_1_2()
                SetTeki1_1_Te46_E_Val1_1_3()
                SetTeki1_1_Te46_E_Val1_1_4()
            End If

            MoveTeki1_1_Te46_E_Val1_1_0()
            MoveTeki1_1_Te46_E_Val1_1_1()
            MoveTeki1_1_Te46_E_Val1_1_2()
            MoveTeki1_1_Te46_E_Val1_1_3()
            MoveTeki1_1_Te46_E_Val1_1_4()
        End If

        If m_Back_No >= 1 Then
            If ch_Teki1_1_Px(47) <= B1280 - 60 Then
                SetTeki1_1_Te47_E_Val1_1_0()
                SetTeki1_1_Te47_E_Val1_1_1()
                SetTeki1_1_Te47_E_Val1_1_2()
                SetTeki1_1_Te47_E_Val1_1_3()
                SetTeki1_1_Te47_E_Val1_1_4()
            End If

            MoveTeki1_1_Te47_E_Val1_1_0()
            MoveTeki1_1_Te47_E_Val1_1_1()
            MoveTeki1_1_Te47_E_Val1_1_2()
            MoveTeki1_1_Te47_E_Val1_1_3()
            MoveTeki1_1_Te47_E_Val1_1_4()
        End If

        If m_Back_No >= 1 Then
            If ch_Teki1_1_Px(48) <= B1280 - 60 Then
                SetTeki1_1_Te48_E_Val1_1_0()
                SetTeki1_1_Te48_E_Val1_1_1()
                SetTeki1_1_Te48_E_Val1_1_2()
                SetTeki1_1_Te48_E_Val1_1_3()
                SetTeki1_1_Te48_E_Val1_1_4()
            End If

            MoveTeki1_1_Te48_E_Val1_1_0()
            MoveTeki1_1_Te48_E_Val1_1_1()
            MoveTeki1_1_Te48_E_Val1_1_2()
            MoveTeki1_1_Te48_E_Val1_1_3()
            MoveTeki1_1_Te48_E_Val1_1_4()
        End If

        If m_Back_No >= 1 Then
            If ch_Teki1_1_Px(49) <= B1280 - 60 Then
                SetTeki1_1_Te49_E_Val1_1_0()
                SetTeki1_1_Te49_E_Val1_1_1()
                SetTeki1_1_Te49_E_Val1_1_2()
                SetTeki1_1_Te49_E_Val1_1_3()
                SetTeki1_1_Te49_E_Val1_1_4()
            End If

            MoveTeki1_1_Te49_E_Val1_1_0()
            MoveTeki1_1_Te49_E_Val1_1_1()
            MoveTeki1_1_Te49_E_Val1_1_2()
            MoveTeki1_1_Te49_E_Val1_1_3()
            MoveTeki1_1_Te49_E_Val1_1_4()
        End If

        ' These use equality, not >=: the Te52 groups run only when m_Back_No is exactly 2, and
        ' the Te53 groups only at exactly 3. Te53's B1280 + 600 threshold starts the earliest of
        ' any group here.
        If m_Back_No = 2 Then
            If ch_Teki1_1_Px(52) <= B1280 + 100 Then
                SetTeki1_1_Te52_S_Val1_1_0()
                SetTeki1_1_Te52_S_Val1_1_1()
            End If
            MoveTeki1_1_Te52_S_Val1_1_0()
            MoveTeki1_1_Te52_S_Val1_1_1()

        End If

        If m_Back_No = 3 Then
            If ch_Teki1_1_Px(53) <= B1280 + 600 Then
                SetTeki1_1_Te53_S_Val1_1_0()
                SetTeki1_1_Te53_S_Val1_1_1()
            End If
            MoveTeki1_1_Te53_S_Val1_1_0()
            MoveTeki1_1_Te53_S_Val1_1_1()

        End If

        ' Slot 55's Te groups need m_Back_No >= 5 and the deepest threshold, B1280 - 260, so they
        ' start last.
        If m_Back_No >= 5 Then
            If ch_Teki1_1_Px(54 + 1) <= B1280 - 260 Then
                SetTeki1_1_Te55_E_Val1_1_0()
                SetTeki1_1_Te55_E_Val1_1_1()
                SetTeki1_1_Te55_E_Val1_1_2()
                SetTeki1_1_Te55_E_Val1_1_3()
                SetTeki1_1_Te55_E_Val1_1_4()
            End If

            MoveTeki1_1_Te55_E_Val1_1_0()
            MoveTeki1_1_Te55_E_Val1_1_1()
            MoveTeki1_1_Te55_E_Val1_1_2()
            MoveTeki1_1_Te55_E_Val1_1_3()
            MoveTeki1_1_Te55_E_Val1_1_4()
        End If

        Dim a As Integer
        ' Slots 26 and above, at B1280 - 30, follow the same m_Back_No tiering as the Val1_1
        ' groups: _0 always, two more per level up to _8.
        For a = 26 To ch_Teki1_1_MAX
            If ch_Teki1_1_Px(a) <= B1280 - 30 Then
                SetTeki1_1_L_Val1_8_b_1_1_0(a)

                If m_Back_No >= 2 Then
                    SetTeki1_1_L_Val1_8_b_1_1_1(a)
                    SetTeki1_1_L_Val1_8_b_1_1_2(a)
                End If
                If m_Back_No >= 3 Then
                    SetTeki1_1_L_Val1_8_b_1_1_3(a)
                    SetTeki1_1_L_Val1_8_b_1_1_4(a)
                End If
                If m_Back_No >= 4 Then
                    SetTeki1_1_L_Val1_8_b_1_1_5(a)
                    SetTeki1_1_L_Val1_8_b_1_1_6(a)
                End If
                If m_Back_No >= 5 Then
                    SetTeki1_1_L_Val1_8_b_1_1_7(a)
                    SetTeki1_1_L_Val1_8_b_1_1_8(a)
                End If
            End If
        Next

        MoveTeki1_1_L_Val1_8_b_1_1_0()
        If m_Back_No >= 2 Then
            MoveTeki1_1_L_Val1_8_b_1_1_1()
            MoveTeki1_1_L_Val1_8_b_1_1_2()
        End If
        If m_Back_No >= 3 Then
            MoveTeki1_1_L_Val1_8_b_1_1_3()
            MoveTeki1_1_L_Val1_8_b_1_1_4()
        End If
        If m_Back_No >= 4 Then
            MoveTeki1_1_L_Val1_8_b_1_1_5()
            MoveTeki1_1_L_Val1_8_b_1_1_6()
        End If
        If m_Back_No >= 5 Then
            MoveTeki1_1_L_Val1_8_b_1_1_7()
            MoveTeki1_1_L_Val1_8_b_1_1_8()
        End If

        ' Both bounds are inclusive. A slot at Px -1 or at B1280 - 60 gets no call; one at 0 or at
        ' B1280 - 61 does.
        If ch_Teki1_1_Px(29) >= 0 And ch_Teki1_1_Px(29) <= B1280 - 61 Then
            SetTeki1_1Val36e_1_1(29)
        End If

        If ch_Teki1_1_Px(30) >= 0 And ch_Teki1_1_Px(30) <= B1280 - 61 Then
            SetTeki1_1Val36e_1_1(30)
        End If

        If ch_Teki1_1_Px(31) >= 0 And ch_Teki1_1_Px(31) <= B1280 - 61 Then
            SetTeki1_1Val36e_1_1(31)
        End If

        If ch_Teki1_1_Px(38) >= 0 And ch_Teki1_1_Px(38) <= B1280 - 61 Then
            SetTeki1_1Val36e_1_1(38)
        End If
        If ch_Teki1_1_Px(39) >= 0 And ch_Teki1_1_Px(39) <= B1280 - 61 Then
            SetTeki1_1Val36e_1_1(39)
        End If
        If ch_Teki1_1_Px(40) >= 0 And ch_Teki1_1_Px(40) <= B1280 - 61 Then
            SetTeki1_1Val36e_1_1(40)
        End If

        ' A single Move call advances the Val36e group for all six slots set above.
        MoveTeki1_1Val36e_1_1()

        ' Slots 41 to 46 and 50 to 53 get two Val36 kinds each; slots 54 and 55 get all eight.
        If ch_Teki1_1_Px(41) >= 0 And ch_Teki1_1_Px(41) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(41)
            SetTeki1_1Val36_1_2_1(41)
        End If

        If ch_Teki1_1_Px(42) >= 0 And ch_Teki1_1_Px(42) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(42)
            SetTeki1_1Val36_1_2_1(42)
        End If

        If ch_Teki1_1_Px(43) >= 0 And ch_Teki1_1_Px(43) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(43)
            SetTeki1_1Val36_1_2_1(43)
        End If


        If ch_Teki1_1_Px(44) >= 0 And ch_Teki1_1_Px(44) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(44)
            SetTeki1_1Val36_1_2_1(44)
        End If

        If ch_Teki1_1_Px(45) >= 0 And ch_Teki1_1_Px(45) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(45)
            SetTeki1_1Val36_1_2_1(45)
        End If

        If ch_Teki1_1_Px(46) >= 0 And ch_Teki1_1_Px(46) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(46)
            SetTeki1_1Val36_1_2_1(46)
        End If


        If ch_Teki1_1_Px(50) >= 0 And ch_Teki1_1_Px(50) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(50)
            SetTeki1_1Val36_1_2_1(50)
        End If

        If ch_Teki1_1_Px(51) >= 0 And ch_Teki1_1_Px(51) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(51)
            SetTeki1_1Val36_1_2_1(51)
        End If

        If ch_Teki1_1_Px(52) >= 0 And ch_Teki1_1_Px(52) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(52)
            SetTeki1_1Val36_1_2_1(52)
        End If

        If ch_Teki1_1_Px(53) >= 0 And ch_Teki1_1_Px(53) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(53)
            SetTeki1_1Val36_1_2_1(53)
        End If

        If ch_Teki1_1_Px(54) >= 0 And ch_Teki1_1_Px(54) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(54)
            SetTeki1_1Val36_1_1_2(54)
            SetTeki1_1Val36_1_1_3(54)
            SetTeki1_1Val36_1_1_4(54)
            SetTeki1_1Val36_1_2_1(54)
            SetTeki1_1Val36_1_2_2(54)
            SetTeki1_1Val36_1_2_3(54)
            SetTeki1_1Val36_1_2_4(54)
        End If

        If ch_Teki1_1_Px(54 + 1) >= 0 And ch_Teki1_1_Px(54 + 1) <= B1280 - 61 Then
            SetTeki1_1Val36_1_1_1(54 + 1)
            SetTeki1_1Val36_1_1_2(54 + 1)
            SetTeki1_1Val36_1_1_3(54 + 1)
            SetTeki1_1Val36_1_1_4(54 + 1)
            SetTeki1_1Val36_1_2_1(54 + 1)
            SetTeki1_1Val36_1_2_2(54 + 1)
            SetTeki1_1Val36_1_2_3(54 + 1)
            SetTeki1_1Val36_1_2_4(54 + 1)
        End If

        ' All eight Val36 groups are moved on every tick, whether or not any Set call ran this
        ' tick.
        MoveTeki1_1Val36_1_1_1()
        MoveTeki1_1Val36_1_1_2()
        MoveTeki1_1Val36_1_1_3()
        MoveTeki1_1Val36_1_1_4()
        MoveTeki1_1Val36_1_2_1()
        MoveTeki1_1Val36_1_2_2()
        MoveTeki1_1Val36_1_2_3()
        MoveTeki1_1Val36_1_2_4()

        Dim g As Integer
        Dim h As Integer

        ' VB's And binds tighter than Or, so the condition is five inclusive windows of 801 ticks
        ' each, starting every 2000 ticks, ANDed with the position test. The test does not use h,
        ' so a qualifying slot gets seven calls per tick. At m_GameTime 2500, for example, no slot
        ' qualifies.
        For g = 0 To ch_Teki1_1_MAX
            For h = 0 To 6
                If (m_GameTime >= 1200 And m_GameTime <= 2000 Or m_GameTime >= 3200 And m_GameTime <= 4000 Or m_GameTime >= 5200 And m_GameTime <= 6000 Or m_GameTime >= 7200 And m_GameTime <= 8000 Or m_GameTime >= 9200 And m_GameTime <= 10000) And ch_Teki1_1_Px(g) <= B1280 - 200 Then
                    SetTeki1_1_M_Val1_1_0(g)
                End If
            Next
        Next

        MoveTeki1_1_M_Val1_1_0()


        ' Jiki1_1, its shots and its ray move after all Teki1_1 processing, using whatever values
        ' the key handlers last stored in the shared fields.
        MoveJiki1_1()
        MoveJiki1_1Shot1_1()

        MoveJiki1_1_Ray1_1()

        MoveCoinItem1_1()
        MoveItem1_1()

        PutJiki1_1_Lock1_1()

        ' The increment comes before Put_Game_No_1 to _6, so any of them that reads m_GameTime
        ' sees the new value.
        m_GameTime = m_GameTime + 1

        Put_Game_No_1()
        Put_Game_No_2()
        Put_Game_No_3()
        Put_Game_No_4()
        Put_Game_No_5()
        Put_Game_No_6()

        ' At 11400 the best score is kept before the counter wraps to 0. m_Score itself is cleared
        ' later, at tick 201.
        If m_GameTime >= 11400 Then
            If m_Score > m_HiScore Then
                m_HiScore = m_Score
            End If
            m_GameTime = 0
        End If

    End Sub

    ''' <summary>
    ''' A held key raises repeated KeyDown events, so the step fields below keep growing until they
    ''' leave their ranges.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Up
                ' Up sets a fixed vertical step and builds up the _2 fields. Sx1_2 goes 0, 4, 8,
                ' 12 and then stops, because 12 is above 10. Sy1_2 goes 0, 5, 10, 15, 20 and
                ' stops.
                ch_Jiki1_1_Dy = -16
                If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 10 Then
                    ch_Jiki1_1_Sx1_2 = ch_Jiki1_1_Sx1_2 + 4
                End If
                If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 16 Then
                    ch_Jiki1_1_Sy1_2 = ch_Jiki1_1_Sy1_2 + 5
                End If
            Case Keys.Down
                ' Down mirrors Up, but writes the _1 fields and a positive step.
                ch_Jiki1_1_Dy = 16
                If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 10 Then
                    ch_Jiki1_1_Sx1_1 = ch_Jiki1_1_Sx1_1 + 4
                End If
                If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 16 Then
                    ch_Jiki1_1_Sy1_1 = ch_Jiki1_1_Sy1_1 + 5
                End If
            Case Keys.Left
                ' Left and Right share ch_Jiki1_1_Dx, so the last one pressed wins.
                ch_Jiki1_1_Dx = -16
            Case Keys.Right
                ch_Jiki1_1_Dx = 16

            Case Keys.Z
                ' Z and X choose between the two m_Jiki_No values, 1 and 2.
                m_Jiki_No = 1
            Case Keys.X
                m_Jiki_No = 2

            Case Keys.Q
                ' Q and W set D2_1D to 1 or 0.
                D2_1D = 1
            Case Keys.W
                D2_1D = 0

            Case Keys.Space
                ' Space, C, V, B, N and M choose shot number 1 to 6 and raise the fire flag. The
                ' flag is a single field shared by all six keys.
                ch_Jiki1_1_Shot1_1_No = 1
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
            Case Keys.C
                ch_Jiki1_1_Shot1_1_No = 2
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
            Case Keys.V
                ch_Jiki1_1_Shot1_1_No = 3
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
            Case Keys.B
                ch_Jiki1_1_Shot1_1_No = 4
                ch_Jiki1_1_Shot1_1_Py_Ft = 1

            Case Keys.N
                ch_Jiki1_1_Shot1_1_No = 5
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
            Case Keys.M
                ch_Jiki1_1_Shot1_1_No = 6
                ch_Jiki1_1_Shot1_1_Py_Ft = 1

            Case Keys.S
                ' S and A stop and restart Timer1. While it is stopped, no tick runs, so
                ' m_GameTime and all motion freeze, but key events still update the fields.
                If Timer1.Enabled = True Then
                    Timer1.Enabled = False
                End If
            Case Keys.A
                If Timer1.Enabled = False Then
                    Timer1.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Releasing a key clears only the fields that its KeyDown case set.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        Select Case e.KeyCode

            Case Keys.Up
                ch_Jiki1_1_Dy = 0
                ' The field is assigned -1 and then clamped, so the net result is always 0, and
                ' the next Up press starts the build-up from 0.
                ch_Jiki1_1_Sx1_2 = -1
                If ch_Jiki1_1_Sx1_2 <= 0 Then
                    ch_Jiki1_1_Sx1_2 = 0
                End If
                ch_Jiki1_1_Sy1_2 = -1
                If ch_Jiki1_1_Sy1_2 <= 0 Then
                    ch_Jiki1_1_Sy1_2 = 0
                End If
            Case Keys.Down
                ch_Jiki1_1_Dy = 0
                ' Down's release resets the _1 fields the same way.
                ch_Jiki1_1_Sx1_1 = -1
                If ch_Jiki1_1_Sx1_1 <= 0 Then
                    ch_Jiki1_1_Sx1_1 = 0
                End If
                ch_Jiki1_1_Sy1_1 = -1
                If ch_Jiki1_1_Sy1_1 <= 0 Then
                    ch_Jiki1_1_Sy1_1 = 0
                End If
            Case Keys.Left
                ch_Jiki1_1_Dx = 0
            Case Keys.Right
                ch_Jiki1_1_Dx = 0

            Case Keys.Space
                ' Releasing any of the six shot keys clears the shared fire flag, even if another
                ' shot key is still held down.
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.C
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0

            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0

        End Select
    End Sub

    Private Sub picOnScreen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOnScreen1.Click

    End Sub

End Class
