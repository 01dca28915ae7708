Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ValvaTro.Generic
Imports LibVLCSharp.Shared
Imports System.Timers
Imports System.Text

Partial Public Class mainForm
    Inherits Form

    ''' <summary>
    ''' "0" means the selected row of lvStream. Any other value is a live stream id passed in
    ''' directly. Live plays at once, series first fetch their info and open seriesexplorer, and
    ''' movies open movieexplorer.
    ''' </summary>
    Public Sub channelClicked(strStreamId As String)

        Dim intPosSelected As Integer

        If strStreamId = "0" Then
            ' With "0", a row must be selected, because SelectedIndices.Item(0) throws on an empty
            ' selection.
            intPosSelected = lvStream.SelectedIndices.Item(0)
        End If

        ' Playback is stopped before anything else, so a new stream or an explorer dialog always
        ' starts from a stopped player.
        mediabuttons.stopPressed()

        Dim strEPGImgLoc As String
        Dim strStreamFromEPG As String
        Dim strUrl As String

        Select Case bytSelectedSource
            Case 1
                tbNowPlaying.Text = ""

                If strStreamId <> "0" Then
                    strStreamFromEPG = strStreamId
                Else
                    ' Live rows carry the stream_id in their Tag, as populateSearches sets it.
                    strStreamFromEPG = lvStream.Items(intPosSelected).Tag
                End If

                strUrl = generateURL(strAlphaURL, strStreamFromEPG, "")

                ' The channel icon comes from the cached live stream JSON. The first element whose
                ' stream_id matches is used.
                Dim jsonLive As JArray = JArray.Parse(StrLiveStream)

                For Each element In jsonLive

                    If element.SelectToken("stream_id") = strStreamFromEPG Then
                        strEPGImgLoc = element.SelectToken("stream_icon")
                        Exit For
                    End If

                Next

                ' Fetched before connectAndPlay, because connectAndPlay reads tbEPGNow.Text to
                ' build the media title.
                getNowNext(strStreamFromEPG)

                connectAndPlay(strUrl, strEPGImgLoc, "", 0)

                ' The Tag keeps the stream id, which swcFavourite_MouseClick sends as the
                ' favourite's id.
                tbNowPlaying.Tag = strStreamFromEPG

            Case 2
                ' Series always use the selected row, whatever strStreamId holds.
                intPosSelected = lvStream.SelectedIndices.Item(0)
                strStreamFromEPG = lvStream.Items(intPosSelected).Tag

                tbEPGNow.Text = ""
                tbEPGNext.Text = ""

                ' Kept in strSeriesSpecificData, which prepareSeriesOrVod parses later for the
                ' cover image.
                strSeriesSpecificData = getWebRequest(strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password & "&action=get_series_info&series_id=" & strStreamFromEPG)
                seriesexplorer.lblSeriesTitle.Tag = strStreamFromEPG

                seriesexplorer.ShowDialog()

            Case 3
                tbEPGNow.Text = ""
                tbEPGNext.Text = ""
                intPosSelected = lvStream.SelectedIndices.Item(0)
                ' A movie row's Tag is "<extension> <id>", which prepareSeriesOrVod later splits
                ' on the space.
                movieexplorer.lblMovieTitle.Tag = lvStream.Items(intPosSelected).Tag
                movieexplorer.lblMovieTitle.Text = lvStream.FocusedItem.Text
                movieexplorer.ShowDialog()

        End Select


    End Sub

    ''' <summary>
    ''' The request asks for two entries with limit=2. The first entry's title fills Now and the
    ''' second fills Next. Titles arrive as Base64 UTF-8 and are decoded. Any parse or decode error
    ''' is swallowed, which leaves the boxes empty or half filled.
    ''' </summary>
    Private Sub getNowNext(streamId As String)

        tbEPGNow.Text = ""
        tbEPGNext.Text = ""

        Dim strNowNext As String = Generic.getNowNext(strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password & "&action=get_short_epg&stream_id=" & streamId & "&limit=2")

        Try

            Dim jsonResult As List(Of JToken) = JObject.Parse(strNowNext).Children.ToList()
            ' The counter runs across every entry of every property and is never reset.
            Dim counter As SByte = 1

            For Each element As JProperty In jsonResult

                For Each subElement As JObject In element.Values

                    Dim title As String = subElement("title")

                    ' An empty title or "-" counts as no title and writes nothing.
                    If title <> "" And title <> "-" Then

                        If counter = 1 Then
                            tbEPGNow.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(title))
                        Else
                            tbEPGNext.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(title))
                        End If


                    End If

                    ' It also counts skipped entries. For entries ["", "News"], Now stays empty
                    ' and Next shows "News"; the second title does not move up into Now.
                    counter += 1

                Next

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' strTag must be "&lt;extension&gt; &lt;streamId&gt;". A tag without a space makes strSplit(1)
    ''' throw. timepos is a resume position, and 0 means play from the start.
    ''' </summary>
    Public Sub prepareSeriesOrVod(strTag As String, timepos As String, nowPlaying As String)

        Dim strSplit() As String = Split(strTag, " ")
        Dim extension As String = strSplit(0)
        Dim strStreamIdFromClick As String = strSplit(1)
        Dim strFullUrl As String = generateURL(strAlphaURL, strStreamIdFromClick, extension)
        Dim strImgLoc As String
        tbNowPlaying.Tag = strStreamIdFromClick

        If bytSelectedSource = 2 Then
            tbNowPlaying.Tag = strStreamIdFromClick
            ' tbEPGNext.Tag keeps the container extension of what is playing.
            tbEPGNext.Tag = strSplit(0)

            If nowPlaying = "" Then
                ' tbEPGNow.Tag gets the focused episode row's text from seriesexplorer.
                Dim rowSelected As Int32 = seriesexplorer.lvEpisodes.FocusedItem.Index
                tbEPGNow.Tag = seriesexplorer.lvEpisodes.Items(rowSelected).Text
                tbNowPlaying.Text = seriesexplorer.lvEpisodes.FocusedItem.Text
            Else
                tbNowPlaying.Text = nowPlaying
            End If


            ' The cover is looked up only when starting from 0. When resuming, strImgLoc stays
            ' Nothing, which equals "" in VB, so connectAndPlay hides the icon.
            If timepos = 0 Then

                ' Parses the series info that channelClicked stored and reads info.cover.
                Dim jsonSeries As JObject = JObject.Parse(strSeriesSpecificData)

                Dim seriesInfo As JToken = jsonSeries("info")

                strImgLoc = seriesInfo("cover")

            End If

        Else

            tbNowPlaying.Tag = strStreamIdFromClick
            tbEPGNext.Tag = strSplit(0)

            If nowPlaying = "" Then
                tbNowPlaying.Text = lvStream.FocusedItem.Text
            Else
                tbNowPlaying.Text = nowPlaying
            End If


            ' The movie icon comes from the cached VOD JSON. The first element whose stream_id
            ' matches is used.
            Dim jsonVod As JArray = JArray.Parse(strVodStream)

            For Each element In jsonVod

                If element.SelectToken("stream_id") = strStreamIdFromClick Then
                    strImgLoc = element.SelectToken("stream_icon")
                    Exit For
                End If

            Next

        End If

        ' bookmarkPos is a field that changes only when timepos > 0. With 0, the value it already
        ' holds is passed on.
        If timepos > 0 Then
            bookmarkPos = CLng(timepos)
        End If

        connectAndPlay(strFullUrl, strImgLoc, strSplit(0), bookmarkPos)


    End Sub

    ''' <summary>
    ''' Builds the title shown for the media, sets or hides the icon, starts LibVLC playback, and
    ''' shows the connecting spinner.
    ''' </summary>
    Public Sub connectAndPlay(strUrl As String, strImgLoc As String, strExt As String, strPos As String)

        Dim strNowPlaying As String

        Select Case bytSelectedSource
            Case 1

                Dim strChannelSelected As String

                ' The channel name comes from whichever list has focus: the main list, the EPG
                ' grid or the EPG search. If none has focus, the name stays Nothing and the box is
                ' emptied.
                If lvStream.Focused Then
                    strChannelSelected = lvStream.FocusedItem.Text
                ElseIf EPG.lvChannels.Focused Then
                    strChannelSelected = EPG.lvChannels.FocusedItem.Text
                ElseIf epgsearch.lvChannels.Focused Then
                    strChannelSelected = epgsearch.lvChannels.FocusedItem.Text
                End If

                tbNowPlaying.Text = strChannelSelected
                ' The PictureBox shows this image if loading ImageLocation fails.
                imgChannelIcon.ErrorImage = My.Resources.tv_live

                ' With a programme known, the title reads, for example, "Channel A (News at Six)".
                ' Otherwise it is the channel name alone.
                If tbEPGNow.Text <> "" Then
                    strNowPlaying = tbNowPlaying.Text & " (" & tbEPGNow.Text & ")"
                Else
                    strNowPlaying = tbNowPlaying.Text
                End If

            ' For series and movies, prepareSeriesOrVod has already filled tbNowPlaying.Text.
            Case 2
                strNowPlaying = tbNowPlaying.Text
            Case 3
                strNowPlaying = tbNowPlaying.Text
        End Select

        ' An empty value, "-", or Nothing (equal to "" in VB) hides the icon.
        If strImgLoc = "" Or strImgLoc = "-" Then
            imgChannelIcon.Visible = False
        Else
            imgChannelIcon.ImageLocation = strImgLoc
            imgChannelIcon.Visible = True
        End If


        tbResolution.Text = ""
        tbFPS.Text = ""

        ' New Uri throws UriFormatException on a malformed URL, before any playback starts.
        Dim myMedia As Media = New Media(libVLC, New Uri(strUrl))
        myMedia.SetMeta(MetadataType.Title, strNowPlaying)
        Player.Play(myMedia)
        ' The player holds its own reference to the media.
        myMedia.Dispose()

        ' Set after Play returns. btnStop_MouseClick also accepts a stop while this label reads
        ' "CONNECTING...".
        lblConnecting.Visible = True
        spnConnectingSpinner.Spinning = True
        spnConnectingSpinner.Visible = True
        lblConnecting.Text = "CONNECTING..."
        blnIsConnecting = True
        ' Cleared so that, for live streams, rewind and forward stay blocked by the source check.
        blnPlayingRecording = False

    End Sub

    ''' <summary>
    ''' Plays a recording file. The flag set at the end allows rewind and forward even while the
    ''' live mode is selected.
    ''' </summary>
    Public Sub playRecording(strFiletoPlay As String, strJustFileName As String)

        Player.[Stop]()

        ' The Using block disposes the Media once Play has it, as connectAndPlay does by an
        ' explicit Dispose.
        Using myMedia As New Media(libVLC, New Uri(strFiletoPlay))
            Player.Play(myMedia)
        End Using

        ' Its Elapsed event runs CrntTimeTimer_Tick, as wired in mainForm_Load.
        tmrPlayingTimer.Start()

        setEnd()

        tbNowPlaying.Text = strJustFileName

        blnPlayingRecording = True

    End Sub

    Private Sub lvStream_MouseClick(sender As Object, e As MouseEventArgs) Handles lvStream.MouseClick
        If e.Button = MouseButtons.Left Then

            ' Playback is offered only after login, and "0" tells channelClicked to use the
            ' selected row.
            If blnLoggedIn = True Then

                channelClicked("0")

            Else

                MsgBox("You are not logged in, restart the app and try again or check support", vbApplicationModal, strAppTitle)

            End If

        End If
    End Sub

    Private Sub btnPlayPause_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPlayPause.MouseClick
        If e.Button = MouseButtons.Left Then
            mediabuttons.Play()
        End If
    End Sub


    Private Sub btnStop_MouseClick(sender As Object, e As MouseEventArgs) Handles btnStop.MouseClick
        ' Stop is allowed while a media is loaded or while still connecting. Both sides of Or are
        ' evaluated.
        If e.Button = MouseButtons.Left And (Player.Media IsNot Nothing Or lblConnecting.Text = "CONNECTING...") Then
            mediabuttons.stopPressed()
        End If
    End Sub

    Private Sub btnRewind_MouseClick(sender As Object, e As MouseEventArgs) Handles btnRewind.MouseClick
        ' AndAlso checks Player.Media before it is used. Rewind works for series, movies and
        ' recordings, but not for live streams.
        If e.Button = MouseButtons.Left _
            AndAlso Player.Media IsNot Nothing _
            AndAlso (bytSelectedSource > 1 Or blnPlayingRecording = True) Then
            mediabuttons.rewindPressed()
        End If
    End Sub

    Private Sub btnFastForward_MouseClick(sender As Object, e As MouseEventArgs) Handles btnFastForward.MouseClick
        ' Forward needs more than 10 s left, in milliseconds. With a duration of 60000 and a time
        ' of 55000, 60000 > 65000 is false, so nothing happens.
        If e.Button = MouseButtons.Left _
            AndAlso Player.Media IsNot Nothing _
            AndAlso Player.Media.Duration > Player.Time() + 10000 _
            AndAlso (bytSelectedSource > 1 Or blnPlayingRecording = True) Then
            mediabuttons.fastForwardPressed()
        End If
    End Sub

    Private Sub btnToggleMute_MouseClick(sender As Object, e As MouseEventArgs) Handles btnToggleMute.MouseClick
        If e.Button = MouseButtons.Left Then
            mediabuttons.mutePressed()
        End If
    End Sub

    ''' <summary>
    ''' Fires on every change, including the value restored in mainForm_Shown.
    ''' </summary>
    Private Sub trkVolume_ValueChanged() Handles trkVolume.ValueChanged
        mediabuttons.volumeChanged()
    End Sub

    ''' <summary>
    ''' The timers expose Elapsed, so they are System.Timers timers whose handlers run off the UI
    ''' thread. mainForm_Shown turns off cross-thread checks for this.
    ''' </summary>
    Private Sub mainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddHandler tmrPlayingTimer.Elapsed, AddressOf CrntTimeTimer_Tick
        AddHandler tmrFullscreenTimer.Elapsed, AddressOf FullScreenTimer_Tick
        ' Attached once here, so each Playing event runs Player_Playing once.
        AddHandler Player.Playing, AddressOf Player_Playing

        tmrRecordingTimer.Stop()
        btnRecording.BackColor = Color.Transparent

    End Sub

    ''' <summary>
    ''' Keeps the JSON elements whose name contains searchCriteria, case-insensitive. "MAIN" fills
    ''' lvStream and "ADDM" fills addmanual. The Tag holds the stream_id for live, the series_id for
    ''' series, and "&lt;extension&gt; &lt;id&gt;" for movies.
    ''' </summary>
    Public Sub populateSearches(dataToSearch As String, searchCriteria As String, sender As String)

        ' Nothing or an empty string skips filtering without clearing the list. Only the count
        ' label and the column width are updated.
        If dataToSearch <> vbNullString Then
            Dim resultArray As JArray = JArray.Parse(dataToSearch)
            Dim strJsonStreamName As String
            Cursor.Current = Cursors.WaitCursor

            If sender = "MAIN" Then
                lvStream.Items.Clear()
            ElseIf sender = "ADDM" Then
                addmanual.lvChannels.Items.Clear()
            End If

            For Each element In resultArray

                Try

                    strJsonStreamName = element.SelectToken("name")

                    ' An empty name becomes "0", so it matches only criteria such as "0" or an
                    ' empty string.
                    If strJsonStreamName = "" Then
                        strJsonStreamName = "0"
                    Else
                        strJsonStreamName = strJsonStreamName.ToLower()
                    End If

                Catch ex As Exception

                End Try

                ' Search criteria
                If strJsonStreamName.Contains(searchCriteria.ToLower()) Then

                    ' Only live results honour "ADDM". Series and movie results always go to
                    ' lvStream.
                    Select Case bytSelectedSource

                        Case 1
                            If sender = "MAIN" Then
                                lvStream.Items.Add(element.SelectToken("name")).Tag = element.SelectToken("stream_id")
                            Else
                                addmanual.lvChannels.Items.Add(element.SelectToken("name")).Tag = element.SelectToken("stream_id")
                            End If

                        Case 2
                            lvStream.Items.Add(element.SelectToken("name")).Tag = element.SelectToken("series_id")

                        Case 3
                            Dim ext As String = element.SelectToken("container_extension")
                            Dim strId As String = element.SelectToken("stream_id")
                            lvStream.Items.Add(element.SelectToken("name")).Tag = (ext & " " & strId)

                    End Select

                End If

            Next

        End If

        Select Case bytSelectedSource
            Case 1
                lblChannels.Text = "Channels: " & lvStream.Items.Count
            Case 2
                lblChannels.Text = "Shows: " & lvStream.Items.Count
            Case 3
                lblChannels.Text = "Movies: " & lvStream.Items.Count
        End Select

        If sender = "MAIN" Then
            lvStream.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            ' Column 0 takes the list width less 4 px and a scrollbar. A width of 300 with a 17 px
            ' scrollbar gives 279.
            lvStream.Columns(0).Width = lvStream.Width - 4 - SystemInformation.VerticalScrollBarWidth
        Else
            addmanual.lvChannels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            addmanual.lvChannels.Columns(0).Width = addmanual.lvChannels.Width - 4 - SystemInformation.VerticalScrollBarWidth
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub VideoView_KeyUp(sender As Object, e As KeyEventArgs) Handles VideoView.KeyUp

        ' Escape toggles fullscreen and Space toggles play/pause, as the buttons do.
        If e.KeyCode = Keys.Escape Then
            mediabuttons.Fullscreen()
        ElseIf e.KeyCode = Keys.Space Then
            mediabuttons.Play()
        End If

    End Sub

    Private Sub VideoView_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles VideoView.MouseDoubleClick

        If e.Button = MouseButtons.Left Then
            mediabuttons.Fullscreen()
        End If

    End Sub

    Private Sub btnPopOut_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPopOut.MouseClick
        ' Not binds looser than =, so this reads as IsPlaying. Pop-out works only during playback.
        If e.Button = MouseButtons.Left And Not Player.IsPlaying = False Then
            mediabuttons.popOutPressed()
        End If
    End Sub

    ' Mono pairs two clicks into a double-click only at the same point of the control, and the first
    ' click's border change below moves the video under the pointer; Windows pairs them on the screen,
    ' so under Mono alone a second click soon after, near the first, is taken as the double-click.
    Private dteLastVideoClick As Date, ptLastVideoClick As Point

    ''' <summary>
    ''' In pop-out mode, a single click toggles the window border between none and sizable. The time
    ''' and screen point are stored only after a toggle.
    ''' </summary>
    Private Sub VideoView_MouseClick(sender As Object, e As MouseEventArgs) Handles VideoView.MouseClick
        If e.Button = MouseButtons.Left And blnIsPoppedOut = True Then

            ' Type.GetType("Mono.Runtime") returns a type only under Mono. The hit area is
            ' DoubleClickSize centred on the last click. With 4×4, it is the 4×4 square starting 2
            ' px up and left.
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso (Now - dteLastVideoClick).TotalMilliseconds < SystemInformation.DoubleClickTime AndAlso
                New Rectangle(ptLastVideoClick - New Size(SystemInformation.DoubleClickSize.Width \ 2, SystemInformation.DoubleClickSize.Height \ 2), SystemInformation.DoubleClickSize).Contains(Cursor.Position) Then
                ' A double-click is handled without toggling the border and without storing a new
                ' click.
                VideoView_MouseDoubleClick(sender, e)
                Return
            End If
            If fullScreenForm.FormBorderStyle = FormBorderStyle.None Then
                fullScreenForm.FormBorderStyle = FormBorderStyle.Sizable
            Else
                fullScreenForm.FormBorderStyle = FormBorderStyle.None
            End If
            dteLastVideoClick = Now
            ptLastVideoClick = Cursor.Position

        End If

    End Sub

    ''' <summary>
    ''' Closes down in order: diagnostics cleanup, the fullscreen form, the timers and the player,
    ''' then the form is disposed and the application exits.
    ''' </summary>
    Private Sub mainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        SplashScreen.diagnosticCleanup()
        fullScreenForm.Dispose()
        tmrTaskTimer.Stop()
        tmrClockTimer.Stop()
        tmrCastingTimer.Stop()
        ' Under Mono, LibVLC's thread that raised Player.Playing counts as a foreground thread and
        ' the process waits for it to end: the playback stops here, as the end of the process does on Windows.
        Player.Stop()

        Me.Dispose()
        ' Application.Exit ends the message loops of all open forms.
        Application.Exit()

    End Sub

    Private Sub btnMediaSettings_MouseClick(sender As Object, e As MouseEventArgs) Handles btnMediaSettings.MouseClick
        ' Media settings open only during playback.
        If e.Button = MouseButtons.Left And Player.IsPlaying = True Then
            playersettings.ShowDialog()
        End If
    End Sub

    Private Sub btnFullScreen_MouseClick(sender As Object, e As MouseEventArgs) Handles btnFullScreen.MouseClick
        If e.Button = MouseButtons.Left Then
            mediabuttons.Fullscreen()
        End If
    End Sub

    Private Sub btnSearch_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSearch.MouseClick
        If e.Button = MouseButtons.Left Then
            ' searchform sets strSearchCrit. An empty value leaves the list as it is.
            searchform.ShowDialog()

            If strSearchCrit <> "" Then
                Select Case bytSelectedSource
                    Case 1
                        populateSearches(StrLiveStream, strSearchCrit, "MAIN")
                    Case 2
                        populateSearches(strSeriesStream, strSearchCrit, "MAIN")
                    Case 3
                        populateSearches(strVodStream, strSearchCrit, "MAIN")
                End Select
            End If

        End If
    End Sub

    ''' <summary>
    ''' Stores the user's favourite, lock and hide rows in the default instance's strFavourites,
    ''' which isLockedOrHidden reads. Call it again after a change to refresh the cache.
    ''' </summary>
    Public Shared Sub getFaveLockHide()

        Dim url As String = strSitePath & "/silkworm/php/getuserdata.php?username=" & My.Settings.username

        My.Forms.mainForm.strFavourites = getWebRequest(url)

    End Sub
    ''' <summary>
    ''' "*" matches type H or L, and any other value matches that type exactly. For rows
    ''' [{optionid:"12",optiontype:"L"}], ("12","*") and ("12","L") give True, while ("12","H")
    ''' gives False. "[]" or Nothing gives False without parsing.
    ''' </summary>
    Public Function isLockedOrHidden(strId As String, strType As String) As Object

        If strFavourites <> "[]" AndAlso strFavourites <> vbNullString Then

            Dim jsonRet As JArray = JArray.Parse(strFavourites)

            For Each element In jsonRet

                If strType = "*" Then
                    If element.SelectToken("optionid") = strId And (element.SelectToken("optiontype") = "H" Or element.SelectToken("optiontype") = "L") Then
                        Return True
                    End If
                Else
                    If element.SelectToken("optionid") = strId And element.SelectToken("optiontype") = strType Then
                        Return True
                    End If
                End If


            Next

            Return False

        End If

        Return False

    End Function

    ''' <summary>
    ''' Adds the row on the server with the name made friendly. strFavourites is not refreshed here.
    ''' Only type "F" shows a balloon.
    ''' </summary>
    Public Sub addFavourite(strId As String, strType As String, strName As String, blnShowNotification As Boolean)

        Dim url As String = strSitePath & "/silkworm/php/adduserdata.php?username=" & My.Settings.username & "&id=" & strId & "&type=" & strType & "&name=" & convertToFriendly(strName)

        getWebRequest(url)

        If blnShowNotification = True And strType = "F" Then
            niNotify.BalloonTipTitle = "Favourites"
            niNotify.BalloonTipText = strName & " added to Favourites"
            niNotify.ShowBalloonTip(1000)
        End If

    End Sub
    Public Sub delFavourite(strId As String, strType As String, strName As String, blnShowNotification As Boolean)

        ' Removal is keyed by id and type alone; the name is used only in the balloon.
        Dim url As String = strSitePath & "/silkworm/php/deluserdata.php?username=" & My.Settings.username & "&id=" & strId & "&type=" & strType

        getWebRequest(url)

        If blnShowNotification = True And strType = "F" Then
            niNotify.BalloonTipTitle = "Favourites"
            niNotify.BalloonTipText = strName & " removed from Favourites"
            niNotify.ShowBalloonTip(1000)
        End If

    End Sub

    Private Sub swcFavourite_MouseClick(sender As Object, e As MouseEventArgs) Handles swcFavourite.MouseClick

        If e.Button = MouseButtons.Left Then

            ' Checked already holds the new state. The Else branch covers both an unchecked switch
            ' and an empty Now Playing box.
            If swcFavourite.Checked = True AndAlso tbNowPlaying.Text <> "" Then
                addFavourite(tbNowPlaying.Tag, "F", tbNowPlaying.Text, True)
                ' While the FAV category is shown, the visible list is edited locally to match,
                ' instead of being fetched again.
                If Not lvCategory.FocusedItem Is Nothing Then
                    If lvCategory.Items(lvCategory.FocusedItem.Index).Tag = "FAV" Then
                        lvStream.Items.Add(tbNowPlaying.Text).Tag = tbNowPlaying.Tag
                    End If
                End If
            Else
                delFavourite(tbNowPlaying.Tag, "F", tbNowPlaying.Text, True)
                If Not lvCategory.FocusedItem Is Nothing Then
                    If lvCategory.Items(lvCategory.FocusedItem.Index).Tag = "FAV" Then
                        If Not IsNothing(lvStream.FocusedItem) Then
                            lvStream.Items.Remove(lvStream.Items(lvStream.FocusedItem.Index))
                        Else
                            ' ListViewItem.ToString includes the item text, so rows whose text
                            ' contains the playing name match.
                            For Each si In lvStream.Items
                                If si.ToString.Contains(tbNowPlaying.Text) Then
                                    lvStream.Items.Remove(si)
                                End If
                            Next
                        End If

                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Type "S" for series (source 2) and "V" for anything else. The result goes into the default
    ''' instance's strWatchlist, which isWatchlist reads.
    ''' </summary>
    Public Shared Sub getWatchlist()

        Dim strSourceType As String

        If My.Forms.mainForm.bytSelectedSource = 2 Then
            strSourceType = "S"
        Else
            strSourceType = "V"
        End If

        Dim url As String = strSitePath & "/silkworm/php/getwatchlist.php?username=" & My.Settings.username & "&type=" & strSourceType

        My.Forms.mainForm.strWatchlist = getWebRequest(url)

    End Sub

    ''' <summary>
    ''' Matches streamid and a watchtype for the current source. With source 3, a row
    ''' {streamid:"7",watchtype:"V"} makes isWatchlist("7") True. "[]" or Nothing gives False.
    ''' </summary>
    Public Function isWatchlist(strId As String) As Object

        Dim strType As String

        If bytSelectedSource = 2 Then
            strType = "S"
        Else
            strType = "V"
        End If

        If strWatchlist <> "[]" AndAlso strWatchlist <> vbNullString Then

            Dim jsonRet As JArray = JArray.Parse(strWatchlist)

            For Each element In jsonRet

                If element.SelectToken("streamid") = strId And element.SelectToken("watchtype") = strType Then
                    Return True
                End If

            Next

            Return False

        End If

        Return False

    End Function

    Public Sub addWatchlist(strId As String, strType As String, strName As String, blnShowNotification As Boolean)

        ' The server gets the caller's strType. The balloon wording depends on bytSelectedSource
        ' instead.
        Dim url As String = strSitePath & "/silkworm/php/addwatchlist.php?username=" & My.Settings.username & "&id=" & strId & "&type=" & strType & "&name=" & convertToFriendly(strName)

        getWebRequest(url)

        If blnShowNotification = True Then

            Dim Seriesmovie As String

            If bytSelectedSource = 2 Then
                Seriesmovie = "Series"
            Else
                Seriesmovie = "Movie"
            End If

            niNotify.BalloonTipTitle = "Watchlist"
            niNotify.BalloonTipText = strName & " added to " & Seriesmovie & " Watchlist"
            niNotify.ShowBalloonTip(1000)
        End If

    End Sub

End Class
