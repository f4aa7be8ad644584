' Fills a summary page with one Tetra channel's settings: name, range, alarm levels with direction
' arrows, calibration and bump due dates, and time-weighted averages. InitPanel is the entry
' point; it calls Init to set the serial labels' visibility, then fills the labels from the
' channel. Highlight reads and writes pnlSensor's highlight.
Imports Renriren.Device
Imports Renriren.Controls

Partial Public Class sumChannelTetra
    Inherits Renriren.Controls.Page
    Private IsInit As Boolean = False
    Public Property SensorProc As Processing = Nothing

    Public Property Highlight As Boolean
        Get
            Return pnlSensor.Highlight
        End Get
        Set(value As Boolean)
            pnlSensor.Highlight = value
        End Set
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.DoubleBuffered = True
        InitCtrl(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub InitCtrl(ctrl As Control)
        For Each ct As Control In ctrl.Controls
            InitCtrl(ct)
        Next
    End Sub
    Public Sub Init()
        ' The serial row shows only for a real Tetra device, not a virtual one.
        lblSerialVal.Visible = (Device.Type = DeviceType.Tetra And Not Device.IsVirtual)
        lblSerial.Visible = (Device.Type = DeviceType.Tetra And Not Device.IsVirtual)

    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1303")> _
    Public Sub InitPanel(chan As TetraChannel)
        Init()

        InitStrings()
        ' A null channel or a SensorID of zero or less hides the whole page and leaves its labels
        ' as they were.
        If Not chan Is Nothing AndAlso chan.SensorID > 0 Then
            Visible = True
            ' For example, RequiredDP 2 gives "N2", so a range of 20 prints as "0 - 20.00"
            ' followed by the units.
            Dim ResFormatStr As String = "N" & chan.RequiredDP.ToString

            ' Alarm type 0 gets a down arrow; any other value gets an up arrow.
            Dim a1sym As String = If(chan.Alarm1Type = 0, "▼", "▲")
            Dim a2sym As String = If(chan.Alarm2Type = 0, "▼", "▲")
            ' Only sensor types 2 and 5 set ppm, which decides below whether the TWA rows show.
            Dim ppm As Boolean = chan.SensorType = 2 Or chan.SensorType = 5
            Dim units As String = chan.Units

            lblHeader.Text = chan.Name
            lblSerialVal.Text = chan.SerialNumber
            lblLine1.Text = "0 - " & chan.Range.ToString(ResFormatStr) & " " & units
            lblLine2.Text = chan.Alarm1Level.ToString(ResFormatStr) & " " & units & " " & a1sym
            lblLine3.Text = chan.Alarm2Level.ToString(ResFormatStr) & " " & units & " " & a2sym
            lblLine6.Text = chan.STWA.ToString(ResFormatStr) & " " & units
            lblLine7.Text = chan.LTWA.ToString(ResFormatStr) & " " & units

            ' When the serial row is visible, this replaces the serial number set above with the
            ' first calibration date.
            If lblSerialVal.Visible Then lblSerialVal.Text = AppGlobals.CalcDate(chan.FirstCalDate).ToString("dd/MMM/yyyy")

            ' Values from 0 to Integer.MaxValue become a date, shown in the error colour once it
            ' is today or earlier; any other value shows "Unknown" in the error colour.
            If chan.CalDueDate <= Integer.MaxValue And chan.CalDueDate >= 0 Then
                lblLine4.Text = AppGlobals.CalcDate(chan.CalDueDate).ToString("dd/MMM/yyyy")
                lblLine4.ForeColor = If(AppGlobals.CalcDate(chan.CalDueDate).Date <= Today, ActiveColourTheme.ErrorText, ActiveColourTheme.ForeGround)
            Else
                lblLine4.Text = LoadStr("Unknown")
                lblLine4.ForeColor = ActiveColourTheme.ErrorText
            End If

            If chan.BumpDueDate <= Integer.MaxValue And chan.BumpDueDate >= 0 Then
                lblLine5.Text = AppGlobals.CalcDate(chan.BumpDueDate).ToString("dd/MMM/yyyy")
                lblLine5.ForeColor = If(AppGlobals.CalcDate(chan.BumpDueDate).Date <= Today, ActiveColourTheme.ErrorText, ActiveColourTheme.ForeGround)
            Else
                lblLine5.Text = LoadStr("Unknown")
                lblLine5.ForeColor = ActiveColourTheme.ErrorText
            End If

            ' Virtual devices hide both due-date rows.
            lblCal.Visible = Not Device.IsVirtual
            lblBump.Visible = Not Device.IsVirtual
            lblLine4.Visible = Not Device.IsVirtual
            lblLine5.Visible = Not Device.IsVirtual

            ' A TWA row shows only for a ppm sensor with a value above zero.
            lblSTWA.Visible = chan.STWA > 0 And ppm
            lblLTWA.Visible = chan.LTWA > 0 And ppm

            lblLine6.Visible = chan.STWA > 0 And ppm
            lblLine7.Visible = chan.LTWA > 0 And ppm
        Else
            Visible = False
        End If

    End Sub


End Class
