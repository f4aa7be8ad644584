' Stand-in for the framework's device members only the service pages call, on the shell's model (Simulator.vb):
' channel and bay writes, bay-to-channel links, characterisation and identity blocks, the gas data file.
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
        ''' <summary>The channel's element in the instrument (Nothing for a virtual device).</summary>
        Friend Function ChannelNode(ch As Integer) As XElement
            Return If(Instrument IsNot Nothing AndAlso ch >= 1 AndAlso ch <= Channels.Count, Channels(ch - 1).Node, Nothing)
        End Function

        ''' <summary>Refreshes the live readings.</summary>
        Public Function GetMainOutput() As Boolean
            Return Operational.ReadFromDevice()
        End Function

        Public Sub LoadDefaults()
            Channels.Clear() : Bays.Clear()
            For i As Integer = 1 To If(TypeOf Me Is GasPro, 5, 4)
                Channels.Add(New HarmonyChannel With {.Parent = Me, .Index = i, .Range = 100, .Alarm1Level = 10, .Alarm2Level = 20})
                If i <= 4 Then Bays.Add(New HarmonyBay With {.Owner = Me, .Index = i, .ChannelAID = i})
            Next
            For Each b In Bays
                b.LinkChannels()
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
        ''' <summary>Settings beyond the shell's channel data, kept as attributes of their own name.</summary>
        Protected Overridable ReadOnly Property Fields As String()
            Get
                Return {"CalInterval", "Alarm1Latching", "Alarm2Latching"}
            End Get
        End Property
        ''' <summary>The channel's element of the simulated instrument.</summary>
        Public Property Xml As XElement
            Get
                Return Node
            End Get
            Set(value As XElement)
                Node = value
            End Set
        End Property
        ''' <summary>Calibration interval (days): read from the channel element's CalInterval and written back with
        ''' the channel, as are the other Fields (the object holds what it read).</summary>
        Public Property CalInterval As Integer = 180
        ''' <summary>Writes the channel's settings under the instruments file's attribute names; due dates as yyyy-MM-dd.</summary>
        Public Function WriteToDevice(Optional a As Object = Nothing, Optional b As Object = Nothing) As Boolean
            If Node Is Nothing Then Return False
            Sim.Put(Node, "SensorID", SensorID) : Sim.Put(Node, "SensorSerial", SerialNumber) : Sim.Put(Node, "Gas", Name)
            Sim.Put(Node, "Units", Units) : Sim.Put(Node, "Range", Range) : Sim.Put(Node, "Decimals", RequiredDP)
            Sim.Put(Node, "Alarm1", Alarm1Level) : Sim.Put(Node, "Alarm1Type", Alarm1Type)
            Sim.Put(Node, "Alarm2", Alarm2Level) : Sim.Put(Node, "Alarm2Type", Alarm2Type)
            Sim.Put(Node, "STEL", STWA) : Sim.Put(Node, "TWA", LTWA)
            If CalDueDate > 0 Then Node.SetAttributeValue("CalDue", CalcDate(CalDueDate).ToString("yyyy-MM-dd"))
            If BumpDueDate > 0 Then Node.SetAttributeValue("BumpDue", CalcDate(BumpDueDate).ToString("yyyy-MM-dd"))
            Sim.Copy(Me, Node, True, Fields)
            Return True
        End Function
    End Class

    Partial Public Class HarmonyChannel
        Public Overrides Function ReadFromDevice() As Boolean
            Return MyBase.ReadFromDevice() AndAlso Characterisation.ReadFromDevice()
        End Function
        Private _Characterisation As New Harmony.CharacterisationData
        ''' <summary>The sensor data of the channel, written to the channel's element.</summary>
        Public Property Characterisation As Harmony.CharacterisationData
            Get
                _Characterisation.Node = Node : _Characterisation.Channel = Me
                Return _Characterisation
            End Get
            Set(value As Harmony.CharacterisationData)
                _Characterisation = value
            End Set
        End Property
        Public Overrides Property Alarm1Latching As Integer
            Get
                Return MyBase.Alarm1Latching
            End Get
            Set(value As Integer)
                MyBase.Alarm1Latching = value
            End Set
        End Property
        Public Property LogThreshold As Single
        Public Property PIDCorrectionFactor As Single
        Protected Overrides ReadOnly Property Fields As String()
            Get
                Return MyBase.Fields.Concat({"BumpTestEnable", "BumpTestGroup", "FollowOnCalEnable", "LogThreshold", "PIDCorrectionFactor", "AmbientGasLevel"}).ToArray()
            End Get
        End Property
        ''' <summary>Takes gas id's entry from the gas list (name, units, range, decimals) into the channel and its
        ''' element, as the Sensors page's write does; an id the list lacks (0: no sensor) changes only the id.</summary>
        Friend Sub TakeGas(id As Integer)
            SensorID = id
            For Each row As DataRow In Parent.GasDBComms.GetCharacterisation(id).Rows
                Name = CStr(row("DisplayName")) : DisplayUnits = CInt(row("DisplayUnits"))
                Range = CSng(row("Range")) : RequiredDP = CInt(row("DP"))
            Next
            Sim.Put(Node, "SensorID", SensorID) : Sim.Put(Node, "Gas", Name) : Sim.Put(Node, "Units", Units)
            Sim.Put(Node, "Range", Range) : Sim.Put(Node, "Decimals", RequiredDP)
        End Sub
        Public Function WriteCrossCal() As Boolean
            Return Node IsNot Nothing
        End Function
        Public Function LF02SetZeroPoint(n As Integer) As Boolean
            Return Node IsNot Nothing
        End Function
    End Class

    Partial Public Class TetraChannel
        Protected Overrides ReadOnly Property Fields As String()
            Get
                Return MyBase.Fields.Concat({"SensorType", "LoggingThreshold", "BumpLevelHigh", "BumpLevelLow", "BumpEnable"}).ToArray()
            End Get
        End Property
    End Class

    ''' <summary>A bay's sensor type and channels: its &lt;Bay&gt; element (Index, SensorType, ChannelAID/ChannelBID)
    ''' when the instrument has one, else the channels whose Bay attribute names the bay.</summary>
    Partial Public Class HarmonyBay
        Friend Owner As Portable
        Friend Node As XElement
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
                Linked(i) = If(ids(i) > 0, TryCast(Owner.Channels.FirstOrDefault(Function(c) c.Index = ids(i)), HarmonyChannel), Nothing)
                If Linked(i) IsNot Nothing Then Linked(i).Bay = Me
            Next
        End Sub
        ''' <summary>Moves the bay onto its channels: Bay (and the bay's SensorType) on ChannelAID/ChannelBID, off the others.</summary>
        Public Function WriteToDevice(Optional a As Object = Nothing, Optional b As Object = Nothing) As Boolean
            If Owner?.Store Is Nothing Then Return False
            If Node Is Nothing Then Node = New XElement("Bay", New XAttribute("Index", Index)) : Owner.Store.Add(Node)
            Sim.Copy(Me, Node, True, "Index", "SensorType", "ChannelAID", "ChannelBID")
            For Each ch In Owner.Channels
                If ch.Node Is Nothing Then Continue For
                If ch.Index = ChannelAID OrElse ch.Index = ChannelBID Then
                    Sim.Put(ch.Node, "Bay", Index)
                    If TypeOf Owner Is Harmony Then Sim.Put(ch.Node, "SensorType", SensorType.ToString())
                ElseIf Sim.Num(ch.Node, "Bay") = Index Then
                    ch.Node.SetAttributeValue("Bay", Nothing)
                    If ch.Bay Is Me Then ch.Bay = Nothing
                End If
            Next
            LinkChannels()
            Return True
        End Function
        Public Function ReadFromDevice() As Boolean
            If Node IsNot Nothing Then Sim.Copy(Me, Node, False, "SensorType", "ChannelAID", "ChannelBID") : LinkChannels() : Return True
            If Owner?.Store Is Nothing Then Return False
            Dim mine = Owner.Channels.Where(Function(c) c.Node IsNot Nothing AndAlso Sim.Num(c.Node, "Bay") = Index).ToList()
            Dim ids = mine.Select(Function(c) c.Index).ToList()
            ' The sensor type, as GetIDData reads it: from the bay's first channel with a sensor.
            Dim fitted = mine.FirstOrDefault(Function(c) Sim.Num(c.Node, "SensorID") > 0)?.Node.@SensorType
            If TypeOf Owner Is Harmony Then SensorType = If(fitted Is Nothing, 0, [Enum].Parse(GetType(Harmony.BAYTYPE), fitted, True))
            ChannelAID = If(ids.Count > 0, ids(0), 0)
            ChannelBID = If(ids.Count > 1, ids(1), 0)
            LinkChannels()
            Return True
        End Function
    End Class

    Partial Public Class Device
        Partial Public Class Harmony
            Public Enum BAY_SENSOR_TYPE
                None = 0
            End Enum
            Public Enum AlarmType
                FallingEdge = 0
                RisingEdge = 1
            End Enum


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
                    ZeroLevel = CSng(Device.Num(Node, "ZeroADC", Device.Baseline(Node)))
                    UserGain = CSng(1 / Device.Num(Node, "Sensitivity", Device.Num(Node, "Response", 10)))
                    IdealGain = UserGain
                    Return True
                End Function
                Friend Node As XElement
                Friend Channel As HarmonyChannel
                Private Shared ReadOnly Fields As String() = {"SensorID", "BayIndex", "DisplayName", "IdealGain", "UserGain", "ZeroLevel", "CalOriginalGain", "Damping"}
                Public Function WriteToDevice(Optional a As Object = Nothing, Optional b As Object = Nothing) As Boolean
                    If Node Is Nothing Then Return False
                    Dim c As New XElement("Characterisation")
                    Sim.Copy(Me, c, True, Fields)
                    Node.SetElementValue("Characterisation", Nothing)
                    Node.Add(c)
                    ' A new sensor: the channel takes its gas's entry from the gas list (no sensor: the channel is empty).
                    If Channel IsNot Nothing AndAlso Sim.Num(Node, "SensorID") <> SensorID Then Channel.TakeGas(SensorID)
                    Return True
                End Function
                Public Function ReadFromDevice() As Boolean
                    If Node Is Nothing Then Return False
                    IRLinearisation.LELCrossoverThreshold = CSng(Sim.Num(Node, "LELCrossoverThreshold"))
                    SensorID = CInt(Sim.Num(Node, "SensorID"))  ' the channel's sensor, unless a stored characterisation names one
                    Sim.Copy(Me, Node.Element("Characterisation"), False, Fields)
                    Return True
                End Function
            End Class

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
        End Class
    End Class

    Partial Public Class T4
        ''' <summary>Writes one 16-bit register of the instrument's simulated registers (ModbusComms).</summary>
        Public Function Write(address As Integer, value As Integer, kind As ModbusComms.IntegerType) As Boolean
            Return MBComms.WriteRegisters(address, {CByte((value >> 8) And &HFF), CByte(value And &HFF)})
        End Function
        ''' <summary>Reads count registers of the instrument into MBComms.ResultBytes.</summary>
        Public Function Read(address As Integer, count As Integer) As Boolean
            Return MBComms.ReadRegisters(address, count)
        End Function
    End Class

    Partial Public Class ModbusComms
        Public Enum IntegerType
            Holding
        End Enum
        Public Property ResultBytes As Byte()
    End Class

    Partial Public Class TetraBase
        Public ReadOnly Property DeviceTime As Date
            Get
                Return Now
            End Get
        End Property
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
        Public Shared ReadOnly Property GasFilePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GasDefaults.xml")
        Public Shared Function GasFile() As XElement
            Return XElement.Load(GasFilePath)
        End Function
        ''' <summary>The gases that fit a bay sensor type (0: every gas).</summary>
        Public Function GetCharacterisationList(n As Integer) As List(Of GasItem)
            Dim all = GasFile().Elements("Gas")
            Dim fits = Function(g As XElement) g.@BayType.Split(" "c).Any(Function(b) [Enum].IsDefined(GetType(Harmony.BAYTYPE), b) AndAlso CInt([Enum].Parse(GetType(Harmony.BAYTYPE), b)) = n)
            If n <> 0 Then all = all.Where(fits)
            Return all.Select(Function(g) New GasItem With {.ID = CInt(g.@ID), .Name = g.@Name, .SensorName = g.@SensorName}).ToList()
        End Function
    End Class

    Public Class HarmonyDatabaseComms
        Inherits GasDatabaseComms
        Public Sub New(type As DeviceType, factory As Object, x As Object)
        End Sub
    End Class
End Namespace
