Public Class LookUp
    Private Sub lUp_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles lUp.Navigating
        ' Allows one navigation per "frm1" flag, because the flag is cleared after it.
        If l1.Text = "frm1" Then
            ShowPage()

            l1.Text = ""


        Else
            lUp.Stop()
        End If
    End Sub
    Sub ShowPage()
        ' The page the main window asked for is loading: show it in front.
        Me.Show()
        Me.BringToFront()
    End Sub
End Class
