' Releases and moves fans of 37 projectiles fired from each enemy of one kind, with three variants
' laid out the same way. Each projectile lives in a slot addressed by an enemy index and a slot
' index from 0 to 36. The Put, Set and Move routines share that slot's x, y, dx, dy and active
' arrays, plus one release counter per enemy. Set advances the counter on each call and, on every
' second call, has Put fill the next slot from the enemy's position, so a whole fan goes out over
' 72 calls. Move steps each active slot along a heading that turns 10 degrees per slot index, with
' a base angle chosen by m_Back_No, parks slots that leave the screen, and raises
' ch_Jiki1_1_BonBon when one lands in the ship's box.
Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '汎用
    '自機
    'アニメーション 
    '敵
    'Teki1_1_Val36_1_1_2
    'Teki1_1_Val36_1_1_3
    'Teki1_1_Val36_1_1_4
#Region "敵"
#Region "Teki1_1_Val36_1_1_2"
    '****************************************************************
    '  敵出現
    '****************************************************************
    Public Sub SetTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer)

        ' The counter is kept per enemy, so several enemies can release their fans out of step.
        ' The increment comes first, so the tests below see the new value: a counter at 9 becomes
        ' 10 and releases slot 5.
        ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) + 1


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 0)
        End If
        ' Each even count 2k from 2 to 72 releases slot k, so odd counts release nothing and the
        ' fan goes out one projectile per two calls.
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_1_2(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 72 Then
            ' The last slot, 36, goes out on count 72, in the same call that resets the counter
            ' below.
            PutTeki1_1Val36_1_1_2(Kazu0, 36)
        End If

        ' Using >= rather than = also catches a count already past 72, so the stored value is
        ' never above 72 when the call returns.
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0
        End If
    End Sub
    '****************************************************************
    '  敵  移動
    '****************************************************************
    Public Sub MoveTeki1_1Val36_1_1_2()

        ' The enemy loop runs to ch_Teki1_1_MAX inclusive and the slot loop to 36 inclusive, so
        ' every slot array needs those values as its last valid indexes.
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            ' Kazu1 also sets the heading: each slot index adds 10 degrees, so slots 0 to 36 span
            ' 0 to 360 degrees and slot 36 points the same way as slot 0.
            For Kazu1 As Integer = 0 To 36



                ' Only active slots move, but every slot still passes through the off-screen and
                ' hit tests below. A slot parked by this routine sits at (-2550, -3550), which
                ' fails the x > 0 hit test.
                If ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 1 Then
                    ' m_Back_No picks the base heading; a value outside 1 to 5 leaves active slots
                    ' where they are.
                    If m_Back_No = 1 Then
                        ' Here cosine and sine are rounded to whole numbers before scaling, so
                        ' each axis moves by -dx, 0 or +dx. If dx is 16, slot 3 at 30 degrees has
                        ' cosine 0.866, which rounds to 1, so x drops by 16. Its sine of about 0.5
                        ' rounds to 0, so y does not change.
                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * CInt(Math.Cos(10 * Kazu1 * Math.PI / 180))
                        ' x subtracts the cosine term while y adds the sine term, so angle 0 heads
                        ' toward smaller x and 90 degrees toward larger y.
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) + ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * CInt(Math.Sin(10 * Kazu1 * Math.PI / 180))
                    End If
                    ' Here rounding happens after the multiply, so headings between the axes keep
                    ' their share of the step. Adding pi turns every heading half a turn. For slot
                    ' 0, cos(pi) is -1, so x grows by dx, while sin(pi) times dx rounds to 0 and y
                    ' stays put.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ' Slot 9 sits at 270 degrees: the cosine term rounds to 0 and the sine is
                        ' -1, so y falls by dy on each call.
                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * Math.Cos(Math.PI + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * Math.Sin(Math.PI + 10 * Kazu1 * Math.PI / 180))
                    End If
                    ' For m_Back_No 5, a fixed radian offset replaces pi and rotates the whole fan
                    ' by that amount.
                    If m_Back_No = 5 Then
                        ' Rounding after scaling applies as in the branch above; only the base
                        ' angle differs.
                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * Math.Cos(2.6179938779914944 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * Math.Sin(2.6179938779914944 + 10 * Kazu1 * Math.PI / 180))
                    End If
                End If

                '画面エリア外消去
                If ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) >= B1280 + 30 Or ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) >= B720 + 30 Then
                    ' Once any coordinate is 30 or more beyond the B1280 by B720 area, the slot is
                    ' parked far outside at (-2550, -3550), its velocity is zeroed and it is made
                    ' inactive.
                    ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) = 0
                    ' The parked x of -2550 is itself at most -30, so parked slots meet this test
                    ' again on every call and are rewritten with the same values.
                    ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 0
                End If

                'オンスクリーン時の当った判定（移動中）
                If ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) > 0 Then
                    '３．爆発していない？
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The enclosing guard lets the test run if the ship is active or not yet
                        ' exploding; either condition alone is enough. The box is one-sided: a hit
                        ' needs the projectile's x to be 10 to 30 greater than ch_Jiki1_1_Px, and
                        ' its y 10 to 30 greater than ch_Jiki1_1_Py. With the ship at (100, 200),
                        ' a projectile at (120, 215) hits, but one at (95, 215) does not.
                        If 10 <= ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ' Only the flag is set here; the projectile is not removed, so the
                                ' slot keeps flying after a hit.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next Kazu1
        Next Kazu0
    End Sub
