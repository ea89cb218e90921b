''' <summary>
''' Drives the options, ranking and high-score windows through their buttons and checks option.txt
''' and ranking.txt. Pressing OK with tyu2 and kuro chosen saves "nasi", "kuro", "500", hides the
''' pause button and sets "blockblack"; Cancel keeps the copied "ari", "ao", "500" and "blockblue".
''' The ranking file holds three "name,score" lines, shown on the window and written back when it
''' closes. ScoreFour ends a game at 4 blocks. Against "a,5", "b,3", "c,1", Dialog1 offers place 2,
''' and entering "d" moves b down and drops c. A score equal to third place opens no dialog, and
''' cancelling first place writes no "d,4".
''' </summary>
Public Class WindowTests
    Inherits FormTest

    Private Shared Sub ChooseOptions(ByVal ok As Boolean)
        AddHandler Forms.optionss.Shown, Sub()
                                             Forms.optionss.tyu2.Checked = True
                                             Forms.optionss.kuro.Checked = True
                                             If ok Then Forms.optionss.Button1.PerformClick() Else Forms.optionss.Button2.PerformClick()
                                         End Sub
        Forms.Form1.Show()
        Forms.Form1.オプションOToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub OptionsOkSavesAndAppliesTheChoices()
        ChooseOptions(True)
        Assert.Equal({"nasi", "kuro", "500"}, Lines("option.txt"))
        Assert.False(Forms.Form1.Btyu.Visible)
        Assert.Equal("blockblack", Field("iro"))
    End Sub

    <Fact>
    Public Sub OptionsCancelWritesNothing()
        ChooseOptions(False)
        Assert.Equal({"ari", "ao", "500"}, Lines("option.txt"))
        Assert.True(Forms.Form1.Btyu.Visible)
        Assert.Equal("blockblue", Field("iro"))
    End Sub

    <Fact>
    Public Sub RankingWindowShowsTheFileAndWritesItBackUnchanged()
        File.WriteAllLines("data/ranking.txt", {"a,30", "b,20", "c,10"})
        Forms.Form1.Show()
        Forms.Form1.ランキングRToolStripMenuItem.PerformClick()
        Dim r = Forms.ranking
        Assert.Equal({"a", "b", "c", "30", "20", "10"}, {r.Name1.Text, r.Name2.Text, r.Name3.Text, r.Point1.Text, r.Point2.Text, r.Point3.Text})
        r.Button1.PerformClick()
        Assert.True(r.IsDisposed)
        Assert.Equal({"a,30", "b,20", "c,10"}, Lines("ranking.txt"))
    End Sub

    ''' <summary>Ends a game with 4 blocks: the head leaves the board on the third tick.</summary>
    Private Shared Sub ScoreFour(ByVal ranking As String())
        File.WriteAllLines("data/ranking.txt", ranking)
        StartGame()
        Press(Keys.Left)
        Tick(3)
    End Sub

    <Fact>
    Public Sub HighScoreNameEntersAtItsPlaceAndOthersMoveDown()
        ScoreFour({"a,5", "b,3", "c,1"})
        Assert.True(Forms.Dialog1.Visible)
        Assert.Equal("2", Forms.Dialog1.rank.Text)
        Forms.Dialog1.TextBox1.Text = "d"
        Forms.Dialog1.Button1.PerformClick()
        Dim r = Forms.ranking
        Assert.Equal({"a", "d", "b", "5", "4", "3"}, {r.Name1.Text, r.Name2.Text, r.Name3.Text, r.Point1.Text, r.Point2.Text, r.Point3.Text})
        r.Button1.PerformClick()
        Assert.Equal({"a,5", "d,4", "b,3"}, Lines("ranking.txt"))
        ' A second high score in the same session keeps the name entered before.
        Forms.Form1.Bstart.PerformClick()
        Press(Keys.Left)
        Tick(3)
        Assert.Equal({"a,5", "d,4", "b,4"}, Lines("ranking.txt"))
    End Sub

    <Fact>
    Public Sub ScoreEqualToThirdPlaceEntersNothing()
        ScoreFour({"a,9", "b,8", "c,4"})
        Assert.Empty(System.Windows.Forms.Application.OpenForms.OfType(Of kunekune.Dialog1)())
        Assert.Equal({"a,9", "b,8", "c,4"}, Lines("ranking.txt"))
    End Sub

    <Fact>
    Public Sub CancelledFirstPlaceEntersNoNameAndMovesTheOthersDown()
        ScoreFour({"a,3", "b,2", "c,1"})
        Assert.Equal("1", Forms.Dialog1.rank.Text)
        Forms.Dialog1.TextBox1.Text = "d"
        Forms.Dialog1.Button2.PerformClick()
        Assert.Empty(System.Windows.Forms.Application.OpenForms.OfType(Of kunekune.ranking)())
        Assert.Equal({"a,3", "b,2"}, Lines("ranking.txt").Skip(1))
        Assert.DoesNotContain("d,4", Lines("ranking.txt"))
    End Sub
End Class
