''' <summary>
''' The counters of the explosions, beams, ship loss, score and hit flags, driven by Timer1_Tick
''' and the keys. The arrays read here are the form's own, so they follow every tick.
''' </summary>
Public Class CounterTests
    <Fact>
    Public Sub EnemyReachedByTheRayExplodesDropsItemAndCoinsScoresAndIsParked()
        Using game As Form1 = Start()
            Dim bonBon() As Integer = CType(GetValue(game, "ch_Teki1_1_BonBon"), Integer())
            Dim bonBonCnt() As Integer = CType(GetValue(game, "ch_Teki1_1_BonBon_Cnt"), Integer())
            Dim item(,) As Integer = CType(GetValue(game, "ch_Item1_1_Active"), Integer(,))
            Dim coin(,) As Integer = CType(GetValue(game, "ch_CoinItem1_1_Active"), Integer(,))
            ' No key is pressed, so only the homing ray reaches the enemies that stage 1 places.
            Dim hit As Integer = -1
            ' Up to 400 ticks run, stopping on the first tick where any enemy's explosion flag is
            ' 1; Array.IndexOf gives -1 when none is, which the range check then rejects.
            For t As Integer = 1 To 400
                Tick(game)
                hit = Array.IndexOf(bonBon, 1)
                If hit >= 0 Then Exit For
            Next
            Assert.InRange(hit, 0, 55)
            Dim score As Integer = CInt(GetValue(game, "m_Score"))
            ' This tick starts the explosion count at 1, and the score rises by 100 for each enemy
            ' whose count is 1 on it, so two enemies hit together would add 200.
            Tick(game)
            Assert.Equal(1, bonBonCnt(hit))
            Assert.Equal(score + 100 * bonBonCnt.Count(Function(c) c = 1), GetValue(game, "m_Score"))
            ' The count rises by one per tick; the item in slot 0 appears at count 18 and the coin
            ' in slot 7 at count 20, so at count 19 only the item is set.
            For cnt As Integer = 2 To 21
                Tick(game)
                Assert.Equal(cnt, bonBonCnt(hit))
                Assert.Equal(If(cnt >= 18, 1, 0), item(hit, 0))
                Assert.Equal(If(cnt >= 20, 1, 0), coin(hit, 7))
            Next
            Assert.Equal(0, CType(GetValue(game, "ch_Teki1_1_Active"), Integer())(hit))
            Assert.Equal(2550, CType(GetValue(game, "ch_Teki1_1_Px"), Integer())(hit))
        End Using
    End Sub

    <Fact>
    Public Sub ShotFiredWithSpaceDestroysTheEnemyItReaches()
        Using game As Form1 = Start()
            ' Enemy 20 enters at tick 301 in the ship's row, 15 ticks before any ray is sent at it.
            Tick(game, 265)
            KeyDown(game, Keys.Space)
            Dim bonBon() As Integer = CType(GetValue(game, "ch_Teki1_1_BonBon"), Integer())
            Tick(game, 36)
            Assert.Equal(0, bonBon(20))
            Tick(game, 4)
            Assert.Equal(1, bonBon(20))
            ' These 21 ticks match the explosion count seen in the previous test, after which the
            ' enemy is no longer active.
            Tick(game, 21)
            Assert.Equal(0, CType(GetValue(game, "ch_Teki1_1_Active"), Integer())(20))
        End Using
    End Sub

    <Fact>
    Public Sub ShotIntoAMissileBlowsItUpAndFreesItsSlot()
        Using game As Form1 = Start()
            ' Missiles fly from tick 1200; the ship fires into the ones that turn toward it.
            Tick(game, 225)
            ' The tick at 1199 still lies outside the missile window and only advances the time to
            ' 1200, so missiles first spawn on the following tick.
            SetValue(game, "m_GameTime", 1199)
            KeyDown(game, Keys.Space)
            Dim bonBon(,) As Integer = CType(GetValue(game, "ch_Teki1_1_M_Val1_1_0_bonbon"), Integer(,))
            Dim bonBonCnt(,) As Integer = CType(GetValue(game, "ch_Teki1_1_M_Val1_1_0_bonbon_cnt"), Integer(,))
            Dim active(,) As Integer = CType(GetValue(game, "ch_Teki1_1_M_Val1_1_0_active"), Integer(,))
            Dim j As Integer = -1, k As Integer = -1
            For t As Integer = 1 To 400
                Tick(game)
                ' Each flat index maps to enemy slot \ 7 and missile slot Mod 7, since each enemy
                ' has seven missile slots; index 23 is enemy 3, slot 2. The scan keeps the last
                ' exploding slot it finds.
                For Each slot As Integer In Enumerable.Range(0, bonBon.Length)
                    If bonBon(slot \ 7, slot Mod 7) = 1 Then j = slot \ 7 : k = slot Mod 7
                Next
                If j >= 0 Then Exit For
            Next
            Assert.InRange(j, 0, 55)
            ' The missile explosion lasts seven ticks; the eighth clears the flag and the slot and
            ' moves the missile's x to 1280 + 2550.
            For cnt As Integer = 1 To 7
                Tick(game)
                Assert.Equal(cnt, bonBonCnt(j, k))
                Assert.Equal(1, bonBon(j, k))
            Next
            Tick(game)
            Assert.Equal(0, bonBon(j, k))
            Assert.Equal(0, active(j, k))
            Assert.Equal(1280 + 2550, CType(GetValue(game, "ch_Teki1_1_M_Val1_1_0_x"), Integer(,))(j, k))
        End Using
    End Sub

    <Fact>
    Public Sub CollectedCoinAddsTenAndTheHiScoreTakesTheScoreWhenTheRoundWraps()
        Using game As Form1 = Start()
            Dim collected(,) As Integer = CType(GetValue(game, "ch_CoinItem1_1_Active2"), Integer(,))
            Dim bonBonCnt() As Integer = CType(GetValue(game, "ch_Teki1_1_BonBon_Cnt"), Integer())
            Dim coins As Integer = 0
            For t As Integer = 1 To 1500
                ' The grid is copied before each tick so a coin counts only on the tick its state
                ' turns to 2, not on later ticks it stays there.
                Dim before(,) As Integer = CType(collected.Clone(), Integer(,))
                Dim score As Integer = CInt(GetValue(game, "m_Score"))
                Tick(game)
                ' Coin grids have eight slots per enemy, so a flat index splits with \ 8 and Mod
                ' 8.
                For Each slot As Integer In Enumerable.Range(0, collected.Length)
                    If before(slot \ 8, slot Mod 8) <> 2 And collected(slot \ 8, slot Mod 8) = 2 Then coins += 1
                Next
                If coins > 0 Then
                    ' One new coin and one new explosion on the same tick add 110.
                    Assert.Equal(score + 10 * coins + 100 * bonBonCnt.Count(Function(c) c = 1), GetValue(game, "m_Score"))
                    Exit For
                End If
            Next
            Assert.NotEqual(0, coins)

            Assert.Equal(0, GetValue(game, "m_HiScore"))
            ' Ticking at 11399 advances the time to 11400, which wraps it to 0 and copies the
            ' score into the high score; the score is only cleared at 201, so both stay equal.
            SetValue(game, "m_GameTime", 11399)
            Tick(game)
            Assert.Equal(0, GetValue(game, "m_GameTime"))
            Assert.Equal(GetValue(game, "m_Score"), GetValue(game, "m_HiScore"))
            Assert.NotEqual(0, GetValue(game, "m_HiScore"))
        End Using
    End Sub

    <Fact>
    Public Sub Enemy47BeamGrowsAndHitsTheShipInItsLineWhichIsLostUntilTheNextRound()
        Using game As Form1 = Start()
            Dim rt() As Integer = CType(GetValue(game, "ch_Teki1_1_Rt1_1"), Integer())
            Tick(game, 225)
            ' Enemy 47 enters at tick 1000. The ship waits at the bottom left, out of its aim.
            SetValue(game, "m_GameTime", 999)
            game.ch_Jiki1_1_Px = 0
            game.ch_Jiki1_1_Py = 580
            Tick(game)
            ' The beam stays off while enemy 47's phase is under 50 and turns on, with acnt 0, on
            ' the tick the phase becomes 51.
            Do While rt(47) < 50
                Tick(game)
                Assert.Equal(0, game.ch_Teki1_1_E47_B_Laser1_1_Active)
            Loop
            Tick(game)
            Assert.Equal(51, rt(47))
            Assert.Equal(1, game.ch_Teki1_1_E47_B_Laser1_1_Active)
            Assert.Equal(0, game.ch_Teki1_1_E47_B_Laser1_1_acnt)

            ' Placing the ship 20 above the beam puts it in the beam's line; acnt grows by 40 a
            ' tick, and the hit must wait until Px - acnt reaches the ship's Px + 40, so beam Px
            ' 1000 and ship Px 0 need acnt 960, 24 ticks.
            game.ch_Jiki1_1_Py = game.ch_Teki1_1_E47_B_Laser1_1_Py - 20
            Dim acnt As Integer = 0
            Do While game.ch_Jiki1_1_BonBon = 0
                Assert.True(game.ch_Teki1_1_E47_B_Laser1_1_Px - acnt > game.ch_Jiki1_1_Px + 40, "hit before the beam reached the ship")
                Tick(game)
                acnt += 40
                Assert.Equal(acnt, game.ch_Teki1_1_E47_B_Laser1_1_acnt)
            Loop
            Assert.True(game.ch_Teki1_1_E47_B_Laser1_1_Px - acnt <= game.ch_Jiki1_1_Px + 40)

            ' The ship stays active for 20 ticks after the hit and goes inactive on the 21st.
            Tick(game, 20)
            Assert.Equal(1, game.ch_Jiki1_1_Active)
            Tick(game)
            Assert.Equal(0, game.ch_Jiki1_1_Active)
            Dim f As Bitmap = Frame(game)
            Assert.Equal(Colour(game, "picOver1_1").ToArgb(), f.GetPixel(640, 360).ToArgb())
            Assert.Equal(Colour(game, "picOver1_2").ToArgb(), f.GetPixel(640, 440).ToArgb())

            ' Within three ticks of the wrap the ship is active again with its hit flag cleared.
            SetValue(game, "m_GameTime", 11399)
            Tick(game, 3)
            Assert.Equal(1, game.ch_Jiki1_1_Active)
            Assert.Equal(0, game.ch_Jiki1_1_BonBon)
        End Using
    End Sub

    <Fact>
    Public Sub EnemyPhaseRunsFrom0To140AndWraps()
        Using game As Form1 = Start()
            Dim rt() As Integer = CType(GetValue(game, "ch_Teki1_1_Rt1_1"), Integer())
            ' Stage 5 begins at 8202 and its boss, enemy 55, enters at 9731.
            SetValue(game, "m_GameTime", 8201)
            Tick(game)
            SetValue(game, "m_GameTime", 9730)
            Tick(game)
            Assert.Equal(1, CType(GetValue(game, "ch_Teki1_1_Active"), Integer())(55))
            ' Enemy 55's phase counts 1 to 140 and reads 0 on the 141st tick, so it repeats every
            ' 141 ticks.
            For phase As Integer = 1 To 140
                Tick(game)
                Assert.Equal(phase, rt(55))
            Next
            Tick(game)
            Assert.Equal(0, rt(55))
        End Using
    End Sub
End Class
