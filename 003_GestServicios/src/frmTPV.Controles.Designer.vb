Partial Class frmTPV
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnBusqueda As System.Windows.Forms.Button
    Friend WithEvents lbPrecio As System.Windows.Forms.TextBox
    Friend WithEvents btnTickets As System.Windows.Forms.Button
    Friend WithEvents btnNoCobrar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCantidad As System.Windows.Forms.Button
    Friend WithEvents btnModificar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtBuscarCodigo As System.Windows.Forms.TextBox
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents btnDesAparcar As System.Windows.Forms.Button
    Friend WithEvents btnAparcar As System.Windows.Forms.Button
    Friend WithEvents btnDescripcion As System.Windows.Forms.Button
    Friend WithEvents Impresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents gbUltimaVenta As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblDevolucion As System.Windows.Forms.Label
    Friend WithEvents lblTotalUltima As System.Windows.Forms.Label
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents gbArticulo As System.Windows.Forms.GroupBox
    Friend WithEvents btnImagenArticulo As System.Windows.Forms.Button
    Friend WithEvents btnCredito As System.Windows.Forms.Button
    Friend WithEvents btnAbrirCajon As System.Windows.Forms.Button
    Friend WithEvents ComVisor As AxMSCommLib.AxMSComm
    Friend WithEvents tEsperaVisor As System.Windows.Forms.Timer
    Friend WithEvents btnSerie As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbEntregaTarjeta As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbEntregaEfectivo As System.Windows.Forms.Label
    Friend WithEvents tEsperaTabla As System.Windows.Forms.Timer
    Friend WithEvents ComPDA As AxMSCommLib.AxMSComm
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

End Class
