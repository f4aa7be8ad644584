' Shows a summary card for one Harmony sensor channel: a header with an optional type suffix, the
' range, both alarm levels with direction arrows, the calibration and bump due dates, and short
' and long time-weighted averages. InitPanel fills every label from the channel and hides the
' whole card when there is no channel or its SensorID is not positive. Which rows are visible
' depends on whether the Device is a PP2Plus, virtual or clandestine. Pointer enter and leave
' anywhere on the card toggle the pnlSensor highlight, the hand cursor and SensorProc.DontDraw.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.Harmony

Public Class sumChannel
  Inherits Page

  Private IsInit As Boolean = False
  Public Property SensorProc As Processing = Nothing

  Public Sub New()
    Me.InitializeComponent()
    DoubleBuffered = True
    InitCtrl(Me)
  End Sub

  ''' <summary>
  ''' Recurses first and then attaches the handlers, so the card and every nested control fire the
  ''' same enter and leave handlers and the highlight holds while the pointer is over child labels.
  ''' </summary>
  Private Sub InitCtrl(ctrl As Control)
    For Each cont As Control In ctrl.Controls
      InitCtrl(cont)
    Next
    AddHandler ctrl.MouseEnter, AddressOf sumChannel_MouseEnter
    AddHandler ctrl.MouseLeave, AddressOf sumChannel_MouseLeave
  End Sub

  ''' <summary>
  ''' The first-calibration row shows only on a PP2Plus that is not virtual; InitPanel later reads
  ''' lblFirstVal.Visible to decide whether to fill in the date.
  ''' </summary>
  Public Sub Init()
    lblFirstVal.Visible = Device.Type = DeviceType.PP2Plus And Not Device.IsVirtual
    lblFirst.Visible = Device.Type = DeviceType.PP2Plus And Not Device.IsVirtual
  End Sub

  Public Sub InitPanel(chan As HarmonyChannel)
    Init()
    InitStrings()
    If chan IsNot Nothing AndAlso chan.SensorID > 0 Then
      ' We need to show the 'Sensor Details' page of the selected sensor
      Visible = True

      Dim Unit As String = AppGlobalsModule.LoadStr(Device.Unit(chan.Index))

      ' Builds a standard numeric format from the channel's decimal places, so RequiredDP 1 gives
      ' "N1" and a range of 25 prints as "25.0".
      Dim DPStr As String = "N" & chan.RequiredDP.ToString
      ' An alarm type of 0 shows a falling arrow; any other value shows a rising arrow.
      Dim AlarmOne As String = If(chan.Alarm1Type = 0, "▼", "▲")
      Dim AlarmTwo As String = If(chan.Alarm2Type = 0, "▼", "▲")
      ' Marks the five bay types whose STWA and LTWA rows may be shown; the check at the end of
      ' the method also needs the values to be above zero.
      Dim TWANow As Boolean = (chan.HarmonyBay.SensorType = BAYTYPE.OTHERTOX Or chan.HarmonyBay.SensorType = BAYTYPE.COMBVOC Or chan.HarmonyBay.SensorType = BAYTYPE.COMBFLAM Or chan.HarmonyBay.SensorType = BAYTYPE.HYDROCARBON Or chan.HarmonyBay.SensorType = BAYTYPE.ISOBUTYLENE)
      Dim TypeString As String = String.Empty
      ' A suffix is added only when the channel's parent is a PP2Plus: FID bays get "Type II", PID
      ' bays "Type I", and other bay types get none.
      If CType(chan.Parent, CommsObject).Type = DeviceType.PP2Plus Then
        Select Case chan.HarmonyBay.SensorType
          Case BAYTYPE.FID
            TypeString = " " & AppGlobalsModule.LoadStr("Type") & " II"
          Case BAYTYPE.PID
            TypeString = " " & AppGlobalsModule.LoadStr("Type") & " I"
        End Select
      End If
      lblHeader.Text = chan.DisplayName & TypeString

      lblLine1.Text = "0 - " & chan.Range.ToString(DPStr) & " " & Unit
      ' CO2 channels get a second range line, fixed at 0 - 100.0 in percent-volume units.
      If chan.HarmonyBay.SensorType = BAYTYPE.CO2 Then lblLine1.Text &= Environment.NewLine & "0 - " & "100.0" & " " & AppGlobalsModule.LoadStr("UnitPercentVol")
      lblLine2.Text = chan.Alarm1Level.ToString(DPStr) & " " & Unit & " " & AlarmOne
      lblLine3.Text = chan.Alarm2Level.ToString(DPStr) & " " & Unit & " " & AlarmTwo
      lblLine6.Text = chan.STWA.ToString(DPStr) & " " & Unit
      lblLine7.Text = chan.LTWA.ToString(DPStr) & " " & Unit

      If lblFirstVal.Visible Then
        lblFirstVal.Text = AppGlobals.CalcDate(chan.FirstCalDate).ToString("dd/MMM/yyyy")
      End If

      ' A due date outside 0 to Integer.MaxValue shows "Unknown" in the error colour; a date on or
      ' before today is also shown in the error colour.
      If chan.CalDueDate <= Integer.MaxValue And chan.CalDueDate >= 0 Then
        lblLine4.Text = AppGlobals.CalcDate(chan.CalDueDate).ToString("dd/MMM/yyyy")
        lblLine4.ForeColor = If(AppGlobals.CalcDate(chan.CalDueDate).Date <= Today, AppGlobalsModule.ActiveColourTheme.ErrorText, AppGlobalsModule.ActiveColourTheme.ForeGround)
      Else
        lblLine4.Text = AppGlobalsModule.LoadStr("Unknown")
        lblLine4.ForeColor = AppGlobalsModule.ActiveColourTheme.ErrorText
      End If

      ' The range check reads BumpDueDate, but the date shown and its colour come from
      ' BumpDueDateTime.
      If chan.BumpDueDate <= Integer.MaxValue And chan.BumpDueDate >= 0 Then
        lblLine5.Text = AppGlobals.CalcDate(chan.BumpDueDateTime).ToString("dd/MMM/yyyy")
        lblLine5.ForeColor = If(AppGlobals.CalcDate(chan.BumpDueDateTime).Date <= Today, AppGlobalsModule.ActiveColourTheme.ErrorText, AppGlobalsModule.ActiveColourTheme.ForeGround)
      Else
        lblLine5.Text = AppGlobalsModule.LoadStr("Unknown")
        lblLine5.ForeColor = AppGlobalsModule.ActiveColourTheme.ErrorText
      End If

      ' If the device is virtual, hide the cal due date.
      lblCal.Visible = Not Device.IsVirtual

      ' If the PID bay is virtual hide the Bump Due.
      ' If the PID bay is clandestine hide the Bump Due.
      lblBump.Visible = Not Device.IsVirtual And Not Device.IsClandestine

      ' The alarm 2 value, like its caption lblA2 below, is hidden on clandestine devices.
      lblLine3.Visible = Not Device.IsClandestine

      ' If the device is virtual, hide the cal due date.
      lblLine4.Visible = Not Device.IsVirtual

      ' If the PID bay is virtual hide the Bump Due.
      ' If the PID bay is clandestine hide the Bump Due.
      lblLine5.Visible = Not Device.IsVirtual And Not Device.IsClandestine

      ' Hide Alarm 2 for Clandestines
      lblA2.Visible = Not Device.IsClandestine

      ' A TWA caption and its value appear only together, when the average is above zero and the
      ' bay type qualifies.
      lblSTWA.Visible = chan.STWA > 0 And TWANow
      lblLTWA.Visible = chan.LTWA > 0 And TWANow
      lblLine6.Visible = chan.STWA > 0 And TWANow
      lblLine7.Visible = chan.LTWA > 0 And TWANow
    Else
      Visible = False
    End If
  End Sub

  ''' <summary>
  ''' Reads and writes pnlSensor directly, so callers share the same highlight state that the mouse
  ''' handlers change.
  ''' </summary>
  Public Property Highlight As Boolean
    Get
      Return pnlSensor.Highlight
    End Get
    Set(value As Boolean)
      pnlSensor.Highlight = value
    End Set
  End Property

  Private Sub sumChannel_MouseEnter(sender As Object, e As EventArgs)
    pnlSensor.Highlight = True
    Cursor = System.Windows.Forms.Cursors.Hand
    ' Drawing is enabled while the pointer is over the card and disabled again on leave; nothing
    ' happens if SensorProc was never assigned.
    If SensorProc IsNot Nothing Then SensorProc.DontDraw = False
  End Sub

  Private Sub sumChannel_MouseLeave(sender As Object, e As EventArgs)
    pnlSensor.Highlight = False
    Cursor = System.Windows.Forms.Cursors.Default
    If SensorProc IsNot Nothing Then SensorProc.DontDraw = True
  End Sub

End Class
