Public Class PlayTests
    Inherits FormTest

    Private Shared Function Head() As Short()
        Return {Field("jibunX")(0), Field("jibunY")(0)}
    End Function

    ''' <summary>Sets the block count, with the slots behind the start chain on its tail cell.</summary>
    Private Shared Sub Lengthen(ByVal count As Short)
        For n = 4 To 60
            Field("jibunX")(n) = 4
            Field("jibunY")(n) = 5
        Next
        SetField("kazu", count)
    End Sub

    Private Shared Sub AssertGameOver()
        Assert.True(Forms.Form1.L.Visible)
        Assert.False(Forms.Form1.Timer1.Enabled)
        Assert.False(Forms.Form1.Btyu.Enabled)
        ' The tick ends with the game, so nothing is drawn again on the cleared board.
        Dim board(,) As Boolean = Field("existB")
        Dim sliding(,,) As Boolean = Field("existR")
        For x = 1 To 6
            For y = 1 To 10
                Assert.False(board(x, y) Or sliding(x, y, 0) Or sliding(x, y, 1) Or sliding(x, y, 2) Or sliding(x, y, 3))
            Next
        Next
    End Sub

    Private Shared Sub AssertNewGame()
        Dim f = Forms.Form1
        Assert.Equal({"0", "4", "Lv 1", "中断"}, {f.Ltime.Text, f.Lkazu.Text, f.Lhayasa.Text, f.Btyu.Text})
        Assert.True(f.Btyu.Enabled)
        Assert.True(f.Timer1.Enabled)
        Dim board(,) As Boolean = Field("existB")
        For x = 1 To 6
            For y = 1 To 10
                Assert.Equal((x = 3 Or x = 4) And (y = 5 Or y = 6), board(x, y))
            Next
        Next
        Assert.Equal(Of Short)({3, 5}, Head())
    End Sub

    <Fact>
    Public Sub StartButtonAndMenuStartANewGame()
        StartGame()
        AssertNewGame()
        Tick(2)
        Forms.Form1.スタートSToolStripMenuItem.PerformClick()
        AssertNewGame()
    End Sub

    <Fact>
    Public Sub ArrowKeyTurnsTheChainOnTheNextTick()
        StartGame()
        Tick()
        Press(Keys.Right)
        Assert.Equal(Of Short)({3, 4}, Head())
        Tick()
        Assert.Equal(Of Short)({4, 4}, Head())
    End Sub

    <Fact>
    Public Sub ReversingKeyIsIgnored()
        StartGame()
        Tick()
        Press(Keys.Down)
        Tick()
        Assert.Equal(Of Short)({3, 3}, Head())
        Assert.False(Forms.Form1.L.Visible)
    End Sub

    <Fact>
    Public Sub ChainCatchesBlockFromTheTopAndGrows()
        StartGame()
        ' The first block enters row 1 on tick 4, in column 2 to 5, and steps down every second
        ' tick. On tick 8 the chain lies across row 3 from column 2 to 5, where it steps in.
        Tick()
        Press(Keys.Left)
        Tick(2)
        Press(Keys.Up)
        Tick()
        Press(Keys.Right)
        Tick(3)
        Assert.Equal("4", Forms.Form1.Lkazu.Text)
        Tick()
        Assert.Equal("5", Forms.Form1.Lkazu.Text)
        Assert.False(Forms.Form1.L.Visible)
    End Sub

    <Fact>
    Public Sub LevelAndSpeedRiseAsCountPassesEachTen()
        StartGame()
        Dim counts As Short() = {10, 11, 21, 31, 41}
        Dim levels = {"Lv 1", "Lv 2", "Lv 3", "Lv 4", "Lv 5"}
        Dim intervals = {500, 400, 300, 150, 50}
        For n = 0 To 4
            Forms.Form1.Bstart.PerformClick()
            Lengthen(counts(n))
            Tick()
            Assert.Equal(levels(n), Forms.Form1.Lhayasa.Text)
            Assert.Equal(intervals(n), Forms.Form1.Timer1.Interval)
        Next
        Assert.False(Forms.Form1.L.Visible)
    End Sub

    <Fact>
    Public Sub HeadLeavingTheBoardEndsTheGame()
        StartGame()
        Lengthen(10)
        Press(Keys.Left)
        Tick(2)
        Assert.False(Forms.Form1.L.Visible)
        Tick()
        AssertGameOver()
    End Sub

    <Fact>
    Public Sub HeadRunningIntoTheChainEndsTheGame()
        StartGame()
        ' A five-block chain whose tail (4,4) leaves; (4,5) stays in the chain.
        SetField("kazu", CShort(5))
        Field("jibunX")(4) = 4
        Field("jibunY")(4) = 4
        Press(Keys.Right)
        Tick()
        AssertGameOver()
    End Sub

    <Fact>
    Public Sub BlockCrossingUncaughtEndsTheGame()
        StartGame()
        ' A block from the left, in the last column of row 2, takes its next step on tick 2.
        Field("newblock")(1) = True
        SetField("newL", CShort(6))
        SetField("newLy", CShort(2))
        ' A block from the bottom, in the middle of column 5, still slides on.
        Field("newblock")(3) = True
        SetField("newDx", CShort(5))
        SetField("newD", CShort(5))
        Tick()
        Assert.False(Forms.Form1.L.Visible)
        Tick()
        AssertGameOver()
    End Sub

    <Fact>
    Public Sub FiftyBlocksClearTheGame()
        StartGame()
        Lengthen(50)
        Tick()
        Assert.True(Forms.Form1.L2.Visible)
        AssertGameOver()
    End Sub

    <Fact>
    Public Sub PauseStopsAndResumeRestartsTheTimer()
        StartGame()
        Forms.Form1.Btyu.PerformClick()
        Assert.False(Forms.Form1.Timer1.Enabled)
        Assert.Equal("再開", Forms.Form1.Btyu.Text)
        Forms.Form1.Btyu.PerformClick()
        Assert.True(Forms.Form1.Timer1.Enabled)
        Assert.Equal("中断", Forms.Form1.Btyu.Text)
    End Sub
End Class
