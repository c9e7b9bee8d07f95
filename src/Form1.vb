' Declares the designer-generated side of a Windows Forms window: the PictureBox controls and one
' WinForms Timer that it exposes, plus a long run of public Integer fields and Integer constants
' that serve as form-wide shared state. Since the fields are Public members of the form instance,
' any code holding the form can read or write them, and nothing here enforces the order of those
' updates. Each Integer field starts at 0 and each control field starts as Nothing when the form
' is constructed, so a different starting value has to be assigned before first use. Constants are
' substituted into every expression that names them, so editing one changes all of its uses
' together.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any method with a Handles clause naming this control is attached
    ''' when the field is assigned and detached when it is reassigned. Friend makes it reachable
    ''' from anywhere in the same assembly but not from outside it.
    ''' </summary>
    Friend WithEvents picOnScreen1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle01 As System.Windows.Forms.PictureBox
    Friend WithEvents picJikiSelect01 As System.Windows.Forms.PictureBox
    Friend WithEvents picJikiSelect02 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms timer raises Tick through the UI message loop on the UI thread. Its handler
    ''' can therefore touch these PictureBoxes and the shared fields without locking, but a slow
    ''' handler also holds up painting and input, because both run on that same thread.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picBack1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_2_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picJBack0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1yg As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygy As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1Shot1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_2Shot1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygb As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1_01l As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1_02l As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These ten fields form a gap-free sequence numbered _1 through _10. Code that picks one by
    ''' number has to stay inside that range.
    ''' </summary>
    Friend WithEvents picBakuhatu1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_7 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_9 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_10 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_7 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Seventeen fields use two-digit suffixes from _01 to _17. Any code that builds these names
    ''' from a number has to pad it to two digits.
    ''' </summary>
    Friend WithEvents picRobo_001_01 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_02 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_03 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_04 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_05 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_06 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_07 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_08 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_09 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_10 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_11 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_12 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_13 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_14 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_15 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_16 As System.Windows.Forms.PictureBox
    Friend WithEvents picRobo_001_17 As System.Windows.Forms.PictureBox
    Friend WithEvents picWarning1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picClear1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picStart1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picOver1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_6_Tep1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_6_Tep1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_7_Tep1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_8_Tep1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicZsBon6 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygr As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygg As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This group is numbered _0 through _6, which makes seven fields. It starts at 0, unlike the
    ''' groups above that start at _1.
    ''' </summary>
    Friend WithEvents picOptionArmer1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picOptionArmer1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picOptionArmer1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picOptionArmer1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picOptionArmer1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picOptionArmer1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picOptionArmer1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1_bd_0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1_bd_0_0 As System.Windows.Forms.PictureBox

#Region "汎用value"
    '汎用その他の変数
#End Region

#Region "タイトル"

#Region "雲１＿１_0"
    ''' <summary>
    ''' Px/Py and Dx/Dy come as a set of four Integers, and later objects repeat the same shape.
    ''' Because they are Integer, a step added each tick moves in whole units only, so a fractional
    ''' speed cannot be stored here.
    ''' </summary>
    Public ch_Back1_1_Px As Integer
    Public ch_Back1_1_Py As Integer
    Public ch_Back1_1_Dx As Integer
    Public ch_Back1_1_Dy As Integer

    ''' <summary>
    ''' The value is 15. A loop written "For i = 0 To" this constant visits 16 values, while "For i
    ''' = 1 To" it visits 15. Check which form each user takes before changing the number.
    ''' </summary>
    Public Const ch_Kumo1_1_0_MAX As Integer = 15

#End Region
#Region "雲１＿１_1"
    ''' <summary>
    ''' It has the same value, 15, as the _0 constant above but is declared on its own. Changing one
    ''' does not change the other.
    ''' </summary>
    Public Const ch_Kumo1_1_1_MAX As Integer = 15

#End Region

