Public Class releasenotes
    Private Sub releasenotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rtbReleaseNotes.Text = ""
        rtbReleaseNotes.Text = CStr(getWebRequest(mainForm.strSitePath & "/silkworm/r" & "05" & "-3571" & ".txt"))
    End Sub
    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        ' Only a left click closes the window.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.Close()
        End If
    End Sub
    Private Sub about_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' 27 is the Escape key; the form receives it first because KeyPreview is set in the
        ' designer.
        If e.KeyValue = 27 Then
            Me.Close()
        End If
    End Sub
End Class
