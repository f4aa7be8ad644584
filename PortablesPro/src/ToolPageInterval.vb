' A page where the user picks a bump test interval, prefilled from the device configuration for
' GasPro and T4 devices. Go writes the interval to every channel of the active device, then fills
' in the bump type and criteria text of each bump data container for the current feature, and
' moves to the next page.
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Controls.LicenseManager

Public Class ToolPageInterval
    Inherits ToolPage

    Sub New()
        InitializeComponent()
        lblInfo.Text = LoadStr("BumpTestIntervalInfo")
        InitLicensing()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        ' For other device types the control keeps its current value.
        Select Case ActiveDevice.Type
            Case DeviceType.GasPro, DeviceType.T4
                nudInterval.Value = CType(ActiveDevice, Harmony).HarmonyConfiguration.BumpTestIntermittentInterval
        End Select
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        OnCancel()
    End Sub

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        For Each chn As Channel In ActiveDevice.Channels
            ' CShort throws an overflow error if the value does not fit a 16-bit integer.
            chn.SerialBumpInterval = CShort(nudInterval.Value)
        Next
        ' The containers are filled before the page changes, so the next page sees the new
        ' criteria.
        LoadBumpData()
        OnNextPage()
    End Sub

    Private Sub LoadBumpData()
        Dim chn As Channel
        Dim LoopMax As Integer
        Dim BumpCriteria As String
        Dim Format As String
        Dim BumpLower As Single
        Dim BumpUpper As Single
        Dim AlarmLimit As Single

        If Container.Type = FeatureType.BumpTest Or Container.Type = FeatureType.SerialBumpTest Or Container.Type = FeatureType.PrecisionBumpTest Then

            LoopMax = Container.DataContainers.Count

            ' Container i-1 is paired with channel i-1. GasPro devices use the physical channel
            ' list instead of Channels.
            For i = 1 To LoopMax
                If ActiveDevice.Type = DeviceType.GasPro Then
                    chn = CType(CType(ActiveDevice, Harmony), GasPro).HarmonyChannelPhysical(i - 1)
                Else
                    chn = ActiveDevice.Channels(i - 1)
                End If
                ' A container whose channel is Nothing keeps its old type and criteria.
                If Not chn Is Nothing Then
                    Dim bumpData As BumpDataContainer = CType(Container.DataContainers(i - 1), BumpDataContainer)
                    BumpCriteria = ""

                    'Formating
                    If bumpData.Range <= 10 Then
                        Format = "N2"
                    ElseIf bumpData.Range <= 100 Then
                        Format = "N1"
                    Else
                        Format = "N0"
                    End If

                    'Generate Info text
                    Select Case Container.Type
                        Case FeatureType.BumpTest
                            bumpData.BumpType = BumpTestType.Normal
                            AlarmLimit = bumpData.AlarmOne
                            ' An Alarm1Type of 0 gives a "< " criterion. With N1 and AlarmOne 20,
                            ' the text is "< 20.0".
                            If chn.Alarm1Type = 0 Then
                                BumpCriteria = "< "
                            Else
                                BumpCriteria = "> "
                            End If
                            BumpCriteria = BumpCriteria & bumpData.AlarmOne.ToString(Format)
                        Case FeatureType.SerialBumpTest
                            bumpData.BumpType = BumpTestType.Serial
                            ' Level 50 with limit 10% gives an offset of 5, so the upper bound is
                            ' 50 + 12.5 = 62.5 and the lower bound is 45. With N1 the text is
                            ' "45.0 -> 62.5".
                            BumpLower = CSng(chn.BumpTestLevel * (chn.SerialBumpLimit / 100))
                            BumpUpper = CSng(chn.BumpTestLevel + (BumpLower * 2.5))
                            BumpLower = chn.BumpTestLevel - BumpLower
                            BumpCriteria = BumpLower.ToString(Format) & " -> " & BumpUpper.ToString(Format)
                        Case FeatureType.PrecisionBumpTest
                            bumpData.BumpType = BumpTestType.Precision
                    End Select
                    ' Precision bump tests get the empty string set earlier.
                    bumpData.BumpCriteria = BumpCriteria
                End If
            Next
        End If

    End Sub

End Class
