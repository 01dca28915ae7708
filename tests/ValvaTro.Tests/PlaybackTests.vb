Imports ValvaTro.My

''' <summary>The playback controls on a film from the stand-in panel.</summary>
Public Class PlaybackTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub ControlsPauseSeekSetVolumeGoFullScreenListAudioTracksAndStop()
        OnUi(Sub()
                 Main.movieMode()
                 Main.prepareSeriesOrVod("mp4 4001", 0, "Night Runner")
             End Sub)
        Assert.True(WaitFor(Function() PlayingSettled() AndAlso Main.Player.Time > 0, 20), "the film did not play")

        OnUi(Sub() mediabuttons.Play())
        Assert.True(WaitFor(Function() Not Main.Player.IsPlaying, 5), "not paused")
        OnUi(Sub() mediabuttons.Play())
        Assert.True(WaitFor(Function() Main.Player.IsPlaying, 5), "not playing again")

        Dim before = OnUi(Function() Main.Player.Time)
        OnUi(Sub() mediabuttons.fastForwardPressed())
        Assert.True(WaitFor(Function() Main.Player.Time >= before + 9000, 10), "no seek forward")
        OnUi(Sub() mediabuttons.rewindPressed())
        Assert.True(WaitFor(Function() Main.Player.Time < before + 9000, 10), "no seek back")

        OnUi(Sub()
                 Main.trkVolume.Value = 40
                 Assert.Equal("40", MySettings.Default.volume)
                 Assert.Equal(40, Main.Player.Volume)

                 mediabuttons.Fullscreen()
                 Assert.True(Main.blnIsFullScreen)
                 Assert.Same(MyProject.Forms.fullScreenForm, Main.pnlTableLayout.Parent)
                 mediabuttons.Fullscreen()
                 Assert.False(Main.blnIsFullScreen)
                 Assert.Same(Main, Main.pnlTableLayout.Parent)
             End Sub)

        PostUi(Sub() MyProject.Forms.playersettings.ShowDialog())
        Assert.True(WaitFor(Function() MyProject.Forms.playersettings.lvAudioTracks.Items.Count = 2, 10), "audio tracks not listed")
        OnUi(Sub() MyProject.Forms.playersettings.Close())

        OnUi(Sub() mediabuttons.stopPressed())
        Assert.Null(OnUi(Function() Main.Player.Media))
    End Sub
End Class
