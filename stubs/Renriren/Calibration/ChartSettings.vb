' Stand-in for the framework's chart settings: the live chart's history length and each channel's colour,
' kept with the other settings (ChartColours holds the colours as ARGB numbers).
Namespace Renriren.Controls
    Partial Public Class Settings
        ''' <summary>Seconds of history the live chart shows.</summary>
        Public Property ChartHistory As Integer = 60
        Public Property ChartColours As New List(Of String)
        Private _ChartGasColour As Color()

        ''' <summary>The channels' colours: the live chart counts channels from 1, the data-log charts and the
        ''' calibration wizards from 0.</summary>
        Public ReadOnly Property ChartGasColour As Color()
            Get
                If _ChartGasColour Is Nothing Then
                    _ChartGasColour = {Color.Olive, Color.Red, Color.RoyalBlue, Color.Green, Color.Orange, Color.Purple, Color.Brown, Color.Magenta, Color.Teal}
                    For i = 1 To Math.Min(8, ChartColours.Count)
                        _ChartGasColour(i) = Color.FromArgb(CInt(ChartColours(i - 1)))
                    Next
                End If
                Return _ChartGasColour
            End Get
        End Property

        ''' <summary>Saves the channel colours (with every other setting).</summary>
        Public Sub SaveColours()
            ChartColours = ChartGasColour.Skip(1).Select(Function(c) c.ToArgb().ToString()).ToList()
            SaveSettings()
        End Sub
    End Class
End Namespace
