Partial Class confT3Chan
    Inherits Renriren.Controls.ConfigSection

    ''' <summary>
    ''' The ctrl argument is ignored. Each direct child in MyBase.Controls is passed to DoSuspend in
    ''' turn, and the section itself gets no separate call here.
    ''' </summary>
    Public Overrides Sub SuspendDrawing(Optional ByVal ctrl As Control = Nothing)

        ' since we don't do anything we justpass onto the base class calling for each of this objects sub-controls
        For Each ctrl2 As Control In MyBase.Controls
            MyBase.DoSuspend(ctrl2)
        Next

    End Sub

    ''' <summary>
    ''' These are the per-channel heading labels for channels 1 to 4. The default property below
    ''' reaches them by index.
    ''' </summary>
    Friend WithEvents lblGasChan1 As Renriren.Controls.Label
    Friend WithEvents lblGasChan2 As Renriren.Controls.Label
    Friend WithEvents lblGasChan3 As Renriren.Controls.Label
    Friend WithEvents lblGasChan4 As Renriren.Controls.Label
    ''' <summary>
    ''' Because this is the Default property, Me(i) resolves here, so Me(2) returns lblGasChan2. It
    ''' is Public, so code outside the class can index the section the same way.
    ''' </summary>
    Default Public ReadOnly Property lblGasChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            If idx = 1 Then
                Return lblGasChan1
            ElseIf idx = 2 Then
                Return lblGasChan2
            ElseIf idx = 3 Then
                Return lblGasChan3
            ElseIf idx = 4 Then
                Return lblGasChan4
            Else
                ' An index outside 1 to 4, including 0, returns Nothing rather than throwing. A
                ' bad index therefore only fails when the caller uses the result, so callers must
                ' stay within 1 to 4.
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' There is one numeric box per channel, numbered 1 to 4 so the digit matches the channel
    ''' index.
    ''' </summary>
    Friend WithEvents nudOne1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne4 As Renriren.Controls.NumericUpDown
    ''' <summary>
    ''' These heading labels belong to the first alarm row and are shared by all channels, so they
    ''' have no numeric suffix.
    ''' </summary>
    Friend WithEvents lblOne As Renriren.Controls.Label
    Friend WithEvents lblOneLevel As Renriren.Controls.Label
    Friend WithEvents lblOneDirection As Renriren.Controls.Label
    ''' <summary>
    ''' The direction combos for the first alarm row follow the same 1 to 4 numbering as the boxes
    ''' above.
    ''' </summary>
    Friend WithEvents cmbOneDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir4 As Renriren.Controls.ComboBox
    Friend WithEvents lblTwo As Renriren.Controls.Label
    Friend WithEvents lblTwoLevel As Renriren.Controls.Label
    Friend WithEvents lblTwoDirection As Renriren.Controls.Label
    ''' <summary>
    ''' This private accessor and the others like it use the same if-chain, mapping 1 to 4 onto the
    ''' numbered fields and returning Nothing otherwise. As Private members of a partial class, they
    ''' can still be called from any part of confT3Chan.
    ''' </summary>
    Private ReadOnly Property txtGas(ByVal idx As Integer) As Renriren.Controls.TextBox
        Get
            If idx = 1 Then
                Return txtGas1
            ElseIf idx = 2 Then
                Return txtGas2
            ElseIf idx = 3 Then
                Return txtGas3
            ElseIf idx = 4 Then
                Return txtGas4
            Else
                Return Nothing
            End If
        End Get
    End Property
    Friend WithEvents nudTwo1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo4 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbTwoDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir4 As Renriren.Controls.ComboBox
    Private ReadOnly Property txtRange(ByVal idx As Integer) As Renriren.Controls.TextBox
        Get
            If idx = 1 Then
                Return txtRange1
            ElseIf idx = 2 Then
                Return txtRange2
            ElseIf idx = 3 Then
                Return txtRange3
            ElseIf idx = 4 Then
                Return txtRange4
            Else
                Return Nothing
            End If
        End Get
    End Property
    Private ReadOnly Property nudThreshold(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then
                Return nudThreshold1
            ElseIf idx = 2 Then
                Return nudThreshold2
            ElseIf idx = 3 Then
                Return nudThreshold3
            ElseIf idx = 4 Then
                Return nudThreshold4
            Else
                Return Nothing
            End If
        End Get
    End Property
    Private ReadOnly Property txtGasUnits(ByVal idx As Integer) As Renriren.Controls.TextBox
        Get
            If idx = 1 Then
                Return txtGasUnits1
            ElseIf idx = 2 Then
                Return txtGasUnits2
            ElseIf idx = 3 Then
                Return txtGasUnits3
            ElseIf idx = 4 Then
                Return txtGasUnits4
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Despite its name, this accessor returns the chkBumpEnable boxes, so chkCalEnable(2) gives
    ''' chkBumpEnable2.
    ''' </summary>
    Private ReadOnly Property chkCalEnable(ByVal idx As Integer) As Renriren.Controls.CheckBox
        Get
            If idx = 1 Then
                Return chkBumpEnable1
            ElseIf idx = 2 Then
                Return chkBumpEnable2
            ElseIf idx = 3 Then
                Return chkBumpEnable3
            ElseIf idx = 4 Then
                Return chkBumpEnable4
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' This follows the same mapping as the accessors above, so nudBumpLow(4) gives nudBumpLow4,
    ''' and any other index gives Nothing.
    ''' </summary>
    Private ReadOnly Property nudBumpLow(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            If idx = 1 Then
                Return nudBumpLow1
            ElseIf idx = 2 Then
                Return nudBumpLow2
            ElseIf idx = 3 Then
                Return nudBumpLow3
            ElseIf idx = 4 Then
                Return nudBumpLow4
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' These group boxes and table layout panels hold the gas and alarm grids that the numbered
    ''' controls sit in.
    ''' </summary>
    Friend WithEvents grpGas As Renriren.Controls.GroupBox
    Friend WithEvents grpAlarm As Renriren.Controls.GroupBox
    Friend WithEvents tlpGrpAlarm As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblTWA As Renriren.Controls.Label
    Friend WithEvents lblShort As Renriren.Controls.Label
    Friend WithEvents lblLong As Renriren.Controls.Label
    ''' <summary>
    ''' These fields are referenced by name, so declaring them in the order 1, 4, 3, 2 has no effect
    ''' on which control an index reaches.
    ''' </summary>
    Friend WithEvents nudShort1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudShort4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudShort3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudShort2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLong1 As Renriren.Controls.NumericUpDown
    Friend WithEvents tlpGas As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpAlarm As Renriren.Controls.TableLayoutPanel
    ''' <summary>
    ''' The alarm-grid channel headings are separate from the lblGasChan labels and are not
    ''' reachable through the default property.
    ''' </summary>
    Friend WithEvents lblAlarmChan4 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan3 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan2 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan1 As Renriren.Controls.Label
    ''' <summary>
    ''' These labels run from 1 to 5, one more than the per-channel controls, and have no indexed
    ''' accessor in this file, so code can only reach them by name.
    ''' </summary>
    Friend WithEvents lblGas1 As Renriren.Controls.Label
    Friend WithEvents lblRange5 As Renriren.Controls.Label
    Friend WithEvents lblRange4 As Renriren.Controls.Label
    Friend WithEvents lblUnit3 As Renriren.Controls.Label
    Friend WithEvents lblUnit5 As Renriren.Controls.Label
    Friend WithEvents lblRange3 As Renriren.Controls.Label
    Friend WithEvents lblGas5 As Renriren.Controls.Label
    Friend WithEvents lblUnit4 As Renriren.Controls.Label
    Friend WithEvents lblUnit1 As Renriren.Controls.Label
    Friend WithEvents lblRange2 As Renriren.Controls.Label
    Friend WithEvents lblGas4 As Renriren.Controls.Label
    Friend WithEvents lblGas2 As Renriren.Controls.Label
    Friend WithEvents lblRange1 As Renriren.Controls.Label
    Friend WithEvents lblUnit2 As Renriren.Controls.Label
    Friend WithEvents lblGas3 As Renriren.Controls.Label
    ''' <summary>
    ''' The latching combos sit in the first alarm row, one per channel numbered 1 to 4, alongside
    ''' cmbOneDir and nudOne.
    ''' </summary>
    Friend WithEvents lblOneLatching As Renriren.Controls.Label
    Friend WithEvents cmbOneLatch1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch4 As Renriren.Controls.ComboBox
End Class
