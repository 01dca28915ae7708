Imports ValvaTro.My

''' <summary>The Windows-only calls of the recording, clock, cast and file jobs, run under Mono.</summary>
Public Class MachineTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so App.Start runs before every test method in
    ''' this class.
    ''' </summary>
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub RecordingLandsInTheRecordingFolderAndIsRenamedOnStop()
        ' The folder is emptied first, so the Single call after the rename sees only this test's
        ' recording.
        For Each f In Directory.GetFiles(RecordingFolder)
            File.Delete(f)
        Next
        OnUi(Sub() Main.unattendedRecording("https://streams.example:8443/live/alice/alice-pass/101.ts", "News_One_HD", "Morning News"))
        ' The name uses the channel with underscores turned to spaces and the programme in
        ' parentheses. It is built from the current minute, so a minute boundary passed since the
        ' start would make it differ.
        Dim expected = $"{Now:yyyyMMdd HHmm} - News One HD (Morning News).ts"
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(RecordingFolder, expected)) AndAlso New FileInfo(Path.Combine(RecordingFolder, expected)).Length > 0, 30), "no recording in the folder")
        ' No sibling entry starting with valvatro-recordings may appear beside the recording
        ' folder, so the file must go into the folder itself.
        Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(RecordingFolder), "valvatro-recordings*"))
        OnUi(Sub()
                 Main.stopRecording("TEST", "0")
                 Main.renameRecordingFile(expected)
             End Sub)
        Dim renamed = Directory.GetFiles(RecordingFolder).Single()
        Assert.Matches("\(Morning News\)\[Stopped at \d\d-\d\d-\d\d\]\.ts$", renamed)
    End Sub

    <Fact>
    Public Sub ClockTickFillsUkTime()
        Assert.True(WaitFor(Function() Main.tbUKTime.Text <> "", 5))
        Dim uk = TimeZoneInfo.ConvertTimeBySystemTimeZoneId(DateTime.UtcNow, "GMT Standard Time")
        ' The clock text must parse as a date between five seconds before and one second after the
        ' UK time computed here.
        Assert.InRange(CDate(OnUi(Function() Main.tbUKTime.Text)), uk.AddSeconds(-5), uk.AddSeconds(1))
    End Sub
End Class
