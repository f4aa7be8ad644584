Partial Class confGasProChan
    Inherits Crowcon.Controls.ConfigSection

End Class
