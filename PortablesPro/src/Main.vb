' Main application window built on the shared main form. At construction it attaches the logging,
' servicing, reports and fleet pages to the sidebar buttons. SetUpPages creates or reuses one page
' of each kind per device and binds each page to that device. SelectDevice then shows that
' device's summary page, so SetUpPages must already have run for the device, and it starts a
' background time check.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports ConfigurableConnection
Imports Renriren.Controls
Imports Renriren.Device

Public Class Main
    Inherits Renriren.Controls.frmMain

    ''' <summary>
    ''' Sensor pages cached per device, so returning to a device reuses its page.
    ''' </summary>
    Private SensorPages As New Dictionary(Of Device, pgSensors)
    Public Overrides ReadOnly Property Type As Renriren.Controls.frmMain.AppType
        Get
            Return AppType.eIQ
        End Get
    End Property


    Private FleetPage As New Renriren.Controls.pgFleet

    Sub New()

        ' Hashes the bytes of the product name's hash code with SHA-1 and passes the Base64 text
        ' of the digest to a HandShakeObject.
        Using sha As SHA1CryptoServiceProvider = New SHA1CryptoServiceProvider
            Dim name As Byte() = BitConverter.GetBytes(My.Application.Info.ProductName.GetHashCode)
            Dim hash As Byte() = sha.ComputeHash(name)

            Dim myKey As HandShakeObject = New HandShakeObject(Convert.ToBase64String(hash))

        End Using

        Me.StartPosition = FormStartPosition.CenterScreen

        LoggingPage = New pgLogging
        ServicePage = New pgServicing
        ReportsPage = New Renriren.Controls.pgReports

        pnlSideBar.btnEventLogging.Page = LoggingPage
        pnlSideBar.btnService.Page = ServicePage
        pnlSideBar.btnReports.Page = ReportsPage
        pnlSideBar.btnFleet.Page = FleetPage

        Me.Icon = My.Resources.PortablesPro

        Connection.CreateConnectionFile()
    End Sub

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.Icon = My.Resources.PortablesPro
    End Sub

    Protected Overrides Sub SetUpPages(dev As Device)

        ' GetOrCreate looks up dev in each cache, so repeated calls for one device return the same
        ' page objects.
        pnlSideBar.btnCalibration.Page = Extensions.GetOrCreate(Of Device, Renriren.Controls.pgCalibrate, pgCalibrate)(CalibratePages, dev)
        pnlSideBar.btnConfiguration.Page = Extensions.GetOrCreate(Of Device, Renriren.Controls.pgConfiguration, pgConfiguration)(ConfigurationPages, dev)
        pnlSideBar.btnSensors.Page = Extensions.GetOrCreate(Of Device, pgSensors)(SensorPages, dev)
        pnlSideBar.btnStatus.Page = Extensions.GetOrCreate(Of Device, Renriren.Controls.pgStatus)(StatusPages, dev)

        If Not SummaryPages.ContainsKey(dev) Then
            SummaryPages.Add(dev, New pgSummary)
        End If
        pnlSideBar.btnSummary.Page = SummaryPages(dev)

        ' SetDevice runs on every call, reused pages included, so each page is bound to dev again.
        CalibratePages(dev).SetDevice(dev)
        ConfigurationPages(dev).SetDevice(dev)
        SensorPages(dev).SetDevice(dev)
        StatusPages(dev).SetDevice(dev)
        SummaryPages(dev).SetDevice(dev)
    End Sub

    Protected Overrides Sub SelectDevice(dev As Device)
        Device = dev
        ActiveDevice = dev

        pnlSideBar.SetActiveDevice()
        pnlMenu.SetActiveDevice()

        ' While the service page is showing, selecting a device neither changes the page nor
        ' starts a time check.
        If AppGlobals.ActivePage IsNot ServicePage Then
            If dev Is Nothing Then
                SetActivePage(HomePage)
            Else
                SetActivePage(SummaryPages(dev))
            End If

            ' Only one time check runs at a time; a device selected while a check is busy is not
            ' checked.
            If bgwTimeCheck.IsBusy = False Then
                bgwTimeCheck.RunWorkerAsync(dev)
            End If
        End If
    End Sub

    Protected Overrides Function GetSettingsDialog() As Renriren.Controls.Dialog
        Return New dlgSettings
    End Function

    Protected Overrides Sub RefreshDatabaseLists()
        If LoggingPage IsNot Nothing Then
            LoggingPage.RefreshDatabaseList()
        End If
    End Sub

End Class
