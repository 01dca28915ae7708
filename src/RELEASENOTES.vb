Public Class releasenotes
    Private Sub releasenotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rtbReleaseNotes.Text = ""
        ' Shows whatever getWebRequest returns for a URL built from mainForm's site path and app
        ' version; for example, version 2.1 gives strSitePath & "/silkworm/r2.1-3571.txt".
        rtbReleaseNotes.Text = getWebRequest(mainForm.strSitePath & "/silkworm/r" & mainForm.strAppVer & "-3571" & ".txt")
    End Sub
    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        ' Only a left-button click closes the form; other buttons do nothing.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.Close()
        End If
    End Sub
    Private Sub about_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' The form receives Escape first because KeyPreview is set in the designer.
        If e.KeyValue = Keys.Escape Then
            ' Escape closes the form.
            Me.Close()
        End If
    End Sub
End Class
