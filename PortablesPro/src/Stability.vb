' Draws a half-circle gauge whose pointer swings over the left half of an ellipse, from the bottom
' (MinValue, 90°) through the left to the top (MaxValue, 270°). The pointer and hub are green
' while the value lies inside a band around RecommendedValue, and ErrorText-coloured otherwise.
' Each paint first draws a cached bitmap holding the dial face, tick labels and bands, then draws
' the pointer and hub fresh over it; the bitmap is rebuilt only when a property setter or a resize
' sets requiresRedraw. Setting Value either jumps straight there or, when AppSettings allows
' transitions, hands targetValue to a BackgroundWorker that steps workingValue toward it every 20
' ms and reports progress so the UI thread repaints. The shared _width and _height fields are
' rewritten by each paint step and read by every drawing helper, so those helpers depend on being
' called from the paint path in that order.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Threading

Public Class Stability
    Inherits Control

#Region "Variables..."
    Private m_minValue As Single
    Private m_maxValue As Single
    ''' <summary>
    ''' Holds ThresholdPercent; the stable band covers that percentage of the whole range, centred
    ''' on the recommended value with half on each side.
    ''' </summary>
    Private threshold As Single
    ''' <summary>
    ''' Desired value the pointer will move to
    ''' </summary>
    Private targetValue As Single = 0
    ''' <summary>
    ''' Previous value
    ''' </summary>
    Private sourceValue As Single = 0
    ''' <summary>
    ''' In progress value
    ''' </summary>
    Private workingValue As Single = 0
    Private m_recommendedValue As Single
    Private m_noOfDivisions As Integer
    Private m_noOfSubDivisions As Integer
    Private glossinessAlpha As Single = 25
    Private oldWidth As Integer
    Private oldHeight As Integer
    ''' <summary>
    ''' _x and _y are the fixed 5-pixel margin between the control edge and the dial; _width and
    ''' _height are overwritten by each paint step (full size while the bitmap is created, then the
    ''' size less both margins).
    ''' </summary>
    Private _x As Integer
    Private _y As Integer
    Private _width As Integer
    Private _height As Integer
    ''' <summary>
    ''' GDI+ degrees run clockwise from the positive x axis with y pointing down, so 90 is straight
    ''' down and 270 straight up, and the 180-degree scale passes through 180 on the left.
    ''' </summary>
    Private fromAngle As Single = 90
    Private toAngle As Single = 270
    Private m_enableTransparentBackground As Boolean
    Private requiresRedraw As Boolean
    ''' <summary>
    ''' backgroundImg caches the static face; rectImg is the inset rectangle it is drawn into, which
    ''' DrawBands also uses to place its arcs.
    ''' </summary>
    Private backgroundImg As Image
    Private rectImg As Rectangle
    ''' <summary>
    ''' WithEvents lets the DoWork, ProgressChanged and RunWorkerCompleted handlers below bind with
    ''' Handles.
    ''' </summary>
    Private WithEvents SmoothThread As New BackgroundWorker
#End Region

    Public Sub New()
        InitializeComponent()

        ' Must be set before DoWork calls ReportProgress, which throws InvalidOperationException
        ' otherwise.
        SmoothThread.WorkerReportsProgress = True

        _x = 5
        _y = 5
        ' Provisional only; PaintForeground and PaintBackground recompute these from the current
        ' size before drawing.
        _width = Me.Width - 10
        _height = Me.Height - 10
        m_noOfDivisions = 10
        m_noOfSubDivisions = 3

        ' Set control's style.
        SetStyle(
        ControlStyles.SupportsTransparentBackColor +
        ControlStyles.ResizeRedraw +
        ControlStyles.AllPaintingInWmPaint +
        ControlStyles.UserPaint +
        ControlStyles.OptimizedDoubleBuffer, True)
        ' A transparent BackColor is accepted only because SupportsTransparentBackColor was set
        ' above; the style flags are distinct bits, so adding them gives the same result as Or.
        BackColor = Color.Transparent

        ' Makes PaintBackground build the face bitmap on the first paint.
        requiresRedraw = True

    End Sub

#Region "Properties..."

    ''' <summary>
    ''' Mininum value on the scale
    ''' </summary>
    <DefaultValue(0), Description("Mininum value on the scale")>
    Public Property MinValue() As Single
        Get
            Return m_minValue
        End Get
        Set(ByVal value As Single)
            ' A minimum not strictly below the current maximum is ignored, so to move the range
            ' upward MaxValue must be raised first; with range 0..100, setting MinValue to 150
            ' does nothing until MaxValue exceeds 150.
            If value >= m_maxValue Then Exit Property

            m_minValue = value

            If value < m_minValue Then value = m_minValue

            ' Pulls the recommended value up with the new minimum so the green band stays on the
            ' scale.
            If m_recommendedValue < m_minValue Then m_recommendedValue = m_minValue

            ' The labels and band depend on the range, so the cached face must be rebuilt;
            ' Invalidate only queues the repaint.
            requiresRedraw = True
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Maximum value on the scale
    ''' </summary>
    <DefaultValue(100), Description("Maximum value on the scale")>
    Public Property MaxValue() As Single
        Get
            Return m_maxValue
        End Get
        Set(ByVal value As Single)
            ' Mirror of MinValue: a maximum not strictly above the current minimum is ignored, so
            ' lowering the range needs MinValue lowered first.
            If value <= m_minValue Then Exit Property

            m_maxValue = value
            If value > m_maxValue Then value = m_maxValue

            If m_recommendedValue > m_maxValue Then m_recommendedValue = m_maxValue

            requiresRedraw = True
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Gets or Sets the Threshold area from the Recommended Value. (1-99%)
    ''' </summary>
    <DefaultValue(25), Description("Gets or Sets the Threshold area from the Recommended Value. (1-99%)")>
    Public Property ThresholdPercent As Single
        Get
            Return threshold
        End Get
        Set(value As Single)
            ' Accepts only values strictly between 0 and 100; anything else is dropped and the
            ' previous threshold stays.
            If value <= 0 OrElse value >= 100.0# Then Exit Property
            threshold = value
            requiresRedraw = True
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Threshold value from which green area will be marked.
    ''' </summary>
    <DefaultValue(25), Description("Threshold value from which green area will be marked.")>
    Public Property RecommendedValue As Single
        Get
            Return m_recommendedValue
        End Get
        Set(value As Single)
            ' Both ends are exclusive, so a value equal to MinValue or MaxValue is ignored.
            If value <= m_minValue OrElse value >= m_maxValue Then Exit Property
            m_recommendedValue = value
            requiresRedraw = True
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Value where the pointer will point to.
    ''' </summary>
    <DefaultValue(0), Description("Value where the pointer will point to.")>
    Public Property Value As Single
        Get
            Return workingValue
        End Get
        Set(value As Single)

            ' Clamping keeps the pointer angle computed in DrawPointer within 90..270.
            If value < m_minValue Then value = m_minValue
            If value > m_maxValue Then value = m_maxValue


            ' With transitions on, only the target changes; if the worker is already running, its
            ' loop picks up the new targetValue on its next tick instead of a second run being
            ' started. Without AppSettings, or with transitions disabled, the pointer jumps at
            ' once.
            If AppSettings IsNot Nothing AndAlso
            Not AppSettings.DisableTransitions Then
                targetValue = value
                If SmoothThread IsNot Nothing AndAlso Not SmoothThread.IsBusy Then
                    SmoothThread.RunWorkerAsync()
                End If
            Else
                workingValue = value
            End If
            ' Refresh repaints synchronously, unlike Invalidate; when animating, this paint still
            ' shows the old workingValue.
            Me.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Get or Sets the number of Divisions in the dial scale.
    ''' </summary>
    <DefaultValue(10), Description("Get or Sets the number of Divisions in the dial scale.")>
    Public Property NoOfDivisions As Integer
        Get
            Return m_noOfDivisions
        End Get
        Set(value As Integer)
            ' Accepts 2 through 24 divisions.
            If value <= 1 OrElse value >= 25 Then Exit Property

            m_noOfDivisions = value
            requiresRedraw = True
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Gets or Sets the number of Sub Divisions in the scale per Division.
    ''' </summary>
    <DefaultValue(3), Description("Gets or Sets the number of Sub Divisions in the scale per Division.")>
    Public Property NoOfSubDivisions As Integer
        Get
            Return m_noOfSubDivisions
        End Get
        Set(value As Integer)
            ' Accepts 1 through 10 minor ticks per division.
            If value <= 0 OrElse value > 10 Then Exit Property

            m_noOfSubDivisions = value
            requiresRedraw = True
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Enables or Disables Transparent Background color.
    ''' Note: Enabling this will reduce the performance and may make the control flicker.
    ''' </summary>
    <DefaultValue(False), Description("Enables or Disables Transparent Background color. Note: Enabling this will reduce the performance and may make the control flicker.")>
    Public Property EnableTransparentBackground As Boolean
        Get
            Return m_enableTransparentBackground
        End Get
        Set(value As Boolean)
            m_enableTransparentBackground = value
            ' Double buffering is switched off while the background is transparent; Refresh then
            ' repaints at once under the new style.
            SetStyle(ControlStyles.OptimizedDoubleBuffer, Not m_enableTransparentBackground)
            requiresRedraw = True
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Reads Value, which returns workingValue, so during an animation it follows the moving
    ''' pointer rather than the target; DrawPointer and DrawCenterPoint query it on each paint, so
    ''' the colour changes as the pointer crosses a band edge.
    ''' </summary>
    Public ReadOnly Property IsStable As Boolean
        Get
            ' Both bounds are exclusive. Example: range 0..100, RecommendedValue 50,
            ' ThresholdPercent 25 gives stable only for 37.5 < Value < 62.5.
            Return Value > RecommendedValue - (MaxValue - MinValue) * (ThresholdPercent / 200.0F) And
                Value < RecommendedValue + (MaxValue - MinValue) * (ThresholdPercent / 200.0F)
        End Get
    End Property

#End Region

#Region "Methods..."

    Private Sub PaintForeground(ByVal e As PaintEventArgs)
        Dim gr As Graphics = e.Graphics

        gr.SmoothingMode = SmoothingMode.HighQuality

        ' Resize.
        _width = Me.Width - _x * 2
        ' Recomputed as the inset size because DrawPointer and DrawCenterPoint scale every shape
        ' from _width, and the dial centre is half the inset size plus the margin.
        _height = Me.Height - _y * 2

        ' Draw pointer and mask.
        DrawPointer(gr, _width / 2 + _x, _height / 2 + _y)
    End Sub

    Private Sub PaintBackground(ByVal e As PaintEventArgs)

        ' Paint background.
        If Not m_enableTransparentBackground Then MyBase.OnPaintBackground(e)

        Dim gr As Graphics = e.Graphics

        gr.SmoothingMode = SmoothingMode.HighQuality
        Using transparentBrush As New SolidBrush(Color.Transparent)
            gr.FillRectangle(transparentBrush, New Rectangle(0, 0, Me.Width, Me.Height))
        End Using

        ' The face is redrawn only when missing or marked stale; otherwise the cached bitmap is
        ' reused, so any change to what it shows must set requiresRedraw.
        If backgroundImg Is Nothing OrElse requiresRedraw = True Then
            ' Resize.
            _width = Me.Width
            _height = Me.Height

            ' The old bitmap is disposed before replacement so each rebuild releases its GDI+
            ' resources.
            If backgroundImg IsNot Nothing Then backgroundImg.Dispose()
            backgroundImg = New Bitmap(_width, _height)

            Dim g As Graphics = Graphics.FromImage(backgroundImg)

            g.SmoothingMode = SmoothingMode.HighQuality

            ' Resize.
            _width = Me.Width - _x * 2
            _height = Me.Height - _y * 2

            ' The inset dial rectangle: ellipse bounds, the target of the final DrawImage, and the
            ' base for DrawBands.
            rectImg = New Rectangle(_x, _y, _width, _height)

            ' Draw dial background.
            Dim rect1 As New Rectangle(0, 0, Me.Width / 2 + _x * 6, Me.Height)
            ' The clip keeps the left part of the ellipse, half the width plus six margins (30 px
            ' with a 5 px margin), matching the 90..270 half-dial, so the right side of the face
            ' is never painted.
            g.Clip = New Region(rect1)
            ' Vertical gradient (90 degrees) from the background colour at the top to the border
            ' colour at the bottom.
            Dim gradientBrush As New LinearGradientBrush(rectImg, ActiveColourTheme.BackGround, ActiveColourTheme.Border, 90.0F)
            g.FillEllipse(gradientBrush, _x, _y, _width, _height)

            Dim brush As New SolidBrush(Color.FromArgb(100, ActiveColourTheme.Border))
            Dim bluePen As New Pen(brush, _width * 0.03)

            g.DrawEllipse(bluePen, rectImg)

            ' Draw dial shadow.
            Dim darkPen As New Pen(ActiveColourTheme.Border)
            g.DrawEllipse(darkPen, _x, _y, _width, _height)
            gradientBrush.Dispose()
            brush.Dispose()
            bluePen.Dispose()
            darkPen.Dispose()

            ' Calibration and bands go on after the face so they sit on top; both read _width as
            ' the inset size set just above.
            DrawCalibration(g, rectImg, _width / 2 + _x, _height / 2 + _y)

            DrawBands(g)
            g.Dispose()

            ' Cleared only after a complete rebuild, so later paints reuse the bitmap.
            requiresRedraw = False
        End If

        e.Graphics.DrawImage(backgroundImg, rectImg)
    End Sub

    Private Sub DrawPointer(ByVal gr As Graphics, ByVal cx As Integer, ByVal cy As Integer)
        ' Find radius for the pointer.
        Dim r As Single = _width / 2 - _width * 0.12F
        ' A fresh bitmap is made on each paint for the pointer and hub, drawn onto the control,
        ' then disposed.
        Dim img As Image = New Bitmap(_width, _height)
        Dim g As Graphics = Graphics.FromImage(img)

        g.SmoothingMode = SmoothingMode.AntiAlias

        ' Find angle.
        Dim angle As Single = (Me.MaxValue - Me.MinValue)
        angle = 100.0F * (Me.workingValue - Me.MinValue) / angle
        angle = (Me.toAngle - Me.fromAngle) * angle / 100.0F
        angle += Me.fromAngle

        ' Get radian.
        Dim radian As Single = GetRadian(angle)

        ' Create polygon.
        Dim points(4) As PointF
        ' Points: 0 is the tip, 1 and 3 are base corners at 0.09 of the width, 20 degrees either
        ' side, 2 is the centre, and 4 is the tip moved back 0.02 radian; filled black they form
        ' the dark full outline under the coloured half.
        points(0).X = cx + r * Math.Cos(radian)
        points(0).Y = cy + r * Math.Sin(radian)
        points(4).X = CSng(cx + r * Math.Cos(radian - 0.02))
        points(4).Y = CSng(cy + r * Math.Sin(radian - 0.02))
        radian = GetRadian(angle + 20)
        points(1).X = cx + _width * 0.09F * Math.Cos(radian)
        points(1).Y = cy + _width * 0.09F * Math.Sin(radian)
        points(2).X = cx
        points(2).Y = cy
        radian = GetRadian(angle - 20)
        points(3).X = cx + _width * 0.09F * Math.Cos(radian)
        points(3).Y = cy + _width * 0.09F * Math.Sin(radian)

        Dim brushHairLine As Brush = New SolidBrush(Color.Black)
        g.FillPolygon(brushHairLine, points)

        ' Draw pointer.
        Dim pts(2) As PointF
        ' The coloured overlay covers only tip, +20° corner and centre, one half of the pointer,
        ' so the black other half stays visible.
        radian = GetRadian(angle)
        pts(0).X = cx + r * Math.Cos(radian)
        pts(0).Y = cy + r * Math.Sin(radian)
        radian = GetRadian(angle + 20)
        pts(1).X = cx + _width * 0.09F * Math.Cos(radian)
        pts(1).Y = cy + _width * 0.09F * Math.Sin(radian)
        pts(2).X = cx
        pts(2).Y = cy

        ' Gradient runs from translucent background at the tip to ErrorText at the centre; when
        ' stable it is swapped for one ending in LawnGreen.
        Dim pointerBrush As New LinearGradientBrush(pts(0), pts(2), Color.FromArgb(100, ActiveColourTheme.BackGround), ActiveColourTheme.ErrorText)
        If IsStable Then
            pointerBrush = New LinearGradientBrush(pts(0), pts(2), Color.FromArgb(100, ActiveColourTheme.BackGround), Color.LawnGreen)
        End If
        g.FillPolygon(pointerBrush, pts)
        brushHairLine.Dispose()
        pointerBrush.Dispose()

        Dim rect As New Rectangle(_x, _y, _width, _height)
        ' The hub is drawn after the pointer so it covers the pointer's base.
        DrawCenterPoint(g, rect, _width / 2 + _x, _height / 2 + _y)

        ' Drawn at the origin because every coordinate already includes the margins.
        gr.DrawImage(img, 0, 0)
        g.Dispose()
        img.Dispose()
    End Sub

    Private Sub DrawCenterPoint(ByVal g As Graphics, ByVal rect As Rectangle, ByVal cX As Integer, ByVal cY As Integer)
        ' Draw border.
        Dim w As Single = _width / 5
        Dim rf As New RectangleF(cX - w / 2, cY - w / 2, w, w)
        Dim gradientBrush As LinearGradientBrush = New LinearGradientBrush(rect, ActiveColourTheme.ForeGround, Color.FromArgb(100, ActiveColourTheme.BackGround), Drawing2D.LinearGradientMode.Vertical)
        g.FillEllipse(gradientBrush, rf)
        gradientBrush.Dispose()

        ' Draw inside circle.
        w = _width / 7
        rf = New RectangleF(cX - w / 2, cY - w / 2, w, w)
        gradientBrush = New LinearGradientBrush(rect, ActiveColourTheme.BackGround, ActiveColourTheme.ErrorText, Drawing2D.LinearGradientMode.ForwardDiagonal)
        ' Same stability rule as the pointer, so hub and pointer always change colour together.
        If IsStable Then
            gradientBrush = New LinearGradientBrush(rect, ActiveColourTheme.BackGround, Color.LawnGreen, Drawing2D.LinearGradientMode.ForwardDiagonal)
        End If
        g.FillEllipse(gradientBrush, rf)
        gradientBrush.Dispose()
    End Sub

    Private Sub DrawCalibration(ByVal g As Graphics, ByVal rect As Rectangle, ByVal cX As Integer, ByVal cY As Integer)
        ' Number of divisions.
        Dim no As Integer = m_noOfDivisions + 1
        Dim noSub As Integer = m_noOfSubDivisions
        Dim radian As Single = GetRadian(fromAngle)
        Dim space As Integer = _width * 0.01F
        Dim markerSize As Single = _width / 25.0#
        Dim rf As New Rectangle(rect.Left + space, rect.Top + space,
                                rect.Width - space, rect.Height - space)
        ' Tick ring radius: half the inset rectangle width less five spacings.
        Dim r As Single = rf.Width / 2 - space * 5
        Dim x1 As Single, y1 As Single, x2 As Single, y2 As Single, x3 As Single, y3 As Single
        Dim w As Single = toAngle - fromAngle
        ' Minor step angle is 180 / (divisions × (subdivisions + 1)); with 10 and 3 that is 4.5
        ' degrees, and the inner loop adds it 4 times, 18 degrees, exactly one division, so the
        ' next major tick lands in place.
        Dim sdelta As Single = GetRadian(w / ((no - 1) * (noSub + 1)))
        Dim bigPen As New Pen(Color.Black, _width / 50)
        Dim smallPen As New Pen(Color.Black, _width / 100)
        Dim step1 As Single = Me.MinValue
        For dx As Integer = 0 To no
            x1 = cX + r * Math.Cos(radian)
            y1 = cY + r * Math.Sin(radian)
            x2 = cX + (r - _width / 20) * Math.Cos(radian)
            y2 = cY + (r - _width / 20) * Math.Sin(radian)

            g.DrawLine(bigPen, x1, y1, x2, y2)

            Dim stringFormat As New StringFormat

            x3 = cX + (r - _width / 10) * Math.Cos(radian)
            ' Lifted by markerSize so the label text sits around its anchor point inside the major
            ' tick.
            y3 = cY - markerSize + (r - _width / 10) * Math.Sin(radian)
            Dim stepBrush As Brush = New SolidBrush(Me.ForeColor)
            Dim sf As StringFormat = New StringFormat(StringFormatFlags.NoClip)
            sf.Alignment = StringAlignment.Center
            Dim fn As Font = New Font("Segoe UI", CSng(_width / 23), Me.Font.Style)
            g.DrawString(step1.ToString, fn, stepBrush, New PointF(x3, y3), sf)
            stepBrush.Dispose()
            sf.Dispose()
            fn.Dispose()
            stringFormat.Dispose()
            ' Each label advances by range / divisions, rounded to two decimals; range 0..100 with
            ' 10 divisions gives 0, 10, … 100.
            step1 += (Me.MaxValue - Me.MinValue) / (no - 1)
            step1 = Math.Round(step1, 2)

            ' Stops after the last major label so no minor ticks are drawn past toAngle.
            If (dx = no - 1) Then Exit For

            For j As Integer = 0 To noSub
                radian += sdelta
                x1 = cX + r * Math.Cos(radian)
                y1 = cY + r * Math.Sin(radian)
                x2 = cX + (r - _width / 50) * Math.Cos(radian)
                y2 = cY + (r - _width / 50) * Math.Sin(radian)
                g.DrawLine(smallPen, x1, y1, x2, y2)
            Next
        Next
        bigPen.Dispose()
        smallPen.Dispose()
    End Sub

    Private Sub DrawBands(ByVal g As Graphics)
        Dim p As New Pen(Color.FromArgb(190, ActiveColourTheme.ErrorText), _width / 50)
        Dim p1 As New Pen(Color.FromArgb(250, ActiveColourTheme.BackGround), _width / 200)
        Dim space As Integer = _width * 0.03F
        Dim rf As New Rectangle(rectImg.X + space, rectImg.Y + space,
                                rectImg.Width - (space * 2), rectImg.Height - (space * 2))

        ' ErrorText arc from 85 to 275 degrees, a little past both scale ends, drawn 3% inside the
        ' dial edge; the green band is drawn over it.
        g.DrawArc(p, rf, 85.0F, 190)
        p.Dispose()

        p = New Pen(Color.FromArgb(200, Color.LawnGreen), _width / 50)
        rf = New Rectangle(rectImg.X + space, rectImg.Y + space,
                            rectImg.Width - (space * 2), rectImg.Height - (space * 2))

        ' Same value-to-angle mapping as DrawPointer, applied to the recommended value.
        Dim angle As Single = (Me.MaxValue - Me.MinValue)

        angle = 100.0F * (Me.m_recommendedValue - Me.MinValue) / angle
        angle = (Me.toAngle - Me.fromAngle) * angle / 100.0F
        angle += Me.fromAngle

        ' The band is centred on that angle and spans threshold percent of 180 degrees.
        ' Recommended 50 on 0..100 with threshold 25: centre 180, start 157.5, sweep 45, end
        ' 202.5, the same edges as IsStable's 37.5 and 62.5.
        Dim start As Single = angle - 180.0F * threshold / 200.0F

        ' Clamps the band's start to fromAngle (90°) and its end to toAngle (270°).
        If start <= fromAngle Then start = fromAngle
        Dim sweep As Single = 180.0F * threshold / 100.0F
        If start + sweep > toAngle Then sweep = toAngle - start
        g.DrawArc(p, rf, start, sweep)
        p.Dispose()
        p1.Dispose()

    End Sub

#End Region

#Region "Functions..."
    ' Convert degree to radian.
    Public Function GetRadian(ByVal theta As Single) As Single
        ' Math.Cos and Math.Sin take radians; 180 gives π and 90 gives π/2.
        Return theta * CSng(Math.PI) / 180.0F
    End Function

#End Region

#Region "Events..."

    ''' <summary>
    ''' The background must be drawn first so the pointer composites over the cached face.
    ''' </summary>
    Private Sub Stability_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        PaintBackground(e)
        PaintForeground(e)
    End Sub

    Private Sub Stability_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A new size makes the cached face wrong, so the flag forces a rebuild at the new size on
        ' the repaint.
        requiresRedraw = True
        Me.Refresh()
    End Sub

    Private Sub SmoothThread_DoWork(sender As Object, e As DoWorkEventArgs) Handles SmoothThread.DoWork

        ' Runs on the worker thread while the pointer differs from the target; it also continues
        ' while workingValue equals either end of the scale.
        While ((workingValue <> targetValue) Or (workingValue = m_minValue Or workingValue = m_maxValue))
            Dim diffWorking As Single = workingValue - targetValue
            Dim diffSource As Single = workingValue - sourceValue
            ' Step chosen by the gap to the target: within 0.1 it snaps; within 5 it decelerates
            ' with fixed steps of 0.5, 0.3, 0.1; beyond 5 the step grows with distance already
            ' moved from sourceValue. Source 0, target 50: 0.1, 0.4, 0.7, 1.2, then 1 per tick
            ' until within 5, then smaller steps.
            Select Case diffWorking
                Case Is < -5
                    Select Case diffSource
                        Case Is < 0.1 : workingValue += 0.1
                        Case Is < 0.5 : workingValue += 0.3
                        Case Is < 1 : workingValue += 0.5
                        Case Else : workingValue += 1
                    End Select
                Case Is < -1
                    workingValue += 0.5
                Case Is < -0.5
                    workingValue += 0.3
                Case Is < -0.1
                    workingValue += 0.1
                Case Is < 0.1
                    workingValue = targetValue
                Case Is <= 0.5
                    workingValue -= 0.1
                Case Is <= 1
                    workingValue -= 0.3
                Case Is <= 5
                    workingValue -= 0.5

                Case Else
                    ' Negated so the same acceleration thresholds apply when moving downward.
                    Select Case -diffSource
                        Case Is < 0.1 : workingValue -= 0.1
                        Case Is < 0.5 : workingValue -= 0.3
                        Case Is < 1 : workingValue -= 0.5
                        Case Else : workingValue -= 1
                    End Select
            End Select
            ' ProgressChanged is raised on the UI thread, where it repaints; the 20 ms sleep paces
            ' about 50 steps a second.
            SmoothThread.ReportProgress(0)
            System.Threading.Thread.Sleep(20)

            ' reset if out of bounds
            If (workingValue = MaxValue) Then
                workingValue -= 0.5
                SmoothThread.ReportProgress(0)
                Thread.Sleep(20)
                workingValue += 0.5
            ElseIf (workingValue = MinValue) Then
                workingValue += 0.5
                SmoothThread.ReportProgress(0)
                Thread.Sleep(20)
                workingValue -= 0.5
            End If
        End While
    End Sub

    Private Sub SmoothThread_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles SmoothThread.ProgressChanged
        Me.Refresh()
    End Sub

    Private Sub SmoothThread_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles SmoothThread.RunWorkerCompleted
        ' Runs on the UI thread after DoWork returns; the next animation measures its acceleration
        ' from this point.
        sourceValue = targetValue
    End Sub

#End Region

End Class
