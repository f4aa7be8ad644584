<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalSensorItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalSensorItem))
        Me.pnlSensor = New Renriren.Controls.Panel()
        Me.tlpSensor = New Renriren.Controls.TableLayoutPanel()
        Me.chkSelect = New Renriren.Controls.CheckButton()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.lblCalAt = New Renriren.Controls.Label()
        Me.flpLevel = New Renriren.Controls.FlowLayoutPanel()
        Me.nudLevel = New Renriren.Controls.NumericUpDown()
        Me.lblUnit = New Renriren.Controls.Label()
        Me.pnlSensor.SuspendLayout()
        Me.tlpSensor.SuspendLayout()
        Me.flpLevel.SuspendLayout()
        CType(Me.nudLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlSensor
        '
        Me.pnlSensor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlSensor.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Style3DListBoxItem
        Me.pnlSensor.BorderBottom = True
        Me.pnlSensor.BorderLeft = True
        Me.pnlSensor.BorderRight = True
        Me.pnlSensor.BorderTop = True
        Me.pnlSensor.Controls.Add(Me.tlpSensor)
        Me.pnlSensor.Highlight = False
        Me.pnlSensor.Location = New System.Drawing.Point(0, 0)
        Me.pnlSensor.Name = "pnlSensor"
        Me.pnlSensor.Size = New System.Drawing.Size(220, 100)
        Me.pnlSensor.TabIndex = 6
        '
        'tlpSensor
        '
        Me.tlpSensor.ColumnCount = 2
        Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSensor.Controls.Add(Me.chkSelect, 0, 0)
        Me.tlpSensor.Controls.Add(Me.lblInfo, 1, 1)
        Me.tlpSensor.Controls.Add(Me.lblName, 1, 0)
        Me.tlpSensor.Controls.Add(Me.lblCalAt, 1, 2)
        Me.tlpSensor.Controls.Add(Me.flpLevel, 1, 3)
        Me.tlpSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSensor.Location = New System.Drawing.Point(0, 0)
        Me.tlpSensor.Name = "tlpSensor"
        Me.tlpSensor.RowCount = 4
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSensor.Size = New System.Drawing.Size(220, 100)
        Me.tlpSensor.TabIndex = 3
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
        Me.chkSelect.Image = CType(resources.GetObject("chkSelect.Image"), System.Drawing.Image)
        Me.chkSelect.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Display
        Me.chkSelect.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.chkSelect.Location = New System.Drawing.Point(3, 3)
        Me.chkSelect.MenuStyle = False
        Me.chkSelect.MinimumAutosizeWidth = 20
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.PadAutosizeWidth = 5
        Me.chkSelect.Prefix = Nothing
        Me.tlpSensor.SetRowSpan(Me.chkSelect, 4)
        Me.chkSelect.Selected = False
        Me.chkSelect.Size = New System.Drawing.Size(94, 94)
        Me.chkSelect.Suffix = Nothing
        Me.chkSelect.TabIndex = 0
        Me.chkSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Display
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblInfo.Location = New System.Drawing.Point(103, 20)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(50, 15)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "[Details]"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Display
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblName.Location = New System.Drawing.Point(103, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(59, 19)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "[Name]"
        '
        'lblCalAt
        '
        Me.lblCalAt.AutoSize = True
        Me.lblCalAt.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCalAt.Identifier = "CalibrateAt"
        Me.lblCalAt.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Display
        Me.lblCalAt.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblCalAt.Location = New System.Drawing.Point(103, 35)
        Me.lblCalAt.Name = "lblCalAt"
        Me.lblCalAt.OverrideColor = True
        Me.lblCalAt.Prefix = Nothing
        Me.lblCalAt.Size = New System.Drawing.Size(72, 15)
        Me.lblCalAt.Suffix = ":"
        Me.lblCalAt.TabIndex = 3
        Me.lblCalAt.Text = "Calibrate At:"
        '
        'flpLevel
        '
        Me.flpLevel.AutoSize = True
        Me.flpLevel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.flpLevel.Controls.Add(Me.nudLevel)
        Me.flpLevel.Controls.Add(Me.lblUnit)
        Me.flpLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpLevel.Location = New System.Drawing.Point(103, 53)
        Me.flpLevel.Name = "flpLevel"
        Me.flpLevel.Size = New System.Drawing.Size(114, 44)
        Me.flpLevel.TabIndex = 4
        '
        'nudLevel
        '
        Me.nudLevel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudLevel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLevel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.nudLevel.ForeColor = System.Drawing.Color.Black
        Me.nudLevel.InError = False
        Me.nudLevel.IsChanged = False
        Me.nudLevel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Display
        Me.nudLevel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudLevel.Location = New System.Drawing.Point(3, 3)
        Me.nudLevel.Name = "nudLevel"
        Me.nudLevel.Size = New System.Drawing.Size(56, 23)
        Me.nudLevel.TabIndex = 0
        Me.nudLevel.UnitString = ""
        Me.nudLevel.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblUnit
        '
        Me.lblUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblUnit.Identifier = Nothing
        Me.lblUnit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Display
        Me.lblUnit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblUnit.Location = New System.Drawing.Point(65, 7)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.OverrideColor = True
        Me.lblUnit.Prefix = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(37, 15)
        Me.lblUnit.Suffix = Nothing
        Me.lblUnit.TabIndex = 1
        Me.lblUnit.Text = "[Unit]"
        '
        'CalSensorItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlSensor)
        Me.Name = "CalSensorItem"
        Me.Size = New System.Drawing.Size(220, 100)
        Me.pnlSensor.ResumeLayout(False)
        Me.tlpSensor.ResumeLayout(False)
        Me.tlpSensor.PerformLayout()
        Me.flpLevel.ResumeLayout(False)
        Me.flpLevel.PerformLayout()
        CType(Me.nudLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlSensor As Renriren.Controls.Panel
    Friend WithEvents tlpSensor As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chkSelect As Renriren.Controls.CheckButton
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents lblCalAt As Renriren.Controls.Label
    Friend WithEvents flpLevel As Renriren.Controls.FlowLayoutPanel
    Friend WithEvents nudLevel As Renriren.Controls.NumericUpDown
    Friend WithEvents lblUnit As Renriren.Controls.Label
End Class
