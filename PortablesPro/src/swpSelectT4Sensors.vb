' Wizard page that shows one selection control per bay of the active four-bay device and turns the
' user's picks into add, remove, replace or calibration entries in the wizard's shared data. Init
' fills each bay panel with an item type chosen by SelectionType, so SelectionType and AllowNone
' must be set before Init runs. Each item's CheckedChanged goes to ItemChanged, which keeps bays 1
' and 3 consistent through UpdateSensorType and DualSensorCheck and then calls EvaluateNext to
' refresh the Next button and the bay graphics. The Next click reads the panels again, writes
' SensorAdditions, SensorRemoveIndices or SensorCals, and moves the wizard on.
Imports Renriren
Imports Renriren.Controls
Imports Renriren.Device

Public Class swpSelectT4Sensors
    Inherits ServiceWizardPage

    ''' <summary>
    ''' Chooses which item control Init puts in each bay and how the Next click records the picks;
    ''' Init rejects None by throwing.
    ''' </summary>
    Public Enum SelectType
        None
        SelectForCal
        RemoveSensor
        AddSensor
        ReplaceSensor
        AlsoSelectForCal
        AllFieldCal
    End Enum

    ''' <summary>
    ''' Must be set by the caller before Init, because every later handler branches on it.
    ''' </summary>
    Public SelectionType As SelectType = SelectType.None
    ''' <summary>
    ''' When True, add and replace modes enable Next with nothing checked, and the Next click then
    ''' reports through PageResult whether anything was picked.
    ''' </summary>
    Public AllowNone As Boolean = False

    ''' <summary>
    ''' Maps a one-based bay number to its panel, and any number outside 1 to 4 gives Nothing. Each
    ''' panel holds at most one item, always read back as Controls(0).
    ''' </summary>
    Private ReadOnly Property pnlSensor(ByVal idx As Integer) As Panel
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
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Uses the same one-based mapping for the per-bay drawing overlay, whose DontDraw flag
    ''' EvaluateNext toggles to show which bays are picked.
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
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Set by EvaluateNext in the two calibration-with-level modes, and by the Next click in add or
    ''' replace mode when AllowNone is on; other modes leave it unchanged.
    ''' </summary>
    Public Property PageResult As Boolean

    Public Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Passes straight through to the info label, so text set before or after Init shows the same
    ''' way.
    ''' </summary>
    Public Property InfoText As String
        Set(value As String)
            Me.lblInfo.Text = value
        End Set
        Get
            Return Me.lblInfo.Text
        End Get
    End Property

    ''' <summary>
    ''' Builds the bay items for the current mode. For example, in AddSensor mode on a device whose
    ''' bays 2 and 4 are empty, only panels 2 and 4 get an item; if no bay is empty, the page sets
    ''' Abort instead.
    ''' </summary>
    Public Overrides Sub Init()
        ' One licensed company type gets its own background artwork, and all others share the
        ' default.
        If LicenseManager.Company = LicenseManager.CompanyType.Cynorel Then
            pnlDevice.BackgroundImage = My.Resources.T4_bays1_cynorel
        Else
            pnlDevice.BackgroundImage = My.Resources.T4_bays1
        End If

        MyBase.Init()
        ' The check comes after the base Init, so a page left at None fails only once base setup
        ' has run.
        If SelectionType = SelectType.None Then Throw New ApplicationException("No selection type specified..!")
        Dim T4 As T4 = ActiveDevice
        Dim hasAdd As Boolean = False

        Dim idx As Integer = 1
        Do While idx <= 4
            ' Bays and channels are zero-based on the device, while idx and the panel properties
            ' are one-based, hence idx - 1.
            Dim bay As HarmonyBay = T4.Bays(idx - 1)
            Dim chan As HarmonyChannel = T4.Channels(idx - 1)
            ' Only bays 1 and 3 keep their starting sensor type, because DualSensorCheck compares
            ' these against the newly chosen types.
            If idx = 1 Then
                Chan1InitialType = bay.SensorType
            ElseIf idx = 3 Then
                Chan3InitialType = bay.SensorType
            End If
            ' Every overlay starts hidden; the EvaluateNext call at the end of Init shows the ones
            ' whose items start checked.
            prcSensor(idx).DontDraw = True
            Select Case SelectionType
                Case SelectType.AddSensor
                    If bay.SensorType = 0 Then
                        hasAdd = True
                        ' add select sensor to bay
                        Dim newItem As New SelectSensorTypeItem
                        newItem.Dock = DockStyle.Fill
                        newItem.Init(idx, My.Resources.addsensor)
                        AddHandler newItem.CheckedChanged, AddressOf ItemChanged
                        Me.pnlSensor(idx).Controls.Add(newItem)
                    End If
                ' Occupied bays get no item, so their panel stays blank and is skipped everywhere
                ' else.
                Case SelectType.RemoveSensor
                    ' only if we have a sensor installed...
                    If bay.SensorType <> 0 Then
                        ' add selection checkbox to item
                        Dim newItem As New SelectSensorItem
                        newItem.Dock = DockStyle.Fill
                        newItem.Init(SelectSensorItem.SensorItemMode.Bay, idx, My.Resources.removesensor)
                        AddHandler newItem.CheckedChanged, AddressOf ItemChanged
                        Me.pnlSensor(idx).Controls.Add(newItem)
                    End If
                Case SelectType.ReplaceSensor
                    ' onyl if we have a sensor instlled
                    If bay.SensorType <> 0 Then
                        ' add selection checkbox and gases list
                        Dim newItem As New SelectSensorTypeItem
                        newItem.Dock = DockStyle.Fill
                        newItem.Init(idx, My.Resources.replacesensor)
                        AddHandler newItem.CheckedChanged, AddressOf ItemChanged
                        Me.pnlSensor(idx).Controls.Add(newItem)
                    End If
                Case SelectType.SelectForCal
                    ' onyl if we have a sensor installed
                    If bay.SensorType <> 0 Then
                        ' Calibration items start with the channel's current bump test level.
                        Dim newItem As New CalSensorItem
                        newItem.Dock = DockStyle.Fill
                        newItem.Init(idx, chan.BumpTestLevel)
                        AddHandler newItem.CheckedChanged, AddressOf ItemChanged
                        Me.pnlSensor(idx).Controls.Add(newItem)
                    End If
                Case SelectType.AllFieldCal
                    ' only if we have a sensor installed!
                    If bay.SensorType <> 0 Then
                        ' A bay counts as newly added when its channel's bay index matches an
                        ' entry already written to SensorAdditions by an earlier add page.
                        Dim thisIsAnAdd As Boolean = False
                        For Each s As ServiceWizard.AddSensorDetails In Wizard.Data.SensorAdditions
                            If chan.Bay.Index = s.Index Then
                                thisIsAnAdd = True
                                Exit For
                            End If
                        Next
                        Dim newItem As New CalSensorItem
                        newItem.Dock = DockStyle.Fill
                        ' can't yet init, as no changed values have been set....
                        If Not thisIsAnAdd Then
                            newItem.Init(idx, chan.BumpTestLevel)
                        End If
                        ' Every occupied bay is forced into the calibration and locked, so the All
                        ' and None buttons are hidden, since SetAll would skip these disabled
                        ' items anyway; for added bays Init runs only after this.
                        newItem.Checked = True
                        newItem.Enabled = False
                        If thisIsAnAdd Then
                            newItem.Init(idx, chan.BumpTestLevel)
                        End If
                        AddHandler newItem.CheckedChanged, AddressOf ItemChanged
                        Me.pnlSensor(idx).Controls.Add(newItem)
                        btnAll.Visible = False
                        btnNone.Visible = False
                    End If
                Case SelectType.AlsoSelectForCal
                    ' only if we have a sensor installed,
                    Dim thisIsAnAdd As Boolean = False
                    If bay.SensorType <> 0 Then
                        For Each s As ServiceWizard.AddSensorDetails In Wizard.Data.SensorAdditions
                            If chan.Bay.Index = s.Index Then
                                thisIsAnAdd = True
                                Exit For
                            End If
                        Next
                        Dim newItem As New CalSensorItem
                        newItem.Dock = DockStyle.Fill
                        AddHandler newItem.CheckedChanged, AddressOf ItemChanged
                        ' Newly added sensors must be calibrated, so their item is checked and
                        ' locked; the Next click later uses the disabled state to recognise them.
                        If thisIsAnAdd Then
                            newItem.Checked = True
                            newItem.Enabled = False
                        End If
                        newItem.Init(idx, chan.BumpTestLevel)
                        Me.pnlSensor(idx).Controls.Add(newItem)
                    End If
            End Select
            idx += 1
        Loop
        ' With no empty bay there is nothing to add, so the page asks the wizard to skip it
        ' through Abort.
        If Not hasAdd And SelectionType = SelectType.AddSensor Then
            Abort = True
        End If
        ' Runs once so the Next button and overlays match the initial checked states, such as the
        ' preset items in AllFieldCal.
        EvaluateNext()
    End Sub

    Private Sub ItemChanged(sender As Object, e As EventArgs)
        ' Recognises the sensor-type item by its full type name, which covers add and replace
        ' modes. A change on bay 1 or bay 3 first refreshes the new types and reapplies the dual
        ' rule, while changes on bays 2 and 4 only re-evaluate Next.
        If sender.GetType.FullName = "PortablesPro.SelectSensorTypeItem" Then
            ' check if a single dual supply has been selected
            Dim item1 As SelectSensorTypeItem = If(Me.pnlSensor(1).Controls.Count > 0, Me.pnlSensor(1).Controls(0), Nothing)
            Dim item4 As SelectSensorTypeItem = If(Me.pnlSensor(3).Controls.Count > 0, Me.pnlSensor(3).Controls(0), Nothing)
            If sender Is item1 Or sender Is item4 Then
                UpdateSensorType()
                DualSensorCheck()
            End If
        ElseIf SelectionType = SelectType.RemoveSensor Then
            ' In remove mode any change may need the partner bay checked too.
            DualSensorCheck()
        End If
        ' Always runs last, so the button reflects any changes the dual rule has made.
        EvaluateNext()
    End Sub

    ''' <summary>
    ''' Copies the selected sensor tags of bays 1 and 3 into the new-type properties; in other modes
    ''' they keep their values.
    ''' </summary>
    Private Sub UpdateSensorType()
        Select Case SelectionType
            Case SelectType.AddSensor, SelectType.ReplaceSensor
                Dim item1 As SelectSensorTypeItem = If(Me.pnlSensor(1).Controls.Count > 0, Me.pnlSensor(1).Controls(0), Nothing)
                Dim item4 As SelectSensorTypeItem = If(Me.pnlSensor(3).Controls.Count > 0, Me.pnlSensor(3).Controls(0), Nothing)
                If item1 IsNot Nothing Then Chan1NewType = item1.cmbSensor.SelectedTag
                If item4 IsNot Nothing Then Chan3NewType = item4.cmbSensor.SelectedTag
        End Select
    End Sub

    ''' <summary>
    ''' Starting and chosen types for bays 1 and 3: Init fills the initial ones, UpdateSensorType
    ''' the new ones, and DualSensorCheck overwrites all four once it applies a pairing.
    ''' </summary>
    Property Chan1InitialType As Device.Harmony.BAYTYPE
    Property Chan1NewType As Device.Harmony.BAYTYPE
    Property Chan3InitialType As Device.Harmony.BAYTYPE
    Property Chan3NewType As Device.Harmony.BAYTYPE

    Private Sub DualSensorCheck()
        Select Case SelectionType
            Case SelectType.RemoveSensor
                ' if we have picked to remoev a dual sensor on one channel
                ' (and exactly one is checked)
                ' then check the other needs also removing
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item1 As SelectSensorItem = If(Me.pnlSensor(1).Controls.Count > 0, Me.pnlSensor(1).Controls(0), Nothing)
                    Dim item4 As SelectSensorItem = If(Me.pnlSensor(3).Controls.Count > 0, Me.pnlSensor(3).Controls(0), Nothing)
                    ' Checking bay 1 alone while it holds sensor ID 1063 also checks bay 3, and
                    ' the next test does the same the other way for ID 1062 in bay 3. Unchecking
                    ' is not mirrored.
                    If item1 IsNot Nothing AndAlso item4 IsNot Nothing AndAlso item1.Checked AndAlso Not item4.Checked Then
                        If item1.SensorID = 1063 Then item4.Checked = True
                    End If
                    If item4 IsNot Nothing AndAlso item1 IsNot Nothing AndAlso item4.Checked AndAlso Not item1.Checked Then
                        If item4.SensorID = 1062 Then item1.Checked = True
                    End If
                    idx += 1
                Loop
            Case SelectType.AddSensor, SelectType.ReplaceSensor
                ' only if two dual supplies are present
                ' one of which has changed...
                Dim item1 As SelectSensorTypeItem = If(Me.pnlSensor(1).Controls.Count > 0, Me.pnlSensor(1).Controls(0), Nothing)
                Dim item4 As SelectSensorTypeItem = If(Me.pnlSensor(3).Controls.Count > 0, Me.pnlSensor(3).Controls(0), Nothing)
                ' The pairing needs items in both bays; if either bay was occupied in add mode or
                ' empty in replace mode, nothing happens.
                If item1 Is Nothing OrElse item4 Is Nothing Then Exit Select
                ' In the first branch, a dual type in its starting bay has been switched to Leer6,
                ' so both bays drop back to the first sensor and gas entries and are marked Leer6.
                ' For example, if bay 1 started as DualPID and the user picks Leer6 there, bay 3
                ' is reset and checked as well.
                If (Chan1InitialType = Device.Harmony.BAYTYPE.DualPID And Chan1NewType = Device.Harmony.BAYTYPE.Leer6) Or (Chan3InitialType = Device.Harmony.BAYTYPE.DualPPM And Chan3NewType = Device.Harmony.BAYTYPE.Leer6) Then
                    item1.cmbSensor.SelectedIndex = 0
                    item1.cmbGas.SelectedIndex = 0
                    item4.cmbSensor.SelectedIndex = 0
                    item4.cmbGas.SelectedIndex = 0
                    ' Writing the initial types too means this branch cannot fire again until a
                    ' dual type is chosen once more.
                    Chan1InitialType = Device.Harmony.BAYTYPE.Leer6
                    Chan3InitialType = Device.Harmony.BAYTYPE.Leer6
                    Chan1NewType = Device.Harmony.BAYTYPE.Leer6
                    Chan3NewType = Device.Harmony.BAYTYPE.Leer6
                    If Not item1.Checked Then item1.Checked = True
                    If Not item4.Checked Then item4.Checked = True
                ElseIf Chan1NewType = Device.Harmony.BAYTYPE.DualPID Or Chan3NewType = Device.Harmony.BAYTYPE.DualPPM Then
                    ' Looks up the two entries in characterisation list 2 by ID; FirstOrDefault
                    ' gives Nothing when an ID is missing.
                    Dim gasList As List(Of GasDatabaseComms.GasItem) = ActiveDevice.GasDBComms.GetCharacterisationList(2)
                    Dim gas1062 As Object = (From g In gasList Where g.ID = 1062 Select g).FirstOrDefault()
                    Dim gas1063 As Object = (From g In gasList Where g.ID = 1063 Select g).FirstOrDefault()
                    ' Bay 3 gets sensor entry 1 and the gas whose text matches the 1062 entry's
                    ' SensorName, and bay 1 gets the 1063 entry; SensorID is also stored on each
                    ' item.
                    item4.cmbSensor.SelectedIndex = 1 : item4.cmbGas.SelectedItem = (From s As Object In item4.cmbGas.Items.Cast(Of Object) Where (s.ToString = gas1062?.SensorName)).Select(Of Object)(Function(s) s).FirstOrDefault() : item4.SensorID = 1062
                    item1.cmbSensor.SelectedIndex = 1 : item1.cmbGas.SelectedItem = (From s As Object In item1.cmbGas.Items.Cast(Of Object) Where (s.ToString = gas1063?.SensorName)).Select(Of Object)(Function(s) s).FirstOrDefault() : item1.SensorID = 1063
                    ' Initial types are set to the dual pair, so a later switch of either bay to
                    ' Leer6 takes the first branch and resets both.
                    Chan1InitialType = Device.Harmony.BAYTYPE.DualPID
                    Chan3InitialType = Device.Harmony.BAYTYPE.DualPPM
                    Chan1NewType = Device.Harmony.BAYTYPE.DualPID
                    Chan3NewType = Device.Harmony.BAYTYPE.DualPPM
                    ' Checked is only assigned when not already set, so an already-checked item is
                    ' left alone.
                    If Not item1.Checked Then item1.Checked = True
                    If Not item4.Checked Then item4.Checked = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Decides whether Next is enabled and which bay overlays are drawn. In add or replace mode,
    ''' Next is enabled when any item is checked: for example, bay 3 checked and bay 1 not gives
    ''' Next enabled with only overlay 3 drawn. AllowNone enables Next regardless.
    ''' </summary>
    Private Sub EvaluateNext()
        Dim result As Boolean = False
        Select Case SelectionType
            Case SelectType.AddSensor, SelectType.ReplaceSensor
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As SelectSensorTypeItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing Then
                        ' In add and replace modes, an overlay for a bay without an item keeps
                        ' whatever DontDraw it had, which after Init is hidden.
                        prcSensor(idx).DontDraw = Not item.Checked
                        If item.Checked Then
                            result = True
                        End If
                    End If
                    idx += 1
                Loop
                If AllowNone Then result = True
            Case SelectType.RemoveSensor
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As SelectSensorItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        prcSensor(idx).DontDraw = False
                        result = True
                    Else
                        prcSensor(idx).DontDraw = True
                    End If
                    idx += 1
                Loop
            Case SelectType.SelectForCal
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As CalSensorItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        prcSensor(idx).DontDraw = False
                        result = True
                    Else
                        prcSensor(idx).DontDraw = True
                    End If
                    idx += 1
                Loop
            Case SelectType.AlsoSelectForCal, SelectType.AllFieldCal
                ' for both these modes we can have either select or set level
                ' so as long as one is picked is fine
                Dim hasSel As Boolean = False

                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As CalSensorItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        hasSel = True
                        prcSensor(idx).DontDraw = False
                    Else
                        prcSensor(idx).DontDraw = True
                    End If
                    idx += 1
                Loop
                ' Next is always enabled in these modes. With nothing checked during a final
                ' function check, the button reads Finish and PageResult turns False; otherwise it
                ' reads Next and PageResult is True.
                If Not hasSel And Wizard.ProcessType = pgServicing.ProcessType.FinalFunctionCheck Then
                    ' if we are only doing this selection step as part of
                    ' the final check then change the next to finish
                    btnNext.Text = LoadStr("Finish")
                    PageResult = False
                Else
                    btnNext.Text = LoadStr("Next")
                    PageResult = True
                End If
                result = True
        End Select
        btnNext.Enabled = result
    End Sub

    ''' <summary>
    ''' Turns the checked items into wizard data, then moves on through the base page. Bay numbers
    ''' are stored one-based in Index, while SensorCals is addressed zero-based, so bay 3 lands in
    ''' SensorCals(2).
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Select Case SelectionType
            Case SelectType.AddSensor, SelectType.ReplaceSensor
                Dim had As Boolean = False
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As SelectSensorTypeItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        had = True
                        Dim sa As New ServiceWizard.AddSensorDetails
                        sa.Index = idx
                        sa.Type = item.SensorType
                        ' Defaults are included only for a true add, not for a replace.
                        sa.IncludeDefaults = SelectionType = SelectType.AddSensor
                        sa.GasChannel1 = item.GasType
                        ' The gas's channel index is forced to the bay number after the gas is
                        ' taken from the item.
                        sa.GasChannel1.ChannelIndex = idx
                        Wizard.Data.SensorAdditions.Add(sa)
                        ' Each added or replaced sensor also gets a complete response curve
                        ' calibration, overwriting any entry already in that slot.
                        Dim sd As New ServiceWizard.CalSensorDetails
                        sd.Index = idx
                        sd.Type = ServiceWizard.CalType.CompleteResponseCurve
                        Wizard.Data.SensorCals(idx - 1) = sd
                    End If
                    idx += 1
                Loop
                ' Without AllowNone, PageResult is left untouched here.
                If AllowNone Then
                    ' can have no sensors picked
                    ' for a replace....
                    PageResult = had
                End If
            Case SelectType.RemoveSensor
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As SelectSensorItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        ' Bay numbers are appended one-based, in ascending order.
                        Wizard.Data.SensorRemoveIndices.Add(idx)
                    End If
                    idx += 1
                Loop
            Case SelectType.SelectForCal
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As CalSensorItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        Dim sd As New ServiceWizard.CalSensorDetails
                        sd.Index = idx
                        sd.Type = ServiceWizard.CalType.BumpTestOnly
                        ' The level comes from the item's numeric box; unchecked bays leave their
                        ' SensorCals slot as it was.
                        sd.Level = item.nudLevel.Value
                        Wizard.Data.SensorCals(idx - 1) = sd
                    End If
                    idx += 1
                Loop
            Case SelectType.AlsoSelectForCal
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As CalSensorItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        ' just update level if sensor was already added
                        If Not item.Enabled Then
                            ' Matches on the stored one-based Index rather than the slot position,
                            ' skipping empty slots and stopping at the first match.
                            For Each cd As ServiceWizard.CalSensorDetails In Wizard.Data.SensorCals
                                If cd IsNot Nothing Then
                                    If cd.Index = idx Then
                                        cd.Level = item.nudLevel.Value
                                        Exit For    ' no need to crn through the rest.
                                    End If
                                End If
                            Next
                        Else
                            ' not yet added, need to create a new entry...
                            Dim sd As New ServiceWizard.CalSensorDetails
                            sd.Index = idx
                            sd.Type = ServiceWizard.CalType.BumpTestOnly
                            sd.Level = item.nudLevel.Value
                            Wizard.Data.SensorCals(idx - 1) = sd
                        End If

                    End If
                    idx += 1
                Loop
            Case SelectType.AllFieldCal
                ' with all sensors for field cal we only updeta level
                ' as they will have already been added to the collection
                Dim idx As Integer = 1
                Do While idx <= 4
                    Dim item As CalSensorItem = If(Me.pnlSensor(idx).Controls.Count > 0, Me.pnlSensor(idx).Controls(0), Nothing)
                    If item IsNot Nothing AndAlso item.Checked Then
                        ' Bays without an entry get a bump-test-only calibration, while existing
                        ' entries, such as those from an add, keep their type and only take the
                        ' new level.
                        If Wizard.Data.SensorCals(idx - 1) Is Nothing Then
                            Dim cal As New ServiceWizard.CalSensorDetails
                            cal.Index = idx
                            cal.Type = ServiceWizard.CalType.BumpTestOnly
                            cal.Level = item.nudLevel.Value
                            Wizard.Data.SensorCals(idx - 1) = cal
                        Else
                            ' item already added, can just update teh level here
                            Wizard.Data.SensorCals(idx - 1).Level = item.nudLevel.Value
                        End If
                    End If
                    idx += 1
                Loop
        End Select
        ' Called in every mode, even when nothing was recorded.
        MyBase.OnNextPage()
    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        SetAll(True)
    End Sub

    Private Sub btnNone_Click(sender As Object, e As EventArgs) Handles btnNone.Click
        SetAll(False)
    End Sub

    ''' <summary>
    ''' Checks or unchecks every enabled item; disabled items, such as locked added sensors, keep
    ''' their state.
    ''' </summary>
    Private Sub SetAll(ByVal b As Boolean)
        For idx As Integer = 1 To 4
            ' A non-zero control count converts to True, so empty panels are skipped.
            If Me.pnlSensor(idx).Controls.Count Then
                Select Case SelectionType
                    Case SelectType.AddSensor, SelectType.ReplaceSensor
                        ' The cast must match the mode's item type, which is why these cases
                        ' mirror the ones Init used.
                        Dim ssti As SelectSensorTypeItem = Me.pnlSensor(idx).Controls(0)
                        If Not ssti.Enabled Then Continue For
                        ssti.Checked = b
                    Case SelectType.RemoveSensor
                        Dim ssi As SelectSensorItem = Me.pnlSensor(idx).Controls(0)
                        If Not ssi.Enabled Then Continue For
                        ssi.Checked = b
                    Case SelectType.SelectForCal, SelectType.AlsoSelectForCal, SelectType.AllFieldCal
                        Dim csi As CalSensorItem = Me.pnlSensor(idx).Controls(0)
                        If Not csi.Enabled Then Continue For
                        csi.Checked = b
                End Select
            End If
        Next
    End Sub
End Class
