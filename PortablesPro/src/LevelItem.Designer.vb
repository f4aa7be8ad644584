<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LevelItem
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
        Me.tlpItem = New Crowcon.Controls.TableLayoutPanel()
        Me.lblName = New Crowcon.Controls.Label()
        Me.lblUnit = New Crowcon.Controls.Label()
        Me.nudLevel = New Crowcon.Controls.NumericUpDown()
        Me.tlpItem.SuspendLayout()
        CType(Me.nudLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpItem
        '
        Me.tlpItem.ColumnCount = 3
        Me.tlpItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpItem.Controls.Add(Me.lblName, 0, 0)
        Me.tlpItem.Controls.Add(Me.lblUnit, 2, 0)
        Me.tlpItem.Controls.Add(Me.nudLevel, 1, 0)
        Me.tlpItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpItem.Location = New System.Drawing.Point(0, 0)
        Me.tlpItem.Name = "tlpItem"
        Me.tlpItem.RowCount = 1
        Me.tlpItem.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpItem.Size = New System.Drawing.Size(216, 33)
        Me.tlpItem.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblName.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblName.Location = New System.Drawing.Point(3, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(69, 33)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "[Name]"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit.Identifier = Nothing
        Me.lblUnit.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblUnit.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblUnit.Location = New System.Drawing.Point(169, 0)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.OverrideColor = True
        Me.lblUnit.Prefix = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(44, 33)
        Me.lblUnit.Suffix = Nothing
        Me.lblUnit.TabIndex = 1
        Me.lblUnit.Text = "[Unit]"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudLevel
        '
        Me.nudLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudLevel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLevel.ForeColor = System.Drawing.Color.Black
        Me.nudLevel.InError = False
        Me.nudLevel.IsChanged = False
        Me.nudLevel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.nudLevel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.nudLevel.Location = New System.Drawing.Point(78, 5)
        Me.nudLevel.Name = "nudLevel"
        Me.nudLevel.Size = New System.Drawing.Size(85, 23)
        Me.nudLevel.TabIndex = 2
        Me.nudLevel.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LevelItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpItem)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MinimumSize = New System.Drawing.Size(200, 30)
        Me.Name = "LevelItem"
        Me.Size = New System.Drawing.Size(216, 33)
        Me.tlpItem.ResumeLayout(False)
        Me.tlpItem.PerformLayout()
        CType(Me.nudLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpItem As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblUnit As Crowcon.Controls.Label
    Friend WithEvents lblName As Crowcon.Controls.Label
    Friend WithEvents nudLevel As Crowcon.Controls.NumericUpDown

End Class
