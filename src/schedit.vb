''' <summary>
''' Edits one recording's start and stop window and its post-recording action, in one of three modes
''' chosen by strMode: "NOW" for the recording in progress, "NXT" for the next scheduled item and
''' "SHD" for another scheduled item. The caller must set strMode, strOrigStart and strOrigStop
''' before the form is shown, because the Shown handler reads them to fill the pickers and set their
''' minimum dates. Saving checks the window with isValidScheduleItem. It then either writes straight
''' into mainForm.arrCurrRecord or calls updateNextOrSchedule, which passes an update and any repeat
''' inserts to prepareInsertOrUpdate and finishes with recordingmanager.insertOrUpdateSchedule.
''' </summary>
Public Class schedit
    Public strMode As String
    Public strOrigStart As String
    Public strOrigStop As String
    Public arrPostAction() As String = {"Nothing", "Alert", "Shutdown Computer", "Sleep Computer"}

    Private Sub schedit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The repeat controls are cleared each time the form is shown, so repeat settings from an
        ' earlier edit do not carry over.
        cbRepeat.Checked = False
        numDays.Value = 0
        numRepeat.Value = 0

        Select Case strMode
            Case "NOW"
                ' MinDate is set before Value here, so the pinned start can never sit below its
                ' minimum. The start pickers are then disabled because this recording has already
                ' begun. The earliest stop is one minute after the start, so a 20:00 start allows
                ' a stop from 20:01.
                dtpStartRecordingDate.MinDate = strOrigStart
                dtpStartRecordingTime.MinDate = strOrigStart
                dtpStartRecordingDate.Value = strOrigStart
                dtpStartRecordingTime.Value = strOrigStart
                dtpStopRecordingDate.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)
                dtpStopRecordingTime.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)
                dtpStopRecordingDate.Value = strOrigStop
                dtpStopRecordingTime.Value = strOrigStop
                dtpStartRecordingDate.Enabled = False
                btnDeleteScheduleItem.Enabled = False
                dtpStartRecordingTime.Enabled = False
                flpRepeatButton.Visible = False
                tbChannelProg.Text = recordingmanager.lblCurrentlyRecording.Text
            Case "NXT"
                ' Values are assigned before the minimums. If the stored start is less than 20
                ' seconds away, or already past, raising MinDate below pulls the picker value up
                ' to the new minimum.
                dtpStartRecordingDate.Value = strOrigStart
                dtpStartRecordingTime.Value = strOrigStart
                dtpStopRecordingDate.Value = strOrigStop
                dtpStopRecordingTime.Value = strOrigStop
                dtpStartRecordingDate.Enabled = True
                dtpStartRecordingTime.Enabled = True
                dtpStartRecordingDate.MinDate = Now.AddSeconds(20)
                dtpStartRecordingTime.MinDate = Now.AddSeconds(20)
                dtpStopRecordingDate.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)
                dtpStopRecordingTime.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)
                flpRepeatButton.Visible = True
            Case "SHD"
                dtpStartRecordingDate.Value = strOrigStart
                dtpStartRecordingTime.Value = strOrigStart
                dtpStopRecordingDate.Value = strOrigStop
                dtpStopRecordingTime.Value = strOrigStop
                dtpStartRecordingDate.Enabled = True
                dtpStartRecordingTime.Enabled = True
                ' Unlike NXT, the stop minimum here is one minute after the current time rather
                ' than after the chosen start. No ValueChanged handler tightens it later.
                dtpStartRecordingDate.MinDate = Now
                dtpStartRecordingTime.MinDate = Now
                dtpStopRecordingDate.MinDate = Now.AddMinutes(1)
                dtpStopRecordingTime.MinDate = Now.AddMinutes(1)
                flpRepeatButton.Visible = True
        End Select

    End Sub

    'Buttons
    Private Sub btnSave_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSave.MouseClick

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            Select Case strMode
                Case "NOW"
                    ' With an empty schedule list there is nothing to clash with, so the new stop
                    ' time (element 1) and post action (element 2) are written without calling
                    ' isValidScheduleItem.
                    If recordingmanager.lvSchedule.Items.Count = 0 Then
                        'We must update the arrCurrRecord with new datetime
                        'as well as post recording action
                        mainForm.arrCurrRecord(1) = dtpStopRecordingTime.Value
                        mainForm.arrCurrRecord(2) = cbPostAction.SelectedIndex

                        'Reset stopdate/time to the new selected time
                        dtpStopRecordingDate.MinDate = dtpStopRecordingTime.Value
                        dtpStopRecordingTime.MinDate = dtpStopRecordingTime.Value

                        'Close schedit
                        Me.Close()

                    Else
                        ' The third argument is 0 here, whereas NXT passes arrNextSchedule(4) and
                        ' SHD passes the first element of the tag.
                        If isValidScheduleItem(dtpStartRecordingTime.Value, dtpStopRecordingTime.Value, 0) Then

                            'We must update the arrCurrRecord with new datetime
                            'as well as post recording action
                            mainForm.arrCurrRecord(1) = dtpStopRecordingTime.Value
                            mainForm.arrCurrRecord(2) = cbPostAction.SelectedIndex

                            'Close schedit
                            Me.Close()
                        End If
                    End If
                Case "NXT"

                    If isValidScheduleItem(dtpStartRecordingTime.Value, dtpStopRecordingTime.Value, mainForm.arrNextSchedule(4)) Then
                        'Close schedit once saved
                        If updateNextOrSchedule() Then Me.Close()
                    End If
                Case "SHD"
                    ' The Tag holds space-separated text. Its first element is the value this form
                    ' passes for the edited item to validation, the update, the stream lookup and
                    ' deletion.
                    Dim arrTag() As String = Split(tbChannelProg.Tag, " ")

                    If isValidScheduleItem(dtpStartRecordingTime.Value, dtpStopRecordingTime.Value, arrTag(0)) Then

                        'Close schedit once saved
                        If updateNextOrSchedule() Then Me.Close()
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' In NXT mode, each change of either time picker moves the stop minimum to one minute after
    ''' the start date picker's value. For example, a 21:30 start makes 21:31 the earliest stop, and
    ''' a stop picker holding an earlier time is raised to 21:31.
    ''' </summary>
    Private Sub dtpStopRecordingTime_ValueChanged(sender As Object, e As EventArgs) Handles dtpStopRecordingTime.ValueChanged
        If strMode = "NXT" Then

            dtpStopRecordingDate.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)
            dtpStopRecordingTime.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)

        End If
    End Sub

    Private Sub dtpStartRecordingTime_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartRecordingTime.ValueChanged
        If strMode = "NXT" Then

            dtpStopRecordingDate.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)
            dtpStopRecordingTime.MinDate = dtpStartRecordingDate.Value.AddMinutes(1)

        End If
    End Sub

    Private Sub btnCloseCancel_MouseClick(sender As Object, e As MouseEventArgs) Handles btnCloseCancel.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Left Then Me.Close()
    End Sub
    Private Sub schedit_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Escape closes the form without saving anything.
        If e.KeyValue = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cbRepeat_MouseClick(sender As Object, e As MouseEventArgs) Handles cbRepeat.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If cbRepeat.Checked Then
                flpRepeatPanel.Visible = True
            Else
                flpRepeatPanel.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the repeat fields are incomplete. Otherwise it sends an update ("U")
    ''' for the edited item. For each repeat i from 1 to numRepeat it then sends an insert ("I")
    ''' shifted by numDays times i days, and commits. For example, a Monday 20:00 start with numDays
    ''' 7 and numRepeat 2 adds Mondays 7 and 14 days later at 20:00.
    ''' </summary>
    Private Function updateNextOrSchedule() As Boolean
        'Repeat Checked then we need to check both fields must be completed
        If cbRepeat.Checked Then
            ' Both repeat fields must be above zero. Otherwise this returns False before anything
            ' is prepared, and the form stays open with the user's edits.
            If (numDays.Value > 0 And numRepeat.Value = 0) Or (numDays.Value = 0 And numRepeat.Value > 0) Or (numDays.Value = 0 And numRepeat.Value = 0) Then
                MsgBox("When using the Repeat Recording feature you must complete both the Repeat fields", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                Return False
            End If
        End If

        If strMode = "NXT" Then
            ' NXT takes the channel and program details from mainForm.arrNextSchedule. SHD passes
            ' 0, the textbox text, an empty string and the tag's first element in the same
            ' positions.
            prepareInsertOrUpdate(dtpStartRecordingTime.Value, dtpStopRecordingTime.Value,
                                  mainForm.arrNextSchedule(2), mainForm.arrNextSchedule(3), mainForm.arrNextSchedule(5),
                                  mainForm.arrNextSchedule(4), "U", cbPostAction.SelectedIndex)
        Else
            prepareInsertOrUpdate(dtpStartRecordingTime.Value, dtpStopRecordingTime.Value,
                                  0, tbChannelProg.Text, "",
                                  getSplitElement(tbChannelProg.Tag, 0), "U", cbPostAction.SelectedIndex)
        End If

        'Do we need to repeat?
        If cbRepeat.Checked Then
            If numRepeat.Value > 0 Then
                Dim RptStreamData(1) As Object
                ' The stream lookup runs once, before the loop. Its two elements fill, for SHD
                ' inserts, the positions that NXT fills from arrNextSchedule(2) and (5).
                RptStreamData = getStreamIdforHash(getSplitElement(tbChannelProg.Tag, 0))

                For i = 1 To numRepeat.Value
                    Dim dtNewStartDate As DateTime = dtpStartRecordingTime.Value.AddDays(numDays.Value * i)
                    Dim dtNewEndDate As DateTime = dtpStopRecordingTime.Value.AddDays(numDays.Value * i)

                    ' Each repeat is validated on its own, and one that fails is skipped silently
                    ' while later repeats are still added. NXT repeats take their post action from
                    ' arrNextSchedule(6) rather than the combo box.
                    If isValidScheduleItem(dtNewStartDate, dtNewEndDate, 0) Then
                        If strMode = "NXT" Then
                            prepareInsertOrUpdate(dtNewStartDate, dtNewEndDate,
                                  mainForm.arrNextSchedule(2), mainForm.arrNextSchedule(3), mainForm.arrNextSchedule(5),
                                 0, "I", mainForm.arrNextSchedule(6))
                        Else
                            prepareInsertOrUpdate(dtNewStartDate, dtNewEndDate, RptStreamData(0),
                                tbChannelProg.Text,
                                RptStreamData(1), 0, "I", cbPostAction.SelectedIndex)
                        End If

                    End If
                Next

            End If
        End If

        ' The commit runs after every update and insert has been prepared, including when no
        ' repeat was requested.
        recordingmanager.insertOrUpdateSchedule()
        Return True
    End Function

    Private Sub btnDeleteScheduleItem_MouseClick(sender As Object, e As MouseEventArgs) Handles btnDeleteScheduleItem.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' The tag's first element is queued in lstDeleteScheduleItems and the batch delete
            ' runs at once. In NOW mode this button is disabled when the form is shown.
            recordingmanager.lstDeleteScheduleItems.Add(getSplitElement(tbChannelProg.Tag, 0))
            recordingmanager.deleteBatchSchedule()

            Me.Close()
        End If
    End Sub

    Private Sub dtpStartRecordingDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartRecordingDate.ValueChanged
        ' Copies the whole value, time included, into the time picker. In NXT mode this also
        ' triggers the handler that raises the stop minimum.
        dtpStartRecordingTime.Value = dtpStartRecordingDate.Value
    End Sub

    Private Sub dtpStopRecordingDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStopRecordingDate.ValueChanged
        dtpStopRecordingTime.Value = dtpStopRecordingDate.Value
    End Sub
End Class
