Partial Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    Friend WithEvents chValorado As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalOperarios As System.Windows.Forms.Label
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
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents opPVP As System.Windows.Forms.RadioButton
    Friend WithEvents opNeto As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbTotalNetoMateriales As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents frEstado As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbTotalNetoOperarios As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbNAlbaran As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtNManual As System.Windows.Forms.TextBox
    Friend WithEvents btnSuplementos As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chOcultarImporte As System.Windows.Forms.CheckBox
    Friend WithEvents txtFoco As System.Windows.Forms.TextBox
End Class
