''' <summary>
''' Shows the outcome of a sensor calibration for each channel of the active device and lets the
''' user choose how the calibration due dates of passed sensors are written back. Init fills one row
''' of labels per channel and colours the bay indicators from the calibration results in
''' Wizard.Data.SensorCals. UpdateDates previews the due dates for the selected option. The Next
''' button stores the option in Mode and CustomDate and starts bgwCalDue, which writes the dates to
''' the device on a background thread. When that succeeds, the completion handler builds the
''' calibration report in the device database and moves to the next page.
''' </summary>
Public Class swpCalDueDates

#Region "Properties"

    ''' <summary>
    ''' Maps a 1-based channel row number to one of the five designer labels. Any other index gives
    ''' Nothing, so callers pass a 0-based channel index plus one and rely on the device having at
    ''' most five channels.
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
            End Select
            Return Nothing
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
            End Select
            Return Nothing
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
            End Select
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Maps a 1-based bay number to its indicator control, in the same way as the label properties.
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
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Lets one indicator show two channels of a bay. When Dual is set, the colour and the hide
    ''' flag apply to the second half of the control (GradientColorDualB and DontDraw(2)) instead of
    ''' the first.
    ''' </summary>
    Private Class ProcHelper
        Public Proc As Renriren.Controls.Processing

        Private _Dual As Boolean = False
        ''' <summary>
        ''' Also pushes the value to Proc, so Proc must be assigned before Dual is set, as Init
        ''' does.
        ''' </summary>
        Public Property Dual() As Boolean
            Get
                Return _Dual
            End Get
            Set(ByVal value As Boolean)
                _Dual = value
                Proc.Dual = value
            End Set
        End Property
        Public Sub SetProcColour(ByVal col As Drawing.Color)
            If Dual Then
                Proc.GradientColorDualB = col
            Else
                Proc.GradientColorB = col
            End If
        End Sub
        Public Sub SetProcDontDraw(ByVal b As Boolean)
            If Dual Then
                Proc.DontDraw(2) = b
            Else
                Proc.DontDraw(1) = b
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Five slots, indexed by 0-based channel. A slot is filled only for channels that have a
    ''' calibration result.
    ''' </summary>
    Private ProcDetails(4) As ProcHelper

#End Region

