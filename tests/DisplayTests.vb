''' <summary>
''' DisplayImage, seen through the frames that Timer1_Tick shows in picOnScreen1. Each placeholder
''' sprite has its own flat colour, so a pixel tells which sprite was drawn there.
''' </summary>
Public Class DisplayTests
    ''' <summary>
    ''' The select image is centred in the 1280 x 720 frame, so it spans x 340 to 940 and y 260 to
    ''' 460. The sample points x 490 and x 790 sit 150 pixels into each half, on the middle row.
    ''' </summary>
    <Fact>
    Public Sub TitleAndShipSelectFollowZAndXThenTheChosenShipLaunches()
        Using game As Form1 = Start()
            ' The select image (600 x 200) is centred: its left half holds ship 1, its right half ship 2.
            Dim f As Bitmap = Frame(game)
            Assert.Equal(Colour(game, "picTitle01").ToArgb(), f.GetPixel(100, 650).ToArgb())
            Assert.Equal(Colour(game, "picJikiSelect02").ToArgb(), f.GetPixel(490, 360).ToArgb())
            Assert.Equal(Colour(game, "picJikiSelect01").ToArgb(), f.GetPixel(790, 360).ToArgb())
            ' X swaps the two select sprites between the halves, as the next two asserts check.
            KeyDown(game, Keys.X)
            f = Frame(game)
            Assert.Equal(Colour(game, "picJikiSelect01").ToArgb(), f.GetPixel(490, 360).ToArgb())
            Assert.Equal(Colour(game, "picJikiSelect02").ToArgb(), f.GetPixel(790, 360).ToArgb())
            KeyDown(game, Keys.Z)
            KeyDown(game, Keys.X)

            ' 230 ticks takes the game past the title, which covers stage 1 until tick 200.
            Tick(game, 230)
            Dim x As Integer = game.ch_Jiki1_1_Px, y As Integer = game.ch_Jiki1_1_Py
            f = Frame(game)
            Assert.NotEqual(Colour(game, "picTitle01").ToArgb(), f.GetPixel(100, 650).ToArgb())
            ' After X, Z, X the ship is drawn with picJiki1_2, sampled 60 right and 30 down from
            ' its position.
            Assert.Equal(Colour(game, "picJiki1_2").ToArgb(), f.GetPixel(x + 60, y + 30).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveTheDrawnShip()
        Using game As Form1 = Start()
            Tick(game, 230)
            Dim x As Integer = game.ch_Jiki1_1_Px, y As Integer = game.ch_Jiki1_1_Py
            KeyDown(game, Keys.Down)
            KeyDown(game, Keys.Right)
            ' Three ticks with Down and Right held move 48 pixels on each axis, which is 16 per
            ' tick.
            Tick(game, 3)
            KeyUp(game, Keys.Down)
            KeyUp(game, Keys.Right)
            Assert.Equal(x + 48, game.ch_Jiki1_1_Px)
            Assert.Equal(y + 48, game.ch_Jiki1_1_Py)
            ' The keys are released before this frame's tick, so the position stays at x + 48, y +
            ' 48.
            Dim f As Bitmap = Frame(game)
            Dim ship As Integer = Colour(game, "picJiki1_1").ToArgb()
            Assert.Equal(ship, f.GetPixel(x + 48 + 60, y + 48 + 30).ToArgb())
            Assert.NotEqual(ship, f.GetPixel(x + 20, y + 20).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub EachFireKeyDrawsShotsWithItsOwnTypesSprite()
        Using game As Form1 = Start()
            Tick(game, 230)
            ' Fire keys in order map to shot types 1 to 6, whose sprites are picJiki1_1Shot1_1 to
            ' picJiki1_1Shot1_6.
            Dim fireKeys() As Keys = {Keys.Space, Keys.C, Keys.V, Keys.B, Keys.N, Keys.M}
            For n As Integer = 1 To 6
                KeyDown(game, fireKeys(n - 1))
                Tick(game, 4)
                KeyUp(game, fireKeys(n - 1))
                ' The positions are cloned because Frame runs one more tick. The copies keep the
                ' positions from before that tick's moves, which are the ones the frame draws.
                Dim px() As Integer = CType(CType(GetValue(game, "ch_Jiki1_1_Shot1_1_Px"), Integer()).Clone(), Integer())
                Dim py() As Integer = CType(CType(GetValue(game, "ch_Jiki1_1_Shot1_1_Py"), Integer()).Clone(), Integer())
                Dim active() As Integer = CType(GetValue(game, "ch_Jiki1_1_Shot1_1_Active"), Integer())
                ' The leftmost active shot is taken as the newest. The scan assumes 30 shot slots.
                Dim newest As Integer = Array.FindIndex(active, Function(a) a = 1)
                For i As Integer = 0 To 29
                    If active(i) = 1 And px(i) < px(newest) Then newest = i
                Next
                Dim f As Bitmap = Frame(game)
                Assert.Equal(Colour(game, "picJiki1_1Shot1_" & n).ToArgb(), f.GetPixel(px(newest) + 15, py(newest) + 15).ToArgb())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub QStartsTheEnemiesSpreadAndWStopsIt()
        Using game As Form1 = Start()
            ' Enemy 0 enters at tick 220 and flies alone at the top right until tick 240.
            Tick(game, 231)
            ' Each call to DrawnWidthOfEnemy0 runs one Frame tick, so the four widths come from
            ' four consecutive ticks.
            KeyDown(game, Keys.Q)
            Dim spreading As New List(Of Integer)
            For t As Integer = 1 To 4
                spreading.Add(DrawnWidthOfEnemy0(game))
            Next
            KeyDown(game, Keys.W)
            ' One extra tick lets W take effect before sampling. This is needed because a frame
            ' shows the state from before its own tick.
            Tick(game)
            Dim stopped As New List(Of Integer)
            For t As Integer = 1 To 3
                stopped.Add(DrawnWidthOfEnemy0(game))
            Next
            Assert.Equal(4, spreading.Distinct().Count())
            Assert.Equal(1, stopped.Distinct().Count())
            ' A width other than 60 shows the spread is held where it stopped, not reset.
            Assert.NotEqual(60, stopped(0))
        End Using
    End Sub

    ''' <summary>
    ''' The width that the frame shows enemy 0 at, along the row through its centre, checked
    ''' against the size rule of the state it was drawn from.
    ''' </summary>
    Private Function DrawnWidthOfEnemy0(game As Form1) As Integer
        Dim px As Integer = CType(GetValue(game, "ch_Teki1_1_Px"), Integer())(0)
        Dim py As Integer = CType(GetValue(game, "ch_Teki1_1_Py"), Integer())(0)
        Dim sx1 As Integer = CType(GetValue(game, "ch_Teki1_1_Sx1_1"), Integer())(0)
        Dim sx2 As Integer = CType(GetValue(game, "ch_Teki1_1_Sx1_2"), Integer())(0)
        Dim f As Bitmap = Frame(game)
        Dim enemy As Integer = Colour(game, "picTeki1_1").ToArgb()
        ' The scan starts at the sprite centre, px + 30, and walks left and right while the pixel
        ' keeps the enemy colour.
        Dim left As Integer = px + 30, right As Integer = px + 30
        Assert.Equal(enemy, f.GetPixel(left, py + 30).ToArgb())
        Do While f.GetPixel(left - 1, py + 30).ToArgb() = enemy : left -= 1 : Loop
        Do While f.GetPixel(right + 1, py + 30).ToArgb() = enemy : right += 1 : Loop
        ' For example, with sx1 = 5 and sx2 = -5 the expected width is 60 + 5 + 5 = 70. With both
        ' zero it is 60.
        Assert.Equal(60 - sx2 + sx1, right - left + 1)
        Return right - left + 1
    End Function

    <Fact>
    Public Sub SPausesTheTimerAndAResumesIt()
        Using game As Form1 = Start()
            Dim timer1 As Timer = CType(GetValue(game, "Timer1"), Timer)
            ' S disables Timer1, which stops the game loop. A enables it again.
            KeyDown(game, Keys.S)
            Assert.False(timer1.Enabled)
            KeyDown(game, Keys.A)
            Assert.True(timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachStageShowsItsOwnBackground()
        Dim stages() As String = {"picBack1_1", "picBack1_1_bd_0_0", "picBack2_1", "picBack1_2_0", "picBack1_2_1", "picBack1_1_01l"}
        ' Each start is the first tick of a stage. Setting m_GameTime to one less and running one
        ' tick switches m_Back_No to that stage's number.
        Dim starts() As Integer = {2, 2002, 4202, 6202, 8202, 10202}
        Using game As Form1 = Start()
            Dim seen As New List(Of Integer)
            For s As Integer = 0 To 5
                SetValue(game, "m_GameTime", starts(s) - 1)
                Tick(game)
                Assert.Equal(s + 1, GetValue(game, "m_Back_No"))
                ' Past the title, which covers stage 1 until tick 200.
                SetValue(game, "m_GameTime", starts(s) + 300)
                ' (1279, 719) is the bottom-right corner of the frame. This corner shows the stage
                ' background. At start + 300, stage 1 samples tick 302, after the title is gone.
                Dim corner As Integer = Frame(game).GetPixel(1279, 719).ToArgb()
                Assert.Equal(Colour(game, stages(s)).ToArgb(), corner)
                seen.Add(corner)
            Next
            ' Six distinct corner colours confirm each stage drew a different background.
            Assert.Equal(6, seen.Distinct().Count())
        End Using
    End Sub
End Class
