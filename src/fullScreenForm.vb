Public Class fullScreenForm
    Private Sub fullScreenForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel the close so the form survives; the fullscreen toggle exits instead.
        e.Cancel = True
        mainForm.VideoView.Cursor = Cursors.Default
        mediabuttons.Fullscreen()
    End Sub
End Class
