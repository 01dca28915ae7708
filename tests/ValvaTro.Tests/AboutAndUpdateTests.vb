Imports ValvaTro.My

''' <summary>About with its links and release notes, and the app update's download.</summary>
Public Class AboutAndUpdateTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub AboutShowsItsTextOpensALinkAndTheReleaseNotes()
        ' The click is made through its MouseClick handler, which opens About; the test then polls
        ' up to 10 seconds for the form to be visible.
        PostUi(Sub() Click(Main, "btnHelp_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.about.Visible, 10), "no about")
        OnUi(Sub()
                 Assert.StartsWith("Galvitec Player 3 (Silkworm) is a feature-rich player", MyProject.Forms.about.tbTopText.Text)
                 Run(MyProject.Forms.about, "DungeonLinkLabel2_LinkClicked", Nothing, New LinkLabelLinkClickedEventArgs(Nothing, MouseButtons.Left))
             End Sub)
        ' The link's opening is seen only through the stub log, which must come to hold
        ' explorer.exe, a tab and the link's address within 10 seconds.
        Assert.True(WaitFor(Function() File.Exists(StubLog) AndAlso File.ReadAllText(StubLog).Contains("explorer.exe" & vbTab & "https://mediaplayer.example/"), 10), "the link was not opened")

        PostUi(Sub() Click(MyProject.Forms.about, "btnReleaseNotes_MouseClick"))
        Assert.True(WaitFor(Function() MyProject.Forms.releasenotes.Visible, 10), "no release notes")
        ' Both sides are reduced to LF line endings and lose trailing whitespace. This way the
        ' rich text box's own line breaks and the file's final newline cannot fail an otherwise
        ' equal text.
        Assert.Equal(File.ReadAllText(Path.Combine(Stubs, "data", "r05-3571.txt")).Replace(vbCrLf, vbLf).TrimEnd(),
                     OnUi(Function() MyProject.Forms.releasenotes.rtbReleaseNotes.Text).Replace(vbCrLf, vbLf).TrimEnd())
        OnUi(Sub() MyProject.Forms.releasenotes.Close())
        ' Release notes is closed before About, which opened it, and each close is waited out so
        ' that no form of this test stays open after it.
        WaitClosed(Function() MyProject.Forms.releasenotes)
        OnUi(Sub() MyProject.Forms.about.Close())
        WaitClosed(Function() MyProject.Forms.about)
    End Sub

    <Fact>
    Public Sub AnUpdateZipIsDownloadedIntoTheChosenFolderAndLogged()
        ' DownloadUpgradeZip returns once the folder dialog has closed, not once the zip is
        ' written, hence the 30-second wait for the file.
        Dim zip = DownloadUpgradeZip("valvatro-update", DialogResult.OK)
        Assert.True(WaitFor(Function() File.Exists(zip), 30), "not downloaded")
        Assert.Equal(File.ReadAllBytes(Path.Combine(Stubs, "data", "downloads", "silkworm-upgrade-portable.zip")), File.ReadAllBytes(zip))
        Assert.True(WaitFor(Function() File.ReadAllText(Path.Combine(Stubs, "state", "site.log")).Contains("download user=alice from=") AndAlso
                                File.ReadAllText(Path.Combine(Stubs, "state", "site.log")).Contains("to=3580 filename=silkworm-upgrade-portable.zip"), 10), "the download was not logged")
    End Sub

    <Fact>
    Public Sub CancellingTheFolderDialogDownloadsNothingIntoTheFolderChosenBefore()
        ' A folder of its own, emptied first, so that a zip from the other test or an earlier run
        ' cannot be found here.
        Dim zip = DownloadUpgradeZip("valvatro-update-cancelled", DialogResult.Cancel)
        ' The link's handler downloads on the UI thread once the dialog has closed, so it has ended here.
        Assert.False(File.Exists(zip), "downloaded although the folder dialog was cancelled")
    End Sub

    ''' <summary>
    ''' Clicks the portable upgrade's link with the folder chosen on an earlier download, answers
    ''' the folder dialog (Mono's own form) and returns the path the zip is downloaded to.
    ''' </summary>
    Private Function DownloadUpgradeZip(folderName As String, answer As DialogResult) As String
        Dim folder = Path.Combine(Path.GetTempPath(), folderName)
        ' Deleting and recreating the folder makes the later existence check depend only on this
        ' run.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        PostUi(Sub()
                 Dim updater = MyProject.Forms.appupdater
                 ' Presetting SelectedPath stands for the folder chosen before, so that the
                 ' dialog's answer alone decides whether the handler downloads there.
                 updater.FolderBrowserDialog.SelectedPath = folder
                 Run(updater, "llUpgradeZip_LinkClicked", Nothing, New LinkLabelLinkClickedEventArgs(Nothing, MouseButtons.Left))
             End Sub)
        Dim dialog As Form = Nothing
        Assert.True(WaitFor(Function()
                                ' The dialog is found by its type name among the open forms.
                                ' Setting its DialogResult in the same poll closes the modal form,
                                ' which WaitClosed then waits for.
                                dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")
                                If dialog IsNot Nothing Then dialog.DialogResult = answer
                                Return dialog IsNot Nothing
                            End Function, 10), "no folder dialog")
        WaitClosed(Function() dialog)
        ' This is where the zip would land whether or not it was downloaded, and each caller
        ' checks that itself.
        Return Path.Combine(folder, "silkworm-upgrade-portable.zip")
    End Function
End Class
