Partial Class sumChannel
    Inherits Renriren.Controls.Page

    Friend WithEvents lblLine5 As Renriren.Controls.Label
    Friend WithEvents lblLine4 As Renriren.Controls.Label
    Friend WithEvents lblLine3 As Renriren.Controls.Label
    Friend WithEvents lblLine2 As Renriren.Controls.Label
    Friend WithEvents lblLine1 As Renriren.Controls.Label
    Friend WithEvents lblHeader As Renriren.Controls.Label
    Friend WithEvents tlpSensor As Renriren.Controls.TableLayoutPanel
    Friend WithEvents pnlSensor As Renriren.Controls.Panel
    Friend WithEvents lblBump As Renriren.Controls.Label
    Friend WithEvents lblCal As Renriren.Controls.Label
    Friend WithEvents lblA2 As Renriren.Controls.Label
    Friend WithEvents lblA1 As Renriren.Controls.Label
    Friend WithEvents lblRange As Renriren.Controls.Label
    Friend WithEvents lblLine7 As Renriren.Controls.Label
    Friend WithEvents lblLine6 As Renriren.Controls.Label
    Friend WithEvents lblLTWA As Renriren.Controls.Label
    Friend WithEvents lblSTWA As Renriren.Controls.Label
    Friend WithEvents lblFirst As Renriren.Controls.Label
    Friend WithEvents lblFirstVal As Renriren.Controls.Label

    Private Sub InitializeComponent()
        Me.pnlSensor = New Renriren.Controls.Panel()
        Me.tlpSensor = New Renriren.Controls.TableLayoutPanel()
        Me.lblFirst = New Renriren.Controls.Label()
        Me.lblFirstVal = New Renriren.Controls.Label()
        Me.lblHeader = New Renriren.Controls.Label()
        Me.lblLine5 = New Renriren.Controls.Label()
        Me.lblLine4 = New Renriren.Controls.Label()
        Me.lblLine7 = New Renriren.Controls.Label()
        Me.lblLine6 = New Renriren.Controls.Label()
        Me.lblLine3 = New Renriren.Controls.Label()
        Me.lblLine2 = New Renriren.Controls.Label()
        Me.lblLine1 = New Renriren.Controls.Label()
        Me.lblBump = New Renriren.Controls.Label()
        Me.lblCal = New Renriren.Controls.Label()
        Me.lblLTWA = New Renriren.Controls.Label()
        Me.lblSTWA = New Renriren.Controls.Label()
        Me.lblA2 = New Renriren.Controls.Label()
        Me.lblA1 = New Renriren.Controls.Label()
        Me.lblRange = New Renriren.Controls.Label()
        Me.pnlSensor.SuspendLayout
        Me.tlpSensor.SuspendLayout
        Me.SuspendLayout
        '
        'pnlSensor
        '
        Me.pnlSensor.AutoSize = true
        Me.pnlSensor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlSensor.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.WholeBorder
        Me.pnlSensor.BorderBottom = true
        Me.pnlSensor.BorderLeft = true
        Me.pnlSensor.BorderRight = true
        Me.pnlSensor.BorderTop = true
        Me.pnlSensor.Controls.Add(Me.tlpSensor)
        Me.pnlSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSensor.Highlight = false
        Me.pnlSensor.Location = New System.Drawing.Point(0, 0)
        Me.pnlSensor.Name = "pnlSensor"
        Me.pnlSensor.Size = New System.Drawing.Size(194, 195)
        Me.pnlSensor.TabIndex = 0
        '
        'tlpSensor
        '
        Me.tlpSensor.AutoSize = true
        Me.tlpSensor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpSensor.ColumnCount = 2
        Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpSensor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tlpSensor.Controls.Add(Me.lblFirst, 0, 1)
        Me.tlpSensor.Controls.Add(Me.lblFirstVal, 1, 1)
        Me.tlpSensor.Controls.Add(Me.lblHeader, 0, 0)
        Me.tlpSensor.Controls.Add(Me.lblLine5, 1, 8)
        Me.tlpSensor.Controls.Add(Me.lblLine4, 1, 7)
        Me.tlpSensor.Controls.Add(Me.lblLine7, 1, 6)
        Me.tlpSensor.Controls.Add(Me.lblLine6, 1, 5)
        Me.tlpSensor.Controls.Add(Me.lblLine3, 1, 4)
        Me.tlpSensor.Controls.Add(Me.lblLine2, 1, 3)
        Me.tlpSensor.Controls.Add(Me.lblLine1, 1, 2)
        Me.tlpSensor.Controls.Add(Me.lblBump, 0, 8)
        Me.tlpSensor.Controls.Add(Me.lblCal, 0, 7)
        Me.tlpSensor.Controls.Add(Me.lblLTWA, 0, 6)
        Me.tlpSensor.Controls.Add(Me.lblSTWA, 0, 5)
        Me.tlpSensor.Controls.Add(Me.lblA2, 0, 4)
        Me.tlpSensor.Controls.Add(Me.lblA1, 0, 3)
        Me.tlpSensor.Controls.Add(Me.lblRange, 0, 2)
        Me.tlpSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSensor.Location = New System.Drawing.Point(0, 0)
        Me.tlpSensor.Name = "tlpSensor"
        Me.tlpSensor.RowCount = 9
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSensor.Size = New System.Drawing.Size(194, 195)
        Me.tlpSensor.TabIndex = 0
        '
        'lblFirst
        '
        Me.lblFirst.AutoSize = true
        Me.lblFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFirst.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFirst.Identifier = "ProdCalDate"
        Me.lblFirst.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblFirst.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Calibration
        Me.lblFirst.Location = New System.Drawing.Point(3, 27)
        Me.lblFirst.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblFirst.Name = "lblFirst"
        Me.lblFirst.OverrideColor = true
        Me.lblFirst.Padding = New System.Windows.Forms.Padding(3)
        Me.lblFirst.Prefix = Nothing
        Me.lblFirst.Size = New System.Drawing.Size(85, 21)
        Me.lblFirst.Suffix = Nothing
        Me.lblFirst.TabIndex = 21
        Me.lblFirst.Text = "Prod Cal Date"
        Me.lblFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFirstVal
        '
        Me.lblFirstVal.AutoSize = true
        Me.lblFirstVal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFirstVal.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFirstVal.Identifier = Nothing
        Me.lblFirstVal.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblFirstVal.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Calibration
        Me.lblFirstVal.Location = New System.Drawing.Point(94, 27)
        Me.lblFirstVal.Name = "lblFirstVal"
        Me.lblFirstVal.OverrideColor = true
        Me.lblFirstVal.Padding = New System.Windows.Forms.Padding(3)
        Me.lblFirstVal.Prefix = Nothing
        Me.lblFirstVal.Size = New System.Drawing.Size(97, 21)
        Me.lblFirstVal.Suffix = Nothing
        Me.lblFirstVal.TabIndex = 20
        Me.lblFirstVal.Text = "Label1"
        Me.lblFirstVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHeader
        '
        Me.tlpSensor.SetColumnSpan(Me.lblHeader, 2)
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblHeader.Identifier = Nothing
        Me.lblHeader.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblHeader.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblHeader.Location = New System.Drawing.Point(3, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.OverrideColor = true
        Me.lblHeader.Padding = New System.Windows.Forms.Padding(3)
        Me.lblHeader.Prefix = Nothing
        Me.lblHeader.Size = New System.Drawing.Size(188, 27)
        Me.lblHeader.Suffix = Nothing
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Header"
        '
        'lblLine5
        '
        Me.lblLine5.AutoSize = true
        Me.lblLine5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLine5.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLine5.Identifier = Nothing
        Me.lblLine5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLine5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLine5.Location = New System.Drawing.Point(94, 174)
        Me.lblLine5.Name = "lblLine5"
        Me.lblLine5.OverrideColor = false
        Me.lblLine5.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLine5.Prefix = Nothing
        Me.lblLine5.Size = New System.Drawing.Size(97, 21)
        Me.lblLine5.Suffix = Nothing
        Me.lblLine5.TabIndex = 10
        Me.lblLine5.Text = "Label5"
        Me.lblLine5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine4
        '
        Me.lblLine4.AutoSize = true
        Me.lblLine4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLine4.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLine4.Identifier = Nothing
        Me.lblLine4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLine4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLine4.Location = New System.Drawing.Point(94, 153)
        Me.lblLine4.Name = "lblLine4"
        Me.lblLine4.OverrideColor = false
        Me.lblLine4.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLine4.Prefix = Nothing
        Me.lblLine4.Size = New System.Drawing.Size(97, 21)
        Me.lblLine4.Suffix = Nothing
        Me.lblLine4.TabIndex = 9
        Me.lblLine4.Text = "Label4"
        Me.lblLine4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine7
        '
        Me.lblLine7.AutoSize = true
        Me.lblLine7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLine7.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLine7.Identifier = Nothing
        Me.lblLine7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLine7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLine7.Location = New System.Drawing.Point(94, 132)
        Me.lblLine7.Name = "lblLine7"
        Me.lblLine7.OverrideColor = false
        Me.lblLine7.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLine7.Prefix = Nothing
        Me.lblLine7.Size = New System.Drawing.Size(97, 21)
        Me.lblLine7.Suffix = Nothing
        Me.lblLine7.TabIndex = 19
        Me.lblLine7.Text = "Label7"
        Me.lblLine7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine6
        '
        Me.lblLine6.AutoSize = true
        Me.lblLine6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLine6.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLine6.Identifier = Nothing
        Me.lblLine6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLine6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLine6.Location = New System.Drawing.Point(94, 111)
        Me.lblLine6.Name = "lblLine6"
        Me.lblLine6.OverrideColor = false
        Me.lblLine6.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLine6.Prefix = Nothing
        Me.lblLine6.Size = New System.Drawing.Size(97, 21)
        Me.lblLine6.Suffix = Nothing
        Me.lblLine6.TabIndex = 18
        Me.lblLine6.Text = "Label6"
        Me.lblLine6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine3
        '
        Me.lblLine3.AutoSize = true
        Me.lblLine3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLine3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLine3.Identifier = Nothing
        Me.lblLine3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLine3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLine3.Location = New System.Drawing.Point(94, 90)
        Me.lblLine3.Name = "lblLine3"
        Me.lblLine3.OverrideColor = true
        Me.lblLine3.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLine3.Prefix = Nothing
        Me.lblLine3.Size = New System.Drawing.Size(97, 21)
        Me.lblLine3.Suffix = Nothing
        Me.lblLine3.TabIndex = 8
        Me.lblLine3.Text = "Label3"
        Me.lblLine3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine2
        '
        Me.lblLine2.AutoSize = true
        Me.lblLine2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLine2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLine2.Identifier = Nothing
        Me.lblLine2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLine2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLine2.Location = New System.Drawing.Point(94, 69)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.OverrideColor = true
        Me.lblLine2.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLine2.Prefix = Nothing
        Me.lblLine2.Size = New System.Drawing.Size(97, 21)
        Me.lblLine2.Suffix = Nothing
        Me.lblLine2.TabIndex = 7
        Me.lblLine2.Text = "Label2"
        Me.lblLine2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLine1
        '
        Me.lblLine1.AutoSize = true
        Me.lblLine1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLine1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLine1.Identifier = Nothing
        Me.lblLine1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLine1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLine1.Location = New System.Drawing.Point(94, 48)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.OverrideColor = true
        Me.lblLine1.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLine1.Prefix = Nothing
        Me.lblLine1.Size = New System.Drawing.Size(97, 21)
        Me.lblLine1.Suffix = Nothing
        Me.lblLine1.TabIndex = 6
        Me.lblLine1.Text = "Label1"
        Me.lblLine1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBump
        '
        Me.lblBump.AutoSize = true
        Me.lblBump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBump.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblBump.Identifier = "BumpDue"
        Me.lblBump.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblBump.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblBump.Location = New System.Drawing.Point(3, 174)
        Me.lblBump.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblBump.Name = "lblBump"
        Me.lblBump.OverrideColor = true
        Me.lblBump.Padding = New System.Windows.Forms.Padding(3)
        Me.lblBump.Prefix = Nothing
        Me.lblBump.Size = New System.Drawing.Size(85, 21)
        Me.lblBump.Suffix = Nothing
        Me.lblBump.TabIndex = 15
        Me.lblBump.Text = "Bump Due"
        Me.lblBump.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCal
        '
        Me.lblCal.AutoSize = true
        Me.lblCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCal.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCal.Identifier = "CalibrationDue"
        Me.lblCal.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblCal.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblCal.Location = New System.Drawing.Point(3, 153)
        Me.lblCal.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblCal.Name = "lblCal"
        Me.lblCal.OverrideColor = true
        Me.lblCal.Padding = New System.Windows.Forms.Padding(3)
        Me.lblCal.Prefix = Nothing
        Me.lblCal.Size = New System.Drawing.Size(85, 21)
        Me.lblCal.Suffix = Nothing
        Me.lblCal.TabIndex = 14
        Me.lblCal.Text = "Cal Due"
        Me.lblCal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLTWA
        '
        Me.lblLTWA.AutoSize = true
        Me.lblLTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLTWA.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLTWA.Identifier = "LTWA"
        Me.lblLTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblLTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblLTWA.Location = New System.Drawing.Point(3, 132)
        Me.lblLTWA.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblLTWA.Name = "lblLTWA"
        Me.lblLTWA.OverrideColor = true
        Me.lblLTWA.Padding = New System.Windows.Forms.Padding(3)
        Me.lblLTWA.Prefix = Nothing
        Me.lblLTWA.Size = New System.Drawing.Size(85, 21)
        Me.lblLTWA.Suffix = Nothing
        Me.lblLTWA.TabIndex = 17
        Me.lblLTWA.Text = "TWA"
        Me.lblLTWA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSTWA
        '
        Me.lblSTWA.AutoSize = true
        Me.lblSTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSTWA.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSTWA.Identifier = "STWA"
        Me.lblSTWA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblSTWA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblSTWA.Location = New System.Drawing.Point(3, 111)
        Me.lblSTWA.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblSTWA.Name = "lblSTWA"
        Me.lblSTWA.OverrideColor = true
        Me.lblSTWA.Padding = New System.Windows.Forms.Padding(3)
        Me.lblSTWA.Prefix = Nothing
        Me.lblSTWA.Size = New System.Drawing.Size(85, 21)
        Me.lblSTWA.Suffix = Nothing
        Me.lblSTWA.TabIndex = 16
        Me.lblSTWA.Text = "STEL"
        Me.lblSTWA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblA2
        '
        Me.lblA2.AutoSize = true
        Me.lblA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblA2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblA2.Identifier = "AlarmTwo"
        Me.lblA2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblA2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblA2.Location = New System.Drawing.Point(3, 90)
        Me.lblA2.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.OverrideColor = true
        Me.lblA2.Padding = New System.Windows.Forms.Padding(3)
        Me.lblA2.Prefix = Nothing
        Me.lblA2.Size = New System.Drawing.Size(85, 21)
        Me.lblA2.Suffix = Nothing
        Me.lblA2.TabIndex = 13
        Me.lblA2.Text = "Alarm 2"
        Me.lblA2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblA1
        '
        Me.lblA1.AutoSize = true
        Me.lblA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblA1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblA1.Identifier = "AlarmOne"
        Me.lblA1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblA1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblA1.Location = New System.Drawing.Point(3, 69)
        Me.lblA1.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.OverrideColor = true
        Me.lblA1.Padding = New System.Windows.Forms.Padding(3)
        Me.lblA1.Prefix = Nothing
        Me.lblA1.Size = New System.Drawing.Size(85, 21)
        Me.lblA1.Suffix = Nothing
        Me.lblA1.TabIndex = 12
        Me.lblA1.Text = "Alarm 1"
        Me.lblA1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRange
        '
        Me.lblRange.AutoSize = true
        Me.lblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRange.Identifier = "Range"
        Me.lblRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AlwaysShow
        Me.lblRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Nothing]
        Me.lblRange.Location = New System.Drawing.Point(3, 48)
        Me.lblRange.MaximumSize = New System.Drawing.Size(150, 0)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.OverrideColor = true
        Me.lblRange.Padding = New System.Windows.Forms.Padding(3)
        Me.lblRange.Prefix = Nothing
        Me.lblRange.Size = New System.Drawing.Size(85, 21)
        Me.lblRange.Suffix = Nothing
        Me.lblRange.TabIndex = 11
        Me.lblRange.Text = "Range"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sumChannel
        '
        Me.AutoScroll = true
        Me.AutoSize = true
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.pnlSensor)
        Me.Name = "sumChannel"
        Me.Size = New System.Drawing.Size(194, 195)
        Me.pnlSensor.ResumeLayout(false)
        Me.pnlSensor.PerformLayout
        Me.tlpSensor.ResumeLayout(false)
        Me.tlpSensor.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

    End Sub
End Class
