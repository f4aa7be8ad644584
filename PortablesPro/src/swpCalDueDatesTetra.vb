' Shows the results of a calibration run for each channel of the active device and lets the user
' choose how the next calibration due dates are set. Init fills the per-channel labels and sensor
' indicators from Wizard.Data.SensorCals, and UpdateDates previews due dates whenever a radio
' button or the date picker changes. The Next button stores the chosen mode and date in fields,
' then starts bgwCalDue, which writes the due dates to the device off the UI thread. When the
' worker completes, CreateCalReport saves a report with a CRC to the database, then the wizard
' moves to the next page, or the button turns into Retry.
Imports Renriren.Device
Imports Renriren.Controls

Public Class swpCalDueDatesTetra
    Inherits Renriren.Controls.ServiceWizardPage

#Region "Property Helper"
    ''' <summary>
    ''' Maps a 1-based row number to its channel label; channel index i is shown on row i + 1.
    ''' Numbers outside 1 to 5 return Nothing.
    ''' </summary>
    Private ReadOnly Property lblChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblChan1
                Case 2
                    Return lblChan2
                Case 3
                    Return lblChan3
                Case 4
                    Return lblChan4
                Case 5
                    Return lblChan5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property lblRes(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblResult1
                Case 2
                    Return lblResult2
                Case 3
                    Return lblResult3
                Case 4
                    Return lblResult4
                Case 5
                    Return lblResult5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblDue(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblCalDue1
                Case 2
                    Return lblCalDue2
                Case 3
                    Return lblCalDue3
                Case 4
                    Return lblCalDue4
                Case 5
                    Return lblCalDue5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Maps a 1-based row number to a sensor indicator control; numbers outside 1 to 5 return
    ''' Nothing.
    ''' </summary>
    Private ReadOnly Property prcSensor(ByVal idx As Integer) As Renriren.Controls.Processing
        Get
            Select Case idx
                Case 1
                    Return prcSensor1
                Case 2
                    Return prcSensor2
                Case 3
                    Return prcSensor3
                Case 4
                    Return prcSensor4
                Case 5
                    Return prcSensor4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

#End Region

#Region "Creation and Intialisation"

    Public Sub New(ByVal wzd As Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)
        Me.InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        ' atLeastOneCal is set only for a present sensor calibrated this session with a successful
        ' result, and decides whether the due date options are shown.
        Dim atLeastOneCal As Boolean = False
        ' allUntested turns False as soon as a present sensor has no calibration this session; the
        ' retrieve panel is shown only in that case.
        Dim allUntested As Boolean = True
        MyBase.Init()

        SizeInit()
        InitImage()
        'Set the default option
        radDefault.Checked = True

        'Lock the home button
        LockHomeButton(True)

        ' Hides all four indicators first, so that only channels with calibration data are drawn
        ' again further down.
        For i As Integer = 1 To 4
            prcSensor(i).DontDraw = True
        Next

        Dim tDev As TetraBase = ActiveDevice
        'Loop through sensors and load data grid
        For i As Integer = 0 To ActiveDevice.ChannelCount - 1
            Dim tChan As TetraChannel = tDev.TetraChannel(i)


            Dim sensPresent As Boolean = tChan IsNot Nothing AndAlso tChan.SensorID <> Renriren.Device.SensorType.None
            Dim calDataPresent As Boolean = Wizard.Data.SensorCals(i) IsNot Nothing AndAlso Wizard.Data.SensorCals(i).CalNow


            If sensPresent And Not calDataPresent Then allUntested = False

            If sensPresent Then Me.lblChan(i + 1).Text = tChan.Name

            ' A failed or unsuccessful calibration shows today's date as its due date.
            If calDataPresent AndAlso Wizard.Data.SensorCals(i).CalResult <> CalibrationResult.Success Then
                Me.lblDue(i + 1).Text = Date.Now.ToString("dd/MMM/yyyy")
            ElseIf sensPresent And calDataPresent Then
                atLeastOneCal = True
            End If

            If calDataPresent Then
                Me.lblRes(i + 1).Text = LoadEStr(CType(Wizard.Data.SensorCals(i).CalResult, TetraCalibrationResult))
                ' A result of 0 is coloured ForestGreen and any other value uses the theme's error
                ' colour; the indicator below gets the same colour.
                Me.lblRes(i + 1).ForeColor = If(Wizard.Data.SensorCals(i).CalResult = 0, System.Drawing.Color.ForestGreen, ActiveColourTheme.ErrorText)

                ' The helper is indexed by channel, while the indicator is picked by the channel's
                ' own Index property.
                ProcDetails(i) = New ProcHelper
                ProcDetails(i).Proc = prcSensor(tChan.Index)

                ProcDetails(i).SetProcDontDraw(False)
                ProcDetails(i).SetProcColour(If(Wizard.Data.SensorCals(i).CalResult = 0, System.Drawing.Color.ForestGreen, ActiveColourTheme.ErrorText))
            Else
                Me.lblRes(i + 1).Text = LoadStr("NotTested")
                If sensPresent Then
                    ' Channels without calibration data show the due date already stored on the
                    ' sensor, greyed out.
                    Me.lblDue(i + 1).Text = CalcDate(tChan.CalDueDate).ToString("dd/MMM/yyyy")
                End If
                Me.lblChan(i + 1).ForeColor = ActiveColourTheme.Disabled
                Me.lblRes(i + 1).ForeColor = ActiveColourTheme.Disabled
                Me.lblDue(i + 1).ForeColor = ActiveColourTheme.Disabled

            End If

            'Visibility
            lblRes(i + 1).Visible = sensPresent
            ' Rows for empty bays are hidden, whatever text was written to them above.
            lblChan(i + 1).Visible = sensPresent
            lblDue(i + 1).Visible = sensPresent

        Next

        'Update the dates
        UpdateDates()

        'Set the info message
        If atLeastOneCal Then
            lblInfo.Text = LoadStr("CalCompleteSelectDates")
            tlpOptions.Visible = True
        Else
            lblInfo.Text = LoadStr("CalCompleteNonePassed")
            tlpOptions.Visible = False
        End If

        tlpRetrieve.Visible = Not allUntested
    End Sub

    ''' <summary>
    ''' Sets the device picture and moves the four indicators to match its bay layout; device types
    ''' other than these two keep the positions from the designer.
    ''' </summary>
    Private Sub InitImage()

        Dim useAlternate As Boolean = (LicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.Cynorel)

        Select Case ActiveDevice.Type
            Case DeviceType.GasPro
                pnlDevice.BackgroundImage = If(useAlternate, My.Resources.gaspro_bays4_cynorel, My.Resources.gaspro_bays4)
                'Configure location
                prcSensor1.Location = New System.Drawing.Point(88, 110)
                prcSensor2.Location = New System.Drawing.Point(88, 158)
                prcSensor3.Location = New System.Drawing.Point(140, 158)
                prcSensor4.Location = New System.Drawing.Point(140, 110)
            Case DeviceType.TetraDuo
                pnlDevice.BackgroundImage = If(useAlternate, My.Resources.T4_bays1_cynorel, My.Resources.T4_bays1)
                'Configure location
                prcSensor1.Location = New System.Drawing.Point(90, 35)
                prcSensor2.Location = New System.Drawing.Point(139, 35)
                prcSensor3.Location = New System.Drawing.Point(90, 81)
                prcSensor4.Location = New System.Drawing.Point(139, 81)
        End Select
    End Sub

#End Region

#Region "Report Generation"

    ''' <summary>
    ''' Runs only when there is an active device and at least one data container. The report row is
    ''' written first, then one row per channel in that channel's own table linked by ReportKey, and
    ''' last a Verify CRC written back to the same report row.
    ''' </summary>
    Private Sub CreateCalReport()
        If ActiveDevice IsNot Nothing AndAlso Wizard.Data.DataContainers IsNot Nothing AndAlso Wizard.Data.DataContainers.Count() <> 0 Then
            Dim tc As UserDatabaseComms = ActiveDevice.DBComms
            ' Starts at 0 and is passed to the report write; the value it holds afterwards serves
            ' as ReportKey on each gas row, as the key of the Verify update and as ReportInfo.Key.
            Dim reportkey As Integer = 0
            Dim cnt As Integer = 0
            Dim fieldCollection As New List(Of DatabaseComms.ReadWriteObject)
            Dim gasFields As List(Of DatabaseComms.ReadWriteObject) = Nothing
            Dim verFields As New List(Of DatabaseComms.ReadWriteObject)
            Dim crc As UInt16 = 0
            Dim crcString As String = ""

            'Get the shipname and imo
            Dim shipDetails As String = "---"
            Dim shipDetails2 As String = "---"

            'Create Fields
            fieldCollection.Add(New DatabaseComms.ReadWriteObject("ReportType", CInt(UserDatabaseComms.ReportType.Calibration), DatabaseComms.ReadWriteObject.FieldType.Number))
            fieldCollection.Add(New DatabaseComms.ReadWriteObject("DeviceType", CInt(ActiveDevice.Type), DatabaseComms.ReadWriteObject.FieldType.Number))
            fieldCollection.Add(New DatabaseComms.ReadWriteObject("Created", CalcSecs(Date.Now), DatabaseComms.ReadWriteObject.FieldType.Number))
            fieldCollection.Add(New DatabaseComms.ReadWriteObject("DeviceSerial", ActiveDevice.Serial, DatabaseComms.ReadWriteObject.FieldType.Text))
            fieldCollection.Add(New DatabaseComms.ReadWriteObject("DeviceFirmware", ActiveDevice.Version, DatabaseComms.ReadWriteObject.FieldType.Text))

            ' Ship details are added only under this licensed company type; otherwise both stay
            ' "---" and only reach ReportInfo.
            If Renriren.Controls.AppGlobalsModule.AppLicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.Cynorel Then
                Dim temp As String = AppSettings.CynorelShipName
                Dim temp2 As String = AppSettings.CynorelIMO
                shipDetails = AppSettings.CynorelLocation
                ' Ship name and IMO are each padded to 25 characters, giving a fixed 50-character
                ' field; for example a name "A" becomes "A" plus 24 spaces.
                shipDetails2 = temp.PadRight(25) & temp2.PadRight(25)
                fieldCollection.Add(New DatabaseComms.ReadWriteObject("DeviceSerial2", shipDetails2, DatabaseComms.ReadWriteObject.FieldType.Text))
                fieldCollection.Add(New DatabaseComms.ReadWriteObject("DeviceFirmware2", shipDetails, DatabaseComms.ReadWriteObject.FieldType.Text))
            End If

            'Write the Calibration Report table entry
            tc.WriteValuesToTable("Reports", fieldCollection, reportkey, True, "ID")

            'Add values to verification string
            For Each item In fieldCollection
                crcString += item.Value.ToString()
            Next

            'Loop through sensors, Create gas table entries
            For i As Integer = 0 To ActiveDevice.ChannelCount - 1
                Dim tData As CalDataContainer = Wizard.Data.DataContainers(i)
                If tData Is Nothing Then Continue For
                ' When retrieve is ticked, a failed channel takes the latest stored calibration
                ' for this serial, gas and due date. Its first four values become the cal level,
                ' pre-cal, post-cal and cross-cal level, and the result becomes Success before the
                ' row is built, so the report holds the retrieved data.
                If tData.Result = CalibrationResult.Failed AndAlso chkRetrieve.Checked Then
                    Dim cals As List(Of Single) = tc.GetLatestSensorCalibration(ActiveDevice.Serial, tData.GasName, CalcSecs(tData.CalDue))
                    If cals.Count > 0 Then
                        tData.CalLevel = cals(0)
                        tData.PreCal = cals(1)
                        tData.PostCal = cals(2)
                        tData.CrossCalLevel = cals(3)
                        tData.Result = CalibrationResult.Success
                    End If
                End If
                gasFields = tData.GetReadWriteCollection()
                gasFields.Add(New DatabaseComms.ReadWriteObject("ReportKey", reportkey, DatabaseComms.ReadWriteObject.FieldType.Number))
                tc.WriteValuesToTable(tData.TableName, gasFields, cnt, True, "ID")

                'Add values to verification string
                For Each item In gasFields
                    Try
                        crcString += item.Value.ToString()
                    Catch ex As Exception

                    End Try
                Next
            Next

            'Calculate CRC and create verification table entry
            crc = AppGlobals.GetCRC(System.Text.Encoding.ASCII.GetBytes(crcString))
            verFields.Add(New DatabaseComms.ReadWriteObject("Verify", crc, DatabaseComms.ReadWriteObject.FieldType.Number))
            tc.WriteValuesToTable("Reports", verFields, reportkey, False, "ID")

            'Associate Calibration Date with Report
            Dim rpt As New UserDatabaseComms.ReportInfo
            rpt.Serial = ActiveDevice.Serial
            rpt.Type = ActiveDevice.Type
            rpt.Firmware = ActiveDevice.Version
            rpt.Report = UserDatabaseComms.ReportType.Calibration
            rpt.Created = Date.Now
            rpt.Serial2 = shipDetails2
            rpt.Type2 = DeviceType.None
            rpt.Firmware2 = shipDetails
            rpt.Key = reportkey
            Wizard.Data.ReportInfo = rpt
        End If

    End Sub

#End Region

#Region "Methods and Subs"

    Private Sub SizeInit()
        ' Below 800 pixels of main form height the header padding drops from 75/50 to 25/20 at the
        ' top and bottom; Resize calls this again.
        Dim useSmallHeader As Boolean = MainForm.Height < 800
        'Adjust size of header for smaller screen
        lblInfo.Padding = If(useSmallHeader, New System.Windows.Forms.Padding(20, 25, 20, 20), New System.Windows.Forms.Padding(20, 75, 20, 50))
    End Sub

#End Region

#Region "BGW and Next Button"

    Private Enum CalDueMode
        Normal
        Maintain
        Custom
    End Enum

    ''' <summary>
    ''' Mode and CustomDate are copied from the controls on the UI thread in btnNext_Click, so the
    ''' worker reads these fields and not the controls.
    ''' </summary>
    Private Mode As CalDueMode
    Private CustomDate As Date
    Private ProcDetails(4) As ProcHelper
    ''' <summary>
    ''' Wraps an indicator so colour and visibility go to the first or second segment, depending on
    ''' Dual.
    ''' </summary>
    Private Class ProcHelper
        Public Proc As Processing
        Private _Dual As Boolean = False

        Public Property Dual() As Boolean
            Get
                Return Me._Dual
            End Get
            Set(ByVal value As Boolean)
                ' Setting Dual also writes to Proc, so Proc has to be assigned before Dual is set.
                Me._Dual = value
                Me.Proc.Dual = value
            End Set
        End Property

        Public Sub SetProcColour(ByVal col As System.Drawing.Color)
            If Me.Dual Then
                Me.Proc.GradientColorDualB = col
            Else
                Me.Proc.GradientColorB = col
            End If
        End Sub

        Public Sub SetProcDontDraw(ByVal b As Boolean)
            If Me.Dual Then
                Me.Proc.DontDraw(2) = b
            Else
                Me.Proc.DontDraw(1) = b
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Runs on the worker thread. e.Result stays False unless every channel is written, and any
    ''' failed SetCalDueDate leaves at once, so channels after it are left unchanged. After each
    ''' write, the channel's container takes its CalDue from the device again.
    ''' </summary>
    Private Sub bgwCalDue_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCalDue.DoWork
        e.Result = False
        Dim tDev As TetraBase = ActiveDevice
        For i As Integer = 0 To tDev.ChannelCount - 1
            Dim tChan As TetraChannel = tDev.TetraChannel(i)

            ' Untested channels (not ticked on the gas page either) are left unchanged on the device.
            If Wizard.Data.SensorCals(i) Is Nothing OrElse Not Wizard.Data.SensorCals(i).CalNow Then Continue For

            ' A channel whose calibration did not succeed always gets the current time as its due
            ' date, whatever mode was chosen.
            If Not Wizard.Data.SensorCals(i).CalResult = TetraCalibrationResult.Success Then
                If AppGlobalsModule.ActiveDevice.SetCalDueDate(tChan.Index, Now()) = False Then
                    Exit Sub
                End If
                Wizard.Data.DataContainers(i).CalDue = CalcDate(tChan.CalDueDate)
                Continue For
            End If

            Select Case Mode
                Case CalDueMode.Normal
                    ' Uses the device clock plus the configured interval; for example a device
                    ' time of 1 March with an interval of 180 days gives 28 August. The preview in
                    ' UpdateDates uses the PC clock, so the two dates can differ.
                    Dim nDue As Date = tDev.DeviceTime.AddDays(tDev.TetraConfiguration.OneButtonCalibrationInterval)
                    If AppGlobalsModule.ActiveDevice.SetCalDueDate(tChan.Index, nDue) = False Then
                        Exit Sub
                    End If
                Case CalDueMode.Maintain
                    ' Maintain writes a fixed date of 1 January 1970; the preview for this mode
                    ' shows the channel's current due date instead.
                    If AppGlobalsModule.ActiveDevice.SetCalDueDate(tChan.Index, New Date(1970, 1, 1)) = False Then
                        Exit Sub
                    End If
                Case CalDueMode.Custom
                    If AppGlobalsModule.ActiveDevice.SetCalDueDate(tChan.Index, CustomDate) = False Then
                        Exit Sub
                    End If
            End Select

            Wizard.Data.DataContainers(i).CalDue = CalcDate(tChan.CalDueDate)

        Next i

        e.Result = True
    End Sub

    Private Sub bgwCalDue_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCalDue.RunWorkerCompleted
        'Unlock the home button
        LockHomeButton(False)
        ' The report is created only after every due date was written; an exception or a False
        ' result shows the failure message and enables the button again as Retry.
        If e.Error Is Nothing AndAlso CBool(e.Result) = True Then
            CreateCalReport()
            OnNextPage()
        Else
            CrowconMessageBox(LoadStr("WriteFailed"), "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
            btnNext.Text = LoadStr("Retry")
            btnNext.Enabled = True
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        'Save the options
        Mode = If(radDefault.Checked, CalDueMode.Normal, If(radMaintain.Checked, CalDueMode.Maintain, CalDueMode.Custom))
        CustomDate = dtpCustom.Value

        ' Disabling the button together with the IsBusy check keeps a second click from starting
        ' the worker twice.
        btnNext.Enabled = False
        If Not bgwCalDue.IsBusy Then bgwCalDue.RunWorkerAsync()
    End Sub

    Private Sub swpCalDueDates_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SizeInit()
    End Sub

#End Region

#Region "Radio Buttons and Datepicker"
    ''' <summary>
    ''' Each radio handler acts only for the button becoming checked, so a single switch refreshes
    ''' the previews once and not also for the button being unchecked.
    ''' </summary>
    Private Sub radCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radCustom.CheckedChanged
        dtpCustom.Enabled = radCustom.Checked
        If radCustom.Checked Then UpdateDates()
    End Sub

    Private Sub radDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDefault.CheckedChanged
        If radDefault.Checked Then UpdateDates()
    End Sub

    Private Sub radMaintain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radMaintain.CheckedChanged
        If radMaintain.Checked Then UpdateDates()
    End Sub

    Private Sub dtpCustom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpCustom.ValueChanged
        If radCustom.Checked Then UpdateDates()
    End Sub

    ''' <summary>
    ''' Refreshes the preview due dates only for channels in use with a known gas type and a
    ''' successful result; other rows keep the text set by Init.
    ''' </summary>
    Private Sub UpdateDates()
        Dim tDev As TetraBase = ActiveDevice

        'Loop through channels
        For i As Integer = 0 To tDev.ChannelCount - 1

            Dim tChan As TetraChannel = tDev.TetraChannel(i)

            'If the channel is not in use then skip
            Dim InUse = tChan IsNot Nothing AndAlso tChan.SensorID <> Renriren.Device.SensorType.None

            If InUse Then InUse = tChan.SensorType <> TetraGasType.Unknown

            Dim hasData = Wizard.Data.SensorCals(i) IsNot Nothing

            If InUse Then
                If hasData AndAlso Wizard.Data.SensorCals(i).CalResult = CalibrationResult.Success Then
                    'Loop through cases to see which radio button is active
                    Select Case True
                        Case radDefault.Checked
                            Me.lblDue(i + 1).Text = (Now.AddDays(tDev.TetraConfiguration.OneButtonCalibrationInterval)).ToString("dd/MMM/yyyy")
                        Case radMaintain.Checked
                            Me.lblDue(i + 1).Text = (CalcDate(tChan.CalDueDate)).ToString("dd/MMM/yyyy")
                        Case radCustom.Checked
                            Me.lblDue(i + 1).Text = dtpCustom.Value.ToString("dd/MMM/yyyy")
                    End Select
                End If
            End If
        Next
    End Sub

#End Region
End Class
