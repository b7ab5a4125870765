Partial Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    Friend WithEvents cNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As GestServicios.DataGridDatePickerColumna
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnQuitarOrden As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCuentas As System.Windows.Forms.Button
    Friend WithEvents cbCuentas As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cbTiposGasto As System.Windows.Forms.ComboBox
    Friend WithEvents chGastoXLinea As System.Windows.Forms.CheckBox
    Friend WithEvents tmrEscaner As System.Windows.Forms.Timer
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoGasto As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cBoton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNumsSerie As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cTasas As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoTot As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chIncluirNumsSerie As System.Windows.Forms.CheckBox

    Public Sub New()
        numerosSerie = New dsNumSerie.NumSerieDataTable()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnEliminarLinea1 As System.Windows.Forms.Button
    Friend WithEvents btnAñadirLinea1 As System.Windows.Forms.Button
    Friend WithEvents ppdImpresion As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbBaseImponible As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents frResumen As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDtoPPago As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtGastos As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents txtImporteIVA As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtFoco As System.Windows.Forms.TextBox
    Friend WithEvents txtImporteRetencion As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cbTipoRetencion As System.Windows.Forms.ComboBox
End Class
