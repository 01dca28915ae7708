Public Class pin
    Public pinValid As Boolean = False

    Private Sub pin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        pinValid = False
        tbPin.Text = ""
        tbPin.Focus()
    End Sub

    Private Sub btnOK_MouseClick(sender As Object, e As MouseEventArgs) Handles btnOK.MouseClick
        If e.Button = MouseButtons.Left Then
            checkPin()
        End If
    End Sub

    Private Sub pin_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Enter Then
            checkPin()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Sub checkPin()
        ' Asked for a NEW PIN, the dialog takes what is typed; otherwise it must be the user's PIN.
        pinValid = lblPinText.Text = "Enter NEW PIN" OrElse tbPin.Text = mainForm.strPIN
        Me.Close()
    End Sub
End Class
