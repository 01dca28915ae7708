Imports ValvaTro.My

''' <summary>Schedules: added by hand with repeats, clashes refused, edited, deleted (in the editor too), recorded on time.</summary>
Public Class ScheduleTests
    Public Sub New()
        App.Start()
    End Sub

    ''' <summary>
    ''' This is a shortcut to the default recording manager instance shared by the helpers and tests
    ''' here.
    ''' </summary>
    Private Shared ReadOnly Property Manager As recordingmanager
        Get
            Return MyProject.Forms.recordingmanager
        End Get
    End Property

    ''' <summary>Adds a schedule of News One HD in the recording manager's add-manual dialog.</summary>
    Private Shared Sub AddManual(start As Date, [stop] As Date, days As Integer, repeats As Integer)
        ' The manager is shown only when it is hidden, so repeated adds reuse the same open
        ' window.
        OnUi(Sub() If Not Manager.Visible Then Manager.Show())
        ' The click is posted, then the test waits until the dialog shows with its categories
        ' loaded, since a category must be picked from that list.
        PostUi(Sub() Click(Manager, "btnAddManualSchedule_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.addmanual.Visible AndAlso MyProject.Forms.addmanual.lvCategory.Items.Count > 0, 10), "no add-manual dialog")
        OnUi(Sub()
                 Dim dialog = MyProject.Forms.addmanual
                 ' The category row is selected and its click handler run, which fills the channel
                 ' list before a channel is picked.
                 ClickItem(dialog.lvCategory, "UK | News")
                 Click(dialog, "lvCategory_MouseClick")
                 ClickItem(dialog.lvChannels, "News One HD")
                 dialog.dtStartDate.Value = start
                 dialog.dtStopTime.Value = [stop]
                 ' Days and repeats are set here. With 1 and 2 the first test gets three starts,
                 ' each one day after the last.
                 dialog.numDays.Value = days
                 dialog.numRepeat.Value = repeats
                 Click(dialog, "btnAddToSchedule_MouseClick")
                 dialog.Close()
             End Sub)
        WaitClosed(Function() MyProject.Forms.addmanual)
    End Sub

    ''' <summary>Opens the schedule editor from a link on mainForm and closes it unchanged.</summary>
    Private Shared Sub OpenEditor(link As String, channel As String)
        ' The link's click handler is run directly with a left-button event. It is posted so the
        ' editor can open while the test polls.
        PostUi(Sub() Run(Main, link, Nothing, New LinkLabelLinkClickedEventArgs(Nothing, MouseButtons.Left)))
        Assert.True(WaitFor(Function() MyProject.Forms.schedit.Visible, 10), "no schedule editor")
        OnUi(Sub()
                 ' The editor must show the channel of the schedule behind the link. Cancel closes
                 ' it, so nothing changes.
                 Assert.Equal(channel, MyProject.Forms.schedit.tbChannelProg.Text)
                 Click(MyProject.Forms.schedit, "btnCloseCancel_MouseClick")
             End Sub)
        WaitClosed(Function() MyProject.Forms.schedit)
    End Sub

    ''' <summary>
    ''' The start times in the schedule list are read back and parsed as dates.
    ''' </summary>
    Private Shared Function Starts() As List(Of Date)
        Return Names(Function() Manager.lvSchedule).Select(Function(s) CDate(s)).ToList()
    End Function

    <Fact>
    Public Sub ManualSchedulesRepeatRefuseAClashAreEditedAndDeleted()
        ' An evening start, added where times end in AM or PM (en-US).
        Dim start = Today.AddDays(1).AddHours(20)
        ' Starting tomorrow at 20:00 with days 1 and repeats 2 gives three starts: tomorrow, the
        ' day after and the next day, all at 20:00.
        InCulture("en-US", Sub() AddManual(start, start.AddHours(1), 1, 2))
        Assert.Equal({start, start.AddDays(1), start.AddDays(2)}, Starts())

        Messages.Clear()
        ' This one runs from 30 to 90 minutes after the first start, so it overlaps and is
        ' refused, and the count stays at three.
        AddManual(start.AddMinutes(30), start.AddMinutes(90), 0, 0)
        Assert.Contains(Messages, Function(m) m.Contains("There is a clash"))
        Assert.Equal(3, Starts().Count)

        ' The first schedule is opened in the editor and its stop is moved to 30 minutes after its
        ' start.
        OnUi(Sub() Manager.lvSchedule.Items(0).Selected = True)
        PostUi(Sub() Click(Manager, "btnEditSelected_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.schedit.Visible, 10), "no schedule editor")
        ' A repeat with one of its two fields filled is refused, and the editor stays open with the edit.
        Messages.Clear()
        OnUi(Sub()
                 MyProject.Forms.schedit.dtpStopRecordingTime.Value = start.AddMinutes(30)
                 MyProject.Forms.schedit.cbRepeat.Checked = True
                 MyProject.Forms.schedit.numDays.Value = 1
                 Click(MyProject.Forms.schedit, "btnSave_MouseClick")
             End Sub)
        Assert.Contains(Messages, Function(m) m.Contains("complete both the Repeat fields"))
        ' WaitFor returns False here, which means the editor was still open after the wait.
        Assert.False(WaitFor(Function() Not MyProject.Forms.schedit.Visible, 2), "the editor closed")
        OnUi(Sub()
                 ' With Repeat unchecked the save is accepted, so the editor closes.
                 MyProject.Forms.schedit.cbRepeat.Checked = False
                 Click(MyProject.Forms.schedit, "btnSave_MouseClick")
             End Sub)
        WaitClosed(Function() MyProject.Forms.schedit)
        ' The second column of the first row now holds the new stop time.
        Assert.Equal(start.AddMinutes(30), OnUi(Function() CDate(Manager.lvSchedule.Items(0).SubItems(1).Text)))

        ' Deleted in the editor: the list is read from the site again once the delete has run.
        OnUi(Sub() Manager.lvSchedule.Items(0).Selected = True)
        PostUi(Sub() Click(Manager, "btnEditSelected_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.schedit.Visible, 10), "no schedule editor")
        OnUi(Sub() Click(MyProject.Forms.schedit, "btnDeleteScheduleItem_MouseClick"))
        WaitClosed(Function() MyProject.Forms.schedit)
        ' The test waits for the background delete to finish and the list to leave three rows.
        Assert.True(WaitFor(Function() Not Manager.bgwDeleteBatchSchedule.IsBusy AndAlso Manager.lvSchedule.Items.Count <> 3, 10), "not deleted in the editor")
        ' Only the first start was deleted, and the two repeats remain.
        Assert.Equal({start.AddDays(1), start.AddDays(2)}, Starts())

        OnUi(Sub()
                 For Each item As ListViewItem In Manager.lvSchedule.Items
                     item.Selected = True
                 Next
                 ' All remaining rows go in one batch through the background delete worker.
                 Click(Manager, "btnDeleteSchedule_MouseClick")
             End Sub)
        Assert.True(WaitFor(Function() Not Manager.bgwDeleteBatchSchedule.IsBusy AndAlso Manager.lvSchedule.Items.Count = 0, 10), "not deleted")
        OnUi(Sub()
                 ' Reading the list from the site again shows that the deletes reached it.
                 Manager.getUserSchedules("USER", "RECMAN")
                 Assert.Empty(Manager.lvSchedule.Items)
                 Manager.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub TheNextScheduleStaysQueuedWhileAllHostsAreListedOrSchedulesAreDeletedAsTheListIsRead()
        ' One repeat a day later gives two schedules, tomorrow at 14:00 and the day after.
        Dim start = Today.AddDays(1).AddHours(14)
        AddManual(start, start.AddHours(1), 1, 1)
        ' Queued holds when the main form has queued items and its next schedule starts at the
        ' first start.
        Dim queued = Function() Main.blnQueuedItems AndAlso CDate(Main.arrNextSchedule(0)) = start
        Assert.True(OnUi(queued))
        ' Listing every host's schedules must leave the queued next schedule in place.
        OnUi(Sub() Click(Manager, "rbtnShowAllUser_MouseClick"))
        Assert.True(OnUi(queued), "not queued once all hosts are listed")

        ' A schedule of this machine that has passed, which the list deletes when it is read.
        Dim past = Now.AddHours(-2)
        ' The schedule is added directly on the site with this machine's host name and id 7. Its
        ' start is two hours ago and its stop one hour ago, both as Unix times.
        Call New Net.WebClient().DownloadString($"{mainForm.strSitePath}/silkworm/php/addschedule.php?scheduleid=7&username=alice&hostname={Environment.MachineName}&streamid=101&channelname=News One HD&recstarttime={TimeToUnix(past)}&recstoptime={TimeToUnix(past.AddHours(1))}")
        ' This returns the row whose start equals the given time.
        Dim row = Function(at As Date) Manager.lvSchedule.Items.Cast(Of ListViewItem).First(Function(i) CDate(i.Text) = at)
        ' The later schedule is deleted first, and then the list is reread and the queued check
        ' made while that delete may still run. After that the first schedule is deleted too.
        OnUi(Sub()
                 row(start.AddDays(1)).Selected = True
                 Click(Manager, "btnDeleteSchedule_MouseClick")
                 ' Both while that delete still runs.
                 Click(Manager, "rbtnShowAllHost_MouseClick")
                 Assert.True(queued(), "not queued once the list is read again")
                 row(start).Selected = True
                 Click(Manager, "btnDeleteSchedule_MouseClick")
             End Sub)
        ' Once both deletes finish, no schedule is listed and nothing is queued.
        Assert.True(WaitFor(Function() Not Manager.bgwDeleteBatchSchedule.IsBusy AndAlso Manager.lvSchedule.Items.Count = 0 AndAlso Not Main.blnQueuedItems, 10), "not deleted")
        ' After the list was read, the past schedule with id 7 must also be gone from the site.
        Assert.DoesNotContain("""7""", New Net.WebClient().DownloadString($"{mainForm.strSitePath}/silkworm/php/getuserschedule.php?username=alice"))
        OnUi(Sub() Manager.Close())
    End Sub

    <Fact>
    Public Sub TheNextScheduleIsShownCheckedAMinuteBeforeAndRecordedFromStartToStop()
        For Each f In Directory.GetFiles(RecordingFolder)
            File.Delete(f)
        Next
        ' Adding 15 seconds before truncating to the minute keeps the start at least about 75
        ' seconds away. For example, at 10:00:50 the value is 10:01:05 and the start is 10:03:00.
        Dim now = Date.Now.AddSeconds(15)
        Dim start = now.Date.AddHours(now.Hour).AddMinutes(now.Minute + 2)
        ' This adds a one-minute schedule with no repeats.
        AddManual(start, start.AddMinutes(1), 0, 0)
        OnUi(Sub() Manager.Close())

        ' The main form shows the queued schedule with its HH:mm start.
        Assert.True(WaitFor(Function() Main.lblEditNext.Visible AndAlso Main.tbQueuedSchedule.Text.Contains(start.ToString("HH:mm")), 5), "the next schedule is not shown")
        OpenEditor("lblEditNext_LinkClicked", "News One HD")
        ' Before the start, the pre-record check shows its label while the recorder runs.
        Assert.True(WaitFor(Function() Main.lblPrecording.Visible AndAlso Main.Recorder.IsPlaying, 80), "no pre-record check")
        Assert.True(WaitFor(Function() Not Main.lblPrecording.Visible, 40), "the pre-record check did not end")
        ' The check must not have raised an R005 alert.
        Assert.DoesNotContain("R005", OnUi(Function() alerting.getAlerts().ToString()))

        ' The file is named from the scheduled start minute and the channel.
        Dim recording = Path.Combine(RecordingFolder, $"{start:yyyyMMdd HHmm} - News One HD.ts")
        Assert.True(WaitFor(Function() Main.Recorder.IsPlaying AndAlso File.Exists(recording), 40), "the schedule did not start recording")
        ' Recording must not begin before the scheduled start.
        Assert.True(Date.Now >= start)
        OpenEditor("lblEditNow_LinkClicked", "News One HD")
        ' The editor is opened on the current recording and closed unchanged, and the recording
        ' still stops by itself at the stop time.
        Assert.True(WaitFor(Function() Not Main.Recorder.IsPlaying, 75), "the recording did not stop")
        Assert.True(Date.Now >= start.AddMinutes(1))
        ' The folder holds just the one recording, and it is not empty.
        Assert.True(New FileInfo(Directory.GetFiles(RecordingFolder).Single()).Length > 0)
    End Sub
End Class
