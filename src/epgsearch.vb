' Searches the programme guide on the server for text in a programme's title or description.
' Matching programmes are listed with their start and stop times. Picking one shows its
' description and the channels in its channel group, and from there the user can switch to a
' channel or schedule a recording. The raw JSON array from the last search is kept in
' strSearchResults, and later lookups by programme id parse that text again instead of querying
' the server. blnMsgBox links the message boxes to the key handler.
Imports ReaLTaiizor.Helper
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class epgsearch
    ''' <summary>
    ''' Last search response as JSON array text, read by both populatePrograms and
    ''' getDescAndchannels; each search overwrites it, even when it finds nothing.
    ''' </summary>
    Dim strSearchResults As String = "[]"
    ''' <summary>
    ''' Set whenever a message box is shown, so the next Escape or Enter key-up only clears it
    ''' instead of also closing the form or running the search again.
    ''' </summary>
    Dim blnMsgBox As Boolean = False

    Private Sub btnOK_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSearch.MouseClick
        If e.Button = MouseButtons.Left Then
            selectSearch()
        End If
    End Sub

    Private Sub selectSearch()
        ' The text must be at least 3 characters long, so "ab" fails and "abc" passes, and one
        ' search type must be checked; otherwise a warning is shown and nothing is queried.
        If (Not (tbSearchCriteria.Text.Length <= 2)) AndAlso (rbDescription.Checked Or rbTitle.Checked) Then
            Dim strSearchType As String
            If rbTitle.Checked Then
                strSearchType = "title"
            Else
                strSearchType = "progdesc"
            End If

            progSearch(tbSearchCriteria.Text, strSearchType)
        Else
            blnMsgBox = True
            MsgBox("Need to enter at least 3 characters and select a Search Type", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "ValvaTro (Silkworm)")
        End If
    End Sub

    ''' <summary>
    ''' Builds the query URL from the text and the field name ("title" or "progdesc"), fetches it,
    ''' and rebuilds the programme list only when something came back.
    ''' </summary>
    Private Sub progSearch(strSearchText As String, strSearchType As String)
        'populate the programming listview
        strSearchText = (strSearchText.Replace("'", "^"))
        Me.Cursor = Cursors.WaitCursor
        ' Apostrophes were swapped for "^" above; replaceChars turns "^" back into apostrophes on
        ' the way out. The text is escaped, so "&", "#", "+" or "%" in it stays part of the query.
        Dim strSearchURL As String = mainForm.strSitePath & "/silkworm/php/epg/epgquery.php?querytext=" & Uri.EscapeDataString(strSearchText) & "&querytype=" & strSearchType
        strSearchResults = getWebRequest(strSearchURL)

        ' An empty array, an empty string and Nothing all count as no match; the rows from the
        ' previous search then stay in the list.
        If Not (strSearchResults = "[]") AndAlso Not (strSearchResults = Nothing) AndAlso Not (strSearchResults = "") Then
            populatePrograms()
        Else
            blnMsgBox = True
            MsgBox("Nothing found matching that criteria", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "ValvaTro (Silkworm)")
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears and refills the programme list from strSearchResults. Each row holds start, stop and
    ''' title, and its Tag holds the programme id that populateAll later uses to look up the
    ''' description.
    ''' </summary>
    Private Sub populatePrograms()
        lvProgramming.Items.Clear()

        Dim oPrograms As JArray = JArray.Parse(strSearchResults)

        Dim strEpgid, strStart, strStop, strProg As String
        For Each programme As JToken In oPrograms
            strEpgid = programme.SelectToken("id")
            strStart = UnixToTime(programme.SelectToken("startdatetime"))
            strStop = UnixToTime(programme.SelectToken("stopdatetime"))
            strProg = programme.SelectToken("title")
            strProg = replaceChars(strProg)
            ' A 10-character value gets " 00:00:00" appended, so every cell holds a time part when
            ' btnAddSchedule_MouseClick converts it back into a Date.
            If strStart.Length = 10 Then strStart = strStart & " 00:00:00"
            If strStop.Length = 10 Then strStop = strStop & " 00:00:00"

            ' Add returns the new item, so the Tag is set on the row that was just inserted.
            lvProgramming.Items.Add(New ListViewItem(New String() {strStart, strStop, strProg})).Tag = strEpgid

        Next

    End Sub

    ''' <summary>
    ''' Selects title search and copies mainForm.strEPGDate only when neither search option is
    ''' checked yet.
    ''' </summary>
    Private Sub epgsearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If rbTitle.Checked = False And rbDescription.Checked = False Then
            rbTitle.Checked = True
            tbEPGDate.Text = mainForm.strEPGDate
        End If
    End Sub

    Private Sub btnCancel_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form and Enter runs the search, unless a message box was just shown, in
    ''' which case the key only resets blnMsgBox.
    ''' </summary>
    Private Sub epgsearch_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Escape Then
            If Not blnMsgBox Then
                Me.Close()
            Else
                blnMsgBox = False
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If Not blnMsgBox Then
                selectSearch()
            Else
                blnMsgBox = False
            End If
        End If
    End Sub


    Private Sub lvProgramming_MouseClick(sender As Object, e As MouseEventArgs) Handles lvProgramming.MouseClick
        If e.Button = MouseButtons.Left Then
            populateAll()
        End If
    End Sub

    ''' <summary>
    ''' Scans the stored results for the first programme whose id matches. Returns a two-element
    ''' array: the description passed through replaceChars, and the channel group. If no id matches,
    ''' both elements stay Nothing.
    ''' </summary>
    Public Function getDescAndchannels(strEpgId As String)
        Dim retAry(1) As Object

        Dim strDesc, strChannelGroup As String
        Dim oPrograms As JArray = JArray.Parse(strSearchResults)

        For Each programme As JToken In oPrograms
            If programme.SelectToken("id") = strEpgId Then
                strDesc = programme.SelectToken("progdesc")
                strDesc = replaceChars(strDesc)
                strChannelGroup = programme.SelectToken("channelgroup")

                retAry(0) = strDesc
                retAry(1) = strChannelGroup

                Exit For
            End If
        Next

        Return retAry

    End Function

    ''' <summary>
    ''' Asks the server for the channel names in the group and lists them, tagging each row with its
    ''' stream id. The list is cleared first, so an empty reply leaves it empty and shows a message.
    ''' </summary>
    Private Sub populateChannels(strChannelGroup As String)
        'get the channels for that group
        Dim chResults As String
        chResults = getWebRequest(mainForm.strSitePath & "/silkworm/php/epg/getchannelsforgroup.php?cg=" & Uri.EscapeDataString(strChannelGroup))
        lvChannels.Items.Clear()
        If Not chResults = "[]" AndAlso Not chResults = "" AndAlso chResults IsNot Nothing Then
            Dim oChannels As JArray = JArray.Parse(chResults)
            Dim strChannel, strstreamid As String

            For Each channel As JToken In oChannels
                strChannel = channel.SelectToken("channelname")
                strstreamid = getStreamIdforChannel(strChannel)
                lvChannels.Items.Add(New ListViewItem(New String() {strChannel})).Tag = strstreamid
            Next
        Else
            blnMsgBox = True
            MsgBox("No Channels found", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, "ValvaTro (Silkworm)")
        End If
    End Sub

    ''' <summary>
    ''' Acts only when exactly one programme is selected. It takes the row's Tag as the id, fills
    ''' the description box, and then loads that programme's channel group.
    ''' </summary>
    Private Sub populateAll()
        If lvProgramming.SelectedItems.Count = 1 Then
            Me.Cursor = Cursors.WaitCursor
            Dim selectedIndex As Integer = lvProgramming.SelectedIndices(0)
            Dim strID As String = lvProgramming.Items(selectedIndex).Tag
            'populate the description
            Dim DescAndchannels(1) As Object
            DescAndchannels = getDescAndchannels(strID)
            rtbDescription.Text = DescAndchannels(0)


            'populate the channels
            populateChannels(DescAndchannels(1))
            Me.Cursor = Cursors.Arrow
        End If

    End Sub

    Private Sub lvProgramming_KeyUp(sender As Object, e As KeyEventArgs) Handles lvProgramming.KeyUp
        ' These keys move the selection, so the details are refreshed on key-up for whichever row
        ' is now selected; other keys leave them as they are.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
            'populate the description and channels
            populateAll()
        End If
    End Sub

    ''' <summary>
    ''' Walks the JSON array in mainForm.StrLiveStream and returns the stream_id of the first entry
    ''' whose name equals the channel name exactly. Returns "0" when none matches, and that value
    ''' becomes the channel row's Tag.
    ''' </summary>
    Public Function getStreamIdforChannel(strChannel As String)
        Dim oStreams As JArray = JArray.Parse(mainForm.StrLiveStream)

        For Each stream As JToken In oStreams
            If stream.SelectToken("name") = strChannel Then
                Return stream.SelectToken("stream_id")
            End If

        Next

        Return "0"
    End Function


    Public Function replaceChars(strInput As String)
        strInput = strInput.Replace("^", "'")
        strInput = strInput.Replace("\u00e9", "é")
        strInput = strInput.Replace("\n", "")

        Return strInput
    End Function

    ''' <summary>
    ''' Passes the selected channel row's Tag, its stream id or "0", to mainForm.channelClicked.
    ''' </summary>
    Private Sub gotoChannel()
        Dim selectedIndex As Integer = lvChannels.SelectedIndices(0)
        mainForm.channelClicked(lvChannels.Items(selectedIndex).Tag)

    End Sub
    Private Sub btnGoChannel_MouseClick(sender As Object, e As MouseEventArgs) Handles btnGoChannel.MouseClick
        If e.Button = MouseButtons.Left Then
            If lvChannels.SelectedItems.Count = 1 Then
                gotoChannel()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both actions need exactly one channel, so the buttons follow the channel selection count.
    ''' </summary>
    Private Sub lvChannels_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvChannels.SelectedIndexChanged

        If lvChannels.SelectedItems.Count = 1 Then
            btnGoChannel.Enabled = True
            btnAddSchedule.Enabled = True
        Else
            btnGoChannel.Enabled = False
            btnAddSchedule.Enabled = False
        End If

    End Sub

    Private Sub lvChannels_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvChannels.MouseDoubleClick
        gotoChannel()
    End Sub

    ''' <summary>
    ''' Schedules every selected programme row on the single selected channel. The recording
    ''' manager's schedule list is loaded first when it is empty.
    ''' </summary>
    Private Sub btnAddSchedule_MouseClick(sender As Object, e As MouseEventArgs) Handles btnAddSchedule.MouseClick
        If e.Button = MouseButtons.Left Then
            'check the schedule is populated
            If recordingmanager.lvSchedule.Items.Count = 0 Then
                recordingmanager.getUserSchedules("HOST", "EPG")
            End If

            'Now process it
            Dim selItems As ListView.SelectedListViewItemCollection = lvProgramming.SelectedItems
            Dim selItem As Object
            Dim tmpDateStart, tmpDateStop As Date
            For Each selItem In selItems
                tmpDateStart = Convert.ToDateTime(selItem.subitems(0).text)
                ' For a programme already under way, Yes moves the start to 10 seconds from now;
                ' No leaves the loop, skipping this row and any later ones.
                If tmpDateStart < Now Then
                    If MsgBox("This programme has already started, record anyway?", vbYesNo, "ValvaTro (Silkworm)") = MsgBoxResult.Yes Then
                        tmpDateStart = Now.AddSeconds(10)
                    Else
                        Exit For
                    End If
                End If
                ' Both cells hold a date and a time, so they are compared as dates; a stop before
                ' the start is taken as the same time on the next day.
                If CDate(selItem.subitems(1).text) < CDate(selItem.subitems(0).text) Then
                    ' Example: start 23:30 and stop 00:30 in the same date cell gives a stop of
                    ' 00:30 on the following day.
                    tmpDateStop = Convert.ToDateTime(selItem.subitems(1).text).AddDays(1)
                Else
                    tmpDateStop = Convert.ToDateTime(selItem.subitems(1).text)
                End If
                ' The same channel row supplies the stream id (Tag) and channel name (Text) for
                ' each programme in the loop.
                Dim selectedIndex As Integer = lvChannels.SelectedIndices(0)
                ' Only rows that pass isValidScheduleItem are sent to prepareInsertOrUpdate and
                ' then saved with recordingmanager.insertOrUpdateSchedule.
                If (isValidScheduleItem(tmpDateStart, tmpDateStop, 0)) Then
                    prepareInsertOrUpdate(tmpDateStart, tmpDateStop, lvChannels.Items(selectedIndex).Tag, lvChannels.Items(selectedIndex).Text, selItem.subitems(2).text, 0, "I", "0")
                    recordingmanager.insertOrUpdateSchedule()
                End If
            Next
        End If
    End Sub
End Class
