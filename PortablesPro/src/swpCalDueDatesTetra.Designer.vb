<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpCalDueDatesTetra
    Inherits Renriren.Controls.ServiceWizardPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.pnlDevice = New Renriren.Controls.Panel()
        Me.prcSensor4 = New Renriren.Controls.Processing()
        Me.prcSensor3 = New Renriren.Controls.Processing()
        Me.prcSensor2 = New Renriren.Controls.Processing()
        Me.prcSensor1 = New Renriren.Controls.Processing()
        Me.btnNext = New Renriren.Controls.Button()
        Me.tlpControls = New Renriren.Controls.TableLayoutPanel()
        Me.tlpResults = New Renriren.Controls.TableLayoutPanel()
        Me.lblChan5 = New Renriren.Controls.Label()
        Me.lblResult = New Renriren.Controls.Label()
        Me.lblChannel = New Renriren.Controls.Label()
        Me.lblChan1 = New Renriren.Controls.Label()
        Me.lblChan2 = New Renriren.Controls.Label()
        Me.lblChan3 = New Renriren.Controls.Label()
        Me.lblChan4 = New Renriren.Controls.Label()
        Me.lblResult1 = New Renriren.Controls.Label()
        Me.lblResult2 = New Renriren.Controls.Label()
        Me.lblResult3 = New Renriren.Controls.Label()
        Me.lblResult4 = New Renriren.Controls.Label()
        Me.lblCalDue = New Renriren.Controls.Label()
        Me.lblCalDue1 = New Renriren.Controls.Label()
        Me.lblCalDue2 = New Renriren.Controls.Label()
        Me.lblCalDue3 = New Renriren.Controls.Label()
        Me.lblCalDue4 = New Renriren.Controls.Label()
        Me.lblResult5 = New Renriren.Controls.Label()
        Me.lblCalDue5 = New Renriren.Controls.Label()
        Me.tlpOptions = New Renriren.Controls.TableLayoutPanel()
        Me.lblCustom = New Renriren.Controls.Label()
        Me.lblMaintain = New Renriren.Controls.Label()
        Me.radDefault = New Renriren.Controls.RadioButton()
        Me.lblDefault = New Renriren.Controls.Label()
        Me.radMaintain = New Renriren.Controls.RadioButton()
        Me.radCustom = New Renriren.Controls.RadioButton()
        Me.dtpCustom = New Renriren.Controls.DateTimePicker()
        Me.tlpRetrieve = New Renriren.Controls.TableLayoutPanel()
        Me.chkRetrieve = New Renriren.Controls.CheckBox()
        Me.lblRetrieve = New Renriren.Controls.Label()
        Me.bgwCalDue = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.pnlDevice.SuspendLayout()
        Me.tlpControls.SuspendLayout()
        Me.tlpResults.SuspendLayout()
        Me.tlpOptions.SuspendLayout()
        Me.tlpRetrieve.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 2
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.pnlDevice, 0, 1)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Controls.Add(Me.tlpControls, 1, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(920, 597)
        Me.tlpPage.TabIndex = 1
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.tlpPage.SetColumnSpan(Me.lblInfo, 2)
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 20, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(914, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "[CalCompleteMessage]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDevice
        '
        Me.pnlDevice.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.pnlDevice.BackgroundImage = My.Resources.Resources.gaspro_bays4
        Me.pnlDevice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlDevice.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Normal
        Me.pnlDevice.BorderBottom = False
        Me.pnlDevice.BorderLeft = False
        Me.pnlDevice.BorderRight = False
        Me.pnlDevice.BorderTop = False
        Me.pnlDevice.Controls.Add(Me.prcSensor4)
        Me.pnlDevice.Controls.Add(Me.prcSensor3)
        Me.pnlDevice.Controls.Add(Me.prcSensor2)
        Me.pnlDevice.Controls.Add(Me.prcSensor1)
        Me.pnlDevice.Highlight = False
        Me.pnlDevice.Location = New System.Drawing.Point(182, 147)
        Me.pnlDevice.MaximumSize = New System.Drawing.Size(275, 291)
        Me.pnlDevice.MinimumSize = New System.Drawing.Size(275, 291)
        Me.pnlDevice.Name = "pnlDevice"
        Me.pnlDevice.Size = New System.Drawing.Size(275, 291)
        Me.pnlDevice.TabIndex = 4
        '
        'prcSensor4
        '
        Me.prcSensor4.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor4.DontDraw = False
        Me.prcSensor4.Dual = False
        Me.prcSensor4.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor4.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor4.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor4.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor4.Location = New System.Drawing.Point(140, 110)
        Me.prcSensor4.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor4.Name = "prcSensor4"
        Me.prcSensor4.Size = New System.Drawing.Size(42, 42)
        Me.prcSensor4.TabIndex = 7
        Me.prcSensor4.Text = "Processing3"
        Me.prcSensor4.Thickness = 8
        '
        'prcSensor3
        '
        Me.prcSensor3.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor3.DontDraw = False
        Me.prcSensor3.Dual = False
        Me.prcSensor3.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor3.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor3.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor3.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor3.Location = New System.Drawing.Point(140, 158)
        Me.prcSensor3.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor3.Name = "prcSensor3"
        Me.prcSensor3.Size = New System.Drawing.Size(42, 42)
        Me.prcSensor3.TabIndex = 6
        Me.prcSensor3.Text = "Processing4"
        Me.prcSensor3.Thickness = 8
        '
        'prcSensor2
        '
        Me.prcSensor2.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor2.DontDraw = False
        Me.prcSensor2.Dual = False
        Me.prcSensor2.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor2.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor2.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor2.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor2.Location = New System.Drawing.Point(88, 158)
        Me.prcSensor2.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor2.Name = "prcSensor2"
        Me.prcSensor2.Size = New System.Drawing.Size(42, 42)
        Me.prcSensor2.TabIndex = 5
        Me.prcSensor2.Text = "Processing2"
        Me.prcSensor2.Thickness = 8
        '
        'prcSensor1
        '
        Me.prcSensor1.BackColor = System.Drawing.Color.Transparent
        Me.prcSensor1.DontDraw = False
        Me.prcSensor1.Dual = False
        Me.prcSensor1.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor1.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor1.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcSensor1.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcSensor1.Location = New System.Drawing.Point(88, 110)
        Me.prcSensor1.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcSensor1.Name = "prcSensor1"
        Me.prcSensor1.Size = New System.Drawing.Size(42, 42)
        Me.prcSensor1.TabIndex = 4
        Me.prcSensor1.Text = "Processing1"
        Me.prcSensor1.Thickness = 8
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.AutosizeWidthOnText = False
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.tlpPage.SetColumnSpan(Me.btnNext, 2)
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = True
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = "Next"
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.btnNext.Location = New System.Drawing.Point(394, 461)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(131, 38)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 9
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpControls
        '
        Me.tlpControls.ColumnCount = 1
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpControls.Controls.Add(Me.tlpResults, 0, 1)
        Me.tlpControls.Controls.Add(Me.tlpOptions, 0, 0)
        Me.tlpControls.Controls.Add(Me.tlpRetrieve, 0, 2)
        Me.tlpControls.Location = New System.Drawing.Point(463, 147)
        Me.tlpControls.Name = "tlpControls"
        Me.tlpControls.RowCount = 3
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpControls.Size = New System.Drawing.Size(376, 291)
        Me.tlpControls.TabIndex = 11
        '
        'tlpResults
        '
        Me.tlpResults.AutoSize = True
        Me.tlpResults.ColumnCount = 3
        Me.tlpResults.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpResults.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpResults.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpResults.Controls.Add(Me.lblChan5, 0, 5)
        Me.tlpResults.Controls.Add(Me.lblResult, 1, 0)
        Me.tlpResults.Controls.Add(Me.lblChannel, 0, 0)
        Me.tlpResults.Controls.Add(Me.lblChan1, 0, 1)
        Me.tlpResults.Controls.Add(Me.lblChan2, 0, 2)
        Me.tlpResults.Controls.Add(Me.lblChan3, 0, 3)
        Me.tlpResults.Controls.Add(Me.lblChan4, 0, 4)
        Me.tlpResults.Controls.Add(Me.lblResult1, 1, 1)
        Me.tlpResults.Controls.Add(Me.lblResult2, 1, 2)
        Me.tlpResults.Controls.Add(Me.lblResult3, 1, 3)
        Me.tlpResults.Controls.Add(Me.lblResult4, 1, 4)
        Me.tlpResults.Controls.Add(Me.lblCalDue, 2, 0)
        Me.tlpResults.Controls.Add(Me.lblCalDue1, 2, 1)
        Me.tlpResults.Controls.Add(Me.lblCalDue2, 2, 2)
        Me.tlpResults.Controls.Add(Me.lblCalDue3, 2, 3)
        Me.tlpResults.Controls.Add(Me.lblCalDue4, 2, 4)
        Me.tlpResults.Controls.Add(Me.lblResult5, 1, 5)
        Me.tlpResults.Controls.Add(Me.lblCalDue5, 2, 5)
        Me.tlpResults.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpResults.Location = New System.Drawing.Point(3, 98)
        Me.tlpResults.Name = "tlpResults"
        Me.tlpResults.RowCount = 6
        Me.tlpResults.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResults.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResults.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResults.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResults.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResults.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResults.Size = New System.Drawing.Size(247, 114)
        Me.tlpResults.TabIndex = 10
        '
        'lblChan5
        '
        Me.lblChan5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblChan5.AutoSize = True
        Me.lblChan5.Identifier = Nothing
        Me.lblChan5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblChan5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblChan5.Location = New System.Drawing.Point(25, 95)
        Me.lblChan5.Name = "lblChan5"
        Me.lblChan5.OverrideColor = False
        Me.lblChan5.Prefix = Nothing
        Me.lblChan5.Size = New System.Drawing.Size(17, 19)
        Me.lblChan5.Suffix = Nothing
        Me.lblChan5.TabIndex = 24
        Me.lblChan5.Text = "5"
        Me.lblChan5.Visible = False
        '
        'lblResult
        '
        Me.lblResult.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblResult.AutoSize = True
        Me.lblResult.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblResult.Identifier = "Result"
        Me.lblResult.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblResult.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblResult.Location = New System.Drawing.Point(73, 0)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.OverrideColor = True
        Me.lblResult.Prefix = Nothing
        Me.lblResult.Size = New System.Drawing.Size(49, 19)
        Me.lblResult.Suffix = Nothing
        Me.lblResult.TabIndex = 14
        Me.lblResult.Text = "Result"
        '
        'lblChannel
        '
        Me.lblChannel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblChannel.AutoSize = True
        Me.lblChannel.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel.Identifier = "Channel"
        Me.lblChannel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblChannel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblChannel.Location = New System.Drawing.Point(3, 0)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.OverrideColor = True
        Me.lblChannel.Prefix = Nothing
        Me.lblChannel.Size = New System.Drawing.Size(62, 19)
        Me.lblChannel.Suffix = Nothing
        Me.lblChannel.TabIndex = 0
        Me.lblChannel.Text = "Channel"
        '
        'lblChan1
        '
        Me.lblChan1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblChan1.AutoSize = True
        Me.lblChan1.Identifier = Nothing
        Me.lblChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblChan1.Location = New System.Drawing.Point(25, 19)
        Me.lblChan1.Name = "lblChan1"
        Me.lblChan1.OverrideColor = False
        Me.lblChan1.Prefix = Nothing
        Me.lblChan1.Size = New System.Drawing.Size(17, 19)
        Me.lblChan1.Suffix = Nothing
        Me.lblChan1.TabIndex = 2
        Me.lblChan1.Text = "1"
        '
        'lblChan2
        '
        Me.lblChan2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblChan2.AutoSize = True
        Me.lblChan2.Identifier = Nothing
        Me.lblChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblChan2.Location = New System.Drawing.Point(25, 38)
        Me.lblChan2.Name = "lblChan2"
        Me.lblChan2.OverrideColor = False
        Me.lblChan2.Prefix = Nothing
        Me.lblChan2.Size = New System.Drawing.Size(17, 19)
        Me.lblChan2.Suffix = Nothing
        Me.lblChan2.TabIndex = 4
        Me.lblChan2.Text = "2"
        '
        'lblChan3
        '
        Me.lblChan3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblChan3.AutoSize = True
        Me.lblChan3.Identifier = Nothing
        Me.lblChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblChan3.Location = New System.Drawing.Point(25, 57)
        Me.lblChan3.Name = "lblChan3"
        Me.lblChan3.OverrideColor = False
        Me.lblChan3.Prefix = Nothing
        Me.lblChan3.Size = New System.Drawing.Size(17, 19)
        Me.lblChan3.Suffix = Nothing
        Me.lblChan3.TabIndex = 8
        Me.lblChan3.Text = "3"
        '
        'lblChan4
        '
        Me.lblChan4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblChan4.AutoSize = True
        Me.lblChan4.Identifier = Nothing
        Me.lblChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblChan4.Location = New System.Drawing.Point(25, 76)
        Me.lblChan4.Name = "lblChan4"
        Me.lblChan4.OverrideColor = False
        Me.lblChan4.Prefix = Nothing
        Me.lblChan4.Size = New System.Drawing.Size(17, 19)
        Me.lblChan4.Suffix = Nothing
        Me.lblChan4.TabIndex = 13
        Me.lblChan4.Text = "4"
        '
        'lblResult1
        '
        Me.lblResult1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblResult1.AutoSize = True
        Me.lblResult1.Identifier = Nothing
        Me.lblResult1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblResult1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblResult1.Location = New System.Drawing.Point(71, 19)
        Me.lblResult1.Name = "lblResult1"
        Me.lblResult1.OverrideColor = False
        Me.lblResult1.Prefix = Nothing
        Me.lblResult1.Size = New System.Drawing.Size(54, 19)
        Me.lblResult1.Suffix = Nothing
        Me.lblResult1.TabIndex = 15
        Me.lblResult1.Text = "[Result]"
        '
        'lblResult2
        '
        Me.lblResult2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblResult2.AutoSize = True
        Me.lblResult2.Identifier = Nothing
        Me.lblResult2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblResult2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblResult2.Location = New System.Drawing.Point(71, 38)
        Me.lblResult2.Name = "lblResult2"
        Me.lblResult2.OverrideColor = False
        Me.lblResult2.Prefix = Nothing
        Me.lblResult2.Size = New System.Drawing.Size(54, 19)
        Me.lblResult2.Suffix = Nothing
        Me.lblResult2.TabIndex = 16
        Me.lblResult2.Text = "[Result]"
        '
        'lblResult3
        '
        Me.lblResult3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblResult3.AutoSize = True
        Me.lblResult3.Identifier = Nothing
        Me.lblResult3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblResult3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblResult3.Location = New System.Drawing.Point(71, 57)
        Me.lblResult3.Name = "lblResult3"
        Me.lblResult3.OverrideColor = False
        Me.lblResult3.Prefix = Nothing
        Me.lblResult3.Size = New System.Drawing.Size(54, 19)
        Me.lblResult3.Suffix = Nothing
        Me.lblResult3.TabIndex = 17
        Me.lblResult3.Text = "[Result]"
        '
        'lblResult4
        '
        Me.lblResult4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblResult4.AutoSize = True
        Me.lblResult4.Identifier = Nothing
        Me.lblResult4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblResult4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblResult4.Location = New System.Drawing.Point(71, 76)
        Me.lblResult4.Name = "lblResult4"
        Me.lblResult4.OverrideColor = False
        Me.lblResult4.Prefix = Nothing
        Me.lblResult4.Size = New System.Drawing.Size(54, 19)
        Me.lblResult4.Suffix = Nothing
        Me.lblResult4.TabIndex = 18
        Me.lblResult4.Text = "[Result]"
        '
        'lblCalDue
        '
        Me.lblCalDue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCalDue.AutoSize = True
        Me.lblCalDue.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCalDue.Identifier = "CAL_DUE"
        Me.lblCalDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblCalDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblCalDue.Location = New System.Drawing.Point(131, 0)
        Me.lblCalDue.Name = "lblCalDue"
        Me.lblCalDue.OverrideColor = True
        Me.lblCalDue.Prefix = Nothing
        Me.lblCalDue.Size = New System.Drawing.Size(113, 19)
        Me.lblCalDue.Suffix = Nothing
        Me.lblCalDue.TabIndex = 19
        Me.lblCalDue.Text = "Calibration Due"
        '
        'lblCalDue1
        '
        Me.lblCalDue1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCalDue1.AutoSize = True
        Me.lblCalDue1.Identifier = Nothing
        Me.lblCalDue1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblCalDue1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblCalDue1.Location = New System.Drawing.Point(160, 19)
        Me.lblCalDue1.Name = "lblCalDue1"
        Me.lblCalDue1.OverrideColor = False
        Me.lblCalDue1.Prefix = Nothing
        Me.lblCalDue1.Size = New System.Drawing.Size(54, 19)
        Me.lblCalDue1.Suffix = Nothing
        Me.lblCalDue1.TabIndex = 20
        Me.lblCalDue1.Text = "[Result]"
        '
        'lblCalDue2
        '
        Me.lblCalDue2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCalDue2.AutoSize = True
        Me.lblCalDue2.Identifier = Nothing
        Me.lblCalDue2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblCalDue2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblCalDue2.Location = New System.Drawing.Point(160, 38)
        Me.lblCalDue2.Name = "lblCalDue2"
        Me.lblCalDue2.OverrideColor = False
        Me.lblCalDue2.Prefix = Nothing
        Me.lblCalDue2.Size = New System.Drawing.Size(54, 19)
        Me.lblCalDue2.Suffix = Nothing
        Me.lblCalDue2.TabIndex = 21
        Me.lblCalDue2.Text = "[Result]"
        '
        'lblCalDue3
        '
        Me.lblCalDue3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCalDue3.AutoSize = True
        Me.lblCalDue3.Identifier = Nothing
        Me.lblCalDue3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblCalDue3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblCalDue3.Location = New System.Drawing.Point(160, 57)
        Me.lblCalDue3.Name = "lblCalDue3"
        Me.lblCalDue3.OverrideColor = False
        Me.lblCalDue3.Prefix = Nothing
        Me.lblCalDue3.Size = New System.Drawing.Size(54, 19)
        Me.lblCalDue3.Suffix = Nothing
        Me.lblCalDue3.TabIndex = 22
        Me.lblCalDue3.Text = "[Result]"
        '
        'lblCalDue4
        '
        Me.lblCalDue4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCalDue4.AutoSize = True
        Me.lblCalDue4.Identifier = Nothing
        Me.lblCalDue4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblCalDue4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblCalDue4.Location = New System.Drawing.Point(160, 76)
        Me.lblCalDue4.Name = "lblCalDue4"
        Me.lblCalDue4.OverrideColor = False
        Me.lblCalDue4.Prefix = Nothing
        Me.lblCalDue4.Size = New System.Drawing.Size(54, 19)
        Me.lblCalDue4.Suffix = Nothing
        Me.lblCalDue4.TabIndex = 23
        Me.lblCalDue4.Text = "[Result]"
        '
        'lblResult5
        '
        Me.lblResult5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblResult5.AutoSize = True
        Me.lblResult5.Identifier = Nothing
        Me.lblResult5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblResult5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblResult5.Location = New System.Drawing.Point(71, 95)
        Me.lblResult5.Name = "lblResult5"
        Me.lblResult5.OverrideColor = False
        Me.lblResult5.Prefix = Nothing
        Me.lblResult5.Size = New System.Drawing.Size(54, 19)
        Me.lblResult5.Suffix = Nothing
        Me.lblResult5.TabIndex = 25
        Me.lblResult5.Text = "[Result]"
        Me.lblResult5.Visible = False
        '
        'lblCalDue5
        '
        Me.lblCalDue5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCalDue5.AutoSize = True
        Me.lblCalDue5.Identifier = Nothing
        Me.lblCalDue5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblCalDue5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblCalDue5.Location = New System.Drawing.Point(160, 95)
        Me.lblCalDue5.Name = "lblCalDue5"
        Me.lblCalDue5.OverrideColor = False
        Me.lblCalDue5.Prefix = Nothing
        Me.lblCalDue5.Size = New System.Drawing.Size(54, 19)
        Me.lblCalDue5.Suffix = Nothing
        Me.lblCalDue5.TabIndex = 26
        Me.lblCalDue5.Text = "[Result]"
        Me.lblCalDue5.Visible = False
        '
        'tlpOptions
        '
        Me.tlpOptions.AutoSize = True
        Me.tlpOptions.ColumnCount = 2
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOptions.Controls.Add(Me.lblCustom, 1, 2)
        Me.tlpOptions.Controls.Add(Me.lblMaintain, 1, 1)
        Me.tlpOptions.Controls.Add(Me.radDefault, 0, 0)
        Me.tlpOptions.Controls.Add(Me.radMaintain, 0, 1)
        Me.tlpOptions.Controls.Add(Me.radCustom, 0, 2)
        Me.tlpOptions.Controls.Add(Me.lblDefault, 1, 0)
        Me.tlpOptions.Controls.Add(Me.dtpCustom, 1, 3)
        Me.tlpOptions.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpOptions.Location = New System.Drawing.Point(3, 3)
        Me.tlpOptions.Name = "tlpOptions"
        Me.tlpOptions.RowCount = 4
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.Size = New System.Drawing.Size(318, 89)
        Me.tlpOptions.TabIndex = 11
        '
        'lblCustom
        '
        Me.lblCustom.AutoSize = True
        Me.lblCustom.Identifier = "CalDueSet"
        Me.lblCustom.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblCustom.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblCustom.Location = New System.Drawing.Point(24, 40)
        Me.lblCustom.Name = "lblCustom"
        Me.lblCustom.OverrideColor = True
        Me.lblCustom.Prefix = Nothing
        Me.lblCustom.Size = New System.Drawing.Size(107, 15)
        Me.lblCustom.Suffix = Nothing
        Me.lblCustom.TabIndex = 5
        Me.lblCustom.Text = "Set cal due date to:"
        '
        'lblMaintain
        '
        Me.lblMaintain.AutoSize = True
        Me.lblMaintain.Identifier = "CalDueMaintain"
        Me.lblMaintain.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblMaintain.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblMaintain.Location = New System.Drawing.Point(24, 20)
        Me.lblMaintain.Name = "lblMaintain"
        Me.lblMaintain.OverrideColor = True
        Me.lblMaintain.Prefix = Nothing
        Me.lblMaintain.Size = New System.Drawing.Size(164, 15)
        Me.lblMaintain.Suffix = Nothing
        Me.lblMaintain.TabIndex = 4
        Me.lblMaintain.Text = "Maintain existing cal due date"
        '
        'radDefault
        '
        Me.radDefault.AutoSize = True
        Me.radDefault.GroupName = "Group"
        Me.radDefault.GroupNameLevel = Renriren.Controls.RadioButton.Level.Zero
        Me.radDefault.Identifier = Nothing
        Me.radDefault.IsChanged = False
        Me.radDefault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.radDefault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.radDefault.Location = New System.Drawing.Point(3, 3)
        Me.radDefault.Name = "radDefault"
        Me.radDefault.PartnerLabel = Me.lblDefault
        Me.radDefault.Prefix = Nothing
        Me.radDefault.Size = New System.Drawing.Size(15, 14)
        Me.radDefault.Suffix = Nothing
        Me.radDefault.TabIndex = 0
        Me.radDefault.UseVisualStyleBackColor = True
        '
        'lblDefault
        '
        Me.lblDefault.AutoSize = True
        Me.lblDefault.Identifier = "CalDueDefault"
        Me.lblDefault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblDefault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblDefault.Location = New System.Drawing.Point(24, 0)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.OverrideColor = True
        Me.lblDefault.Prefix = Nothing
        Me.lblDefault.Size = New System.Drawing.Size(291, 15)
        Me.lblDefault.Suffix = Nothing
        Me.lblDefault.TabIndex = 3
        Me.lblDefault.Text = "Increment cal due date by configured number of days"
        '
        'radMaintain
        '
        Me.radMaintain.AutoSize = True
        Me.radMaintain.GroupName = "Group"
        Me.radMaintain.GroupNameLevel = Renriren.Controls.RadioButton.Level.Zero
        Me.radMaintain.Identifier = Nothing
        Me.radMaintain.IsChanged = False
        Me.radMaintain.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.radMaintain.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.radMaintain.Location = New System.Drawing.Point(3, 23)
        Me.radMaintain.Name = "radMaintain"
        Me.radMaintain.PartnerLabel = Me.lblMaintain
        Me.radMaintain.Prefix = Nothing
        Me.radMaintain.Size = New System.Drawing.Size(15, 14)
        Me.radMaintain.Suffix = Nothing
        Me.radMaintain.TabIndex = 1
        Me.radMaintain.UseVisualStyleBackColor = True
        '
        'radCustom
        '
        Me.radCustom.AutoSize = True
        Me.radCustom.GroupName = "Group"
        Me.radCustom.GroupNameLevel = Renriren.Controls.RadioButton.Level.Zero
        Me.radCustom.Identifier = Nothing
        Me.radCustom.IsChanged = False
        Me.radCustom.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.radCustom.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.radCustom.Location = New System.Drawing.Point(3, 43)
        Me.radCustom.Name = "radCustom"
        Me.radCustom.PartnerLabel = Me.lblCustom
        Me.radCustom.Prefix = Nothing
        Me.radCustom.Size = New System.Drawing.Size(15, 14)
        Me.radCustom.Suffix = Nothing
        Me.radCustom.TabIndex = 2
        Me.radCustom.UseVisualStyleBackColor = True
        '
        'dtpCustom
        '
        Me.dtpCustom.Enabled = False
        Me.dtpCustom.IsChanged = False
        Me.dtpCustom.IsReadOnly = False
        Me.dtpCustom.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.dtpCustom.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.dtpCustom.Location = New System.Drawing.Point(24, 63)
        Me.dtpCustom.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
        Me.dtpCustom.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpCustom.Name = "dtpCustom"
        Me.dtpCustom.Size = New System.Drawing.Size(126, 23)
        Me.dtpCustom.TabIndex = 6
        '
        'tlpRetrieve
        '
        Me.tlpRetrieve.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tlpRetrieve.AutoSize = True
        Me.tlpRetrieve.ColumnCount = 2
        Me.tlpRetrieve.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRetrieve.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRetrieve.Controls.Add(Me.chkRetrieve, 0, 0)
        Me.tlpRetrieve.Controls.Add(Me.lblRetrieve, 1, 0)
        Me.tlpRetrieve.Location = New System.Drawing.Point(3, 268)
        Me.tlpRetrieve.Name = "tlpRetrieve"
        Me.tlpRetrieve.RowCount = 1
        Me.tlpRetrieve.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRetrieve.Size = New System.Drawing.Size(283, 20)
        Me.tlpRetrieve.TabIndex = 12
        '
        'chkRetrieve
        '
        Me.chkRetrieve.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkRetrieve.AutoSize = True
        Me.chkRetrieve.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRetrieve.Identifier = Nothing
        Me.chkRetrieve.IsChanged = False
        Me.chkRetrieve.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.chkRetrieve.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.chkRetrieve.Location = New System.Drawing.Point(3, 3)
        Me.chkRetrieve.Name = "chkRetrieve"
        Me.chkRetrieve.PartnerLabel = Me.lblRetrieve
        Me.chkRetrieve.Prefix = Nothing
        Me.chkRetrieve.Size = New System.Drawing.Size(15, 14)
        Me.chkRetrieve.Suffix = Nothing
        Me.chkRetrieve.TabIndex = 0
        Me.chkRetrieve.UseVisualStyleBackColor = True
        Me.chkRetrieve.WordWrap = False
        '
        'lblRetrieve
        '
        Me.lblRetrieve.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRetrieve.AutoSize = True
        Me.lblRetrieve.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRetrieve.Identifier = "RetrieveLatestCalibrations"
        Me.lblRetrieve.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Undefined
        Me.lblRetrieve.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Undefined
        Me.lblRetrieve.Location = New System.Drawing.Point(24, 2)
        Me.lblRetrieve.Name = "lblRetrieve"
        Me.lblRetrieve.OverrideColor = True
        Me.lblRetrieve.Prefix = Nothing
        Me.lblRetrieve.Size = New System.Drawing.Size(256, 15)
        Me.lblRetrieve.Suffix = Nothing
        Me.lblRetrieve.TabIndex = 1
        Me.lblRetrieve.Text = "Retrieve latest calibrations for untested sensors."
        '
        'swpCalDueDates
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpCalDueDates"
        Me.Size = New System.Drawing.Size(920, 597)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.pnlDevice.ResumeLayout(False)
        Me.tlpControls.ResumeLayout(False)
        Me.tlpControls.PerformLayout()
        Me.tlpResults.ResumeLayout(False)
        Me.tlpResults.PerformLayout()
        Me.tlpOptions.ResumeLayout(False)
        Me.tlpOptions.PerformLayout()
        Me.tlpRetrieve.ResumeLayout(False)
        Me.tlpRetrieve.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents pnlDevice As Renriren.Controls.Panel
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents tlpControls As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpResults As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblResult As Renriren.Controls.Label
    Friend WithEvents lblChannel As Renriren.Controls.Label
    Friend WithEvents lblChan1 As Renriren.Controls.Label
    Friend WithEvents lblChan2 As Renriren.Controls.Label
    Friend WithEvents lblChan3 As Renriren.Controls.Label
    Friend WithEvents lblChan4 As Renriren.Controls.Label
    Friend WithEvents lblResult1 As Renriren.Controls.Label
    Friend WithEvents lblResult2 As Renriren.Controls.Label
    Friend WithEvents lblResult3 As Renriren.Controls.Label
    Friend WithEvents lblResult4 As Renriren.Controls.Label
    Friend WithEvents lblCalDue As Renriren.Controls.Label
    Friend WithEvents lblCalDue1 As Renriren.Controls.Label
    Friend WithEvents lblCalDue2 As Renriren.Controls.Label
    Friend WithEvents lblCalDue3 As Renriren.Controls.Label
    Friend WithEvents lblCalDue4 As Renriren.Controls.Label
    Friend WithEvents tlpOptions As Renriren.Controls.TableLayoutPanel
    Friend WithEvents bgwCalDue As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblCustom As Renriren.Controls.Label
    Friend WithEvents lblMaintain As Renriren.Controls.Label
    Friend WithEvents radDefault As Renriren.Controls.RadioButton
    Friend WithEvents radMaintain As Renriren.Controls.RadioButton
    Friend WithEvents radCustom As Renriren.Controls.RadioButton
    Friend WithEvents lblDefault As Renriren.Controls.Label
    Friend WithEvents dtpCustom As Renriren.Controls.DateTimePicker
    Friend WithEvents prcSensor4 As Renriren.Controls.Processing
    Friend WithEvents prcSensor3 As Renriren.Controls.Processing
    Friend WithEvents prcSensor2 As Renriren.Controls.Processing
    Friend WithEvents prcSensor1 As Renriren.Controls.Processing
    Friend WithEvents lblChan5 As Renriren.Controls.Label
    Friend WithEvents lblResult5 As Renriren.Controls.Label
    Friend WithEvents lblCalDue5 As Renriren.Controls.Label
    Friend WithEvents tlpRetrieve As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chkRetrieve As Renriren.Controls.CheckBox
    Friend WithEvents lblRetrieve As Renriren.Controls.Label
End Class
