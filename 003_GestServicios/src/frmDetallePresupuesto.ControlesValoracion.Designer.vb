Partial Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents opPVP As System.Windows.Forms.RadioButton
    Friend WithEvents opNeto As System.Windows.Forms.RadioButton
    Friend WithEvents frEstado As System.Windows.Forms.GroupBox
    Friend WithEvents lbCodigo As System.Windows.Forms.Label
    Friend WithEvents txtFoco As System.Windows.Forms.TextBox
#End Region
End Class
