' Stand-in for the framework's device-model members that the service wizards use: the connection (COM port,
' Modbus address, Modbus comms, which carry the simulated instrument), identity and configuration blocks,
' language, battery and pump process values, the defaults loader, and the battery records store.
Imports System.Xml.Linq

Namespace Renriren.Device
    ''' <summary>Base of the instrument data blocks.</summary>
    Public Class DeviceDataObject
        Friend Owner As Portable
    End Class


    Public Class LanguageInfo
        Public Property Name As String
        Public Property ID As Short
    End Class

    Partial Public Class CommsObject
        Public Property GasDBComms As GasDatabaseComms = New HarmonyDatabaseComms(DeviceType.None, Nothing, Nothing)
    End Class


    ''' <summary>The Modbus link to a connected instrument; here it carries the simulated instrument, whose
    ''' registers are its Register elements (Address, 16-bit Value), and the registers it fills from its data.</summary>
    Public Class ModbusComms
        Public Property Instrument As XElement

        Public Function ReadRegisters(start As Integer, count As Integer) As Boolean
            If Instrument Is Nothing Then Return False
            ResultBytes = New Byte(count * 2 - 1) {}
            Dim data = DataRegisters()
            For i = 0 To count - 1
                Dim r = Instrument.Elements("Register").FirstOrDefault(Function(x) Sim.Num(x, "Address") = start + i)
                Dim v = If(r Is Nothing AndAlso data.ContainsKey(start + i), data(start + i), CUShort(Sim.Num(r, "Value")))
                ResultBytes(2 * i) = CByte(v >> 8) : ResultBytes(2 * i + 1) = CByte(v And &HFF)
            Next
            Return True
        End Function

        ''' <summary>The registers the instrument fills from its data (a Register element overrides them), each pair a
        ''' float: 143-144 the pump's pressure (PumpMaxRate while PumpBlocked, else the flow it runs at: PumpFlow, else
        ''' PumpRate), 373-374 the flammable factor (FlamFactor, 1 when the file gives none).</summary>
        Private Function DataRegisters() As Dictionary(Of Integer, UShort)
            Dim d As New Dictionary(Of Integer, UShort)
            Dim pressure = If(Sim.Num(Instrument, "PumpBlocked") <> 0, Sim.Num(Instrument, "PumpMaxRate", 150), Sim.Num(Instrument, "PumpFlow", Sim.Num(Instrument, "PumpRate")))
            For Each p In {New KeyValuePair(Of Integer, Double)(143, pressure), New KeyValuePair(Of Integer, Double)(373, Sim.Num(Instrument, "FlamFactor", 1))}
                Dim b = BitConverter.GetBytes(CSng(p.Value))
                d(p.Key) = CUShort(b(3) * 256 + b(2)) : d(p.Key + 1) = CUShort(b(1) * 256 + b(0))
            Next
            Return d
        End Function

        Public Function WriteRegisters(start As Integer, data As Byte()) As Boolean
            If Instrument Is Nothing Then Return False
            For i = 0 To data.Length \ 2 - 1
                Dim a = start + i
                Dim r = Instrument.Elements("Register").FirstOrDefault(Function(x) Sim.Num(x, "Address") = a)
                If r Is Nothing Then r = New XElement("Register", New XAttribute("Address", a)) : Instrument.Add(r)
                Sim.Put(r, "Value", CInt(data(2 * i)) << 8 Or data(2 * i + 1))
            Next
            Return True
        End Function

        ''' <summary>A long job pins the link's activity indicator to one state (the stand-in has no indicator).</summary>
        Public Sub LockFeedback(state As TxRxState)
        End Sub

        Public Enum IntegerType
            Holding
        End Enum
        Public Property ResultBytes As Byte()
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

    Public Module DeviceConversions
        ''' <summary>The IEEE single at offset in register bytes (big-endian).</summary>
        Public Function FloatFromBytes(bytes As Byte(), offset As Integer) As Single
            Return AppGlobals.FloatFromBytes(bytes, offset)
        End Function

        ''' <summary>Puts v at offset in register order (big-endian), or little-endian when swap is False.</summary>
        Public Sub AddFloatToArray(bytes As Byte(), offset As Integer, v As Single, swap As Boolean)
            Dim b = BitConverter.GetBytes(v)
            If swap Then Array.Reverse(b)
            Array.Copy(b, 0, bytes, offset, 4)
        End Sub
    End Module

    Partial Public Class Portable
        Public Property COMPort As String = ""
        Public Property ModbusAddress As Integer = 1
        Private _MBComms As ModbusComms

        ''' <summary>The link to the connected instrument. Giving an object another object's link points it (and
        ''' its bays and channels) at that instrument, so its writes go there.</summary>
        Public Property MBComms As ModbusComms
            Get
                If _MBComms Is Nothing Then _MBComms = New ModbusComms With {.Instrument = Instrument}
                Return _MBComms
            End Get
            Set(value As ModbusComms)
                _MBComms = value
                Instrument = value?.Instrument
                If Instrument Is Nothing Then Return
                For Each b In Bays
                    b.Owner = Me
                    b.Node = Instrument.Elements("Bay").FirstOrDefault(Function(x) Sim.Num(x, "Index") = b.Index)
                Next
                For Each c In Channels
                    c.Parent = Me
                    c.Node = NodeOf("Channel", c.Index)
                Next
            End Set
        End Property

        Private Function NodeOf(kind As String, index As Integer) As XElement
            Dim n = Instrument.Elements(kind).FirstOrDefault(Function(x) Sim.Num(x, "Index") = index)
            If n Is Nothing Then n = New XElement(kind, New XAttribute("Index", index)) : Instrument.Add(n)
            Return n
        End Function

        Public Function SetBumpDueDate(ch As Integer, due As Date) As Boolean
            Dim node = ChannelNode(ch)
            If node Is Nothing Then Return False
            If due > #1/1/1970# Then node.SetAttributeValue("BumpDue", due.ToString("yyyy-MM-dd"))
            Channels(ch - 1).ReadFromDevice()
            Return True
        End Function

        ''' <summary>Battery and pump values the instrument keeps (PumpCommand: {length, rate}); the battery's state
        ''' of health and its age scaler are one value, BatteryScaler.</summary>
        Public Function GetProcessValue(feature As FeatureType, Optional ch As Integer = 0) As Object
            Select Case feature
                Case FeatureType.PumpCommand : Return New Single() {CSng(Sim.Num(Instrument, "PumpLength")), CSng(Sim.Num(Instrument, "PumpRate"))}
                Case FeatureType.TxPortableBattery, FeatureType.BatteryAgeScaler, FeatureType.BatterySoH : Return CSng(Sim.Num(Instrument, "BatteryScaler", 100))
            End Select
            Return 0F
        End Function

        Public Overloads Function SetProcessValue(feature As FeatureType, value As Single(), Optional ch As Integer = 0) As Boolean
            Return SetInstrumentValue(feature, value)
        End Function

        Friend Function SetInstrumentValue(feature As FeatureType, value As Single()) As Boolean
            If Instrument Is Nothing Then Return False
            Select Case feature
                Case FeatureType.PumpCommand
                    Sim.Put(Instrument, "PumpLength", value(0))
                    Sim.Put(Instrument, "PumpRate", value(1))
                Case FeatureType.TxPortableBattery, FeatureType.BatteryAgeScaler, FeatureType.BatterySoH
                    Sim.Put(Instrument, "BatteryScaler", value(0))
                Case Else
                    Sim.Put(Instrument, feature.ToString(), value(0))
            End Select
            Return True
        End Function

        ''' <summary>Pump states: 2 runs the pump, 3 regulates it to the commanded rate, 0 stops it. The result
        ''' (read as the PumpCommand state): 0 the pump holds the rate, 1 no pump, 2 the rate is beyond the pump's
        ''' PumpMaxRate, 3 the flow is blocked.</summary>
        Friend Function RunPump(state As Integer) As Integer
            Dim last As Integer = GetProcessState(FeatureType.PumpCommand)
            If state <> 3 Then Return last
            Dim rate As Double = Sim.Num(Instrument, "PumpRate")
            If Sim.Num(Instrument, "Pumped") = 0 Then Return 1
            If Sim.Num(Instrument, "PumpBlocked") <> 0 Then Return 3
            If rate > Sim.Num(Instrument, "PumpMaxRate", 150) Then Return 2
            Sim.Put(Instrument, "PumpFlow", rate)
            Return 0
        End Function
    End Class

    Partial Public Class Device
        Partial Public Class Harmony
            Partial Public Class CharacterisationData
                Public Sub New(dev As Portable, gasId As Integer)
                    Me.New(dev, gasId, 0)
                End Sub
                ''' <summary>Writes the zero counts and gain back to the channel (the reverse of ReadCalibrationData).</summary>
                Public Function WriteCalibrationData() As Boolean
                    If Node Is Nothing OrElse UserGain = 0 Then Return False
                    Sim.Put(Node, "ZeroADC", ZeroLevel)
                    Sim.Put(Node, "Sensitivity", If(IsInfrared, ZeroLevel, 1) / UserGain)
                    Return WriteToDevice()
                End Function
            End Class

            ''' <summary>A clandestine instrument's learnt IR temperature data.</summary>
            Public Class IRTempLearnData
                Inherits DeviceDataObject
                Public Property Learn As String = ""
                Public Function ReadFromDevice() As Boolean
                    If Owner?.Instrument Is Nothing Then Return False
                    Learn = Sim.Str(Owner.Instrument, "IRTempLearn")
                    Return True
                End Function
                Public Function WriteToDevice(a As Object, b As Object) As Boolean
                    If Owner?.Instrument Is Nothing Then Return False
                    Sim.Put(Owner.Instrument, "IRTempLearn", Learn)
                    Return True
                End Function
            End Class

            Private _Learn As IRTempLearnData

            Public ReadOnly Property IRTempLearn As IRTempLearnData
                Get
                    If _Learn Is Nothing Then _Learn = New IRTempLearnData With {.Owner = Me}
                    Return _Learn
                End Get
            End Property

        End Class
    End Class

    Partial Public Class HarmonyChannel
        Public Property AmbientGasLevel As Single

        Public Function ReadCrossCalIndex() As Boolean
            Return Node IsNot Nothing
        End Function
    End Class

    Partial Public Class GasDatabaseComms
        Private Shared ReadOnly LanguageNames As String() = {"English", "French", "Dutch", "German", "Polish", "Italian", "Spanish", "BrazilianPortuguese", "LatinUSSpanish"}

        Public Function GetLanguages() As List(Of LanguageInfo)
            Return LanguageNames.Select(Function(n, i) New LanguageInfo With {.Name = n, .ID = CShort(i + 1)}).ToList()
        End Function

        Public Function GetLanguage(id As Short) As LanguageData
            Return New LanguageData With {.ID = id, .Name = LanguageNames(Math.Max(0, Math.Min(LanguageNames.Length - 1, id - 1)))}
        End Function
    End Class

    Partial Public Class UserDatabaseComms
        Public Class BatteryInfo
            Public AgeScaler As Single
            Public Type As DeviceType
            Public Serial As String
        End Class

        Public Sub New()
        End Sub

        Public Sub New(factory As Object, x As Object)
        End Sub

        ''' <summary>Stores a battery's data (table BatteryDetails).</summary>
        Public Function AddBatteryDetails(b As BatteryInfo) As Boolean
            Dim key As Integer
            Return WriteValuesToTable("BatteryDetails", New List(Of ReadWriteObject) From {
                New ReadWriteObject("Serial", b.Serial, ReadWriteObject.FieldType.Text),
                New ReadWriteObject("DeviceType", b.Type.ToString(), ReadWriteObject.FieldType.Text),
                New ReadWriteObject("AgeScaler", b.AgeScaler, ReadWriteObject.FieldType.Number),
                New ReadWriteObject("Created", Now.ToString("s"), ReadWriteObject.FieldType.Text)}, key, True, "ID")
        End Function

        ''' <summary>The battery data stored for an instrument, newest first.</summary>
        Public Function GetBatteryDetails(serial As String) As List(Of BatteryInfo)
            Return LoadTable("BatteryDetails").Elements("Row").Where(Function(r) r.@Serial = serial).Reverse().
                Select(Function(r) New BatteryInfo With {.Serial = r.@Serial, .AgeScaler = CSng(Sim.Num(r, "AgeScaler")), .Type = CType([Enum].Parse(GetType(DeviceType), r.@DeviceType), DeviceType)}).ToList()
        End Function
    End Class
End Namespace

Namespace Renriren.Controls
    Public Class Globs
        Public Enum AppType
            RenrirenHush = LicenseManager.LicenseType.F5420
        End Enum
    End Class

    ''' <summary>Factory defaults of an offline configuration.</summary>
    Public Class DefaultConfig
        Public Shared Sub Load(config As Renriren.Device.Portable, type As Renriren.Device.DeviceType, company As LicenseManager.CompanyType)
            config.Type = type
            config.LoadDefaults()
        End Sub
    End Class
End Namespace
