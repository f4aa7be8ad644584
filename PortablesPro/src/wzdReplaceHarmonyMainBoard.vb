' Runs a service wizard, page by page, for swapping the main board of a T4 or GasPro device.
' InitPage picks the first page. After that, each page's NextPage handler reads that page's result
' and calls SetPage on the next page. There are two routes. The extract route reads the old
' board's configuration into Data.Config and reloads it later. The defaults route builds a fresh
' config from DefaultConfig and the technician's sensor choices. ExtractPath, BatteryAgeScaler and
' OldBoardVersion carry state from the early pages to the later ones. Both routes end on a
' calibration page unless the device is flagged IsClandestine.
Imports Renriren.Device
Imports Renriren.Controls
Public Class wzdReplaceHarmonyMainBoard : Inherits Renriren.Controls.ServiceWizard
    ''' <summary>
    ''' Chooses the extract route (True) or the defaults route (False). It is set from the
    ''' responsive-board page's result, or forced to True when the wizard runs under a parent
    ''' wizard.
    ''' </summary>
    Private ExtractPath As Boolean = True

    ''' <summary>
    ''' Stays at 100 unless an extraction succeeds, when it takes the extract page's value.
    ''' ScanNewPage_NextPage hands it to the load page on both routes.
    ''' </summary>
    Private BatteryAgeScaler As Single = 100
    Private WorkingDevice As Harmony = Nothing

    WithEvents OldBoardResponsivePage As New swpOldBoardResponsive(Me)
    WithEvents ScanOldPage As New swpCommonScan(Me)
    WithEvents DoExtractPage As New swpExtractConfig(Me)
    WithEvents EnterSerialPage As New swpSerialNumber(Me)
    ''' <summary>
    ''' Two instances of the same T4 selection page. T4SelectSensorsPage picks the fitted sensors on
    ''' the defaults route. T4SensorPage picks replaced sensors after a reload when the T4 board
    ''' version has changed.
    ''' </summary>
    WithEvents T4SelectSensorsPage As New swpSelectT4Sensors(Me)
    WithEvents T4SensorPage As New swpSelectT4Sensors(Me)
    WithEvents GasProSelectSensorsPage As New swpSelectGasProSensors(Me)
    WithEvents GasProChannelPage As New swpSelectGasProChannelPos(Me)
    WithEvents CertificationPage As New swpFlamCertification(Me)
    WithEvents PerformWritePage As New swpPerformAdd(Me)
    WithEvents AlarmLevelsPage As New swpAlarmLevels(Me)
    WithEvents PerformActionPage As New swpInfoPage(Me)
    WithEvents ScanNewPage As New swpCommonScan(Me)
    WithEvents DoLoadPage As New swpReloadConfig(Me)

    'INPUT
    WithEvents ReplaceSensorWizard As New wzdAddReplaceCommon(Me)
    Private WithEvents T4CalibrateSensorsPage As New swpSelectT4Sensors(Me)
    Private WithEvents GasProCalibrateSensorsPage As New swpSelectGasProSensors(Me)

    Private WithEvents PerformCalWizard As New wzdPerformCal(Me)
    'INPUT OUTPUT
    Private OldBoardVersion As Short

    Public Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)
    End Sub

    Public Sub New(ByVal wzd As Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)
    End Sub

    Public Overrides ReadOnly Property ProcessType() As Renriren.Controls.pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.wzdReplaceMainBoard
        End Get
    End Property

    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_ReplaceMainBoard"
        End Get
    End Property




    ''' <summary>
    ''' With a parent wizard, the responsive-board and old-device scan steps are skipped and
    ''' extraction starts at once. For that reason ExtractPath is set back to True here.
    ''' </summary>
    Protected Overrides Function InitPage() As Boolean
        If Not ParentWizard Is Nothing Then
            ExtractPath = True
            Return SetPage(DoExtractPage)
        Else
            Return SetPage(OldBoardResponsivePage)
        End If
    End Function

    Private Sub OldBoardResponsivePage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles OldBoardResponsivePage.NextPage
        ' PageResult True leads to scanning and extracting the old board. False goes to the
        ' board-swap instruction page and later to building a config from defaults.
        ExtractPath = OldBoardResponsivePage.PageResult
        If ExtractPath Then
            ScanOldPage.HeaderText = LoadStr("SelectDeviceExtract")
            SetPage(ScanOldPage)
        Else
            PerformActionPage.InfoText = LoadStr("EnsureBoardReplaced") & Environment.NewLine & LoadStr("ReferToServiceManual")
            SetPage(PerformActionPage)
        End If
    End Sub

    Private Sub ScanOldPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanOldPage.NextPage
        ' Clandestine devices need RenrirenHush or above, plus confirmation, because extraction
        ' invalidates zero learn data. Returning keeps the technician on the scan page.
        If ActiveDevice.IsClandestine Then
            If LicenseManager.Type < Globs.AppType.RenrirenHush Then
                CrowconMessageBox(LoadStr("ClandestineInvalidScreen"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                Return
            Else
                If CrowconMessageBox("This will invalidate the device's zero learn data. Do you want to continue?", "Confirm", MessageBoxButtons.OKCancel, Nothing, False, "") <> DialogResult.OK Then
                    Return
                End If
            End If
        End If
        SetPage(DoExtractPage)
    End Sub

    Private Sub DoExtractPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoExtractPage.NextPage
        If DoExtractPage.PageResult Then
            ' On success, the scanned old device object itself becomes Data.Config, the
            ' configuration carried into the later pages.
            Data.Config = ActiveDevice
            BatteryAgeScaler = DoExtractPage.BatteryAgeScaler
            If Not ParentWizard Is Nothing Then
                ' Under a parent wizard, the instruction asks for a firmware upgrade instead of a
                ' board replacement.
                PerformActionPage.InfoText = LoadStr("UpgradeFirmwareInGasPro") & Environment.NewLine & LoadStr("ReferToServiceManual")
            Else
                PerformActionPage.InfoText = LoadStr("EnsureBoardReplaced") & Environment.NewLine & LoadStr("ReferToServiceManual")
            End If
            If ActiveDevice.Type = DeviceType.T4 Then
                ' Only T4 devices record the board version, which DoLoadPage_NextPage compares
                ' with the new board's version. On the defaults route this line never runs, so
                ' OldBoardVersion stays 0.
                OldBoardVersion = DirectCast(ActiveDevice, T4).HarmonyIdentification.BoardVersion
            End If
            SetPage(PerformActionPage)
        Else
            ' A failed extraction returns to the responsive-board question, where the technician
            ' can choose the defaults route instead.
            SetPage(OldBoardResponsivePage)
        End If
    End Sub

    Private Sub PerformActionPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles PerformActionPage.NextPage
        ScanNewPage.HeaderText = LoadStr("SelectDeviceConfigure")
        ' The filter holds one type: that of the current ActiveDevice, such as T4 after a T4 was
        ' extracted. If ActiveDevice is Nothing, it holds DeviceType value 0.
        ScanNewPage.Filter = (New DeviceType() {If(ActiveDevice?.Type, CType(0, DeviceType))})
        ScanNewPage.PopulateOnEntry = False
        SetPage(ScanNewPage)
    End Sub

    Private Sub ScanNewPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanNewPage.NextPage
        ' Copied before branching, so the load page gets either the extracted value or the default
        ' 100.
        DoLoadPage.BatteryAgeScaler = BatteryAgeScaler
        If ExtractPath Then
            ' The new device is checked against the license again. Unlike the old-device scan,
            ' there is no confirmation prompt here.
            If ActiveDevice?.IsClandestine Then
                If LicenseManager.Type < Globs.AppType.RenrirenHush Then
                    CrowconMessageBox(LoadStr("ClandestineInvalidScreen"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                    Return
                End If
            End If
            SetPage(DoLoadPage)
        Else
            ' Rebuilding from defaults is refused for clandestine devices under every license
            ' type. The extract path allows it at RenrirenHush and above.
            If ActiveDevice?.IsClandestine Then
                CrowconMessageBox(LoadStr("ClandestineInvalidScreen"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                Return
            End If
            ' Only GasPro and T4 get a fresh default config. For any other type, Data.Config keeps
            ' its earlier value when EnterSerialPage opens.
            Select Case ActiveDevice.Type
                Case Renriren.Device.DeviceType.GasPro
                    Data.Config = New GasPro
                    DefaultConfig.Load(Data.Config, Renriren.Device.DeviceType.GasPro, AppLicenseManager.Company)
                Case Renriren.Device.DeviceType.T4
                    Data.Config = New T4
                    DefaultConfig.Load(Data.Config, Renriren.Device.DeviceType.T4, AppLicenseManager.Company)
            End Select
            SetPage(EnterSerialPage)
        End If
    End Sub

    Private Sub EnterSerialPage_NextPage(ByVal sender As Object, ByVal e As EventArgs) Handles EnterSerialPage.NextPage

        ' Sensor types are cleared on the scanned device's bays. Sensor IDs are cleared on
        ' Data.Config's channels, which on this route is the default config built in
        ' ScanNewPage_NextPage.
        For Each Bay As HarmonyBay In ActiveDevice.Bays
            Bay.SensorType = 0
        Next
        For Each Channel As HarmonyChannel In DirectCast(Data.Config, Harmony).Channels
            Channel.SensorID = 0
        Next

        ' Seed our config with the identity data of the device we scanned. This is used as the base for addition of other board accessories
        WorkingDevice = ActiveDevice
        ' Sends the technician to the type-specific selection page in AddSensor mode, to list the
        ' sensors fitted to the new board.
        Select Case ActiveDevice.Type
            Case DeviceType.T4
                T4SelectSensorsPage.SelectionType = swpSelectT4Sensors.SelectType.AddSensor
                T4SelectSensorsPage.InfoText = LoadStr("SelectFittedSensors")
                SetPage(T4SelectSensorsPage)
            Case DeviceType.GasPro
                GasProSelectSensorsPage.SelectionType = swpSelectGasProSensors.SelectType.AddSensor
                GasProSelectSensorsPage.InfoText = LoadStr("SelectFittedSensors")
                SetPage(GasProSelectSensorsPage)
        End Select
    End Sub

    Private Sub T4SelectSensorsPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4SelectSensorsPage.NextPage
        'Cycle through the Bays and fill in the SensorType, ChannelA and ChannelB first, as well as the SensorID, clear out the old 
        'sensor data for now.
        'Once we've reallocated the IDs according to the available slots, we go through the characterisations, filling in the info.
        Dim SelectedSensors As List(Of ServiceWizard.AddSensorDetails) = Data.SensorAdditions
        ' Copied before the loop, where each CharacterisationData is built from Data.Config.
        DirectCast(Data.Config, CommsObject).GasDBComms = DirectCast(ActiveDevice, CommsObject).GasDBComms
        ' Bays 1 to 4 are walked in turn. For each bay, the first selection whose Index equals the
        ' bay number is used, so later duplicates and Indexes outside 1-4 are ignored. For
        ' example, a selection with Index 3 sets Bays(2) to its type, with ChannelAID 3 and
        ' ChannelBID 0. A bay with no selection gets SensorType 0 and SensorID 0.
        Dim CurrentBayNumber As Integer = 1
        Do
            Dim Sensor As ServiceWizard.AddSensorDetails = Nothing
            For Each SensorToAdd As ServiceWizard.AddSensorDetails In SelectedSensors
                If (SensorToAdd.Index = CurrentBayNumber) Then
                    Sensor = SensorToAdd
                    Exit For
                End If
            Next
            Dim nBay As HarmonyBay = DirectCast(DirectCast(Data.Config, Harmony).Bays(CurrentBayNumber - 1), HarmonyBay)
            nBay.SensorType = If(Sensor Is Nothing, 0, Sensor.Type)
            nBay.ChannelAID = CurrentBayNumber
            nBay.ChannelBID = 0
            nBay.LinkChannels()
            If Not Sensor Is Nothing Then
                ' Only channel 1 is characterised on a T4 bay, from the selection's first gas
                ' channel ID. The channel's SensorID is then taken from that characterisation.
                nBay.Channel(1).Characterisation = New Harmony.CharacterisationData(Data.Config, Sensor.GasChannel1.ID)
                nBay.Channel(1).SensorID = nBay.Channel(1).Characterisation.SensorID
            Else
                nBay.Channel(1).SensorID = 0
            End If
            CurrentBayNumber += 1
        Loop While CurrentBayNumber <= 4
        SetPage(DoLoadPage)

    End Sub


    Private Sub GasProSelectSensorsPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles GasProSelectSensorsPage.NextPage
        ' Selections that include a flammable sensor pass through the certification page before
        ' channel positioning.
        If GasProSelectSensorsPage.IncludeFlam Then
            SetPage(CertificationPage)
        Else
            SetPage(GasProChannelPage)
        End If
    End Sub

    Private Sub CertificationPage_NextPage(ByVal sender As Object, ByVal e As EventArgs) Handles CertificationPage.NextPage
        ' PageResult True stores UL on PerformWritePage, and False stores Atex.
        If CertificationPage.PageResult Then
            PerformWritePage.FlamCertification = swpPerformAdd.CertificationType.UL
        Else
            PerformWritePage.FlamCertification = swpPerformAdd.CertificationType.Atex
        End If
        SetPage(GasProChannelPage)
    End Sub


    Private Sub GasProChannelPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles GasProChannelPage.NextPage
        'FLAM Positioning


        If ExtractPath Then
            SetPage(PerformWritePage)
        Else

            'Cycle through the Bays and fill in the SensorType, ChannelA and ChannelB first, as well as the SensorID, clear out the old 
            'sensor data for now.
            'Once we've reallocated the IDs according to the available slots, we go through the characterisations, filling in the info.
            Dim SelectedSensors As List(Of ServiceWizard.AddSensorDetails) = Data.SensorAdditions
            DirectCast(Data.Config, CommsObject).GasDBComms = DirectCast(ActiveDevice, CommsObject).GasDBComms
            ' Unlike the T4 handler, every bay and channel is reset first and only the listed
            ' selections are written back, so bays absent from the list stay empty. Channel IDs
            ' here come from each gas channel's ChannelIndex, not from the bay number.
            For Each nBay As HarmonyBay In DirectCast(Data.Config, Portable).Bays
                nBay.SensorType = 0
                nBay.ChannelAID = 0
                nBay.ChannelBID = 0
                nBay.LinkChannels()
            Next
            For Each Channel As HarmonyChannel In DirectCast(Data.Config, Harmony).Channels
                Channel.SensorID = 0
            Next
            For Each Sensor As ServiceWizard.AddSensorDetails In SelectedSensors
                ' Index is 1-based: Index 2 writes Bays(1). For example, GasChannel1.ChannelIndex
                ' 3 with no GasChannel2 gives ChannelAID 3 and ChannelBID 0, and only Channel(1)
                ' is characterised. A later selection with the same Index overwrites the earlier
                ' one.
                Dim nBay As HarmonyBay = DirectCast(DirectCast(Data.Config, Harmony).Bays(Sensor.Index - 1), HarmonyBay)
                nBay.SensorType = Sensor.Type
                nBay.ChannelAID = If(Sensor.GasChannel1 Is Nothing, 0, Sensor.GasChannel1.ChannelIndex)
                nBay.ChannelBID = If(Sensor.GasChannel2 Is Nothing, 0, Sensor.GasChannel2.ChannelIndex)
                nBay.LinkChannels()
                For I As Integer = 1 To 2
                    If Not Sensor.GasChannel(I) Is Nothing Then
                        nBay.Channel(I).Characterisation = New Harmony.CharacterisationData(Data.Config, Sensor.GasChannel(I).ID)
                        nBay.Channel(I).SensorID = nBay.Channel(I).Characterisation.SensorID
                    End If
                Next
            Next

            SetPage(DoLoadPage)
        End If
    End Sub

    Private Sub DoLoadPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoLoadPage.NextPage
        If DoLoadPage.PageResult Then
            ' A device flagged IsClandestine ends the wizard here with a zero learn reminder and a
            ' return home, skipping calibration.
            If ActiveDevice.IsClandestine Then
                CrowconMessageBox("Process complete. Please ensure that the zero learn process is performed before calibrating the unit.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                ServicePage.GoHome()
                Return
            End If
            ' ReplaceSensorWizard is initialised before the next page is chosen, on both device
            ' types.
            ReplaceSensorWizard.WizardInit()
            Select Case ActiveDevice.Type
                Case Renriren.Device.DeviceType.GasPro
                    GasProCalibrateSensorsPage.SelectionType = swpSelectGasProSensors.SelectType.AllFieldCal
                    GasProCalibrateSensorsPage.InfoText = LoadStr("AllSensorsCalibrate")
                    SetPage(GasProCalibrateSensorsPage)
                Case Renriren.Device.DeviceType.T4
                    ' A T4 whose board version differs from the recorded one goes through sensor
                    ' replacement, PerformWritePage and alarm levels before calibration. An equal
                    ' version goes straight to calibration.
                    If DirectCast(ActiveDevice, T4).HarmonyIdentification.BoardVersion <> OldBoardVersion Then
                        T4SensorPage.SelectionType = swpSelectT4Sensors.SelectType.ReplaceSensor
                        T4SensorPage.InfoText = LoadStr("AllSensorsCalibrate")
                        SetPage(T4SensorPage)
                    Else
                        T4CalibrateSensorsPage.SelectionType = swpSelectT4Sensors.SelectType.AllFieldCal
                        T4CalibrateSensorsPage.InfoText = LoadStr("AllSensorsCalibrate")
                        SetPage(T4CalibrateSensorsPage)
                    End If
            End Select
        Else
            ' A failed load returns to scanning for the new device, keeping the current
            ' configuration.
            SetPage(ScanNewPage)
        End If
    End Sub


    Private Sub T4WhichSensorAddedPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4SensorPage.NextPage
        SetPage(PerformWritePage)
    End Sub

    Private Sub PerformWritePage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles PerformWritePage.NextPage
        ' Success continues to alarm levels, and failure hands over to GoBackToScan.
        If PerformWritePage.PageResult Then
            SetPage(AlarmLevelsPage)
        Else
            GoBackToScan()
        End If
    End Sub

    Private Sub AlarmLevelsPage_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmLevelsPage.NextPage
        ' The same IsClandestine exit as in DoLoadPage_NextPage, covering the route that passed
        ' through PerformWritePage.
        If ActiveDevice.IsClandestine Then
            CrowconMessageBox("Process complete. Please ensure that the zero learn process is performed before calibrating the unit.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            ServicePage.GoHome()
            Return
        End If
        ' The next step is the T4 calibration page in AllFieldCal mode.
        T4CalibrateSensorsPage.SelectionType = swpSelectT4Sensors.SelectType.AllFieldCal
        T4CalibrateSensorsPage.InfoText = LoadStr("AllSensorsCalibrate")
        SetPage(T4CalibrateSensorsPage)
    End Sub


    Private Sub SelectOtherCalSensors_NextPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4CalibrateSensorsPage.NextPage, GasProCalibrateSensorsPage.NextPage
        ' Both calibration pages end the same way: the nested calibration wizard is initialised
        ' and takes over.
        PerformCalWizard.WizardInit()
    End Sub


End Class
