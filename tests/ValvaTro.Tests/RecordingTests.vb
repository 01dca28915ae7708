Imports ValvaTro.My

''' <summary>Recording a live channel: record now and stop, refused without a free connection.</summary>
Public Class RecordingTests
    Private Const Live102 As String = "https://streams.example:8443/live/alice/alice-pass/102.ts"

    Public Sub New()
        App.Start()
        For Each f In Directory.GetFiles(RecordingFolder)
            File.Delete(f)
        Next
    End Sub

    <Fact>
    Public Sub RecordNowWritesTheChannelIntoTheRecordingFolderUntilStopped()
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
        Assert.True(WaitFor(Function() Main.Recorder.IsPlaying, 20), "not recording")
        Dim recording = Path.Combine(RecordingFolder, $"{Now:yyyyMMdd HHmm} - News One SD.ts")
        Assert.True(WaitFor(Function() File.Exists(recording) AndAlso New FileInfo(recording).Length > 0, 20), "no recording file")
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
        Assert.False(OnUi(Function() Main.Recorder.IsPlaying))
    End Sub

    <Fact>
    Public Sub AProgrammeTitleWithCharactersWindowsForbidsInFileNamesIsRecordedIntoTheRecordingFolder()
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "Who? ""Me"" \ You", "CPBTN"))
        Assert.True(WaitFor(Function() Main.Recorder.IsPlaying, 20), "not recording")
        Dim recording = Path.Combine(RecordingFolder, OnUi(Function() CStr(MyProject.Forms.recordingmanager.lblCurrentlyRecording.Tag)))
        Assert.True(WaitFor(Function() File.Exists(recording) AndAlso New FileInfo(recording).Length > 0, 20), "no recording file")
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
        Assert.False(OnUi(Function() Main.Recorder.IsPlaying))
    End Sub

    <Fact>
    Public Sub RecordingIsRefusedWithoutAFreeConnection()
        ' Two other players (curl) hold both of alice's connections.
        Dim streams = Enumerable.Range(0, 2).Select(Function(i) Process.Start("curl", "-sk -o /dev/null " & Live102)).ToList()
        Dim userInfo = "https://streams.example:8443/player_api.php?username=alice&password=alice-pass"
        Assert.True(Enumerable.Range(0, 50).Any(Function(i)
                                                   Threading.Thread.Sleep(200)
                                                   Return CStr(Newtonsoft.Json.Linq.JObject.Parse(New Net.WebClient().DownloadString(userInfo))("user_info")("active_cons")) = "2"
                                               End Function), "the players did not connect")
        Try
            OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
            Assert.False(OnUi(Function() Main.Recorder.IsPlaying))
            Assert.Empty(Directory.GetFiles(RecordingFolder))
        Finally
            streams.ForEach(Sub(s) s.Kill())
        End Try
    End Sub
End Class
