' Stand-in for the framework's slide animator: moves a horizontal offset towards a target in steps on the UI
' thread, raising ThreadUpdated at each step so the owner can repaint.
Imports System.ComponentModel

Namespace Renriren.Controls
    Public Class PositionThread
        Public Property Control As Control
        ''' <summary>The current offset.</summary>
        Public Property Val As Integer
        Private Target As Integer
        Private WithEvents Tmr As New Timer With {.Interval = 15}
        Public Event ThreadUpdated(sender As Object, e As ProgressChangedEventArgs)

        Public ReadOnly Property Value As Integer
            Get
                Return Val
            End Get
        End Property

        ''' <summary>Moves to target: at once, or in steps when animate is set and transitions are on.</summary>
        Public Sub Update(target As Integer, animate As Boolean)
            Me.Target = target
            If animate AndAlso Not AppGlobals.AppSettings.DisableTransitions Then
                Tmr.Start()
            Else
                Val = target
                RaiseEvent ThreadUpdated(Me, New ProgressChangedEventArgs(100, Nothing))
            End If
        End Sub

        Private Sub Tmr_Tick(sender As Object, e As EventArgs) Handles Tmr.Tick
            Dim d As Integer = Target - Val
            Val += Math.Sign(d) * Math.Max(1, Math.Abs(d) \ 4)
            If Val = Target Then Tmr.Stop()
            RaiseEvent ThreadUpdated(Me, New ProgressChangedEventArgs(If(Val = Target, 100, 0), Nothing))
        End Sub
    End Class
End Namespace
