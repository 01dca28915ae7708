Imports ValvaTro.My

''' <summary>Diagnostics: channel files checked, web and subscription checks, ping, sending by mail.</summary>
Public Class DiagnosticsTests
    Public Sub New()
        App.Start()
    End Sub

    ''' <summary>
    ''' A function rather than a stored reference, so each call reads the current default instance
    ''' from MyProject.Forms, even after a Close.
    ''' </summary>
    Private Shared Function Diagnostics() As Diagnostics
        Return MyProject.Forms.Diagnostics
    End Function

    Private Shared Sub Open()
        ' The box is cleared, so the wait below only matches ping text written by this opening.
        OnUi(Sub() Diagnostics().rtbDiag.Text = "")
        ' ShowDialog blocks its caller, so it is posted, and the test thread polls until the Alpha
        ' ping line appears.
        PostUi(Sub() Diagnostics().ShowDialog())
        Assert.True(WaitFor(Function() Diagnostics().Visible AndAlso Diagnostics().rtbDiag.Text.Contains("Alpha Server Ping Response"), 30), "no diagnostics")
    End Sub

    <Fact>
    Public Sub ABrokenChannelFileIsRefreshedAndTheChecksAndPingsAreShown()
        Dim seriesStreams = Path.Combine(OnUi(Function() Main.strTmpPath), "2-str")
        ' The series streams file is emptied; opening diagnostics reports it as a problem and
        ' writes it again, which the length check at the end confirms.
        File.WriteAllText(seriesStreams, "")
        Messages.Clear()
        Open()
        Assert.Contains(Messages, Function(m) m.Contains("There is a problem with Channel File: Series Streams"))
        OnUi(Sub()
                 Dim rows = Diagnostics().dgvChannelFiles.Rows.Cast(Of DataGridViewRow).ToList()
                 Assert.Equal(6, rows.Count)
                 ' Each of the six rows must show a value above zero in its second cell.
                 Assert.All(rows, Sub(r) Assert.True(CLng(r.Cells(1).Value) > 0))
                 Assert.Equal(1, Diagnostics().imgConnectGalvitec.Tag)
                 Assert.Equal(1, Diagnostics().imgConnectAlpha.Tag)
                 Assert.Matches("Galvitec Player Ping Response: \d+ MS", Diagnostics().rtbDiag.Text)
                 Assert.Matches("Alpha Server Ping Response: \d+ MS", Diagnostics().rtbDiag.Text)
                 Diagnostics().Close()
             End Sub)
        WaitClosed(Function() Diagnostics())
        Assert.True(New FileInfo(seriesStreams).Length > 0)
    End Sub

    <Fact>
    Public Sub ThePanelIsPingedByItsHostNameInInsecureModeToo()
        OnUi(Sub()
                 MySettings.Default.usesecure = False
                 ' Secure mode is turned off for this test, and the Finally block restores
                 ' usesecure = True, so later tests run as before.
                 IsSecure(False)
             End Sub)
        Try
            Open()
            Assert.Matches("Alpha Server Ping Response: \d+ MS", OnUi(Function() Diagnostics().rtbDiag.Text))
            OnUi(Sub() Diagnostics().Close())
            WaitClosed(Function() Diagnostics())
        Finally
            OnUi(Sub()
                     MySettings.Default.usesecure = True
                     IsSecure(False)
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub APingToANameThatDoesNotResolveShowsAsUnanswered()
        ' Names under .invalid never resolve, and the ping then reports "0 MS".
        Assert.Equal("0 MS", OnUi(Function() Diagnostics().returnPingTime("nothing.invalid")))
    End Sub

    <Fact>
    Public Sub SendDiagnosticsMailsTheZipOfLogsAndChannelFiles()
        Dim mailbox = Path.Combine(Stubs, "state", "mailbox")
        ' The existing mail files are counted first, so the check below can require exactly one
        ' new message.
        Dim before = If(Directory.Exists(mailbox), Directory.GetFiles(mailbox).Length, 0)
        Open()
        Messages.Clear()
        ' "Continue?" is answered Yes in advance, and the entry is removed in Finally, so no later
        ' prompt sees it.
        Answers("Continue?") = DialogResult.Yes
        Try
            OnUi(Sub() Click(Diagnostics(), "btnSendDiagnostics_MouseClick"))
        Finally
            Answers.Remove("Continue?")
        End Try
        Assert.Contains(Messages, Function(m) m.StartsWith("Diagnostics file sent"))
        OnUi(Sub() Diagnostics().Close())
        WaitClosed(Function() Diagnostics())

        Dim message = New DirectoryInfo(mailbox).GetFiles().OrderBy(Function(f) f.LastWriteTime).Last()
        Assert.Equal(before + 1, Directory.GetFiles(mailbox).Length)
        Dim text = File.ReadAllText(message.FullName)
        Assert.Contains("Subject: Silkworm Diagnostic from alice", text)
        Assert.Matches("filename=""?Silkworm-Diagnostics-alice-\d{4}-\d\d-\d\d-\d{6}\.zip", text)
        ' The attachment body starts after the blank line that follows filename= and ends before
        ' the next "--" boundary; its line breaks are removed before the base64 decode.
        Dim attachment = text.Substring(text.IndexOf(vbCrLf & vbCrLf, text.IndexOf("filename=")) + 4)
        attachment = attachment.Substring(0, attachment.IndexOf("--")).Replace(vbCrLf, "")
        Using zip As New Compression.ZipArchive(New MemoryStream(Convert.FromBase64String(attachment)))
            Dim entries = zip.Entries.Select(Function(e) e.Name).ToList()
            Assert.Contains(entries, Function(e) e.StartsWith("Silkworm-") AndAlso e.EndsWith(".log"))
            ' Apart from the Silkworm-*.log, the zip holds exactly the six channel files.
            Assert.Equal({"1-cat", "1-str", "2-cat", "2-str", "3-cat", "3-str"}, entries.Where(Function(e) Not e.StartsWith("Silkworm-")).OrderBy(Function(e) e))
        End Using
    End Sub
End Class
