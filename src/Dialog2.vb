Public Class Dialog2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The three date lines are written back unchanged, and the typed code becomes the fourth
        ' line, which Form1_Load compares.
        Dim data(2) As String
        Dim sr As New System.IO.StreamReader(".\data\kazu.txt")
        For i As Integer = 0 To 2
            data(i) = sr.ReadLine()
        Next
        sr.Close()
        Dim sw As New System.IO.StreamWriter(".\data\kazu.txt", False)
        For i As Integer = 0 To 2
            sw.WriteLine(data(i))
        Next
        sw.WriteLine(TextBox1.Text)
        sw.Close()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
