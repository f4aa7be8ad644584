<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgServiceHome
    Inherits Crowcon.Controls.ServiceWizard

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pgServiceHome))
        Me.scrContent = New Crowcon.Controls.ScrollBar()
        Me.flpTools = New Crowcon.Controls.FlowLayoutPanel()
        Me.srvHistory = New Crowcon.Controls.srvItem()
        Me.UpdateFirmware = New Crowcon.Controls.srvItem()
        Me.CalibrateTool = New Crowcon.Controls.srvItem()
        Me.ReplaceSensorTool = New Crowcon.Controls.srvItem()
        Me.NewSensorTool = New Crowcon.Controls.srvItem()
        Me.RemoveSensorTool = New Crowcon.Controls.srvItem()
        Me.ReplaceHarmonyMainBoardTool = New Crowcon.Controls.srvItem()
        Me.ReplaceT4SensorBoardTool = New Crowcon.Controls.srvItem()
        Me.GasProBatteryCal = New Crowcon.Controls.srvItem()
        Me.GasProPumpCal = New Crowcon.Controls.srvItem()
        Me.flpTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'scrContent
        '
        Me.scrContent.Control = Me.flpTools
        Me.scrContent.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrContent.Location = New System.Drawing.Point(905, 0)
        Me.scrContent.Name = "scrContent"
        Me.scrContent.Orientation = Crowcon.Controls.ScrollBar.ScrollBarOrientation.Vertical
        Me.scrContent.Size = New System.Drawing.Size(18, 957)
        Me.scrContent.TabIndex = 8
        Me.scrContent.Text = "ScrollBar1"
        Me.scrContent.Value = 0
        '
        'flpTools
        '
        Me.flpTools.AutoScroll = True
        Me.flpTools.Controls.Add(Me.srvHistory)
        Me.flpTools.Controls.Add(Me.UpdateFirmware)
        Me.flpTools.Controls.Add(Me.CalibrateTool)
        Me.flpTools.Controls.Add(Me.ReplaceSensorTool)
        Me.flpTools.Controls.Add(Me.NewSensorTool)
        Me.flpTools.Controls.Add(Me.RemoveSensorTool)
        Me.flpTools.Controls.Add(Me.ReplaceHarmonyMainBoardTool)
        Me.flpTools.Controls.Add(Me.ReplaceT4SensorBoardTool)
        Me.flpTools.Controls.Add(Me.GasProBatteryCal)
        Me.flpTools.Controls.Add(Me.GasProPumpCal)
        Me.flpTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpTools.Location = New System.Drawing.Point(0, 0)
        Me.flpTools.Name = "flpTools"
        Me.flpTools.Size = New System.Drawing.Size(923, 957)
        Me.flpTools.TabIndex = 12
        '
        'srvHistory
        '
        Me.srvHistory.AutoSize = True
        Me.srvHistory.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvHistory.ButtonImage = CType(resources.GetObject("srvHistory.ButtonImage"), System.Drawing.Image)
        Me.srvHistory.Devices = ""
        Me.srvHistory.Dock = System.Windows.Forms.DockStyle.Top
        Me.srvHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvHistory.Header = "ServiceWizard_ViewHistory"
        Me.srvHistory.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.srvHistory.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.srvHistory.Location = New System.Drawing.Point(4, 4)
        Me.srvHistory.Margin = New System.Windows.Forms.Padding(4)
        Me.srvHistory.MaximumSize = New System.Drawing.Size(400, 140)
        Me.srvHistory.MinimumSize = New System.Drawing.Size(400, 140)
        Me.srvHistory.Name = "srvHistory"
        Me.srvHistory.ProcessType = Crowcon.Controls.pgServicing.ProcessType.None
        Me.srvHistory.Size = New System.Drawing.Size(400, 140)
        Me.srvHistory.TabIndex = 8
        '
        'UpdateFirmware
        '
        Me.UpdateFirmware.AutoSize = True
        Me.UpdateFirmware.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UpdateFirmware.ButtonImage = CType(resources.GetObject("UpdateFirmware.ButtonImage"), System.Drawing.Image)
        Me.UpdateFirmware.Devices = "COMPATIBLE_REPROG"
        Me.UpdateFirmware.Dock = System.Windows.Forms.DockStyle.Top
        Me.UpdateFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.UpdateFirmware.Header = "ServiceWizard_Firmware"
        Me.UpdateFirmware.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.UpdateFirmware.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Reprogramming
        Me.UpdateFirmware.Location = New System.Drawing.Point(412, 4)
        Me.UpdateFirmware.Margin = New System.Windows.Forms.Padding(4)
        Me.UpdateFirmware.MaximumSize = New System.Drawing.Size(400, 140)
        Me.UpdateFirmware.MinimumSize = New System.Drawing.Size(400, 140)
        Me.UpdateFirmware.Name = "UpdateFirmware"
        Me.UpdateFirmware.ProcessType = Crowcon.Controls.pgServicing.ProcessType.Firmware
        Me.UpdateFirmware.Size = New System.Drawing.Size(400, 140)
        Me.UpdateFirmware.TabIndex = 9
        '
        'CalibrateTool
        '
        Me.CalibrateTool.AutoSize = True
        Me.CalibrateTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CalibrateTool.ButtonImage = CType(resources.GetObject("CalibrateTool.ButtonImage"), System.Drawing.Image)
        Me.CalibrateTool.Devices = "COMPATIBLE_ALLDEVICES"
        Me.CalibrateTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.CalibrateTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CalibrateTool.Header = "ServiceWizard_PerformCal"
        Me.CalibrateTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.CalibrateTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.CalibrateTool.Location = New System.Drawing.Point(4, 152)
        Me.CalibrateTool.Margin = New System.Windows.Forms.Padding(4)
        Me.CalibrateTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.CalibrateTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.CalibrateTool.Name = "CalibrateTool"
        Me.CalibrateTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.Calibration
        Me.CalibrateTool.Size = New System.Drawing.Size(400, 140)
        Me.CalibrateTool.TabIndex = 2
        '
        'ReplaceSensorTool
        '
        Me.ReplaceSensorTool.AutoSize = True
        Me.ReplaceSensorTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReplaceSensorTool.ButtonImage = CType(resources.GetObject("ReplaceSensorTool.ButtonImage"), System.Drawing.Image)
        Me.ReplaceSensorTool.Devices = "COMPATIBLE_ALLDEVICES"
        Me.ReplaceSensorTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReplaceSensorTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ReplaceSensorTool.Header = "ServiceWizard_ReplaceSensor"
        Me.ReplaceSensorTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.ReplaceSensorTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Reprogramming
        Me.ReplaceSensorTool.Location = New System.Drawing.Point(412, 152)
        Me.ReplaceSensorTool.Margin = New System.Windows.Forms.Padding(4)
        Me.ReplaceSensorTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.ReplaceSensorTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.ReplaceSensorTool.Name = "ReplaceSensorTool"
        Me.ReplaceSensorTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.SensorSwap
        Me.ReplaceSensorTool.Size = New System.Drawing.Size(400, 140)
        Me.ReplaceSensorTool.TabIndex = 5
        '
        'NewSensorTool
        '
        Me.NewSensorTool.AutoSize = True
        Me.NewSensorTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.NewSensorTool.ButtonImage = CType(resources.GetObject("NewSensorTool.ButtonImage"), System.Drawing.Image)
        Me.NewSensorTool.Devices = "COMPATIBLE_ALLDEVICES"
        Me.NewSensorTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.NewSensorTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.NewSensorTool.Header = "ServiceWizard_AddSensor"
        Me.NewSensorTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.NewSensorTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Reprogramming
        Me.NewSensorTool.Location = New System.Drawing.Point(4, 300)
        Me.NewSensorTool.Margin = New System.Windows.Forms.Padding(4)
        Me.NewSensorTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.NewSensorTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.NewSensorTool.Name = "NewSensorTool"
        Me.NewSensorTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.AddSensor
        Me.NewSensorTool.Size = New System.Drawing.Size(400, 140)
        Me.NewSensorTool.TabIndex = 3
        '
        'RemoveSensorTool
        '
        Me.RemoveSensorTool.AutoSize = True
        Me.RemoveSensorTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.RemoveSensorTool.ButtonImage = CType(resources.GetObject("RemoveSensorTool.ButtonImage"), System.Drawing.Image)
        Me.RemoveSensorTool.Devices = "COMPATIBLE_ALLDEVICES"
        Me.RemoveSensorTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.RemoveSensorTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.RemoveSensorTool.Header = "ServiceWizard_RemoveSensor"
        Me.RemoveSensorTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.RemoveSensorTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Reprogramming
        Me.RemoveSensorTool.Location = New System.Drawing.Point(412, 300)
        Me.RemoveSensorTool.Margin = New System.Windows.Forms.Padding(4)
        Me.RemoveSensorTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.RemoveSensorTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.RemoveSensorTool.Name = "RemoveSensorTool"
        Me.RemoveSensorTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.RemoveSensor
        Me.RemoveSensorTool.Size = New System.Drawing.Size(400, 140)
        Me.RemoveSensorTool.TabIndex = 4
        '
        'ReplaceHarmonyMainBoardTool
        '
        Me.ReplaceHarmonyMainBoardTool.AutoSize = True
        Me.ReplaceHarmonyMainBoardTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReplaceHarmonyMainBoardTool.ButtonImage = CType(resources.GetObject("ReplaceHarmonyMainBoardTool.ButtonImage"), System.Drawing.Image)
        Me.ReplaceHarmonyMainBoardTool.Devices = "COMPATIBLE_T4GASPRO"
        Me.ReplaceHarmonyMainBoardTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReplaceHarmonyMainBoardTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ReplaceHarmonyMainBoardTool.Header = "ServiceWizard_ReplaceMainBoard"
        Me.ReplaceHarmonyMainBoardTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.ReplaceHarmonyMainBoardTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Reprogramming
        Me.ReplaceHarmonyMainBoardTool.Location = New System.Drawing.Point(4, 448)
        Me.ReplaceHarmonyMainBoardTool.Margin = New System.Windows.Forms.Padding(4)
        Me.ReplaceHarmonyMainBoardTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.ReplaceHarmonyMainBoardTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.ReplaceHarmonyMainBoardTool.Name = "ReplaceHarmonyMainBoardTool"
        Me.ReplaceHarmonyMainBoardTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.HarmonyMainboard
        Me.ReplaceHarmonyMainBoardTool.Size = New System.Drawing.Size(400, 140)
        Me.ReplaceHarmonyMainBoardTool.TabIndex = 7
        '
        'ReplaceT4SensorBoardTool
        '
        Me.ReplaceT4SensorBoardTool.AutoSize = True
        Me.ReplaceT4SensorBoardTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReplaceT4SensorBoardTool.ButtonImage = CType(resources.GetObject("ReplaceT4SensorBoardTool.ButtonImage"), System.Drawing.Image)
        Me.ReplaceT4SensorBoardTool.Devices = "COMPATIBLE_T4"
        Me.ReplaceT4SensorBoardTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReplaceT4SensorBoardTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ReplaceT4SensorBoardTool.Header = "ServiceWizard_ReplaceSensorBoard"
        Me.ReplaceT4SensorBoardTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.ReplaceT4SensorBoardTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Reprogramming
        Me.ReplaceT4SensorBoardTool.Location = New System.Drawing.Point(412, 448)
        Me.ReplaceT4SensorBoardTool.Margin = New System.Windows.Forms.Padding(4)
        Me.ReplaceT4SensorBoardTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.ReplaceT4SensorBoardTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.ReplaceT4SensorBoardTool.Name = "ReplaceT4SensorBoardTool"
        Me.ReplaceT4SensorBoardTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.SensorBoard
        Me.ReplaceT4SensorBoardTool.Size = New System.Drawing.Size(400, 140)
        Me.ReplaceT4SensorBoardTool.TabIndex = 6
        '
        'GasProBatteryCal
        '
        Me.GasProBatteryCal.AutoSize = True
        Me.GasProBatteryCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GasProBatteryCal.ButtonImage = CType(resources.GetObject("GasProBatteryCal.ButtonImage"), System.Drawing.Image)
        Me.GasProBatteryCal.Devices = "COMPATIBLE_GASPRO"
        Me.GasProBatteryCal.Dock = System.Windows.Forms.DockStyle.Top
        Me.GasProBatteryCal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GasProBatteryCal.Header = "ServiceWizard_GasProBattery"
        Me.GasProBatteryCal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.GasProBatteryCal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Reprogramming
        Me.GasProBatteryCal.Location = New System.Drawing.Point(4, 596)
        Me.GasProBatteryCal.Margin = New System.Windows.Forms.Padding(4)
        Me.GasProBatteryCal.MaximumSize = New System.Drawing.Size(400, 140)
        Me.GasProBatteryCal.MinimumSize = New System.Drawing.Size(400, 140)
        Me.GasProBatteryCal.Name = "GasProBatteryCal"
        Me.GasProBatteryCal.ProcessType = Crowcon.Controls.pgServicing.ProcessType.GasProBatteryCal
        Me.GasProBatteryCal.Size = New System.Drawing.Size(400, 140)
        Me.GasProBatteryCal.TabIndex = 10
        '
        'GasProPumpCal
        '
        Me.GasProPumpCal.AutoSize = True
        Me.GasProPumpCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GasProPumpCal.ButtonImage = CType(resources.GetObject("GasProPumpCal.ButtonImage"), System.Drawing.Image)
        Me.GasProPumpCal.Devices = "COMPATIBLE_GASPRO"
        Me.GasProPumpCal.Dock = System.Windows.Forms.DockStyle.Top
        Me.GasProPumpCal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GasProPumpCal.Header = "ServiceWizard_GasProPump"
        Me.GasProPumpCal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.GasProPumpCal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.GasProPumpCal.Location = New System.Drawing.Point(412, 596)
        Me.GasProPumpCal.Margin = New System.Windows.Forms.Padding(4)
        Me.GasProPumpCal.MaximumSize = New System.Drawing.Size(400, 140)
        Me.GasProPumpCal.MinimumSize = New System.Drawing.Size(400, 140)
        Me.GasProPumpCal.Name = "GasProPumpCal"
        Me.GasProPumpCal.ProcessType = Crowcon.Controls.pgServicing.ProcessType.GasProPumpCal
        Me.GasProPumpCal.Size = New System.Drawing.Size(400, 140)
        Me.GasProPumpCal.TabIndex = 11
        '
        'pgServiceHome
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.scrContent)
        Me.Controls.Add(Me.flpTools)
        Me.Name = "pgServiceHome"
        Me.Size = New System.Drawing.Size(923, 957)
        Me.flpTools.ResumeLayout(False)
        Me.flpTools.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents CalibrateTool As Crowcon.Controls.srvItem
    Friend WithEvents NewSensorTool As Crowcon.Controls.srvItem
    Friend WithEvents RemoveSensorTool As Crowcon.Controls.srvItem
    Friend WithEvents ReplaceSensorTool As Crowcon.Controls.srvItem
    Friend WithEvents ReplaceT4SensorBoardTool As Crowcon.Controls.srvItem
    Friend WithEvents ReplaceHarmonyMainBoardTool As Crowcon.Controls.srvItem
    Friend WithEvents scrContent As Crowcon.Controls.ScrollBar
    Friend WithEvents srvHistory As Crowcon.Controls.srvItem
    Friend WithEvents UpdateFirmware As Crowcon.Controls.srvItem
    Friend WithEvents GasProPumpCal As Crowcon.Controls.srvItem
    Friend WithEvents GasProBatteryCal As Crowcon.Controls.srvItem
    Friend WithEvents flpTools As Crowcon.Controls.FlowLayoutPanel
End Class
