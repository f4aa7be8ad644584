' Stand-in for the instruments and the framework's scan: no serial port is opened. A scan reads the
' instruments file (PORTABLESPRO_INSTRUMENTS, else Instruments.xml beside the program) and gives one device
' object per <Instrument> element; each object reads its identity, bays and channels from that element.
Imports System.Globalization
Imports System.Xml.Linq

Namespace Renriren.Device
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

        Friend Shared Function Num(el As XElement, name As String, Optional def As Double = 0) As Double
            Dim v As String = el?.Attribute(name)?.Value
            Return If(String.IsNullOrEmpty(v), def, Double.Parse(v, CultureInfo.InvariantCulture))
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
                b.SensorType = 0 : b.SensorID = 0 : b.SerialNumber = ""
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
                    ch.Bay.SensorID = ch.SensorID : ch.Bay.SerialNumber = ch.SerialNumber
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
            Return Now.AddSeconds(Simulator.Num(Instrument, "ClockOffset"))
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

        ''' <summary>The live reading: the gas applied to the channel now.</summary>
        Public ReadOnly Property Reading As Single
            Get
                Return CSng(Simulator.Num(Node, "Applied"))
            End Get
        End Property

        Public ReadOnly Property Counts As Integer
            Get
                Return CInt(Simulator.Num(Node, "Counts"))
            End Get
        End Property

        ''' <summary>Copies the channel's settings from the instrument (an empty slot reads as SensorID 0).</summary>
        Public Overridable Function ReadFromDevice() As Boolean
            If Parent?.Store Is Nothing Then Return False
            Dim b As Integer = CInt(Simulator.Num(Node, "Bay"))
            If Node?.@Bay IsNot Nothing OrElse Node Is Nothing Then Bay = If(b >= 1 AndAlso b <= Parent.Bays.Count, Parent.Bays(b - 1), Nothing)
            SensorID = CInt(Simulator.Num(Node, "SensorID"))
            SerialNumber = If(Node?.@SensorSerial, "")
            Name = If(Node?.@Gas, "")
            Units = If(Node?.@Units, "")
            Range = CSng(Simulator.Num(Node, "Range"))
            RequiredDP = CInt(Simulator.Num(Node, "Decimals"))
            Alarm1Level = CSng(Simulator.Num(Node, "Alarm1"))
            Alarm1Type = CInt(Simulator.Num(Node, "Alarm1Type"))
            Alarm2Level = CSng(Simulator.Num(Node, "Alarm2"))
            Alarm2Type = CInt(Simulator.Num(Node, "Alarm2Type"))
            STWA = CSng(Simulator.Num(Node, "STEL"))
            LTWA = CSng(Simulator.Num(Node, "TWA"))
            CalDueDate = Simulator.Secs(Node, "CalDue")
            BumpDueDate = Simulator.Secs(Node, "BumpDue")
            FirstCalDate = Simulator.Secs(Node, "FirstCal")
            Sim.Copy(Me, Node, False, Fields)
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
    End Class

    Partial Public Class TetraChannel
        ''' <summary>The Tetra sensor kind (2 and 5 are toxic).</summary>
        Public Property SensorType As Integer

        Public Overrides Function ReadFromDevice() As Boolean
            SensorType = CInt(Simulator.Num(Node, "SensorType"))
            Return MyBase.ReadFromDevice()
        End Function
    End Class

    ''' <summary>A sensor bay (1-4), filled from the channels that name it.</summary>
    Partial Public Class HarmonyBay
        Public Property Index As Integer
        Public Property SensorType As Harmony.BAYTYPE
        Public Property SensorID As Integer
        Public Property SerialNumber As String = ""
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
