Imports System.Reflection
Imports ValvaTro.My

''' <summary>
''' Starts the program once for the tests, as its own start does for a new user: SplashScreen runs
''' the pre-flight checks against the stand-ins, asks for the account (the stand-in's alice) in
''' Settings and shows mainForm.
''' </summary>
Public Module App
    Public ReadOnly RecordingFolder As String = Path.Combine(Path.GetTempPath(), "valvatro-recordings")
    Public ReadOnly StubLog As String = Environment.GetEnvironmentVariable("VALVATRO_STUB_LOG")
    Public ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(App).Assembly.Location), "../../../../../stubs"))
    Private started As Boolean

    Public ReadOnly Property Main As mainForm
        Get
            Return MyProject.Forms.mainForm
        End Get
    End Property

    Public Sub Start()
        If started Then Return
        started = True
        Directory.CreateDirectory(RecordingFolder)
        ' A new user: no account saved, so the start asks for one in Settings.
        OnUi(Sub()
                 MySettings.Default.username = ""
                 MySettings.Default.password = ""
                 MySettings.Default.recordingfolder = RecordingFolder
                 MySettings.Default.Save()
             End Sub)
        PostUi(Sub() MyProject.Forms.SplashScreen.Show())
        Assert.True(WaitFor(Function() MyProject.Forms.Settings.Visible, 60), "Settings was not opened for the account")
        OnUi(Sub()
                 MyProject.Forms.Settings.tbUsername.Text = "alice"
                 MyProject.Forms.Settings.tbPassword.Text = "alice-pass"
                 MyProject.Forms.Settings.Close()
             End Sub)
        Assert.True(WaitFor(Function() MyProject.Forms.mainForm.Visible, 120), "mainForm was not shown")
    End Sub

    ''' <summary>
    ''' Runs the action with the test thread in the culture: the UI thread's calls run in the
    ''' culture of the thread that makes them.
    ''' </summary>
    Public Sub InCulture(name As String, action As Action)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
        Try
            action()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>Selects a list's item by its text as a click does: focus, focused item, selection.</summary>
    Public Sub ClickItem(list As ListView, text As String)
        Dim item = list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = text)
        list.Focus()
        list.SelectedItems.Clear()
        item.Focused = True
        item.Selected = True
    End Sub

    ''' <summary>
    ''' True once the player plays and the playing timer, on a thread of its own, has ended its
    ''' start-up work (subtitles, bookmark, playlist entry): a stop pressed during it can hang here.
    ''' Read on the UI thread.
    ''' </summary>
    Public Function PlayingSettled() As Boolean
        Return Not Main.blnIsConnecting AndAlso Not Main.spnConnectingSpinner.Visible AndAlso Main.Player.IsPlaying
    End Function

    ''' <summary>Waits until a play has settled (the <paramref name="what"/> plays), then stops it.</summary>
    Public Sub StopOncePlaying(what As String)
        Assert.True(WaitFor(AddressOf PlayingSettled, 20), $"the {what} did not play")
        OnUi(Sub() mediabuttons.stopPressed())
    End Sub

    ''' <summary>In a mode, opens a category and clicks a stream in it, as a user's clicks do.</summary>
    Private Sub ClickStream(mode As Action, category As String, name As String)
        OnUi(Sub()
                 mode()
                 ClickItem(Main.lvCategory, category)
                 Main.categoryClicked()
                 ClickItem(Main.lvStream, name)
             End Sub)
        PostUi(Sub() Main.channelClicked("0"))
    End Sub

    ''' <summary>
    ''' Opens a series in the series explorer as a click on it does, and waits for its seasons and
    ''' for its cover, whose download under Mono must end before the next one starts.
    ''' </summary>
    Public Function OpenSeries(category As String, name As String) As seriesexplorer
        ClickStream(Sub() Main.SeriesMode(), category, name)
        Assert.True(WaitFor(Function()
                                Dim explorer = MyProject.Forms.seriesexplorer
                                Return explorer.Visible AndAlso explorer.flpSeasons.Controls.Count > 0 AndAlso
                                    explorer.imgSeriesImage.Image IsNot Nothing AndAlso explorer.imgSeriesImage.Image IsNot explorer.imgSeriesImage.InitialImage
                            End Function, 20), "the series explorer did not open")
        Return OnUi(Function() MyProject.Forms.seriesexplorer)
    End Function

    ''' <summary>Opens a film in the movie explorer as a click on it does.</summary>
    Public Sub OpenFilm(category As String, name As String)
        ClickStream(Sub() Main.movieMode(), category, name)
        Assert.True(WaitFor(Function() MyProject.Forms.movieexplorer.Visible, 20), "no movie explorer")
    End Sub

    ''' <summary>The texts of a list, read on the UI thread (the forms' default instances are its own).</summary>
    Public Function Names(list As Func(Of ListView)) As List(Of String)
        Return OnUi(Function() list().Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList())
    End Function

    ''' <summary>Calls a form's own (private) method, such as a button's handler.</summary>
    Public Function Run(target As Object, method As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    ''' <summary>Runs a MouseClick handler as a left click on the control does.</summary>
    Public Sub Click(target As Object, handler As String)
        Run(target, handler, target, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Runs xdotool on the tests' display, or on the one given, and returns its output.</summary>
    Public Function Xdotool(args As String, Optional display As String = Nothing) As String
        Dim info As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        If display IsNot Nothing Then info.EnvironmentVariables("DISPLAY") = display
        Using p = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEnd().Trim()
            p.WaitForExit()
            Return output
        End Using
    End Function
End Module
