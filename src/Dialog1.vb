Public Class Dialog1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ranking_Load puts Name1.Tag at place Name2.Tag, and the window writes it to the file when
        ' it closes. Form1 keeps the name too, for the next score it writes.
        Form1.rank(rank.Text - 1, 0) = TextBox1.Text
        ranking.Name1.Tag = TextBox1.Text
        ranking.Name2.Tag = rank.Text
        ranking.Show()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
