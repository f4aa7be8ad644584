''' <summary>
''' Shows a summary page for a GasPro device. It maps the device's harmony channels onto five bay
''' panels according to the control board version, links each sensor graphic to the panels that use
''' it for hover highlighting, and re-reads identification data on a background worker. On the first
''' Init, PerformInit runs directly. On later calls the refresh button is disabled, the device image
''' is greyed and GetIDData runs in the background, then RunWorkerCompleted restores the image and
''' calls PerformInit again. The state shared across these steps is the First flag, the normal and
''' greyed device image pair, and the cached background bitmap.
''' </summary>
Public Class sumGasPro
    Inherits Renriren.Controls.Page

    Private ReadOnly Property GasPro As Renriren.Device.GasPro
        Get
            ' If Device is Nothing, CType returns Nothing, which PerformInit tests for. A Device
            ' of any other type throws InvalidCastException.
            Return CType(Device, Renriren.Device.GasPro)
        End Get

    End Property

    Public Sub New()
        InitializeComponent()
        ' Init reads this flag to choose between an immediate PerformInit and a background
        ' refresh, then clears it.
        First = True
    End Sub

    Public Overrides Sub Init()
        cmuSerial.Renderer = New Renriren.Controls.RenrirenRenderer

        MyBase.Init()

        If LicenseManager.Company = LicenseManager.CompanyType.CynorelPro Then
            Me.pnlDevice.BackgroundImage = My.Resources.gaspro_bays4_cynorel
        Else
            Me.pnlDevice.BackgroundImage = My.Resources.gaspro_bays4
        End If


        cmiCopy.ForeColor = ActiveColourTheme.ForeGround
        cmiCopy.Image = Renriren.Controls.DarkImage(My.Resources.ic_content_copy_black_18dp)
        cmiCopy.Text = LoadStr("Copy")


        ' Disposes the images from an earlier Init before the pair is rebuilt from the background
        ' image that was just chosen.
        If DeviceImage IsNot Nothing Then DeviceImage.Dispose()
        If DeviceImageDisabled IsNot Nothing Then DeviceImageDisabled.Dispose()
        DeviceImage = pnlDevice.BackgroundImage
        ' Greyscale copy that is shown on pnlDevice while a refresh is running.
        DeviceImageDisabled = Renriren.Controls.AppGlobals.GreyScaleImage(DeviceImage)

        ' Later calls re-read ID data first, and PerformInit then runs from RunWorkerCompleted.
        ' The IsBusy check avoids starting the worker a second time, which BackgroundWorker
        ' rejects with InvalidOperationException.
        If Not First Then
            btnRefresh.Enabled = False

            If bgwRefresh.IsBusy = False Then
                Me.pnlDevice.BackgroundImage = DeviceImageDisabled
                bgwRefresh.RunWorkerAsync()
            End If

        Else
            PerformInit()

        End If

        ' These panel Init calls run on every Init, so after the first call they run before the
        ' background refresh has finished.
        Me.pnlBay11.Init()
        Me.pnlBay21.Init()
        Me.pnlDual.Init()
        Me.pnlBay3.Init()
        Me.pnlBay4.Init()

        First = False

    End Sub

    ''' <summary>
    ''' Each channel variable stays Nothing unless the board version assigns it. A board version
    ''' that neither Case lists leaves all six empty, and every panel is then initialised with
    ''' Nothing.
    ''' </summary>
    Private Sub PerformInit()
        Dim hc1 As Renriren.Device.HarmonyChannel = Nothing
        Dim hc2 As Renriren.Device.HarmonyChannel = Nothing
        Dim hc3 As Renriren.Device.HarmonyChannel = Nothing
        Dim hc4 As Renriren.Device.HarmonyChannel = Nothing
        Dim hc5 As Renriren.Device.HarmonyChannel = Nothing
        Dim hc6 As Renriren.Device.HarmonyChannel = Nothing

        If Not GasPro Is Nothing Then
            lblGasPro.Text = Renriren.Controls.GetFriendlyName(Device.Type)

            pnlBay11.SetDevice(GasPro)
            pnlDual.SetDevice(GasPro)
            pnlBay21.SetDevice(GasPro)
            pnlBay3.SetDevice(GasPro)
            pnlBay4.SetDevice(GasPro)

            lblSerial.Text = LoadStr(If(Device.IsVirtual, "Configuration", "Serial"))
            lblVersion.Visible = Not Device.IsVirtual
            lblDeviceVersion.Visible = Not Device.IsVirtual
            lblDeviceSerial.Text = Device.Serial
            lblDeviceVersion.Text = Device.Version

            ' On PNUM1187 or PNUM1021_v3 boards, Channels(0) to (4) fill hc1, hc2, hc3, hc5 and
            ' hc6, so hc4 stays Nothing. On PNUM1284, Channels(1) and (2) fill hc3 and hc4, so hc2
            ' stays Nothing.
            Select Case GasPro.HarmonyIdentification.PCBVersion
                Case Renriren.Device.ControlBoardVersion.PNUM1187_Original, Renriren.Device.ControlBoardVersion.PNUM1187_DualChannel, Renriren.Device.ControlBoardVersion.PNUM1021_v3
                    hc1 = GasPro.Channels(0)
                    hc2 = GasPro.Channels(1)
                    hc3 = GasPro.Channels(2)
                    hc5 = GasPro.Channels(3)
                    hc6 = GasPro.Channels(4)

                Case Renriren.Device.ControlBoardVersion.PNUM1284
                    hc1 = GasPro.Channels(0)
                    hc3 = GasPro.Channels(1)
                    hc4 = GasPro.Channels(2)
                    hc5 = GasPro.Channels(3)
                    hc6 = GasPro.Channels(4)

            End Select

            pnlBay11.SensorProc = Me.prcSensor1
            pnlBay21.SensorProc = Me.prcSensor2
            pnlBay3.SensorProc = Me.prcSensor3
            pnlBay4.SensorProc = Me.prcSensor4

            pnlBay11.InitPanel(hc1)
            pnlBay21.InitPanel(hc3)

            ' There are three layouts. With hc2, pnlDual shows it, shares prcSensor1 with bay 1
            ' and gets 30 px below. With hc4, pnlDual shows hc3 beside bay 2's hc4, shares
            ' prcSensor2 and gets 30 px above. Otherwise pnlDual gets Nothing and bay 1 is padded
            ' by 30 px on both sides.
            If Not hc2 Is Nothing Then
                pnlBay11.InitPanel(hc1)
                pnlDual.InitPanel(hc2)
                pnlBay21.InitPanel(hc3)
                pnlDual.SensorProc = prcSensor1
                pnlBay11.Margin = New Padding(3, 0, 3, 0)
                pnlDual.Margin = New Padding(3, 0, 3, 30)

            ElseIf Not hc4 Is Nothing Then
                pnlBay11.InitPanel(hc1)
                pnlDual.InitPanel(hc3)
                pnlBay21.InitPanel(hc4)
                pnlDual.SensorProc = prcSensor2
                pnlBay11.Margin = New Padding(3, 0, 3, 0)
                pnlDual.Margin = New Padding(3, 30, 3, 0)

            Else
                pnlBay11.InitPanel(hc1)
                pnlBay21.InitPanel(hc3)
                pnlDual.InitPanel(Nothing)
                pnlBay11.Margin = New Padding(3, 30, 3, 30)

            End If

            pnlBay3.InitPanel(hc5)
            pnlBay4.InitPanel(hc6)

            Me.btnRefresh.Image = Renriren.Controls.DarkImage(My.Resources.ic_refresh_black_18dp)


        End If

    End Sub

    ''' <summary>
    ''' The background bitmap is picked by company only on the first paint and then cached. It is
    ''' drawn against the bottom edge, so a 200-px image on a 600-px page starts at y=400.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        If LicenseManager.Company = LicenseManager.CompanyType.CynorelPro Then
            If BGImage Is Nothing Then
                BGImage = My.Resources.cynorel_bg
            End If
        ElseIf BGImage Is Nothing Then
            BGImage = My.Resources.gaspro_bg
        End If
        e.Graphics.DrawImage(BGImage, 0, Me.Height - BGImage.Height, BGImage.Width, BGImage.Height)

    End Sub

#Region "Control Highlight"

    ''' <summary>
    ''' Every panel whose SensorProc is the hovered control is highlighted. Because pnlDual can
    ''' share prcSensor1 or prcSensor2, two panels may light up together. The sensor is drawn and
    ''' the hand cursor is shown only when a highlighted panel is visible.
    ''' </summary>
    Private Sub prcSensor_MouseEnter(sender As Object, e As EventArgs) Handles prcSensor1.MouseEnter, prcSensor2.MouseEnter, prcSensor3.MouseEnter, prcSensor4.MouseEnter

        Dim prc As Renriren.Controls.Processing = CType(sender, Renriren.Controls.Processing)

        If pnlBay11.SensorProc Is prc Then
            pnlBay11.Highlight = True
        End If

        If pnlBay21.SensorProc Is prc Then
            pnlBay21.Highlight = True
        End If

        If pnlDual.SensorProc Is prc Then
            pnlDual.Highlight = True
        End If

        If pnlBay3.SensorProc Is prc Then
            pnlBay3.Highlight = True
        End If

        If pnlBay4.SensorProc Is prc Then
            pnlBay4.Highlight = True
        End If

        If VisibleHighlight() Then
            prc.DontDraw = False
            Me.Cursor = Cursors.Hand
        End If


    End Sub

    ''' <summary>
    ''' Returns True as soon as any of the five panels is both highlighted and visible.
    ''' </summary>
    Private Function VisibleHighlight() As Boolean
        If pnlBay11.Highlight And pnlBay11.Visible Then
            Return True
        End If

        If pnlBay21.Highlight And pnlBay21.Visible Then
            Return True
        End If

        If pnlDual.Highlight And pnlDual.Visible Then
            Return True
        End If

        If pnlBay3.Highlight And pnlBay3.Visible Then
            Return True
        End If

        If pnlBay4.Highlight And pnlBay4.Visible Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Clears the highlight on all five panels, not only the ones that matched on MouseEnter.
    ''' </summary>
    Private Sub prcSensor_MouseLeave(sender As Object, e As EventArgs) Handles prcSensor1.MouseLeave, prcSensor2.MouseLeave, prcSensor3.MouseLeave, prcSensor4.MouseLeave
        Dim prc As Renriren.Controls.Processing = CType(sender, Renriren.Controls.Processing)

        prc.DontDraw = True

        Me.Cursor = Cursors.Default

        pnlBay11.Highlight = False
        pnlBay21.Highlight = False
        pnlDual.Highlight = False
        pnlBay3.Highlight = False
        pnlBay4.Highlight = False

    End Sub

