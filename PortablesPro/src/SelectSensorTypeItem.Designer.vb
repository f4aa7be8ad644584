<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SelectSensorTypeItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
		Me.tlpSensor = New Renriren.Controls.TableLayoutPanel()
		Me.chkSelect = New Renriren.Controls.CheckButton()
		Me.cmbSensor = New Renriren.Controls.ComboBox()
		Me.cmbGas = New Renriren.Controls.ComboBox()
		Me.tlpSensor.SuspendLayout()
		Me.SuspendLayout()
		'
		'tlpSensor
		'
		Me.tlpSensor.ColumnCount = 2
		Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
		Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
		Me.tlpSensor.Controls.Add(Me.chkSelect, 0, 0)
		Me.tlpSensor.Controls.Add(Me.cmbSensor, 1, 0)
		Me.tlpSensor.Controls.Add(Me.cmbGas, 1, 1)
		Me.tlpSensor.Dock = System.Windows.Forms.DockStyle.Fill
		Me.tlpSensor.Location = New System.Drawing.Point(0, 0)
		Me.tlpSensor.Name = "tlpSensor"
		Me.tlpSensor.RowCount = 2
		Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.tlpSensor.Size = New System.Drawing.Size(242, 100)
		Me.tlpSensor.TabIndex = 4
		'
		'chkSelect
		'
		Me.chkSelect.AutosizeWidthOnText = False
		Me.chkSelect.BackColor = System.Drawing.Color.Transparent
		Me.chkSelect.Checked = False
		Me.chkSelect.DialogResult = System.Windows.Forms.DialogResult.None
		Me.chkSelect.Flash = False
		Me.chkSelect.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.chkSelect.Identifier = Nothing
		Me.chkSelect.Image = Nothing
		Me.chkSelect.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
		Me.chkSelect.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Any
		Me.chkSelect.Location = New System.Drawing.Point(3, 3)
		Me.chkSelect.MenuStyle = False
		Me.chkSelect.MinimumAutosizeWidth = 20
		Me.chkSelect.Name = "chkSelect"
		Me.chkSelect.PadAutosizeWidth = 5
		Me.chkSelect.Prefix = Nothing
		Me.tlpSensor.SetRowSpan(Me.chkSelect, 2)
		Me.chkSelect.Selected = False
		Me.chkSelect.Size = New System.Drawing.Size(94, 94)
		Me.chkSelect.Suffix = Nothing
		Me.chkSelect.TabIndex = 2
		Me.chkSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmbSensor
		'
		Me.cmbSensor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbSensor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.cmbSensor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbSensor.Enabled = False
		Me.cmbSensor.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.cmbSensor.FormattingEnabled = True
		Me.cmbSensor.IsChanged = False
		Me.cmbSensor.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
		Me.cmbSensor.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Any
		Me.cmbSensor.Location = New System.Drawing.Point(110, 21)
		Me.cmbSensor.Margin = New System.Windows.Forms.Padding(10, 10, 10, 5)
		Me.cmbSensor.Name = "cmbSensor"
		Me.cmbSensor.SelectedTag = Nothing
		Me.cmbSensor.Size = New System.Drawing.Size(122, 24)
		Me.cmbSensor.TabIndex = 0
		Me.cmbSensor.TextInputIsAllowed = False
		'
		'cmbGas
		'
		Me.cmbGas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbGas.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.cmbGas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbGas.Enabled = False
		Me.cmbGas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.cmbGas.FormattingEnabled = True
		Me.cmbGas.IsChanged = False
		Me.cmbGas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
		Me.cmbGas.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Any
		Me.cmbGas.Location = New System.Drawing.Point(110, 55)
		Me.cmbGas.Margin = New System.Windows.Forms.Padding(10, 5, 10, 10)
		Me.cmbGas.Name = "cmbGas"
		Me.cmbGas.SelectedTag = Nothing
		Me.cmbGas.Size = New System.Drawing.Size(122, 24)
		Me.cmbGas.TabIndex = 1
		Me.cmbGas.TextInputIsAllowed = False
		'
		'SelectSensorTypeItem
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.Controls.Add(Me.tlpSensor)
		Me.Name = "SelectSensorTypeItem"
		Me.Size = New System.Drawing.Size(242, 100)
		Me.tlpSensor.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents tlpSensor As Renriren.Controls.TableLayoutPanel
	Friend WithEvents cmbSensor As Renriren.Controls.ComboBox
	Friend WithEvents cmbGas As Renriren.Controls.ComboBox
	Friend WithEvents chkSelect As Renriren.Controls.CheckButton
End Class