#Region "Intialisation"

    Public Sub New(ByVal wzd As Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs each time the page is shown. Locking the home button here keeps the user on the page
    ''' until the due-date write finishes, because bgwCalDue_RunWorkerCompleted unlocks it.
    ''' </summary>
    Public Overrides Sub Init()
        ' Despite its name, gotErr is set only when a fitted sensor passed. It then controls
        ' whether the due-date options are offered.
        Dim gotErr As Boolean = False
        Dim allCals As Boolean = True

        MyBase.Init()

        SizeInit()

        InitImage()

        ' Selecting the default option can raise radDefault_CheckedChanged, which previews the
        ' dates straight away.
        radDefault.Checked = True

        LockHomeButton(True)

        ' Hides the first four bay indicators. Only bays that hold a tested channel are shown
        ' again further down.
        For idx As Integer = 1 To 4
            prcSensor(idx).DontDraw = True
        Next

        Dim harm As Renriren.Device.Harmony = CType(ActiveDevice, Renriren.Device.Harmony)
        For idx As Integer = 0 To ActiveDevice.ChannelCount - 1
            Dim chan As Renriren.Device.HarmonyChannel = harm.HarmonyChannelPhysical(idx)
            Dim cal As Object = Nothing

            ' cal is an Object, so Index and CalResult are resolved by late binding at run time.
            ' Nothing means the channel was not tested.
            cal = Array.Find(Wizard.Data.SensorCals, Function(x) ((Not x Is Nothing) AndAlso (x.Index = chan.Index)))

            Dim gotSensor As Boolean = ((Not chan Is Nothing) AndAlso (chan.SensorID <> 0))
            Dim tested As Boolean = (Not cal Is Nothing)

            If gotSensor And Not tested Then allCals = False
            If gotSensor Then
                lblChan(idx + 1).Text = chan.Name
            End If

            ' A failed sensor always shows today as its due date, which matches the write to Now
            ' in bgwCalDue_DoWork.
            If tested AndAlso cal.CalResult <> Renriren.Device.Harmony.CAL_RESULT.CalPassed Then
                lblDue(idx + 1).Text = Date.Now.ToString("dd/MMM/yyyy")
            ElseIf gotSensor And tested Then
                gotErr = True
            End If

            If tested Then
                lblRes(idx + 1).Text = LoadEStr(CType(cal.CalResult, Renriren.Device.Harmony.CAL_RESULT))
                lblRes(idx + 1).ForeColor = If(cal.CalResult = Renriren.Device.Harmony.CAL_RESULT.CalPassed, Color.ForestGreen, ActiveColourTheme.ErrorText)

                Dim bay As Renriren.Device.HarmonyBay = chan.HarmonyBay

                ' Points the helper at the channel's bay indicator. It uses the second half when
                ' this channel is the bay's B channel, then shows that half green for a pass or in
                ' the theme error colour otherwise.
                ProcDetails(idx) = New ProcHelper
                ProcDetails(idx).Proc = prcSensor(bay.Index)
                ProcDetails(idx).Dual = bay.ChannelBID = chan.Index
                ProcDetails(idx).SetProcDontDraw(False)
                ProcDetails(idx).SetProcColour(If(cal.CalResult = Renriren.Device.Harmony.CAL_RESULT.CalPassed, Color.ForestGreen, ActiveColourTheme.ErrorText))
            Else
                ' An untested sensor keeps its current due date, read from the channel, and its
                ' row is greyed out.
                lblRes(idx + 1).Text = LoadStr("NotTested")
                If gotSensor Then
                    lblDue(idx + 1).Text = Renriren.Device.AppGlobals.CalcDate(chan.CalDueDate).ToString("dd/MMM/yyyy")
                End If

                lblChan(idx + 1).ForeColor = ActiveColourTheme.Disabled
                lblRes(idx + 1).ForeColor = ActiveColourTheme.Disabled
                lblDue(idx + 1).ForeColor = ActiveColourTheme.Disabled

            End If

            ' Rows for channels with no sensor (a null channel or SensorID 0) are hidden.
            lblRes(idx + 1).Visible = gotSensor
            lblChan(idx + 1).Visible = gotSensor
            lblDue(idx + 1).Visible = gotSensor
        Next

        ' Fills in the due dates for passed sensors, which the loop above leaves alone.
        UpdateDates()

        If gotErr Then
            lblInfo.Text = LoadStr("CalCompleteSelectDates")
            tlpOptions.Visible = True
        Else
            lblInfo.Text = LoadStr("CalCompleteNonePassed")
            tlpOptions.Visible = False
        End If

        ' Offers to retrieve earlier calibrations only when some fitted sensor has no result. That
        ' option is used by CreateCalReport.
        tlpRetrieve.Visible = Not allCals

    End Sub

    ''' <summary>
    ''' Picks the bay picture and positions the four indicators for the two known device types.
    ''' Other types keep the designer layout.
    ''' </summary>
    Private Sub InitImage()
        Select Case CType(ActiveDevice, Renriren.Device.CommsObject).Type
            Case Renriren.Device.DeviceType.GasProC
                If AppGlobalsModule.LicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.Cynorel Then
                    pnlDevice.BackgroundImage = My.Resources.gaspro_bays4_cynorel
                Else
                    pnlDevice.BackgroundImage = My.Resources.gaspro_bays4
                End If
                prcSensor1.Location = New System.Drawing.Point(88, 110)
                prcSensor2.Location = New System.Drawing.Point(88, 158)
                prcSensor3.Location = New System.Drawing.Point(140, 158)
                prcSensor4.Location = New System.Drawing.Point(140, 110)

            Case Renriren.Device.DeviceType.Tetra4
                If AppGlobalsModule.LicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.Cynorel Then
                    pnlDevice.BackgroundImage = My.Resources.T4_bays1_cynorel
                Else
                    pnlDevice.BackgroundImage = My.Resources.T4_bays1
                End If
                prcSensor1.Location = New System.Drawing.Point(90, 35)
                prcSensor2.Location = New System.Drawing.Point(139, 35)
                prcSensor3.Location = New System.Drawing.Point(90, 81)
                prcSensor4.Location = New System.Drawing.Point(139, 81)

        End Select

    End Sub

#End Region

#Region "Cal Report"

    ''' <summary>
    ''' Writes one Reports row, then one row per channel container linked by ReportKey, then a
    ''' Verify value. The Verify value is a CRC over the text of every value written, in write
    ''' order. The result is saved in Wizard.Data.ReportInfo. Any change to the order or the set of
    ''' values changes the CRC.
    ''' </summary>
    Private Sub CreateCalReport()

        If ActiveDevice Is Nothing Then
            Exit Sub
        ElseIf (Wizard.Data.DataContainers Is Nothing) Then
            Exit Sub
        ElseIf Wizard.Data.DataContainers.Count = 0 Then
            Exit Sub
        End If

        Dim dbc As Renriren.Device.UserDatabaseComms = CType(ActiveDevice, Renriren.Device.CommsObject).DBComms
        Dim resultKey As Integer = 0
        Dim chanResultKey As Integer = 0

        Dim valsReport As New List(Of Renriren.Device.DatabaseComms.ReadWriteObject)
        Dim valsChan As List(Of Renriren.Device.DatabaseComms.ReadWriteObject) = Nothing
        Dim valsVerify As New List(Of Renriren.Device.DatabaseComms.ReadWriteObject)
        Dim ver As UInt16 = 0
        Dim strVer As String = ""

        Dim swGasProCVal As String = "---"
        Dim serialVal As String = "---"

        ' The report key from this write is then used as ReportKey on every channel row and as the
        ' key for the later Verify write.
        valsReport.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("ReportType", 2, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int))
        valsReport.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("DeviceType", CInt(ActiveDevice.Type), Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int))
        valsReport.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("Created", Renriren.Device.AppGlobals.CalcSecs(Date.Now), Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int))
        valsReport.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("DeviceSerial", ActiveDevice.Serial, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Str))
        valsReport.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("DeviceFirmware", ActiveDevice.Version, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Str))
        ' For one licensed company type, the serial-2 field holds the ship name and IMO, each
        ' padded to 25 characters, so the field is 50 characters. The firmware-2 field holds the
        ' location. Otherwise both fields keep "---".
        If Renriren.Controls.AppGlobalsModule.AppLicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.Cynorel Then
            Dim shipName As String = AppSettings.CynorelShipName
            Dim shipIMO As String = AppSettings.CynorelIMO
            swGasProCVal = AppSettings.CynorelLocation
            serialVal = shipName.PadRight(25) & shipIMO.PadRight(25)
            valsReport.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("DeviceSerial2", serialVal, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Str))
            valsReport.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("DeviceFirmware2", swGasProCVal, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Str))
        End If

        dbc.WriteValuesToTable("Reports", valsReport, resultKey, True, "ID")
        For Each readWriteObject As Renriren.Device.DatabaseComms.ReadWriteObject In valsReport
            strVer += readWriteObject.Value.ToString
        Next

        '''Read cal data.
        For idx As Integer = 0 To ActiveDevice.ChannelCount - 1

            Dim harm As Renriren.Device.Harmony = CType(ActiveDevice, Renriren.Device.Harmony)
            ' Containers are indexed by channel Index minus one, so channel indices are treated as
            ' 1-based.
            Dim ci As Renriren.Controls.CalDataContainer = Wizard.Data.DataContainers(harm.HarmonyChannelPhysical(idx).Index - 1)

            If Not ci Is Nothing Then
                ' A result of -1 combined with the retrieve option makes the code look up the
                ' latest stored calibration for this serial, gas and due time. It copies the four
                ' returned values in order and marks the container Result 0.
                If (ci.Result = -1) AndAlso chkRetrieve.Checked Then
                    '''Retrieve the latest calibration.
                    Dim retVals As List(Of Single) = dbc.GetLatestSensorCalibration(ActiveDevice.Serial, ci.GasName, CInt(Renriren.Device.AppGlobals.CalcSecs(ci.CalDue)))
                    If retVals.Count > 0 Then
                        ci.CalLevel = retVals(0)
                        ci.PreCal = retVals(1)
                        ci.PostCal = retVals(2)
                        ci.CrossCalLevel = retVals(3)
                        ci.Result = 0
                    End If
                End If

                ' The ReportKey is added before the write and before the CRC text is built, so the
                ' key is part of the verified content.
                valsChan = ci.GetReadWriteCollection
                valsChan.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("ReportKey", resultKey, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int))
                dbc.WriteValuesToTable(ci.TableName, valsChan, chanResultKey, True, "ID")

                For Each readWriteObject As Renriren.Device.DatabaseComms.ReadWriteObject In valsChan
                    ' A value whose ToString throws is left out of the CRC text instead of
                    ' stopping the report.
                    Try
                        strVer += readWriteObject.Value.ToString
                    Catch ex As Exception
                    End Try
                Next

            End If
        Next

        ' The CRC is taken over the ASCII bytes of the joined values. It is written to the same
        ' Reports key with the flag set to False, where the earlier writes passed True.
        ver = Renriren.Device.AppGlobals.GetCRC(System.Text.Encoding.ASCII.GetBytes(strVer))
        valsVerify.Add(New Renriren.Device.DatabaseComms.ReadWriteObject("Verify", ver, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int))
        dbc.WriteValuesToTable("Reports", valsVerify, resultKey, False, "ID")

        'Used by certificate generator
        Dim reportInfo As New Renriren.Device.UserDatabaseComms.ReportInfo
        reportInfo.Serial = ActiveDevice.Serial
        reportInfo.Type = ActiveDevice.Type
        reportInfo.Firmware = ActiveDevice.Version
        reportInfo.Report = 2
        reportInfo.Created = Date.Now
        reportInfo.Serial2 = serialVal
        reportInfo.Type2 = Nothing
        reportInfo.Firmware2 = swGasProCVal
        reportInfo.Key = resultKey
        Wizard.Data.ReportInfo = reportInfo

    End Sub

