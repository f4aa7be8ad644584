' Stand-in for the framework's data-log chart panel (pnlDataLog), its filter panel (pnlDataFiltering),
' its legend (pnlLogLegend) and the event list colours (LogColours).
Imports LogSection = Renriren.Controls.pgLogging.LogSection

Namespace Renriren.Controls
    Public Class LogColours
        Public Shared ReadOnly Property Corrupt As Color = Color.DimGray
        Public Shared ReadOnly Property PowerOn As Color = Color.RoyalBlue
        Public Shared ReadOnly Property Alarm As Color = Color.Red
        Public Shared ReadOnly Property StatusSet As Color = Color.DarkOrange
        Public Shared ReadOnly Property StatusClear As Color = Color.ForestGreen
        Public Shared ReadOnly Property Assert As Color = Color.Purple
        Public Shared ReadOnly Property Service As Color = Color.Teal
    End Class

    ''' <summary>The chart of downloaded gas readings: ppm on the left axis, other units on the right,
    ''' with event markers; appended sessions are drawn after an empty block.</summary>
    Public Class pnlDataLog
        Inherits Control
        Public Enum DataEventType
            None
            Backlight
            Fault
            RTC
            Pump
            Hardware
            Runtime
            Instrument
            External
            Sensor
            Gas
            Alarm
            NewSensor
            TwoStageDisable
            TwoStageEnable
            CalibrationFail
            BumpFail
            CommsLostIR
            CommsLostRF
            CommsRestoredIR
            CommsRestoredRF
            FlowFault
            Marker
            EventStart
            EventEnd
            Calibration
            Dose
        End Enum

        ''' <summary>The charted sessions in order; Nothing marks an empty block between two.</summary>
        Public ReadOnly Property Sections As New List(Of LogSection)
        Public Property IncludeEvents As Boolean
        Public ReadOnly Property HiddenSeries As New HashSet(Of String)
        ''' <summary>The window the filter panel sets.</summary>
        Public Property ViewStart As Date
        Public Property ViewEnd As Date
        Public Property LeftRange As New SizeF(0, 100)
        Public Property RightRange As New SizeF(0, 100)

        Public ReadOnly Property SectionSelected As Boolean
            Get
                Return Sections.Count > 0
            End Get
        End Property

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub Init()
            Clear()
        End Sub

        Public Sub Clear()
            Sections.Clear()
            HiddenSeries.Clear()
            Invalidate()
        End Sub

        Public Sub SetSection(sect As LogSection, includeEvents As Boolean)
            Sections.Clear()
            Me.IncludeEvents = includeEvents
            AddSection(sect)
        End Sub

        Public Sub AddEmptyBlock()
            If Sections.Count > 0 Then Sections.Add(Nothing)
        End Sub

        Public Sub AddSection(sect As LogSection)
            Sections.Add(sect)
            Invalidate()
        End Sub

        Public Sub SetWindow(start As Date, [end] As Date, left As SizeF, right As SizeF)
            ViewStart = start : ViewEnd = [end] : LeftRange = left : RightRange = right
            Invalidate()
        End Sub

        ''' <summary>Writes every charted reading (Time, Gas, Unit, Value) and, with events, every marker.</summary>
        Public Sub ExportToCSV(path As String)
            Dim lines As New List(Of String) From {"Time,Gas,Unit,Value"}
            For Each sect In Sections
                If sect Is Nothing Then lines.Add("") : Continue For
                For Each ser In sect.Series.Values
                    lines.AddRange(ser.Points.Where(Function(p) Not p.IsEmpty).Select(Function(p) pgLogging.CsvLine({p.Time.ToString("s"), ser.Name, ser.Unit, p.Value.ToString(Globalization.CultureInfo.InvariantCulture)})))
                Next
                If IncludeEvents Then lines.AddRange(sect.Events.Select(Function(ev) pgLogging.CsvLine({ev.Time.ToString("s"), ev.Type.ToString(), "", (ev.Channel + 1).ToString()})))
            Next
            IO.File.WriteAllLines(path, lines)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim shown = Sections.Where(Function(s) s IsNot Nothing).ToList()
            If shown.Count = 0 OrElse Width < 20 OrElse Height < 20 Then Return
            Dim t0 As Date = If(ViewEnd > ViewStart, ViewStart, shown.Min(Function(s) s.StartTime))
            Dim t1 As Date = If(ViewEnd > ViewStart, ViewEnd, shown.Max(Function(s) s.EndTime))
            Dim span As Double = Math.Max(1, (t1 - t0).TotalSeconds)
            Dim area As New Rectangle(40, 10, Width - 80, Height - 30)
            Dim g = e.Graphics
            g.DrawRectangle(Pens.Gray, area)
            g.DrawString(LeftRange.Height.ToString("0.#"), Font, Brushes.Black, 2, area.Top)
            g.DrawString(LeftRange.Width.ToString("0.#"), Font, Brushes.Black, 2, area.Bottom - Font.Height)
            g.DrawString(RightRange.Height.ToString("0.#"), Font, Brushes.Black, area.Right + 2, area.Top)
            g.DrawString(RightRange.Width.ToString("0.#"), Font, Brushes.Black, area.Right + 2, area.Bottom - Font.Height)
            g.DrawString(t0.ToString("g"), Font, Brushes.Black, area.Left, area.Bottom + 2)
            TextRenderer.DrawText(g, t1.ToString("g"), Font, New Rectangle(area.Left, area.Bottom + 2, area.Width, Font.Height + 2), Color.Black, TextFormatFlags.Right)
            Dim x = Function(t As Date) CSng(area.Left + area.Width * (t - t0).TotalSeconds / span)
            For Each sect In shown
                For Each ser In sect.Series.Values
                    If HiddenSeries.Contains(ser.Name & ser.Unit & ser.Index) Then Continue For
                    Dim r = If(ser.LeftYAxis, LeftRange, RightRange)
                    Dim y = Function(v As Single) CSng(area.Bottom - area.Height * (v - r.Width) / Math.Max(0.001, r.Height - r.Width))
                    Dim prev As PointF? = Nothing
                    Using p As New Pen(ser.Colour, 2)
                        For Each pt In ser.Points
                            If pt.IsEmpty Then prev = Nothing : Continue For
                            Dim cur As New PointF(x(pt.Time), y(pt.Value))
                            If prev.HasValue Then g.DrawLine(p, prev.Value, cur)
                            prev = cur
                        Next
                    End Using
                Next
                If Not IncludeEvents Then Continue For
                For Each ev In sect.Events
                    Dim c As Color = If(ev.Type = DataEventType.Alarm OrElse ev.Type = DataEventType.EventStart, Color.Red, If(ev.Type = DataEventType.Marker, Color.Blue, Color.DarkGray))
                    Using p As New Pen(c) With {.DashStyle = Drawing2D.DashStyle.Dash}
                        g.DrawLine(p, x(ev.Time), area.Top, x(ev.Time), area.Bottom)
                    End Using
                    g.DrawString(ev.Type.ToString(), Font, Brushes.Black, x(ev.Time) + 2, area.Top + 2)
                Next
            Next
        End Sub
    End Class

    ''' <summary>The data filter: a time window (from/to) and the top of each reading axis.</summary>
    Public Class pnlDataFiltering
        Inherits UserControl
        Public Property DataLog As pnlDataLog
        Private TimeStart, TimeEnd As Date
        Private Left0, Left1, Right0, Right1 As Single
        Public ReadOnly tbFrom As New TrackBar With {.Maximum = 100, .Dock = DockStyle.Top, .TickStyle = TickStyle.None}
        Public ReadOnly tbTo As New TrackBar With {.Maximum = 100, .Value = 100, .Dock = DockStyle.Top, .TickStyle = TickStyle.None}
        Public ReadOnly tbLeft As New TrackBar With {.Minimum = 1, .Maximum = 100, .Value = 100, .Dock = DockStyle.Top, .TickStyle = TickStyle.None}
        Public ReadOnly tbRight As New TrackBar With {.Minimum = 1, .Maximum = 100, .Value = 100, .Dock = DockStyle.Top, .TickStyle = TickStyle.None}
        Private ReadOnly lblLeft As New Label With {.Identifier = "UnitPPM", .Dock = DockStyle.Top}
        Private ReadOnly lblRight As New Label With {.Identifier = "LogOtherUnits", .Dock = DockStyle.Top}

        Public Sub New()
            Controls.AddRange({tbRight, lblRight, tbLeft, lblLeft, tbTo, New Label With {.Identifier = "End", .Dock = DockStyle.Top}, tbFrom, New Label With {.Identifier = "Start", .Dock = DockStyle.Top}})
            AppGlobals.ActiveLanguage.Translate(Me)
            For Each tb In {tbFrom, tbTo, tbLeft, tbRight}
                AddHandler tb.ValueChanged, Sub() Apply()
            Next
        End Sub

        Public Sub SetTimeTrackValues(start As Date, [end] As Date)
            TimeStart = start : TimeEnd = [end]
            tbFrom.Value = 0 : tbTo.Value = 100
            Apply()
        End Sub

        Public Sub ExtendTimeTrackValues(start As Date, [end] As Date)
            If start < TimeStart Then TimeStart = start
            If [end] > TimeEnd Then TimeEnd = [end]
            Apply()
        End Sub

        Public Sub SetReadingTrackValues(leftMin As Single, leftMax As Single, rightMin As Single, rightMax As Single)
            Left0 = leftMin : Left1 = leftMax : Right0 = rightMin : Right1 = rightMax
            tbLeft.Value = 100 : tbRight.Value = 100
            Apply()
        End Sub

        Public Sub HideTrackBars(hasLeft As Boolean, hasRight As Boolean)
            tbLeft.Visible = hasLeft : lblLeft.Visible = hasLeft
            tbRight.Visible = hasRight : lblRight.Visible = hasRight
        End Sub

        Private Sub Apply()
            If DataLog Is Nothing Then Return
            Dim span As Double = (TimeEnd - TimeStart).TotalSeconds
            DataLog.SetWindow(TimeStart.AddSeconds(span * tbFrom.Value / 100), TimeStart.AddSeconds(span * Math.Max(tbTo.Value, tbFrom.Value + 1) / 100),
                              New SizeF(Left0, Left0 + (Left1 - Left0) * tbLeft.Value / 100), New SizeF(Right0, Right0 + (Right1 - Right0) * tbRight.Value / 100))
        End Sub
    End Class

    ''' <summary>The chart's legend: one box per gas trace; unticking hides the trace.</summary>
    Public Class pnlLogLegend
        Inherits FlowLayoutPanel
        Public Property DataLog As pnlDataLog

        Public Sub New()
            Height = 28
        End Sub

        Public Sub SetSection(sect As LogSection)
            Controls.Clear()
            ExtendSection(sect)
        End Sub

        Public Sub ExtendSection(sect As LogSection)
            For Each ser In sect.Series.Values
                Dim key As String = ser.Name & ser.Unit & ser.Index
                If Controls.ContainsKey(key) Then Continue For
                Dim box As New System.Windows.Forms.CheckBox With {.Name = key, .Text = ser.Name & " (" & ser.Unit & ")", .ForeColor = ser.Colour, .Checked = True, .AutoSize = True}
                AddHandler box.CheckedChanged, Sub()
                                                   If box.Checked Then DataLog?.HiddenSeries.Remove(key) Else DataLog?.HiddenSeries.Add(key)
                                                   DataLog?.Invalidate()
                                               End Sub
                Controls.Add(box)
            Next
        End Sub
    End Class
End Namespace
