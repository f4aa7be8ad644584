' Declares, as one part of a partial class derived from ConfigSection, a typed view of the
' inherited Device and the fields that hold this section's controls. Most input controls come in
' sets numbered 1 to 4, with a label heading each set, and they are grouped under two group boxes
' that each have table layout panels. Every control field is declared WithEvents, so its event
' handlers follow the field: assigning a different control to a field detaches the handlers from
' the old control and attaches them to the new one.
Imports Renriren.Controls
Imports Renriren.Device

Partial Public Class confT4Chan
    Inherits ConfigSection

    ''' <summary>
    ''' Reads the inherited Device through CType on every access rather than caching it. If Device
    ''' holds an object that is not a Harmony, the getter throws InvalidCastException; if Device is
    ''' Nothing, it returns Nothing.
    ''' </summary>
    Private ReadOnly Property Harmony As Harmony
        Get
            Return CType(Device, Harmony)
        End Get
    End Property

    Friend WithEvents tlpGrpGas As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblGas As Renriren.Controls.Label
    Friend WithEvents lblCorrection As Renriren.Controls.Label
    ''' <summary>
    ''' The sets of four (thresholds, calibration intervals, gases, ranges and calibration levels)
    ''' tie together controls of the same index only through their 1 to 4 suffix. A change made for
    ''' one index has to be repeated in every set, and the fields can be declared in any order.
    ''' </summary>
    Friend WithEvents nudThreshold4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThreshold3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThreshold2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThreshold1 As Renriren.Controls.NumericUpDown
    Friend WithEvents lblThreshold As Renriren.Controls.Label
    Friend WithEvents lblCalInterval As Renriren.Controls.Label
    Friend WithEvents nudCalInterval4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudCalInterval3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudCalInterval2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudCalInterval1 As Renriren.Controls.NumericUpDown
    Friend WithEvents lblTargetGas As Renriren.Controls.Label
    Friend WithEvents lblRange As Renriren.Controls.Label
    ''' <summary>
    ''' Each gas ComboBox pairs with the range TextBox of the same suffix. The range is a TextBox,
    ''' not a NumericUpDown, so its value arrives as a string, and any number has to be parsed from
    ''' it.
    ''' </summary>
    Friend WithEvents cmbGas1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbGas2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbGas3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbGas4 As Renriren.Controls.ComboBox
    Friend WithEvents txtRange1 As Renriren.Controls.TextBox
    Friend WithEvents txtRange2 As Renriren.Controls.TextBox
    Friend WithEvents txtRange3 As Renriren.Controls.TextBox
    Friend WithEvents txtRange4 As Renriren.Controls.TextBox
    Friend WithEvents lblDefaultCal As Renriren.Controls.Label
    Friend WithEvents nudCalLevel1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudCalLevel2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudCalLevel3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudCalLevel4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudFactor4 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbFactor As Renriren.Controls.ComboBox

    ''' <summary>
    ''' In this block, labels lblGasChan1 to 4 head each index. The One and Two rows pair a level
    ''' NumericUpDown with a direction ComboBox of the same suffix.
    ''' </summary>
    Friend WithEvents lblGasChan1 As Renriren.Controls.Label
    Friend WithEvents lblGasChan2 As Renriren.Controls.Label
    Friend WithEvents lblGasChan3 As Renriren.Controls.Label
    Friend WithEvents lblGasChan4 As Renriren.Controls.Label
    Friend WithEvents nudOne1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOne4 As Renriren.Controls.NumericUpDown
    Friend WithEvents lblOne As Renriren.Controls.Label
    Friend WithEvents lblOneLevel As Renriren.Controls.Label
    Friend WithEvents lblOneDirection As Renriren.Controls.Label
    Friend WithEvents cmbOneDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneDir4 As Renriren.Controls.ComboBox
    Friend WithEvents lblTwo As Renriren.Controls.Label
    Friend WithEvents lblTwoLevel As Renriren.Controls.Label
    Friend WithEvents lblTwoDirection As Renriren.Controls.Label
    Friend WithEvents nudTwo1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudTwo4 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbTwoDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoDir4 As Renriren.Controls.ComboBox
    ''' <summary>
    ''' grpGas and grpAlarm are the two group boxes. tlpGrpAlarm and tlpAlarm are the alarm-side
    ''' table layout panels, mirroring tlpGrpGas and tlpGas on the gas side.
    ''' </summary>
    Friend WithEvents grpGas As Renriren.Controls.GroupBox
    Friend WithEvents grpAlarm As Renriren.Controls.GroupBox
    Friend WithEvents tlpGrpAlarm As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblTWA As Renriren.Controls.Label
    Friend WithEvents lblShort As Renriren.Controls.Label
    Friend WithEvents lblLong As Renriren.Controls.Label
    ''' <summary>
    ''' The Short and Long NumericUpDown fields cover indexes 1 to 4 but are declared out of order,
    ''' so match them by suffix and not by position.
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
    Friend WithEvents lblAlarmChan4 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan3 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan2 As Renriren.Controls.Label
    Friend WithEvents lblAlarmChan1 As Renriren.Controls.Label
    ''' <summary>
    ''' The gas, range and unit labels run from 1 to 5, one index more than the input sets. Mapping
    ''' them by suffix onto the four-index inputs leaves the fifth label of each kind with no input
    ''' of the same number.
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
    ''' Latching combos exist only for the One alarm. The Two rows have level and direction fields
    ''' but no latching field.
    ''' </summary>
    Friend WithEvents lblOneLatching As Renriren.Controls.Label
    Friend WithEvents cmbOneLatch1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbOneLatch4 As Renriren.Controls.ComboBox
End Class
