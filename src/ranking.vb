' Reads three name and points rows from .\data\ranking.txt, replaces one row's name using the
' label tags, shows the rows, and saves them back on closing.
Imports System.IO
Public Class ranking

    Dim i As Int16
    ''' <summary>
    ''' Rows 0 to 2 hold name then points; row 3 is unused.
    ''' </summary>
    Dim rank(3, 1)

    Private Sub ranking_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim w As New StreamWriter(".\data\ranking.txt", False)
        w.WriteLine(rank(0, 0) & "," & rank(0, 1))
        w.WriteLine(rank(1, 0) & "," & rank(1, 1))
        w.WriteLine(rank(2, 0) & "," & rank(2, 1))
        w.Close()
    End Sub

    Private Sub ranking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim r As New StreamReader(".\data\ranking.txt")
        Dim str()

        i = 0
        Do
            ' The file must have at least three lines, each containing a comma.
            str = r.ReadLine.Split(",")
            rank(i, 0) = str(0)
            rank(i, 1) = str(1)
            i += 1
        Loop Until i >= 3
        ' Name2.Tag acts as a 1-based row, so a Tag of 1 puts Name1.Tag in the top row; points
        ' stay as read.
        rank(Name2.Tag - 1, 0) = Name1.Tag
        Name1.Text = rank(0, 0)
        Name2.Text = rank(1, 0)
        Name3.Text = rank(2, 0)
        Point1.Text = rank(0, 1)
        Point2.Text = rank(1, 1)
        Point3.Text = rank(2, 1)
        r.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Closing raises FormClosing, which rewrites the file.
        Me.Close()
    End Sub
End Class
