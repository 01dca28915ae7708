Imports ValvaTro.My

''' <summary>Channel manager: favourites, locked and hidden categories, the PIN.</summary>
Public Class ChannelManagerTests
    Public Sub New()
        App.Start()
    End Sub

    Private Shared Sub EnterPin(pin As String)
        ' A new dialog has an empty box (its Shown clears it); the one just answered keeps the PIN.
        Assert.True(WaitFor(Function() MyProject.Forms.pin.Visible AndAlso MyProject.Forms.pin.tbPin.Text = "", 10), "no PIN dialog")
        OnUi(Sub()
                 MyProject.Forms.pin.tbPin.Text = pin
                 ' checkPin is called directly instead of clicking the dialog's button.
                 MyProject.Forms.pin.checkPin()
             End Sub)
    End Sub

    Private Shared ReadOnly Property Manager As channelmanager
        Get
            Return MyProject.Forms.channelmanager
        End Get
    End Property

    <Fact>
    Public Sub FavouriteLockAndHideThenOpenAndUnlockWithThePinAndChangeIt()
        OnUi(Sub()
                 ' Clearing blnPINUsed makes the session count as having no PIN given yet, so the
                 ' PIN is asked for where the test expects it.
                 Main.blnPINUsed = False
                 Main.liveTVMode()
                 ' The first tab is selected before Show, so the category and channel lists are
                 ' the ones on display.
                 Manager.tbcTabs.SelectTab(0)
                 Manager.Show()
                 ClickItem(Manager.lvCategory, "UK | News")
                 ' Each handler runs after its item is selected, because the handlers act on the
                 ' current selection.
                 Click(Manager, "lvCategory_MouseClick")
                 ClickItem(Manager.lvChannels, "World Report")
                 Click(Manager, "btnFavouriteSelected_MouseClick")
                 ClickItem(Manager.lvCategory, "Sports")
                 Click(Manager, "btnLockSelected_MouseClick")
                 ClickItem(Manager.lvCategory, "UK | Entertainment")
                 Click(Manager, "btnHideSelected_MouseClick")
                 Assert.Equal({"World Report"}, Manager.lvFavourites.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                 Manager.Close()

                 ' Favourites appear in the main list as the pseudo-category "** Favourites **",
                 ' holding only the channel just favourited.
                 ClickItem(Main.lvCategory, "** Favourites **")
                 Main.categoryClicked()
             End Sub)
        Assert.Equal({"World Report"}, Names(Function() Main.lvStream))
        Assert.DoesNotContain("UK | Entertainment", Names(Function() Main.lvCategory))
        OnUi(Sub()
                 ClickItem(Main.lvCategory, "Sports")
                 Main.categoryClicked()
                 Assert.True(Main.imgLocked.Visible)
             End Sub)
        ' A locked category lists no channels until the PIN is entered.
        Assert.Empty(Names(Function() Main.lvStream))

        ' The locked category opens with the PIN only.
        PostUi(Sub() Run(Main, "imgLocked_Click", Main, EventArgs.Empty))
        ' A wrong PIN closes the dialog, but the lock stays, so imgLocked is still visible; the
        ' PIN in use here is "0000".
        EnterPin("9999")
        WaitClosed(Function() MyProject.Forms.pin)
        Assert.True(OnUi(Function() Main.imgLocked.Visible))
        PostUi(Sub() Run(Main, "imgLocked_Click", Main, EventArgs.Empty))
        EnterPin("0000")
        Assert.True(WaitFor(Function() Main.lvStream.Items.Count > 0 AndAlso Not Main.imgLocked.Visible, 10), "the locked category did not open")

        ' Unlocking in the channel manager asks for the PIN once in a session.
        OnUi(Sub()
                 ' blnPINUsed is reset, so the unlock below has to ask for the PIN again.
                 Main.blnPINUsed = False
                 Manager.tbcTabs.SelectTab(0)
                 Manager.Show()
                 ClickItem(Manager.lvLockHide, "Sports")
             End Sub)
        PostUi(Sub() Click(Manager, "btnUnlockUnhideSelected_MouseClick"))
        EnterPin("0000")
        ' After the PIN, Sports is unlocked and one row remains, the hidden UK | Entertainment.
        Assert.True(WaitFor(Function() Manager.lvLockHide.Items.Count = 1, 10), "not unlocked")
        OnUi(Sub()
                 Manager.lvLockHide.Items(0).Selected = True
                 ' This second unlock is clicked in place without waiting for a dialog, because
                 ' the PIN was already given in this session.
                 Click(Manager, "btnUnlockUnhideSelected_MouseClick")
                 Assert.Empty(Manager.lvLockHide.Items)
                 Manager.Close()
             End Sub)
        Assert.Contains("UK | Entertainment", Names(Function() Main.lvCategory))
        ' Once both rows are cleared, category 3 is neither locked nor hidden, under any type.
        Assert.False(OnUi(Function() Main.isLockedOrHidden("3", "*")))

        ' Changing the PIN asks for the current one, then takes the new one.
        For Each change In {("0000", "4321"), ("4321", "0000")}
            OnUi(Sub()
                     Manager.tbcTabs.SelectTab(0)
                     Manager.Show()
                 End Sub)
            PostUi(Sub() Click(Manager, "btnChangePin_MouseClick"))
            EnterPin(change.Item1)
            EnterPin(change.Item2)
            Assert.True(WaitFor(Function() Messages.Any(Function(m) m.Contains("New PIN set")), 10), "PIN not set")
            ' The captured messages are cleared, so the next pass waits for a fresh "New PIN set".
            Messages.Clear()
            Assert.Equal(change.Item2, OnUi(Function() getPIN()))
            OnUi(Sub() Manager.Close())
        Next
    End Sub

    <Fact>
    Public Sub ALockAloneHoldsAndUnlockingAllAtOnceReturnsTheCategories()
        OnUi(Sub()
                 ' blnPINUsed is set to True, so no unlock here asks for the PIN and the whole
                 ' flow can run in one UI call.
                 Main.blnPINUsed = True
                 ' An entry of type "H" for UK | Entertainment is added through addFavourite, and
                 ' it keeps that category out of the list until the unlock below.
                 Main.addFavourite("2", "H", "UK | Entertainment", False)
                 Main.liveTVMode()
                 Manager.tbcTabs.SelectTab(0)
                 Manager.Show()
                 ClickItem(Manager.lvCategory, "Sports")
                 Click(Manager, "btnLockSelected_MouseClick")
                 Manager.Close()
                 ClickItem(Main.lvCategory, "Sports")
                 Main.categoryClicked()
                 Assert.True(Main.imgLocked.Visible)

                 Manager.Show()
                 ' Every row is selected, so one click clears both the Sports lock and the "H"
                 ' entry.
                 For Each item As ListViewItem In Manager.lvLockHide.Items
                     item.Selected = True
                 Next
                 Click(Manager, "btnUnlockUnhideSelected_MouseClick")
                 Assert.Contains("UK | Entertainment", Manager.lvCategory.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                 Manager.Close()
                 ClickItem(Main.lvCategory, "Sports")
                 Main.categoryClicked()
                 Assert.False(Main.imgLocked.Visible)
             End Sub)
        Assert.Contains("UK | Entertainment", Names(Function() Main.lvCategory))
    End Sub
End Class
