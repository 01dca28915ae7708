Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports LibVLCSharp.Shared
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ReaLTaiizor

Partial Public Class mainForm
    Inherits Form

    Public Sub delWatchlist(ByVal strId As String, strType As String, ByVal strName As String, ByVal blnShowNotification As Boolean)

        Generic.getWebRequest(strSitePath & "/silkworm/php/delwatchlist.php?username=" & My.Settings.username & "&id=" & strId & "&type=" & strType)

        If blnShowNotification Then

            Dim strTemp As String

            If bytSelectedSource = 2 Then
                strTemp = "Series"
            Else
                strTemp = "Movie"
            End If

            With niNotify
                .BalloonTipTitle = "Watchlist"
                .BalloonTipText = strName & " removed from " & strTemp & " Watchlist"
                .ShowBalloonTip(1000)
            End With

        End If

    End Sub

    Public Sub addBookmark(strId As String, strType As String, strName As String, position As String, ext As String, blnShowNotification As Boolean)

        Generic.getWebRequest(strSitePath & "/silkworm/php/addbookmark.php?username=" & My.Settings.username &
                                        "&type=" & strType & "&streamId=" & strId & "&name=" & Generic.convertToFriendly(strName) &
                                        "&position=" & position & "&ext=" & ext)

        If blnShowNotification Then
            With niNotify
                .BalloonTipTitle = "Bookmarks"
                .BalloonTipText = strName & " added to Bookmarks"
                .ShowBalloonTip(1000)
            End With
        End If

    End Sub

    Public Sub delBookmark(Id As String)

        Generic.getWebRequest(strSitePath & "/silkworm/php/delbookmark.php?id=" & Id)

    End Sub

    Public Sub getBookmark(strSerOrVod As String)

        Dim strURL As String

        strURL = strSitePath & "/silkworm/php/getbookmark.php?username=" & My.Settings.username & "&type=" & strSerOrVod
        strBookmarks = Generic.getWebRequest(strURL)

    End Sub

    Public Sub delBookmarkForUserByType()

        Dim strTemp As String

        If bytSelectedSource = 2 Then
            strTemp = "S"
        Else
            strTemp = "V"
        End If

        Generic.getWebRequest(strSitePath & "/silkworm/php/delbookmarkbytype.php?username=" & My.Settings.username & "&type=" & strTemp)

        If strTemp = "S" Then
            strTemp = "Series"
        Else
            strTemp = "VOD"
        End If

        With niNotify
            .BalloonTipTitle = "Bookmarks"
            .BalloonTipText = "Removed all Bookmarks"
            .ShowBalloonTip(1000)
        End With

    End Sub


    Public Function areBookmarksOrWatchlist()


        ' This function checks whether the watchlist or bookmarks saved or not
        ' they may or may not be in use at that time

        If strWatchlist <> "[]" AndAlso strWatchlist <> Nothing Then
            areBookmarksOrWatchlist = True
        ElseIf strBookmarks <> "[]" AndAlso strBookmarks <> Nothing Then
            areBookmarksOrWatchlist = True
        Else
            areBookmarksOrWatchlist = False
        End If

    End Function

    Public Sub delWatchlistForUserByType()

        Dim strTemp As String

        If bytSelectedSource = 2 Then
            strTemp = "S"
        Else
            strTemp = "V"
        End If

        Generic.getWebRequest(strSitePath & "/silkworm/php/delallwatchlistbyuser.php?username=" & My.Settings.username & "&type=" & strTemp)

        If strTemp = "S" Then
            strTemp = "Series"
        Else
            strTemp = "VOD"
        End If

        With niNotify
            .BalloonTipTitle = "Watchlist"
            .BalloonTipText = "Removed all " & strTemp & " Watchlist entries"
            .ShowBalloonTip(1000)
        End With

    End Sub

    Private Sub CrntTimeTimer_Tick(sender As Object, e As EventArgs)

        If Player.Media IsNot Nothing And Convert.ToInt32(Player.Time) <= pbrVideoSeek.Maximum And Convert.ToInt32(Player.Time) > 0 Then
            pbrVideoSeek.Value = Convert.ToInt32(Player.Time)
        End If

        If blnIsConnecting = True Then

            ' this just checks whether a stream has started playing
            ' I'm using this to handle a lot of ancillary code
            ' to ensure they execute as soon as the video actually starts playing
            ' rather than setting a timer up for X seconds then hope it is done
            ' by the time the timer elapses, with it executing this code
            ' every tick until the stream starts

            blnIsConnecting = False

            If Player.Mute = True Then
                Player.Mute = False
                btnToggleMute.Image = My.Resources.sound
            End If

            If bytSelectedSource > 1 Then

                ' this code was introduced to auto-select the first available subtitle

                Player.Media.Parse(Nothing, -1)

                ' iterate through subtitles and set the "Disable" entry

                For Each oItem In Player.SpuDescription

                    If oItem.Name = "Disable" Then
                        Player.SetSpu(oItem.Id)
                        Exit For
                    End If

                Next

            End If

            If bookmarkPos > 0 Then
                ' jump to the bookmarked position
                ' the 2000 below gets the user back to just before the bookmark

                If bookmarkPos - 2000 < 0 Then
                    Player.Time = bookmarkPos
                Else
                    Player.Time = bookmarkPos - 2000
                End If

                bookmarkPos = 0

            End If

            If playlistId <> "0" AndAlso playlistId IsNot Nothing Then
                ' On the UI thread: this timer runs on a thread of its own, where the playlist form
                ' would be another instance (and under Mono its creation there can hang).
                BeginInvoke(New MethodInvoker(Sub() playlist.deletePlaylistTableEntry(playlistId)))
            End If

            lblConnecting.Text = ""
            spnConnectingSpinner.Visible = False
            spnConnectingSpinner.Spinning = False

            ' now tell the server that we are here, connected and watching something
            getActiveConnectionAsThread()

        End If

        Dim ts As TimeSpan

        ts = TimeSpan.FromMilliseconds(Player.Time)
        lblCurrentTime.Text = String.Format("{0:00}", ts.Hours) & ":" & String.Format("{0:00}", ts.Minutes) & ":" & String.Format("{0:00}", ts.Seconds)

        If blnPlayingRecording = True Then
            Dim ts2 As TimeSpan
            ts2 = TimeSpan.FromMilliseconds(Player.Media.Duration)
            pbrVideoSeek.Maximum = Convert.ToInt32(Player.Media.Duration)
            lblTotalTime.Text = String.Format("{0:00}", ts2.Hours) & ":" & String.Format("{0:00}", ts2.Minutes) & ":" & String.Format("{0:00}", ts2.Seconds)

        End If

        If tbFPS.Text = "0" Or tbFPS.Text = "" Then
            tbFPS.Text = Math.Round(Player.Fps(), MidpointRounding.AwayFromZero).ToString
            Player.Size(0, strXRes, strYRes)
            tbResolution.Text = strXRes & " x " & strYRes
        End If

        tbInputBitrate.Text = (Player.Media.Statistics.InputBitrate * 8).ToString("N2")

    End Sub

    Private Sub FullScreenTimer_Tick(sender As Object, e As EventArgs)

        If blnIsFullScreen = True And blnIsPoppedOut = False And Player.Media IsNot Nothing Then
            lblAspectRatioType.Text = My.Settings.aspectratio
            blnShouldHide = User32Interop.GetLastInput() > activityThreshold
            If blnPanelHidden <> blnShouldHide Then
                If blnShouldHide Then     ' idle for long enough, hide the panel
                    pnlControls.Visible = False
                    pnlTableLayout.RowCount = 1
                    Player.AspectRatio = My.Settings.aspectratio

                    If Player.AspectRatio = "Default" Then
                        Player.Scale = 1
                    Else
                        Player.Scale = 0
                    End If

                    VideoView.Cursor = myCursor
                Else
                    pnlControls.Visible = True
                    pnlTableLayout.RowCount = 2
                    VideoView.Cursor = Cursors.Default
                End If
                blnPanelHidden = blnShouldHide
            End If
        Else
            tmrFullscreenTimer.Stop()
            VideoView.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub btnExit_MouseClick(sender As Object, e As MouseEventArgs) Handles btnExit.MouseClick

        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If

    End Sub

    Private Sub imgLocked_Click(sender As Object, e As EventArgs) Handles imgLocked.Click

        If blnPINUsed = False Then

            If PINRequest() Then

                With lvCategory
                    Dim itmSubCategory As ListViewItem

                    itmSubCategory = .Items(.FocusedItem.Index)

                    Call populateLiveStreams(itmSubCategory.Tag, "MAIN")

                    blnPINUsed = True
                    imgLocked.Visible = False

                End With

            End If

        Else

            With lvCategory
                Dim itmSubCategory As ListViewItem

                itmSubCategory = .Items(.FocusedItem.Index)

                Call populateLiveStreams(itmSubCategory.Tag, "MAIN")
                imgLocked.Visible = False

            End With

        End If

    End Sub

    Private Sub btnChannelManager_MouseClick(sender As Object, e As MouseEventArgs) Handles btnChannelManager.MouseClick

        If e.Button = MouseButtons.Left Then

            If bytSelectedSource = 1 Then
                channelmanager.tbcTabs.SelectTab(0)
                channelmanager.ShowDialog()
            Else
                channelmanager.tbcTabs.SelectTab(1)
                channelmanager.ShowDialog()
            End If

        End If

    End Sub

    Private Sub tsmLocateStream_Click(sender As Object, e As EventArgs) Handles tsmLocateStream.Click

        Dim parsedStreams As JArray, strMessage As String
        Dim intIndex As Integer, strTemp As String
        Dim arrParts As String()

        intIndex = lvStream.FocusedItem.Index
        strTemp = lvStream.Items(intIndex).Tag

        Select Case bytSelectedSource
            Case 1

                parsedStreams = JArray.Parse(StrLiveStream)

                For Each oItem In parsedStreams

                    If oItem.SelectToken("stream_id") = strTemp Then
                        strMessage = "That channel can be found in the Category: " & GetCategoryById(oItem.SelectToken("category_id"))
                        Exit For
                    End If

                Next

            Case 2

                parsedStreams = JArray.Parse(strSeriesStream)

                For Each oItem In parsedStreams

                    If oItem.SelectToken("series_id") = strTemp Then
                        strMessage = "That series can be found in the Category: " & GetCategoryById(oItem.SelectToken("category_id"))
                        Exit For
                    End If

                Next

            Case 3

                parsedStreams = JArray.Parse(strVodStream)

                arrParts = Split(strTemp, " ")

                If arrParts.Length > 1 Then
                    strTemp = arrParts(1)
                End If

                For Each oItem In parsedStreams

                    If oItem.SelectToken("stream_id") = strTemp Then
                        strMessage = "That film can be found in the Category: " & GetCategoryById(oItem.SelectToken("category_id"))
                        Exit For
                    End If

                Next

        End Select

        MsgBox(strMessage, MsgBoxStyle.OkOnly, strAppTitle)

    End Sub

    Private Sub cmsRightClick_Opening(sender As Object, e As CancelEventArgs) Handles cmsRightClick.Opening

        Dim intCount As Integer

        Select Case bytSelectedSource
            Case 1

                If lvStream.Items.Count > 0 Then

                    For intCount = 0 To cmsRightClick.Items.Count - 1
                        cmsRightClick.Items(intCount).Enabled = True
                        cmsRightClick.Items(intCount).Visible = True
                    Next

                Else

                    For intCount = 0 To cmsRightClick.Items.Count - 1
                        cmsRightClick.Items(intCount).Visible = False
                        cmsRightClick.Items(intCount).Enabled = False
                    Next

                End If

                cmsRightClick.Items(2).Enabled = False
                cmsRightClick.Items(2).Visible = False

            Case 2

                setContextMenuForSeriesVOD()
                cmsRightClick.Items(2).Enabled = False
                cmsRightClick.Items(2).Visible = False

            Case 3

                setContextMenuForSeriesVOD()
                cmsRightClick.Items(2).Enabled = True
                cmsRightClick.Items(2).Visible = True

        End Select

    End Sub

    Private Sub setContextMenuForSeriesVOD()

        If lvStream.Items.Count > 0 Then

            cmsRightClick.Items(0).Enabled = True
            cmsRightClick.Items(0).Visible = True

            cmsRightClick.Items(1).Visible = False
            cmsRightClick.Items(1).Enabled = False


        Else

            cmsRightClick.Items(0).Enabled = True
            cmsRightClick.Items(0).Visible = True

            cmsRightClick.Items(1).Visible = False
            cmsRightClick.Items(1).Enabled = False

        End If

    End Sub

    Private Sub btnRecording_MouseClick(sender As Object, e As MouseEventArgs) Handles btnRecording.MouseClick

        ' this is the code that handles the original start and stop recording
        ' I'm just checking I'm watching TV, it won't record anything else
        ' otherwise, if a recording is running, stop it

        If e.Button = MouseButtons.Left AndAlso Player.IsPlaying = True AndAlso bytSelectedSource = 1 AndAlso blnPlayingRecording = False Then
            Call attendedRecording(Player.Media.Mrl, tbNowPlaying.Text, tbEPGNow.Text, "CPBTN")
            Exit Sub

        Else

            If Recorder.IsPlaying = True Then
                Call stopRecording("CPBTN", "0")
                Exit Sub
            End If

        End If

    End Sub

    Public Sub attendedRecording(strURL As String, strChannel As String, strProgramme As String, strSource As String)

        If Recorder.IsPlaying = True Then

            If strSource = "RWOP" Then

                If MsgBox("You are already Recording, do you want to Record " & strChannel & " instead?", MsgBoxStyle.YesNo, strAppTitle) = MsgBoxResult.Yes Then
                    Call stopRecording(strSource, "0")
                Else
                    Exit Sub
                End If

            Else

                Call stopRecording(strSource, "0")
                Exit Sub

            End If

        End If

        If My.Settings.recordingfolder = "" Then
            MsgBox("Please set the Recording Folder in settings and try again.", MsgBoxStyle.OkOnly, strAppTitle)
            Settings.ShowDialog()
            Exit Sub
        End If

        Dim bytActiveCons As Byte
        Dim strResponse As String
        Dim objResponse As JObject

        strResponse = Generic.getWebRequest(strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password)
        objResponse = JObject.Parse(strResponse)
        bytActiveCons = Convert.ToByte(objResponse("user_info")("active_cons"))

        If bytActiveCons + 1 <= bytSubConnections Then

            Try

                Dim strFilename As String
                Dim strRecPath As String
                Dim recMediaFile As Media

                strFilename = getRecordingFilename(strChannel, strProgramme)

                ' Make sure the Recording Folder ends in a directory separator (\ on Windows)

                strRecPath = My.Settings.recordingfolder & Path.DirectorySeparatorChar

                If strRecPath.Substring(0, 2) = "\\" Then
                    strRecPath = strRecPath.Replace("\", "/")
                End If

                If My.Settings.recordingtype = "mp4" Then
                    recMediaFile = New Media(libVLC, New Uri(strURL), record_mp4_options & strRecPath & strFilename & "}", ":sout-keep")
                Else
                    recMediaFile = New Media(libVLC, New Uri(strURL), record_ts_options & strRecPath & strFilename & "}", ":sout-keep")
                End If

                recordingmanager.lblCurrentlyRecording.Tag = strFilename
                Recorder.Play(recMediaFile)    ' begin recording

                writeToRecordingLog("START", strSource)

                If blnQueuedItems = False Then
                    sleepDisallow()
                End If

                tmrRecordingTimer.Start()

                tmrRecordingHeartbeat.Enabled = True   ' to show user its recording
                tmrRecordingHeartbeat.Start()
                recordingmanager.btnStopRecording.Visible = True
                recordingmanager.flpBitRate.Visible = True

                With niNotify
                    .BalloonTipTitle = "Recording"
                    .BalloonTipText = strChannel & " started recording"
                    .ShowBalloonTip(1000)
                End With


                ttGeneric.SetToolTip(btnRecording, "Stop Recording")   ' change tooltip to user reflects what they are seeing onscreen

                recordingmanager.lblCurrentlyRecording.Text = Path.GetFileNameWithoutExtension(strFilename).Substring(16)
                recordingmanager.lblCurrentlyRecording.Visible = True
                getActiveConnectionAsThread()


            Catch ex As Exception

                MsgBox("Couldn't start Recording, check your Recording Folder!", MsgBoxStyle.OkOnly, strAppTitle)

            End Try

        Else

            MsgBox("Recording uses a connection for itself." & Environment.NewLine & Environment.NewLine &
                   "You currently have " & bytActiveCons & " active connections out of a maximum of " & bytSubConnections & "." & Environment.NewLine & Environment.NewLine &
                   "You don't have a free connection to record at this time." & Environment.NewLine & Environment.NewLine &
                   "Consider using the ""Record without playing"" option by right clicking the Channel.", MsgBoxStyle.OkOnly, strAppTitle)

        End If

    End Sub

    Public Sub stopRecording(strSource As String, strPostAction As String)

        Recorder.Stop()

        writeToRecordingLog("STOP", strSource)

        btnRecording.BackColor = Color.Transparent
        If blnQueuedItems = False Then
            Call sleepAllow()
        End If

        With niNotify
            .BalloonTipTitle = "Recording"
            .BalloonTipText = recordingmanager.lblCurrentlyRecording.Text & " stopped recording"
            .ShowBalloonTip(1000)
        End With

        recordingmanager.btnStopRecording.Visible = False   ' hides stop recording 
        recordingmanager.flpBitRate.Visible = False
        tmrRecordingTimer.Stop()

        tmrRecordingHeartbeat.Stop()

        blnRecordWarning = False

        imgRecordings.Visible = True

        If strPostAction <> "0" Then
            postActionHandler(strPostAction, recordingmanager.lblCurrentlyRecording.Text)
        End If

        recordingmanager.lblCurrentlyRecording.Tag = ""   ' no tag for the file we saved earlier
        recordingmanager.lblCurrentlyRecording.Text = ""   ' no name for the recording we are no longer recording
        recordingmanager.tbRecordingBitrate.Text = ""   ' nothing to show here
        recordingmanager.populateFileList()

        ttGeneric.SetToolTip(btnRecording, "Start Recording")   ' change tooltip to user reflects what they are seeing onscreen

        For i = 0 To 1

            arrCurrRecord(i) = Nothing

        Next

        getActiveConnectionAsThread()

    End Sub

    Public Sub postActionHandler(strPostAction, strCurrRecord)

        ' if 0 do nothing
        ' if 1 give user a warning and ask if they want to shut down
        ' if 2 shutdown the machine straight away
        ' if 3 put the machine to sleep straight away

        Select Case strPostAction
            Case "1"
                Call alerting.createAlert("R004", convertToFriendly(strCurrRecord))
            Case "2"

                ' Create a new instance of the Process class
                Dim shutdownProcess As Process = New Process()

                ' Set the file name and arguments for the process
                shutdownProcess.StartInfo.FileName = "shutdown"
                shutdownProcess.StartInfo.Arguments = "-s -t 10"
                shutdownProcess.StartInfo.UseShellExecute = False
                shutdownProcess.StartInfo.RedirectStandardOutput = True

                ' Start the process
                shutdownProcess.Start()

            Case "3"
                ' allow sleep first before putting the system to sleep

                sleepAllow()
                Application.SetSuspendState(PowerState.Suspend, True, False)
            Case Else

        End Select

    End Sub

    Public Sub preRecordingCheck(strURL As String)

        ' Prechecks are done to see whether we have a spare connection to facilitate the recording before it starts
        ' Most live streams are single connection streams that are run-limited meaning you can't record and watch
        ' at the same time. This code specifically ensures when that happens, we have the resource to do both
        ' It does this by checking how many connections are being used in relation to the max connections
        ' allowed by the subscription. If the current connections is max connections - 1, then we don't
        ' have a spare to record with, therefore the record option is not available

        Dim intActiveCons As Integer
        Dim strResponse As String
        Dim objResponse As JObject

        strResponse = Generic.getWebRequest(strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password)
        objResponse = JObject.Parse(strResponse)
        intActiveCons = Convert.ToByte(objResponse("user_info")("active_cons"))

        If intActiveCons + 1 <= bytSubConnections Then

            Dim strFilename As String
            Dim recMediaFile As Media

            strFilename = strTmpPath & "silkworm-pre-record-check" & ".mp4"
            recMediaFile = New Media(libVLC, New Uri(strURL), record_mp4_options & strFilename)
            Recorder.Play(recMediaFile)

            writeToRecordingLog("START", "PRE-REC")

            tmrPrecordCheck.Enabled = True
            tmrPrecordCheck.Start()

            lblPrecording.Visible = True

        End If

    End Sub

    Public Sub unattendedRecording(strURL As String, strChannel As String, strProgramme As String)

        ' I broke this out to stop attendedRecording from calling the quotaCheck when setting queued recordings

        Try

            Dim strFilename As String
            Dim strRecPath As String
            Dim recMediaFile As Media

            strFilename = getRecordingFilename(convertFromFriendly(strChannel), strProgramme)

            ' Make sure the Recording Folder ends in a directory separator (\ on Windows)
            strRecPath = My.Settings.recordingfolder & Path.DirectorySeparatorChar

            If strRecPath.Substring(0, 2) = "\\" Then
                strRecPath = strRecPath.Replace("\", "/")
            End If

            If My.Settings.recordingtype = "mp4" Then
                recMediaFile = New Media(libVLC, New Uri(strURL), record_mp4_options & strRecPath & strFilename & "}", ":sout-keep")
            Else
                recMediaFile = New Media(libVLC, New Uri(strURL), record_ts_options & strRecPath & strFilename & "}", ":sout-keep")
            End If

            recordingmanager.lblCurrentlyRecording.Tag = strFilename
            Recorder.Play(recMediaFile)    ' begin recording

            writeToRecordingLog("START", "SCHEDULE")

            sleepDisallow()

            tmrRecordingTimer.Start()

            tmrRecordingHeartbeat.Enabled = True   ' to show user its recording
            tmrRecordingHeartbeat.Start()
            recordingmanager.btnStopRecording.Visible = True
            recordingmanager.flpBitRate.Visible = True

            With niNotify
                .BalloonTipTitle = "Recording"
                .BalloonTipText = strChannel & " started recording"
                .ShowBalloonTip(1000)
            End With


            ttGeneric.SetToolTip(btnRecording, "Stop Recording")   ' change tooltip to user reflects what they are seeing onscreen

            recordingmanager.lblCurrentlyRecording.Text = Path.GetFileNameWithoutExtension(strFilename).Substring(16)
            recordingmanager.lblCurrentlyRecording.Visible = True

            getActiveConnectionAsThread()

        Catch ex As Exception

            MsgBox("Couldn't start Recording, check your Recording Folder!", MsgBoxStyle.OkOnly, strAppTitle)

        End Try

    End Sub

End Class
