Public Class optionss
    Dim hayasa As Short = 700

    Private Sub optionss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lines are read in fixed order: pause first, then colour. A missing line reads as Nothing
        ' and falls to the Else default.
        Dim okisa As New System.IO.StreamReader(".\data\option.txt")
        If okisa.ReadLine = "nasi" Then
            tyu2.Checked = True
        Else
            tyu1.Checked = True
        End If
        If okisa.ReadLine = "kuro" Then
            kuro.Checked = True
        Else
            ao.Checked = True
        End If
        okisa.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' False overwrites the file, so write lines in the order Load reads them.
        Dim okisa As New System.IO.StreamWriter(".\data\option.txt", False)
        If tyu2.Checked = True Then
            okisa.WriteLine("nasi")
        Else
            okisa.WriteLine("ari")
        End If
        If kuro.Checked = True Then
            okisa.WriteLine("kuro")
        Else
            okisa.WriteLine("ao")
        End If
        ' Load never reads this third line.
        okisa.WriteLine(500)
        okisa.Close()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
