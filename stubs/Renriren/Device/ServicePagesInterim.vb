' Stand-in for the framework's device model as the service pages call it (channels, bays, enums, process
' states, live readings): a simulated instrument kept in its <Instrument> element. Interim, until the
' shell and calibration areas' versions are merged.
Imports System.Xml.Linq

Namespace Renriren.Device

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
        CrossCalOK = 8
        Failed = 4
    End Enum
    Public Enum CalibrationState
        INITIALISE = 1
    End Enum
    Public Enum DeviceFeatureState
        PIDDisabled
    End Enum
    Public Enum DeviceServiceState
        GasStandardClear
        AlarmClearToStandard
    End Enum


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

        ''' <summary>Refreshes the live readings.</summary>
        Public Function GetMainOutput() As Boolean
            Return Operational.ReadFromDevice()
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

    Partial Public Class Operational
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

    Partial Public Class Channel
        Friend Owner As Portable
        Friend Node As XElement
        ''' <summary>The channel's element of the simulated instrument.</summary>
        Public Property Xml As XElement
            Get
                Return Node
            End Get
            Set(value As XElement)
                Node = value
            End Set
        End Property
        Public Property Index As Integer
        Public Property Name As String = ""
        Public Property DisplayName As String = ""
        Public Property Range As Single
        Public Property Alarm1Level As Single
        Public Property Alarm1Type As AlarmType
        Public Property Alarm2Level As Single
        Public Property BumpTestLevel As Single
        Public Property Bay As HarmonyBay
        Public Property CalDueDate As UInteger
        Public Property CalInterval As Integer
        Public Property SensorID As Integer = 1
        Public Property BumpStabTime As Integer = 5
        Public Property RequiredDP As Integer
        Public Property DisplayUnits As Integer
        Protected Overridable ReadOnly Property Fields As String()
            Get
                Return {"Index", "Name", "DisplayName", "Range", "Alarm1Level", "Alarm1Type", "Alarm2Level", "BumpTestLevel", "CalInterval", "SensorID", "BumpStabTime", "RequiredDP", "DisplayUnits"}
            End Get
        End Property
        ''' <summary>Writes the channel's settings; the due date as CalDue (yyyy-MM-dd).</summary>
        Public Function WriteToDevice(Optional a As Object = Nothing, Optional b As Object = Nothing) As Boolean
            If Node Is Nothing Then Return False
            Sim.Copy(Me, Node, True, Fields)
            If CalDueDate <> 0 Then Node.SetAttributeValue("CalDue", CalcDate(CalDueDate).ToString("yyyy-MM-dd"))
            Return True
        End Function
        Public Overridable Function ReadFromDevice() As Boolean
            If Node Is Nothing Then Return False
            Sim.Copy(Me, Node, False, Fields)
            If Node.@CalDue IsNot Nothing Then CalDueDate = CalcSecs(Date.Parse(Node.@CalDue, Globalization.CultureInfo.InvariantCulture))
            If Node.@BumpDue IsNot Nothing Then BumpDueDate = CalcSecs(Date.Parse(Node.@BumpDue, Globalization.CultureInfo.InvariantCulture)) : BumpDueDateTime = BumpDueDate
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
        Public Property Alarm1Latching As Integer
        Public Property Alarm2Type As Integer
        Public Property STWA As Single
        Public Property LTWA As Single
        Public Property LogThreshold As Single
        Public Property PIDCorrectionFactor As Single
        Protected Overrides ReadOnly Property Fields As String()
            Get
                Return MyBase.Fields.Concat({"Alarm1Latching", "Alarm2Type", "STWA", "LTWA", "LogThreshold", "PIDCorrectionFactor", "BumpDueDate", "AmbientGasLevel"}).ToArray()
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
                    ZeroLevel = CSng(Sim.Num(Node, "ZeroADC", 1000))
                    UserGain = CSng(1 / Sim.Num(Node, "Sensitivity", 10))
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
            Public ReadOnly Property HarmonyOperational As Operational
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

    Partial Public Class DatabaseComms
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
