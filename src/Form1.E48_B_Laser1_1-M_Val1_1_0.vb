' Runs a set of laser hazards, each tied to one enemy slot of the ch_Teki1_1 arrays: slots 48, 49
' and 51 to 54, plus the slot at index ch_Teki1_1_MAX. It also resets the two-dimensional
' M_Val1_1_0 tables. Every laser moves through the same cycle on shared Form1 fields. Init parks
' it far off-screen and clears it, Put anchors it to its enemy at a fixed offset and raises
' Active, and Set decides when Put runs. Move re-anchors an active laser, resets it once it leaves
' the play area, and sets ch_Jiki1_1_BonBon to 1 when the player's point falls inside its hit box.
' Move only re-anchors a laser whose Active is 1, so Set must place a laser before Move can track
' it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arms the slot-48 laser only on an update where enemy 48's BonBon entry is 0 and its Rt1_1
    ''' entry equals exactly 51, so placement is tied to that single value rather than a range.
    ''' </summary>
    Sub SetTeki1_1_E48_B_Laser1_1()
        If ch_Teki1_1_BonBon(48) = 0 And ch_Teki1_1_Rt1_1(48) = 51 Then
            Call PutTeki1_1_E48_B_Laser1_1()
        End If
    End Sub

    ''' <summary>
    ''' Per-update step with a fixed order: re-anchor, then bounds reset, then hit test. A laser
    ''' reset here is tested at its parked -5550, where a hit would need the player's x at or below
    ''' -5806.
    ''' </summary>
    Sub MoveTeki1_1_E48_B_Laser1_1()
        ' Tracking stops once enemy 48's BonBon is nonzero, but Active stays 1, so the laser keeps
        ' its last position and is still hit-tested.
        If ch_Teki1_1_E48_B_Laser1_1_Active = 1 And ch_Teki1_1_BonBon(48) = 0 Then
            ' 15 - 171 places the laser 156 left of enemy 48's x; an enemy at x 900 gives Px 744.
            ' The y offset 15 - 210 places it 195 above.
            ch_Teki1_1_E48_B_Laser1_1_Px = ch_Teki1_1_Px(48) + 15 - 171
            ch_Teki1_1_E48_B_Laser1_1_Py = ch_Teki1_1_Py(48) + 15 - 210
        End If
        ' Anything outside -800 < Px < B1280 + 800 and -200 < Py < B720 + 200 (bounds exclusive)
        ' is reset. An idle laser parked at -5550 fails this on every update, so Init runs again
        ' each time and it stays parked.
        If ch_Teki1_1_E48_B_Laser1_1_Px <= -800 Or ch_Teki1_1_E48_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E48_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E48_B_Laser1_1_Py >= B720 + 200 Then
            Call InitTeki1_1_E48_B_Laser1_1()
        End If
        ' The player's x + 40 must lie between Px - acnt and Px - 216, so the box is empty until
        ' acnt reaches 216 and widens leftward as acnt grows. For example, Px 744 with acnt 300
        ' covers 444 to 528. Vertically the player's y must lie between Py - 40 and Py, inclusive.
        If ch_Teki1_1_E48_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E48_B_Laser1_1_Px - ch_Teki1_1_E48_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E48_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E48_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ' Only raises the shared player flag; nothing in this file sets it back to 0.
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Returns the slot-49 laser to idle: parked at -5550 on both axes, well beyond the bounds Move
    ''' tests, and with Active 0 so that Put may place it again.
    ''' </summary>
    Sub InitTeki1_1_E49_B_Laser1_1()
        ch_Teki1_1_E49_B_Laser1_1_Px = -5550
        ch_Teki1_1_E49_B_Laser1_1_Py = -5550
        ch_Teki1_1_E49_B_Laser1_1_Dx = 0
        ch_Teki1_1_E49_B_Laser1_1_Dy = 0
        ch_Teki1_1_E49_B_Laser1_1_Active = 0
        ch_Teki1_1_E49_B_Laser1_1_acnt = 0
        ch_Teki1_1_E49_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E49_B_Laser1_1_cnt = 0
    End Sub

    ''' <summary>
    ''' Places the slot-49 laser on enemy 49. The Active guard turns repeated calls into no-ops
    ''' until Init clears Active, so counters are not reset while the laser is live.
    ''' </summary>
    Sub PutTeki1_1_E49_B_Laser1_1()
        If ch_Teki1_1_E49_B_Laser1_1_Active = 0 Then
            ' Same anchor as slot 48: 156 left of and 195 above enemy 49.
            ch_Teki1_1_E49_B_Laser1_1_Px = ch_Teki1_1_Px(49) + 15 - 171
            ch_Teki1_1_E49_B_Laser1_1_Py = ch_Teki1_1_Py(49) + 15 - 210
            ch_Teki1_1_E49_B_Laser1_1_Dx = 0
            ch_Teki1_1_E49_B_Laser1_1_Dy = 0
            ' A fresh laser starts with acnt 0, which gives the empty hit box described in Move
            ' until acnt is raised to 216 or more.
            ch_Teki1_1_E49_B_Laser1_1_acnt = 0
            ch_Teki1_1_E49_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E49_B_Laser1_1_cnt = 0
            ch_Teki1_1_E49_B_Laser1_1_Active = 1
        End If
    End Sub

    ''' <summary>
    ''' Same trigger as slot 48: enemy 49's BonBon is 0 and its Rt1_1 entry is exactly 51.
    ''' </summary>
    Sub SetTeki1_1_E49_B_Laser1_1()
        If ch_Teki1_1_BonBon(49) = 0 And ch_Teki1_1_Rt1_1(49) = 51 Then
            Call PutTeki1_1_E49_B_Laser1_1()
        End If
    End Sub

    Sub MoveTeki1_1_E49_B_Laser1_1()
        ' Follows enemy 49 only while it is active and that enemy's BonBon is 0; otherwise it
        ' holds its last position.
        If ch_Teki1_1_E49_B_Laser1_1_Active = 1 And ch_Teki1_1_BonBon(49) = 0 Then
            ch_Teki1_1_E49_B_Laser1_1_Px = ch_Teki1_1_Px(49) + 15 - 171
            ch_Teki1_1_E49_B_Laser1_1_Py = ch_Teki1_1_Py(49) + 15 - 210
        End If
        ' Same exclusive bounds as every laser here. A laser reset mid-update is then hit-tested
        ' at -5550.
        If ch_Teki1_1_E49_B_Laser1_1_Px <= -800 Or ch_Teki1_1_E49_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E49_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E49_B_Laser1_1_Py >= B720 + 200 Then
            Call InitTeki1_1_E49_B_Laser1_1()
        End If
        If ch_Teki1_1_E49_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E49_B_Laser1_1_Px - ch_Teki1_1_E49_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E49_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E49_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Idle state for slot 51, identical in form to the other Init routines.
    ''' </summary>
    Sub InitTeki1_1_E51_B_Laser1_1()
        ch_Teki1_1_E51_B_Laser1_1_Px = -5550
        ch_Teki1_1_E51_B_Laser1_1_Py = -5550
        ch_Teki1_1_E51_B_Laser1_1_Dx = 0
        ch_Teki1_1_E51_B_Laser1_1_Dy = 0
        ch_Teki1_1_E51_B_Laser1_1_Active = 0
        ch_Teki1_1_E51_B_Laser1_1_acnt = 0
        ch_Teki1_1_E51_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E51_B_Laser1_1_cnt = 0
    End Sub

    Sub PutTeki1_1_E51_B_Laser1_1()
        If ch_Teki1_1_E51_B_Laser1_1_Active = 0 Then
            ' 15 - 231 puts slot 51 216 left of enemy 51, and 15 - 51 puts it 36 above. Enemy at
            ' (900, 300) gives (684, 264), and the hit box's right edge Px - 216 then falls at
            ' 468.
            ch_Teki1_1_E51_B_Laser1_1_Px = ch_Teki1_1_Px(51) + 15 - 231
            ch_Teki1_1_E51_B_Laser1_1_Py = ch_Teki1_1_Py(51) + 15 - 51
            ch_Teki1_1_E51_B_Laser1_1_Dx = 0
            ch_Teki1_1_E51_B_Laser1_1_Dy = 0
            ch_Teki1_1_E51_B_Laser1_1_acnt = 0
            ch_Teki1_1_E51_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E51_B_Laser1_1_cnt = 0
            ch_Teki1_1_E51_B_Laser1_1_Active = 1
        End If
    End Sub

    ''' <summary>
    ''' No condition. Called every update, this places slot 51 the first time and then does nothing
    ''' while Active is 1. After a bounds reset clears Active, the next call places it again.
    ''' </summary>
    Sub SetTeki1_1_E51_B_Laser1_1()
        Call PutTeki1_1_E51_B_Laser1_1()
    End Sub

    Sub MoveTeki1_1_E51_B_Laser1_1()
        ' Unlike slots 48 and 49, tracking here ignores the enemy's BonBon, so the laser follows
        ' enemy 51 whatever its state.
        If ch_Teki1_1_E51_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E51_B_Laser1_1_Px = ch_Teki1_1_Px(51) + 15 - 231
            ch_Teki1_1_E51_B_Laser1_1_Py = ch_Teki1_1_Py(51) + 15 - 51
        End If
        If ch_Teki1_1_E51_B_Laser1_1_Px <= -800 Or ch_Teki1_1_E51_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E51_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E51_B_Laser1_1_Py >= B720 + 200 Then
            Call InitTeki1_1_E51_B_Laser1_1()
        End If
        If ch_Teki1_1_E51_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E51_B_Laser1_1_Px - ch_Teki1_1_E51_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E51_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E51_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Idle state for slot 52.
    ''' </summary>
    Sub InitTeki1_1_E52_B_Laser1_1()
        ch_Teki1_1_E52_B_Laser1_1_Px = -5550
        ch_Teki1_1_E52_B_Laser1_1_Py = -5550
        ch_Teki1_1_E52_B_Laser1_1_Dx = 0
        ch_Teki1_1_E52_B_Laser1_1_Dy = 0
        ch_Teki1_1_E52_B_Laser1_1_Active = 0
        ch_Teki1_1_E52_B_Laser1_1_acnt = 0
        ch_Teki1_1_E52_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E52_B_Laser1_1_cnt = 0
    End Sub

    Sub PutTeki1_1_E52_B_Laser1_1()
        If ch_Teki1_1_E52_B_Laser1_1_Active = 0 Then
            ' Slot 52 sits 156 left (15 - 171) and 36 above (15 - 51) enemy 52.
            ch_Teki1_1_E52_B_Laser1_1_Px = ch_Teki1_1_Px(52) + 15 - 171
            ch_Teki1_1_E52_B_Laser1_1_Py = ch_Teki1_1_Py(52) + 15 - 51
            ch_Teki1_1_E52_B_Laser1_1_Dx = 0
            ch_Teki1_1_E52_B_Laser1_1_Dy = 0
            ch_Teki1_1_E52_B_Laser1_1_acnt = 0
            ch_Teki1_1_E52_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E52_B_Laser1_1_cnt = 0
            ch_Teki1_1_E52_B_Laser1_1_Active = 1
        End If
    End Sub

    ''' <summary>
    ''' Unconditional, like slot 51; the Active guard in Put keeps repeated calls from re-placing
    ''' it.
    ''' </summary>
    Sub SetTeki1_1_E52_B_Laser1_1()
        Call PutTeki1_1_E52_B_Laser1_1()
    End Sub

    Sub MoveTeki1_1_E52_B_Laser1_1()
        ' Re-anchors to enemy 52 with the same offsets as Put, so the laser never drifts from its
        ' enemy while active.
        If ch_Teki1_1_E52_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E52_B_Laser1_1_Px = ch_Teki1_1_Px(52) + 15 - 171
            ch_Teki1_1_E52_B_Laser1_1_Py = ch_Teki1_1_Py(52) + 15 - 51
        End If
        If ch_Teki1_1_E52_B_Laser1_1_Px <= -800 Or ch_Teki1_1_E52_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E52_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E52_B_Laser1_1_Py >= B720 + 200 Then
            Call InitTeki1_1_E52_B_Laser1_1()
        End If
        If ch_Teki1_1_E52_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E52_B_Laser1_1_Px - ch_Teki1_1_E52_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E52_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E52_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Idle state for slot 53.
    ''' </summary>
    Sub InitTeki1_1_E53_B_Laser1_1()
        ch_Teki1_1_E53_B_Laser1_1_Px = -5550
        ch_Teki1_1_E53_B_Laser1_1_Py = -5550
        ch_Teki1_1_E53_B_Laser1_1_Dx = 0
        ch_Teki1_1_E53_B_Laser1_1_Dy = 0
        ch_Teki1_1_E53_B_Laser1_1_Active = 0
        ch_Teki1_1_E53_B_Laser1_1_acnt = 0
        ch_Teki1_1_E53_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E53_B_Laser1_1_cnt = 0
    End Sub

    Sub PutTeki1_1_E53_B_Laser1_1()
        If ch_Teki1_1_E53_B_Laser1_1_Active = 0 Then
            ' Same offsets as slot 52, applied to enemy 53.
            ch_Teki1_1_E53_B_Laser1_1_Px = ch_Teki1_1_Px(53) + 15 - 171
            ch_Teki1_1_E53_B_Laser1_1_Py = ch_Teki1_1_Py(53) + 15 - 51
            ch_Teki1_1_E53_B_Laser1_1_Dx = 0
            ch_Teki1_1_E53_B_Laser1_1_Dy = 0
            ch_Teki1_1_E53_B_Laser1_1_acnt = 0
            ch_Teki1_1_E53_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E53_B_Laser1_1_cnt = 0
            ch_Teki1_1_E53_B_Laser1_1_Active = 1
        End If
    End Sub

    Sub SetTeki1_1_E53_B_Laser1_1()
        Call PutTeki1_1_E53_B_Laser1_1()
    End Sub

    Sub MoveTeki1_1_E53_B_Laser1_1()
        ' Ignores enemy 53's BonBon, so the laser tracks the enemy in any state.
        If ch_Teki1_1_E53_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E53_B_Laser1_1_Px = ch_Teki1_1_Px(53) + 15 - 171
            ch_Teki1_1_E53_B_Laser1_1_Py = ch_Teki1_1_Py(53) + 15 - 51
        End If
        If ch_Teki1_1_E53_B_Laser1_1_Px <= -800 Or ch_Teki1_1_E53_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E53_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E53_B_Laser1_1_Py >= B720 + 200 Then
            Call InitTeki1_1_E53_B_Laser1_1()
        End If
        If ch_Teki1_1_E53_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E53_B_Laser1_1_Px - ch_Teki1_1_E53_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E53_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E53_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Idle state for the first slot-54 laser.
    ''' </summary>
    Sub InitTeki1_1_E54_B_Laser1_1()
        ch_Teki1_1_E54_B_Laser1_1_Px = -5550
        ch_Teki1_1_E54_B_Laser1_1_Py = -5550
        ch_Teki1_1_E54_B_Laser1_1_Dx = 0
        ch_Teki1_1_E54_B_Laser1_1_Dy = 0
        ch_Teki1_1_E54_B_Laser1_1_Active = 0
        ch_Teki1_1_E54_B_Laser1_1_acnt = 0
        ch_Teki1_1_E54_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E54_B_Laser1_1_cnt = 0
    End Sub

    Sub PutTeki1_1_E54_B_Laser1_1()
        If ch_Teki1_1_E54_B_Laser1_1_Active = 0 Then
            ' Same offsets as slots 52 and 53, applied to enemy 54.
            ch_Teki1_1_E54_B_Laser1_1_Px = ch_Teki1_1_Px(54) + 15 - 171
            ch_Teki1_1_E54_B_Laser1_1_Py = ch_Teki1_1_Py(54) + 15 - 51
            ch_Teki1_1_E54_B_Laser1_1_Dx = 0
            ch_Teki1_1_E54_B_Laser1_1_Dy = 0
            ch_Teki1_1_E54_B_Laser1_1_acnt = 0
            ch_Teki1_1_E54_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E54_B_Laser1_1_cnt = 0
            ch_Teki1_1_E54_B_Laser1_1_Active = 1
        End If
    End Sub

    Sub SetTeki1_1_E54_B_Laser1_1()
        Call PutTeki1_1_E54_B_Laser1_1()
    End Sub

    Sub MoveTeki1_1_E54_B_Laser1_1()
        If ch_Teki1_1_E54_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E54_B_Laser1_1_Px = ch_Teki1_1_Px(54) + 15 - 171
            ch_Teki1_1_E54_B_Laser1_1_Py = ch_Teki1_1_Py(54) + 15 - 51
        End If
        If ch_Teki1_1_E54_B_Laser1_1_Px <= -800 Or ch_Teki1_1_E54_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E54_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E54_B_Laser1_1_Py >= B720 + 200 Then
            Call InitTeki1_1_E54_B_Laser1_1()
        End If
        If ch_Teki1_1_E54_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E54_B_Laser1_1_Px - ch_Teki1_1_E54_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E54_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E54_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' A second laser on enemy 54 with its own fields, so it is activated, reset and hit-tested
    ''' independently of Laser1_1 on the same enemy.
    ''' </summary>
    Sub InitTeki1_1_E54_B_Laser1_3()
        ch_Teki1_1_E54_B_Laser1_3_Px = -5550
        ch_Teki1_1_E54_B_Laser1_3_Py = -5550
        ch_Teki1_1_E54_B_Laser1_3_Dx = 0
        ch_Teki1_1_E54_B_Laser1_3_Dy = 0
        ch_Teki1_1_E54_B_Laser1_3_Active = 0
        ch_Teki1_1_E54_B_Laser1_3_acnt = 0
        ch_Teki1_1_E54_B_Laser1_3_acnt2 = 0
        ch_Teki1_1_E54_B_Laser1_3_cnt = 0
    End Sub

    Sub PutTeki1_1_E54_B_Laser1_3()
        If ch_Teki1_1_E54_B_Laser1_3_Active = 0 Then
            ' Anchored 207 left (15 - 222) and 195 below (15 + 180) enemy 54. Enemy at (900, 300)
            ' gives (693, 495).
            ch_Teki1_1_E54_B_Laser1_3_Px = ch_Teki1_1_Px(54) + 15 - 222
            ch_Teki1_1_E54_B_Laser1_3_Py = ch_Teki1_1_Py(54) + 15 + 180
            ch_Teki1_1_E54_B_Laser1_3_Dx = 0
            ch_Teki1_1_E54_B_Laser1_3_Dy = 0
            ch_Teki1_1_E54_B_Laser1_3_acnt = 0
            ch_Teki1_1_E54_B_Laser1_3_acnt2 = 0
            ch_Teki1_1_E54_B_Laser1_3_cnt = 0
            ch_Teki1_1_E54_B_Laser1_3_Active = 1
        End If
    End Sub

    ''' <summary>
    ''' Also unconditional; both slot-54 lasers are armed whenever both Set routines run.
    ''' </summary>
    Sub SetTeki1_1_E54_B_Laser1_3()
        Call PutTeki1_1_E54_B_Laser1_3()
    End Sub

    Sub MoveTeki1_1_E54_B_Laser1_3()
        If ch_Teki1_1_E54_B_Laser1_3_Active = 1 Then
            ch_Teki1_1_E54_B_Laser1_3_Px = ch_Teki1_1_Px(54) + 15 - 222
            ch_Teki1_1_E54_B_Laser1_3_Py = ch_Teki1_1_Py(54) + 15 + 180
        End If
        ' Because it sits 195 below its enemy, this laser hits the lower bound B720 + 200, and
        ' resets, once enemy 54's y reaches B720 + 5.
        If ch_Teki1_1_E54_B_Laser1_3_Px <= -800 Or ch_Teki1_1_E54_B_Laser1_3_Px >= B1280 + 800 Or ch_Teki1_1_E54_B_Laser1_3_Py <= -200 Or ch_Teki1_1_E54_B_Laser1_3_Py >= B720 + 200 Then
            Call InitTeki1_1_E54_B_Laser1_3()
        End If
        If ch_Teki1_1_E54_B_Laser1_3_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E54_B_Laser1_3_Px - ch_Teki1_1_E54_B_Laser1_3_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E54_B_Laser1_3_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E54_B_Laser1_3_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Idle state for the first slot-55 laser.
    ''' </summary>
    Sub InitTeki1_1_E55_B_Laser1_1()
        ch_Teki1_1_E55_B_Laser1_1_Px = -5550
        ch_Teki1_1_E55_B_Laser1_1_Py = -5550
        ch_Teki1_1_E55_B_Laser1_1_Dx = 0
        ch_Teki1_1_E55_B_Laser1_1_Dy = 0
        ch_Teki1_1_E55_B_Laser1_1_Active = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_1_cnt = 0
    End Sub

    Sub PutTeki1_1_E55_B_Laser1_1()
        If ch_Teki1_1_E55_B_Laser1_1_Active = 0 Then
            ' Slot-55 lasers follow the enemy at index ch_Teki1_1_MAX. Laser1_1 sits 156 left (15
            ' - 171) and 136 above (15 - 151) it.
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 15 - 171
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 - 151
            ch_Teki1_1_E55_B_Laser1_1_Dx = 0
            ch_Teki1_1_E55_B_Laser1_1_Dy = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_1_cnt = 0
            ch_Teki1_1_E55_B_Laser1_1_Active = 1
        End If
    End Sub

    Sub SetTeki1_1_E55_B_Laser1_1()
        ' Armed while that enemy's Rt1_1 entry is in 0..10 inclusive. The Active guard in Put
        ' means only the first update of the window actually places it.
        If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 0 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 10 Then
            Call PutTeki1_1_E55_B_Laser1_1()
        End If
    End Sub

    Sub MoveTeki1_1_E55_B_Laser1_1()
        ' No BonBon check, so the laser keeps following the enemy at ch_Teki1_1_MAX.
        If ch_Teki1_1_E55_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 15 - 171
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 - 151
        End If
        If ch_Teki1_1_E55_B_Laser1_1_Px <= -800 Or ch_Teki1_1_E55_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E55_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_1_Py >= B720 + 200 Then
            Call InitTeki1_1_E55_B_Laser1_1()
        End If
        If ch_Teki1_1_E55_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E55_B_Laser1_1_Px - ch_Teki1_1_E55_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E55_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E55_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Idle state for the second slot-55 laser.
    ''' </summary>
    Sub InitTeki1_1_E55_B_Laser1_2()
        ch_Teki1_1_E55_B_Laser1_2_Px = -5550
        ch_Teki1_1_E55_B_Laser1_2_Py = -5550
        ch_Teki1_1_E55_B_Laser1_2_Dx = 0
        ch_Teki1_1_E55_B_Laser1_2_Dy = 0
        ch_Teki1_1_E55_B_Laser1_2_Active = 0
        ch_Teki1_1_E55_B_Laser1_2_acnt = 0
        ch_Teki1_1_E55_B_Laser1_2_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_2_cnt = 0
    End Sub

    Sub PutTeki1_1_E55_B_Laser1_2()
        If ch_Teki1_1_E55_B_Laser1_2_Active = 0 Then
            ' Laser1_2 sits 224 left (15 - 239) and 63 above (15 - 78) the enemy at
            ' ch_Teki1_1_MAX.
            ch_Teki1_1_E55_B_Laser1_2_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 15 - 239
            ch_Teki1_1_E55_B_Laser1_2_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 - 78
            ch_Teki1_1_E55_B_Laser1_2_Dx = 0
            ch_Teki1_1_E55_B_Laser1_2_Dy = 0
            ch_Teki1_1_E55_B_Laser1_2_acnt = 0
            ch_Teki1_1_E55_B_Laser1_2_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_2_cnt = 0
            ch_Teki1_1_E55_B_Laser1_2_Active = 1
        End If
    End Sub

    Sub SetTeki1_1_E55_B_Laser1_2()
        ' Window 91..110 inclusive. The three slot-55 windows, 0..10, 91..110 and 121..140, do not
        ' overlap, so as Rt1_1 rises the lasers are armed in that order, and placing a later one
        ' does not clear an earlier one.
        If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 91 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 110 Then
            Call PutTeki1_1_E55_B_Laser1_2()
        End If
    End Sub

    Sub MoveTeki1_1_E55_B_Laser1_2()
        If ch_Teki1_1_E55_B_Laser1_2_Active = 1 Then
            ch_Teki1_1_E55_B_Laser1_2_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 15 - 239
            ch_Teki1_1_E55_B_Laser1_2_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 - 78
        End If
        If ch_Teki1_1_E55_B_Laser1_2_Px <= -800 Or ch_Teki1_1_E55_B_Laser1_2_Px >= B1280 + 800 Or ch_Teki1_1_E55_B_Laser1_2_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_2_Py >= B720 + 200 Then
            Call InitTeki1_1_E55_B_Laser1_2()
        End If
        If ch_Teki1_1_E55_B_Laser1_2_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E55_B_Laser1_2_Px - ch_Teki1_1_E55_B_Laser1_2_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E55_B_Laser1_2_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E55_B_Laser1_2_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    ''' <summary>
    ''' Idle state for the third slot-55 laser.
    ''' </summary>
    Sub InitTeki1_1_E55_B_Laser1_3()
        ch_Teki1_1_E55_B_Laser1_3_Px = -5550
        ch_Teki1_1_E55_B_Laser1_3_Py = -5550
        ch_Teki1_1_E55_B_Laser1_3_Dx = 0
        ch_Teki1_1_E55_B_Laser1_3_Dy = 0
        ch_Teki1_1_E55_B_Laser1_3_Active = 0
        ch_Teki1_1_E55_B_Laser1_3_acnt = 0
        ch_Teki1_1_E55_B_Laser1_3_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_3_cnt = 0
    End Sub

    Sub PutTeki1_1_E55_B_Laser1_3()
        If ch_Teki1_1_E55_B_Laser1_3_Active = 0 Then
            ' Laser1_3 sits 416 left (15 - 431) and 46 above (15 - 61). An enemy at x 900 gives Px
            ' 484, and the laser crosses the -800 left bound once the enemy's x is at or below
            ' -384.
            ch_Teki1_1_E55_B_Laser1_3_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 15 - 431
            ch_Teki1_1_E55_B_Laser1_3_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 - 61
            ch_Teki1_1_E55_B_Laser1_3_Dx = 0
            ch_Teki1_1_E55_B_Laser1_3_Dy = 0
            ch_Teki1_1_E55_B_Laser1_3_acnt = 0
            ch_Teki1_1_E55_B_Laser1_3_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_3_cnt = 0
            ch_Teki1_1_E55_B_Laser1_3_Active = 1
        End If
    End Sub

    Sub SetTeki1_1_E55_B_Laser1_3()
        ' Window 121..140 inclusive, checked against the same Rt1_1 entry as the other two slot-55
        ' lasers.
        If ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) >= 121 And ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) <= 140 Then
            Call PutTeki1_1_E55_B_Laser1_3()
        End If
    End Sub

    Sub MoveTeki1_1_E55_B_Laser1_3()
        If ch_Teki1_1_E55_B_Laser1_3_Active = 1 Then
            ch_Teki1_1_E55_B_Laser1_3_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + 15 - 431
            ch_Teki1_1_E55_B_Laser1_3_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 - 61
        End If
        If ch_Teki1_1_E55_B_Laser1_3_Px <= -800 Or ch_Teki1_1_E55_B_Laser1_3_Px >= B1280 + 800 Or ch_Teki1_1_E55_B_Laser1_3_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_3_Py >= B720 + 200 Then
            Call InitTeki1_1_E55_B_Laser1_3()
        End If
        ' The hit box uses the same fixed 216 and 40 terms as every laser, regardless of this
        ' laser's larger anchor offset.
        If ch_Teki1_1_E55_B_Laser1_3_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E55_B_Laser1_3_Px - ch_Teki1_1_E55_B_Laser1_3_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E55_B_Laser1_3_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E55_B_Laser1_3_Py - 20 <= ch_Jiki1_1_Py + 20 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub
    ''' <summary>
    ''' Resets every cell for enemies 0 to ch_Teki1_1_MAX and entries 0 to
    ''' ch_Teki1_1_M_Val1_1_0_MAX, both bounds inclusive. Each table therefore needs at least MAX +
    ''' 1 elements per dimension, or the loop throws IndexOutOfRangeException.
    ''' </summary>
    Sub InitTeki1_1_M_Val1_1_0()
        For cnt1 As Integer = 0 To ch_Teki1_1_MAX
            For cnt2 As Integer = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                ' Parked 2550 past B1280, beyond the right edge, with every motion and state field
                ' zeroed so the cell starts inactive.
                ch_Teki1_1_M_Val1_1_0_x(cnt1, cnt2) = B1280 + 2550
                ' Here / yields a Double, and CInt rounds halves to even. So 720 gives 355, and
                ' 721 gives 356 because 711 / 2 = 355.5.
                ch_Teki1_1_M_Val1_1_0_y(cnt1, cnt2) = CInt((B720 - 10) / 2)
                ch_Teki1_1_M_Val1_1_0_dx(cnt1, cnt2) = 0
                ch_Teki1_1_M_Val1_1_0_dy(cnt1, cnt2) = 0
                ch_Teki1_1_M_Val1_1_0_dr(cnt1, cnt2) = 0
                ch_Teki1_1_M_Val1_1_0_drt(cnt1, cnt2) = 0
                ch_Teki1_1_M_Val1_1_0_acnt(cnt1, cnt2) = 0
                ch_Teki1_1_M_Val1_1_0_bonbon(cnt1, cnt2) = 0
                ch_Teki1_1_M_Val1_1_0_bonbon_cnt(cnt1, cnt2) = 0
                ch_Teki1_1_M_Val1_1_0_active(cnt1, cnt2) = 0
            Next
            ' The per-enemy counter is cleared once per enemy index, after all of its cells, so
            ' every entry from 0 to ch_Teki1_1_MAX ends at zero.
            ch_Teki1_1_M_Val1_1_0_cnt(cnt1) = 0
        Next
    End Sub
End Class
