Public Class StartTests
    <Fact>
    Public Sub LoadReadsEveryImageStartsTheTimerAndTheTicksBeginStageOne()
        Using game As Form1 = Start()
            ' Timer1 is enabled on the last line of Form1_Load, after every image and the music.
            Assert.True(CType(GetValue(game, "Timer1"), Timer).Enabled)
            Assert.Equal(New Size(300, 200), CType(GetValue(game, "picJikiSelect02"), PictureBox).Image.Size)
            Assert.Equal(0, GetValue(game, "m_Back_No"))
            Tick(game, 3)
            Assert.Equal(1, GetValue(game, "m_Back_No"))
            Assert.Equal(1, game.ch_Jiki1_1_Active)
        End Using
    End Sub
End Class
