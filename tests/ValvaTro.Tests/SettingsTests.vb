Imports ValvaTro.My

''' <summary>Settings: the subscription check of the account typed in, and saving on close.</summary>
Public Class SettingsTests
    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub ValidateSubShowsTheTypedAccountWithItsDaysAndTheSettingsAreSavedOnClose()
        OnUi(Sub()
                 Dim form = MyProject.Forms.Settings
                 form.Show()
                 Assert.Equal("alice", form.tbUsername.Text)
                 form.tbUsername.Text = "bob"
                 form.tbPassword.Text = "bob-pass"
                 Click(form, "btnValidateSub_MouseClick")
                 Assert.Equal("1", form.tbMaxConnections.Text)
                 Assert.Matches("^You have (19|20) days remaining\.$", form.lblSubDaysRemaining.Text)
                 Assert.Matches("^SUB EXPIRES IN (19|20) DAYS$", Main.lblExpiryWarn.Text)

                 form.tbUsername.Text = "alice"
                 form.tbPassword.Text = "alice-pass"
                 Click(form, "btnValidateSub_MouseClick")
                 Assert.Equal("2", form.tbMaxConnections.Text)
                 form.swcClearSearch.Checked = Not MySettings.Default.clearsearch
                 Dim clearSearch = form.swcClearSearch.Checked
                 form.Close()
                 Assert.Equal(clearSearch, MySettings.Default.clearsearch)
                 Assert.Equal("alice", MySettings.Default.username)
             End Sub)
    End Sub

    <Fact>
    Public Sub AFolderWhoseFreeSpaceCannotBeReadKeepsTheOtherSettingsOnClose()
        OnUi(Sub()
                 Dim form = MyProject.Forms.Settings
                 ' Stored unlike the switch shows now, so a switch left unloaded is saved wrong.
                 MySettings.Default.clearsearch = Not form.swcClearSearch.Checked
                 Dim clearSearch = MySettings.Default.clearsearch
                 ' Too short a path for the drive lookup, which fails as for a drive that cannot be read.
                 MySettings.Default.recordingfolder = "/r"
                 Try
                     form.Show()
                     form.Close()
                     Assert.Equal(clearSearch, MySettings.Default.clearsearch)
                 Finally
                     MySettings.Default.recordingfolder = RecordingFolder
                 End Try
             End Sub)
    End Sub
End Class
