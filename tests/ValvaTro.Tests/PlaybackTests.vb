Imports ValvaTro.My

''' <summary>The playback controls on a film from the stand-in panel, full screen and pop-out.</summary>
Public Class PlaybackTests
    Public Sub New()
        App.Start()
    End Sub

    ''' <summary>Plays the film Night Runner and waits until it plays.</summary>
    Private Shared Sub PlayFilm()
        OnUi(Sub()
                 Main.movieMode()
                 Main.prepareSeriesOrVod("mp4 4001", 0, "Night Runner")
             End Sub)
        Assert.True(WaitFor(Function() PlayingSettled() AndAlso Main.Player.Time > 0, 20), "the film did not play")
    End Sub

    <Fact>
    Public Sub ControlsPauseSeekSetVolumeGoFullScreenListAudioTracksAndStop()
        PlayFilm()

        OnUi(Sub() mediabuttons.Play())
        Assert.True(WaitFor(Function() Not Main.Player.IsPlaying, 5), "not paused")
        OnUi(Sub() mediabuttons.Play())
        Assert.True(WaitFor(Function() Main.Player.IsPlaying, 5), "not playing again")

        Dim before = OnUi(Function() Main.Player.Time)
        OnUi(Sub() mediabuttons.fastForwardPressed())
        Assert.True(WaitFor(Function() Main.Player.Time >= before + 9000, 10), "no seek forward")
        OnUi(Sub() mediabuttons.rewindPressed())
        Assert.True(WaitFor(Function() Main.Player.Time < before + 9000, 10), "no seek back")

        Dim designed = OnUi(Function() Main.pnlTableLayout.Bounds)
        OnUi(Sub()
                 Main.trkVolume.Value = 40
                 Assert.Equal("40", MySettings.Default.volume)
                 Assert.Equal(40, Main.Player.Volume)

                 mediabuttons.Fullscreen()
                 Assert.True(Main.blnIsFullScreen)
                 Assert.Same(MyProject.Forms.fullScreenForm, Main.pnlTableLayout.Parent)
                 ' Full screen does not hold back Windows shutting down.
                 Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
                 Run(MyProject.Forms.fullScreenForm, "OnFormClosing", shutdown)
                 Assert.False(shutdown.Cancel)
                 Assert.True(Main.blnIsFullScreen)
                 mediabuttons.Fullscreen()
                 Assert.False(Main.blnIsFullScreen)
                 Assert.Same(Main, Main.pnlTableLayout.Parent)
             End Sub)

        PostUi(Sub() MyProject.Forms.playersettings.ShowDialog())
        Assert.True(WaitFor(Function() MyProject.Forms.playersettings.lvAudioTracks.Items.Count = 2, 10), "audio tracks not listed")
        OnUi(Sub() MyProject.Forms.playersettings.Close())
        ' Back from full screen, the panel is where the designer has it, also once messages have run.
        Assert.Equal(designed, OnUi(Function() Main.pnlTableLayout.Bounds))

        OnUi(Sub() mediabuttons.stopPressed())
        Assert.Null(OnUi(Function() Main.Player.Media))
    End Sub

    ''' <summary>
    ''' True when the screen over the video view changes twice in a row, as a playing film does: a
    ''' black window, or one that is only being mapped, does not.
    ''' </summary>
    Private Shared Function VideoShows() As Boolean
        Dim area = Rectangle.Intersect(Main.VideoView.RectangleToScreen(Main.VideoView.ClientRectangle), Screen.PrimaryScreen.Bounds)
        Dim shots As New List(Of Bitmap)
        For i = 0 To 2
            shots.Add(New Bitmap(area.Width, area.Height))
            Using g = Graphics.FromImage(shots(i))
                g.CopyFromScreen(area.Location, Point.Empty, area.Size)
            End Using
            Threading.Thread.Sleep(200)
        Next
        Dim changed = Function(a As Bitmap, b As Bitmap) Enumerable.Range(0, area.Width \ 4).Any(Function(x) Enumerable.Range(0, area.Height \ 4).Any(Function(y) a.GetPixel(x * 4, y * 4) <> b.GetPixel(x * 4, y * 4)))
        Return changed(shots(0), shots(1)) AndAlso changed(shots(1), shots(2))
    End Function

    ''' <summary>
    ''' Pop-out and back six times, by Close (as the window's close box), by a double-click on the video
    ''' and by the full-screen toggle (as Escape): a window left on the screen after it is a race, so
    ''' more than once. A size given to the pop-out is the next one's.
    ''' </summary>
    <Fact>
    Public Sub PopOutShowsTheVideoAndBackLeavesTheVideoPanelAsDesignedAndNoPopOutWindow()
        PlayFilm()
        Dim designed = OnUi(Function() Main.pnlTableLayout.Bounds)
        For round = 1 To 6
            OnUi(Sub() mediabuttons.popOutPressed())
            Assert.True(WaitFor(Function() MyProject.Forms.fullScreenForm.Visible AndAlso VideoShows(), 10), $"no video in pop-out {round}")
            If round = 1 Then
                ' The window manager answers the pop-out's own sizing a while after it shows: a size set
                ' before that was at times undone (700x500 read back at the next pop-out).
                Threading.Thread.Sleep(1000)
                OnUi(Sub() MyProject.Forms.fullScreenForm.Size = New Size(640, 400))
            End If
            If round = 2 Then Assert.Equal(New Size(640, 400), OnUi(Function() MyProject.Forms.fullScreenForm.Size))
            Dim mapped = $"search --onlyvisible --name ""^{OnUi(Function() MyProject.Forms.fullScreenForm.Text)}$"""
            Select Case round Mod 3
                Case 1 : OnUi(Sub() MyProject.Forms.fullScreenForm.Close())
                Case 2 : Xdotool($"mousemove --window {Xdotool(mapped)} 300 200 click --repeat 2 --delay 80 1")
                Case 0 : OnUi(Sub() mediabuttons.Fullscreen())
            End Select
            Assert.True(WaitFor(Function() Not Main.blnIsPoppedOut AndAlso VideoShows(), 10), $"no video in mainForm after pop-out {round}")
            Assert.Equal(designed, OnUi(Function() Main.pnlTableLayout.Bounds))
            Threading.Thread.Sleep(1000)
            Assert.True(Xdotool(mapped) = "", $"the window of pop-out {round} stays on the screen")
        Next
        OnUi(Sub() mediabuttons.Fullscreen())
        Assert.True(WaitFor(Function() MyProject.Forms.fullScreenForm.Visible AndAlso VideoShows(), 10), "no video in full screen after the pop-outs")
        OnUi(Sub() mediabuttons.Fullscreen())
        OnUi(Sub() mediabuttons.stopPressed())
        ' With nothing loaded, pop-out leaves mainForm's controls as they are.
        OnUi(Sub() mediabuttons.popOutPressed())
        Assert.True(OnUi(Function() Not Main.blnIsPoppedOut AndAlso Main.pnlControls.Visible))
    End Sub
End Class
