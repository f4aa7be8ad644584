' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's throws NotImplementedException): keeps the data and draws series as lines.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>A collection that reports each added item to its owner.</summary>
    Public Class ChartCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly _added As Action(Of T)

        Friend Sub New(added As Action(Of T))
            _added = added
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _added(item)
        End Sub
    End Class

    Public Class Title
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
    End Class

    ''' <summary>A control holding chart areas, series and titles; it draws each series as lines.</summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartCollection(Of Series)
        Public ReadOnly Property Titles As ChartCollection(Of Title)
        ''' <summary>
        ''' Only stored, and never read by this stub, whereas the library's Chart uses it to decide
        ''' whether non-critical exceptions are suppressed.
        ''' </summary>
        Public Property SuppressExceptions As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
            ChartAreas = New ChartCollection(Of ChartArea)(Sub(a) a.Chart = Me)
            Series = New ChartCollection(Of Series)(Sub(s) s.Chart = Me)
            Titles = New ChartCollection(Of Title)(Sub(t) Invalidate())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim top As Single = 0
            For Each t As Title In Titles
                Dim f As Font = If(t.Font, Font)
                Dim size As SizeF = g.MeasureString(t.Text, f)
                Using b As New SolidBrush(t.ForeColor)
                    g.DrawString(t.Text, f, b, (Width - size.Width) / 2, top)
                End Using
                top += size.Height
            Next
            If ChartAreas.Count = 0 Then Return
            ' The areas share the space below the titles, one above the other.
            Dim h As Single = (Height - top) / ChartAreas.Count
            For i As Integer = 0 To ChartAreas.Count - 1
                DrawArea(g, ChartAreas(i), New RectangleF(4, top + i * h + 4, Width - 8, h - 8))
            Next
        End Sub

        ''' <summary>
        ''' Unlike the library's chart, this stub draws no grid lines, tick marks, axis labels or
        ''' axis titles, so the Axis settings for those are kept but have no effect.
        ''' </summary>
        Private Sub DrawArea(g As Graphics, area As ChartArea, r As RectangleF)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using b As New SolidBrush(area.BackColor)
                g.FillRectangle(b, r)
            End Using
            Using p As New Pen(area.AxisX.LineColor)
                g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
            End Using
            Dim inArea As List(Of Series) = Series.Where(Function(s) s.ChartArea = area.Name).ToList()
            Dim xr As Double() = Range(area.AxisX, inArea)
            g.SetClip(r)
            For Each s As Series In inArea
                Dim yAxis As Axis = If(s.YAxisType = AxisType.Secondary, area.AxisY2, area.AxisY)
                Dim yr As Double() = Range(yAxis, inArea.Where(Function(o) o.YAxisType = s.YAxisType))
                ' Every series is drawn as joined line segments without markers, where the library
                ' draws each series by its chart type.
                Using p As New Pen(If(s.Color.IsEmpty, ForeColor, s.Color), s.BorderWidth)
                    p.DashStyle = If(s.BorderDashStyle = ChartDashStyle.Dash, DashStyle.Dash,
                                     If(s.BorderDashStyle = ChartDashStyle.Dot, DashStyle.Dot, DashStyle.Solid))
                    Dim prev As PointF? = Nothing
                    For Each pt As DataPoint In s.Points
                        ' An empty point breaks the line.
                        If pt.IsEmpty Then
                            prev = Nothing
                            Continue For
                        End If
                        Dim q As New PointF(CSng(r.Left + (pt.XValue - xr(0)) / (xr(1) - xr(0)) * r.Width),
                                            CSng(r.Bottom - (pt.YValues(0) - yr(0)) / (yr(1) - yr(0)) * r.Height))
                        If prev.HasValue AndAlso Not (prev.Value.X < r.Left AndAlso q.X < r.Left) Then g.DrawLine(p, prev.Value, q)
                        prev = q
                    Next
                End Using
            Next
            g.ResetClip()
        End Sub

        ''' <summary>The axis range as set; an unset (NaN) end follows the non-empty points of the series.</summary>
        Private Shared Function Range(ax As Axis, list As IEnumerable(Of Series)) As Double()
            Dim pts As List(Of DataPoint) = list.SelectMany(Function(s) s.Points).Where(Function(p) Not p.IsEmpty).ToList()
            Dim values As List(Of Double) = If(ax.IsX, pts.Select(Function(p) p.XValue), pts.Select(Function(p) p.YValues(0))).ToList()
            Dim lo As Double = ax.Minimum
            Dim hi As Double = ax.Maximum
            If Double.IsNaN(lo) Then lo = If(values.Count > 0, values.Min(), 0)
            If Double.IsNaN(hi) Then hi = If(values.Count > 0, values.Max(), lo + 1)
            If hi <= lo Then hi = lo + 1
            Return {lo, hi}
        End Function
    End Class

End Namespace
