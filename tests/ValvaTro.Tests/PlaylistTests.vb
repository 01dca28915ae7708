Imports ValvaTro.My

''' <summary>The playlist: films and episodes added in the explorers, listed, played, deleted.</summary>
Public Class PlaylistTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub ItemsAddedInTheExplorersAreListedLeaveOncePlayingAndAreDeleted()
        ' The list view and the site's playlist are cleared and read back, so the counts below
        ' start from nothing.
        OnUi(Sub()
                 MyProject.Forms.playlist.lvPlaylist.Items.Clear()
                 getWebRequest(Main.strSitePath & "/silkworm/php/delplaylist.php?username=alice")
                 playlist.getPlaylist(False)
             End Sub)
        OpenSeries("Drama Series", "The Long Road")
        ' The first season is opened, its first two episodes are selected and both are added in
        ' one click. Their names are returned for the comparisons later.
        Dim episodes = OnUi(Function()
                                Dim explorer = MyProject.Forms.seriesexplorer
                                explorer.seasonButtonClicked(explorer.flpSeasons.Controls(0), EventArgs.Empty)
                                explorer.lvEpisodes.Items(0).Selected = True
                                explorer.lvEpisodes.Items(1).Selected = True
                                Click(explorer, "btnPlaylist_MouseClick")
                                explorer.Close()
                                Return {explorer.lvEpisodes.Items(0).Text, explorer.lvEpisodes.Items(1).Text}
                            End Function)
        WaitClosed(Function() MyProject.Forms.seriesexplorer)

        AddFilm()

        ' The click is posted, and the test then polls until the playlist is visible.
        PostUi(Sub() Click(Main, "imgPlaylist_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.playlist.Visible, 10), "no playlist")
        ' Both sides are sorted, so the listing order is not tested, only the set of three names:
        ' the two episodes plus the film.
        Assert.Equal(episodes.Append("Night Runner").OrderBy(Function(n) n), Names(Function() MyProject.Forms.playlist.lvPlaylist).OrderBy(Function(n) n))
        OnUi(Sub()
                 ' The label counts all three entries.
                 Assert.Equal("Playlist - 3 items", MyProject.Forms.playlist.lblPlaylist.Text)
                 ClickItem(MyProject.Forms.playlist.lvPlaylist, "Night Runner")
                 Click(MyProject.Forms.playlist, "btnPlaySelected_MouseClick")
             End Sub)
        WaitClosed(Function() MyProject.Forms.playlist)
        ' The entry is read from the site on this thread: the playing timer deletes it on its own.
        Assert.True(WaitFor(AddressOf PlayingSettled, 20), "the film did not play")
        ' Only the site path is read on the UI thread. The site itself is fetched on the test
        ' thread below.
        Dim siteList = OnUi(Function() Main.strSitePath & "/silkworm/php/getplaylist.php?username=alice")
        ' The site is polled up to 50 times, 200 ms apart, so for about ten seconds, until stream
        ' 4001 has left the playlist.
        Assert.True(Enumerable.Range(0, 50).Any(Function(i)
                                                   Threading.Thread.Sleep(200)
                                                   Return Not Newtonsoft.Json.Linq.JArray.Parse(New Net.WebClient().DownloadString(siteList)).Any(Function(p) CStr(p("streamid")) = "4001")
                                               End Function), "the film played is still in the playlist")
        ' Playback is stopped before the playlist is opened again.
        OnUi(Sub() mediabuttons.stopPressed())

        PostUi(Sub() Click(Main, "imgPlaylist_MouseClick"))
        ' Two entries remain, because only the played film was removed.
        Assert.True(WaitFor(Function() MyProject.Forms.playlist.Visible AndAlso MyProject.Forms.playlist.lvPlaylist.Items.Count = 2, 10), "the episodes are not listed")
        OnUi(Sub()
                 Dim list = MyProject.Forms.playlist.lvPlaylist
                 ClickItem(list, episodes(0))
                 Click(MyProject.Forms.playlist, "btnDeleteSelected_MouseClick")
                 ' The playlist is reread so that strPlaylist reflects the first delete. Names
                 ' there use underscores for spaces, hence the Replace.
                 playlist.getPlaylist(False)
                 Assert.DoesNotContain(Newtonsoft.Json.Linq.JArray.Parse(MyProject.Forms.playlist.strPlaylist), Function(p) CStr(p("playdesc")).Replace("_", " ") = episodes(0))
                 ClickItem(list, episodes(1))
                 Click(MyProject.Forms.playlist, "btnDeleteSelected_MouseClick")
                 ' Once the last entry is deleted, getPlaylist returns False and the main form
                 ' hides its playlist icon.
                 Assert.False(playlist.getPlaylist(False))
                 MyProject.Forms.playlist.Close()
                 Assert.False(Main.imgPlaylist.Visible)
             End Sub)
        WaitClosed(Function() MyProject.Forms.playlist)
    End Sub

    <Fact>
    Public Sub AFilmDeletedFromThePlaylistCanBeAddedAgain()
        ' The site's playlist is emptied, so the list should show exactly the one film added next.
        OnUi(Sub()
                 getWebRequest(Main.strSitePath & "/silkworm/php/delplaylist.php?username=alice")
                 playlist.getPlaylist(False)
             End Sub)
        AddFilm()
        PostUi(Sub() Click(Main, "imgPlaylist_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.playlist.Visible AndAlso MyProject.Forms.playlist.lvPlaylist.Items.Count = 1, 10), "the film is not listed")
        OnUi(Sub()
                 ClickItem(MyProject.Forms.playlist.lvPlaylist, "Night Runner")
                 Click(MyProject.Forms.playlist, "btnDeleteSelected_MouseClick")
                 MyProject.Forms.playlist.Close()
             End Sub)
        WaitClosed(Function() MyProject.Forms.playlist)
        ' After being deleted, the same film must be accepted again, which getPlaylist shows by
        ' returning True for a non-empty list.
        AddFilm()
        Assert.True(OnUi(Function() playlist.getPlaylist(False)), "the film was not added again")
    End Sub

    ''' <summary>Adds Night Runner to the playlist in the movie explorer.</summary>
    Private Shared Sub AddFilm()
        ' OpenFilm opens the movie explorer on the film from the Action genre. The add button's
        ' handler is then run and the explorer closed.
        OpenFilm("Action", "Night Runner")
        OnUi(Sub()
                 Click(MyProject.Forms.movieexplorer, "btnAddPlaylist_MouseClick")
                 MyProject.Forms.movieexplorer.Close()
             End Sub)
        WaitClosed(Function() MyProject.Forms.movieexplorer)
    End Sub
End Class
