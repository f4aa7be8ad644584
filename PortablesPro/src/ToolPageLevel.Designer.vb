<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageLevel
    Inherits Crowcon.Controls.ToolPage

    'Form overrides dispose to clean up the component list.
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
        Me.bgwLevels = New System.ComponentModel.BackgroundWorker()
        Me.tlpCalSetup = New Crowcon.Controls.TableLayoutPanel()
        Me.lblStart = New Crowcon.Controls.Label()
        Me.btnContinue = New Crowcon.Controls.Button()
        Me.flpLevels = New Crowcon.Controls.FlowLayoutPanel()
        Me.lvlItem1 = New PortablesPro.LevelItem()
        Me.lvlItem2 = New PortablesPro.LevelItem()
        Me.lvlItem3 = New PortablesPro.LevelItem()
        Me.lvlItem4 = New PortablesPro.LevelItem()
        Me.lvlItem5 = New PortablesPro.LevelItem()
        Me.lvlItem6 = New PortablesPro.LevelItem()
        Me.lvlItem7 = New PortablesPro.LevelItem()
        Me.lvlItem8 = New PortablesPro.LevelItem()
        Me.btnCancel = New Crowcon.Controls.Button()
        Me.tlpCalSetup.SuspendLayout()
        Me.flpLevels.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 3
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 420.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.Controls.Add(Me.lblStart, 0, 0)
        Me.tlpCalSetup.Controls.Add(Me.btnContinue, 1, 2)
        Me.tlpCalSetup.Controls.Add(Me.flpLevels, 1, 1)
        Me.tlpCalSetup.Controls.Add(Me.btnCancel, 0, 3)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 4
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.00001!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.TabIndex = 2
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblStart, 3)
        Me.lblStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStart.Identifier = "EnterGasLevels"
        Me.lblStart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblStart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblStart.Location = New System.Drawing.Point(3, 10)
        Me.lblStart.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.OverrideColor = True
        Me.lblStart.Prefix = Nothing
        Me.lblStart.Size = New System.Drawing.Size(761, 79)
        Me.lblStart.Suffix = Nothing
        Me.lblStart.TabIndex = 6
        Me.lblStart.Text = "Enter the gas levels you wish to use."
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnContinue
        '
        Me.btnContinue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnContinue.AutosizeWidthOnText = False
        Me.btnContinue.BackColor = System.Drawing.Color.Transparent
        Me.btnContinue.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnContinue.Flash = False
        Me.btnContinue.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnContinue.Identifier = "Next"
        Me.btnContinue.Image = Nothing
        Me.btnContinue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnContinue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnContinue.Location = New System.Drawing.Point(317, 262)
        Me.btnContinue.MenuStyle = False
        Me.btnContinue.MinimumAutosizeWidth = 20
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.PadAutosizeWidth = 5
        Me.btnContinue.Prefix = Nothing
        Me.btnContinue.Selected = False
        Me.btnContinue.Size = New System.Drawing.Size(132, 31)
        Me.btnContinue.Suffix = Nothing
        Me.btnContinue.TabIndex = 13
        Me.btnContinue.Text = "Next"
        Me.btnContinue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'flpLevels
        '
        Me.flpLevels.AutoSize = True
        Me.flpLevels.Controls.Add(Me.lvlItem1)
        Me.flpLevels.Controls.Add(Me.lvlItem2)
        Me.flpLevels.Controls.Add(Me.lvlItem3)
        Me.flpLevels.Controls.Add(Me.lvlItem4)
        Me.flpLevels.Controls.Add(Me.lvlItem5)
        Me.flpLevels.Controls.Add(Me.lvlItem6)
        Me.flpLevels.Controls.Add(Me.lvlItem7)
        Me.flpLevels.Controls.Add(Me.lvlItem8)
        Me.flpLevels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpLevels.Location = New System.Drawing.Point(173, 89)
        Me.flpLevels.Margin = New System.Windows.Forms.Padding(0)
        Me.flpLevels.Name = "flpLevels"
        Me.flpLevels.Size = New System.Drawing.Size(420, 144)
        Me.flpLevels.TabIndex = 16
        '
        'lvlItem1
        '
        Me.lvlItem1.AutoSize = True
        Me.lvlItem1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem1.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem1.GasName = "[Name]"
        Me.lvlItem1.GasUnit = "[Unit]"
        Me.lvlItem1.Location = New System.Drawing.Point(3, 3)
        Me.lvlItem1.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem1.Name = "lvlItem1"
        Me.lvlItem1.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem1.TabIndex = 0
        '
        'lvlItem2
        '
        Me.lvlItem2.AutoSize = True
        Me.lvlItem2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem2.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem2.GasName = "[Name]"
        Me.lvlItem2.GasUnit = "[Unit]"
        Me.lvlItem2.Location = New System.Drawing.Point(209, 3)
        Me.lvlItem2.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem2.Name = "lvlItem2"
        Me.lvlItem2.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem2.TabIndex = 1
        '
        'lvlItem3
        '
        Me.lvlItem3.AutoSize = True
        Me.lvlItem3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem3.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem3.GasName = "[Name]"
        Me.lvlItem3.GasUnit = "[Unit]"
        Me.lvlItem3.Location = New System.Drawing.Point(3, 39)
        Me.lvlItem3.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem3.Name = "lvlItem3"
        Me.lvlItem3.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem3.TabIndex = 2
        '
        'lvlItem4
        '
        Me.lvlItem4.AutoSize = True
        Me.lvlItem4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem4.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem4.GasName = "[Name]"
        Me.lvlItem4.GasUnit = "[Unit]"
        Me.lvlItem4.Location = New System.Drawing.Point(209, 39)
        Me.lvlItem4.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem4.Name = "lvlItem4"
        Me.lvlItem4.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem4.TabIndex = 3
        '
        'lvlItem5
        '
        Me.lvlItem5.AutoSize = True
        Me.lvlItem5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem5.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem5.GasName = "[Name]"
        Me.lvlItem5.GasUnit = "[Unit]"
        Me.lvlItem5.Location = New System.Drawing.Point(3, 75)
        Me.lvlItem5.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem5.Name = "lvlItem5"
        Me.lvlItem5.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem5.TabIndex = 4
        '
        'lvlItem6
        '
        Me.lvlItem6.AutoSize = True
        Me.lvlItem6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem6.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem6.GasName = "[Name]"
        Me.lvlItem6.GasUnit = "[Unit]"
        Me.lvlItem6.Location = New System.Drawing.Point(209, 75)
        Me.lvlItem6.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem6.Name = "lvlItem6"
        Me.lvlItem6.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem6.TabIndex = 5
        '
        'lvlItem7
        '
        Me.lvlItem7.AutoSize = True
        Me.lvlItem7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem7.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem7.GasName = "[Name]"
        Me.lvlItem7.GasUnit = "[Unit]"
        Me.lvlItem7.Location = New System.Drawing.Point(3, 111)
        Me.lvlItem7.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem7.Name = "lvlItem7"
        Me.lvlItem7.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem7.TabIndex = 6
        '
        'lvlItem8
        '
        Me.lvlItem8.AutoSize = True
        Me.lvlItem8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lvlItem8.GasLevel = New Decimal(New Integer() {0, 0, 0, 0})
        Me.lvlItem8.GasName = "[Name]"
        Me.lvlItem8.GasUnit = "[Unit]"
        Me.lvlItem8.Location = New System.Drawing.Point(209, 111)
        Me.lvlItem8.MinimumSize = New System.Drawing.Size(200, 30)
        Me.lvlItem8.Name = "lvlItem8"
        Me.lvlItem8.Size = New System.Drawing.Size(200, 30)
        Me.lvlItem8.TabIndex = 7
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.tlpCalSetup.SetColumnSpan(Me.btnCancel, 3)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnCancel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnCancel.Location = New System.Drawing.Point(689, 326)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(75, 21)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolPageLevel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ToolPageLevel"
        Me.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        Me.flpLevels.ResumeLayout(False)
        Me.flpLevels.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpCalSetup As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblStart As Crowcon.Controls.Label
    Friend WithEvents btnContinue As Crowcon.Controls.Button
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents bgwLevels As System.ComponentModel.BackgroundWorker
    Friend WithEvents flpLevels As Crowcon.Controls.FlowLayoutPanel
    Friend WithEvents lvlItem1 As PortablesPro.LevelItem
    Friend WithEvents lvlItem2 As PortablesPro.LevelItem
    Friend WithEvents lvlItem3 As PortablesPro.LevelItem
    Friend WithEvents lvlItem4 As PortablesPro.LevelItem
    Friend WithEvents lvlItem5 As PortablesPro.LevelItem
    Friend WithEvents lvlItem6 As PortablesPro.LevelItem
    Friend WithEvents lvlItem7 As PortablesPro.LevelItem
    Friend WithEvents lvlItem8 As PortablesPro.LevelItem

End Class
