' Shows two text lines on a pair of seven-character displays, scrolling lines longer than seven
' characters. Each timer tick advances the shared Ticker and redraws both lines through SetLine,
' so they scroll in step until Ticker passes both lengths and wraps to zero.
Option Strict On
Option Explicit On

Public Class T4Screen
    Public Line1 As String = ""
    Public Line2 As String = ""
    Public Ticker As Integer = 0

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DoubleBuffered = True
    End Sub

    Private Sub tmrScroll_Tick(sender As Object, e As EventArgs) Handles tmrScroll.Tick
        Ticker += 1

        If Ticker > Line1.Length And Ticker > Line2.Length Then
            Ticker = 0
        End If

        SetLine(Line1, 1)
        SetLine(Line2, 2)

    End Sub

    Private Sub SetLine(ByVal str As String, ByVal line As Integer)
        Dim scroll As Boolean = False
        ' Number of ticks the window holds at the first character before it starts to move.
        Dim noLead As Integer = 2

        If str.Length > 7 Then scroll = True

        str = str.ToUpper

        ' Padding keeps the seven Chars reads below in range for short lines.
        Do Until str.Length >= 7
            str &= " "
        Loop

        Dim start As Integer = 0
        ' For a nine-character line, ticks 0 to 2 show from index 0, ticks 3 and 4 from indexes 1
        ' and 2, and later ticks hold at 2 until Ticker wraps.
        If Ticker < noLead Then
            start = 0
        ElseIf Ticker > str.Length - 7 + noLead Then
            If scroll Then
                start = str.Length - 7
            Else
                start = 0
            End If
        Else
            start = Ticker - noLead
        End If

        If line = 1 Then
            sb11.Character = str.Chars(start)
            sb12.Character = str.Chars(start + 1)
            sb13.Character = str.Chars(start + 2)
            sb14.Character = str.Chars(start + 3)
            sb15.Character = str.Chars(start + 4)
            sb16.Character = str.Chars(start + 5)
            sb17.Character = str.Chars(start + 6)
        Else
            sb21.Character = str.Chars(start)
            sb22.Character = str.Chars(start + 1)
            sb23.Character = str.Chars(start + 2)
            sb24.Character = str.Chars(start + 3)
            sb25.Character = str.Chars(start + 4)
            sb26.Character = str.Chars(start + 5)
            sb27.Character = str.Chars(start + 6)
        End If

    End Sub
End Class
