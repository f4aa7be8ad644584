<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confHarmonySounder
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(confHarmonySounder))
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.lblPlayback = New Crowcon.Controls.Label()
        Me.lblAlarm1 = New Crowcon.Controls.Label()
        Me.lblAlarm2 = New Crowcon.Controls.Label()
        Me.lblTWA = New Crowcon.Controls.Label()
        Me.lblVolume = New Crowcon.Controls.Label()
        Me.cmbPreview = New Crowcon.Controls.ComboBox()
        Me.cmbAlarm1 = New Crowcon.Controls.ComboBox()
        Me.cmbAlarm2 = New Crowcon.Controls.ComboBox()
        Me.cmbTWA = New Crowcon.Controls.ComboBox()
        Me.cmbVolume = New Crowcon.Controls.ComboBox()
        Me.btnPlayback = New Crowcon.Controls.Button()
        Me.tmrPreview = New System.Windows.Forms.Timer(Me.components)
        Me.bgwPreview = New System.ComponentModel.BackgroundWorker()
        Me.tlpConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 3
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.Controls.Add(Me.lblPlayback, 0, 0)
        Me.tlpConfig.Controls.Add(Me.lblAlarm1, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblAlarm2, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblTWA, 0, 3)
        Me.tlpConfig.Controls.Add(Me.lblVolume, 0, 4)
        Me.tlpConfig.Controls.Add(Me.cmbPreview, 1, 0)
        Me.tlpConfig.Controls.Add(Me.cmbAlarm1, 1, 1)
        Me.tlpConfig.Controls.Add(Me.cmbAlarm2, 1, 2)
        Me.tlpConfig.Controls.Add(Me.cmbTWA, 1, 3)
        Me.tlpConfig.Controls.Add(Me.cmbVolume, 1, 4)
        Me.tlpConfig.Controls.Add(Me.btnPlayback, 2, 0)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 5
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(387, 161)
        Me.tlpConfig.TabIndex = 1
        '
        'lblPlayback
        '
        Me.lblPlayback.AutoSize = True
        Me.lblPlayback.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPlayback.Identifier = "Playback"
        Me.lblPlayback.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblPlayback.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblPlayback.Location = New System.Drawing.Point(3, 0)
        Me.lblPlayback.Margin = New System.Windows.Forms.Padding(3, 0, 3, 15)
        Me.lblPlayback.Name = "lblPlayback"
        Me.lblPlayback.OverrideColor = True
        Me.lblPlayback.Prefix = Nothing
        Me.lblPlayback.Size = New System.Drawing.Size(194, 26)
        Me.lblPlayback.Suffix = Nothing
        Me.lblPlayback.TabIndex = 0
        Me.lblPlayback.Text = "Preview Tone"
        Me.lblPlayback.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarm1
        '
        Me.lblAlarm1.AutoSize = True
        Me.lblAlarm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm1.Identifier = "Alarm"
        Me.lblAlarm1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarm1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm1.Location = New System.Drawing.Point(3, 41)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.OverrideColor = True
        Me.lblAlarm1.Prefix = Nothing
        Me.lblAlarm1.Size = New System.Drawing.Size(194, 30)
        Me.lblAlarm1.Suffix = " 1"
        Me.lblAlarm1.TabIndex = 1
        Me.lblAlarm1.Text = "Alarm 1"
        Me.lblAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarm2
        '
        Me.lblAlarm2.AutoSize = True
        Me.lblAlarm2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm2.Identifier = "Alarm"
        Me.lblAlarm2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarm2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm2.Location = New System.Drawing.Point(3, 71)
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.lblAlarm2.OverrideColor = True
        Me.lblAlarm2.Prefix = Nothing
        Me.lblAlarm2.Size = New System.Drawing.Size(194, 30)
        Me.lblAlarm2.Suffix = " 2"
        Me.lblAlarm2.TabIndex = 2
        Me.lblAlarm2.Text = "Alarm 2"
        Me.lblAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTWA
        '
        Me.lblTWA.AutoSize = True
        Me.lblTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTWA.Identifier = "TWA"
        Me.lblTWA.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblTWA.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblTWA.Location = New System.Drawing.Point(3, 101)
        Me.lblTWA.Name = "lblTWA"
        Me.lblTWA.OverrideColor = True
        Me.lblTWA.Prefix = Nothing
        Me.lblTWA.Size = New System.Drawing.Size(194, 30)
        Me.lblTWA.Suffix = Nothing
        Me.lblTWA.TabIndex = 3
        Me.lblTWA.Text = "TWA"
        Me.lblTWA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVolume
        '
        Me.lblVolume.AutoSize = True
        Me.lblVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVolume.Identifier = "Volume"
        Me.lblVolume.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblVolume.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblVolume.Location = New System.Drawing.Point(3, 131)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.OverrideColor = True
        Me.lblVolume.Prefix = Nothing
        Me.lblVolume.Size = New System.Drawing.Size(194, 30)
        Me.lblVolume.Suffix = Nothing
        Me.lblVolume.TabIndex = 4
        Me.lblVolume.Text = "Volume"
        Me.lblVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbPreview
        '
        Me.cmbPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPreview.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPreview.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPreview.FormattingEnabled = True
        Me.cmbPreview.IsChanged = False
        Me.cmbPreview.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbPreview.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbPreview.Location = New System.Drawing.Point(203, 3)
        Me.cmbPreview.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.cmbPreview.Name = "cmbPreview"
        Me.cmbPreview.Size = New System.Drawing.Size(144, 24)
        Me.cmbPreview.TabIndex = 5
        Me.cmbPreview.TextInputIsAllowed = False
        '
        'cmbAlarm1
        '
        Me.cmbAlarm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarm1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarm1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarm1.FormattingEnabled = True
        Me.cmbAlarm1.IsChanged = False
        Me.cmbAlarm1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarm1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbAlarm1.Location = New System.Drawing.Point(203, 44)
        Me.cmbAlarm1.Name = "cmbAlarm1"
        Me.cmbAlarm1.Size = New System.Drawing.Size(144, 24)
        Me.cmbAlarm1.TabIndex = 6
        Me.cmbAlarm1.TextInputIsAllowed = False
        '
        'cmbAlarm2
        '
        Me.cmbAlarm2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarm2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarm2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarm2.FormattingEnabled = True
        Me.cmbAlarm2.IsChanged = False
        Me.cmbAlarm2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarm2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbAlarm2.Location = New System.Drawing.Point(203, 74)
        Me.cmbAlarm2.Name = "cmbAlarm2"
        Me.cmbAlarm2.Size = New System.Drawing.Size(144, 24)
        Me.cmbAlarm2.TabIndex = 7
        Me.cmbAlarm2.TextInputIsAllowed = False
        '
        'cmbTWA
        '
        Me.cmbTWA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTWA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTWA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTWA.FormattingEnabled = True
        Me.cmbTWA.IsChanged = False
        Me.cmbTWA.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbTWA.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbTWA.Location = New System.Drawing.Point(203, 104)
        Me.cmbTWA.Name = "cmbTWA"
        Me.cmbTWA.Size = New System.Drawing.Size(144, 24)
        Me.cmbTWA.TabIndex = 8
        Me.cmbTWA.TextInputIsAllowed = False
        '
        'cmbVolume
        '
        Me.cmbVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbVolume.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbVolume.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVolume.FormattingEnabled = True
        Me.cmbVolume.IsChanged = False
        Me.cmbVolume.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.cmbVolume.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.cmbVolume.Location = New System.Drawing.Point(203, 134)
        Me.cmbVolume.Name = "cmbVolume"
        Me.cmbVolume.Size = New System.Drawing.Size(144, 24)
        Me.cmbVolume.TabIndex = 9
        Me.cmbVolume.TextInputIsAllowed = False
        '
        'btnPlayback
        '
        Me.btnPlayback.AutosizeWidthOnText = False
        Me.btnPlayback.BackColor = System.Drawing.Color.Transparent
        Me.btnPlayback.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnPlayback.Flash = False
        Me.btnPlayback.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnPlayback.Identifier = Nothing
        Me.btnPlayback.Image = CType(resources.GetObject("btnPlayback.Image"), System.Drawing.Image)
        Me.btnPlayback.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnPlayback.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnPlayback.Location = New System.Drawing.Point(353, 3)
        Me.btnPlayback.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.btnPlayback.MenuStyle = False
        Me.btnPlayback.MinimumAutosizeWidth = 20
        Me.btnPlayback.Name = "btnPlayback"
        Me.btnPlayback.PadAutosizeWidth = 5
        Me.btnPlayback.Prefix = Nothing
        Me.btnPlayback.Selected = False
        Me.btnPlayback.Size = New System.Drawing.Size(31, 23)
        Me.btnPlayback.Suffix = Nothing
        Me.btnPlayback.TabIndex = 10
        Me.btnPlayback.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrPreview
        '
        Me.tmrPreview.Interval = 10000
        '
        'bgwPreview
        '
        '
        'confHarmonySounder
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Identifier = "Sounder"
        Me.Name = "confHarmonySounder"
        Me.Size = New System.Drawing.Size(788, 191)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblPlayback As Crowcon.Controls.Label
    Friend WithEvents lblAlarm1 As Crowcon.Controls.Label
    Friend WithEvents lblAlarm2 As Crowcon.Controls.Label
    Friend WithEvents lblTWA As Crowcon.Controls.Label
    Friend WithEvents lblVolume As Crowcon.Controls.Label
    Friend WithEvents cmbPreview As Crowcon.Controls.ComboBox
    Friend WithEvents cmbAlarm1 As Crowcon.Controls.ComboBox
    Friend WithEvents cmbAlarm2 As Crowcon.Controls.ComboBox
    Friend WithEvents cmbTWA As Crowcon.Controls.ComboBox
    Friend WithEvents cmbVolume As Crowcon.Controls.ComboBox
    Friend WithEvents btnPlayback As Crowcon.Controls.Button
    Friend WithEvents tmrPreview As System.Windows.Forms.Timer
    Friend WithEvents bgwPreview As System.ComponentModel.BackgroundWorker
End Class
