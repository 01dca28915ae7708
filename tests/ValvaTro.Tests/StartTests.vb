Imports System.Reflection
Imports System.Threading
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

    <Fact>
    Public Sub SettingsChangedWithoutASaveAreSavedWhenTheApplicationShutsDown()
        App.Start()
        Dim width = OnUi(Function() MySettings.Default.popoutwidth)
        Try
            OnUi(Sub()
                     MySettings.Default.popoutwidth = width + 1
                     GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MyProject.Application, Nothing)
                 End Sub)
            Assert.Equal(width + 1, New MySettings().popoutwidth)
        Finally
            OnUi(Sub() MySettings.Default.popoutwidth = width)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a program on display :98, with a folder of its own for settings, temporary files and
    ''' home where one is given; its output is not redirected (an unread pipe can fill and block).
    ''' </summary>
    Private Shared Function StartOn98(program As String, args As String, Optional folder As String = Nothing) As Process
        Dim info As New ProcessStartInfo(program, args) With {.UseShellExecute = False}
        info.EnvironmentVariables("DISPLAY") = ":98"
        If folder IsNot Nothing Then
            info.EnvironmentVariables("XDG_DATA_HOME") = folder
            info.EnvironmentVariables("TMPDIR") = folder
            info.EnvironmentVariables("HOME") = folder
        End If
        Return Process.Start(info)
    End Function

    Private Shared Function Xdotool(args As String) As String
        Return App.Xdotool(args, ":98")
    End Function

    ''' <summary>
    ''' The program's own start in a process of its own, on a display of its own with a window
    ''' manager, as a new user who answers the start's messages, logs in in Settings, plays a channel
    ''' and then closes the main window, or downloads and runs the upgrade into its home (Personal):
    ''' the process ends (the cast scan has found the stand-in device).
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub TheProgramEndsOnceItsMainWindowHasClosedOrTheUpgradeHasStarted(upgrade As Boolean)
        Dim folder = Path.Combine(Path.GetTempPath(), "valvatro-exit-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' A display that a stopped run left keeps its lock and socket files.
        File.Delete("/tmp/.X98-lock")
        File.Delete("/tmp/.X11-unix/X98")
        Dim started As New List(Of Process) From {StartOn98("Xvfb", ":98 -screen 0 1280x1024x24")}
        Try
            Assert.True(SpinWait.SpinUntil(Function() File.Exists("/tmp/.X11-unix/X98"), 10000), "no display :98")
            started.Add(StartOn98("openbox", ""))
            Dim program = StartOn98("mono", Path.Combine(Stubs, "../src/bin/Debug/net48/ValvaTro.exe"), folder)
            started.Add(program)
            Dim active = ""
            Dim loggedIn = False
            Dim until = Now.AddSeconds(90)
            Do Until active.StartsWith("ValvaTro (Silkworm) - Release") OrElse Now > until
                Thread.Sleep(1000)
                active = Xdotool("getactivewindow getwindowname")
                If active = "ValvaTro (Silkworm)" Then Xdotool("key Return")
                If active = "Settings" AndAlso loggedIn Then Xdotool("key Escape")
                If active = "Settings" AndAlso Not loggedIn Then
                    ' The account typed into its boxes and Login clicked, where Settings shows them.
                    Xdotool("getactivewindow mousemove --window %1 248 68 click 1 type alice")
                    Xdotool("getactivewindow mousemove --window %1 248 98 click 1 type alice-pass")
                    Xdotool("getactivewindow mousemove --window %1 169 142 click 1")
                    loggedIn = True
                End If
            Loop
            Assert.StartsWith("ValvaTro (Silkworm) - Release", active)
            ' The splash writes its log as it closes, after the main window shows.
            Assert.True(SpinWait.SpinUntil(Function() Directory.GetFiles(folder, "Silkworm-*.log").Any(), 10000), "no log")
            Assert.Contains("Found 1 Castable Device/s", File.ReadAllText(Directory.GetFiles(folder, "Silkworm-*.log").Single()))
            ' Live TV, UK | News and News One HD clicked where mainForm shows them, once moved into the screen.
            Dim serverLog = Path.Combine(Stubs, "state", "server.log")
            Dim streams = Function() File.ReadAllLines(serverLog).Count(Function(l) l.Contains("/live/alice/"))
            Dim streamed = streams()
            Dim main = Xdotool("getactivewindow")
            Xdotool($"windowmove {main} 0 0")
            For Each place In {"14 12", "111 93", "360 45"}
                Thread.Sleep(2000)
                Xdotool($"mousemove --window {main} {place} click 1")
            Next
            Thread.Sleep(8000)
            If upgrade Then
                ' The update icon in Notifications, then the upgrade's link in the App Updater and
                ' Personal and OK in the folder dialog, clicked where they show.
                Xdotool($"mousemove --window {main} 646 149 click 1")
                For Each place In {"268 369", "81 70", "175 295"}
                    Thread.Sleep(2000)
                    Xdotool($"getactivewindow mousemove --window %1 {place} click 1")
                Next
            Else
                Xdotool("key alt+F4")
            End If
            Assert.True(program.WaitForExit(15000), "the program did not end")
            If upgrade Then Assert.Contains("installer" & vbTab & folder & "\silkworm-upgrade.exe", File.ReadAllText(StubLog))
            ' The stand-in logs a stream once it has ended.
            Assert.True(SpinWait.SpinUntil(Function() streams() > streamed, 5000), "the channel did not play")
        Finally
            For Each p In started
                If Not p.HasExited Then p.Kill()
            Next
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
