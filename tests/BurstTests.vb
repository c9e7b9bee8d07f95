''' <summary>
''' Each shot of an enemy's burst is cleared when it leaves, so the enemy's Set counter can start
''' the next burst of the same family.
''' </summary>
Public Class BurstTests
    <Fact>
    Public Sub EnemyThatStaysOnScreenFiresASecondBurstAfterItsFirstHasLeft()
        Using game As Form1 = Start()
            ' Stage 5's boss, enemy 55, enters at 9731 and holds its place on screen.
            SetValue(game, "m_GameTime", 8201)
            Tick(game)
            SetValue(game, "m_GameTime", 9730)
            Tick(game)
            Dim families() As String = {"ch_Teki1_1_E_Val1_1_0_active", "ch_Teki1_1_L_Val1_8_b_1_1_0_active"}
            Dim seen() As List(Of Integer) = {New List(Of Integer), New List(Of Integer)}
            Dim lastShot As New List(Of Integer)
            For t As Integer = 1 To 200
                Tick(game)
                For f As Integer = 0 To 1
                    Dim active(,) As Integer = CType(GetValue(game, families(f)), Integer(,))
                    seen(f).Add(Enumerable.Range(0, 7).Count(Function(j) active(55, j) = 1))
                Next
                lastShot.Add(CType(GetValue(game, "ch_Teki1_1_E_Val0_1_0_active"), Integer(,))(55, 4))
            Next
            ' E_Val0_1_0's last shot, slot 4, fires, leaves and fires again.
            Dim fired As Integer = lastShot.IndexOf(1)
            Dim left As Integer = lastShot.IndexOf(0, Math.Max(fired, 0))
            Assert.True(fired >= 0 And left >= 0 AndAlso lastShot.IndexOf(1, left) >= 0, "E_Val0_1_0: no second burst")
            ' Each family: a full burst, then none in flight, then a new burst.
            For f As Integer = 0 To 1
                Dim full As Integer = seen(f).IndexOf(7)
                Assert.True(full >= 0, families(f) & ": no full burst")
                Dim gone As Integer = seen(f).FindIndex(full, Function(n) n = 0)
                Assert.True(gone >= 0, families(f) & ": the first burst never left")
                Assert.True(seen(f).FindIndex(gone, Function(n) n > 0) >= 0, families(f) & ": no second burst")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EnemyBroughtBackByTheStageScriptFiresAgain()
        Using game As Form1 = Start()
            ' Enemy 20 enters at 301 and again at 1421; its first burst flies out in full.
            Dim active(,) As Integer = CType(GetValue(game, "ch_Teki1_1_E_Val1_1_0_active"), Integer(,))
            Dim slot6Fired As Boolean = False
            For t As Integer = 1 To 1421
                Tick(game)
                If active(20, 6) = 1 Then slot6Fired = True
            Next
            Assert.True(slot6Fired)
            Assert.Equal(0, Enumerable.Range(0, 7).Count(Function(j) active(20, j) = 1))
            Dim firesAgain As Boolean = False
            For t As Integer = 1 To 100
                Tick(game)
                If Enumerable.Range(0, 7).Any(Function(j) active(20, j) = 1) Then firesAgain = True : Exit For
            Next
            Assert.True(firesAgain)
        End Using
    End Sub
End Class
