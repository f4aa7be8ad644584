' Lets the user choose a sensor type for each of four bays on the device and writes those choices
' back. Init fills each bay's combo box with the types that bay allows, then selects the type the
' device currently reports. ToDataStructure copies the selections into the device's bay list.
' Combos are numbered 1 to 4 while the device's bays are indexed 0 to 3. Each selection change
' raises BayChangeSelected with the bay number and the chosen type.
Imports Renriren.Device

Public Partial Class confT4Bay
    Inherits Renriren.Controls.ConfigSection

    Private ReadOnly Property Harmony As Harmony
        Get
            Return Device
        End Get
    End Property

#Region "Events"
    Public Event BayChangeSelected As EventHandler(Of BayChangedEventArgs)
#End Region

#Region "Classes"
    ''' <summary>
    ''' Index is the 1-based bay number, matching the combo numbering, not the device's zero-based
    ''' bay list.
    ''' </summary>
    Public Class BayChangedEventArgs
        Inherits EventArgs

        Public Index As Integer

        Public Type As Harmony.BAYTYPE

    End Class

    ''' <summary>
    ''' A combo entry pairing a bay type with its display text; ToString supplies the text the combo
    ''' shows.
    ''' </summary>
    Private Class BayComboItem
        Implements Renriren.Controls.ITranslatable
        Public ReadOnly Type As Harmony.BAYTYPE
        Private _text As String
        Public Sub New(type As Harmony.BAYTYPE)
            Me.Type = type
            _text = LoadEStr(type)
            LoadString()
        End Sub

        Public Overrides Function ToString() As String
            Return _text
        End Function
        Property Identifier As String Implements Renriren.Controls.ITranslatable.Identifier
        Property Prefix As String Implements Renriren.Controls.ITranslatable.Prefix
        Property Suffix As String Implements Renriren.Controls.ITranslatable.Suffix
        ''' <summary>
        ''' Replaces the text from LoadEStr only when an Identifier has been set; otherwise the text
        ''' chosen at construction stays.
        ''' </summary>
        Public Sub LoadString() Implements Renriren.Controls.ITranslatable.LoadString
            If Identifier IsNot Nothing Then
                _text = LoadStr(Identifier)

            End If

        End Sub
    End Class
#End Region

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Maps bay numbers 1 to 4 to their combos, so Me(i) works throughout; any other number returns
    ''' Nothing.
    ''' </summary>
    Default Public ReadOnly Property cmbBay(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbBay1
                Case 2
                    Return cmbBay2
                Case 3
                    Return cmbBay3
                Case 4
                    Return cmbBay4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Public Overrides Sub SuspendDrawing(Optional ctrl As Control = Nothing)
        ' Applies DoSuspend to each direct child control of the section.
        For Each c As Control In Controls
            DoSuspend(c)
        Next
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' The combos must be filled by InitStrings before InitCombos can match the device's types
        ' against their items.
        InitStrings()
        InitCombos()
        ' Set the image for the GasPro
        If LicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.RaldaliaAlertSoltalinCynorel Then
            imgGasPro.BackgroundImage = My.Resources.T4_bays1_cynorel
        Else
            imgGasPro.BackgroundImage = My.Resources.T4_bays1
        End If

    End Sub

    Public Overrides Sub InitStrings()

        MyBase.InitStrings()
        LoadString()

        ' Clear the combo.

        cmbBay1.Items.Clear()
        cmbBay2.Items.Clear()
        cmbBay3.Items.Clear()
        cmbBay4.Items.Clear()

        ' Every bay offers Empty as its first choice, followed by two types that only that bay
        ' accepts.
        cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.Empty))
        cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.Empty))
        cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.Empty))
        cmbBay4.Items.Add(New BayComboItem(Harmony.BAYTYPE.Empty))

        cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.Combustible))
        cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.FacePlate))

        cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.EC34))
        cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.ExtendedSDL))

        cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.Combustible))
        cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.IR))

        cmbBay4.Items.Add(New BayComboItem(Harmony.BAYTYPE.LDL))
        cmbBay4.Items.Add(New BayComboItem(Harmony.BAYTYPE.EC3))

    End Sub
    Private Sub InitCombos()
        For i As Integer = 1 To 4
            ' Combo i reads Bays(i - 1): combo 3 shows Bays(2).
            Dim bayType = Harmony.Bays(i - 1).SensorType

            ' A stored sensor type of 11 is shown as the EC3 entry.
            If bayType = 11 Then
                bayType = Harmony.BAYTYPE.EC3

            End If

            ' If no item matches the stored type, InitValue is not called and the combo keeps
            ' whatever state it had.
            For Each bci As BayComboItem In Me(i).Items
                If bci.Type = bayType Then
                    Me(i).InitValue(Me(i).Items.IndexOf(bci), 0)
                    Exit For
                End If
            Next
        Next
    End Sub
    Public Overrides Sub ToDataStructure()

        For i = 1 To 4
            ' A combo with nothing selected leaves that bay's stored sensor type unchanged.
            If Me(i).SelectedItem IsNot Nothing Then
                Harmony.Bays(i - 1).SensorType = CType(Me(i).SelectedItem, BayComboItem).Type
            End If
        Next

    End Sub

    Private Sub cmbBay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBay1.SelectedIndexChanged, cmbBay2.SelectedIndexChanged, cmbBay3.SelectedIndexChanged, cmbBay4.SelectedIndexChanged
        Dim ea As New BayChangedEventArgs

        ' Select Case True takes the first branch whose test holds, giving the sender's 1-based
        ' bay number.
        Select Case True
            Case sender Is cmbBay1
                ea.Index = 1
            Case sender Is cmbBay2
                ea.Index = 2
            Case sender Is cmbBay3
                ea.Index = 3
            Case sender Is cmbBay4
                ea.Index = 4
        End Select

        ea.Type = CType(CType(sender, ComboBox).SelectedItem, BayComboItem).Type

        RaiseEvent BayChangeSelected(sender, ea)

    End Sub

End Class