#Region "背景山＿１＿0_1"
    Public ch_Back0_1_Px As Integer
    Public ch_Back0_1_Py As Integer
    Public ch_Back0_1_Dx As Integer
    Public ch_Back0_1_Dy As Integer
    ''' <summary>
    ''' VB checks Integer arithmetic for overflow by default. A counter that is only ever
    ''' incremented would throw OverflowException after reaching 2,147,483,647 instead of wrapping,
    ''' so it has to be reset or bounded somewhere.
    ''' </summary>
    Public ch_Back0_1_Sxyt1_1 As Integer 'タイマー
    ''' <summary>
    ''' This value works together with Sx1_2 below, and the y pair follows the same pattern. Both
    ''' start at 0, which makes the span from start value to maximum empty until both are assigned.
    ''' </summary>
    Public ch_Back0_1_Sx1_1 As Integer 'ｘ初期値
    Public ch_Back0_1_Sx1_2 As Integer 'ｘ最大値
    Public ch_Back0_1_Sy1_1 As Integer 'ｙ初期値
    Public ch_Back0_1_Sy1_2 As Integer 'ｙ最大値
    ''' <summary>
    ''' This name differs from the next field only by Ct versus Cnt. Confirm which of the two a
    ''' piece of code actually reads before you edit either one.
    ''' </summary>
    Public ch_Back0_1_BkfCt1_1 As Integer
    Public ch_Back0_1_BkfCnt1_1 As Integer
#End Region

#Region "自機１＿１"
    ''' <summary>
    ''' This block has the same four-field position/step layout as the background above, with the
    ''' same start/maximum pairs after it. Keep that parallel layout if the position logic is
    ''' shared.
    ''' </summary>
    Public ch_Jiki1_1_Px As Integer
    Public ch_Jiki1_1_Py As Integer
    Public ch_Jiki1_1_Dx As Integer
    Public ch_Jiki1_1_Dy As Integer
    ''' <summary>
    ''' Like the other Integer fields, both values in each start/maximum pair default to 0. The
    ''' range only becomes meaningful once code assigns the two values together.
    ''' </summary>
    Public ch_Jiki1_1_Sx1_1 As Integer '初期値
    Public ch_Jiki1_1_Sx1_2 As Integer '最大値
    Public ch_Jiki1_1_Sy1_1 As Integer '初期値
    Public ch_Jiki1_1_Sy1_2 As Integer '最大値
    Public ch_Jiki1_1_BkfCt1_1 As Integer
    Public ch_Jiki1_1_BkfCnt1_1 As Integer
    Public ch_Jiki1_1_BonBon As Integer
    Public ch_Jiki1_1_BonBon_Cnt As Integer
    ''' <summary>
    ''' This flag is an Integer, not a Boolean, and unlike the laser Active fields it has no written
    ''' note on which value means on. Read its users before assuming what 0 means.
    ''' </summary>
    Public ch_Jiki1_1_Active As Integer
#Region "自機１＿１_Shot1_1"
    ''' <summary>
    ''' These are the _Ft and _St values of one shot setting. They are separate fields, so setting
    ''' one leaves the other at whatever it last held, which is 0 at construction.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer '開始時
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer '設定値

#End Region

#End Region

#Region "自機１＿１_Shot1_1_Ray2"

#End Region
#Region "ロック"
#End Region
#Region "敵１＿１"

#End Region
#Region "敵１　１−K_Val0_1_0"
    ''' <summary>
    ''' This is the largest of the MAX constants. If an array is declared as Dim a(ch_Teki1_1_MAX),
    ''' VB creates 56 elements with indices 0 through 55, because the number in parentheses is the
    ''' upper index, not the count.
    ''' </summary>
    Public Const ch_Teki1_1_MAX As Integer = 55
    ''' <summary>
    ''' With a value of 2, a zero-based loop or array bounded by this constant covers three slots:
    ''' 0, 1 and 2.
    ''' </summary>
    Public Const ch_Teki1_1_E_K_Val0_1_0_MAX As Integer = 2
#End Region

#Region "敵１　１−Val0_1_0"
    ''' <summary>
    ''' With a value of 4, a zero-based loop or array bounded by this constant covers five slots, 0
    ''' through 4.
    ''' </summary>
    Public Const ch_Teki1_1_E_Val0_1_0_MAX As Integer = 4
#End Region

#Region "敵１　１−Val1_1_0"
    ''' <summary>
    ''' The nine constants Val1_1_0 through Val1_1_8 all equal 6, yet each is declared separately.
    ''' Raising one leaves the other eight unchanged.
    ''' </summary>
    Public Const ch_Teki1_1_E_Val1_1_0_MAX As Integer = 6
