' Wizard page where the user picks bays or channels of the active Harmony device to add, remove or
' replace a sensor, or to calibrate one, and where the picks are written into the wizard's shared
' data. Init builds one selectable item per bay (four) or per channel (five), depending on
' SelectionType, and skips bays that are empty or occupied as the mode requires. It then calls
' EvaluateNext, and each item's CheckedChanged runs EvaluateNext again; that method redraws the
' sensor graphics for the checked items and enables Next. btnNext_Click reads the checked items
' back into Wizard.Data.SensorAdditions, SensorRemoveIndices or SensorCals, refuses oxygen
' calibrations at levels from 19.9 to 21.9, and only then moves to the next page. SelectionType
' and AllowNone must be set before Init runs.
Imports Renriren.Controls
Imports Renriren.Controls.ServiceWizard
Imports Renriren.Device
Imports Renriren.Device.Harmony

Public Class swpSelectGasProSensors
    Inherits ServiceWizardPage

    ''' <summary>
    ''' Init throws on None. AddSensor, RemoveSensor and ReplaceSensor build items per bay in the
    ''' four bay panels; every other mode builds items per channel in the five channel panels.
    ''' </summary>
    Public Enum SelectType
        None = 0
        SelectForCal = 1
        RemoveSensor = 2
        AddSensor = 3
        ReplaceSensor = 4
        AlsoSelectForCal = 5
        AllFieldCal = 6
        SelectGas = 7
    End Enum

    ''' <summary>
    ''' Maps bay numbers 1 to 4 onto the panels and skips pnl3, so bay 3 is shown in pnl4 and bay 4
    ''' in pnl5. Any other index leaves the Select with no Return and yields Nothing.
    ''' </summary>
    Private ReadOnly Property pnlBay(ByVal idx As Integer) As Panel
        Get
            Select Case idx
                Case 1
                    Return pnl1
                Case 2
                    Return pnl2
                Case 3
                    Return pnl4
                Case 4
                    Return pnl5
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Maps channel numbers 1 to 5 one to one onto pnl1 to pnl5. The bay panels are a subset of
    ''' these, so clearing or scanning the channel panels also reaches every bay item.
    ''' </summary>
    Private ReadOnly Property pnlChannel(ByVal idx As Integer) As Panel
        Get
            Select Case idx
                Case 1
                    Return pnl1
                Case 2
                    Return pnl2
                Case 3
                    Return pnl3
                Case 4
                    Return pnl4
                Case 5
                    Return pnl5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' One processing graphic per bay. Callers index it by the bay's own Index, so a channel item
    ''' and the bay it belongs to share the same graphic.
    ''' </summary>
    Private ReadOnly Property prcSensor(ByVal idx As Integer) As Processing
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Set by EvaluateNext in the AlsoSelectForCal and AllFieldCal modes, where it is False only
    ''' when nothing is checked on a FINISH process. btnNext_Click also sets it in the add and
    ''' replace modes when AllowNone is on, and then it is True only if some bay was picked.
    ''' </summary>
    Public Property PageResult As Boolean
    ''' <summary>
    ''' Turned on by btnNext_Click when an Ex, IR or IR TK sensor is added or replaced; nothing on
    ''' this page turns it back off.
    ''' </summary>
    Public Property IncludeFlam As Boolean = False

    ''' <summary>
    ''' Must be set to something other than None before Init, which throws otherwise.
    ''' </summary>
    Public SelectionType As SelectType = SelectType.None
    ''' <summary>
    ''' In the add and replace modes, keeps Next enabled with nothing checked and makes PageResult
    ''' report whether anything was picked.
    ''' </summary>
    Public AllowNone As Boolean = False

    Public Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
    End Sub

    Public Property InfoText As String
        Get
            Return lblInfo.Text
        End Get
        Set(ByVal value As String)
            lblInfo.Text = value
        End Set
    End Property

    Public Overrides Sub Init()
        If AppGlobalsModule.LicenseManager.Company = LicenseManager.CompanyType.PROIUM Then
            pnlDevice.BackgroundImage = My.Resources.gaspro_bays4_cynorel
        Else
            pnlDevice.BackgroundImage = My.Resources.gaspro_bays4
        End If
        MyBase.Init()
        If SelectionType = SelectType.None Then
            Throw New ApplicationException("No selection type specified..!")
        End If

        ' The active device must be a Harmony; the DirectCast throws otherwise.
        Dim p = DirectCast(AppGlobalsModule.ActiveDevice, Renriren.Device.Harmony)

        Dim addFound As Boolean = False 'ensure at least one sensor can be added
        ' The bay modes loop over four bays and the channel modes over five channels. The Select
        ' below only restates this, since every channel mode keeps the default of 5.
        Dim stop_count = 5 'default for everything upto field cal (and skipping channel processing)
        Select Case SelectionType

            Case SelectType.AddSensor
                stop_count = 4

            Case SelectType.AllFieldCal
                stop_count = 5

            Case SelectType.AlsoSelectForCal
                stop_count = 5

            Case SelectType.RemoveSensor
                stop_count = 4

            Case SelectType.ReplaceSensor
                stop_count = 4

            Case SelectType.SelectForCal
                stop_count = 5

            Case SelectType.SelectGas
                stop_count = 5

        End Select


        'eliminate all dual bay processings
        For j As Integer = 1 To 4
            ' Every bay graphic is reset to hidden and single before the mode loop. The cal modes
            ' set Dual again per channel, and EvaluateNext shows the graphics of checked items.
            prcSensor(j).DontDraw(1) = True
            prcSensor(j).DontDraw(2) = True
            prcSensor(j).Dual = False
        Next

        For j As Integer = 1 To 5
            ' Clearing all five channel panels also empties the four bay panels, because they are
            ' the same controls, so a repeated Init starts with no items.
            pnlChannel(j).Controls.Clear()
        Next
        ' Stays hidden until EvaluateNext sees an IR TK type picked in bay 3.
        GasProTKWarning.Visible = False

        'create tickboxes
        For idx As Integer = 1 To stop_count
            Select Case SelectionType
                Case SelectType.AddSensor

                    ' Bays are read by position idx - 1, but the graphic is chosen by the bay's
                    ' own Index.
                    Dim bay = DirectCast(p.Bays(idx - 1), HarmonyBay)
                    Dim proc = prcSensor(bay.Index)

                    ' Only empty bays (SensorType 0) can take a new sensor; addFound records that
                    ' at least one was offered.
                    If bay.SensorType <> 0 Then Continue For
                    addFound = True

                    Dim psnr As New SelectSensorTypeItem With {.Dock = DockStyle.Fill}
                    psnr.Init(idx, My.Resources.addsensor)
                    AddHandler psnr.CheckedChanged, AddressOf ItemChanged
                    Me.pnlBay(idx).Controls.Add(psnr)
                    psnr.Proc = proc
                    ' IsSecondary copies proc.Dual, which this mode never sets, so it stays at the
                    ' False from the reset above.
                    psnr.IsSecondary = proc.Dual

                Case SelectType.RemoveSensor

                    Dim bay = DirectCast(p.Bays(idx - 1), HarmonyBay)
                    Dim proc = prcSensor(bay.Index)

                    ' Remove offers only occupied bays; an empty bay gets no item.
                    If bay.SensorType = 0 Then Continue For

                    Dim psnr As New SelectSensorItem With {.Dock = DockStyle.Fill}
                    psnr.Init(SelectSensorItem.SensorItemMode.Bay, idx, My.Resources.removesensor)
                    AddHandler psnr.CheckedChanged, AddressOf ItemChanged
                    Me.pnlBay(idx).Controls.Add(psnr)
                    psnr.Proc = proc
                    psnr.IsSecondary = proc.Dual

                Case SelectType.ReplaceSensor

                    Dim bay = DirectCast(p.Bays(idx - 1), HarmonyBay)
                    Dim proc = prcSensor(bay.Index)

                    ' Replace, like remove, offers only occupied bays.
                    If bay.SensorType = 0 Then Continue For


                    Dim psnr As New SelectSensorTypeItem With {.Dock = DockStyle.Fill}
                    psnr.Init(idx, My.Resources.replacesensor)
                    AddHandler psnr.CheckedChanged, AddressOf ItemChanged
                    Me.pnlBay(idx).Controls.Add(psnr)
                    psnr.Proc = proc
                    psnr.IsSecondary = proc.Dual

                Case SelectType.SelectForCal

                    ' Uses the device's Channels list, while AllFieldCal and SelectGas use
                    ' HarmonyChannelPhysical instead.
                    Dim chan = DirectCast(p.Channels(idx - 1), HarmonyChannel)
                    If chan Is Nothing Then Continue For
                    Dim bay = DirectCast(chan.Bay, HarmonyBay)
                    If bay Is Nothing Then Continue For
                    Dim proc = prcSensor(bay.Index)
                    ' Dual marks this channel as the bay's B channel. It is set before the
                    ' empty-bay check, so an empty bay that gets skipped can still leave its
                    ' graphic marked dual.
                    proc.Dual = (bay.ChannelBID = chan.Index)

                    If bay.SensorType = 0 Then Continue For

                    Dim cal As New CalSensorItem With {.Dock = DockStyle.Fill}
                    ' The item starts at the channel's bump test level; the user can change it
                    ' through nudLevel, which btnNext_Click reads.
                    cal.Init(idx, chan.BumpTestLevel)
                    AddHandler cal.CheckedChanged, AddressOf ItemChanged
                    Me.pnlChannel(idx).Controls.Add(cal)
                    cal.Proc = proc
                    cal.IsSecondary = proc.Dual

                Case SelectType.AllFieldCal

                    Dim chan = DirectCast(p.HarmonyChannelPhysical(idx - 1), HarmonyChannel)
                    If chan Is Nothing Then Continue For
                    Dim bay = DirectCast(chan.Bay, HarmonyBay)
                    If bay Is Nothing OrElse bay.SensorType = 0 Then Continue For
                    Dim isadded As Boolean = False
                    Dim proc = prcSensor(bay.Index)
                    proc.Dual = (bay.ChannelBID = chan.Index)

                    ' A bay whose number matches an entry in SensorAdditions is being added in
                    ' this same wizard run.
                    For Each det As AddSensorDetails In Me.Wizard.Data.SensorAdditions
                        If bay.Index = det.Index Then
                            isadded = True
                            Exit For
                        End If
                    Next

                    Dim cal As New CalSensorItem With {.Dock = DockStyle.Fill}

                    ' Init runs exactly once either way, always with the bump test level: before
                    ' the forced check for existing sensors, after it for newly added ones.
                    If Not isadded Then cal.Init(idx, chan.BumpTestLevel)

                    ' Every channel with a sensor is checked and locked, so the field cal covers
                    ' all of them. SetAll skips disabled items, and the All and None buttons are
                    ' hidden as well.
                    cal.Checked = True
                    cal.Enabled = False
                    'Changing this to the back to porper gas level now LD-667
                    If isadded Then cal.Init(idx, chan.BumpTestLevel)

                    ' The handler is attached after the forced check, so that assignment never
                    ' reaches ItemChanged; EvaluateNext runs once at the end of Init.
                    AddHandler cal.CheckedChanged, AddressOf ItemChanged
                    Me.pnlChannel(idx).Controls.Add(cal)
                    cal.Proc = proc
                    cal.IsSecondary = proc.Dual
                    Me.btnAll.Visible = False
                    Me.btnNone.Visible = False

                Case SelectType.AlsoSelectForCal
                    Dim chan = DirectCast(p.Channels(idx - 1), HarmonyChannel)
                    If chan Is Nothing Then Continue For
                    Dim bay = DirectCast(chan.Bay, HarmonyBay)
                    If bay Is Nothing Then Continue For
                    Dim proc = prcSensor(bay.Index)
                    ' Here any bay with a B channel counts as dual. The other cal modes instead
                    ' test whether this particular channel is the B channel.
                    proc.Dual = (bay.ChannelBID > 0)
                    Dim isadded As Boolean = False

                    If bay.SensorType = 0 Then Continue For

                    For Each det As AddSensorDetails In Me.Wizard.Data.SensorAdditions
                        If bay.Index = det.Index Then
                            isadded = True

                            Exit For
                        End If
                    Next

                    Dim cal As New CalSensorItem With {.Dock = DockStyle.Fill}

                    ' Sensors added earlier in this wizard must be calibrated, so their items are
                    ' checked and locked. btnNext_Click then updates their existing SensorCals
                    ' entry instead of creating a new one.
                    If isadded Then
                        cal.Checked = True
                        cal.Enabled = False
                    End If

                    ' Init comes after Checked and Enabled here, and the handler is attached last,
                    ' so none of these assignments reach ItemChanged.
                    cal.Init(idx, chan.BumpTestLevel)
                    Me.pnlChannel(idx).Controls.Add(cal)
                    cal.Proc = proc
                    cal.IsSecondary = proc.Dual
                    AddHandler cal.CheckedChanged, AddressOf ItemChanged

                Case SelectType.SelectGas
                    Dim chan = DirectCast(p.HarmonyChannelPhysical(idx - 1), HarmonyChannel)
                    If Not chan Is Nothing Then
                        Dim bay = DirectCast(chan.Bay, HarmonyBay)
                        If Not bay Is Nothing Then
                            Dim proc = prcSensor(bay.Index)
                            proc.DontDraw(1) = True
                            proc.DontDraw(2) = True
                            proc.Dual = bay.ChannelBID = chan.Index
                            Dim isadded As Boolean = False

                            If bay.SensorType = 0 Then Continue For

                            ' A channel is offered only if SensorCals holds an entry for its
                            ' position with CalResult -1.
                            For Each det In Me.Wizard.Data.SensorCals

                                If Not det Is Nothing Then
                                    Dim detIndex As Object = det.Index
                                    ' On a clandestine device an entry with index 1 is compared as
                                    ' 4; every other index is used as stored.
                                    If p.IsClandestine Then
                                        detIndex = If(detIndex = 1, 4, detIndex)
                                    End If

                                    If detIndex = idx And det.CalResult = -1 Then
                                        isadded = True
                                        Exit For
                                    End If
                                End If
                            Next

                            ' The level shown comes from the entry whose Index equals the
                            ' channel's own Index, which is not the same test as the position
                            ' match above.
                            Dim res = Array.Find(Me.Wizard.Data.SensorCals, Function(x) x IsNot Nothing AndAlso x.Index = chan.Index)

                            ' Channels without a matching entry get no item, so EvaluateNext and
                            ' SetAll skip them.
                            If isadded Then
                                Dim cal As New CalSensorItem With {.Dock = DockStyle.Fill}
                                cal.Init(idx, res.Level)
                                Me.pnlChannel(idx).Controls.Add(cal)
                                cal.Proc = proc
                                cal.IsSecondary = proc.Dual
                                AddHandler cal.CheckedChanged, AddressOf ItemChanged
                            End If
                        End If
                    End If

            End Select
        Next idx

        ' With no empty bay there is nothing to add, so the page sets Abort.
        If Not addFound And SelectionType = SelectType.AddSensor Then
            Me.Abort = True 'none to add..!!
        End If

        'first refresh - if the only item is checked, we'll have to force check it first
        EvaluateNext()
    End Sub

    ''' <summary>
    ''' Every item's CheckedChanged ends here, so the graphics and the Next button follow each tick.
    ''' </summary>
    Private Sub ItemChanged(sender As Object, e As EventArgs)
        EvaluateNext()
    End Sub

    ''' <summary>
    ''' Recomputes which sensor graphics are drawn and whether Next is enabled, using the items now
    ''' in the panels. Each panel holds at most one item, at Controls(0), and empty panels are
    ''' skipped.
    ''' </summary>
    Private Sub EvaluateNext()

        Dim res As Boolean = False
        Select Case SelectionType
            Case SelectType.ReplaceSensor, SelectType.AddSensor

                For i = 1 To 4
                    Dim it = CType(If(Me.pnlBay(i).Controls.Count > 0, Me.pnlBay(i).Controls(0), Nothing), SelectSensorTypeItem)
                    If it IsNot Nothing Then
                        ' A bay graphic is drawn only while its item is checked.
                        it.SetProcDontDraw(Not it.Checked)
                        If it.Checked Then res = True
                    End If
                    ' Only bay 3's item drives the IR TK warning. If bay 3 has no item, the
                    ' warning keeps its last state, which Init set to hidden.
                    If i = 3 Then
                        If Not it Is Nothing Then
                            If it.SensorType = BAYTYPE.GasProIRTK Then
                                GasProTKWarning.Visible = True
                            Else
                                GasProTKWarning.Visible = False
                            End If
                        End If

                    End If
                Next

                ' With AllowNone, Next stays enabled even when no bay is checked.
                If AllowNone Then res = True

            Case SelectType.RemoveSensor

                For i = 1 To 4
                    Dim it = CType(If(Me.pnlBay(i).Controls.Count > 0, Me.pnlBay(i).Controls(0), Nothing), SelectSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        it.SetProcDontDraw(False)
                        res = True
                    ElseIf it IsNot Nothing Then
                        it.SetProcDontDraw(True)
                    End If
                Next

            ' Next is enabled only while at least one channel is checked.
            Case SelectType.SelectForCal, SelectType.SelectGas

                For i = 1 To 5
                    Dim it = CType(If(Me.pnlChannel(i).Controls.Count > 0, Me.pnlChannel(i).Controls(0), Nothing), CalSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        it.SetProcDontDraw(False)
                        res = True
                    ElseIf it IsNot Nothing Then
                        it.SetProcDontDraw(True)
                    End If
                Next

            Case SelectType.AlsoSelectForCal, SelectType.AllFieldCal

                Dim res2 As Boolean = False
                For i = 1 To 5
                    Dim it = CType(If(Me.pnlChannel(i).Controls.Count > 0, Me.pnlChannel(i).Controls(0), Nothing), CalSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        res2 = True
                        it.SetProcDontDraw(False)
                    ElseIf it IsNot Nothing Then
                        it.SetProcDontDraw(True)
                    End If
                Next
                ' Next is always enabled in these modes. When nothing is checked and the wizard's
                ' process type is FINISH, the button reads Finish and PageResult becomes False; in
                ' every other case it reads Next and PageResult is True.
                If Not res2 And Wizard.ProcessType = pgServicing.ProcessType.FINISH Then
                    Me.btnNext.Text = AppGlobalsModule.LoadStr("Finish")
                    Me.PageResult = False
                Else
                    Me.btnNext.Text = AppGlobalsModule.LoadStr("Next")
                    Me.PageResult = True
                End If
                res = True

        End Select

        Me.btnNext.Enabled = res

    End Sub

    ''' <summary>
    ''' Turns the checked items into wizard data for the current mode. It then stays on the page if
    ''' any oxygen channel set to calibrate now has a level from 19.9 to 21.9.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        Dim p = DirectCast(AppGlobalsModule.ActiveDevice, Renriren.Device.Harmony)

        Select Case SelectionType

            Case SelectType.AddSensor, SelectType.ReplaceSensor

                ' c is the slot in SensorCals. Each bay uses one slot, and a picked dual bay uses
                ' two. Example: bay 1 dual picked, bay 2 not, bay 3 single picked gives slot 0
                ' (Index 1) and slot 1 (Index 2, IsDual) for bay 1, leaves slot 2 untouched, and
                ' puts bay 3 in slot 3 (Index 4).
                Dim c = 0
                Dim res As Boolean = False
                For i = 1 To 4

                    Dim it = CType(If(Me.pnlBay(i).Controls.Count > 0, Me.pnlBay(i).Controls(0), Nothing), SelectSensorTypeItem)
                    If Not it Is Nothing AndAlso it.Checked Then

                        Dim pnl As New AddSensorDetails
                        pnl.Index = i
                        pnl.Type = CType(it.SensorType, BAYTYPE)
                        ' Default settings are requested only for a new sensor, not for a
                        ' replacement.
                        pnl.IncludeDefaults = SelectionType = SelectType.AddSensor

                        If pnl.Type = BAYTYPE.GasProDUAL Then
                            ' A dual sensor's gas choice is a pair; its primary and secondary
                            ' gases go to the two channels.
                            Dim q = DirectCast(it.GasType, GasDatabaseComms.DualGasItem)
                            pnl.GasChannel1 = q.Primary
                            pnl.GasChannel2 = q.Secondary
                        Else
                            pnl.GasChannel1 = DirectCast(it.GasType, GasDatabaseComms.GasItem)
                            pnl.GasChannel2 = Nothing
                        End If

                        res = True

                        'check if any flammable sensors to be added
                        Select Case pnl.Type
                            Case BAYTYPE.GasProEx, BAYTYPE.GasProIR, BAYTYPE.GasProIRTK
                                IncludeFlam = True
                        End Select

                        Wizard.Data.SensorAdditions.Add(pnl)

                        Dim cal As New CalSensorDetails
                        cal.Index = c + 1
                        cal.SensorDetailsIndex = i
                        cal.Type = CalType.SetHigh
                        ' Each picked sensor is queued for a SetHigh calibration, which points
                        ' back to its bay through SensorDetailsIndex.
                        Wizard.Data.SensorCals(c) = cal
                        c += 1

                        'For dual gas sensor, create 1 more for the other channel
                        If pnl.Type = BAYTYPE.GasProDUAL Then

                            Dim cd As New CalSensorDetails
                            cd.SensorDetailsIndex = i
                            cd.IsDual = True
                            cd.Index = c + 1
                            cd.Type = CalType.SetHigh
                            Wizard.Data.SensorCals(c) = cd
                            c += 1

                        End If

                    Else
                        ' A bay that is unpicked or has no item still uses up one slot, so the
                        ' slots stay aligned with bay positions.
                        c += 1

                    End If

                Next

                If Me.AllowNone Then PageResult = res

            Case SelectType.RemoveSensor

                'generate removal index array
                For i = 1 To 4
                    Dim it = CType(If(Me.pnlBay(i).Controls.Count > 0, Me.pnlBay(i).Controls(0), Nothing), SelectSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        ' Bay numbers from 1 to 4 are appended in ascending order.
                        Wizard.Data.SensorRemoveIndices.Add(i)
                    End If
                Next

            Case SelectType.SelectForCal

                For i = 1 To 5
                    Dim it = CType(If(Me.pnlChannel(i).Controls.Count > 0, Me.pnlChannel(i).Controls(0), Nothing), CalSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        Dim cal As New CalSensorDetails
                        cal.Index = i
                        ' The default is a plain Check. On a clandestine device whose first
                        ' channel has a CalOriginalGain of 0, a SetHigh is queued instead; the
                        ' test always reads channel 0, whichever channel is being handled.
                        cal.Type = CalType.Check
                        'Indices 1 to 4 ARE always disabled, ANYWAY, so stop. If its clan enable:
                        If AppGlobalsModule.ActiveDevice.IsClandestine Then
                            If DirectCast(AppGlobalsModule.ActiveDevice, GasPro).HarmonyChannel(0).Characterisation.CalOriginalGain = 0 Then
                                cal.Type = CalType.SetHigh
                            End If
                        End If

                        cal.Level = Convert.ToSingle(it.nudLevel.Value)
                        ' Slot i - 1 is overwritten, so any earlier entry for the same channel is
                        ' replaced.
                        Wizard.Data.SensorCals(i - 1) = cal
                    End If
                Next

            Case SelectType.AlsoSelectForCal
                For i = 1 To 5
                    Dim it = CType(If(Me.pnlChannel(i).Controls.Count > 0, Me.pnlChannel(i).Controls(0), Nothing), CalSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        ' A disabled item is a sensor added earlier in this wizard. Its existing
                        ' entry, found by Index, only takes the new level and keeps its type.
                        If Not it.Enabled Then
                            For Each q In Wizard.Data.SensorCals
                                If q IsNot Nothing AndAlso q.Index = i Then
                                    q.Level = Convert.ToSingle(it.nudLevel.Value)
                                    Exit For
                                End If
                            Next
                        Else
                            Dim cal As New CalSensorDetails
                            cal.Index = i
                            cal.Type = CalType.Check
                            cal.Level = Convert.ToSingle(it.nudLevel.Value)
                            cal.CalNow = True
                            Wizard.Data.SensorCals(i - 1) = cal
                        End If
                    End If
                Next
                'until resol of low bump test esclation to field cal as a design goal, the screen always shows all on, so this only grayed out is true
                Dim c As Integer
                For c = 1 To p.ChannelCount
                    Dim bay = DirectCast(p.HarmonyChannelPhysical(c - 1).Bay, HarmonyBay)
                Next

            Case SelectType.AllFieldCal
                For i = 1 To 5
                    Dim it = CType(If(Me.pnlChannel(i).Controls.Count > 0, Me.pnlChannel(i).Controls(0), Nothing), CalSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        ' An existing entry, such as one queued when the sensor was added, keeps
                        ' its type and only takes the new level. A missing entry is created as a
                        ' Check.
                        If Wizard.Data.SensorCals(i - 1) Is Nothing Then
                            Dim cal As New CalSensorDetails
                            cal.Index = i
                            cal.Type = CalType.Check
                            cal.Level = Convert.ToSingle(it.nudLevel.Value)
                            Wizard.Data.SensorCals(i - 1) = cal
                        Else
                            Wizard.Data.SensorCals(i - 1).Level = Convert.ToSingle(it.nudLevel.Value)
                        End If
                    End If
                Next


            Case SelectType.SelectGas
                ' CalNow is cleared on every entry first, so only the channels checked now are
                ' calibrated.
                For Each ary In Wizard.Data.SensorCals
                    If Not ary Is Nothing Then
                        ary.CalNow = False
                    End If
                Next
                For i = 1 To 5
                    Dim it = CType(If(Me.pnlChannel(i).Controls.Count > 0, Me.pnlChannel(i).Controls(0), Nothing), CalSensorItem)
                    If it IsNot Nothing AndAlso it.Checked Then
                        ' Entries are matched by the physical channel's Index, the same match Init
                        ' used for the level it showed.
                        Dim res = Array.Find(Me.Wizard.Data.SensorCals, Function(x) x IsNot Nothing AndAlso x.Index = p.HarmonyChannelPhysical(i - 1).Index)
                        res.CalNow = True
                        res.Level = Convert.ToSingle(it.nudLevel.Value)
                    End If
                Next

        End Select

        'check we are not doing a clan calibration on an incompatible sensor

        Dim oxy As Boolean = True
        Dim extra As Single = 25.0F
        For i = 1 To 5
            ' If the wizard, its data, the array or the entry is Nothing, the condition is
            ' Nothing, which If treats as not true. The loop indexes slots 0 to 4 of SensorCals.
            If Wizard?.Data?.SensorCals?(i - 1)?.CalNow Then
                If p.HarmonyChannelPhysical(i - 1)?.HarmonyBay?.SensorType = BAYTYPE.GasProO2 Then
                    Dim value = Wizard.Data.SensorCals(i - 1).Level
                    ' Both bounds are inclusive. The range text in the warning is 25.0 on a
                    ' GasProTK device and 30.0 otherwise; when several channels match, the last
                    ' one sets it.
                    If value >= 19.9 And value <= 21.9 Then
                        oxy = False
                        extra = If(p.Type = DeviceType.GasProTK, 25, 30)
                    End If
                End If
            End If
        Next

        ' A refused channel keeps the user on this page, and the Wizard.Data changes made above
        ' stay in place.
        If oxy Then
            MyBase.OnNextPage()
        Else
            AppGlobalsModule.CrowconMessageBox(AppGlobalsModule.LoadStr("InvalidOxygenLevel").Replace("[RANGE]", extra.ToString("N1")), AppGlobalsModule.LoadStr("Status_Warning"), MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            Exit Sub
        End If

    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        ' Checks every enabled item.
        SetAll(True)
    End Sub

    Private Sub btnNone_Click(sender As Object, e As EventArgs) Handles btnNone.Click
        ' Unchecks every enabled item.
        SetAll(False)
    End Sub

    ''' <summary>
    ''' Scans the five channel panels, which also covers the bay items in pnl1, pnl2, pnl4 and pnl5.
    ''' Disabled, locked items keep their state.
    ''' </summary>
    Private Sub SetAll(b As Boolean)
        For i = 1 To 5
            If pnlChannel(i).Controls.Count = 0 Then Continue For
            Select Case SelectionType
                Case SelectType.AddSensor, SelectType.ReplaceSensor
                    ' Each mode casts the panel's first control to the item type that its Init
                    ' built.
                    Dim it = CType(pnlChannel(i).Controls(0), SelectSensorTypeItem)
                    If it.Enabled Then it.Checked = b
                Case SelectType.RemoveSensor
                    Dim it = CType(pnlChannel(i).Controls(0), SelectSensorItem)
                    If it.Enabled Then it.Checked = b
                Case SelectType.AlsoSelectForCal, SelectType.SelectForCal, SelectType.AllFieldCal, SelectType.SelectGas
                    Dim it = CType(pnlChannel(i).Controls(0), CalSensorItem)
                    If it.Enabled Then it.Checked = b
            End Select
        Next
    End Sub

End Class
