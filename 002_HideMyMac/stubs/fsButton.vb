' Stand-in for the themed button library fsButton, which can't be had here: a plain Button
' whose theme picks its back colour, and whose ThemeColor, when set, takes the theme's place.
Namespace fsButton
    Public Class fsButton
        Inherits Button

        Public Enum Themes
            Silver
            Mac
            Bubble
            LunaBlue
            Black
        End Enum

        Private _theme As Themes
        Private _themeColor As Color = Color.Empty

        Public Property ButtonTheme As Themes
            Get
                Return _theme
            End Get
            Set(ByVal value As Themes)
                _theme = value
                ApplyTheme()
            End Set
        End Property

        Public Property ThemeColor As Color
            Get
                Return _themeColor
            End Get
            Set(ByVal value As Color)
                _themeColor = value
                ApplyTheme()
            End Set
        End Property

        Private Sub ApplyTheme()
            Dim colors() As Color = {Color.Silver, Color.WhiteSmoke, Color.LightSkyBlue, Color.RoyalBlue, Color.DimGray}
            BackColor = If(_themeColor.IsEmpty, colors(_theme), _themeColor)
            ForeColor = If(_theme = Themes.Black OrElse _theme = Themes.LunaBlue, Color.White, Color.Black)
        End Sub
    End Class
End Namespace