#End Region
#Region "敵１　１−Val1_1_1"
    Public Const ch_Teki1_1_E_Val1_1_1_MAX As Integer = 6
#End Region

#Region "敵１　１−Val1_1_2"
    Public Const ch_Teki1_1_E_Val1_1_2_MAX As Integer = 6
#End Region

#Region "敵１　１−Val1_1_3"
    Public Const ch_Teki1_1_E_Val1_1_3_MAX As Integer = 6
#End Region

#Region "敵１　１−Val1_1_4"
    Public Const ch_Teki1_1_E_Val1_1_4_MAX As Integer = 6
#End Region

#Region "敵１　１−Val1_1_5"
    Public Const ch_Teki1_1_E_Val1_1_5_MAX As Integer = 6
#End Region

#Region "敵１　１−Val1_1_6"
    Public Const ch_Teki1_1_E_Val1_1_6_MAX As Integer = 6
#End Region

#Region "敵１　１−Val1_1_7"
    Public Const ch_Teki1_1_E_Val1_1_7_MAX As Integer = 6
#End Region
#Region "敵１　１−Val1_1_8"
    Public Const ch_Teki1_1_E_Val1_1_8_MAX As Integer = 6
#End Region


#Region "敵１　１−Te54_S_Val1_1_0"
    ''' <summary>
    ''' This counter sits next to a limit of 36. They are paired by name only: nothing in the
    ''' declarations keeps the counter between 0 and the constant, so any bound has to be enforced
    ''' where the counter changes.
    ''' </summary>
    Public ch_Teki1_1_Te52_S_Val1_1_0_cnt As Integer

    ''' <summary>
    ''' With a value of 36, a range from 0 To this constant spans 37 values and one from 1 To it
    ''' spans 36. Pick the form that matches how the counter above is compared.
    ''' </summary>
    Public Const ch_Teki1_1_Te52_S_Val1_1_0_MAX As Integer = 36
#End Region

#Region "敵１　１−Te54_S_Val1_1_1"
    Public ch_Teki1_1_Te52_S_Val1_1_1_cnt As Integer

    Public Const ch_Teki1_1_Te52_S_Val1_1_1_MAX As Integer = 36
#End Region

#Region "敵１　１−Te44_E_Val1_1_0"
    ''' <summary>
    ''' This is the first of five constant/counter pairs, _0 through _4, each with a limit of 6 and
    ''' a counter that starts at 0. The Te46, Te47, Te48, Te49 and Te55 groups below repeat the same
    ''' layout, each pair independent of the others.
    ''' </summary>
    Public Const ch_Teki1_1_Te44_E_Val1_1_0_MAX As Integer = 6
    Public ch_Teki1_1_Te44_E_Val1_1_0_cnt As Integer
#End Region

#Region "敵１　１−Te44_E_Val1_1_1"
    Public Const ch_Teki1_1_Te44_E_Val1_1_1_MAX As Integer = 6
    Public ch_Teki1_1_Te44_E_Val1_1_1_cnt As Integer
#End Region

#Region "敵１　１−Te44_E_Val1_1_2"
    Public Const ch_Teki1_1_Te44_E_Val1_1_2_MAX As Integer = 6
    Public ch_Teki1_1_Te44_E_Val1_1_2_cnt As Integer
#End Region

#Region "敵１　１−Te44_E_Val1_1_3"
    Public Const ch_Teki1_1_Te44_E_Val1_1_3_MAX As Integer = 6
    Public ch_Teki1_1_Te44_E_Val1_1_3_cnt As Integer
#End Region
#Region "敵１　１−Te44_E_Val1_1_4"
    Public Const ch_Teki1_1_Te44_E_Val1_1_4_MAX As Integer = 6
    Public ch_Teki1_1_Te44_E_Val1_1_4_cnt As Integer
#End Region

#Region "敵１　１−Te46_E_Val1_1_0"
    ''' <summary>
    ''' It has the same shape as the Te44 pairs above. The counters are separate fields, so
    ''' advancing one does not affect the others.
    ''' </summary>
    Public Const ch_Teki1_1_Te46_E_Val1_1_0_MAX As Integer = 6
    Public ch_Teki1_1_Te46_E_Val1_1_0_cnt As Integer
#End Region
#Region "敵１　１−Te46_E_Val1_1_1"
    Public Const ch_Teki1_1_Te46_E_Val1_1_1_MAX As Integer = 6
    Public ch_Teki1_1_Te46_E_Val1_1_1_cnt As Integer
