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

    Partial Public Module AppGlobalsModule
        Public Function InvertImage(img As Image) As Image
            Return AppGlobals.InvertImage(img)
        End Function
    End Module
End Namespace
