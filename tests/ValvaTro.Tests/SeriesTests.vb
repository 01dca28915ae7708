Imports ValvaTro.My

''' <summary>Series: genres, shows, the series explorer's seasons and episodes, an episode played.</summary>
Public Class SeriesTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub SeriesExplorerListsSeasonsAndEpisodesAndPlaysAnEpisode()
        OnUi(Sub()
                 Main.SeriesMode()
                 ClickItem(Main.lvCategory, "Drama Series")
                 Main.categoryClicked()
                 ClickItem(Main.lvStream, "The Long Road")
             End Sub)
        PostUi(Sub() Main.channelClicked("0"))
        Dim explorer = OnUi(Function() MyProject.Forms.seriesexplorer)
        Assert.True(WaitFor(Function() explorer.Visible AndAlso explorer.flpSeasons.Controls.Count = 2, 20), "no seasons")
        OnUi(Sub()
                 explorer.seasonButtonClicked(explorer.flpSeasons.Controls(0), EventArgs.Empty)
                 Assert.NotEqual(0, explorer.lvEpisodes.Items.Count)
                 Dim episode = explorer.lvEpisodes.Items(0)
                 explorer.Close()
                 Main.prepareSeriesOrVod(episode.Tag, 0, episode.Text)
             End Sub)
        Assert.True(WaitFor(Function() Main.Player.IsPlaying, 20), "the episode did not play")
        OnUi(Sub() mediabuttons.stopPressed())
    End Sub
End Class
