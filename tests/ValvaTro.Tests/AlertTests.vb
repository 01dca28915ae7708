Imports ValvaTro.My

''' <summary>Alerts: a post-recording alert counted on the badge, listed in the alert manager, read.</summary>
Public Class AlertTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub APostRecordingAlertIsCountedOnTheBadgeListedAndThenRead()
        ' Starts a recording of stream 103 and waits up to 20 seconds for the recorder to play
        ' before stopping it.
        OnUi(Sub() Main.unattendedRecording("https://streams.example:8443/live/alice/alice-pass/103.ts", "World_Report", "Evening"))
        Assert.True(WaitFor(Function() Main.Recorder.IsPlaying, 20), "not recording")
        OnUi(Sub()
                 ' Stopping with SCHEDULE must raise the post-recording alert, so the badge must
                 ' be visible at once and show the unread count that alerting.getAlerts reads
                 ' back.
                 Main.stopRecording("SCHEDULE", "1")
                 Assert.True(Main.bdgAlerts.Visible)
                 Assert.Equal(alerting.getAlerts().Where(Function(a) CStr(a("alertread")) = "0").Count(), Main.bdgAlerts.Value)
             End Sub)
        PostUi(Sub() Click(Main, "bdgAlerts_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.alertmanager.Visible, 10), "no alert manager")
        OnUi(Sub()
                 Dim texts = MyProject.Forms.alertmanager.lvAlerts.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text)
                 ' The underscore of World_Report is expected as a space in the alert's text.
                 Assert.Contains("Recording finished: World Report (Evening)", texts)
                 MyProject.Forms.alertmanager.Close()
             End Sub)
        WaitClosed(Function() MyProject.Forms.alertmanager)
        OnUi(Sub()
                 ' Once the manager has closed, no unread alert may be left: the badge counts zero
                 ' and is hidden.
                 Assert.Equal(0, Main.bdgAlerts.Value)
                 Assert.False(Main.bdgAlerts.Visible)
             End Sub)
    End Sub
End Class
