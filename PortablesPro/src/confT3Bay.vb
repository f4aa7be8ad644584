' Lets the user assign a sensor type to each of four bays on a TetraBase device, with one combo
' box per bay. Each combo holds BayComboItem entries that pair a sensor type with its display
' text. Init runs the base setup, then InitStrings, which refills every combo with a single None
' entry, and then chooses the bay image by licensed company type. A selection change in any combo
' raises BayChangeSelected with the bay number and the chosen type. The default property maps bay
' numbers 1 to 4 to their combos.
Imports System.Windows.Forms.DataVisualization.Charting
Imports ConfigurableConnection.Device
Imports ConfigurableConnection.Utilities
Imports ConfigurableConnection.Views
Imports Renriren.Controls.Classes
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Controls.Models

Public Class confT3Bay
    Inherits ConfigSection

    Public Event BayChangeSelected As EventHandler(Of BayChangedEventArgs)

    ''' <summary>
    ''' CType throws InvalidCastException if the section's Device is not a TetraBase.
    ''' </summary>
    Private ReadOnly Property TetraBase As TetraBase
        Get
            Return CType(Device, TetraBase)
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The optional ctrl argument is ignored; DoSuspend runs on each direct child in Controls.
    ''' </summary>
    Public Overrides Sub SuspendDrawing(Optional ctrl As Control = Nothing)

        For Each obj As Control In Controls
            DoSuspend(obj)
        Next

    End Sub

    Public Overrides Sub Init()

        MyBase.Init()

        ' Strings are reloaded before InitCombos runs, so the combos already hold freshly built
        ' items.
        InitStrings()
        InitCombos()

        If LicenseManager.Company = LicenseManager.CompanyType.Cynorel Then
            imgGasPro.BackgroundImage = My.Resources.T4_bays1_cynorel
        Else
            imgGasPro.BackgroundImage = My.Resources.T4_bays1
        End If

    End Sub

    Public Overrides Sub InitStrings()

        MyBase.InitStrings()

        LoadString()

        ' Clearing first means repeated calls leave exactly one None item per combo instead of
        ' piling up duplicates.
        cmbBay1.Items.Clear()
        cmbBay2.Items.Clear()
        cmbBay3.Items.Clear()
        cmbBay4.Items.Clear()

        cmbBay1.Items.Add(New BayComboItem(TetraSensorType.None))
        cmbBay2.Items.Add(New BayComboItem(TetraSensorType.None))
        cmbBay3.Items.Add(New BayComboItem(TetraSensorType.None))
        cmbBay4.Items.Add(New BayComboItem(TetraSensorType.None))

    End Sub

    Private Sub InitCombos()

        For i As Integer = 1 To 4

        Next

    End Sub

    Public Overrides Sub ToDataStructure()


        For i As Integer = 1 To 4


        Next

    End Sub


    ''' <summary>
    ''' Event args for the selection of an available option for a sensor changes.
    ''' </summary>
    Public Class BayChangedEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' Bay number 1 to 4, taken from whichever combo raised the change.
        ''' </summary>
        Public Index As Integer
        Public Type As TetraSensorType

    End Class

    Private Class BayComboItem
        Implements ITranslatable

        ''' <summary>
        ''' LoadEStr sets the text first; LoadString replaces it only when Identifier is set, which
        ''' a new item's is not, so the constructor keeps the LoadEStr text.
        ''' </summary>
        Public Sub New(sensorType As TetraSensorType)
            Type = sensorType
            _text = LoadEStr(sensorType)
            LoadString()
        End Sub

        Public ReadOnly Type As TetraSensorType

        Private _text As String
        ''' <summary>
        ''' The combo box shows this text for the item.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return _text
        End Function

        Public Property Identifier As String Implements ITranslatable.Identifier
        Public Property Prefix As String Implements ITranslatable.Prefix
        Public Property Suffix As String Implements ITranslatable.Suffix
        Public Sub LoadString() Implements ITranslatable.LoadString

            If Identifier IsNot Nothing Then _text = LoadStr(Identifier)

        End Sub

    End Class

#Region "UI Events"

    Private Sub cmbBay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBay1.SelectedIndexChanged, cmbBay3.SelectedIndexChanged, cmbBay4.SelectedIndexChanged, cmbBay2.SelectedIndexChanged

        Dim args As New BayChangedEventArgs()
        ' Each case compares sender by reference; a sender other than the four combos leaves Index
        ' at 0.
        Select Case True
            Case sender Is cmbBay1 : args.Index = 1
            Case sender Is cmbBay2 : args.Index = 2
            Case sender Is cmbBay3 : args.Index = 3
            Case sender Is cmbBay4 : args.Index = 4
        End Select
        args.Type = CType(CType(sender, ComboBox).SelectedItem, BayComboItem).Type
        RaiseEvent BayChangeSelected(sender, args)

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' As the default property, section(2) returns cmbBay2; any index outside 1 to 4 returns
    ''' Nothing.
    ''' </summary>
    Default Public ReadOnly Property cmbBay(ByVal idx As Integer) As ComboBox
        Get
            Select Case idx
                Case 1 : Return cmbBay1
                Case 2 : Return cmbBay2
                Case 3 : Return cmbBay3
                Case 4 : Return cmbBay4
            End Select
            Return Nothing
        End Get
    End Property

#End Region

End Class
