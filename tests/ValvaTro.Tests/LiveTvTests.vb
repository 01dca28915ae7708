''' <summary>Live TV: categories, channels and playing a channel, against the stand-in panel.</summary>
Public Class LiveTvTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub LiveTvListsCategoriesAndChannelsAndPlaysAChannelWithNowNext()
        OnUi(Sub()
                 ' liveTVMode loads the live categories into lvCategory.
                 Main.liveTVMode()
                 Dim categories = Main.lvCategory.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
                 Assert.Contains("UK | News", categories)
                 Assert.Contains("Sports", categories)
                 ClickItem(Main.lvCategory, "UK | News")
                 Main.categoryClicked()
                 Dim channels = Main.lvStream.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
                 ' The channel names are sorted, so the order of the list does not matter.
                 Assert.Equal({"News One HD", "News One SD", "World Report"}, channels.OrderBy(Function(c) c))
                 ClickItem(Main.lvStream, "News One HD")
                 Main.channelClicked("0")
                 ' Playing a channel fills the now and next boxes from the programme guide.
                 Assert.NotEqual("", Main.tbEPGNow.Text)
                 Assert.NotEqual("", Main.tbEPGNext.Text)
             End Sub)
        ' Stopping reads the active connections again on a thread of their own and shows them.
        Dim setOn As Threading.Thread = Nothing
        ' The handler records the thread that changed the label's text.
        Dim record As EventHandler = Sub() setOn = Threading.Thread.CurrentThread
        OnUi(Sub() AddHandler Main.lblAsOf.TextChanged, record)
        StopOncePlaying("channel")
        Assert.True(WaitFor(Function() setOn IsNot Nothing, 10), "the active connections were not shown")
        OnUi(Sub() RemoveHandler Main.lblAsOf.TextChanged, record)
        ' The label must be changed on the UI thread, even though the connections are read on
        ' another thread.
        Assert.Same(OnUi(Function() Threading.Thread.CurrentThread), setOn)
    End Sub

    <Fact>
    Public Sub TheNowProgrammeIsEmptyWhenThePanelCannotBeReached()
        ' The panel URL is saved and restored in Finally, so later tests reach the panel again.
        Dim panel = OnUi(Function() mainForm.strAlphaURL)
        Try
            OnUi(Sub()
                     ' The panel is pointed at local port 9, so the request fails, and
                     ' getNowByStreamId must then return "".
                     mainForm.strAlphaURL = "http://127.0.0.1:9/"
                     Assert.Equal("", getNowByStreamId("1001"))
                 End Sub)
        Finally
            OnUi(Sub() mainForm.strAlphaURL = panel)
        End Try
    End Sub
End Class
