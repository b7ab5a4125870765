Partial Class frmConfiguracion
    Inherits System.Windows.Forms.Form

End Class
