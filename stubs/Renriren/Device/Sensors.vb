' Stand-in for the framework's sensor data of the device model: the bay and channel members, gas
' characterisation and correction factors that the Sensors pages (pgGasProSensors, pgT3Sensors,
' pgT4Sensors and their bay/channel sections) read and write on the simulated instrument or a stored copy,
' and the gas list (GasDefaults.xml beside the program).
Imports System.ComponentModel
Imports System.Xml.Linq

Namespace Renriren.Device
    ''' <summary>The kind of sensor fitted to a Tetra channel.</summary>
    Public Enum TetraSensorType
        None = 0
        TSNotFitted = 0
        TSBump = 1
        TSPump = 2
    End Enum

    Partial Public Class Device
        Partial Public Class Harmony
            ''' <summary>Bay i (0-based), the same object as Bays(i).</summary>
            Public ReadOnly Property HarmonyBay(i As Integer) As HarmonyBay
                Get
                    Return Bays(i)
                End Get
            End Property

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
                ''' <summary>Zero counts and gain of the channel: units per count, on an infrared bay the zero counts per
                ''' count of a unit of gas.</summary>
                Public Function ReadCalibrationData() As Boolean
                    If Not ReadFromDevice() Then Return False
                    If Node.Element("Characterisation")?.Attribute("UserGain") IsNot Nothing Then Return True
                    ZeroLevel = CSng(Sim.Num(Node, "ZeroADC", Device.Baseline(Node)))
                    UserGain = CSng(If(IsInfrared, ZeroLevel, 1) / Sim.Num(Node, "Sensitivity", Sim.Num(Node, "Response", 10)))
                    IdealGain = UserGain
                    Return True
                End Function
                Friend Node As XElement
                Friend Channel As HarmonyChannel
                ''' <summary>Whether the channel's bay is one of the infrared types the calibration page scales by the zero.</summary>
                Friend ReadOnly Property IsInfrared As Boolean
                    Get
                        Dim t As BAYTYPE
                        Return [Enum].TryParse(Node?.@SensorType, True, t) AndAlso {BAYTYPE.IR_Industrial, BAYTYPE.IR_Commercial, BAYTYPE.IRMFour, BAYTYPE.CO2_IR}.Contains(t)
                    End Get
                End Property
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

    Partial Public Class Portable
        ''' <summary>Loads gas characterisation id into channel ch (1-based) from the gas list and writes it to
        ''' the channel. Id 0 reloads the gas the channel names; a channel naming no listed gas is left as it is.</summary>
        Public Function SetGasCharacterisation(ch As Integer, id As Integer, worker As BackgroundWorker) As Boolean
            If ch < 1 OrElse ch > Channels.Count Then Return False
            Dim chan = Channels(ch - 1)
            Dim gases = GasDBComms.GetCharacterisationList(0)
            Dim gas = gases.FirstOrDefault(Function(g) If(id = 0, g.Name = chan.Name AndAlso chan.Name <> "", g.ID = id))
            If gas Is Nothing Then Return id = 0
            Dim row = GasDBComms.GetCharacterisation(gas.ID).Rows(0)
            chan.SensorID = gas.ID
            chan.Name = gas.Name
            chan.Range = CSng(row("Range"))
            chan.RequiredDP = CInt(row("DP"))
            If TypeOf chan Is HarmonyChannel Then
                Dim h As HarmonyChannel = chan
                h.DisplayName = CStr(row("DisplayName"))
                h.DisplayUnits = CInt(row("DisplayUnits"))
                Dim c As New Harmony.CharacterisationData(Me, gas.ID, 0) With {.BayIndex = If(h.Bay Is Nothing, 0, h.Bay.Index), .Node = chan.Node}
                c.WriteToDevice()
            Else
                CType(chan, TetraChannel).Units = {"PPM", "%VOL", "%LEL"}(CInt(row("DisplayUnits")))
            End If
            Return chan.WriteToDevice()
        End Function

        ''' <summary>Writes the channel and bay objects into a stored record (virtual device).</summary>
        Friend Sub SaveSensors()
            For Each b In Bays
                b.WriteToDevice()
            Next
            ' In channel-number order: a page that renumbers channels (a Gas-Pro bay swap) stores them so.
            For Each c In Channels.OrderBy(Function(x) x.Index)
                c.WriteToDevice()
                If c.Node IsNot Nothing Then c.Node.Remove() : Store.Add(c.Node)
            Next
        End Sub
    End Class

    Partial Public Class GasPro
        ''' <summary>The TankPro variant (PID allowed in bay 3, IR not).</summary>
        Public ReadOnly Property IsTankPro As Boolean
            Get
                Return Sim.Num(Store, "TankPro") <> 0
            End Get
        End Property
    End Class

    Partial Public Class T4
        ''' <summary>Pellistor (4P75) correction factors: factor, gas.</summary>
        Public Shared ReadOnly Property CorrectionFactors4P75 As New Dictionary(Of Single, String) From {
            {1.0F, "Methane"}, {1.1F, "Hydrogen"}, {1.6F, "Propane"}, {1.7F, "Butane"}, {1.9F, "Pentane"}}
        ''' <summary>SGX infrared correction factors: factor, gas.</summary>
        Public Shared ReadOnly Property CorrectionFactorsSGX As New Dictionary(Of Single, String) From {
            {1.0F, "Methane"}, {0.6F, "Propane"}, {0.7F, "Butane"}, {2.0F, "Ethane"}}
    End Class

    Partial Public Class Channel
        Public Property Alarm1Latching As Integer
        Public Property Alarm2Latching As Integer

        ''' <summary>Stores the channel in a virtual device's record.</summary>
        Public Function WriteToDatabase(flag As Boolean) As Boolean
            Return WriteToDevice() AndAlso Parent.SaveRecord()
        End Function
    End Class

    Partial Public Class HarmonyChannel
        Public Property BumpTestEnable As Integer
        Public Property BumpTestGroup As Integer
        Public Property FollowOnCalEnable As Integer
    End Class

    Partial Public Class TetraChannel
        Public Property LoggingThreshold As Single
        Public Property BumpLevelHigh As Single
        Public Property BumpLevelLow As Single
        Public Property BumpEnable As Boolean
    End Class

    Partial Public Class DeviceDataObject
        Private Block As DataBlock
        ''' <summary>A configuration block seen as a data object (its record is stored as a whole).</summary>
        Public Shared Widening Operator CType(b As DataBlock) As DeviceDataObject
            Return New DeviceDataObject With {.Block = b}
        End Operator

        Public Function WriteToDatabase(flag As Boolean) As Boolean
            Return Block IsNot Nothing AndAlso Block.WriteToDatabase(flag)
        End Function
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
        ''' <summary>Whether the gas list file is present.</summary>
        Public ReadOnly Property Exists As Boolean
            Get
                Return IO.File.Exists(GasFilePath)
            End Get
        End Property

        ''' <summary>One row with the characterisation of the gas: Range, DisplayUnits, DP, DisplayName,
        ''' BumpTestEnable, BumpTestGroup, FollowOnCalEnable, CalAmbientLevel, CalInterval, BumpGasLevel.</summary>
        Public Function GetCharacterisation(id As Integer) As DataTable
            Dim t As New DataTable
            Dim cols = {"Range", "DisplayUnits", "DP", "DisplayName", "BumpTestEnable", "BumpTestGroup", "FollowOnCalEnable", "CalAmbientLevel", "CalInterval", "BumpGasLevel"}
            Dim defs = {"100", "0", "0", "", "1", "0", "0", "0", "180", "50"}
            For Each c In cols
                t.Columns.Add(c, If(c = "DisplayName", GetType(String), GetType(Single)))
            Next
            Dim g = GasFile().Elements("Gas").FirstOrDefault(Function(x) CInt(x.@ID) = id)
            If g IsNot Nothing Then
                Dim src = {"Range", "Unit", "DP", "Name", "BumpEnable", "BumpGroup", "FollowOnCal", "Ambient", "CalInterval", "BumpLevel"}
                t.Rows.Add(src.Select(Function(a, i) CObj(If(g.Attribute(a)?.Value, defs(i)))).ToArray())
            End If
            Return t
        End Function
    End Class
End Namespace
