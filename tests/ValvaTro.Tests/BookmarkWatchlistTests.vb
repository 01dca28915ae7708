Imports ValvaTro.My

''' <summary>Bookmarks and the watchlist of films, kept on the stand-in site.</summary>
Public Class BookmarkWatchlistTests
    ''' <summary>
    ''' Every test first starts the application through App.Start, before it touches Main or any
    ''' form.
    ''' </summary>
    Public Sub New()
        App.Start()
    End Sub

    ''' <summary>
    ''' Reads the manager through MyProject.Forms on every access, so a closed and disposed manager
    ''' is replaced by the default instance VB creates on the next read instead of being held here.
    ''' </summary>
    Private Shared ReadOnly Property Manager As channelmanager
        Get
            Return MyProject.Forms.channelmanager
        End Get
    End Property

    <Fact>
    Public Sub ABookmarkIsListedWithItsExpiryResumesAtItsPositionAndIsDeleted()
        OnUi(Sub()
                 ' The user's film bookmarks are cleared first, so the row counts asserted below
                 ' (one, then two, then none) start from an empty list.
                 Main.movieMode()
                 Main.delBookmarkForUserByType()
                 Main.prepareSeriesOrVod("mp4 4001", 0, "Night Runner")
             End Sub)
        ' Play has to run past 8000 before the bookmark is taken, so the saved position is clearly
        ' away from the start and the resume check can tell the two apart.
        Assert.True(WaitFor(Function() PlayingSettled() AndAlso Main.Player.Time > 8000, 30), "the film did not play")
        Dim position = OnUi(Function()
                                Click(Main, "btnBookmark_MouseClick")
                                mediabuttons.stopPressed()
                                Return Main.strBookmarks
                            End Function)
        ' strBookmarks holds a JSON array, and bmpos of its first entry is the position the click
        ' saved; a bookmark taken at 9200 gives saved = 9200.
        Dim saved = CLng(Newtonsoft.Json.Linq.JArray.Parse(position)(0)("bmpos"))
        Assert.True(saved > 8000)

        ' The click is posted rather than run in place, and the WaitFor below then polls until the
        ' manager shows with its list filled.
        PostUi(Sub() Click(Main, "imgBookmark_MouseClick"))
        Assert.True(WaitFor(Function() Manager.Visible AndAlso Manager.lvBookmarks.Items.Count = 1, 10), "no bookmark listed")
        OnUi(Sub()
                 Assert.Equal("Night Runner", Manager.lvBookmarks.Items(0).Text)
                 ' The expiring-bookmarks group must be visible as soon as a bookmark exists.
                 Assert.True(Manager.gbExpiringBookmarks.Visible)
                 ClickItem(Manager.lvBookmarks, "Night Runner")
                 Click(Manager, "btnPlayBookmark_MouseClick")
             End Sub)
        WaitClosed(Function() Manager)
        ' With saved = 9200, play must reach at least 6700 here, and the next block requires it to
        ' be still under 14200, a window around the bookmark rather than an exact match.
        Assert.True(WaitFor(Function() PlayingSettled() AndAlso Main.Player.Time >= saved - 2500, 30), "not resumed at the bookmark")
        OnUi(Sub()
                 Assert.True(Main.Player.Time < saved + 5000)
                 ' Bookmarking again at the resumed position adds a second entry for the same
                 ' film, which is why two rows are expected next.
                 Click(Main, "btnBookmark_MouseClick")
                 mediabuttons.stopPressed()
             End Sub)

        PostUi(Sub() Click(Main, "imgBookmark_MouseClick"))
        Assert.True(WaitFor(Function() Manager.Visible AndAlso Manager.lvBookmarks.Items.Count = 2, 10), "the second bookmark is not listed")
        OnUi(Sub()
                 ClickItem(Manager.lvBookmarks, "Night Runner")
                 Click(Manager, "btnDeleteBookmark_MouseClick")
                 ' Deleting the selected row removes one of the two entries from strBookmarks, and
                 ' delete-all then leaves the JSON text "[]".
                 Assert.Equal(1, Newtonsoft.Json.Linq.JArray.Parse(Main.strBookmarks).Count)
                 Click(Manager, "btnDeleteAllBookmark_MouseClick")
                 Assert.Equal("[]", Main.strBookmarks)
                 Manager.Close()
             End Sub)
        WaitClosed(Function() Manager)
    End Sub

    <Fact>
    Public Sub AFilmAddedInTheExplorerIsListedOpenedAndDeleted()
        OnUi(Sub()
                 Main.movieMode()
                 ' The watchlist is emptied first, so the manager later lists exactly the two
                 ' films added in this test.
                 Main.delWatchlistForUserByType()
             End Sub)
        OpenFilm("Action", "Night Runner")
        OnUi(Sub()
                 Dim explorer = MyProject.Forms.movieexplorer
                 ' The film starts off the list, so checking the switch and running its click
                 ' handler is what adds it.
                 Assert.False(explorer.swcWatchList.Checked)
                 explorer.swcWatchList.Checked = True
                 Click(explorer, "swcWatchList_MouseClick")
                 explorer.Close()
                 ' A second film is added directly and the list is reloaded through getWatchlist,
                 ' so that two rows are listed and deleting one can be checked against the other.
                 Main.addWatchlist("4002", "V", "Second Film", False)
                 mainForm.getWatchlist()
             End Sub)
        WaitClosed(Function() MyProject.Forms.movieexplorer)

        PostUi(Sub() Click(Main, "imgBookmark_MouseClick"))
        Assert.True(WaitFor(Function() Manager.Visible AndAlso Manager.lvWatchlist.Items.Count = 2, 10), "the watchlist is not listed")
        OnUi(Sub() ClickItem(Manager.lvWatchlist, "Night Runner"))
        ' Going to the item opens the explorer on that film, and the switch being checked there
        ' shows that the explorer sees it as on the watchlist.
        PostUi(Sub() Click(Manager, "btnGotoItem_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.movieexplorer.Visible AndAlso MyProject.Forms.movieexplorer.swcWatchList.Checked, 20), "the item was not opened")
        OnUi(Sub()
                 Assert.Equal("Night Runner", MyProject.Forms.movieexplorer.lblMovieTitle.Text)
                 MyProject.Forms.movieexplorer.Close()
             End Sub)
        WaitClosed(Function() MyProject.Forms.movieexplorer)
        OnUi(Sub()
                 ClickItem(Manager.lvWatchlist, "Night Runner")
                 Click(Manager, "btnDeleteWatchlist_MouseClick")
                 ' Deleting the selected row removes only film 4001; 4002 stays until delete-all
                 ' empties strWatchlist to "[]".
                 Assert.False(Main.isWatchlist("4001"))
                 Assert.True(Main.isWatchlist("4002"))
                 Click(Manager, "btnDeleteAllWatchlist_MouseClick")
                 Assert.Equal("[]", Main.strWatchlist)
                 Manager.Close()
             End Sub)
        WaitClosed(Function() Manager)
        ' Going to the film asked for its details by its id alone.
        Assert.DoesNotContain(File.ReadAllLines(Path.Combine(Stubs, "state", "server.log")), Function(l) l.Contains("vod_id=mp4"))
    End Sub
End Class
