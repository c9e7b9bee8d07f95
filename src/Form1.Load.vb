' Prepares Form1 on first load. It shows the window, loads a long series of bitmaps from the
' images folder into controls, starts looping background audio, calls InitData1_1 and enables
' Timer1. The order matters: every image is assigned before InitData1_1 runs, and Timer1 is
' enabled only after all of that succeeds.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms raises Load once, before the form is first displayed. Any exception here ends
    ''' the handler at that point, so one missing or unreadable file leaves every later image
    ''' unassigned, the audio silent, InitData1_1 not called and Timer1 disabled.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '•\Ž¦
        Me.Show()


        ' Every path here is relative, so it resolves against the process's current working
        ' directory, not the executable's folder; starting the program from another directory
        ' makes Image.FromFile throw FileNotFoundException. GDI+ also keeps each file locked while
        ' its Image is alive.
        picTitle01.Image = Image.FromFile("images/Op1.png")
        picJikiSelect01.Image = Image.FromFile("images/Slt1.png")
        picJikiSelect02.Image = Image.FromFile("images/Slt1_slp1.png")
        picBack1_1.Image = Image.FromFile("images/Back1_1_01.png")

        ' Two variants of the Back1_1_01 art, suffixed bd_0_0 and bd_0_1, each go to the control
        ' with the same suffix.
        picBack1_1_bd_0_0.Image = Image.FromFile("images/Back1_1_01_bd_0_0.png")
        picBack1_1_bd_0_1.Image = Image.FromFile("images/Back1_1_01_bd_0_1.png")

        picBack2_1.Image = Image.FromFile("images/Back2_1_01.png")

        ' Control names and file names diverge here: picBack1_2_0 gets Back1_1_02_0.png, so search
        ' by file name when swapping art.
        picBack1_2_0.Image = Image.FromFile("images/Back1_1_02_0.png")
        picBack1_2_1.Image = Image.FromFile("images/Back1_1_02_1.png")


        ' These controls carry no trace of their file names (picBack1_1_01l gets Back1_6o.png), so
        ' the mapping exists only in these lines.
        picBack1_1_01l.Image = Image.FromFile("images/Back1_6o.png")
        picBack1_1_02l.Image = Image.FromFile("images/Back1_6o_2.png")
        picKumo1_1_0.Image = Image.FromFile("images/Kumo1_1_0.png")


        ' picJBack0_1 gets Jiki1_Ship1_1.png, another pair whose names do not line up.
        picJBack0_1.Image = Image.FromFile("images/Jiki1_Ship1_1.png")
        picJiki1_1.Image = Image.FromFile("images/Jiki1.png")
        picJiki1_2.Image = Image.FromFile("images/Jiki2.png")

        ' Five images share the Myshot1yg stem, and each suffix matches its control name.
        picMyshot1yg.Image = Image.FromFile("images/Myshot1yg.png")
        picMyshot1ygy.Image = Image.FromFile("images/Myshot1ygy.png")
        picMyshot1ygb.Image = Image.FromFile("images/Myshot1ygb.png")
        picMyshot1ygr.Image = Image.FromFile("images/Myshot1ygr.png")

        picMyshot1ygg.Image = Image.FromFile("images/Myshot1ygg.png")


        ' The k1 and k53 sets come in _1/_2 pairs, except ygb_k1 and ygy_k1, which have a single
        ' image each.
        picMyshot1yg_k1_1.Image = Image.FromFile("images/Myshot1yg_k1_1.png")
        picMyshot1yg_k1_2.Image = Image.FromFile("images/Myshot1yg_k1_2.png")
        picMyshot1ygb_k53_1_1.Image = Image.FromFile("images/Myshot1ygb_k53_1_1.png")
        picMyshot1ygb_k53_1_2.Image = Image.FromFile("images/Myshot1ygb_k53_1_2.png")

        picMyshot1ygr_k1_1.Image = Image.FromFile("images/Myshot1ygr_k1_1.png")
        picMyshot1ygr_k1_2.Image = Image.FromFile("images/Myshot1ygr_k1_2.png")

        picMyshot1ygb_k1_1.Image = Image.FromFile("images/Myshot1ygb_k1_1.png")
        picMyshot1ygy_k1_1.Image = Image.FromFile("images/Myshot1ygy_k1_1.png")

        ' Six numbered images, _1 to _6, each go into the control with the same trailing number.
        picJiki1_1Shot1_1.Image = Image.FromFile("images/Jiki1_Shot1_1.png")
        picJiki1_1Shot1_2.Image = Image.FromFile("images/Jiki1_Shot1_2.png")
        picJiki1_1Shot1_3.Image = Image.FromFile("images/Jiki1_Shot1_3.png")
        picJiki1_1Shot1_4.Image = Image.FromFile("images/Jiki1_Shot1_4.png")
        picJiki1_1Shot1_5.Image = Image.FromFile("images/Jiki1_Shot1_5.png")
        picJiki1_1Shot1_6.Image = Image.FromFile("images/Jiki1_Shot1_6.png")

        ' The digits shift between names: picJiki1_2Shot1_3 gets Jiki1_Shot2_3.png, so the
        ' control's "2" after Jiki1 matches the file's "Shot2".
        picJiki1_2Shot1_1.Image = Image.FromFile("images/Jiki1_Shot2_1.png")
        picJiki1_2Shot1_2.Image = Image.FromFile("images/Jiki1_Shot2_2.png")
        picJiki1_2Shot1_3.Image = Image.FromFile("images/Jiki1_Shot2_3.png")
        picJiki1_2Shot1_4.Image = Image.FromFile("images/Jiki1_Shot2_4.png")
        picJiki1_2Shot1_5.Image = Image.FromFile("images/Jiki1_Shot2_5.png")
        picJiki1_2Shot1_6.Image = Image.FromFile("images/Jiki1_Shot2_6.png")

        picGekitui1_1.Image = Image.FromFile("images/gekitui1_1.png")

        ' Three numbered images, followed by two text overlays for the first of them.
        picLockMk1_1.Image = Image.FromFile("images/Jiki1_Lc1_1.png")
        picLockMk1_2.Image = Image.FromFile("images/Jiki1_Lc1_2.png")
        picLockMk1_3.Image = Image.FromFile("images/Jiki1_Lc1_3.png")

        picLockMk1_1_Txt1_1.Image = Image.FromFile("images/Jiki1_Lc1_1_tx1_1.png")
        picLockMk1_1_Txt1_2.Image = Image.FromFile("images/Jiki1_Lc1_1_tx1_2.png")


        ' picTeki1_n gets Zak5n.png for n from 1 to 8 (through the block below), so picTeki1_3
        ' gets Zak53.png.
        picTeki1_1.Image = Image.FromFile("images/Zak51.png")
        picTeki1_2.Image = Image.FromFile("images/Zak52.png")
        picTeki1_3.Image = Image.FromFile("images/Zak53.png")
        picTeki1_4.Image = Image.FromFile("images/Zak54.png")
        picTeki1_5.Image = Image.FromFile("images/Zak55.png")

        picTeki1_6.Image = Image.FromFile("images/Zak56.png")
        picTeki1_7.Image = Image.FromFile("images/Zak57.png")
        picTeki1_8.Image = Image.FromFile("images/Zak58.png")

        '@ƒ{ƒ“
        picBakuhatu1_1.Image = Image.FromFile("images/ZBon1.png")
        ' picBakuhatu1_k gets ZBonk.png for k from 1 to 10, each number matching one file.
        picBakuhatu1_2.Image = Image.FromFile("images/ZBon2.png")
        picBakuhatu1_3.Image = Image.FromFile("images/ZBon3.png")
        picBakuhatu1_4.Image = Image.FromFile("images/ZBon4.png")
        picBakuhatu1_5.Image = Image.FromFile("images/ZBon5.png")
        picBakuhatu1_6.Image = Image.FromFile("images/ZBon6.png")
        picBakuhatu1_7.Image = Image.FromFile("images/ZBon7.png")
        picBakuhatu1_8.Image = Image.FromFile("images/ZBon8.png")
        picBakuhatu1_9.Image = Image.FromFile("images/ZBon9.png")
        picBakuhatu1_10.Image = Image.FromFile("images/ZBon10.png")


        PicZsBon6.Image = Image.FromFile("images/ZsBon6.png")

        ' Four images, ZayBon1 to ZayBon4, each assigned to the control of the same name.
        picZayBon1.Image = Image.FromFile("images/ZayBon1.png")
        picZayBon2.Image = Image.FromFile("images/ZayBon2.png")
        picZayBon3.Image = Image.FromFile("images/ZayBon3.png")
        picZayBon4.Image = Image.FromFile("images/ZayBon4.png")

        '@•
        picE_Val1_1.Image = Image.FromFile("images/E_Val1_1.png")
        picE_Val1_3.Image = Image.FromFile("images/E_Val1_3.png")
        picE_Val1_4.Image = Image.FromFile("images/E_Val1_4.png")
        picE_Val1_5.Image = Image.FromFile("images/E_Val1_5.png")
        picE_Val1_6.Image = Image.FromFile("images/E_Val1_6.png")

        '^M
        picM_Val1_1.Image = Image.FromFile("images/M_Val1_1.png")
        picM_Val1_2.Image = Image.FromFile("images/M_Val1_2.png")


        ' Nine L_Val images numbered 0 to 8, then nine B_Laser images numbered 1 to 9; the two
        ' series start at different indices.
        picL_Val1_8_b_1_1_0.Image = Image.FromFile("images/L_Val1_8_b_1_1_0.png")
        picL_Val1_8_b_1_1_1.Image = Image.FromFile("images/L_Val1_8_b_1_1_1.png")
        picL_Val1_8_b_1_1_2.Image = Image.FromFile("images/L_Val1_8_b_1_1_2.png")
        picL_Val1_8_b_1_1_3.Image = Image.FromFile("images/L_Val1_8_b_1_1_3.png")
        picL_Val1_8_b_1_1_4.Image = Image.FromFile("images/L_Val1_8_b_1_1_4.png")
        picL_Val1_8_b_1_1_5.Image = Image.FromFile("images/L_Val1_8_b_1_1_5.png")
        picL_Val1_8_b_1_1_6.Image = Image.FromFile("images/L_Val1_8_b_1_1_6.png")
        picL_Val1_8_b_1_1_7.Image = Image.FromFile("images/L_Val1_8_b_1_1_7.png")
        picL_Val1_8_b_1_1_8.Image = Image.FromFile("images/L_Val1_8_b_1_1_8.png")
        picB_Laser1_1.Image = Image.FromFile("images/B_Laser1_1.png")
        picB_Laser1_2.Image = Image.FromFile("images/B_Laser1_2.png")
        picB_Laser1_3.Image = Image.FromFile("images/B_Laser1_3.png")
        picB_Laser1_4.Image = Image.FromFile("images/B_Laser1_4.png")
        picB_Laser1_5.Image = Image.FromFile("images/B_Laser1_5.png")
        picB_Laser1_6.Image = Image.FromFile("images/B_Laser1_6.png")
        picB_Laser1_7.Image = Image.FromFile("images/B_Laser1_7.png")
        picB_Laser1_8.Image = Image.FromFile("images/B_Laser1_8.png")
        picB_Laser1_9.Image = Image.FromFile("images/B_Laser1_9.png")


        ' Seventeen images with two-digit, zero-padded numbers in both control and file names,
        ' e.g. picRobo_001_09 gets Robo_001_09.png; any new number must keep that padding to
        ' match.
        picRobo_001_01.Image = Image.FromFile("images/Robo_001_01.png")
        picRobo_001_02.Image = Image.FromFile("images/Robo_001_02.png")
        picRobo_001_03.Image = Image.FromFile("images/Robo_001_03.png")
        picRobo_001_04.Image = Image.FromFile("images/Robo_001_04.png")
        picRobo_001_05.Image = Image.FromFile("images/Robo_001_05.png")
        picRobo_001_06.Image = Image.FromFile("images/Robo_001_06.png")
        picRobo_001_07.Image = Image.FromFile("images/Robo_001_07.png")
        picRobo_001_08.Image = Image.FromFile("images/Robo_001_08.png")
        picRobo_001_09.Image = Image.FromFile("images/Robo_001_09.png")

        picRobo_001_10.Image = Image.FromFile("images/Robo_001_10.png")
        picRobo_001_11.Image = Image.FromFile("images/Robo_001_11.png")
        picRobo_001_12.Image = Image.FromFile("images/Robo_001_12.png")
        picRobo_001_13.Image = Image.FromFile("images/Robo_001_13.png")
        picRobo_001_14.Image = Image.FromFile("images/Robo_001_14.png")
        picRobo_001_15.Image = Image.FromFile("images/Robo_001_15.png")
        picRobo_001_16.Image = Image.FromFile("images/Robo_001_16.png")
        picRobo_001_17.Image = Image.FromFile("images/Robo_001_17.png")

        '@ƒeƒvƒX
        picTeki1_6_Tep1_1.Image = Image.FromFile("images/Zak56_Tep1_1.png")
        ' Zak56 has two Tep images, while Zak57 and Zak58 have one each.
        picTeki1_6_Tep1_2.Image = Image.FromFile("images/Zak56_Tep1_2.png")
        picTeki1_7_Tep1_1.Image = Image.FromFile("images/Zak57_Tep1_1.png")
        picTeki1_8_Tep1_1.Image = Image.FromFile("images/Zak58_Tep1_1.png")

        'ƒIƒvƒVƒ‡ƒ“
        picOptionArmer1_0.Image = Image.FromFile("images/OptionArmer1_0.png")
        ' Thirteen images numbered 0 to 12, and control and file numbers match.
        picOptionArmer1_1.Image = Image.FromFile("images/OptionArmer1_1.png")
        picOptionArmer1_2.Image = Image.FromFile("images/OptionArmer1_2.png")
        picOptionArmer1_3.Image = Image.FromFile("images/OptionArmer1_3.png")
        picOptionArmer1_4.Image = Image.FromFile("images/OptionArmer1_4.png")
        picOptionArmer1_5.Image = Image.FromFile("images/OptionArmer1_5.png")
        picOptionArmer1_6.Image = Image.FromFile("images/OptionArmer1_6.png")
        picOptionArmer1_7.Image = Image.FromFile("images/OptionArmer1_7.png")
        picOptionArmer1_8.Image = Image.FromFile("images/OptionArmer1_8.png")
        picOptionArmer1_9.Image = Image.FromFile("images/OptionArmer1_9.png")
        picOptionArmer1_10.Image = Image.FromFile("images/OptionArmer1_10.png")
        picOptionArmer1_11.Image = Image.FromFile("images/OptionArmer1_11.png")
        picOptionArmer1_12.Image = Image.FromFile("images/OptionArmer1_12.png")


        ' Two rows of five images (1_1_0 to 1_1_4 and 1_2_0 to 1_2_4), plus one Val overlay for
        ' index 3 of each row.
        picKzak52_1_1_0.Image = Image.FromFile("images/Kzak52_1_1_0.png")
        picKzak52_1_1_1.Image = Image.FromFile("images/Kzak52_1_1_1.png")
        picKzak52_1_1_2.Image = Image.FromFile("images/Kzak52_1_1_2.png")
        picKzak52_1_1_3.Image = Image.FromFile("images/Kzak52_1_1_3.png")
        picKzak52_1_1_4.Image = Image.FromFile("images/Kzak52_1_1_4.png")
        picKzak52_1_2_0.Image = Image.FromFile("images/Kzak52_1_2_0.png")
        picKzak52_1_2_1.Image = Image.FromFile("images/Kzak52_1_2_1.png")
        picKzak52_1_2_2.Image = Image.FromFile("images/Kzak52_1_2_2.png")
        picKzak52_1_2_3.Image = Image.FromFile("images/Kzak52_1_2_3.png")
        picKzak52_1_2_4.Image = Image.FromFile("images/Kzak52_1_2_4.png")
        picKzak52_1_1_3_Val1_1_3.Image = Image.FromFile("images/Kzak52_1_1_3_Val1_1_3.png")
        picKzak52_1_2_3_Val1_2_3.Image = Image.FromFile("images/Kzak52_1_2_3_Val1_2_3.png")

        picZak52_M1_1_0.Image = Image.FromFile("images/Zak52_M1_1_0.png")

        ' Single images for the Coin and Item controls, named to match their files.
        picCoin1_1.Image = Image.FromFile("images/Coin1_1.png")

        picItem1_1.Image = Image.FromFile("images/Item1_1.png")
        picItem1_2.Image = Image.FromFile("images/Item1_2.png")



        ' The text images keep a T_ prefix and two-digit numbers in their files that their
        ' controls do not use.
        picStart1_1.Image = Image.FromFile("images/T_GameStart01.png")
        picWarning1_1.Image = Image.FromFile("images/T_Warning01.png")

        picClear1_1.Image = Image.FromFile("images/T_GameClear01.png")

        picOver1_1.Image = Image.FromFile("images/T_GameOver01.png")
        picOver1_2.Image = Image.FromFile("images/T_GameOver02.png")

        'ƒŒƒCƒ„[ƒCƒ[ƒW
        picLayerImage1_1.Image = Image.FromFile("images/LayerCg14.png")

        ' Playback is asynchronous and accepts only WAV. BackgroundLoop repeats it until
        ' Audio.Stop is called or another Play call replaces it, since My.Computer.Audio plays one
        ' sound at a time. The path is relative to the working directory, like the images.
        My.Computer.Audio.Play("sound/bgm01.wav", AudioPlayMode.BackgroundLoop)


        ' Runs only after every image above is assigned, so it and anything it calls can read
        ' those Image properties.
        InitData1_1()


        ' Enabled last, so ticking starts only after the images, audio and InitData1_1 are done; a
        ' Windows Forms Timer raises Tick on this UI thread, so no tick can run during this
        ' handler.
        Timer1.Enabled = True

    End Sub

End Class
