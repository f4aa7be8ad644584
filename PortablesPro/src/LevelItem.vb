' Presents one gas as a name label, a unit label and a numeric level control. Each property reads
' or writes the matching control directly, so the controls hold the only copy of each value.
Imports SharedInterface

Public Class LevelItem

    Public Property GasName As String
        Set(value As String)
            Me.lblName.Text = value
        End Set
        Get
            Return Me.lblName.Text
        End Get
    End Property

    Public Property GasUnit As String
        Set(value As String)
            Me.lblUnit.Text = value
        End Set
        Get
            Return Me.lblUnit.Text
        End Get
    End Property

    Public Property GasLevel As Decimal
        Set(value As Decimal)
            Me.nudLevel.Value = value
        End Set
        Get
            Return Me.nudLevel.Value
        End Get
    End Property

    Public Sub Setup(dp As Integer, min As Decimal, max As Decimal)
        Me.nudLevel.Setup(dp, min, max)
    End Sub

End Class
