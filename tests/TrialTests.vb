''' <summary>
''' Opens Form1 with a kazu.txt whose encoded date is eight days back. Loading then shows Dialog2,
''' and its Shown handler first requires the menu, Start and pause buttons all disabled, then lets
''' each test answer. Typing "abc" and confirming appends it as a fourth line after the unchanged
''' date lines, and the game stays locked. Cancelling leaves the file at its three date lines and
''' Start off.
''' </summary>
Public Class TrialTests
    Inherits FormTest

    ''' <summary>Opens Form1 on a trial that started eight days ago, answering Dialog2.</summary>
    Private Shared Sub OpenExpired(ByVal answer As Action(Of kunekune.Dialog2))
        File.WriteAllLines("data/kazu.txt", Encoded(Date.Today.AddDays(-8)))
        AddHandler Forms.Dialog2.Shown, Sub()
                                            Dim f = Forms.Form1
                                            Assert.False(f.MenuStrip1.Enabled Or f.Bstart.Enabled Or f.Btyu.Enabled)
                                            answer(Forms.Dialog2)
                                        End Sub
        Forms.Form1.Show()
    End Sub

    <Fact>
    Public Sub ExpiredTrialTakesACodeAndAWrongOneKeepsTheGameLocked()
        OpenExpired(Sub(d)
                        d.TextBox1.Text = "abc"
                        d.Button1.PerformClick()
                    End Sub)
        Assert.Equal(Encoded(Date.Today.AddDays(-8)).Concat({"abc"}), Lines("kazu.txt"))
        Dim f = Forms.Form1
        Assert.False(f.MenuStrip1.Enabled Or f.Bstart.Enabled Or f.Btyu.Enabled)
    End Sub

    <Fact>
    Public Sub ExpiredTrialCancelWritesNothing()
        OpenExpired(Sub(d) d.Button2.PerformClick())
        Assert.Equal(Encoded(Date.Today.AddDays(-8)), Lines("kazu.txt"))
        Assert.False(Forms.Form1.Bstart.Enabled)
    End Sub
End Class
