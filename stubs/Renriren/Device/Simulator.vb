' Stand-in for the instruments and the framework's scan: no serial port is opened. A scan reads the
' instruments file (PORTABLESPRO_INSTRUMENTS, else Instruments.xml beside the program) and gives one device
' object per <Instrument> element; each object reads its identity, bays and channels from that element, and
' the channel and bay writes put them back (Sim reads and writes the elements' attributes).
Imports System.Globalization
Imports System.Xml.Linq

Namespace Renriren.Device
    ''' <summary>Reads from / writes to an element's attributes by name.</summary>
    Friend Module Sim
        Function Num(e As XElement, name As String, Optional def As Double = 0) As Double
            Dim a = e?.Attribute(name)
            Return If(a Is Nothing OrElse a.Value = "", def, Double.Parse(a.Value, CultureInfo.InvariantCulture))
        End Function
        Function Str(e As XElement, name As String, Optional def As String = "") As String
            Dim a = e?.Attribute(name)
            Return If(a Is Nothing, def, a.Value)
        End Function
        Sub Put(e As XElement, name As String, value As Object)
            If e Is Nothing Then Return
            e.SetAttributeValue(name, If(TypeOf value Is IFormattable, CType(value, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture), value))
        End Sub
        ''' <summary>Copies the named properties of obj to (toElement) or from the element's attributes.</summary>
        Sub Copy(obj As Object, e As XElement, toElement As Boolean, ParamArray names As String())
            If e Is Nothing Then Return
            If toElement Then DataBlock.SaveObject(obj, e, True, AddressOf names.Contains) Else DataBlock.LoadObject(obj, e, True, AddressOf names.Contains)
        End Sub
    End Module

    Public NotInheritable Class Simulator
        Private Shared _Doc As XDocument
        Private Shared ReadOnly Found As New Dictionary(Of XElement, Portable)

        Public Shared ReadOnly Property InstrumentsFile As String
            Get
                Dim f As String = Environment.GetEnvironmentVariable("PORTABLESPRO_INSTRUMENTS")
                Return If(String.IsNullOrEmpty(f), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Instruments.xml"), f)
            End Get
        End Property

        ''' <summary>The instruments, read once per run: what the program writes to them stays for the run.</summary>
        Public Shared ReadOnly Property Instruments As XDocument
            Get
                If _Doc Is Nothing Then _Doc = If(IO.File.Exists(InstrumentsFile), XDocument.Load(InstrumentsFile), New XDocument(New XElement("Instruments")))
                Return _Doc
            End Get
        End Property

        ''' <summary>Finds the attached instruments one by one; an instrument found before gives the same object.</summary>
        Public Shared Iterator Function Scan() As IEnumerable(Of Portable)
            For Each el In Instruments.Root.Elements("Instrument").ToList()
                Dim dev As Portable = Nothing
                If Not Found.TryGetValue(el, dev) Then
                    dev = Create(CType([Enum].Parse(GetType(DeviceType), el.@Family, True), DeviceType))
                    dev.Instrument = el
                    Found(el) = dev
                End If
                dev.GetIDData()
                Yield dev
            Next
        End Function

        ''' <summary>A device object of the class that matches the family.</summary>
        Public Shared Function Create(t As DeviceType) As Portable
            Select Case t
                Case DeviceType.T3 : Return New T3
                Case DeviceType.T4 : Return New T4
                Case DeviceType.GasPro : Return New GasPro
                Case Else : Throw New NotSupportedException("No simulated instrument of type " & t.ToString())
            End Select
        End Function

        ''' <summary>A date attribute as instrument time (seconds since 1970); -1 when missing (shown as unknown).</summary>
        Friend Shared Function Secs(el As XElement, name As String) As Long
            Dim v As String = el?.Attribute(name)?.Value
            If String.IsNullOrEmpty(v) Then Return -1
            Return Renriren.Device.AppGlobals.CalcSecs(Date.Parse(v, CultureInfo.InvariantCulture))
        End Function
    End Class

    Public Enum ControlBoardVersion
        PNUM1187_Original = 0
        PNUM1187_DualChannel = 256
        PNUM1284 = 512
        PNUM1021_v3 = 1024
    End Enum

    Partial Public Class Device
        Public ReadOnly Property IsClandestine As Boolean
            Get
                Return Instrument?.@Clandestine = "True"
            End Get
        End Property
    End Class

    Partial Public Class T3
        Public Sub New()
            Type = DeviceType.T3
        End Sub
    End Class

    Partial Public Class T4
        Public Sub New()
            Type = DeviceType.T4
        End Sub
    End Class

    Partial Public Class GasPro
        Public Sub New()
            Type = DeviceType.GasPro
        End Sub
    End Class

    Partial Public Class Portable
        Public ReadOnly Property Channels As New List(Of Channel)
        Public Property Bays As New List(Of HarmonyBay)

        ''' <summary>Re-reads identity, bays and channels from the instrument (a virtual device: its stored record).</summary>
        Public Overridable Function GetIDData() As Boolean
            If Store Is Nothing Then Return False
            If Instrument IsNot Nothing Then Serial = Instrument.@Serial : Version = Instrument.@Firmware
            Dim els = Store.Elements("Channel").ToList()
            Dim slots As Integer = Math.Max(els.Count, If(Type = DeviceType.GasPro, 5, 4))
            Do While Bays.Count < 4
                Bays.Add(New HarmonyBay With {.Index = Bays.Count + 1, .Owner = Me})
            Loop
            For Each b In Bays
                b.SensorType = 0 : b.SensorID = 0
            Next
            Do While Channels.Count > slots
                Channels.RemoveAt(Channels.Count - 1)
            Loop
            For i = 0 To slots - 1
                If i = Channels.Count Then Channels.Add(If(TypeOf Me Is TetraBase, New TetraChannel, CType(New HarmonyChannel, Channel)))
                Dim ch = Channels(i)
                ch.Parent = Me
                ch.Node = If(i < els.Count, els(i), Nothing)
                ch.Index = i + 1
                ch.ReadFromDevice()
                If ch.Bay IsNot Nothing AndAlso ch.SensorID > 0 AndAlso ch.Bay.SensorID <= 0 Then
                    ch.Bay.SensorID = ch.SensorID
                    If ch.Node.@SensorType IsNot Nothing AndAlso TypeOf Me Is Harmony Then ch.Bay.SensorType = [Enum].Parse(GetType(Harmony.BAYTYPE), ch.Node.@SensorType, True)
                End If
            Next
            For Each b In Bays
                b.Owner = Me
                b.Node = Store.Elements("Bay").FirstOrDefault(Function(x) x.@Index = CStr(b.Index))
                If Not b.ReadFromDevice() Then
                    Dim mine = Channels.Where(Function(c) c.Bay Is b AndAlso c.SensorID > 0).ToList()
                    b.ChannelAID = If(mine.Count > 0, mine(0).Index, 0) : b.ChannelBID = If(mine.Count > 1, mine(1).Index, 0)
                End If
                b.LinkChannels()
            Next
            Return True
        End Function


        ''' <summary>The language id of channel ch's unit (1-based channel number); a unit without an id is given as written.</summary>
        Public ReadOnly Property Unit(ch As Integer) As String
            Get
                Dim u As String = Channels(ch - 1).Units
                Select Case u.ToLowerInvariant()
                    Case "ppm" : Return "UnitPPM"
                    Case "%lel" : Return "UnitPercentLEL"
                    Case "%vol" : Return "UnitPercentVol"
                    Case Else : Return u
                End Select
            End Get
        End Property

        ''' <summary>The instrument's clock: the PC's time plus the instrument's offset.</summary>
        Public Function GetDateTime() As Date
            Return Now.AddSeconds(Sim.Num(Instrument, "ClockOffset"))
        End Function

        Public Function SetDateTime(d As Date) As Boolean
            If Instrument Is Nothing Then Return False
            Instrument.SetAttributeValue("ClockOffset", Math.Round((d - Now).TotalSeconds).ToString(CultureInfo.InvariantCulture))
            Return True
        End Function

        Public Function Mute() As Boolean
            If Instrument Is Nothing Then Return False
            Instrument.SetAttributeValue("Muted", "True")
            Return True
        End Function

        Public ReadOnly Property IsMuted As Boolean
            Get
                Return Instrument?.@Muted = "True"
            End Get
        End Property

        ''' <summary>The channel's element in the instrument (Nothing for a virtual device).</summary>
        Friend Function ChannelNode(ch As Integer) As XElement
            Return If(Instrument IsNot Nothing AndAlso ch >= 1 AndAlso ch <= Channels.Count, Channels(ch - 1).Node, Nothing)
        End Function

        ''' <summary>Refreshes the live readings.</summary>
        Public Function GetMainOutput() As Boolean
            Return Operational.ReadFromDevice()
        End Function

        ''' <summary>A new unit of the family: each channel has the settings the gas list gives the sensor the family
        ''' fits at that position (T4: H2S, O2, CO, CH4; Gas-Pro: SO2, H2S, Cl2, CO2, ETO), as the shipped units.</summary>
        Public Sub LoadDefaults()
            Channels.Clear() : Bays.Clear()
            Dim ids = If(TypeOf Me Is GasPro, {1015, 1014, 1008, 2002, 1009}, {1001, 1003, 1002, 1004})
            Dim gases = GasDatabaseComms.GasFile().Elements("Gas").ToList()
            For i As Integer = 1 To ids.Length
                Dim g = gases.First(Function(x) CInt(x.@ID) = ids(i - 1))
                Channels.Add(New HarmonyChannel With {.Parent = Me, .Index = i, .Range = CSng(Sim.Num(g, "Range")),
                    .Alarm1Level = CSng(Sim.Num(g, "Alarm1")), .Alarm1Type = CInt(Sim.Num(g, "Alarm1Dir")), .Alarm1Latching = CInt(Sim.Num(g, "Alarm1Latch")),
                    .Alarm2Level = CSng(Sim.Num(g, "Alarm2")), .Alarm2Type = CInt(Sim.Num(g, "Alarm2Dir")), .STWA = CSng(Sim.Num(g, "STWA")), .LTWA = CSng(Sim.Num(g, "LTWA")),
                    .PIDCorrectionFactor = 1})
                If i <= 4 Then Bays.Add(New HarmonyBay With {.Owner = Me, .Index = i, .ChannelAID = i})
            Next
            For Each b In Bays
                b.LinkChannels()
            Next
        End Sub
    End Class

    Partial Public Class Harmony
        Public ReadOnly Property HarmonyIdentification As IdentificationData
            Get
                Return Identification
            End Get
        End Property

        Public Overrides Function GetIDData() As Boolean
            If Instrument IsNot Nothing Then HarmonyIdentification.PCBVersion = [Enum].Parse(GetType(ControlBoardVersion), If(Instrument.@PCBVersion, "0"))
            Return MyBase.GetIDData()
        End Function
    End Class

    ''' <summary>One channel of an instrument, read from its &lt;Channel&gt; element (Node).</summary>
    Partial Public Class Channel
        Public Property Parent As Portable
        Public Property Node As XElement
        Public Property Index As Integer
        Public Property Bay As HarmonyBay
        Public Property SensorID As Integer
        Public Property SerialNumber As String = ""
        Public Property Name As String = ""
        Public Property Units As String = ""
        Public Property Range As Single
        Public Property RequiredDP As Integer
        Public Property Alarm1Level As Single
        Public Property Alarm1Type As Integer
        Public Property Alarm2Level As Single
        Public Property Alarm2Type As Integer
        Public Property STWA As Single
        Public Property LTWA As Single
        Public Property CalDueDate As Long = -1
        Public Property BumpDueDate As Long = -1
        Public Property FirstCalDate As Long = -1

        ''' <summary>Copies the channel's settings from the instrument (an empty slot reads as SensorID 0).</summary>
        Public Overridable Function ReadFromDevice() As Boolean
            If Parent?.Store Is Nothing Then Return False
            Dim b As Integer = CInt(Sim.Num(Node, "Bay"))
            If Node?.@Bay IsNot Nothing OrElse Node Is Nothing Then Bay = If(b >= 1 AndAlso b <= Parent.Bays.Count, Parent.Bays(b - 1), Nothing)
            SensorID = CInt(Sim.Num(Node, "SensorID"))
            SerialNumber = If(Node?.@SensorSerial, "")
            Name = If(Node?.@Gas, "")
            Units = If(Node?.@Units, "")
            Range = CSng(Sim.Num(Node, "Range"))
            RequiredDP = CInt(Sim.Num(Node, "Decimals"))
            Alarm1Level = CSng(Sim.Num(Node, "Alarm1"))
            Alarm1Type = CInt(Sim.Num(Node, "Alarm1Type"))
            Alarm2Level = CSng(Sim.Num(Node, "Alarm2"))
            Alarm2Type = CInt(Sim.Num(Node, "Alarm2Type"))
            STWA = CSng(Sim.Num(Node, "STEL"))
            LTWA = CSng(Sim.Num(Node, "TWA"))
            CalDueDate = Simulator.Secs(Node, "CalDue")
            BumpDueDate = Simulator.Secs(Node, "BumpDue")
            FirstCalDate = Simulator.Secs(Node, "FirstCal")
            Sim.Copy(Me, Node, False, Fields)
            Return True
        End Function

        ''' <summary>Settings beyond the shell's channel data, kept as attributes of their own name.</summary>
        Protected Overridable ReadOnly Property Fields As String()
            Get
                Return {"CalInterval", "Alarm1Latching", "Alarm2Latching"}
            End Get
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
        Public Property DisplayName As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property

        ''' <summary>0 ppm, 1 %Vol, 2 %LEL.</summary>
        Public Property DisplayUnits As Integer
            Get
                Return Math.Max(0, Array.IndexOf({"ppm", "%vol", "%lel"}, Units.ToLowerInvariant()))
            End Get
            Set(value As Integer)
                Units = {"ppm", "%Vol", "%LEL"}(value)
            End Set
        End Property

        Public ReadOnly Property BumpDueDateTime As Long
            Get
                Return BumpDueDate
            End Get
        End Property

        Public ReadOnly Property HarmonyBay As HarmonyBay
            Get
                Return Bay
            End Get
        End Property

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
        ''' <summary>The Tetra sensor kind (2 and 5 are toxic).</summary>
        Public Property SensorType As Integer

        Public Overrides Function ReadFromDevice() As Boolean
            SensorType = CInt(Sim.Num(Node, "SensorType"))
            Return MyBase.ReadFromDevice()
        End Function

        Protected Overrides ReadOnly Property Fields As String()
            Get
                Return MyBase.Fields.Concat({"SensorType", "LoggingThreshold", "BumpLevelHigh", "BumpLevelLow", "BumpEnable"}).ToArray()
            End Get
        End Property
    End Class

    ''' <summary>A bay's sensor type and channels: its &lt;Bay&gt; element (Index, SensorType, ChannelAID/ChannelBID)
    ''' when the instrument has one, else the channels whose Bay attribute names the bay.</summary>
        ''' <summary>Attaches the channel objects named by ChannelAID/ChannelBID to this bay.</summary>
        ''' <summary>Moves the bay onto its channels: Bay (and the bay's SensorType) on ChannelAID/ChannelBID, off the others.</summary>
    Partial Public Class HarmonyBay
        Public Property Index As Integer
        Public Property SensorType As Harmony.BAYTYPE
        Public Property SensorID As Integer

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
                IRCH4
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
                ' The CO2 infrared bay: the Sensors page offers IR_CO2, the Summary and Save copy test CO2.
                CO2 = CO2_IR
                BAY_TYPE_KEY_PID = VOCPID
                ' The Gas-Pro dual CO/H2S bay, as SelectSensorTypeItem names it.
                DUAL_COH2S = GasProDUAL
            End Enum
        End Class
    End Class
End Namespace
