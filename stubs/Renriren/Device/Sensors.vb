' Stand-in for the framework's sensor data of the device model: the bay and channel members, gas
' characterisation and correction factors that the Sensors pages (pgGasProSensors, pgT3Sensors,
' pgT4Sensors and their bay/channel sections) read and write on the simulated instrument or a stored copy.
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
        Public Function CheckID(serial As String) As Boolean
            Return DirectCast(Me, Portable).CheckID(serial)
        End Function

        Partial Public Class Harmony
            ''' <summary>Bay i (0-based), the same object as Bays(i).</summary>
            Public ReadOnly Property HarmonyBay(i As Integer) As HarmonyBay
                Get
                    Return Bays(i)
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
                Return Simulator.Num(Store, "TankPro") <> 0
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
        Public Overridable Property Alarm1Latching As Integer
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

    Partial Public Class GasDatabaseComms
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
