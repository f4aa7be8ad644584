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

    ''' <summary>Runs the message loop until the condition holds; fails the test after timeout seconds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean), Optional timeout As Integer = 20)
        Dim until = Now.AddSeconds(timeout)
        While Not condition()
            Assert.True(Now < until, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>The program's main window, made as My.Application makes it at a start (no instrument selected yet) and shown.</summary>
    Public Function ShowMain(scanAtStart As Boolean) As PortablesPro.Main
        Renriren.Controls.AppGlobals.AppSettings.ScanOnStartup = scanAtStart
        Renriren.Controls.AppGlobals.ActiveDevice = Nothing
        Dim f As New PortablesPro.Main
        f.Show()
        Return f
    End Function
End Module
