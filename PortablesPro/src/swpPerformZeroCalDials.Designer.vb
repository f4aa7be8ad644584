<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpPerformZeroCalDials
    Inherits Crowcon.Controls.ServiceWizardPage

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
        Me.components = New System.ComponentModel.Container()
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.bgwUpdate = New System.ComponentModel.BackgroundWorker()
        Me.bgwZero = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpZero = New Crowcon.Controls.TableLayoutPanel()
        Me.pnlInfo = New Crowcon.Controls.Panel()
        Me.tlpReadings = New Crowcon.Controls.TableLayoutPanel()
        Me.lblADC4 = New Crowcon.Controls.Label()
        Me.lblGas4 = New Crowcon.Controls.Label()
        Me.lblADC3 = New Crowcon.Controls.Label()
        Me.lblGas3 = New Crowcon.Controls.Label()
        Me.lblADC2 = New Crowcon.Controls.Label()
        Me.lblGas2 = New Crowcon.Controls.Label()
        Me.lblADC1 = New Crowcon.Controls.Label()
        Me.lblGas1 = New Crowcon.Controls.Label()
        Me.lblChannel = New Crowcon.Controls.Label()
        Me.lblADC = New Crowcon.Controls.Label()
        Me.lblGas = New Crowcon.Controls.Label()
        Me.lblChan1 = New Crowcon.Controls.Label()
        Me.lblChan2 = New Crowcon.Controls.Label()
        Me.lblChan4 = New Crowcon.Controls.Label()
        Me.lblChan3 = New Crowcon.Controls.Label()
        Me.lblState = New Crowcon.Controls.Label()
        Me.lblState1 = New Crowcon.Controls.Label()
        Me.lblState2 = New Crowcon.Controls.Label()
        Me.lblState3 = New Crowcon.Controls.Label()
        Me.lblState4 = New Crowcon.Controls.Label()
        Me.pnlDevice = New Crowcon.Controls.Panel()
        Me.calChannel3 = New PortablesPro.CalProcessItem()
        Me.calChannel4 = New PortablesPro.CalProcessItem()
        Me.calChannel2 = New PortablesPro.CalProcessItem()
        Me.calChannel1 = New PortablesPro.CalProcessItem()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.btnZero = New Crowcon.Controls.Button()
        Me.lblStable = New Crowcon.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.tlpZero.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        Me.tlpReadings.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 1000
        '
        'bgwZero
        '
        Me.bgwZero.WorkerReportsProgress = True
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.tlpZero, 0, 1)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.btnZero, 0, 2)
        Me.tlpPage.Controls.Add(Me.lblStable, 0, 3)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.00001!))
        Me.tlpPage.Size = New System.Drawing.Size(1063, 720)
        Me.tlpPage.TabIndex = 2
        '
        'tlpZero
        '
        Me.tlpZero.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpZero.ColumnCount = 3
        Me.tlpZero.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpZero.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpZero.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpZero.Controls.Add(Me.pnlInfo, 1, 0)
        Me.tlpZero.Controls.Add(Me.calChannel3, 0, 1)
        Me.tlpZero.Controls.Add(Me.calChannel4, 2, 1)
        Me.tlpZero.Controls.Add(Me.calChannel2, 2, 0)
        Me.tlpZero.Controls.Add(Me.calChannel1, 0, 0)
        Me.tlpZero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpZero.Location = New System.Drawing.Point(3, 108)
        Me.tlpZero.Name = "tlpZero"
        Me.tlpZero.RowCount = 2
        Me.tlpZero.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpZero.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpZero.Size = New System.Drawing.Size(1057, 462)
        Me.tlpZero.TabIndex = 3
        '
        'pnlInfo
        '
        Me.pnlInfo.BackgroundStyle = Crowcon.Controls.Panel.PanelBackgroundStyle.Transparent
        Me.pnlInfo.BorderBottom = False
        Me.pnlInfo.BorderLeft = False
        Me.pnlInfo.BorderRight = False
        Me.pnlInfo.BorderTop = False
        Me.pnlInfo.Controls.Add(Me.tlpReadings)
        Me.pnlInfo.Controls.Add(Me.pnlDevice)
        Me.pnlInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInfo.Highlight = False
        Me.pnlInfo.Location = New System.Drawing.Point(396, 3)
        Me.pnlInfo.Name = "pnlInfo"
        Me.tlpZero.SetRowSpan(Me.pnlInfo, 2)
        Me.pnlInfo.Size = New System.Drawing.Size(264, 456)
        Me.pnlInfo.TabIndex = 5
        '
        'tlpReadings
        '
        Me.tlpReadings.ColumnCount = 4
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpReadings.Controls.Add(Me.lblADC4, 2, 4)
        Me.tlpReadings.Controls.Add(Me.lblGas4, 1, 4)
        Me.tlpReadings.Controls.Add(Me.lblADC3, 2, 3)
        Me.tlpReadings.Controls.Add(Me.lblGas3, 1, 3)
        Me.tlpReadings.Controls.Add(Me.lblADC2, 2, 2)
        Me.tlpReadings.Controls.Add(Me.lblGas2, 1, 2)
        Me.tlpReadings.Controls.Add(Me.lblADC1, 2, 1)
        Me.tlpReadings.Controls.Add(Me.lblGas1, 1, 1)
        Me.tlpReadings.Controls.Add(Me.lblChannel, 0, 0)
        Me.tlpReadings.Controls.Add(Me.lblADC, 2, 0)
        Me.tlpReadings.Controls.Add(Me.lblGas, 1, 0)
        Me.tlpReadings.Controls.Add(Me.lblChan1, 0, 1)
        Me.tlpReadings.Controls.Add(Me.lblChan2, 0, 2)
        Me.tlpReadings.Controls.Add(Me.lblChan4, 0, 4)
        Me.tlpReadings.Controls.Add(Me.lblChan3, 0, 3)
        Me.tlpReadings.Controls.Add(Me.lblState, 3, 0)
        Me.tlpReadings.Controls.Add(Me.lblState1, 3, 1)
        Me.tlpReadings.Controls.Add(Me.lblState2, 3, 2)
        Me.tlpReadings.Controls.Add(Me.lblState3, 3, 3)
        Me.tlpReadings.Controls.Add(Me.lblState4, 3, 4)
        Me.tlpReadings.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpReadings.Location = New System.Drawing.Point(0, 237)
        Me.tlpReadings.Name = "tlpReadings"
        Me.tlpReadings.RowCount = 5
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpReadings.Size = New System.Drawing.Size(264, 123)
        Me.tlpReadings.TabIndex = 8
        '
        'lblADC4
        '
        Me.lblADC4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC4.AutoSize = True
        Me.lblADC4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC4.Identifier = Nothing
        Me.lblADC4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblADC4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC4.Location = New System.Drawing.Point(100, 102)
        Me.lblADC4.Name = "lblADC4"
        Me.lblADC4.OverrideColor = False
        Me.lblADC4.Prefix = Nothing
        Me.lblADC4.Size = New System.Drawing.Size(16, 15)
        Me.lblADC4.Suffix = Nothing
        Me.lblADC4.TabIndex = 20
        Me.lblADC4.Text = "..."
        '
        'lblGas4
        '
        Me.lblGas4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas4.AutoSize = True
        Me.lblGas4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas4.Identifier = Nothing
        Me.lblGas4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGas4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas4.Location = New System.Drawing.Point(65, 102)
        Me.lblGas4.Name = "lblGas4"
        Me.lblGas4.OverrideColor = False
        Me.lblGas4.Prefix = Nothing
        Me.lblGas4.Size = New System.Drawing.Size(16, 15)
        Me.lblGas4.Suffix = Nothing
        Me.lblGas4.TabIndex = 19
        Me.lblGas4.Text = "..."
        '
        'lblADC3
        '
        Me.lblADC3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC3.AutoSize = True
        Me.lblADC3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC3.Identifier = Nothing
        Me.lblADC3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblADC3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC3.Location = New System.Drawing.Point(100, 75)
        Me.lblADC3.Name = "lblADC3"
        Me.lblADC3.OverrideColor = False
        Me.lblADC3.Prefix = Nothing
        Me.lblADC3.Size = New System.Drawing.Size(16, 15)
        Me.lblADC3.Suffix = Nothing
        Me.lblADC3.TabIndex = 18
        Me.lblADC3.Text = "..."
        '
        'lblGas3
        '
        Me.lblGas3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas3.AutoSize = True
        Me.lblGas3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas3.Identifier = Nothing
        Me.lblGas3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGas3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas3.Location = New System.Drawing.Point(65, 75)
        Me.lblGas3.Name = "lblGas3"
        Me.lblGas3.OverrideColor = False
        Me.lblGas3.Prefix = Nothing
        Me.lblGas3.Size = New System.Drawing.Size(16, 15)
        Me.lblGas3.Suffix = Nothing
        Me.lblGas3.TabIndex = 17
        Me.lblGas3.Text = "..."
        '
        'lblADC2
        '
        Me.lblADC2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC2.AutoSize = True
        Me.lblADC2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC2.Identifier = Nothing
        Me.lblADC2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblADC2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC2.Location = New System.Drawing.Point(100, 48)
        Me.lblADC2.Name = "lblADC2"
        Me.lblADC2.OverrideColor = False
        Me.lblADC2.Prefix = Nothing
        Me.lblADC2.Size = New System.Drawing.Size(16, 15)
        Me.lblADC2.Suffix = Nothing
        Me.lblADC2.TabIndex = 16
        Me.lblADC2.Text = "..."
        '
        'lblGas2
        '
        Me.lblGas2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas2.AutoSize = True
        Me.lblGas2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas2.Identifier = Nothing
        Me.lblGas2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGas2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas2.Location = New System.Drawing.Point(65, 48)
        Me.lblGas2.Name = "lblGas2"
        Me.lblGas2.OverrideColor = False
        Me.lblGas2.Prefix = Nothing
        Me.lblGas2.Size = New System.Drawing.Size(16, 15)
        Me.lblGas2.Suffix = Nothing
        Me.lblGas2.TabIndex = 15
        Me.lblGas2.Text = "..."
        '
        'lblADC1
        '
        Me.lblADC1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC1.AutoSize = True
        Me.lblADC1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC1.Identifier = Nothing
        Me.lblADC1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblADC1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC1.Location = New System.Drawing.Point(100, 21)
        Me.lblADC1.Name = "lblADC1"
        Me.lblADC1.OverrideColor = False
        Me.lblADC1.Prefix = Nothing
        Me.lblADC1.Size = New System.Drawing.Size(16, 15)
        Me.lblADC1.Suffix = Nothing
        Me.lblADC1.TabIndex = 14
        Me.lblADC1.Text = "..."
        '
        'lblGas1
        '
        Me.lblGas1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas1.AutoSize = True
        Me.lblGas1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas1.Identifier = Nothing
        Me.lblGas1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGas1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas1.Location = New System.Drawing.Point(65, 21)
        Me.lblGas1.Name = "lblGas1"
        Me.lblGas1.OverrideColor = False
        Me.lblGas1.Prefix = Nothing
        Me.lblGas1.Size = New System.Drawing.Size(16, 15)
        Me.lblGas1.Suffix = Nothing
        Me.lblGas1.TabIndex = 13
        Me.lblGas1.Text = "..."
        '
        'lblChannel
        '
        Me.lblChannel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChannel.AutoSize = True
        Me.lblChannel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChannel.ForeColor = System.Drawing.Color.Black
        Me.lblChannel.Identifier = Nothing
        Me.lblChannel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChannel.Location = New System.Drawing.Point(3, 0)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.OverrideColor = False
        Me.lblChannel.Prefix = Nothing
        Me.lblChannel.Size = New System.Drawing.Size(51, 15)
        Me.lblChannel.Suffix = Nothing
        Me.lblChannel.TabIndex = 12
        Me.lblChannel.Text = "Channel"
        '
        'lblADC
        '
        Me.lblADC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblADC.AutoSize = True
        Me.lblADC.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblADC.ForeColor = System.Drawing.Color.Black
        Me.lblADC.Identifier = Nothing
        Me.lblADC.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblADC.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblADC.Location = New System.Drawing.Point(93, 0)
        Me.lblADC.Name = "lblADC"
        Me.lblADC.OverrideColor = False
        Me.lblADC.Prefix = Nothing
        Me.lblADC.Size = New System.Drawing.Size(31, 15)
        Me.lblADC.Suffix = Nothing
        Me.lblADC.TabIndex = 7
        Me.lblADC.Text = "ADC"
        '
        'lblGas
        '
        Me.lblGas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGas.AutoSize = True
        Me.lblGas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblGas.ForeColor = System.Drawing.Color.Black
        Me.lblGas.Identifier = Nothing
        Me.lblGas.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblGas.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblGas.Location = New System.Drawing.Point(60, 0)
        Me.lblGas.Name = "lblGas"
        Me.lblGas.OverrideColor = False
        Me.lblGas.Prefix = Nothing
        Me.lblGas.Size = New System.Drawing.Size(27, 15)
        Me.lblGas.Suffix = Nothing
        Me.lblGas.TabIndex = 6
        Me.lblGas.Text = "Gas"
        '
        'lblChan1
        '
        Me.lblChan1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan1.AutoSize = True
        Me.lblChan1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan1.Identifier = Nothing
        Me.lblChan1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblChan1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan1.Location = New System.Drawing.Point(22, 21)
        Me.lblChan1.Name = "lblChan1"
        Me.lblChan1.OverrideColor = False
        Me.lblChan1.Prefix = Nothing
        Me.lblChan1.Size = New System.Drawing.Size(13, 15)
        Me.lblChan1.Suffix = Nothing
        Me.lblChan1.TabIndex = 8
        Me.lblChan1.Text = "1"
        '
        'lblChan2
        '
        Me.lblChan2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan2.AutoSize = True
        Me.lblChan2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan2.Identifier = Nothing
        Me.lblChan2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblChan2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan2.Location = New System.Drawing.Point(22, 48)
        Me.lblChan2.Name = "lblChan2"
        Me.lblChan2.OverrideColor = False
        Me.lblChan2.Prefix = Nothing
        Me.lblChan2.Size = New System.Drawing.Size(13, 15)
        Me.lblChan2.Suffix = Nothing
        Me.lblChan2.TabIndex = 9
        Me.lblChan2.Text = "2"
        '
        'lblChan4
        '
        Me.lblChan4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan4.AutoSize = True
        Me.lblChan4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan4.Identifier = Nothing
        Me.lblChan4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblChan4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan4.Location = New System.Drawing.Point(22, 102)
        Me.lblChan4.Name = "lblChan4"
        Me.lblChan4.OverrideColor = False
        Me.lblChan4.Prefix = Nothing
        Me.lblChan4.Size = New System.Drawing.Size(13, 15)
        Me.lblChan4.Suffix = Nothing
        Me.lblChan4.TabIndex = 11
        Me.lblChan4.Text = "4"
        '
        'lblChan3
        '
        Me.lblChan3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChan3.AutoSize = True
        Me.lblChan3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblChan3.Identifier = Nothing
        Me.lblChan3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblChan3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblChan3.Location = New System.Drawing.Point(22, 75)
        Me.lblChan3.Name = "lblChan3"
        Me.lblChan3.OverrideColor = False
        Me.lblChan3.Prefix = Nothing
        Me.lblChan3.Size = New System.Drawing.Size(13, 15)
        Me.lblChan3.Suffix = Nothing
        Me.lblChan3.TabIndex = 10
        Me.lblChan3.Text = "3"
        '
        'lblState
        '
        Me.lblState.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState.ForeColor = System.Drawing.Color.Black
        Me.lblState.Identifier = Nothing
        Me.lblState.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblState.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState.Location = New System.Drawing.Point(177, 0)
        Me.lblState.Name = "lblState"
        Me.lblState.OverrideColor = False
        Me.lblState.Prefix = Nothing
        Me.lblState.Size = New System.Drawing.Size(37, 15)
        Me.lblState.Suffix = Nothing
        Me.lblState.TabIndex = 21
        Me.lblState.Text = "State"
        '
        'lblState1
        '
        Me.lblState1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState1.AutoSize = True
        Me.lblState1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState1.Identifier = Nothing
        Me.lblState1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblState1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState1.Location = New System.Drawing.Point(182, 21)
        Me.lblState1.Name = "lblState1"
        Me.lblState1.OverrideColor = False
        Me.lblState1.Prefix = Nothing
        Me.lblState1.Size = New System.Drawing.Size(26, 15)
        Me.lblState1.Suffix = Nothing
        Me.lblState1.TabIndex = 22
        Me.lblState1.Text = "Idle"
        '
        'lblState2
        '
        Me.lblState2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState2.AutoSize = True
        Me.lblState2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState2.Identifier = Nothing
        Me.lblState2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblState2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState2.Location = New System.Drawing.Point(182, 48)
        Me.lblState2.Name = "lblState2"
        Me.lblState2.OverrideColor = False
        Me.lblState2.Prefix = Nothing
        Me.lblState2.Size = New System.Drawing.Size(26, 15)
        Me.lblState2.Suffix = Nothing
        Me.lblState2.TabIndex = 23
        Me.lblState2.Text = "Idle"
        '
        'lblState3
        '
        Me.lblState3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState3.AutoSize = True
        Me.lblState3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState3.Identifier = Nothing
        Me.lblState3.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblState3.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState3.Location = New System.Drawing.Point(182, 75)
        Me.lblState3.Name = "lblState3"
        Me.lblState3.OverrideColor = False
        Me.lblState3.Prefix = Nothing
        Me.lblState3.Size = New System.Drawing.Size(26, 15)
        Me.lblState3.Suffix = Nothing
        Me.lblState3.TabIndex = 24
        Me.lblState3.Text = "Idle"
        '
        'lblState4
        '
        Me.lblState4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblState4.AutoSize = True
        Me.lblState4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState4.Identifier = Nothing
        Me.lblState4.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblState4.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblState4.Location = New System.Drawing.Point(182, 102)
        Me.lblState4.Name = "lblState4"
        Me.lblState4.OverrideColor = False
        Me.lblState4.Prefix = Nothing
        Me.lblState4.Size = New System.Drawing.Size(26, 15)
        Me.lblState4.Suffix = Nothing
        Me.lblState4.TabIndex = 25
        Me.lblState4.Text = "Idle"
        '
        'pnlDevice
        '
        Me.pnlDevice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlDevice.BackgroundImage = My.Resources.Resources.T4_bays_borderless
        Me.pnlDevice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlDevice.BackgroundStyle = Crowcon.Controls.Panel.PanelBackgroundStyle.Transparent
        Me.pnlDevice.BorderBottom = False
        Me.pnlDevice.BorderLeft = False
        Me.pnlDevice.BorderRight = False
        Me.pnlDevice.BorderTop = False
        Me.pnlDevice.Highlight = False
        Me.pnlDevice.Location = New System.Drawing.Point(68, 16)
        Me.pnlDevice.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDevice.Name = "pnlDevice"
        Me.pnlDevice.Size = New System.Drawing.Size(123, 183)
        Me.pnlDevice.TabIndex = 5
        '
        'calChannel3
        '
        Me.calChannel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calChannel3.Index = 3
        Me.calChannel3.Location = New System.Drawing.Point(3, 240)
        Me.calChannel3.Name = "calChannel3"
        Me.calChannel3.Size = New System.Drawing.Size(387, 219)
        Me.calChannel3.TabIndex = 3
        '
        'calChannel4
        '
        Me.calChannel4.Index = 4
        Me.calChannel4.Location = New System.Drawing.Point(666, 240)
        Me.calChannel4.Name = "calChannel4"
        Me.calChannel4.Size = New System.Drawing.Size(388, 219)
        Me.calChannel4.TabIndex = 2
        '
        'calChannel2
        '
        Me.calChannel2.Index = 2
        Me.calChannel2.Location = New System.Drawing.Point(666, 3)
        Me.calChannel2.Name = "calChannel2"
        Me.calChannel2.Size = New System.Drawing.Size(388, 231)
        Me.calChannel2.TabIndex = 1
        '
        'calChannel1
        '
        Me.calChannel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calChannel1.Index = 1
        Me.calChannel1.Location = New System.Drawing.Point(3, 3)
        Me.calChannel1.Name = "calChannel1"
        Me.calChannel1.Size = New System.Drawing.Size(387, 215)
        Me.calChannel1.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(181, 56)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(10, 10, 10, 20)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(700, 49)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "The selected sensor(s) must first be zeroed.  Ensure the device is in clean air," &
    " and when click 'Zero' when ready."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnZero
        '
        Me.btnZero.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnZero.AutosizeWidthOnText = False
        Me.btnZero.BackColor = System.Drawing.Color.Transparent
        Me.btnZero.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnZero.Flash = True
        Me.btnZero.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnZero.Identifier = Nothing
        Me.btnZero.Image = Nothing
        Me.btnZero.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnZero.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnZero.Location = New System.Drawing.Point(457, 576)
        Me.btnZero.MenuStyle = False
        Me.btnZero.MinimumAutosizeWidth = 20
        Me.btnZero.Name = "btnZero"
        Me.btnZero.PadAutosizeWidth = 5
        Me.btnZero.Prefix = Nothing
        Me.btnZero.Selected = False
        Me.btnZero.Size = New System.Drawing.Size(149, 34)
        Me.btnZero.Suffix = Nothing
        Me.btnZero.TabIndex = 4
        Me.btnZero.Text = "Zero"
        Me.btnZero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStable
        '
        Me.lblStable.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblStable.AutoSize = True
        Me.lblStable.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblStable.Identifier = Nothing
        Me.lblStable.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblStable.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblStable.Location = New System.Drawing.Point(425, 613)
        Me.lblStable.Name = "lblStable"
        Me.lblStable.OverrideColor = False
        Me.lblStable.Prefix = Nothing
        Me.lblStable.Size = New System.Drawing.Size(213, 30)
        Me.lblStable.Suffix = Nothing
        Me.lblStable.TabIndex = 5
        Me.lblStable.Text = "Readings do not appear to be stable." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click 'Zero' again to proceed anyway."
        '
        'swpPerformZeroCalDials
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpPerformZeroCalDials"
        Me.Size = New System.Drawing.Size(1063, 720)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpZero.ResumeLayout(False)
        Me.pnlInfo.ResumeLayout(False)
        Me.tlpReadings.ResumeLayout(False)
        Me.tlpReadings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents tlpZero As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents calChannel1 As PortablesPro.CalProcessItem
    Friend WithEvents calChannel3 As PortablesPro.CalProcessItem
    Friend WithEvents calChannel4 As PortablesPro.CalProcessItem
    Friend WithEvents calChannel2 As PortablesPro.CalProcessItem
    Friend WithEvents pnlDevice As Crowcon.Controls.Panel
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents bgwUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlInfo As Crowcon.Controls.Panel
    Friend WithEvents lblADC As Crowcon.Controls.Label
    Friend WithEvents lblGas As Crowcon.Controls.Label
    Friend WithEvents btnZero As Crowcon.Controls.Button
    Friend WithEvents tlpReadings As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblADC4 As Crowcon.Controls.Label
    Friend WithEvents lblGas4 As Crowcon.Controls.Label
    Friend WithEvents lblADC3 As Crowcon.Controls.Label
    Friend WithEvents lblGas3 As Crowcon.Controls.Label
    Friend WithEvents lblADC2 As Crowcon.Controls.Label
    Friend WithEvents lblGas2 As Crowcon.Controls.Label
    Friend WithEvents lblADC1 As Crowcon.Controls.Label
    Friend WithEvents lblGas1 As Crowcon.Controls.Label
    Friend WithEvents lblChannel As Crowcon.Controls.Label
    Friend WithEvents lblChan1 As Crowcon.Controls.Label
    Friend WithEvents lblChan2 As Crowcon.Controls.Label
    Friend WithEvents lblChan4 As Crowcon.Controls.Label
    Friend WithEvents lblChan3 As Crowcon.Controls.Label
    Friend WithEvents bgwZero As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblStable As Crowcon.Controls.Label
    Friend WithEvents lblState As Crowcon.Controls.Label
    Friend WithEvents lblState1 As Crowcon.Controls.Label
    Friend WithEvents lblState2 As Crowcon.Controls.Label
    Friend WithEvents lblState3 As Crowcon.Controls.Label
    Friend WithEvents lblState4 As Crowcon.Controls.Label
End Class
