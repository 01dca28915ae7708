' Shows one series from the JSON in mainForm.strSeriesSpecificData: title, plot, genre, cover and
' one button for each season numbered above zero. A season button fills the episode list from the
' "episodes" object keyed by that season number, and each item's Tag holds "extension id". The
' season shown is kept in rtbEpisodePlot.Tag, which setButton reads for the playlist button label
' and updateEpisodePlot reads to find the selected episode's plot. Double-clicking an episode
' hands it to mainForm for playback, the playlist button adds the selected episodes or the whole
' season, and the switch adds or removes the series from the watchlist under lblSeriesTitle.Tag.
Imports System.ComponentModel
Imports Newtonsoft.Json.Linq
Public Class seriesexplorer
    ''' <summary>
    ''' Runs on every Shown event. In VB a string compared with Nothing equals an empty string, so
    ''' empty series data also skips all the work.
    ''' </summary>
    Private Sub seriesexplorer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' See if all the data is there
        If mainForm.strSeriesSpecificData <> Nothing Then
            ' Has the series already been set?
            Dim joSeries = JObject.Parse(mainForm.strSeriesSpecificData)
            Dim infojson = joSeries.SelectToken("info")
            Dim strSeason As String
            Dim seasonjson = joSeries.SelectToken("seasons")
            ' The form is rebuilt only when the series data differs from the data it was last built
            ' from. Otherwise the season buttons, episode list and selection stay as they were.
            If tbSeriesDescription.Tag <> mainForm.strSeriesSpecificData Then
                ' Storing the raw JSON here is what lets the comparison above skip the rebuild the
                ' next time the form is shown.
                tbSeriesDescription.Tag = mainForm.strSeriesSpecificData
                flpSeasons.Controls.Clear()
                lvEpisodes.Items.Clear()
                lblEpisodes.Text = "Episodes"
                rtbEpisodePlot.Text = Nothing
                lblSeriesTitle.Text = infojson.Item("name")
                tbSeriesDescription.Text = infojson.Item("plot")
                ' The genre label is hidden when the genre is empty rather than showing a bare
                ' "Genre: ".
                If infojson.Item("genre") <> "" Then
                    lblGenre.Text = "Genre: " & infojson.Item("genre").ToString
                    lblGenre.Visible = True
                Else
                    lblGenre.Visible = False
                End If
                For Each season As JToken In seasonjson.AsEnumerable()
                    strSeason = season.Item("season_number")
                    ' The string is converted to a number for this test, so a season_number of "0"
                    ' gets no button.
                    If strSeason > 0 Then
                        Dim mbutt As New ReaLTaiizor.Controls.MaterialButton
                        ' The Tag carries the season number as a string, and seasonButtonClicked
                        ' uses it as the key into "episodes".
                        mbutt.Tag = strSeason
                        mbutt.Text = "Season " & strSeason
                        mbutt.Visible = True
                        AddHandler mbutt.Click, AddressOf seasonButtonClicked
                        flpSeasons.Controls.Add(mbutt)
                    End If
                Next
                lblSeriesTitle.Text = infojson.Item("name")
                tbSeriesDescription.Text = infojson.Item("plot")
                imgSeriesImage.ImageLocation = infojson.Item("cover")
                ' Keeps the series cover as a fallback that imgSeriesImage_LoadCompleted can
                ' reload after a season cover has replaced ImageLocation.
                imgSeriesImage.Tag = imgSeriesImage.ImageLocation
                If mainForm.isWatchlist(lblSeriesTitle.Tag) Then
                    swcWatchList.Checked = True
                Else
                    swcWatchList.Checked = False
                End If
                ' The episode list was just cleared, so this disables the playlist button until a
                ' season is picked.
                setButton()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared Click handler for every season button; sender is the button that was clicked.
    ''' </summary>
    Public Sub seasonButtonClicked(sender As Object, e As EventArgs)
        Dim mbutt As ReaLTaiizor.Controls.MaterialButton = sender
        Cursor.Current = Cursors.WaitCursor
        lvEpisodes.Items.Clear()
        Dim strSeason As String = mbutt.Tag
        rtbEpisodePlot.Tag = strSeason ' We stick the season # in here for now to look up the episode plot
        rtbEpisodePlot.Text = Nothing
        Dim joSeries = JObject.Parse(mainForm.strSeriesSpecificData)
        Dim seasonjson = joSeries.SelectToken("seasons")
        Dim episodesjson = joSeries.SelectToken("episodes")
        Dim infojson = joSeries.SelectToken("info")
        Dim strExtension As String


        ' Uses the first matching season's own cover if it has one and the series cover otherwise.
        ' Either branch ends the loop.
        For Each season As JToken In seasonjson.AsEnumerable()
            If season.Item("season_number") = strSeason Then
                If season.Item("cover") <> "" Then
                    imgSeriesImage.Visible = True
                    imgSeriesImage.ImageLocation = season.Item("cover")
                    Exit For
                Else
                    imgSeriesImage.ImageLocation = infojson.Item("cover")
                    Exit For
                End If
            End If
        Next

        ' Any exception while reading the episodes is swallowed, and the list keeps whatever items
        ' were added before it.
        Try
            ' The "episodes" object is keyed by season number, so clicking the "Season 2" button
            ' reads the array under "2".
            Dim episodeToken As JToken = episodesjson.Item(strSeason)
            If episodeToken IsNot Nothing Then
                For Each episode As JToken In episodeToken.AsEnumerable()
                    Dim name As JToken = episode.Item("title")
                    Dim id As JToken = episode.Item("id")
                    strExtension = episode.Item("container_extension")

                    ' For extension "mkv" and id 1234 the Tag becomes "mkv 1234". addToPlaylist
                    ' and updateEpisodePlot split it on the space, reading index 0 as the
                    ' extension and index 1 as the id.
                    lvEpisodes.Items.Add(name).Tag = strExtension.ToString & " " & id.ToString
                Next
            End If
        Catch ex As Exception
        End Try
        lvEpisodes.Sort()
        lvEpisodes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ' Widens the single title column to the list width, less the scrollbar width and 4 pixels.
        lvEpisodes.Columns(0).Width = lvEpisodes.Width - 4 - SystemInformation.VerticalScrollBarWidth
        lblEpisodes.Text = "Episodes: " & lvEpisodes.Items.Count
        ' setButton sets Tag "0" for btnPlaylist_MouseClick to add the whole season, "1" to add
        ' only the selected episodes.
        setButton()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub seriesexplorer_Up(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub imgSeriesImage_LoadCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles imgSeriesImage.LoadCompleted
        ' If the loaded image is 16 pixels wide and was not the series cover, the cover kept in
        ' Tag is loaded instead. Once ImageLocation equals Tag this cannot repeat.
        If imgSeriesImage.Image.Size.Width = 16 AndAlso imgSeriesImage.ImageLocation <> imgSeriesImage.Tag Then
            imgSeriesImage.ImageLocation = imgSeriesImage.Tag
        End If
    End Sub
    Private Sub lvEpisodes_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvEpisodes.MouseDoubleClick
        If e.Button = MouseButtons.Left Then
            ' Takes the focused item, not the selection, as the episode to play.
            Dim intLine As Integer = lvEpisodes.FocusedItem.Index
            mediabuttons.stopPressed()
            mainForm.tbEPGNow.Text = ""
            mainForm.tbEPGNext.Text = ""

            ' Passes the "extension id" Tag, 0 and the title, then closes both channelmanager and
            ' this form.
            mainForm.prepareSeriesOrVod(lvEpisodes.Items(intLine).Tag, 0, lvEpisodes.Items(intLine).Text)
            channelmanager.Close()
            Me.Close()
        End If
    End Sub
    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Private Sub swcWatchList_MouseClick(sender As Object, e As MouseEventArgs) Handles swcWatchList.MouseClick
        If e.Button = MouseButtons.Left Then
            If swcWatchList.Checked Then
                ' "S" marks a series entry. After the change, the watchlist is reloaded and the
                ' main form's bookmark icon is shown only if bookmarks or a watchlist exist.
                mainForm.addWatchlist(lblSeriesTitle.Tag, "S", lblSeriesTitle.Text, True)
            Else
                mainForm.delWatchlist(lblSeriesTitle.Tag, "S", lblSeriesTitle.Text, True)
            End If
            mainForm.getWatchlist()
            mainForm.imgBookmark.Visible = mainForm.areBookmarksOrWatchlist
        End If
    End Sub
    ''' <summary>
    ''' Handles SelectedIndexChanged event on the Episodes listview
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub lvEpisodes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvEpisodes.SelectedIndexChanged
        setButton()
    End Sub
    ''' <summary>
    ''' Sets the behavior of btnPlaylist: when episodes are selected adds selected items; otherwise adds all items
    ''' </summary>
    Private Sub setButton()
        If lvEpisodes.Items.Count = 0 Then
            btnPlaylist.Text = "Playlist"
            btnPlaylist.Enabled = False
        Else
            If lvEpisodes.SelectedItems.Count > 0 Then
                btnPlaylist.Text = "Add selected to Playlist"
                btnPlaylist.Refresh()
                btnPlaylist.Tag = "1"
                btnPlaylist.Enabled = True
            Else
                ' rtbEpisodePlot.Tag holds the season shown.
                btnPlaylist.Text = "Add Season " & rtbEpisodePlot.Tag & " to Playlist"
                btnPlaylist.Refresh()
                btnPlaylist.Tag = "0"
                btnPlaylist.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles button click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnPlaylist_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPlaylist.MouseClick
        If e.Button = MouseButtons.Left Then
            ' Tag "0" means nothing was selected. Every item is selected for a moment because
            ' addToPlaylist reads only the selected items, then the selection is cleared. Clearing
            ' it raises SelectedIndexChanged, which calls setButton again.
            If btnPlaylist.Tag = "0" Then
                ' Nothing selected, so add all to playlist following rear button logic
                For i As Integer = 0 To lvEpisodes.Items.Count - 1 Step +1
                    lvEpisodes.Items(i).Selected = True
                Next
                addToPlaylist()
                For i As Integer = 0 To lvEpisodes.Items.Count - 1 Step +1
                    lvEpisodes.Items(i).Selected = False
                Next
                MsgBox("Playlist updated", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            Else
                addToPlaylist()
                MsgBox("Playlist updated", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds all selected episodes to playlist
    ''' </summary>
    Private Sub addToPlaylist()
        Dim slivItems As ListView.SelectedListViewItemCollection = lvEpisodes.SelectedItems
        Dim arrTag(1)
        For intItem As Integer = 0 To slivItems.Count - 1 Step +1
            ' Split replaces the array on each pass, and index 1 (id) and index 0 (extension) are
            ' passed to playlist.addToPlaylist in that order.
            arrTag = Split(slivItems(intItem).Tag)
            playlist.addToPlaylist("S", slivItems(intItem).Text, arrTag(1), arrTag(0))
        Next
        ' The main form's playlist icon is shown even when no item was selected.
        mainForm.imgPlaylist.Visible = True
    End Sub
    Private Sub lvEpisodes_MouseClick(sender As Object, e As MouseEventArgs) Handles lvEpisodes.MouseClick
        If e.Button = MouseButtons.Left Then
            updateEpisodePlot()
        End If
    End Sub
    Private Sub updateEpisodePlot()
        ' A plot is shown only when exactly one episode is selected. It is found in the season
        ' kept in rtbEpisodePlot.Tag by matching the id taken from the item's Tag.
        If lvEpisodes.SelectedItems.Count = 1 Then
            Dim intLine As Integer = lvEpisodes.FocusedItem.Index
            Dim episodesjson = JObject.Parse(mainForm.strSeriesSpecificData).SelectToken("episodes").Item(rtbEpisodePlot.Tag)
            Dim arrTag() As String = Split(lvEpisodes.Items(intLine).Tag, " ")
            If episodesjson IsNot Nothing Then
                For Each episode As JToken In episodesjson.AsEnumerable()
                    ' Each episode that does not match blanks the text until a match is found and
                    ' ends the loop. If no episode matches, the text stays blank.
                    If episode.Item("id") = arrTag(1) Then
                        rtbEpisodePlot.Text = episode.Item("info").Item("plot")
                        Exit For
                    Else
                        rtbEpisodePlot.Text = ""
                    End If
                Next
            End If
        End If
    End Sub
    Private Sub lvEpisodes_KeyUp(sender As Object, e As KeyEventArgs) Handles lvEpisodes.KeyUp
        ' These keys move the selection, so the plot is refreshed once the key is released.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Home Or e.KeyCode = Keys.End Then
            updateEpisodePlot()
        End If
    End Sub
End Class
