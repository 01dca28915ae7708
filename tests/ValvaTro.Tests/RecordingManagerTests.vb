Imports ValvaTro.My

''' <summary>The recording manager: recordings listed with size and date, played, deleted.</summary>
Public Class RecordingManagerTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub RecordingsAreListedWithSizeAndDatePlayedAndDeleted()
        ' The folder is emptied, so the manager lists exactly the two files written next.
        For Each f In Directory.GetFiles(RecordingFolder)
            File.Delete(f)
        Next
        Dim media = Path.Combine(Stubs, "media", "live1.ts")
        Dim recording = Path.Combine(RecordingFolder, "20261201 1000 - News One HD.ts")
        ' A real transport stream is copied in so it can be played. The second file holds one
        ' character and is only listed.
        File.Copy(media, recording)
        File.WriteAllText(Path.Combine(RecordingFolder, "20261201 1100 - World Report.mp4"), "x")

        OnUi(Sub()
                 Dim manager = MyProject.Forms.recordingmanager
                 manager.Show()
                 Dim item = manager.lvRecordings.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "20261201 1000 - News One HD.ts")
                 ' The size column is the length divided by 1048576 and rounded to two places. For
                 ' example, 3145728 bytes shows as 3.
                 Assert.Equal(Math.Round(New FileInfo(recording).Length / 1048576, 2).ToString(), item.SubItems(1).Text)
                 ' The date column is the file's creation time in the current culture's default
                 ' format.
                 Assert.Equal(File.GetCreationTime(recording).ToString(), item.SubItems(2).Text)
                 Assert.Equal(2, manager.lvRecordings.Items.Count)
                 ClickItem(manager.lvRecordings, item.Text)
                 Click(manager, "btnPlaySelected_MouseClick")
                 ' Playing a recording hides the manager and puts the file name in the now-playing
                 ' box.
                 Assert.False(manager.Visible)
                 Assert.Equal("20261201 1000 - News One HD.ts", Main.tbNowPlaying.Text)
             End Sub)
        StopOncePlaying("recording")

        OnUi(Sub()
                 Dim manager = MyProject.Forms.recordingmanager
                 manager.Show()
                 ' Every row is selected, so one delete should remove both files, which the folder
                 ' check after the close confirms.
                 For Each i As ListViewItem In manager.lvRecordings.Items
                     i.Selected = True
                 Next
                 Click(manager, "btnDeleteSelected_MouseClick")
                 manager.Close()
             End Sub)
        Assert.Empty(Directory.GetFiles(RecordingFolder))
    End Sub

    <Fact>
    Public Sub ARecordingThatCannotBeDeletedIsReportedAndKept()
        Dim recording = Path.Combine(RecordingFolder, "20261201 1200 - Locked.ts")
        ' The file is made immutable with chattr, so deleting it fails and the manager has a
        ' failure to report.
        File.WriteAllText(recording, "x")
        ' Immutable, so not even root may delete it, as a file another program holds on Windows.
        Process.Start("chattr", $"+i ""{recording}""").WaitForExit()
        Try
            ' Messages is cleared, so the check afterwards sees only messages raised by this
            ' delete.
            Messages.Clear()
            OnUi(Sub()
                     Dim manager = MyProject.Forms.recordingmanager
                     manager.Show()
                     ClickItem(manager.lvRecordings, "20261201 1200 - Locked.ts")
                     Click(manager, "btnDeleteSelected_MouseClick")
                     ' The row stays listed when its file could not be deleted.
                     Assert.Contains("20261201 1200 - Locked.ts", manager.lvRecordings.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                     manager.Close()
                 End Sub)
            Assert.Contains(Messages, Function(m) m.Contains("20261201 1200 - Locked.ts"))
        Finally
            ' Immutability is removed in Finally, so the file can be deleted even when an
            ' assertion failed.
            Process.Start("chattr", $"-i ""{recording}""").WaitForExit()
            File.Delete(recording)
        End Try
    End Sub
End Class
