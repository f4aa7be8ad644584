''' <summary>
''' Shows up to five alarm-setting columns, one for each sensor channel of the active device, and
''' writes the edited settings back to the channels. Init sets IsInit, fills the combo lists and
''' hides all five columns. For each channel that has a sensor, it then sets up ranges and units,
''' fetches default alarm values through a late-bound database lookup, and reveals that channel's
''' column. SetLabels hides the whole page when no bay has a sensor. On Next, the visible level
''' fields are checked for zero, the values are copied into the channel objects, and bgwWrite sends
''' them to the device in the background; its completion handler either moves to the next page or
''' offers a retry.
''' </summary>
Public Class swpAlarmLevels
    Inherits Renriren.Controls.ServiceWizardPage

    ''' <summary>
    ''' Set True at the start of Init and back to False at its end; if Init throws partway, it stays
    ''' True.
    ''' </summary>
    Public IsInit As Boolean = False

    Private ReadOnly Property Harmony As Renriren.Device.Harmony
        Get
            ' Reads the shared active device on every access, so it always reflects whichever
            ' device is current.
            Return AppGlobalsModule.ActiveDevice
        End Get
    End Property

    ''' <summary>
    ''' Maps a one-based column index to the designer control for that column; any index outside 1
    ''' to 5 returns Nothing, and the accessors below follow the same rule.
    ''' </summary>
    Private ReadOnly Property lblAlarmChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            If idx = 1 Then
                Return lblAlarmChan1
            ElseIf idx = 2 Then
                Return lblAlarmChan2
            ElseIf idx = 3 Then
                Return lblAlarmChan3
            ElseIf idx = 4 Then
                Return lblAlarmChan4
            ElseIf idx = 5 Then
                Return lblAlarmChan5
            End If
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property nudOneLevel(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then
                Return nudOne1
            ElseIf idx = 2 Then
                Return nudOne2
            ElseIf idx = 3 Then
                Return nudOne3
            ElseIf idx = 4 Then
                Return nudOne4
            ElseIf idx = 5 Then
                Return nudOne5
            End If
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property cmbOneDirection(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            If idx = 1 Then
                Return cmbOneDir1
            ElseIf idx = 2 Then
                Return cmbOneDir2
            ElseIf idx = 3 Then
                Return cmbOneDir3
            ElseIf idx = 4 Then
                Return cmbOneDir4
            ElseIf idx = 5 Then
                Return cmbOneDir5
            End If
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property cmbOneLatching(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            If idx = 1 Then
                Return cmbOneLatch1
            ElseIf idx = 2 Then
                Return cmbOneLatch2
            ElseIf idx = 3 Then
                Return cmbOneLatch3
            ElseIf idx = 4 Then
                Return cmbOneLatch4
            ElseIf idx = 5 Then
                Return cmbOneLatch5
            End If
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property nudTwoLevel(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then
                Return nudTwo1
            ElseIf idx = 2 Then
                Return nudTwo2
            ElseIf idx = 3 Then
                Return nudTwo3
            ElseIf idx = 4 Then
                Return nudTwo4
            ElseIf idx = 5 Then
                Return nudTwo5
            End If
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property cmbTwoDirection(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            If idx = 1 Then
                Return cmbTwoDir1
            ElseIf idx = 2 Then
                Return cmbTwoDir2
            ElseIf idx = 3 Then
                Return cmbTwoDir3
            ElseIf idx = 4 Then
                Return cmbTwoDir4
            ElseIf idx = 5 Then
                Return cmbTwoDir5
            End If
            Return Nothing
        End Get
    End Property


    Private ReadOnly Property nudShort(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then
                Return nudShort1
            ElseIf idx = 2 Then
                Return nudShort2
            ElseIf idx = 3 Then
                Return nudShort3
            ElseIf idx = 4 Then
                Return nudShort4
            ElseIf idx = 5 Then
                Return nudShort5
            End If
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property nudLong(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then
                Return nudLong1
            ElseIf idx = 2 Then
                Return nudLong2
            ElseIf idx = 3 Then
                Return nudLong3
            ElseIf idx = 4 Then
                Return nudLong4
            ElseIf idx = 5 Then
                Return nudLong5
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Passes straight through to lblInfo, so setting it changes the label immediately.
    ''' </summary>
    Public Property InfoText As String
        Get
            Return lblInfo.Text
        End Get
        Set(ByVal value As String)
            lblInfo.Text = value
        End Set
    End Property

    Public Sub New(ByVal wzd As Renriren.Controls.ServiceWizard)
        ' The wizard must reach the base class before InitializeComponent creates the child
        ' controls.
        MyBase.New(wzd)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


    Public Overrides Sub Init()
        IsInit = True
        MyBase.Init()

        InitStrings()

        ' All five columns are hidden first, so a column with no matching channel stays hidden
        ' after the loop below.
        For i = 1 To 5
            InitVisible(i, Renriren.Device.Harmony.BAYTYPE.None)
        Next


        ' Channels is zero-based and the columns are one-based: channel 1 reads Channels(0) and
        ' fills column 1.
        For channel = 1 To ActiveDevice.ChannelCount
            Dim chan As Renriren.Device.HarmonyChannel = ActiveDevice.Channels(channel - 1)
            InitChannelData(chan, channel)
        Next

        ' Runs after every channel is loaded, so the page's own visibility reflects all bays.
        SetLabels()

        IsInit = False

    End Sub

    ''' <summary>
    ''' The page is visible if any bay has a sensor. The TWA labels are visible only if some bay is
    ''' GeoL, Cat1st, Cat2nd or Cat3rd; PID bays do not count here.
    ''' </summary>
    Private Sub SetLabels()
        Dim visible As Boolean = False
        Dim visibleLongShort As Boolean = False
        For Each bay As Renriren.Device.HarmonyBay In ActiveDevice.Bays
            If bay.SensorType <> Renriren.Device.Harmony.BAYTYPE.None Then
                visible = True
            End If
            If bay.SensorType = Renriren.Device.Harmony.BAYTYPE.GeoL Then
                visibleLongShort = True
            End If
            If bay.SensorType = Renriren.Device.Harmony.BAYTYPE.Cat1st Then
                visibleLongShort = True
            End If
            If bay.SensorType = Renriren.Device.Harmony.BAYTYPE.Cat2nd Then
                visibleLongShort = True
            End If
            If bay.SensorType = Renriren.Device.Harmony.BAYTYPE.Cat3rd Then
                visibleLongShort = True
            End If
        Next
        lblTWA.Visible = visibleLongShort
        lblShort.Visible = visibleLongShort
        lblLong.Visible = visibleLongShort

        Me.Visible = visible

    End Sub

    ''' <summary>
    ''' Each list is cleared before it is filled, so repeated calls do not duplicate items. Item
    ''' order matters because btnNext stores SelectedIndex directly: Falling is 0 and Rising is 1.
    ''' For latching, LatchingNon is 0, Latched is 1 and LatchAccept is 2, and LatchAccept exists
    ''' only on Haven devices.
    ''' </summary>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        LoadString()

        For channel = 1 To 5
            cmbOneDirection(channel).Items.Clear()
            cmbOneDirection(channel).Items.Add(LoadStr("Falling"))
            cmbOneDirection(channel).Items.Add(LoadStr("Rising"))

            cmbOneLatching(channel).Items.Clear()
            cmbOneLatching(channel).Items.Add(LoadStr("LatchingNon"))
            cmbOneLatching(channel).Items.Add(LoadStr("Latched"))
            If ActiveDevice.Type = Renriren.Device.DeviceType.Haven Then
                cmbOneLatching(channel).Items.Add(LoadStr("LatchAccept"))
            End If

            cmbTwoDirection(channel).Items.Clear()
            cmbTwoDirection(channel).Items.Add(LoadStr("Falling")) ' 0
            cmbTwoDirection(channel).Items.Add(LoadStr("Rising"))  ' 1
        Next

    End Sub

    ''' <summary>
    ''' A Nothing channel leaves its column exactly as Init hid it.
    ''' </summary>
    Private Sub InitChannelData(ByVal chan As Renriren.Device.HarmonyChannel, ByVal idx As Integer)
        If chan Is Nothing Then Exit Sub
        Dim bay As Renriren.Device.HarmonyBay = chan.Bay
        Dim dp As Integer = chan.RequiredDP
        Dim strUnit As String = LoadStr(ActiveDevice.Unit(chan.Index))

        SetUnits(idx, strUnit)

        ' Both alarm levels are bounded by the channel's range, while the TWA fields have no
        ' practical upper bound; all four use the channel's required decimal places.
        nudOneLevel(idx).Setup(dp, 0, chan.Range)
        nudTwoLevel(idx).Setup(dp, 0, chan.Range)
        nudShort(idx).Setup(dp, 0, Decimal.MaxValue)
        nudLong(idx).Setup(dp, 0, Decimal.MaxValue)

        ' This is the same test btnNext uses to decide which channels it writes, so only columns
        ' filled here are ever saved.
        If bay Is Nothing OrElse bay.SensorType = Renriren.Device.Harmony.BAYTYPE.None OrElse chan.SensorID = 0 Then
            InitVisible(idx, Renriren.Device.Harmony.BAYTYPE.None)
        Else
            InitVisible(idx, bay.SensorType)
            ' For example, DisplayName "CH4", Range 100, RequiredDP 1 and DisplayUnits 2 give
            ' "CH4, 0-100.0 %LEL"; the "N" format also adds culture group separators to large
            ' ranges.
            lblAlarmChan(idx).Text = chan.DisplayName & ", 0-" & chan.Range.ToString("N" & chan.RequiredDP.ToString) & " " & GetUnit(chan.DisplayUnits)

            ' Declared As Object, so GetAlarms below is resolved at run time rather than checked
            ' at compile time.
            Dim h As Object = New Renriren.Device.HarmonyDatabaseComms(ActiveDevice.Type, Nothing, Nothing)
            Dim d As Renriren.Device.Harmony = ActiveDevice
            Dim hid As Renriren.Device.Harmony.IdentificationData = d.HarmonyIdentification
            Dim PartNumber As String
            ' On Haven devices the part code is the single fourth character of the part number,
            ' which therefore needs at least four characters; an empty part number uses "U".
            If ActiveDevice.Type = Renriren.Device.DeviceType.Haven Then
                If Not String.IsNullOrEmpty(hid.PartNumber) Then
                    PartNumber = hid.PartNumber.Substring(3, 1)
                Else
                    PartNumber = "U"
                End If
            Else
                If Not String.IsNullOrEmpty(hid.PartNumber) Then
                    ' Every segment from the third one onward overwrites PartNumber, so only the
                    ' last segment decides. For example, "P-Q-R-S" gives "S", while "P-Q-R-H2"
                    ' gives "U".
                    Dim pn() As String = hid.PartNumber.Split("-")
                    If pn.Length > 2 Then
                        For i = 2 To pn.Length - 1
                            If pn(i) <> "CRD" And pn(i) <> "H2" And pn(i) <> "V2" Then
                                PartNumber = pn(i)
                            Else
                                PartNumber = "U"
                            End If
                        Next
                    Else
                        PartNumber = "U"
                    End If
                Else
                    PartNumber = "U"
                End If
            End If
            Dim dt As DataTable = h.GetAlarms(chan.SensorID, PartNumber)

            ' Only the first row is used, so the lookup must return at least one row.
            Dim dr As DataRow = dt.Rows(0)
            ' Columns 8 to 14 of the row supply level one, direction one, latching one, level two,
            ' direction two, short TWA and long TWA, in that order.
            nudOneLevel(idx).InitValue(CDec(dr(8)), 0)
            cmbOneDirection(idx).InitValue(dr(9))  ' Magic numbers
            ' Alarm direction can be edited only for OBT1 and OBT bays; for other bays the
            ' database value is shown but locked.
            cmbOneDirection(idx).Enabled = (bay.SensorType = Renriren.Device.Harmony.BAYTYPE.OBT1 Or bay.SensorType = Renriren.Device.Harmony.BAYTYPE.OBT)
            cmbOneLatching(idx).InitValue(dr.ItemArray(10))
            nudTwoLevel(idx).InitValue(CDec(dr(11)), 0)
            ' Level two is disabled for Oxygen bays, and btnNext then skips the zero check for it.
            nudTwoLevel(idx).Enabled = (bay.SensorType <> Renriren.Device.Harmony.BAYTYPE.Oxygen)
            cmbTwoDirection(idx).InitValue(dr(12))  ' Magic numbers
            cmbTwoDirection(idx).Enabled = (bay.SensorType = Renriren.Device.Harmony.BAYTYPE.OBT1 Or bay.SensorType = Renriren.Device.Harmony.BAYTYPE.OBT)
            nudShort(idx).InitValue(dr(13), 0)
            nudLong(idx).InitValue(dr(14), 0)

        End If
    End Sub

    ''' <summary>
    ''' An index outside 1 to 5 is ignored. The short and long TWA fields appear only for PID, GeoL
    ''' and Cat1st to Cat3rd bays.
    ''' </summary>
    Private Sub InitVisible(ByVal idx As Integer, ByVal type As Renriren.Device.Harmony.BAYTYPE)
        If idx < 1 Or idx > 5 Then Exit Sub

        Dim vis As Boolean = (type <> Renriren.Device.Harmony.BAYTYPE.None)
        Dim vis1 As Boolean = (type = Renriren.Device.Harmony.BAYTYPE.PID)
        Dim vis2 As Boolean = (type = Renriren.Device.Harmony.BAYTYPE.GeoL)
        Dim vis3 As Boolean = (vis1 Or vis2 Or type = Renriren.Device.Harmony.BAYTYPE.Cat1st Or type = Renriren.Device.Harmony.BAYTYPE.Cat2nd Or type = Renriren.Device.Harmony.BAYTYPE.Cat3rd)
        lblAlarmChan(idx).Visible = vis
        nudOneLevel(idx).Visible = vis
        cmbOneDirection(idx).Visible = vis
        cmbOneLatching(idx).Visible = vis
        nudTwoLevel(idx).Visible = vis
        cmbTwoDirection(idx).Visible = vis
        nudShort(idx).Visible = vis3
        nudLong(idx).Visible = vis3

        ' A width of 0 collapses column idx, so hidden channels take no space; column 0 is never
        ' changed here.
        tlpAlarm.ColumnStyles(idx).Width = If(vis, 100, 0)
        tlpGrpAlarm.ColumnStyles(idx).Width = If(vis, 100, 0)

        ' SetLabels reads every bay, not just this column, so the page's visibility is recomputed
        ' on each call.
        SetLabels()

    End Sub

    Private Sub SetUnits(ByVal idx As Integer, ByVal strUnit As String)
        nudOneLevel(idx).UnitString = strUnit
        nudTwoLevel(idx).UnitString = strUnit
        nudLong(idx).UnitString = strUnit
        nudShort(idx).UnitString = strUnit
    End Sub

    ''' <summary>
    ''' Any unit code other than 0, 1 or 2 gives an empty string, and the channel label then ends in
    ''' a trailing space.
    ''' </summary>
    Private Function GetUnit(ByVal unit As Integer) As String
        Dim strUnit As String = ""
        Select Case unit

            Case 0 ' PPM
                strUnit = LoadStr("PPM")
            Case 1 ' Per cent by volume
                strUnit = LoadStr("%VOL")
            Case 2 ' Per cent LEL
                strUnit = LoadStr("%LEL")
        End Select

        Return strUnit


    End Function


    ''' <summary>
    ''' Checks the columns in order, and within each column checks level one, level two, short TWA
    ''' and long TWA. The first visible field holding zero is flagged and focused, and the handler
    ''' returns before any channel is changed. Fields after that point keep whatever InError state
    ''' they had before.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        For i = 1 To 5
            If nudOneLevel(i).Visible And nudOneLevel(i).Value = 0 Then
                nudOneLevel(i).InError = True
                nudOneLevel(i).Focus()
                Exit Sub
            Else
                nudOneLevel(i).InError = False
            End If
            If nudTwoLevel(i).Visible And nudTwoLevel(i).Enabled And nudTwoLevel(i).Value = 0 Then
                nudTwoLevel(i).InError = True
                nudTwoLevel(i).Focus()
                Exit Sub
            Else
                nudTwoLevel(i).InError = False
            End If
            If nudShort(i).Visible And nudShort(i).Value = 0 Then
                nudShort(i).InError = True
                nudShort(i).Focus()
                Exit Sub
            Else
                nudShort(i).InError = False
            End If
            If nudLong(i).Visible And nudLong(i).Value = 0 Then
                nudLong(i).InError = True
                nudLong(i).Focus()
                Exit Sub
            Else
                nudLong(i).InError = False
            End If
        Next

        ' Columns and channels share the one-based index used in Init.
        For channel = 1 To ActiveDevice.ChannelCount
            Dim chan As Renriren.Device.HarmonyChannel = ActiveDevice.Channels(channel - 1)
            ' Only the channels InitChannelData loaded are written; hidden ones keep their stored levels.
            If chan.Bay IsNot Nothing AndAlso chan.Bay.SensorType <> Renriren.Device.Harmony.BAYTYPE.None AndAlso chan.SensorID <> 0 Then
                chan.Alarm1Level = nudOneLevel(channel).Value
                chan.Alarm1Type = cmbOneDirection(channel).SelectedIndex
                chan.Alarm1Latching = cmbOneLatching(channel).SelectedIndex
                chan.Alarm2Level = nudTwoLevel(channel).Value
                chan.Alarm2Type = cmbTwoDirection(channel).SelectedIndex
                chan.STWA = nudShort(channel).Value
                chan.LTWA = nudLong(channel).Value
                ' A zero calibration interval or PID correction factor is replaced with 180 and 1
                ' before writing.
                If chan.CalInterval = 0 Then chan.CalInterval = 180
                If chan.PIDCorrectionFactor = 0 Then chan.PIDCorrectionFactor = 1
            End If
        Next

        ' The page and home button stay locked until RunWorkerCompleted releases them, whether the
        ' write succeeds or fails.
        Me.Enabled = False
        Me.LockHomeButton(True)
        bgwWrite.RunWorkerAsync()
    End Sub


    ''' <summary>
    ''' Runs on a worker thread and touches no controls. The result stays False if any channel write
    ''' fails, and the loop stops at that channel.
    ''' </summary>
    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        e.Result = False
        ' Every channel with a bay is written, including channels whose values this page did not
        ' change.
        For Each ch As Renriren.Device.Channel In ActiveDevice.Channels
            If ch.Bay IsNot Nothing Then
                If Not ch.WriteToDevice(Nothing, Nothing) Then Exit Sub
            End If
        Next
        ' The device is put into the measuring state only after every channel write has succeeded.
        If ActiveDevice.SetProcessState(Renriren.Device.FeatureType.Measure, 1) Then e.Result = True

    End Sub


    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        Me.LockHomeButton(False)
        ' On failure the button becomes Retry and the page is re-enabled; pressing it repeats the
        ' validation, the copy and the whole write.
        If e.Result = False Then
            btnNext.Text = LoadStr("Retry")
            Me.Enabled = True
        Else
            Me.OnNextPage()
        End If

    End Sub

End Class
