Public Class Form1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SPQUIZ.Show()
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The flag lets LookUp through this one navigation; LookUp shows itself when it begins.
        LookUp.l1.Text = "frm1"
        LookUp.lUp.Navigate("https://en.wiktionary.org/wiki/" & ListBox1.Text)
    End Sub
End Class
