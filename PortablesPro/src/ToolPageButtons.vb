' Shows a tool page with two choice buttons whose captions and feature types depend on the mode
' string passed in. The constructor fills the info label and both buttons through SetButton and
' sets licensing on the second button before calling InitLicensing. A click stores the button's
' feature type in Container.Type. It asks for confirmation on production zero or cal types and
' fills bump criteria on bump test types. It then moves to the next page and marks each channel's
' state on the CalDevice held in Container.Tag. Container.Type must be set first, since
' ConfirmButton and LoadBumpData both read it.
#Region "   Notes   "

#End Region   'Notes

#Region "   Imports "

Imports Renriren.Controls
Imports Renriren.Device
#End Region   'Imports 

Public Class ToolPageButtons

#Region "   Properties  "

#End Region 'Properties

#Region "   Methods "
    ''' <summary>
    ''' str doubles as a resource key prefix, so "Zero" loads the label text from "ZeroButtonInfo".
    ''' Any string other than the three cases leaves both buttons as the designer set them.
    ''' </summary>
    Public Sub New(ByVal str As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblInfo.Text = LoadStr(str & "ButtonInfo")

        'set button info
        Select Case str
            Case "Zero"
                SetButton(1, LoadStr("ZeroPerformField"), FeatureType.ZeroFieldAuto)
                SetButton(2, LoadStr("ZeroPerformProd"), FeatureType.ZeroProductionAuto)
                btnB.LicenseType = LicenseManager.LicenseType.Expert
                btnB.LicenseAction = LicenseManager.LicenseAction.Disabled
            Case "Cal"
                SetButton(1, LoadStr("CalPerformField"), FeatureType.CalFieldAuto)
                SetButton(2, LoadStr("CalPerformProd"), FeatureType.CalProductionAuto)
                btnB.LicenseType = LicenseManager.LicenseType.Expert
                btnB.LicenseAction = LicenseManager.LicenseAction.Disabled
            Case "BumpTest"
                SetButton(1, LoadStr("Speedy"), FeatureType.BumpTestSpeedy)
                ' On GasPro the second button runs the advanced bump test and needs an Expert
                ' license. Other devices get the Smart test with license type Always.
                If ActiveDevice.Type = DeviceType.GasPro Then
                    SetButton(2, "DEV ONLY", FeatureType.BumpTestAdvanced)
                    btnB.LicenseType = LicenseManager.LicenseType.Expert
                Else
                    SetButton(2, LoadStr("Smart"), FeatureType.BumpTestSmart)
                    btnB.LicenseType = LicenseManager.LicenseType.Always
                End If
                btnB.LicenseAction = LicenseManager.LicenseAction.Disabled
        End Select

        'set licensing based on device OR current login
        InitLicensing()

    End Sub

    ''' <summary>
    ''' idx 1 targets btnA and 2 targets btnB, and other values are ignored. Tag keeps the
    ''' FeatureType that the click handlers read back.
    ''' </summary>
    Public Sub SetButton(ByVal idx As Integer, ByVal str As String, ByVal type As FeatureType)

        'set button info
        Select Case idx
            Case 1
                btnA.Text = str
                btnA.Tag = type
            Case 2
                btnB.Text = str
                btnB.Tag = type
        End Select

    End Sub

#Region "   Events  "

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        'cancel and close toolpage
        MyBase.OnCancel()
    End Sub

    Private Sub btnA_Click(sender As Object, e As EventArgs) Handles btnA.Click
        'POPULATE calibration type
        Container.Type = CType(btnA.Tag, FeatureType)
        ' If the user declines, nothing else runs and the page stays where it is, though
        ' Container.Type has already changed.
        If ConfirmButton() Then
            LoadBumpData()
            MyBase.OnNextPage()
            ' Channel states are set after the page change and read selections from
            ' Container.CalPage.
            StartProgress()
        End If
    End Sub

    Private Sub btnB_Click(sender As Object, e As EventArgs) Handles btnB.Click
        'POPULATE calibration type
        Container.Type = CType(btnB.Tag, FeatureType)
        If ConfirmButton() Then
            LoadBumpData()
            MyBase.OnNextPage()
            'start progress
            StartProgress()
        End If
    End Sub

    ''' <summary>
    ''' Returns False only for the four production zero/cal types when the user answers No. Every
    ''' other type passes without a prompt.
    ''' </summary>
    Private Function ConfirmButton() As Boolean
        Dim retval As Boolean = True
        Select Case Container.Type
            Case FeatureType.ZeroProductionAuto, FeatureType.ZeroProductionManual, FeatureType.CalProductionAuto, FeatureType.CalProductionManual
                If CrowconMessageBox(LoadStr("ConfirmProdAction"), "Confirm", MessageBoxButtons.YesNo, Nothing, False, "") = Windows.Forms.DialogResult.No Then retval = False
        End Select

        Return retval
    End Function
    Private Sub LoadBumpData()
        ' Zero and cal types leave the data containers untouched.
        If Container.Type <> FeatureType.BumpTestSpeedy AndAlso Container.Type <> FeatureType.BumpTestSmart AndAlso Container.Type <> FeatureType.BumpTestAdvanced Then Exit Sub
        Dim NumChannels As Integer = Container.DataContainers.Count
        ' Data container I-1 is paired with channel I-1. Harmony devices take the channel from
        ' their physical channel list.
        For I As Integer = 1 To NumChannels
            Dim Chan As Channel
            If ActiveDevice.Type = DeviceType.Harmony Then
                Chan = CType(ActiveDevice, Harmony).HarmonyChannelPhysical(I - 1)
            Else
                Chan = ActiveDevice.Channels(I - 1)
            End If
            ' A missing channel skips its container, so its earlier criteria remain.
            If Chan IsNot Nothing Then
                Dim DataContainer As BumpDataContainer = CType(Container.DataContainers(I - 1), BumpDataContainer)
                Dim Criteria As String = ""
                Dim Fmt As String
                Dim Range As Single = DataContainer.Range
                ' Decimals shrink as range grows: a range of 5 or 10 gives N2, 50 or 100 gives N1,
                ' and 500 gives N0.
                If Range <= 10 Then
                    Fmt = "N2"
                ElseIf Range <= 100 Then
                    Fmt = "N1"
                Else
                    Fmt = "N0"
                End If
                Select Case Container.Type
                    Case FeatureType.BumpTestSpeedy
                        DataContainer.BumpType = 0
                        ' A descending alarm passes below the level. For example, AlarmOne 19.5
                        ' with range 25 gives "< 19.5".
                        If Chan.Alarm1Type = AlarmType.Descending Then
                            Criteria = "< "
                        Else
                            Criteria = "> "
                        End If
                        Criteria &= DataContainer.AlarmOne.ToString(Fmt)
                    Case FeatureType.BumpTestSmart
                        DataContainer.BumpType = 1
                        ' The window is asymmetric, reaching 2.5 times further above the level
                        ' than below it. For example, level 50 with limit 20 gives delta 10, so
                        ' range 100 yields "40.0 -> 75.0".
                        Dim delta As Single = Chan.BumpTestLevel * (Chan.SerialBumpLimit / 100.0)
                        Dim lower As Single = Chan.BumpTestLevel - delta
                        Dim upper As Single = Chan.BumpTestLevel + delta * 2.5
                        Criteria = lower.ToString(Fmt) & " -> " & upper.ToString(Fmt)
                    Case FeatureType.BumpTestAdvanced
                        ' The advanced type leaves the criteria as an empty string.
                        DataContainer.BumpType = 2
                End Select

                DataContainer.BumpCriteria = Criteria
            End If
        Next

    End Sub
    ''' <summary>
    ''' Channels are numbered from 1. A channel is Pending only if it is selected and not yet done,
    ''' and every other channel is set to Ignore.
    ''' </summary>
    Private Sub StartProgress()
        Dim Handler As CalDevice = CType(Container.Tag, CalDevice)
        For CurrentChannel As Integer = 1 To ActiveDevice.ChannelCount
            Handler.SetChannelState(CurrentChannel, If(Container.CalPage.ChannelSelected(CurrentChannel) And Not Container.CalPage.ChannelDone(CurrentChannel), CalDevice.ChannelState.Pending, CalDevice.ChannelState.Ignore))
        Next
    End Sub

#End Region 'Events

#End Region 'Methods

End Class
