<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgItem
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
        Me.prgBar = New Crowcon.Controls.ProgressBar()
        Me.tlpProgItem.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpProgItem
        '
        Me.tlpProgItem.AutoSize = True
        Me.tlpProgItem.ColumnCount = 2
        Me.tlpProgItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpProgItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpProgItem.Controls.Add(Me.lblName, 0, 0)
        Me.tlpProgItem.Controls.Add(Me.prgBar, 1, 0)
        Me.tlpProgItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpProgItem.Location = New System.Drawing.Point(0, 0)
        Me.tlpProgItem.Name = "tlpProgItem"
        Me.tlpProgItem.RowCount = 1
        Me.tlpProgItem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProgItem.Size = New System.Drawing.Size(334, 29)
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
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(94, 29)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "[Name]"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'prgBar
        '
        Me.prgBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgBar.BackColor = System.Drawing.Color.Transparent
        Me.prgBar.HasBorder = False
        Me.prgBar.Identifier = Nothing
        Me.prgBar.Location = New System.Drawing.Point(103, 3)
        Me.prgBar.Max = 100
        Me.prgBar.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Normal
        Me.prgBar.Name = "prgBar"
        Me.prgBar.Prefix = Nothing
        Me.prgBar.Size = New System.Drawing.Size(228, 23)
        Me.prgBar.Suffix = Nothing
        Me.prgBar.TabIndex = 1
        Me.prgBar.Value = 0
        '
        'ProgItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpProgItem)
        Me.Name = "ProgItem"
        Me.Size = New System.Drawing.Size(334, 29)
        Me.tlpProgItem.ResumeLayout(False)
        Me.tlpProgItem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpProgItem As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblName As Crowcon.Controls.Label
    Friend WithEvents prgBar As Crowcon.Controls.ProgressBar
End Class