#End Region
#Region "Teki1_1_Val36_1_1_3"
    '****************************************************************
    '  敵出現
    '****************************************************************
    Public Sub PutTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still active is left untouched, so a release that lands on an in-flight
        ' slot is skipped rather than restarted.
        If ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 0 Then
            ' The start point is offset from the enemy's ch_Teki1_1_Px and ch_Teki1_1_Py by +30 in
            ' x and -40 in y, so an enemy at (500, 300) fires from (530, 260).
            ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 50
            ' Both step sizes are 16, so in Move an axis term rounded to plus or minus 1 moves
            ' that axis 16 per call.
            ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) = 16
            ' active is written last, so the slot is marked for Move only after its position and
            ' speed are in place.
            ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    '****************************************************************
    '  敵出現
    '****************************************************************
    Public Sub SetTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer)

        ' This is the same release counter as the first variant, but for this variant's own
        ' arrays. A counter at 71 becomes 72 and releases slot 36 just before the reset below.
        ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) + 1


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 0)
        End If
        ' Slot k again waits for count 2k, so slot 10 goes out on count 20.
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_1_3(Kazu0, 36)
        End If

        ' The counter resets to 0 after the last slot. Because Put skips active slots, a fan
        ' restarting while earlier projectiles are still out only refills slots that Move has
        ' already parked.
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0
        End If
    End Sub
    '****************************************************************
    '  敵  移動
    '****************************************************************
    Public Sub MoveTeki1_1Val36_1_1_3()

        ' The loops use the same index ranges as the first variant's Move, so these arrays need
        ' the same bounds.
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To 36



                If ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 1 Then
                    ' This branch rounds cosine and sine first. With the dx and dy of 16 from Put,
                    ' slot 0 moves 16 toward smaller x on each call, and slot 9, at 90 degrees,
                    ' moves 16 toward larger y.
                    If m_Back_No = 1 Then
                        ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) * CInt(Math.Cos(10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) + ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) * CInt(Math.Sin(10 * Kazu1 * Math.PI / 180))
                    End If
                    ' The base offset here is a quarter turn instead of the first variant's half
                    ' turn. Slot 0 at 90 degrees adds 16 to y with no change in x, since 16 times
                    ' cos(pi/2) rounds to 0.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) * Math.Cos(Math.PI / 2 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) * Math.Sin(Math.PI / 2 + 10 * Kazu1 * Math.PI / 180))
                    End If
                    ' With a base of pi/6, slot 0 at 30 degrees moves x by -CInt(16 × 0.866) = -14
                    ' and y by CInt(16 × 0.5) = 8.
                    If m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) * Math.Cos(Math.PI / 6 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) * Math.Sin(Math.PI / 6 + 10 * Kazu1 * Math.PI / 180))
                    End If
                End If

                '画面エリア外消去
                If ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) >= B1280 + 30 Or ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) >= B720 + 30 Then
                    ' Parking works as in the first variant. Clearing active here is what lets
                    ' PutTeki1_1Val36_1_1_3 fill the slot again.
                    ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 0
                End If

                'オンスクリーン時の当った判定（移動中）
                If ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) > 0 Then
                    '３．爆発していない？
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' This is the same one-sided 10 to 30 box as the first variant, measured
                        ' from ch_Jiki1_1_Px and ch_Jiki1_1_Py.
                        If 10 <= ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ' Several projectiles hitting in one pass all write the same
                                ' value, so the flag records only that a hit happened, not how
                                ' many.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next Kazu1
        Next Kazu0
    End Sub
#End Region
#Region "Teki1_1_Val36_1_1_4"
    '****************************************************************
    '  敵出現
    '****************************************************************
    Public Sub PutTeki1_1Val36_1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' The launch rule matches PutTeki1_1Val36_1_1_3: an active slot is skipped, and an idle
        ' one starts at the enemy position plus (30, -40).
        If ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 50
            ch_Teki1_1_Val36_1_1_4_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_4_dy(Kazu0, Kazu1) = 16
            ' As in PutTeki1_1Val36_1_1_3, active is written after position and speed.
            ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    '****************************************************************
    '  敵出現
    '****************************************************************
    Public Sub SetTeki1_1Val36_1_1_4(ByVal Kazu0 As Integer)

        ' This variant's counter is also kept per enemy. A call that does not reach an even count
        ' from 2 to 72 only advances it.
        ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) + 1


        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 35)
        End If
        ' Slot 36 is released on count 72, and the test below resets the counter in that same
        ' call.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 36)
        End If

        ' After the reset, the next call makes the count 1, so the following release is slot 1, at
        ' count 2.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0
        End If
    End Sub

#End Region

#End Region
End Class
