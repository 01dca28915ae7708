Public Class searchform
    Private Sub searchform_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        tbSearchCriteria.Focus()
        If My.Settings.clearsearch Then
            tbSearchCriteria.Text = ""
        End If
        Dim strSource As String = Nothing
        ' Any other source value leaves strSource Nothing, so the label reads "Search  for...?".
        Select Case mainForm.bytSelectedSource
            Case 1
                strSource = "LIVE TV Channels"
            Case 2
                strSource = "TV Series"
            Case 3
                strSource = "VOD"
        End Select
        lblSearchLabel.Text = "Search " & strSource & " for...?"
    End Sub
    Private Sub OKbutton()
        ' Too-short text keeps the dialog open and leaves strSearchCrit unchanged.
        If tbSearchCriteria.Text.Length < 2 Then
            MsgBox("Search criteria should be at least 2 characters long", vbOKOnly, Title:="ValvaTro (Silkworm)")
            Exit Sub
        End If
        mainForm.strSearchCrit = tbSearchCriteria.Text
        Me.Close()
    End Sub
    Private Sub CloseButton()
        ' An empty string tells the main window the search was cancelled.
        mainForm.strSearchCrit = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so Enter and Escape reach this handler even while the text
    ''' box has focus. It acts on the key going down: the Enter that closes the warning box does so
    ''' going down, and its key-up then reaches this form.
    ''' </summary>
    Private Sub searchform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            OKbutton()
        End If
        If e.KeyCode = Keys.Escape Then
            CloseButton()
        End If
    End Sub

    Private Sub btnOK_MouseClick(sender As Object, e As MouseEventArgs) Handles btnOK.MouseClick
        If e.Button = MouseButtons.Left Then
            OKbutton()
        End If
    End Sub

    Private Sub btnCancel_MouseClick(sender As Object, e As MouseEventArgs) Handles btnCancel.MouseClick
        If e.Button = MouseButtons.Left Then
            CloseButton()
        End If
    End Sub
End Class
