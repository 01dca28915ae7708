Imports System.Windows.Forms.ListView
Imports Newtonsoft.Json.Linq
''' <summary>
''' Form for managing live-TV favourites, locks and hides, and series or movie bookmarks and
''' watchlists. It works on lists and data held by mainForm and sends each change back through
''' mainForm's methods.
''' </summary>
Public Class channelmanager
    ''' <summary>
    ''' Set by any lock, hide, unhide, unlock or unfavourite action. When it is True, FormClosed
    ''' rebuilds mainForm's category and stream lists so they show the new state. It is reset only
    ''' when the favourites tab is loaded again.
    ''' </summary>
    Dim hasHiddenOrUnhidden As Boolean = False

    ''' <summary>
    ''' Enables only the tab that fits the source selected on mainForm and empties the other tab's
    ''' lists. It then loads the tab that is currently selected, chosen by that page's TabIndex: 0
    ''' loads the favourite/lock/hide lists, and any other value loads bookmarks and watchlist.
    ''' </summary>
    Private Sub channelmanager_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Repaints the form before the slow list loading starts, so the window does not show half
        ' drawn.
        Update()
        If mainForm.bytSelectedSource = 1 Then
            'Live TV Channels
            tabFaveLockHide.Enabled = True
            tabBookmark.Enabled = False
            lvBookmarks.Items.Clear()
            lvWatchlist.Items.Clear()
        Else
            'Series or Movies
            tabBookmark.Enabled = True
            tabFaveLockHide.Enabled = False
            lvCategory.Items.Clear()
            lvChannels.Items.Clear()
            lvLockHide.Items.Clear()
            lvFavourites.Items.Clear()
        End If
        If tbcTabs.SelectedTab.TabIndex = 0 Then
            selectFaveLockHide()
        Else
            selectBookmarksWatchlist()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the four live lists from scratch and clears the changed flag, because the lists now
    ''' match the stored state again. The lists are emptied first because the fill helpers add to
    ''' them.
    ''' </summary>
    Private Sub selectFaveLockHide()
        Update()
        hasHiddenOrUnhidden = False
        ' The wait cursor stays on until the end of this method, while all three fill calls run on
        ' the UI thread.
        Cursor.Current = Cursors.WaitCursor
        lvCategory.Items.Clear()
        lvChannels.Items.Clear()
        lvLockHide.Items.Clear()
        lvFavourites.Items.Clear()

        ' Fills the lists through shared helpers that take a mode string: "CMCAT" for the category
        ' list, "CMLH" for locked and hidden entries, and "CMFAV" with "MAIN" for favourites.
        populateLiveCategories("CMCAT")
        populateLiveCategories("CMLH")
        populateLiveStreams("CMFAV", "MAIN")

        ' "0000" is treated as the default PIN. Either way, the label says the PIN is asked for
        ' only once per session, because mainForm.blnPINUsed stays True after the first success.
        If mainForm.strPIN <> "0000" Then
            lblPinText.Text = "Your PIN is not the default PIN.  You will need to enter it ONCE if you want to Unlock or Unhide in this session."
        Else
            lblPinText.Text = "Your PIN IS the default PIN.  You will need to enter it ONCE if you want to Unlock or Unhide in this session."
        End If

        lblPinText.Visible = True
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the bookmark and watchlist views from mainForm's JSON arrays, keeping only the
    ''' watchlist entries that match the current source. All action buttons start disabled and are
    ''' enabled again only when rows exist or are selected.
    ''' </summary>
    Private Sub selectBookmarksWatchlist()
        Dim strExtension As String
        Dim dataToParse As JArray
        Dim strBookmarkID, strPosition, strBookmarkStreamID As String
        Dim dtmExpiry As Date
        Dim blnShowExpiry As Boolean = False

        ' Only sources 2 and 3 change the headings. Any other value keeps the previous text.
        If mainForm.bytSelectedSource = 2 Then
            lblBookmarks.Text = "Series Bookmarks"
            lblWatchlist.Text = "Series Watchlist"
        ElseIf mainForm.bytSelectedSource = 3 Then
            lblBookmarks.Text = "Movie Bookmarks"
            lblWatchlist.Text = "Movie Watchlist"
        End If
        lvBookmarks.Items.Clear()
        lvWatchlist.Items.Clear()
        btnDeleteAllBookmark.Enabled = False
        btnDeleteBookmark.Enabled = False
        btnPlayBookmark.Enabled = False
        btnDeleteAllWatchlist.Enabled = False
        btnDeleteWatchlist.Enabled = False
        btnGotoItem.Enabled = False

        ' "[]" is the empty JSON array, so parsing is skipped when there are no bookmarks.
        If mainForm.strBookmarks <> "[]" Then
            dataToParse = JArray.Parse(mainForm.strBookmarks)
            For Each entry As JToken In dataToParse

                ' The fields are read as JTokens and converted implicitly. A missing "bmexpiry"
                ' token would fail the conversion to Date.
                strBookmarkID = entry.SelectToken("id")
                strPosition = entry.SelectToken("bmpos")
                strExtension = entry.SelectToken("bmext")
                strBookmarkStreamID = entry.SelectToken("streamid")
                dtmExpiry = entry.SelectToken("bmexpiry")

                ' Each row shows the name, the position as a time and the expiry. Its Tag packs
                ' "id position extension streamid" separated by spaces. playBookmark reads parts 1
                ' to 3, and deleteBookmarks reads part 0.
                lvBookmarks.Items.Add(New ListViewItem({convertFromFriendly(entry.SelectToken("bmname")), convertPositionToTime(entry.SelectToken("bmpos")), entry.SelectToken("bmexpiry")})).Tag = strBookmarkID & " " & strPosition & " " & strExtension & " " & strBookmarkStreamID

                ' The expiry panel ends visible if at least one bookmark expires within 8 days.
                ' Once one entry sets blnShowExpiry, later entries cannot hide the panel again.
                ' For example, an expiry 7 days ahead gives DateDiff 7, which is below 8, so the
                ' panel shows. A past expiry gives a negative value and also shows it.
                If blnShowExpiry = False Then
                    'Only need to check once - No point going through the whole process if it's already been flagged
                    Dim dtmNow As Date = Now
                    'Flag 'Warning' if any bookmark expires in the next week or so.
                    If DateDiff(DateInterval.Day, dtmNow, dtmExpiry) < 8 Then
                        gbExpiringBookmarks.Visible = True
                        blnShowExpiry = True
                    Else
                        gbExpiringBookmarks.Visible = False
                    End If

                End If
            Next
        End If
        ' The delete-all button is enabled here without any selection. The other buttons wait for
        ' the SelectedIndexChanged handler.
        If lvBookmarks.Items.Count > 0 Then
            'There's data to delete
            btnDeleteAllBookmark.Enabled = True
        End If


        Dim strWatch As String
        Dim strWatchType As String

        If mainForm.strWatchlist <> "[]" Then

            ' Watchlist entries carry a type letter: "S" for series, and "V" for every other
            ' source reaching this code.
            If mainForm.bytSelectedSource = 2 Then
                '0 = Live TV, 1 = Live Radio; 2 = Series, 3 = Movies
                strWatchType = "S"
            Else
                strWatchType = "V"
            End If

            dataToParse = JArray.Parse(mainForm.strWatchlist)
            ' The whole watchlist is parsed, but only entries whose "watchtype" matches
            ' strWatchType are shown.
            For Each entry As JToken In dataToParse
                strWatch = entry.SelectToken("watchtype")
                ' Series rows keep the bare stream id in their Tag. Movie rows keep "extension
                ' streamid", which lets gotoItem and deleteWatchlist split out the id.
                If strWatch = strWatchType Then
                    If strWatch = "S" Then
                        lvWatchlist.Items.Add(New ListViewItem({convertFromFriendly(entry.SelectToken("watchname"))})).Tag = entry.SelectToken("streamid")
                    Else
                        'VODS
                        Dim strStreamID As String = entry.SelectToken("streamid")
                        ' For example, a movie with stream id 12345 whose extension lookup returns
                        ' "mkv" gets the Tag "mkv 12345".
                        Dim strVODData As String = getExtforMovie(strStreamID) & " " & strStreamID
                        lvWatchlist.Items.Add(New ListViewItem({convertFromFriendly(entry.SelectToken("watchname"))})).Tag = strVODData
                    End If
                End If
            Next
        End If
        If lvWatchlist.Items.Count > 0 Then
            'There's data to delete
            btnDeleteAllWatchlist.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Converts a position in milliseconds, passed as a string and converted implicitly, into a
    ''' clock string.
    ''' </summary>
    Private Function convertPositionToTime(strPos As String) As String
        Dim tsPosition As TimeSpan
        tsPosition = TimeSpan.FromMilliseconds(strPos)
        ' Keeps the first 8 characters of the TimeSpan text. For example, 90500 ms gives
        ' "00:01:30.5000000", which becomes "00:01:30".
        Return tsPosition.ToString.Substring(0, 8)

    End Function


    ''' <summary>
    ''' Reloads the channel list from the focused category's Tag on key release, so moving through
    ''' categories with the arrow keys updates the channels.
    ''' </summary>
    Private Sub lvCategory_KeyUp(sender As Object, e As KeyEventArgs) Handles lvCategory.KeyUp
        If lvCategory.FocusedItem IsNot Nothing Then
            Dim intIndex As Integer = lvCategory.FocusedItem.Index
            populateLiveStreams(lvCategory.Items(intIndex).Tag, "CMCAT")
        End If
    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Private Sub channelmanager_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A left click shows the channels of the clicked category, using the same call as the KeyUp
    ''' handler.
    ''' </summary>
    Private Sub lvCategory_MouseClick(sender As Object, e As MouseEventArgs) Handles lvCategory.MouseClick
        If e.Button = MouseButtons.Left Then
            Dim intIndex As Integer = lvCategory.FocusedItem.Index
            populateLiveStreams(lvCategory.Items(intIndex).Tag, "CMCAT")
        End If
    End Sub

    ''' <summary>
    ''' Adds each selected channel to the favourites through mainForm and mirrors it in lvFavourites
    ''' with the same Tag. No PIN is needed to add a favourite.
    ''' </summary>
    Private Sub setFavourite()
        For Each lviItem As ListViewItem In lvChannels.SelectedItems
            mainForm.addFavourite(lviItem.Tag, "F", lviItem.SubItems(0).Text, False)
            lvFavourites.Items.Add(lviItem.SubItems(0).Text).Tag = lviItem.Tag
        Next
    End Sub

    Private Sub lvChannels_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvChannels.MouseDoubleClick
        If e.Button = MouseButtons.Left Then
            setFavourite()
        End If
    End Sub

    Private Sub btnFavouriteSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnFavouriteSelected.MouseClick
        If e.Button = MouseButtons.Left Then
            setFavourite()
        End If
    End Sub

    ''' <summary>
    ''' Removes lock or hide entries. The PIN is asked for at most once per session: the OrElse
    ''' skips PINRequest when mainForm.blnPINUsed is already True. Entries that are released go back
    ''' into lvCategory with their Tag.
    ''' </summary>
    Private Sub setUnlockedOrUnhidden()
        ' When every row is selected, one request for the current user replaces the per-item
        ' deletes. An empty list with nothing selected also meets this test (0 = 0).
        If lvLockHide.SelectedItems.Count = lvLockHide.Items.Count Then
            ' If the PIN is refused, nothing changes and the method still exits.
            If mainForm.blnPINUsed OrElse PINRequest() = True Then
                getWebRequest(mainForm.strSitePath & "/silkworm/php/delallnonfavouritesbyuser.php?username=" & My.Settings.username)
                For Each lviItem As ListViewItem In lvLockHide.Items
                    lvCategory.Items.Add(lviItem.SubItems(0).Text).Tag = lviItem.Tag
                Next
                lvLockHide.Items.Clear()
                mainForm.blnPINUsed = True
                hasHiddenOrUnhidden = True
            End If
            Exit Sub
        Else
            ' With a partial selection, each entry is deleted through mainForm.delFavourite.
            ' Column 1 holds the "L" or "H" type that was stored when the entry was locked or
            ' hidden.
            Dim colSelected As ListView.SelectedListViewItemCollection = lvLockHide.SelectedItems
            If colSelected.Count > 0 Then
                If mainForm.blnPINUsed Then
                    For Each lviItem As ListViewItem In colSelected
                        ' The text is read from lviItem after the row is removed, which still
                        ' works because the item object keeps its subitems.
                        mainForm.delFavourite(lviItem.Tag, lviItem.SubItems(1).Text, lviItem.SubItems(0).Text, False)
                        lvLockHide.Items.Remove(lviItem)
                        lvCategory.Items.Add(lviItem.SubItems(0).Text).Tag = lviItem.Tag
                        mainForm.blnPINUsed = True
                    Next
                ElseIf PINRequest() = True Then
                    For Each lviItem As ListViewItem In colSelected
                        mainForm.delFavourite(lviItem.Tag, lviItem.SubItems(1).Text, lviItem.SubItems(0).Text, False)
                        lvLockHide.Items.Remove(lviItem)
                        lvCategory.Items.Add(lviItem.SubItems(0).Text).Tag = lviItem.Tag
                        mainForm.blnPINUsed = True
                    Next
                End If
                hasHiddenOrUnhidden = True
            End If

        End If
    End Sub

    Private Sub btnUnlockUnhideSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnUnlockUnhideSelected.MouseClick
        If e.Button = MouseButtons.Left Then
            setUnlockedOrUnhidden()
        End If
    End Sub
    ''' <summary>
    ''' Removes favourites, following the same PIN and all-versus-some rules as
    ''' setUnlockedOrUnhidden. The delete type is always "F".
    ''' </summary>
    Private Sub Unfavourite()
        ' When every row is selected (including an empty list), one request for the current user
        ' deletes all favourites. This path does not set hasHiddenOrUnhidden.
        If lvFavourites.SelectedItems.Count = lvFavourites.Items.Count Then
            If mainForm.blnPINUsed OrElse PINRequest() = True Then
                getWebRequest(mainForm.strSitePath & "/silkworm/php/delallfavouritesbyuser.php?username=" & My.Settings.username)
                lvFavourites.Items.Clear()
                mainForm.blnPINUsed = True
            End If
            Exit Sub
        Else
            Dim colSelected As ListView.SelectedListViewItemCollection = lvFavourites.SelectedItems
            If colSelected.Count > 0 Then
                If mainForm.blnPINUsed Then
                    For Each lviItem As ListViewItem In colSelected
                        mainForm.delFavourite(lviItem.Tag, "F", "", False)
                        lvFavourites.Items.Remove(lviItem)
                        mainForm.blnPINUsed = True
                    Next
                ElseIf PINRequest() = True Then
                    For Each lviItem As ListViewItem In colSelected
                        mainForm.delFavourite(lviItem.Tag, "F", "", False)
                        lvFavourites.Items.Remove(lviItem)
                        mainForm.blnPINUsed = True
                    Next
                End If
                hasHiddenOrUnhidden = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' When locks, hides or favourites changed, the main form's category and stream lists are
    ''' emptied and rebuilt. getFaveLockHide runs first so that the "LIVE" category fill sees the
    ''' new state.
    ''' </summary>
    Private Sub channelmanager_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If hasHiddenOrUnhidden Then
            mainForm.lvCategory.Items.Clear()
            mainForm.lvStream.Items.Clear()
            mainForm.getFaveLockHide()
            populateLiveCategories("LIVE")
        End If
    End Sub

    Private Sub lvLockHide_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvLockHide.MouseDoubleClick
        If e.Button = MouseButtons.Left Then
            setUnlockedOrUnhidden()
        End If
    End Sub

    Private Sub lvFavourites_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvFavourites.MouseDoubleClick
        Unfavourite()
    End Sub

    Private Sub btnUnfavouriteSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnUnfavouriteSelected.MouseClick
        If e.Button = MouseButtons.Left Then
            Unfavourite()
        End If
    End Sub

    ''' <summary>
    ''' Lock and Hide are available only while at least one category is selected.
    ''' </summary>
    Private Sub lvCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCategory.SelectedIndexChanged
        If lvCategory.SelectedItems.Count > 0 Then
            btnHideSelected.Enabled = True
            btnLockSelected.Enabled = True
        Else
            btnHideSelected.Enabled = False
            btnLockSelected.Enabled = False
        End If
    End Sub

    Private Sub lvChannels_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvChannels.SelectedIndexChanged
        If lvChannels.SelectedItems.Count > 0 Then
            btnFavouriteSelected.Enabled = True
        Else
            btnFavouriteSelected.Enabled = False
        End If
    End Sub

    Private Sub lvLockHide_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvLockHide.SelectedIndexChanged
        If lvLockHide.SelectedItems.Count > 0 Then
            btnUnlockUnhideSelected.Enabled = True
        Else
            btnUnlockUnhideSelected.Enabled = False
        End If
    End Sub

    Private Sub lvFavourites_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvFavourites.SelectedIndexChanged
        If lvFavourites.SelectedItems.Count > 0 Then
            btnUnfavouriteSelected.Enabled = True
        Else
            btnUnfavouriteSelected.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Locks each selected category with type "L". It moves the row to lvLockHide, storing "L" in
    ''' column 1 for a later unlock, and removes it from lvCategory. No PIN is asked for.
    ''' </summary>
    Private Sub btnLockSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnLockSelected.MouseClick
        If e.Button = MouseButtons.Left Then
            For Each lviItem As ListViewItem In lvCategory.SelectedItems
                mainForm.addFavourite(lviItem.Tag, "L", lviItem.SubItems(0).Text, False)
                lvLockHide.Items.Add(New ListViewItem({lviItem.SubItems(0).Text, "L"})).Tag = lviItem.Tag
                lvCategory.Items.Remove(lviItem)
            Next
            hasHiddenOrUnhidden = True
        End If
    End Sub

    ''' <summary>
    ''' Same as locking but with type "H", so an unhide later passes "H" to delFavourite.
    ''' </summary>
    Private Sub btnHideSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnHideSelected.MouseClick
        If e.Button = MouseButtons.Left Then
            For Each lviItem As ListViewItem In lvCategory.SelectedItems
                mainForm.addFavourite(lviItem.Tag, "H", lviItem.SubItems(0).Text, False)
                lvLockHide.Items.Add(New ListViewItem({lviItem.SubItems(0).Text, "H"})).Tag = lviItem.Tag
                lvCategory.Items.Remove(lviItem)
            Next
            hasHiddenOrUnhidden = True
        End If
    End Sub

    ''' <summary>
    ''' Reuses the pin dialog twice. The first showing must set pin.pinValid for the current PIN.
    ''' The second takes whatever is typed into tbPin as the new PIN, stores it on mainForm, and
    ''' then calls setPIN.
    ''' </summary>
    Private Sub btnChangePin_MouseClick(sender As Object, e As MouseEventArgs) Handles btnChangePin.MouseClick
        If e.Button = MouseButtons.Left Then
            pin.lblPinText.Text = "Enter CURRENT PIN first"
            pin.ShowDialog()
            If pin.pinValid = True Then
                pin.lblPinText.Text = "Enter NEW PIN"
                pin.ShowDialog()
                mainForm.strPIN = pin.tbPin.Text
                setPIN()
            Else
                MsgBox("Wrong PIN", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            End If
        End If
    End Sub

    Private Sub btnCloseBookmark_MouseClick(sender As Object, e As MouseEventArgs) Handles btnCloseBookmark.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Play and Delete need exactly one selection, because playBookmark and deleteBookmarks act
    ''' only on SelectedIndices(0). Delete-all stays enabled whenever rows exist.
    ''' </summary>
    Private Sub lvBookmarks_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvBookmarks.SelectedIndexChanged
        If lvBookmarks.SelectedItems.Count = 1 Then
            'Only enable if 1 item is selected
            btnPlayBookmark.Enabled = True
            btnDeleteBookmark.Enabled = True
            btnDeleteAllBookmark.Enabled = True
        Else
            btnPlayBookmark.Enabled = False
            btnDeleteBookmark.Enabled = False
            If lvBookmarks.Items.Count > 0 Then
                'There's data to delete
                btnDeleteAllBookmark.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plays the first selected bookmark. It stops the current stream, blanks the EPG boxes on
    ''' mainForm, passes "extension streamid" and the position from the Tag to prepareSeriesOrVod,
    ''' and then closes this form.
    ''' </summary>
    Private Sub playBookmark()
        Dim intIndex As Integer = Me.lvBookmarks.SelectedIndices(0)
        Dim data() As String
        ' For example, a Tag of "7 90500 mkv 12345" gives data(1) = "90500", data(2) = "mkv" and
        ' data(3) = "12345".
        data = Split(lvBookmarks.Items(intIndex).Tag, " ")
        mediabuttons.stopPressed() 'Stop current stream
        mainForm.tbEPGNow.Text = ""
        mainForm.tbEPGNext.Text = ""
        mainForm.prepareSeriesOrVod(data(2) & " " & data(3), data(1), lvBookmarks.Items(intIndex).Text)
        Me.Close()

    End Sub

    Private Sub btnPlayBookmark_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPlayBookmark.MouseClick
        If e.Button = MouseButtons.Left Then
            playBookmark()
        End If
    End Sub

    Private Sub lvBookmarks_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvBookmarks.MouseDoubleClick
        If e.Button = MouseButtons.Left Then
            playBookmark()
        End If
    End Sub

    Private Sub btnDeleteBookmark_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteBookmark.MouseClick
        If e.Button = MouseButtons.Left Then
            deleteBookmarks()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the first selected bookmark by its id (Tag part 0), removes the row, and then calls
    ''' getBookmark with "S" for series or "V" otherwise for the current source.
    ''' </summary>
    Private Sub deleteBookmarks()
        Dim intIndex As Integer = Me.lvBookmarks.SelectedIndices(0)
        Dim data() As String
        data = Split(lvBookmarks.Items(intIndex).Tag, " ")
        mainForm.delBookmark(data(0))
        lvBookmarks.Items(intIndex).Remove()
        If mainForm.bytSelectedSource = 2 Then
            mainForm.getBookmark("S")
        Else
            mainForm.getBookmark("V")
        End If
        btnDeleteBookmark.Enabled = False
        btnPlayBookmark.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes all bookmarks through mainForm, empties the list, and then calls getBookmark for the
    ''' current type. The buttons are disabled after the If, so this also happens on a non-left
    ''' click.
    ''' </summary>
    Private Sub btnDeleteAllBookmark_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteAllBookmark.MouseClick
        If e.Button = MouseButtons.Left Then
            mainForm.delBookmarkForUserByType()
            lvBookmarks.Items.Clear()
            If mainForm.bytSelectedSource = 2 Then
                'Series
                mainForm.getBookmark("S")
            Else
                'VODs
                mainForm.getBookmark("V")
            End If

        End If
        btnDeleteBookmark.Enabled = False
        btnPlayBookmark.Enabled = False
        btnDeleteAllBookmark.Enabled = False

    End Sub

    ''' <summary>
    ''' Uses the same one-selection rule as bookmarks, because gotoItem and deleteWatchlist read
    ''' only SelectedIndices(0).
    ''' </summary>
    Private Sub lvWatchlist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvWatchlist.SelectedIndexChanged
        If lvWatchlist.SelectedItems.Count = 1 Then
            'Only enable if 1 item is selected
            btnGotoItem.Enabled = True
            btnDeleteWatchlist.Enabled = True
            btnDeleteAllWatchlist.Enabled = True
        Else
            btnGotoItem.Enabled = False
            btnDeleteWatchlist.Enabled = False
            If lvWatchlist.Items.Count > 0 Then
                'There's data to delete
                btnDeleteAllWatchlist.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the explorer dialog for the first selected watchlist entry. It first fetches that
    ''' item's info from the provider API with the saved credentials and stores the result on
    ''' mainForm, where the explorer form can read it.
    ''' </summary>
    Private Sub gotoItem()
        Dim intIndex As Integer = Me.lvWatchlist.SelectedIndices(0)
        'The Tag holds the seriesid for series, the extension and streamID for VODs.
        Dim strStreamID As String
        If mainForm.bytSelectedSource = 2 Then
            'It's a Series
            strStreamID = lvWatchlist.Items(intIndex).Tag
            ' The series id is placed in seriesexplorer's title label Tag before the dialog is
            ' shown modally.
            mainForm.strSeriesSpecificData = getWebRequest(mainForm.strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password & "&action=get_series_info&series_id=" & strStreamID)
            seriesexplorer.lblSeriesTitle.Tag = strStreamID
            seriesexplorer.ShowDialog()
        Else
            'It's a VOD !
            strStreamID = lvWatchlist.Items(intIndex).Tag
            ' For movies, the Tag is "extension streamid", and element 1 of it is what the vod_id
            ' request uses. The full Tag is handed to movieexplorer.
            mainForm.strVodSpecificData = getWebRequest(mainForm.strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password & "&action=get_vod_info&vod_id=" & getSplitElement(strStreamID, 1))
            movieexplorer.lblMovieTitle.Text = lvWatchlist.Items(intIndex).Text
            movieexplorer.lblMovieTitle.Tag = strStreamID
            movieexplorer.ShowDialog()
        End If
    End Sub

    Private Sub lvWatchlist_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvWatchlist.MouseDoubleClick
        If e.Button = MouseButtons.Left Then
            gotoItem()
        End If
    End Sub

    Private Sub btnGotoItem_MouseClick(sender As Object, e As MouseEventArgs) Handles btnGotoItem.MouseClick
        If e.Button = MouseButtons.Left Then
            gotoItem()
        End If
    End Sub

    Private Sub btnDeleteWatchlist_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteWatchlist.MouseClick
        If e.Button = MouseButtons.Left Then
            deleteWatchlist()
        End If
    End Sub

    ''' <summary>
    ''' Removes the first selected watchlist entry. It works out the type letter from the source and
    ''' the stream id from the row Tag, then calls getWatchlist on mainForm after the row is
    ''' removed.
    ''' </summary>
    Private Sub deleteWatchlist()
        Dim strWatchType As String
        Dim intIndex As Integer = Me.lvWatchlist.SelectedIndices(0)
        Dim data() As String
        If mainForm.bytSelectedSource = 2 Then
            '0 = Live TV, 1 = Live Radio; 2 = Series, 3 = Movies
            strWatchType = "S"
        Else
            strWatchType = "V"
        End If

        data = Split(lvWatchlist.Items(intIndex).Tag, " ")
        Dim strStreamID As String
        ' Movie Tags have two parts, so the id is the second part. For example, "mkv 12345" gives
        ' "12345". Series Tags such as "678" have one part and are used whole.
        If data.Length > 1 Then
            strStreamID = data(1)
        Else
            strStreamID = lvWatchlist.Items(intIndex).Tag
        End If

        mainForm.delWatchlist(strStreamID, strWatchType, lvWatchlist.Items(intIndex).Text, True)
        lvWatchlist.Items(intIndex).Remove()
        mainForm.getWatchlist()
        btnDeleteWatchlist.Enabled = False
        btnGotoItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears all watchlist entries through mainForm, empties the list, calls getWatchlist, and
    ''' disables every watchlist button because no rows remain.
    ''' </summary>
    Private Sub btnDeleteAllWatchlist_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteAllWatchlist.MouseClick
        If e.Button = MouseButtons.Left Then
            mainForm.delWatchlistForUserByType()
            lvWatchlist.Items.Clear()
            mainForm.getWatchlist()
            btnDeleteWatchlist.Enabled = False
            btnGotoItem.Enabled = False
            btnDeleteAllWatchlist.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Delete key removes only the first selected bookmark, even when several are selected.
    ''' </summary>
    Private Sub lvBookmarks_KeyUp(sender As Object, e As KeyEventArgs) Handles lvBookmarks.KeyUp
        If e.KeyCode = Keys.Delete Then
            If lvBookmarks.SelectedItems.Count > 0 Then
                deleteBookmarks()
            End If

        End If
    End Sub

    ''' <summary>
    ''' The Delete key removes only the first selected watchlist entry, the same way as for
    ''' bookmarks.
    ''' </summary>
    Private Sub lvWatchlist_KeyUp(sender As Object, e As KeyEventArgs) Handles lvWatchlist.KeyUp
        If e.KeyCode = Keys.Delete Then
            If lvWatchlist.SelectedItems.Count > 0 Then
                deleteWatchlist()
            End If

        End If
    End Sub
End Class
