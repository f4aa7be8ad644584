' Declares the controls of a configuration section that edits four numbered sets of the same
' settings: range, target gas, gas units, bump enable, threshold, bump low and high limits, and
' alarm-2 latch. Each setting has one label and four controls whose suffix 1 to 4 picks the set.
' Because every control is WithEvents, handlers elsewhere in this partial class can attach to them
' with Handles clauses. The class also exposes the inherited Device under a TetraBase type.
Imports Renriren.Controls

Partial Public Class confT3Chan
    Inherits Renriren.Controls.ConfigSection

    ''' <summary>
    ''' The TableLayoutPanel is the container type declared for the labels and per-set controls.
    ''' </summary>
    Friend WithEvents tlpGrpGas As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblBumpLow As Renriren.Controls.Label
    Friend WithEvents lblBumpHigh As Renriren.Controls.Label
    Friend WithEvents lblThreshold As Renriren.Controls.Label
    Friend WithEvents lblGasUnits As Renriren.Controls.Label
    Friend WithEvents lblTargetGas As Renriren.Controls.Label
    Friend WithEvents lblRange As Renriren.Controls.Label
    ''' <summary>
    ''' Range, gas and units are free-text boxes, so any parsing or checking of their contents
    ''' happens outside these declarations.
    ''' </summary>
    Friend WithEvents txtRange1 As Renriren.Controls.TextBox
    Friend WithEvents txtRange2 As Renriren.Controls.TextBox
    Friend WithEvents txtRange3 As Renriren.Controls.TextBox
    Friend WithEvents txtRange4 As Renriren.Controls.TextBox
    Friend WithEvents lblBumpEnable As Renriren.Controls.Label
    Friend WithEvents txtGas1 As Renriren.Controls.TextBox
    Friend WithEvents txtGas2 As Renriren.Controls.TextBox
    Friend WithEvents txtGas3 As Renriren.Controls.TextBox
    Friend WithEvents txtGas4 As Renriren.Controls.TextBox
    Friend WithEvents txtGasUnits1 As Renriren.Controls.TextBox
    Friend WithEvents txtGasUnits2 As Renriren.Controls.TextBox
    Friend WithEvents txtGasUnits3 As Renriren.Controls.TextBox
    Friend WithEvents txtGasUnits4 As Renriren.Controls.TextBox
    Friend WithEvents chkBumpEnable1 As Renriren.Controls.CheckBox
    Friend WithEvents chkBumpEnable2 As Renriren.Controls.CheckBox
    Friend WithEvents chkBumpEnable3 As Renriren.Controls.CheckBox
    Friend WithEvents chkBumpEnable4 As Renriren.Controls.CheckBox
    ''' <summary>
    ''' Threshold and both bump limits use NumericUpDown controls, so their allowed ranges come from
    ''' each control's own settings.
    ''' </summary>
    Friend WithEvents nudThreshold1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThreshold2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThreshold3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThreshold4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpLow4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpLow3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpLow2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpLow1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpHigh1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpHigh2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpHigh3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpHigh4 As Renriren.Controls.NumericUpDown
    Friend WithEvents lblAlarm2Latch As Renriren.Controls.Label
    ''' <summary>
    ''' The alarm-2 latch is chosen from a ComboBox list rather than typed in.
    ''' </summary>
    Friend WithEvents cmbTwoLatch1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoLatch2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoLatch3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbTwoLatch4 As Renriren.Controls.ComboBox

    ''' <summary>
    ''' Returns the inherited Device typed as TetraBase, so code in this class can reach TetraBase
    ''' members through one property.
    ''' </summary>
    Private ReadOnly Property TetraBase As Renriren.Device.TetraBase
        Get
            Return Device
        End Get
    End Property

End Class
