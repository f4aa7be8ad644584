' Builds the section's controls through InitializeComponent and declares three Boolean flags, all
' starting False.
Partial Public Class confT4Chan
    Inherits Renriren.Controls.ConfigSection

    Private bUpdatingFactor As Boolean = False
    Private bSuppressGasCombo As Boolean = False

    Public IsInit As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
