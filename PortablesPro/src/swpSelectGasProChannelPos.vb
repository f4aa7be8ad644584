' Wizard page where the user places each gas channel of the newly added sensors onto one of the
' device's five channel positions. Init builds the Sensors list from the wizard's sensor additions
' and shows either a fixed label or a combo box for each position. Opening a combo offers only the
' entries not yet taken, and every selection change rebuilds all Selected and Index flags from the
' visible combos. Next is enabled only when every entry has a position, and clicking it writes
' those positions back to the gas channels.
Imports Renriren.Controls
Imports Renriren.Device

Public Class swpSelectGasProChannelPos
    Inherits ServiceWizardPage

    ''' <summary>
    ''' One selectable gas channel; Index holds the position (1 to 5) of the combo that chose it and
    ''' only means something while Selected is true.
    ''' </summary>
    Private Class ComboItem
        Public GasChannel As GasDatabaseComms.GasItem
        Public Selected As Boolean
        Public Index As Integer
    End Class

    Private Sensors As New List(Of ComboItem)

    ''' <summary>
    ''' Helper function for tersely accessing the combo box control for the channel being referred to
    ''' </summary>
    ''' <param name="idx">The channel being addressed</param>
    ''' <returns>The relevant combo box control</returns>
    Private ReadOnly Property cmbChannel(ByVal idx As Integer) As ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbChannel1
                Case 2
                    Return cmbChannel2
                Case 3
                    Return cmbChannel3
                Case 4
                    Return cmbChannel4
                Case 5
                    Return cmbChannel5
            End Select
            ' Any index outside 1 to 5 yields Nothing, so callers loop over exactly 1 to 5.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Helper function for tersely accessing the label control for the channel being referred to
    ''' </summary>
    ''' <param name="idx">The channel being addressed</param>
    ''' <returns>The relevant label control</returns>
    Private ReadOnly Property lblChannel(ByVal idx As Integer) As Label
        Get
            Select Case idx
                Case 1
                    Return lblChannel1
                Case 2
                    Return lblChannel2
                Case 3
                    Return lblChannel3
                Case 4
                    Return lblChannel4
                Case 5
                    Return lblChannel5
            End Select
            Return Nothing
        End Get
    End Property

    Public Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)

        InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        lblInfo.Text = LoadStr("GasProChannelLocation")

        Dim SelectedSensors = Wizard.Data.SensorAdditions
        Sensors.Clear()

        Dim gp = DirectCast(ActiveDevice, GasPro)

        ' PCBVersion only chooses the screen panel colour; an unknown value leaves the colour as
        ' it was, shows a message and lets setup carry on.
        Select Case DirectCast(gp, Harmony).HarmonyIdentification.PCBVersion
            Case 0
                pnlScreen.BackColor = Color.DarkGreen
            Case 256
                pnlScreen.BackColor = Color.Yellow
            Case 512
                pnlScreen.BackColor = Color.DodgerBlue
            Case 1024
                pnlScreen.BackColor = Color.DarkRed
            Case Else
                CrowconMessageBox("Unrecognised PCB type, please contact Renriren if you have any issues configuring the device.", "PCB Error", MessageBoxButtons.OK, Nothing, False, "")
        End Select

        For I = 1 To 5
            cmbChannel(I).Items.Clear()

            ' Device channels are zero-based while combos and labels are numbered 1 to 5.
            Dim Chan As HarmonyChannel = gp.HarmonyChannel(I - 1)

            ' A position stays a fixed label only if its SensorID is nonzero and its bay is not
            ' one of the added sensors; otherwise its combo is shown.
            Dim Empty = Chan.SensorID <> 0
            For Each sa In SelectedSensors
                If Chan.HarmonyBay IsNot Nothing AndAlso DirectCast(Chan.HarmonyBay, HarmonyBay).Index = sa.Index Then Empty = False : Exit For
            Next sa

            ' Show the label and combo for the empty gas channels
            lblChannel(I).Visible = Empty
            cmbChannel(I).Visible = Not Empty

            ' Setup the names of the empty channel labels
            lblChannel(I).Text = Chan.DisplayName

            ' Add a drop down event handler to this combobox
            AddHandler cmbChannel(I).DropDown, AddressOf cmbChannel_DropDown
            AddHandler cmbChannel(I).SelectedIndexChanged, AddressOf cmbChannel1_SelectedIndexChanged
        Next

        ' Each added sensor can contribute up to two entries, one for each non-null gas channel.
        For Each sa In SelectedSensors
            For I = 1 To 2
                If sa.GasChannel(I) IsNot Nothing Then
                    Dim ci As New ComboItem
                    ci.Selected = False
                    ci.GasChannel = sa.GasChannel(I)

                    Sensors.Add(ci)
                End If
            Next
        Next

        EvaluateNext()

        ' If its clandestine mode then just automatically do this screen.
        If ActiveDevice?.IsClandestine() = True Then
            ' This assumes Sensors holds at least one entry and puts the first one on position 1
            ' without user input.
            Sensors(0).Selected = True
            Sensors(0).Index = 1
            Sensors(0).GasChannel.ChannelIndex = 1
            OnNextPage()
        End If
    End Sub

    Private Sub EvaluateNext()
        Dim Valid = True
        For Each si In Sensors
            ' An empty Sensors list leaves Valid true, so Next is enabled.
            If Not si.Selected Then Valid = False
        Next

        btnNext.Enabled = Valid
    End Sub

    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        For Each si In Sensors
            si.GasChannel.ChannelIndex = si.Index
        Next

        OnNextPage()
    End Sub

    Private Sub cmbChannel_DropDown(sender As Object, e As EventArgs)
        Dim cmb = CType(sender, ComboBox)
        ' Clearing the selection first raises SelectedIndexChanged when something was chosen,
        ' which frees this combo's entry so it is listed again below.
        cmb.SelectedIndex = -1

        cmb.Items.Clear()
        For Each si In Sensors
            ' Only entries not yet taken are listed, so no gas channel can be chosen by two
            ' combos.
            If Not si.Selected Then cmb.AddItem(si.GasChannel.Name, si)
        Next
    End Sub

    Private Sub cmbChannel1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        ' Clear all points set above
        For Each si In Sensors
            si.Selected = False
        Next

        ' Now repopulate them
        For I = 1 To 5
            Dim cmb = cmbChannel(I)
            ' For example, picking an entry in combo 3 sets its Selected to true and its Index to
            ' 3, and Next later writes 3 to its ChannelIndex.
            If cmb.Visible AndAlso cmb.SelectedIndex >= 0 Then CType(cmb.SelectedTag, ComboItem).Selected = True : CType(cmb.SelectedTag, ComboItem).Index = I
        Next

        EvaluateNext()
    End Sub

End Class
