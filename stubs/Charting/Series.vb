' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's throws NotImplementedException): keeps the data and draws series as lines.
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        FastLine
    End Enum

    Public Enum ChartValueType
        Time
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    ''' <summary>
    ''' Zero is Solid here; the library's enum starts with NotSet.
    ''' </summary>
    Public Enum ChartDashStyle
        Solid
        Dash
        Dot
    End Enum

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        ''' <summary>An empty point holds a place but is not drawn; it breaks the line.</summary>
        Public Property IsEmpty As Boolean

        Public Sub SetValueXY(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartCollection(Of DataPoint)

        Friend Sub New(owner As Series)
            MyBase.New(Sub(p) owner.Changed())
        End Sub

        Public Sub AddXY(xValue As Double, yValue As Double)
            Dim p As New DataPoint
            p.SetValueXY(xValue, yValue)
            Add(p)
        End Sub
    End Class

    Public Class Series
        Friend Chart As Chart

        Public Property Name As String = ""
        ''' <summary>Name of the ChartArea the series is drawn in.</summary>
        Public Property ChartArea As String = ""
        ''' <summary>
        ''' Defaults to Line, the enum's first member; the library's Series defaults to Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property ShadowColor As Color
        Public Property ShadowOffset As Integer
        ''' <summary>
        ''' Defaults to Time here; the library's defaults to Auto.
        ''' </summary>
        Public Property XValueType As ChartValueType
        Public Property YAxisType As AxisType
        Public Property LabelForeColor As Color = Color.Black
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

End Namespace
