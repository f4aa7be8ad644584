' Constructs this config section by building its designer-defined controls, and holds three
' Boolean flags that start False.
Imports ConfigurableConnection

Partial Public Class confT3Chan
    Inherits Renriren.Controls.ConfigSection

    Dim bUpdatingFactor As Boolean = False
    Dim bSuppressGasCombo As Boolean = False
    Public IsInit As Boolean = False

#Region "Initialisation"

    ''' <summary>
    ''' InitializeComponent runs first so that the section's controls exist before anything else
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

End Class
