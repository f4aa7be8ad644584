Partial Class dlgSettings
    Inherits Crowcon.Controls.Dialog

    Friend WithEvents tpCynorel As Crowcon.Controls.TabPage
End Class
