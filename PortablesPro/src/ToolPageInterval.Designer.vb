<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageInterval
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
        Me.btnGo = New Crowcon.Controls.Button()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.nudInterval = New Crowcon.Controls.NumericUpDown()
        Me.btnCancel = New Crowcon.Controls.Button()
        Me.tlpCalSetup.SuspendLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 1
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCalSetup.Controls.Add(Me.btnGo, 0, 2)
        Me.tlpCalSetup.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpCalSetup.Controls.Add(Me.nudInterval, 0, 1)
        Me.tlpCalSetup.Controls.Add(Me.btnCancel, 0, 3)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 4
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.TabIndex = 2
        '
        'btnGo
        '
        Me.btnGo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnGo.AutosizeWidthOnText = False
        Me.btnGo.BackColor = System.Drawing.Color.Transparent
        Me.btnGo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGo.Flash = False
        Me.btnGo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnGo.Identifier = "StartTest"
        Me.btnGo.Image = Nothing
        Me.btnGo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnGo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.btnGo.Location = New System.Drawing.Point(307, 180)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnGo.MenuStyle = False
        Me.btnGo.MinimumAutosizeWidth = 20
        Me.btnGo.Name = "btnGo"
        Me.btnGo.PadAutosizeWidth = 5
        Me.btnGo.Prefix = Nothing
        Me.btnGo.Selected = False
        Me.btnGo.Size = New System.Drawing.Size(153, 36)
        Me.btnGo.Suffix = Nothing
        Me.btnGo.TabIndex = 10
        Me.btnGo.Text = "Start Test"
        Me.btnGo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(761, 131)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 8
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'nudInterval
        '
        Me.nudInterval.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.nudInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInterval.ForeColor = System.Drawing.Color.Black
        Me.nudInterval.InError = False
        Me.nudInterval.IsChanged = False
        Me.nudInterval.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.nudInterval.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
        Me.nudInterval.Location = New System.Drawing.Point(327, 134)
        Me.nudInterval.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.Size = New System.Drawing.Size(113, 23)
        Me.nudInterval.TabIndex = 9
        Me.nudInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.btnCancel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.All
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
        'ToolPageInterval
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ToolPageInterval"
        Me.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpCalSetup As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents bgwLevels As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents nudInterval As Crowcon.Controls.NumericUpDown
    Friend WithEvents btnGo As Crowcon.Controls.Button
End Class
