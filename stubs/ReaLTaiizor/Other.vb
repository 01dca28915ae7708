' Stand-in for the ReaLTaiizor controls package (no registry serves it): the single controls of
' other families, each on the nearest Windows Forms control; looks are plain properties.
Namespace ReaLTaiizor.Controls
    Public Class FoxRadioButton
        Inherits RadioButton
        Public Property BorderColor As Color
        Public Property CheckedColor As Color
        Public Property DisabledBorderColor As Color
        Public Property DisabledCheckedColor As Color
        Public Property DisabledTextColor As Color
        Public Property EnabledCalc As Boolean = True
        Public Property HoverBorderColor As Color
    End Class

    Public Class LinkLabelEdit
        Inherits LinkLabel
    End Class

    Public Class LostPanel
        Inherits Global.System.Windows.Forms.Panel
        Public Property ShowText As Boolean
    End Class

    Public Class LostBorderPanel
        Inherits LostPanel
        Public Property BorderColor As Color
    End Class

    Public Class Panel
        Inherits Global.System.Windows.Forms.Panel
        Public Property EdgeColor As Color
        Public Property SmoothingType As Drawing2D.SmoothingMode
    End Class

    Public Class ParrotGroupBox
        Inherits GroupBox
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer = 1
        Public Property ShowText As Boolean
        Public Property TextColor As Color
    End Class

    Public Class SpaceSeparatorHorizontal
        Inherits Control
        Public Property Customization As String
        Public Property Image As Image
        Public Property NoRounding As Boolean
        Public Property Transparent As Boolean
    End Class

    ' A volume slider: the Windows Forms TrackBar (Value, Minimum, Maximum, ValueChanged, dragging),
    ' kept at the height the designer gives it.
    Public Class TrackBar
        Inherits Global.System.Windows.Forms.TrackBar

        Public Enum ValueDivisor
            By1 = 1
        End Enum

        Public Sub New()
            AutoSize = False
            TickStyle = TickStyle.None
        End Sub

        ''' <summary>
        ''' JumpToMouse is only stored, so a click on the track moves Value by LargeChange as the
        ''' Windows Forms TrackBar does, and not to the clicked point as the real control does when
        ''' it is set.
        ''' </summary>
        Public Property JumpToMouse As Boolean
        Public Property ValueDivison As ValueDivisor = ValueDivisor.By1
        Public Property ValueToSet As Single
    End Class

    ' A round badge showing Value, or Maximum & "+" above Maximum. Click events are those of Control.
    Public Class Badge
        Inherits Control

        Private _value As Integer
        Private _maximum As Integer = 99

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Public Property BGColorA As Color = Color.DodgerBlue
        Public Property BGColorB As Color
        Public Property BorderColor As Color = Color.White

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = value
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r As New Rectangle(1, 1, Width - 3, Height - 3)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using b As New SolidBrush(BGColorA), p As New Pen(BorderColor, 2)
                e.Graphics.FillEllipse(b, r)
                e.Graphics.DrawEllipse(p, r)
            End Using
            Dim s As String = If(_value > _maximum, _maximum & "+", CStr(_value))
            TextRenderer.DrawText(e.Graphics, s, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            MyBase.OnPaint(e)
        End Sub
    End Class
End Namespace
