' Stand-in for the framework's colour themes (Light and Dark).
Namespace Renriren.Controls
    Public Interface IColourTheme
        ReadOnly Property IsDark As Boolean
        ReadOnly Property ForeGround As Color
        ReadOnly Property BackGround As Color
        ReadOnly Property Primary As Color
        ReadOnly Property ErrorText As Color
        ReadOnly Property Disabled As Color
        ReadOnly Property Border As Color
        ReadOnly Property MouseOver As Color
        ReadOnly Property Standard As Color
    End Interface

    Public Class ColourTheme
        Implements IColourTheme
        Public Shared ReadOnly Light As New ColourTheme(False, Color.Black, Color.White, Color.FromArgb(0, 94, 184), Color.Firebrick, Color.Gray, Color.Silver, Color.FromArgb(229, 241, 251), Color.FromArgb(240, 240, 240))
        Public Shared ReadOnly Dark As New ColourTheme(True, Color.WhiteSmoke, Color.FromArgb(37, 37, 38), Color.FromArgb(86, 156, 214), Color.Salmon, Color.DimGray, Color.FromArgb(80, 80, 80), Color.FromArgb(62, 62, 64), Color.FromArgb(45, 45, 48))
        Private ReadOnly c As Color()
        Private ReadOnly isDarkTheme As Boolean
        Private Sub New(isDark As Boolean, ParamArray colours As Color())
            isDarkTheme = isDark : c = colours
        End Sub
        Public ReadOnly Property IsDark As Boolean Implements IColourTheme.IsDark
            Get
                Return isDarkTheme
            End Get
        End Property
        Public ReadOnly Property ForeGround As Color Implements IColourTheme.ForeGround
            Get
                Return c(0)
            End Get
        End Property
        Public ReadOnly Property BackGround As Color Implements IColourTheme.BackGround
            Get
                Return c(1)
            End Get
        End Property
        Public ReadOnly Property Primary As Color Implements IColourTheme.Primary
            Get
                Return c(2)
            End Get
        End Property
        Public ReadOnly Property ErrorText As Color Implements IColourTheme.ErrorText
            Get
                Return c(3)
            End Get
        End Property
        Public ReadOnly Property Disabled As Color Implements IColourTheme.Disabled
            Get
                Return c(4)
            End Get
        End Property
        Public ReadOnly Property Border As Color Implements IColourTheme.Border
            Get
                Return c(5)
            End Get
        End Property
        Public ReadOnly Property MouseOver As Color Implements IColourTheme.MouseOver
            Get
                Return c(6)
            End Get
        End Property
        Public ReadOnly Property Standard As Color Implements IColourTheme.Standard
            Get
                Return c(7)
            End Get
        End Property
    End Class

    Public Module ThemeColours
        ''' <summary>The top colour of a theme colour's gradient (themes here are flat: the colour itself).</summary>
        <Runtime.CompilerServices.Extension>
        Public Function Top(c As Color) As Color
            Return c
        End Function
    End Module
End Namespace
