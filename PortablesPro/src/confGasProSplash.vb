' Edits a device's second splash screen: an enable flag, two text lines and a 64x64 two-colour
' image. Init loads the current values from the device configuration, and if it holds no image and
' the device version is above 10, Init fetches one on a background worker, disabling this page and
' the config page's buttons until it finishes. The source image in CustomImage is thresholded by
' UpdateImage into CustomBitmap, which the preview shows and ToDataStructure writes back. Text
' edits drive a wrapped header preview and a timer-scrolled info preview.
Imports Renriren.Device
Imports Renriren.Device.Harmony.ConfigurationData
Imports Renriren.Controls

Public Class confGasProSplash

#Region "Variables & Properties"

    ''' <summary>
    ''' CustomImage is the unprocessed source picture, and CustomBitmap is the 64x64 thresholded
    ''' result built from it.
    ''' </summary>
    Private CustomImage As Bitmap = Nothing
    Private CustomBitmap As Bitmap = Nothing
    Private ScrollOffset As Integer = 0
    Private ReadOnly HeaderFontSmall As New Font("Consolas", 8)
    Private ReadOnly HeaderFontLarge As New Font("Consolas", 12)
    ''' <summary>
    ''' Gray cutoff from 0 to 255, set from trkContrast; UpdateImage also compares pixel alpha
    ''' against it.
    ''' </summary>
    Private Threshold As Integer = 128
    ''' <summary>
    ''' Set once an image has come from the device, and cleared when a file is picked; while set,
    ''' Init skips the background fetch.
    ''' </summary>
    Private DeviceIcon As Boolean = False
    Public ConfigPage As pgConfiguration = Nothing

    Private ReadOnly Property Harmony As Renriren.Device.Harmony
        Get
            Return Me.Device
        End Get
    End Property

#End Region

#Region "Initialise"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        lblHeader.ForeColor = Color.Black
        lblInfo.ForeColor = Color.Black
        chkEnabled.PartnerLabel = lblEnabled
        chkImage.PartnerLabel = lblImage
        chkInvert.PartnerLabel = lblInvert

        trkContrast.BackColor = ActiveColourTheme.BackGround

        ' Options.
        chkEnabled.InitValue(Harmony.HarmonyConfiguration.Splash2Enable <> 0, False)
        txtHeader.InitValue(Harmony.HarmonyConfiguration.Splash2Line1, Nothing)
        txtInfo.InitValue(Harmony.HarmonyConfiguration.Splash2Line2, Nothing)

        ' image options
        chkImage.InitValue(False, False)
        If Harmony.HarmonyConfiguration.Splash2Image IsNot Nothing Then
            CustomImage = Harmony.HarmonyConfiguration.Splash2Image
            ' Assumes the stored image is at least 64x64, otherwise GetPixel throws. Fully
            ' transparent pixels become white, which is never below the threshold, so they end up
            ' as foreground. This changes the configuration's own bitmap object.
            For x = 0 To 64 - 1
                For y = 0 To 64 - 1
                    If CustomImage.GetPixel(x, y).A = 0 Then
                        CustomImage.SetPixel(x, y, Color.White)
                    End If
                Next
            Next
            UpdateImage()
            DeviceIcon = True
        End If

        Threshold = 128
        trkContrast.Value = 128
        chkInvert.Checked = False

        'get device's build icon
        If Not bgwIcon.IsBusy And Not DeviceIcon And Harmony.VersionValue > 10 Then
            AddHandler Harmony.HarmonyConfiguration.ImageUpdated, AddressOf ImageUpdated
            If Not bgwIcon.IsBusy Then
                ConfigPage.SetButtonsEnabled(False)
                bgwIcon.RunWorkerAsync()
            End If
            tlpConfig.Enabled = False
        End If

    End Sub

    Private Sub ImageUpdated(ByVal sender As Object, ByVal e As Renriren.Device.Harmony.ConfigurationData.ImageUpdatedEventArgs)
        CustomImage = e.Image
        UpdateImage()
    End Sub

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        Dim Data As Renriren.Device.Harmony.ConfigurationData = DirectCast(dev, Renriren.Device.Harmony).HarmonyConfiguration

        ' Shows the stored image unprocessed at first; UpdateImage replaces it with the
        ' thresholded version when one exists.
        imgSplash.Image = Data.Splash2Image
        chkEnabled.Checked = Data.Splash2Enable > 0
        txtHeader.Text = Data.Splash2Line1
        txtInfo.Text = Data.Splash2Line2

        If Data.Splash2Image IsNot Nothing Then
            chkImage.Checked = True
            CustomImage = Data.Splash2Image
            UpdateImage()
        End If
    End Sub

    Public Overrides Sub ToDataStructure()
        Dim Data As Renriren.Device.Harmony.ConfigurationData = Harmony.HarmonyConfiguration

        'image options
        If chkImage.Checked Then
            Data.Splash2Image = imgSplash.Image()
        End If

        ' Options
        Data.Splash2Enable = If(chkEnabled.Checked, 1, 0)
        Data.Splash2Line1 = txtHeader.Text
        Data.Splash2Line2 = txtInfo.Text
        ' With the image option checked, the saved image is the thresholded CustomBitmap. With it
        ' unchecked, the stored image is left as it was.
        If chkImage.Checked Then
            Data.Splash2Image = CustomBitmap
        End If

    End Sub

#End Region

