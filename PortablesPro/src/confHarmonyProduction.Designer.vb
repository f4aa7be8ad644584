<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confHarmonyProduction
  Inherits Crowcon.Controls.ConfigSection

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
    Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
    Me.lblSerial = New Crowcon.Controls.Label()
    Me.lblDate = New Crowcon.Controls.Label()
    Me.txtSerial = New Crowcon.Controls.TextBox()
    Me.dtpDate = New Crowcon.Controls.DateTimePicker()
    Me.tlpConfig.SuspendLayout()
    Me.SuspendLayout()
    '
    'tlpConfig
    '
    Me.tlpConfig.AutoSize = True
    Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.tlpConfig.ColumnCount = 2
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
    Me.tlpConfig.Controls.Add(Me.lblSerial, 0, 0)
    Me.tlpConfig.Controls.Add(Me.lblDate, 0, 1)
    Me.tlpConfig.Controls.Add(Me.txtSerial, 1, 0)
    Me.tlpConfig.Controls.Add(Me.dtpDate, 1, 1)
    Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
    Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
    Me.tlpConfig.Name = "tlpConfig"
    Me.tlpConfig.RowCount = 2
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tlpConfig.Size = New System.Drawing.Size(350, 58)
    Me.tlpConfig.TabIndex = 1
    '
    'lblSerial
    '
    Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblSerial.AutoSize = True
    Me.lblSerial.Identifier = "SerialNumber"
    Me.lblSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Apply
    Me.lblSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Administrator
    Me.lblSerial.Location = New System.Drawing.Point(115, 7)
    Me.lblSerial.Name = "lblSerial"
    Me.lblSerial.OverrideColor = True
    Me.lblSerial.Prefix = Nothing
    Me.lblSerial.Size = New System.Drawing.Size(82, 15)
    Me.lblSerial.Suffix = Nothing
    Me.lblSerial.TabIndex = 0
    Me.lblSerial.Text = "Serial Number"
    '
    'lblDate
    '
    Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblDate.AutoSize = True
    Me.lblDate.Identifier = "DateOfManufacture"
    Me.lblDate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Apply
    Me.lblDate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Administrator
    Me.lblDate.Location = New System.Drawing.Point(81, 36)
    Me.lblDate.Name = "lblDate"
    Me.lblDate.OverrideColor = True
    Me.lblDate.Prefix = Nothing
    Me.lblDate.Size = New System.Drawing.Size(116, 15)
    Me.lblDate.Suffix = Nothing
    Me.lblDate.TabIndex = 1
    Me.lblDate.Text = "Date of Manufacture"
    '
    'txtSerial
    '
    Me.txtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtSerial.Identifier = Nothing
    Me.txtSerial.IsChanged = False
    Me.txtSerial.IsError = False
    Me.txtSerial.IsReadOnly = False
    Me.txtSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Apply
    Me.txtSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Administrator
    Me.txtSerial.Location = New System.Drawing.Point(203, 3)
    Me.txtSerial.MaxLength = 16
    Me.txtSerial.Name = "txtSerial"
    Me.txtSerial.Prefix = Nothing
    Me.txtSerial.Size = New System.Drawing.Size(144, 23)
    Me.txtSerial.Suffix = Nothing
    Me.txtSerial.TabIndex = 2
    '
    'dtpDate
    '
    Me.dtpDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dtpDate.IsChanged = False
    Me.dtpDate.IsReadOnly = False
    Me.dtpDate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Apply
    Me.dtpDate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Administrator
    Me.dtpDate.Location = New System.Drawing.Point(203, 32)
    Me.dtpDate.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
    Me.dtpDate.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
    Me.dtpDate.Name = "dtpDate"
    Me.dtpDate.Size = New System.Drawing.Size(144, 23)
    Me.dtpDate.TabIndex = 3
    '
    'confHarmonyProduction
    '
    Me.Controls.Add(Me.tlpConfig)
    Me.Identifier = "Production"
    Me.Name = "confHarmonyProduction"
    Me.Size = New System.Drawing.Size(712, 88)
    Me.tlpConfig.ResumeLayout(False)
    Me.tlpConfig.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
  Friend WithEvents lblSerial As Crowcon.Controls.Label
  Friend WithEvents lblDate As Crowcon.Controls.Label
  Friend WithEvents txtSerial As Crowcon.Controls.TextBox
  Friend WithEvents dtpDate As Crowcon.Controls.DateTimePicker

End Class
