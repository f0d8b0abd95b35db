Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
