Imports System.Diagnostics.FileVersionInfo
Imports System.IO
Imports LibVLCSharp.Shared
Imports Newtonsoft.Json

Public Class SplashScreen
    Const blnTestMode As Boolean = False
    Const showMessage As Boolean = False
    Dim strTestBuild As String = "R05-(3.5.7.x)-RC2-TEST BUILD 2025-08-14.01"
    Dim bytAutoClose As Byte = 9

    Private Sub SplashScreen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Check to see if upgrade is needed & Perform if necessary.
        If My.Settings.upgradesettings = True Then
            'If so, let's upgrade the user settings.
            My.Settings.Upgrade()
            'Reset the flag
            My.Settings.upgradesettings = False
            ' Saving with the flag cleared makes the upgrade run only once per new build. Reload
            ' brings the in-memory values back in line with what was stored.
            My.Settings.Save()
            My.Settings.Reload()
        End If

        Update()    'Update any internal references....im being optimistic.
        Array.Clear(mainForm.arrNextSchedule, 0, mainForm.arrNextSchedule.Length)
        Array.Clear(mainForm.arrCurrRecord, 0, mainForm.arrCurrRecord.Length)

        'Fresh App - or pesky user has cleared the data.
        writeToLog("INFO", "Getting Server Details...", 0)
        mainForm.getConfig() 'Get SERVER details....and inform the user of what we will do if next time we dont need to get it again.
        writeToLog("INFO", "Using " & IsSecure(True), 1)

        writeToLog("INFO", "Checking for new version...", 0)
        If isUpgrade(mainForm.strLatestVersion, GetVersionInfo(Application.ExecutablePath).FileVersion) = True Then
            writeToLog("INFO", "A new version of the app (" & mainForm.strLatestVersion & ") is available", 1)
            mainForm.imgUpdate.Tag = mainForm.strAppVer & " " & mainForm.strLatestVersion  'S[X]-VERSION_NUMBER
            mainForm.imgUpdate.Visible = True
            lblNewVersion.Visible = True
        Else
            writeToLog("INFO", "This is the latest version", 1)
        End If

        writeToLog("INFO", "Initializing VLC Engine...", 0)
        'Starting media engine - VLC.
        Core.Initialize()
        'Initialization - for audio simulation
        mainForm.libVLC = New LibVLC()
        mainForm.libVLC.SetUserAgent("Silkworm (MP3)", "Silkworm (MP3)")
        mainForm.Player = New MediaPlayer(mainForm.libVLC)
        mainForm.Recorder = New MediaPlayer(mainForm.libVLC)

        ' Only Player is bound to the view, so Recorder never draws on screen.
        mainForm.VideoView.MediaPlayer = mainForm.Player
        mainForm.Player.AspectRatio = "Best Fit"
        mainForm.Player.Scale = 0
        mainForm.Player.EnableHardwareDecoding = True
        mainForm.Player.Mute = False

        writeToLog("INFO", "VLC Engine initialized", 1)

        writeToLog("INFO", "Scanning for Castable Devices...", 1)
        'Check if we have the user's creds (at a minimum)
        'If we dont, Get the user to enter them. (:-)XMLTV)
        '------If we do, proceed.
        'Get info about any active subscription the user might have.
        'Show results. (User can CHOOSE to preload Channels)
        'Get Recording Schedule. (We will preload the channels. The user can choose to get details from the recording screen).
        'Get any Alerts.
        'Get Rescan - find castable devices on network. (:-)

        castdevices.getCastable()   'Have to give this a nudge - to get the ball rolling....

        writeToLog("INFO", "Checking for User Credentials...", 0)
        If My.Settings.username = "" Then
            'NO User creds.....Get the user to enter them.
            writeToLog("INFO", "No Sub Found - Entering User Setup...", 0)
            MsgBox("No Sub details found - Please enter them and Login.", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            ' The dialog is modal, but the user may still leave without a username. That is why
            ' each later step checks it again.
            Settings.ShowDialog()
        End If
        'Get the sub info
        mainForm.GetSubInfo(My.Settings.username, My.Settings.password, "SPLASH")
        mainForm.strPIN = getPIN()

        tbStartupText.Update()

        'Check for more recent channel files....
        writeToLog("INFO", "Checking for Channel Files...", 0)
        channelFileDownloadRequired("SS")

        'Check their recording schedule.....
        If My.Settings.username <> "" Then
            writeToLog("INFO", "Checking Recording Schedule...", 0)
            recordingmanager.getUserSchedules("HOST", "SPLASH")
        End If

        'Check to see if we got any alerts.....
        If My.Settings.username <> "" Then
            writeToLog("INFO", "Checking for Alerts...", 0)
            alerting.getAlertNumber()
        End If

        If My.Settings.username <> "" Then
            writeToLog("INFO", "Checking for Playlist entries...", 1)
            If playlist.getPlaylist(False) = True Then
                mainForm.imgPlaylist.Visible = True
            Else
                mainForm.imgPlaylist.Visible = False
            End If
        End If

        'Purge logs....
        Dim shtPurged As Short = purgeLogFiles()
        writeToLog("INFO", $"Purged {shtPurged} Log Files", 0)

        'Purge Zip files....
        diagnosticCleanup()

        writeToLog("INFO", "Found " & castdevices._rendererItems.Count & " Castable Device/s", 1)
        If castdevices._rendererItems.Count > 0 Then
            mainForm.imgCastable.Visible = True
        End If

        writeToLog("INFO", "Pre-flight checks complete!", 0)

        'Enable close button....
        btnCloseSplashScreen.Enabled = True
        lblAutoClose.Visible = True
        ' Closing is only offered once every check above has finished.
        tmrAutoClose.Enabled = True
        tmrAutoClose.Start()

    End Sub

    Private Sub btnCloseSplashScreen_MouseClick(sender As Object, e As MouseEventArgs) Handles btnCloseSplashScreen.MouseClick
        If e.Button = MouseButtons.Left Then
            'Display main window.
            mainForm.Show()
            Me.Close()
        End If
    End Sub

    Sub writeToLog(strLogType As String, strLogText As String, bytNumNewLines As Byte)
        'This writes to the Splash text box ONLY - logfile is handled seperately.
        If strLogText <> "" Then
            tbStartupText.Text = tbStartupText.Text & "[" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "] [" & strLogType & "] " & strLogText
            tbStartupText.Update()
        End If
        ' The loop runs bytNumNewLines + 1 times, so 0 ends the line and 1 also leaves one blank
        ' line after it.
        For i As Integer = 0 To bytNumNewLines
            tbStartupText.Text = tbStartupText.Text & Environment.NewLine
        Next
    End Sub

    Private Sub SplashScreen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Write log file.....
        Dim strLogFileName As String = "Silkworm-" & Format(Now, "yyyy-MM-dd HHmmss") & ".log"
        ' The name includes seconds, so each run normally opens a new file; append mode only
        ' matters if two closes land in the same second.
        Dim writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(mainForm.strTmpPath & strLogFileName, True)
        writer.WriteLine(tbStartupText.Text)
        writer.Close()

        'Cleanup ...
        tmrAutoClose.Dispose()  'Response to a bug I dont understand.
        'Shutdown the form.....
        Me.Dispose()

    End Sub

    Private Function purgeLogFiles()
        ' This matches the "Silkworm-*.log" files written on closing. The current run's log does
        ' not exist yet, so only earlier runs are purged.
        Dim filteredFiles As String() = Directory.GetFiles(mainForm.strTmpPath, $"Silkworm-*.log", searchOption:=SearchOption.TopDirectoryOnly)

        Dim shtNumFilesDeleted As Short = 0

        For Each f As String In filteredFiles
            Dim fi As New FileInfo(f)
            Dim dtLastWrite As Date = fi.LastWriteTime
            ' DateDiff by day counts calendar midnights crossed, not 24 hours, so a log written at
            ' 23:59 is purged at 00:01 the next day.
            If DateDiff(DateInterval.Day, dtLastWrite, Now) >= 1 Then
                My.Computer.FileSystem.DeleteFile(f)
                shtNumFilesDeleted = shtNumFilesDeleted + 1
            End If
        Next
        Return shtNumFilesDeleted
    End Function

    Sub diagnosticCleanup()
        'Cleanup after the the diagnostic screen if it was used....
        Try
            ' A failure on any file ends the loop and is ignored, so startup carries on.
            Dim fileEntries As [String]() = Directory.GetFiles(Application.StartupPath, "*.zip", SearchOption.TopDirectoryOnly)

            For Each s As String In fileEntries
                File.Delete(s)
            Next
        Catch ex As Exception

        End Try
    End Sub

    'Close form if Escape is pressed.....
    Private Sub SplashScreen_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' KeyPreview lets the form see Escape even when a child control has focus.
        If e.KeyCode = Keys.Escape Then
            'Display main window.
            mainForm.Show()
            Me.Close()
        End If
    End Sub

    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim arrVersion As String() = Split(GetVersionInfo(Application.ExecutablePath).FileVersion, ".")
        lblTitle.Text = "Galvitec Player 3 (Silkworm) - Release: " & arrVersion(1).PadLeft(2, "0"c)

    End Sub

    Private Sub tmrAutoClose_Tick(sender As Object, e As EventArgs) Handles tmrAutoClose.Tick
        lblAutoClose.Text = "Autoclosing in... " & bytAutoClose & " Seconds"
        If bytAutoClose = 0 Then
            'Shutdown splash screen and let the other forms start.....
            mainForm.Show()
            Me.Close()
            Exit Sub
        End If
        ' The label is set before the zero check, so 0 is shown on the closing tick. With the
        ' timer at 1000 ms and a start of 9, the form closes about ten seconds after the timer
        ' starts.
        bytAutoClose = bytAutoClose - 1
    End Sub

    Private Function isUpgrade(ByVal strLatestVer As String, ByVal strThisVersion As String)
        ' Compared part by part, so 3.10.0 is newer than 3.9.9.
        If New Version(strLatestVer) > New Version(strThisVersion) Then
            isUpgrade = True
        Else
            isUpgrade = False
        End If
    End Function

End Class
