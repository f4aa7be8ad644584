Partial Class dlgSettings
    Inherits Renriren.Controls.Dialog

End Class