#End Region
#Region "敵１　１−Te46_E_Val1_1_2"
    Public Const ch_Teki1_1_Te46_E_Val1_1_2_MAX As Integer = 6
    Public ch_Teki1_1_Te46_E_Val1_1_2_cnt As Integer
#End Region
#Region "敵１　１−Te46_E_Val1_1_3"
    Public Const ch_Teki1_1_Te46_E_Val1_1_3_MAX As Integer = 6
    Public ch_Teki1_1_Te46_E_Val1_1_3_cnt As Integer
#End Region
#Region "敵１　１−Te46_E_Val1_1_4"
    Public Const ch_Teki1_1_Te46_E_Val1_1_4_MAX As Integer = 6
    Public ch_Teki1_1_Te46_E_Val1_1_4_cnt As Integer
#End Region

#Region "敵１　１−Te47_E_Val1_1_0"
    ''' <summary>
    ''' This group also has five independent pairs, each with a limit of 6 and a counter starting at
    ''' 0.
    ''' </summary>
    Public Const ch_Teki1_1_Te47_E_Val1_1_0_MAX As Integer = 6
    Public ch_Teki1_1_Te47_E_Val1_1_0_cnt As Integer
#End Region
#Region "敵１　１−Te47_E_Val1_1_1"
    Public Const ch_Teki1_1_Te47_E_Val1_1_1_MAX As Integer = 6
    Public ch_Teki1_1_Te47_E_Val1_1_1_cnt As Integer
#End Region
#Region "敵１　１−Te47_E_Val1_1_2"
    Public Const ch_Teki1_1_Te47_E_Val1_1_2_MAX As Integer = 6
    Public ch_Teki1_1_Te47_E_Val1_1_2_cnt As Integer
#End Region
#Region "敵１　１−Te47_E_Val1_1_3"
    Public Const ch_Teki1_1_Te47_E_Val1_1_3_MAX As Integer = 6
    Public ch_Teki1_1_Te47_E_Val1_1_3_cnt As Integer
#End Region
#Region "敵１　１−Te47_E_Val1_1_4"
    Public Const ch_Teki1_1_Te47_E_Val1_1_4_MAX As Integer = 6
    Public ch_Teki1_1_Te47_E_Val1_1_4_cnt As Integer
#End Region

#Region "敵１　１−Te48_E_Val1_1_0"
    ''' <summary>
    ''' This group repeats the same five-pair layout. Resetting the group means assigning each of
    ''' the five counters on its own.
    ''' </summary>
    Public Const ch_Teki1_1_Te48_E_Val1_1_0_MAX As Integer = 6
    Public ch_Teki1_1_Te48_E_Val1_1_0_cnt As Integer
#End Region
#Region "敵１　１−Te48_E_Val1_1_1"
    Public Const ch_Teki1_1_Te48_E_Val1_1_1_MAX As Integer = 6
    Public ch_Teki1_1_Te48_E_Val1_1_1_cnt As Integer
#End Region
#Region "敵１　１−Te48_E_Val1_1_2"
    Public Const ch_Teki1_1_Te48_E_Val1_1_2_MAX As Integer = 6
    Public ch_Teki1_1_Te48_E_Val1_1_2_cnt As Integer
#End Region
#Region "敵１　１−Te48_E_Val1_1_3"
    Public Const ch_Teki1_1_Te48_E_Val1_1_3_MAX As Integer = 6
    Public ch_Teki1_1_Te48_E_Val1_1_3_cnt As Integer
#End Region
#Region "敵１　１−Te48_E_Val1_1_4"
    Public Const ch_Teki1_1_Te48_E_Val1_1_4_MAX As Integer = 6
    Public ch_Teki1_1_Te48_E_Val1_1_4_cnt As Integer
#End Region

#Region "敵１　１−Te49_E_Val1_1_0"
    ''' <summary>
    ''' This group has the same five-pair layout. Changing one pair's limit leaves the other four at
    ''' 6.
    ''' </summary>
    Public Const ch_Teki1_1_Te49_E_Val1_1_0_MAX As Integer = 6
    Public ch_Teki1_1_Te49_E_Val1_1_0_cnt As Integer
