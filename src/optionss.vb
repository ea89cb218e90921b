''' <summary>
''' Form that loads two settings from .\data\option.txt into radio button pairs, and on Button1
''' rewrites the file in the same line order before closing; Button2 closes without saving.
''' </summary>
Public Class optionss
    Dim hayasa As Short = 700

    Private Sub optionss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rd As New System.IO.StreamReader(".\data\option.txt")
        ' A first line other than "nasi", including a missing one, selects tyu1.
        If rd.ReadLine = "nasi" Then
            tyu2.Checked = True
        Else
            tyu1.Checked = True
        End If
        ' Reads the second line; anything other than "kuro" selects ao.
        If rd.ReadLine = "kuro" Then
            kuro.Checked = True
        Else
            ao.Checked = True
        End If
        rd.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' False overwrites the file, so the write order must match the read order in Load.
        Dim sw As New System.IO.StreamWriter(".\data\option.txt", False)
        If tyu2.Checked = True Then
            sw.WriteLine("nasi")
        Else
            sw.WriteLine("ari")
        End If
        If kuro.Checked = True Then
            sw.WriteLine("kuro")
        Else
            sw.WriteLine("ao")
        End If
        sw.WriteLine(500)
        sw.Close()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
