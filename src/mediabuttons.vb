' Shared handlers for the player's buttons (play/pause, stop, 10-second seeks, mute, volume, full
' screen, pop-out and cast) that drive the LibVLCSharp MediaPlayer and the controls on mainForm.
' Full screen and pop-out move the one pnlTableLayout between mainForm and fullScreenForm, and
' mainForm's blnIsFullScreen and blnIsPoppedOut flags record where it is. Pop-out goes through
' Fullscreen first and then turns the full-screen form into a sizable window, and leaving either
' mode goes back through Fullscreen. A btnCast.Tag of "CAST" marks casting and blocks both full
' screen and pop-out.
Imports LibVLCSharp.Shared

Public Class mediabuttons
    ''' <summary>
    ''' Toggles between pause and play from IsPlaying, and starts or stops the playing timer to
    ''' match; with no media loaded nothing happens.
    ''' </summary>
    Public Shared Sub Play()
        If Not mainForm.Player.Media Is Nothing Then
            If mainForm.Player.IsPlaying = True Then
                mainForm.Player.Pause()
                mainForm.btnPlayPause.Image = My.Resources.play
                mainForm.tmrPlayingTimer.Stop()
            Else
                mainForm.Player.Play()
                mainForm.btnPlayPause.Image = My.Resources.pause
                mainForm.tmrPlayingTimer.Start()
            End If
            ' While a connection is in progress the seek bar is left alone. Otherwise a duration
            ' of 0 or less keeps the bar's current Maximum, and setEnd still runs.
            If mainForm.blnIsConnecting = False Then
                Dim intDuration As Integer = CInt(mainForm.Player.Media.Duration)
                If intDuration > 0 Then
                    mainForm.pbrVideoSeek.Maximum = intDuration
                End If
                setEnd()
            End If
        End If
    End Sub

    Public Shared Sub stopPressed()
        ' Full screen is left first, while Player.Media is still set, because Fullscreen does
        ' nothing once Media is Nothing; the panel is then back on mainForm before the player is
        ' cleared.
        If mainForm.blnIsFullScreen Then
            Fullscreen()
        End If
        mainForm.tmrPlayingTimer.Stop()
        mainForm.swcFavourite.Enabled = False

        mainForm.Player.Media = Nothing
        mainForm.tmrPlayingTimer.Enabled = False
        mainForm.Player.Stop()

        mainForm.tbNowPlaying.Text = ""
        mainForm.tbEPGNow.Text = ""
        mainForm.tbEPGNext.Text = ""

        mainForm.lblCurrentTime.Text = "00:00:00"
        mainForm.lblTotalTime.Text = "00:00:00"
        mainForm.lblConnecting.Text = ""
        mainForm.tbFPS.Text = ""
        mainForm.tbResolution.Text = ""
        mainForm.tbInputBitrate.Text = ""
        mainForm.spnConnectingSpinner.Spinning = False
        mainForm.spnConnectingSpinner.Visible = False
        With mainForm.imgChannelIcon
            .Image = Nothing
            .Visible = False
        End With
        mainForm.btnPlayPause.Image = My.Resources.play
        ' With source 1 the seek position is kept unless a recording was playing; any other source
        ' always resets it to 0.
        If (mainForm.bytSelectedSource <> 1) Or mainForm.blnPlayingRecording Then
            mainForm.pbrVideoSeek.Value = 0
        End If
        ' For source 1 only, getActiveConnectionAsThread is then called.
        If mainForm.bytSelectedSource = 1 Then
            mainForm.getActiveConnectionAsThread()
        End If
    End Sub

    Public Shared Sub rewindPressed()
        ' Player.Time is in milliseconds, so this steps back 10 seconds and stops at the start: at
        ' 7000 it goes to 0 rather than -3000.
        If mainForm.Player.Time > 10000 Then
            mainForm.Player.Time -= 10000
        Else
            mainForm.Player.Time = 0
        End If
    End Sub

    Public Shared Sub fastForwardPressed()
        ' Steps 10 seconds forward; no upper limit is applied here.
        mainForm.Player.Time += 10000
    End Sub

    Public Shared Sub mutePressed()
        ' Flips Mute and shows the icon for the new state.
        If mainForm.Player.Mute = True Then
            mainForm.Player.Mute = False
            mainForm.btnToggleMute.Image = My.Resources.sound
        Else
            mainForm.Player.Mute = True
            mainForm.btnToggleMute.Image = My.Resources.mute
        End If
    End Sub


    ''' <summary>
    ''' Applies the trackbar value as the player volume and saves it in the volume setting.
    ''' </summary>
    Public Shared Sub volumeChanged()
        mainForm.Player.Volume = mainForm.trkVolume.Value
        mainForm.lblVolume.Text = mainForm.trkVolume.Value & "%"
        My.Settings.volume = mainForm.trkVolume.Value
    End Sub

    ''' <summary>
    ''' Toggles full screen for the shared panel; does nothing while casting or with no media.
    ''' </summary>
    Public Shared Sub Fullscreen()
        If mainForm.btnCast.Tag <> "CAST" Then
            fullScreenForm.ShowIcon = False

            If Not mainForm.Player.Media Is Nothing Then
                If mainForm.blnIsFullScreen Then

                    fullScreenForm.Controls.Remove(mainForm.pnlTableLayout)
                    mainForm.Controls.Add(mainForm.pnlTableLayout)
                    fullScreenForm.Hide()
                    mainForm.blnIsFullScreen = False
                    ' The window size is saved only when leaving a pop-out, and before
                    ' blnIsPoppedOut is cleared; popOutPressed reads these settings back.
                    If mainForm.blnIsPoppedOut = True Then
                        My.Settings.popoutwidth = fullScreenForm.Size.Width
                        My.Settings.popoutheight = fullScreenForm.Size.Height
                    End If
                    mainForm.blnIsPoppedOut = False

                    mainForm.btnFullScreen.Image = My.Resources.full_screen
                    mainForm.tmrFullscreenTimer.Stop()
                    mainForm.pnlTableLayout.Dock = DockStyle.None
                    ' Windows moves the panel back to its bounds from before docking; Mono only records
                    ' them and leaves its window docked, so it is moved off them and back.
                    Dim rctBounds As Rectangle = mainForm.pnlTableLayout.Bounds
                    mainForm.pnlTableLayout.Bounds = Rectangle.Empty
                    mainForm.pnlTableLayout.Bounds = rctBounds
                    ' The windowed view always returns to "Best Fit", and setAspectRatio then runs
                    ' with full screen already marked off.
                    mainForm.Player.AspectRatio = "Best Fit"
                    mainForm.pnlControls.Visible = True
                    fullScreenForm.TopMost = False
                    mainForm.lblAspectRatioType.Visible = False
                    mainForm.VideoView.Cursor = Cursors.Default
                    setAspectRatio()
                    mainForm.Focus()
                Else
                    ' Set here, while the form is hidden, and not on leaving: Mono re-creates the form's
                    ' window when ShowInTaskbar changes, and at times maps it after Hide.
                    fullScreenForm.ShowInTaskbar = False
                    InitFullScreenForm()
                    ' Full screen uses the ratio from getAspectRatio and shows its name in
                    ' lblAspectRatioType.
                    mainForm.Player.AspectRatio = getAspectRatio()
                    mainForm.lblAspectRatioType.Text = getAspectRatio()
                    mainForm.lblAspectRatioType.Visible = True
                    fullScreenForm.Controls.Add(mainForm.pnlTableLayout)
                    fullScreenForm.Show()
                    ' The form is maximized only after Show.
                    fullScreenForm.WindowState = FormWindowState.Maximized
                    mainForm.blnIsFullScreen = True
                    fullScreenForm.TopMost = False
                    mainForm.tmrFullscreenTimer.Start()
                    setAspectRatio()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places fullScreenForm at 100,100 in from the corner of the screen holding mainForm, and
    ''' sizes the form and video view to that screen's full bounds. The loop only confirms that
    ''' screen is listed; the location comes from currentScreen.
    ''' </summary>
    Public Shared Sub InitFullScreenForm()
        Dim screens() As Screen = Screen.AllScreens
        Dim currentScreen As Screen = Screen.FromControl(mainForm)

        For Each scr As Screen In screens
            If scr.DeviceName = currentScreen.DeviceName Then
                fullScreenForm.StartPosition = FormStartPosition.Manual
                fullScreenForm.Location = currentScreen.Bounds.Location + New Point(100, 100)
                Exit For
            End If
        Next

        fullScreenForm.BackColor = Color.Black
        fullScreenForm.FormBorderStyle = FormBorderStyle.None

        fullScreenForm.Width = Screen.FromControl(mainForm).Bounds.Width
        fullScreenForm.Height = Screen.FromControl(mainForm).Bounds.Height

        mainForm.VideoView.Width = Screen.FromControl(mainForm).Bounds.Width
        mainForm.VideoView.Height = Screen.FromControl(mainForm).Bounds.Height

        mainForm.btnPopOut.Visible = True
        ' Docking Fill makes the panel take the whole form once it is added.
        mainForm.pnlTableLayout.Dock = DockStyle.Fill

    End Sub

    Public Shared Sub popOutPressed()
        ' As Fullscreen, pop-out does nothing with no media loaded.
        If mainForm.btnCast.Tag <> "CAST" AndAlso Not mainForm.Player.Media Is Nothing Then
            ' If full screen is not active it is entered first, so the panel is already on
            ' fullScreenForm before the form is reshaped.
            If Not mainForm.blnIsFullScreen Then
                Fullscreen()
            End If
            mainForm.blnIsPoppedOut = True
            fullScreenForm.StartPosition = FormStartPosition.WindowsDefaultLocation
            fullScreenForm.FormBorderStyle = FormBorderStyle.Sizable
            fullScreenForm.SizeGripStyle = SizeGripStyle.Show
            fullScreenForm.WindowState = FormWindowState.Normal
            ' Uses the size saved when the last pop-out closed; if either dimension is 0 the
            ' window opens at 700 by 500.
            If My.Settings.popoutwidth <> 0 AndAlso My.Settings.popoutheight <> 0 Then
                fullScreenForm.Size = New Size(My.Settings.popoutwidth, My.Settings.popoutheight)
            Else
                fullScreenForm.Size = New Size(700, 500)
            End If
            ' The window title copies the now-playing text.
            fullScreenForm.Text = mainForm.tbNowPlaying.Text
            mainForm.Player.AspectRatio = getAspectRatio()
            ' The control panel is hidden and the layout set to one row for the pop-out.
            mainForm.pnlControls.Visible = False
            mainForm.pnlTableLayout.RowCount = 1
            ' The panel is out while ShowInTaskbar changes: Mono re-creates every child window (the video's
            ' too) when it changes on a form with a handle; Windows keeps them.
            fullScreenForm.Controls.Remove(mainForm.pnlTableLayout)
            fullScreenForm.ShowInTaskbar = True
            fullScreenForm.Controls.Add(mainForm.pnlTableLayout)
            fullScreenForm.TopMost = True
        End If
    End Sub


    ''' <summary>
    ''' Tag "CAST" marks casting: a press when not casting starts it, a press while casting stops
    ''' it.
    ''' </summary>
    Public Shared Sub castPressed()
        If mainForm.btnCast.Tag <> "CAST" Then
            ' Start casting
            If castdevices._rendererItems.count = 1 Then
                Dim strDevice As String = castdevices._rendererItems(0).name
                mainForm.Player.SetRenderer(castdevices._rendererItems(0))
                mainForm.ttGeneric.SetToolTip(mainForm.btnCast, "Casting to " & strDevice)
                mainForm.writeToCastLog(strDevice)
            Else
                castdevices.Text = "Cast to which device?"
                castdevices.btnClose.Text = "Cancel"
                castdevices.lvCastDevice.Enabled = True
                castdevices.ShowDialog()
                ' The dialog leaves the chosen renderer's index in btnClose.Tag; a value of -1 or
                ' less exits before the Tag and casting timer are set, so casting is not marked as
                ' started.
                If castdevices.btnClose.Tag > -1 Then
                    Dim strDevice As String = castdevices._rendererItems(castdevices.btnClose.Tag).name
                    mainForm.Player.SetRenderer(castdevices._rendererItems(castdevices.btnClose.Tag))
                    mainForm.ttGeneric.SetToolTip(mainForm.btnCast, "Casting to " & strDevice)
                    mainForm.writeToCastLog(strDevice)
                Else
                    Exit Sub
                End If
            End If
            mainForm.btnCast.Tag = "CAST"
            mainForm.tmrCastingTimer.Enabled = True
            mainForm.tmrCastingTimer.Start()
        Else
            ' Setting the renderer to Nothing sends output back to this machine; Play is called
            ' again if the player reports it is still playing.
            mainForm.Player.SetRenderer(Nothing)
            If mainForm.Player.IsPlaying Then
                mainForm.Player.Play()
            End If
            mainForm.tmrCastingTimer.Stop()
            mainForm.btnCast.BackColor = Color.Transparent
            mainForm.btnCast.Tag = ""
            mainForm.ttGeneric.SetToolTip(mainForm.btnCast, "Start Casting")
        End If
    End Sub


End Class
