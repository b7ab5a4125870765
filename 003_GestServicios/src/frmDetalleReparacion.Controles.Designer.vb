Partial Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnEliminarLinea2 As System.Windows.Forms.Button
    Friend WithEvents btnAñadirLinea2 As System.Windows.Forms.Button
    Friend WithEvents btnBuscarArticulos2 As System.Windows.Forms.Button
    Friend WithEvents btnEliminarLinea1 As System.Windows.Forms.Button
    Friend WithEvents btnAñadirLinea1 As System.Windows.Forms.Button
    Friend WithEvents btnBuscarArticulos1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalMateriales As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbServicioTecnico As System.Windows.Forms.GroupBox
    Friend WithEvents lbNAlbaran As System.Windows.Forms.Label
    Friend WithEvents txtFoco As System.Windows.Forms.TextBox

End Class
