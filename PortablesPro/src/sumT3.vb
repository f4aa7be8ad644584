' Shows a four-channel device as a type label, serial or configuration text, version and four bay
' panels, one per channel. The first Init fills everything at once. Later Init calls disable the
' refresh button, show a greyscale copy of the device picture and reload identification data on a
' background worker. On completion the worker restores the picture and button, then either reports
' failure or reruns PerformInit to refill the page. Every start of the worker is guarded by
' IsBusy, so only one reload runs at a time.
Imports System.ComponentModel
Imports Renriren.Controls
Imports Renriren.Device

Public Class sumT3
    Inherits Page

    Dim BGImage As Bitmap = Nothing
    Dim DeviceImage As Image = Nothing
    Dim DeviceImageDisabled As Image = Nothing
    ''' <summary>
    ''' Stays True until the end of the first Init, so only that call populates synchronously.
    ''' </summary>
    Dim First As Boolean = True

    Private ReadOnly Property T3 As Renriren.Device.T3
        Get
            Return CType(MyBase.Device, Renriren.Device.T3)
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        First = True
    End Sub

    Public Overrides Sub Init()

        cmuSerial.Renderer = New RenrirenRenderer

        MyBase.Init()

        cmiCopy.ForeColor = ActiveColourTheme.ForeGround
        cmiCopy.Image = DarkImage(My.Resources.ic_content_copy_black_18dp)
        cmiCopy.Text = LoadStr("Copy")

        ' While a refresh runs, pnlDevice shows the greyscale image, so capturing it then would
        ' store the greyscale copy as DeviceImage.
        If Not bgwRefresh.IsBusy Then
            If DeviceImageDisabled IsNot Nothing Then DeviceImageDisabled.Dispose()
            DeviceImage = pnlDevice.BackgroundImage
            DeviceImageDisabled = AppGlobals.GreyScaleImage(DeviceImage)
        End If

        If Not First Then
            btnRefresh.Enabled = False
            If Not bgwRefresh.IsBusy Then
                pnlDevice.BackgroundImage = DeviceImageDisabled
                bgwRefresh.RunWorkerAsync()
            End If
        Else
            PerformInit()
        End If

        pnlBay1.Init()
        pnlBay2.Init()
        pnlBay3.Init()
        pnlBay4.Init()

        First = False

    End Sub

    Private Sub PerformInit()

        ' With no device assigned, the labels and bays keep their current contents.
        If T3 Is Nothing Then Return

        lblGasPro.Text = Renriren.Controls.GetFriendlyName(MyBase.Device.Type)

        pnlBay1.SetDevice(T3)
        pnlBay2.SetDevice(T3)
        pnlBay3.SetDevice(T3)
        pnlBay4.SetDevice(T3)

        lblSerial.Text = LoadStr(If(T3.IsVirtual, "Configuration", "Serial"))
        lblVersion.Visible = Not T3.IsVirtual
        lblDeviceVersion.Visible = Not T3.IsVirtual
        lblDeviceSerial.Text = T3.Serial
        lblDeviceVersion.Text = T3.Version

        ' Channels must hold at least four entries, and items 0 to 3 map to bays 1 to 4 in order.
        Dim pTetra1 As TetraChannel = T3.Channels.Item(0)
        Dim pTetra2 As TetraChannel = T3.Channels.Item(1)
        Dim pTetra3 As TetraChannel = T3.Channels.Item(2)
        Dim pTetra4 As TetraChannel = T3.Channels.Item(3)

        pnlBay1.InitPanel(pTetra1)
        pnlBay2.InitPanel(pTetra2)
        pnlBay3.InitPanel(pTetra3)
        pnlBay4.InitPanel(pTetra4)

        btnRefresh.Image = DarkImage(My.Resources.ic_refresh_black_18dp)

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        If Not (BGImage Is Nothing) Then
            ' Anchors the image to the bottom-left corner, so with Height 400 and an image 100
            ' high its top lands at y=300.
            e.Graphics.DrawImage(BGImage, 0, Me.Height - BGImage.Height, BGImage.Width, BGImage.Height)
        End If

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        If Not bgwRefresh.IsBusy Then
            pnlDevice.BackgroundImage = DeviceImageDisabled
            btnRefresh.Enabled = False
            bgwRefresh.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwRefresh_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork
        ' Runs off the UI thread, and any exception arrives as e.Error in the completed handler.
        T3.GetIDData()
    End Sub

    Private Sub bgwRefresh_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted
        btnRefresh.Enabled = True
        pnlDevice.BackgroundImage = DeviceImage
        ' The button and picture are already restored, so after a failure the page stays usable
        ' and keeps its old data.
        If e.Error IsNot Nothing Then
            CrowconMessageBox(LoadStr("Failed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        PerformInit()
    End Sub

    Private Sub cmiCopy_Click(sender As Object, e As EventArgs) Handles cmiCopy.Click
        Clipboard.SetText(T3.Serial)
    End Sub
End Class
