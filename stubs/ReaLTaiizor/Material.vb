' Stand-in for the ReaLTaiizor controls package (no registry serves it): the Material family, each on
' the nearest Windows Forms control; looks and mouse state are plain properties.
Imports ReaLTaiizor.Helper

Namespace ReaLTaiizor.Controls
    Public Class MaterialButton
        Inherits Button

        Public Enum MaterialButtonType
            Text
            Outlined
            Contained
        End Enum

        Public Enum MaterialButtonDensity
            [Default]
            Dense
        End Enum

        Public Enum MaterialIconType
            [Default]
            Rebase
        End Enum

        Public Property [Type] As MaterialButtonType
        Public Property Density As MaterialButtonDensity
        Public Property IconType As MaterialIconType
        Public Property Icon As Image
        Public Property Depth As Integer
        Public Property HighEmphasis As Boolean
        Public Property MouseState As MaterialDrawHelper.MaterialMouseState
        Public Property NoAccentTextColor As Color
        Public Property UseAccentColor As Boolean
    End Class

    Public Class MaterialDivider
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property Depth As Integer
        Public Property MouseState As MaterialDrawHelper.MaterialMouseState
    End Class

    ' A plain ListView (items, columns, selection, sorting and their events as usual).
    Public Class MaterialListView
        Inherits ListView
        Public Property AutoSizeTable As Boolean
        Public Property Depth As Integer
        Public Property MouseLocation As Point
        Public Property MouseState As MaterialDrawHelper.MaterialMouseState
        ' The real control draws its rows itself; here the ListView draws them normally.
        Public Shadows Property OwnerDraw As Boolean
    End Class
End Namespace
