' Stand-in for the framework's shared state and helpers (AppGlobals, AppGlobalsModule, Extensions).
Imports System.Drawing.Imaging

Namespace Renriren.Controls
    Public Class AppGlobals
        Private Shared _Settings As Settings
        Private Shared _Language As Language
        Private Shared ReadOnly _License As New LicenseManager

        ''' <summary>Where the program keeps its settings, log and records: PORTABLESPRO_DATA, else the user's application data.</summary>
        Public Shared ReadOnly Property DataFolder As String
            Get
                Dim d As String = Environment.GetEnvironmentVariable("PORTABLESPRO_DATA")
                If String.IsNullOrEmpty(d) Then d = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Renriren", "Portables-Pro")
                Return d
            End Get
        End Property

        Public Shared Property ActiveDevice As Renriren.Device.Portable
        Public Shared Property ActivePage As Page
        Public Shared Property MainForm As frmMain

        Public Shared ReadOnly Property AppSettings As Settings
            Get
                If _Settings Is Nothing Then _Settings = New Settings(IO.Path.Combine(DataFolder, "AppSettings.xml"))
                Return _Settings
            End Get
        End Property

        Public Shared ReadOnly Property ActiveColourTheme As IColourTheme
            Get
                Return If(AppSettings.DarkTheme, ColourTheme.Dark, ColourTheme.Light)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseManager As LicenseManager
            Get
                Return _License
            End Get
        End Property

        Public Shared Property ActiveLanguage As Language
            Get
                If _Language Is Nothing Then _Language = New Language(AppSettings.Language)
                Return _Language
            End Get
            Set(value As Language)
                _Language = value
            End Set
        End Property

        Public Shared Sub DoEvents()
            Application.DoEvents()
        End Sub

        Public Shared Function CrowconMessageBox(text As String, header As String, type As MessageBoxButtons, img As Image, dontshow As Boolean, dontshowID As String) As DialogResult
            Return CrowconMessageBox(Nothing, text, header, type, img, dontshow, dontshowID)
        End Function

        ''' <summary>The themed message box. "DEFAULT" gives the program's title; with dontshow the user may
        ''' suppress it, and a suppressed box answers OK (Yes for a Yes/No box) at once.</summary>
        Public Shared Function CrowconMessageBox(parent As Container, text As String, header As String, type As MessageBoxButtons, img As Image, dontshow As Boolean, dontshowID As String) As DialogResult
            If dontshow AndAlso AppSettings.DontShow.Contains(dontshowID) Then Return If(type = MessageBoxButtons.YesNo OrElse type = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
            Using box As New MessageBoxForm(text, If(header = "DEFAULT", Application.ProductName, header), type, img, dontshow)
                Dim r As DialogResult = If(parent Is Nothing, box.ShowDialog(), box.ShowDialog(parent))
                If dontshow AndAlso box.chkDontShow.Checked Then
                    AppSettings.DontShow.Add(dontshowID)
                    AppSettings.SaveSettings()
                End If
                Return r
            End Using
        End Function

        ''' <summary>Appends a line to the program's log (Log.txt in the data folder).</summary>
        Public Shared Sub OutMsg(str As String, loadStr As Boolean)
            If loadStr Then str = ActiveLanguage.LoadString(str)
            IO.Directory.CreateDirectory(DataFolder)
            IO.File.AppendAllText(IO.Path.Combine(DataFolder, "Log.txt"), Now.ToString("s") & " " & str & Environment.NewLine)
        End Sub

        ''' <summary>Stand-in for the support e-mail (no mail server here): the message and the log go to
        ''' SupportEmail.txt in the data folder.</summary>
        Public Shared Sub SendSupportLogEmail(crash As Boolean)
            Dim log As String = IO.Path.Combine(DataFolder, "Log.txt")
            IO.Directory.CreateDirectory(DataFolder)
            IO.File.AppendAllText(IO.Path.Combine(DataFolder, "SupportEmail.txt"), "Support log" & If(crash, " after a crash", "") & " " & Now.ToString("s") & Environment.NewLine & If(IO.File.Exists(log), IO.File.ReadAllText(log), "") & Environment.NewLine)
        End Sub

        Public Shared Function GreyScaleImage(img As Image) As Image
            If img Is Nothing Then Return Nothing
            Dim bmp As New Bitmap(img.Width, img.Height)
            Using g As Graphics = Graphics.FromImage(bmp), attr As New ImageAttributes
                attr.SetColorMatrix(New ColorMatrix(New Single()() {New Single() {0.3F, 0.3F, 0.3F, 0, 0}, New Single() {0.59F, 0.59F, 0.59F, 0, 0}, New Single() {0.11F, 0.11F, 0.11F, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}}))
                g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attr)
            End Using
            Return bmp
        End Function

        Public Shared Function InvertImage(img As Image) As Image
            If img Is Nothing Then Return Nothing
            Dim bmp As New Bitmap(img.Width, img.Height)
            Using g As Graphics = Graphics.FromImage(bmp), attr As New ImageAttributes
                attr.SetColorMatrix(New ColorMatrix(New Single()() {New Single() {-1, 0, 0, 0, 0}, New Single() {0, -1, 0, 0, 0}, New Single() {0, 0, -1, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {1, 1, 1, 0, 1}}))
                g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attr)
            End Using
            Return bmp
        End Function

        ''' <summary>Instrument time (seconds since 1 January 1970) as a Date.</summary>
        Public Shared Function CalcDate(secs As Long) As Date
            Return Renriren.Device.AppGlobals.CalcDate(secs)
        End Function

        Public Shared Function GetCRC(bytes As Byte()) As UShort
            Return Renriren.Device.AppGlobals.GetCRC(bytes)
        End Function

        ''' <summary>A picture of an instrument family: its name on a blank tile.</summary>
        Public Shared Function GetDeviceImage(t As Renriren.Device.DeviceType, size As AppGlobalsModule.ImageSize, grey As Boolean) As Image
            Dim px As Integer = If(size = AppGlobalsModule.ImageSize.Huge, 128, 48)
            Dim bmp As New Bitmap(px, px)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                TextRenderer.DrawText(g, AppGlobalsModule.GetFriendlyName(t), New Font("Segoe UI", px \ 8), New Rectangle(0, 0, px, px), If(grey, Color.Gray, Color.Black))
            End Using
            Return bmp
        End Function
        Public Shared ReadOnly Property Sidebar As New SidebarPanel
    End Class

    Public Module AppGlobalsModule
        Public Enum ImageSize
            Small
            Large
            Huge
        End Enum

        Public ReadOnly Property AppLicenseManager As LicenseManager
            Get
                Return AppGlobals.LicenseManager
            End Get
        End Property

        ''' <summary>An icon for the active theme: inverted to light in the Dark theme.</summary>
        Public Function DarkImage(img As Image) As Image
            Return If(AppGlobals.ActiveColourTheme.IsDark, AppGlobals.InvertImage(img), img)
        End Function

        Public Function GreyScaleImage(img As Image) As Image
            Return AppGlobals.GreyScaleImage(img)
        End Function

        Public Function GetFriendlyName(t As Renriren.Device.DeviceType) As String
            Select Case t
                Case Renriren.Device.DeviceType.GasPro : Return "Gas-Pro"
                Case Renriren.Device.DeviceType.T4 : Return "T4"
                Case Renriren.Device.DeviceType.T3 : Return "T3"
                Case Else : Return t.ToString()
            End Select
        End Function

        ''' <summary>Applies each control's LicenseType/LicenseAction in the tree.</summary>
        Public Sub InitLicensing(ctrl As Control)
            AppGlobals.LicenseManager.Apply(ctrl)
        End Sub

        Public Function InvertImage(img As Image) As Image
            Return AppGlobals.InvertImage(img)
        End Function
    End Module

    Public Module Extensions
        Public Function GetOrCreate(Of TKey, TValue As New)(dict As Dictionary(Of TKey, TValue), key As TKey) As TValue
            If Not dict.ContainsKey(key) Then dict.Add(key, New TValue)
            Return dict(key)
        End Function

        Public Function GetOrCreate(Of TKey, TBase, TNew As {TBase, New})(dict As Dictionary(Of TKey, TBase), key As TKey) As TBase
            If Not dict.ContainsKey(key) Then dict.Add(key, New TNew)
            Return dict(key)
        End Function
    End Module

    ''' <summary>The program hands the framework a key made from its name at start; the stand-in has no use for it.</summary>
    Public Class HandShakeObject
        Public Sub New(key As String)
        End Sub
    End Class
End Namespace

Namespace Renriren.Device.AppGlobals
    Public Module DeviceGlobals
        ''' <summary>A Date as instrument time (seconds since 1 January 1970).</summary>
        Public Function CalcSecs(d As Date) As Long
            Return CLng((d - #1/1/1970#).TotalSeconds)
        End Function
        ''' <summary>The database provider the data layer is built on (the data store here is plain XML files).</summary>
        Public ReadOnly Property DefaultDBFactory As Object = Nothing
        Public Function CalcDate(secs As Long) As Date
            Return #1/1/1970#.AddSeconds(secs)
        End Function
        ''' <summary>The IEEE single at offset in the instrument's register bytes (big-endian words).</summary>
        Public Function FloatFromBytes(bytes As Byte(), offset As Integer) As Single
            Return BitConverter.ToSingle({bytes(offset + 3), bytes(offset + 2), bytes(offset + 1), bytes(offset)}, 0)
        End Function
        ''' <summary>CRC-16 (Modbus polynomial A001, start FFFF).</summary>
        Public Function GetCRC(bytes As Byte()) As UShort
            Dim crc As Integer = &HFFFF
            For Each b In bytes
                crc = crc Xor b
                For i = 1 To 8
                    crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
                Next
            Next
            Return CUShort(crc)
        End Function
    End Module
End Namespace
