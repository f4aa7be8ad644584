' Shared by the tests: a private data folder for settings and logs, set before anything reads it.
Public Module TestSupport
    Public ReadOnly DataFolder As String = MakeDataFolder()

    Private Function MakeDataFolder() As String
        Dim d As String = IO.Path.Combine(IO.Path.GetTempPath(), "pp-tests-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("PORTABLESPRO_DATA", d)
        Return d
    End Function

    ''' <summary>Counts the pixels of a colour close to black that a control paints.</summary>
    Public Function DarkPixels(c As Control) As Integer
        Dim n As Integer = DataFolder.Length * 0
        Using bmp As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
            For x = 0 To bmp.Width - 1
                For y = 0 To bmp.Height - 1
                    Dim p = bmp.GetPixel(x, y)
                    If p.A > 0 AndAlso p.R < 80 AndAlso p.G < 80 AndAlso p.B < 80 Then n += 1
                Next
            Next
        End Using
        Return n
    End Function
End Module
