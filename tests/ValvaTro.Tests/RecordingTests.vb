Imports ValvaTro.My

''' <summary>Recording a live channel: record now and stop, refused without a free connection.</summary>
Public Class RecordingTests
    ''' <summary>
    ''' This is live channel 102 on the test user's account, used by all three tests.
    ''' </summary>
    Private Const Live102 As String = "https://streams.example:8443/live/alice/alice-pass/102.ts"

    Public Sub New()
        App.Start()
        ' Each test starts with an empty recording folder, which the refusal test relies on to
        ' assert that nothing was written.
        For Each f In Directory.GetFiles(RecordingFolder)
            File.Delete(f)
        Next
    End Sub

    <Fact>
    Public Sub RecordNowWritesTheChannelIntoTheRecordingFolderUntilStopped()
        ' The first call starts recording. The identical call below, made while the recorder
        ' plays, stops it.
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
        Assert.True(WaitFor(Function() Main.Recorder.IsPlaying, 20), "not recording")
        ' The name is built from the current minute and the channel. An empty programme title adds
        ' nothing in parentheses.
        Dim recording = Path.Combine(RecordingFolder, $"{Now:yyyyMMdd HHmm} - News One SD.ts")
        Assert.True(WaitFor(Function() File.Exists(recording) AndAlso New FileInfo(recording).Length > 0, 20), "no recording file")
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
        Assert.False(OnUi(Function() Main.Recorder.IsPlaying))
    End Sub

    <Fact>
    Public Sub AProgrammeTitleWithCharactersWindowsForbidsInFileNamesIsRecordedIntoTheRecordingFolder()
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "Who? ""Me"" \ You", "CPBTN"))
        Assert.True(WaitFor(Function() Main.Recorder.IsPlaying, 20), "not recording")
        ' The title's characters change the file name, so the name is taken from the Tag of the
        ' currently-recording label rather than built here.
        Dim recording = Path.Combine(RecordingFolder, OnUi(Function() CStr(MyProject.Forms.recordingmanager.lblCurrentlyRecording.Tag)))
        Assert.True(WaitFor(Function() File.Exists(recording) AndAlso New FileInfo(recording).Length > 0, 20), "no recording file")
        OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
        Assert.False(OnUi(Function() Main.Recorder.IsPlaying))
    End Sub

    <Fact>
    Public Sub RecordingIsRefusedWithoutAFreeConnection()
        ' Two other players (curl) hold both of alice's connections.
        Dim streams = Enumerable.Range(0, 2).Select(Function(i) Process.Start("curl", "-sk -o /dev/null " & Live102)).ToList()
        ' Both curl processes must be counted as active on the server before the recording is
        ' tried.
        Assert.True(WaitForActiveConnections("2"), "the players did not connect")
        Try
            OnUi(Sub() Main.attendedRecording(Live102, "News One SD", "", "CPBTN"))
            ' With both connections taken, the recorder does not start and no file is made.
            Assert.False(OnUi(Function() Main.Recorder.IsPlaying))
            Assert.Empty(Directory.GetFiles(RecordingFolder))
        Finally
            streams.ForEach(Sub(s) s.Kill())
            ' A recording in the next test needs the connections back.
            Assert.True(WaitForActiveConnections("0"), "the players' connections were not released")
        End Try
    End Sub

    ''' <summary>
    ''' The account's user_info is polled up to 50 times, 200 ms apart. It returns True as soon as
    ''' active_cons, read as text, equals count, and False after about ten seconds.
    ''' </summary>
    Private Shared Function WaitForActiveConnections(count As String) As Boolean
        Dim userInfo = "https://streams.example:8443/player_api.php?username=alice&password=alice-pass"
        Return Enumerable.Range(0, 50).Any(Function(i)
                                               Threading.Thread.Sleep(200)
                                               Return CStr(Newtonsoft.Json.Linq.JObject.Parse(New Net.WebClient().DownloadString(userInfo))("user_info")("active_cons")) = count
                                           End Function)
    End Function
End Class
