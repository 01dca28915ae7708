' Stand-in for the ReaLTaiizor controls package (no registry serves it): the Hope family, each on
' the nearest Windows Forms control; colours and rendering options are plain properties.
Imports ReaLTaiizor.Util

Namespace ReaLTaiizor.Controls
    Public Class HopeButton
        Inherits Button
        Public Property ButtonType As HopeButtonType
        Public Property BorderColor As Color
        Public Property DangerColor As Color
        Public Property DefaultColor As Color
        Public Property HoverTextColor As Color
        Public Property InfoColor As Color
        Public Property PrimaryColor As Color
        Public Property SuccessColor As Color
        Public Property TextColor As Color
        Public Property WarningColor As Color
    End Class

    Public Class HopeRoundButton
        Inherits HopeButton
    End Class

    Public Class HopeCheckBox
        Inherits CheckBox
        Public Property Enable As Boolean = True
        Public Property CheckedColor As Color
        Public Property DisabledColor As Color
        Public Property DisabledStringColor As Color
        Public Property EnabledCheckedColor As Color
        Public Property EnabledStringColor As Color
        Public Property EnabledUncheckedColor As Color
    End Class

    ' An on/off switch: a check box (Checked, CheckedChanged; a click flips Checked before MouseClick),
    ' drawn as a track with a knob, without its Text, as the real one is.
    Public Class HopeSwitch
        Inherits CheckBox
        Public Property BaseColor As Color = Color.White
        Public Property BaseOffColor As Color = Color.FromArgb(220, 223, 230)
        Public Property BaseOnColor As Color = Color.FromArgb(64, 158, 255)

        ' Keeps the designer's size: the switch isn't sized by its Text.
        Public Overrides Property AutoSize As Boolean
            Get
                Return False
            End Get
            Set(value As Boolean)
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(If(Parent IsNot Nothing, Parent.BackColor, BackColor))
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim h As Integer = Math.Min(Height, Width \ 2) - 2
            Dim track As New Rectangle(1, (Height - h) \ 2, 2 * h, h)
            Using b As New SolidBrush(If(Checked, BaseOnColor, BaseOffColor)), k As New SolidBrush(BaseColor)
                e.Graphics.FillEllipse(b, track.X, track.Y, h, h)
                e.Graphics.FillEllipse(b, track.Right - h, track.Y, h, h)
                e.Graphics.FillRectangle(b, track.X + h \ 2, track.Y, h, h)
                e.Graphics.FillEllipse(k, If(Checked, track.Right - h, track.X) + 2, track.Y + 2, h - 4, h - 4)
            End Using
        End Sub
    End Class

    Public Class HopeComboBox
        Inherits ComboBox
        ' The real control draws its items itself; here the combo box draws them normally.
        Public Shadows Property DrawMode As DrawMode
    End Class

    Public Class HopeGroupBox
        Inherits GroupBox
        Public Property BorderColor As Color
        Public Property LineColor As Color
        Public Property ShowText As Boolean
        Public Property ThemeColor As Color
    End Class

    Public Class HopePictureBox
        Inherits PictureBox
        Public Property PixelOffsetType As Drawing2D.PixelOffsetMode
        Public Property SmoothingType As Drawing2D.SmoothingMode
        Public Property TextRenderingType As Text.TextRenderingHint
    End Class

    Public Class HopeRichTextBox
        Inherits TextBox
        Public Property Hint As String = ""
        Public Property BorderColor As Color
        Public Property HoverBorderColor As Color
    End Class
End Namespace
