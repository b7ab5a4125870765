Partial Public Class frmOperarios
    Inherits System.Windows.Forms.Form


#Region " Código generado por el Diseñador de Windows Forms "

#End Region

End Class
