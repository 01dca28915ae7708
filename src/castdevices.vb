' Lists the cast devices that a LibVLC renderer discoverer finds and lets the user pick one.
' getCastable starts discovery, and the discoverer's thread adds each device to a shared list. A
' rescan starts a timer that waits until the list stops growing between ticks, then fills the
' ListView from the list. Picking a device that can render video stores its list position in
' btnClose.Tag, while cancelling stores -1.
Imports LibVLCSharp.Shared

Public Class castdevices

    ''' <summary>
    ''' These hold device counts from successive timer ticks. As Bytes they cannot hold a count
    ''' above 255.
    ''' </summary>
    Dim bytDevStart, bytDevStop As Byte

    ''' <summary>
    ''' It is Shared, so the Shared ItemAdded handler and every form instance use the same list. It
    ''' has no As type, so member calls such as count are late-bound.
    ''' </summary>
    Public Shared _rendererItems = New List(Of RendererItem)

    Private Sub castdevices_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        populateDevices()
    End Sub

    Private Sub populateDevices()
        Dim rendererItem As Object
        Dim lviNew As ListViewItem
        Dim bytcount As Byte = 0

        lvCastDevice.Items.Clear()

        ' The discoverer adds to the list on its own thread.
        SyncLock _rendererItems
            For Each rendererItem In _rendererItems
                lviNew = lvCastDevice.Items.Add(New ListViewItem({rendererItem.name, rendererItem.canrendervideo}))
                ' The Tag keeps the item's position in _rendererItems, so after Sort a row still
                ' maps back to the shared list.
                lviNew.Tag = bytcount
                bytcount += 1
            Next
        End SyncLock

        lvCastDevice.Sort()

    End Sub

    Private Sub btnClose_MouseClick(sender As Object, e As MouseEventArgs) Handles btnClose.MouseClick
        If e.Button <> MouseButtons.Left Then Return
        cleanupClose()
    End Sub

    Private Sub castdevices_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' KeyPreview lets the form see it before the child controls.
        If e.KeyValue = Keys.Escape Then cleanupClose()
    End Sub

    Public Sub getCastable()
        ' Discovery uses the first renderer service that LibVLC reports.
        Dim rendererDiscoverer As New RendererDiscoverer(mainForm.libVLC, mainForm.libVLC.RendererList(0).Name)

        _rendererItems.Clear()

        AddHandler rendererDiscoverer.ItemAdded, AddressOf RendererDiscoverer_ItemAdded

        rendererDiscoverer.Start()
        ' Mono cannot end the process while a discoverer that has found a device still runs; Windows can.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() rendererDiscoverer.Stop()
        ' This is the baseline that the first timer tick compares against.
        bytDevStart = _rendererItems.count

    End Sub

    Public Shared Sub RendererDiscoverer_ItemAdded(sender As Object, e As RendererDiscovererItemAddedEventArgs)
        SyncLock _rendererItems
            _rendererItems.Add(e.RendererItem)
        End SyncLock
    End Sub

    Private Sub btnRescan_MouseClick(sender As Object, e As MouseEventArgs) Handles btnRescan.MouseClick
        If e.Button <> MouseButtons.Left Then Return

        lvCastDevice.Items.Clear()
        btnRescan.Enabled = False
        tmrScanComplete.Enabled = True
        lblPleaseWait.Visible = True
        tmrScanComplete.Start()
    End Sub

    Private Sub tmrScanComplete_Tick(sender As Object, e As EventArgs) Handles tmrScanComplete.Tick
        bytDevStop = _rendererItems.count
        ' For example, if ticks see 2, then 3, then 3, the scan ends on the third tick.
        If bytDevStop = bytDevStart Then
            tmrScanComplete.Stop()
            populateDevices()
            btnRescan.Enabled = True
            lblPleaseWait.Visible = False
        Else
            bytDevStart = bytDevStop
        End If

    End Sub

    Private Sub lvCastDevice_MouseClick(sender As Object, e As MouseEventArgs) Handles lvCastDevice.MouseClick
        Dim intIndex As Integer = lvCastDevice.SelectedIndices(0)

        ' The second column holds canrendervideo as text, compared without regard to case.
        If lvCastDevice.Items(intIndex).SubItems(1).Text.ToUpper = "TRUE" Then
            btnClose.Tag = lvCastDevice.Items(intIndex).Tag
            Me.Close()
        Else
            MsgBox("Cannot Cast to this device as it does not support Video", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            cleanupClose()
        End If

    End Sub

    Private Sub cleanupClose()

        ' Only the Cancel state marks the choice as declined, with -1 telling it apart from a
        ' device position.
        If btnClose.Text = "Cancel" Then
            lvCastDevice.Enabled = False
            btnClose.Tag = -1
            btnClose.Text = "Close"
            MsgBox("Casting Cancelled", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End If

        Me.Close()
    End Sub

    Private Sub castdevices_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        mainForm.ttGeneric.SetToolTip(mainForm.imgCastable, "You have " & _rendererItems.count & " Castable Devices.  Click for details")
    End Sub
End Class
