' Stand-in for the framework's application settings: each public property below is kept under
' <Settings><Name>value</Name></Settings> in the program's data folder and read back at start.
Imports System.Reflection

Namespace Renriren.Controls
    Partial Public Class Settings
        Inherits Renriren.Device.XmlDocument

        Public Property ScanOnStartup As Boolean = True
        Public Property StopScanOnFirst As Boolean = False
        Public Property AutoAcceptFirst As Boolean = False
        Public Property MuteOnDetect As Boolean = False
        Public Property DisableTransitions As Boolean = False
        Public Property ScanAllPorts As Boolean = True
        Public Property KeepAlive As Boolean = True
        Public Property TemperatureFahrenheit As Boolean = False
        Public Property DarkTheme As Boolean = False
        Public Property CheckForUpdates As Boolean = False
        Public Property AutoExportPDF As Boolean = False
        Public Property AutoSaveLogsFolder As String = ""
        Public Property Language As String = "English"
        Public Property CompanyName As String = ""
        Public Property CompanyAddress As String = ""
        Public Property CompanyPhone As String = ""
        Public Property CompanyEmail As String = ""
        Public Property CompanyWebsite As String = ""
        Public Property CompanyLogoPath As String = ""
        Public Property CompanyConformity As String = ""
        Public Property EngineerSignaturePath As String = ""
        Public Property AutoExportPDFPath As String = ""
        Public Property CynorelShipName As String = ""
        Public Property CynorelIMO As String = ""
        Public Property CynorelLocation As String = ""
        Public Property MaxLogFiles As Integer = 50
        Public Property COMPorts As New List(Of String)
        Public Property BaudRates As New List(Of String) From {"9600", "14400", "19200", "28800", "38400"}
        Public Property DontShow As New List(Of String)

        Private Function Persisted() As IEnumerable(Of PropertyInfo)
            Return GetType(Settings).GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Where(Function(p) p.CanWrite)
        End Function

        Public Sub New(path As String)
            MyBase.New(path)
            For Each p In Persisted()
                Dim v As String = GetSetting("Settings", p.Name, Nothing)
                If v Is Nothing Then Continue For
                If p.PropertyType Is GetType(List(Of String)) Then
                    p.SetValue(Me, v.Split({";"c}, StringSplitOptions.RemoveEmptyEntries).ToList())
                Else
                    p.SetValue(Me, Convert.ChangeType(v, p.PropertyType))
                End If
            Next
        End Sub

        ''' <summary>Writes every setting to the file.</summary>
        Public Sub SaveSettings()
            For Each p In Persisted()
                Dim v As Object = p.GetValue(Me)
                SetSetting("Settings", p.Name, If(TypeOf v Is List(Of String), String.Join(";", CType(v, List(Of String))), CStr(v)))
            Next
            SaveFile()
        End Sub

        ''' <summary>Forgets every message box the user asked not to see again.</summary>
        Public Sub ResetDontShow()
            DontShow.Clear()
            SaveSettings()
        End Sub

        ''' <summary>Seconds of history the live chart shows.</summary>
        Public Property ChartHistory As Integer = 60
        Public Property ChartColours As New List(Of String)
        Private _ChartGasColour As Color()

        ''' <summary>The channels' colours: the live chart and the data-log charts count channels from 1, the
        ''' calibration wizards from 0.</summary>
        Public ReadOnly Property ChartGasColour As Color()
            Get
                If _ChartGasColour Is Nothing Then
                    _ChartGasColour = {Color.Olive, Color.Red, Color.RoyalBlue, Color.Green, Color.Orange, Color.Purple, Color.Brown, Color.Magenta, Color.Teal}
                    For i = 1 To Math.Min(8, ChartColours.Count)
                        _ChartGasColour(i) = Color.FromArgb(CInt(ChartColours(i - 1)))
                    Next
                End If
                Return _ChartGasColour
            End Get
        End Property

        ''' <summary>Saves the channel colours (with every other setting).</summary>
        Public Sub SaveColours()
            ChartColours = ChartGasColour.Skip(1).Select(Function(c) c.ToArgb().ToString()).ToList()
            SaveSettings()
        End Sub
    End Class
End Namespace
