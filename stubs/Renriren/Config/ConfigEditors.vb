' Stand-in for the members of the framework's DateTimePicker that configuration sections call.
Namespace Renriren.Controls
    Partial Public Class DateTimePicker
        ''' <summary>Sets the starting value without marking the picker changed.</summary>
        Public Sub InitValue(value As Date, def As Date)
            Me.Value = If(value < MinDate OrElse value > MaxDate, def, value)
            IsChanged = False
        End Sub
    End Class
End Namespace
