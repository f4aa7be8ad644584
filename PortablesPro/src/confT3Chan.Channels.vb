' Binds up to four channels of a T3 device to rows of controls, with one designer control per
' setting and channel and an indexed property that picks it by channel number 1 to 4. Init builds
' the combo items, hides every channel, then loads each entry of TetraBase.Channels, which shows,
' fills and sizes the fitted ones before ChildItemChanged paints the change highlights. LoadConfig
' copies another device's fitted channels into the controls, and ToDataStructure writes the
' visible channels back into TetraBase.Channels. Combo indices are stored as they are, so the item
' order built in InitStrings is the encoding of the alarm type and latching fields.
Imports Renriren.Controls
Imports Renriren.Device

Partial Public Class confT3Chan
    Inherits ConfigSection

    ''' <summary>
    ''' Each indexed property below maps channel 1 to 4 onto its own control and returns Nothing for
    ''' any other number, so callers must stay in that range because the result is used at once
    ''' without a null check.
    ''' </summary>
    Private ReadOnly Property nudBumpHigh(idx As Integer) As NumericUpDown
        Get
            Dim ctl As NumericUpDown = Nothing
            If idx = 1 Then
                ctl = nudBumpHigh1
            ElseIf idx = 2 Then
                ctl = nudBumpHigh2
            ElseIf idx = 3 Then
                ctl = nudBumpHigh3
            ElseIf idx = 4 Then
                ctl = nudBumpHigh4
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property lblAlarmChan(idx As Integer) As Label
        Get
            Dim ctl As Label
            If idx = 1 Then
                ctl = lblAlarmChan1
            ElseIf idx = 2 Then
                ctl = lblAlarmChan2
            ElseIf idx = 3 Then
                ctl = lblAlarmChan3
            ElseIf idx = 4 Then
                ctl = lblAlarmChan4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property nudOneLevel(idx As Integer) As NumericUpDown
        Get
            Dim ctl As NumericUpDown
            If idx = 1 Then
                ctl = nudOne1
            ElseIf idx = 2 Then
                ctl = nudOne2
            ElseIf idx = 3 Then
                ctl = nudOne3
            ElseIf idx = 4 Then
                ctl = nudOne4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property cmbOneDirection(idx As Integer) As ComboBox
        Get
            Dim ctl As ComboBox
            If idx = 1 Then
                ctl = cmbOneDir1
            ElseIf idx = 2 Then
                ctl = cmbOneDir2
            ElseIf idx = 3 Then
                ctl = cmbOneDir3
            ElseIf idx = 4 Then
                ctl = cmbOneDir4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property cmbOneLatching(idx As Integer) As ComboBox
        Get
            Dim ctl As ComboBox
            If idx = 1 Then
                ctl = cmbOneLatch1
            ElseIf idx = 2 Then
                ctl = cmbOneLatch2
            ElseIf idx = 3 Then
                ctl = cmbOneLatch3
            ElseIf idx = 4 Then
                ctl = cmbOneLatch4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property cmbTwoLatching(idx As Integer) As ComboBox
        Get
            Dim ctl As ComboBox
            If idx = 1 Then
                ctl = cmbTwoLatch1
            ElseIf idx = 2 Then
                ctl = cmbTwoLatch2
            ElseIf idx = 3 Then
                ctl = cmbTwoLatch3
            ElseIf idx = 4 Then
                ctl = cmbTwoLatch4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property nudTwoLevel(idx As Integer) As NumericUpDown
        Get
            Dim ctl As NumericUpDown
            If idx = 1 Then
                ctl = nudTwo1
            ElseIf idx = 2 Then
                ctl = nudTwo2
            ElseIf idx = 3 Then
                ctl = nudTwo3
            ElseIf idx = 4 Then
                ctl = nudTwo4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property cmbTwoDirection(idx As Integer) As ComboBox
        Get
            Dim ctl As ComboBox
            If idx = 1 Then
                ctl = cmbTwoDir1
            ElseIf idx = 2 Then
                ctl = cmbTwoDir2
            ElseIf idx = 3 Then
                ctl = cmbTwoDir3
            ElseIf idx = 4 Then
                ctl = cmbTwoDir4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property nudShort(idx As Integer) As NumericUpDown
        Get
            Dim ctl As NumericUpDown
            If idx = 1 Then
                ctl = nudShort1
            ElseIf idx = 2 Then
                ctl = nudShort2
            ElseIf idx = 3 Then
                ctl = nudShort3
            ElseIf idx = 4 Then
                ctl = nudShort4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    Private ReadOnly Property nudLong(idx As Integer) As NumericUpDown
        Get
            Dim ctl As NumericUpDown
            If idx = 1 Then
                ctl = nudLong1
            ElseIf idx = 2 Then
                ctl = nudLong2
            ElseIf idx = 3 Then
                ctl = nudLong3
            ElseIf idx = 4 Then
                ctl = nudLong4
            Else
                ctl = Nothing
            End If
            Return ctl
        End Get
    End Property

    ''' <summary>
    ''' IsInit is held True for the whole setup and lowered before the final ChildItemChanged call,
    ''' so that call works out the highlights once, from the fully loaded values.
    ''' </summary>
    Public Overrides Sub Init()
        IsInit = True
        MyBase.Init()

        InitStrings()

        ' Every channel is first hidden as not fitted, so a channel with no entry in
        ' TetraBase.Channels stays hidden; the suffix turns each header into its numbered form,
        ' e.g. " 3" for channel 3.
        For i As Integer = 1 To 4
            InitVisible(i, TetraSensorType.TSNotFitted)

            Me(i).Suffix = $" {i}"
            Me(i).LoadString()

            lblAlarmChan(i).Suffix = $" {i}"
            lblAlarmChan(i).LoadString()
        Next

        ' chan.Index is treated as 1-based, because InitChannelData reads Channels(idx - 1); Index
        ' 1 reads Channels(0).
        For Each chan As TetraChannel In TetraBase.Channels
            InitChannelData(chan.Index)
        Next

        SetLabels()

        IsInit = False

        ChildItemChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Works out visibility from all channels at once. With sensor types NotFitted, Pump,
    ''' NotFitted, NotFitted, the bump label and all three TWA labels show; with all four NotFitted
    ''' the whole section is hidden.
    ''' </summary>
    Private Sub SetLabels()
        Dim initBump As Boolean = False
        Dim initSTWA As Boolean = False

        For Each chan As TetraChannel In TetraBase.Channels
            If chan.SensorType <> TetraSensorType.TSNotFitted Then initBump = True
            If chan.SensorType = TetraSensorType.TSPump Then initSTWA = True
        Next

        lblBumpEnable.Visible = initBump

        lblTWA.Visible = initSTWA
        lblShort.Visible = initSTWA
        lblLong.Visible = initSTWA

        Me.Visible = initBump
    End Sub

    ''' <summary>
    ''' The unit string comes from TetraBase.Unit(idx) passed through LoadStr, so every level,
    ''' threshold and bump control of one channel shows the same unit text.
    ''' </summary>
    Private Sub SetUnits(idx As Integer)
        Dim sUnit As String = LoadStr(TetraBase.Unit(idx))

        nudOneLevel(idx).UnitString = sUnit
        nudTwoLevel(idx).UnitString = sUnit

        nudThreshold(idx).UnitString = sUnit

        nudBumpHigh(idx).UnitString = sUnit
        nudBumpLow(idx).UnitString = sUnit

        nudLong(idx).UnitString = sUnit
        nudShort(idx).UnitString = sUnit

        nudThreshold(idx).UnitString = sUnit

    End Sub

    ''' <summary>
    ''' Item order sets the stored codes: direction index 0 is Falling and 1 is Rising, latching
    ''' index 0 is LatchingNon and 1 is Latched, and ToDataStructure writes these indices straight
    ''' into the channel.
    ''' </summary>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        LoadString()

        For i As Integer = 1 To 4
            ' Clearing first keeps a second call to InitStrings from appending a duplicate pair of
            ' items.
            cmbOneDirection(i).Items.Clear()
            cmbOneDirection(i).Items.Add(LoadStr("Falling"))
            cmbOneDirection(i).Items.Add(LoadStr("Rising"))

            cmbOneLatching(i).Items.Clear()
            cmbOneLatching(i).Items.Add(LoadStr("LatchingNon"))
            cmbOneLatching(i).Items.Add(LoadStr("Latched"))

            cmbTwoDirection(i).Items.Clear()
            cmbTwoDirection(i).Items.Add(LoadStr("Falling"))
            cmbTwoDirection(i).Items.Add(LoadStr("Rising"))

            cmbTwoLatching(i).Items.Clear()
            cmbTwoLatching(i).Items.Add(LoadStr("LatchingNon"))
            cmbTwoLatching(i).Items.Add(LoadStr("Latched"))
        Next
    End Sub

    ''' <summary>
    ''' Holds an ID with its display text; ToString returns Text so a combo box lists the text
    ''' rather than the type name.
    ''' </summary>
    Private Class ComboGasItem
        Public ID As Integer
        Public Text As String

        Public Overrides Function ToString() As String
            Return Text
        End Function

    End Class

    ''' <summary>
    ''' Channels(i - 1) pairs control row 1 with channel 0, up to row 4 with channel 3.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        For i As Integer = 1 To 4
            Dim chan As TetraChannel = TetraBase.Channels(i - 1)

            ' txtGas is visible only when InitVisible saw a fitted sensor, so hidden channels keep
            ' their existing values untouched.
            If txtGas(i).Visible Then
                chan.Name = txtGas(i).Text
                chan.Units = txtGasUnits(i).Text
                ' CSng narrows each control value to Single before it is stored on the channel.
                chan.Alarm1Level = CSng(nudOneLevel(i).Value)
                ' SelectedIndex is stored as it is, so a combo with no selection writes -1.
                chan.Alarm1Type = cmbOneDirection(i).SelectedIndex
                chan.Alarm1Latching = cmbOneLatching(i).SelectedIndex
                chan.Alarm2Level = CSng(nudTwoLevel(i).Value)
                chan.Alarm2Type = cmbTwoDirection(i).SelectedIndex
                chan.Alarm2Latching = cmbTwoLatching(i).SelectedIndex
                ' Both values are written even when the sensor is not a pump and their controls
                ' are hidden, so they carry whatever the controls last held.
                chan.STWA = CSng(nudShort(i).Value)
                chan.LTWA = CSng(nudLong(i).Value)

                chan.LoggingThreshold = CSng(nudThreshold(i).Value)

                chan.BumpLevelHigh = CSng(nudBumpHigh(i).Value)
                chan.BumpLevelLow = CSng(nudBumpLow(i).Value)
                chan.BumpEnable = chkCalEnable(i).Checked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Limits are set up before any value is loaded, and InitVisible runs after the units and
    ''' limits are in place.
    ''' </summary>
    Private Sub InitChannelData(idx As Integer)
        Dim tChan As TetraChannel = TetraBase.Channels(idx - 1)

        Dim DP As Integer = tChan.RequiredDP

        SetUnits(idx)

        ' Levels, threshold and bump values use the channel's RequiredDP and range from 0 to the
        ' channel's Range, while the two time values get Decimal.MaxValue as their upper argument.
        nudThreshold(idx).Setup(DP, 0, tChan.Range)
        nudOneLevel(idx).Setup(DP, 0, tChan.Range)
        nudTwoLevel(idx).Setup(DP, 0, tChan.Range)
        nudShort(idx).Setup(DP, 0, Decimal.MaxValue)
        nudLong(idx).Setup(DP, 0, Decimal.MaxValue)

        nudBumpHigh(idx).Setup(DP, 0, tChan.Range)
        nudBumpLow(idx).Setup(DP, 0, tChan.Range)

        txtGas(idx).InitValue(tChan.Name, Nothing)

        InitVisible(idx, tChan.SensorType)

        ' With Range 100 and RequiredDP 1 the format is "N1", giving text like "0 - 100.0"
        ' followed by the unit; a Range of 1000 formats with group separators under cultures that
        ' use them.
        txtRange(idx).InitValue("0 - " & tChan.Range.ToString("N" & DP.ToString) & " " & LoadStr(TetraBase.Unit(idx)), Nothing)

        nudOneLevel(idx).InitValue(tChan.Alarm1Level, 0D)
        cmbOneDirection(idx).InitValue(tChan.Alarm1Type, 0)
        ' Any positive stored latching value shows as Latched; a stored 3 displays as index 1 and
        ' ToDataStructure later writes it back as 1.
        cmbOneLatching(idx).InitValue(If(tChan.Alarm1Latching > 0, 1, 0), 0)

        cmbTwoLatching(idx).InitValue(If(tChan.Alarm2Latching > 0, 1, 0), 0)
        nudTwoLevel(idx).InitValue(tChan.Alarm2Level, 0D)
        cmbTwoDirection(idx).InitValue(tChan.Alarm2Type, 0)

        nudShort(idx).InitValue(tChan.STWA, 0D)
        nudLong(idx).InitValue(tChan.LTWA, 0D)

        nudBumpHigh(idx).InitValue(tChan.BumpLevelHigh, 0.0F)
        nudBumpLow(idx).InitValue(tChan.BumpLevelLow, 0.0F)
        chkCalEnable(idx).InitValue(tChan.BumpEnable, False)

        nudThreshold(idx).InitValue(tChan.LoggingThreshold, 0.0F)
        txtGasUnits(idx).InitValue(tChan.Units, Nothing)
    End Sub

    ''' <summary>
    ''' Numbers outside 1 to 4 return at once because the indexed properties have no control for
    ''' them.
    ''' </summary>
    Private Sub InitVisible(idx As Integer, type As TetraSensorType)
        If idx < 1 Or idx > 4 Then Return

        ' A fitted sensor shows its values; only a pump also shows the two time fields, and only a
        ' bump sensor can enable the direction combos.
        Dim showValues As Boolean = (type <> TetraSensorType.TSNotFitted)
        Dim showSTWA As Boolean = (type = TetraSensorType.TSPump)
        Dim showBumps As Boolean = (type = TetraSensorType.TSBump)

        ' Direction can be edited only for a bump sensor under a Pro licence or higher; for other
        ' types it stays visible but locked.
        cmbOneDirection(idx).Enabled = showBumps And LicenseManager.Type >= LicenceType.Pro
        cmbTwoDirection(idx).Enabled = showBumps And LicenseManager.Type >= LicenceType.Pro

        Me(idx).Visible = showValues
        txtGas(idx).Visible = showValues
        txtRange(idx).Visible = showValues
        nudThreshold(idx).Visible = showValues
        nudBumpHigh(idx).Visible = showValues
        nudBumpLow(idx).Visible = showValues
        lblAlarmChan(idx).Visible = showValues

        nudOneLevel(idx).Visible = showValues
        cmbOneDirection(idx).Visible = showValues
        cmbOneLatching(idx).Visible = showValues
        cmbTwoLatching(idx).Visible = showValues
        nudTwoLevel(idx).Visible = showValues
        cmbTwoDirection(idx).Visible = showValues

        nudShort(idx).Visible = showSTWA
        nudLong(idx).Visible = showSTWA
        txtGasUnits(idx).Visible = showValues

        ' Column idx holds channel idx in each of the four tables; a width of zero collapses the
        ' column of an unfitted channel.
        tlpGas.ColumnStyles(idx).Width = If(showValues, 100, 0)
        tlpGrpGas.ColumnStyles(idx).Width = If(showValues, 100, 0)
        tlpAlarm.ColumnStyles(idx).Width = If(showValues, 100, 0)
        tlpGrpAlarm.ColumnStyles(idx).Width = If(showValues, 100, 0)

        ' SetLabels rechecks every channel, since changing one channel may change whether the
        ' section and shared labels show.
        SetLabels()

        ' CalculateSize runs last so the section is sized with the columns just changed.
        MyBase.CalculateSize()
    End Sub

    ''' <summary>
    ''' Resets one row to empty text and zero values; SelectedIndex 0 selects Falling and
    ''' LatchingNon as built by InitStrings.
    ''' </summary>
    Private Sub ClearChannel(idx As Integer)
        txtGas(idx).Text = ""
        txtRange(idx).Text = ""
        txtGasUnits(idx).Text = ""

        nudThreshold(idx).Value = 0
        nudOneLevel(idx).Value = 0
        cmbOneDirection(idx).SelectedIndex = 0
        cmbOneLatching(idx).SelectedIndex = 0

        cmbTwoLatching(idx).SelectedIndex = 0
        nudTwoLevel(idx).Value = 0
        cmbTwoDirection(idx).SelectedIndex = 0

        nudShort(idx).Value = 0
        nudLong(idx).Value = 0
    End Sub

    Public Sub BayChange(idx As Integer, type As TetraSensorType)
    End Sub

    ''' <summary>
    ''' Drawing is suspended while up to four rows change at once and resumed after the loop.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Device)
        SuspendDrawing(Nothing)

        For i As Integer = 1 To 4
            With CType(CType(dev, T3).Channels(i - 1), TetraChannel)
                ' Only fitted channels are copied; rows for unfitted ones keep their current
                ' contents, and bump values, logging enable and range text are not touched here.
                If .SensorType <> TetraSensorType.TSNotFitted Then

                    nudThreshold(i).Value = .LoggingThreshold
                    txtGas(i).Text = .Name
                    nudOneLevel(i).Value = .Alarm1Level
                    cmbOneDirection(i).SelectedIndex = .Alarm1Type
                    ' Latching collapses to 0 or 1 the same way as in InitChannelData, so any
                    ' positive value shows as Latched.
                    cmbOneLatching(i).SelectedIndex = If(.Alarm1Latching > 0, 1, 0)
                    nudTwoLevel(i).Value = .Alarm2Level
                    cmbTwoDirection(i).SelectedIndex = .Alarm2Type
                    nudShort(i).Value = .STWA
                    nudLong(i).Value = .LTWA
                    cmbTwoLatching(i).SelectedIndex = If(.Alarm2Latching > 0, 1, 0)
                    txtGasUnits(i).Text = .Units
                End If
            End With
        Next
        ResumeDrawing()
    End Sub

    ''' <summary>
    ''' Every control of the row is checked with no early exit, and any single changed control marks
    ''' the channel as changed.
    ''' </summary>
    Private Function IsChannelChanged(i As Integer) As Boolean
        Dim result As Boolean = False

        If txtGas(i).IsChanged Then result = True
        If txtGasUnits(i).IsChanged Then result = True

        If nudThreshold(i).IsChanged Then result = True
        If nudOneLevel(i).IsChanged Then result = True
        If cmbOneDirection(i).IsChanged Then result = True
        If cmbOneLatching(i).IsChanged Then result = True

        If nudTwoLevel(i).IsChanged Then result = True
        If cmbTwoDirection(i).IsChanged Then result = True
        If cmbTwoLatching(i).IsChanged Then result = True

        If nudShort(i).IsChanged Then result = True
        If nudLong(i).IsChanged Then result = True

        If nudThreshold(i).IsChanged Then result = True

        If nudBumpHigh(i).IsChanged Then result = True
        If nudBumpLow(i).IsChanged Then result = True
        If chkCalEnable(i).IsChanged Then result = True

        Return result
    End Function

    ''' <summary>
    ''' Runs on every child edit and once at the end of Init, recolouring each channel header and
    ''' alarm label before the base handler runs.
    ''' </summary>
    Protected Overrides Sub ChildItemChanged(sender As Object, e As EventArgs)

        For i As Integer = 1 To 4
            Dim changed As Boolean = IsChannelChanged(i)

            ' Changed channels take the theme's Primary colour and unchanged ones the ForeGround
            ' colour.
            Me(i).ForeColor = If(changed, ActiveColourTheme.Primary, ActiveColourTheme.ForeGround)
            lblAlarmChan(i).ForeColor = If(changed, ActiveColourTheme.Primary, ActiveColourTheme.ForeGround)

            ' A new Font is built from the current one only when the style must change, so only
            ' the style changes and the family and size stay.
            Dim style As FontStyle = If(changed, FontStyle.Bold, FontStyle.Regular)
            If Me(i).Font.Style <> style Then Me(i).Font = New Font(Me(i).Font, style)
            If lblAlarmChan(i).Font.Style <> style Then lblAlarmChan(i).Font = New Font(lblAlarmChan(i).Font, style)
        Next

        ' The base handler runs after the highlights are set.
        MyBase.ChildItemChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Only an edit to the channel's gas name counts here; levels, alarms and bump settings do not.
    ''' </summary>
    Public Function IsCharacterisationChanged(i As Integer) As Boolean
        Return txtGas(i).IsChanged
    End Function

End Class
