''' <summary>
''' Refreshes the locally stored channel data and shows progress while it does. When the form is
''' shown, it deletes six temporary files, one category file and one stream file for each of the
''' source types 1 to 3. It then queues downloadChannelFiles, which calls getCategoryAndStreams for
''' categories and then streams of live TV (1), series (2) and VOD (3). Between sections it advances
''' the progress bar and changes the label text. At the end it sets the main form's last-refresh
''' text, logs if the label's Tag asks for it, and closes the form.
''' </summary>
Public Class UpdateForm

    ''' <summary>
    ''' Runs on the UI thread while the message loop is blocked, so the explicit Update calls are
    ''' what make the label and bar repaint between the blocking downloads.
    ''' </summary>
    Sub downloadChannelFiles()
        Me.Cursor = Cursors.WaitCursor
        Me.Update()
        ' The bar steps 1, 2, 3, 4 up to its designer Maximum of 4. Adding another section needs a
        ' larger Maximum.
        pbrLoadingProgressBar.Value = 1
        lblUpdateText.Text = "Getting Live TV..."
        lblUpdateText.Update()
        '============================ Live TV ===========================================
        '**** Live Channel Categories
        getCategoryAndStreams(mainForm.strAlphaURL &
                              "player_api.php?username=" &
                              My.Settings.username &
                              "&password=" &
                              My.Settings.password &
                              "&action=get_live_categories", 1, "cat")

        '***** Live Channels
        getCategoryAndStreams(mainForm.strAlphaURL &
                              "player_api.php?username=" &
                              My.Settings.username &
                              "&password=" &
                              My.Settings.password &
                              "&action=get_live_streams", 1, "str")

        '============================ Series ============================================
        '***** Series Categories
        lblUpdateText.Text = "Getting Series..."
        ' Moves the bar to 2 as series begin; without the Update calls that follow, the new value
        ' would not show until every download had finished.
        pbrLoadingProgressBar.Value = pbrLoadingProgressBar.Value + 1
        lblUpdateText.Update()
        pbrLoadingProgressBar.Update()
        getCategoryAndStreams(mainForm.strAlphaURL &
                              "player_api.php?username=" &
                              My.Settings.username &
                              "&password=" &
                              My.Settings.password &
                              "&action=get_series_categories", 2, "cat")

        '***** Series
        getCategoryAndStreams(mainForm.strAlphaURL &
                              "player_api.php?username=" &
                              My.Settings.username &
                              "&password=" &
                              My.Settings.password &
                              "&action=get_series", 2, "str")

        '============================ VOD ===============================================
        '***** Vod Categories
        lblUpdateText.Text = "Getting VOD..."
        pbrLoadingProgressBar.Value = pbrLoadingProgressBar.Value + 1
        lblUpdateText.Update()
        pbrLoadingProgressBar.Update()
        getCategoryAndStreams(mainForm.strAlphaURL &
                              "player_api.php?username=" &
                              My.Settings.username &
                              "&password=" &
                              My.Settings.password &
                              "&action=get_vod_categories", 3, "cat")


        '****** Vod
        getCategoryAndStreams(mainForm.strAlphaURL &
                              "player_api.php?username=" &
                              My.Settings.username &
                              "&password=" &
                              My.Settings.password &
                              "&action=get_vod_streams", 3, "str")

        ' Reaches 4 only after the VOD streams have been fetched; the bar is redrawn once the
        ' refresh date has been written.
        pbrLoadingProgressBar.Value = pbrLoadingProgressBar.Value + 1
        '===========================Refresh the data============================================
        mainForm.tbLastRefresh.Text = getChannelFileDate()
        lblUpdateText.Update()
        pbrLoadingProgressBar.Update()
        Me.Cursor = Cursors.Default

        ' Logs only when the label's Tag holds "SS"; any other Tag skips the log.
        If lblUpdateText.Tag = "SS" Then
            SplashScreen.writeToLog("INFO", "Channel Files Updated", 1)
        End If
        Me.Close()

    End Sub

    Private Sub UpdateForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' Byte counter 1 to 3 matches the source-type numbers passed to getCategoryAndStreams;
            ' File.Delete does not throw for a missing file, so a first run reaches the download
            ' normally.
            For bytSourceType As Byte = 1 To 3
                System.IO.File.Delete(mainForm.strTmpPath & bytSourceType & "-cat")
                System.IO.File.Delete(mainForm.strTmpPath & bytSourceType & "-str")
            Next
        Catch
            ' An exception on one file abandons the loop and leaves the later files undeleted, but
            ' the download is still queued afterwards.
            MsgBox("Could not delete the Channel Files, they may be locked or in use by another process.", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End Try

        ' Run after Shown has returned: Mono raises Shown on a later ShowDialog only if the form
        ' was not closed inside it.
        BeginInvoke(New MethodInvoker(AddressOf downloadChannelFiles))
    End Sub
End Class