#End Region

#Region "Refresh"

    ''' <summary>
    ''' Ignores clicks while a refresh is running, and greys the device image until
    ''' RunWorkerCompleted restores it.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        If bgwRefresh.IsBusy = False Then
            Me.pnlDevice.BackgroundImage = DeviceImageDisabled
            btnRefresh.Enabled = False
            bgwRefresh.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. An exception from GetIDData reaches RunWorkerCompleted through
    ''' e.Error.
    ''' </summary>
    Private Sub bgwRefresh_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork
        GasPro.GetIDData()
    End Sub

    Private Sub bgwRefresh_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted
        ' The button and image are restored before the error check, so a failed refresh does not
        ' leave the page greyed or the button disabled.
        btnRefresh.Enabled = True
        pnlDevice.BackgroundImage = DeviceImage
        If e.Error IsNot Nothing Then
            CrowconMessageBox(LoadStr("Failed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        PerformInit()
    End Sub

#End Region

#Region "Page Members"

    Private BGImage As Bitmap = Nothing
    Private DeviceImage As Image = Nothing
    Private DeviceImageDisabled As Image = Nothing
    Private First As Boolean = True

    ''' <summary>
    ''' Copies the device serial, the same value PerformInit shows in lblDeviceSerial.
    ''' </summary>
    Private Sub cmiCopy_Click(sender As Object, e As EventArgs) Handles cmiCopy.Click
        Clipboard.SetText(GasPro.Serial)
    End Sub

#End Region

End Class
