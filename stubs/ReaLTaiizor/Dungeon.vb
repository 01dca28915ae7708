' Stand-in for the ReaLTaiizor controls package (no registry serves it): the Dungeon family, each on
' the nearest Windows Forms control; colours are plain properties.
Namespace ReaLTaiizor.Controls
    Public Class DungeonLabel
        Inherits Label
    End Class

    Public Class DungeonLinkLabel
        Inherits LinkLabel
    End Class

    Public Class DungeonTextBox
        Inherits TextBox
        Public Property BorderColor As Color
        Public Property EdgeColor As Color

        Public Property TextAlignment As HorizontalAlignment
            Get
                Return TextAlign
            End Get
            Set(value As HorizontalAlignment)
                TextAlign = value
            End Set
        End Property

        ' The real control is transparent around its text box; a text box can't be, so a
        ' see-through colour leaves the normal background.
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property
    End Class

    Public Class DungeonRichTextBox
        Inherits RichTextBox
        Public Property BorderColor As Color
        Public Property EdgeColor As Color

        Public Property TextBackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                MyBase.BackColor = value
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property
    End Class

    Public Class DungeonComboBox
        Inherits ComboBox
        Public Property ColorA As Color
        Public Property ColorB As Color
        Public Property ColorC As Color
        Public Property ColorD As Color
        Public Property ColorE As Color
        Public Property ColorF As Color
        Public Property ColorG As Color
        Public Property ColorH As Color
        Public Property ColorI As Color
        Public Property HoverSelectionColor As Color
        ' The real control draws its items itself; here the combo box draws them normally.
        Public Shadows Property DrawMode As DrawMode

        Private _startIndex As Integer
        ' As in the real control: selects that item when there is one (raising SelectedIndexChanged).
        Public Property StartIndex As Integer
            Get
                Return _startIndex
            End Get
            Set(value As Integer)
                _startIndex = value
                If value < Items.Count Then SelectedIndex = value
            End Set
        End Property
    End Class

    Public Class DungeonTabPage
        Inherits TabControl
        Public Property ActivePageBackColor As Color
        Public Property ActivePageBorderColor As Color
        Public Property ActivePageTextColor As Color
        Public Property BaseColor As Color
        Public Property DeactivePageTextColor As Color
        Public Property PageBackColor As Color
        Public Property PageEdgeBorderColor As Color
        Public Property PageEdgeColor As Color
    End Class

    ' A progress bar (also the seek bar) with a Long range: Value is kept within Minimum..Maximum
    ' and each change repaints it. Mouse events are those of Control.
    Public Class DungeonProgressBar
        Inherits Control

        Public Enum Alignment
            Near
            Right
        End Enum

        Private _minimum As Long = 0
        Private _maximum As Long = 100
        Private _value As Long = 0

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BackColorA As Color = Color.FromArgb(244, 241, 243)
        Public Property BackColorB As Color
        Public Property BorderColor As Color = Color.FromArgb(180, 180, 180)
        Public Property DrawHatch As Boolean
        Public Property ProgressColorA As Color = Color.FromArgb(214, 89, 37)
        Public Property ProgressColorB As Color
        Public Property ProgressHatchColor As Color
        Public Property ShowPercentage As Boolean
        Public Property ValueAlignment As Alignment

        Public Property Minimum As Long
            Get
                Return _minimum
            End Get
            Set(value As Long)
                _minimum = value
                If _maximum < value Then _maximum = value
                Me.Value = _value
            End Set
        End Property

        Public Property Maximum As Long
            Get
                Return _maximum
            End Get
            Set(value As Long)
                _maximum = value
                If _minimum > value Then _minimum = value
                Me.Value = _value
            End Set
        End Property

        Public Property Value As Long
            Get
                Return _value
            End Get
            Set(value As Long)
                _value = Math.Max(_minimum, Math.Min(_maximum, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Using b As New SolidBrush(BackColorA)
                e.Graphics.FillRectangle(b, r)
            End Using
            If _maximum > _minimum Then
                ' Only BackColorA and ProgressColorA are painted, as flat fills; BackColorB,
                ' ProgressColorB, DrawHatch and ProgressHatchColor are stored and never drawn
                ' here, whereas the real control paints with them.
                Dim w As Integer = CInt((r.Width) * (_value - _minimum) / (_maximum - _minimum))
                Using b As New SolidBrush(ProgressColorA)
                    e.Graphics.FillRectangle(b, 0, 0, w, r.Height)
                End Using
            End If
            Using p As New Pen(BorderColor)
                e.Graphics.DrawRectangle(p, r)
            End Using
            If ShowPercentage AndAlso _maximum > _minimum Then
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or
                    If(ValueAlignment = Alignment.Right, TextFormatFlags.Right, TextFormatFlags.Left)
                TextRenderer.DrawText(e.Graphics, CInt(100 * (_value - _minimum) / (_maximum - _minimum)) & "%", Font, r, ForeColor, flags)
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class
End Namespace
