' Lets the user choose between a T4 and a Gas-Pro device on a service wizard page. Init gives each
' choice button its huge device image and caption. A click on either button builds a new device of
' that kind and loads its defaults. It then attaches user and gas database connections, makes it
' the active device, clears its sensor assignments and advances the wizard.
Imports System.Resources

Public Class swpHarmonyDeviceType
    Inherits Renriren.Controls.ServiceWizardPage

    Public Property PageResult As Boolean = False

    Public Sub New(wzd as Renriren.Controls.ServiceWizard)
        MyBase.New(wzd)
        InitializeComponent()
        lblInfo.Text = LoadStr("SelectDeviceType")

    End Sub

    Public overrides Sub Init()
        MyBase.Init()
        srvT4.ForceImage(Renriren.Controls.AppGlobals.GetDeviceImage(Renriren.Device.DeviceType.T4, Renriren.Controls.AppGlobalsModule.ImageSize.Huge, False))
        srvT4.ForceText("T4")
        srvGasPro.ForceImage(Renriren.Controls.AppGlobals.GetDeviceImage(Renriren.Device.DeviceType.GASPRO, Renriren.Controls.AppGlobalsModule.ImageSize.Huge, False))
        srvGasPro.ForceText("Gas-Pro")
    End Sub

    Private Sub srvGasPro_Load(sender As Object, e As EventArgs) Handles srvGasPro.Clicked
        Dim dev As New Renriren.Device.GasPro()

        dev.LoadDefaults()
        ' The gas database connection is built for the same device type as the device just
        ' created, so device and gas data always match in kind.
        dev.DBComms = new Renriren.Device.UserDatabaseComms(Renriren.Device.AppGlobals.DefaultDBFactory, Nothing)
        dev.GasDBComms = New Renriren.Device.HarmonyDatabaseComms(Renriren.Device.DeviceType.GASPRO, Renriren.Device.AppGlobals.DefaultDBFactory, Nothing)

        AppGlobalsModule.ActiveDevice = dev
        ' After the defaults load, each bay is reset to no sensor type and its first channel's
        ' sensor ID is set to 0.
        For Each bay As Renriren.Device.HarmonyBay In dev.Bays
            bay.SensorType = Renriren.Device.Harmony.BAYTYPE.NONE
            bay.Channel(1).SensorID = 0
        Next

        ' Gas-Pro also clears the sensor ID of every channel of the device, not only each bay's
        ' first channel; the T4 handler has no such loop.
        For Each chan as Renriren.Device.HarmonyChannel In dev.Channels
            chan.SensorID = 0
        Next

        MyBase.OnNextPage()
    End Sub

    Private Sub srvT4_Load(sender As Object, e As EventArgs) Handles srvT4.Clicked
        Dim dev As New Renriren.Device.T4()

        dev.LoadDefaults()
        dev.DBComms = new Renriren.Device.UserDatabaseComms(Renriren.Device.AppGlobals.DefaultDBFactory, Nothing)
        dev.GasDBComms = New Renriren.Device.HarmonyDatabaseComms(Renriren.Device.DeviceType.T4, Renriren.Device.AppGlobals.DefaultDBFactory, Nothing)

        AppGlobalsModule.ActiveDevice = dev
        For Each bay As Renriren.Device.HarmonyBay In dev.Bays
            bay.SensorType = Renriren.Device.Harmony.BAYTYPE.NONE
            bay.Channel(1).SensorID = 0
        Next

        ' The wizard only advances once the T4 device is built and cleared.
        MyBase.OnNextPage()
    End Sub
End Class
