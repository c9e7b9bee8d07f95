' Declares the state that Form1 keeps between calls: score and time counters, two pairs of width
' and height values, and many groups of fixed-size parallel arrays. Within a group the arrays
' share the same bounds, so one slot index, or one (row, column) pair, selects the matching
' position, movement step, scale or rotation value and Integer on/off flag across all of them.
' Fields declared with Dim at class level are Private, so only code inside Form1, including its
' other partial parts, reads and writes them. Every array here is created when the form is
' constructed, with all elements at 0, and these field initializers run before the
' InitializeComponent call in Sub New.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts at 0 while the two numbers below start at 1, so code that reads these three must not
    ''' assume they share a base value.
    ''' </summary>
    Dim m_Back_No As Integer = 0            '背景のデータ記憶番号
    ''' <summary>
    ''' Its starting value of 1 is set each time a Form1 is constructed; nothing in this declaration
    ''' carries a value over from an earlier form.
    ''' </summary>
    Dim m_Jiki_No As Integer = 1            '自機のデータ記憶番号
    ''' <summary>
    ''' Also starts at 1; as an Integer it can hold any slot number, but only the code that indexes
    ''' with it decides which values are valid.
    ''' </summary>
    Dim m_Laser_On As Integer = 1           '自機のレーザーの発射位置記憶番号

    '----------------------------
    Dim m_GameTime As Integer = 0           'ゲーム時間
    '----------------------------
    Dim m_Score As Integer = 0              'スコア
    ''' <summary>
    ''' Both score fields start at 0 whenever the form is constructed, so a high score from an
    ''' earlier run is only present if code assigns it after construction.
    ''' </summary>
    Dim m_HiScore As Integer = 0            'ハイスコア
    '----------------------------
    '画面の大きさと座標
    Dim WG1366 As Integer = 1366
    ''' <summary>
    ''' These size values are plain mutable fields, not Const, and their names carry their initial
    ''' numbers; if code ever assigns a new value, the name and the value no longer agree, so
    ''' changing the number here means checking every use by name.
    ''' </summary>
    Dim HG768 As Integer = 768
    ''' <summary>
    ''' A second width and height pair; 1280 by 720 and 1366 by 768 are both close to 16:9, but not
    ''' equal: 1366 / 1280 is about 1.0672 while 768 / 720 is about 1.0667. Note that in Visual
    ''' Basic 1366 / 1280 on Integers gives a Double, while 1366 \ 1280 gives 1.
    ''' </summary>
    Dim B1280 As Integer = 1280
    ''' <summary>
    ''' Like the other size fields, this is read at runtime rather than fixed at compile time, so
    ''' every place that needs the same height must read this field to stay consistent.
    ''' </summary>
    Dim B720 As Integer = 720

    'Scroll部
    Dim igs1_1 As Integer = 0
    ''' <summary>
    ''' All four scroll fields start at 0; with igs_max1_1 at 0, a comparison such as igs1_1 &lt;
    ''' igs_max1_1 is false until a maximum is assigned, so any stepping loop bounded by it does
    ''' nothing before then.
    ''' </summary>
    Dim igs_max1_1 As Integer = 0
    Dim iwfs1_1 As Integer = 0
    ''' <summary>
    ''' Starts at 0 with the others; being Integer, any fractional result assigned to it is rounded,
    ''' not kept.
    ''' </summary>
    Dim D2_1D As Integer = 0


    ''' <summary>
    ''' Declared with upper bound 15, so each of these seven parallel arrays has 16 slots, indices 0
    ''' to 15; slot i is described by the i-th element of every array in the group, and a loop over
    ''' the group should run For i = 0 To 15 or use UBound to avoid an IndexOutOfRangeException.
    ''' </summary>
    Dim ch_Kumo1_1_0_Px(15) As Integer           '画像座標
    Dim ch_Kumo1_1_0_Py(15) As Integer
    ''' <summary>
    ''' Per-slot movement steps are whole numbers, so the smallest nonzero step per update is one
    ''' unit in either direction.
    ''' </summary>
    Dim ch_Kumo1_1_0_Dx(15) As Integer           '移動量
    Dim ch_Kumo1_1_0_Dy(15) As Integer
    ''' <summary>
    ''' Scale values are Integer, so a fractional result is rounded when stored; Visual Basic rounds
    ''' halves to even, for example 18.5 becomes 18 and 19.5 becomes 20, which keeps repeated
    ''' scaling from drifting in one direction but can make equal inputs round differently.
    ''' </summary>
    Dim ch_Kumo1_1_0_Drt(15) As Integer          '拡大縮小計算用
    Dim ch_Kumo1_1_0_Dr(15) As Integer           '拡大縮小率%
    ''' <summary>
    ''' Every slot starts at 0 when the form is constructed, so no slot in this group is on until
    ''' code sets its flag.
    ''' </summary>
    Dim ch_Kumo1_1_0_Active(15) As Integer       'アクティブ-ON

    '------------------
    Dim ch_Kumo1_1_1_Px(15) As Integer           '画像座標
    Dim ch_Kumo1_1_1_Py(15) As Integer
    Dim ch_Kumo1_1_1_Dx(15) As Integer           '移動量
    Dim ch_Kumo1_1_1_Dy(15) As Integer
    Dim ch_Kumo1_1_1_Drt(15) As Integer          '拡大縮小計算用
    Dim ch_Kumo1_1_1_Dr(15) As Integer           '拡大縮小率%
    Dim ch_Kumo1_1_1_Active(15) As Integer       'アクティブ-ON

    '------------------------------------------------------
    '自機のデーター

    Dim ch_Jiki1_1_Shot1_1_Px(29) As Integer       '画像座標
    Dim ch_Jiki1_1_Shot1_1_Py(29) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dx(29) As Integer       '移動量
    Dim ch_Jiki1_1_Shot1_1_Dy(29) As Integer
    ''' <summary>
    ''' All 30 shot slots start with this flag at 0.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Active(29) As Integer   'アクティブ-ON
    ''' <summary>
    ''' One attribute value per shot slot, stored alongside position, step and flag so that a slot's
    ''' data is read with one shared index.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stf(29) As Integer      'ショットの属性
    ''' <summary>
    ''' A 30 by 56 grid, 1680 Integers; its first index matches the 30 shot slots and its second
    ''' index runs 0 to 55, the same range as the 56-slot per-enemy and lock-on arrays, so a shot
    ''' index and an index from those arrays stay in range together.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stb(29, 55) As Integer  'ショットのベクル属性

    ''' <summary>
    ''' Both counters start at 1 although the shot arrays begin at index 0; if one is used directly
    ''' as a slot index, slot 0 is not the first slot it selects.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' Independent of the counter above; changing one never changes the other.
    ''' </summary>
    Dim ch_Jiki1_2_Shot1_1_No As Integer = 1
    '-----------------------------------------------------
    'ジークフリート
    Dim sp_bl_1y_Ray2_ww1_x(55, 21) As Double   '描画座標
    Dim sp_bl_1y_Ray2_ww1_y(55, 21) As Double
    ''' <summary>
    ''' Uses the same 56 by 22 shape as the coordinate grids so that (row, column) addresses one
    ''' point across all of them; every flag starts at 0.
    ''' </summary>
    Dim sp_bl_1y_Ray2_ww1_active(55, 21) As Integer     'アクティブ-ON始点
    ''' <summary>
    ''' Two Double movement values per point; as Double they accumulate fractional steps instead of
    ''' being rounded on each assignment.
    ''' </summary>
    Dim bl_Ray2_ww1_Dr(55, 21) As Double                '座標移動ベクトル
    Dim bl_Ray2_ww1_Dr2(55, 21) As Double
    ''' <summary>
    ''' Holds an intermediate result per point, sharing the grid's (row, column) indexing.
    ''' </summary>
    Dim bl_Ray2_ww1_D_Mt(55, 21) As Double              '座標移動計算中間値
    ''' <summary>
    ''' Rotation per point, Double like the coordinates, so angles keep fractional parts.
    ''' </summary>
    Dim sp_bl_1y_Ray2_ww1_rot(55, 21) As Double         '回転
    ''' <summary>
    ''' Per-point width values, with a separate horizontal and vertical array.
    ''' </summary>
    Dim bl_Ray2_ww1_dx(55, 21) As Double                '幅の決定
    Dim bl_Ray2_ww1_dy(55, 21) As Double
    ''' <summary>
    ''' Per-point movement width, same 56 by 22 grid.
    ''' </summary>
    Dim bl_Ray2_ww1_D_Mv(55, 21) As Double              '移動用幅
    ''' <summary>
    ''' The arrays from here to the end of this block are one-dimensional with upper bound 55,
    ''' giving one value per row of the 56 by 22 grids above; all 22 points of row r share St(r),
    ''' Set_Active(r) and the rest.
    ''' </summary>
    Dim bl_Ray2_ww1_St(55) As Integer                     '見えてますか
    Dim bl_Ray2_ww1_Set_Active(55) As Integer                '座業位置指定用
    ''' <summary>
    ''' Stored as Double, so a ratio kept here keeps its fraction instead of being truncated or
    ''' rounded.
    ''' </summary>
    Dim bl_Ray2_ww1_On(55) As Double                             'ジークフリート用稼働率0-分母
    ''' <summary>
    ''' Height and width helpers per row, both Double.
    ''' </summary>
    Dim bl_Ray2_ww1_Suugi100(55) As Double                       '計算用　高さ
    Dim bl_Ray2_ww1_Suugi100_2(55) As Double                     '計算用 幅
    ''' <summary>
    ''' Per-row x and y values, Double like the grid coordinates they sit beside.
    ''' </summary>
    Dim ch_jiki1_Ray2_ww1_x(55) As Double                    '自機座標計算用
    Dim ch_jiki1_Ray2_ww1_y(55) As Double                    '自機座標計算用2

    '-----------------------------------------------------------------------------
    'ロックオン表示
    Dim ch_Jiki1_1_Lock1_1_x(55) As Integer               'ロックオンマークのとび座標
    Dim ch_Jiki1_1_Lock1_1_y(55) As Integer
    ''' <summary>
    ''' Two per-slot counters: cnt for timing and cn for the display state; both start at 0.
    ''' </summary>
    Dim ch_Jiki1_1_Lock1_1_cnt(55) As Integer               '計算用 時間計測
    Dim ch_Jiki1_1_Lock1_1_cn(55) As Integer                '表示切替
    ''' <summary>
    ''' All 56 lock-on flags start at 0.
    ''' </summary>
    Dim ch_Jiki1_1_Lock1_1_Active(55) As Integer               'ON-OFF
    '----------------------------------------------------------------
    '敵データー
    '自機用　簡易座標
    Dim ch_Teki1_1_Px(55) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_Py(55) As Integer
    ''' <summary>
    ''' Per-enemy steps are Integer, so motion per update is in whole units.
    ''' </summary>
    Dim ch_Teki1_1_Dx(55) As Integer      '移動量
    Dim ch_Teki1_1_Dy(55) As Integer
    ''' <summary>
    ''' A per-enemy value with its own counter beside it, both starting at 0.
    ''' </summary>
    Dim ch_Teki1_1_BonBon(55) As Integer      'ぼんぼん
    Dim ch_Teki1_1_BonBon_Cnt(55) As Integer      'ぼんぼんcnt
    ''' <summary>
    ''' Every enemy slot starts with this flag at 0 when the form is constructed.
    ''' </summary>
    Dim ch_Teki1_1_Active(55) As Integer  'アクティブ-ON

    ''' <summary>
    ''' The intermediate value and the percentage are both Integer; any fractional result assigned
    ''' to either is rounded half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim ch_Teki1_1_Mrt1_1(55) As Integer           '移動計算中間値-X
    Dim ch_Teki1_1_Mr1_1(55) As Integer            '移動率％割合
    ''' <summary>
    ''' Scale intermediate and percentage per enemy, with the same Integer rounding as the movement
    ''' pair above.
    ''' </summary>
    Dim ch_Teki1_1_Drt1_1(55) As Integer           '拡大縮小計算用中間値-x
    Dim ch_Teki1_1_Dr1_1(55) As Integer            '拡大縮小率%
    ''' <summary>
    ''' Three separate Rt/Rot pairs, suffixes _1, _2 and _3, give each enemy slot three independent
    ''' rotation states.
    ''' </summary>
    Dim ch_Teki1_1_Rt1_1(55) As Integer           '回転計算用
    Dim ch_Teki1_1_Rot1_1(55) As Integer           '回転用中間値
    Dim ch_Teki1_1_Rt1_2(55) As Integer           '回転計算用
    Dim ch_Teki1_1_Rot1_2(55) As Integer           '回転用中間値
    Dim ch_Teki1_1_Rt1_3(55) As Integer           '回転計算用
    Dim ch_Teki1_1_Rot1_3(55) As Integer           '回転用中間値
    ''' <summary>
    ''' One selector value per enemy sits beside two width arrays and two height arrays, so a slot
    ''' can carry two sizes for each axis.
    ''' </summary>
    Dim ch_Teki1_1_Sxyt1_1(55) As Integer         '計算用（縦横パターン選択
    Dim ch_Teki1_1_Sx1_1(55) As Integer           '計算用 幅
    Dim ch_Teki1_1_Sx1_2(55) As Integer           '計算用 幅
    Dim ch_Teki1_1_Sy1_1(55) As Integer           '計算用 高さ
    Dim ch_Teki1_1_Sy1_2(55) As Integer           '計算用 高さ
    ''' <summary>
    ''' Two counters per enemy with matching names; both start at 0.
    ''' </summary>
    Dim ch_Teki1_1_BkfCt1_1(55) As Integer         '計算用1　ベクトル点滅
    Dim ch_Teki1_1_BkfCnt1_1(55) As Integer         '計算用2 ベクトル点滅

    '-----------------------------------
    'ぼす杖　ルシファー
    Dim ch_Teki1_1_E_K_Val0_1_0_x(19, 2) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_K_Val0_1_0_y(19, 2) As Integer
    Dim ch_Teki1_1_E_K_Val0_1_0_dx(19, 2) As Integer      '移動量
    Dim ch_Teki1_1_E_K_Val0_1_0_dy(19, 2) As Integer
    ''' <summary>
    ''' dr is Double but dx and dy are Integer; converting a value derived from dr into them with
    ''' CInt or implicit conversion rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4, and
    ''' equal magnitudes of opposite sign are handled symmetrically.
    ''' </summary>
    Dim ch_Teki1_1_E_K_Val0_1_0_dr(19, 2) As Double      '移動計算方向
    Dim ch_Teki1_1_E_K_Val0_1_0_drt(19, 2) As Integer      '移動計算中間値
    ''' <summary>
    ''' Every element of this 20 by 3 flag grid starts at 0.
    ''' </summary>
    Dim ch_Teki1_1_E_K_Val0_1_0_active(19, 2) As Integer      'アクティブ-ON
    ''' <summary>
    ''' One-dimensional with upper bound 19, one counter for each of the 20 rows of the grids above.
    ''' </summary>
    Dim ch_Teki1_1_E_K_Val0_1_0_cnt(19) As Integer

    ''' <summary>
    ''' A 56 by 5 layout, indices (0 to 55, 0 to 4), 280 elements per array; the first index has the
    ''' same range as the per-enemy arrays.
    ''' </summary>
    Dim ch_Teki1_1_E_Val0_1_0_x(55, 4) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val0_1_0_y(55, 4) As Integer
    Dim ch_Teki1_1_E_Val0_1_0_dx(55, 4) As Integer      '移動量
    Dim ch_Teki1_1_E_Val0_1_0_dy(55, 4) As Integer
    Dim ch_Teki1_1_E_Val0_1_0_dr(55, 4) As Double      '移動計算方向
    Dim ch_Teki1_1_E_Val0_1_0_drt(55, 4) As Integer      '移動計算中間値
    ''' <summary>
    ''' All 280 flags start at 0.
    ''' </summary>
    Dim ch_Teki1_1_E_Val0_1_0_active(55, 4) As Integer      'アクティブ-ON
    ''' <summary>
    ''' One counter per row, upper bound 55, not per (row, column) cell.
    ''' </summary>
    Dim ch_Teki1_1_E_Val0_1_0_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_0_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_0_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_0_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_0_dy(55, 6) As Integer
    ''' <summary>
    ''' Double like the other dr arrays, next to Integer positions and steps.
    ''' </summary>
    Dim ch_Teki1_1_E_Val1_1_0_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_0_drt(55, 6) As Integer       '移動計算中間値
    ''' <summary>
    ''' An extra per-cell Integer that the other grid groups above lack; like the rest it starts at
    ''' 0.
    ''' </summary>
    Dim ch_Teki1_1_E_Val1_1_0_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_0_active(55, 6) As Integer       'アクティブ-ON
    ''' <summary>
    ''' One counter per row; all seven columns of row r share it.
    ''' </summary>
    Dim ch_Teki1_1_E_Val1_1_0_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_1_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_1_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_1_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_1_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_1_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_1_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_1_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_1_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_1_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_2_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_2_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_2_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_2_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_2_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_2_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_2_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_2_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_2_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_3_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_3_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_3_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_3_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_3_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_3_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_3_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_3_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_3_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_4_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_4_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_4_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_4_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_4_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_4_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_4_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_4_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_4_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_5_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_5_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_5_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_5_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_5_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_5_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_5_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_5_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_5_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_6_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_6_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_6_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_6_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_6_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_6_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_6_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_6_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_6_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_7_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_7_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_7_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_7_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_7_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_7_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_7_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_7_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_7_cnt(55) As Integer
    '---------------------------------------------
    Dim ch_Teki1_1_E_Val1_1_8_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_E_Val1_1_8_y(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_8_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_E_Val1_1_8_dy(55, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_8_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_E_Val1_1_8_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_E_Val1_1_8_acnt(55, 6) As Integer       'closeあたり判定しない
    Dim ch_Teki1_1_E_Val1_1_8_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_E_Val1_1_8_cnt(55) As Integer

    '--------------------------------------------------------------------
    Dim ch_Teki1_1_Te52_S_Val1_1_0_x(36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Te52_S_Val1_1_0_y(36) As Integer
    Dim ch_Teki1_1_Te52_S_Val1_1_0_dx(36) As Integer   '移動量
    Dim ch_Teki1_1_Te52_S_Val1_1_0_dy(36) As Integer
    Dim ch_Teki1_1_Te52_S_Val1_1_0_dr(36) As Double  '移動計算方向
    Dim ch_Teki1_1_Te52_S_Val1_1_0_drt(36) As Integer   '移動計算中間値
    ''' <summary>
    ''' An extra per-slot Integer, starting at 0, held beside position, step and flag.
    ''' </summary>
    Dim ch_Teki1_1_Te52_S_Val1_1_0_acnt(36) As Integer
    Dim ch_Teki1_1_Te52_S_Val1_1_0_active(36) As Integer   'アクティブ-ON

    ''' <summary>
    ''' Second group of this kind, also 37 slots; separate storage from the group above.
    ''' </summary>
    Dim ch_Teki1_1_Te52_S_Val1_1_1_x(36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Te52_S_Val1_1_1_y(36) As Integer
    Dim ch_Teki1_1_Te52_S_Val1_1_1_dx(36) As Integer   '移動量
    Dim ch_Teki1_1_Te52_S_Val1_1_1_dy(36) As Integer
    Dim ch_Teki1_1_Te52_S_Val1_1_1_dr(36) As Double  '移動計算方向
    Dim ch_Teki1_1_Te52_S_Val1_1_1_drt(36) As Integer   '移動計算中間値
    Dim ch_Teki1_1_Te52_S_Val1_1_1_acnt(36) As Integer
    Dim ch_Teki1_1_Te52_S_Val1_1_1_active(36) As Integer   'アクティブ-ON

    ''' <summary>
    ''' Upper bound 6 gives 7 slots, indices 0 to 6; the same eight-array layout repeats for five
    ''' groups, suffixes _0 through _4.
    ''' </summary>
    Dim ch_Teki1_1_Te44_E_Val1_1_0_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te44_E_Val1_1_0_y(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_0_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te44_E_Val1_1_0_dy(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_0_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te44_E_Val1_1_0_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te44_E_Val1_1_0_acnt(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_0_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te44_E_Val1_1_1_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te44_E_Val1_1_1_y(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_1_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te44_E_Val1_1_1_dy(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_1_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te44_E_Val1_1_1_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te44_E_Val1_1_1_acnt(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_1_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te44_E_Val1_1_2_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te44_E_Val1_1_2_y(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_2_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te44_E_Val1_1_2_dy(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_2_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te44_E_Val1_1_2_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te44_E_Val1_1_2_acnt(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_2_active(6) As Integer     'アクティブ-ON
    '--------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te44_E_Val1_1_3_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te44_E_Val1_1_3_y(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_3_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te44_E_Val1_1_3_dy(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_3_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te44_E_Val1_1_3_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te44_E_Val1_1_3_acnt(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_3_active(6) As Integer     'アクティブ-ON
    '--------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te44_E_Val1_1_4_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te44_E_Val1_1_4_y(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_4_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te44_E_Val1_1_4_dy(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_4_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te44_E_Val1_1_4_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te44_E_Val1_1_4_acnt(6) As Integer
    Dim ch_Teki1_1_Te44_E_Val1_1_4_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------
    Dim ch_Teki1_1_Te46_E_Val1_1_0_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te46_E_Val1_1_0_y(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_0_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te46_E_Val1_1_0_dy(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_0_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te46_E_Val1_1_0_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te46_E_Val1_1_0_acnt(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_0_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te46_E_Val1_1_1_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te46_E_Val1_1_1_y(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_1_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te46_E_Val1_1_1_dy(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_1_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te46_E_Val1_1_1_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te46_E_Val1_1_1_acnt(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_1_active(6) As Integer     'アクティブ-ON
    '----------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te46_E_Val1_1_2_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te46_E_Val1_1_2_y(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_2_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te46_E_Val1_1_2_dy(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_2_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te46_E_Val1_1_2_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te46_E_Val1_1_2_acnt(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_2_active(6) As Integer     'アクティブ-ON
    '----------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te46_E_Val1_1_3_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te46_E_Val1_1_3_y(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_3_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te46_E_Val1_1_3_dy(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_3_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te46_E_Val1_1_3_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te46_E_Val1_1_3_acnt(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_3_active(6) As Integer     'アクティブ-ON
    '----------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te46_E_Val1_1_4_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te46_E_Val1_1_4_y(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_4_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te46_E_Val1_1_4_dy(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_4_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te46_E_Val1_1_4_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te46_E_Val1_1_4_acnt(6) As Integer
    Dim ch_Teki1_1_Te46_E_Val1_1_4_active(6) As Integer     'アクティブ-ON
    '--------------------------------------------------------
    Dim ch_Teki1_1_Te47_E_Val1_1_0_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te47_E_Val1_1_0_y(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_0_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te47_E_Val1_1_0_dy(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_0_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te47_E_Val1_1_0_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te47_E_Val1_1_0_acnt(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_0_active(6) As Integer     'アクティブ-ON
    '--------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te47_E_Val1_1_1_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te47_E_Val1_1_1_y(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_1_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te47_E_Val1_1_1_dy(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_1_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te47_E_Val1_1_1_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te47_E_Val1_1_1_acnt(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_1_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te47_E_Val1_1_2_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te47_E_Val1_1_2_y(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_2_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te47_E_Val1_1_2_dy(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_2_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te47_E_Val1_1_2_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te47_E_Val1_1_2_acnt(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_2_active(6) As Integer     'アクティブ-ON
    '----------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te47_E_Val1_1_3_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te47_E_Val1_1_3_y(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_3_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te47_E_Val1_1_3_dy(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_3_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te47_E_Val1_1_3_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te47_E_Val1_1_3_acnt(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_3_active(6) As Integer     'アクティブ-ON
    '----------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te47_E_Val1_1_4_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te47_E_Val1_1_4_y(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_4_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te47_E_Val1_1_4_dy(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_4_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te47_E_Val1_1_4_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te47_E_Val1_1_4_acnt(6) As Integer
    Dim ch_Teki1_1_Te47_E_Val1_1_4_active(6) As Integer     'アクティブ-ON
    '--------------------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te48_E_Val1_1_0_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te48_E_Val1_1_0_y(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_0_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te48_E_Val1_1_0_dy(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_0_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te48_E_Val1_1_0_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te48_E_Val1_1_0_acnt(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_0_active(6) As Integer     'アクティブ-ON
    '-----------------------------------------------------------------
    Dim ch_Teki1_1_Te48_E_Val1_1_1_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te48_E_Val1_1_1_y(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_1_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te48_E_Val1_1_1_dy(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_1_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te48_E_Val1_1_1_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te48_E_Val1_1_1_acnt(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_1_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------------------
    Dim ch_Teki1_1_Te48_E_Val1_1_2_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te48_E_Val1_1_2_y(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_2_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te48_E_Val1_1_2_dy(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_2_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te48_E_Val1_1_2_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te48_E_Val1_1_2_acnt(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_2_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------------------
    Dim ch_Teki1_1_Te48_E_Val1_1_3_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te48_E_Val1_1_3_y(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_3_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te48_E_Val1_1_3_dy(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_3_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te48_E_Val1_1_3_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te48_E_Val1_1_3_acnt(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_3_active(6) As Integer     'アクティブ-ON
    '------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te48_E_Val1_1_4_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te48_E_Val1_1_4_y(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_4_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te48_E_Val1_1_4_dy(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_4_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te48_E_Val1_1_4_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te48_E_Val1_1_4_acnt(6) As Integer
    Dim ch_Teki1_1_Te48_E_Val1_1_4_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te49_E_Val1_1_0_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te49_E_Val1_1_0_y(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_0_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te49_E_Val1_1_0_dy(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_0_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te49_E_Val1_1_0_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te49_E_Val1_1_0_acnt(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_0_active(6) As Integer     'アクティブ-ON
    '------------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te49_E_Val1_1_1_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te49_E_Val1_1_1_y(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_1_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te49_E_Val1_1_1_dy(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_1_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te49_E_Val1_1_1_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te49_E_Val1_1_1_acnt(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_1_active(6) As Integer     'アクティブ-ON
    '-----------------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te49_E_Val1_1_2_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te49_E_Val1_1_2_y(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_2_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te49_E_Val1_1_2_dy(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_2_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te49_E_Val1_1_2_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te49_E_Val1_1_2_acnt(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_2_active(6) As Integer     'アクティブ-ON
    '--------------------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te49_E_Val1_1_3_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te49_E_Val1_1_3_y(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_3_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te49_E_Val1_1_3_dy(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_3_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te49_E_Val1_1_3_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te49_E_Val1_1_3_acnt(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_3_active(6) As Integer     'アクティブ-ON
    '------------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te49_E_Val1_1_4_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te49_E_Val1_1_4_y(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_4_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te49_E_Val1_1_4_dy(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_4_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te49_E_Val1_1_4_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te49_E_Val1_1_4_acnt(6) As Integer
    Dim ch_Teki1_1_Te49_E_Val1_1_4_active(6) As Integer     'アクティブ-ON
    '--------------------------------------------------------------------------------------------

    '-------------------------------------------
    Dim ch_Teki1_1_Te53_S_Val1_1_0_x(36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Te53_S_Val1_1_0_y(36) As Integer
    Dim ch_Teki1_1_Te53_S_Val1_1_0_dx(36) As Integer   '移動量
    Dim ch_Teki1_1_Te53_S_Val1_1_0_dy(36) As Integer
    Dim ch_Teki1_1_Te53_S_Val1_1_0_dr(36) As Double  '移動計算方向
    Dim ch_Teki1_1_Te53_S_Val1_1_0_drt(36) As Integer   '移動計算中間値
    Dim ch_Teki1_1_Te53_S_Val1_1_0_acnt(36) As Integer
    Dim ch_Teki1_1_Te53_S_Val1_1_0_active(36) As Integer   'アクティブ-ON

    ''' <summary>
    ''' Group _1 of this pair, separate storage.
    ''' </summary>
    Dim ch_Teki1_1_Te53_S_Val1_1_1_x(36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Te53_S_Val1_1_1_y(36) As Integer
    Dim ch_Teki1_1_Te53_S_Val1_1_1_dx(36) As Integer   '移動量
    Dim ch_Teki1_1_Te53_S_Val1_1_1_dy(36) As Integer
    Dim ch_Teki1_1_Te53_S_Val1_1_1_dr(36) As Double  '移動計算方向
    Dim ch_Teki1_1_Te53_S_Val1_1_1_drt(36) As Integer   '移動計算中間値
    Dim ch_Teki1_1_Te53_S_Val1_1_1_acnt(36) As Integer
    Dim ch_Teki1_1_Te53_S_Val1_1_1_active(36) As Integer   'アクティブ-ON
    '-------------------------------------------------------------------
    Dim ch_Teki1_1_Te55_E_Val1_1_0_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te55_E_Val1_1_0_y(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_0_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te55_E_Val1_1_0_dy(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_0_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te55_E_Val1_1_0_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te55_E_Val1_1_0_acnt(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_0_active(6) As Integer     'アクティブ-ON
    '------------------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te55_E_Val1_1_1_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te55_E_Val1_1_1_y(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_1_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te55_E_Val1_1_1_dy(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_1_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te55_E_Val1_1_1_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te55_E_Val1_1_1_acnt(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_1_active(6) As Integer     'アクティブ-ON
    '------------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te55_E_Val1_1_2_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te55_E_Val1_1_2_y(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_2_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te55_E_Val1_1_2_dy(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_2_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te55_E_Val1_1_2_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te55_E_Val1_1_2_acnt(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_2_active(6) As Integer     'アクティブ-ON
    '-------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te55_E_Val1_1_3_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te55_E_Val1_1_3_y(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_3_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te55_E_Val1_1_3_dy(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_3_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te55_E_Val1_1_3_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te55_E_Val1_1_3_acnt(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_3_active(6) As Integer     'アクティブ-ON
    '-----------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Te55_E_Val1_1_4_x(6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_Te55_E_Val1_1_4_y(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_4_dx(6) As Integer      '移動量
    Dim ch_Teki1_1_Te55_E_Val1_1_4_dy(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_4_dr(6) As Double     '移動計算方向
    Dim ch_Teki1_1_Te55_E_Val1_1_4_drt(6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_Te55_E_Val1_1_4_acnt(6) As Integer
    Dim ch_Teki1_1_Te55_E_Val1_1_4_active(6) As Integer     'アクティブ-ON
    '---------------------------------------------8番目の配列
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_drt(55, 6) As Integer       '移動計算中間値
    ''' <summary>
    ''' All 392 flags of each group start at 0.
    ''' </summary>
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_active(55, 6) As Integer       'アクティブ-ON
    ''' <summary>
    ''' One counter per row, shared by all seven columns of that row.
    ''' </summary>
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(55) As Integer
    '---------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(55) As Integer
    '-------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(55) As Integer
    '---------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(55) As Integer
    '----------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(55) As Integer
    '---------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(55) As Integer
    '----------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(55) As Integer
    '---------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(55) As Integer
    '-------------------------------------------------------------------------
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_x(55, 6) As Integer      '画像座標（簡易用
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_y(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_dx(55, 6) As Integer       '移動量
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_dy(55, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_dr(55, 6) As Double       '移動計算方向
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_drt(55, 6) As Integer       '移動計算中間値
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_active(55, 6) As Integer       'アクティブ-ON
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(55) As Integer
    '----------------------------------------------------------

    Dim ch_Teki1_1_Val36_1_1_1_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_1_1_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_1_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_1_1_dy(55, 36) As Integer
    ''' <summary>
    ''' Only the first group of this set, suffix 1_1_1, has this extra per-cell array; groups 1_1_2
    ''' through 1_1_4 do not, so code shared across the four must not index acnt for them.
    ''' </summary>
    Dim ch_Teki1_1_Val36_1_1_1_acnt(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_1_active(55, 36) As Integer    'アクティブ-ON
    ''' <summary>
    ''' One counter for each of the 56 rows.
    ''' </summary>
    Dim ch_Teki1_1_Val36_1_1_1_cnt(55) As Integer
    '-----------------------------------------------------------
    Dim ch_Teki1_1_Val36_1_1_2_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_1_2_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_2_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_1_2_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_2_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36_1_1_2_cnt(55) As Integer
    '------------------------------------------------------------
    Dim ch_Teki1_1_Val36_1_1_3_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_1_3_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_3_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_1_3_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_3_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36_1_1_3_cnt(55) As Integer
    '-----------------------------------------------------------
    Dim ch_Teki1_1_Val36_1_1_4_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_1_4_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_4_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_1_4_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_4_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36_1_1_4_cnt(55) As Integer

    '------------------------------------------------------------------------------------
    Dim ch_Teki1_1_Val36_1_2_1_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_2_1_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_1_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_2_1_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_1_acnt(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_1_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36_1_2_1_cnt(55) As Integer
    '------------------------------------------------------------------------
    Dim ch_Teki1_1_Val36_1_2_2_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_2_2_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_2_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_2_2_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_2_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36_1_2_2_cnt(55) As Integer
    '-----------------------------------------------------------------------
    Dim ch_Teki1_1_Val36_1_2_3_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_2_3_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_3_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_2_3_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_3_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36_1_2_3_cnt(55) As Integer
    '------------------------------------------------------------------------
    Dim ch_Teki1_1_Val36_1_2_4_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36_1_2_4_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_4_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36_1_2_4_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_4_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36_1_2_4_cnt(55) As Integer
    '----------------------------------------------------------------
    Dim ch_Teki1_1_Val36e_1_1_x(55, 36) As Integer             '画像座標（簡易用
    Dim ch_Teki1_1_Val36e_1_1_y(55, 36) As Integer
    Dim ch_Teki1_1_Val36e_1_1_dx(55, 36) As Integer   '移動量
    Dim ch_Teki1_1_Val36e_1_1_dy(55, 36) As Integer
    Dim ch_Teki1_1_Val36e_1_1_active(55, 36) As Integer    'アクティブ-ON
    Dim ch_Teki1_1_Val36e_1_1_acnt(55, 36) As Integer
    Dim ch_Teki1_1_Val36e_1_1_cnt(55) As Integer
    '----------------------------------------------------------------
    Dim ch_Teki1_1_M_Val1_1_0_x(55, 6) As Integer            '画像座標（簡易用
    Dim ch_Teki1_1_M_Val1_1_0_y(55, 6) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_dx(55, 6) As Integer      '移動量
    Dim ch_Teki1_1_M_Val1_1_0_dy(55, 6) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_dr(55, 6) As Double     '移動計算方向
    Dim ch_Teki1_1_M_Val1_1_0_drt(55, 6) As Integer    '移動計算中間値
    Dim ch_Teki1_1_M_Val1_1_0_acnt(55, 6) As Integer
    ''' <summary>
    ''' One value per (row, column) cell, so each of the seven columns in a row keeps its own state.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_bonbon(55, 6) As Integer     'ぼんぼん
    Dim ch_Teki1_1_M_Val1_1_0_bonbon_cnt(55, 6) As Integer     'ぼんぼんzカウント
    ''' <summary>
    ''' All flags of this grid start at 0.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_active(55, 6) As Integer     'アクティブ-ON
    '--------------------------------------------------
    Dim ch_Teki1_1_M_Val1_1_0_cnt(55) As Integer

    '--------------------------------------------------
    Dim ch_Item1_1_x(55, 0) As Integer        '画像座標（簡易用
    Dim ch_Item1_1_y(55, 0) As Integer
    Dim ch_Item1_1_dx(55, 0) As Integer       '移動量
    Dim ch_Item1_1_dy(55, 0) As Integer
    ''' <summary>
    ''' Two per-slot counters beside the position and step arrays, both starting at 0.
    ''' </summary>
    Dim ch_Item1_1_cnt1_1(55, 0) As Integer
    Dim ch_Item1_1_cn1_1(55, 0) As Integer
    Dim ch_Item1_1_Active(55, 0) As Integer    'アクティブ-ON
    ''' <summary>
    ''' A second flag per slot, independent of Active, so a slot can have either flag set without
    ''' the other.
    ''' </summary>
    Dim ch_Item1_1_Active2(55, 0) As Integer    'アクティブ-ON2
    'コインアイテムデーター
    Dim ch_CoinItem1_1_x(55, 7) As Integer             '画像座標（簡易用
    Dim ch_CoinItem1_1_y(55, 7) As Integer
    Dim ch_CoinItem1_1_dx(55, 7) As Integer       '移動量
    Dim ch_CoinItem1_1_dy(55, 7) As Integer
    ''' <summary>
    ''' Two per-cell counters, both starting at 0.
    ''' </summary>
    Dim ch_CoinItem1_1_cnt1_1(55, 7) As Integer
    Dim ch_CoinItem1_1_cn1_1(55, 7) As Integer
    Dim ch_CoinItem1_1_Active(55, 7) As Integer        'アクティブ-ON
    ''' <summary>
    ''' Second per-cell flag, separate from the first.
    ''' </summary>
    Dim ch_CoinItem1_1_Active2(55, 7) As Integer        'アクティブ-ON
    '-----------------------------------------------------------------
    Dim ch_GameOver1_2_Px As Integer = -2550             '画像座標
    Dim ch_GameOver1_2_Py As Integer = -5550
    ''' <summary>
    ''' Both steps start at 0, so the position above stays unchanged until a step or a new position
    ''' is assigned.
    ''' </summary>
    Dim ch_GameOver1_2_Dx As Integer = 0    '移動量
    Dim ch_GameOver1_2_Dy As Integer = 0
    '----------------------------

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
