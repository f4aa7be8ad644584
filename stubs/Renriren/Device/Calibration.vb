' Stand-in for the framework's instrument processes and live readings: Operational (gas value and raw counts
' per channel), SupportsFeature, the process-state calls that zero, calibrate and bump-test a simulated
' instrument, SetCalDueDate, and the enums these use (FeatureType, ProcessState, CAL_RESULT, BumpTestType).
' Each channel's sensor is simulated from attributes of its <Channel> element: Applied (the gas on the sensor),
' Baseline (counts with no gas) and Response (counts per unit of gas) describe the sensor, ZeroADC and
' Sensitivity the calibration the instrument holds. Counts = Baseline + Applied * Response (+-1 count of noise),
' reading = (Counts - ZeroADC) / Sensitivity. Missing, Response is 10, Baseline follows from Counts, and the
' calibration matches the sensor.
Imports System.Xml.Linq

Namespace Renriren.Device
    ''' <summary>What a process call acts on. Names the pages use for one process share a value: the buttons page's
    ''' choice, the progress page's action and the complete page's result handling.</summary>
    Public Enum FeatureType
        Zero = 1
        ZeroFieldAuto = 1
        Calibrate = 2
        BumpTest = 3
        BumpTestSpeedy = 3
        BumpN = 3
        ZeroProductionAuto = 4
        ZeroProductionManual = 5
        Span = 10
        CalFieldAuto = 10
        Calibration = 10
        Recal = 11
        CalProductionAuto = 11
        Calibration2 = 11
        CalProductionManual = 12
        CalibrationConfigure = 12
        BumpTestSmart = 20
        SerialBumpTest = 20
        BumpTest2 = 20
        BumpT90 = 20
        BumpTestAdvanced = 21
        PrecisionBumpTest = 21
        SensorBump = 21
        BumpTCD = 21
        StopCalibrate = 30
        External
        ProtectionTest
        Recovery
        SultanTest
        Pump
        Alarm
        AutoPumpDisable
        BatteryAgeScaler
        BatterySoH
        Bump
        ClandestineProcesses
        CLANDESTINE_MODE
        CLEAR_FAULTS
        Configure
        D2045
        Device
        DoHighRangeCal
        GAS
        GASPRO_CONFIGURATION
        GAS_CAL
        LogDownload
        LoopControl
        MaybeSetCardLevel
        Measure
        PauseSampling
        PostiveSafety
        PumpCalibration
        PumpCommand
        Purge
        SensorInit
        SensorReInit
        Service
        SetAutoZero
        SetCO2Zero
        SetHighRangeCal
        SetIdealCalibration
        SetIdealZero
        SetPellistorSaverMode
        SETUP
        SetUserCalibration
        SyncAO
        TEST_GAS_ENABLE
        Tones
        TxPortableBattery
        UserCal
        WriteEndSession
        WriteEndSession2
        WriteSensorConfig
        ZeroReference
        ZERO_CAL
    End Enum

    Public Enum ProcessState
        Normal = 0
        Busy = 1
        Completed = 2
        ZeroLearnPassed = 3
    End Enum

    ''' <summary>Instrument time: seconds since 1 January 1970.</summary>
    Public Module InstrumentTime
        Public Function CalcDate(secs As Long) As Date
            Return AppGlobals.CalcDate(secs)
        End Function

        Public Function CalcSecs(d As Date) As UInteger
            Return CUInt(Math.Max(0, AppGlobals.CalcSecs(d)))
        End Function
    End Module

    Public Enum BumpTestType
        Normal = 0
        Serial = 1
        Precision = 2
    End Enum

    Partial Public Class Device
        ''' <summary>The same states, as written Device.ProcessState in files where Device is this class.</summary>
        Public Enum ProcessState
            Normal = 0
            Busy = 1
            Completed = 2
            ZeroLearnPassed = 3
        End Enum

        Partial Public Class Harmony
            ''' <summary>A process's result; 1 while it runs. 0, 9 and 15 are passes.</summary>
            Public Enum CAL_RESULT
                Success = 0
                CalResultSuccess = 0
                CalPassed = 0
                PASS = 0
                InProgress = 1
                CAL_RESULT_NO_GAS_PRESENT = 2
                GAIN_HIGH = 3
                CAL_RESULT_GAIN_HIGH = 3
                GAIN_LOW = 4
                CAL_RESULT_GAIN_LOW = 4
                StabilityTimeout = 5
                INVALID_CHANNEL = 6
                BumpResultSuccess = 9
                NoZeroRequired = 15
                CalResultBadZeroHighDrift = 16
                CAL_RESULT_BAD_ZERO = 16
                CalResultBadZeroLowDrift = 17
            End Enum
        End Class

        Private _Operational As Operational
        ''' <summary>The live readings, as last read from the instrument.</summary>
        Public ReadOnly Property Operational As Operational
            Get
                If _Operational Is Nothing Then _Operational = New Operational(Me)
                Return _Operational
            End Get
        End Property

        ''' <summary>The instrument's &lt;Channel&gt; element for channel idx (1-based), or Nothing.</summary>
        Friend Function ChannelXml(idx As Integer) As XElement
            If Instrument Is Nothing OrElse idx < 1 Then Return Nothing
            Return Instrument.Elements("Channel").ElementAtOrDefault(idx - 1)
        End Function

        ''' <summary>Channel idx's gas name (1-based).</summary>
        Public Function GasName(idx As Integer) As String
            Return CType(Me, Portable).Channels(idx - 1).Name
        End Function

        ''' <summary>Channel idx's full scale (1-based).</summary>
        Public Function Range(idx As Integer) As Single
            Return CType(Me, Portable).Channels(idx - 1).Range
        End Function

        ''' <summary>The instrument answers (it is still in the instruments file's scan).</summary>
        Public Function AreYouThere() As Boolean
            Return Instrument IsNot Nothing AndAlso Instrument.@Present <> "false"
        End Function

        ''' <summary>What the instrument can do: the Features attribute (names separated by spaces); all when absent.</summary>
        Public Function SupportsFeature(f As FeatureType) As Boolean
            Dim list As String = Instrument?.@Features
            If list Is Nothing Then Return True
            Return list.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Any(Function(n) [Enum].TryParse(Of FeatureType)(n, True, Nothing) AndAlso [Enum].Parse(GetType(FeatureType), n, True).Equals(f))
        End Function

        ''' <summary>The value a process uses next (a gas level, or for a bump test {level, limit %, interval days, stabilisation s}):
        ''' kept for the run as ProcessLevel, ProcessLimit and ProcessStabTime, the interval as BumpInterval.</summary>
        Public Function SetProcessValue(f As FeatureType, value As Object, Optional ch As Integer = 0) As Boolean
            If ch = 0 AndAlso ProcessKind(f) Is Nothing Then Return DirectCast(Me, Portable).SetInstrumentValue(f, If(TypeOf value Is Single(), value, {CSng(value)}))
            Dim x As XElement = ChannelXml(ch)
            If x Is Nothing Then Return Instrument IsNot Nothing
            Dim level As Object = If(TypeOf value Is IList, CType(value, IList)(0), value)
            x.SetAttributeValue("ProcessLevel", CSng(level))
            Dim list As IList = TryCast(value, IList)
            x.SetAttributeValue("ProcessLimit", If(list IsNot Nothing AndAlso list.Count > 1, list(1), Nothing))
            If list IsNot Nothing AndAlso list.Count > 2 Then x.SetAttributeValue("BumpInterval", list(2))
            x.SetAttributeValue("ProcessStabTime", If(list IsNot Nothing AndAlso list.Count > 3, list(3), Nothing))
            Return True
        End Function

        ''' <summary>Starts (1) or stops (0) a process on a channel: the gas it expects goes on the sensor, and the
        ''' process ends ProcessSeconds (instrument attribute, default 2) later, a bump test after the stabilising time sent,
        ''' with a result from the readings.</summary>
        Public Function SetProcessState(f As FeatureType, state As Integer, Optional ch As Integer = 0) As Boolean
            If ProcessKind(f) Is Nothing AndAlso f <> FeatureType.StopCalibrate Then Return SetInstrumentState(f, state)
            If Instrument Is Nothing Then Return False
            Dim chans As IEnumerable(Of XElement) = If(ch = 0, Instrument.Elements("Channel"), {ChannelXml(ch)}).ToList()
            For Each x In chans
                If x Is Nothing Then Return False
                If state = 0 OrElse f = FeatureType.StopCalibrate Then
                    EndProcess(x)
                    Continue For
                End If
                Dim kind As String = ProcessKind(f)
                If kind Is Nothing Then Continue For
                If x.@Process Is Nothing Then x.SetAttributeValue("Air", Num(x, "Applied", 0))
                x.SetAttributeValue("Process", kind)
                x.SetAttributeValue("Result", CInt(Harmony.CAL_RESULT.InProgress))
                x.SetAttributeValue("Applied", If(kind = "Zero", 0, Num(x, "ProcessLevel", If(kind = "Bump", Num(x, "BumpTestLevel", 0), 0))))
                x.SetAttributeValue("ProcessEnd", Now.AddSeconds(Num(x, "ProcessStabTime", Num(Instrument, "ProcessSeconds", 2))).ToString("o"))
            Next
            Return True
        End Function

        ''' <summary>1 while the channel's process runs, then its result (a CAL_RESULT).</summary>
        Public Function GetProcessState(f As FeatureType, Optional ch As Integer = 0) As Integer
            If ProcessKind(f) Is Nothing Then Return GetInstrumentState(f)
            Dim x As XElement = ChannelXml(If(ch = 0, 1, ch))
            If x Is Nothing Then Return CInt(Harmony.CAL_RESULT.INVALID_CHANNEL)
            If x.@Process IsNot Nothing Then
                If Now < Date.Parse(x.@ProcessEnd, Nothing, Globalization.DateTimeStyles.RoundtripKind) Then Return CInt(Harmony.CAL_RESULT.InProgress)
                x.SetAttributeValue("Result", CInt(Finish(x)))
                Operational.ReadFromDevice()
                EndProcess(x)
            End If
            Return CInt(Num(x, "Result", 0))
        End Function

        ''' <summary>The process's gas comes off: the sensor is back in the air it was in before.</summary>
        Private Shared Sub EndProcess(x As XElement)
            If x.@Process Is Nothing Then Return
            x.SetAttributeValue("Applied", x.@Air)
            x.SetAttributeValue("Process", Nothing) : x.SetAttributeValue("Air", Nothing)
        End Sub

        Private ReadOnly InstrumentStates As New Dictionary(Of FeatureType, Integer)
        Private ReadOnly BusyOnce As New HashSet(Of FeatureType)

        ''' <summary>A state of the whole instrument (faults, test gas, alarms, pump, IR high-range calibration, ...):
        ''' kept, and shown on the instrument element under the feature's name.</summary>
        Private Function SetInstrumentState(f As FeatureType, state As Integer) As Boolean
            If Instrument Is Nothing Then Return True ' a stored record has no instrument to hold the state
            Instrument.SetAttributeValue(f.ToString(), state)
            Select Case f
                Case FeatureType.Pump
                    InstrumentStates(FeatureType.PumpCommand) = DirectCast(Me, Portable).RunPump(state)
                Case FeatureType.DoHighRangeCal
                    InstrumentStates(f) = If(state = 2, HighRangeCal(), state)
                    If state = 2 Then BusyOnce.Add(f)
                Case Else
                    InstrumentStates(f) = state
            End Select
            Return True
        End Function

        Private Function GetInstrumentState(f As FeatureType) As Integer
            If BusyOnce.Remove(f) Then Return 2
            Dim v As Integer
            If InstrumentStates.TryGetValue(f, v) Then Return v
            Return CInt(Num(Instrument, f.ToString(), 0))
        End Function

        ''' <summary>The IR high-range calibration of the dual-range (LELCrossoverThreshold) channel with its
        ''' high-range gas (HighRangeGas, default twice the range): 0 pass, 3 gain high, 4 gain low, 5 no such channel.</summary>
        Private Function HighRangeCal() As Integer
            Dim x As XElement = Instrument.Elements("Channel").FirstOrDefault(Function(c) Num(c, "LELCrossoverThreshold", 0) <> 0)
            If x Is Nothing Then Return 5
            Dim high As Double = Num(x, "HighRangeGas", 2 * Num(x, "Range", 100))
            Dim applied As String = x.@Applied
            x.SetAttributeValue("Applied", high)
            Dim ratio As Double = (Raw(x) - Num(x, "ZeroADC", Baseline(x))) / high / Num(x, "Sensitivity", 10)
            x.SetAttributeValue("Applied", applied)
            Return If(ratio > 1.2, 3, If(ratio < 0.8, 4, 0))
        End Function

        Private Shared Function ProcessKind(f As FeatureType) As String
            Select Case f
                Case FeatureType.Zero, FeatureType.ZeroProductionAuto, FeatureType.ZeroProductionManual, FeatureType.SetAutoZero, FeatureType.ZeroReference,
                     FeatureType.SetIdealZero, FeatureType.SetCO2Zero, FeatureType.GAS
                    Return "Zero"
                Case FeatureType.Span, FeatureType.Recal, FeatureType.CalProductionManual, FeatureType.Calibrate,
                     FeatureType.SetUserCalibration, FeatureType.SetIdealCalibration, FeatureType.ZERO_CAL, FeatureType.GAS_CAL
                    Return "Span"
                Case FeatureType.BumpTest, FeatureType.BumpTestSmart, FeatureType.BumpTestAdvanced, FeatureType.Bump
                    Return "Bump" & CInt(f)
            End Select
            Return Nothing
        End Function

        ''' <summary>The reading (in gas units) the sensor gives now with the calibration the instrument holds.</summary>
        Friend Shared Function Reading(x As XElement, raw As Double) As Double
            Return (raw - Num(x, "ZeroADC", Baseline(x))) / Num(x, "Sensitivity", Num(x, "Response", 10))
        End Function

        Friend Shared Function Raw(x As XElement) As Double
            Return Baseline(x) + Num(x, "Applied", 0) * Num(x, "Response", 10)
        End Function

        ''' <summary>The sensor's counts with no gas: Baseline, else what Counts and Applied in the file imply.</summary>
        Friend Shared Function Baseline(x As XElement) As Double
            If x.Attribute("Baseline") Is Nothing Then x.SetAttributeValue("Baseline", Num(x, "Counts", 1000) - Num(x, If(x.@Air Is Nothing, "Applied", "Air"), 0) * Num(x, "Response", 10))
            Return Num(x, "Baseline", 1000)
        End Function

        ''' <summary>Ends a channel's process: computes its result from the sensor and records it on the instrument.</summary>
        Private Function Finish(x As XElement) As Harmony.CAL_RESULT
            Dim r As Double = Raw(x), range As Double = Num(x, "Range", 100), applied As Double = Num(x, "Applied", 0)
            Dim res As Harmony.CAL_RESULT
            Select Case x.@Process
                Case "Zero"
                    Dim drift As Double = Reading(x, r)
                    res = If(drift > range / 10, Harmony.CAL_RESULT.CalResultBadZeroHighDrift, If(drift < -range / 10, Harmony.CAL_RESULT.CalResultBadZeroLowDrift, Harmony.CAL_RESULT.CalResultSuccess))
                    x.SetAttributeValue("ZeroADC", r)
                Case "Span"
                    Dim span As Double = (r - Num(x, "ZeroADC", Baseline(x))) / Math.Max(applied, 0.000001)
                    Dim gain As Double = span / Num(x, "Sensitivity", Num(x, "Response", 10))
                    res = If(applied <= 0 OrElse span <= 0, Harmony.CAL_RESULT.CAL_RESULT_NO_GAS_PRESENT, If(gain < 0.5, Harmony.CAL_RESULT.GAIN_LOW, If(gain > 2, Harmony.CAL_RESULT.GAIN_HIGH, Harmony.CAL_RESULT.CalResultSuccess)))
                    x.SetAttributeValue("CalLevel", applied)
                    If res = Harmony.CAL_RESULT.CalResultSuccess Then
                        x.SetAttributeValue("Sensitivity", span)
                        x.SetAttributeValue("LastCal", Now.ToString("yyyy-MM-dd"))
                        x.SetAttributeValue("CalDueBefore", If(x.@CalDue, ""))
                        x.SetAttributeValue("CalDue", Now.AddDays(Num(x, "CalInterval", 180)).ToString("yyyy-MM-dd"))
                    End If
                Case Else
                    ' A bump test: the reading with the gas on must meet the test's criterion, a window round the
                    ' level with the limit the program sent for the run (the channel's stored ones where it sent none).
                    Dim v As Double = Reading(x, r), lo As Double, hi As Double = Double.MaxValue
                    Dim level As Double = Num(x, "ProcessLevel", Num(x, "BumpTestLevel", applied))
                    Select Case x.@Process
                        Case "Bump" & CInt(FeatureType.BumpTestSmart)
                            Dim d As Double = level * Num(x, "ProcessLimit", Num(x, "SerialBumpLimit", 20)) / 100
                            lo = level - d : hi = level + 2.5 * d
                        Case "Bump" & CInt(FeatureType.BumpTestAdvanced)
                            Dim d As Double = level * Num(x, "ProcessLimit", Num(x, "BumpLimit", 20)) / 100
                            lo = level - d : hi = level + d
                        Case Else
                            lo = Num(x, "Alarm1", range / 10)
                            If Num(x, "Alarm1Type", 1) = AlarmType.Descending Then v = -v : lo = -lo
                    End Select
                    res = If(v < lo, If(v < lo / 10, Harmony.CAL_RESULT.CAL_RESULT_NO_GAS_PRESENT, Harmony.CAL_RESULT.GAIN_LOW), If(v > hi, Harmony.CAL_RESULT.GAIN_HIGH, Harmony.CAL_RESULT.BumpResultSuccess))
                    x.SetAttributeValue("BumpLevel", applied)
                    If res = Harmony.CAL_RESULT.BumpResultSuccess Then
                        x.SetAttributeValue("LastBump", Now.ToString("yyyy-MM-dd"))
                        x.SetAttributeValue("BumpDue", Now.AddDays(Num(x, "BumpInterval", 1)).ToString("yyyy-MM-dd"))
                    End If
            End Select
            x.SetAttributeValue("LastResult", res.ToString())
            Return res
        End Function
    End Class

    Partial Public Class Portable
        Public ReadOnly Property ChannelCount As Integer
            Get
                Return Channels.Count
            End Get
        End Property
    End Class

    ''' <summary>A channel's bump-test settings, read from its element (BumpTestLevel, SerialBumpLimit and BumpLimit
    ''' in percent, BumpInterval in days, BumpStabTime in seconds).</summary>
    Partial Public Class Channel
        Private _SerialBumpInterval As Short
        Public Property BumpTestLevel As Single
            Get
                Return CSng(Sim.Num(Node, "BumpTestLevel", Range / 2))
            End Get
            Set(value As Single)
                Sim.Put(Node, "BumpTestLevel", value)
            End Set
        End Property
        Public ReadOnly Property SerialBumpLimit As Single
            Get
                Return CSng(Sim.Num(Node, "SerialBumpLimit", 20))
            End Get
        End Property
        Public ReadOnly Property BumpLimit As Single
            Get
                Return CSng(Sim.Num(Node, "BumpLimit", 20))
            End Get
        End Property
        Public Property BumpStabTime As Integer
            Get
                Return CInt(Sim.Num(Node, "BumpStabTime", 5))
            End Get
            Set(value As Integer)
                Sim.Put(Node, "BumpStabTime", value)
            End Set
        End Property
        ''' <summary>The interval chosen for the next bump test (kept in memory; the test sends it).</summary>
        Public Property SerialBumpInterval As Short
            Get
                Return If(_SerialBumpInterval > 0, _SerialBumpInterval, CShort(Sim.Num(Node, "BumpInterval", 1)))
            End Get
            Set(value As Short)
                _SerialBumpInterval = value
            End Set
        End Property
    End Class

    ''' <summary>The live readings of every channel, as sampled by ReadFromDevice (1-based).</summary>
    Partial Public Class Operational
        Private ReadOnly Dev As Device
        Private Values(8) As Single, Raws(8) As Integer
        Private Shared ReadOnly Noise As New Random

        Public Sub New(dev As Device)
            Me.Dev = dev
        End Sub

        Default Public ReadOnly Property Value(idx As Integer) As Single
            Get
                Return Values(idx)
            End Get
        End Property

        Public ReadOnly Property RawGas(idx As Integer) As Integer
            Get
                Return Raws(idx)
            End Get
        End Property

        ''' <summary>Samples each channel's sensor with the gas on it now; False when the instrument does not answer.</summary>
        Public Function ReadFromDevice() As Boolean
            If Not Dev.AreYouThere() Then Return False
            For i = 1 To 8
                Dim x As XElement = Dev.ChannelXml(i)
                If x Is Nothing Then Exit For
                Dim r As Integer
                SyncLock Noise
                    r = CInt(Math.Round(Device.Raw(x))) + Noise.Next(-1, 2)
                End SyncLock
                Raws(i) = r
                Values(i) = CSng(Device.Reading(x, r))
                x.SetAttributeValue("Counts", r)
            Next
            Return True
        End Function

        Public ReadOnly Property AllChannelsWarmed As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>The unit key of a dual-range channel's upper range.</summary>
        Public ReadOnly Property DualRangeUnits As String
            Get
                Return "%VOL"
            End Get
        End Property
    End Class
End Namespace