#End Region
#Region "敵１　１−Te49_E_Val1_1_1"
    Public Const ch_Teki1_1_Te49_E_Val1_1_1_MAX As Integer = 6
    Public ch_Teki1_1_Te49_E_Val1_1_1_cnt As Integer
#End Region
#Region "敵１　１−Te49_E_Val1_1_2"
    Public Const ch_Teki1_1_Te49_E_Val1_1_2_MAX As Integer = 6
    Public ch_Teki1_1_Te49_E_Val1_1_2_cnt As Integer
#End Region
#Region "敵１　１−Te49_E_Val1_1_3"
    Public Const ch_Teki1_1_Te49_E_Val1_1_3_MAX As Integer = 6
    Public ch_Teki1_1_Te49_E_Val1_1_3_cnt As Integer
#End Region
#Region "敵１　１−Te49_E_Val1_1_4"
    Public Const ch_Teki1_1_Te49_E_Val1_1_4_MAX As Integer = 6
    Public ch_Teki1_1_Te49_E_Val1_1_4_cnt As Integer
#End Region


#Region "敵１　１−Te53_S_Val1_1_0"
    ''' <summary>
    ''' This group is laid out like the Te52 pair above it, with a counter next to a limit of 36.
    ''' Here too the counter's range is not tied to the constant by anything but the name.
    ''' </summary>
    Public ch_Teki1_1_Te53_S_Val1_1_0_cnt As Integer

    Public Const ch_Teki1_1_Te53_S_Val1_1_0_MAX As Integer = 36
#End Region
#Region "敵１　１−Te53_S_Val1_1_1"
    Public ch_Teki1_1_Te53_S_Val1_1_1_cnt As Integer

    Public Const ch_Teki1_1_Te53_S_Val1_1_1_MAX As Integer = 36
#End Region


#Region "敵１　１−Te55_E_Val1_1_0"
    ''' <summary>
    ''' This is the last of the five-pair groups. Like the others, each limit is 6 and each counter
    ''' starts at 0.
    ''' </summary>
    Public Const ch_Teki1_1_Te55_E_Val1_1_0_MAX As Integer = 6
    Public ch_Teki1_1_Te55_E_Val1_1_0_cnt As Integer
#End Region

#Region "敵１　１−Te55_E_Val1_1_1"
    Public Const ch_Teki1_1_Te55_E_Val1_1_1_MAX As Integer = 6
    Public ch_Teki1_1_Te55_E_Val1_1_1_cnt As Integer
#End Region

#Region "敵１　１−Te55_E_Val1_1_2"
    Public Const ch_Teki1_1_Te55_E_Val1_1_2_MAX As Integer = 6
    Public ch_Teki1_1_Te55_E_Val1_1_2_cnt As Integer
#End Region

#Region "敵１　１−Te55_E_Val1_1_3"
    Public Const ch_Teki1_1_Te55_E_Val1_1_3_MAX As Integer = 6
    Public ch_Teki1_1_Te55_E_Val1_1_3_cnt As Integer
#End Region
#Region "敵１　１−Te55_E_Val1_1_4"
    Public Const ch_Teki1_1_Te55_E_Val1_1_4_MAX As Integer = 6
    Public ch_Teki1_1_Te55_E_Val1_1_4_cnt As Integer
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_0"
    ''' <summary>
    ''' Nine separate constants, _0 through _8, all hold 6. Each is independent of the others and of
    ''' the Val1_1 constants above, even though their values match.
    ''' </summary>
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_0_MAX As Integer = 6
#End Region


#Region "敵１　１−L_Val1_8_b_1_1_1"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_1_MAX As Integer = 6
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_2"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_2_MAX As Integer = 6
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_3"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_3_MAX As Integer = 6
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_4"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_4_MAX As Integer = 6
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_5"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_5_MAX As Integer = 6
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_6"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_6_MAX As Integer = 6
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_7"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_7_MAX As Integer = 6
#End Region

#Region "敵１　１−L_Val1_8_b_1_1_8"
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_8_MAX As Integer = 6
#End Region

#Region "敵１　１−Val36_1_1"

#End Region

#Region "敵１　１−Val36_1_2"

#End Region

#Region "敵１　１−Val36e_1_1"

#End Region

