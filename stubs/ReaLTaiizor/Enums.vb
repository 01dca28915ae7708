' Stand-in for the ReaLTaiizor controls package (no registry serves it): the enums the designers name.
Namespace ReaLTaiizor.Util
    Public Enum HopeButtonType
        [Default]
        Primary
        Success
        Info
        Custom
    End Enum
End Namespace

Namespace ReaLTaiizor.Helper
    Public NotInheritable Class MaterialDrawHelper
        Public Enum MaterialMouseState
            HOVER
            DOWN
            [IN]
            OUT
        End Enum
    End Class
End Namespace

Namespace ReaLTaiizor.[Enum].Poison
    Public Enum ThemeStyle
        Light
    End Enum

    Public Enum ColorStyle
        Blue
        Green
    End Enum
End Namespace
