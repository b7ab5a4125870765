Partial Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbTipoIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbBaseImponible As System.Windows.Forms.Label
    Friend WithEvents chImprimirDto As System.Windows.Forms.CheckBox
    Friend WithEvents tmrEscaner As System.Windows.Forms.Timer
    Friend WithEvents rbAviso As System.Windows.Forms.RadioButton
    Friend WithEvents rbReparacion As System.Windows.Forms.RadioButton
    Friend WithEvents rbOrden As System.Windows.Forms.RadioButton
    Friend WithEvents cBoton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNumsSerie As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cTasas As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cCantidadMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAbonoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConceptoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFacturarMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoTrabajo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cBoton2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cCantidadTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRefTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConceptoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoNetoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNetoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImpNetoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFacturarTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCuadrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chIncluirNumsSerie As System.Windows.Forms.CheckBox
    Friend WithEvents btnFacturar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCrear As System.Windows.Forms.Button
    Public Sub New()
        MyBase.New()

        Bloq = True
        Lock = True
        numerosSerie = New dsNumSerie.NumSerieDataTable
        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnValidar As System.Windows.Forms.Button
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chObservaciones As System.Windows.Forms.CheckBox
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents ppdImpresion As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox

End Class
