' Shows one four-bay device as a page: the device picture, serial, version and one panel per bay,
' each panel tied to a channel and a sensor control. Init keeps the device picture plus a
' greyscale copy. The first Init fills the page at once through PerformInit. Each later Init, or a
' Refresh click, shows the grey picture, rereads the device's ID data on a background worker, then
' restores the picture and fills the page again. Hovering a sensor control highlights its bay.
Imports Renriren.Device
Imports Renriren.Controls

Public Class sumT4
    Inherits Page

    ''' <summary>
    ''' Loaded on the first paint only, because the If() on each paint keeps an existing image.
    ''' </summary>
    Private BGImage As Bitmap = Nothing
    Private DeviceImage As Image = Nothing
    Private DeviceImageDisabled As Image = Nothing
    ''' <summary>
    ''' Starts True and is cleared at the end of every Init, so only the first Init fills the page
    ''' without a background refresh.
    ''' </summary>
    Private First As Boolean = True

    Private ReadOnly Property T4 As T4
        Get
            Return Device
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
        Me.DoubleBuffered = True ' We will do some heavy painting
        First = True
    End Sub


    Public Overrides Sub Init()
        cmuSerial.Renderer = New Renriren.Controls.RenrirenRenderer
        MyBase.Init()

        If LicenseManager.Company = LicenseManager.CompanyType.cynorel Then
            pnlDevice.BackgroundImage = My.Resources.T4_bays1_cynorel
        Else
            pnlDevice.BackgroundImage = My.Resources.T4_bays1
        End If

        ' Setup the Copy Serial
        cmiCopy.ForeColor = ActiveColourTheme.ForeGround
        cmiCopy.Image = DarkImage(My.Resources.ic_content_copy_black_18dp)
        cmiCopy.Text = LoadStr("Copy")

        ' Frees the images from an earlier Init before replacing them.
        If DeviceImage IsNot Nothing Then DeviceImage.Dispose()
        If DeviceImageDisabled IsNot Nothing Then DeviceImageDisabled.Dispose()
        DeviceImage = pnlDevice.BackgroundImage
        DeviceImageDisabled = GreyScaleImage(DeviceImage)

        ' If a refresh is already running, the button is still disabled; that run's completion
        ' handler enables it again.
        If First = False Then
            btnRefresh.Enabled = False
            If bgwRefresh.IsBusy = False Then
                pnlDevice.BackgroundImage = DeviceImageDisabled
                bgwRefresh.RunWorkerAsync()
            End If
        Else
            PerformInit()
        End If
        First = False
    End Sub

    Private Sub PerformInit()
        ' With no device, the page stays unfilled.
        If T4 IsNot Nothing Then
            lblT4.Text = GetFriendlyName(DeviceType.T4)

            pnlBay1.SetDevice(T4)
            pnlBay2.SetDevice(T4)
            pnlBay3.SetDevice(T4)
            pnlBay4.SetDevice(T4)

            ' A virtual device shows a "Configuration" caption and hides its version and update
            ' labels.
            lblSerial.Text = LoadStr(If(T4.IsVirtual, "Configuration", "Serial"))
            lblVersion.Visible = Not T4.IsVirtual
            lblDeviceVersion.Visible = Not T4.IsVirtual
            lblUpdate.Visible = Not T4.IsVirtual

            lblDeviceSerial.Text = T4.Serial
            lblDeviceVersion.Text = T4.Version

            ' Hidden whatever the virtual check above set.
            lblUpdate.Visible = False
            lblUpdate.ForeColor = ActiveColourTheme.Primary

            pnlBay1.SensorProc = prcSensor1
            pnlBay2.SensorProc = prcSensor2
            pnlBay3.SensorProc = prcSensor3
            pnlBay4.SensorProc = prcSensor4

            ' Bay panels 1 to 4 take channels 0 to 3, so Channels needs at least four entries.
            pnlBay1.InitPanel(T4.Channels(0))
            pnlBay2.InitPanel(T4.Channels(1))
            pnlBay3.InitPanel(T4.Channels(2))
            pnlBay4.InitPanel(T4.Channels(3))

            btnRefresh.Image = DarkImage(My.Resources.ic_refresh_black_18dp)
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If LicenseManager.Company = LicenseManager.CompanyType.cynorel Then
            BGImage = If(BGImage, My.Resources.cynorel_bg)
        Else
            BGImage = If(BGImage, My.Resources.T4_bg)
        End If
        ' Anchored to the bottom-left corner: with a 600 pixel tall page and a 200 pixel image, it
        ' is drawn at y = 400.
        e.Graphics.DrawImage(BGImage, 0, Me.Height - BGImage.Height, BGImage.Width, BGImage.Height)
    End Sub

    Private Sub prcSensor_MouseEnter(sender As Object, e As EventArgs) Handles prcSensor1.MouseEnter, prcSensor2.MouseEnter, prcSensor3.MouseEnter, prcSensor4.MouseEnter
        Dim prc As Renriren.Controls.Processing = sender
        ' Select Case True runs only the first case whose comparison is true.
        Select Case True
            Case prc Is prcSensor1
                pnlBay1.Highlight = True
            Case prc Is prcSensor2
                pnlBay2.Highlight = True
            Case prc Is prcSensor3
                pnlBay3.Highlight = True
            Case prc Is prcSensor4
                pnlBay4.Highlight = True
        End Select
        ' The hand cursor and drawing turn on only when a highlighted bay is also visible.
        If VisibleHighlight() Then
            prc.DontDraw = False
            Me.Cursor = Cursors.Hand
        End If
    End Sub

    Private Function VisibleHighlight() As Boolean
        If pnlBay1.Highlight And pnlBay1.Visible Then
            Return True
        ElseIf pnlBay2.Highlight And pnlBay2.Visible Then
            Return True
        ElseIf pnlBay3.Highlight And pnlBay3.Visible Then
            Return True
        ElseIf pnlBay4.Highlight And pnlBay4.Visible Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Clears all four highlights, not just the bay of the control being left.
    ''' </summary>
    Private Sub prcSensor_MouseLeave(sender As Object, e As EventArgs) Handles prcSensor4.MouseLeave, prcSensor3.MouseLeave, prcSensor2.MouseLeave, prcSensor1.MouseLeave
        Dim prc As Renriren.Controls.Processing = sender
        prc.DontDraw = True
        Me.Cursor = Cursors.Default
        pnlBay1.Highlight = False
        pnlBay2.Highlight = False
        pnlBay3.Highlight = False
        pnlBay4.Highlight = False
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Skips the click while a refresh is running, since RunWorkerAsync on a busy worker
        ' throws.
        If bgwRefresh.IsBusy = False Then
            pnlDevice.BackgroundImage = DeviceImageDisabled
            btnRefresh.Enabled = False
            bgwRefresh.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwRefresh_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork
        ' Runs off the UI thread; an exception here arrives in RunWorkerCompleted as e.Error.
        T4.GetIDData()
    End Sub

    Private Sub bgwRefresh_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted
        ' The button and colour picture come back before the error check, so a failed refresh also
        ' leaves the page usable.
        btnRefresh.Enabled = True
        pnlDevice.BackgroundImage = DeviceImage
        If e.Error IsNot Nothing Then
            CrowconMessageBox(LoadStr("Failed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        ' Fills the page again with the data just read.
        PerformInit()
    End Sub

    Private Sub cmiCopy_Click(sender As Object, e As EventArgs) Handles cmiCopy.Click
        ' Copies the serial the device object holds now, which may predate a running refresh.
        Clipboard.SetText(T4.Serial)
    End Sub
End Class
