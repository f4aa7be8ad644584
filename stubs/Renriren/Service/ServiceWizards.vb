' Stand-in for the framework's own wizards and pages that the project names but does not contain: the base
' firmware wizard, the serial-number wizard and page, the history wizard and the calibration report page.
Imports System.Xml.Linq

Namespace Renriren.Controls
    ''' <summary>Firmware update: scan, choose a firmware file, program it with progress, verify the version.</summary>
    Public Class wzdFirmware
        Inherits ServiceWizard

        Protected WithEvents ScanPage As New swpCommonScan(Me)
        Protected WithEvents ProgramPage As New swpFirmwareUpdate(Me)

        Public Sub New()
            MyBase.New()
            AddHandler ScanPage.NextPage, AddressOf ScanPage_NextPage
        End Sub

        Public Sub New(pg As pgServicing)
            MyBase.New(pg)
            AddHandler ScanPage.NextPage, AddressOf ScanPage_NextPage
        End Sub

        Public Overrides ReadOnly Property ProcessType As pgServicing.ProcessType
            Get
                Return pgServicing.ProcessType.Firmware
            End Get
        End Property

        Public Overrides ReadOnly Property WizardNameID As String
            Get
                Return "ServiceWizard_Firmware"
            End Get
        End Property

        Protected Overrides Function InitPage() As Boolean
            Return SetPage(ScanPage)
        End Function

        Protected Overridable Sub ScanPage_NextPage(sender As Object, e As EventArgs)
            SetPage(ProgramPage)
        End Sub

        Private Sub ProgramPage_NextPage(sender As Object, e As EventArgs) Handles ProgramPage.NextPage
            GoHome()
        End Sub
    End Class

    ''' <summary>Chooses a firmware file (an XML &lt;Firmware Family="T4" Version="1.40"/&gt;), programs it into
    ''' the active instrument and reads the version back.</summary>
    Public Class swpFirmwareUpdate
        Inherits ServiceWizardPage

        Public ReadOnly txtFile As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Top, .Name = "txtFile"}
        Public ReadOnly btnBrowse As New Button With {.Identifier = "Browse", .Dock = DockStyle.Top, .Height = 32}
        Public ReadOnly btnProgram As New Button With {.Identifier = "Program", .Dock = DockStyle.Top, .Height = 32}
        Public ReadOnly prgProgram As New ProgressBar With {.Dock = DockStyle.Top, .Height = 24, .Max = 10}
        Public ReadOnly lblStatus As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .Height = 40}
        Public ReadOnly btnNext As New Button With {.Identifier = "Finish", .Dock = DockStyle.Bottom, .Height = 32, .Visible = False}
        Public Property PageResult As Boolean

        Public Sub New(wzd As ServiceWizard)
            MyBase.New(wzd)
            Controls.AddRange({btnNext, lblStatus, prgProgram, btnProgram, btnBrowse, txtFile})
            AddHandler btnBrowse.Click, Sub()
                                            Using d As New OpenFileDialog With {.Filter = "Firmware|*.fw;*.xml|*.*|*.*"}
                                                If d.ShowDialog() = DialogResult.OK Then txtFile.Text = d.FileName
                                            End Using
                                        End Sub
            AddHandler btnProgram.Click, Sub() Program(txtFile.Text)
            AddHandler btnNext.Click, Sub() OnNextPage()
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            prgProgram.Value = 0
            lblStatus.Text = ""
            btnNext.Visible = False
        End Sub

        ''' <summary>Programs the file into the active instrument; True when the instrument then reports the file's version.</summary>
        Public Function Program(file As String) As Boolean
            Dim dev = ActiveDevice
            PageResult = False
            Dim fw As XElement = Nothing
            Try
                fw = XElement.Load(file)
            Catch ex As Exception
                lblStatus.Text = AppGlobals.ActiveLanguage.LoadString("Failed")
                Return False
            End Try
            Dim family As Renriren.Device.DeviceType
            If dev Is Nothing OrElse dev.IsVirtual OrElse Not [Enum].TryParse(fw.@Family, True, family) OrElse family <> dev.Type Then
                lblStatus.Text = AppGlobals.ActiveLanguage.LoadString("UnacceptableDeviceType")
                Return False
            End If
            ' The software version is the firmware version as a number: 3.1.0 gives 3.10; a file without a dotted number is refused.
            Dim parts = If(fw.@Version, "").Split("."c)
            Dim software = parts(0) & "." & String.Concat(parts.Skip(1))
            If parts.Length < 2 OrElse Not Double.TryParse(software, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing) Then
                lblStatus.Text = AppGlobals.ActiveLanguage.LoadString("Failed")
                Return False
            End If
            LockHomeButton(True)
            For i = 1 To prgProgram.Max
                prgProgram.Value = i
                Application.DoEvents()
            Next
            dev.Instrument.SetAttributeValue("Firmware", fw.@Version)
            dev.Instrument.SetAttributeValue("SoftwareVersion", software)
            dev.GetIDData()
            PageResult = dev.Version = fw.@Version
            LockHomeButton(False)
            AddWizardEvent(PageResult, "Firmware " & fw.@Version)
            lblStatus.Text = AppGlobals.ActiveLanguage.LoadString(If(PageResult, "Completed", "Failed")) & "  " & dev.Version
            btnNext.Visible = PageResult
            Return PageResult
        End Function
    End Class

    ''' <summary>Enters a serial number: for the wizard's configuration (Data.Config) when it has one, which a
    ''' later reload writes; otherwise it is written to the active instrument (or stored record) and read back.</summary>
    Public Class swpSerialNumber
        Inherits ServiceWizardPage

        Public ReadOnly lblInfo As New Label With {.Identifier = "EnterSerialNumber", .Dock = DockStyle.Top, .Height = 32}
        Public ReadOnly txtSerial As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Top, .Name = "txtSerial"}
        Public ReadOnly lblStatus As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .Height = 32}
        Public ReadOnly btnNext As New Button With {.Identifier = "Next", .Dock = DockStyle.Bottom, .Height = 32}
        Public Property PageResult As Boolean

        Public Sub New(wzd As ServiceWizard)
            MyBase.New(wzd)
            Controls.AddRange({btnNext, lblStatus, txtSerial, lblInfo})
            AddHandler btnNext.Click, Sub() If WriteSerial(txtSerial.Text) Then OnNextPage()
        End Sub

        Private ReadOnly Property Target As Renriren.Device.Portable
            Get
                Return If(Wizard?.Data.Config, ActiveDevice)
            End Get
        End Property

        Public Overrides Sub Init()
            MyBase.Init()
            lblStatus.Text = ""
            txtSerial.Text = If(Target?.Serial, "")
        End Sub

        Public Function WriteSerial(serial As String) As Boolean
            serial = serial.Trim()
            Dim dev = Target
            PageResult = False
            If serial = "" OrElse dev Is Nothing Then
                lblStatus.Text = AppGlobals.ActiveLanguage.LoadString("InvalidSerial")
                Return False
            End If
            If Wizard?.Data.Config IsNot Nothing Then
                dev.Serial = serial
                PageResult = True
            ElseIf dev.IsVirtual Then
                ' A record with no instrument is stored (named by its serial when it has no name) and read back.
                dev.Serial = serial
                If String.IsNullOrEmpty(dev.RecordName) Then dev.RecordName = serial
                PageResult = dev.SaveRecord() AndAlso Renriren.Device.DeviceFactory.Open(dev.RecordName)?.Serial = serial
                AddWizardEvent(PageResult, "Serial " & serial)
            Else
                dev.Instrument.SetAttributeValue("Serial", serial)
                dev.GetIDData()
                PageResult = dev.Serial = serial
                AddWizardEvent(PageResult, "Serial " & serial)
            End If
            lblStatus.Text = AppGlobals.ActiveLanguage.LoadString(If(PageResult, "Completed", "Failed"))
            Return PageResult
        End Function
    End Class

    ''' <summary>Lists the service records stored for the active instrument (every record when none is active).</summary>
    Public Class wzdHistory
        Inherits ServiceWizard

        Public ReadOnly lvHistory As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .Name = "lvHistory"}

        Public Sub New(pg As pgServicing)
            MyBase.New(pg)
            For Each c In {"Time", "Serial", "Type", "Wizard", "Action", "Result"}
                lvHistory.Columns.Add(c, 150)
            Next
            Controls.Add(lvHistory)
        End Sub

        Public Overrides ReadOnly Property ProcessType As pgServicing.ProcessType
            Get
                Return pgServicing.ProcessType.History
            End Get
        End Property

        Public Overrides ReadOnly Property WizardNameID As String
            Get
                Return "ServiceWizard_ViewHistory"
            End Get
        End Property

        Public Overrides Sub Init()
            MyBase.Init()
            Dim lang = AppGlobals.ActiveLanguage
            lvHistory.Items.Clear()
            For Each r In ServiceRecords.GetRecords(If(AppGlobals.ActiveDevice Is Nothing, Nothing, AppGlobals.ActiveDevice.Serial)).AsEnumerable().Reverse()
                lvHistory.Items.Add(New ListViewItem({r.@Time, r.@Serial, r.@Type, lang.LoadString(r.@Wizard), r.@Action, lang.LoadString(If(r.@Success = "true", "Completed", "Failed"))}))
            Next
        End Sub
    End Class

    ''' <summary>The calibration report of the wizard's run: the stored report (Data.ReportInfo) and each
    ''' channel's results (Data.DataContainers).</summary>
    Public Class swpReportPage
        Inherits ServiceWizardPage

        Public ReadOnly lvReport As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .Name = "lvReport"}
        Public ReadOnly lblHeader As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .Height = 40}
        Public ReadOnly btnNext As New Button With {.Identifier = "Finish", .Dock = DockStyle.Bottom, .Height = 32}

        Public Sub New(wzd As ServiceWizard)
            MyBase.New(wzd)
            For Each c In {"Gas", "Cal level", "Before", "After", "Result", "Cal due"}
                lvReport.Columns.Add(c, 120)
            Next
            Controls.AddRange({lvReport, lblHeader, btnNext})
            AddHandler btnNext.Click, Sub() OnNextPage()
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            Dim info = Wizard.Data.ReportInfo
            lblHeader.Text = If(info Is Nothing, "", info.Serial & "  " & info.Firmware & "  " & info.Created.ToString("g") & "  #" & info.Key)
            lvReport.Items.Clear()
            For Each c In Wizard.Data.DataContainers
                If c Is Nothing Then Continue For
                lvReport.Items.Add(New ListViewItem({c.GasName, c.CalLevel.ToString(), c.PreCal.ToString(), c.PostCal.ToString(),
                    AppGlobals.ActiveLanguage.LoadString(If(c.Result = 0, "Completed", If(c.Result = -1, "NotTested", "Failed"))), c.CalDue.ToShortDateString()}))
            Next
        End Sub
    End Class
End Namespace
