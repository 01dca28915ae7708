Imports ValvaTro.My

''' <summary>Series: genres, shows, the series explorer's seasons and episodes, an episode played.</summary>
Public Class SeriesTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub SeriesExplorerListsSeasonsAndEpisodesAndPlaysAnEpisode()
        Dim explorer = OpenSeries("Drama Series", "The Long Road")
        Assert.Equal(2, OnUi(Function() explorer.flpSeasons.Controls.Count))
        OnUi(Sub()
                 explorer.seasonButtonClicked(explorer.flpSeasons.Controls(0), EventArgs.Empty)
                 Assert.NotEqual(0, explorer.lvEpisodes.Items.Count)
                 Dim episode = explorer.lvEpisodes.Items(0)
                 explorer.Close()
                 Main.prepareSeriesOrVod(episode.Tag, 0, episode.Text)
             End Sub)
        WaitClosed(Function() explorer)
        StopOncePlaying("episode")
    End Sub
End Class