#End Region

#Region "General"

    Private Sub SizeInit()
        ' On screens shorter than 800 pixels, the top and bottom padding of the info label drop
        ' from 75/50 to 25/20.
        Dim smallScreen As Boolean = (MainForm.Height < 800)
        lblInfo.Padding = If(smallScreen, New Padding(20, 25, 20, 20), New Padding(20, 75, 20, 50))
    End Sub

#End Region

#Region "Dev time set"

    Private Enum CalDueMode
        Normal
        Maintain
        Custom
    End Enum
    ''' <summary>
    ''' Copied from the controls on the UI thread in btnNext_Click, so the background worker does
    ''' not read WinForms controls itself.
    ''' </summary>
    Private Mode As CalDueMode
    Private CustomDate As Date

    ''' <summary>
    ''' Runs on a background thread. e.Result stays False unless every due-date write succeeds and
    ''' the user-cal process state is set to 1. The first failed write exits at once, so later
    ''' channels are not written.
    ''' </summary>
    Private Sub bgwCalDue_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCalDue.DoWork

        e.Result = False '''Default to error on write.

        Dim harm As Renriren.Device.Harmony = CType(ActiveDevice, Renriren.Device.Harmony)
        For idx As Integer = 0 To harm.ChannelCount - 1
            Dim chan As Renriren.Device.HarmonyChannel = harm.HarmonyChannelPhysical(idx)
            Dim cal As Object = Nothing

            cal = Array.Find(Wizard.Data.SensorCals, Function(x) ((Not x Is Nothing) AndAlso (x.Index = chan.Index)))

            If Not cal Is Nothing Then
                ' For a passed sensor, Normal re-reads the channel from the device, Maintain
                ' writes the fixed date 1/1/1970, and Custom writes the chosen date. A failed
                ' sensor gets today.
                If cal.CalResult = Renriren.Device.Harmony.CAL_RESULT.CalPassed Then
                    Select Case Mode
                        Case CalDueMode.Normal
                            If Not chan.ReadFromDevice Then Exit Sub
                        Case CalDueMode.Maintain
                            If Not ActiveDevice.SetCalDueDate(chan.Index, #1/1/1970#) Then Exit Sub
                        Case CalDueMode.Custom
                            If Not ActiveDevice.SetCalDueDate(chan.Index, CustomDate) Then Exit Sub
                    End Select
                Else
                    If Not ActiveDevice.SetCalDueDate(chan.Index, Now) Then Exit Sub
                End If

                ' Refreshes the wizard's container from the channel's due date, so the report
                ' built afterwards uses the written value.
                Wizard.Data.DataContainers(chan.Index - 1).CalDue = Renriren.Device.AppGlobals.CalcDate(CType(chan, Renriren.Device.Channel).CalDueDate)

            End If

        Next

        If ActiveDevice.SetProcessState(Renriren.Device.FeatureType.UserCal, 1) Then
            e.Result = True
        End If

    End Sub

    Private Sub bgwCalDue_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCalDue.RunWorkerCompleted

        LockHomeButton(False)

        ' A thrown exception or a False result counts as a failed write. The Next button then
        ' becomes Retry, and pressing it reruns the whole write for every tested channel.
        If e.Error Is Nothing AndAlso CType(e.Result, Boolean) = True Then
            CreateCalReport()
            OnNextPage()
        Else
            CrowconMessageBox(LoadStr("WriteFailed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            btnNext.Text = LoadStr("Retry")
            btnNext.Enabled = True
        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Mode = If(radDefault.Checked, CalDueMode.Normal, If(radMaintain.Checked, CalDueMode.Maintain, CalDueMode.Custom))
        CustomDate = dtpCustom.Value

        ' Disabling the button and checking IsBusy stop a second worker run from starting while
        ' one is in progress.
        btnNext.Enabled = False

        If Not bgwCalDue.IsBusy Then bgwCalDue.RunWorkerAsync()

    End Sub

    Private Sub swpCalDueDates_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SizeInit()
    End Sub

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
    ''' Shows the due date each passed sensor will get under the selected option. Normal gives today
    ''' plus the channel's CalInterval days, so an interval of 180 gives the date 180 days from now.
    ''' Maintain gives the channel's current due date, and Custom gives the picker date. Rows for
    ''' failed or untested sensors are not touched.
    ''' </summary>
    Private Sub UpdateDates()
        Dim harm As Renriren.Device.Harmony = CType(ActiveDevice, Renriren.Device.Harmony)
        For idx As Integer = 0 To harm.ChannelCount - 1
            Dim chan As Renriren.Device.HarmonyChannel = harm.HarmonyChannelPhysical(idx)

            Dim gotSensor As Boolean = (Not chan Is Nothing) AndAlso (chan.SensorID <> 0)
            ' The sensor check here is stricter than in Init, because it also requires a bay whose
            ' sensor type is not None.
            If gotSensor Then gotSensor = Not chan.Bay Is Nothing
            If gotSensor Then gotSensor = chan.HarmonyBay.SensorType <> Renriren.Device.Harmony.BAY_SENSOR_TYPE.None

            Dim cal As Object = Nothing
            If gotSensor Then cal = Array.Find(Wizard.Data.SensorCals, Function(x) ((Not x Is Nothing) AndAlso (x.Index = chan.Index)))
            Dim tested As Boolean = Not cal Is Nothing

            If gotSensor Then
                If tested AndAlso cal.CalResult = Renriren.Device.Harmony.CAL_RESULT.CalPassed Then
                    ' Comparing True with each Checked value picks the first option that is
                    ' selected.
                    Dim choice As Boolean = True
                    If choice = radDefault.Checked Then
                        lblDue(idx + 1).Text = Now.AddDays(chan.CalInterval).ToString("dd/MMM/yyyy")
                    ElseIf choice = radMaintain.Checked Then
                        lblDue(idx + 1).Text = Renriren.Device.AppGlobals.CalcDate(CType(chan, Renriren.Device.Channel).CalDueDate).ToString("dd/MMM/yyyy")
                    ElseIf choice = radCustom.Checked Then
                        lblDue(idx + 1).Text = dtpCustom.Value.ToString("dd/MMM/yyyy")
                    End If
                End If
            End If

        Next

    End Sub

#End Region

End Class
