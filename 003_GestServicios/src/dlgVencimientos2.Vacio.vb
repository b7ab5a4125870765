Partial Public Class dlgVencimientos2
  Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "

#Region "Declaraciones Privadas"

#End Region
#End Region

End Class
