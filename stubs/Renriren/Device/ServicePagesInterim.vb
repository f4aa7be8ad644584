' Stand-in for the framework's device model as the service pages call it (channels, bays, enums, process
' states, live readings): a simulated instrument kept in its <Instrument> element. Interim, until the
' shell and calibration areas' versions are merged.
Imports System.Xml.Linq

Namespace Renriren.Device
    Public Enum FeatureType
        Measure
        UserCal
        CLANDESTINE_MODE
        CLEAR_FAULTS
        TEST_GAS_ENABLE
        Device
        Service
        Alarm
        LoopControl
        ZERO
        GAS
        ZERO_CAL
        GAS_CAL
        SetPellistorSaverMode
        SetIdealZero
        SetAutoZero
        SetCO2Zero
        SetUserCalibration
        SetIdealCalibration
        MaybeSetCardLevel
        SetHighRangeCal
        DoHighRangeCal
        AutoPumpDisable
        ZeroReference
        Calibrate
        Bump
        ClandestineProcesses
        PostiveSafety
        SyncAO
        BatteryAgeScaler
        PauseSampling
        D2045
        BatterySoH
        TxPortableBattery
        PumpCommand
        Pump
        PumpCalibration
    End Enum

    Public Enum SensorType
        None = 0
    End Enum
    Public Enum GasType
        Sensor_Oxygen = 1
    End Enum
    Public Enum TetraGasType
        Unknown = 0
    End Enum
    Public Enum CalibrationResult
        Failed = -1
        Success = 0
    End Enum
    Public Enum TetraCalibrationResult
        OK = 0
        Success = 0
        Working = 1
        Aborted = 2
        CrossCalOK = 3
        Failed = 4
    End Enum
    Public Enum CalibrationState
        INITIALISE
    End Enum
    Public Enum DeviceFeatureState
        PIDDisabled
    End Enum
    Public Enum DeviceServiceState
        GasStandardClear
        AlarmClearToStandard
    End Enum

    Public Module DeviceTimes
        Public Function CalcDate(secs As Long) As Date
            Return #1/1/1970#.AddSeconds(secs)
        End Function
        Public Function CalcSecs(d As Date) As Long
            Return AppGlobals.CalcSecs(d)
        End Function
    End Module

    Partial Public Class CommsObject
        Public Property DBComms As UserDatabaseComms = New UserDatabaseComms
    End Class

    ''' <summary>Reads from / writes to an element's attributes by name.</summary>
    Friend Module Sim
        Function Num(e As XElement, name As String, Optional def As Double = 0) As Double
            Dim a = e?.Attribute(name)
            Return If(a Is Nothing OrElse a.Value = "", def, Double.Parse(a.Value, Globalization.CultureInfo.InvariantCulture))
        End Function
        Function Str(e As XElement, name As String, Optional def As String = "") As String
            Dim a = e?.Attribute(name)
            Return If(a Is Nothing, def, a.Value)
        End Function
        Sub Put(e As XElement, name As String, value As Object)
            If e Is Nothing Then Return
            e.SetAttributeValue(name, If(TypeOf value Is IFormattable, CType(value, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture), value))
        End Sub
        ''' <summary>Copies the named properties of obj to (toElement) or from the element.</summary>
        Sub Copy(obj As Object, e As XElement, toElement As Boolean, ParamArray names As String())
            If e Is Nothing Then Return
            For Each n In names
                Dim p = obj.GetType().GetProperty(n)
                If toElement Then
                    Put(e, n, If(p.PropertyType.IsEnum, p.GetValue(obj).ToString(), p.GetValue(obj)))
                ElseIf e.Attribute(n) IsNot Nothing Then
                    Dim v As String = e.Attribute(n).Value
                    If p.PropertyType.IsEnum Then
                        p.SetValue(obj, [Enum].ToObject(p.PropertyType, If(IsNumeric(v), CInt(v), [Enum].Parse(p.PropertyType, v, True))))
                    Else
                        p.SetValue(obj, Convert.ChangeType(v, p.PropertyType, Globalization.CultureInfo.InvariantCulture))
                    End If
                End If
            Next
        End Sub
    End Module

    Partial Public Class Portable
        Public Overridable ReadOnly Property Channels As New List(Of Channel)
        Public Overridable ReadOnly Property Bays As New List(Of HarmonyBay)
        Public ReadOnly Property ChannelCount As Integer
            Get
                Return Channels.Count
            End Get
        End Property
        Public ReadOnly Property Operational As New OperationalData(Me)
        Public ReadOnly Property Range(ch As Integer) As Single
            Get
                Return Channels(ch - 1).Range
            End Get
        End Property
        Public ReadOnly Property Unit(ch As Integer) As String
            Get
                Dim c = Channels(ch - 1)
                If TypeOf c Is TetraChannel Then Return CType(c, TetraChannel).Units
                Return "Unit" & CType(c, HarmonyChannel).DisplayUnits
            End Get
        End Property

        ''' <summary>The channel's element in the instrument (Nothing for a virtual device).</summary>
        Friend Function ChannelNode(ch As Integer) As XElement
            Return Instrument?.Elements("Channel").FirstOrDefault(Function(x) Sim.Num(x, "Index") = ch)
        End Function

        ''' <summary>Builds the channel and bay objects from the instrument element.</summary>
        Public Sub Load()
            Channels.Clear() : Bays.Clear()
            If Instrument Is Nothing Then Return
            Serial = Sim.Str(Instrument, "Serial") : Version = Sim.Str(Instrument, "Firmware")
            For Each b In Instrument.Elements("Bay")
                Dim bay As New HarmonyBay With {.Owner = Me, .Node = b}
                bay.ReadFromDevice()
                Bays.Add(bay)
            Next
            For Each c In Instrument.Elements("Channel")
                Dim ch As Channel = If(TypeOf Me Is TetraBase, New TetraChannel, CType(New HarmonyChannel, Channel))
                ch.Owner = Me : ch.Node = c
                ch.ReadFromDevice()
                Channels.Add(ch)
            Next
            For Each b In Bays
                b.LinkChannels()
            Next
        End Sub

        Private ReadOnly ProcState As New Dictionary(Of String, Integer)
        Private ReadOnly ProcValue As New Dictionary(Of String, Single)

        Public Function SetProcessValue(feature As FeatureType, value As Single, Optional ch As Integer = 0) As Boolean
            If feature >= FeatureType.ClandestineProcesses Then Return SetInstrumentValue(feature, {value})
            ProcValue(feature & ":" & ch) = value
            Return True
        End Function

        ''' <summary>Starts or sets a process. Zero features apply clean air and take the zero; calibration
        ''' features apply the level set by SetProcessValue and compute the gain from the reading.</summary>
        Public Function SetProcessState(feature As FeatureType, state As Integer, Optional ch As Integer = 0) As Boolean
            If Instrument Is Nothing Then Return False
            Dim node = ChannelNode(ch)
            Dim clean As Double = Sim.Num(node, "CleanAir")
            Select Case feature
                Case FeatureType.SetIdealZero, FeatureType.SetAutoZero, FeatureType.SetCO2Zero, FeatureType.ZERO, FeatureType.GAS, FeatureType.ZeroReference
                    ' Clean air (nitrogen for the CO2 true zero): the zero is the raw reading there; a zero far
                    ' from the last one is a bad zero.
                    Dim zeroGas As Double = If(feature = FeatureType.SetCO2Zero, 0, clean)
                    Sim.Put(node, "Gas", zeroGas)
                    Sim.Put(node, "ZeroGas", zeroGas)
                    Dim raw As Double = Operational.RawGas(ch)
                    Dim span As Double = Sim.Num(node, "Range", 100) * Operational.Sensitivity(ch)
                    ProcState(feature & ":" & ch) = If(Math.Abs(raw - Operational.ZeroADC(ch)) <= 0.2 * span, 0, Harmony.CAL_RESULT.CAL_RESULT_BAD_ZERO)
                    Sim.Put(node, "ZeroADC", raw)
                Case FeatureType.SetUserCalibration, FeatureType.SetIdealCalibration, FeatureType.Calibrate, FeatureType.Bump, FeatureType.ZERO_CAL, FeatureType.GAS_CAL
                    ' Test gas at the level set before: the new sensitivity is the counts it gives per unit.
                    Dim level As Single = 0
                    ProcValue.TryGetValue(feature & ":" & ch, level)
                    Sim.Put(node, "Gas", level)
                    Dim result As Integer = Harmony.CAL_RESULT.CAL_RESULT_NO_GAS_PRESENT
                    Dim zg As Double = Sim.Num(node, "ZeroGas", clean)
                    If level <> zg Then
                        Dim sens As Double = (Operational.RawGas(ch) - Operational.ZeroADC(ch)) / (level - zg)
                        Dim ratio As Double = sens / Operational.Sensitivity(ch)
                        result = If(ratio < 0.5, Harmony.CAL_RESULT.CAL_RESULT_GAIN_LOW, If(ratio > 2, Harmony.CAL_RESULT.CAL_RESULT_GAIN_HIGH, 0))
                        If result = 0 Then
                            Sim.Put(node, "Sensitivity", sens)
                            Sim.Put(node, "CalDueDate", AppGlobals.CalcSecs(Today.AddDays(Sim.Num(node, "CalInterval", 180))))
                        End If
                    End If
                    ProcState(feature & ":" & ch) = result
                Case FeatureType.DoHighRangeCal
                    ' 1 arms the IR high-range calibration; 2 runs it on the dual-range (crossover) IR channel
                    ' with its high-range gas: 0 pass, 3 gain high, 4 gain low, 5 no such channel.
                    Sim.Put(Instrument, feature.ToString(), state)
                    ProcState(feature & ":" & ch) = state
                    If state <> 2 Then Return True
                    Dim ir = Instrument.Elements("Channel").FirstOrDefault(Function(x) Sim.Num(x, "LELCrossoverThreshold") <> 0)
                    Dim result As Integer = 5
                    If ir IsNot Nothing Then
                        Dim c As Integer = CInt(Sim.Num(ir, "Index"))
                        Dim high As Double = Sim.Num(ir, "HighRangeGas", 2 * Sim.Num(ir, "Range", 100))
                        Sim.Put(ir, "Gas", high)
                        Dim ratio As Double = (Operational.RawGas(c) - Operational.ZeroADC(c)) / (high - Sim.Num(ir, "ZeroGas", Sim.Num(ir, "CleanAir"))) / Operational.Sensitivity(c)
                        result = If(ratio > 1.2, 3, If(ratio < 0.8, 4, 0))
                        Sim.Put(ir, "Gas", Sim.Num(ir, "CleanAir"))
                    End If
                    ProcState(feature & ":" & ch) = result
                Case FeatureType.Pump
                    ProcState(FeatureType.PumpCommand & ":0") = RunPump(state)
                    Sim.Put(Instrument, feature.ToString(), state)
                Case Else
                    ProcState(feature & ":" & ch) = state
                    Sim.Put(Instrument, feature.ToString(), state)
                    Return True
            End Select
            Busy.Add(feature & ":" & ch)
            Return True
        End Function

        Private ReadOnly Busy As New HashSet(Of String)
        ''' <summary>A zero or calibration reports busy (1) once, then its result.</summary>
        Public Function GetProcessState(feature As FeatureType, Optional ch As Integer = 0) As Integer
            If Busy.Remove(feature & ":" & ch) Then Return If(feature = FeatureType.DoHighRangeCal, 2, 1)
            Dim s As Integer = 0
            ProcState.TryGetValue(feature & ":" & ch, s)
            Return s
        End Function

        Public Function GetMainOutput() As Boolean
            Return Instrument IsNot Nothing
        End Function

        Public Sub LoadDefaults()
            Channels.Clear() : Bays.Clear()
            For i As Integer = 1 To If(TypeOf Me Is GasPro, 5, 4)
                Dim ch As Channel = New HarmonyChannel With {.Owner = Me, .Index = i, .Range = 100, .Alarm1Level = 10, .Alarm2Level = 20, .CalInterval = 180}
                Channels.Add(ch)
                If i <= 4 Then Bays.Add(New HarmonyBay With {.Owner = Me, .Index = i})
            Next
        End Sub
    End Class

    ''' <summary>Live readings: the gas applied to each channel, and the raw counts it gives.</summary>
    Public Class OperationalData
        Private ReadOnly Dev As Portable
        Public Sub New(d As Portable)
            Dev = d
        End Sub
        ''' <summary>The reading from the raw counts, the stored zero and sensitivity (the gas applied, once calibrated).</summary>
        Public ReadOnly Property Value(ch As Integer) As Single
            Get
                Dim n = Dev.ChannelNode(ch)
                Return CSng(Sim.Num(n, "ZeroGas", Sim.Num(n, "CleanAir")) + (RawGas(ch) - ZeroADC(ch)) / Sensitivity(ch))
            End Get
        End Property
        Default Public ReadOnly Property Item(ch As Integer) As Single
            Get
                Return Value(ch)
            End Get
        End Property
        ''' <summary>The sensor's counts: Baseline + gas applied (clean air if none) x Response.</summary>
        Public ReadOnly Property RawGas(ch As Integer) As Short
            Get
                Dim n = Dev.ChannelNode(ch)
                Return CShort(Math.Max(Short.MinValue, Math.Min(Short.MaxValue, Sim.Num(n, "Baseline", 1000) + Sim.Num(n, "Gas", Sim.Num(n, "CleanAir")) * Sim.Num(n, "Response", 10))))
            End Get
        End Property
        Friend Function ZeroADC(ch As Integer) As Double
            Dim n = Dev.ChannelNode(ch)
            Return Sim.Num(n, "ZeroADC", Sim.Num(n, "Baseline", 1000) + Sim.Num(n, "ZeroGas", Sim.Num(n, "CleanAir")) * Sim.Num(n, "Response", 10))
        End Function
        Friend Function Sensitivity(ch As Integer) As Double
            Dim n = Dev.ChannelNode(ch)
            Return Sim.Num(n, "Sensitivity", Sim.Num(n, "Response", 10))
        End Function
        Public ReadOnly Property AllChannelsWarmed As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property DualRangeUnits As String
            Get
                Return "%LEL"
            End Get
        End Property
        Public Function ReadFromDevice() As Boolean
            Return Dev.Instrument IsNot Nothing
        End Function
    End Class

    Partial Public Class Channel
        Friend Owner As Portable
        Friend Node As XElement
        Public Property Index As Integer
        Public Property Name As String = ""
        Public Property Range As Single
        Public Property Alarm1Level As Single
        Public Property Alarm2Level As Single
        Public Property BumpTestLevel As Single
        Public Property Bay As HarmonyBay
        Public Property CalDueDate As Long
        Public Property CalInterval As Integer
        Public Property SensorID As Integer
        Public Property BumpStabTime As Integer = 5
        Public Property RequiredDP As Integer
        Protected Overridable ReadOnly Property Fields As String()
            Get
                Return {"Index", "Name", "Range", "Alarm1Level", "Alarm2Level", "BumpTestLevel", "CalDueDate", "CalInterval", "SensorID", "BumpStabTime", "RequiredDP"}
            End Get
        End Property
        Public Function WriteToDevice(Optional a As Object = Nothing, Optional b As Object = Nothing) As Boolean
            If Node Is Nothing Then Return False
            Sim.Copy(Me, Node, True, Fields)
            Return True
        End Function
        Public Overridable Function ReadFromDevice() As Boolean
            If Node Is Nothing Then Return False
            Sim.Copy(Me, Node, False, Fields)
            Return True
        End Function
    End Class

    Partial Public Class HarmonyChannel
        Public Overrides Function ReadFromDevice() As Boolean
            Return MyBase.ReadFromDevice() AndAlso Characterisation.ReadFromDevice()
        End Function
        Public ReadOnly Property HarmonyBay As HarmonyBay
            Get
                Return Bay
            End Get
        End Property
        Private _Characterisation As New Harmony.CharacterisationData
        ''' <summary>The sensor data of the channel, written to the channel's element.</summary>
        Public Property Characterisation As Harmony.CharacterisationData
            Get
                _Characterisation.Node = Node
                Return _Characterisation
            End Get
            Set(value As Harmony.CharacterisationData)
                _Characterisation = value
            End Set
        End Property
        Public Property Alarm1Type As Integer
        Public Property Alarm1Latching As Integer
        Public Property Alarm2Type As Integer
        Public Property STWA As Single
        Public Property LTWA As Single
        Public Property LogThreshold As Single
        Public Property PIDCorrectionFactor As Single
        Public Property DisplayName As String = ""
        Public Property DisplayUnits As Integer
        Protected Overrides ReadOnly Property Fields As String()
            Get
                Return MyBase.Fields.Concat({"Alarm1Type", "Alarm1Latching", "Alarm2Type", "STWA", "LTWA", "LogThreshold", "PIDCorrectionFactor", "DisplayName", "DisplayUnits", "BumpDueDate", "AmbientGasLevel"}).ToArray()
            End Get
        End Property
        Public Function WriteCrossCal() As Boolean
            Return Node IsNot Nothing
        End Function
        Public Function LF02SetZeroPoint(n As Integer) As Boolean
            Return Node IsNot Nothing
        End Function
    End Class

    Partial Public Class TetraChannel
        Public Property SensorType As Integer
        Public Property Units As String = "PPM"
        Protected Overrides ReadOnly Property Fields As String()
            Get
                Return MyBase.Fields.Concat({"SensorType", "Units"}).ToArray()
            End Get
        End Property
    End Class

    Partial Public Class HarmonyBay
        Friend Owner As Portable
        Friend Node As XElement
        Public Property Index As Integer
        Public Property SensorType As Harmony.BAYTYPE
        Public Property ChannelAID As Integer
        Public Property ChannelBID As Integer
        Private ReadOnly Linked(2) As HarmonyChannel
        Public ReadOnly Property Channel(i As Integer) As HarmonyChannel
            Get
                Return If(i = 1 OrElse i = 2, Linked(i), Nothing)
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As HarmonyChannel
            Get
                Return Channel(i)
            End Get
        End Property
        ''' <summary>Attaches the channel objects named by ChannelAID/ChannelBID to this bay.</summary>
        Public Sub LinkChannels()
            Dim ids = {0, ChannelAID, ChannelBID}
            For i = 1 To 2
                Linked(i) = If(ids(i) > 0 AndAlso ids(i) <= Owner.ChannelCount, TryCast(Owner.Channels(ids(i) - 1), HarmonyChannel), Nothing)
                If Linked(i) IsNot Nothing Then Linked(i).Bay = Me
            Next
        End Sub
        Public Function WriteToDevice(Optional a As Object = Nothing, Optional b As Object = Nothing) As Boolean
            If Node Is Nothing Then Return False
            Sim.Copy(Me, Node, True, "Index", "SensorType", "ChannelAID", "ChannelBID")
            Return True
        End Function
        Public Function ReadFromDevice() As Boolean
            If Node Is Nothing Then Return False
            Sim.Copy(Me, Node, False, "Index", "SensorType", "ChannelAID", "ChannelBID")
            Return True
        End Function
    End Class

    Partial Public Class Device
        Partial Public Class Harmony
            Public Enum BAYTYPE
                None = 0
                NoSensor = 0
                Empty = 0
                BAYTYPE_NONE = 0
                BAY_TYPE_NONE = 0
                Disabled = 0
                PID
                GeoL
                Cat1st
                Cat2nd
                Cat3rd
                OBT
                OBT1
                Oxygen
                CO2_IR
                IRMFour
                IR_Industrial
                IR_Commercial
                FlamMethane
                LFA
                GasProEx
                GasProIR
                GasProIRTK
                GasProDUAL
                GasProO2
                DualPID
                DualPPM
                Leer6
                cross_cal_pump
                si_flam
                colr_flam
                t4_flam
                clandestine
                colr
                t4_tox
                CO2ZeroAdjust
                CO2
                IRCH4
                DUAL_COH2S
                BAYTYPE_4P75
                BAYTYPE_CARBON
                BAYTYPE_H2
                BAYTYPE_INFRARED
                BAYTYPE_IR
                BAYTYPE_IR_SGX
                BAYTYPE_SGX
                BAYTYPE_TOX
                BAY_TYPE_KEY_IR
                BAY_TYPE_KEY_IR_COST
                BAY_TYPE_KEY_PID
                BAY_TYPE_KEY_ZIROX
                CL2
                COMBFLAM
                COMBVOC
                CUSTOM02
                CUSTOM03
                CUSTOM05
                CUSTOM09
                Combustible
                DUAL_HCH4
                DUAL_PID10
                EC3
                EC34
                ECHarmonySensor
                ETO
                ExtendedSDL
                FID
                FacePlate
                H2S
                HYDROCARBON
                IR
                ISOBUTYLENE
                InfraMethane
                LDL
                NO2
                O3
                OTHERTOX
                SO2
                [Static]
                Thermal
                VOCPID
                O2 = Oxygen
                dPID = DualPID
                IR_CO2 = CO2_IR
            End Enum
            Public Enum BAY_SENSOR_TYPE
                None = 0
            End Enum
            Public Enum CAL_RESULT
                Success = 0
                CalPassed = 0
                InProgress = 1
                CAL_RESULT_GAIN_HIGH = 4
                CAL_RESULT_GAIN_LOW = 5
                StabilityTimeout = 6
                CAL_RESULT_BAD_ZERO = 7
                NoZeroRequired = 9
                CAL_RESULT_NO_GAS_PRESENT = 10
            End Enum
            Public Enum AlarmType
                FallingEdge = 0
                RisingEdge = 1
            End Enum

            Public Class IdentificationData
                Friend Owner As Portable
                Public Property PartNumber As String = ""
                Public Property SoftwareVersion As Double
                Public Property PCBVersion As Integer
                Public Property BoardVersion As Integer
                Public Function ReadFromDevice() As Boolean
                    If Owner?.Instrument Is Nothing Then Return False
                    Sim.Copy(Me, Owner.Instrument, False, "PartNumber", "SoftwareVersion", "PCBVersion", "BoardVersion")
                    Return True
                End Function
            End Class

            Public Class CharacterisationData
                Friend Owner As Portable
                Public Property SensorID As Integer
                Public Property BayIndex As Integer
                Public Property DisplayName As String = ""
                Public Property IdealGain As Single = 1
                Public Property UserGain As Single = 1
                Public Property ZeroLevel As Single
                Public Property CalOriginalGain As Single
                Public Property Damping As Integer
                Public Property IRLinearisation As New IRLinearisationData
                Public Class IRLinearisationData
                    Public Property LELCrossoverThreshold As Single
                End Class
                Public Sub New()
                End Sub
                ''' <summary>The characterisation of a gas from the gas database, for a bay in the given mode.</summary>
                Public Sub New(dev As Portable, gasId As Integer, bayMode As Integer)
                    Owner = dev
                    SensorID = gasId
                    Dim g = dev.GasDBComms.GetCharacterisationList(0).FirstOrDefault(Function(x) x.ID = gasId)
                    If g IsNot Nothing Then DisplayName = g.Name
                End Sub
                ''' <summary>Zero counts and gain (units per count) of the channel.</summary>
                Public Function ReadCalibrationData() As Boolean
                    If Not ReadFromDevice() Then Return False
                    If Node.Element("Characterisation")?.Attribute("UserGain") IsNot Nothing Then Return True
                    Dim dev As Portable = If(Owner, Renriren.Controls.AppGlobals.ActiveDevice)
                    Dim ch As Integer = CInt(Sim.Num(Node, "Index"))
                    ZeroLevel = CSng(dev.Operational.ZeroADC(ch))
                    UserGain = CSng(1 / dev.Operational.Sensitivity(ch))
                    IdealGain = UserGain
                    Return True
                End Function
                Friend Node As XElement
                Private Shared ReadOnly Fields As String() = {"SensorID", "BayIndex", "DisplayName", "IdealGain", "UserGain", "ZeroLevel", "CalOriginalGain", "Damping"}
                Public Function WriteToDevice(Optional a As Object = Nothing, Optional b As Object = Nothing) As Boolean
                    If Node Is Nothing Then Return False
                    Dim c As New XElement("Characterisation")
                    Sim.Copy(Me, c, True, Fields)
                    Node.SetElementValue("Characterisation", Nothing)
                    Node.Add(c)
                    Return True
                End Function
                Public Function ReadFromDevice() As Boolean
                    If Node Is Nothing Then Return False
                    IRLinearisation.LELCrossoverThreshold = CSng(Sim.Num(Node, "LELCrossoverThreshold"))
                    Sim.Copy(Me, Node.Element("Characterisation"), False, Fields)
                    Return True
                End Function
            End Class

            Private _Ident As IdentificationData
            Public ReadOnly Property HarmonyIdentification As IdentificationData
                Get
                    If _Ident Is Nothing Then _Ident = New IdentificationData With {.Owner = Me} : _Ident.ReadFromDevice()
                    Return _Ident
                End Get
            End Property
            Public ReadOnly Property Identification As IdentificationData
                Get
                    Return HarmonyIdentification
                End Get
            End Property
            Public ReadOnly Property HarmonyOperational As OperationalData
                Get
                    Return Operational
                End Get
            End Property
            Public ReadOnly Property HarmonyChannel(i As Integer) As HarmonyChannel
                Get
                    Return If(i >= 0 AndAlso i < ChannelCount, TryCast(Channels(i), HarmonyChannel), Nothing)
                End Get
            End Property
            Public ReadOnly Property HarmonyChannelPhysical(i As Integer) As HarmonyChannel
                Get
                    Return HarmonyChannel(i)
                End Get
            End Property
        End Class
    End Class

    Partial Public Class T4
        Public Function Write(address As Integer, value As Integer, kind As ModbusComms.IntegerType) As Boolean
            Return Instrument IsNot Nothing
        End Function
        Public Function Read(address As Integer, count As Integer) As Boolean
            MBComms.ResultBytes = New Byte(count * 2 - 1) {}
            Return Instrument IsNot Nothing
        End Function
    End Class

    Partial Public Class ModbusComms
        Public Enum IntegerType
            Holding
        End Enum
        Public Property ResultBytes As Byte()
    End Class

    Partial Public Class TetraBase
        Public ReadOnly Property TetraChannel(i As Integer) As TetraChannel
            Get
                Return If(i >= 0 AndAlso i < ChannelCount, TryCast(Channels(i), TetraChannel), Nothing)
            End Get
        End Property
        Public ReadOnly Property DeviceTime As Date
            Get
                Return Now
            End Get
        End Property
        Public ReadOnly Property TetraConfiguration As TetraConfigurationData
            Get
                Return New TetraConfigurationData With {.OneButtonCalibrationInterval = CInt(Sim.Num(Instrument, "OneButtonCalibrationInterval", 180))}
            End Get
        End Property
        Public Class TetraConfigurationData
            Public Property OneButtonCalibrationInterval As Integer = 180
        End Class
    End Class

    Public Class DatabaseComms
        Public Class ReadWriteObject
            Public Enum FieldType
                Int
                Number = Int
                Str
                Text = Str
            End Enum
            Public Property Field As String
            Public Property Value As Object
            Public Property Type As FieldType
            Public Sub New(field As String, value As Object, type As FieldType)
                Me.Field = field : Me.Value = value : Me.Type = type
            End Sub
        End Class
    End Class

    Public Class GasDatabaseComms
        Inherits DatabaseComms
        Public Class GasItemBase
        End Class
        Public Class GasItem
            Inherits GasItemBase
            Public Property ID As Integer
            Public Property Name As String = ""
            Public Property SensorName As String = ""
            Public Property ChannelIndex As Integer
            Public Enum GasTypes
                hGASITEM_ALL = 0
                hGASITEM_IR = 1
                hGASITEM_TOX = 2
            End Enum
            Public Overrides Function ToString() As String
                Return SensorName
            End Function
        End Class
        Public Class DualGasItem
            Inherits GasItemBase
            Public Property Primary As GasItem
            Public Property Secondary As GasItem
        End Class
        ''' <summary>The gas data file shipped beside the program.</summary>
        Public Shared Function GasFile() As XElement
            Return XElement.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GasDefaults.xml"))
        End Function
        ''' <summary>The gases that fit a bay sensor type (0: every gas).</summary>
        Public Function GetCharacterisationList(n As Integer) As List(Of GasItem)
            Dim all = GasFile().Elements("Gas")
            Dim typeName As String = CType(n, Harmony.BAYTYPE).ToString()
            If n <> 0 AndAlso all.Any(Function(g) g.@BayType = typeName) Then all = all.Where(Function(g) g.@BayType = typeName)
            Return all.Select(Function(g) New GasItem With {.ID = CInt(g.@ID), .Name = g.@Name, .SensorName = g.@SensorName}).ToList()
        End Function
    End Class

    Public Class HarmonyDatabaseComms
        Inherits GasDatabaseComms
        Public Sub New(type As DeviceType, factory As Object, x As Object)
        End Sub
    End Class
End Namespace
