Imports System.Net.Http
Imports Newtonsoft.Json.Linq

Public Class playlist

    ''' <summary>
    ''' Holds the raw JSON array text last returned by getplaylist.php. addToPlaylist parses it for
    ''' duplicate checks, and populatePlaylist parses it to rebuild the list.
    ''' </summary>
    Public strPlaylist As String

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Public Sub addToPlaylist(strPlayType As String, strPlayDesc As String, strStreamId As String, strExt As String)
        Dim jaPlaylist As JArray = JArray.Parse(strPlaylist)
        Dim strDisplayLine As String
        For Each entry As JToken In jaPlaylist
            ' An entry with the same playtype and streamid is already in the cached playlist, so
            ' the add is skipped silently. The cache is only as fresh as the last getPlaylist
            ' call.
            If entry.SelectToken("playtype") = strPlayType AndAlso entry.SelectToken("streamid") = strStreamId Then
                Return
            End If
        Next
        ' The play id is the absolute hash of the username, the current time and the description.
        ' Including the time lets the same title get a different id when added at a different
        ' moment.
        Dim intPlayid As Integer = Math.Abs((My.Settings.username & Now & strPlayDesc).GetHashCode()) ' Added a date to this to make it truly unique
        getWebRequest(mainForm.strSitePath & "/silkworm/php/addplaylist.php?playid=" & intPlayid & "&username=" & My.Settings.username & "&type=" & strPlayType & "&desc=" & convertToFriendly(strPlayDesc) & "&streamid=" & strStreamId & "&ext=" & strExt)
        ' Refreshes the cached JSON so the next duplicate check sees this entry. It passes False
        ' so the list is not rebuilt; the row is added locally below instead, with the local clock
        ' as its created time.
        getPlaylist(False)

        ' Tag layout is "ext streamid playid playtype", separated by spaces. getId reads field 2
        ' and getplaylistType reads field 3. For example, "mp4 1234 98765 S" gives id "98765" and
        ' type "S".
        strDisplayLine = strExt & " " & strStreamId & " " & intPlayid & " " & strPlayType
        Dim newItem = Me.lvPlaylist.Items.Add(New ListViewItem({strPlayDesc, Now.ToString("yyyy-MM-dd HH:mm:ss.fff")}))
        newItem.Tag = strDisplayLine
        ' Shows the playlist indicator on the main form, now that the playlist has at least one
        ' entry.
        mainForm.imgPlaylist.Visible = True
    End Sub

    Private Sub playlist_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub playlist_Load(sender As Object, e As EventArgs) Handles Me.Load, MyBase.Load
        getPlaylist(True)
    End Sub

    Public Sub populatePlaylist()
        Dim jaPlaylist As JArray = JArray.Parse(strPlaylist)
        Dim strDisplayLine As String
        Me.lvPlaylist.Items.Clear()
        For Each entry As JToken In jaPlaylist
            ' Builds the tag in the same field order as addToPlaylist, so getId and
            ' getplaylistType work for both server-loaded and locally added rows.
            strDisplayLine = CType(entry.SelectToken("streamext"), String) & " " & CType(entry.SelectToken("streamid"), String) & " " & CType(entry.SelectToken("playid"), String) & " " & CType(entry.SelectToken("playtype"), String)
            ' The description is passed through convertFromFriendly here, while addToPlaylist
            ' sends it through convertToFriendly.
            Dim newItem = Me.lvPlaylist.Items.Add(New ListViewItem({convertFromFriendly(CType(entry.SelectToken("playdesc"), String)), CType(entry.SelectToken("created"), String)}))
            newItem.Tag = strDisplayLine
        Next
    End Sub

    ''' <summary>
    ''' Being Shared, this reaches the form through the default playlist instance. It returns True
    ''' only when the server sent a non-empty array; in that case it rebuilds the list only if
    ''' blnPopulateScreen is True.
    ''' </summary>
    Public Shared Function getPlaylist(blnPopulateScreen As Boolean)
        playlist.strPlaylist = getWebRequest(mainForm.strSitePath & "/silkworm/php/getplaylist.php?username=" & My.Settings.username)

        ' The text "[]", an empty string and Nothing are all treated as an empty playlist.
        If playlist.strPlaylist <> "[]" AndAlso playlist.strPlaylist <> "" AndAlso playlist.strPlaylist <> Nothing Then
            If blnPopulateScreen = True Then playlist.populatePlaylist()
            Return True
        Else
            ' Nothing is left on the server, so stale rows are cleared from the view.
            playlist.lvPlaylist.Items.Clear()
            Return False
        End If
    End Function

    Private Sub btnPlaySelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPlaySelected.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            playItem()
        End If
    End Sub

    Public Function getId(strTag As String)
        Dim arrData() As String
        arrData = Split(strTag, " ")
        Return arrData(2)
    End Function

    Public Function getplaylistType(strTag As String)
        Dim arrData() As String
        arrData = Split(strTag, " ")
        Return arrData(3)
    End Function

    Private Sub lvPlaylist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvPlaylist.SelectedIndexChanged
        ' Delete works on any non-empty selection, but Play needs exactly one row, because
        ' playItem reads only the first selected index.
        If Me.lvPlaylist.SelectedItems.Count > 0 Then
            Me.btnDeleteSelected.Enabled = True
            If Me.lvPlaylist.SelectedItems.Count = 1 Then
                Me.btnPlaySelected.Enabled = True
            Else
                Me.btnPlaySelected.Enabled = False
            End If
        Else
            Me.btnDeleteSelected.Enabled = False
            Me.btnPlaySelected.Enabled = False
        End If
    End Sub

    Private Sub btnDeleteSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteSelected.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            deleteSelected()
        End If
    End Sub

    Private Sub deleteSelected()
        Dim slivItems As ListView.SelectedListViewItemCollection = Me.lvPlaylist.SelectedItems
        ' When every row is selected, a single request by username removes the whole playlist
        ' instead of sending each id.
        If slivItems.Count = Me.lvPlaylist.Items.Count Then
            getWebRequest(mainForm.strSitePath & "/silkworm/php/delplaylist.php?username=" & My.Settings.username)
            Me.lvPlaylist.Items.Clear()
            updateLabel()
        Else
            Dim arrData() As String
            Dim strItemsToDelete As String
            Dim lstPlayIds As New List(Of String)
            ' Each id is collected before its row is removed from the view. The server is then
            ' updated with one batched request.
            For Each item In slivItems
                lstPlayIds.Add(getId(item.tag))
                Me.lvPlaylist.Items.Remove(item)
            Next

            arrData = lstPlayIds.ToArray
            strItemsToDelete = ""
            ' Joins the ids with underscores; for example, ids 11, 22 and 33 become "11_22_33".
            For Each item In arrData
                If strItemsToDelete = "" Then
                    strItemsToDelete = strItemsToDelete & item
                Else
                    strItemsToDelete = strItemsToDelete & "_" & item
                End If
            Next

            getWebRequest(mainForm.strSitePath & "/silkworm/php/delplaylist.php?playid=" & strItemsToDelete)
            updateLabel()
        End If
        ' Re-reads the server playlist into the cache without redrawing, so later duplicate checks
        ' reflect the deletion.
        getPlaylist(False)
    End Sub

    Private Sub playlist_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The main form's indicator is hidden only when the list is empty at close.
        If Me.lvPlaylist.Items.Count = 0 Then
            mainForm.imgPlaylist.Visible = False
        End If
    End Sub

    Private Sub lvPlaylist_KeyDown(sender As Object, e As KeyEventArgs) Handles lvPlaylist.KeyDown
        ' Ctrl+A selects every row, and the Delete key runs the same path as the Delete button.
        If e.KeyCode = Keys.A AndAlso e.Modifiers = Keys.Control Then
            If Me.lvPlaylist.Items.Count > 0 Then
                For intCount = 0 To Me.lvPlaylist.Items.Count - 1
                    Me.lvPlaylist.Items.Item(intCount).Selected = True
                Next
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            deleteSelected()
        End If
    End Sub

    Private Sub playlist_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        updateLabel()
    End Sub

    Private Sub updateLabel()
        Me.lblPlaylist.Text = "Playlist - " & Me.lvPlaylist.Items.Count & " items"
    End Sub

    Private Sub playItem()
        ' Playback requires a logged-in session; otherwise the user is told and nothing changes.
        If mainForm.blnLoggedIn = False Then
            MsgBox("You are not logged in, restart the app and try again or check support", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            Return
        End If
        Dim intItem As Integer
        intItem = Me.lvPlaylist.SelectedIndices(0)
        stopPressed() 'Not sure if we need this still
        ' Type "S" switches the main form to series mode, and any other type switches it to movie
        ' mode.
        If getplaylistType(Me.lvPlaylist.Items.Item(intItem).Tag) = "S" Then
            mainForm.SeriesMode()
        Else
            mainForm.movieMode()
        End If
        mainForm.tbEPGNow.Text = "" 'Reset these, so we don't leave old playlist details around
        mainForm.tbEPGNext.Text = ""

        ' Hands the full tag, the value "0.1" and the row's description to the main form.
        mainForm.prepareSeriesOrVod(Me.lvPlaylist.Items.Item(intItem).Tag, "0.1", Me.lvPlaylist.Items.Item(intItem).Text)
        ' Records which playlist entry is playing, using the play id parsed from the tag.
        mainForm.playlistId = getId(Me.lvPlaylist.Items.Item(intItem).Tag)
        Me.Close()
    End Sub

    Private Sub lvPlaylist_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvPlaylist.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso Me.lvPlaylist.Items.Count > 0 Then
            playItem()
        End If
    End Sub

    Public Sub deletePlaylistTableEntry(strId As String)
        ' Clears the current playlist id on the main form before removing that entry on the
        ' server. It then reloads and redraws the list.
        mainForm.playlistId = "0"
        getWebRequest(mainForm.strSitePath & "/silkworm/php/delplaylist.php?playid=" & strId)
        getPlaylist(True)
    End Sub

    Private Sub lvPlaylist_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvPlaylist.ColumnClick
        If e.Column = 0 Then
            ' Only the first column sorts. An unsorted or descending list becomes ascending, and
            ' an ascending list becomes descending.
            If Me.lvPlaylist.Sorting = Windows.Forms.SortOrder.None Or Me.lvPlaylist.Sorting = Windows.Forms.SortOrder.Descending Then
                Me.lvPlaylist.Sorting = Windows.Forms.SortOrder.Ascending
            Else
                Me.lvPlaylist.Sorting = Windows.Forms.SortOrder.Descending
            End If
            Me.lvPlaylist.Sort()
        End If
    End Sub

    Private Sub btnResetSort_MouseClick(sender As Object, e As MouseEventArgs) Handles btnResetSort.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Turning sorting off does not reorder the existing rows, so the list is reloaded from
            ' the server to restore the server's order.
            Me.lvPlaylist.Sorting = Windows.Forms.SortOrder.None
            getPlaylist(True)
        End If
    End Sub

End Class
