Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

End Class
