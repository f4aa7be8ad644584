Imports Renriren
Imports Renriren.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageComplete
    Inherits Controls.ToolPage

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
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwCal = New System.ComponentModel.BackgroundWorker()
        Me.bgwBump = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.tlpInfo = New Renriren.Controls.TableLayoutPanel()
        Me.tlpCal = New Renriren.Controls.TableLayoutPanel()
        Me.lblCustom = New Renriren.Controls.Label()
        Me.lblCal = New Renriren.Controls.Label()
        Me.dtpCal = New Renriren.Controls.DateTimePicker()
        Me.radDefault = New Renriren.Controls.RadioButton()
        Me.lblDefault = New Renriren.Controls.Label()
        Me.radMaintain = New Renriren.Controls.RadioButton()
        Me.lblMaintain = New Renriren.Controls.Label()
        Me.radCustom = New Renriren.Controls.RadioButton()
        Me.resItem1 = New PortablesPro.ResultItem()
        Me.resItem2 = New PortablesPro.ResultItem()
        Me.resItem3 = New PortablesPro.ResultItem()
        Me.resItem4 = New PortablesPro.ResultItem()
        Me.resItem5 = New PortablesPro.ResultItem()
        Me.tlpButtons = New Renriren.Controls.TableLayoutPanel()
        Me.chkExisting = New Renriren.Controls.CheckBox()
        Me.btnFinish = New Renriren.Controls.Button()
        Me.tlpPage.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        Me.tlpCal.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 2
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.tlpInfo, 0, 1)
        Me.tlpPage.Controls.Add(Me.tlpButtons, 0, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Size = New System.Drawing.Size(767, 350)
        Me.tlpPage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.tlpPage.SetColumnSpan(Me.lblInfo, 2)
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Identifier = "Completed"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Margin = New System.Windows.Forms.Padding(3, 0, 3, 10)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(761, 91)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "[Info]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tlpInfo
        '
        Me.tlpInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpInfo.AutoSize = True
        Me.tlpInfo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpInfo.ColumnCount = 2
        Me.tlpPage.SetColumnSpan(Me.tlpInfo, 2)
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.Controls.Add(Me.tlpCal, 1, 0)
        Me.tlpInfo.Controls.Add(Me.resItem1, 0, 0)
        Me.tlpInfo.Controls.Add(Me.resItem2, 0, 1)
        Me.tlpInfo.Controls.Add(Me.resItem3, 0, 2)
        Me.tlpInfo.Controls.Add(Me.resItem4, 0, 3)
        Me.tlpInfo.Controls.Add(Me.resItem5, 0, 4)
        Me.tlpInfo.Location = New System.Drawing.Point(159, 104)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.RowCount = 5
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.Size = New System.Drawing.Size(448, 141)
        Me.tlpInfo.TabIndex = 11
        '
        'tlpCal
        '
        Me.tlpCal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tlpCal.ColumnCount = 2
        Me.tlpCal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCal.Controls.Add(Me.lblCustom, 1, 3)
        Me.tlpCal.Controls.Add(Me.lblCal, 0, 0)
        Me.tlpCal.Controls.Add(Me.dtpCal, 0, 4)
        Me.tlpCal.Controls.Add(Me.radDefault, 0, 1)
        Me.tlpCal.Controls.Add(Me.radMaintain, 0, 2)
        Me.tlpCal.Controls.Add(Me.radCustom, 0, 3)
        Me.tlpCal.Controls.Add(Me.lblDefault, 1, 1)
        Me.tlpCal.Controls.Add(Me.lblMaintain, 1, 2)
        Me.tlpCal.Location = New System.Drawing.Point(151, 3)
        Me.tlpCal.Name = "tlpCal"
        Me.tlpCal.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.tlpCal.RowCount = 5
        Me.tlpInfo.SetRowSpan(Me.tlpCal, 5)
        Me.tlpCal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpCal.Size = New System.Drawing.Size(294, 135)
        Me.tlpCal.TabIndex = 7
        Me.tlpCal.Visible = False
        '
        'lblCustom
        '
        Me.lblCustom.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCustom.AutoSize = True
        Me.lblCustom.Identifier = "CalDueSet"
        Me.lblCustom.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblCustom.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblCustom.Location = New System.Drawing.Point(39, 87)
        Me.lblCustom.Name = "lblCustom"
        Me.lblCustom.OverrideColor = True
        Me.lblCustom.Prefix = Nothing
        Me.lblCustom.Size = New System.Drawing.Size(57, 15)
        Me.lblCustom.Suffix = Nothing
        Me.lblCustom.TabIndex = 16
        Me.lblCustom.Text = "[Custom]"
        '
        'lblCal
        '
        Me.lblCal.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblCal.AutoSize = True
        Me.tlpCal.SetColumnSpan(Me.lblCal, 2)
        Me.lblCal.Identifier = "CalDueInfo"
        Me.lblCal.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblCal.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblCal.Location = New System.Drawing.Point(29, 10)
        Me.lblCal.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblCal.Name = "lblCal"
        Me.lblCal.OverrideColor = True
        Me.lblCal.Prefix = Nothing
        Me.lblCal.Size = New System.Drawing.Size(250, 30)
        Me.lblCal.Suffix = Nothing
        Me.lblCal.TabIndex = 8
        Me.lblCal.Text = "How would you like to handle calibration due dates?"
        '
        'dtpCal
        '
        Me.dtpCal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tlpCal.SetColumnSpan(Me.dtpCal, 2)
        Me.dtpCal.IsChanged = False
        Me.dtpCal.IsReadOnly = False
        Me.dtpCal.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.dtpCal.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.dtpCal.Location = New System.Drawing.Point(60, 109)
        Me.dtpCal.MaxDate = New Date(2038, 1, 18, 3, 14, 7, 0)
        Me.dtpCal.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpCal.Name = "dtpCal"
        Me.dtpCal.Size = New System.Drawing.Size(189, 23)
        Me.dtpCal.TabIndex = 10
        '
        'radDefault
        '
        Me.radDefault.AutoSize = True
        Me.radDefault.GroupName = "CalDue"
        Me.radDefault.GroupNameLevel = Renriren.Controls.RadioButton.Level.None
        Me.radDefault.Identifier = ""
        Me.radDefault.IsChanged = False
        Me.radDefault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.radDefault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.radDefault.Location = New System.Drawing.Point(18, 44)
        Me.radDefault.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radDefault.Name = "radDefault"
        Me.radDefault.PartnerLabel = Me.lblDefault
        Me.radDefault.Prefix = Nothing
        Me.radDefault.Size = New System.Drawing.Size(15, 14)
        Me.radDefault.Suffix = Nothing
        Me.radDefault.TabIndex = 11
        Me.radDefault.UseVisualStyleBackColor = True
        '
        'lblDefault
        '
        Me.lblDefault.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDefault.AutoSize = True
        Me.lblDefault.Identifier = "CalDueDefault"
        Me.lblDefault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblDefault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDefault.Location = New System.Drawing.Point(39, 43)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.OverrideColor = True
        Me.lblDefault.Prefix = Nothing
        Me.lblDefault.Size = New System.Drawing.Size(53, 15)
        Me.lblDefault.Suffix = Nothing
        Me.lblDefault.TabIndex = 14
        Me.lblDefault.Text = "[Default]"
        '
        'radMaintain
        '
        Me.radMaintain.AutoSize = True
        Me.radMaintain.GroupName = "CalDue"
        Me.radMaintain.GroupNameLevel = Renriren.Controls.RadioButton.Level.None
        Me.radMaintain.Identifier = ""
        Me.radMaintain.IsChanged = False
        Me.radMaintain.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.radMaintain.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.radMaintain.Location = New System.Drawing.Point(18, 66)
        Me.radMaintain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radMaintain.Name = "radMaintain"
        Me.radMaintain.PartnerLabel = Me.lblMaintain
        Me.radMaintain.Prefix = Nothing
        Me.radMaintain.Size = New System.Drawing.Size(15, 14)
        Me.radMaintain.Suffix = Nothing
        Me.radMaintain.TabIndex = 12
        Me.radMaintain.UseVisualStyleBackColor = True
        '
        'lblMaintain
        '
        Me.lblMaintain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMaintain.AutoSize = True
        Me.lblMaintain.Identifier = "CalDueMaintain"
        Me.lblMaintain.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblMaintain.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblMaintain.Location = New System.Drawing.Point(39, 65)
        Me.lblMaintain.Name = "lblMaintain"
        Me.lblMaintain.OverrideColor = True
        Me.lblMaintain.Prefix = Nothing
        Me.lblMaintain.Size = New System.Drawing.Size(62, 15)
        Me.lblMaintain.Suffix = Nothing
        Me.lblMaintain.TabIndex = 15
        Me.lblMaintain.Text = "[Maintain]"
        '
        'radCustom
        '
        Me.radCustom.AutoSize = True
        Me.radCustom.GroupName = "CalDue"
        Me.radCustom.GroupNameLevel = Renriren.Controls.RadioButton.Level.None
        Me.radCustom.Identifier = ""
        Me.radCustom.IsChanged = False
        Me.radCustom.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.radCustom.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.radCustom.Location = New System.Drawing.Point(18, 88)
        Me.radCustom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radCustom.Name = "radCustom"
        Me.radCustom.PartnerLabel = Me.lblCustom
        Me.radCustom.Prefix = Nothing
        Me.radCustom.Size = New System.Drawing.Size(15, 14)
        Me.radCustom.Suffix = Nothing
        Me.radCustom.TabIndex = 13
        Me.radCustom.UseVisualStyleBackColor = True
        '
        'resItem1
        '
        Me.resItem1.AutoSize = True
        Me.resItem1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.resItem1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.resItem1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.resItem1.GasName = "[Name]"
        Me.resItem1.Location = New System.Drawing.Point(3, 3)
        Me.resItem1.MaximumSize = New System.Drawing.Size(360, 25)
        Me.resItem1.Name = "resItem1"
        Me.resItem1.Result = "[Result]"
        Me.resItem1.Size = New System.Drawing.Size(142, 21)
        Me.resItem1.Success = False
        Me.resItem1.TabIndex = 2
        '
        'resItem2
        '
        Me.resItem2.AutoSize = True
        Me.resItem2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.resItem2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.resItem2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.resItem2.GasName = "[Name]"
        Me.resItem2.Location = New System.Drawing.Point(3, 30)
        Me.resItem2.MaximumSize = New System.Drawing.Size(360, 25)
        Me.resItem2.Name = "resItem2"
        Me.resItem2.Result = "[Result]"
        Me.resItem2.Size = New System.Drawing.Size(142, 21)
        Me.resItem2.Success = False
        Me.resItem2.TabIndex = 3
        '
        'resItem3
        '
        Me.resItem3.AutoSize = True
        Me.resItem3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.resItem3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.resItem3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.resItem3.GasName = "[Name]"
        Me.resItem3.Location = New System.Drawing.Point(3, 57)
        Me.resItem3.MaximumSize = New System.Drawing.Size(360, 25)
        Me.resItem3.Name = "resItem3"
        Me.resItem3.Result = "[Result]"
        Me.resItem3.Size = New System.Drawing.Size(142, 21)
        Me.resItem3.Success = False
        Me.resItem3.TabIndex = 4
        '
        'resItem4
        '
        Me.resItem4.AutoSize = True
        Me.resItem4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.resItem4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.resItem4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.resItem4.GasName = "[Name]"
        Me.resItem4.Location = New System.Drawing.Point(3, 84)
        Me.resItem4.MaximumSize = New System.Drawing.Size(360, 25)
        Me.resItem4.Name = "resItem4"
        Me.resItem4.Result = "[Result]"
        Me.resItem4.Size = New System.Drawing.Size(142, 21)
        Me.resItem4.Success = False
        Me.resItem4.TabIndex = 5
        '
        'resItem5
        '
        Me.resItem5.AutoSize = True
        Me.resItem5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.resItem5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.resItem5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.resItem5.GasName = "[Name]"
        Me.resItem5.Location = New System.Drawing.Point(3, 111)
        Me.resItem5.MaximumSize = New System.Drawing.Size(360, 25)
        Me.resItem5.Name = "resItem5"
        Me.resItem5.Result = "[Result]"
        Me.resItem5.Size = New System.Drawing.Size(142, 25)
        Me.resItem5.Success = False
        Me.resItem5.TabIndex = 6
        '
        'tlpButtons
        '
        Me.tlpButtons.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.ColumnCount = 2
        Me.tlpPage.SetColumnSpan(Me.tlpButtons, 2)
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.Controls.Add(Me.chkExisting, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnFinish, 1, 0)
        Me.tlpButtons.Location = New System.Drawing.Point(260, 251)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpButtons.Size = New System.Drawing.Size(246, 35)
        Me.tlpButtons.TabIndex = 12
        '
        'chkExisting
        '
        Me.chkExisting.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkExisting.AutoSize = True
        Me.chkExisting.Identifier = "RetrieveLatestCalibrations"
        Me.chkExisting.IsChanged = False
        Me.chkExisting.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.chkExisting.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkExisting.Location = New System.Drawing.Point(3, 8)
        Me.chkExisting.Name = "chkExisting"
        Me.chkExisting.PartnerLabel = Nothing
        Me.chkExisting.Prefix = Nothing
        Me.chkExisting.Size = New System.Drawing.Size(107, 19)
        Me.chkExisting.Suffix = Nothing
        Me.chkExisting.TabIndex = 8
        Me.chkExisting.Text = "[RetrieveLatest]"
        Me.chkExisting.UseVisualStyleBackColor = True
        Me.chkExisting.WordWrap = False
        '
        'btnFinish
        '
        Me.btnFinish.AutosizeWidthOnText = False
        Me.btnFinish.BackColor = System.Drawing.Color.Transparent
        Me.btnFinish.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFinish.Flash = False
        Me.btnFinish.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnFinish.Identifier = "Finish"
        Me.btnFinish.Image = Nothing
        Me.btnFinish.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.btnFinish.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnFinish.Location = New System.Drawing.Point(116, 3)
        Me.btnFinish.MenuStyle = False
        Me.btnFinish.MinimumAutosizeWidth = 20
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.PadAutosizeWidth = 5
        Me.btnFinish.Prefix = Nothing
        Me.btnFinish.Selected = False
        Me.btnFinish.Size = New System.Drawing.Size(127, 29)
        Me.btnFinish.Suffix = Nothing
        Me.btnFinish.TabIndex = 0
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolPageComplete
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ToolPageComplete"
        Me.Size = New System.Drawing.Size(767, 350)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        Me.tlpCal.ResumeLayout(False)
        Me.tlpCal.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.tlpButtons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpPage As TableLayoutPanel
    Friend WithEvents btnFinish As Button
    Friend WithEvents lblInfo As Label
    Friend WithEvents resItem1 As ResultItem
    Friend WithEvents resItem2 As ResultItem
    Friend WithEvents resItem3 As ResultItem
    Friend WithEvents resItem4 As ResultItem
    Friend WithEvents resItem5 As ResultItem
    Friend WithEvents lblCal As Label
    Friend WithEvents dtpCal As DateTimePicker
    Friend WithEvents bgwCal As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpInfo As TableLayoutPanel
    Friend WithEvents tlpCal As TableLayoutPanel
    Friend WithEvents radDefault As RadioButton
    Friend WithEvents radMaintain As RadioButton
    Friend WithEvents radCustom As RadioButton
    Friend WithEvents bgwBump As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpButtons As TableLayoutPanel
    Friend WithEvents lblCustom As Label
    Friend WithEvents lblDefault As Label
    Friend WithEvents lblMaintain As Label
    Friend WithEvents chkExisting As CheckBox
End Class
