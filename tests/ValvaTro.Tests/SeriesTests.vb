Imports ValvaTro.My

''' <summary>Series: genres, shows, the series explorer's seasons and episodes, an episode played.</summary>
Public Class SeriesTests
    Public Sub New()
        ' Each test gets a new instance, so App.Start runs again before every test.
        App.Start()
    End Sub

    <Fact>
    Public Sub SeriesExplorerListsSeasonsAndEpisodesAndPlaysAnEpisode()
        Dim explorer = OpenSeries("Drama Series", "The Long Road")
        ' The Long Road has two seasons, and each gets its own button in flpSeasons.
        Assert.Equal(2, OnUi(Function() explorer.flpSeasons.Controls.Count))
        Assert.True(OnUi(Function() explorer.pnlButtons.ClientRectangle.Contains(explorer.btnClose.Bounds)), "Close is outside its panel")
        OnUi(Sub()
                 ' The season handler is called directly, with the first season's button as its
                 ' sender.
                 explorer.seasonButtonClicked(explorer.flpSeasons.Controls(0), EventArgs.Empty)
                 Assert.NotEqual(0, explorer.lvEpisodes.Items.Count)
                 Dim episode = explorer.lvEpisodes.Items(0)
                 ' The explorer is closed before the episode's Tag and title are handed to
                 ' prepareSeriesOrVod.
                 explorer.Close()
                 Main.prepareSeriesOrVod(episode.Tag, 0, episode.Text)
             End Sub)
        WaitClosed(Function() explorer)
        StopOncePlaying("episode")
    End Sub

    <Fact>
    Public Sub PlaylistButtonAddsTheSeasonAgainOnceTheSelectionIsCleared()
        Dim explorer = OpenSeries("Drama Series", "The Long Road")
        OnUi(Sub()
                 ' The second button is for Season 2, which is the name the playlist button shows
                 ' once the selection is cleared.
                 explorer.seasonButtonClicked(explorer.flpSeasons.Controls(1), EventArgs.Empty)
                 explorer.lvEpisodes.Items(0).Selected = True
                 Assert.Equal("Add selected to Playlist", explorer.btnPlaylist.Text)
                 ' With no episode selected, the button goes back to adding the whole season.
                 explorer.lvEpisodes.Items(0).Selected = False
                 Assert.Equal("Add Season 2 to Playlist", explorer.btnPlaylist.Text)
                 explorer.Close()
             End Sub)
        WaitClosed(Function() explorer)
    End Sub

    ''' <summary>A series whose plot is the same as the one shown before it gets its own title and seasons.</summary>
    <Fact>
    Public Sub SeriesExplorerShowsASeriesWithThePlotOfTheOneBefore()
        Dim explorer = OpenSeries("Drama Series", "The Long Road")
        ' The plot shown for The Long Road is kept, so it can be given to series 602 below.
        Dim plot = OnUi(Function() explorer.tbSeriesDescription.Text)
        OnUi(Sub() explorer.Close())
        WaitClosed(Function() explorer)
        OnUi(Sub()
                 ' Series 602's info comes from the server, with its plot swapped for the earlier
                 ' one. The title label's Tag holds the id that the explorer shows next.
                 Dim data = Newtonsoft.Json.Linq.JObject.Parse(getWebRequest(Main.strAlphaURL & "player_api.php?username=alice&password=alice-pass&action=get_series_info&series_id=602"))
                 data("info")("plot") = plot
                 Main.strSeriesSpecificData = data.ToString()
                 explorer.lblSeriesTitle.Tag = "602"
             End Sub)
        ' Posted without waiting, because ShowDialog stays in its modal loop until the explorer is
        ' closed.
        PostUi(Sub() explorer.ShowDialog())
        ' The wait passes only once the explorer shows series 602's own title and an image other
        ' than the initial one, not the series shown before.
        Assert.True(WaitFor(Function() explorer.Visible AndAlso explorer.lblSeriesTitle.Text = "Harbour Lights" AndAlso
                                explorer.imgSeriesImage.Image IsNot explorer.imgSeriesImage.InitialImage, 20), "the series before is shown")
        OnUi(Sub() explorer.Close())
        WaitClosed(Function() explorer)
    End Sub
End Class
