Imports ValvaTro.My

''' <summary>Casting to the stand-in cast device found by the start's scan.</summary>
Public Class CastTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub TheDeviceIsListedCastingStartsIsLoggedAndStops()
        ' The device scan runs at start-up, so the test waits up to 15 for at least one renderer
        ' before it opens the list.
        Assert.True(WaitFor(Function() castdevices._rendererItems.Count > 0, 15), "no cast device found")
        PostUi(Sub() Click(Main, "imgCastable_MouseClick"))
        Dim devices = OnUi(Function() MyProject.Forms.castdevices)
        Assert.True(WaitFor(Function() devices.Visible, 10), "no device list")
        OnUi(Sub()
                 ' Single fails the test unless the list holds exactly one device; its second
                 ' column must read "True".
                 Dim device = devices.lvCastDevice.Items.Cast(Of ListViewItem).Single()
                 Assert.Equal({"ValvaTro Cast", "True"}, {device.Text, device.SubItems(1).Text})
                 Click(devices, "btnClose_MouseClick")
             End Sub)
        WaitClosed(Function() devices)

        OnUi(Sub()
                 ' A live channel is played first, so the cast button acts on a playing stream.
                 Main.liveTVMode()
                 ClickItem(Main.lvCategory, "UK | News")
                 Main.categoryClicked()
                 ClickItem(Main.lvStream, "News One HD")
                 Main.channelClicked("0")
             End Sub)
        Assert.True(WaitFor(AddressOf PlayingSettled, 20), "the channel did not play")
        OnUi(Sub()
                 ' The button toggles on its Tag: the first click sets "CAST" and a tooltip naming
                 ' the device, and the second click clears the Tag to "" and the tooltip to "Start
                 ' Casting".
                 Click(Main, "btnCast_MouseClick")
                 Assert.Equal("CAST", Main.btnCast.Tag)
                 Assert.Equal("Casting to ValvaTro Cast", Main.ttGeneric.GetToolTip(Main.btnCast))
             End Sub)
        Dim siteLog = Path.Combine(Stubs, "state", "site.log")
        ' File.Exists guards the read, since site.log may not exist until its first entry is
        ' written.
        Assert.True(WaitFor(Function() File.Exists(siteLog) AndAlso File.ReadAllText(siteLog).Contains("cast user=alice device=ValvaTro Cast"), 10), "casting was not logged")
        OnUi(Sub()
                 Click(Main, "btnCast_MouseClick")
                 Assert.Equal("", Main.btnCast.Tag)
                 Assert.Equal("Start Casting", Main.ttGeneric.GetToolTip(Main.btnCast))
                 mediabuttons.stopPressed()
             End Sub)
    End Sub
End Class
