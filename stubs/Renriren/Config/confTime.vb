' Stand-in for the framework's confTime: the configuration section that sets the instrument's clock.
Namespace Renriren.Controls
    Public Class confTime
        Inherits ConfigSection

        Public ReadOnly chkPCTime As New CheckBox With {.Identifier = "SyncWithPC", .AutoSize = True, .Name = "chkPCTime"}
        Public ReadOnly dtpDateTime As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy HH:mm:ss", .Width = 200, .Name = "dtpDateTime"}

        Public Sub New()
            Dim flow As New System.Windows.Forms.FlowLayoutPanel With {.Dock = DockStyle.Fill, .Padding = New Padding(4)}
            Padding = New Padding(HeaderWidth, 0, 0, 0)
            flow.Controls.AddRange({chkPCTime, dtpDateTime})
            Controls.Add(flow)
            AddHandler chkPCTime.CheckedChanged, Sub() dtpDateTime.Enabled = Not chkPCTime.Checked
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            InitStrings()
            chkPCTime.InitValue(False, False)
            dtpDateTime.InitValue(Now, Now)
        End Sub

        ''' <summary>The time to set: the PC's clock when ticked, else the time picked.</summary>
        Public Function GetDateTime() As Date
            Return If(chkPCTime.Checked, Now, dtpDateTime.Value)
        End Function
    End Class
End Namespace
