' Lets the user set a gas level for up to eight channels, then copies those levels into the
' calibration page and its data containers before moving on. Init shows each channel's item only
' when that channel is selected on the calibration page and not yet done, and fills the item from
' the active device. The Continue handler reads the levels back out. An External feature skips the
' page entirely.
Imports Renriren.Device
Imports Renriren.Controls

Public Class ToolPageLevel
    ''' <summary>
    ''' Maps a 1-based channel number to one of eight item controls. Any other number returns
    ''' Nothing, so callers must stay within 1 to 8.
    ''' </summary>
    Private ReadOnly Property lvlItem(ByVal idx As Integer) As LevelItem
        Get
            Select Case idx
                Case 1 : Return lvlItem1
                Case 2 : Return lvlItem2
                Case 3 : Return lvlItem3
                Case 4 : Return lvlItem4
                Case 5 : Return lvlItem5
                Case 6 : Return lvlItem6
                Case 7 : Return lvlItem7
                Case 8 : Return lvlItem8
            End Select
            Return Nothing
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        ' For an External feature the page is disabled and advances at once, so no item is set up.
        If Container.Type = FeatureType.External Then
            Enabled = False
            OnNextPage()
        Else
            Enabled = True
            Visible = True

            For i As Integer = 1 To 8
                ' For example, a channel that is selected but already done is hidden.
                Dim enb As Boolean = (Container.CalPage.ChannelSelected(i) And Not Container.CalPage.ChannelDone(i))
                lvlItem(i).Visible = enb

                If enb Then
                    Dim chan As Channel
                    Dim devIdx As Integer
                    ' On a HarmonyPro the physical channel at position i-1 is used, and its own
                    ' Index, not i, selects the gas name, unit and range.
                    If (ActiveDevice.Type = DeviceType.HarmonyPro) Then
                        Dim phChan As HarmonyChannel = TryCast(CType(ActiveDevice, GasPro).HarmonyChannelPhysical(i - 1), HarmonyChannel)
                        chan = phChan
                        If phChan IsNot Nothing Then devIdx = phChan.Index
                    Else
                        chan = ActiveDevice.Channels(i - 1)
                        devIdx = i
                    End If

                    ' The item has already been made visible, so it stays on screen without its
                    ' gas data.
                    If chan Is Nothing Then Continue For
                    lvlItem(i).GasName = ActiveDevice.GasName(devIdx)
                    lvlItem(i).GasUnit = LoadStr(ActiveDevice.Unit(devIdx))
                    lvlItem(i).Setup(chan.RequiredDP, 0, ActiveDevice.Range(devIdx))
                    ' For any other feature type, GasLevel keeps whatever Setup left.
                    Select Case Container.Type
                        Case FeatureType.BumpTest, FeatureType.ProtectionTest, FeatureType.Recovery
                            lvlItem(i).GasLevel = chan.BumpTestLevel
                        Case FeatureType.SultanTest
                            lvlItem(i).GasLevel = chan.BumpTestLevel
                    End Select
                End If
            Next
        End If
    End Sub

    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        With CType(Container.CalPage, pgCalibrate)
            For i As Integer = 1 To 8
                ' The level of every item is copied, including hidden ones.
                .GasLevel(i) = lvlItem(i).GasLevel
                ' Only channels that have a data container are updated there. With three
                ' containers, for example, channels 4 to 8 update only the calibration page.
                If Container.DataContainers.Count >= i Then
                    Select Case Container.Type
                        Case FeatureType.ProtectionTest, FeatureType.Recovery
                            ' Sets the calibration level and clears all the cross-calibration
                            ' fields.
                            CType(Container.DataContainers(i - 1), CalDataContainer).CalLevel = lvlItem(i).GasLevel
                            CType(Container.DataContainers(i - 1), CalDataContainer).CrossCalGas = ""
                            CType(Container.DataContainers(i - 1), CalDataContainer).CrossCalLevel = 0

                            CType(Container.DataContainers(i - 1), CalDataContainer).IsCrossCal = False
                        Case FeatureType.SultanTest
                            CType(Container.DataContainers(i - 1), CalDataContainer).CalLevel = lvlItem(i).GasLevel
                            CType(Container.DataContainers(i - 1), CalDataContainer).CrossCalGas = ""
                            CType(Container.DataContainers(i - 1), CalDataContainer).CrossCalLevel = 0

                            CType(Container.DataContainers(i - 1), CalDataContainer).IsCrossCal = False
                    End Select
                End If
            Next
        End With

        OnNextPage()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        OnCancel()
    End Sub
End Class
