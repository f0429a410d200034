Public Class frmIntro

    ''' <summary>
    ''' Runs on every close path, so the main window that was disabled while the introduction
    ''' was open is enabled again.
    ''' </summary>
    Private Sub frmIntro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub linkDonate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles linkDonate.Click
        System.Diagnostics.Process.Start("http://www.tweakforum.example/main/donations.php")
    End Sub
End Class
