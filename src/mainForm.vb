' Holds the main window's state for a media player built on LibVLCSharp: player and recorder
' instances, the LibVLC handle, string fields for live, series and on-demand categories and
' streams, connection counters, status flags, recording option templates and two interval timers.
' Designer-declared controls become usable only after the constructor calls InitializeComponent,
' and the designer container they belong to is released in Dispose.
Imports ReaLTaiizor
Imports ReaLTaiizor.Controls
Imports LibVLCSharp.Shared
Imports System.Text.Json
Imports System.IO
Imports System.Net.Mail
Imports System.Threading
Imports Newtonsoft.Json
Imports System.Math
Imports System.Timers
Imports System.ComponentModel
Imports System.Net.Http
Imports System.Net.NetworkInformation
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tmrRecordingHeartbeat As System.Windows.Forms.Timer
    Friend WithEvents bdgAlerts As ReaLTaiizor.Controls.Badge
    Friend WithEvents lblEditNext As ReaLTaiizor.Controls.LinkLabelEdit
    Friend WithEvents lblEditNow As ReaLTaiizor.Controls.LinkLabelEdit
    Friend WithEvents imgPlaylist As ReaLTaiizor.Controls.HopePictureBox
    Friend WithEvents tsmAddPlaylist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrPrecordCheck As System.Windows.Forms.Timer
    Friend WithEvents lblPrecording As ReaLTaiizor.Controls.DungeonLabel

    Public Player As MediaPlayer
    Public Recorder As MediaPlayer
    Public libVLC As LibVLCSharp.Shared.LibVLC
    Public Const strAppVer As String = "05"
    Public arrVersion As Object() = Split(FileVersionInfo.GetVersionInfo(System.Windows.Forms.Application.ExecutablePath).FileVersion, ".")
    Public Const strAppTitle As String = "ValvaTro (Silkworm)"
    Public Shared strSitePath As String = "https://www.streamsite.example"
    Public Shared strAlphaURL As String
    Public strLiveCategory As String
    Public StrLiveStream As String
    Public strSeriesCategory As String
    Public strSeriesStream As String
    Public strVodCategory As String
    Public strVodStream As String
    Public strFavourites As String
    Public strPIN As String
    Public strSeriesSpecificData As String
    Public strVodSpecificData As String
    Public strWatchlist As String
    Public strBookmarks As String
    Public strEPGDate As String
    Public strLatestVersion As String
    Public strXRes As String
    Public strYRes As String
    Public strTmpPath As String = System.IO.Path.GetTempPath
    Public strSearchCrit As String = ""
    Public bytSelectedSource As Byte = 0
    Public bytSubConnections As Byte
    Public bytActiveConnections As Byte = 0
    Public blnIsConnecting As Boolean = False
    Public blnPlayingRecording As Boolean = False
    Public blnLoggedIn As Boolean = False
    Public blnPINUsed As Boolean = False
    Public blnRecordWarning As Boolean = False
    Public bookmarkPos As String
    Public playlistId As String 'Empty if ordinary category, holds playlist ID if item is playlist
    Public myCursor As New System.Windows.Forms.Cursor(New IO.MemoryStream(My.Resources.hiddenCursor)) 'File used to set cursor
    ''' <summary>
    ''' The template stops inside std{...} right after dst=, so a destination path and a closing
    ''' brace must be appended before it forms a complete sout chain; audio is transcoded to 128
    ''' kbps stereo at 44100 Hz.
    ''' </summary>
    Const record_mp4_options As String = ":sout=#transcode{vcodec=mp4v,vb=0 ,scale=0,acodec=mp4a,ab=128,channels=2,samplerate= 44100}:std{access=file,mux=mp4,dst="
    ''' <summary>
    ''' Copies the stream to a file without transcoding; like the MP4 template, it ends open after
    ''' dst=.
    ''' </summary>
    Const record_ts_options As String = ":sout=#file{dst="
    Public blnIsFullScreen As Boolean = False
    Public blnIsPoppedOut As Boolean = False
    ''' <summary>
    ''' Intervals are in milliseconds, so 1000 fires once a second and 50 twenty times a second;
    ''' System.Timers timers start disabled and raise Elapsed off the UI thread.
    ''' </summary>
    Public tmrPlayingTimer As New Timers.Timer(1000)
    Public tmrFullscreenTimer As New Timers.Timer(50)
    Public blnQueuedItems As Boolean = False
    ''' <summary>
    ''' A VB upper bound of 6 gives seven slots, indices 0 to 6, while arrCurrRecord's bound of 2
    ''' gives three.
    ''' </summary>
    Public arrNextSchedule(6) As Object 'Holds queued record items
    Public arrCurrRecord(2) As Object 'Holds current record item
    Public blnPreRecordActive As Boolean = False
    Private activityThreshold As TimeSpan = TimeSpan.FromSeconds(3)
    Private blnPanelHidden As Boolean = False 'Default value
    Private blnShouldHide As Boolean = False

    Public Sub New()
        'This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if disposing the component container
        ' throws; the container is only released on an explicit Dispose, not during finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
