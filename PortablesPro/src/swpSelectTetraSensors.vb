' A wizard page that shows the four bays of a four-channel device and lets the user pick bays for
' the current SelectionType. Each bay pairs a panel, whose first child control is that bay's
' selection item, with a Processing overlay whose DontDraw flag hides it. Init fills the panels
' with calibration items for the four calibration modes and attaches ItemChanged. After that,
' every check change runs EvaluateNext, which syncs the overlays and enables Next. Next writes the
' chosen bays into the shared Wizard.Data lists (SensorAdditions, SensorRemoveIndices, SensorCals)
' and advances, so SelectionType must be set before Init.
Imports Renriren.Controls
Imports Renriren.Device

Public Class swpSelectTetraSensors
    Inherits ServiceWizardPage

    ''' <summary>
    ''' Maps a 1-based bay number to its panel. Any value outside 1 to 4 gives Nothing, which is why
    ''' every caller loops 1 To 4.
    ''' </summary>
    Private ReadOnly Property pnlSensor(idx As Integer) As Panel
        Get
            Select Case idx
                Case 1 : Return pnl1
                Case 2 : Return pnl2
                Case 3 : Return pnl3
                Case 4 : Return pnl4
            End Select
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Maps a 1-based bay number to that bay's Processing overlay, following the same 1 to 4 rule
    ''' as pnlSensor.
    ''' </summary>
    Private ReadOnly Property prcSensor(idx As Integer) As Processing
        Get
            Select Case idx
                Case 1 : Return prcSensor1
                Case 2 : Return prcSensor2
                Case 3 : Return prcSensor3
                Case 4 : Return prcSensor4
            End Select
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Set by EvaluateNext in the AlsoSelectForCal and AllFieldCal modes. Set by btnNext_Click only
    ''' for AddSensor and ReplaceSensor when AllowNone is on. Other modes leave it as it was.
    ''' </summary>
    Public Property PageResult As Boolean
    Enum SelectType
        None
        SelectForCal
        RemoveSensor
        AddSensor
        ReplaceSensor
        AlsoSelectForCal
        AllFieldCal
        SelectGas
    End Enum
    ''' <summary>
    ''' Chooses which branch Init, EvaluateNext, btnNext_Click and SetAll take. Init rejects the
    ''' default None.
    ''' </summary>
    Public SelectionType As SelectType = SelectType.None
    ''' <summary>
    ''' For AddSensor and ReplaceSensor, lets Next stay enabled with nothing checked. PageResult
    ''' then records whether any bay was picked.
    ''' </summary>
    Public AllowNone As Boolean = False
    Public Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
    End Sub
    Public Property InfoText() As String
        Get
            Return lblInfo.Text
        End Get
        Set(ByVal value As String)
            lblInfo.Text = value
        End Set
    End Property
    Public Overrides Sub Init()
        pnlDevice.BackgroundImage = My.Resources.T4_bays1
        MyBase.Init()

        ' Fails fast when the caller opened the page without choosing a mode.
        If SelectionType = SelectType.None Then Throw New ApplicationException("No selection type specified..!")

        Dim tetra As TetraBase = ActiveDevice

        Dim flgCanAdd As Boolean = False

        For i As Integer = 1 To 4
            Dim chan As TetraChannel = tetra.Channels(i - 1)
            ' Every overlay starts hidden, and EvaluateNext at the end of Init reveals the checked
            ' ones.
            prcSensor(i).DontDraw = True
            Select Case SelectionType
                Case SelectType.SelectForCal
                    ' Only bays whose channel reports a sensor type get an item, so empty bays
                    ' keep an empty panel and are skipped by the Count > 0 checks elsewhere.
                    If chan.SensorType Then
                        Dim sensor As New CalSensorItem
                        sensor.Dock = DockStyle.Fill
                        sensor.Init(i, chan.BumpTestLevel)
                        AddHandler sensor.CheckedChanged, AddressOf ItemChanged
                        pnlSensor(i).Controls.Add(sensor)
                    End If
                ' Every fitted bay is forced checked and disabled, so the user can only adjust
                ' levels. SetAll would skip these disabled items, which is why All and None are
                ' hidden.
                Case SelectType.AllFieldCal
                    If chan.SensorType Then
                        Dim flgSel As Boolean = False
                        For Each sdet As ServiceWizard.AddSensorDetails In Wizard.Data.SensorAdditions
                            If chan.Bay.Index = sdet.Index Then
                                flgSel = True
                                Exit For
                            End If
                        Next
                        Dim sensor As New CalSensorItem
                        sensor.Dock = DockStyle.Fill
                        ' Init runs before Checked and Enabled are set for bays not being added,
                        ' and after them for bays found in SensorAdditions. Only the order
                        ' relative to those two settings differs.
                        If flgSel = False Then sensor.Init(i, chan.BumpTestLevel)
                        sensor.Checked = True
                        sensor.Enabled = False
                        If flgSel Then
                            sensor.Init(i, chan.BumpTestLevel)
                        End If
                        AddHandler sensor.CheckedChanged, AddressOf ItemChanged

                        pnlSensor(i).Controls.Add(sensor)

                        btnAll.Visible = False
                        btnNone.Visible = False
                    End If
                ' Bays added earlier in this service are forced checked and disabled.
                ' btnNext_Click uses that disabled state to update their existing calibration
                ' entry instead of replacing it.
                Case SelectType.AlsoSelectForCal
                    If chan.SensorType Then
                        Dim flgSel As Boolean = False
                        For Each sdet As ServiceWizard.AddSensorDetails In Wizard.Data.SensorAdditions
                            If chan.Bay.Index = sdet.Index Then
                                flgSel = True
                                Exit For
                            End If
                        Next
                        Dim sensor As New CalSensorItem
                        sensor.Dock = DockStyle.Fill
                        AddHandler sensor.CheckedChanged, AddressOf ItemChanged
                        If flgSel Then
                            sensor.Checked = True
                            sensor.Enabled = False
                        End If
                        sensor.Init(i, chan.BumpTestLevel)
                        pnlSensor(i).Controls.Add(sensor)
                    End If
                ' Only bays with a calibration entry still InProgress get an item, so each item
                ' here has a non-null SensorCals slot behind it.
                Case SelectType.SelectGas
                    If chan.SensorType Then
                        ' The overlay is looked up by the channel's own Index rather than the loop
                        ' counter i.
                        Dim p As Processing = prcSensor(chan.Index)
                        p.DontDraw(1) = True
                        p.DontDraw(2) = True

                        Dim flg As Boolean = False
                        For Each s In Wizard.Data.SensorCals
                            If (s IsNot Nothing) AndAlso
                                (s.Index = i And s.CalResult = ServiceWizard.CalResultType.InProgress) Then
                                flg = True
                                Exit For
                            End If
                        Next
                        If flg Then
                            Dim sensor As New CalSensorItem
                            sensor.Dock = DockStyle.Fill
                            ' Reads slot i - 1 directly. Every entry this page stores for bay i
                            ' goes into slot i - 1, so this is the entry the loop above matched.
                            sensor.Init(i, Wizard.Data.SensorCals(i - 1).Level)
                            pnlSensor(i).Controls.Add(sensor)

                            sensor.Proc = p
                            sensor.IsSecondary = p.Dual


                            AddHandler sensor.CheckedChanged, AddressOf ItemChanged
                        End If
                    End If
            End Select
        Next

        If flgCanAdd = False And SelectionType = SelectType.AddSensor Then
            Abort = True
        End If

        EvaluateNext()
    End Sub

    Private Sub ItemChanged(sender As Object, e As EventArgs)
        EvaluateNext()
    End Sub
    ''' <summary>
    ''' Recomputes overlay visibility from the check states and decides whether Next is enabled. It
    ''' runs once at the end of Init and again on every item check change.
    ''' </summary>
    Private Sub EvaluateNext()
        Dim flg As Boolean = False
        Select Case SelectionType
            Case SelectType.AddSensor, SelectType.ReplaceSensor
                For i As Integer = 1 To 4
                    ' The first control is converted to the item type expected for the mode, so a
                    ' panel holding a different control type would make this conversion fail.
                    Dim sensor As SelectSensorTypeItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)

                    Dim proc As Processing = prcSensor(i)
                    If sensor IsNot Nothing Then
                        ' Bays without an item keep whatever DontDraw value they already had. Only
                        ' bays with an item follow their check state.
                        proc.DontDraw = Not sensor.Checked
                        If sensor.Checked Then
                            flg = True
                        End If
                    End If
                Next
                If AllowNone Then flg = True


            Case SelectType.RemoveSensor
                For i As Integer = 1 To 4
                    Dim sensor As SelectSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso sensor.Checked Then
                        prcSensor(i).DontDraw = False
                        flg = True
                    Else
                        prcSensor(i).DontDraw = True
                    End If
                Next
            Case SelectType.SelectForCal, SelectType.SelectGas
                For i As Integer = 1 To 4
                    Dim sensor As CalSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso sensor.Checked Then
                        prcSensor(i).DontDraw = False
                        flg = True
                    Else
                        prcSensor(i).DontDraw = True
                    End If
                Next
            ' In these modes Next is always enabled. Example: for a bump-test-only process with
            ' every bay unchecked, the button reads Finish and PageResult is False. Checking one
            ' bay switches it back to Next and True.
            Case SelectType.AlsoSelectForCal, SelectType.AllFieldCal
                Dim flgAnySel As Boolean = False
                For i As Integer = 1 To 4
                    Dim sensor As CalSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso sensor.Checked Then
                        flgAnySel = True
                        prcSensor(i).DontDraw = False
                    Else
                        prcSensor(i).DontDraw = True
                    End If
                Next
                If flgAnySel = False And Wizard.ProcessType = pgServicing.ProcessType.BumpTestOnly Then
                    btnNext.Text = LoadStr("Finish")
                    PageResult = False
                Else
                    btnNext.Text = LoadStr("Next")
                    PageResult = True
                End If
                flg = True
        End Select
        btnNext.Enabled = flg
    End Sub

    ''' <summary>
    ''' Turns the checked bays into wizard data for the current mode, then calls OnNextPage.
    ''' Unchecked bays leave their SensorCals slots untouched.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Select Case SelectionType
            Case SelectType.AddSensor, SelectType.ReplaceSensor
                Dim anyA As Boolean = False
                For i As Integer = 1 To 4
                    Dim sensor As SelectSensorTypeItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso sensor.Checked Then
                        anyA = True

                        Dim addData As New ServiceWizard.AddSensorDetails
                        addData.Index = i
                        addData.Type = sensor.SensorType
                        ' Only a plain add asks for defaults; a replacement does not.
                        addData.IncludeDefaults = If(SelectionType = SelectType.AddSensor, True, False)
                        addData.GasChannel1 = sensor.GasType
                        ' The gas type is tagged with the bay number before being stored.
                        addData.GasChannel1.ChannelIndex = i
                        ' Entries are appended, so SensorAdditions grows by one per checked bay
                        ' each time this runs.
                        Wizard.Data.SensorAdditions.Add(addData)

                        Dim calData As New ServiceWizard.CalSensorDetails
                        calData.Index = i
                        calData.Type = ServiceWizard.CalType.BumpTest
                        ' Each added or replaced bay gets a bump-test entry in its slot, replacing
                        ' any earlier entry there.
                        Wizard.Data.SensorCals(i - 1) = calData
                    End If
                Next
                If AllowNone Then
                    PageResult = anyA
                End If

            Case SelectType.RemoveSensor
                For i As Integer = 1 To 4
                    Dim sensor As SelectSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If (sensor IsNot Nothing) AndAlso (sensor.Checked) Then
                        ' Stores the 1-based bay numbers, not zero-based slots.
                        Wizard.Data.SensorRemoveIndices.Add(i)
                    End If
                Next
            Case SelectType.SelectForCal
                For i As Integer = 1 To 4
                    Dim sensor As CalSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso _
                        (sensor.Checked) Then

                        Dim calData As New ServiceWizard.CalSensorDetails
                        calData.Index = i
                        calData.Type = ServiceWizard.CalType.FullCalibration
                        ' The level comes from the item's numeric control, and a fresh
                        ' FullCalibration entry replaces any earlier one in the slot.
                        calData.Level = sensor.nudLevel.Value
                        Wizard.Data.SensorCals(i - 1) = calData
                    End If
                Next
            Case SelectType.AlsoSelectForCal
                For i As Integer = 1 To 4
                    Dim sensor As CalSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso sensor.Checked Then
                        ' A disabled item belongs to a bay added earlier, which already has an
                        ' entry from the add step. Only that entry's Level changes, and its Type
                        ' is kept.
                        If sensor.Enabled = False Then
                            For Each s In Wizard.Data.SensorCals
                                If (s IsNot Nothing) AndAlso s.Index = i Then
                                    s.Level = sensor.nudLevel.Value
                                    Exit For
                                End If
                            Next
                        Else
                            Dim calData As New ServiceWizard.CalSensorDetails
                            calData.Index = i
                            calData.Type = ServiceWizard.CalType.FullCalibration
                            calData.Level = sensor.nudLevel.Value
                            Wizard.Data.SensorCals(i - 1) = calData

                        End If
                    End If
                Next
            Case SelectType.AllFieldCal
                For i As Integer = 1 To 4
                    Dim sensor As CalSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso sensor.Checked Then
                        ' An existing entry keeps its Type and only takes the new level. A new
                        ' FullCalibration entry is created only when the slot is empty.
                        If Wizard.Data.SensorCals(i - 1) Is Nothing Then
                            Dim calData As New ServiceWizard.CalSensorDetails
                            calData.Index = i
                            calData.Type = ServiceWizard.CalType.FullCalibration
                            calData.Level = sensor.nudLevel.Value
                            Wizard.Data.SensorCals(i - 1) = calData
                        Else
                            Wizard.Data.SensorCals(i - 1).Level = sensor.nudLevel.Value
                        End If
                    End If
                Next
            Case SelectType.SelectGas
                ' All CalNow flags are cleared first, so afterwards only the bays checked now are
                ' marked to calibrate.
                For Each s In Wizard.Data.SensorCals
                    If s IsNot Nothing Then s.CalNow = False
                Next
                For i As Integer = 1 To 4
                    Dim sensor As CalSensorItem = If(pnlSensor(i).Controls.Count > 0, pnlSensor(i).Controls(0), Nothing)
                    If sensor IsNot Nothing AndAlso sensor.Checked Then
                        ' Slot i - 1 is non-null here because Init only created items for bays
                        ' with an InProgress entry.
                        Wizard.Data.SensorCals(i - 1).CalNow = True
                        Wizard.Data.SensorCals(i - 1).Level = sensor.nudLevel.Value
                    End If
                Next
        End Select


        OnNextPage()
    End Sub
    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        SetAll(True)
    End Sub
    Private Sub btnNone_Click(sender As Object, e As EventArgs) Handles btnNone.Click
        SetAll(False)
    End Sub
    ''' <summary>
    ''' Checks or unchecks every enabled item. Empty panels are skipped, and disabled items keep
    ''' their state. SelectGas has no branch, so All and None change nothing in that mode.
    ''' </summary>
    Private Sub SetAll(ByVal b As Boolean)
        For i As Integer = 1 To 4
            If pnlSensor(i).Controls.Count = 0 Then Continue For
            Select Case SelectionType
                Case SelectType.AddSensor, SelectType.ReplaceSensor

                    Dim sensor As SelectSensorTypeItem = pnlSensor(i).Controls(0)
                    If sensor.Enabled Then sensor.Checked = b
                Case SelectType.RemoveSensor


                    Dim sensor As SelectSensorItem = pnlSensor(i).Controls(0)
                    If sensor.Enabled Then sensor.Checked = b

                Case SelectType.SelectForCal, SelectType.AlsoSelectForCal, SelectType.AllFieldCal
                    Dim sensor As CalSensorItem = pnlSensor(i).Controls(0)
                    If sensor.Enabled Then sensor.Checked = b
            End Select
        Next
    End Sub
End Class
