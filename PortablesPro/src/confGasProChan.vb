' Gives this configuration section lookup by channel number over five parallel sets of controls,
' so code can reach a channel's label, combo box, text boxes, numeric fields and check box by
' number instead of by field name. Each indexed property maps indexes 1 through 5 to the control
' with that suffix and returns Nothing for any other index. Loops over channels must therefore run
' 1 To 5, not 0 To 4. Drawing is suspended by handing each top-level child to the base class's
' DoSuspend.
Option Strict On
Option Explicit On

Partial Public Class confGasProChan
    Inherits Crowcon.Controls.ConfigSection

    ''' <summary>
    ''' Walks only the direct children in Me.Controls. Whatever DoSuspend does with each one decides
    ''' whether nested controls are suspended too.
    ''' </summary>
    Public Overrides Sub SuspendDrawing(Optional ctrl As Control = Nothing)

        For Each d As Control In Me.Controls
            Me.DoSuspend(d)
        Next

    End Sub

    ''' <summary>
    ''' As the Default property, it lets a caller write section(3) to get lblGasChan3. Unlike the
    ''' Private lookups below, it is Public, so outside code can reach the channel labels by index.
    ''' </summary>
    Default Public ReadOnly Property lblGasChan(ByVal idx As Integer) As Crowcon.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblGasChan1
                Case 2
                    Return lblGasChan2
                Case 3
                    Return lblGasChan3
                Case 4
                    Return lblGasChan4
                Case 5
                    Return lblGasChan5
                ' Indexes outside 1 to 5 end up here and yield Nothing, with no error raised. A
                ' zero-based loop index of 0, or 6, makes a later member access throw
                ' NullReferenceException.
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The same idx used here and in lblGasChan gives controls of the same channel, for example idx
    ''' 2 gives cmbGas2 and lblGasChan2.
    ''' </summary>
    Private ReadOnly Property cmbGas(ByVal idx As Integer) As Crowcon.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbGas1
                Case 2
                    Return cmbGas2
                Case 3
                    Return cmbGas3
                Case 4
                    Return cmbGas4
                Case 5
                    Return cmbGas5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' txtRange and txtName both return TextBox, so mixing up the two indexers still compiles and
    ''' silently reads or writes the wrong field.
    ''' </summary>
    Private ReadOnly Property txtRange(ByVal idx As Integer) As Crowcon.Controls.TextBox
        Get
            Select Case idx
                Case 1
                    Return txtRange1
                Case 2
                    Return txtRange2
                Case 3
                    Return txtRange3
                Case 4
                    Return txtRange4
                Case 5
                    Return txtRange5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Maps idx to txtName1 through txtName5 in the same way as txtRange.
    ''' </summary>
    Private ReadOnly Property txtName(ByVal idx As Integer) As Crowcon.Controls.TextBox
        Get
            Select Case idx
                Case 1
                    Return txtName1
                Case 2
                    Return txtName2
                Case 3
                    Return txtName3
                Case 4
                    Return txtName4
                Case 5
                    Return txtName5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The NumericUpDown lookups from here on share one return type, so only the property name
    ''' tells them apart.
    ''' </summary>
    Private ReadOnly Property nudThreshold(ByVal idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudThreshold1
                Case 2
                    Return nudThreshold2
                Case 3
                    Return nudThreshold3
                Case 4
                    Return nudThreshold4
                Case 5
                    Return nudThreshold5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The returned fields are named nudAmbientLevelN, not nudAmbientN. Renaming either side means
    ''' updating these five cases by hand.
    ''' </summary>
    Private ReadOnly Property nudAmbient(ByVal idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudAmbientLevel1
                Case 2
                    Return nudAmbientLevel2
                Case 3
                    Return nudAmbientLevel3
                Case 4
                    Return nudAmbientLevel4
                Case 5
                    Return nudAmbientLevel5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Maps idx 1 to 5 onto nudPIDCorrection1 to nudPIDCorrection5, and returns Nothing for any
    ''' other index.
    ''' </summary>
    Private ReadOnly Property nudPIDCorrection(ByVal idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudPIDCorrection1
                Case 2
                    Return nudPIDCorrection2
                Case 3
                    Return nudPIDCorrection3
                Case 4
                    Return nudPIDCorrection4
                Case 5
                    Return nudPIDCorrection5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Maps idx 1 to 5 onto nudDefaultCal1 to nudDefaultCal5, and returns Nothing for any other
    ''' index.
    ''' </summary>
    Private ReadOnly Property nudDefaultCal(ByVal idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudDefaultCal1
                Case 2
                    Return nudDefaultCal2
                Case 3
                    Return nudDefaultCal3
                Case 4
                    Return nudDefaultCal4
                Case 5
                    Return nudDefaultCal5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Maps idx 1 to 5 onto nudCalInterval1 to nudCalInterval5, and returns Nothing for any other
    ''' index.
    ''' </summary>
    Private ReadOnly Property nudCalInterval(ByVal idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudCalInterval1
                Case 2
                    Return nudCalInterval2
                Case 3
                    Return nudCalInterval3
                Case 4
                    Return nudCalInterval4
                Case 5
                    Return nudCalInterval5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' This is the only lookup here that returns a CheckBox, so its result cannot be passed where a
    ''' NumericUpDown is expected.
    ''' </summary>
    Private ReadOnly Property chkBump(ByVal idx As Integer) As Crowcon.Controls.CheckBox
        Get
            Select Case idx
                Case 1
                    Return chkBump1
                Case 2
                    Return chkBump2
                Case 3
                    Return chkBump3
                Case 4
                    Return chkBump4
                Case 5
                    Return chkBump5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The same idx here and in chkBump gives controls of the same channel, for example chkBump4
    ''' with nudBumpLevel4.
    ''' </summary>
    Private ReadOnly Property nudBumpLevel(ByVal idx As Integer) As Crowcon.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudBumpLevel1
                Case 2
                    Return nudBumpLevel2
                Case 3
                    Return nudBumpLevel3
                Case 4
                    Return nudBumpLevel4
                Case 5
                    Return nudBumpLevel5
                Case Else
                    ' As in every lookup above, an index other than 1 to 5 gives Nothing.
                    Return Nothing
            End Select
        End Get
    End Property

End Class
