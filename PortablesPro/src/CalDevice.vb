' Draws a device's calibration bay picture that slides sideways and colours each bay to show how
' each channel's calibration is going. Init must run first: it stores the device, picks the
' background and bay layout for the device type, and resets every channel to Idle. SetChannelState
' then maps a channel number to a bay control, or to a dual bay's second half, and sets its
' gradient colours. Slide starts SlideThread moving toward a target offset. Each ThreadUpdated
' event repaints the image at the thread's offset and moves the mute button with it.
Imports Renriren.Controls
Imports Renriren.Device

Public Class CalDevice

    ''' <summary>
    ''' Animation driver shared by Slide, OnPaint and the mute button placement; its ThreadUpdated
    ''' event is handled below.
    ''' </summary>
    Private WithEvents SlideThread As New PositionThread
    Private BackImage As Bitmap = Nothing
    ''' <summary>
    ''' Sidebar control that was active when Init ran; the mute button reads and toggles its muted
    ''' state.
    ''' </summary>
    Private SidebarItem As DeviceControl = Nothing
    Private Device As Device

    ''' <summary>
    ''' The last four members are aliases: Pending equals Busy, Ignore equals Idle, CalibrateSuccess
    ''' equals Pass and ChannelFail equals Fail, so SetChannelState treats each alias exactly like
    ''' the state it equals.
    ''' </summary>
    Public Enum ChannelState
        Idle
        Busy
        Pass
        Fail
        Pending = Busy
        Ignore = Idle
        CalibrateSuccess = Pass
        ChannelFail = Fail
    End Enum

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DoubleBuffered = True
        SlideThread.Control = Me
        ' Starting at -200 places the mute button at x = -190 until the first slide update.
        SlideThread.Val = -200

    End Sub

    ''' <summary>
    ''' Must be called before SetChannelState, because SetChannelState reads Device and relies on
    ''' the dual bay chosen here.
    ''' </summary>
    Public Sub Init(ByVal dev As Device)
        Device = dev
        ' Captures whichever sidebar control is active when Init is called, so this device's
        ' sidebar entry needs to be the active one at that moment.
        SidebarItem = Renriren.Controls.AppGlobals.Sidebar.ActiveControl

        Select Case Device.Type
            Case DeviceType.Harmony
                Dim gasProDevice = DirectCast(Device, GasPro)

                ' One license company type gets its own branded background, and every other type
                ' gets the default image; the same check is made for the T4 branch.
                If LicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.Cynorel Then
                    BackImage = My.Resources.gaspro_cal2_cynorel
                Else
                    BackImage = My.Resources.gaspro_cal2
                End If

                ' PCB version 512 makes bay 2 the dual bay, and any other version makes bay 1 the
                ' dual bay. SetChannelState uses the same test to route channels 2 and 3.
                If CType(gasProDevice, Harmony).HarmonyIdentification.PCBVersion = 512 Then
                    prcBay1.Dual = False
                    prcBay2.Dual = True
                Else
                    prcBay1.Dual = True
                    prcBay2.Dual = False
                End If

                prcBay1.MinimumSize = New Size(32, 32)
                prcBay2.MinimumSize = New Size(32, 32)
                prcBay3.MinimumSize = New Size(32, 32)
                prcBay4.MinimumSize = New Size(32, 32)

                ' Pixel positions on the background image; the two T3 branches set no positions
                ' and keep the designer layout.
                prcBay1.Location = New Point(63, 80)
                prcBay2.Location = New Point(63, 115)
                prcBay3.Location = New Point(102, 115)
                prcBay4.Location = New Point(102, 80)
            Case DeviceType.T4
                If LicenseManager.Company = Renriren.Controls.LicenseManager.CompanyType.Cynorel Then
                    BackImage = My.Resources.T4_cal_cynorel
                Else
                    BackImage = My.Resources.T4_cal
                End If

                prcBay1.MinimumSize = New Size(28, 28)
                prcBay2.MinimumSize = New Size(28, 28)
                prcBay3.MinimumSize = New Size(28, 28)
                prcBay4.MinimumSize = New Size(28, 28)

                prcBay1.Location = New Point(67, 27)
                prcBay2.Location = New Point(102, 27)
                prcBay3.Location = New Point(67, 60)
                prcBay4.Location = New Point(102, 60)

            Case DeviceType.T3
                BackImage = My.Resources.Tetra_Bays

                prcBay1.MinimumSize = New Size(28, 28)
                prcBay2.MinimumSize = New Size(28, 28)
                prcBay3.MinimumSize = New Size(28, 28)
                prcBay4.MinimumSize = New Size(28, 28)

            Case DeviceType.T3v2
                BackImage = My.Resources.Tetra3_Bays

                prcBay1.MinimumSize = New Size(28, 28)
                prcBay2.MinimumSize = New Size(28, 28)
                prcBay3.MinimumSize = New Size(28, 28)
                prcBay4.MinimumSize = New Size(28, 28)

        End Select

        ' Each bay is shrunk to the minimum chosen above, for example 32 x 32 in the Harmony
        ' layout or 28 x 28 in the others.
        prcBay1.Size = prcBay1.MinimumSize
        prcBay2.Size = prcBay2.MinimumSize
        prcBay3.Size = prcBay3.MinimumSize
        prcBay4.Size = prcBay4.MinimumSize

        ' Resets channels 1 to ChannelCount to Idle, which is transparent; SetChannelState skips
        ' any channel number that has no bay for this device type.
        For i = 1 To CType(Device, Portable).ChannelCount
            SetChannelState(i, ChannelState.Idle)
        Next
        Me.Size = BackImage.Size

        btnMute.Image = Renriren.Controls.AppGlobalsModule.DarkImage(If(SidebarItem.Muted, My.Resources.ic_volume_off_black_18dp, My.Resources.ic_volume_up_black_18dp))
        ' The mute button sits 10 px right of the slide offset, matching the placement in
        ' ThreadUpdated.
        btnMute.Location = New Point(SlideThread.Val + 10, 10)
    End Sub

    Public Sub Slide(ByVal bIn As Boolean)
        ' Slides to x = 0 when coming in, or to minus the control's width when going out; for
        ' example, a control 200 px wide slides to -200.
        SlideThread.Update(If(bIn, 0, -Me.Width), True)
    End Sub

    ''' <summary>
    ''' Maps idx, a 1-based channel number, to a bay and paints its gradient; an idx outside the
    ''' device type's range returns with no change.
    ''' </summary>
    Public Sub SetChannelState(ByVal idx As Integer, ByVal state As ChannelState)
        Dim Bay As Processing = Nothing
        Dim bDual = False

        Select Case Device.Type
            Case DeviceType.T4
                Select Case idx
                    Case 1
                        Bay = prcBay1
                    Case 2
                        Bay = prcBay2
                    Case 3
                        Bay = prcBay3
                    Case 4
                        Bay = prcBay4
                    Case Else
                        Exit Sub
                End Select
            ' Five channels share four bays through the dual bay. With PCB 512, channel 2 fills
            ' bay 2's main area and channel 3 its dual area. Otherwise channel 1 fills bay 1's
            ' main area, channel 2 bay 1's dual area and channel 3 bay 2. Channels 4 and 5 go to
            ' bays 3 and 4 in both cases.
            Case DeviceType.Harmony
                Dim bDualPCB = CType(Device, GasPro).HarmonyIdentification.PCBVersion = 512
                Select Case idx
                    Case 1
                        Bay = prcBay1
                    Case 2
                        Bay = If(bDualPCB, prcBay2, prcBay1)
                        bDual = Not bDualPCB
                    Case 3
                        Bay = prcBay2
                        bDual = bDualPCB
                    Case 4
                        Bay = prcBay3
                    Case 5
                        Bay = prcBay4
                    Case Else
                        Exit Sub
                End Select
            Case DeviceType.T3, DeviceType.T3v2
                Select Case idx
                    Case 1
                        Bay = prcBay1
                        Exit Select
                    Case 2
                        Bay = prcBay2
                        Exit Select
                    Case 3
                        Bay = prcBay3
                        Exit Select
                    Case 4
                        Bay = prcBay4
                        Exit Select
                    Case Else
                        Exit Sub
                End Select
        End Select

        ' A dual channel sets only the DualA and DualB colours, so two channels on one bay keep
        ' separate colours.
        If bDual = True Then
            ' Idle clears to transparent, Busy uses the active colour theme, Fail uses reds and
            ' Pass uses greens; a value outside the enum leaves the bay unchanged.
            Select Case state
                Case ChannelState.Idle
                    Bay.GradientColorDualA = Color.Transparent
                    Bay.GradientColorDualB = Color.Transparent
                Case ChannelState.Busy
                    Bay.GradientColorDualA = AppGlobalsModule.ActiveColourTheme.Standard.Top
                    Bay.GradientColorDualB = AppGlobalsModule.ActiveColourTheme.MouseOver.Top
                Case ChannelState.Fail
                    Bay.GradientColorDualA = Color.Firebrick
                    Bay.GradientColorDualB = Color.Crimson
                Case ChannelState.Pass
                    Bay.GradientColorDualA = Color.ForestGreen
                    Bay.GradientColorDualB = Color.DarkGreen
                Case Else
                    Exit Sub
            End Select
        Else
            Select Case state
                Case ChannelState.Idle
                    Bay.GradientColorA = Color.Transparent
                    Bay.GradientColorB = Color.Transparent
                Case ChannelState.Busy
                    Bay.GradientColorA = AppGlobalsModule.ActiveColourTheme.Standard.Top
                    Bay.GradientColorB = AppGlobalsModule.ActiveColourTheme.MouseOver.Top
                Case ChannelState.Fail
                    Bay.GradientColorA = Color.Firebrick
                    Bay.GradientColorB = Color.Crimson
                Case ChannelState.Pass
                    Bay.GradientColorA = Color.ForestGreen
                    Bay.GradientColorB = Color.DarkGreen
                Case Else
                    Exit Sub
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs on each animation step: it repaints so OnPaint draws at the new offset, then keeps the
    ''' mute button 10 px right of that offset.
    ''' </summary>
    Private Sub SlideThread_ThreadUpdated(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles SlideThread.ThreadUpdated

        Me.Refresh()
        btnMute.Location = New Point(SlideThread.Val + 10, 10)
    End Sub

    ''' <summary>
    ''' Draws only the background, at the slide thread's current horizontal offset; nothing is drawn
    ''' until Init sets BackImage.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)

        If BackImage IsNot Nothing Then
            If SlideThread IsNot Nothing Then
                e.Graphics.DrawImage(BackImage, SlideThread.Value, 0, BackImage.Width, BackImage.Height)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles mute on the captured sidebar item, then picks the icon from its new state and passes
    ''' it through DarkImage, as Init does.
    ''' </summary>
    Private Sub btnMute_Click(sender As Object, e As EventArgs) Handles btnMute.Click
        SidebarItem.HandleMute()

        btnMute.Image = Renriren.Controls.AppGlobalsModule.DarkImage(If(SidebarItem.Muted, My.Resources.ic_volume_off_black_18dp, My.Resources.ic_volume_up_black_18dp))
    End Sub

End Class
