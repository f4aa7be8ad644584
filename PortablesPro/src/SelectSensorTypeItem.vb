' A checkbox row for picking the sensor type and gas characterisation of one bay of the active
' device. Init fills the sensor combo with the bay types allowed for that bay, device and board
' version, and preselects the bay's current type. Each sensor selection rebuilds the gas combo
' from the device's gas database list, and a gas selection updates SensorID on T4 devices. The
' checkbox and both combos raise CheckedChanged, so a parent can re-check the row. Index must be
' set before any sensor is added, because selecting one runs the handler that reads it.
Imports Renriren
Imports Renriren.Controls

Public Class SelectSensorTypeItem
	Public Event CheckedChanged As EventHandler

	''' <summary>
	''' Index is the 1-based bay number, turned into a Bays offset with Index - 1.
	''' </summary>
	Public Index As Integer
	Public Proc As Processing

	Public IsSecondary As Boolean = False

	Public Sub SetProcDontDraw(ByVal b As Boolean)
		' Secondary rows write DontDraw slot 2, and all others write slot 1.
		Proc.DontDraw(If(IsSecondary, 2, 1)) = b
	End Sub

	Public ReadOnly Property SensorType As Integer
		Get
			' The Tag holds the BAYTYPE given to AddSensor, read back as an Integer.
			Return CType(cmbSensor.SelectedItem.Tag, Integer)
		End Get
	End Property
	Private _SensorID As Integer
	Public Property SensorID As Integer
		Get
			Return _SensorID
		End Get
		Set
			_SensorID = Value
		End Set
	End Property
	Public ReadOnly Property GasType As Device.GasDatabaseComms.GasItemBase
		Get
			' The Tag is either a single GasItem or a DualGasItem built when the sensor selection
			' changes.
			Return cmbGas.SelectedItem.Tag
		End Get
	End Property
	Public Property Checked As Boolean
		Get
			Return chkSelect.Checked
		End Get
		Set(ByVal value As Boolean)
			chkSelect.Checked = value
		End Set
	End Property
	''' <summary>
	''' Index is stored first because AddSensor's preselection can raise
	''' cmbSensor_SelectedIndexChanged, which uses it.
	''' </summary>
	Public Sub Init(ByVal idx As Integer, ByVal img As Image)
		Index = idx
		If ActiveColourTheme.IsDark Then
			img = InvertImage(img)
		End If
		chkSelect.Image = img

		Select Case ActiveDevice.Type
			Case Device.DeviceType.Gas_Pro
				Dim gp = CType(ActiveDevice, Device.GasPro)
				Dim version = gp.HarmonyIdentification.PCBVersion
				' The bay's fitted sensor type is passed to each AddSensor call so that the
				' matching entry gets selected.
				Dim currentSens = CType(ActiveDevice.Bays(idx - 1), Device.HarmonyBay).SensorType
				Select Case idx
					Case 1
						' On bay 1, a PCB version of 512 leaves out DUAL_COH2S, so only DUAL_HCH4
						' is offered.
						If version <> 512 Then AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_COH2S, currentSens)
						AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_HCH4, currentSens)
					Case 2
						Select Case version
							Case 512 '2/512
								AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_COH2S, currentSens)
								AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_HCH4, currentSens)
							Case 1024 '2/1024
								AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_HCH4, currentSens)
							Case 0 '2/0
								AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM03, currentSens)
								AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM05, currentSens)
							Case 256 '2/256
								AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM03, currentSens)
						End Select
					Case 3
						Select Case version
							Case 0, 512 '3/0, 3/512
								AddSensor(Renriren.Device.Harmony.BAYTYPE.H2S, currentSens)
								AddSensor(Renriren.Device.Harmony.BAYTYPE.SO2, currentSens)
								AddSensor(Renriren.Device.Harmony.BAYTYPE.NO2, currentSens)
								AddSensor(Renriren.Device.Harmony.BAYTYPE.CL2, currentSens)
							Case 1024 '3/1024
								AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM03, currentSens)
							Case 256 '3/256
								AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM05, currentSens)
						End Select
					Case 4
						AddSensor(Renriren.Device.Harmony.BAYTYPE.O2, currentSens)
				End Select

			Case Device.DeviceType.T4
				Dim t4 = CType(ActiveDevice, Device.T4)
				Dim currentSens = CType(ActiveDevice.Bays(idx - 1), Device.HarmonyBay).SensorType
				Select Case idx
					Case 1
						AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_HCH4, currentSens)
						' The extra types on each T4 bay need both board version 2 and a software
						' version strictly above 1.05, so exactly 1.05 does not qualify.
						If t4.HarmonyIdentification.BoardVersion = 2 And t4.HarmonyIdentification.SoftwareVersion > 1.05 Then AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_COH2S, currentSens)
					Case 2
						AddSensor(Renriren.Device.Harmony.BAYTYPE.O2, currentSens)
						If t4.HarmonyIdentification.BoardVersion = 2 And t4.HarmonyIdentification.SoftwareVersion > 1.05 Then AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM02, currentSens)
					Case 3
						AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_HCH4, currentSens)
						If t4.HarmonyIdentification.BoardVersion = 2 And t4.HarmonyIdentification.SoftwareVersion > 1.05 Then AddSensor(Renriren.Device.Harmony.BAYTYPE.DUAL_PID10, currentSens)
					Case 4
						AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM03, currentSens)
						If t4.HarmonyIdentification.BoardVersion = 2 And t4.HarmonyIdentification.SoftwareVersion > 1.05 Then AddSensor(Renriren.Device.Harmony.BAYTYPE.CUSTOM09, currentSens)
				End Select
		End Select

		' When no added type matched the bay's current one, the first entry is selected instead.
		If cmbSensor.SelectedIndex = -1 Then cmbSensor.SelectedIndex = 0
	End Sub

	Private Sub AddSensor(ByVal type As Device.Harmony.BAYTYPE, ByVal current As Device.Harmony.BAYTYPE)
		Dim str = LoadEStr(type)
		Dim v = cmbSensor.AddItem(str, type)
		' Selecting the item here runs the sensor selection handler while Init is still going.
		If type = current Then cmbSensor.SelectedItem = v
	End Sub

	''' <summary>
	''' Both combos are enabled only while the row is checked, and the change is then forwarded to
	''' listeners.
	''' </summary>
	Private Sub chkSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelect.CheckedChanged
        If SensorType = Device.Harmony.BAYTYPE.NO2 Then
            cmbSensor.Enabled = Checked
        Else
            cmbSensor.Enabled = Checked
        End If
        cmbGas.Enabled = Checked
        RaiseEvent CheckedChanged(Me, e)
	End Sub

	Public ReadOnly Property CombosSelected As Boolean
		Get
			' Both combos need a selection, and And evaluates both sides.
			Return cmbGas.SelectedIndex >= 0 And cmbSensor.SelectedIndex >= 0
		End Get
	End Property

	Private Sub cmbSensor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSensor.SelectedIndexChanged
		' The event is raised before the gas combo is cleared and rebuilt.
		RaiseEvent CheckedChanged(Me, e)

		Dim gasindex = -1

		cmbGas.Items.Clear()
		Dim bay = CType(ActiveDevice.Bays(Index - 1), Device.HarmonyBay)
		' The first channel's stored sensor ID is used to preselect the matching gas.
		Dim channel = bay.Channel(1)
		Dim GasList = ActiveDevice.GasDBComms.GetCharacterisationList(cmbSensor.SelectedTag)

		'Remove the EC version of H2S for PID if version 1 board
		If ActiveDevice.Type = Device.DeviceType.T4 Then
			Dim t4 = CType(ActiveDevice, Device.T4)
			If t4.HarmonyIdentification.BoardVersion = 1 Then
				' The loop walks backwards so that RemoveAt does not shift entries still to be
				' checked.
				For i = GasList.Count - 1 To 0 Step -1
					If GasList(i).ID = 1062 Or GasList(i).ID = 1063 Then
						GasList.RemoveAt(i)
					End If
				Next
			End If
		End If

		' Gas_Pro dual CO/H2S pairs list entries by fixed position: (0,2), (1,3), and (5,4) except
		' on bay 2. The list therefore needs six entries, or four on bay 2.
		If cmbSensor.SelectedTag = Device.Harmony.BAYTYPE.DUAL_COH2S And ActiveDevice.Type = Device.DeviceType.Gas_Pro Then
			Dim coh2s As New Device.GasDatabaseComms.DualGasItem
			coh2s.Primary = GasList(0)
			coh2s.Secondary = GasList(2)
			cmbGas.AddItem("CO/H2S - (COH2S-D2)", coh2s)

			Dim coh2s2 As New Device.GasDatabaseComms.DualGasItem
			coh2s2.Primary = GasList(1)
			coh2s2.Secondary = GasList(3)
			cmbGas.AddItem("CO/H2S - (GS+4DT)", coh2s2)

			If Not bay.Index = 2 Then
				Dim soh2s As New Device.GasDatabaseComms.DualGasItem
				soh2s.Primary = GasList(5)
				soh2s.Secondary = GasList(4)
				cmbGas.AddItem("SO2/H2S - (SOH-A2)", soh2s)
			End If
		Else
			For Each g In GasList
				If ActiveDevice.Type = Device.DeviceType.T4 Then
					' T4 bay 1 keeps only gases named H2S..., bay 3 keeps only CO..., and other
					' bays keep all.
					Select Case Index
						Case 1
							If Not g.Name.StartsWith("H2S") Then Continue For
						Case 3
							If Not g.Name.StartsWith("CO") Then Continue For
					End Select
				End If

				' The count before AddItem is the position this gas is about to take in cmbGas.
				If channel IsNot Nothing AndAlso channel.SensorID = g.ID Then gasindex = cmbGas.Items.Count

				cmbGas.AddItem(g.SensorName, g)
			Next
		End If

		' With no channel match, the first gas is chosen, or -1 if the combo is empty.
		If gasindex = -1 And cmbGas.Items.Count > 0 Then gasindex = 0
		If gasindex >= 0 Then SensorID = GasList(gasindex).ID

		cmbGas.SelectedIndex = gasindex
	End Sub

	Private Sub cmbGas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGas.SelectedIndexChanged
		' sender is used late-bound here and is cast only after the null check.
		If Not sender.SelectedItem Is Nothing Then
			Dim GasList = ActiveDevice.GasDBComms.GetCharacterisationList(cmbSensor.SelectedTag)
			Dim cmb = CType(sender, ComboBox)
			Dim selectedGas As Device.GasDatabaseComms.GasItem

			' Only T4 matches the chosen text against SensorName to refresh SensorID; other
			' devices keep the value set when the sensor changed.
			If ActiveDevice.Type = Device.DeviceType.T4 Then
				For Each g In GasList
					If cmb.SelectedItem.ToString = g.SensorName Then selectedGas = g
				Next
				SensorID = selectedGas.ID
			End If
		End If
		RaiseEvent CheckedChanged(Me, e)
	End Sub

End Class
