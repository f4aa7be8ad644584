' Shared by the tests: a private data folder for settings and logs, set before each test; the simulated
' instruments they start from; a message-box answerer and a click from behind the licence check.
Imports System.Xml.Linq
Imports Renriren.Device
Imports Renriren.Controls

<Assembly: TestSupport.UseDataFolder>

Public Module TestSupport
    Public ReadOnly DataFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "pp-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>Before every test: the program keeps its settings, log and records in DataFolder.</summary>
    Public Class UseDataFolder
        Inherits Xunit.Sdk.BeforeAfterTestAttribute
        Public Overrides Sub Before(methodUnderTest As Reflection.MethodInfo)
            Environment.SetEnvironmentVariable("PORTABLESPRO_DATA", DataFolder)
        End Sub
    End Class

    ''' <summary>Counts the pixels of a colour close to black that a control paints.</summary>
    Public Function DarkPixels(c As Control) As Integer
        Dim n As Integer = 0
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

    ''' <summary>Answers every message box that opens with its first button and keeps its text.</summary>
    Friend Class BoxAnswerer
        Implements IDisposable
        Public ReadOnly Texts As New List(Of String)
        Private WithEvents T As New Timer With {.Interval = 50, .Enabled = True}
        Private ReadOnly Answer As DialogResult
        Public Sub New(Optional answer As DialogResult = DialogResult.OK)
            Me.Answer = answer
        End Sub
        Private Sub Tick() Handles T.Tick
            For Each f In Application.OpenForms.OfType(Of MessageBoxForm).ToList()
                Texts.Add(f.lblText.Text)
                f.DialogResult = Answer
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            T.Dispose()
        End Sub
    End Class

    ''' <summary>Clicks a button the licence keeps hidden.</summary>
    Friend Sub Click(b As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>A simulated instrument read as a scan reads it: a fresh copy of the instruments file's one of the
    ''' family, or the one this XML gives, with this serial.</summary>
    Friend Function Instrument(family As String, Optional serial As String = Nothing, Optional xml As String = Nothing) As Portable
        Dim x = If(xml Is Nothing, New XElement(Simulator.Instruments.Root.Elements("Instrument").First(Function(i) i.@Family = family)), XElement.Parse(xml))
        If serial IsNot Nothing Then x.SetAttributeValue("Serial", serial)
        Return Read(x)
    End Function

    ''' <summary>The simulated instrument x read as a scan reads it.</summary>
    Private Function Read(x As XElement) As Portable
        Dim dev As Portable = Simulator.Create(CType([Enum].Parse(GetType(DeviceType), x.@Family), DeviceType))
        dev.Instrument = x
        dev.GetIDData()
        Return dev
    End Function

    Friend Function Node(d As Portable, kind As String, idx As Integer) As XElement
        Return d.Instrument.Elements(kind).First(Function(e) CInt(e.@Index) = idx)
    End Function

    ''' <summary>The simulated instrument x, read as a scan reads it, made the active instrument (with a main window).</summary>
    Private Function Activate(x As XElement) As Portable
        If AppGlobals.MainForm Is Nothing Then AppGlobals.MainForm = New frmMain With {.Size = New Size(1400, 900)}
        Dim d = Read(x)
        AppGlobals.ActiveDevice = d
        Return d
    End Function

    ''' <summary>A simulated T4, the active instrument: bays 1, 2 and 4 fitted (H2S, O2, CH4), bay 3 empty.</summary>
    Friend Function MakeT4() As T4
        Dim x = <Instrument Family="T4" Serial="T4-000123" Firmware="1.30" PartNumber="T4-X-1-U" SoftwareVersion="1.3" PCBVersion="0">
                    <Channel Index="1" Bay="1" Gas="H2S" SensorID="1001" Range="100" Units="ppm" BumpTestLevel="25" BumpStabTime="2" Alarm1Type="1" Alarm2Type="1" Alarm1="5" Alarm2="10" CalDue="2023-11-14" SensorType="t4_tox"/>
                    <Channel Index="2" Bay="2" Gas="O2" SensorID="1003" Range="25" Units="%Vol" Decimals="1" BumpTestLevel="18" CleanAir="20.9" Alarm2Type="1" Alarm1="19" Alarm2="23.5" CalDue="2023-11-14" SensorType="Oxygen"/>
                    <Channel Index="3" Gas="" SensorID="0" Range="100"/>
                    <Channel Index="4" Bay="4" Gas="CH4" SensorID="1004" Range="100" Units="%LEL" BumpTestLevel="50" BumpStabTime="2" Alarm1Type="1" Alarm2Type="1" Alarm1="20" Alarm2="40" CalDue="2023-11-14" SensorType="t4_flam"/>
                </Instrument>
        Return CType(Activate(x), T4)
    End Function

    ''' <summary>A simulated T3, the active instrument, with three sensors (CO, H2S, O2) and a 90-day calibration interval.</summary>
    Friend Function MakeT3() As T3
        Dim x = <Instrument Family="T3" Serial="T3-000777" Firmware="2.10" OneButtonCalibrationInterval="90">
                    <Channel Index="1" Gas="CO" SensorID="3" SensorType="1" Units="PPM" Range="500" BumpTestLevel="100" BumpStabTime="2" Alarm1Type="1" Alarm2Type="1" Alarm1="30" Alarm2="200" CalDue="2023-11-14"/>
                    <Channel Index="2" Gas="H2S" SensorID="4" SensorType="2" Units="PPM" Range="100" BumpTestLevel="25" BumpStabTime="2" Alarm1Type="1" Alarm2Type="1" Alarm1="5" Alarm2="10" CalDue="2023-11-14"/>
                    <Channel Index="3" Gas="O2" SensorID="1" SensorType="3" Units="%VOL" Range="25" BumpTestLevel="18" CleanAir="20.9" Alarm2Type="1" Alarm1="19" Alarm2="23.5" CalDue="2023-11-14"/>
                    <Channel Index="4" Gas="" SensorID="0" SensorType="0"/>
                </Instrument>
        Return CType(Activate(x), T3)
    End Function

    ''' <summary>A simulated Gas-Pro, the active instrument, with a pump: bay 1 flam (ch 1), bay 2 O2 (ch 2), bay 3
    ''' empty, bay 4 a dual CO/H2S (ch 3 and 4).</summary>
    Friend Function MakeGasPro(Optional pumped As Integer = 1) As GasPro
        Dim x = <Instrument Family="GasPro" Serial="GP-000777" Firmware="1.40" PartNumber="GP-A-B-U" SoftwareVersion="1.4" PCBVersion="256" BoardVersion="2" Pumped=<%= pumped %> PumpMaxRate="150" BatteryScaler="82.5">
                    <Channel Index="1" Bay="1" Gas="CH4" SensorID="1004" Range="100" Units="%LEL" BumpTestLevel="50" BumpStabTime="2" Alarm1Type="1" Alarm2Type="1" Alarm1="20" Alarm2="40" CalDue="2023-11-14" BumpDue="2023-07-22" SensorType="GasProEx" CalInterval="90" Alarm1Latching="1" LogThreshold="2.5" PIDCorrectionFactor="1.4"><Characterisation SensorID="1004"/></Channel>
                    <Channel Index="2" Bay="2" Gas="O2" SensorID="1003" Range="25" Units="%Vol" BumpTestLevel="18" CleanAir="20.9" Alarm2Type="1" Alarm1="19" Alarm2="23.5" CalDue="2023-11-14" BumpDue="2023-07-22" SensorType="GasProO2"><Characterisation SensorID="1003"/></Channel>
                    <Channel Index="3" Bay="4" Gas="CO" SensorID="1002" Range="500" Units="ppm" BumpTestLevel="100" BumpStabTime="2" Alarm1Type="1" Alarm2Type="1" Alarm1="30" Alarm2="200" CalDue="2023-11-14" SensorType="GasProDUAL"/>
                    <Channel Index="4" Bay="4" Gas="H2S" SensorID="1001" Range="100" Units="ppm" BumpTestLevel="25" Alarm1Type="1" Alarm2Type="1" Alarm1="5" Alarm2="10" CalDue="2023-11-14" SensorType="GasProDUAL"/>
                    <Channel Index="5" Gas="" SensorID="0" Range="100"/>
                </Instrument>
        Return CType(Activate(x), GasPro)
    End Function
End Module
