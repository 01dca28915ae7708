''' <summary>
''' Shows the user's alerts in a list, marks them all read on the server once they are listed, and
''' refreshes the main form's unread badge when the window closes. Load fetches the JSON alert array
''' through alerting.getAlerts and turns each alert code into its message prefix through dicAlerts,
''' so createDictionary must have run first. Closing by the button or by Escape ends in FormClosed,
''' which recounts the unread alerts.
''' </summary>
Public Class alertmanager
    Private Sub alertmanager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lvAlerts.Items.Clear()
        For Each alert In alerting.getAlerts()
            ' An alert code missing from dicAlerts throws KeyNotFoundException, which ends Load
            ' before the alerts are marked read.
            Dim strText As String = dicAlerts(alert.SelectToken("alertcode").ToString) & " " & convertFromFriendly(alert.SelectToken("alerttext").ToString)
            lvAlerts.Items.Add(New ListViewItem({alert.SelectToken("created").ToString, strText}))
        Next
        'Shown now, so no longer unread.
        getWebRequest(mainForm.strSitePath & "/silkworm/php/readallalerts.php?username=" & My.Settings.username)
    End Sub

    Private Sub alertmanager_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        alerting.getAlertNumber()
    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Private Sub alertmanager_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
