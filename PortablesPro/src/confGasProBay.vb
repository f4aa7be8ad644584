' Lets the user pick the sensor type for each of the four bays of a Harmony device. Init first
' fills the four combo boxes with the types this device may take, which depends on whether it is
' virtual, its PCB version, its TankPro flag and the license type. It then preselects each bay's
' stored type, so InitCombos needs InitStrings to have filled the lists first. ToDataStructure
' writes the choices back into Harmony.Bays, and a selection change in any combo raises
' BayChangeSelected.
Imports Renriren.Controls
Imports Renriren.Device
Imports System.ComponentModel

Partial Public Class confGasProBay
    Inherits ConfigSection

    ''' <summary>
    ''' Raised with the changed combo box as sender, carrying the 1-based bay number and the chosen
    ''' BAYTYPE.
    ''' </summary>
    Public Event BayChangeSelected As EventHandler(Of BayChangedEventArgs)

    Private IsInit As Boolean = False
    ''' <summary>
    ''' Casts Device again on every access, so a Device that is not a Harmony throws
    ''' InvalidCastException here.
    ''' </summary>
    Private ReadOnly Property Harmony As Harmony
        Get
            Return DirectCast(Device, Harmony)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Maps a 1-based bay number to its combo box and returns Nothing outside 1 to 4, so callers
    ''' loop from 1 to 4.
    ''' </summary>
    Default Public ReadOnly Property cmbBay(idx As Integer) As ComboBox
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

    Public Class BayChangedEventArgs
        Inherits EventArgs

        Public Index As Integer
        Public Type As Harmony.BAYTYPE
    End Class
    ''' <summary>
    ''' Combo entry pairing a BAYTYPE with its display text; ToString supplies what the combo box
    ''' shows.
    ''' </summary>
    Private Class BayComboItem
        Implements ITranslatable

        Public Type As Harmony.BAYTYPE
        Public Text As String
        Public Sub New(bayType As Harmony.BAYTYPE)
            Me.Type = bayType
            ' Identifier is still Nothing at this point, so the LoadString call below keeps this
            ' LoadEStr text.
            Me.Text = LoadEStr(bayType)
            LoadString()
        End Sub
        Public Overrides Function ToString() As String
            Return Me.Text
        End Function

        Public Property Identifier As String Implements ITranslatable.Identifier
        Public Property Prefix As String Implements ITranslatable.Prefix
        Public Property Suffix As String Implements ITranslatable.Suffix

        ''' <summary>
        ''' Replaces the text only once an Identifier has been assigned; otherwise the type-based
        ''' text stays.
        ''' </summary>
        Public Sub LoadString() Implements ITranslatable.LoadString
            If Identifier IsNot Nothing Then
                Text = LoadStr(Identifier)
            End If
        End Sub

    End Class
    ''' <summary>
    ''' Applies DoSuspend to the direct children of this section only, not to nested controls.
    ''' </summary>
    Public Overloads Overrides Sub SuspendDrawing(Optional ctrl As Control = Nothing)

        For Each child As Control In Me.Controls
            DoSuspend(child)

        Next
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()


        ' InitStrings must run before InitCombos, because InitCombos searches the items that
        ' InitStrings adds.
        InitStrings()
        InitCombos()
        If LicenseManager.Company = LicenseManager.CompanyType.Cynorel Then
            imgGasPro.BackgroundImage = My.Resources.gaspro_bays4_cynorel
        Else
            imgGasPro.BackgroundImage = My.Resources.gaspro_bays4
        End If
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        Dim gp As GasPro = DirectCast(Device, GasPro)
        ' PID is offered on TankPro units, or on any unit under the bay-config license.
        Dim allowPID As Boolean = gp.IsTankPro Or LicenseManager.Type = LicenseManager.LicenseType.eGasProBayConfig
        ' Not binds tighter than Or, so this reads (Not IsTankPro) Or license. For example, a
        ' TankPro without that license gets allowPID True and allowIR False.
        Dim allowIR As Boolean = Not gp.IsTankPro Or LicenseManager.Type = LicenseManager.LicenseType.eGasProBayConfig
        LoadString()
        cmbBay1.Items.Clear()
        cmbBay2.Items.Clear()
        cmbBay3.Items.Clear()
        cmbBay4.Items.Clear()


        cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.None))
        cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.None))
        ' Bay 3 gets a None entry only when IR is allowed, so without it bay 3 cannot be set back
        ' to None.
        If allowIR Then

            cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.None))
        End If
        cmbBay4.Items.Add(New BayComboItem(Harmony.BAYTYPE.None))


        cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.NO2))
        cmbBay4.Items.Add(New BayComboItem(Harmony.BAYTYPE.ETO))


        ' Virtual devices get the widest lists, and Exit Sub skips the PCB-version lists below.
        If Harmony.IsVirtual Then
            cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.SO2))
            cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.NO2))
            cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.O3))
            cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.Cl2))
            If allowIR Then
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.IR_CO2))
            End If
            If allowIR Then
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.InfraMethane))
            End If
            If allowPID Then
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.VOCPID))
            End If
            If allowIR Then
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.O3))
            End If
            If allowIR Then
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.Cl2))
            End If

            cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.Static))
            Exit Sub
        End If
        ' A PCB version other than the four listed keeps only the base entries added above: None,
        ' NO2 on bay 1 and ETO on bay 4.
        Select Case (Me.Harmony.HarmonyIdentification.PCBVersion)
            Case 512    'HW4 Special build
                cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.NO2))
                cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.SO2))
                If allowIR Then
                    cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.IR_CO2))
                End If
                If allowIR Then
                    cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.InfraMethane))
                End If
                If allowPID Then
                    cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.VOCPID))
                End If
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.Static))
            ' Here bay 3 gets O3 whatever allowIR is. In this branch bay 3 has no None entry when
            ' IR is barred.
            Case 1024
                cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.SO2))
                cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.NO2))
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.O3))
            Case 0

                cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.SO2))

                cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.O3))
                cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.Cl2))
                If allowIR Then
                    cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.IR_CO2))
                End If
                If allowIR Then
                    cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.InfraMethane))
                End If
                If allowPID Then
                    cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.VOCPID))
                End If
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.Static))

            Case 256
                'HW5 Only one combination
                cmbBay1.Items.Add(New BayComboItem(Harmony.BAYTYPE.SO2))
                cmbBay2.Items.Add(New BayComboItem(Harmony.BAYTYPE.O3))
                cmbBay3.Items.Add(New BayComboItem(Harmony.BAYTYPE.Cl2))

        End Select

    End Sub
    ''' <summary>
    ''' Bays is 0-based while the combos are numbered from 1, hence i - 1.
    ''' </summary>
    Private Sub InitCombos()
        For i As Integer = 1 To 4
            Dim currType = DirectCast(Harmony.Bays(i - 1), HarmonyBay).SensorType

            ' Editing is only possible on virtual devices or under the bay-config license; other
            ' users see the stored types read-only.
            Me.cmbBay(i).Enabled = Me.Harmony.IsVirtual Or Me.LicenseType = LicenseManager.LicenseType.eGasProBayConfig
            For Each item As BayComboItem In Me.cmbBay(i).Items
                If item.Type = currType Then
                    ' Only the entry that matches the stored sensor type is preselected. A type
                    ' missing from the list leaves the combo without a selection, and
                    ' ToDataStructure then keeps the stored type for that bay.
                    Me.cmbBay(i).InitValue(Me.cmbBay(i).Items.IndexOf(item), 0)
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only combos whose selection is a BayComboItem write back; an empty selection keeps the bay's
    ''' stored type.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        For i As Integer = 1 To 4
            Dim selected As BayComboItem = TryCast(Me.cmbBay(i).SelectedItem, BayComboItem)
            If selected IsNot Nothing Then
                DirectCast(Harmony.Bays(i - 1), HarmonyBay).SensorType = selected.Type
            End If
        Next
    End Sub

    ''' <summary>
    ''' All four combos share this handler, and the sender identity gives the bay number.
    ''' </summary>
    Private Sub cmbBay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBay1.SelectedIndexChanged, cmbBay2.SelectedIndexChanged, cmbBay3.SelectedIndexChanged, cmbBay4.SelectedIndexChanged
        Dim bc As New BayChangedEventArgs
        Select Case True
            Case sender Is cmbBay1 : bc.Index = 1
            Case sender Is cmbBay2 : bc.Index = 2
            Case sender Is cmbBay3 : bc.Index = 3
            Case sender Is cmbBay4 : bc.Index = 4
        End Select
        ' Reads the type from the selected entry, so the event reports the new choice and not the
        ' stored bay type.
        bc.Type = CType(CType(sender, ComboBox).SelectedItem, BayComboItem).Type

        RaiseEvent BayChangeSelected(sender, bc)

    End Sub
End Class
