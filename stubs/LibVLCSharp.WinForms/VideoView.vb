' Stand-in for LibVLCSharp.WinForms (not served by a registry here): the VideoView control, which
' shows its MediaPlayer's video inside itself. On X11 that is MediaPlayer.XWindow = Handle.
Namespace LibVLCSharp.WinForms
    Public Class VideoView
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Private _mediaPlayer As Global.LibVLCSharp.Shared.MediaPlayer

        Public Property MediaPlayer As Global.LibVLCSharp.Shared.MediaPlayer
            Get
                Return _mediaPlayer
            End Get
            Set(value As Global.LibVLCSharp.Shared.MediaPlayer)
                _mediaPlayer = value
                Attach()
            End Set
        End Property

        Private Sub Attach()
            If _mediaPlayer IsNot Nothing AndAlso IsHandleCreated Then
                _mediaPlayer.XWindow = CUInt(Handle.ToInt64())
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Attach()
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
