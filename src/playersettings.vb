''' <summary>
''' Lets the user choose a subtitle track, an audio track and an aspect ratio for the player held by
''' mainForm. When the form is shown, it reads the player's subtitle and track lists and fills two
''' list views. Each row is tagged with its track id, and the track that is currently active is
''' preselected. Clicking a row sends that id straight back to the player. Each aspect ratio change
''' is written into My.Settings and saved when the form closes.
''' </summary>
Public Class playersettings

    Private Sub cbAspectRatio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAspectRatio.SelectedIndexChanged
        My.Settings.aspectratio = cbAspectRatio.SelectedItem
    End Sub

    Private Sub cbAspectRatio_KeyUp(sender As Object, e As KeyEventArgs) Handles cbAspectRatio.KeyUp
        e.SuppressKeyPress = True
    End Sub

    Private Sub playersettings_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub playersettings_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The lists are filled only when bytSelectedSource is above 1; otherwise both list views
        ' are left as they are and only the aspect ratio is set.
        If mainForm.bytSelectedSource > 1 Then
            mainForm.Player.Media.Parse()
            Dim tracks As Array = mainForm.Player.Media.Tracks
            Dim subtitles As Array = mainForm.Player.SpuDescription
            Dim audiotrack As Short = mainForm.Player.AudioTrack
            Dim selectedsub As Short = mainForm.Player.Spu
            ' Rows are only ever appended, so this counter's value before it is incremented equals
            ' the index of the row just added; for example, the third subtitle is row 2.
            Dim intcurrentlvitem As Integer = 0
            lvAudioTracks.Items.Clear()
            lvSubtitles.Items.Clear()
            For Each subtitle In subtitles
                If subtitle.Name IsNot Nothing Then
                    lvSubtitles.Items.Add(subtitle.Name).Tag = subtitle.Id
                Else
                    lvSubtitles.Items.Add("Unknown").Tag = subtitle.Id
                End If
                ' If no id matches the player's current one, no row is preselected.
                If selectedsub = subtitle.Id Then
                    lvSubtitles.Items(intcurrentlvitem).Selected = True
                    lvSubtitles.Items(intcurrentlvitem).Focused = True
                End If
                intcurrentlvitem += 1
            Next
            lvSubtitles.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            ' The single column spans the list minus 4 pixels and a vertical scroll bar's width.
            lvSubtitles.Columns(0).Width = lvSubtitles.Width - 4 - SystemInformation.VerticalScrollBarWidth
            ' The counter is reset for the audio list, and non-audio tracks skip the increment so
            ' it tracks only the rows added.
            intcurrentlvitem = 0
            For Each Track In tracks
                If Track.TrackType = LibVLCSharp.Shared.TrackType.Audio Then 'AUDIO=0, VIDEO, TEXT
                    If Track.Language IsNot Nothing Then
                        lvAudioTracks.Items.Add(Track.Language).Tag = Track.Id
                    Else
                        lvAudioTracks.Items.Add("Unknown").Tag = Track.Id
                    End If
                    If audiotrack = Track.Id Then
                        lvAudioTracks.Items(intcurrentlvitem).Selected = True
                        lvAudioTracks.Items(intcurrentlvitem).Focused = True
                    End If
                    intcurrentlvitem += 1
                End If
            Next
            lvAudioTracks.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            lvAudioTracks.Columns(0).Width = lvAudioTracks.Width - 4 - SystemInformation.VerticalScrollBarWidth
        End If
        ' An empty stored value becomes "Default" before it selects the combo item.
        If My.Settings.aspectratio = "" Then
            My.Settings.aspectratio = "Default"
        End If
        cbAspectRatio.SelectedItem = My.Settings.aspectratio

    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button = MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Private Sub lvSubtitles_MouseClick(sender As Object, e As MouseEventArgs) Handles lvSubtitles.MouseClick
        If e.Button = MouseButtons.Left Then
            ' The focused row is used, not the click point; its Tag holds the id stored when the
            ' list was filled.
            Dim intIndex As Integer = lvSubtitles.FocusedItem.Index
            mainForm.Player.SetSpu(CInt(lvSubtitles.Items(intIndex).Tag))
        End If
    End Sub

    Private Sub lvAudioTracks_MouseClick(sender As Object, e As MouseEventArgs) Handles lvAudioTracks.MouseClick
        If e.Button = MouseButtons.Left Then
            Dim intIndex As Integer = lvAudioTracks.FocusedItem.Index
            mainForm.Player.SetAudioTrack(CInt(lvAudioTracks.Items(intIndex).Tag))
        End If
    End Sub

    Private Sub playersettings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saving here persists the aspect ratio that the combo handler wrote, however the form is
        ' closed.
        My.Settings.Save()
    End Sub
End Class
