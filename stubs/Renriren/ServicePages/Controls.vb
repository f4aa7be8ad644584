' Stand-in for the framework's control members that only the service pages use.
Namespace Renriren.Controls
    Partial Public Class ComboBox
        ''' <summary>Selects the item at the stored index (a number) without marking the box changed.</summary>
        Public Sub InitValue(value As Object)
            InitValue(CInt(value), -1)
        End Sub
        ''' <summary>Adds an item showing text that carries tag.</summary>
        Public Function AddItem(text As String, tag As Object) As TaggedItem
            Dim i As New TaggedItem With {.Text = text, .Tag = tag}
            Items.Add(i)
            Return i
        End Function
        Public Class TaggedItem
            Public Property Text As String
            Public Property Tag As Object
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class
    End Class

    Partial Public Class Processing
        Public Const CURPRI As Integer = 1
        Public Const CURSEC As Integer = 2
        ''' <summary>Hides one ring: 1 the primary, 2 the dual one.</summary>
        Public Property DontDraw(ring As Integer) As Boolean
            Get
                Return If(ring = 2, DontDrawDual, DontDraw)
            End Get
            Set(value As Boolean)
                If ring = 2 Then DontDrawDual = value Else DontDraw = value
                Invalidate()
            End Set
        End Property
        Public Property DontDrawDual As Boolean
    End Class

    Partial Public Class Settings
        ''' <summary>The chart colour of a channel (0-based).</summary>
        Public ReadOnly Property ChartGasColour(i As Integer) As Color
            Get
                Return {Color.DodgerBlue, Color.Orange, Color.ForestGreen, Color.Crimson, Color.MediumPurple, Color.Teal, Color.Goldenrod, Color.SlateGray}(i Mod 8)
            End Get
        End Property
    End Class
    Partial Public Module AppGlobalsModule
        Public Function InvertImage(img As Image) As Image
            Return AppGlobals.InvertImage(img)
        End Function
    End Module
End Namespace
