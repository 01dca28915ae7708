' Switches the main form between live TV, series and movie browsing, loads server configuration at
' startup and drives scheduled recordings from a clock timer. Each mode loads only its own "N-cat"
' and "N-str" channel files, where N is the value it stores in bytSelectedSource, and clears the
' other sources' strings. categoryClicked reads bytSelectedSource to choose which stream list to
' fill, so a mode must be entered before categories are clicked. The clock tick starts and stops
' recordings by comparing the formatted local time with arrNextSchedule and arrCurrRecord, then
' asks recordingmanager to reload the schedules.
Imports Newtonsoft.Json.Linq


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Public WithEvents tbActiveConnections As ReaLTaiizor.Controls.DungeonTextBox
    Public WithEvents lblAsOf As ReaLTaiizor.Controls.DungeonLabel
    Public WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Public WithEvents tbMaxConnections As ReaLTaiizor.Controls.DungeonTextBox
    Private Sub mainForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Control.CheckForIllegalCrossThreadCalls = False                                                                                         'Turn off error for cross threading - makes UI more responsive in threads

        ' The release part is zero-padded to two digits, e.g. 7 becomes "07", followed by the
        ' EXE's file version in brackets.
        Me.Text = strAppTitle & " - Release: " & arrVersion(1).ToString.PadLeft(2, "0") & " (" & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion & ")"

        ' A saved volume of 0 or below becomes 1.
        trkVolume.Value = If(My.Settings.volume <= 0, 1, My.Settings.volume)                                                                    'Restore the saved volume on Startup (at least 1)
        lblVolume.Text = trkVolume.Value & "%"
        isRecordings()
        ttGeneric.SetToolTip(imgCastable, "You have " & castdevices._rendererItems.count & " Castable Devices.  Click for details.")

        tmrClockTimer.Start()
        tmrTaskTimer.Start()
        alerting.createDictionary()
        populatePostActionDropdown()
        ' imgUpdate is only checked here, so its visibility must already be set before the form is
        ' first shown.
        If imgUpdate.Visible = True Then
            MsgBox("There's a new version available, click the Download icon in the User Notification Area above to upgrade", , strAppTitle)
        End If

    End Sub

    Sub populatePostActionDropdown()
        ' Clearing first keeps repeated calls from adding the post actions twice.
        schedit.cbPostAction.Items.Clear()
        For Each strItem As String In schedit.arrPostAction
            schedit.cbPostAction.Items.Add(strItem)
        Next
    End Sub

    Sub getConfig()
        Try
            ' The response must be a JSON array of objects with option_name and option_value.
            ' Names not listed below are ignored, and options missing from the response keep their
            ' current values.
            Dim jsonObj As JArray = JArray.Parse(Generic.getWebRequest($"https://appconfig.example/silkworm/php/getconfig.php?appver={strAppVer}"))
            For Each app As JToken In jsonObj
                Select Case app.SelectToken("option_name")
                    Case "alphaurl"
                        strAlphaURL = app.SelectToken("option_value")
                    Case "fileversion"
                        strLatestVersion = app.SelectToken("option_value")
                    Case "epgdate"
                        strEPGDate = app.SelectToken("option_value")
                    Case "appexpiry_epoch"
                        ' An empty expiry value skips the check. appExpiry runs inside the Try, so
                        ' an error there also leads to the default config.
                        If CStr(app.SelectToken("option_value")) <> "" Then appExpiry(CStr(app.SelectToken("option_value")))
                End Select

            Next
            SplashScreen.writeToLog("INFO", "Server Details Loaded", 1)
        Catch
            ' Any failure in fetching, parsing or applying the options ends here. defaultOptions
            ' then overwrites every option, including those set before the failure.
            MsgBox("Unable to get the Config from the server!" & Environment.NewLine & Environment.NewLine & "Check your connection, Anti-Virus, Firewall etc." & Environment.NewLine & Environment.NewLine & "Using default config.", , strAppTitle)
            defaultOptions()
        End Try
    End Sub

    Sub defaultOptions()
        strAlphaURL = "https://streams.example:8443/"
        strEPGDate = "-"
        ' With the latest version equal to the running version, no update is offered.
        strLatestVersion = FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion     'Gets the Version of the EXE (no update is offered by default)
    End Sub

    Private Sub appExpiry(strExpiry As String)
        Dim serverDate As Date = generic.UnixToTime(strExpiry)
        ' intDiff is whole days from today to the server date. With 10 days left, the "will end"
        ' message shows; with 0 or fewer, the "ended" message shows; with 31 or more, nothing is
        ' shown.
        Dim intDiff As Int16 = DateDiff(DateInterval.Day, Today, serverDate)

        If intDiff < 31 AndAlso intDiff > 0 Then
            MsgBox("Silkworm support will end on " & Format(serverDate, "dd-MM-yyyy") & "." & Environment.NewLine & Environment.NewLine &
                   "Please go to the website and look to switch the next MAJOR version (Galvitec Player4)." & Environment.NewLine & Environment.NewLine &
                   "The app will continue to function but you should look to migrate to the latest major version where possible.", , strAppTitle)
        ElseIf intDiff <= 0 Then
            MsgBox("Silkworm support ended on " & Format(serverDate, "dd-MM-yyyy") & "." & Environment.NewLine & Environment.NewLine &
                   "Please go to the website and look to switch the next MAJOR version (Galvitec Player4)." & Environment.NewLine & Environment.NewLine &
                   "The app will continue to function but you should look to migrate to the latest major version where possible.", , strAppTitle)
        End If

    End Sub

    Private Sub tmrClockTimer_Tick(sender As Object, e As EventArgs) Handles tmrClockTimer.Tick
        tbLocalTime.Text = DateTime.Now
        Dim dateInUTC = DateTime.UtcNow
        ' "GMT Standard Time" is the Windows zone for UK time, including summer time. It is shown
        ' only: schedule times are local times (UnixToTime, the pickers), so they are compared
        ' with the local time.
        Dim ukTime = TimeZoneInfo.ConvertTimeBySystemTimeZoneId(dateInUTC, "GMT Standard Time")

        tbUKTime.Text = ukTime

        ' The schedule boxes are refreshed only when a username is saved; the start and stop logic
        ' below runs either way.
        If My.Settings.username <> "" Then
            If arrNextSchedule(0).ToString.Length > 0 Then
                ' Drops the last three characters of each stored time, e.g. a trailing ":00"
                ' seconds part, and joins start and end with a dash.
                tbQueuedSchedule.Text = arrNextSchedule(0).ToString.Substring(0, arrNextSchedule(0).ToString.Length - 3) & "-" & arrNextSchedule(1).ToString.Substring(0, arrNextSchedule(1).ToString.Length - 3)
                lblEditNext.Visible = True
            Else
                ' Reached when the start slot is empty, so this shows only whatever the end slot
                ' holds.
                tbQueuedSchedule.Text = arrNextSchedule(0) & "" & arrNextSchedule(1)
                lblEditNext.Visible = False
            End If
            If arrCurrRecord(0) IsNot Nothing Then
                ' Shows the last nine characters of the end string, e.g. " 21:30:00" with its
                ' leading space.
                tbRecordingNow.Text = "Ending - " & arrCurrRecord(1).ToString.Substring(arrCurrRecord(1).ToString.Length - 9, 9)
                lblEditNow.Visible = True
            Else
                tbRecordingNow.Text = ""
                lblEditNow.Visible = False
            End If
        End If

        If blnQueuedItems Then
            Dim dateNext As Date = CDate(arrNextSchedule(0))
            dateNext = dateNext.AddMinutes(-1)
            ' Fires one minute before the start, e.g. at 19:59:00 for a 20:00:00 start, but only
            ' if nothing is playing. blnPreRecordActive stops it from firing again.
            If (DateTime.Now.ToString = dateNext.ToString AndAlso Recorder.IsPlaying = False) And blnPreRecordActive = False Then
                blnPreRecordActive = True

                preRecordingCheck(Generic.generateURL(strAlphaURL, arrNextSchedule(2), ""))
            End If
            ' These are exact string matches to the second. A start or end is acted on only if a
            ' tick lands while the formatted local time equals the stored string.
            If DateTime.Now.ToString = arrNextSchedule(0).ToString Then
                ' Any running recording is stopped first, using the current record's slot 2. That
                ' slot is overwritten just below.
                If Recorder.IsPlaying Then stopRecording("SCHEDULE", arrCurrRecord(2))
                unattendedRecording(Generic.generateURL(strAlphaURL, arrNextSchedule(2), ""), arrNextSchedule(3), arrNextSchedule(5))

                ' The started schedule's start, end and slot 6 become the current record. The
                ' end-time check below uses these values.
                arrCurrRecord(0) = arrNextSchedule(0)
                arrCurrRecord(1) = arrNextSchedule(1)
                arrCurrRecord(2) = arrNextSchedule(6)

                ' All seven next-schedule slots are emptied before the schedules are reloaded, so
                ' the same start cannot run twice.
                For i As Integer = 0 To 6
                    arrNextSchedule(i) = ""
                Next

                recordingmanager.getUserSchedules("HOST", "MAIN")
                ' Leaving here skips the end check for this tick.
                Exit Sub
            End If
        End If

        ' On a String, comparing with Nothing is true only for a non-empty value.
        If arrCurrRecord(1) <> Nothing Then
            If DateTime.Now.ToString = arrCurrRecord(1).ToString Then
                ' Only start and end are cleared; slot 2 is kept because stopRecording needs it on
                ' the next line.
                For i As Integer = 0 To 1
                    arrCurrRecord(i) = Nothing
                Next
                stopRecording("SCHEDULE", arrCurrRecord(2))
                recordingmanager.getUserSchedules("HOST", "MAIN")
            End If
        End If

    End Sub

    Private Sub btnSettings_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSettings.MouseClick
        If e.Button = MouseButtons.Left Then
            Settings.ShowDialog()
        End If
    End Sub

    'Btn handlers

    Private Sub btnRefresh_MouseClick(sender As Object, e As MouseEventArgs) Handles btnRefresh.MouseClick
        If e.Button = MouseButtons.Left Then

            ' With no source selected, only the update dialog runs and no lists are rebuilt.
            If bytSelectedSource = 0 Then
                UpdateForm.ShowDialog()
            Else
                ' All six source strings are emptied while the dialog runs. Because ShowDialog is
                ' modal, only the selected source's files are read back, after the dialog closes.
                strLiveCategory = Nothing
                StrLiveStream = Nothing
                strSeriesCategory = Nothing
                strSeriesStream = Nothing
                strVodCategory = Nothing
                strVodStream = Nothing
                UpdateForm.ShowDialog()

                Select Case bytSelectedSource
                    Case 1
                        strLiveCategory = generic.getChannelFile(strTmpPath & "1-cat")
                        StrLiveStream = generic.getChannelFile(strTmpPath & "1-str")
                    Case 2
                        strSeriesCategory = generic.getChannelFile(strTmpPath & "2-cat")
                        strSeriesStream = generic.getChannelFile(strTmpPath & "2-str")
                    Case 3
                        strVodCategory = generic.getChannelFile(strTmpPath & "3-cat")
                        strVodStream = generic.getChannelFile(strTmpPath & "3-str")
                End Select
                ' Rebuilds the stream list for the category still selected, using the refreshed
                ' data.
                categoryClicked()
            End If
        End If

    End Sub

    Private Sub btnLiveTV_MouseClick(sender As Object, e As MouseEventArgs) Handles btnLiveTV.MouseClick
        If e.Button = MouseButtons.Left Then
            liveTVMode()
        End If
    End Sub


    Sub liveTVMode()
        ' Playback is stopped and both lists are emptied before the mode changes, so no stream
        ' from the old source stays listed.
        Call mediabuttons.stopPressed()
        lvCategory.Items.Clear()
        lvStream.Items.Clear()
        ' Only the live files are loaded and the series and movie strings are released, so one
        ' source's data is held at a time.
        strLiveCategory = generic.getChannelFile(strTmpPath & "1-cat")
        StrLiveStream = generic.getChannelFile(strTmpPath & "1-str")
        strSeriesCategory = Nothing
        strSeriesStream = Nothing
        strVodCategory = Nothing
        strVodStream = Nothing

        btnEPG.Enabled = True
        btnSearch.Enabled = True
        btnRecording.Visible = True
        If generic.canCast Then
            btnCast.Visible = True
        Else
            btnCast.Visible = False
        End If
        btnChannelManager.Enabled = True
        imgBookmark.Visible = False
        btnBookmark.Visible = False
        lblCategories.Text = "Categories: "
        lblChannels.Text = "Channels: "
        tbNowPlaying.Text = Nothing
        tbEPGNow.Text = Nothing
        tbEPGNext.Text = Nothing

        ' bytSelectedSource is set before getFaveLockHide and the category fill run.
        bytSelectedSource = 1
        getFaveLockHide()

        generic.populateLiveCategories("LIVE")
    End Sub

    Sub SeriesMode()
        Call mediabuttons.stopPressed()
        lvCategory.Items.Clear()
        lvStream.Items.Clear()
        strLiveCategory = Nothing
        StrLiveStream = Nothing
        ' Series use the "2-cat" and "2-str" files, matching source 2.
        strSeriesCategory = generic.getChannelFile(strTmpPath & "2-cat")
        strSeriesStream = generic.getChannelFile(strTmpPath & "2-str")
        strVodCategory = Nothing
        strVodStream = Nothing

        btnEPG.Enabled = False
        btnSearch.Enabled = True
        btnRecording.Visible = False
        If generic.canCast Then
            btnCast.Visible = True
        Else
            btnCast.Visible = False
        End If
        imgHidden.Visible = False
        imgLocked.Visible = False
        btnChannelManager.Enabled = True
        imgBookmark.Visible = True
        btnBookmark.Visible = True
        lblCategories.Text = "Genres: "
        lblChannels.Text = "Shows: "
        tbNowPlaying.Text = Nothing
        tbEPGNow.Text = Nothing
        tbEPGNext.Text = Nothing

        bytSelectedSource = 2
        ' Favourites are switched off and unchecked in series mode. Bookmarks are read with type
        ' "S".
        swcFavourite.Enabled = False
        swcFavourite.Checked = False
        getBookmark("S")
        getWatchlist()
        ' Overrides the True set above, so the icon follows the loaded bookmarks and watchlist.
        imgBookmark.Visible = areBookmarksOrWatchlist()            'Show the icon only if there are watchlist items or bookmarks

        generic.populateSeriesCategories(strSeriesCategory)
    End Sub

    Sub movieMode()
        Call mediabuttons.stopPressed()
        lvCategory.Items.Clear()
        lvStream.Items.Clear()
        ' Movies use the "3-cat" and "3-str" files, matching source 3.
        strVodCategory = generic.getChannelFile(strTmpPath & "3-cat")
        strVodStream = generic.getChannelFile(strTmpPath & "3-str")
        strLiveCategory = Nothing
        StrLiveStream = Nothing
        strSeriesCategory = Nothing
        strSeriesStream = Nothing

        btnEPG.Enabled = False
        btnSearch.Enabled = True
        btnRecording.Visible = False
        If generic.canCast Then
            btnCast.Visible = True
        Else
            btnCast.Visible = False
        End If
        imgHidden.Visible = False
        imgLocked.Visible = False
        btnChannelManager.Enabled = True
        imgBookmark.Visible = True
        btnBookmark.Visible = True
        lblCategories.Text = "Genres: "
        lblChannels.Text = "Movies: "
        tbNowPlaying.Text = Nothing
        tbEPGNow.Text = Nothing
        tbEPGNext.Text = Nothing


        bytSelectedSource = 3
        swcFavourite.Enabled = False
        swcFavourite.Checked = False
        ' Movie bookmarks are read with type "V".
        getBookmark("V")
        getWatchlist()
        imgBookmark.Visible = areBookmarksOrWatchlist()            'Show the icon only if there are watchlist items or bookmarks

        generic.populateMovieCategories(strVodCategory)

    End Sub

    Sub categoryClicked()
        ' Nothing happens unless exactly one category is selected.
        If lvCategory.SelectedItems.Count = 1 Then
            Dim intIndex As Int32 = lvCategory.SelectedIndices.Item(0)
            Try
                Select Case bytSelectedSource
                    Case 1
                        ' The FAV category and any category not marked "L" are listed. Because Or
                        ' evaluates both sides, isLockedOrHidden is also called for FAV.
                        If lvCategory.Items(intIndex).Tag = "FAV" Or isLockedOrHidden(lvCategory.Items(intIndex).Tag, "L") = False Then
                            imgLocked.Visible = False
                            generic.populateLiveStreams(lvCategory.Items(intIndex).Tag, "MAIN")
                            lblChannels.Text = "Channels:  " & lvStream.Items.Count
                        Else
                            ' For a locked category, the lock icon is shown and the list is
                            ' emptied, so the count reads 0.
                            imgLocked.Visible = True
                            lvStream.Items.Clear()
                            lblChannels.Text = "Channels:  " & lvStream.Items.Count
                        End If
                    Case 2
                        generic.populateSeriesStreams(lvCategory.Items(intIndex).Tag)
                    Case 3
                        generic.populateMovieStreams(lvCategory.Items(intIndex).Tag)
                End Select
            Catch
                ' Any exception while filling streams for any source shows this message and leaves
                ' the stream list as it stands.
                MsgBox("Unable to list the streams of this category!" & Environment.NewLine & Environment.NewLine & "Refresh the channel files and try again.", , strAppTitle)
            End Try
        End If
    End Sub

    Private Sub lvCategory_MouseClick(sender As Object, e As MouseEventArgs) Handles lvCategory.MouseClick
        If e.Button = MouseButtons.Left Then
            categoryClicked()
        End If
    End Sub

    Private Sub lvCategory_KeyUp(sender As Object, e As KeyEventArgs) Handles lvCategory.KeyUp
        'If list has focus, use controller to scroll thru items and renew list contents
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Home Or e.KeyCode = Keys.End Then
            categoryClicked()
        End If

    End Sub

End Class
