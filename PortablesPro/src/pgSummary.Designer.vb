<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgSummary
    Inherits Renriren.Controls.Page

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
        Me.bgwData = New System.ComponentModel.BackgroundWorker()
        Me.pnlDetails = New Renriren.Controls.Panel()
        Me.tlpDetails = New Renriren.Controls.TableLayoutPanel()
        Me.pnlDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 5000
        '
        'pnlDetails
        '
        Me.pnlDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDetails.BackColor = System.Drawing.Color.Transparent
        Me.pnlDetails.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.NotSet
        Me.pnlDetails.BorderBottom = False
        Me.pnlDetails.BorderLeft = False
        Me.pnlDetails.BorderRight = False
        Me.pnlDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDetails.BorderTop = False
        Me.pnlDetails.Controls.Add(Me.tlpDetails)
        Me.pnlDetails.Highlight = False
        Me.pnlDetails.Location = New System.Drawing.Point(10, 10)
        Me.pnlDetails.Margin = New System.Windows.Forms.Padding(10)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(603, 380)
        Me.pnlDetails.TabIndex = 4
        '
        'tlpDetails
        '
        Me.tlpDetails.ColumnCount = 1
        Me.tlpDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpDetails.Location = New System.Drawing.Point(0, 0)
        Me.tlpDetails.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpDetails.Name = "tlpDetails"
        Me.tlpDetails.RowCount = 1
        Me.tlpDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDetails.Size = New System.Drawing.Size(601, 378)
        Me.tlpDetails.TabIndex = 4
        '
        'pgSummary
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.pnlDetails)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "pgSummary"
        Me.Size = New System.Drawing.Size(623, 400)
        Me.pnlDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tmrUpdate As Timer
    Friend WithEvents bgwData As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlDetails As Renriren.Controls.Panel
    Friend WithEvents tlpDetails As Renriren.Controls.TableLayoutPanel
End Class
