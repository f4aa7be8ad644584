' Stand-in for the framework's instrument log readers (TetraBase.LoggingData, Harmony.LoggingData) and
' their event enums. A simulated instrument keeps its logs in its <Instrument> element:
'   <EventLog><Event Time="2026-01-05T08:00:00" Id="PowerOn" Channel="0" Int="0" Float="0" Byte="0" Text=""/></EventLog>
'     (Id: a TetraEventType name on a T3, a Harmony.EVENT_TYPE name on a T4/Gas-Pro; Channel: 0 = first;
'      Int/Float/Byte/Text: the event's data; missing = 0 or empty)
'   <DataLog><Session Start="..." Interval="60"><Gas Name="CO" Units="ppm"/>...<Reading>0 4.5</Reading><Gap Time="..."/></Session></DataLog>
'     (one Gas per logged channel in order, one value per Gas in each Reading; Gap: the clock jumps to Time)
' A downloaded data log is written to the stored-log data store (Renriren.Controls.LogStore).
Imports System.ComponentModel
Imports System.Xml.Linq

Namespace Renriren.Device
    Public Enum LOG_TYPE
        NormalLogs
        DEVICE
        Events = DEVICE
        DATA
    End Enum

    Public Enum TetraEventType
        PowerOn = 1
        PowerOff
        ClockSet
        UserMarker
        Alarm1On
        Alarm1Off
        Alarm2On
        Alarm2Off
        Alarm3Off
        Alarm4Off
        StelAlarmOn
        StelAlarmOff
        TwaAlarmOn
        TwaAlarmOff
        OverRangeOn
        OverRangeOff
        FaultOn
        FaultOff
        FaultAcknowledged
        WarningOn
        WarningOff
        InhibitOn
        InhibitOff
        SpanFactor
        ZeroOffset
        Diagnostic
        ZeroResult
        ZeroConfirmation
        AssertFail
        LogCorrupt
    End Enum

    Public Enum TetraFaultId As Byte
        SensorMissingCh1 = 1
        SensorMissingCh2
        SensorMissingCh3
        SensorMissingCh4
        SensorRangeCh1
        SensorRangeCh2
        SensorRangeCh3
        SensorRangeCh4
        CalExpiredCh1
        CalExpiredCh2
        CalExpiredCh3
        CalExpiredCh4
        SensorDriftCh1
        SensorDriftCh2
        SensorDriftCh3
        SensorDriftCh4
        ZeroFailCh1
        ZeroFailCh2
        ZeroFailCh3
        ZeroFailCh4
        SpanFailCh1
        SpanFailCh2
        SpanFailCh3
        SpanFailCh4
    End Enum

    ''' <summary>Reads the log elements of a simulated instrument.</summary>
    Friend Module InstrumentLogs
        Public Function EventsOf(inst As XElement) As List(Of XElement)
            Return If(inst?.Element("EventLog")?.Elements("Event").ToList(), New List(Of XElement))
        End Function

        Public Function SessionsOf(inst As XElement) As List(Of XElement)
            Return If(inst?.Element("DataLog")?.Elements("Session").ToList(), New List(Of XElement))
        End Function

        Public Function Values(reading As XElement) As Single()
            Return reading.Value.Split({" "c, ";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) Single.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()
        End Function

        ''' <summary>The raw record of an event as the instrument stores it: 36 bytes (id, channel, time
        ''' in seconds since 1970, int, byte, float, text), written as comma-separated decimals.</summary>
        Public Function RawRecord(id As Integer, channel As Integer, time As Date, int As Integer, b As Byte, f As Single, text As String) As String
            Dim rec(35) As Byte
            rec(0) = CByte(id) : rec(1) = CByte(channel)
            BitConverter.GetBytes(CUInt(AppGlobals.CalcSecs(time))).CopyTo(rec, 2)
            BitConverter.GetBytes(CShort(int)).CopyTo(rec, 6)
            rec(8) = b
            BitConverter.GetBytes(f).CopyTo(rec, 9)
            Dim t = System.Text.Encoding.ASCII.GetBytes(If(text, ""))
            Array.Copy(t, 0, rec, 13, Math.Min(t.Length, 23))
            Return String.Join(",", rec)
        End Function

        Public Function RawOf(e As XElement, id As Integer) As String
            Return RawRecord(id, CInt(Sim.Str(e, "Channel", "0")), CDate(e.@Time), CInt(Sim.Str(e, "Int", "0")), CByte(Sim.Str(e, "Byte", "0")), CSng(Val(Sim.Str(e, "Float", "0"))), Sim.Str(e, "Text", ""))
        End Function

        ''' <summary>Writes a downloaded data log, with the instrument's event records, to the data store.</summary>
        Public Sub Store(dev As Portable, eventId As Func(Of XElement, Integer))
            Dim raw = EventsOf(dev.Instrument).Select(Function(e) RawOf(e, eventId(e)))
            Renriren.Controls.LogStore.Save(dev.Type, dev.Serial, dev.Instrument.Element("DataLog"), raw)
        End Sub
    End Module

    Partial Public Class TetraBase
        Private _Logging As LoggingData
        Public ReadOnly Property Logging As LoggingData
            Get
                If _Logging Is Nothing Then _Logging = New LoggingData(Me)
                Return _Logging
            End Get
        End Property

        Public Class LoggingData
            Private ReadOnly Dev As TetraBase
            Public ReadOnly Property DataLogs As New TetraLog

            Public Sub New(dev As TetraBase)
                Me.Dev = dev
            End Sub

            ''' <summary>Reads the instrument's event (DEVICE) or data (DATA) log, reporting each event or
            ''' session through the worker; stops when the worker is cancelled.</summary>
            Public Function PerformRead(type As LOG_TYPE, worker As BackgroundWorker) As Object
                If type = LOG_TYPE.DATA Then
                    DataLogs.Sections.Clear()
                    Dim sessions = SessionsOf(Dev.Instrument)
                    For i = 0 To sessions.Count - 1
                        If worker.CancellationPending Then Exit For
                        Dim s = sessions(i)
                        Dim sect As New TetraLogSection With {.Time = CDate(s.@Start)}
                        Dim subs As New TetraLogSubSection With {.Interval = CInt(Sim.Str(s, "Interval", "60"))}
                        For Each c In s.Elements("Gas")
                            subs.Name.Add(c.@Name)
                            subs.Unit.Add(c.@Units)
                        Next
                        For Each r In s.Elements("Reading")
                            subs.Items.Add(New TetraDataLogItem With {.Value = Values(r)})
                        Next
                        sect.SubSections.Add(subs)
                        DataLogs.Sections.Add(sect)
                        worker.ReportProgress(100 * (i + 1) \ sessions.Count, sect)
                    Next
                    InstrumentLogs.Store(Dev, Function(e) CInt([Enum].Parse(GetType(TetraEventType), e.@Id)))
                    Return DataLogs
                End If
                Dim items As New List(Of TetraEventLogItem)
                Dim events = EventsOf(Dev.Instrument)
                For i = 0 To events.Count - 1
                    If worker.CancellationPending Then Exit For
                    Dim e = events(i)
                    Dim itm As New TetraEventLogItem With {.Time = CDate(e.@Time), .EventID = CType([Enum].Parse(GetType(TetraEventType), e.@Id), TetraEventType),
                        .Channel = CType(CInt(Sim.Str(e, "Channel", "0")), TetraEventLogItem.CHANNEL_TYPE), .IntData = CInt(Sim.Str(e, "Int", "0")), .EventByte = CByte(Sim.Str(e, "Byte", "0")),
                        .FloatData = CSng(Val(Sim.Str(e, "Float", "0")))}
                    itm.Raw = RawOf(e, itm.EventID)
                    items.Add(itm)
                    worker.ReportProgress(100 * (i + 1) \ events.Count, itm)
                Next
                Return items
            End Function

            ''' <summary>Erases the event (DEVICE) or data (DATA) log on the instrument.</summary>
            Public Sub ClearLog(type As LOG_TYPE)
                Dev.Instrument.Element(If(type = LOG_TYPE.DATA, "DataLog", "EventLog"))?.RemoveNodes()
            End Sub

            Public Class TetraEventLogItem
                Public Enum CHANNEL_TYPE
                    CH1
                    CH2
                    CH3
                    CH4
                    SYSTEM
                End Enum
                Public Property Time As Date
                Public Property EventID As TetraEventType
                Public Property Channel As CHANNEL_TYPE
                Public Property FloatData As Single
                Public Property EventByte As Byte
                Public Property IntData As Integer
                Public Property Raw As String
            End Class

            Public Class TetraLog
                Public ReadOnly Property Sections As New List(Of TetraLogSection)
            End Class

            Public Class TetraLogSection
                Public Property Time As Date
                Public ReadOnly Property SubSections As New List(Of TetraLogSubSection)
                Public ReadOnly Property ItemCount As Integer
                    Get
                        Return SubSections.Sum(Function(s) s.Items.Count)
                    End Get
                End Property
            End Class

            Public Class TetraLogSubSection
                Public Property Interval As Integer
                Public ReadOnly Property Name As New List(Of String)
                Public ReadOnly Property Unit As New List(Of String)
                Public ReadOnly Property Items As New List(Of TetraDataLogItem)
            End Class

            Public Class TetraDataLogItem
                Public Property Value As Single()
            End Class
        End Class
    End Class

    Partial Public Class Harmony
        Public Enum EVENT_TYPE
            PowerOn = 1
            Powerdown
            WarmupEvent
            CooldownEvent
            ShutdownEvent
            Calibration
            CalibrationEvent
            Low
            High
            High2
            HighPercentVol
            TWA
            STEL
            FullMinuteHigh
            FullMinuteAverage
            Bump
            BumpEvent
            BumpCalEvent
            LearnedTemperature
            Fault
            FaultClear
            Status
            PumpFault
            PumpFaultClear
            LEL2_Set
            ConfigChange
            PelliconEvent
            AutozeroEvent
            ZeroEvent
            SpanEvent
            ChargerEvent
            DockingEvent
            SettingsEvent
            ShiftEvent
            ResumeShiftEvent
            IrUnlock
            EncodersDisabled
            Latched
            ExcessFlow
            DISPLAY_BACKLIGHT
            FAULT_ALARM
            RTC_FAULT_SET
            INTERNAL_PUMP_ERROR
            HARDWARE_FAULT
            RUNTIME_FAULT
            INSTRUMENT_FAULT
            EXTERNAL_FAULT
            SENSOR_FAULT
            GAS_FAULT
            ALARM_ACTIVATION
            NEW_SENSOR_CHANGE
            TWO_STAGE_CONFIGURATION
            CALIBRATION_FAIL
            BUMP_TEST_FAIL
            COMMS_LOST
            COMMS_RESTORED
            FLOW_FAULT
        End Enum

        Public Enum FAULT_ID
            InvalidTemperatureLearn = 1
            BumpFailCH1
            BumpFailCH2
            BumpFailCH3
            BumpFailCH4
            BumpFailCH5
            CalFailCH1
            CalFailCH2
            CalFailCH3
            CalFailCH4
            CalFailCH5
            FullMinAvgCH1
            FullMinAvgCH2
            FullMinAvgCH3
            FullMinAvgCH4
            FullMinAvgCH5
            LatchedCH1
            LatchedCH2
            LatchedCH3
            LatchedCH4
            LatchedCH5
            EncodersDisabledCH1
            EncodersDisabledCH2
            EncodersDisabledCH3
            EncodersDisabledCH4
            EncodersDisabledCH5
            BumpInProgCH1
            BumpInProgCH2
            BumpInProgCH3
            BumpInProgCH4
            CalInProgCH1
            CalInProgCH2
            CalInProgCH3
            CalInProgCH4
        End Enum

        ' Sub-event codes carried in IntData; their members are not named by the program.
        Public Enum PELL_EVENT
            None
        End Enum
        Public Enum AUTOZERO_EVENT
            None
        End Enum
        Public Enum BUMP_EVENT
            None
        End Enum
        Public Enum BUMPCAL_EVENT
            None
        End Enum
        Public Enum CHARGER_EVENT
            None
        End Enum
        Public Enum RESUMESHIFT_EVENT
            None
        End Enum
        Public Enum SHUTDOWN_TYPE
            None
        End Enum

        Private _Logging As LoggingData
        Public ReadOnly Property Logging As LoggingData
            Get
                If _Logging Is Nothing Then _Logging = New LoggingData(Me)
                Return _Logging
            End Get
        End Property

        Public Class LoggingData
            Private ReadOnly Dev As Harmony
            Public ReadOnly Property DataLogs As New HarmonyLog

            Public Sub New(dev As Harmony)
                Me.Dev = dev
            End Sub

            Private Shared Function UnitCode(unit As String) As Integer
                Return Array.IndexOf({"ppm", "%vol", "%lel"}, If(unit, "").ToLowerInvariant())
            End Function

            ''' <summary>Reads the instrument's event (Events) or data (Data) log. Events report each item
            ''' with a percentage; Data reports each session with the count of records read so far.</summary>
            Public Function PerformRead(type As LOG_TYPE, worker As BackgroundWorker, earlyRelease As Boolean) As Object
                If type = LOG_TYPE.DATA Then
                    DataLogs.Sections.Clear()
                    Dim count As Integer = 0
                    For Each s In SessionsOf(Dev.Instrument)
                        If worker.CancellationPending Then Exit For
                        Dim sect As New HarmonyLogSection With {.Time = CDate(s.@Start)}
                        Dim subs As New HarmonyLogSubSection With {.Interval = CInt(Sim.Str(s, "Interval", "60"))}
                        Dim chans = s.Elements("Gas").ToList()
                        For i = 0 To Math.Min(chans.Count, 8) - 1
                            subs.Name(i) = chans(i).@Name
                            subs.Unit(i) = UnitCode(chans(i).@Units)
                        Next
                        For Each r In s.Elements()
                            If r.Name = "Reading" Then
                                Dim v(7) As Single
                                Dim read = Values(r)
                                Array.Copy(read, v, Math.Min(8, read.Length))
                                subs.Items.Add(New HarmonyDataLogItem With {.Type = HarmonyDataLogItem.LogItemType.Measurement, .Value = v})
                            ElseIf r.Name = "Gap" Then
                                subs.Items.Add(New HarmonyDataLogItem With {.Type = HarmonyDataLogItem.LogItemType.TimeSeparator, .TimeStamp = CDate(r.@Time)})
                            End If
                        Next
                        sect.SubSections.Add(subs)
                        DataLogs.Sections.Add(sect)
                        count += sect.ItemCount
                        worker.ReportProgress(count, sect)
                    Next
                    InstrumentLogs.Store(Dev, Function(e) CInt([Enum].Parse(GetType(EVENT_TYPE), e.@Id)))
                    Return DataLogs
                End If
                Dim events = EventsOf(Dev.Instrument)
                Dim records = events.Select(Function(e) RawOf(e, CInt([Enum].Parse(GetType(EVENT_TYPE), e.@Id)))).ToList()
                Dim items As New List(Of HarmonyEventLogItem)
                For i = 0 To records.Count - 1
                    If worker.CancellationPending Then Exit For
                    Dim itm = Decode(records(i).Split(","c).Select(Function(b) Byte.Parse(b)).ToArray())
                    itm.StringData = Sim.Str(events(i), "Text", "")
                    items.Add(itm)
                    worker.ReportProgress(100 * (i + 1) \ records.Count, itm)
                Next
                Return items
            End Function

            Private Shared Function Decode(rec As Byte()) As HarmonyEventLogItem
                Return New HarmonyEventLogItem With {.EventID = CType(rec(0), EVENT_TYPE), .Channel = CType(rec(1), HarmonyEventLogItem.CHANNEL_TYPE),
                    .Time = Renriren.Controls.AppGlobals.CalcDate(BitConverter.ToUInt32(rec, 2)), .IntData = BitConverter.ToInt16(rec, 6), .FloatData = BitConverter.ToSingle(rec, 9),
                    .StringData = System.Text.Encoding.ASCII.GetString(rec, 13, 23).TrimEnd(ChrW(0)), .Raw = String.Join(",", rec)}
            End Function

            ''' <summary>Turns stored 36-byte event records into a log: a new section at each power on.</summary>
            Public Function ParseRawLogs(type As LOG_TYPE, records As List(Of Byte())) As HarmonyLog
                Dim log As New HarmonyLog
                For Each rec In records
                    Dim itm = Decode(rec)
                    If log.Sections.Count = 0 OrElse itm.EventID = EVENT_TYPE.PowerOn Then
                        log.Sections.Add(New HarmonyLogSection With {.Time = itm.Time})
                        log.Sections.Last.SubSections.Add(New HarmonyLogSubSection)
                    End If
                    log.Sections.Last.FirstSubSection.Items.Add(itm)
                Next
                Return log
            End Function

            ''' <summary>Erases the event (Events) or data (Data) log on the instrument.</summary>
            Public Sub ClearLog(type As LOG_TYPE)
                Dev.Instrument.Element(If(type = LOG_TYPE.DATA, "DataLog", "EventLog"))?.RemoveNodes()
            End Sub

            Public Class HarmonyLog
                Public ReadOnly Property Sections As New List(Of HarmonyLogSection)
            End Class

            Public Class HarmonyLogSection
                Public Property Time As Date
                Public ReadOnly Property SubSections As New List(Of HarmonyLogSubSection)
                Public ReadOnly Property FirstSubSection As HarmonyLogSubSection
                    Get
                        Return SubSections.First()
                    End Get
                End Property
                Public ReadOnly Property ItemCount As Integer
                    Get
                        Return SubSections.Sum(Function(s) s.Items.Count)
                    End Get
                End Property
            End Class

            Public Class HarmonyLogSubSection
                Public Property Interval As Integer
                ''' <summary>Gas name of each of the 8 channels ("" = unused).</summary>
                Public ReadOnly Property Name As String() = {"", "", "", "", "", "", "", ""}
                ''' <summary>Unit code of each channel: 0 ppm, 1 %vol, 2 %LEL, -1 unused.</summary>
                Public ReadOnly Property Unit As Integer() = {-1, -1, -1, -1, -1, -1, -1, -1}
                Public ReadOnly Property Items As New List(Of HarmonyLogItem)
            End Class

            Public MustInherit Class HarmonyLogItem
            End Class

            Public Class HarmonyEventLogItem
                Inherits HarmonyLogItem
                Public Enum CHANNEL_TYPE
                    CH1
                    CH2
                    CH3
                    CH4
                    CH5
                    SYSTEM
                    CH_DATE_TIME
                End Enum
                Public Enum EVENT_SUBTYPE_COMMS_LOST
                    EVENT_SUBTYPE_COMMS_LOST_IR_COMMS_TIMEOUT = 1
                    EVENT_SUBTYPE_COMMS_LOST_RF_COMMS_TIMEOUT
                End Enum
                Public Enum EVENT_SUBTYPE_COMMS_RESTORED
                    EVENT_SUBTYPE_COMMS_RESTORED_IR_COMMS_RESTORED = 1
                    EVENT_SUBTYPE_COMMS_RESTORED_RF_COMMS_RESTORED
                End Enum
                Public Property Channel As CHANNEL_TYPE
                Public Property EventID As EVENT_TYPE
                Public Property Time As Date
                Public Property IntData As Integer
                Public Property FloatData As Single
                Public Property StringData As String
                Public Property Raw As String
            End Class

            Public Class HarmonyDataLogItem
                Inherits HarmonyLogItem
                Public Enum LogItemType
                    Measurement
                    Recalibration
                    TimeSeparator
                End Enum
                Public Property Type As LogItemType
                Public Property Value As Single() = New Single(7) {}
                Public Property TimeStamp As Date
            End Class
        End Class
    End Class
End Namespace
