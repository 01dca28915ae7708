' Runs a diagnostics window that lists the six cached channel files, checks the remote site and
' the user's subscription, and writes machine details and ping times into a text box. When the
' window is shown, any missing channel file makes it delete all six and run the update form before
' the list is rebuilt. The text box then becomes the body of an optional support email. That email
' carries a timestamped zip of the temp-folder log and channel files.
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Mail
Imports System.Net.NetworkInformation

Public Class Diagnostics

    ''' <summary>
    ''' Adds one grid row per file as name, size and last-write time. A missing file gets the string
    ''' "0" as its size, and the shown handler looks for that value.
    ''' </summary>
    Public Sub GetFileDetails(strFilepath As String, strLongName As String)
        ' Refresh our file settings

        If IO.File.Exists(strFilepath) Then
            Dim dtmDate As Date = IO.File.GetLastWriteTime(strFilepath)
            Dim lngFileSize As Long = FileLen(strFilepath)

            dgvChannelFiles.Rows.Add(strLongName, lngFileSize, dtmDate)
        Else
            dgvChannelFiles.Rows.Add(strLongName, "0", "")
        End If

    End Sub

    ''' <summary>
    ''' The six paths are the temp folder plus a fixed suffix. Pairs 1, 2 and 3 are live, series and
    ''' VOD, each with a category file and a stream file. Rows are cleared first, so calling this
    ''' again rebuilds the grid instead of appending to it.
    ''' </summary>
    Public Sub PopulateFileDetails()
        dgvChannelFiles.Rows.Clear()
        GetFileDetails(mainForm.strTmpPath & "1-cat", "Live Categories")
        GetFileDetails(mainForm.strTmpPath & "1-str", "Live Channels")
        GetFileDetails(mainForm.strTmpPath & "2-cat", "Series Categories")
        GetFileDetails(mainForm.strTmpPath & "2-str", "Series Streams")
        GetFileDetails(mainForm.strTmpPath & "3-cat", "VOD Categories")
        GetFileDetails(mainForm.strTmpPath & "3-str", "VOD Streams")

        dgvChannelFiles.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgvChannelFiles.RowHeadersDefaultCellStyle.BackColor = Color.White
        dgvChannelFiles.RowHeadersDefaultCellStyle.SelectionBackColor = Color.White

        dgvChannelFiles.ClearSelection()
    End Sub

    Private Sub Diagnostics_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Update()

        ' Sending diagnostics puts the username in the zip name and the mail subject, so it stays
        ' disabled until one is stored.
        If My.Settings.username = "" Then
            btnSendDiagnostics.Enabled = False
        Else
            btnSendDiagnostics.Enabled = True
        End If

        PopulateFileDetails()

        ' The size cell holds a Long for existing files, and the late-bound comparison with "0" is
        ' numeric. An empty file therefore matches as well as a missing one. Exit For stops after
        ' the first bad file, because the refresh rebuilds every row.
        For i As Byte = 0 To dgvChannelFiles.Rows.Count - 1
            If dgvChannelFiles.Rows(i).Cells(1).Value = "0" Then
                MsgBox("There is a problem with Channel File: " & dgvChannelFiles.Rows(i).Cells(0).Value & ".  Deleting files and forcing a Refresh!", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                deleteFilesAndForceRefresh()
                Exit For
            End If
        Next

        ' The image's Tag (1 or 0) records the result of this check, and doPing reads it to decide
        ' whether to ping that host.
        If getWebRequest(mainForm.strSitePath & "/silkworm/php/webcheck.php?key=YOUR_WEBCHECK_KEY") = "RESPOND" Then
            imgConnectGalvitec.Image = My.Resources.thumbs_up
            imgConnectGalvitec.Tag = 1
        Else
            imgConnectGalvitec.Image = My.Resources.thumbs_down
            imgConnectGalvitec.Tag = 0
        End If


        mainForm.GetSubInfo(My.Settings.username, My.Settings.password, "DIAGNOSTIC")

        rtbDiag.Text = ""
        rtbDiag.Text &= "Windows: " & My.Computer.Info.OSFullName & Environment.NewLine & Environment.NewLine
        ' 1073741824 is 2^30 bytes. For example, 17179869184 bytes gives 16 GB. Math.Round with 0
        ' digits rounds halves to even, so 2.5 GB shows as 2.
        rtbDiag.Text &= "Installed Memory: " & Math.Round(My.Computer.Info.TotalPhysicalMemory / 1073741824, 0) & " GB" & Environment.NewLine
        rtbDiag.Text &= "Available Memory: " & Math.Round(My.Computer.Info.AvailablePhysicalMemory / 1073741824, 0) & " GB" & Environment.NewLine & Environment.NewLine
        rtbDiag.Text &= "Hostname: " & My.Computer.Name & Environment.NewLine & Environment.NewLine

        ' Runs last so the ping lines follow the machine details in the text box.
        doPing()
    End Sub

    ''' <summary>
    ''' The update form runs modally, so the grid is repopulated only after it closes. If any delete
    ''' throws, the remaining deletes, the update and the repopulation are all skipped.
    ''' </summary>
    Private Sub deleteFilesAndForceRefresh()
        Try
            IO.File.Delete(mainForm.strTmpPath & "1-cat")
            IO.File.Delete(mainForm.strTmpPath & "1-str")
            IO.File.Delete(mainForm.strTmpPath & "2-cat")
            IO.File.Delete(mainForm.strTmpPath & "2-str")
            IO.File.Delete(mainForm.strTmpPath & "3-cat")
            IO.File.Delete(mainForm.strTmpPath & "3-str")
            UpdateForm.ShowDialog()
            PopulateFileDetails()
        Catch ex As Exception
            MsgBox("Couldn't delete the Channel Files, they appear to be locked. Try rebooting and trying again" & Environment.NewLine & Environment.NewLine & "If the issue persists contact Support!", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End Try

    End Sub
    ''' <summary>
    ''' Appends to rtbDiag instead of replacing it, so each press of the Ping button adds another
    ''' set of lines.
    ''' </summary>
    Private Sub doPing()
        ' PC GUI Ping
        If imgConnectGalvitec.Tag = 1 Then
            rtbDiag.Text = rtbDiag.Text & "Galvitec Player Ping Response: " & returnPingTime("www.media-support.example") & Environment.NewLine
        End If

        If imgConnectAlpha.Tag = 1 Then
            Dim alphaHostname As String = mainForm.strAlphaURL
            alphaHostname = alphaHostname.Replace("https://", "")
            alphaHostname = alphaHostname.Replace("http://", "")
            alphaHostname = alphaHostname.Replace("/", "")

            ' IndexOf gives -1 when there is no colon, and the > 0 check leaves the name unchanged
            ' in that case.
            Dim shtColonPos As Short = alphaHostname.IndexOf(":")
            If shtColonPos > 0 Then alphaHostname = alphaHostname.Remove(shtColonPos)
            rtbDiag.Text = rtbDiag.Text & "Alpha Server Ping Response: " & returnPingTime(alphaHostname) & Environment.NewLine
        End If
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object. Every path yields a string ending in "
    ''' MS".
    ''' </summary>
    Public Function returnPingTime(strHostname As String)
        Dim varPing As New Ping()

        ' RoundtripTime is 0 when the reply status is not Success, so an unanswered ping shows as
        ' "0 MS". A name that does not resolve or an unreachable network throws instead (a
        ' PingException on Windows, a SocketException under Mono) and shows the same.
        Try
            Return varPing.Send(strHostname).RoundtripTime & " MS"
        Catch ex As Exception
            Return "0 MS"
        End Try
    End Function
    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form just as a left click on the Close button does.
    ''' </summary>
    Private Sub Diagnostics_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The zip is built in the current working directory, so its name is relative. The timestamp
    ''' down to the second keeps repeated sends from reusing an existing archive.
    ''' </summary>
    Private Sub btnSendDiagnostics_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSendDiagnostics.MouseClick
        If e.Button = MouseButtons.Left Then
            ' Do we really?
            If MsgBox("You should only Send Diagnostics if you have been asked to do so." & Environment.NewLine & Environment.NewLine & "Continue?", MsgBoxStyle.YesNo, "ValvaTro (Silkworm)") = vbYes Then
                Cursor.Current = Cursors.WaitCursor
                pbrSendingDiagnostics.Value = 0
                flpZipfile.Visible = True

                ' Build our zipfile
                Dim zipFileName As String = "Silkworm-Diagnostics-" & My.Settings.username & "-" & Format(Now, "yyyy-MM-dd-HHmmss") & ".zip"

                ' Update mode creates the archive when the file does not exist yet.
                Using zip As ZipArchive = ZipFile.Open(zipFileName, ZipArchiveMode.Update)
                    ' Get list of files from Temp folder with "Silkworm-" filter
                    Dim getFiles As String() = IO.Directory.GetFiles(mainForm.strTmpPath, "Silkworm-*.log", IO.SearchOption.TopDirectoryOnly)

                    ' The maximum allows for the log files plus 20 more steps for the channel
                    ' files. sendEmail jumps the bar to the maximum on success, whatever count was
                    ' reached.
                    pbrSendingDiagnostics.Maximum = getFiles.Count + 20

                    For Each dirFile In getFiles
                        zip.CreateEntryFromFile(dirFile, IO.Path.GetFileName(dirFile), CompressionLevel.Optimal)
                        pbrSendingDiagnostics.Value += 1
                        pbrSendingDiagnostics.Update()
                    Next

                    ' The "*-cat" and "*-str" patterns pick up every matching file in the temp
                    ' folder, not only the six listed in the grid.
                    getFiles = IO.Directory.GetFiles(mainForm.strTmpPath, "*-cat", IO.SearchOption.TopDirectoryOnly)

                    For Each dirFile In getFiles
                        zip.CreateEntryFromFile(dirFile, IO.Path.GetFileName(dirFile), CompressionLevel.Optimal)
                        pbrSendingDiagnostics.Value += 1
                        pbrSendingDiagnostics.Update()
                    Next

                    getFiles = IO.Directory.GetFiles(mainForm.strTmpPath, "*-str", IO.SearchOption.TopDirectoryOnly)

                    For Each dirFile In getFiles
                        zip.CreateEntryFromFile(dirFile, IO.Path.GetFileName(dirFile), CompressionLevel.Optimal)
                        pbrSendingDiagnostics.Value += 1
                        pbrSendingDiagnostics.Update()
                    Next

                    ' The archive has to be written and closed before it can be attached. The
                    ' later Dispose from Using has no further effect.
                    zip.Dispose()
                    sendEmail(zipFileName)

                    Try
                        ' Deletion can fail silently, and the zip is then left in the working
                        ' directory.
                        IO.File.Delete(zipFileName)
                    Catch ex As Exception

                    End Try

                    Cursor.Current = Cursors.Default
                End Using
            End If
        End If
    End Sub

    Private Sub sendEmail(strFile As String)
        Dim varSmtpClient As New SmtpClient
        Dim varMsg As New MailMessage

        ' On port 587 with EnableSsl, SmtpClient upgrades the plain connection with STARTTLS.
        varSmtpClient.Port = 587
        varSmtpClient.EnableSsl = True
        varSmtpClient.Host = "media-support.example"
        varSmtpClient.UseDefaultCredentials = False
        varSmtpClient.Credentials = New NetworkCredential("diagnostics@media-support.example", "YOUR_SMTP_PASSWORD")

        ' Timeout is in milliseconds, so 500000 allows 500 seconds for the upload.
        varSmtpClient.Timeout = 500000
        varSmtpClient.DeliveryMethod = SmtpDeliveryMethod.Network


        varMsg.From = New MailAddress("diagnostics@media-support.example")
        varMsg.To.Add("diagnostics@media-support.example")
        varMsg.Subject = "Silkworm Diagnostic from " & My.Settings.username
        ' The body repeats the diagnostics text from the window, including any ping lines added by
        ' later button presses.
        varMsg.Body = "Diagnostics file from Silkworm app" & Environment.NewLine & Environment.NewLine & rtbDiag.Text
        varMsg.Attachments.Add(New Attachment(strFile))

        Try
            varSmtpClient.Send(varMsg)
            ' Every outcome hides the progress panel. Only success fills the bar and confirms the
            ' send.
            pbrSendingDiagnostics.Value = pbrSendingDiagnostics.Maximum
            MsgBox("Diagnostics file sent", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            flpZipfile.Visible = False
        Catch ex As SmtpException
            ' An SMTP failure shows its status code first and then the full exception text. Other
            ' errors show only the exception text.
            MsgBox("Error sending Diagnostics file - Error Code: " & ex.StatusCode.ToString, MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            MsgBox(ex.ToString, MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            flpZipfile.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            flpZipfile.Visible = False
        End Try
        ' Releases the attachment's file, so the zip can be deleted after this.
        varMsg.Dispose()
    End Sub

    Private Sub btnPing_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPing.MouseClick
        If e.Button = MouseButtons.Left Then
            doPing()
        End If
    End Sub
End Class
