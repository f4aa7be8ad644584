<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultItem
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
        Me.tlpProgItem = New Crowcon.Controls.TableLayoutPanel()
        Me.lblName = New Crowcon.Controls.Label()
        Me.lblResult = New Crowcon.Controls.Label()
        Me.tlpProgItem.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpProgItem
        '
        Me.tlpProgItem.AutoSize = True
        Me.tlpProgItem.ColumnCount = 2
        Me.tlpProgItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpProgItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpProgItem.Controls.Add(Me.lblName, 0, 0)
        Me.tlpProgItem.Controls.Add(Me.lblResult, 1, 0)
        Me.tlpProgItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpProgItem.Location = New System.Drawing.Point(0, 0)
        Me.tlpProgItem.Name = "tlpProgItem"
        Me.tlpProgItem.RowCount = 1
        Me.tlpProgItem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProgItem.Size = New System.Drawing.Size(179, 21)
        Me.tlpProgItem.TabIndex = 0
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
        Me.lblName.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(111, 21)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "[Name]"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResult
        '
        Me.lblResult.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblResult.AutoSize = True
        Me.lblResult.BackColor = System.Drawing.Color.Transparent
        Me.lblResult.Identifier = Nothing
        Me.lblResult.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblResult.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblResult.Location = New System.Drawing.Point(129, 0)
        Me.lblResult.Margin = New System.Windows.Forms.Padding(12, 0, 3, 0)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.OverrideColor = False
        Me.lblResult.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lblResult.Prefix = Nothing
        Me.lblResult.Size = New System.Drawing.Size(47, 21)
        Me.lblResult.Suffix = Nothing
        Me.lblResult.TabIndex = 1
        Me.lblResult.Text = "[Result]"
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResultItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpProgItem)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ResultItem"
        Me.Size = New System.Drawing.Size(179, 21)
        Me.tlpProgItem.ResumeLayout(False)
        Me.tlpProgItem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpProgItem As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblName As Crowcon.Controls.Label
    Friend WithEvents lblResult As Crowcon.Controls.Label
End Class
