' Stand-in for the members of the framework's editors (TextBox, ComboBox, CheckBox, DateTimePicker) that
' configuration sections call: starting values that are not changes, and combo items carrying a tag.
Namespace Renriren.Controls
    Partial Public Class DateTimePicker
        ''' <summary>Sets the starting value without marking the picker changed.</summary>
        Public Sub InitValue(value As Date, def As Date)
            Me.Value = If(value < MinDate OrElse value > MaxDate, def, value)
            IsChanged = False
        End Sub
    End Class

    Partial Public Class TextBox
        ''' <summary>Sets the starting text (def when Nothing) without marking the box changed.</summary>
        Public Sub InitValue(value As String, def As String)
            Text = If(value, def)
            IsChanged = False
        End Sub
    End Class

    Partial Public Class CheckBox
        Public Sub InitValue(value As Boolean)
            InitValue(value, False)
        End Sub
    End Class

    Partial Public Class ComboBox
        Public Sub InitValue(index As Integer)
            InitValue(index, 0)
        End Sub

        ''' <summary>Owner-drawn lists show each item's text.</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim selected = (e.State And DrawItemState.Selected) <> 0
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds,
                                      If(selected, SystemColors.HighlightText, ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        ''' <summary>The index of the item whose tag equals tag (numbers compared by value), or -1.</summary>
        Public Function GetIndexByTag(tag As Object) As Integer
            For i = 0 To Items.Count - 1
                Dim t As Object = If(TypeOf Items(i) Is TaggedItem, CType(Items(i), TaggedItem).Tag, Items(i))
                If Object.Equals(t, tag) Then Return i
                If t IsNot Nothing AndAlso tag IsNot Nothing AndAlso IsNumeric(t) AndAlso IsNumeric(tag) AndAlso CDbl(t) = CDbl(tag) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Whether an item carries tag; with approximate, numbers within 0.0001 count as equal.</summary>
        Public Function ContainsTag(tag As Object, approximate As Boolean) As Boolean
            If GetIndexByTag(tag) >= 0 Then Return True
            If Not approximate OrElse tag Is Nothing OrElse Not IsNumeric(tag) Then Return False
            For Each i In Items
                Dim t As Object = If(TypeOf i Is TaggedItem, CType(i, TaggedItem).Tag, i)
                If t IsNot Nothing AndAlso IsNumeric(t) AndAlso Math.Abs(CDbl(t) - CDbl(tag)) < 0.0001 Then Return True
            Next
            Return False
        End Function
    End Class
End Namespace
