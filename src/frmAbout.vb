''' <summary>
''' Shows an about box that can be closed or used to open web pages, and makes the main form usable
''' again whenever it closes.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This handler runs for every close, whether from btnClose or the window's own close box,
        ' so the main form is re-enabled on each path.
        frmMain.Enabled = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub lblLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLink.Click
        ' Passing a URL to Process.Start hands it to the shell, which opens it in the default
        ' browser.
        System.Diagnostics.Process.Start("http://www.tweakforum.example")
    End Sub

    Private Sub lblLink2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLink2.Click
        System.Diagnostics.Process.Start("http://www.vendor-org.example/")
    End Sub

    Private Sub LinkDonate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkDonate.Click
        System.Diagnostics.Process.Start("http://www.tweakforum.example/main/donations.php")
    End Sub
End Class
