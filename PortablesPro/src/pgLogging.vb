' Logging page that switches between an event list and a chart of logged readings. Init rebuilds
' the database and device tabs, choosing a download page by device type, and links DataLogging to
' the filter panel and legend. SetMode swaps the two views and their filter controls, and
' EventMode tells ExportToCSV which one to export. Sections reach the chart through
' AddDataSection, SetSection and AddSection, which also set the filter track ranges and the
' legend. ParseRawEvents turns comma-separated byte lines from GasPro and T4 devices into
' DataEvent items.
Imports Renriren.Device
Imports Renriren.Controls

Partial Public Class pgLogging
    Inherits Renriren.Controls.pgLogging
    ''' <summary>
    ''' Download page for GasPro and T4 devices; it is also given its Logging owner when no device
    ''' page is shown.
    ''' </summary>
    Private HarmonyPage As pgLogHarmony = New pgLogHarmony()
    ''' <summary>
    ''' Download page for NC_8070CF and T3 devices.
    ''' </summary>
    Private TetraPage As pgLogTetra = New pgLogTetra()
    ''' <summary>
    ''' Chart view shown in pnlLog in place of the event list when EventMode is False.
    ''' </summary>
    Private DataLogging As pnlDataLog = New pnlDataLog()
    ''' <summary>
    ''' Set to lvwLogs at the end of Init, so Init must run before SetMode moves it in or out of
    ''' pnlLog.
    ''' </summary>
    Private EventLogging As ListViewEx
    Public DataEvents As List(Of DataEvent) = New List(Of DataEvent)
    ''' <summary>
    ''' Snapshot of the controls tpFiltering held at the first Init; SetMode clears tpFiltering and
    ''' re-adds these when going back to event mode.
    ''' </summary>
    Private EventFiltering As List(Of Control) = New List(Of Control)
    Private DataFiltering As pnlDataFiltering = New pnlDataFiltering()
    ''' <summary>
    ''' Starts True and is changed only by SetMode.
    ''' </summary>
    Private EventMode As Boolean = True
    ''' <summary>
    ''' Every section passed to AddDataSection, in arrival order.
    ''' </summary>
    Private LogSections As List(Of LogSection) = New List(Of LogSection)

    Public Overrides Sub Init()
        ' The count check means the snapshot is taken once; after SetMode(False), tpFiltering
        ' holds DataFiltering, and a second capture would replace the originals.
        If EventFiltering.Count = 0 Then
            For Each ctl As Control In tpFiltering.Controls
                EventFiltering.Add(ctl)
            Next
        End If

        ' Both tabs are emptied first so repeated Init calls do not stack duplicate pages.
        tpDatabase.Controls.Clear()
        tpDevice.Controls.Clear()

        InitStrings()

        DatabasePage.Init()
        tpDatabase.Controls.Add(DatabasePage)
        DatabasePage.Dock = DockStyle.Fill

        'Establish Device tab contents
        If (Device IsNot Nothing AndAlso Not Device.IsVirtual AndAlso Device.SupportsFeature(FeatureType.LogDownload)) Then
            ' Real device based on Logging harmony type:
            Select Case Device.Type
                ' GasPro and T4 share the harmony download page, which gets a reference back to
                ' this page through Logging.
                Case DeviceType.GasPro, DeviceType.T4
                    HarmonyPage.Logging = Me
                    HarmonyPage.SetDevice(Device)
                    tpDevice.Controls.Add(HarmonyPage)
                    HarmonyPage.Dock = DockStyle.Fill
                Case DeviceType.NC_8070CF, DeviceType.T3
                    TetraPage.Logging = Me
                    TetraPage.SetDevice(Device)
                    tpDevice.Controls.Add(TetraPage)
                    TetraPage.Dock = DockStyle.Fill
                ' Any other download-capable type uses the base DevicePage, which is the only
                ' device page that Init initialises here.
                Case Else
                    DevicePage.SetDevice(Device)
                    DevicePage.Init()
                    tpDevice.Controls.Add(DevicePage)
                    DevicePage.Dock = DockStyle.Fill
            End Select
            ' A device page selects tab index 1; the other branch selects index 0.
            tcLog.SelectedIndex = 1
        Else
            ' Simulation Or Not yet connected, show unsupported mesage
            UnsupportedPage.Init()
            ' This branch covers no device, a virtual device, and a device without LogDownload
            ' support.
            tpDevice.Controls.Add(UnsupportedPage)
            UnsupportedPage.Dock = DockStyle.Fill
            tcLog.SelectedIndex = 0
            ' HarmonyPage gets its owner and docking here even though it is not added to any tab.
            HarmonyPage.Logging = Me
            HarmonyPage.Dock = DockStyle.Fill
        End If
        ' DataLogging is re-initialised on every Init, and the filter panel and legend are pointed
        ' at this same instance.
        DataLogging.Init()
        DataFiltering.DataLog = DataLogging
        pnlLegend.DataLog = DataLogging
        EventLogging = lvwLogs

    End Sub
    Public Overrides Sub Deinit()

    End Sub
    ''' <summary>
    ''' The base clear runs first, and then the chart data is cleared as well.
    ''' </summary>
    Public Overrides Sub Clear()
        MyBase.Clear()
        DataLogging.Clear()
    End Sub

    Protected Overrides Sub ExportToCSV(ByVal path As String)
        ' EventMode picks the source: the base export for the event list, otherwise the chart's
        ' own export.
        If (EventMode) Then
            MyBase.ExportToCSV(path)
        Else
            DataLogging.ExportToCSV(path)
        End If

        ' After either export, the user is asked whether to open the file; Yes passes the path to
        ' Process.Start, which opens it with the program associated with its type.
        If CrowconMessageBox(LoadStr("CSVExportSuccess"), "DEFAULT", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.Yes Then
            System.Diagnostics.Process.Start(path)
        End If
    End Sub

    ''' <summary>
    ''' Each branch acts only when the other view is currently in pnlLog, so a call with the current
    ''' mode just records EventMode. Drawing is suspended for the whole swap and resumed at the end.
    ''' </summary>
    Public Sub SetMode(ByVal bEvent As Boolean)
        SuspendDrawing(Nothing)
        EventMode = bEvent
        If bEvent Then
            If (pnlLog.Controls.Contains(DataLogging)) Then
                pnlLog.Controls.Remove(DataLogging)
                pnlLog.Controls.Add(EventLogging)
                tpFiltering.Controls.Clear()
                For Each event_Renamed As Control In EventFiltering
                    tpFiltering.Controls.Add(event_Renamed)
                Next
                EventLogging.Dock = DockStyle.Fill
                ' Docked to fill and brought to the front so the chosen view sits above the other
                ' pnlLog controls.
                EventLogging.BringToFront()
            End If
        Else
            If (pnlLog.Controls.Contains(EventLogging)) Then
                pnlLog.Controls.Remove(EventLogging)
                pnlLog.Controls.Add(DataLogging)
                tpFiltering.Controls.Clear()
                tpFiltering.Controls.Add(DataFiltering)
                DataFiltering.Dock = DockStyle.Fill
                ' Entering data mode clears the chart, so data shown earlier is dropped on each
                ' switch.
                DataLogging.Clear()
                DataLogging.Dock = DockStyle.Fill
                DataLogging.BringToFront()
            End If
        End If
        ResumeDrawing()
    End Sub

    ''' <summary>
    ''' Every section is stored, but one is shown only while DataLogging has no section selected,
    ''' and it is shown without events.
    ''' </summary>
    Public Sub AddDataSection(ByVal sect As LogSection)
        LogSections.Add(sect)
        If (Not DataLogging.SectionSelected) Then
            SetSection(sect, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets the time track to the section's span, then sets each reading axis from the lowest Min
    ''' and highest Max of that side's series, padded by a twentieth of the span. For example, left
    ''' series ranging 0 to 50 give a span of 50 and padding of 2.5, so the left track runs from
    ''' -2.5 to 52.5.
    ''' </summary>
    Public Sub SetSection(ByVal sect As LogSection, ByVal bIncludeEvents As Boolean)
        DataFiltering.SetTimeTrackValues(sect.StartTime, sect.EndTime)
        ' Each bound starts at the opposite extreme so that the first series replaces it; a side
        ' with no series keeps this start value and is reset to 0..100 below.
        Dim leftMin As Single = Single.MaxValue
        Dim leftMax As Single = Single.MinValue
        Dim rightMin As Single = Single.MaxValue
        Dim rightMax As Single = Single.MinValue
        For Each gas As GasSeries In sect.Series.Values
            If gas.LeftYAxis Then
                If gas.Min < leftMin Then
                    leftMin = gas.Min
                End If
                If gas.Max > leftMax Then
                    leftMax = gas.Max
                End If
            Else
                If gas.Min < rightMin Then
                    rightMin = gas.Min
                End If
                If gas.Max > rightMax Then
                    rightMax = gas.Max
                End If
            End If

        Next
        If (leftMin = Single.MaxValue) Then
            leftMin = 0
        End If
        If (leftMax = Single.MinValue) Then
            leftMax = 100
        End If
        If (rightMin = Single.MaxValue) Then
            rightMin = 0
        End If
        If (rightMax = Single.MinValue) Then
            rightMax = 100
        End If
        ' Bounds are clamped to ±1,000,000, so after padding a track reaches at most ±1,100,000
        ' (span 2,000,000, padding 100,000).
        If (leftMin < -1000000) Then leftMin = -1000000
        If (leftMax > 1000000) Then leftMax = 1000000
        If (rightMin < -1000000) Then rightMin = -1000000
        If (rightMax > 1000000) Then rightMax = 1000000


        ' Spans under 5 get a fixed 0.1 of padding instead; for example, 20.9 to 21.0 becomes 20.8
        ' to 21.1. An empty side (0..100) gets padding of 5 and becomes -5 to 105.
        Dim leftExtension As Single = leftMax - leftMin
        leftExtension = If(leftExtension < 5, 0.1, leftExtension / 20)
        Dim rightExtension As Single = rightMax - rightMin
        rightExtension = If(rightExtension < 5, 0.1, rightExtension / 20)
        DataFiltering.SetReadingTrackValues(leftMin - leftExtension, leftMax + leftExtension, rightMin - rightExtension, rightMax + rightExtension)

        ' Unlike the ranges above, which go by LeftYAxis, these flags go by unit: left is set if
        ' any series is in ppm, and right if any series is not.
        Dim bHasLeft As Boolean = (sect.Series.Where(Function(gas As KeyValuePair(Of String, GasSeries)) gas.Value.Unit = "ppm")).Count() > 0
        Dim bHasRight As Boolean = (sect.Series.Where(Function(gas As KeyValuePair(Of String, GasSeries)) gas.Value.Unit <> "ppm")).Count() > 0

        DataFiltering.HideTrackBars(bHasLeft, bHasRight)

        ' The chart and legend are updated only after the track bars have their ranges.
        DataLogging.SetSection(sect, bIncludeEvents)
        pnlLegend.SetSection(sect)
    End Sub

    ''' <summary>
    ''' Adds a further section to the data on display: the time track is widened rather than reset,
    ''' an empty block goes in before the new data, and the legend is extended. The reading ranges
    ''' are not recalculated.
    ''' </summary>
    Public Sub AddSection(ByVal sect As LogSection)
        DataFiltering.ExtendTimeTrackValues(sect.StartTime, sect.EndTime)
        DataLogging.AddEmptyBlock()
        DataLogging.AddSection(sect)
        pnlLegend.ExtendSection(sect)
    End Sub

    ''' <summary>
    ''' Only GasPro and T4 are parsed; every other type returns an empty list.
    ''' </summary>
    Protected Overrides Function ParseRawEvents(ByVal type As DeviceType, ByVal rawEvents As List(Of String)) As List(Of DataEvent)
        Dim eventList As List(Of DataEvent) = New List(Of DataEvent)()

        Select Case type
            Case DeviceType.GasPro, DeviceType.T4
                Dim gp As Harmony = New Harmony()
                Dim conD As List(Of Byte()) = New List(Of Byte())()
                For Each line As String In rawEvents
                    ' Byte(35) gives upper bound 35, so 36 bytes, matching the 0 To 35 loop. A
                    ' line with fewer than 36 fields throws IndexOutOfRangeException, a value
                    ' above 255 throws OverflowException, and fields after the 36th are ignored.
                    Dim byteLine As Byte() = New Byte(35) {}
                    Dim s() As String = line.Split(","c)
                    For i As Integer = 0 To 35
                        byteLine(i) = Byte.Parse(s(i))
                    Next
                    conD.Add(byteLine)
                Next
                ' The lines are parsed as normal logs. Only each section's FirstSubSection is
                ' read, and every item in it is cast to an event item.
                Dim logBook As Harmony.LoggingData.HarmonyLog = gp.Logging.ParseRawLogs(LOG_TYPE.NormalLogs, conD)
                For Each sect As Harmony.LoggingData.HarmonyLogSection In logBook.Sections
                    For Each itm As Harmony.LoggingData.HarmonyLogItem In sect.FirstSubSection.Items
                        Dim eventItm As Harmony.LoggingData.HarmonyEventLogItem = CType(itm, Harmony.LoggingData.HarmonyEventLogItem)
                        ' Nothing gives the enum's zero value, so an EventID not matched below
                        ' still adds an event with that value.
                        Dim itemType As pnlDataLog.DataEventType = Nothing

                        ' Items on the date/time channel produce no DataEvent.
                        If (eventItm.Channel <> Harmony.LoggingData.HarmonyEventLogItem.CHANNEL_TYPE.CH_DATE_TIME) Then
                            Select Case eventItm.EventID
                                Case Harmony.EVENT_TYPE.DISPLAY_BACKLIGHT
                                    itemType = pnlDataLog.DataEventType.Backlight
                                Case Harmony.EVENT_TYPE.FAULT_ALARM
                                    itemType = pnlDataLog.DataEventType.Fault
                                Case Harmony.EVENT_TYPE.RTC_FAULT_SET
                                    itemType = pnlDataLog.DataEventType.RTC
                                Case Harmony.EVENT_TYPE.INTERNAL_PUMP_ERROR
                                    itemType = pnlDataLog.DataEventType.Pump
                                Case Harmony.EVENT_TYPE.HARDWARE_FAULT
                                    itemType = pnlDataLog.DataEventType.Hardware
                                Case Harmony.EVENT_TYPE.RUNTIME_FAULT
                                    itemType = pnlDataLog.DataEventType.Runtime
                                Case Harmony.EVENT_TYPE.INSTRUMENT_FAULT
                                    itemType = pnlDataLog.DataEventType.Instrument
                                Case Harmony.EVENT_TYPE.EXTERNAL_FAULT
                                    itemType = pnlDataLog.DataEventType.External
                                Case Harmony.EVENT_TYPE.SENSOR_FAULT
                                    itemType = pnlDataLog.DataEventType.Sensor
                                Case Harmony.EVENT_TYPE.GAS_FAULT
                                    itemType = pnlDataLog.DataEventType.Gas
                                Case Harmony.EVENT_TYPE.ALARM_ACTIVATION
                                    itemType = pnlDataLog.DataEventType.Alarm
                                Case Harmony.EVENT_TYPE.NEW_SENSOR_CHANGE
                                    itemType = pnlDataLog.DataEventType.NewSensor
                                Case Harmony.EVENT_TYPE.TWO_STAGE_CONFIGURATION
                                    ' IntData 0 means disabled; any other value means enabled.
                                    itemType = If(eventItm.IntData() = 0, pnlDataLog.DataEventType.TwoStageDisable, pnlDataLog.DataEventType.TwoStageEnable)
                                Case Harmony.EVENT_TYPE.CALIBRATION_FAIL
                                    itemType = pnlDataLog.DataEventType.CalibrationFail
                                Case Harmony.EVENT_TYPE.BUMP_TEST_FAIL
                                    itemType = pnlDataLog.DataEventType.BumpFail
                                Case Harmony.EVENT_TYPE.COMMS_LOST
                                    ' Comms lost and restored events are split into IR and RF by
                                    ' the subtype in IntData. Any other subtype reaches Continue
                                    ' For, which skips this item and moves on to the next one in
                                    ' the item loop.
                                    Dim eventType As Short = eventItm.IntData
                                    Select Case eventType
                                        Case Harmony.LoggingData.HarmonyEventLogItem.EVENT_SUBTYPE_COMMS_LOST.EVENT_SUBTYPE_COMMS_LOST_IR_COMMS_TIMEOUT
                                            itemType = pnlDataLog.DataEventType.CommsLostIR
                                        Case Harmony.LoggingData.HarmonyEventLogItem.EVENT_SUBTYPE_COMMS_LOST.EVENT_SUBTYPE_COMMS_LOST_RF_COMMS_TIMEOUT
                                            itemType = pnlDataLog.DataEventType.CommsLostRF
                                        Case Else
                                            Continue For
                                    End Select
                                Case Harmony.EVENT_TYPE.COMMS_RESTORED
                                    Dim eventType As Short = eventItm.IntData
                                    Select Case eventType
                                        Case Harmony.LoggingData.HarmonyEventLogItem.EVENT_SUBTYPE_COMMS_RESTORED.EVENT_SUBTYPE_COMMS_RESTORED_IR_COMMS_RESTORED
                                            itemType = pnlDataLog.DataEventType.CommsRestoredIR
                                        Case Harmony.LoggingData.HarmonyEventLogItem.EVENT_SUBTYPE_COMMS_RESTORED.EVENT_SUBTYPE_COMMS_RESTORED_RF_COMMS_RESTORED
                                            itemType = pnlDataLog.DataEventType.CommsRestoredRF
                                        Case Else
                                            Continue For
                                    End Select

                                Case Harmony.EVENT_TYPE.FLOW_FAULT
                                    itemType = pnlDataLog.DataEventType.FlowFault
                            End Select

                            ' note - Mapping these event IDs to our known list
                            eventList.Add(New DataEvent(CType(eventItm.Channel, Integer), eventItm.Time, itemType))
                        End If
                    Next
                Next
        End Select

        ' Events come out in section order, and within each section in item order.
        Return eventList
    End Function
End Class
