Imports System.Reflection
Imports ValvaTro.My

Public Class StartTests
    <Fact>
    Public Sub StartCreatesSplashScreenAndMainFormAndPinChecksAPin()
        OnUi(Sub()
                 Dim app As New MyApplication()
                 GetType(MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
                 Dim startForm = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
                 Assert.Same(MyProject.Forms.SplashScreen, startForm)
                 Assert.NotNull(MyProject.Forms.SplashScreen.tbStartupText)
                 Assert.NotNull(MyProject.Forms.mainForm.VideoView)

                 Dim userPin = MyProject.Forms.mainForm.strPIN
                 MyProject.Forms.mainForm.strPIN = "4321"
                 Dim dialog = MyProject.Forms.pin
                 dialog.lblPinText.Text = "Enter your PIN"
                 dialog.tbPin.Text = "1234"
                 dialog.checkPin()
                 Assert.False(dialog.pinValid)
                 dialog.tbPin.Text = "4321"
                 dialog.checkPin()
                 Assert.True(dialog.pinValid)
                 dialog.lblPinText.Text = "Enter NEW PIN"
                 dialog.tbPin.Text = "9999"
                 dialog.checkPin()
                 Assert.True(dialog.pinValid)
                 MyProject.Forms.mainForm.strPIN = userPin
             End Sub)
    End Sub

    <Fact>
    Public Sub StartReadsConfigAndSubscriptionAndShowsMainForm()
        App.Start()
        OnUi(Sub()
                 Assert.Equal("https://streams.example:8443/", mainForm.strAlphaURL)
                 Assert.Equal("3.5.8.0", Main.strLatestVersion)
                 Assert.True(Main.blnLoggedIn)
                 Assert.Equal("2", Main.tbMaxConnections.Text)
             End Sub)
        Dim startLog = New DirectoryInfo(Path.GetTempPath()).GetFiles("Silkworm-*.log").OrderBy(Function(f) f.LastWriteTime).Last()
        Assert.Contains("User Sub: alice added.", File.ReadAllText(startLog.FullName))
        Assert.Contains("Pre-flight checks complete!", File.ReadAllText(startLog.FullName))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndTheRightOneLogsInAgain()
        App.Start()
        Try
            OnUi(Sub() Main.GetSubInfo("alice", "wrong", "MAIN"))
            Assert.False(OnUi(Function() Main.blnLoggedIn))
            Assert.Equal(0, OnUi(Function() MyProject.Forms.Diagnostics.imgConnectAlpha.Tag))
        Finally
            OnUi(Sub() Main.GetSubInfo("alice", "alice-pass", "MAIN"))
        End Try
        Assert.True(OnUi(Function() Main.blnLoggedIn))
    End Sub
End Class
