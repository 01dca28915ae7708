Imports ValvaTro.My

''' <summary>Search of the current mode's streams, and locating a stream's category.</summary>
Public Class SearchTests
    Public Sub New()
        ' xUnit builds a new instance of the class for each test, so App.Start runs before every
        ' test here.
        App.Start()
    End Sub

    <Fact>
    Public Sub SearchListsTheStreamsOfTheModeWhoseNameHoldsTheText()
        OpenLiveTvSearch()
        OnUi(Sub()
                 Dim form = MyProject.Forms.searchform
                 Assert.Equal("Search LIVE TV Channels for...?", form.lblSearchLabel.Text)
                 form.tbSearchCriteria.Text = "NEWS"
                 ' This runs inside the OnUi call, so the test waits for the OK handler to finish
                 ' before moving on.
                 Run(form, "OKbutton")
             End Sub)
        ' Waits until the search dialog has left its modal loop; anything posted to the UI thread
        ' before then would run inside that loop.
        WaitClosed(Function() MyProject.Forms.searchform)
        Assert.True(WaitFor(Function() Main.lvStream.Items.Count = 2, 10), "no search results")
        ' The two names are sorted before comparing, so the test does not depend on the order the
        ' list shows them in.
        Assert.Equal({"News One HD", "News One SD"}, Names(Function() Main.lvStream).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub TheKeyUpOfTheEnterClosingTheWarningDoesNotWarnAgain()
        OpenLiveTvSearch()
        OnUi(Sub()
                 Dim form = MyProject.Forms.searchform
                 form.tbSearchCriteria.Text = "N"
                 Messages.Clear()
                 ' A lone key up of Enter, like the release of the Enter that closed a warning
                 ' box, must add no message.
                 Run(form, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                 Assert.Empty(Messages)
                 Run(form, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                 ' Only the key down warns. The UI thread's timer closes and records that box
                 ' inside this call.
                 Assert.Single(Messages)
                 Run(form, "CloseButton")
             End Sub)
        WaitClosed(Function() MyProject.Forms.searchform)
    End Sub

    Private Shared Sub OpenLiveTvSearch()
        OnUi(Sub() Main.liveTVMode())
        ' Posted without waiting, because the click opens the search dialog modally and a waiting
        ' call would not return until it closed.
        PostUi(Sub() Click(Main, "btnSearch_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.searchform.Visible, 10), "no search dialog")
    End Sub

    <Fact>
    Public Sub LocateNamesTheCategoryOfAChannelAndOfAFilm()
        ' Messages is cleared so that each check of Messages.Last() sees that pass's locate
        ' message.
        Messages.Clear()
        For Each mode In {(1, "world", "World Report", "That channel can be found in the Category: UK | News"),
                          (3, "night", "Night Runner", "That film can be found in the Category: Action")}
            OnUi(Sub()
                     If mode.Item1 = 1 Then Main.liveTVMode() Else Main.movieMode()
                     ' Fills lvStream with the search results directly, with no search dialog. The
                     ' first tuple item picks the live or the film list.
                     Main.populateSearches(If(mode.Item1 = 1, Main.StrLiveStream, Main.strVodStream), mode.Item2, "MAIN")
                     ClickItem(Main.lvStream, mode.Item3)
                     ' The menu is shown over the list, as a right click would show it, before its
                     ' Locate item is clicked.
                     Main.cmsRightClick.Show(Main.lvStream, New Drawing.Point(5, 5))
                     Main.tsmLocateStream.PerformClick()
                 End Sub)
            Assert.Contains(mode.Item4, Messages.Last())
        Next
    End Sub
End Class
