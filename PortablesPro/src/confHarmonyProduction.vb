Imports Renriren.Device
Public Class confHarmonyProduction
  Inherits Crowcon.Controls.ConfigSection

  ''' <summary>
  ''' Exposes the section's Device as a Harmony, so Init and ToDataStructure can read and write its
  ''' serial and identification fields.
  ''' </summary>
  Private ReadOnly Property Harmony As Harmony
    Get
      Return Device
    End Get
  End Property

  Public Sub New()
    MyBase.New()

    Me.InitializeComponent()

  End Sub

  ''' <summary>
  ''' Fills the serial box and the date picker from the device after the base class has done its own
  ''' initialisation.
  ''' </summary>
  Public Overrides Sub Init()
    MyBase.Init()

    Me.txtSerial.InitValue(Me.Harmony.Serial, Nothing)
    Me.dtpDate.InitValue(Me.Harmony.HarmonyIdentification.DateOfManufacture, #1/1/2013#)

  End Sub

  ''' <summary>
  ''' Copies the edited serial and date back onto the device, the reverse of Init.
  ''' </summary>
  Public Overrides Sub ToDataStructure()

    Me.Harmony.Serial = Me.txtSerial.Text
    Me.Harmony.Identification.DateOfManufacture = Me.dtpDate.Value

  End Sub

End Class
