' Stand-in for the framework's scan page: lists the instruments found (filtered by family), and on a choice
' reads the instrument fully into ActiveDevice and moves the wizard on.
Namespace Renriren.Controls
    Public Class swpCommonScan
        Inherits ServiceWizardPage

        Public Property Filter As Renriren.Device.DeviceType()
        Public Property HeaderText As String
        Public Property PopulateOnEntry As Boolean = True

        Public ReadOnly lblHeader As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .Height = 32, .Font = New Font("Segoe UI", 12.0!)}
        Public ReadOnly lstDevices As New ListBox With {.Dock = DockStyle.Fill, .Name = "lstDevices"}
        Public ReadOnly btnScan As New Button With {.Identifier = "Scan", .Dock = DockStyle.Bottom, .Height = 32, .Name = "btnScan"}
        Public ReadOnly btnNext As New Button With {.Identifier = "Next", .Dock = DockStyle.Bottom, .Height = 32, .Name = "btnNext"}

        Public Sub New(wzd As ServiceWizard)
            MyBase.New(wzd)
            Controls.Add(lstDevices)
            Controls.Add(lblHeader)
            Controls.Add(btnScan)
            Controls.Add(btnNext)
            AddHandler btnScan.Click, Sub() Populate()
            AddHandler btnNext.Click, Sub() If lstDevices.SelectedItem IsNot Nothing Then SelectDevice(CType(lstDevices.SelectedItem, DeviceItem).Device)
            AddHandler lstDevices.DoubleClick, Sub() If lstDevices.SelectedItem IsNot Nothing Then SelectDevice(CType(lstDevices.SelectedItem, DeviceItem).Device)
        End Sub

        Private Class DeviceItem
            Public Device As Renriren.Device.Portable
            Public Overrides Function ToString() As String
                Return AppGlobalsModule.GetFriendlyName(Device.Type) & "  " & Device.Serial
            End Function
        End Class

        Public Overrides Sub Init()
            MyBase.Init()
            lblHeader.Text = HeaderText
            lstDevices.Items.Clear()
            If PopulateOnEntry Then Populate()
        End Sub

        ''' <summary>Lists the instruments connected now whose family passes the filter; the active instrument (else
        ''' the first) is selected.</summary>
        Public Sub Populate()
            lstDevices.Items.Clear()
            Dim active = AppGlobals.ActiveDevice?.Instrument
            For Each d In Renriren.Device.Portable.ScanInstruments()
                If Filter Is Nothing OrElse Filter.Contains(d.Type) Then lstDevices.Items.Add(New DeviceItem With {.Device = d})
            Next
            Dim at = lstDevices.Items.Cast(Of DeviceItem)().ToList().FindIndex(Function(i) active IsNot Nothing AndAlso i.Device.Instrument Is active)
            If lstDevices.Items.Count > 0 Then lstDevices.SelectedIndex = Math.Max(0, at)
        End Sub

        ''' <summary>Reads the chosen instrument fully, makes it the active device and moves on.</summary>
        Public Sub SelectDevice(d As Renriren.Device.Portable)
            d.GetIDData()
            AppGlobals.ActiveDevice = d
            OnNextPage()
        End Sub
    End Class
End Namespace

Namespace Renriren.Device
    Partial Public Class Portable
        ''' <summary>The instruments connected now, as the simulator's scan finds them: a new object on each, read
        ''' from it (an object the wizard holds, e.g. an extracted board, is not read over).</summary>
        Public Shared Function ScanInstruments() As List(Of Portable)
            Dim l As New List(Of Portable)
            For Each found In Simulator.Scan()
                Dim d = Simulator.Create(found.Type)
                d.Instrument = found.Instrument
                d.GetIDData()
                l.Add(d)
            Next
            Return l
        End Function
    End Class
End Namespace
