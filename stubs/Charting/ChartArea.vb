' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's throws NotImplementedException): keeps the data and draws series as lines.
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Holds only VariableCount, where the library's enum also has FixedCount.
    ''' </summary>
    Public Enum IntervalAutoMode
        VariableCount
    End Enum

    ''' <summary>
    ''' Holds only Number, where the library's enum also lists date and time units such as Days and
    ''' Hours.
    ''' </summary>
    Public Enum DateTimeIntervalType
        Number
    End Enum

    Public Class LabelStyle
        Public Property Angle As Integer
        Public Property Font As Font
        Public Property Format As String = ""
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class Axis
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN
        Friend Area As ChartArea
        Friend IsX As Boolean

        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IntervalType As DateTimeIntervalType
        Public Property LabelStyle As New LabelStyle
        Public Property MajorGrid As New Grid
        Public Property MinorGrid As New Grid With {.Enabled = False}
        Public Property MajorTickMark As New TickMark
        Public Property LineColor As Color = Color.Black
        Public Property Title As String = ""
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color = Color.Black

        ''' <summary>Lower end of the axis; NaN (unset) follows the data.</summary>
        Public Property Minimum As Double
            Get
                Return _minimum
            End Get
            Set(value As Double)
                _minimum = value
                Area.Changed()
            End Set
        End Property

        ''' <summary>Upper end of the axis; NaN (unset) follows the data.</summary>
        Public Property Maximum As Double
            Get
                Return _maximum
            End Get
            Set(value As Double)
                _maximum = value
                Area.Changed()
            End Set
        End Property
    End Class

    Public Class ChartArea
        Friend Chart As Chart

        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Transparent
        Public Property BorderColor As Color = Color.Black
        Public ReadOnly Property AxisX As New Axis With {.Area = Me, .IsX = True}
        Public ReadOnly Property AxisY As New Axis With {.Area = Me}
        Public ReadOnly Property AxisY2 As New Axis With {.Area = Me}

        Public ReadOnly Property Axes As Axis()
            Get
                Return {AxisX, AxisY, AxisY2}
            End Get
        End Property

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

End Namespace