#Region "Change image"
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click

        Using o = New OpenFileDialog
            If o.ShowDialog() = DialogResult.OK Then
                Try
                    ' The pixels are copied into a new Bitmap so the file is released when b is
                    ' disposed. A file that is not an image raises ArgumentException and leaves
                    ' the current image unchanged.
                    Using b = New Bitmap(o.FileName)
                        CustomImage = New Bitmap(b)
                    End Using
                Catch ex As ArgumentException
                    Exit Sub
                End Try
                ' Resetting the slider raises ValueChanged only if its value differs. The explicit
                ' UpdateImage after it covers the case where nothing changed.
                trkContrast.Value = 128
                chkInvert.Checked = False
                UpdateImage()
                DeviceIcon = False
            End If
        End Using
    End Sub

    Private Sub trkContrast_ValueChanged(sender As Object, e As EventArgs) Handles trkContrast.ValueChanged
        Threshold = trkContrast.Value
        UpdateImage()
    End Sub

    Private Sub UpdateImage()
        If CustomImage Is Nothing Then Exit Sub
        ' The image is stretched to 64x64 whatever its aspect ratio.
        CustomBitmap = New Bitmap(64, 64)
        Using g = Graphics.FromImage(CustomBitmap)
            g.DrawImage(CustomImage, 0, 0, 64, 64)
        End Using

        Dim Background As Color
        Dim Foreground As Color

        If chkInvert.Checked Then
            Background = Color.Transparent
            Foreground = Color.Black
        Else
            Background = Color.Black
            Foreground = Color.Transparent
        End If

        For y = 0 To 64 - 1
            For x = 0 To 64 - 1

                Dim From As Color = CustomBitmap.GetPixel(x, y)
                ' Example: R=200, G=100, B=30 gives 330/3 = 110. With threshold 128 and alpha 255,
                ' 110 < 128 and 255 > 128, so the pixel takes Background.
                Dim Gray As Integer = (CInt(From.R) + From.G + From.B) / 3

                ' A pixel whose alpha is at or below the threshold always takes Foreground.
                CustomBitmap.SetPixel(x, y,
                    If(Gray < Threshold And From.A > Threshold, Background, Foreground))
            Next
        Next

        imgSplash.Image = CustomBitmap
    End Sub

    Private Sub chkInvert_CheckedChanged(sender As Object, e As EventArgs) Handles chkInvert.CheckedChanged
        UpdateImage()
    End Sub

    Private Sub txtHeader_TextChanged(sender As Object, e As EventArgs) Handles txtHeader.TextChanged
        Dim txt As String = txtHeader.Text
        ' Example: "Hello wonderful world" (21 chars) scans indexes 3 to 20 and finds a space at
        ' 5, giving "Hello" plus a newline plus "wonderful world". With no space in that range,
        ' the text is split hard at 12 characters. At most one break is inserted.
        If txt.Length > 12 Then
            Dim SpaceFound = False
            Dim SpacePos = 12
            For i = 3 To If(txt.Length <= 20, txt.Length - 1, 20)
                If txt(i) = " " Then
                    SpacePos = i
                    SpaceFound = True
                    Exit For
                End If
            Next
            txt = txt.Substring(0, SpacePos) & Environment.NewLine & txt.Substring(If(SpaceFound, SpacePos + 1, SpacePos), txt.Length - If(SpaceFound, SpacePos + 1, SpacePos))
            lblHeader.Font = HeaderFontSmall
        Else
            lblHeader.Font = HeaderFontLarge
        End If
        lblHeader.Text = txt
    End Sub

#End Region

#Region "Background worker"
    Private Sub bgwIcon_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwIcon.DoWork
        'extract from device
        CustomImage = Harmony.HarmonyConfiguration.GetSplash(2)
    End Sub

    Private Sub bgwIcon_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwIcon.RunWorkerCompleted
        ' Storing the fetched image in the configuration lets a later Init load it directly.
        ' DeviceIcon is set even when the fetch returned nothing, so Init does not start the fetch
        ' again.
        If CustomImage IsNot Nothing And Harmony IsNot Nothing Then
            Harmony.HarmonyConfiguration.Splash2Image = CustomImage
        End If
        tlpConfig.Enabled = True
        DeviceIcon = True
        UpdateImage()
        ConfigPage.SetButtonsEnabled(True)
    End Sub
#End Region

#Region "Scrolling text"
    Private Sub tmrScroll_Tick(sender As Object, e As EventArgs) Handles tmrScroll.Tick
        Dim txt As String = txtInfo.Text
        ' Example: a 30-char text makes ScrollOffset cycle from 0 to 32 (mod 33). The text is
        ' doubled with three spaces to 63 chars, so a 26-char window starting at any offset up to
        ' 32 stays in range and wraps smoothly. Texts of 26 chars or fewer are shown still.
        If txt.Length > 26 Then
            ScrollOffset += 1
            ScrollOffset = ScrollOffset Mod (txt.Length + 3)
            txt = txt & "   " & txt
            txt = txt.Substring(ScrollOffset, 26)
        Else
            ScrollOffset = 0
        End If
        lblInfo.Text = txt
    End Sub

#End Region

    Private Sub chkImage_CheckedChanged(sender As Object, e As EventArgs) Handles chkImage.CheckedChanged
        ' The contrast, invert and file controls are usable only while the custom image option is
        ' checked.
        Dim b = chkImage.Checked
        lblPath.Enabled = b
        btnSelect.Enabled = b
        lblContrast.Enabled = b
        trkContrast.Enabled = b
        lblInvert.Enabled = b
        chkInvert.Enabled = b
    End Sub
End Class
