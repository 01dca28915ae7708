' Shows the details of one film. When the form is shown, it reads the film id from the title
' label's tag, requests that film's info from the server's player API, and fills in the image,
' description, duration, genre and database link. It also sets the watchlist switch. That tag is
' state shared by every handler: Shown may rewrite it as "<extension> <id>", which the play and
' add-to-playlist handlers later split. Escape or Close dismisses the form.
Imports Newtonsoft.Json.Linq
Public Class movieexplorer

    Private Sub movieexplorer_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp

        If e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub movieexplorer_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Comparing a String to Nothing in VB treats Nothing as an empty string, so the whole load
        ' is skipped when the main form's stream value is empty as well as when it is unset.
        If mainForm.strVodStream <> Nothing Then

            ' These optional fields start hidden or disabled and are revealed only when the server
            ' returns a non-empty value, so a film with no genre shows no "Genre:" label.
            lblDuration.Visible = False
            lblGenre.Visible = False
            btnMovieDB.Enabled = False

            ' The tag holds either "<prefix> <id>" or just the id. The second token is taken as
            ' the id when there is one; a tag of just the id is given the film's extension as its
            ' prefix, which playing and adding to the playlist read.
            Dim lsplit = Split(lblMovieTitle.Tag, " ")
            Dim strID As String
            If lsplit.Length > 1 Then

                strID = lsplit(1)

            Else

                strID = lblMovieTitle.Tag
                lblMovieTitle.Tag = Generic.getExtforMovie(strID) & " " & strID

            End If

            mainForm.strVodSpecificData = Generic.getWebRequest(mainForm.strAlphaURL & "player_api.php?username=" + My.Settings.username + "&password=" + My.Settings.password + "&action=get_vod_info&vod_id=" & strID)

            Dim mov = JObject.Parse(mainForm.strVodSpecificData)

            Dim info = mov("info")

            imgMovieImage.ImageLocation = info("movie_image")
            tbMovieDescription.Text = info("description")

            If info("duration") <> "" Then

                lblDuration.Text = "Duration: " & info("duration").ToString
                lblDuration.Visible = True

            End If

            If info("genre") <> "" Then

                lblGenre.Text = "Genre: " & info("genre").ToString
                lblGenre.Visible = True

            End If

            If info("kinopoisk_url") <> "" Then

                btnMovieDB.Tag = info("kinopoisk_url")
                btnMovieDB.Enabled = True

            End If

            If mainForm.isWatchlist(strID) Then

                swcWatchList.Checked = True

            Else

                swcWatchList.Checked = False

            End If

            ' The raw response is cleared once parsed; nothing else in this form reads it.
            mainForm.strVodSpecificData = Nothing

        End If

    End Sub

    ''' <summary>
    ''' The button's tag holds the database link from Shown, and the button stays disabled unless
    ''' the server returned one.
    ''' </summary>
    Private Sub btnMovieDB_MouseClick(sender As Object, e As MouseEventArgs) Handles btnMovieDB.MouseClick

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            Generic.loadBrowser(btnMovieDB.Tag)

        End If

    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            Me.Close()

        End If

    End Sub

    Private Sub btnPlayMovie_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPlayMovie.MouseClick

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            ' Playback is stopped and the now/next guide text cleared before the main form
            ' prepares the film. It receives the "<extension> <id>" tag, position 0 and the title;
            ' the channel manager is closed along with this form.
            mediabuttons.stopPressed()

            mainForm.tbEPGNow.Text = ""
            mainForm.tbEPGNext.Text = ""
            mainForm.prepareSeriesOrVod(lblMovieTitle.Tag, 0, lblMovieTitle.Text)
            channelmanager.Close()
            Me.Close()

        End If

    End Sub

    Private Sub swcWatchList_MouseClick(sender As Object, e As MouseEventArgs) Handles swcWatchList.MouseClick

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            ' This is the same id extraction as in Shown, but the tag is not rewritten.
            Dim lsplit = Split(lblMovieTitle.Tag, " ")
            Dim strID As String
            If lsplit.Length > 1 Then

                strID = lsplit(1)

            Else

                strID = lblMovieTitle.Tag

            End If

            ' Checked adds the id to the watchlist and unchecked removes it. The list is then
            ' reloaded, and the main form's bookmark icon shows only while bookmarks or watchlist
            ' entries exist.
            If swcWatchList.Checked = True Then

                mainForm.addWatchlist(strID, "V", lblMovieTitle.Text, True)

            Else

                mainForm.delWatchlist(strID, "V", lblMovieTitle.Text, True)

            End If

            mainForm.getWatchlist()

            mainForm.imgBookmark.Visible = mainForm.areBookmarksOrWatchlist()

        End If

    End Sub

    Private Sub btnAddPlaylist_MouseClick(sender As Object, e As MouseEventArgs) Handles btnAddPlaylist.MouseClick

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            Dim LSplit = Split(lblMovieTitle.Tag, " ")
            ' This needs the tag in the "<extension> <id>" form that Shown ensures: index 1 is the
            ' id and index 0 the extension.
            playlist.addToPlaylist("V", lblMovieTitle.Text, LSplit(1), LSplit(0))
            MsgBox("Playlist updated", vbApplicationModal, "ValvaTro (Silkworm)")

        End If

    End Sub

End Class
