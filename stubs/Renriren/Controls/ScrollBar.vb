' Stand-in for the framework's vertical scroll bar that scrolls a bound (auto-scrolling) control.
Namespace Renriren.Controls
    Public Class ScrollBar
        Inherits VScrollBar
        Private WithEvents _Control As ScrollableControl

        Public Enum ScrollBarOrientation
            Vertical
            Horizontal
        End Enum

        Public Property Orientation As ScrollBarOrientation

        ''' <summary>The control this bar scrolls (its AutoScrollPosition follows Value).</summary>
        Public Property Control As Control
            Get
                Return _Control
            End Get
            Set(value As Control)
                _Control = TryCast(value, ScrollableControl)
                RefreshBar()
            End Set
        End Property

        ''' <summary>The position; one outside Minimum..Maximum is brought to the nearer limit.</summary>
        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(v As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property

        ''' <summary>Matches the bar to the control's content height and position.</summary>
        Public Sub RefreshBar()
            If _Control Is Nothing Then Return
            Dim content = _Control.DisplayRectangle.Height
            ' A control that scrolls itself (AutoScroll) shows its own bar.
            Visible = content > _Control.ClientSize.Height AndAlso Not _Control.AutoScroll
            Maximum = Math.Max(0, content)
            LargeChange = Math.Max(1, _Control.ClientSize.Height)
            Value = Math.Min(Math.Max(0, -_Control.AutoScrollPosition.Y), Math.Max(0, Maximum - LargeChange + 1))
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If _Control IsNot Nothing Then _Control.AutoScrollPosition = New Point(0, MyBase.Value)
        End Sub

        Private Sub Control_Changed(sender As Object, e As EventArgs) Handles _Control.Resize, _Control.Layout
            RefreshBar()
        End Sub
    End Class
End Namespace
