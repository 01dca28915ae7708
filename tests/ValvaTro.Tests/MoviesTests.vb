Imports ValvaTro.My

''' <summary>Movies: genres, films and the movie explorer, against the stand-in panel.</summary>
Public Class MoviesTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub MoviesListsGenresAndFilmsAndTheExplorerShowsDetails()
        ' The film row is selected in the stream list before channelClicked runs, because that
        ' call opens the explorer on the selected film.
        OnUi(Sub()
                 Main.movieMode()
                 ClickItem(Main.lvCategory, "Action")
                 Main.categoryClicked()
                 Assert.Contains("Night Runner", Main.lvStream.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                 ClickItem(Main.lvStream, "Night Runner")
             End Sub)
        ' The call is posted, and the explorer is then polled until it is visible and has a
        ' description.
        PostUi(Sub() Main.channelClicked("0"))
        Assert.True(WaitFor(Function() MyProject.Forms.movieexplorer.Visible AndAlso MyProject.Forms.movieexplorer.tbMovieDescription.Text <> "", 20), "no film details")
        OnUi(Sub()
                 Assert.Equal("Night Runner", MyProject.Forms.movieexplorer.lblMovieTitle.Text)
                 Assert.True(MyProject.Forms.movieexplorer.lblGenre.Visible)
                 MyProject.Forms.movieexplorer.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub AFilmOpenedByItsIdAloneIsAddedToThePlaylist()
        ' The site's playlist for the test user is emptied and read back first, so the later check
        ' sees only this film.
        OnUi(Sub()
                 Main.movieMode()
                 getWebRequest(Main.strSitePath & "/silkworm/php/delplaylist.php?username=alice")
                 playlist.getPlaylist(False)
                 ' The explorer gets only the title and the stream id in the title's Tag. No genre
                 ' or list row is selected.
                 MyProject.Forms.movieexplorer.lblMovieTitle.Text = "Night Runner"
                 MyProject.Forms.movieexplorer.lblMovieTitle.Tag = "4001"
             End Sub)
        ' ShowDialog does not return until the form closes, so it is posted and the loaded
        ' description is polled instead.
        PostUi(Sub() MyProject.Forms.movieexplorer.ShowDialog())
        Assert.True(WaitFor(Function() MyProject.Forms.movieexplorer.Visible AndAlso MyProject.Forms.movieexplorer.tbMovieDescription.Text <> "", 20), "no film details")
        OnUi(Sub()
                 Click(MyProject.Forms.movieexplorer, "btnAddPlaylist_MouseClick")
                 MyProject.Forms.movieexplorer.Close()
                 ' The new entry must carry stream id 4001 and extension mp4 in the playlist JSON
                 ' held in strPlaylist.
                 Assert.Contains(Newtonsoft.Json.Linq.JArray.Parse(MyProject.Forms.playlist.strPlaylist), Function(p) CStr(p("streamid")) = "4001" AndAlso CStr(p("streamext")) = "mp4")
             End Sub)
        ' The test waits until the explorer has closed before it ends, so the next test finds no
        ' dialog open.
        WaitClosed(Function() MyProject.Forms.movieexplorer)
    End Sub
End Class
