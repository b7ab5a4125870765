Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#Region " Controles del Formulario "

#End Region
#End Region

End Class
