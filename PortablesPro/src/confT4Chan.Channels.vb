' Binds the four gas channels of a T4 device's Harmony data to a grid of per-channel controls,
' with columns 1 to 4 matching Harmony.Channels and Harmony.Bays at index minus one. Init hides
' every column, then InitChannelData fills and shows each channel according to its bay's sensor
' type. BayChange and the gas combo handler reshape a column at run time, and ToDataStructure
' writes the visible columns back to the channels. IsInit and bSuppressGasCombo are shared flags
' that stop drawing and gas-default loading from firing while the form is being built.
Imports Renriren.Device
Imports Renriren.Controls
Imports BAYTYPE = Renriren.Device.Device.Harmony.BAYTYPE


Partial Public Class confT4Chan
    Inherits ConfigSection

    ''' <summary>
    ''' Each of these indexed properties maps channel numbers 1 to 4 onto the designer controls of
    ''' one column, so loops can address a control by channel; any other index yields Nothing.
    ''' </summary>
    Private ReadOnly Property nudOneLevel(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then Return nudOne1
            If idx = 2 Then Return nudOne2
            If idx = 3 Then Return nudOne3
            If idx = 4 Then Return nudOne4
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property cmbOneDirection(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            If idx = 1 Then Return cmbOneDir1
            If idx = 2 Then Return cmbOneDir2
            If idx = 3 Then Return cmbOneDir3
            If idx = 4 Then Return cmbOneDir4
            Return Nothing
        End Get
    End Property


    Private ReadOnly Property cmbOneLatching(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            If idx = 1 Then Return cmbOneLatch1
            If idx = 2 Then Return cmbOneLatch2
            If idx = 3 Then Return cmbOneLatch3
            If idx = 4 Then Return cmbOneLatch4
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property nudTwoLevel(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then Return nudTwo1
            If idx = 2 Then Return nudTwo2
            If idx = 3 Then Return nudTwo3
            If idx = 4 Then Return nudTwo4
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property cmbTwoDirection(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            If idx = 1 Then Return cmbTwoDir1
            If idx = 2 Then Return cmbTwoDir2
            If idx = 3 Then Return cmbTwoDir3
            If idx = 4 Then Return cmbTwoDir4
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property nudShort(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then Return nudShort1
            If idx = 2 Then Return nudShort2
            If idx = 3 Then Return nudShort3
            If idx = 4 Then Return nudShort4
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property nudLong(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then Return nudLong1
            If idx = 2 Then Return nudLong2
            If idx = 3 Then Return nudLong3
            If idx = 4 Then Return nudLong4
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Sets IsInit before base initialisation, so that the gas handler and BayChange skip their
    ''' SuspendDrawing/ResumeDrawing calls while controls are filled.
    ''' </summary>
    Public Overrides Sub Init()

        ' need to do this so that miniT vis is overridden correctly
        IsInit = True

        MyBase.Init()

        'ensure gas database is present
        If Harmony.GasDBComms.Exists = False Then
            CrowconMessageBox("T4 Database missing", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If

        ' The correction factor list takes its entries from the SGX table or the 4P75 table,
        ' chosen by the sensor type of HarmonyBay(3), and ends with a "Custom" entry; a carbon
        ' sensor there leaves the list empty and disabled.
        cmbFactor.Items.Clear()
        If Not Harmony.HarmonyBay(3).SensorType = BAYTYPE.BAYTYPE_CARBON Then
            If Harmony.HarmonyBay(3).SensorType = BAYTYPE.BAYTYPE_IR_SGX Then
                For Each k As Single In T4.CorrectionFactorsSGX.Keys
                    cmbFactor.AddItem(T4.CorrectionFactorsSGX(k), k)
                Next
            Else
                For Each k As Single In T4.CorrectionFactors4P75.Keys
                    cmbFactor.AddItem(T4.CorrectionFactors4P75(k), k)
                Next
            End If
            cmbFactor.Items.Add(LoadStr("Custom"))
        Else
            cmbFactor.Enabled = False
        End If

        lblCalInterval.Suffix = " (" & LoadStr("UnitDays") & ")"

        InitStrings()

        ' Every column is first collapsed as BAYTYPE_NONE, so a channel missing from
        ' Harmony.Channels stays hidden; InitChannelData then shows each channel present according
        ' to its bay type.
        For i As Integer = 1 To 4
            InitVisible(i, BAYTYPE.BAYTYPE_NONE)
            Me(i).Suffix = " " & i.ToString
            Me(i).LoadString()
            lblAlarmChan(i).Suffix = " " & i.ToString
            lblAlarmChan(i).LoadString()
        Next

        For Each chan As HarmonyChannel In Harmony.Channels
            InitChannelData(chan.Index)
        Next

        SetLabels()
        IsInit = False

        ' Runs only after IsInit is cleared, so the changed-state colouring and fonts are applied
        ' once to the fully loaded controls.
        ChildItemChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows the whole section only if at least one bay has a sensor, and shows the
    ''' time-weighted-average labels for the same infrared, toxic and H2 types that InitVisible uses
    ''' to show the short and long boxes.
    ''' </summary>
    Private Sub SetLabels()
        Dim bHasGas As Boolean = False
        Dim bHasTox As Boolean = False
        For Each b As HarmonyBay In Harmony.Bays
            If b.SensorType <> BAYTYPE.BAYTYPE_NONE Then bHasGas = True
            If b.SensorType = BAYTYPE.BAYTYPE_INFRARED Then bHasTox = True
            If b.SensorType = BAYTYPE.BAYTYPE_TOX Then bHasTox = True
            If b.SensorType = BAYTYPE.BAYTYPE_H2 Then bHasTox = True
        Next

        lblDefaultCal.Visible = False
        lblTWA.Visible = bHasTox
        lblShort.Visible = bHasTox
        lblLong.Visible = bHasTox

        MyBase.Visible = bHasGas
    End Sub

    ''' <summary>
    ''' The gas unit comes from the text resource named by Harmony.Unit(idx) and goes to every level
    ''' box of the channel; the calibration interval box always shows days.
    ''' </summary>
    Private Sub SetUnits(ByVal idx As Integer)
        Dim u As String = LoadStr(Harmony.Unit(idx))

        nudOneLevel(idx).UnitString = u
        nudTwoLevel(idx).UnitString = u
        nudCalLevel(idx).UnitString = u

        nudLong(idx).UnitString = u
        nudShort(idx).UnitString = u

        nudThreshold(idx).UnitString = u

        nudCalInterval(idx).UnitString = LoadStr("UnitDays")
    End Sub


    ''' <summary>
    ''' Item order is the stored encoding: ToDataStructure writes SelectedIndex directly, so
    ''' Falling=0, Rising=1, LatchingNon=0 and Latched=1; reordering these Add calls would change
    ''' the values saved to the device.
    ''' </summary>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        LoadString()
        For j As Integer = 1 To 4
            cmbOneDirection(j).Items.Clear()
            cmbOneDirection(j).Items.Add(LoadStr("Falling"))
            cmbOneDirection(j).Items.Add(LoadStr("Rising"))
            cmbOneLatching(j).Items.Clear()
            cmbOneLatching(j).Items.Add(LoadStr("LatchingNon"))
            cmbOneLatching(j).Items.Add(LoadStr("Latched"))
            cmbTwoDirection(j).Items.Clear()
            cmbTwoDirection(j).Items.Add(LoadStr("Falling"))
            cmbTwoDirection(j).Items.Add(LoadStr("Rising"))
        Next
    End Sub

    ''' <summary>
    ''' Only visible columns, meaning channels whose bay has a sensor, are written back; hidden
    ''' channels keep their existing data. The PID correction factor is written only for channel 4.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        For i As Integer = 1 To 4
            Dim chan As HarmonyChannel = Harmony.Channels(i - 1)
            If cmbGas(i).Visible Then
                ' With no gas selected the previous SensorID is kept, while the other fields are
                ' still overwritten from the boxes.
                If cmbGas(i).SelectedItem IsNot Nothing Then CType(chan, Channel).SensorID = CType(cmbGas(i).SelectedItem, ComboGasItem).ID
                chan.LogThreshold = nudThreshold(i).Value
                chan.CalInterval = nudCalInterval(i).Value
                CType(chan, Channel).Alarm1Level = nudOneLevel(i).Value
                CType(chan, Channel).Alarm1Type = cmbOneDirection(i).SelectedIndex
                CType(chan, Channel).Alarm1Latching = cmbOneLatching(i).SelectedIndex
                CType(chan, Channel).Alarm2Level = nudTwoLevel(i).Value
                CType(chan, Channel).Alarm2Type = cmbTwoDirection(i).SelectedIndex
                CType(chan, Channel).STWA = nudShort(i).Value
                CType(chan, Channel).LTWA = nudLong(i).Value
                If i = 4 Then chan.PIDCorrectionFactor = CSng(nudFactor4.Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads one channel into its column. Threshold and alarm boxes are limited to 0..Range with
    ''' the channel's RequiredDP decimals, TWA boxes have no upper limit, and the calibration
    ''' interval is 1 to 730 whole days.
    ''' </summary>
    Private Sub InitChannelData(ByVal idx As Integer)
        '#### data loading
        Dim chan As HarmonyChannel = Harmony.Channels(idx - 1)
        Dim bay As HarmonyBay = Harmony.Bays(idx - 1)
        Dim rdp As Integer = CType(chan, Channel).RequiredDP

        SetUnits(idx)

        Me.nudThreshold(idx).Setup(rdp, 0, CType(chan, Channel).Range)
        nudOneLevel(idx).Setup(rdp, 0, CType(chan, Channel).Range)
        nudTwoLevel(idx).Setup(rdp, 0, CType(chan, Channel).Range)

        nudShort(idx).Setup(rdp, 0, Decimal.MaxValue)
        nudLong(idx).Setup(rdp, 0, Decimal.MaxValue)

        nudCalInterval(idx).Setup(0, 1, 2 * 365)

        InitGasCombo(idx, bay.SensorType, CType(chan, Channel).SensorID)
        InitVisible(idx, bay.SensorType)

        ' For example, a Range of 100 with RequiredDP 1 reads "0 - 100.0" followed by the unit
        ' text.
        txtRange(idx).InitValue("0 - " & CType(chan, Channel).Range.ToString("N" & rdp.ToString) & " " & LoadStr(Harmony.Unit(idx)), Nothing)

        '#### Alarms
        nudThreshold(idx).InitValue(chan.LogThreshold, 0)

        nudOneLevel(idx).InitValue(CType(chan, Channel).Alarm1Level, 0)
        cmbOneDirection(idx).InitValue(CType(chan, Channel).Alarm1Type, 0)
        ' Any positive stored latching value shows as Latched (index 1); zero or negative values
        ' show as non-latching.
        cmbOneLatching(idx).InitValue(If(CType(chan, Channel).Alarm1Latching > 0, 1, 0), 0)

        nudTwoLevel(idx).InitValue(CType(chan, Channel).Alarm2Level, 0)
        cmbTwoDirection(idx).InitValue(CType(chan, Channel).Alarm2Type, 0)

        nudShort(idx).InitValue(CType(chan, Channel).STWA, 0)
        nudLong(idx).InitValue(CType(chan, Channel).LTWA, 0)

        ' The 180 passed here matches the 180-day value used by ClearChannel and by the gas
        ' handler when the characterisation has no CalInterval.
        nudCalInterval(idx).InitValue(chan.CalInterval, 180)

        ' With a carbon sensor in HarmonyBay(3), the factor box is forced to 1.0. It is disabled
        ' on every call, not only for channel 4.
        If Not Harmony.HarmonyBay(3).SensorType = BAYTYPE.BAYTYPE_CARBON Then
            If idx = 4 Then
                nudFactor4.InitValue(chan.PIDCorrectionFactor, 1)
            End If
        Else
            If idx = 4 Then
                nudFactor4.Value = 1.0
            End If
            nudFactor4.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' IR_SGX is handled as IR. The alarm direction combos can be changed only for 4P75 or SGX bays
    ''' under an advanced or higher licence, and the calibration level box is always hidden.
    ''' </summary>
    Private Sub InitVisible(ByVal idx As Integer, ByVal type As BAYTYPE)
        If idx < 1 Or idx > 4 Then Exit Sub
        If type = BAYTYPE.BAYTYPE_IR_SGX Then
            type = BAYTYPE.BAYTYPE_IR
        End If
        Dim bVisible As Boolean = (Not type = BAYTYPE.BAYTYPE_NONE)
        Dim toxic As Boolean = (type = BAYTYPE.BAYTYPE_INFRARED Or type = BAYTYPE.BAYTYPE_TOX Or type = BAYTYPE.BAYTYPE_H2)
        Dim kfactor As Boolean = (type = BAYTYPE.BAYTYPE_4P75 Or type = BAYTYPE.BAYTYPE_SGX)
        cmbOneDirection(idx).Enabled = kfactor And AppGlobalsModule.LicenseManager.Type >= LicenseManager.Types.advanced
        cmbTwoDirection(idx).Enabled = kfactor And AppGlobalsModule.LicenseManager.Type >= LicenseManager.Types.advanced

        Me(idx).Visible = bVisible

        Me.cmbGas(idx).Visible = bVisible
        Me.txtRange(idx).Visible = bVisible
        nudThreshold(idx).Visible = bVisible
        Me.nudCalLevel(idx).Visible = False
        lblAlarmChan(idx).Visible = bVisible
        nudOneLevel(idx).Visible = bVisible
        cmbOneDirection(idx).Visible = bVisible
        cmbOneLatching(idx).Visible = bVisible
        nudTwoLevel(idx).Visible = bVisible
        cmbTwoDirection(idx).Visible = bVisible
        nudShort(idx).Visible = toxic
        nudLong(idx).Visible = toxic
        nudCalInterval(idx).Visible = bVisible


        If idx = 4 Then
            nudFactor4.Visible = bVisible
            lblCorrection.Visible = bVisible
            lblGas.Visible = bVisible
        End If

        ' A hidden channel has its column width set to 0 in all four tables, so the remaining
        ' channels close up. Column index idx is used, which leaves column 0 unchanged.
        tlpGas.ColumnStyles(idx).Width = If(bVisible, 100, 0)
        tlpGrpGas.ColumnStyles(idx).Width = If(bVisible, 100, 0)
        tlpAlarm.ColumnStyles(idx).Width = If(bVisible, 100, 0)
        tlpGrpAlarm.ColumnStyles(idx).Width = If(bVisible, 100, 0)

        ' Recomputes the section labels and size after each visibility change, because a bay
        ' change can show or hide the whole section.
        SetLabels()
        MyBase.CalculateSize()
    End Sub

    ''' <summary>
    ''' Rebuilds the gas list for one channel from the characterisation list for its bay type, and
    ''' reselects the entry whose ID equals value, or index -1 if none does.
    ''' </summary>
    Private Sub InitGasCombo(ByVal idx As Integer, ByVal type As BAYTYPE, Optional ByVal value As Integer = 0)
        If idx < 1 Or idx > 4 Then Exit Sub

        ' Blocks cmbGas_SelectedIndexChanged while the list is cleared and refilled, so rebuilding
        ' does not overwrite the loaded alarm values with defaults.
        bSuppressGasCombo = True

        cmbGas(idx).Items.Clear()
        If type = BAYTYPE.BAYTYPE_IR_SGX Then
            type = BAYTYPE.BAYTYPE_IR
        End If
        If type = BAYTYPE.BAYTYPE_NONE Then
            ClearChannel(idx)
        Else
            Dim l As List(Of GasDatabaseComms.GasItem) = Harmony.GasDBComms.GetCharacterisationList(type)
            For Each item As GasDatabaseComms.GasItem In l
                Dim s As String = item.Name.ToUpper
                Select Case idx
                    Case 1
                        ' Channel 1 offers only gases whose names start with H2S, and channel 3
                        ' only those starting with CO, which also matches names such as CO2.
                        ' Channels 2 and 4 list every gas of the type.
                        If Not s.StartsWith("H2S") Then Continue For
                    Case 3
                        If Not s.StartsWith("CO") Then Continue For
                End Select
                cmbGas(idx).Items.Add(New ComboGasItem() With {.Text = item.Name, .ID = item.ID})
            Next

            Dim curidx As Integer = -1
            For Each it As ComboGasItem In cmbGas(idx).Items
                If it.ID = value Then
                    curidx = cmbGas(idx).Items.IndexOf(it)
                    Exit For
                End If
            Next

            cmbGas(idx).InitValue(curidx, 0)
        End If

        bSuppressGasCombo = False
    End Sub

    ''' <summary>
    ''' Resets a channel with no sensor to neutral values: no gas, empty range, 180-day interval,
    ''' zero levels, first combo entries and a factor of 1 on channel 4.
    ''' </summary>
    Private Sub ClearChannel(ByVal idx As Integer)
        cmbGas(idx).SelectedIndex = -1
        txtRange(idx).Text = ""
        nudCalInterval(idx).Value = 180
        nudThreshold(idx).Value = 0
        nudOneLevel(idx).Value = 0
        cmbOneDirection(idx).SelectedIndex = 0
        cmbOneLatching(idx).SelectedIndex = 0
        nudTwoLevel(idx).Value = 0
        cmbTwoDirection(idx).SelectedIndex = 0
        nudShort(idx).Value = 0
        nudLong(idx).Value = 0
        If idx = 4 Then
            nudFactor4.Value = 1
        End If
    End Sub

    ''' <summary>
    ''' Records the new sensor type in the bay data before rebuilding, because InitVisible and
    ''' InitGasCombo work from the type passed in. Value 0 means no previous sensor is reselected
    ''' unless a gas has ID 0.
    ''' </summary>
    Public Sub BayChange(ByVal idx As Integer, ByVal type As BAYTYPE)
        If Harmony Is Nothing Then Return
        CType(Harmony.Bays(idx - 1), HarmonyBay).SensorType = type
        InitVisible(idx, type)
        InitGasCombo(idx, type, 0)
        If Not IsInit Then ResumeDrawing()
    End Sub

    Private Sub cmbGas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGas1.SelectedIndexChanged, cmbGas2.SelectedIndexChanged, cmbGas3.SelectedIndexChanged, cmbGas4.SelectedIndexChanged

        ' Choosing a gas reloads its range, units and decimals from the gas database. The alarm
        ' values are reset to those of a freshly defaulted T4 at the same channel position, not
        ' values specific to the gas.
        If bSuppressGasCombo Then Exit Sub

        Dim defT4 As New T4
        defT4.LoadDefaults()

        Dim idx As Integer = 0

        Select Case True
            Case sender Is cmbGas1 : idx = 1
            Case sender Is cmbGas2 : idx = 2
            Case sender Is cmbGas3 : idx = 3
            Case sender Is cmbGas4 : idx = 4
        End Select

        If Not cmbGas(idx).Visible Then Exit Sub
        If Not IsInit Then MyBase.SuspendDrawing(Nothing)
        Dim cgi As ComboGasItem = cmbGas(idx).SelectedItem

        'Load the details from the charfile
        Dim dt As DataTable = Harmony.GasDBComms.GetCharacterisation(cgi.ID)
        Dim cf As New Dictionary(Of String, Object)

        For Each c As DataColumn In dt.Columns
            ' Only the first row of the characterisation table is read; each of its columns
            ' becomes a dictionary entry keyed by column name.
            cf.Add(c.ColumnName, dt.Rows(0)(c.ColumnName))
        Next

        Dim r As Single = CSng(cf("Range"))
        Dim dp As Integer = 0
        ' Decimal places follow the range: 0.5 gives 3, 5 gives 2, 25 gives 1, and 100 or more
        ' keeps 0.
        Select Case r
            Case Is < 1 : dp = 3
            Case Is < 10 : dp = 2
            Case Is < 100 : dp = 1
        End Select

        Dim u As String = ""
        Select Case cf("DisplayUnits")
            Case 0 : u = LoadStr("UnitPPM")
            Case 1 : u = LoadStr("UnitPercentVol")
            Case 2 : u = LoadStr("UnitPercentLEL")
        End Select

        txtRange(idx).Text = "0 - " & r.ToString("N" & dp.ToString) & " " & u

        Dim calint As Integer = If(cf.ContainsKey("CalInterval"), cf("CalInterval"), 180)
        ' The same conversion as in LoadConfig is applied here: a CalInterval of 2592000 becomes
        ' 30 days, while 180 is used as days unchanged.
        nudCalInterval(idx).Value = If(calint > 720, calint / (24 * 60 * 60), calint)

        ' The level boxes are given the new range limits before the default values are set, so the
        ' defaults are held within 0..Range at the new precision.
        nudThreshold(idx).Setup(dp, 0, r)
        nudOneLevel(idx).Setup(dp, 0, r)
        nudTwoLevel(idx).Setup(dp, 0, r)
        ' The TWA boxes are reconfigured only when visible, meaning for toxic-type bays, so hidden
        ' boxes keep their previous settings.
        If nudShort(idx).Visible Then nudShort(idx).Setup(dp, 0, Decimal.MaxValue)
        If nudLong(idx).Visible Then nudLong(idx).Setup(dp, 0, Decimal.MaxValue)

        nudOneLevel(idx).Value = defT4.HarmonyChannel(idx - 1).Alarm1Level
        cmbOneDirection(idx).SelectedIndex = defT4.HarmonyChannel(idx - 1).Alarm1Type
        cmbOneLatching(idx).SelectedIndex = defT4.HarmonyChannel(idx - 1).Alarm1Latching

        nudTwoLevel(idx).Value = defT4.HarmonyChannel(idx - 1).Alarm2Level
        cmbTwoDirection(idx).SelectedIndex = defT4.HarmonyChannel(idx - 1).Alarm2Type

        If nudShort(idx).Visible Then nudShort(idx).Value = defT4.HarmonyChannel(idx - 1).STWA
        If nudLong(idx).Visible Then nudLong(idx).Value = defT4.HarmonyChannel(idx - 1).LTWA

        nudThreshold(idx).Value = defT4.HarmonyChannel(idx - 1).LogThreshold
        If idx = 4 Then
            nudFactor4.Value = defT4.HarmonyChannel(idx - 1).PIDCorrectionFactor
        End If

        SetUnits(idx)

        If Not IsInit Then MyBase.ResumeDrawing()

    End Sub

    ''' <summary>
    ''' Copies the alarm settings of an existing device into the columns that already have a gas
    ''' with a nonzero ID selected. The gas selections themselves are left unchanged.
    ''' </summary>
    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        SuspendDrawing(Nothing)
        For idx As Integer = 1 To 4
            Dim chan As HarmonyChannel = CType(dev, T4).HarmonyChannel(idx - 1)
            Dim itm As Object = CType(cmbGas(idx).SelectedItem, ComboGasItem)
            If Not itm Is Nothing Then
                If Not (itm.ID = 0 Or chan Is Nothing) Then
                    nudThreshold(idx).Value = chan.LogThreshold
                    nudOneLevel(idx).Value = CType(chan, Channel).Alarm1Level
                    cmbOneDirection(idx).SelectedIndex = CType(chan, Channel).Alarm1Type
                    cmbOneLatching(idx).SelectedIndex = If(CType(chan, Channel).Alarm1Latching > 0, 1, 0)
                    nudTwoLevel(idx).Value = CType(chan, Channel).Alarm2Level
                    cmbTwoDirection(idx).SelectedIndex = CType(chan, Channel).Alarm2Type
                    nudShort(idx).Value = CType(chan, Channel).STWA
                    nudLong(idx).Value = CType(chan, Channel).LTWA
                    ' Values above the 730 day box maximum are seconds: a stored 7776000 shows
                    ' as 90 days.
                    nudCalInterval(idx).Value = If(chan.CalInterval > 2 * 365, chan.CalInterval / (24 * 60 * 60), chan.CalInterval)
                    If idx = 4 Then
                        nudFactor4.Value = chan.PIDCorrectionFactor
                    End If
                End If
            End If
        Next
        ResumeDrawing()
    End Sub

    ''' <summary>
    ''' A channel counts as changed if any of its controls reports IsChanged, or if no gas is
    ''' selected at all; the factor box is checked only for channel 4.
    ''' </summary>
    Private Function IsChannelChanged(ByVal i As Integer) As Boolean
        Dim bIsChanged As Boolean = False
        If cmbGas(i).SelectedIndex = -1 Then bIsChanged = True
        If cmbGas(i).IsChanged Then bIsChanged = True
        If nudCalInterval(i).IsChanged Then bIsChanged = True
        If nudThreshold(i).IsChanged Then bIsChanged = True
        If nudOneLevel(i).IsChanged Then bIsChanged = True
        If cmbOneDirection(i).IsChanged Then bIsChanged = True
        If cmbOneLatching(i).IsChanged Then bIsChanged = True
        If nudTwoLevel(i).IsChanged Then bIsChanged = True
        If cmbTwoDirection(i).IsChanged Then bIsChanged = True
        If nudShort(i).IsChanged Then bIsChanged = True
        If nudLong(i).IsChanged Then bIsChanged = True
        If i = 4 AndAlso nudFactor4.IsChanged Then bIsChanged = True
        Return bIsChanged
    End Function

    ''' <summary>
    ''' Marks each changed channel by giving its heading and alarm label the theme's Primary colour
    ''' and a bold font, then passes the event to the base class.
    ''' </summary>
    Protected Overrides Sub ChildItemChanged(ByVal sender As Object, ByVal e As EventArgs)
        For i As Integer = 1 To 4
            Dim bIsChanged As Boolean = IsChannelChanged(i)

            Me(i).ForeColor = If(bIsChanged, AppGlobalsModule.ActiveColourTheme.Primary, AppGlobalsModule.ActiveColourTheme.ForeGround)
            lblAlarmChan(i).ForeColor = If(bIsChanged, AppGlobalsModule.ActiveColourTheme.Primary, AppGlobalsModule.ActiveColourTheme.ForeGround)

            Dim st As FontStyle = If(bIsChanged, FontStyle.Bold, FontStyle.Regular)
            ' A new Font is created only when the style actually differs, so repeated change
            ' events do not allocate fonts for labels that are already correct.
            If Me(i).Font.Style <> st Then Me(i).Font = New Font(Me(i).Font, st)
            If lblAlarmChan(i).Font.Style <> st Then lblAlarmChan(i).Font = New Font(lblAlarmChan(i).Font, st)
        Next
        MyBase.ChildItemChanged(sender, e)
    End Sub


End Class
