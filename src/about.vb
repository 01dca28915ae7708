' An about dialog: on load it fills the top text box with a fixed description. Its link labels,
' donate picture box and buttons each act only on the left mouse button. Link clicks pass a fixed
' address to loadBrowser. The close button and the Escape key close the form, and the
' release-notes button opens releasenotes modally.
Imports ReaLTaiizor.Util

Public Class about
    Private Sub about_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The first assignment replaces any text set in the designer, and later lines append to
        ' it; each pair of NewLine appends leaves one blank line between paragraphs.
        tbTopText.Text = "Galvitec Player 3 (Silkworm) is a feature-rich player for your favourite IPTV service."
        tbTopText.Text = tbTopText.Text & Environment.NewLine
        tbTopText.Text = tbTopText.Text & Environment.NewLine
        tbTopText.Text = tbTopText.Text & "It was written by LordaBex And uses the following libraries: ReaLTaiizor, LibVLC and Newtonsoft JSON."
        tbTopText.Text = tbTopText.Text & Environment.NewLine
        tbTopText.Text = tbTopText.Text & Environment.NewLine
        tbTopText.Text = tbTopText.Text & "My thanks go to the testing team for their huge efforts."

    End Sub

    Private Sub llPayPal_MouseClick(sender As Object, e As MouseEventArgs) Handles llPayPal.MouseClick
        ' A right or middle click is ignored, so only a left click calls loadBrowser.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            loadBrowser("https://www.paypal.com/donate?hosted_button_id=PAYPAL_BUTTON_ID")
        End If
    End Sub

    ''' <summary>
    ''' The same left-button check as the mouse handlers, here read from the LinkClicked event's
    ''' Button.
    ''' </summary>
    Private Sub DungeonLinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DungeonLinkLabel3.LinkClicked
        If e.Button = Windows.Forms.MouseButtons.Left Then
            loadBrowser("https://liveonsat.com/")
        End If
    End Sub

    Private Sub DungeonLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DungeonLinkLabel1.LinkClicked
        If e.Button = Windows.Forms.MouseButtons.Left Then
            loadBrowser("https://www.sporteventz.com/en/")
        End If
    End Sub

    Private Sub DungeonLinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DungeonLinkLabel2.LinkClicked
        If e.Button = Windows.Forms.MouseButtons.Left Then
            loadBrowser("https://mediaplayer.example/")
        End If
    End Sub

    Private Sub DungeonLinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles DungeonLinkLabel4.LinkClicked
        If e.Button = Windows.Forms.MouseButtons.Left Then
            loadBrowser("https://t.me/+TELEGRAM_INVITE_CODE")
        End If
    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Private Sub about_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Escape closes the form when the key is released, matching the close button.
        If e.KeyValue = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' The picture box opens the same donation address as llPayPal.
    ''' </summary>
    Private Sub pbDonate_MouseClick(sender As Object, e As MouseEventArgs) Handles pbDonate.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            loadBrowser("https://www.paypal.com/donate?hosted_button_id=PAYPAL_BUTTON_ID")
        End If
    End Sub

    Private Sub btnReleaseNotes_MouseClick(sender As Object, e As MouseEventArgs) Handles btnReleaseNotes.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' ShowDialog blocks this handler until releasenotes is closed, so the about form stays
            ' behind it meanwhile.
            releasenotes.ShowDialog()
        End If
    End Sub

End Class
