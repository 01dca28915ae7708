''' <summary>
''' Loads saved preferences from My.Settings into the form's controls when it is shown, and writes
''' them all back in saveSettings when it closes. Apart from the aspect ratio and the recording
''' folder, which are stored as soon as they change, edits take effect only on close. On closing,
''' saveSettings runs before the channel-download check and the new-user log entry, so both of those
''' read the values just saved. The username text box's Tag carries a "NEW" marker from Shown to
''' FormClosing.
''' </summary>
Public Class Settings
    ''' <summary>
    ''' Moving focus to a label keeps the caret out of the text boxes. Any exception in this block
    ''' is caught with no action, so controls after the failing step keep their designer defaults.
    ''' </summary>
    Private Sub Settings_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            lblExpiry.Focus()
            ' An empty stored username marks a first-time setup, and FormClosing checks this Tag
            ' before logging the new user.
            If My.Settings.username = "" Then
                tbUsername.Tag = "NEW"
            End If
            tbUsername.Text = My.Settings.username
            tbPassword.Text = My.Settings.password
            ' Subscription details are requested only when both stored credentials are non-empty.
            If My.Settings.username.Length > 0 AndAlso My.Settings.password.Length > 0 Then
                mainForm.GetSubInfo(My.Settings.username, My.Settings.password, "SETTINGS")
            End If
            tbRecordingFolder.Text = My.Settings.recordingfolder
            If My.Settings.recordingfolder <> "" Then
                ' A folder whose drive cannot be read must not stop the other settings loading
                ' (closing saves them all).
                Try
                    lblFreeSpace.Text = getFreeSpace()
                Catch
                    lblFreeSpace.Text = "Free Space on drive: UNKNOWN"
                End Try
            Else
                lblFreeSpace.Text = ""
            End If
            swcClearSearch.Checked = My.Settings.clearsearch
            swcUseSecure.Checked = My.Settings.usesecure

            ' The switch is checked only for "mp4". Any other stored value, including empty, shows
            ' as unchecked, which saveSettings later writes back as "ts".
            If My.Settings.recordingtype = "mp4" Then
                swcRecordingType.Checked = True
            Else
                swcRecordingType.Checked = False
            End If


            If My.Settings.streamtype = "m3u8" Then
                swcStreamType.Checked = True
            Else
                swcStreamType.Checked = False
            End If
            ' Defaults are filled in before the combo box reads the aspect ratio, so an empty
            ' value selects "Default".
            If My.Settings.aspectratio = "" Then My.Settings.aspectratio = "Default"
            If My.Settings.volume = "" Then My.Settings.volume = 100

            cbAspectRatio.SelectedItem = My.Settings.aspectratio
            ' The update link mirrors whether the main form is already showing its update image.
            If mainForm.imgUpdate.Visible Then
                llUpdateAvailable.Visible = True
            Else
                llUpdateAvailable.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnValidateSub_MouseClick(sender As Object, e As MouseEventArgs) Handles btnValidateSub.MouseClick
        If e.Button = MouseButtons.Left Then
            ' If either box is empty, empty strings are sent instead of the partial credentials.
            If tbUsername.Text.Length > 0 AndAlso tbPassword.Text.Length > 0 Then
                mainForm.GetSubInfo(tbUsername.Text, tbPassword.Text, "SETTINGS")
            Else
                mainForm.GetSubInfo("", "", "SETTINGS")
            End If
        End If
    End Sub

    Private Sub btnSelectRecordingFolder_Click(sender As Object, e As EventArgs) Handles btnSelectRecordingFolder.Click
        ' Any result other than Cancel is accepted, and the folder is written to My.Settings at
        ' once as well as on close.
        If FolderBrowser.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
            tbRecordingFolder.Text = FolderBrowser.SelectedPath
            My.Settings.recordingfolder = FolderBrowser.SelectedPath
            lblFreeSpace.Text = getFreeSpace()
        End If
    End Sub

    Private Sub saveSettings()
        My.Settings.username = tbUsername.Text
        My.Settings.password = tbPassword.Text
        My.Settings.clearsearch = swcClearSearch.Checked
        My.Settings.recordingfolder = tbRecordingFolder.Text
        My.Settings.aspectratio = cbAspectRatio.SelectedItem
        ' The volume default is applied again in case it is still empty when saving.
        If My.Settings.volume = "" Then My.Settings.volume = 100
        If swcRecordingType.Checked Then
            My.Settings.recordingtype = "mp4"
        Else
            My.Settings.recordingtype = "ts"
        End If
        If swcStreamType.Checked Then
            My.Settings.streamtype = "m3u8"
        Else
            My.Settings.streamtype = "ts"
        End If
        If swcUseSecure.Checked Then
            My.Settings.usesecure = True
        Else
            My.Settings.usesecure = False
        End If
        My.Settings.Save()

        ' Clearing either credential marks the main form as logged out. Filling them in does not
        ' set it back to logged in here.
        If My.Settings.username = "" Or My.Settings.password = "" Then
            mainForm.blnLoggedIn = False
        End If

        IsSecure(False)
    End Sub

    Private Sub Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        saveSettings()

        channelFileDownloadRequired("SETT")
        ' The log entry is written only when the "NEW" marker from Shown is present and a username
        ' was actually saved. Clearing the Tag stops a repeat entry from this form instance.
        If tbUsername.Tag <> "" Then
            If tbUsername.Tag = "NEW" AndAlso My.Settings.username <> "" Then
                SplashScreen.writeToLog("INFO", "User Sub: " & My.Settings.username & " added.", 0)
                tbUsername.Tag = ""
            End If
        End If
    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The aspect ratio is stored immediately and again by saveSettings on close.
    ''' </summary>
    Private Sub cbAspectRatio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAspectRatio.SelectedIndexChanged
        My.Settings.aspectratio = cbAspectRatio.SelectedItem
    End Sub

    Private Sub cbAspectRatio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbAspectRatio.KeyPress
        ' Marking every key as handled blocks typing, so the value can only come from the list.
        e.Handled = True
    End Sub

    Private Sub btnShowPassword_MouseClick(sender As Object, e As MouseEventArgs) Handles btnShowPassword.MouseClick
        If e.Button = MouseButtons.Left Then
            ' Tag "S" means the password is currently masked. Each click flips the Tag, the
            ' caption and the masking together, and any Tag other than "S" leads to masking.
            If btnShowPassword.Tag = "S" Then
                tbPassword.UseSystemPasswordChar = False
                btnShowPassword.Text = "Hide Password"
                btnShowPassword.Tag = "H"
            Else
                tbPassword.UseSystemPasswordChar = True
                btnShowPassword.Text = "Show Password"
                btnShowPassword.Tag = "S"
            End If
        End If
    End Sub

    Private Sub Settings_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnDiagnostics_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDiagnostics.MouseClick
        If e.Button = MouseButtons.Left Then
            Diagnostics.ShowDialog()
        End If
    End Sub

    Private Sub swcRecordingType_MouseClick(sender As Object, e As MouseEventArgs) Handles swcRecordingType.MouseClick
        If e.Button = MouseButtons.Left Then
            ' This only shows a warning; the switch's new state is saved when the form closes.
            If mainForm.Recorder.IsPlaying Then
                MsgBox("Changing the Recording Type whilst recording does not affect the current recording." & Environment.NewLine & Environment.NewLine & "The change takes effect when the next recording starts.", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            End If
        End If
    End Sub

    Private Sub llUpdateAvailable_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llUpdateAvailable.LinkClicked
        If e.Button = MouseButtons.Left Then
            appupdater.ShowDialog()
        End If
    End Sub
End Class
