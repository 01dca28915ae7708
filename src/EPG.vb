' Lets the user browse a live channel's programme guide and turn its listings into scheduled
' recordings. Picking a category fills the channel list. Picking a channel fetches that channel's
' guide from the server into strFullEPG, and picking a listing decodes its description from that
' same cached text. The day chosen in cbDay sets dtDateOption, which filters the listings shown
' and also supplies the date for the schedule times built in addToSchedule. On opening, the form
' copies the main form's current category and channel so the guide starts where the user was.
Imports Newtonsoft.Json.Linq

Public Class EPG
    ''' <summary>
    ''' Index of the category selected on the main form, used as an index into this form's own
    ''' category list.
    ''' </summary>
    Dim epgSelectedCat As Integer
    ''' <summary>
    ''' Row of the channel that was matched by stream id when the form opened.
    ''' </summary>
    Dim epgSelectedChannel As Integer
    ''' <summary>
    ''' Raw JSON of the last guide fetched. populateDescription parses it again, and cbDay treats an
    ''' empty value as meaning no channel has been fetched yet.
    ''' </summary>
    Dim strFullEPG As String
    ''' <summary>
    ''' Day whose listings are shown, always a midnight value: Today, Today+1 or Today+2.
    ''' </summary>
    Dim dtDateOption As Date = Today

    Private Sub lvCategory_MouseClick(sender As Object, e As MouseEventArgs) Handles lvCategory.MouseClick
        If e.Button = MouseButtons.Left Then
            ' The channel list is about to be replaced, so a listing selection that enabled
            ' scheduling no longer applies.
            btnAddSchedule.Enabled = False
            populateChannels()
        End If
    End Sub
    Private Sub populateChannels()
        rtbDescription.Text = ""

        ' Assumes a category is selected; with none, SelectedIndices(0) throws.
        Dim i As Integer = lvCategory.SelectedIndices(0)

        ' Both branches pass the category's tag as the first argument.
        If lvCategory.Items(i).Tag = "FAV" Then
            populateLiveStreams("FAV", "EPG")
        Else
            populateLiveStreams(lvCategory.Items(i).Tag, "EPG")
        End If
    End Sub
    ''' <summary>
    ''' The category index from the main form's list is used here directly, so both forms must list
    ''' the same categories in the same order.
    ''' </summary>
    Private Sub EPG_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If mainForm.lvCategory.SelectedItems.Count > 0 Then
            epgSelectedCat = mainForm.lvCategory.SelectedIndices(0)

            ' Categories must be loaded before epgSelectedCat can index into them.
            populateLiveCategories("EPG")
            ' Columns are sized to their headers because no channel rows have been added yet at
            ' this point.
            lvChannels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

            If mainForm.lvCategory.SelectedItems.Count > 0 Then
                lvCategory.Items(epgSelectedCat).Focused = True
                lvCategory.Items(epgSelectedCat).Selected = True
                lvCategory.Items(epgSelectedCat).EnsureVisible()
                populateLiveStreams(lvCategory.Items(epgSelectedCat).Tag, "EPG")
            End If

            If mainForm.lvStream.SelectedItems.Count > 0 Then
                ' The channel is found by its stream id: after a search, mainForm lists channels
                ' that are not in its selected category.
                Dim channel As ListViewItem = lvChannels.Items.Cast(Of ListViewItem).FirstOrDefault(Function(c) CStr(c.Tag) = CStr(mainForm.lvStream.SelectedItems(0).Tag))
                If channel IsNot Nothing Then
                    epgSelectedChannel = channel.Index
                    lvChannels.Items(epgSelectedChannel).Focused = True
                    lvChannels.Items(epgSelectedChannel).Selected = True
                    lvChannels.Items(epgSelectedChannel).EnsureVisible()
                    populateEPG(lvChannels.Items(epgSelectedChannel).Tag)
                End If
            End If
        Else
            populateLiveCategories("EPG")
        End If
        lblDate.Text = DateValue(dtDateOption)
    End Sub
    Private Sub lvCategory_KeyUp(sender As Object, e As KeyEventArgs) Handles lvCategory.KeyUp
        ' Only navigation keys refetch the channels, so other keys do nothing here.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
            btnAddSchedule.Enabled = False
            populateChannels()
        End If
    End Sub

    Private Sub populateEPG(strStream As String)
        lvEPG.Items.Clear()
        rtbDescription.Text = ""

        ' Asks the server for up to 100 guide entries for one stream; getNowNext returns the
        ' response text. The player_api query carries the saved username and password.
        strFullEPG = getNowNext(mainForm.strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password & "&action=get_short_epg&stream_id=" & strStream & "&limit=100")

        ' The value of every top-level property is walked as a list of listing objects.
        Dim jsonChildProperties As List(Of JToken) = JObject.Parse(strFullEPG).Children.ToList

        For Each jProp As JProperty In jsonChildProperties
            For Each child As JObject In jProp.Values

                Dim title As String = child("title")

                ' Titles arrive as Base64-encoded UTF-8 text. The values empty and "-" are
                ' placeholders and are kept as they are.
                If title <> "" And title <> "-" Then
                    title = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(title))
                End If

                Dim timeStart As String = TimeValue(child("start"))
                Dim timeStop As String = TimeValue(child("stop"))
                ' TimeValue keeps only the clock time and DateValue keeps only the day at
                ' midnight, so the comparison below matches listings by calendar day. Example:
                ' with T+1 chosen, a listing starting at 23:30 today is skipped, while one
                ' starting at 01:00 tomorrow is shown.
                Dim dateDescription As Date = DateValue(child("start"))

                If DateTime.Compare(dateDescription, dtDateOption) = 0 Then
                    ' The listing id is stored in the tag so that populateDescription can find the
                    ' same entry again in strFullEPG.
                    lvEPG.Items.Add(New ListViewItem(New String() {timeStart, timeStop, title})).Tag = child("id")
                End If
            Next
        Next

        lblDate.Text = DateValue(dtDateOption)
    End Sub
    Private Sub populateDescription(strId As String)
        Dim jsonChildProperties As List(Of JToken) = JObject.Parse(strFullEPG).Children.ToList

        For Each jProp As JProperty In jsonChildProperties
            For Each child As JObject In jProp.Values
                ' Listings without a real description are passed over. If no listing matches,
                ' rtbDescription keeps its current text.
                If child("id") = strId Then
                    Dim description As String = child("description")
                    If description <> "" AndAlso description <> "-" Then
                        rtbDescription.Text = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(description))
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    Private Sub lvChannels_MouseClick(sender As Object, e As MouseEventArgs) Handles lvChannels.MouseClick
        If e.Button = MouseButtons.Left Then
            btnAddSchedule.Enabled = False
            ' Assumes a channel is selected.
            Dim i As Integer = lvChannels.SelectedIndices(0)
            populateEPG(lvChannels.Items(i).Tag)
        End If
    End Sub
    Private Sub lvChannels_KeyUp(sender As Object, e As KeyEventArgs) Handles lvChannels.KeyUp
        If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown) AndAlso lvChannels.SelectedItems.Count > 0 Then
            btnAddSchedule.Enabled = False

            Dim i As Integer = lvChannels.SelectedIndices(0)
            populateEPG(lvChannels.Items(i).Tag)
        End If
    End Sub
    Private Sub lvEPG_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvEPG.MouseDoubleClick
        If e.Button = MouseButtons.Left Then addToSchedule()
    End Sub
    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then Me.Close()
    End Sub
    Private Sub EPG_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    Private Sub addToSchedule()
        ' Loads the schedule list first when it is empty, before any listing is checked or
        ' inserted.
        If recordingmanager.lvSchedule.Items.Count = 0 Then recordingmanager.getUserSchedules("HOST", "EPG")

        Dim lvItems As ListView.SelectedListViewItemCollection = lvEPG.SelectedItems
        Dim dtStart As Date
        Dim dtEnd As Date


        For Each lvi As Object In lvItems
            ' The start joins the chosen day with the listing's clock time, which matches the day
            ' filter used in populateEPG.
            dtStart = Convert.ToDateTime((dtDateOption & " ") + lvi.subitems(0).text)

            ' For a listing that has already started, Yes moves the start to ten seconds from now.
            ' No ends the loop, so later selected listings are not scheduled either.
            If Now > dtStart Then
                If MsgBox("This programme has already started, record anyway?", MsgBoxStyle.YesNo, "ValvaTro (Silkworm)") = MsgBoxResult.Yes Then
                    dtStart = Now.AddSeconds(10)
                Else
                    Exit For
                End If
            End If

            ' A stop time earlier than the start time means the programme crosses midnight.
            ' Example: a 23:30 to 00:30 listing on T+1 ends at 00:30 on T+2. This check compares
            ' the listing's original times, not the adjusted dtStart.
            If CDate(lvi.subitems(1).text) < CDate(lvi.subitems(0).text) Then
                dtEnd = Convert.ToDateTime((dtDateOption.AddDays(1) & " ") + lvi.subitems(1).text)
            Else
                dtEnd = Convert.ToDateTime((dtDateOption & " ") + lvi.subitems(1).text)
            End If

            ' Every selected listing is scheduled for the currently selected channel, using that
            ' channel's tag and text.
            Dim i As Integer = lvChannels.SelectedIndices(0)

            ' Only listings that pass isValidScheduleItem are prepared and sent to
            ' recordingmanager.insertOrUpdateSchedule.
            If isValidScheduleItem(dtStart, dtEnd, 0) Then
                prepareInsertOrUpdate(dtStart, dtEnd, lvChannels.Items(i).Tag, lvChannels.Items(i).Text, lvi.subitems(2).text, 0, "I", "0")
                recordingmanager.insertOrUpdateSchedule()
            End If
        Next
    End Sub
    Private Sub lvEPG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvEPG.SelectedIndexChanged
        ' Scheduling is possible only while at least one listing is selected.
        If lvEPG.SelectedItems.Count > 0 Then
            btnAddSchedule.Enabled = True
        Else
            btnAddSchedule.Enabled = False
        End If
    End Sub
    Private Sub btnAddManual_MouseClick(sender As Object, e As MouseEventArgs) Handles btnAddManual.MouseClick
        If e.Button = MouseButtons.Left Then
            addmanual.ShowDialog()
        End If
    End Sub
    Private Sub btnAddSchedule_MouseClick(sender As Object, e As MouseEventArgs) Handles btnAddSchedule.MouseClick
        If e.Button = MouseButtons.Left Then
            If lvEPG.SelectedItems.Count > 0 Then
                addToSchedule()
            End If
        End If
    End Sub
    Private Sub lvEPG_MouseClick(sender As Object, e As MouseEventArgs) Handles lvEPG.MouseClick
        If e.Button = MouseButtons.Left Then
            ' Assumes a listing is selected; its id tag is used to locate the description.
            Dim i As Integer = lvEPG.SelectedIndices(0)
            populateDescription(lvEPG.Items(i).Tag)
        End If
    End Sub

    Private Sub lvEPG_KeyUp(sender As Object, e As KeyEventArgs) Handles lvEPG.KeyUp
        If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown) AndAlso lvEPG.SelectedItems.Count > 0 Then
            Dim i As Integer = lvEPG.SelectedIndices(0)
            populateDescription(lvEPG.Items(i).Tag)
        End If
    End Sub

    Private Sub cbDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDay.SelectedIndexChanged
        ' Any other item leaves dtDateOption unchanged.
        Select Case cbDay.SelectedItem
            Case "Today"
                dtDateOption = Today
            Case "T+1"
                dtDateOption = Today.AddDays(1)
            Case "T+2"
                dtDateOption = Today.AddDays(2)
        End Select

        ' Fetches again only after some channel's guide has been loaded. populateEPG downloads the
        ' guide anew rather than refiltering strFullEPG.
        If strFullEPG <> "" Then
            If lvChannels.SelectedItems.Count > 0 Then
                Dim i As Integer = lvChannels.SelectedIndices(0)
                populateEPG(lvChannels.Items(i).Tag)
            End If
        End If

        lblDate.Text = DateValue(dtDateOption)
    End Sub
    Private Sub btnSearch_MouseClick(sender As Object, e As MouseEventArgs) Handles btnSearch.MouseClick
        If e.Button = MouseButtons.Left Then epgsearch.ShowDialog()
    End Sub
    Private Sub lvChannels_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvChannels.MouseDoubleClick
        ' Assumes a channel is selected; its stream id tag is handed to the main form's
        ' channelClicked.
        Dim i As Integer = lvChannels.SelectedIndices(0)
        mainForm.channelClicked(lvChannels.Items(i).Tag)
    End Sub

End Class
