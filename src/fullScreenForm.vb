Public Class fullScreenForm
    Private Sub fullScreenForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel the close so the form survives; the fullscreen toggle exits instead. The application's
        ' exit and Windows shutting down close it.
        If e.CloseReason <> CloseReason.ApplicationExitCall AndAlso e.CloseReason <> CloseReason.WindowsShutDown Then
            e.Cancel = True
            mainForm.VideoView.Cursor = Cursors.Default
            mediabuttons.Fullscreen()
        End If
    End Sub
End Class
