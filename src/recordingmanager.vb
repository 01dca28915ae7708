' Lists recorded .ts and .mp4 files from the recording folder, and plays or deletes them. It also
' shows the user's recording schedules fetched from the web service, and deletes or edits them.
' getUserSchedules reads the schedule JSON, fills lvSchedule and collects expired IDs in
' lstDeleteScheduleItems. For host queries it also copies the first entry for this machine into
' mainForm's next-schedule state. Deletions go through deleteBatchSchedule to a BackgroundWorker
' whose completion reloads the schedule, or runs a delete that was queued while it was busy. Most
' UI handlers react only to the left mouse button and refresh the button enabled states after each
' list change.
Imports System.IO
Imports Newtonsoft.Json.Linq

''' <summary>
''' A form that works on the shared mainForm instance: it reads its player and recorder state, and
''' writes its schedule array, queued flag and recordings icon.
''' </summary>
Public Class recordingmanager
    ''' <summary>
    ''' Schedule IDs to remove on the server. getUserSchedules fills it with expired entries and
    ''' deleteScheduleEntries with user-picked ones. It is cleared only at the start of
    ''' getUserSchedules, so after a delete it empties when the completion handler reloads the
    ''' schedule.
    ''' </summary>
    Public lstDeleteScheduleItems As New List(Of String)
    ''' <summary>
    ''' Each entry is a PHP script path with its query string, relative to the site's php folder.
    ''' insertOrUpdateSchedule sends the entries in list order and then clears the list.
    ''' </summary>
    Public lstInsertUpdateScheduleItems As New List(Of String)
    ' Set when a batch delete is asked for while the worker runs; it runs again once done.
    Private blnDeletePending As Boolean

    Private Sub recordingmanager_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Update forces a repaint so the form is drawn before the file scan and web request below
        ' block the UI thread.
        Update()
        ' All three buttons start disabled until a list selection enables them in the
        ' SelectedIndexChanged handlers.
        btnDeleteSelected.Enabled = False
        btnPlaySelected.Enabled = False
        btnEditSelected.Enabled = False
        lblRecordingFolder.Text = My.Settings.recordingfolder
        ' With no folder set, neither list is filled and the labels other than the folder text
        ' stay as designed.
        If My.Settings.recordingfolder <> "" Then
            populateFileList()
            lblFreeSpace.Text = getFreeSpace.ToString
            If mainForm.blnQueuedItems Then 'This catches scheduled commands and shows them in the editor
                getUserSchedules("HOST", "RECMAN")
                ' Setting Checked in code does not raise the MouseClick handler, so the schedule
                ' list is only fetched here when mainForm reports queued items.
                rbtnShowAllHost.Checked = True
            Else
                rbtnShowAllHost.Checked = True
            End If
            If mainForm.bytSubConnections = 1 Then
                pnlSingleConnection.Visible = True
            Else
                pnlSingleConnection.Visible = False
            End If
            ' The switch mirrors the saved setting: mp4 is checked, anything else is unchecked.
            If My.Settings.recordingtype = "mp4" Then
                swcRecordingType.Checked = True
            Else
                swcRecordingType.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the recordings list from scratch, with one row per file in the top level of the
    ''' folder: name, size in MB and creation time.
    ''' </summary>
    Public Sub populateFileList()
        lvRecordings.Items.Clear()
        ' Union drops duplicate paths, so a file is never listed twice even if both patterns
        ' returned it.
        Dim foundFiles = My.Computer.FileSystem.GetFiles(My.Settings.recordingfolder, FileIO.SearchOption.SearchTopLevelOnly, "*.ts") _
             .Union(My.Computer.FileSystem.GetFiles(My.Settings.recordingfolder, FileIO.SearchOption.SearchTopLevelOnly, "*.mp4"))
        For Each foundFile In foundFiles
            Dim strFile As String = Path.GetFileName(foundFile)
            Dim fileDetails = getRecordingFileDetails(foundFile)
            lvRecordings.Items.Add(New ListViewItem({strFile, fileDetails.item1, fileDetails.item2}))
            fileDetails = Nothing
        Next
        ' Only an empty list forces the buttons off; otherwise they keep the state set by the
        ' selection handler.
        Select Case lvRecordings.Items.Count
            Case 0
                btnDeleteSelected.Enabled = False
                btnPlaySelected.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Finds the drive whose root name equals the first three characters of the folder path (for
    ''' example D:\Recordings gives D:\). It reports that drive's free space in GB with two
    ''' decimals: 53687091200 bytes / 1024 / 1024 / 1024 gives 50.00GB.
    ''' </summary>
    Public Function getFreeSpace()
        For Each objDrive In DriveInfo.GetDrives
            If objDrive.Name = My.Settings.recordingfolder.Substring(0, 3) Then
                Return "Free Space on drive: " & (objDrive.AvailableFreeSpace / 1024 / 1024 / 1024).ToString("n2") & "GB"
            End If
        Next
        ' Reached when no drive root matches the folder's first three characters.
        Return "Free Space on drive: UNKNOWN"
    End Function

    ''' <summary>
    ''' Returns a tuple of size in MB and creation time, both as strings, for the two extra list
    ''' columns. For example, 5242880 bytes / 1048576 gives 5.00.
    ''' </summary>
    Private Function getRecordingFileDetails(strFilename As String)
        Dim dblFilesizeMB As Double = Format((FileLen(strFilename) / 1048576), "0.00")
        Dim fileDate As DateTime = IO.File.GetCreationTime(strFilename)
        Return Tuple.Create(dblFilesizeMB.ToString, fileDate.ToString)
    End Function

    Private Sub btnStopRecording_MouseClick(sender As Object, e As MouseEventArgs) Handles btnStopRecording.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                mainForm.stopRecording("RECMANBTN", "0")
        End Select
    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Me.Close()
        End Select
    End Sub

    Private Sub recordingmanager_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Plays the focused row rather than the selected rows, so it relies on the list's focus
    ''' matching the single selection.
    ''' </summary>
    Private Sub playFile()
        mainForm.playRecording(My.Settings.recordingfolder & "\" & lvRecordings.FocusedItem.Text, lvRecordings.FocusedItem.Text)
        ' The EPG boxes on the main form are blanked because a recording, not a live channel, is
        ' now playing.
        mainForm.tbEPGNow.Text = ""
        mainForm.tbEPGNext.Text = ""
        Me.Close()
    End Sub

    Private Sub btnPlaySelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnPlaySelected.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                playFile()
        End Select
    End Sub

    ''' <summary>
    ''' Delete is enabled for any selection, but Play only for exactly one row. For example, with
    ''' two rows selected, Delete is on and Play is off.
    ''' </summary>
    Private Sub lvRecordings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvRecordings.SelectedIndexChanged
        Select Case lvRecordings.SelectedItems.Count
            Case Is = 0
                btnDeleteSelected.Enabled = False
                btnPlaySelected.Enabled = False
            Case Is > 0
                btnDeleteSelected.Enabled = True
        End Select
        Select Case lvRecordings.SelectedItems.Count
            Case Is = 1
                btnPlaySelected.Enabled = True
            Case Else
                btnPlaySelected.Enabled = False
        End Select
    End Sub

    Private Sub lvRecordings_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvRecordings.MouseDoubleClick
        Select Case e.Button
            Case MouseButtons.Left
                playFile()
        End Select
    End Sub

    Private Sub btnDeleteSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteSelected.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                deleteRecordingFiles()
        End Select
    End Sub

    ''' <summary>
    ''' Sends each selected recording to the Recycle Bin, then rebuilds the list and free space once
    ''' at the end. Every branch sets retry to False, so the While body runs once per item.
    ''' </summary>
    Public Sub deleteRecordingFiles()
        Dim strFileToDelete As String
        For Each item In lvRecordings.SelectedItems
            Dim retry As Boolean = True
            While retry
                strFileToDelete = My.Settings.recordingfolder & "\" & item.text
                strFileToDelete.Replace(" ", "%20").Replace("\", "/")
                ' If the file is playing now, the user must confirm. Answering No skips that file
                ' but still continues with the other selected files.
                If mainForm.Player.IsPlaying And mainForm.tbNowPlaying.Text.Contains(item.text.ToString) Then
                    If MsgBox("You are playing a Recording you wish to delete. Stop and Delete?",
                              vbYesNo, "ValvaTro (Silkworm)") = MsgBoxResult.Yes Then
                        stopPressed()
                        My.Computer.FileSystem.DeleteFile(strFileToDelete, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        retry = False
                    Else
                        retry = False
                    End If
                Else
                    ' The file is loaded in the player but not playing, so it is stopped and
                    ' deleted without asking.
                    If Not mainForm.Player.IsPlaying And mainForm.tbNowPlaying.Text.Contains(item.text.ToString) Then
                        stopPressed()
                        My.Computer.FileSystem.DeleteFile(strFileToDelete, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        retry = False
                    Else
                        ' A failed delete is reported and the file is left in the list.
                        Try
                            My.Computer.FileSystem.DeleteFile(strFileToDelete, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                            retry = False
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                            retry = False
                        End Try
                    End If
                End If
            End While
        Next
        ' The rebuild drops the deleted rows and clears the selection, so both buttons are forced
        ' off below.
        populateFileList()
        lblFreeSpace.Text = getFreeSpace.ToString
        btnDeleteSelected.Enabled = False
        btnPlaySelected.Enabled = False
    End Sub

    Private Sub lvRecordings_KeyDown(sender As Object, e As KeyEventArgs) Handles lvRecordings.KeyDown  'Select All
        Select Case e.KeyCode
            Case Keys.A
                ' Modifiers must be exactly Control, so Ctrl+Shift+A does not select all.
                If e.Modifiers = Keys.Control Then
                    If lvRecordings.Items.Count > 0 Then
                        For x = 0 To lvRecordings.Items.Count - 1
                            lvRecordings.Items(x).Selected = True
                        Next
                    End If
                End If
            Case Keys.Delete
                If lvRecordings.SelectedItems.Count > 0 Then
                    deleteRecordingFiles()
                End If
        End Select
    End Sub

    Private Sub btnAddManualSchedule_MouseClick(sender As Object, e As MouseEventArgs) Handles btnAddManualSchedule.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                ' A manual schedule needs a recording folder, so the Settings dialog opens instead
                ' of the add dialog.
                If My.Settings.recordingfolder = "" Then
                    MsgBox("Please set the Recording Folder in settings and try again.", vbOKOnly, "ValvaTro (Silkworm)")
                    Settings.ShowDialog()
                Else
                    addmanual.ShowDialog()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The main form's recordings icon is shown only while at least one recording file is listed.
    ''' </summary>
    Private Sub recordingmanager_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If lvRecordings.Items.Count = 0 Then
            mainForm.imgRecordings.Visible = False
        Else
            mainForm.imgRecordings.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fetches every schedule for the user and keeps only entries whose start is still ahead.
    ''' strQueryType USER lists all of the user's hosts, and HOST lists only this machine. With a
    ''' sender other than RECMAN, it stops after the first entry for this machine, so later entries
    ''' are neither listed nor queued for deletion.
    ''' </summary>
    Public Sub getUserSchedules(strQueryType As String, strSender As String)
        lvSchedule.Items.Clear()
        lstDeleteScheduleItems.Clear()
        Try
            Dim strResponse As String = ""
            strResponse = getWebRequest($"{mainForm.strSitePath}/silkworm/php/getuserschedule.php?username={My.Settings.username}")
            ' An empty JSON array means nothing is scheduled; a response of Nothing is treated the
            ' same way.
            If strResponse = "[]" Then
                logNoItems(strSender)
            ElseIf strResponse <> Nothing Then
                Try 'To catch the integer coming back if there are no queued items.
                    Dim parsedArray As JArray = JArray.Parse(strResponse)
                    Dim scheduledItemCount As Integer = 0
                    For Each jo As JToken In parsedArray
                        If isValidScheduleItem(UnixToTime(jo.SelectToken("recstarttime"))) Then
                            If strQueryType = "USER" Then
                                ' Each row keeps its schedule ID and post action joined by a space
                                ' in Tag. Deletion reads element 0 of that Tag, and the editor
                                ' reads element 1.
                                lvSchedule.Items.Add(New ListViewItem({UnixToTime(jo.SelectToken("recstarttime")),
                                                                      UnixToTime(jo.SelectToken("recstoptime")),
                                                                      convertFromFriendly(jo.SelectToken("channelname")),
                                                                      jo.SelectToken("hostname")})).Tag = $"{jo.SelectToken("scheduleid")} {(jo.SelectToken("postaction"))}"
                            Else
                                If jo.SelectToken("hostname") = Environment.MachineName Then
                                    scheduledItemCount += 1
                                    lvSchedule.Items.Add(New ListViewItem({UnixToTime(jo.SelectToken("recstarttime")),
                                                                          UnixToTime(jo.SelectToken("recstoptime")),
                                                                          convertFromFriendly(jo.SelectToken("channelname")),
                                                                          jo.SelectToken("hostname")})).Tag = $"{jo.SelectToken("scheduleid")} {(jo.SelectToken("postaction"))}"
                                    ' The first entry for this machine in response order becomes
                                    ' the main form's next recording. Slots 0 to 6 hold start,
                                    ' stop, stream ID, channel, schedule ID, programme and post
                                    ' action.
                                    If scheduledItemCount = 1 Then
                                        mainForm.arrNextSchedule(0) = (UnixToTime(jo.SelectToken("recstarttime"))) 'DB Start Time
                                        mainForm.arrNextSchedule(1) = (UnixToTime(jo.SelectToken("recstoptime"))) 'DB Stop Time
                                        mainForm.arrNextSchedule(2) = jo.SelectToken("streamid")                  'StreamID
                                        mainForm.arrNextSchedule(3) = convertFromFriendly(jo.SelectToken("channelname"))
                                        mainForm.arrNextSchedule(4) = jo.SelectToken("scheduleid")  'ScheduleID
                                        mainForm.arrNextSchedule(5) = convertFromFriendly(jo.SelectToken("progname"))
                                        mainForm.arrNextSchedule(6) = jo.SelectToken("postaction")
                                        mainForm.blnQueuedItems = True
                                        ' Sleep is blocked while a recording is queued; logNoItems
                                        ' allows it again.
                                        sleepDisallow()
                                    End If
                                    If strSender <> "RECMAN" Then
                                        If strSender = "SPLASH" Then
                                            SplashScreen.writeToLog("INFO", $"Next Recording scheduled to begin at {mainForm.arrNextSchedule(0)}", 1)
                                        End If
                                        Exit For
                                    End If
                                End If
                            End If
                        Else
                            ' Entries whose start has passed are not shown, but their IDs are kept
                            ' so the server copy can be removed in one batch.
                            lstDeleteScheduleItems.Add(jo.SelectToken("scheduleid"))  'Add items not to be displayed to a list for deletion at the end.
                        End If
                    Next
                    ' The batch delete runs on the worker. Its completion calls this method again,
                    ' which then finds no expired entries left unless the server still returns
                    ' them.
                    If lstDeleteScheduleItems.Count > 0 Then
                        deleteBatchSchedule()
                    End If
                    ' scheduledItemCount only counts items for this machine, and only a HOST
                    ' query counts them, so a USER query leaves the main form's queued schedule
                    ' as the last HOST query set it.
                    If scheduledItemCount = 0 AndAlso strQueryType = "HOST" Then
                        logNoItems(strSender)
                    End If
                Catch ex As Newtonsoft.Json.JsonReaderException
                    logNoItems(strSender)
                End Try
            Else
                logNoItems(strSender)
            End If
        Catch ex As Exception
            ' Any other failure, such as a request error, is shown in full and leaves the list as
            ' cleared above.
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the queued state on the main form and allows sleep. Only the start and stop slots of
    ''' arrNextSchedule are blanked; slots 2 to 6 keep their old values.
    ''' </summary>
    Private Sub logNoItems(strSender As String)
        If strSender = "SPLASH" Then
            SplashScreen.writeToLog("INFO", $"No Recordings scheduled for this machine", 1)
        End If
        mainForm.blnQueuedItems = False
        mainForm.arrNextSchedule(0) = ""
        mainForm.arrNextSchedule(1) = ""
        Generic.sleepAllow()
    End Sub

    ''' <summary>
    ''' Returns True only for a start strictly after now. A start equal to the current time counts
    ''' as expired and goes to the delete list.
    ''' </summary>
    Private Function isValidScheduleItem(dtStartTime)
        ' UnixToTime gives the start in local time, the time the schedule was entered in, so it is
        ' compared with the local time.
        If CDate(dtStartTime) > DateTime.Now Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub rbtnShowAllUser_MouseClick(sender As Object, e As MouseEventArgs) Handles rbtnShowAllUser.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                getUserSchedules("USER", "RECMAN")
        End Select
    End Sub

    Private Sub rbtnShowAllHost_MouseClick(sender As Object, e As MouseEventArgs) Handles rbtnShowAllHost.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                getUserSchedules("HOST", "RECMAN")
        End Select
    End Sub

    ''' <summary>
    ''' Delete works on any number of selected schedules, but Edit only on exactly one, since
    ''' loadEditor opens a single entry.
    ''' </summary>
    Private Sub lvSchedule_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSchedule.SelectedIndexChanged
        If lvSchedule.SelectedItems.Count > 0 Then
            btnDeleteSchedule.Enabled = True
            If lvSchedule.SelectedItems.Count = 1 Then
                btnEditSelected.Enabled = True
            Else
                btnEditSelected.Enabled = False
            End If
        Else
            btnDeleteSchedule.Enabled = False
            btnEditSelected.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, on a copy of lstDeleteScheduleItems taken when it was started, as
    ''' getUserSchedules clears and fills that list on the UI thread.
    ''' </summary>
    Private Sub bgwDeleteBatchSchedule_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwDeleteBatchSchedule.DoWork
        ' Array.Sort on strings orders them as text, so IDs 12, 7 and 30 become 12, 30, 7.
        Dim arrRecordingsToDelete As String() = e.Argument
        Array.Sort(arrRecordingsToDelete)
        Dim strScheduleIDsTodelete As String = ""

        ' Joins the IDs with underscores into one query value. For example, 12, 30 and 7 become
        ' 12_30_7, and a single ID is sent with no underscore.
        For Each item In arrRecordingsToDelete
            If strScheduleIDsTodelete = "" Then
                strScheduleIDsTodelete += item
            Else
                strScheduleIDsTodelete += $"_{item}"
            End If
        Next

        ' The response is not read; the result reaches the user when the completion handler
        ' reloads the schedule.
        getWebRequest($"{mainForm.strSitePath}/silkworm/php/delbatchschedules.php?in={strScheduleIDsTodelete}")
    End Sub

    ''' <summary>
    ''' Sends each queued insert or update request in turn on the UI thread under a wait cursor. It
    ''' then reloads the host view and empties the queue.
    ''' </summary>
    Public Sub insertOrUpdateSchedule()
        Cursor.Current = Cursors.WaitCursor
        For Each item As String In lstInsertUpdateScheduleItems
            getWebRequest($"{mainForm.strSitePath}/silkworm/php/{item}")
        Next
        Cursor.Current = Cursors.Default
        MsgBox("Schedule has been updated", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        btnEditSelected.Enabled = False
        btnDeleteSchedule.Enabled = False
        ' The reload clears the selection, so the Edit and Delete buttons are turned off above to
        ' match.
        getUserSchedules("HOST", "RECMAN")
        lstInsertUpdateScheduleItems.Clear()
    End Sub

    Private Sub btnDeleteSchedule_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteSchedule.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                deleteScheduleEntries()
        End Select
    End Sub

    ''' <summary>
    ''' Each selected row's schedule ID goes to the shared delete list and the row is removed from
    ''' the view at once. The server delete runs on the worker, and the list is rebuilt when it
    ''' completes.
    ''' </summary>
    Public Sub deleteScheduleEntries()
        For Each item In lvSchedule.SelectedItems
            lstDeleteScheduleItems.Add(getSplitElement(item.tag, 0))
            lvSchedule.Items.Remove(item)
        Next
        deleteBatchSchedule()
    End Sub

    ''' <summary>
    ''' Starts the batch delete of lstDeleteScheduleItems. RunWorkerAsync cannot start a second job
    ''' while one is running, so a busy worker runs again with the IDs once it is done.
    ''' </summary>
    Public Sub deleteBatchSchedule()
        If bgwDeleteBatchSchedule.IsBusy Then blnDeletePending = True Else bgwDeleteBatchSchedule.RunWorkerAsync(lstDeleteScheduleItems.ToArray())
    End Sub

    Private Sub bgwDeleteBatchSchedule_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDeleteBatchSchedule.RunWorkerCompleted
        ' IDs queued while the worker ran are sent before the schedules are read again.
        If blnDeletePending Then
            blnDeletePending = False
            deleteBatchSchedule()
        Else
            ' With nothing pending, the host view is reloaded from the server to show the
            ' schedules left after the delete.
            getUserSchedules("HOST", "RECMAN")
        End If
    End Sub

    Private Sub swcRecordingType_MouseClick(sender As Object, e As MouseEventArgs) Handles swcRecordingType.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                ' Checked maps to mp4 and unchecked to ts, and the setting is saved at once so it
                ' persists across restarts.
                If swcRecordingType.Checked Then
                    My.Settings.recordingtype = "mp4"
                Else
                    My.Settings.recordingtype = "ts"
                End If
                My.Settings.Save()
                ' A recording in progress keeps its format, so the user is only told the change
                ' waits for the next recording.
                If mainForm.Recorder.IsPlaying Then
                    MsgBox($"Changing the Recording Type whilst recording does not affect the current recording.{Environment.NewLine}{Environment.NewLine}The change takes effect when the next recording starts.", vbOKOnly, "ValvaTro (Silkworm)")
                End If
        End Select
    End Sub

    Private Sub lvSchedule_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvSchedule.MouseDoubleClick
        Select Case e.Button
            Case MouseButtons.Left
                loadEditor()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the schedule editor for the first selected row in schedule-edit mode (SHD). It passes
    ''' the original start and stop so the editor knows which entry it is changing. Tag element 1,
    ''' the post action, is the index into the editor's post action list.
    ''' </summary>
    Private Sub loadEditor()
        Dim selectedItemIdx As Integer = lvSchedule.SelectedIndices.Item(0)
        schedit.strMode = "SHD"
        schedit.strOrigStart = lvSchedule.Items(selectedItemIdx).SubItems(0).Text
        schedit.strOrigStop = lvSchedule.Items(selectedItemIdx).SubItems(1).Text
        schedit.tbChannelProg.Tag = lvSchedule.Items(selectedItemIdx).Tag
        schedit.tbChannelProg.Text = lvSchedule.Items(selectedItemIdx).SubItems(2).Text
        schedit.cbPostAction.SelectedItem = schedit.arrPostAction(getSplitElement(lvSchedule.Items(selectedItemIdx).Tag, 1))
        ' ShowDialog is modal, so the buttons are reset only after the editor closes; its
        ' selection state no longer matches.
        schedit.ShowDialog()
        btnDeleteSchedule.Enabled = False
        btnEditSelected.Enabled = False
    End Sub

    Private Sub btnEditSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btnEditSelected.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                If lvSchedule.SelectedItems.Count > 0 Then
                    loadEditor()
                End If
        End Select
    End Sub

    Private Sub lvSchedule_KeyDown(sender As Object, e As KeyEventArgs) Handles lvSchedule.KeyDown  'Select All
        Select Case e.KeyCode
            Case Keys.A
                ' As in the recordings list, Ctrl+A selects every schedule row and Delete removes
                ' the selected ones through the batch delete.
                If e.Modifiers = Keys.Control Then
                    If lvSchedule.Items.Count > 0 Then
                        For x = 0 To lvSchedule.Items.Count - 1
                            lvSchedule.Items(x).Selected = True
                        Next
                    End If
                End If
            Case Keys.Delete
                If lvSchedule.SelectedItems.Count > 0 Then
                    deleteScheduleEntries()
                End If
        End Select
    End Sub

End Class
