<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageProg
    Inherits Crowcon.Controls.ToolPage

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Me.bgwProgress = New System.ComponentModel.BackgroundWorker()
        Me.tlpCalSetup = New Crowcon.Controls.TableLayoutPanel()
        Me.progChan1 = New PortablesPro.ProgItem()
        Me.progChan2 = New PortablesPro.ProgItem()
        Me.progChan3 = New PortablesPro.ProgItem()
        Me.progChan4 = New PortablesPro.ProgItem()
        Me.progChan5 = New PortablesPro.ProgItem()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.tlpCalSetup.SuspendLayout()
        Me.SuspendLayout()
        '
        'bgwProgress
        '
        Me.bgwProgress.WorkerReportsProgress = True
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 2
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpCalSetup.Controls.Add(Me.progChan1, 0, 1)
        Me.tlpCalSetup.Controls.Add(Me.progChan2, 0, 2)
        Me.tlpCalSetup.Controls.Add(Me.progChan3, 0, 3)
        Me.tlpCalSetup.Controls.Add(Me.progChan4, 0, 4)
        Me.tlpCalSetup.Controls.Add(Me.progChan5, 0, 5)
        Me.tlpCalSetup.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 7
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.TabIndex = 2
        '
        'progChan1
        '
        Me.progChan1.AutoSize = True
        Me.progChan1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.progChan1.Continuous = False
        Me.progChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progChan1.GasName = "[Name]"
        Me.progChan1.Location = New System.Drawing.Point(3, 80)
        Me.progChan1.Name = "progChan1"
        Me.progChan1.Size = New System.Drawing.Size(711, 33)
        Me.progChan1.TabIndex = 9
        Me.progChan1.Visible = False
        '
        'progChan2
        '
        Me.progChan2.AutoSize = True
        Me.progChan2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.progChan2.Continuous = False
        Me.progChan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progChan2.GasName = "[Name]"
        Me.progChan2.Location = New System.Drawing.Point(3, 119)
        Me.progChan2.Name = "progChan2"
        Me.progChan2.Size = New System.Drawing.Size(711, 33)
        Me.progChan2.TabIndex = 10
        Me.progChan2.Visible = False
        '
        'progChan3
        '
        Me.progChan3.AutoSize = True
        Me.progChan3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.progChan3.Continuous = False
        Me.progChan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progChan3.GasName = "[Name]"
        Me.progChan3.Location = New System.Drawing.Point(3, 158)
        Me.progChan3.Name = "progChan3"
        Me.progChan3.Size = New System.Drawing.Size(711, 33)
        Me.progChan3.TabIndex = 11
        Me.progChan3.Visible = False
        '
        'progChan4
        '
        Me.progChan4.AutoSize = True
        Me.progChan4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.progChan4.Continuous = False
        Me.progChan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progChan4.GasName = "[Name]"
        Me.progChan4.Location = New System.Drawing.Point(3, 197)
        Me.progChan4.Name = "progChan4"
        Me.progChan4.Size = New System.Drawing.Size(711, 33)
        Me.progChan4.TabIndex = 12
        Me.progChan4.Visible = False
        '
        'progChan5
        '
        Me.progChan5.AutoSize = True
        Me.progChan5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.progChan5.Continuous = False
        Me.progChan5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progChan5.GasName = "[Name]"
        Me.progChan5.Location = New System.Drawing.Point(3, 236)
        Me.progChan5.Name = "progChan5"
        Me.progChan5.Size = New System.Drawing.Size(711, 33)
        Me.progChan5.TabIndex = 13
        Me.progChan5.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.STD
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.BASIC
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(711, 77)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 8
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ToolPageProg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ToolPageProg"
        Me.Size = New System.Drawing.Size(767, 350)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpCalSetup As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents bgwProgress As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents progChan1 As ProgItem
    Friend WithEvents progChan2 As ProgItem
    Friend WithEvents progChan3 As ProgItem
    Friend WithEvents progChan4 As ProgItem
    Friend WithEvents progChan5 As ProgItem
End Class
