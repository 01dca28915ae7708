' Stand-in for the ReaLTaiizor controls package (no registry serves it): the Poison family.
Imports ReaLTaiizor.[Enum].Poison

Namespace ReaLTaiizor.Controls
    Public Class PoisonDataGridView
        Inherits DataGridView
        Public Property Style As ColorStyle
        Public Property Theme As ThemeStyle
    End Class

    ' A spinner: while Spinning an arc of Value/Maximum of a circle turns, Speed steps a tick.
    Public Class PoisonProgressSpinner
        Inherits Control

        Private ReadOnly _timer As New Timer With {.Interval = 30}
        Private _angle As Single

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AddHandler _timer.Tick, Sub()
                                        _angle = (_angle + 6 * Speed) Mod 360
                                        Invalidate()
                                    End Sub
        End Sub

        Public Property Maximum As Integer = 100
        Public Property Value As Integer = 0
        Public Property Speed As Single = 1
        Public Property Style As ColorStyle
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
        Public Property UseSelectable As Boolean
        Public Property UseStyleColors As Boolean

        Public Property Spinning As Boolean
            Get
                Return _timer.Enabled
            End Get
            Set(value As Boolean)
                _timer.Enabled = value
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim side As Integer = Math.Min(Width, Height) - 8
            If side > 0 Then
                Dim sweep As Single = If(Maximum > 0, 360.0F * Math.Max(Value, 5) / Maximum, 90.0F)
                e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                ' The arc is always drawn in ForeColor; Style, UseStyleColors and
                ' UseCustomForeColor are stored only, whereas the real spinner takes its colour
                ' from them.
                Using p As New Pen(ForeColor, 4)
                    e.Graphics.DrawArc(p, (Width - side) \ 2, (Height - side) \ 2, side, side, _angle, sweep)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
