' Stand-in for the framework's theme gradient colours (Standard.Top, MouseOver.Top).
Namespace Renriren.Controls
    Public Module ThemeColours
        ''' <summary>The top colour of a theme colour's gradient (themes here are flat: the colour itself).</summary>
        <Runtime.CompilerServices.Extension>
        Public Function Top(c As Color) As Color
            Return c
        End Function
    End Module
End Namespace
