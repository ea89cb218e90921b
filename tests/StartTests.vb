''' <summary>
''' Checks Form1's first start. With option.txt set to "nasi", "kuro", "500", kazu.txt gets today's
''' encoded date, the menu and Start stay enabled, the pause button is hidden and the color becomes
''' "blockblack". The exit test runs the real message loop and clicks Exit from Shown; the handler
''' then disposes the window so Run returns.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub FirstStartRecordsTrialDateAndAppliesOptions()
        File.WriteAllLines("data/option.txt", {"nasi", "kuro", "500"})
        Forms.Form1.Show()
        Assert.Equal(Encoded(Date.Today), Lines("kazu.txt"))
        Assert.True(Forms.Form1.MenuStrip1.Enabled)
        Assert.True(Forms.Form1.Bstart.Enabled)
        Assert.False(Forms.Form1.Btyu.Visible)
        Assert.Equal("blockblack", Field("iro"))
    End Sub

    <Fact>
    Public Sub ExitMenuClosesMainWindowAndEndsProgram()
        Dim main = Forms.Form1
        Dim closed As Boolean
        AddHandler main.Shown, Sub()
                                   main.終了XToolStripMenuItem.PerformClick()
                                   closed = main.IsDisposed
                                   main.Dispose()
                               End Sub
        kunekune.My.MyProject.Application.Run(New String() {})
        Assert.True(closed)
    End Sub
End Class
