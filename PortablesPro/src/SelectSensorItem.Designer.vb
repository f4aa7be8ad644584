<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectSensorItem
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
        Me.pnlSensor = New Renriren.Controls.Panel()
        Me.tlpSensor = New Renriren.Controls.TableLayoutPanel()
        Me.chkSelect = New Renriren.Controls.CheckButton()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.pnlSensor.SuspendLayout()
        Me.tlpSensor.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSensor
        '
        Me.pnlSensor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSensor.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Alt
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
        Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSensor.Controls.Add(Me.chkSelect, 0, 0)
        Me.tlpSensor.Controls.Add(Me.lblInfo, 1, 1)
        Me.tlpSensor.Controls.Add(Me.lblName, 1, 0)
        Me.tlpSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSensor.Location = New System.Drawing.Point(0, 0)
        Me.tlpSensor.Name = "tlpSensor"
        Me.tlpSensor.RowCount = 2
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSensor.Size = New System.Drawing.Size(220, 100)
        Me.tlpSensor.TabIndex = 3
        '
        'chkSelect
        '
        Me.chkSelect.AutosizeWidthOnText = False
        Me.chkSelect.BackColor = System.Drawing.Color.Transparent
        Me.chkSelect.Checked = False
        Me.chkSelect.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkSelect.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkSelect.Identifier = Nothing
        Me.chkSelect.Image = Nothing
        Me.chkSelect.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.chkSelect.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Functional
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
        Me.chkSelect.TabIndex = 0
        Me.chkSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Functional
        Me.lblInfo.Location = New System.Drawing.Point(103, 19)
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
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Functional
        Me.lblName.Location = New System.Drawing.Point(103, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(59, 19)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "[Name]"
        '
        'SelectSensorItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlSensor)
        Me.Name = "SelectSensorItem"
        Me.Size = New System.Drawing.Size(220, 100)
        Me.pnlSensor.ResumeLayout(False)
        Me.tlpSensor.ResumeLayout(False)
        Me.tlpSensor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlSensor As Renriren.Controls.Panel
    Friend WithEvents tlpSensor As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chkSelect As Renriren.Controls.CheckButton
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents lblName As Renriren.Controls.Label
End Class
