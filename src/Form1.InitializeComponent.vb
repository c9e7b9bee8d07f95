Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        picOnScreen1 = New PictureBox
        picTitle01 = New PictureBox
        picJikiSelect01 = New PictureBox
        picJikiSelect02 = New PictureBox
        Timer1 = New Timer(components)
        picBack1_1 = New PictureBox
        picBack2_1 = New PictureBox
        picBack1_2_0 = New PictureBox
        picJBack0_1 = New PictureBox
        picJiki1_1 = New PictureBox
        picJiki1_2 = New PictureBox
        picMyshot1yg = New PictureBox
        picMyshot1ygy = New PictureBox
        picJiki1_1Shot1_1 = New PictureBox
        picJiki1_2Shot1_1 = New PictureBox
        picMyshot1ygb = New PictureBox
        picBack1_1_01l = New PictureBox
        picBack1_1_02l = New PictureBox
        picTeki1_1 = New PictureBox
        picBakuhatu1_1 = New PictureBox
        picBakuhatu1_2 = New PictureBox
        picBakuhatu1_3 = New PictureBox
        picBakuhatu1_4 = New PictureBox
        picBakuhatu1_5 = New PictureBox
        picBakuhatu1_6 = New PictureBox
        picBakuhatu1_7 = New PictureBox
        picBakuhatu1_8 = New PictureBox
        picBakuhatu1_9 = New PictureBox
        picBakuhatu1_10 = New PictureBox
        picTeki1_2 = New PictureBox
        picTeki1_3 = New PictureBox
        picTeki1_4 = New PictureBox
        picTeki1_5 = New PictureBox
        picTeki1_6 = New PictureBox
        picTeki1_7 = New PictureBox
        picTeki1_8 = New PictureBox
        picE_Val1_1 = New PictureBox
        picE_Val1_3 = New PictureBox
        picE_Val1_4 = New PictureBox
        picE_Val1_5 = New PictureBox
        picE_Val1_6 = New PictureBox
        picRobo_001_01 = New PictureBox
        picRobo_001_02 = New PictureBox
        picRobo_001_03 = New PictureBox
        picRobo_001_04 = New PictureBox
        picRobo_001_05 = New PictureBox
        picRobo_001_06 = New PictureBox
        picRobo_001_07 = New PictureBox
        picRobo_001_08 = New PictureBox
        picRobo_001_09 = New PictureBox
        picRobo_001_10 = New PictureBox
        picRobo_001_11 = New PictureBox
        picRobo_001_12 = New PictureBox
        picRobo_001_13 = New PictureBox
        picRobo_001_14 = New PictureBox
        picRobo_001_15 = New PictureBox
        picRobo_001_16 = New PictureBox
        picRobo_001_17 = New PictureBox
        picWarning1_1 = New PictureBox
        picClear1_1 = New PictureBox
        picStart1_1 = New PictureBox
        picOver1_1 = New PictureBox
        picTeki1_6_Tep1_1 = New PictureBox
        picTeki1_6_Tep1_2 = New PictureBox
        picTeki1_7_Tep1_1 = New PictureBox
        picTeki1_8_Tep1_1 = New PictureBox
        PicZsBon6 = New PictureBox
        picMyshot1ygr = New PictureBox
        picMyshot1ygg = New PictureBox
        picOptionArmer1_0 = New PictureBox
        picOptionArmer1_1 = New PictureBox
        picOptionArmer1_2 = New PictureBox
        picOptionArmer1_3 = New PictureBox
        picOptionArmer1_4 = New PictureBox
        picOptionArmer1_5 = New PictureBox
        picOptionArmer1_6 = New PictureBox
        picOptionArmer1_7 = New PictureBox
        picOptionArmer1_8 = New PictureBox
        picOptionArmer1_9 = New PictureBox
        picOptionArmer1_10 = New PictureBox
        picOptionArmer1_11 = New PictureBox
        picOptionArmer1_12 = New PictureBox
        picLayerImage1_1 = New PictureBox
        picKzak52_1_1_0 = New PictureBox
        picKzak52_1_1_1 = New PictureBox
        picKzak52_1_1_2 = New PictureBox
        picKzak52_1_1_3 = New PictureBox
        picKzak52_1_1_4 = New PictureBox
        picKzak52_1_2_0 = New PictureBox
        picKzak52_1_2_1 = New PictureBox
        picKzak52_1_2_2 = New PictureBox
        picKzak52_1_2_3 = New PictureBox
        picKzak52_1_2_4 = New PictureBox
        picKzak52_1_1_3_Val1_1_3 = New PictureBox
        picKzak52_1_2_3_Val1_2_3 = New PictureBox
        picCoin1_1 = New PictureBox
        picItem1_1 = New PictureBox
        picItem1_2 = New PictureBox
        picM_Val1_1 = New PictureBox
        picM_Val1_2 = New PictureBox
        picJiki1_1Shot1_2 = New PictureBox
        picJiki1_1Shot1_3 = New PictureBox
        picJiki1_1Shot1_4 = New PictureBox
        picJiki1_1Shot1_5 = New PictureBox
        picJiki1_1Shot1_6 = New PictureBox
        picJiki1_2Shot1_2 = New PictureBox
        picJiki1_2Shot1_3 = New PictureBox
        picJiki1_2Shot1_4 = New PictureBox
        picJiki1_2Shot1_5 = New PictureBox
        picJiki1_2Shot1_6 = New PictureBox
        picL_Val1_8_b_1_1_0 = New PictureBox
        picL_Val1_8_b_1_1_1 = New PictureBox
        picL_Val1_8_b_1_1_2 = New PictureBox
        picL_Val1_8_b_1_1_3 = New PictureBox
        picL_Val1_8_b_1_1_4 = New PictureBox
        picL_Val1_8_b_1_1_5 = New PictureBox
        picL_Val1_8_b_1_1_6 = New PictureBox
        picL_Val1_8_b_1_1_7 = New PictureBox
        picL_Val1_8_b_1_1_8 = New PictureBox
        picLockMk1_1 = New PictureBox
        picLockMk1_2 = New PictureBox
        picLockMk1_3 = New PictureBox
        picLockMk1_1_Txt1_1 = New PictureBox
        picLockMk1_1_Txt1_2 = New PictureBox
        picGekitui1_1 = New PictureBox
        picMyshot1ygr_k1_1 = New PictureBox
        picMyshot1ygb_k1_1 = New PictureBox
        picMyshot1ygy_k1_1 = New PictureBox
        picMyshot1ygr_k1_2 = New PictureBox
        picOver1_2 = New PictureBox
        picB_Laser1_1 = New PictureBox
        picB_Laser1_2 = New PictureBox
        picMyshot1yg_k1_1 = New PictureBox
        picMyshot1yg_k1_2 = New PictureBox
        picMyshot1ygb_k53_1_1 = New PictureBox
        picMyshot1ygb_k53_1_2 = New PictureBox
        picB_Laser1_3 = New PictureBox
        picB_Laser1_4 = New PictureBox
        picB_Laser1_5 = New PictureBox
        picB_Laser1_6 = New PictureBox
        picZak52_M1_1_0 = New PictureBox
        picZayBon1 = New PictureBox
        picZayBon2 = New PictureBox
        picZayBon3 = New PictureBox
        picZayBon4 = New PictureBox
        picB_Laser1_7 = New PictureBox
        picB_Laser1_8 = New PictureBox
        picB_Laser1_9 = New PictureBox
        picBack1_2_1 = New PictureBox
        picKumo1_1_0 = New PictureBox
        picBack1_1_bd_0_1 = New PictureBox
        picBack1_1_bd_0_0 = New PictureBox
        CType(picOnScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTitle01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJikiSelect01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJikiSelect02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack1_2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJBack0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1yg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_2Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack1_1_01l, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack1_1_02l, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBakuhatu1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picE_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picE_Val1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picE_Val1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picE_Val1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picE_Val1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picRobo_001_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picClear1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picStart1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOver1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_6_Tep1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_6_Tep1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_7_Tep1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeki1_8_Tep1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PicZsBon6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOptionArmer1_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picLayerImage1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_1_3_Val1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKzak52_1_2_3_Val1_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picCoin1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picItem1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picItem1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picM_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picM_Val1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_2Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_2Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_2Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_2Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picJiki1_2Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picL_Val1_8_b_1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picLockMk1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picLockMk1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picLockMk1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picLockMk1_1_Txt1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picLockMk1_1_Txt1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picGekitui1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygr_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygb_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygy_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygr_k1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picOver1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1yg_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1yg_k1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygb_k53_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picMyshot1ygb_k53_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picZayBon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picZayBon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picZayBon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picZayBon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picB_Laser1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack1_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picKumo1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack1_1_bd_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack1_1_bd_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picOnScreen1
        '
        Me.picOnScreen1.Location = New System.Drawing.Point(0, 0)
        Me.picOnScreen1.Name = "picOnScreen1"
        Me.picOnScreen1.Size = New System.Drawing.Size(1280, 720)
        Me.picOnScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOnScreen1.TabIndex = 0
        Me.picOnScreen1.TabStop = False
        '
        'picTitle01
        '
        Me.picTitle01.Location = New System.Drawing.Point(12, 12)
        Me.picTitle01.Name = "picTitle01"
        Me.picTitle01.Size = New System.Drawing.Size(29, 23)
        Me.picTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle01.TabIndex = 1
        Me.picTitle01.TabStop = False
        Me.picTitle01.Visible = False
        '
        'picJikiSelect01
        '
        Me.picJikiSelect01.Location = New System.Drawing.Point(47, 12)
        Me.picJikiSelect01.Name = "picJikiSelect01"
        Me.picJikiSelect01.Size = New System.Drawing.Size(28, 23)
        Me.picJikiSelect01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect01.TabIndex = 2
        Me.picJikiSelect01.TabStop = False
        Me.picJikiSelect01.Visible = False
        '
        'picJikiSelect02
        '
        Me.picJikiSelect02.Location = New System.Drawing.Point(81, 12)
        Me.picJikiSelect02.Name = "picJikiSelect02"
        Me.picJikiSelect02.Size = New System.Drawing.Size(31, 24)
        Me.picJikiSelect02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect02.TabIndex = 3
        Me.picJikiSelect02.TabStop = False
        Me.picJikiSelect02.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'picBack1_1
        '
        Me.picBack1_1.Location = New System.Drawing.Point(118, 12)
        Me.picBack1_1.Name = "picBack1_1"
        Me.picBack1_1.Size = New System.Drawing.Size(30, 24)
        Me.picBack1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1.TabIndex = 4
        Me.picBack1_1.TabStop = False
        Me.picBack1_1.Visible = False
        '
        'picBack2_1
        '
        Me.picBack2_1.Location = New System.Drawing.Point(154, 12)
        Me.picBack2_1.Name = "picBack2_1"
        Me.picBack2_1.Size = New System.Drawing.Size(30, 24)
        Me.picBack2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack2_1.TabIndex = 5
        Me.picBack2_1.TabStop = False
        Me.picBack2_1.Visible = False
        '
        'picBack1_2_0
        '
        Me.picBack1_2_0.Location = New System.Drawing.Point(190, 12)
        Me.picBack1_2_0.Name = "picBack1_2_0"
        Me.picBack1_2_0.Size = New System.Drawing.Size(32, 23)
        Me.picBack1_2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2_0.TabIndex = 6
        Me.picBack1_2_0.TabStop = False
        Me.picBack1_2_0.Visible = False
        '
        'picJBack0_1
        '
        Me.picJBack0_1.Location = New System.Drawing.Point(228, 12)
        Me.picJBack0_1.Name = "picJBack0_1"
        Me.picJBack0_1.Size = New System.Drawing.Size(31, 24)
        Me.picJBack0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJBack0_1.TabIndex = 7
        Me.picJBack0_1.TabStop = False
        Me.picJBack0_1.Visible = False
        '
        'picJiki1_1
        '
        Me.picJiki1_1.Location = New System.Drawing.Point(265, 12)
        Me.picJiki1_1.Name = "picJiki1_1"
        Me.picJiki1_1.Size = New System.Drawing.Size(31, 24)
        Me.picJiki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1.TabIndex = 8
        Me.picJiki1_1.TabStop = False
        Me.picJiki1_1.Visible = False
        '
        'picJiki1_2
        '
        Me.picJiki1_2.Location = New System.Drawing.Point(302, 12)
        Me.picJiki1_2.Name = "picJiki1_2"
        Me.picJiki1_2.Size = New System.Drawing.Size(31, 24)
        Me.picJiki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2.TabIndex = 9
        Me.picJiki1_2.TabStop = False
        Me.picJiki1_2.Visible = False
        '
        'picMyshot1yg
        '
        Me.picMyshot1yg.Location = New System.Drawing.Point(339, 12)
        Me.picMyshot1yg.Name = "picMyshot1yg"
        Me.picMyshot1yg.Size = New System.Drawing.Size(32, 24)
        Me.picMyshot1yg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg.TabIndex = 10
        Me.picMyshot1yg.TabStop = False
        Me.picMyshot1yg.Visible = False
        '
        'picMyshot1ygy
        '
        Me.picMyshot1ygy.Location = New System.Drawing.Point(377, 12)
        Me.picMyshot1ygy.Name = "picMyshot1ygy"
        Me.picMyshot1ygy.Size = New System.Drawing.Size(32, 24)
        Me.picMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy.TabIndex = 11
        Me.picMyshot1ygy.TabStop = False
        Me.picMyshot1ygy.Visible = False
        '
        'picJiki1_1Shot1_1
        '
        Me.picJiki1_1Shot1_1.Location = New System.Drawing.Point(415, 12)
        Me.picJiki1_1Shot1_1.Name = "picJiki1_1Shot1_1"
        Me.picJiki1_1Shot1_1.Size = New System.Drawing.Size(32, 24)
        Me.picJiki1_1Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_1.TabIndex = 12
        Me.picJiki1_1Shot1_1.TabStop = False
        Me.picJiki1_1Shot1_1.Visible = False
        '
        'picJiki1_2Shot1_1
        '
        Me.picJiki1_2Shot1_1.Location = New System.Drawing.Point(453, 12)
        Me.picJiki1_2Shot1_1.Name = "picJiki1_2Shot1_1"
        Me.picJiki1_2Shot1_1.Size = New System.Drawing.Size(33, 24)
        Me.picJiki1_2Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2Shot1_1.TabIndex = 13
        Me.picJiki1_2Shot1_1.TabStop = False
        Me.picJiki1_2Shot1_1.Visible = False
        '
        'picMyshot1ygb
        '
        Me.picMyshot1ygb.Location = New System.Drawing.Point(492, 12)
        Me.picMyshot1ygb.Name = "picMyshot1ygb"
        Me.picMyshot1ygb.Size = New System.Drawing.Size(33, 24)
        Me.picMyshot1ygb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb.TabIndex = 14
        Me.picMyshot1ygb.TabStop = False
        Me.picMyshot1ygb.Visible = False
        '
        'picBack1_1_01l
        '
        Me.picBack1_1_01l.Location = New System.Drawing.Point(531, 12)
        Me.picBack1_1_01l.Name = "picBack1_1_01l"
        Me.picBack1_1_01l.Size = New System.Drawing.Size(32, 24)
        Me.picBack1_1_01l.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1_01l.TabIndex = 15
        Me.picBack1_1_01l.TabStop = False
        Me.picBack1_1_01l.Visible = False
        '
        'picBack1_1_02l
        '
        Me.picBack1_1_02l.Location = New System.Drawing.Point(569, 12)
        Me.picBack1_1_02l.Name = "picBack1_1_02l"
        Me.picBack1_1_02l.Size = New System.Drawing.Size(31, 24)
        Me.picBack1_1_02l.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1_02l.TabIndex = 16
        Me.picBack1_1_02l.TabStop = False
        Me.picBack1_1_02l.Visible = False
        '
        'picTeki1_1
        '
        Me.picTeki1_1.Location = New System.Drawing.Point(606, 12)
        Me.picTeki1_1.Name = "picTeki1_1"
        Me.picTeki1_1.Size = New System.Drawing.Size(29, 24)
        Me.picTeki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_1.TabIndex = 17
        Me.picTeki1_1.TabStop = False
        Me.picTeki1_1.Visible = False
        '
        'picBakuhatu1_1
        '
        Me.picBakuhatu1_1.Location = New System.Drawing.Point(641, 12)
        Me.picBakuhatu1_1.Name = "picBakuhatu1_1"
        Me.picBakuhatu1_1.Size = New System.Drawing.Size(30, 24)
        Me.picBakuhatu1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_1.TabIndex = 18
        Me.picBakuhatu1_1.TabStop = False
        Me.picBakuhatu1_1.Visible = False
        '
        'picBakuhatu1_2
        '
        Me.picBakuhatu1_2.Location = New System.Drawing.Point(677, 12)
        Me.picBakuhatu1_2.Name = "picBakuhatu1_2"
        Me.picBakuhatu1_2.Size = New System.Drawing.Size(29, 24)
        Me.picBakuhatu1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_2.TabIndex = 19
        Me.picBakuhatu1_2.TabStop = False
        Me.picBakuhatu1_2.Visible = False
        '
        'picBakuhatu1_3
        '
        Me.picBakuhatu1_3.Location = New System.Drawing.Point(712, 12)
        Me.picBakuhatu1_3.Name = "picBakuhatu1_3"
        Me.picBakuhatu1_3.Size = New System.Drawing.Size(29, 24)
        Me.picBakuhatu1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_3.TabIndex = 20
        Me.picBakuhatu1_3.TabStop = False
        Me.picBakuhatu1_3.Visible = False
        '
        'picBakuhatu1_4
        '
        Me.picBakuhatu1_4.Location = New System.Drawing.Point(747, 12)
        Me.picBakuhatu1_4.Name = "picBakuhatu1_4"
        Me.picBakuhatu1_4.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_4.TabIndex = 21
        Me.picBakuhatu1_4.TabStop = False
        Me.picBakuhatu1_4.Visible = False
        '
        'picBakuhatu1_5
        '
        Me.picBakuhatu1_5.Location = New System.Drawing.Point(785, 12)
        Me.picBakuhatu1_5.Name = "picBakuhatu1_5"
        Me.picBakuhatu1_5.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_5.TabIndex = 22
        Me.picBakuhatu1_5.TabStop = False
        Me.picBakuhatu1_5.Visible = False
        '
        'picBakuhatu1_6
        '
        Me.picBakuhatu1_6.Location = New System.Drawing.Point(823, 12)
        Me.picBakuhatu1_6.Name = "picBakuhatu1_6"
        Me.picBakuhatu1_6.Size = New System.Drawing.Size(31, 24)
        Me.picBakuhatu1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_6.TabIndex = 23
        Me.picBakuhatu1_6.TabStop = False
        Me.picBakuhatu1_6.Visible = False
        '
        'picBakuhatu1_7
        '
        Me.picBakuhatu1_7.Location = New System.Drawing.Point(860, 12)
        Me.picBakuhatu1_7.Name = "picBakuhatu1_7"
        Me.picBakuhatu1_7.Size = New System.Drawing.Size(30, 24)
        Me.picBakuhatu1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_7.TabIndex = 24
        Me.picBakuhatu1_7.TabStop = False
        Me.picBakuhatu1_7.Visible = False
        '
        'picBakuhatu1_8
        '
        Me.picBakuhatu1_8.Location = New System.Drawing.Point(896, 12)
        Me.picBakuhatu1_8.Name = "picBakuhatu1_8"
        Me.picBakuhatu1_8.Size = New System.Drawing.Size(30, 24)
        Me.picBakuhatu1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_8.TabIndex = 25
        Me.picBakuhatu1_8.TabStop = False
        Me.picBakuhatu1_8.Visible = False
        '
        'picBakuhatu1_9
        '
        Me.picBakuhatu1_9.Location = New System.Drawing.Point(932, 12)
        Me.picBakuhatu1_9.Name = "picBakuhatu1_9"
        Me.picBakuhatu1_9.Size = New System.Drawing.Size(28, 24)
        Me.picBakuhatu1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_9.TabIndex = 26
        Me.picBakuhatu1_9.TabStop = False
        Me.picBakuhatu1_9.Visible = False
        '
        'picBakuhatu1_10
        '
        Me.picBakuhatu1_10.Location = New System.Drawing.Point(966, 12)
        Me.picBakuhatu1_10.Name = "picBakuhatu1_10"
        Me.picBakuhatu1_10.Size = New System.Drawing.Size(30, 24)
        Me.picBakuhatu1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_10.TabIndex = 27
        Me.picBakuhatu1_10.TabStop = False
        Me.picBakuhatu1_10.Visible = False
        '
        'picTeki1_2
        '
        Me.picTeki1_2.Location = New System.Drawing.Point(1002, 12)
        Me.picTeki1_2.Name = "picTeki1_2"
        Me.picTeki1_2.Size = New System.Drawing.Size(31, 24)
        Me.picTeki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_2.TabIndex = 28
        Me.picTeki1_2.TabStop = False
        Me.picTeki1_2.Visible = False
        '
        'picTeki1_3
        '
        Me.picTeki1_3.Location = New System.Drawing.Point(1039, 12)
        Me.picTeki1_3.Name = "picTeki1_3"
        Me.picTeki1_3.Size = New System.Drawing.Size(33, 24)
        Me.picTeki1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_3.TabIndex = 29
        Me.picTeki1_3.TabStop = False
        Me.picTeki1_3.Visible = False
        '
        'picTeki1_4
        '
        Me.picTeki1_4.Location = New System.Drawing.Point(1078, 12)
        Me.picTeki1_4.Name = "picTeki1_4"
        Me.picTeki1_4.Size = New System.Drawing.Size(27, 24)
        Me.picTeki1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_4.TabIndex = 30
        Me.picTeki1_4.TabStop = False
        Me.picTeki1_4.Visible = False
        '
        'picTeki1_5
        '
        Me.picTeki1_5.Location = New System.Drawing.Point(1111, 12)
        Me.picTeki1_5.Name = "picTeki1_5"
        Me.picTeki1_5.Size = New System.Drawing.Size(27, 24)
        Me.picTeki1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_5.TabIndex = 31
        Me.picTeki1_5.TabStop = False
        Me.picTeki1_5.Visible = False
        '
        'picTeki1_6
        '
        Me.picTeki1_6.Location = New System.Drawing.Point(1144, 12)
        Me.picTeki1_6.Name = "picTeki1_6"
        Me.picTeki1_6.Size = New System.Drawing.Size(27, 24)
        Me.picTeki1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_6.TabIndex = 32
        Me.picTeki1_6.TabStop = False
        Me.picTeki1_6.Visible = False
        '
        'picTeki1_7
        '
        Me.picTeki1_7.Location = New System.Drawing.Point(1177, 12)
        Me.picTeki1_7.Name = "picTeki1_7"
        Me.picTeki1_7.Size = New System.Drawing.Size(28, 23)
        Me.picTeki1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_7.TabIndex = 33
        Me.picTeki1_7.TabStop = False
        Me.picTeki1_7.Visible = False
        '
        'picTeki1_8
        '
        Me.picTeki1_8.Location = New System.Drawing.Point(1211, 12)
        Me.picTeki1_8.Name = "picTeki1_8"
        Me.picTeki1_8.Size = New System.Drawing.Size(41, 24)
        Me.picTeki1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_8.TabIndex = 34
        Me.picTeki1_8.TabStop = False
        Me.picTeki1_8.Visible = False
        '
        'picE_Val1_1
        '
        Me.picE_Val1_1.Location = New System.Drawing.Point(12, 42)
        Me.picE_Val1_1.Name = "picE_Val1_1"
        Me.picE_Val1_1.Size = New System.Drawing.Size(29, 25)
        Me.picE_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_1.TabIndex = 35
        Me.picE_Val1_1.TabStop = False
        Me.picE_Val1_1.Visible = False
        '
        'picE_Val1_3
        '
        Me.picE_Val1_3.Location = New System.Drawing.Point(47, 41)
        Me.picE_Val1_3.Name = "picE_Val1_3"
        Me.picE_Val1_3.Size = New System.Drawing.Size(28, 26)
        Me.picE_Val1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_3.TabIndex = 36
        Me.picE_Val1_3.TabStop = False
        Me.picE_Val1_3.Visible = False
        '
        'picE_Val1_4
        '
        Me.picE_Val1_4.Location = New System.Drawing.Point(81, 42)
        Me.picE_Val1_4.Name = "picE_Val1_4"
        Me.picE_Val1_4.Size = New System.Drawing.Size(31, 25)
        Me.picE_Val1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_4.TabIndex = 37
        Me.picE_Val1_4.TabStop = False
        Me.picE_Val1_4.Visible = False
        '
        'picE_Val1_5
        '
        Me.picE_Val1_5.Location = New System.Drawing.Point(118, 42)
        Me.picE_Val1_5.Name = "picE_Val1_5"
        Me.picE_Val1_5.Size = New System.Drawing.Size(30, 25)
        Me.picE_Val1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_5.TabIndex = 38
        Me.picE_Val1_5.TabStop = False
        Me.picE_Val1_5.Visible = False
        '
        'picE_Val1_6
        '
        Me.picE_Val1_6.Location = New System.Drawing.Point(154, 42)
        Me.picE_Val1_6.Name = "picE_Val1_6"
        Me.picE_Val1_6.Size = New System.Drawing.Size(30, 25)
        Me.picE_Val1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6.TabIndex = 39
        Me.picE_Val1_6.TabStop = False
        Me.picE_Val1_6.Visible = False
        '
        'picRobo_001_01
        '
        Me.picRobo_001_01.Location = New System.Drawing.Point(190, 41)
        Me.picRobo_001_01.Name = "picRobo_001_01"
        Me.picRobo_001_01.Size = New System.Drawing.Size(32, 26)
        Me.picRobo_001_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_01.TabIndex = 40
        Me.picRobo_001_01.TabStop = False
        Me.picRobo_001_01.Visible = False
        '
        'picRobo_001_02
        '
        Me.picRobo_001_02.Location = New System.Drawing.Point(228, 41)
        Me.picRobo_001_02.Name = "picRobo_001_02"
        Me.picRobo_001_02.Size = New System.Drawing.Size(31, 26)
        Me.picRobo_001_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_02.TabIndex = 41
        Me.picRobo_001_02.TabStop = False
        Me.picRobo_001_02.Visible = False
        '
        'picRobo_001_03
        '
        Me.picRobo_001_03.Location = New System.Drawing.Point(265, 41)
        Me.picRobo_001_03.Name = "picRobo_001_03"
        Me.picRobo_001_03.Size = New System.Drawing.Size(31, 26)
        Me.picRobo_001_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_03.TabIndex = 42
        Me.picRobo_001_03.TabStop = False
        Me.picRobo_001_03.Visible = False
        '
        'picRobo_001_04
        '
        Me.picRobo_001_04.Location = New System.Drawing.Point(302, 41)
        Me.picRobo_001_04.Name = "picRobo_001_04"
        Me.picRobo_001_04.Size = New System.Drawing.Size(31, 26)
        Me.picRobo_001_04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_04.TabIndex = 43
        Me.picRobo_001_04.TabStop = False
        Me.picRobo_001_04.Visible = False
        '
        'picRobo_001_05
        '
        Me.picRobo_001_05.Location = New System.Drawing.Point(339, 41)
        Me.picRobo_001_05.Name = "picRobo_001_05"
        Me.picRobo_001_05.Size = New System.Drawing.Size(32, 26)
        Me.picRobo_001_05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_05.TabIndex = 44
        Me.picRobo_001_05.TabStop = False
        Me.picRobo_001_05.Visible = False
        '
        'picRobo_001_06
        '
        Me.picRobo_001_06.Location = New System.Drawing.Point(377, 41)
        Me.picRobo_001_06.Name = "picRobo_001_06"
        Me.picRobo_001_06.Size = New System.Drawing.Size(32, 26)
        Me.picRobo_001_06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_06.TabIndex = 45
        Me.picRobo_001_06.TabStop = False
        Me.picRobo_001_06.Visible = False
        '
        'picRobo_001_07
        '
        Me.picRobo_001_07.Location = New System.Drawing.Point(415, 41)
        Me.picRobo_001_07.Name = "picRobo_001_07"
        Me.picRobo_001_07.Size = New System.Drawing.Size(32, 26)
        Me.picRobo_001_07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_07.TabIndex = 46
        Me.picRobo_001_07.TabStop = False
        Me.picRobo_001_07.Visible = False
        '
        'picRobo_001_08
        '
        Me.picRobo_001_08.Location = New System.Drawing.Point(453, 42)
        Me.picRobo_001_08.Name = "picRobo_001_08"
        Me.picRobo_001_08.Size = New System.Drawing.Size(33, 25)
        Me.picRobo_001_08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_08.TabIndex = 47
        Me.picRobo_001_08.TabStop = False
        Me.picRobo_001_08.Visible = False
        '
        'picRobo_001_09
        '
        Me.picRobo_001_09.Location = New System.Drawing.Point(492, 42)
        Me.picRobo_001_09.Name = "picRobo_001_09"
        Me.picRobo_001_09.Size = New System.Drawing.Size(33, 25)
        Me.picRobo_001_09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_09.TabIndex = 48
        Me.picRobo_001_09.TabStop = False
        Me.picRobo_001_09.Visible = False
        '
        'picRobo_001_10
        '
        Me.picRobo_001_10.Location = New System.Drawing.Point(531, 41)
        Me.picRobo_001_10.Name = "picRobo_001_10"
        Me.picRobo_001_10.Size = New System.Drawing.Size(32, 26)
        Me.picRobo_001_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_10.TabIndex = 49
        Me.picRobo_001_10.TabStop = False
        Me.picRobo_001_10.Visible = False
        '
        'picRobo_001_11
        '
        Me.picRobo_001_11.Location = New System.Drawing.Point(569, 41)
        Me.picRobo_001_11.Name = "picRobo_001_11"
        Me.picRobo_001_11.Size = New System.Drawing.Size(31, 26)
        Me.picRobo_001_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_11.TabIndex = 50
        Me.picRobo_001_11.TabStop = False
        Me.picRobo_001_11.Visible = False
        '
        'picRobo_001_12
        '
        Me.picRobo_001_12.Location = New System.Drawing.Point(606, 42)
        Me.picRobo_001_12.Name = "picRobo_001_12"
        Me.picRobo_001_12.Size = New System.Drawing.Size(29, 25)
        Me.picRobo_001_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_12.TabIndex = 51
        Me.picRobo_001_12.TabStop = False
        Me.picRobo_001_12.Visible = False
        '
        'picRobo_001_13
        '
        Me.picRobo_001_13.Location = New System.Drawing.Point(641, 41)
        Me.picRobo_001_13.Name = "picRobo_001_13"
        Me.picRobo_001_13.Size = New System.Drawing.Size(30, 26)
        Me.picRobo_001_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_13.TabIndex = 52
        Me.picRobo_001_13.TabStop = False
        Me.picRobo_001_13.Visible = False
        '
        'picRobo_001_14
        '
        Me.picRobo_001_14.Location = New System.Drawing.Point(677, 41)
        Me.picRobo_001_14.Name = "picRobo_001_14"
        Me.picRobo_001_14.Size = New System.Drawing.Size(29, 26)
        Me.picRobo_001_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_14.TabIndex = 53
        Me.picRobo_001_14.TabStop = False
        Me.picRobo_001_14.Visible = False
        '
        'picRobo_001_15
        '
        Me.picRobo_001_15.Location = New System.Drawing.Point(712, 42)
        Me.picRobo_001_15.Name = "picRobo_001_15"
        Me.picRobo_001_15.Size = New System.Drawing.Size(29, 25)
        Me.picRobo_001_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_15.TabIndex = 54
        Me.picRobo_001_15.TabStop = False
        Me.picRobo_001_15.Visible = False
        '
        'picRobo_001_16
        '
        Me.picRobo_001_16.Location = New System.Drawing.Point(747, 41)
        Me.picRobo_001_16.Name = "picRobo_001_16"
        Me.picRobo_001_16.Size = New System.Drawing.Size(32, 26)
        Me.picRobo_001_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_16.TabIndex = Me.ch_Teki1_1_MAX
        Me.picRobo_001_16.TabStop = False
        Me.picRobo_001_16.Visible = False
        '
        'picRobo_001_17
        '
        Me.picRobo_001_17.Location = New System.Drawing.Point(785, 42)
        Me.picRobo_001_17.Name = "picRobo_001_17"
        Me.picRobo_001_17.Size = New System.Drawing.Size(32, 25)
        Me.picRobo_001_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRobo_001_17.TabIndex = 56
        Me.picRobo_001_17.TabStop = False
        Me.picRobo_001_17.Visible = False
        '
        'picWarning1_1
        '
        Me.picWarning1_1.Location = New System.Drawing.Point(823, 41)
        Me.picWarning1_1.Name = "picWarning1_1"
        Me.picWarning1_1.Size = New System.Drawing.Size(31, 26)
        Me.picWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning1_1.TabIndex = 57
        Me.picWarning1_1.TabStop = False
        Me.picWarning1_1.Visible = False
        '
        'picClear1_1
        '
        Me.picClear1_1.Location = New System.Drawing.Point(860, 42)
        Me.picClear1_1.Name = "picClear1_1"
        Me.picClear1_1.Size = New System.Drawing.Size(30, 25)
        Me.picClear1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClear1_1.TabIndex = 58
        Me.picClear1_1.TabStop = False
        Me.picClear1_1.Visible = False
        '
        'picStart1_1
        '
        Me.picStart1_1.Location = New System.Drawing.Point(896, 42)
        Me.picStart1_1.Name = "picStart1_1"
        Me.picStart1_1.Size = New System.Drawing.Size(30, 25)
        Me.picStart1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStart1_1.TabIndex = 59
        Me.picStart1_1.TabStop = False
        Me.picStart1_1.Visible = False
        '
        'picOver1_1
        '
        Me.picOver1_1.Location = New System.Drawing.Point(932, 41)
        Me.picOver1_1.Name = "picOver1_1"
        Me.picOver1_1.Size = New System.Drawing.Size(28, 26)
        Me.picOver1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOver1_1.TabIndex = 60
        Me.picOver1_1.TabStop = False
        Me.picOver1_1.Visible = False
        '
        'picTeki1_6_Tep1_1
        '
        Me.picTeki1_6_Tep1_1.Location = New System.Drawing.Point(966, 41)
        Me.picTeki1_6_Tep1_1.Name = "picTeki1_6_Tep1_1"
        Me.picTeki1_6_Tep1_1.Size = New System.Drawing.Size(30, 26)
        Me.picTeki1_6_Tep1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_6_Tep1_1.TabIndex = 61
        Me.picTeki1_6_Tep1_1.TabStop = False
        Me.picTeki1_6_Tep1_1.Visible = False
        '
        'picTeki1_6_Tep1_2
        '
        Me.picTeki1_6_Tep1_2.Location = New System.Drawing.Point(1002, 41)
        Me.picTeki1_6_Tep1_2.Name = "picTeki1_6_Tep1_2"
        Me.picTeki1_6_Tep1_2.Size = New System.Drawing.Size(31, 26)
        Me.picTeki1_6_Tep1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_6_Tep1_2.TabIndex = 62
        Me.picTeki1_6_Tep1_2.TabStop = False
        Me.picTeki1_6_Tep1_2.Visible = False
        '
        'picTeki1_7_Tep1_1
        '
        Me.picTeki1_7_Tep1_1.Location = New System.Drawing.Point(1039, 42)
        Me.picTeki1_7_Tep1_1.Name = "picTeki1_7_Tep1_1"
        Me.picTeki1_7_Tep1_1.Size = New System.Drawing.Size(33, 25)
        Me.picTeki1_7_Tep1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_7_Tep1_1.TabIndex = 63
        Me.picTeki1_7_Tep1_1.TabStop = False
        Me.picTeki1_7_Tep1_1.Visible = False
        '
        'picTeki1_8_Tep1_1
        '
        Me.picTeki1_8_Tep1_1.Location = New System.Drawing.Point(1078, 42)
        Me.picTeki1_8_Tep1_1.Name = "picTeki1_8_Tep1_1"
        Me.picTeki1_8_Tep1_1.Size = New System.Drawing.Size(27, 25)
        Me.picTeki1_8_Tep1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_8_Tep1_1.TabIndex = 64
        Me.picTeki1_8_Tep1_1.TabStop = False
        Me.picTeki1_8_Tep1_1.Visible = False
        '
        'PicZsBon6
        '
        Me.PicZsBon6.Location = New System.Drawing.Point(1111, 42)
        Me.PicZsBon6.Name = "PicZsBon6"
        Me.PicZsBon6.Size = New System.Drawing.Size(27, 25)
        Me.PicZsBon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZsBon6.TabIndex = 65
        Me.PicZsBon6.TabStop = False
        Me.PicZsBon6.Visible = False
        '
        'picMyshot1ygr
        '
        Me.picMyshot1ygr.Location = New System.Drawing.Point(1144, 42)
        Me.picMyshot1ygr.Name = "picMyshot1ygr"
        Me.picMyshot1ygr.Size = New System.Drawing.Size(27, 25)
        Me.picMyshot1ygr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr.TabIndex = 66
        Me.picMyshot1ygr.TabStop = False
        Me.picMyshot1ygr.Visible = False
        '
        'picMyshot1ygg
        '
        Me.picMyshot1ygg.Location = New System.Drawing.Point(1177, 43)
        Me.picMyshot1ygg.Name = "picMyshot1ygg"
        Me.picMyshot1ygg.Size = New System.Drawing.Size(27, 24)
        Me.picMyshot1ygg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygg.TabIndex = 67
        Me.picMyshot1ygg.TabStop = False
        Me.picMyshot1ygg.Visible = False
        '
        'picOptionArmer1_0
        '
        Me.picOptionArmer1_0.Location = New System.Drawing.Point(1210, 43)
        Me.picOptionArmer1_0.Name = "picOptionArmer1_0"
        Me.picOptionArmer1_0.Size = New System.Drawing.Size(42, 24)
        Me.picOptionArmer1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_0.TabIndex = 68
        Me.picOptionArmer1_0.TabStop = False
        Me.picOptionArmer1_0.Visible = False
        '
        'picOptionArmer1_1
        '
        Me.picOptionArmer1_1.Location = New System.Drawing.Point(12, 73)
        Me.picOptionArmer1_1.Name = "picOptionArmer1_1"
        Me.picOptionArmer1_1.Size = New System.Drawing.Size(29, 25)
        Me.picOptionArmer1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_1.TabIndex = 69
        Me.picOptionArmer1_1.TabStop = False
        Me.picOptionArmer1_1.Visible = False
        '
        'picOptionArmer1_2
        '
        Me.picOptionArmer1_2.Location = New System.Drawing.Point(47, 73)
        Me.picOptionArmer1_2.Name = "picOptionArmer1_2"
        Me.picOptionArmer1_2.Size = New System.Drawing.Size(28, 25)
        Me.picOptionArmer1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_2.TabIndex = 70
        Me.picOptionArmer1_2.TabStop = False
        Me.picOptionArmer1_2.Visible = False
        '
        'picOptionArmer1_3
        '
        Me.picOptionArmer1_3.Location = New System.Drawing.Point(81, 73)
        Me.picOptionArmer1_3.Name = "picOptionArmer1_3"
        Me.picOptionArmer1_3.Size = New System.Drawing.Size(31, 25)
        Me.picOptionArmer1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_3.TabIndex = 71
        Me.picOptionArmer1_3.TabStop = False
        Me.picOptionArmer1_3.Visible = False
        '
        'picOptionArmer1_4
        '
        Me.picOptionArmer1_4.Location = New System.Drawing.Point(118, 73)
        Me.picOptionArmer1_4.Name = "picOptionArmer1_4"
        Me.picOptionArmer1_4.Size = New System.Drawing.Size(30, 25)
        Me.picOptionArmer1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_4.TabIndex = 72
        Me.picOptionArmer1_4.TabStop = False
        Me.picOptionArmer1_4.Visible = False
        '
        'picOptionArmer1_5
        '
        Me.picOptionArmer1_5.Location = New System.Drawing.Point(154, 73)
        Me.picOptionArmer1_5.Name = "picOptionArmer1_5"
        Me.picOptionArmer1_5.Size = New System.Drawing.Size(30, 25)
        Me.picOptionArmer1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_5.TabIndex = 73
        Me.picOptionArmer1_5.TabStop = False
        Me.picOptionArmer1_5.Visible = False
        '
        'picOptionArmer1_6
        '
        Me.picOptionArmer1_6.Location = New System.Drawing.Point(190, 73)
        Me.picOptionArmer1_6.Name = "picOptionArmer1_6"
        Me.picOptionArmer1_6.Size = New System.Drawing.Size(32, 25)
        Me.picOptionArmer1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_6.TabIndex = 74
        Me.picOptionArmer1_6.TabStop = False
        Me.picOptionArmer1_6.Visible = False
        '
        'picOptionArmer1_7
        '
        Me.picOptionArmer1_7.Location = New System.Drawing.Point(228, 73)
        Me.picOptionArmer1_7.Name = "picOptionArmer1_7"
        Me.picOptionArmer1_7.Size = New System.Drawing.Size(31, 25)
        Me.picOptionArmer1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_7.TabIndex = 75
        Me.picOptionArmer1_7.TabStop = False
        Me.picOptionArmer1_7.Visible = False
        '
        'picOptionArmer1_8
        '
        Me.picOptionArmer1_8.Location = New System.Drawing.Point(265, 73)
        Me.picOptionArmer1_8.Name = "picOptionArmer1_8"
        Me.picOptionArmer1_8.Size = New System.Drawing.Size(31, 25)
        Me.picOptionArmer1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_8.TabIndex = 76
        Me.picOptionArmer1_8.TabStop = False
        Me.picOptionArmer1_8.Visible = False
        '
        'picOptionArmer1_9
        '
        Me.picOptionArmer1_9.Location = New System.Drawing.Point(302, 73)
        Me.picOptionArmer1_9.Name = "picOptionArmer1_9"
        Me.picOptionArmer1_9.Size = New System.Drawing.Size(31, 25)
        Me.picOptionArmer1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_9.TabIndex = 77
        Me.picOptionArmer1_9.TabStop = False
        Me.picOptionArmer1_9.Visible = False
        '
        'picOptionArmer1_10
        '
        Me.picOptionArmer1_10.Location = New System.Drawing.Point(339, 73)
        Me.picOptionArmer1_10.Name = "picOptionArmer1_10"
        Me.picOptionArmer1_10.Size = New System.Drawing.Size(32, 25)
        Me.picOptionArmer1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_10.TabIndex = 78
        Me.picOptionArmer1_10.TabStop = False
        Me.picOptionArmer1_10.Visible = False
        '
        'picOptionArmer1_11
        '
        Me.picOptionArmer1_11.Location = New System.Drawing.Point(377, 73)
        Me.picOptionArmer1_11.Name = "picOptionArmer1_11"
        Me.picOptionArmer1_11.Size = New System.Drawing.Size(32, 25)
        Me.picOptionArmer1_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_11.TabIndex = 79
        Me.picOptionArmer1_11.TabStop = False
        Me.picOptionArmer1_11.Visible = False
        '
        'picOptionArmer1_12
        '
        Me.picOptionArmer1_12.Location = New System.Drawing.Point(415, 73)
        Me.picOptionArmer1_12.Name = "picOptionArmer1_12"
        Me.picOptionArmer1_12.Size = New System.Drawing.Size(32, 25)
        Me.picOptionArmer1_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOptionArmer1_12.TabIndex = 80
        Me.picOptionArmer1_12.TabStop = False
        Me.picOptionArmer1_12.Visible = False
        '
        'picLayerImage1_1
        '
        Me.picLayerImage1_1.Location = New System.Drawing.Point(453, 73)
        Me.picLayerImage1_1.Name = "picLayerImage1_1"
        Me.picLayerImage1_1.Size = New System.Drawing.Size(33, 25)
        Me.picLayerImage1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLayerImage1_1.TabIndex = 81
        Me.picLayerImage1_1.TabStop = False
        Me.picLayerImage1_1.Visible = False
        '
        'picKzak52_1_1_0
        '
        Me.picKzak52_1_1_0.Location = New System.Drawing.Point(492, 73)
        Me.picKzak52_1_1_0.Name = "picKzak52_1_1_0"
        Me.picKzak52_1_1_0.Size = New System.Drawing.Size(33, 25)
        Me.picKzak52_1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_1_0.TabIndex = 82
        Me.picKzak52_1_1_0.TabStop = False
        Me.picKzak52_1_1_0.Visible = False
        '
        'picKzak52_1_1_1
        '
        Me.picKzak52_1_1_1.Location = New System.Drawing.Point(531, 73)
        Me.picKzak52_1_1_1.Name = "picKzak52_1_1_1"
        Me.picKzak52_1_1_1.Size = New System.Drawing.Size(32, 25)
        Me.picKzak52_1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_1_1.TabIndex = 83
        Me.picKzak52_1_1_1.TabStop = False
        Me.picKzak52_1_1_1.Visible = False
        '
        'picKzak52_1_1_2
        '
        Me.picKzak52_1_1_2.Location = New System.Drawing.Point(569, 73)
        Me.picKzak52_1_1_2.Name = "picKzak52_1_1_2"
        Me.picKzak52_1_1_2.Size = New System.Drawing.Size(31, 25)
        Me.picKzak52_1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_1_2.TabIndex = 84
        Me.picKzak52_1_1_2.TabStop = False
        Me.picKzak52_1_1_2.Visible = False
        '
        'picKzak52_1_1_3
        '
        Me.picKzak52_1_1_3.Location = New System.Drawing.Point(606, 73)
        Me.picKzak52_1_1_3.Name = "picKzak52_1_1_3"
        Me.picKzak52_1_1_3.Size = New System.Drawing.Size(29, 25)
        Me.picKzak52_1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_1_3.TabIndex = 85
        Me.picKzak52_1_1_3.TabStop = False
        Me.picKzak52_1_1_3.Visible = False
        '
        'picKzak52_1_1_4
        '
        Me.picKzak52_1_1_4.Location = New System.Drawing.Point(641, 73)
        Me.picKzak52_1_1_4.Name = "picKzak52_1_1_4"
        Me.picKzak52_1_1_4.Size = New System.Drawing.Size(30, 25)
        Me.picKzak52_1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_1_4.TabIndex = 86
        Me.picKzak52_1_1_4.TabStop = False
        Me.picKzak52_1_1_4.Visible = False
        '
        'picKzak52_1_2_0
        '
        Me.picKzak52_1_2_0.Location = New System.Drawing.Point(679, 73)
        Me.picKzak52_1_2_0.Name = "picKzak52_1_2_0"
        Me.picKzak52_1_2_0.Size = New System.Drawing.Size(27, 25)
        Me.picKzak52_1_2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_2_0.TabIndex = 87
        Me.picKzak52_1_2_0.TabStop = False
        Me.picKzak52_1_2_0.Visible = False
        '
        'picKzak52_1_2_1
        '
        Me.picKzak52_1_2_1.Location = New System.Drawing.Point(712, 73)
        Me.picKzak52_1_2_1.Name = "picKzak52_1_2_1"
        Me.picKzak52_1_2_1.Size = New System.Drawing.Size(29, 25)
        Me.picKzak52_1_2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_2_1.TabIndex = 88
        Me.picKzak52_1_2_1.TabStop = False
        Me.picKzak52_1_2_1.Visible = False
        '
        'picKzak52_1_2_2
        '
        Me.picKzak52_1_2_2.Location = New System.Drawing.Point(747, 73)
        Me.picKzak52_1_2_2.Name = "picKzak52_1_2_2"
        Me.picKzak52_1_2_2.Size = New System.Drawing.Size(32, 25)
        Me.picKzak52_1_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_2_2.TabIndex = 89
        Me.picKzak52_1_2_2.TabStop = False
        Me.picKzak52_1_2_2.Visible = False
        '
        'picKzak52_1_2_3
        '
        Me.picKzak52_1_2_3.Location = New System.Drawing.Point(785, 73)
        Me.picKzak52_1_2_3.Name = "picKzak52_1_2_3"
        Me.picKzak52_1_2_3.Size = New System.Drawing.Size(32, 25)
        Me.picKzak52_1_2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_2_3.TabIndex = 90
        Me.picKzak52_1_2_3.TabStop = False
        Me.picKzak52_1_2_3.Visible = False
        '
        'picKzak52_1_2_4
        '
        Me.picKzak52_1_2_4.Location = New System.Drawing.Point(823, 73)
        Me.picKzak52_1_2_4.Name = "picKzak52_1_2_4"
        Me.picKzak52_1_2_4.Size = New System.Drawing.Size(31, 25)
        Me.picKzak52_1_2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_2_4.TabIndex = 91
        Me.picKzak52_1_2_4.TabStop = False
        Me.picKzak52_1_2_4.Visible = False
        '
        'picKzak52_1_1_3_Val1_1_3
        '
        Me.picKzak52_1_1_3_Val1_1_3.Location = New System.Drawing.Point(860, 73)
        Me.picKzak52_1_1_3_Val1_1_3.Name = "picKzak52_1_1_3_Val1_1_3"
        Me.picKzak52_1_1_3_Val1_1_3.Size = New System.Drawing.Size(30, 25)
        Me.picKzak52_1_1_3_Val1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_1_3_Val1_1_3.TabIndex = 92
        Me.picKzak52_1_1_3_Val1_1_3.TabStop = False
        Me.picKzak52_1_1_3_Val1_1_3.Visible = False
        '
        'picKzak52_1_2_3_Val1_2_3
        '
        Me.picKzak52_1_2_3_Val1_2_3.Location = New System.Drawing.Point(896, 73)
        Me.picKzak52_1_2_3_Val1_2_3.Name = "picKzak52_1_2_3_Val1_2_3"
        Me.picKzak52_1_2_3_Val1_2_3.Size = New System.Drawing.Size(30, 25)
        Me.picKzak52_1_2_3_Val1_2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKzak52_1_2_3_Val1_2_3.TabIndex = 93
        Me.picKzak52_1_2_3_Val1_2_3.TabStop = False
        Me.picKzak52_1_2_3_Val1_2_3.Visible = False
        '
        'picCoin1_1
        '
        Me.picCoin1_1.Location = New System.Drawing.Point(932, 73)
        Me.picCoin1_1.Name = "picCoin1_1"
        Me.picCoin1_1.Size = New System.Drawing.Size(28, 25)
        Me.picCoin1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCoin1_1.TabIndex = 94
        Me.picCoin1_1.TabStop = False
        Me.picCoin1_1.Visible = False
        '
        'picItem1_1
        '
        Me.picItem1_1.Location = New System.Drawing.Point(966, 73)
        Me.picItem1_1.Name = "picItem1_1"
        Me.picItem1_1.Size = New System.Drawing.Size(30, 25)
        Me.picItem1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_1.TabIndex = 95
        Me.picItem1_1.TabStop = False
        Me.picItem1_1.Visible = False
        '
        'picItem1_2
        '
        Me.picItem1_2.Location = New System.Drawing.Point(1002, 73)
        Me.picItem1_2.Name = "picItem1_2"
        Me.picItem1_2.Size = New System.Drawing.Size(30, 25)
        Me.picItem1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_2.TabIndex = 96
        Me.picItem1_2.TabStop = False
        Me.picItem1_2.Visible = False
        '
        'picM_Val1_1
        '
        Me.picM_Val1_1.Location = New System.Drawing.Point(1038, 73)
        Me.picM_Val1_1.Name = "picM_Val1_1"
        Me.picM_Val1_1.Size = New System.Drawing.Size(34, 25)
        Me.picM_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picM_Val1_1.TabIndex = 97
        Me.picM_Val1_1.TabStop = False
        Me.picM_Val1_1.Visible = False
        '
        'picM_Val1_2
        '
        Me.picM_Val1_2.Location = New System.Drawing.Point(1078, 73)
        Me.picM_Val1_2.Name = "picM_Val1_2"
        Me.picM_Val1_2.Size = New System.Drawing.Size(27, 25)
        Me.picM_Val1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picM_Val1_2.TabIndex = 98
        Me.picM_Val1_2.TabStop = False
        Me.picM_Val1_2.Visible = False
        '
        'picJiki1_1Shot1_2
        '
        Me.picJiki1_1Shot1_2.Location = New System.Drawing.Point(1111, 73)
        Me.picJiki1_1Shot1_2.Name = "picJiki1_1Shot1_2"
        Me.picJiki1_1Shot1_2.Size = New System.Drawing.Size(27, 25)
        Me.picJiki1_1Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_2.TabIndex = 99
        Me.picJiki1_1Shot1_2.TabStop = False
        Me.picJiki1_1Shot1_2.Visible = False
        '
        'picJiki1_1Shot1_3
        '
        Me.picJiki1_1Shot1_3.Location = New System.Drawing.Point(1144, 73)
        Me.picJiki1_1Shot1_3.Name = "picJiki1_1Shot1_3"
        Me.picJiki1_1Shot1_3.Size = New System.Drawing.Size(27, 25)
        Me.picJiki1_1Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_3.TabIndex = 100
        Me.picJiki1_1Shot1_3.TabStop = False
        Me.picJiki1_1Shot1_3.Visible = False
        '
        'picJiki1_1Shot1_4
        '
        Me.picJiki1_1Shot1_4.Location = New System.Drawing.Point(1177, 73)
        Me.picJiki1_1Shot1_4.Name = "picJiki1_1Shot1_4"
        Me.picJiki1_1Shot1_4.Size = New System.Drawing.Size(28, 25)
        Me.picJiki1_1Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_4.TabIndex = 101
        Me.picJiki1_1Shot1_4.TabStop = False
        Me.picJiki1_1Shot1_4.Visible = False
        '
        'picJiki1_1Shot1_5
        '
        Me.picJiki1_1Shot1_5.Location = New System.Drawing.Point(1211, 73)
        Me.picJiki1_1Shot1_5.Name = "picJiki1_1Shot1_5"
        Me.picJiki1_1Shot1_5.Size = New System.Drawing.Size(41, 25)
        Me.picJiki1_1Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_5.TabIndex = 102
        Me.picJiki1_1Shot1_5.TabStop = False
        Me.picJiki1_1Shot1_5.Visible = False
        '
        'picJiki1_1Shot1_6
        '
        Me.picJiki1_1Shot1_6.Location = New System.Drawing.Point(12, 104)
        Me.picJiki1_1Shot1_6.Name = "picJiki1_1Shot1_6"
        Me.picJiki1_1Shot1_6.Size = New System.Drawing.Size(29, 26)
        Me.picJiki1_1Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_6.TabIndex = 103
        Me.picJiki1_1Shot1_6.TabStop = False
        Me.picJiki1_1Shot1_6.Visible = False
        '
        'picJiki1_2Shot1_2
        '
        Me.picJiki1_2Shot1_2.Location = New System.Drawing.Point(47, 104)
        Me.picJiki1_2Shot1_2.Name = "picJiki1_2Shot1_2"
        Me.picJiki1_2Shot1_2.Size = New System.Drawing.Size(28, 26)
        Me.picJiki1_2Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2Shot1_2.TabIndex = 104
        Me.picJiki1_2Shot1_2.TabStop = False
        Me.picJiki1_2Shot1_2.Visible = False
        '
        'picJiki1_2Shot1_3
        '
        Me.picJiki1_2Shot1_3.Location = New System.Drawing.Point(81, 104)
        Me.picJiki1_2Shot1_3.Name = "picJiki1_2Shot1_3"
        Me.picJiki1_2Shot1_3.Size = New System.Drawing.Size(31, 26)
        Me.picJiki1_2Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2Shot1_3.TabIndex = 105
        Me.picJiki1_2Shot1_3.TabStop = False
        Me.picJiki1_2Shot1_3.Visible = False
        '
        'picJiki1_2Shot1_4
        '
        Me.picJiki1_2Shot1_4.Location = New System.Drawing.Point(118, 104)
        Me.picJiki1_2Shot1_4.Name = "picJiki1_2Shot1_4"
        Me.picJiki1_2Shot1_4.Size = New System.Drawing.Size(30, 26)
        Me.picJiki1_2Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2Shot1_4.TabIndex = 106
        Me.picJiki1_2Shot1_4.TabStop = False
        Me.picJiki1_2Shot1_4.Visible = False
        '
        'picJiki1_2Shot1_5
        '
        Me.picJiki1_2Shot1_5.Location = New System.Drawing.Point(154, 104)
        Me.picJiki1_2Shot1_5.Name = "picJiki1_2Shot1_5"
        Me.picJiki1_2Shot1_5.Size = New System.Drawing.Size(30, 26)
        Me.picJiki1_2Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2Shot1_5.TabIndex = 107
        Me.picJiki1_2Shot1_5.TabStop = False
        Me.picJiki1_2Shot1_5.Visible = False
        '
        'picJiki1_2Shot1_6
        '
        Me.picJiki1_2Shot1_6.Location = New System.Drawing.Point(190, 104)
        Me.picJiki1_2Shot1_6.Name = "picJiki1_2Shot1_6"
        Me.picJiki1_2Shot1_6.Size = New System.Drawing.Size(32, 26)
        Me.picJiki1_2Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2Shot1_6.TabIndex = 108
        Me.picJiki1_2Shot1_6.TabStop = False
        Me.picJiki1_2Shot1_6.Visible = False
        '
        'picL_Val1_8_b_1_1_0
        '
        Me.picL_Val1_8_b_1_1_0.Location = New System.Drawing.Point(228, 104)
        Me.picL_Val1_8_b_1_1_0.Name = "picL_Val1_8_b_1_1_0"
        Me.picL_Val1_8_b_1_1_0.Size = New System.Drawing.Size(31, 26)
        Me.picL_Val1_8_b_1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_0.TabIndex = 109
        Me.picL_Val1_8_b_1_1_0.TabStop = False
        Me.picL_Val1_8_b_1_1_0.Visible = False
        '
        'picL_Val1_8_b_1_1_1
        '
        Me.picL_Val1_8_b_1_1_1.Location = New System.Drawing.Point(265, 104)
        Me.picL_Val1_8_b_1_1_1.Name = "picL_Val1_8_b_1_1_1"
        Me.picL_Val1_8_b_1_1_1.Size = New System.Drawing.Size(31, 26)
        Me.picL_Val1_8_b_1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_1.TabIndex = 110
        Me.picL_Val1_8_b_1_1_1.TabStop = False
        Me.picL_Val1_8_b_1_1_1.Visible = False
        '
        'picL_Val1_8_b_1_1_2
        '
        Me.picL_Val1_8_b_1_1_2.Location = New System.Drawing.Point(302, 104)
        Me.picL_Val1_8_b_1_1_2.Name = "picL_Val1_8_b_1_1_2"
        Me.picL_Val1_8_b_1_1_2.Size = New System.Drawing.Size(31, 26)
        Me.picL_Val1_8_b_1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_2.TabIndex = 111
        Me.picL_Val1_8_b_1_1_2.TabStop = False
        Me.picL_Val1_8_b_1_1_2.Visible = False
        '
        'picL_Val1_8_b_1_1_3
        '
        Me.picL_Val1_8_b_1_1_3.Location = New System.Drawing.Point(339, 104)
        Me.picL_Val1_8_b_1_1_3.Name = "picL_Val1_8_b_1_1_3"
        Me.picL_Val1_8_b_1_1_3.Size = New System.Drawing.Size(32, 26)
        Me.picL_Val1_8_b_1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_3.TabIndex = 112
        Me.picL_Val1_8_b_1_1_3.TabStop = False
        Me.picL_Val1_8_b_1_1_3.Visible = False
        '
        'picL_Val1_8_b_1_1_4
        '
        Me.picL_Val1_8_b_1_1_4.Location = New System.Drawing.Point(377, 104)
        Me.picL_Val1_8_b_1_1_4.Name = "picL_Val1_8_b_1_1_4"
        Me.picL_Val1_8_b_1_1_4.Size = New System.Drawing.Size(32, 26)
        Me.picL_Val1_8_b_1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_4.TabIndex = 113
        Me.picL_Val1_8_b_1_1_4.TabStop = False
        Me.picL_Val1_8_b_1_1_4.Visible = False
        '
        'picL_Val1_8_b_1_1_5
        '
        Me.picL_Val1_8_b_1_1_5.Location = New System.Drawing.Point(415, 104)
        Me.picL_Val1_8_b_1_1_5.Name = "picL_Val1_8_b_1_1_5"
        Me.picL_Val1_8_b_1_1_5.Size = New System.Drawing.Size(32, 26)
        Me.picL_Val1_8_b_1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_5.TabIndex = 114
        Me.picL_Val1_8_b_1_1_5.TabStop = False
        Me.picL_Val1_8_b_1_1_5.Visible = False
        '
        'picL_Val1_8_b_1_1_6
        '
        Me.picL_Val1_8_b_1_1_6.Location = New System.Drawing.Point(453, 104)
        Me.picL_Val1_8_b_1_1_6.Name = "picL_Val1_8_b_1_1_6"
        Me.picL_Val1_8_b_1_1_6.Size = New System.Drawing.Size(33, 26)
        Me.picL_Val1_8_b_1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_6.TabIndex = 115
        Me.picL_Val1_8_b_1_1_6.TabStop = False
        Me.picL_Val1_8_b_1_1_6.Visible = False
        '
        'picL_Val1_8_b_1_1_7
        '
        Me.picL_Val1_8_b_1_1_7.Location = New System.Drawing.Point(492, 104)
        Me.picL_Val1_8_b_1_1_7.Name = "picL_Val1_8_b_1_1_7"
        Me.picL_Val1_8_b_1_1_7.Size = New System.Drawing.Size(33, 26)
        Me.picL_Val1_8_b_1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_7.TabIndex = 116
        Me.picL_Val1_8_b_1_1_7.TabStop = False
        Me.picL_Val1_8_b_1_1_7.Visible = False
        '
        'picL_Val1_8_b_1_1_8
        '
        Me.picL_Val1_8_b_1_1_8.Location = New System.Drawing.Point(531, 104)
        Me.picL_Val1_8_b_1_1_8.Name = "picL_Val1_8_b_1_1_8"
        Me.picL_Val1_8_b_1_1_8.Size = New System.Drawing.Size(32, 26)
        Me.picL_Val1_8_b_1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_8.TabIndex = 117
        Me.picL_Val1_8_b_1_1_8.TabStop = False
        Me.picL_Val1_8_b_1_1_8.Visible = False
        '
        'picLockMk1_1
        '
        Me.picLockMk1_1.Location = New System.Drawing.Point(569, 104)
        Me.picLockMk1_1.Name = "picLockMk1_1"
        Me.picLockMk1_1.Size = New System.Drawing.Size(31, 26)
        Me.picLockMk1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1.TabIndex = 118
        Me.picLockMk1_1.TabStop = False
        Me.picLockMk1_1.Visible = False
        '
        'picLockMk1_2
        '
        Me.picLockMk1_2.Location = New System.Drawing.Point(606, 104)
        Me.picLockMk1_2.Name = "picLockMk1_2"
        Me.picLockMk1_2.Size = New System.Drawing.Size(29, 26)
        Me.picLockMk1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_2.TabIndex = 119
        Me.picLockMk1_2.TabStop = False
        Me.picLockMk1_2.Visible = False
        '
        'picLockMk1_3
        '
        Me.picLockMk1_3.Location = New System.Drawing.Point(641, 104)
        Me.picLockMk1_3.Name = "picLockMk1_3"
        Me.picLockMk1_3.Size = New System.Drawing.Size(30, 26)
        Me.picLockMk1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_3.TabIndex = 120
        Me.picLockMk1_3.TabStop = False
        Me.picLockMk1_3.Visible = False
        '
        'picLockMk1_1_Txt1_1
        '
        Me.picLockMk1_1_Txt1_1.Location = New System.Drawing.Point(679, 104)
        Me.picLockMk1_1_Txt1_1.Name = "picLockMk1_1_Txt1_1"
        Me.picLockMk1_1_Txt1_1.Size = New System.Drawing.Size(27, 26)
        Me.picLockMk1_1_Txt1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1_Txt1_1.TabIndex = 121
        Me.picLockMk1_1_Txt1_1.TabStop = False
        Me.picLockMk1_1_Txt1_1.Visible = False
        '
        'picLockMk1_1_Txt1_2
        '
        Me.picLockMk1_1_Txt1_2.Location = New System.Drawing.Point(712, 104)
        Me.picLockMk1_1_Txt1_2.Name = "picLockMk1_1_Txt1_2"
        Me.picLockMk1_1_Txt1_2.Size = New System.Drawing.Size(29, 26)
        Me.picLockMk1_1_Txt1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1_Txt1_2.TabIndex = 122
        Me.picLockMk1_1_Txt1_2.TabStop = False
        Me.picLockMk1_1_Txt1_2.Visible = False
        '
        'picGekitui1_1
        '
        Me.picGekitui1_1.Location = New System.Drawing.Point(747, 104)
        Me.picGekitui1_1.Name = "picGekitui1_1"
        Me.picGekitui1_1.Size = New System.Drawing.Size(32, 26)
        Me.picGekitui1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGekitui1_1.TabIndex = 123
        Me.picGekitui1_1.TabStop = False
        Me.picGekitui1_1.Visible = False
        '
        'picMyshot1ygr_k1_1
        '
        Me.picMyshot1ygr_k1_1.Location = New System.Drawing.Point(785, 104)
        Me.picMyshot1ygr_k1_1.Name = "picMyshot1ygr_k1_1"
        Me.picMyshot1ygr_k1_1.Size = New System.Drawing.Size(32, 26)
        Me.picMyshot1ygr_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr_k1_1.TabIndex = 124
        Me.picMyshot1ygr_k1_1.TabStop = False
        Me.picMyshot1ygr_k1_1.Visible = False
        '
        'picMyshot1ygb_k1_1
        '
        Me.picMyshot1ygb_k1_1.Location = New System.Drawing.Point(823, 104)
        Me.picMyshot1ygb_k1_1.Name = "picMyshot1ygb_k1_1"
        Me.picMyshot1ygb_k1_1.Size = New System.Drawing.Size(31, 26)
        Me.picMyshot1ygb_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb_k1_1.TabIndex = 125
        Me.picMyshot1ygb_k1_1.TabStop = False
        Me.picMyshot1ygb_k1_1.Visible = False
        '
        'picMyshot1ygy_k1_1
        '
        Me.picMyshot1ygy_k1_1.Location = New System.Drawing.Point(860, 104)
        Me.picMyshot1ygy_k1_1.Name = "picMyshot1ygy_k1_1"
        Me.picMyshot1ygy_k1_1.Size = New System.Drawing.Size(30, 26)
        Me.picMyshot1ygy_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy_k1_1.TabIndex = 126
        Me.picMyshot1ygy_k1_1.TabStop = False
        Me.picMyshot1ygy_k1_1.Visible = False
        '
        'picMyshot1ygr_k1_2
        '
        Me.picMyshot1ygr_k1_2.Location = New System.Drawing.Point(896, 104)
        Me.picMyshot1ygr_k1_2.Name = "picMyshot1ygr_k1_2"
        Me.picMyshot1ygr_k1_2.Size = New System.Drawing.Size(30, 26)
        Me.picMyshot1ygr_k1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr_k1_2.TabIndex = 127
        Me.picMyshot1ygr_k1_2.TabStop = False
        Me.picMyshot1ygr_k1_2.Visible = False
        '
        'picOver1_2
        '
        Me.picOver1_2.Location = New System.Drawing.Point(933, 104)
        Me.picOver1_2.Name = "picOver1_2"
        Me.picOver1_2.Size = New System.Drawing.Size(27, 26)
        Me.picOver1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOver1_2.TabIndex = 128
        Me.picOver1_2.TabStop = False
        Me.picOver1_2.Visible = False
        '
        'picB_Laser1_1
        '
        Me.picB_Laser1_1.Location = New System.Drawing.Point(966, 104)
        Me.picB_Laser1_1.Name = "picB_Laser1_1"
        Me.picB_Laser1_1.Size = New System.Drawing.Size(30, 26)
        Me.picB_Laser1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_1.TabIndex = 129
        Me.picB_Laser1_1.TabStop = False
        Me.picB_Laser1_1.Visible = False
        '
        'picB_Laser1_2
        '
        Me.picB_Laser1_2.Location = New System.Drawing.Point(1002, 104)
        Me.picB_Laser1_2.Name = "picB_Laser1_2"
        Me.picB_Laser1_2.Size = New System.Drawing.Size(31, 26)
        Me.picB_Laser1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_2.TabIndex = 130
        Me.picB_Laser1_2.TabStop = False
        Me.picB_Laser1_2.Visible = False
        '
        'picMyshot1yg_k1_1
        '
        Me.picMyshot1yg_k1_1.Location = New System.Drawing.Point(1039, 104)
        Me.picMyshot1yg_k1_1.Name = "picMyshot1yg_k1_1"
        Me.picMyshot1yg_k1_1.Size = New System.Drawing.Size(33, 26)
        Me.picMyshot1yg_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg_k1_1.TabIndex = 131
        Me.picMyshot1yg_k1_1.TabStop = False
        Me.picMyshot1yg_k1_1.Visible = False
        '
        'picMyshot1yg_k1_2
        '
        Me.picMyshot1yg_k1_2.Location = New System.Drawing.Point(1078, 104)
        Me.picMyshot1yg_k1_2.Name = "picMyshot1yg_k1_2"
        Me.picMyshot1yg_k1_2.Size = New System.Drawing.Size(27, 26)
        Me.picMyshot1yg_k1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg_k1_2.TabIndex = 132
        Me.picMyshot1yg_k1_2.TabStop = False
        Me.picMyshot1yg_k1_2.Visible = False
        '
        'picMyshot1ygb_k53_1_1
        '
        Me.picMyshot1ygb_k53_1_1.Location = New System.Drawing.Point(1111, 104)
        Me.picMyshot1ygb_k53_1_1.Name = "picMyshot1ygb_k53_1_1"
        Me.picMyshot1ygb_k53_1_1.Size = New System.Drawing.Size(27, 26)
        Me.picMyshot1ygb_k53_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb_k53_1_1.TabIndex = 133
        Me.picMyshot1ygb_k53_1_1.TabStop = False
        Me.picMyshot1ygb_k53_1_1.Visible = False
        '
        'picMyshot1ygb_k53_1_2
        '
        Me.picMyshot1ygb_k53_1_2.Location = New System.Drawing.Point(1144, 104)
        Me.picMyshot1ygb_k53_1_2.Name = "picMyshot1ygb_k53_1_2"
        Me.picMyshot1ygb_k53_1_2.Size = New System.Drawing.Size(27, 26)
        Me.picMyshot1ygb_k53_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb_k53_1_2.TabIndex = 134
        Me.picMyshot1ygb_k53_1_2.TabStop = False
        Me.picMyshot1ygb_k53_1_2.Visible = False
        '
        'picB_Laser1_3
        '
        Me.picB_Laser1_3.Location = New System.Drawing.Point(1177, 104)
        Me.picB_Laser1_3.Name = "picB_Laser1_3"
        Me.picB_Laser1_3.Size = New System.Drawing.Size(28, 26)
        Me.picB_Laser1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_3.TabIndex = 135
        Me.picB_Laser1_3.TabStop = False
        Me.picB_Laser1_3.Visible = False
        '
        'picB_Laser1_4
        '
        Me.picB_Laser1_4.Location = New System.Drawing.Point(1211, 104)
        Me.picB_Laser1_4.Name = "picB_Laser1_4"
        Me.picB_Laser1_4.Size = New System.Drawing.Size(41, 26)
        Me.picB_Laser1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_4.TabIndex = 136
        Me.picB_Laser1_4.TabStop = False
        Me.picB_Laser1_4.Visible = False
        '
        'picB_Laser1_5
        '
        Me.picB_Laser1_5.Location = New System.Drawing.Point(12, 136)
        Me.picB_Laser1_5.Name = "picB_Laser1_5"
        Me.picB_Laser1_5.Size = New System.Drawing.Size(29, 25)
        Me.picB_Laser1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_5.TabIndex = 137
        Me.picB_Laser1_5.TabStop = False
        Me.picB_Laser1_5.Visible = False
        '
        'picB_Laser1_6
        '
        Me.picB_Laser1_6.Location = New System.Drawing.Point(47, 136)
        Me.picB_Laser1_6.Name = "picB_Laser1_6"
        Me.picB_Laser1_6.Size = New System.Drawing.Size(28, 25)
        Me.picB_Laser1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_6.TabIndex = 138
        Me.picB_Laser1_6.TabStop = False
        Me.picB_Laser1_6.Visible = False
        '
        'picZak52_M1_1_0
        '
        Me.picZak52_M1_1_0.Location = New System.Drawing.Point(81, 136)
        Me.picZak52_M1_1_0.Name = "picZak52_M1_1_0"
        Me.picZak52_M1_1_0.Size = New System.Drawing.Size(31, 25)
        Me.picZak52_M1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZak52_M1_1_0.TabIndex = 139
        Me.picZak52_M1_1_0.TabStop = False
        Me.picZak52_M1_1_0.Visible = False
        '
        'picZayBon1
        '
        Me.picZayBon1.Location = New System.Drawing.Point(118, 136)
        Me.picZayBon1.Name = "picZayBon1"
        Me.picZayBon1.Size = New System.Drawing.Size(30, 25)
        Me.picZayBon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon1.TabIndex = 140
        Me.picZayBon1.TabStop = False
        Me.picZayBon1.Visible = False
        '
        'picZayBon2
        '
        Me.picZayBon2.Location = New System.Drawing.Point(154, 136)
        Me.picZayBon2.Name = "picZayBon2"
        Me.picZayBon2.Size = New System.Drawing.Size(30, 25)
        Me.picZayBon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon2.TabIndex = 141
        Me.picZayBon2.TabStop = False
        Me.picZayBon2.Visible = False
        '
        'picZayBon3
        '
        Me.picZayBon3.Location = New System.Drawing.Point(190, 136)
        Me.picZayBon3.Name = "picZayBon3"
        Me.picZayBon3.Size = New System.Drawing.Size(32, 25)
        Me.picZayBon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon3.TabIndex = 142
        Me.picZayBon3.TabStop = False
        Me.picZayBon3.Visible = False
        '
        'picZayBon4
        '
        Me.picZayBon4.Location = New System.Drawing.Point(228, 136)
        Me.picZayBon4.Name = "picZayBon4"
        Me.picZayBon4.Size = New System.Drawing.Size(31, 25)
        Me.picZayBon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon4.TabIndex = 143
        Me.picZayBon4.TabStop = False
        Me.picZayBon4.Visible = False
        '
        'picB_Laser1_7
        '
        Me.picB_Laser1_7.Location = New System.Drawing.Point(265, 136)
        Me.picB_Laser1_7.Name = "picB_Laser1_7"
        Me.picB_Laser1_7.Size = New System.Drawing.Size(31, 25)
        Me.picB_Laser1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_7.TabIndex = 144
        Me.picB_Laser1_7.TabStop = False
        Me.picB_Laser1_7.Visible = False
        '
        'picB_Laser1_8
        '
        Me.picB_Laser1_8.Location = New System.Drawing.Point(302, 136)
        Me.picB_Laser1_8.Name = "picB_Laser1_8"
        Me.picB_Laser1_8.Size = New System.Drawing.Size(31, 25)
        Me.picB_Laser1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_8.TabIndex = 145
        Me.picB_Laser1_8.TabStop = False
        Me.picB_Laser1_8.Visible = False
        '
        'picB_Laser1_9
        '
        Me.picB_Laser1_9.Location = New System.Drawing.Point(339, 136)
        Me.picB_Laser1_9.Name = "picB_Laser1_9"
        Me.picB_Laser1_9.Size = New System.Drawing.Size(32, 25)
        Me.picB_Laser1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_9.TabIndex = 146
        Me.picB_Laser1_9.TabStop = False
        Me.picB_Laser1_9.Visible = False
        '
        'picBack1_2_1
        '
        Me.picBack1_2_1.Location = New System.Drawing.Point(377, 136)
        Me.picBack1_2_1.Name = "picBack1_2_1"
        Me.picBack1_2_1.Size = New System.Drawing.Size(32, 25)
        Me.picBack1_2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2_1.TabIndex = 147
        Me.picBack1_2_1.TabStop = False
        Me.picBack1_2_1.Visible = False
        '
        'picKumo1_1_0
        '
        Me.picKumo1_1_0.Location = New System.Drawing.Point(415, 136)
        Me.picKumo1_1_0.Name = "picKumo1_1_0"
        Me.picKumo1_1_0.Size = New System.Drawing.Size(32, 25)
        Me.picKumo1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKumo1_1_0.TabIndex = 148
        Me.picKumo1_1_0.TabStop = False
        Me.picKumo1_1_0.Visible = False
        '
        'picBack1_1_bd_0_1
        '
        Me.picBack1_1_bd_0_1.Location = New System.Drawing.Point(453, 136)
        Me.picBack1_1_bd_0_1.Name = "picBack1_1_bd_0_1"
        Me.picBack1_1_bd_0_1.Size = New System.Drawing.Size(33, 25)
        Me.picBack1_1_bd_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1_bd_0_1.TabIndex = 149
        Me.picBack1_1_bd_0_1.TabStop = False
        Me.picBack1_1_bd_0_1.Visible = False
        '
        'picBack1_1_bd_0_0
        '
        Me.picBack1_1_bd_0_0.Location = New System.Drawing.Point(492, 136)
        Me.picBack1_1_bd_0_0.Name = "picBack1_1_bd_0_0"
        Me.picBack1_1_bd_0_0.Size = New System.Drawing.Size(33, 25)
        Me.picBack1_1_bd_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1_bd_0_0.TabIndex = 150
        Me.picBack1_1_bd_0_0.TabStop = False
        Me.picBack1_1_bd_0_0.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.picBack1_1_bd_0_0)
        Me.Controls.Add(Me.picBack1_1_bd_0_1)
        Me.Controls.Add(Me.picKumo1_1_0)
        Me.Controls.Add(Me.picBack1_2_1)
        Me.Controls.Add(Me.picB_Laser1_9)
        Me.Controls.Add(Me.picB_Laser1_8)
        Me.Controls.Add(Me.picB_Laser1_7)
        Me.Controls.Add(Me.picZayBon4)
        Me.Controls.Add(Me.picZayBon3)
        Me.Controls.Add(Me.picZayBon2)
        Me.Controls.Add(Me.picZayBon1)
        Me.Controls.Add(Me.picZak52_M1_1_0)
        Me.Controls.Add(Me.picB_Laser1_6)
        Me.Controls.Add(Me.picB_Laser1_5)
        Me.Controls.Add(Me.picB_Laser1_4)
        Me.Controls.Add(Me.picB_Laser1_3)
        Me.Controls.Add(Me.picMyshot1ygb_k53_1_2)
        Me.Controls.Add(Me.picMyshot1ygb_k53_1_1)
        Me.Controls.Add(Me.picMyshot1yg_k1_2)
        Me.Controls.Add(Me.picMyshot1yg_k1_1)
        Me.Controls.Add(Me.picB_Laser1_2)
        Me.Controls.Add(Me.picB_Laser1_1)
        Me.Controls.Add(Me.picOver1_2)
        Me.Controls.Add(Me.picMyshot1ygr_k1_2)
        Me.Controls.Add(Me.picMyshot1ygy_k1_1)
        Me.Controls.Add(Me.picMyshot1ygb_k1_1)
        Me.Controls.Add(Me.picMyshot1ygr_k1_1)
        Me.Controls.Add(Me.picGekitui1_1)
        Me.Controls.Add(Me.picLockMk1_1_Txt1_2)
        Me.Controls.Add(Me.picLockMk1_1_Txt1_1)
        Me.Controls.Add(Me.picLockMk1_3)
        Me.Controls.Add(Me.picLockMk1_2)
        Me.Controls.Add(Me.picLockMk1_1)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_8)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_7)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_6)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_5)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_4)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_3)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_2)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_1)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_0)
        Me.Controls.Add(Me.picJiki1_2Shot1_6)
        Me.Controls.Add(Me.picJiki1_2Shot1_5)
        Me.Controls.Add(Me.picJiki1_2Shot1_4)
        Me.Controls.Add(Me.picJiki1_2Shot1_3)
        Me.Controls.Add(Me.picJiki1_2Shot1_2)
        Me.Controls.Add(Me.picJiki1_1Shot1_6)
        Me.Controls.Add(Me.picJiki1_1Shot1_5)
        Me.Controls.Add(Me.picJiki1_1Shot1_4)
        Me.Controls.Add(Me.picJiki1_1Shot1_3)
        Me.Controls.Add(Me.picJiki1_1Shot1_2)
        Me.Controls.Add(Me.picM_Val1_2)
        Me.Controls.Add(Me.picM_Val1_1)
        Me.Controls.Add(Me.picItem1_2)
        Me.Controls.Add(Me.picItem1_1)
        Me.Controls.Add(Me.picCoin1_1)
        Me.Controls.Add(Me.picKzak52_1_2_3_Val1_2_3)
        Me.Controls.Add(Me.picKzak52_1_1_3_Val1_1_3)
        Me.Controls.Add(Me.picKzak52_1_2_4)
        Me.Controls.Add(Me.picKzak52_1_2_3)
        Me.Controls.Add(Me.picKzak52_1_2_2)
        Me.Controls.Add(Me.picKzak52_1_2_1)
        Me.Controls.Add(Me.picKzak52_1_2_0)
        Me.Controls.Add(Me.picKzak52_1_1_4)
        Me.Controls.Add(Me.picKzak52_1_1_3)
        Me.Controls.Add(Me.picKzak52_1_1_2)
        Me.Controls.Add(Me.picKzak52_1_1_1)
        Me.Controls.Add(Me.picKzak52_1_1_0)
        Me.Controls.Add(Me.picLayerImage1_1)
        Me.Controls.Add(Me.picOptionArmer1_12)
        Me.Controls.Add(Me.picOptionArmer1_11)
        Me.Controls.Add(Me.picOptionArmer1_10)
        Me.Controls.Add(Me.picOptionArmer1_9)
        Me.Controls.Add(Me.picOptionArmer1_8)
        Me.Controls.Add(Me.picOptionArmer1_7)
        Me.Controls.Add(Me.picOptionArmer1_6)
        Me.Controls.Add(Me.picOptionArmer1_5)
        Me.Controls.Add(Me.picOptionArmer1_4)
        Me.Controls.Add(Me.picOptionArmer1_3)
        Me.Controls.Add(Me.picOptionArmer1_2)
        Me.Controls.Add(Me.picOptionArmer1_1)
        Me.Controls.Add(Me.picOptionArmer1_0)
        Me.Controls.Add(Me.picMyshot1ygg)
        Me.Controls.Add(Me.picMyshot1ygr)
        Me.Controls.Add(Me.PicZsBon6)
        Me.Controls.Add(Me.picTeki1_8_Tep1_1)
        Me.Controls.Add(Me.picTeki1_7_Tep1_1)
        Me.Controls.Add(Me.picTeki1_6_Tep1_2)
        Me.Controls.Add(Me.picTeki1_6_Tep1_1)
        Me.Controls.Add(Me.picOver1_1)
        Me.Controls.Add(Me.picStart1_1)
        Me.Controls.Add(Me.picClear1_1)
        Me.Controls.Add(Me.picWarning1_1)
        Me.Controls.Add(Me.picRobo_001_17)
        Me.Controls.Add(Me.picRobo_001_16)
        Me.Controls.Add(Me.picRobo_001_15)
        Me.Controls.Add(Me.picRobo_001_14)
        Me.Controls.Add(Me.picRobo_001_13)
        Me.Controls.Add(Me.picRobo_001_12)
        Me.Controls.Add(Me.picRobo_001_11)
        Me.Controls.Add(Me.picRobo_001_10)
        Me.Controls.Add(Me.picRobo_001_09)
        Me.Controls.Add(Me.picRobo_001_08)
        Me.Controls.Add(Me.picRobo_001_07)
        Me.Controls.Add(Me.picRobo_001_06)
        Me.Controls.Add(Me.picRobo_001_05)
        Me.Controls.Add(Me.picRobo_001_04)
        Me.Controls.Add(Me.picRobo_001_03)
        Me.Controls.Add(Me.picRobo_001_02)
        Me.Controls.Add(Me.picRobo_001_01)
        Me.Controls.Add(Me.picE_Val1_6)
        Me.Controls.Add(Me.picE_Val1_5)
        Me.Controls.Add(Me.picE_Val1_4)
        Me.Controls.Add(Me.picE_Val1_3)
        Me.Controls.Add(Me.picE_Val1_1)
        Me.Controls.Add(Me.picTeki1_8)
        Me.Controls.Add(Me.picTeki1_7)
        Me.Controls.Add(Me.picTeki1_6)
        Me.Controls.Add(Me.picTeki1_5)
        Me.Controls.Add(Me.picTeki1_4)
        Me.Controls.Add(Me.picTeki1_3)
        Me.Controls.Add(Me.picTeki1_2)
        Me.Controls.Add(Me.picBakuhatu1_10)
        Me.Controls.Add(Me.picBakuhatu1_9)
        Me.Controls.Add(Me.picBakuhatu1_8)
        Me.Controls.Add(Me.picBakuhatu1_7)
        Me.Controls.Add(Me.picBakuhatu1_6)
        Me.Controls.Add(Me.picBakuhatu1_5)
        Me.Controls.Add(Me.picBakuhatu1_4)
        Me.Controls.Add(Me.picBakuhatu1_3)
        Me.Controls.Add(Me.picBakuhatu1_2)
        Me.Controls.Add(Me.picBakuhatu1_1)
        Me.Controls.Add(Me.picTeki1_1)
        Me.Controls.Add(Me.picBack1_1_02l)
        Me.Controls.Add(Me.picBack1_1_01l)
        Me.Controls.Add(Me.picMyshot1ygb)
        Me.Controls.Add(Me.picJiki1_2Shot1_1)
        Me.Controls.Add(Me.picJiki1_1Shot1_1)
        Me.Controls.Add(Me.picMyshot1ygy)
        Me.Controls.Add(Me.picMyshot1yg)
        Me.Controls.Add(Me.picJiki1_2)
        Me.Controls.Add(Me.picJiki1_1)
        Me.Controls.Add(Me.picJBack0_1)
        Me.Controls.Add(Me.picBack1_2_0)
        Me.Controls.Add(Me.picBack2_1)
        Me.Controls.Add(Me.picBack1_1)
        Me.Controls.Add(Me.picJikiSelect02)
        Me.Controls.Add(Me.picJikiSelect01)
        Me.Controls.Add(Me.picTitle01)
        Me.Controls.Add(Me.picOnScreen1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GUN STRIKER SF SHOOTING GAME VB2008 FENNEFEN GAME WORLD"
        CType(picOnScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTitle01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJikiSelect01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJikiSelect02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack1_2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJBack0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1yg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_2Shot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack1_1_01l, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack1_1_02l, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBakuhatu1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picE_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picE_Val1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picE_Val1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picE_Val1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picE_Val1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picRobo_001_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picWarning1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picClear1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picStart1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOver1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_6_Tep1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_6_Tep1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_7_Tep1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeki1_8_Tep1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PicZsBon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOptionArmer1_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picLayerImage1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_1_3_Val1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKzak52_1_2_3_Val1_2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picCoin1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picItem1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picItem1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picM_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picM_Val1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_2Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_2Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_2Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_2Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picJiki1_2Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picL_Val1_8_b_1_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picLockMk1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picLockMk1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picLockMk1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picLockMk1_1_Txt1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picLockMk1_1_Txt1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picGekitui1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygr_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygb_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygy_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygr_k1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picOver1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1yg_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1yg_k1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygb_k53_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picMyshot1ygb_k53_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picZayBon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picZayBon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picZayBon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picZayBon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picB_Laser1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack1_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picKumo1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack1_1_bd_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picBack1_1_bd_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
