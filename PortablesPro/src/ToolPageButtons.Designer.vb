<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageButtons
    Inherits Renriren.Controls.ToolPage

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
        Me.tlpCalSetup = New Renriren.Controls.TableLayoutPanel()
        Me.btnCancel = New Renriren.Controls.Button()
        Me.btnA = New Renriren.Controls.Button()
        Me.btnB = New Renriren.Controls.Button()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.tlpCalSetup.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 4
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.Controls.Add(Me.btnCancel, 3, 2)
        Me.tlpCalSetup.Controls.Add(Me.btnA, 1, 1)
        Me.tlpCalSetup.Controls.Add(Me.btnB, 2, 1)
        Me.tlpCalSetup.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 3
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.TabIndex = 2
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
        Me.btnCancel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[Do]
        Me.btnCancel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Always]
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
        'btnA
        '
        Me.btnA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnA.AutosizeWidthOnText = True
        Me.btnA.BackColor = System.Drawing.Color.Transparent
        Me.btnA.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnA.Flash = False
        Me.btnA.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnA.Identifier = Nothing
        Me.btnA.Image = Nothing
        Me.btnA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[Do]
        Me.btnA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Always]
        Me.btnA.Location = New System.Drawing.Point(236, 164)
        Me.btnA.MenuStyle = False
        Me.btnA.MinimumAutosizeWidth = 144
        Me.btnA.Name = "btnA"
        Me.btnA.PadAutosizeWidth = 5
        Me.btnA.Prefix = Nothing
        Me.btnA.Selected = False
        Me.btnA.Size = New System.Drawing.Size(144, 34)
        Me.btnA.Suffix = Nothing
        Me.btnA.TabIndex = 6
        Me.btnA.Text = "[Button A]"
        Me.btnA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnB
        '
        Me.btnB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnB.AutosizeWidthOnText = True
        Me.btnB.BackColor = System.Drawing.Color.Transparent
        Me.btnB.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnB.Flash = False
        Me.btnB.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnB.Identifier = Nothing
        Me.btnB.Image = Nothing
        Me.btnB.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[Do]
        Me.btnB.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Always]
        Me.btnB.Location = New System.Drawing.Point(386, 164)
        Me.btnB.MenuStyle = False
        Me.btnB.MinimumAutosizeWidth = 144
        Me.btnB.Name = "btnB"
        Me.btnB.PadAutosizeWidth = 5
        Me.btnB.Prefix = Nothing
        Me.btnB.Selected = False
        Me.btnB.Size = New System.Drawing.Size(144, 34)
        Me.btnB.Suffix = Nothing
        Me.btnB.TabIndex = 7
        Me.btnB.Text = "[Button B]"
        Me.btnB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblInfo, 4)
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[Do]
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Always]
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(761, 161)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 8
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ToolPageButtons
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ToolPageButtons"
        Me.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpCalSetup As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnCancel As Renriren.Controls.Button
    Friend WithEvents bgwLevels As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnA As Renriren.Controls.Button
    Friend WithEvents btnB As Renriren.Controls.Button
    Friend WithEvents lblInfo As Renriren.Controls.Label
End Class
