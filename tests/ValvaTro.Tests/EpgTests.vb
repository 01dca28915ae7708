Imports ValvaTro.My

''' <summary>The EPG guide and the EPG search: listings, descriptions, schedules, playing a channel.</summary>
Public Class EpgTests
    Public Sub New()
        App.Start()
    End Sub

    ''' <summary>The user's schedules, deleted again in the recording manager.</summary>
    Private Shared Function TakeSchedules() As List(Of String)
        ' Each schedule is read as "yyyy-MM-dd HH:mm channel", so a 17:00 slot tomorrow on News
        ' One HD reads as tomorrow's date, then "17:00 News One HD". All rows are then deleted,
        ' leaving none for the next test.
        Dim manager = OnUi(Function() MyProject.Forms.recordingmanager)
        Dim schedules = OnUi(Function()
                                 manager.Show()
                                 Click(manager, "rbtnShowAllUser_MouseClick")
                                 Dim all = manager.lvSchedule.Items.Cast(Of ListViewItem).Select(Function(i) $"{CDate(i.Text):yyyy-MM-dd HH:mm} {i.SubItems(2).Text}").ToList()
                                 For Each item As ListViewItem In manager.lvSchedule.Items
                                     item.Selected = True
                                 Next
                                 Click(manager, "btnDeleteSchedule_MouseClick")
                                 Return all
                             End Function)
        ' Deletion runs on bgwDeleteBatchSchedule, so the wait covers both the worker finishing
        ' and the list emptying.
        Assert.True(WaitFor(Function() Not manager.bgwDeleteBatchSchedule.IsBusy AndAlso manager.lvSchedule.Items.Count = 0, 10), "schedules not deleted")
        OnUi(Sub() manager.Close())
        Return schedules
    End Function

    <Fact>
    Public Sub TheGuideListsADayDescribesAProgrammeSchedulesItAndPlaysTheChannel()
        OnUi(Sub()
                 Main.liveTVMode()
                 ClickItem(Main.lvCategory, "UK | News")
                 Main.categoryClicked()
                 ClickItem(Main.lvStream, "News One HD")
             End Sub)
        PostUi(Sub() Click(Main, "btnEPG_MouseClick"))
        Dim guide = OnUi(Function() MyProject.Forms.EPG)
        Assert.True(WaitFor(Function() guide.Visible AndAlso guide.lvEPG.Items.Count > 0, 10), "no guide listing")
        OnUi(Sub()
                 ' "T+1" moves the guide to tomorrow, and lblDate follows.
                 guide.cbDay.SelectedItem = "T+1"
                 Assert.Equal(Today.AddDays(1), CDate(guide.lblDate.Text))
                 ' Single requires exactly one airing of The Big Debate tomorrow, from 17:00 to
                 ' 19:00.
                 Dim debate = guide.lvEPG.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = "The Big Debate")
                 Assert.Equal({"17:00:00", "19:00:00"}, {debate.Text, debate.SubItems(1).Text})
                 ClickItem(guide.lvEPG, debate.Text)
                 ' The row is selected by its start text, and the click handler fills the
                 ' description box.
                 Click(guide, "lvEPG_MouseClick")
                 Assert.Equal("A studio panel argues over the week's politics.", guide.rtbDescription.Text)
                 ' This schedules tomorrow's 17:00 slot on News One HD, the only schedule
                 ' TakeSchedules should find at the end.
                 Click(guide, "btnAddSchedule_MouseClick")
             End Sub)

        OnUi(Sub()
                 ClickItem(guide.lvChannels, "World Report")
                 ' A double-click with the left button plays the channel in the main window.
                 Run(guide, "lvChannels_MouseDoubleClick", guide, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                 Assert.Equal("World Report", Main.tbNowPlaying.Text)

                 ' A channel with no listing, and an arrow key in its empty programme list.
                 ClickItem(guide.lvCategory, "Sports")
                 Click(guide, "lvCategory_MouseClick")
                 ClickItem(guide.lvChannels, "Sports Arena 2")
                 Click(guide, "lvChannels_MouseClick")
                 Assert.Equal(0, guide.lvEPG.Items.Count)
                 ' A Down key in an empty programme list must not fail.
                 Run(guide, "lvEPG_KeyUp", guide.lvEPG, New KeyEventArgs(Keys.Down))
                 guide.Close()
             End Sub)
        WaitClosed(Function() guide)

        ' Opened on a channel found by a search, which is not in the selected category.
        OnUi(Sub()
                 ' The search results replace lvStream, so Sports Arena 2 is selected while a
                 ' different category is selected, and the guide then opens with no channel
                 ' selected.
                 Main.populateSearches(Main.StrLiveStream, "Arena 2", "MAIN")
                 ClickItem(Main.lvStream, "Sports Arena 2")
             End Sub)
        PostUi(Sub() Click(Main, "btnEPG_MouseClick"))
        Assert.True(WaitFor(Function() guide.Visible, 10), "no guide")
        OnUi(Sub()
                 Assert.Empty(guide.lvChannels.SelectedItems)
                 guide.Close()
             End Sub)
        WaitClosed(Function() guide)
        Assert.Equal({$"{Today.AddDays(1):yyyy-MM-dd} 17:00 News One HD"}, TakeSchedules())
        ' The channel played from the guide is stopped before the test ends.
        StopOncePlaying("channel")
    End Sub

    <Fact>
    Public Sub SearchFindsProgrammesListsTheirChannelsSchedulesAndGoesToAChannel()
        OnUi(Sub() Main.liveTVMode())
        PostUi(Sub() MyProject.Forms.epgsearch.ShowDialog())
        Dim search = OnUi(Function() MyProject.Forms.epgsearch)
        Assert.True(WaitFor(Function() search.Visible, 10), "no EPG search")
        ' Tomorrow at 17:00 picks one airing out of several matches.
        Dim tomorrow = Today.AddDays(1).AddHours(17)
        OnUi(Sub()
                 search.tbSearchCriteria.Text = "highlights & gallery"
                 search.rbDescription.Checked = True
                 Click(search, "btnOK_MouseClick")
                 ' A description search for "highlights & gallery" finds only Arts Overnight;
                 ' Distinct folds its several airings into one title.
                 Assert.Equal({"Arts Overnight"}, search.lvProgramming.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).Distinct())

                 search.tbSearchCriteria.Text = "studio panel"
                 Click(search, "btnOK_MouseClick")
                 Assert.All(search.lvProgramming.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal("The Big Debate", i.SubItems(2).Text))
                 ClickItem(search.lvProgramming, search.lvProgramming.Items.Cast(Of ListViewItem).First(Function(i) CDate(i.Text) = tomorrow).Text)
                 Click(search, "lvProgramming_MouseClick")
                 Assert.Equal("A studio panel argues over the week's politics.", search.rtbDescription.Text)
                 ' The same airing is on two channels, and sorting makes the check independent of
                 ' list order.
                 Assert.Equal({"News One HD", "News One SD"}, search.lvChannels.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n))
                 ClickItem(search.lvChannels, "News One SD")
                 Click(search, "btnAddSchedule_MouseClick")
             End Sub)

        OnUi(Sub()
                 ClickItem(search.lvChannels, "News One SD")
                 Click(search, "btnGoChannel_MouseClick")
                 ' Going to the channel plays it in the main window.
                 Assert.Equal("News One SD", Main.tbNowPlaying.Text)
                 search.Close()
             End Sub)
        WaitClosed(Function() search)
        Assert.Equal({$"{tomorrow:yyyy-MM-dd HH:mm} News One SD"}, TakeSchedules())
        StopOncePlaying("channel")
    End Sub

    <Fact>
    Public Sub SearchSchedulesAMorningProgrammeWhereTimesEndInAMOrPM()
        ' In en-US the stop text "…11:00:00 AM" sorts below the start text "…9:00:00 AM".
        Dim tomorrow = Today.AddDays(1).AddHours(9)
        ' Under en-US, times show with AM or PM, and the 9:00 airing tomorrow must still be found
        ' and scheduled.
        InCulture("en-US", Sub()
            OnUi(Sub() Main.liveTVMode())
            PostUi(Sub() MyProject.Forms.epgsearch.ShowDialog())
            Dim search = OnUi(Function() MyProject.Forms.epgsearch)
            Assert.True(WaitFor(Function() search.Visible, 10), "no EPG search")
            OnUi(Sub()
                     search.tbSearchCriteria.Text = "Newsroom"
                     search.rbTitle.Checked = True
                     Click(search, "btnOK_MouseClick")
                     ' The row is chosen by its parsed start time, not by its text.
                     ClickItem(search.lvProgramming, search.lvProgramming.Items.Cast(Of ListViewItem).First(Function(i) CDate(i.Text) = tomorrow).Text)
                     Click(search, "lvProgramming_MouseClick")
                     ClickItem(search.lvChannels, "News One HD")
                     Click(search, "btnAddSchedule_MouseClick")
                     search.Close()
                 End Sub)
            WaitClosed(Function() search)
        End Sub)
        Assert.Equal({$"{tomorrow:yyyy-MM-dd HH:mm} News One HD"}, TakeSchedules())
    End Sub
End Class
