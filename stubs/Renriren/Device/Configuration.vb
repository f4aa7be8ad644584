' Stand-in for the framework's device configuration data: the Configuration / Identification / Language
' data blocks of a portable, read from and written to the simulated instrument (child elements of its
' <Instrument> element) or, for a virtual device, a stored record (an XML file under AppGlobals.DataFolder).
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq
Imports Renriren.Controls

Namespace Renriren.Device
    ''' <summary>One block of instrument data. Each public field or property of a derived block is kept as a
    ''' child element of the block's element (nested objects as nested elements, images as PNG base64); a block
    ''' with no element name keeps its values as attributes of the &lt;Instrument&gt; element itself, and any
    ''' block takes a value given as such an attribute when its element has none.</summary>
    Public Class DataBlock
        Protected Friend ReadOnly Owner As Portable
        Protected Friend ReadOnly ElementName As String

        Public Sub New(owner As Portable, elementName As String)
            Me.Owner = owner
            Me.ElementName = elementName
        End Sub

        ''' <summary>Reads the block from the instrument.</summary>
        Public Overridable Function ReadFromDevice() As Boolean
            If Owner.Instrument Is Nothing Then Return False
            Load(Owner.Instrument)
            Return True
        End Function

        ''' <summary>Writes the listed sections of the block (all when none are listed) to the instrument, reporting
        ''' each listed section to the worker.</summary>
        Public Overridable Function WriteToDevice(sections As List(Of Integer), worker As BackgroundWorker) As Boolean
            If Owner.Instrument Is Nothing Then Return False
            If sections IsNot Nothing AndAlso worker IsNot Nothing AndAlso worker.WorkerReportsProgress Then
                For Each s In sections
                    worker.ReportProgress(0, "WritingToDevice")
                Next
            End If
            Save(Owner.Instrument, sections)
            Return True
        End Function

        ''' <summary>The configuration section (Harmony.CONFIG_SECTION) a member is written with; -1: with any.</summary>
        Protected Overridable Function SectionOf(member As String) As Integer
            Return -1
        End Function

        ''' <summary>Reads a virtual device's stored record.</summary>
        Public Overridable Function ReadFromDatabase() As Boolean
            Return Owner.LoadRecord()
        End Function

        ''' <summary>Stores a virtual device's record (every block).</summary>
        Public Overridable Function WriteToDatabase(Optional flag As Boolean = False) As Boolean
            Return Owner.SaveRecord()
        End Function

        Friend Overridable Sub Load(store As XElement)
            LoadObject(Me, store, True)
            If ElementName Is Nothing Then Return
            Dim el = store.Element(ElementName)
            If el IsNot Nothing Then LoadObject(Me, el)
        End Sub

        Friend Overridable Sub Save(store As XElement, Optional sections As List(Of Integer) = Nothing)
            Dim keep = Function(m As String) sections Is Nothing OrElse SectionOf(m) < 0 OrElse sections.Contains(SectionOf(m))
            If ElementName Is Nothing Then SaveObject(Me, store, True, keep) : Return
            Dim el = store.Element(ElementName)
            If el Is Nothing Then el = New XElement(ElementName) : store.Add(el)
            SaveObject(Me, el, False, keep)
        End Sub

        Private Shared Iterator Function Members(obj As Object) As IEnumerable(Of MemberInfo)
            For Each m As MemberInfo In obj.GetType().GetMembers(BindingFlags.Public Or BindingFlags.Instance)
                If m.DeclaringType Is GetType(DataBlock) OrElse m.DeclaringType Is GetType(Object) Then Continue For
                If TypeOf m Is FieldInfo AndAlso Not CType(m, FieldInfo).IsInitOnly Then Yield m
                If TypeOf m Is PropertyInfo AndAlso CType(m, PropertyInfo).CanWrite AndAlso CType(m, PropertyInfo).GetIndexParameters().Length = 0 Then Yield m
            Next
        End Function

        Private Shared Function MemberType(m As MemberInfo) As Type
            Return If(TypeOf m Is FieldInfo, CType(m, FieldInfo).FieldType, CType(m, PropertyInfo).PropertyType)
        End Function

        Private Shared Function GetMember(m As MemberInfo, obj As Object) As Object
            Return If(TypeOf m Is FieldInfo, CType(m, FieldInfo).GetValue(obj), CType(m, PropertyInfo).GetValue(obj))
        End Function

        Private Shared Sub SetMember(m As MemberInfo, obj As Object, value As Object)
            If TypeOf m Is FieldInfo Then CType(m, FieldInfo).SetValue(obj, value) Else CType(m, PropertyInfo).SetValue(obj, value)
        End Sub

        Private Shared Function IsSimple(t As Type) As Boolean
            Return t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Date) OrElse t Is GetType(Decimal)
        End Function

        ''' <summary>Reads obj's members from el. Reading the attributes comes first (a block's element is read after
        ''' them): there a member the instrument leaves out takes its default, as on a new connection.</summary>
        Friend Shared Sub LoadObject(obj As Object, el As XElement, Optional attributes As Boolean = False, Optional keep As Func(Of String, Boolean) = Nothing)
            Dim defaults = If(Not attributes, Nothing, If(obj.GetType().GetConstructor(Type.EmptyTypes) IsNot Nothing, Activator.CreateInstance(obj.GetType()), Activator.CreateInstance(obj.GetType(), New Object() {Nothing})))
            For Each m In Members(obj)
                If keep IsNot Nothing AndAlso Not keep(m.Name) Then Continue For
                Dim t = MemberType(m)
                Dim c As XElement = el.Element(m.Name)
                If attributes AndAlso IsSimple(t) Then c = If(el.Attribute(m.Name) Is Nothing, Nothing, New XElement(m.Name, el.Attribute(m.Name).Value))
                If c Is Nothing AndAlso defaults IsNot Nothing Then SetMember(m, obj, GetMember(m, defaults))
                If c Is Nothing Then Continue For
                If t.IsEnum Then
                    SetMember(m, obj, [Enum].Parse(t, c.Value, True))
                ElseIf t Is GetType(Date) Then
                    SetMember(m, obj, Date.Parse(c.Value, CultureInfo.InvariantCulture))
                ElseIf IsSimple(t) Then
                    SetMember(m, obj, Convert.ChangeType(c.Value, t, CultureInfo.InvariantCulture))
                ElseIf GetType(Image).IsAssignableFrom(t) Then
                    SetMember(m, obj, If(c.Value = "", Nothing, Image.FromStream(New MemoryStream(Convert.FromBase64String(c.Value)))))
                ElseIf t.IsClass AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                    Dim v = GetMember(m, obj)
                    If v Is Nothing Then v = Activator.CreateInstance(t) : SetMember(m, obj, v)
                    LoadObject(v, c)
                End If
            Next
        End Sub

        Friend Shared Sub SaveObject(obj As Object, el As XElement, Optional attributes As Boolean = False, Optional keep As Func(Of String, Boolean) = Nothing)
            For Each m In Members(obj)
                If keep IsNot Nothing AndAlso Not keep(m.Name) Then Continue For
                Dim t = MemberType(m)
                Dim v = GetMember(m, obj)
                If IsSimple(t) Then
                    Dim text = If(v Is Nothing, "", If(t Is GetType(Date), CDate(v).ToString("s", CultureInfo.InvariantCulture), Convert.ToString(v, CultureInfo.InvariantCulture)))
                    If attributes Then el.SetAttributeValue(m.Name, text) Else el.SetElementValue(m.Name, text)
                ElseIf GetType(Image).IsAssignableFrom(t) Then
                    Dim s = ""
                    If v IsNot Nothing Then
                        Using ms As New MemoryStream
                            CType(v, Image).Save(ms, Imaging.ImageFormat.Png)
                            s = Convert.ToBase64String(ms.ToArray())
                        End Using
                    End If
                    el.SetElementValue(m.Name, s)
                ElseIf v IsNot Nothing AndAlso t.IsClass AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                    Dim c = el.Element(m.Name)
                    If c Is Nothing Then c = New XElement(m.Name) : el.Add(c)
                    SaveObject(v, c)
                End If
            Next
        End Sub
    End Class

    ''' <summary>The instrument's language.</summary>
    Partial Public Class LanguageData
        Inherits DataBlock
        ''' <summary>The language the instrument shows.</summary>
        Public Property Name As String = "English"
        Public Property ID As Short
        ''' <summary>The languages the instrument can show, separated by ';'.</summary>
        Public Property Available As String = ""

        Public Sub New(owner As Portable)
            MyBase.New(owner, "Language")
        End Sub

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Partial Public Class Portable
        Private _Configuration As DataBlock
        Private _Identification As IdentificationData
        Private _Language As LanguageData

        ''' <summary>Production data of the unit.</summary>
        Partial Public Class IdentificationData
            Inherits DataBlock
            Public Property DateOfManufacture As Date = #1/1/2013#
            Public Sub New(owner As Portable)
                MyBase.New(owner, Nothing)
            End Sub
            ''' <summary>Writes the production data (serial included) to the instrument.</summary>
            Public Overrides Function WriteToDevice(sections As List(Of Integer), worker As BackgroundWorker) As Boolean
                If Owner.Instrument Is Nothing Then Return False
                Owner.Instrument.SetAttributeValue("Serial", Owner.Serial)
                Return MyBase.WriteToDevice(sections, worker)
            End Function
        End Class

        ''' <summary>The unit's configuration block (a ConfigurationData of the family).</summary>
        Public ReadOnly Property Configuration As DataBlock
            Get
                If _Configuration Is Nothing Then _Configuration = NewConfiguration() : If Store IsNot Nothing Then _Configuration.Load(Store)
                Return _Configuration
            End Get
        End Property

        Protected Overridable Function NewConfiguration() As DataBlock
            Return New DataBlock(Me, "Configuration")
        End Function

        Public ReadOnly Property Identification As IdentificationData
            Get
                If _Identification Is Nothing Then _Identification = New IdentificationData(Me) : If Store IsNot Nothing Then _Identification.Load(Store)
                Return _Identification
            End Get
        End Property

        Public Property Language As LanguageData
            Get
                If _Language Is Nothing Then _Language = New LanguageData(Me) : If Store IsNot Nothing Then _Language.Load(Store)
                Return _Language
            End Get
            Set(value As LanguageData)
                _Language = New LanguageData(Me) With {.Name = value.Name, .ID = value.ID, .Available = If(value.Available = "", Language.Available, value.Available)}
            End Set
        End Property

        ''' <summary>A virtual device's name in the data store.</summary>
        Public Property RecordName As String
        ''' <summary>A virtual device's stored record (an &lt;Instrument&gt; element).</summary>
        Public Property Record As XElement

        ''' <summary>The element the unit's data lives in: the instrument, or the stored record.</summary>
        Public ReadOnly Property Store As XElement
            Get
                Return If(Instrument, Record)
            End Get
        End Property

        ''' <summary>Loads every block from the stored record file.</summary>
        Friend Function LoadRecord() As Boolean
            Dim file = DeviceFactory.RecordFile(RecordName)
            If RecordName Is Nothing OrElse Not IO.File.Exists(file) Then Return False
            Record = XElement.Load(file)
            LoadBlocks(Record)
            Return True
        End Function

        Friend Sub LoadBlocks(store As XElement)
            Configuration.Load(store)
            Identification.Load(store)
            Language.Load(store)
            If Instrument Is Nothing Then GetIDData()
        End Sub

        ''' <summary>Saves every block into the stored record file.</summary>
        Friend Function SaveRecord() As Boolean
            If String.IsNullOrEmpty(RecordName) Then Return False
            If Record Is Nothing Then Record = New XElement("Instrument")
            Record.SetAttributeValue("Name", RecordName)
            Record.SetAttributeValue("Type", Type.ToString())
            Record.SetAttributeValue("Serial", Serial)
            Configuration.Save(Record)
            Identification.Save(Record)
            Language.Save(Record)
            SaveSensors()
            IO.Directory.CreateDirectory(DeviceFactory.Folder)
            Record.Save(DeviceFactory.RecordFile(RecordName))
            Return True
        End Function

        ''' <summary>Whether the unit is registered in the licence, so that it may be written without one. No
        ''' licence can be had here, so no unit is registered.</summary>
        Public Function CheckID(serial As String) As Boolean
            Return Renriren.Controls.AppGlobals.LicenseManager.Allows(Renriren.Controls.LicenseManager.LicenseType.Basic)
        End Function
    End Class

    Public Enum EverywhereProcessStateType
        IDLE = 0
        STARTED = 1
        FINISHED = 2
    End Enum

    Partial Public Class Portable
        ''' <summary>The firmware version as a number: its digits ("1.30" gives 130, "1.9.2" gives 192).</summary>
        Public ReadOnly Property VersionValue As Integer
            Get
                Dim digits = New String(If(Version, "").Where(Function(c) Char.IsDigit(c)).ToArray())
                Return If(digits = "", 0, CInt(digits))
            End Get
        End Property
    End Class

    ''' <summary>Makes and opens virtual devices: stored records under AppGlobals.DataFolder.</summary>
    Public Class DeviceFactory
        Public Shared ReadOnly Property Folder As String
            Get
                Return Path.Combine(Renriren.Controls.AppGlobals.DataFolder, "VirtualDevices")
            End Get
        End Property

        Friend Shared Function RecordFile(name As String) As String
            Return Path.Combine(Folder, String.Concat(If(name, "").Split(Path.GetInvalidFileNameChars())) & ".xml")
        End Function

        ''' <summary>A virtual device called name holding a copy of the source's data.</summary>
        Public Function GetDevice(Of T As {Portable, New})(name As String, source As Portable) As T
            Dim dev As New T With {.Type = source.Type, .Serial = source.Serial, .Version = source.Version, .RecordName = name}
            dev.Record = If(source.Store Is Nothing, New XElement("Instrument"), New XElement(source.Store))
            dev.LoadBlocks(dev.Record)
            Return dev
        End Function

        ''' <summary>Every stored virtual device.</summary>
        Public Shared Function GetVirtualDevices() As List(Of Portable)
            Dim l As New List(Of Portable)
            If Directory.Exists(Folder) Then
                For Each f In Directory.GetFiles(Folder, "*.xml").OrderBy(Function(x) x)
                    Dim d = Open(Path.GetFileNameWithoutExtension(f))
                    If d IsNot Nothing Then l.Add(d)
                Next
            End If
            Return l
        End Function

        ''' <summary>Opens the stored virtual device called name.</summary>
        Public Shared Function Open(name As String) As Portable
            If Not File.Exists(RecordFile(name)) Then Return Nothing
            Dim rec = XElement.Load(RecordFile(name))
            Dim type As DeviceType
            If Not [Enum].TryParse(CStr(rec.Attribute("Type")), type) Then Return Nothing
            Dim dev As Portable
            Select Case type
                Case DeviceType.T3 : dev = New T3
                Case DeviceType.T4 : dev = New T4
                Case DeviceType.GasPro : dev = New GasPro
                Case Else : Return Nothing
            End Select
            dev.Type = type
            dev.Serial = CStr(rec.Attribute("Serial"))
            dev.RecordName = CStr(rec.Attribute("Name"))
            dev.Record = rec
            dev.LoadBlocks(rec)
            Return dev
        End Function
    End Class
End Namespace
