Imports System.IO.Compression
Imports LibVLCSharp.Shared

Public Class appupdater

    Private swUrl As String = "https://downloads.silkworm.example/silkworm/download/"

    Private Sub appupdater_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub llUpgradeExe_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llUpgradeExe.LinkClicked
        If e.Button = MouseButtons.Left Then
            downloadAndRun(swUrl, "silkworm-upgrade.exe", True, "")
        End If
    End Sub

    Private Sub llFullInstallExe_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llFullInstallExe.LinkClicked
        If e.Button = MouseButtons.Left Then
            downloadAndRun(swUrl, "silkworm-full-install.exe", True, "")
        End If
    End Sub

    Private Sub llZippedFullInstallExe_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llZippedFullInstallExe.LinkClicked
        If e.Button = MouseButtons.Left Then
            downloadAndRun(swUrl, "silkworm-full-install.zip", False, "")
        End If
    End Sub

    Private Sub llUpgradeZip_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llUpgradeZip.LinkClicked
        If e.Button = MouseButtons.Left Then
            downloadAndRun(swUrl, "silkworm-upgrade-portable.zip", False, "")
        End If
    End Sub

    Private Sub llPortableZip_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llPortableZip.LinkClicked
        If e.Button = MouseButtons.Left Then
            downloadAndRun(swUrl, "silkworm-full-portable.zip", False, "")
        End If
    End Sub

    ''' <summary>
    ''' Asks for a target folder, downloads strURL &amp; strFileName there, logs the download on the
    ''' site, and, when blnRunAfter is True, launches the saved file elevated with strArguments and
    ''' ends the application.
    ''' </summary>
    Private Sub downloadAndRun(strURL As String, strFileName As String, blnRunAfter As Boolean, strArguments As String)

        ' Mono has no folder for CommonDocuments (the dialog would throw): start at MyDocuments there.
        If Environment.GetFolderPath(FolderBrowserDialog.RootFolder) = "" Then FolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyDocuments
        Dim Result As DialogResult = FolderBrowserDialog.ShowDialog()

        Dim strFolderPath As String = FolderBrowserDialog.SelectedPath

        ' Cancelling the dialog or returning an empty path skips the download, the log entry and
        ' the launch alike.
        If Result = DialogResult.OK AndAlso strFolderPath <> "" Then

            ' The file is saved as folder & "\" & name; the empty user name and password, the True
            ' for the progress UI, the 60000 ms timeout and the final True let a same-named file
            ' already in that folder be overwritten.
            My.Computer.Network.DownloadFile(strURL + strFileName,
                strFolderPath & "\" & strFileName, "", "", True, 60000, True)

            getWebRequest(mainForm.strSitePath & "/silkworm/php/adddownloadlog.php?username=" & Uri.EscapeDataString(My.Settings.username) & "&from=" & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion.Replace(".", "") & "&to=" & mainForm.strLatestVersion.Replace(".", "") & "&filename=" & strFileName)

            ' Only the two .exe links and the updater link pass True; the zip links only save the
            ' archive.
            If blnRunAfter = True Then
                Dim psiP = New ProcessStartInfo()
                psiP.UseShellExecute = True
                psiP.FileName = strFolderPath & "\" & strFileName
                psiP.Arguments = strArguments
                psiP.WindowStyle = ProcessWindowStyle.Normal
                ' With UseShellExecute, the "runas" verb makes Windows show the elevation prompt
                ' before the process starts.
                psiP.Verb = "runas"
                Try
                    Process.Start(psiP)
                    ' Mono's Environment.Exit waits for LibVLC's thread that raised Player.Playing
                    ' (Windows' does not): the playback stops first, as in mainForm_FormClosed.
                    mainForm.Player.Stop()
                    ' The application ends as soon as the new process has started, without waiting
                    ' for it.
                    Environment.Exit(0)
                Catch ex As System.ComponentModel.Win32Exception
                    ' Declining the elevation prompt throws (the operation was cancelled by the user).
                    MsgBox("The update was not started: " & ex.Message, MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Handled on MouseClick and not on Click, so only a left mouse click closes the form.
    ''' </summary>
    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The current directory is passed as the updater's argument when it is launched after the
    ''' download.
    ''' </summary>
    Private Sub llAppUpdaterDownload_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llAppUpdaterDownload.LinkClicked
        If e.Button = MouseButtons.Left Then
            ' Both branches download the same 64-bit updater file with the same arguments.
            If Environment.Is64BitOperatingSystem Then
                downloadAndRun(swUrl, "Silkworm-Updater64.exe", True, Environment.CurrentDirectory)
            Else
                'we don't need a 32-bit one
                downloadAndRun(swUrl, "Silkworm-Updater64.exe", True, Environment.CurrentDirectory)
            End If
        End If
    End Sub

End Class