#Region "敵１　１−E47_B_Laser1_1"
    ''' <summary>
    ''' Every laser block below repeats the same eight Integer fields under its own prefix:
    ''' position, step, Active flag and three counters. No shared type ties them together, so a
    ''' change to the layout has to be made in each block.
    ''' </summary>
    Public ch_Teki1_1_E47_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E47_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E47_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E47_B_Laser1_1_Dy As Integer
    ''' <summary>
    ''' Like any Integer field it starts at 0 at construction, which by the convention noted beside
    ''' it is the true state. A laser that should begin inactive needs 1 assigned explicitly.
    ''' </summary>
    Public ch_Teki1_1_E47_B_Laser1_1_Active As Integer '少数bool=1false、0true
    ''' <summary>
    ''' acnt and acnt2 are two separate counters, and both start at 0. Resetting the laser means
    ''' assigning both, along with cnt below.
    ''' </summary>
    Public ch_Teki1_1_E47_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E47_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E47_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E48_B_Laser1_1"
    ''' <summary>
    ''' This block has the same eight-field layout as the E47 block. The fields are separate, so
    ''' this laser's state changes independently of the others.
    ''' </summary>
    Public ch_Teki1_1_E48_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E48_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E48_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E48_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E48_B_Laser1_1_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E48_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E48_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E48_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E49_B_Laser1_1"
    Public ch_Teki1_1_E49_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E49_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E49_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E49_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E49_B_Laser1_1_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E49_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E49_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E49_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E51_B_Laser1_1"
    Public ch_Teki1_1_E51_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E51_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E52_B_Laser1_1"
    Public ch_Teki1_1_E52_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E52_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E53_B_Laser1_1"
    Public ch_Teki1_1_E53_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E53_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E54_B_Laser1_1"
    Public ch_Teki1_1_E54_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E54_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E54_B_Laser1_3"
    ''' <summary>
    ''' The E54 laser has two blocks, suffixed _1 and _3. Each block keeps its own position, flag
    ''' and counters.
    ''' </summary>
    Public ch_Teki1_1_E54_B_Laser1_3_Px As Integer
    Public ch_Teki1_1_E54_B_Laser1_3_Py As Integer
    Public ch_Teki1_1_E54_B_Laser1_3_Dx As Integer
    Public ch_Teki1_1_E54_B_Laser1_3_Dy As Integer
    Public ch_Teki1_1_E54_B_Laser1_3_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E54_B_Laser1_3_acnt As Integer
    Public ch_Teki1_1_E54_B_Laser1_3_acnt2 As Integer
    Public ch_Teki1_1_E54_B_Laser1_3_cnt As Integer
#End Region

#Region "敵１　１−E55_B_Laser1_1"
    ''' <summary>
    ''' The E55 laser has three independent blocks, _1, _2 and _3, each with the full eight fields
    ''' and its own Active flag that defaults to 0.
    ''' </summary>
    Public ch_Teki1_1_E55_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E55_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_cnt As Integer
#End Region

#Region "敵１　１−E55_B_Laser1_2"
    Public ch_Teki1_1_E55_B_Laser1_2_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E55_B_Laser1_2_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_cnt As Integer
#End Region

#Region "敵１　１−E55_B_Laser1_3"
    Public ch_Teki1_1_E55_B_Laser1_3_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Active As Integer '少数bool=1false、0true
    Public ch_Teki1_1_E55_B_Laser1_3_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_cnt As Integer
#End Region
#Region "敵１　１−M_Val1_1_0"
    ''' <summary>
    ''' With a value of 6, a zero-based loop or array bounded by this constant covers seven slots, 0
    ''' through 6.
    ''' </summary>
    Public Const ch_Teki1_1_M_Val1_1_0_MAX As Integer = 6
#End Region

#Region "アイテム１＿１"
    ''' <summary>
    ''' Zero does not mean "no items" here. A For loop from 0 To this constant still runs once, and
    ''' an array declared with it as the upper bound holds exactly one element.
    ''' </summary>
    Public Const ch_Item1_1_MAX As Integer = 0
#End Region


#Region "コインアイテム１＿１"
    ''' <summary>
    ''' With a value of 7, a range of 0 To this constant spans eight indices, 0 through 7, while 1
    ''' To it spans seven.
    ''' </summary>
    Public Const ch_CoinItem1_1_MAX As Integer = 7
#End Region

#Region "ゲームオーバー"

#End Region

#End Region

End Class
