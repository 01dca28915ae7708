''' <summary>
''' A form for scheduling a manual recording of one live channel. Opening it sets default times and
''' switches the main form to live TV, then fills the category list. Choosing a category or running
''' a search fills the channel list, using the shared routines with the "ADDM" target. Adding
''' validates the times and queues one schedule item per occurrence through prepareInsertOrUpdate. A
''' single recordingmanager.insertOrUpdateSchedule call then writes the queue.
''' </summary>
Public Class addmanual
    Private Sub addmanual_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' FIRST ENSURE EVERYTHING IS UP TO DATE 
        Me.Update()
        ' SET UP DEFAULT DATE & TIMES
        Me.dtStartTime.Value = Now.AddMinutes(1)
        ' The earliest selectable day is today, so past days cannot be picked.
        Me.dtStartDate.MinDate = Today.AddMinutes(1)
        Me.dtStopTime.Value = Now.AddMinutes(2)
        Me.dtStopDate.MinDate = Today.AddMinutes(1)
        ' SET UP PROGRAMME NAME
        Me.tbProgName.Text = ""
        ' SET UP DEFAULT REPEATS
        Me.numDays.Value = 0
        Me.numRepeat.Value = 0
        ' IF LIVE TV ISNT ALREADY SELECTED SELECT IT
        If mainForm.bytSelectedSource = 1 Then
        Else
            mainForm.liveTVMode()
        End If
        ' POPULATE CATEGORIES
        populateLiveCategories("ADDM")

    End Sub

    Private Sub addmanual_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyCode = Keys.Enter Then
            ' CHECK A SEARCH TERM HAS BEEN ENTERED
            If tbSearchText.Text <> "" Then
                ' The Enter key runs the same search as btnSearch.
                mainForm.populateSearches(mainForm.StrLiveStream, tbSearchText.Text, "ADDM")
            End If
        End If
    End Sub
    Private Sub lvCategory_MouseClick(sender As Object, e As MouseEventArgs) Handles lvCategory.MouseClick
        If e.Button = MouseButtons.Left Then
            populateChannels()
        End If
    End Sub
    Private Sub lvCategory_KeyUp(sender As Object, e As KeyEventArgs) Handles lvCategory.KeyUp
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
            populateChannels()
        End If
    End Sub
    Private Sub populateChannels()
        ' Only the first selected category is used.
        Dim selectedIndex As Integer = lvCategory.SelectedIndices(0)
        ' The "FAV" tag switches to the favourites listing. Any other tag is passed on as the
        ' category to list.
        If lvCategory.Items(selectedIndex).Tag = "FAV" Then
            populateLiveStreams("ADDMFAV", "ADDMFAV")
            Exit Sub
        End If
        populateLiveStreams(lvCategory.Items(selectedIndex).Tag, "ADDM")
    End Sub
    Private Sub btnSearch_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSearch.MouseClick
        If e.Button = MouseButtons.Left Then
            If tbSearchText.Text <> "" Then
                mainForm.populateSearches(mainForm.StrLiveStream, tbSearchText.Text, "ADDM")
            End If
        End If
    End Sub
    Private Sub btnCloseForm_MouseClick(sender As Object, e As MouseEventArgs) Handles btnCloseForm.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub
    Private Sub btnAddToSchedule_MouseClick(sender As Object, e As MouseEventArgs) Handles btnAddToSchedule.MouseClick
        If e.Button = MouseButtons.Left Then
            If My.Settings.recordingfolder = "" Then
                MsgBox("Set your recording folder first", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                Settings.ShowDialog()
            Else
                ' The repeat fields must both be zero or both be above zero. A single filled field
                ' is rejected.
                If (numDays.Value > 0 AndAlso numRepeat.Value = 0) Or (numDays.Value = 0 AndAlso numRepeat.Value > 0) Then
                    MsgBox("When using the Repeat Recording feature you must complete both the Repeat fields", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                Else
                    ' The date comes from the date picker and the time of day from the time
                    ' picker.
                    Dim dtsdt = dtStartDate.Value.Date + dtStartTime.Value.TimeOfDay
                    ' One form in every culture, so the cut below takes off the seconds (a culture
                    ' with AM/PM would end in its marker) and isValidScheduleItem, which compares
                    ' the texts, sorts them as the times.
                    Dim strdatetimestart = dtsdt.ToString("yyyy-MM-dd HH:mm:ss")

                    Dim dtspt = dtStopDate.Value.Date + dtStopTime.Value.TimeOfDay
                    Dim strdatetimeend = dtspt.ToString("yyyy-MM-dd HH:mm:ss")

                    Dim selectedIndex As Integer = lvChannels.SelectedIndices(0)

                    ' Dropping the last three characters removes ":ss". Start and stop become
                    ' "yyyy-MM-dd HH:mm", and each repeat is built from these trimmed values, so
                    ' every repeat starts on a whole minute.
                    strdatetimestart = strdatetimestart.Substring(0, strdatetimestart.Length - 3)
                    strdatetimeend = strdatetimeend.Substring(0, strdatetimeend.Length - 3)


                    ' Equal start and stop times are rejected along with reversed ones.
                    If CDate(strdatetimestart) >= CDate(strdatetimeend) Then
                        MsgBox("Start Date & Time must be BEFORE End Date & Time", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                    Else
                        ' The first occurrence is queued only if isValidScheduleItem accepts it.
                        ' The repeats below are still tried even when it is refused.
                        If isValidScheduleItem(strdatetimestart, strdatetimeend, 0) Then
                            prepareInsertOrUpdate(strdatetimestart, strdatetimeend, lvChannels.Items(selectedIndex).Tag, lvChannels.Items(selectedIndex).Text, tbProgName.Text, 0, "I", "0")
                        End If
                        If numRepeat.Value > 0 Then
                            ' Each repeat is offset by the interval times its count. For example,
                            ' numDays 7 with numRepeat 3 gives copies at +7, +14 and +21 days,
                            ' four recordings in all.
                            For c As Decimal = 1 To numRepeat.Value
                                dtsdt = Convert.ToDateTime(strdatetimestart).AddDays(numDays.Value * c)
                                dtspt = Convert.ToDateTime(strdatetimeend).AddDays(numDays.Value * c)

                                If isValidScheduleItem(dtsdt, dtspt, 0) Then
                                    prepareInsertOrUpdate(dtsdt, dtspt, lvChannels.Items(selectedIndex).Tag, lvChannels.Items(selectedIndex).Text, tbProgName.Text, 0, "I", "0")
                                End If

                            Next
                        End If
                        ' This runs once after all occurrences have been prepared, even when none
                        ' of them passed validation.
                        recordingmanager.insertOrUpdateSchedule()
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub lvChannels_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvChannels.SelectedIndexChanged
        If lvChannels.SelectedItems.Count > 0 Then
            btnAddToSchedule.Enabled = True
        Else
            btnAddToSchedule.Enabled = False
        End If
    End Sub
    Private Sub btnClearSearch_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClearSearch.MouseClick
        If e.Button = MouseButtons.Left Then
            tbSearchText.Text = ""
            ' Clearing the channel list removes the selection, so the add button is disabled along
            ' with it.
            lvChannels.Items.Clear()
            btnAddToSchedule.Enabled = False
        End If
    End Sub

    Private Sub dtStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtStartDate.ValueChanged
        ' Picking a start date moves the stop date to match. That change raises
        ' dtStopDate_ValueChanged, which moves the stop time as well. The start time also takes
        ' the start date picker's value.
        Me.dtStopDate.Value = Me.dtStartDate.Value
        Me.dtStartTime.Value = Me.dtStartDate.Value
    End Sub

    Private Sub dtStopDate_ValueChanged(sender As Object, e As EventArgs) Handles dtStopDate.ValueChanged
        ' The stop time takes the whole stop date value, so it follows whatever the date picker
        ' holds.
        Me.dtStopTime.Value = Me.dtStopDate.Value
    End Sub

End Class
