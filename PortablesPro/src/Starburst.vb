''' <summary>
''' Draws one character as a fourteen-segment "starburst" display on a WinForms control. OnPaint
''' lays a 3×3 grid of points over the client area and draws a fixed line between point pairs for
''' each Segment value. DoPen decides, per segment, whether that line uses the on or off pen. It
''' checks three sources in priority order: the explicit Segments list when Connected is set, a
''' fixed progress pattern when ProgressMode is set, and otherwise a per-segment table of
''' characters. Only the Character and ProgressAmount setters repaint, so changes to the other
''' properties or the Segments list show on the next repaint.
''' </summary>
Public Class Starburst : Inherits Control
    ''' <summary>
    ''' Colour for lit segments; both pens are built from these fields on every paint.
    ''' </summary>
    Dim OnColour As Color = Color.Black
    ''' <summary>
    ''' Unlit segments are still drawn, but with a transparent pen, so they leave nothing visible.
    ''' </summary>
    Dim OffColour As Color = Color.Transparent
    Dim _Character As String = " "
    ''' <summary>
    ''' Matched against single-character string literals in DoPen. The default single space lights
    ''' no segment, and any unlisted value leaves the control blank.
    ''' </summary>
    Property Character As String
        Get
            Return _Character
        End Get
        Set(value As String)
            _Character = value
            Refresh()
        End Set
    End Property
    ''' <summary>
    ''' These four flags have no setter logic, so assigning them does not trigger a repaint by
    ''' itself.
    ''' </summary>
    Property Inverted As Boolean = False
    Property ProgressMode As Boolean = False
    Property ProgressSection As Integer = 0
    Property Connected As Boolean = False
    Dim _ProgressAmount As Integer = 0
    ''' <summary>
    ''' The setter calls Refresh so a progress display redraws immediately. In DoPen only the
    ''' thresholds 0, 1 and 2 change the result.
    ''' </summary>
    Property ProgressAmount As Integer
        Get
            Return _ProgressAmount
        End Get
        Set(value As Integer)
            _ProgressAmount = value
            Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Each name describes where the segment sits when Inverted is False. OnPaint maps each name to
    ''' a pair of grid points.
    ''' </summary>
    Public Enum Segment
        TopHoriz
        MidHorizLeft
        MidHorizRight
        BotHoriz
        LeftTopVert
        LeftBotVert
        MidTopVert
        MidBotVert
        RightTopVert
        RightBotVert
        TopLeftDiag
        TopRightDiag
        BotLeftDiag
        BotRightDiag
    End Enum
    ''' <summary>
    ''' Read only when Connected is True. In that case a segment is lit exactly when the list
    ''' contains it, and the Character and progress settings are ignored.
    ''' </summary>
    Public Segments As New List(Of Segment)
    Public Sub New()
        ' Double buffering avoids flicker, since every property change repaints the whole control.
        ' The style bit lets BackColor be set to a transparent colour.
        DoubleBuffered = True
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Both pens are three pixels wide and are disposed at the end of each paint.
        Using PenOff As New Pen(OffColour, 3), PenOn As New Pen(OnColour, 3)
            ' The top row is shifted right and the bottom row left, which gives the character a
            ' slant. For example, at 20×30 the rows are (5,1)(11,1)(17,1), (4,15)(10,15)(16,15)
            ' and (3,28)(9,28)(15,28).
            Dim P1 As New Point(5, 1)
            Dim P2 As New Point(Width / 2 + 1, 1)
            Dim P3 As New Point(Width - 3, 1)
            Dim P4 As New Point(4, Height / 2)
            Dim P5 As New Point(Width / 2, Height / 2)
            Dim P6 As New Point(Width - 4, Height / 2)
            Dim P7 As New Point(3, Height - 2)
            Dim P8 As New Point(Width / 2 - 1, Height - 2)
            Dim P9 As New Point(Width - 5, Height - 2)
            ' When Inverted, each segment is drawn at the point-reflected position of its normal
            ' place, rotating the glyph 180°. For example, TopHoriz uses the bottom row P7–P9, and
            ' LeftTopVert uses P6–P9 on the lower right.
            If Inverted Then
                e.Graphics.DrawLine(If(DoPen(Segment.BotHoriz), PenOn, PenOff), P1, P3)
                e.Graphics.DrawLine(If(DoPen(Segment.MidHorizRight), PenOn, PenOff), P4, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.MidHorizLeft), PenOn, PenOff), P5, P6)
                e.Graphics.DrawLine(If(DoPen(Segment.TopHoriz), PenOn, PenOff), P7, P9)
                e.Graphics.DrawLine(If(DoPen(Segment.RightBotVert), PenOn, PenOff), P1, P4)
                e.Graphics.DrawLine(If(DoPen(Segment.MidBotVert), PenOn, PenOff), P2, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.LeftBotVert), PenOn, PenOff), P3, P6)
                e.Graphics.DrawLine(If(DoPen(Segment.RightTopVert), PenOn, PenOff), P4, P7)
                e.Graphics.DrawLine(If(DoPen(Segment.MidTopVert), PenOn, PenOff), P5, P8)
                e.Graphics.DrawLine(If(DoPen(Segment.LeftTopVert), PenOn, PenOff), P6, P9)
                e.Graphics.DrawLine(If(DoPen(Segment.BotRightDiag), PenOn, PenOff), P1, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.BotLeftDiag), PenOn, PenOff), P3, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.TopLeftDiag), PenOn, PenOff), P9, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.TopRightDiag), PenOn, PenOff), P7, P5)
            Else
                ' Normal orientation: the horizontals join the rows, the verticals join vertically
                ' adjacent points, and each diagonal runs from a corner to the centre P5.
                e.Graphics.DrawLine(If(DoPen(Segment.TopHoriz), PenOn, PenOff), P1, P3)
                e.Graphics.DrawLine(If(DoPen(Segment.MidHorizLeft), PenOn, PenOff), P4, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.MidHorizRight), PenOn, PenOff), P5, P6)
                e.Graphics.DrawLine(If(DoPen(Segment.BotHoriz), PenOn, PenOff), P7, P9)
                e.Graphics.DrawLine(If(DoPen(Segment.LeftTopVert), PenOn, PenOff), P1, P4)
                e.Graphics.DrawLine(If(DoPen(Segment.MidTopVert), PenOn, PenOff), P2, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.RightTopVert), PenOn, PenOff), P3, P6)
                e.Graphics.DrawLine(If(DoPen(Segment.LeftBotVert), PenOn, PenOff), P4, P7)
                e.Graphics.DrawLine(If(DoPen(Segment.MidBotVert), PenOn, PenOff), P5, P8)
                e.Graphics.DrawLine(If(DoPen(Segment.RightBotVert), PenOn, PenOff), P6, P9)
                e.Graphics.DrawLine(If(DoPen(Segment.TopLeftDiag), PenOn, PenOff), P1, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.TopRightDiag), PenOn, PenOff), P3, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.BotRightDiag), PenOn, PenOff), P9, P5)
                e.Graphics.DrawLine(If(DoPen(Segment.BotLeftDiag), PenOn, PenOff), P7, P5)
            End If

        End Using
    End Sub
    ''' <summary>
    ''' Returns whether a segment is lit. The early returns make Connected override ProgressMode,
    ''' and ProgressMode override Character.
    ''' </summary>
    Private Function DoPen(ByVal seg As Segment) As Boolean
        If Connected Then
            Return Segments.Contains(seg)
        End If
        ' Progress pattern: the top and bottom bars are always lit, while the middle bars and all
        ' diagonals stay off. The left, middle and right vertical pairs switch on as
        ' ProgressAmount exceeds 0, 1 and 2.
        If ProgressMode Then
            Select Case seg
                Case Segment.LeftTopVert, Segment.LeftBotVert
                    ' ProgressSection 0 forces the left pair on, and ProgressSection 2 forces the
                    ' right pair on, whatever the amount. For example, with section 1 and amount
                    ' 2, the left and middle pairs are lit and the right pair is not.
                    If ProgressSection = 0 Or ProgressAmount > 0 Then Return True
                Case Segment.RightTopVert, Segment.RightBotVert
                    If ProgressSection = 2 Or ProgressAmount > 2 Then Return True
                Case Segment.MidTopVert, Segment.MidBotVert
                    If ProgressAmount > 1 Then Return True
                Case Segment.TopHoriz
                    Return True
                Case Segment.BotHoriz
                    Return True
            End Select
            Return False
        End If
        ' Character lookup: each segment has its own list of characters that light it. A character
        ' not in a segment's list falls through to the final Return False.
        Select Case seg
            Case Segment.TopHoriz
                Select Case Character
                    Case "A", "B", "C", "D", "E", "F", "G", "I", "O", "P", "Q", "R", "S", "T", "Z", "2", "3", "5", "6", "7", "8", "9", "0", "@", "`", "#", "$"
                        Return True
                End Select
            Case Segment.MidHorizLeft
                Select Case Character
                    Case "A", "E", "F", "H", "K", "P", "R", "S", "2", "3", "4", "5", "6", "8", "9", "-", "+", "*", "#", "£"
                        Return True
                End Select
            Case Segment.MidHorizRight
                Select Case Character
                    Case "A", "B", "E", "F", "G", "H", "P", "R", "S", "2", "3", "4", "5", "6", "8", "9", "-", "+", "@", "*", "#", "£"
                        Return True
                End Select
            Case Segment.BotHoriz
                Select Case Character
                    Case "B", "C", "D", "E", "G", "I", "J", "L", "O", "Q", "S", "U", "Z", "2", "3", "5", "6", "8", "9", "0", "@", "_", "#", "$", "£"
                        Return True
                End Select
            Case Segment.LeftTopVert
                Select Case Character
                    Case "A", "C", "E", "F", "G", "H", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "U", "V", "W", "4", "5", "6", "8", "9", "0", "@", """", "#", "$"
                        Return True
                End Select
            Case Segment.LeftBotVert
                Select Case Character
                    Case "A", "C", "E", "F", "G", "H", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "U", "V", "W", "2", "6", "8", "0", "@", "#", "√", "$", "£"
                        Return True
                End Select
            Case Segment.MidTopVert
                Select Case Character
                    Case "B", "D", "I", "T", "|", "+", "'", "*", """", "#", "1"
                        Return True
                End Select
            Case Segment.MidBotVert
                Select Case Character
                    Case "B", "D", "I", "T", "Y", "|", "+", "*", "#", "1"
                        Return True
                End Select
            Case Segment.RightTopVert
                Select Case Character
                    Case "A", "B", "D", "H", "J", "M", "N", "O", "P", "Q", "R", "U", "W", "2", "3", "4", "7", "8", "9", "0", "@", "#", "$"
                        Return True
                End Select
            Case Segment.RightBotVert
                Select Case Character
                    Case "A", "B", "D", "G", "H", "J", "M", "N", "O", "Q", "S", "U", "W", "3", "4", "5", "6", "7", "8", "9", "0", "#", "$", "£"
                        Return True
                End Select
            Case Segment.TopLeftDiag
                Select Case Character
                    Case "M", "N", "X", "Y", "\", ">", ")", "}", "*", "#", "]"
                        Return True
                End Select
            Case Segment.TopRightDiag
                Select Case Character
                    Case "K", "M", "V", "X", "Y", "Z", "0", "/", "<", "(", "{", "*", "#", "√", "["
                        Return True
                End Select
            Case Segment.BotLeftDiag
                Select Case Character
                    Case "V", "W", "X", "Z", "0", "/", ",", ">", ")", "}", "*", "#", "√", "]"
                        Return True
                End Select
            Case Segment.BotRightDiag
                Select Case Character
                    Case "K", "N", "Q", "R", "W", "X", "\", "<", "(", "{", "*", "#", "["
                        Return True
                End Select
        End Select
        ' Reached for any segment whose character list did not match, so unknown characters draw
        ' with the off pen everywhere.
        Return False
    End Function
End Class
