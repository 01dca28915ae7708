' Drives recording, casting and subscription status for the main window, and routes its buttons to
' their dialogs. Recording state flows through the shared Recorder player. tmrRecordingTimer
' blinks the button and shows the bitrate, tmrRecordingHeartbeat restarts a stalled recording once
' and stops it on a second stall in a row, and tmrPrecordCheck ends a short test recording.
' GetSubInfo and the threaded getActiveConnection query player_api.php and write account figures
' into this form and the settings form, with blnLoggedIn gating the periodic task timer. Log
' entries go to the site's PHP scripts on short-lived threads, and the User32Interop module wraps
' Win32 calls for idle time and the thread execution state.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports LibVLCSharp.Shared
Imports ValvaTro.Generic
Imports ValvaTro.Mediabuttons
Imports Newtonsoft.Json.Linq

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A new thread runs getWebRequest with the assembled URL as its start argument, so the UI
    ''' never waits for the log server and the reply is not read here. An example call passes action
    ''' "STOP" and source "HEART".
    ''' </summary>
    Private Sub writeToRecordingLog(ByVal StrAction As String, ByVal strSource As String)
        Dim tdLogRecord As New Thread(AddressOf getWebRequest)
        tdLogRecord.Start(strSitePath & "/silkworm/php/addrecordlog.php?username=" & My.Settings.username & "&action=" & StrAction & "&source=" & strSource)
    End Sub

    ''' <summary>
    ''' Uses the same pattern as writeToRecordingLog, sending the device name to the cast log script
    ''' on its own thread.
    ''' </summary>
    Public Sub writeToCastLog(ByVal StrDevice As String)
        Dim tdLogRecord As New Thread(AddressOf getWebRequest)
        tdLogRecord.Start(strSitePath & "/silkworm/php/addcastlog.php?username=" & My.Settings.username & "&device=" & StrDevice)
    End Sub

    ''' <summary>
    ''' Builds the recording file name from the current local time, the channel and an optional
    ''' programme, taking the extension from the recordingtype setting. For channel "A/B", programme
    ''' "Q?" and type "ts", the result is "&lt;yyyyMMdd HHmm&gt; - A_B (Q).ts". The HHmm part holds
    ''' no colon, so the colon strip below only affects the channel and programme text.
    ''' </summary>
    Private Function getRecordingFilename(ByVal strChannel As String, ByVal strProgramme As String)
        Dim strFilename As String

        If strProgramme <> "" Then
            strFilename = DateTime.Now.ToString("yyyyMMdd HHmm") & " - " & strChannel & " (" & strProgramme & ")." & My.Settings.recordingtype
        Else
            strFilename = DateTime.Now.ToString("yyyyMMdd HHmm") & " - " & strChannel & "." & My.Settings.recordingtype
        End If

        ' Strips |, :, ?, *, <, > and double quotes, which Windows forbids in file names, plus
        ' single quotes, turns commas into spaces, and / and \ into _ so the file stays in the
        ' recording folder.
        strFilename = strFilename.Replace("|", "")
        strFilename = strFilename.Replace(":", "")
        strFilename = strFilename.Replace("?", "")
        strFilename = strFilename.Replace("*", "")
        strFilename = strFilename.Replace("<", "")
        strFilename = strFilename.Replace(">", "")
        strFilename = strFilename.Replace("""", "")
        strFilename = strFilename.Replace("'", "")
        strFilename = strFilename.Replace(",", " ")
        strFilename = strFilename.Replace("/", "_")
        strFilename = strFilename.Replace("\", "_")

        Return strFilename
    End Function

    ''' <summary>
    ''' Runs while recording. Each tick switches the record button between red and transparent to
    ''' blink it, and refreshes the bitrate box in the recording manager.
    ''' </summary>
    Private Sub tmrRecordingTimer_Tick(sender As Object, e As EventArgs) Handles tmrRecordingTimer.Tick
        If btnRecording.BackColor = Color.Transparent Then
            btnRecording.BackColor = Color.Red
        Else
            btnRecording.BackColor = Color.Transparent
        End If

        If Recorder.IsPlaying Then
            ' InputBitrate is multiplied by 8 to turn a byte rate into a bit rate, and N2 gives
            ' two decimals with the current culture's separators.
            recordingmanager.tbRecordingBitrate.Text = (Recorder.Media.Statistics.InputBitrate * 8).ToString("N2")
        End If
    End Sub

    ''' <summary>
    ''' Records the focused stream list item. Its Tag holds the stream id, which is used both to
    ''' build the stream URL and to fetch getNowByStreamId's result. A focused item must exist, or
    ''' reading Index throws.
    ''' </summary>
    Private Sub tsmRecordStream_Click(sender As Object, e As EventArgs) Handles tsmRecordStream.Click
        Dim intIndex As Integer = lvStream.FocusedItem.Index
        Dim strStreamId As String = lvStream.Items(intIndex).Tag

        Dim strStrmURL As String = generateURL(strAlphaURL, strStreamId, "")

        attendedRecording(strStrmURL, lvStream.Items(intIndex).Text, getNowByStreamId(strStreamId), "RWOP")
    End Sub

    ''' <summary>
    ''' Prompts only while Recorder is playing. Answering No sets e.Cancel, so the window stays open
    ''' and the recording continues; Yes stops the recording before the form closes. With nothing
    ''' recording, the form closes without asking.
    ''' </summary>
    Private Sub mainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Recorder.IsPlaying Then
            If MsgBox("Exiting the app will stop Recording." & Environment.NewLine & Environment.NewLine &
                      "Really Exit?", MsgBoxStyle.YesNo, strAppTitle) = MsgBoxResult.Yes Then
                stopRecording("CLOSING", "0")
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows imgRecordings only when the recording folder holds at least one .mp4 or .ts file. An
    ''' empty folder setting skips the check and leaves the icon as it was. Any exception from the
    ''' enumeration, such as a missing folder, shows a message instead.
    ''' </summary>
    Public Sub isRecordings()
        If My.Settings.recordingfolder <> "" Then
            Try
                ' Union drops duplicate paths before Count walks the combined sequence.
                Dim strQuery As IEnumerable(Of String) = Directory.EnumerateFiles(My.Settings.recordingfolder, "*.mp4").Union(
                                Directory.EnumerateFiles(My.Settings.recordingfolder, "*.ts"))
                Dim intCount As Integer = strQuery.Count

                If intCount > 0 Then
                    imgRecordings.Visible = True
                Else
                    imgRecordings.Visible = False
                End If
            Catch
                MsgBox("The Recording Folder could not be found!", MsgBoxStyle.ApplicationModal, strAppTitle)
            End Try
        End If
    End Sub

    Private Sub imgRecordings_MouseClick(sender As Object, e As MouseEventArgs) Handles imgRecordings.MouseClick
        If e.Button = MouseButtons.Left Then
            recordingmanager.ShowDialog()
        End If
    End Sub

    Private Sub btnRecordingManager_MouseClick(sender As Object, e As MouseEventArgs) Handles btnRecordingManager.MouseClick
        If e.Button = MouseButtons.Left Then
            recordingmanager.ShowDialog()
        End If
    End Sub

    Private Sub imgHidden_Click(sender As Object, e As EventArgs) Handles imgHidden.Click
        channelmanager.ShowDialog()
    End Sub

    Private Sub btnEPG_MouseClick(sender As Object, e As MouseEventArgs) Handles btnEPG.MouseClick
        If e.Button = MouseButtons.Left Then
            EPG.ShowDialog()
        End If
    End Sub

    Private Sub btnSeries_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSeries.MouseClick
        If e.Button = MouseButtons.Left Then
            SeriesMode()
        End If
    End Sub

    ''' <summary>
    ''' Maps a click or drag on the seek bar to a position and seeks the player. It acts only on the
    ''' left button, only during playback, and only when the source is not 1 or a recording is
    ''' playing; Not applies to the comparison before Or. For Minimum 0, Maximum 600000, width 300
    ''' and X 150, progress is 300000.
    ''' </summary>
    Private Sub ChangeProgress(bar As ReaLTaiizor.Controls.DungeonProgressBar, e As MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso Player.IsPlaying AndAlso (Not bytSelectedSource = 1 Or blnPlayingRecording) Then
            ' Clamps X to the range 0 to width, so a drag past either end pins the bar to Minimum
            ' or Maximum.
            Dim xPos As Long = Math.Min(Math.Max(e.X, 0), bar.ClientSize.Width)
            Dim progress As Long = bar.Minimum + (bar.Maximum - bar.Minimum) * xPos / bar.ClientSize.Width

            ' A forward jump below Maximum sets progress + 1 first and then progress, so the
            ' control sees two changes and repaints. progress + 1 cannot exceed Maximum because
            ' progress is below it here.
            If progress > bar.Value And progress < bar.Maximum Then
                'Value force refresh...
                bar.Value = progress + 1
                bar.Value = progress
            Else
                bar.Value = progress
            End If
            ' Player.Time is in milliseconds, the same unit as the Maximum set from Media.Duration
            ' in Player_Playing, so the bar value maps straight onto a seek time.
            If Player.Media IsNot Nothing Then
                Player.Time = pbrVideoSeek.Value
            End If
        End If
    End Sub

    Private Sub pbrVideoSeek_MouseDown(sender As Object, e As MouseEventArgs) Handles pbrVideoSeek.MouseDown
        ChangeProgress(pbrVideoSeek, e)
    End Sub

    ''' <summary>
    ''' MouseMove fires on any hover, but ChangeProgress ignores it unless the left button is held,
    ''' which turns a drag into continuous seeking.
    ''' </summary>
    Private Sub pbrVideoSeek_MouseMove(sender As Object, e As MouseEventArgs) Handles pbrVideoSeek.MouseMove
        ChangeProgress(pbrVideoSeek, e)
    End Sub

    ''' <summary>
    ''' Bookmarks the current playback position for sources above 1, when a titled item has played
    ''' past time 0 and no recording is being played back. Source 2 is stored as type "S" and every
    ''' higher source as "V". The matching bookmark list is reloaded afterwards.
    ''' </summary>
    Private Sub btnBookmark_MouseClick(sender As Object, e As MouseEventArgs) Handles btnBookmark.MouseClick
        If e.Button = MouseButtons.Left And Player.Media IsNot Nothing AndAlso bytSelectedSource > 1 AndAlso
                Player.Time > 0 AndAlso tbNowPlaying.Text <> "" AndAlso Not blnPlayingRecording Then

            Dim strType As String

            If bytSelectedSource = 2 Then
                strType = "S"
            Else
                strType = "V"
            End If

            ' Titles over 200 characters are cut in the textbox itself before being stored, so the
            ' displayed title changes too.
            If tbNowPlaying.Text.Length > 200 Then
                tbNowPlaying.Text = tbNowPlaying.Text.Substring(0, 200)
            End If

            addBookmark(tbNowPlaying.Tag, strType, tbNowPlaying.Text, Player.Time, tbEPGNext.Tag, True)

            If bytSelectedSource = 2 Then
                getBookmark("S")
            Else
                getBookmark("V")
            End If
        End If
    End Sub

    Private Sub imgBookmark_MouseClick(sender As Object, e As MouseEventArgs) Handles imgBookmark.MouseClick
        If e.Button = MouseButtons.Left Then
            ' Opens the channel manager on its second tab (index 1) instead of whichever tab was
            ' last active.
            channelmanager.tbcTabs.SelectTab(1)
            channelmanager.ShowDialog()
        End If
    End Sub

    Private Sub btnMovies_MouseClick(sender As Object, e As MouseEventArgs) Handles btnMovies.MouseClick
        If e.Button = MouseButtons.Left Then
            movieMode()
        End If
    End Sub

    Private Sub btnHelp_MouseClick(sender As Object, e As MouseEventArgs) Handles btnHelp.MouseClick
        If e.Button = MouseButtons.Left Then
            about.ShowDialog()
        End If
    End Sub

    Private Sub imgUpdate_MouseClick(sender As Object, e As MouseEventArgs) Handles imgUpdate.MouseClick
        If e.Button = MouseButtons.Left Then
            appupdater.ShowDialog()
        End If
    End Sub

    Private Sub imgCastable_MouseClick(sender As Object, e As MouseEventArgs) Handles imgCastable.MouseClick
        If e.Button = MouseButtons.Left Then
            ' Sets up the shared castdevices dialog as a view-only list before showing it modally:
            ' the device list is disabled, and the button reads Close with an empty Tag.
            With castdevices
                .Text = "Castable Devices"
                .btnClose.Text = "Close"
                .btnClose.Tag = ""
                .lvCastDevice.Enabled = False

                .ShowDialog()
            End With
        End If
    End Sub

    Private Sub btnCast_MouseClick(sender As Object, e As MouseEventArgs) Handles btnCast.MouseClick
        If e.Button = MouseButtons.Left Then
            castPressed()
        End If
    End Sub

    ''' <summary>
    ''' Blinks the cast button between AliceBlue and transparent while casting.
    ''' </summary>
    Private Sub tmrCastingTimer_Tick(sender As Object, e As EventArgs) Handles tmrCastingTimer.Tick
        If btnCast.BackColor = Color.Transparent Then
            btnCast.BackColor = Color.AliceBlue
        Else
            btnCast.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Periodic refresh, skipped entirely while not logged in. The "MAIN" sender matches neither
    ''' case in GetSubInfo, so only the account fields update. A failure there clears blnLoggedIn,
    ''' which stops later ticks from refreshing until it is set again. Now/next data is re-read only
    ''' for live source 1.
    ''' </summary>
    Private Sub tmrTaskTimer_Tick(sender As Object, e As EventArgs) Handles tmrTaskTimer.Tick
        If blnLoggedIn Then
            GetSubInfo(My.Settings.username, My.Settings.password, "MAIN")

            If Player.IsPlaying AndAlso bytSelectedSource = 1 Then getNowNext(tbNowPlaying.Tag)
        End If
    End Sub

    ''' <summary>
    ''' Reads user_info from player_api.php and writes it to this form and the settings form: active
    ''' and maximum connections, expiry date, days left and warnings. strSender picks an extra
    ''' target: "SPLASH" writes to the splash log, "DIAGNOSTIC" sets the diagnostics thumbs-up, and
    ''' any other value adds nothing. Success sets blnLoggedIn; any exception shows the credentials
    ''' message and clears it.
    ''' </summary>
    Public Sub GetSubInfo(ByVal strUsername As String, ByVal strPassword As String, ByVal strSender As String)
        Try
            Dim jodSub As JObject = JObject.Parse(getWebRequest(strAlphaURL & "player_api.php?username=" & strUsername & "&password=" & strPassword))

            Dim strActiveCons As String = CStr(jodSub("user_info")("active_cons"))
            Dim strMaxConnections As String = CStr(jodSub("user_info")("max_connections"))
            Dim strExpiryDate As String = UnixToTime(CStr(jodSub("user_info")("exp_date")))

            'Update Sub Tab on Settings
            settings.tbActiveConnections.Text = strActiveCons
            tbActiveConnections.Text = strActiveCons
            settings.tbMaxConnections.Text = strMaxConnections
            tbMaxConnections.Text = strMaxConnections
            lblAsOf.Text = "(As of " & Now() & ")"
            ' CByte accepts 0 to 255. A non-numeric or larger max_connections throws, lands in the
            ' Catch below, and is reported the same way as a login failure.
            bytSubConnections = CByte(strMaxConnections)

            settings.tbExpiryDate.Text = strExpiryDate

            ' An expiry text equal to "01/01/1970" is treated as no expiry, so this test depends
            ' on the exact string UnixToTime returns.
            If strExpiryDate <> "01/01/1970" Then
                Dim dtmToday As Date = Now
                Dim dtmExpiry As Date = UnixToTime(CStr(jodSub("user_info")("exp_date")))
                ' Gives the day count from now to the expiry, which goes negative once the expiry
                ' has passed.
                Dim lngDaysRemaining As Long = DateDiff(DateInterval.Day, dtmToday, dtmExpiry)

                settings.lblSubDaysRemaining.Text = "You have " & lngDaysRemaining & " days remaining."

                'Check for Sub expiry
                If lngDaysRemaining <= 30 Then
                    settings.pbSubWarn.Visible = True
                Else
                    settings.pbSubWarn.Visible = False
                End If

                Select Case strSender
                    Case "SPLASH"
                        SplashScreen.writeToLog("INFO", "Found valid Sub (" & strMaxConnections & " Connections / " & lngDaysRemaining & " days remaining)", 1)

                    Case "DIAGNOSTIC"
                        Diagnostics.imgConnectAlpha.Image = My.Resources.thumbs_up
                        Diagnostics.imgConnectAlpha.Tag = 1
                End Select

                If lngDaysRemaining < 31 Then
                    lblExpiryWarn.Text = "SUB EXPIRES IN " & lngDaysRemaining.ToString & " DAYS"
                    lblExpiryWarn.Visible = True
                End If
            Else
                settings.lblSubDaysRemaining.Text = "Unlimited Sub / No Expiry"
                Select Case strSender
                    Case "SPLASH"
                        SplashScreen.writeToLog("INFO", "Found valid Sub (" & strMaxConnections & " Connections / No Expiry Date)", 1)

                    Case "DIAGNOSTIC"
                        Diagnostics.imgConnectAlpha.Image = My.Resources.thumbs_up
                        Diagnostics.imgConnectAlpha.Tag = 1
                End Select
            End If

            blnLoggedIn = True
        Catch ex As Exception
            MsgBox("Incorrect Username & Password OR Sub has expired OR the Server could not be contacted", MsgBoxStyle.ApplicationModal, strAppTitle)
            SplashScreen.writeToLog("WARN", "Username & Password is wrong OR Sub has expired OR Server could not be contacted!", 1)
            blnLoggedIn = False
            Diagnostics.imgConnectAlpha.Image = My.Resources.thumbs_down
            Diagnostics.imgConnectAlpha.Tag = 0
        End Try
    End Sub

    ''' <summary>
    ''' Worker for getActiveConnectionAsThread. It waits two seconds, then, if logged in, refreshes
    ''' only the active connection count and its timestamp.
    ''' </summary>
    Private Sub getActiveConnection()
        Thread.Sleep(2000)

        'Check for Active Connections
        If blnLoggedIn = True Then
            ' This runs on a thread of its own: the controls are set on the UI thread, and a failed
            ' request or reply leaves the count as it was.
            Try
                Dim jodSub As JObject = JObject.Parse(getWebRequest(strAlphaURL &
                            "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password))

                Dim strActiveCons As String = jodSub("user_info")("active_cons").ToString
                BeginInvoke(New MethodInvoker(Sub()
                                                  tbActiveConnections.Text = strActiveCons

                                                  lblAsOf.Text = "(As of " & Now() & ")"
                                              End Sub))
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The thread stays a foreground thread because IsBackground is not set, so the process stays
    ''' alive until its wait and request finish.
    ''' </summary>
    Public Sub getActiveConnectionAsThread()
        Dim tdInfo As New Thread(AddressOf getActiveConnection)
        tdInfo.Start()
    End Sub

    ''' <summary>
    ''' Watches a running recording for a stall, meaning Recorder is not playing or reports zero
    ''' input bitrate. The first stall raises R001, sets blnRecordWarning and restarts the recorder
    ''' on the same media. A second stall in a row raises R003 and stops the recording. A healthy
    ''' tick after a warning raises R002 and clears the flag, so each new stall gets one reconnect.
    ''' </summary>
    Private Sub tmrRecordingHeartbeat_Tick(sender As Object, e As EventArgs) Handles tmrRecordingHeartbeat.Tick
        ' Recorder.Media is read before the IsPlaying test, so a Media object must be assigned
        ' whenever this timer runs.
        Dim strInBitrate As String = (Recorder.Media.Statistics.InputBitrate * 8).ToString("N2")

        If Not Recorder.IsPlaying Or strInBitrate = "" Or strInBitrate = "0.00" Then
            If blnRecordWarning Then
                createAlert("R003", convertToFriendly(recordingmanager.lblCurrentlyRecording.Text))

                stopRecording("HEART", "0")
                blnRecordWarning = False
            Else
                createAlert("R001", convertToFriendly(recordingmanager.lblCurrentlyRecording.Text))
                blnRecordWarning = True

                ' The Media object is held in rec across Stop and handed back to Recorder before
                ' Play. In between, the file written so far is renamed with its stop time, so the
                ' reconnect resumes from the same source.
                Dim rec As Object = Recorder.Media
                writeToRecordingLog("STOP", "RECONNECT")
                Recorder.Stop()
                renameRecordingFile(recordingmanager.lblCurrentlyRecording.Tag)

                Recorder.Media = rec
                writeToRecordingLog("RECONNECT", "HEART")
                Recorder.Play()
            End If
        Else
            If blnRecordWarning Then
                createAlert("R002", convertToFriendly(recordingmanager.lblCurrentlyRecording.Text))
                blnRecordWarning = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renames a recording in the recording folder by inserting the stop time before the extension.
    ''' For "News.ts" stopped at 20:31:05, the new name is "News[Stopped at 20-31-05].ts"; the
    ''' colons from TimeString become dashes because Windows forbids them in file names. Any name
    ''' without ".mp4" is treated as .ts.
    ''' </summary>
    Public Sub renameRecordingFile(ByVal strFilename As String)
        Dim strNewName As String

        If strFilename.Contains(".mp4") Then
            strNewName = strFilename.Replace(".mp4", "[Stopped at " & TimeString & "].mp4")
        Else
            strNewName = strFilename.Replace(".ts", "[Stopped at " & TimeString & "].ts")
        End If
        strNewName = strNewName.Replace(":", "-")

        ' RenameFile takes a bare new name rather than a path, so strFilename must be relative to
        ' the recording folder. A missing file makes the call throw to the caller.
        My.Computer.FileSystem.RenameFile(My.Settings.recordingfolder & "\" & strFilename, strNewName)
    End Sub

    Private Sub bdgAlerts_MouseClick(sender As Object, e As MouseEventArgs) Handles bdgAlerts.MouseClick
        If e.Button = MouseButtons.Left Then
            alertmanager.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the schedule editor in "NOW" mode for the running recording. arrCurrRecord holds
    ''' start, stop and the post-action index in slots 0 to 2, and that index must be valid for
    ''' cbPostAction, or setting it throws.
    ''' </summary>
    Private Sub lblEditNow_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblEditNow.LinkClicked
        If e.Button = MouseButtons.Left Then
            schedit.strMode = "NOW"
            schedit.strOrigStart = arrCurrRecord(0)
            schedit.strOrigStop = arrCurrRecord(1)
            schedit.cbPostAction.SelectedIndex = arrCurrRecord(2)
            schedit.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the editor in "NXT" mode for the next scheduled item, read from arrNextSchedule: slot
    ''' 0 is start, 1 stop, 3 channel, 4 the channel box tag, 5 programme and 6 the post-action
    ''' index.
    ''' </summary>
    Private Sub lblEditNext_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblEditNext.LinkClicked
        If e.Button = MouseButtons.Left Then
            schedit.strMode = "NXT"
            schedit.strOrigStart = arrNextSchedule(0)
            schedit.strOrigStop = arrNextSchedule(1)
            schedit.tbChannelProg.Tag = arrNextSchedule(4)

            Dim channelprog As String

            ' Uses the same "Channel (Programme)" form as recording file names, for example "News
            ' (Evening)", and falls back to the channel alone when the programme is empty.
            If arrNextSchedule(5) <> "" Then
                channelprog = arrNextSchedule(3) & " (" & arrNextSchedule(5) & ")"
            Else
                channelprog = arrNextSchedule(3)
            End If

            schedit.tbChannelProg.Text = channelprog
            schedit.cbPostAction.SelectedIndex = arrNextSchedule(6)
            schedit.ShowDialog()
        End If
    End Sub

    Private Sub imgPlaylist_MouseClick(sender As Object, e As MouseEventArgs) Handles imgPlaylist.MouseClick
        If e.Button = MouseButtons.Left Then
            playlist.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Adds the selected stream to the playlist, splitting its Tag on spaces and passing the second
    ''' and first parts in that order. At least one item must be selected, or SelectedIndices(0)
    ''' throws. A Tag with fewer than two parts makes arrStreamInfo(1) throw.
    ''' </summary>
    Private Sub tsmAddPlaylist_Click(sender As Object, e As EventArgs) Handles tsmAddPlaylist.Click
        Dim intIndex As Integer = lvStream.SelectedIndices(0)
        Dim arrStreamInfo As Object() = Split(lvStream.Items(intIndex).Tag, " ")

        playlist.addToPlaylist("V", lvStream.FocusedItem.Text, arrStreamInfo(1), arrStreamInfo(0))
        MsgBox("Playlist updated", MsgBoxStyle.ApplicationModal, strAppTitle)
    End Sub

    Private Sub lblAspectRatioType_MouseClick(sender As Object, e As MouseEventArgs) Handles lblAspectRatioType.MouseClick
        ' Player settings open only for a left click during playback, since both conditions must
        ' hold.
        If e.Button = MouseButtons.Left And Player.IsPlaying Then
            playersettings.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' One-shot check after a pre-record test. It raises R005 if the test recording got no data,
    ''' then always stops the recorder, deletes the temporary test file, hides the indicator and
    ''' stops its own timer, so it fires once per check.
    ''' </summary>
    Private Sub tmrPrecordCheck_Tick(sender As Object, e As EventArgs) Handles tmrPrecordCheck.Tick
        'Pre-Record timer has ticked
        Dim strInBitrate As String = (Recorder.Media.Statistics.InputBitrate * 8).ToString("N2")

        If Not Recorder.IsPlaying Or strInBitrate = "" Or strInBitrate = "0.00" Then
            createAlert("R005", convertToFriendly(arrNextSchedule(3)))
        End If

        'End Pre-Record Check
        Recorder.Stop()

        writeToRecordingLog("STOP", "PRE-REC")

        ' File.Delete does not throw when the file is already absent, so cleanup still completes
        ' if the test recording never wrote it.
        File.Delete(strTmpPath & "silkworm-pre-record-check.mp4")

        lblPrecording.Visible = False

        tmrPrecordCheck.Stop()

        blnPreRecordActive = False
    End Sub

    ''' <summary>
    ''' Runs when playback starts. It sets the pause icon and syncs the favourite switch for live
    ''' source 1. It turns off LibVLC's own mouse and key handling, so LibVLC no longer handles that
    ''' input itself. Finally it sizes the seek bar and total time label from the media duration in
    ''' milliseconds.
    ''' </summary>
    Private Sub Player_Playing(sender As Object, e As EventArgs)
        Player.Media?.Dispose()
        btnPlayPause.Image = My.Resources.pause

        If bytSelectedSource = 1 Then
            swcFavourite.Enabled = True
            If isLockedOrHidden(tbNowPlaying.Tag, "F") Then
                swcFavourite.Checked = True
            Else
                swcFavourite.Checked = False
            End If
        End If

        tmrPlayingTimer.Start()
        Player.EnableMouseInput = False
        Player.EnableKeyInput = False
        pbrVideoSeek.Maximum = Convert.ToInt32(Player.Media.Duration)

        Dim tsDuration As TimeSpan = TimeSpan.FromMilliseconds(Player.Media.Duration)
        ' Only the Hours component is used, so 5,025,000 ms reads "01:23:45", while a duration of
        ' a day or more drops the days.
        lblTotalTime.Text = String.Format("{0:00}", tsDuration.Hours) & ":" & String.Format("{0:00}", tsDuration.Minutes) & ":" & String.Format("{0:00}", tsDuration.Seconds)
    End Sub
End Class

''' <summary>
''' Thin P/Invoke layer over user32 and kernel32 for the user's idle time and the thread execution
''' state.
''' </summary>
Module User32Interop

    ''' <summary>
    ''' Contains functionality to get information from the Current Users Desktop.
    ''' For more information see, http://msdn.microsoft.com/en-us/library/ms646302(VS.85).aspx
    ''' </summary>
    <Flags()>
    Public Enum EXECUTION_STATE As UInteger
        ''' <summary>
        ''' Flags can be combined with Or. ES_CONTINUOUS with ES_SYSTEM_REQUIRED or
        ''' ES_DISPLAY_REQUIRED keeps the system or display awake until the next call. ES_CONTINUOUS
        ''' alone clears an earlier request.
        ''' </summary>
        ES_SYSTEM_REQUIRED = &H1
        ES_DISPLAY_REQUIRED = &H2

        ES_CONTINUOUS = &H80000000UI
    End Enum

    <StructLayout(LayoutKind.Sequential)>
    Friend Structure LASTINPUTINFO
        ''' <summary>
        ''' cbSize must be set to the structure size, 8 bytes for two UInt32 fields, before
        ''' GetLastInputInfo is called, or the call fails.
        ''' </summary>
        Public cbSize As UInt32
        ' Last input time in milliseconds (DWORD)
        Public dwTime As UInt32
    End Structure

    Private Declare Function GetLastInputInfo Lib "user32.dll" (ByRef plii As LASTINPUTINFO) As Boolean

    ''' <summary>
    ''' Returns the previous execution state, or zero when the call fails.
    ''' </summary>
    Public Declare Auto Function SetThreadExecutionState Lib "Kernel32.DLL" (
                                ByVal state As EXECUTION_STATE) As EXECUTION_STATE

    ''' <summary>
    ''' Returns the number of milliseconds that the user has been idle for.
    ''' This is not the only way to track user activity but it encapsulates the result as a timespan which is very convenient.
    ''' </summary>
    ''' <returns></returns>
    Public Function GetLastInput() As TimeSpan
        Dim struct As New LASTINPUTINFO()
        struct.cbSize = Convert.ToUInt32(Marshal.SizeOf(struct))

        ' A False return means the call failed, and its Win32 error code is wrapped in the
        ' exception.
        If Not GetLastInputInfo(struct) Then
            Throw New Win32Exception(Marshal.GetLastWin32Error())
        End If

        ' Integer minus UInteger is widened to Long in VB, so the subtraction itself cannot
        ' overflow. Both values count milliseconds since system start in 32 bits that wrap (TickCount
        ' turns negative after about 25 days), so the difference is taken modulo 2^32.
        Return TimeSpan.FromMilliseconds((Environment.TickCount - struct.dwTime) And &HFFFFFFFFL)
    End Function

End Module
