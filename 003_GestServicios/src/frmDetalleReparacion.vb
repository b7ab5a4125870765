' Declares the state of the repair-detail form: public values that outside code can set or read,
' private flags, running totals, counters and DataSets, and the controls, grid columns, menu items
' and printing objects it uses. The shown code gives these members no values, so each starts at
' its type's default: False for Boolean, 0 for numbers, and Nothing for strings, arrays and
' objects. Controls declared WithEvents can have their events handled by methods with Handles
' clauses on this class.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GestServicios.Module1

Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both names are Boolean, because one As clause covers every name in the statement, and both
    ''' start False.
    ''' </summary>
    Public VentasContado, VtasCto As Boolean
    ''' <summary>
    ''' Public Strings start as Nothing, not as an empty string, so code reading them before they
    ''' are set must allow for Nothing.
    ''' </summary>
    Public NReparacion As String
    Public NCliente As String
    Public NOrden As String
    Public Estado As String
    Private NuevoAlbaran As Boolean
    ''' <summary>
    ''' Double totals start at 0, so a sum begins from zero without an explicit reset.
    ''' </summary>
    Private TotalMateriales As Double
    Private TotalOperarios As Double
    Private Contador1 As Integer
    Private Contador2 As Integer
    Private Validado As Boolean
    ''' <summary>
    ''' Both DataSets stay Nothing until assigned, and reading their tables before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private DatosAlbaran As DataSet
    Private DatosAlbaran2 As DataSet
    ''' <summary>
    ''' Fila and Columna are both Integer and start at 0, which is also a valid first row and column
    ''' index in a DataGridView.
    ''' </summary>
    Private Fila, Columna As Integer
    Private Editar As Boolean
    Public Asunto As String
    Private Bloqueo As Boolean
    Public Archivado As Boolean
    Public Cliente As String
    Private Bloq As Boolean
    Private Lock As Boolean
    Public Facturado As Boolean

    ''' <summary>
    ''' With WithEvents, assigning a new grid to this variable moves Handles-based handlers from the
    ''' old object to the new one.
    ''' </summary>
    Friend WithEvents dgMateriales As System.Windows.Forms.DataGridView
    Friend WithEvents dgTrabajos As System.Windows.Forms.DataGridView
    Public NArticuloSel As String
    ''' <summary>
    ''' A DataGridView hosts this text box only while a text cell is in edit mode and reuses it
    ''' across cells, so a reference kept here is valid only during an edit.
    ''' </summary>
    Private TextodgMateriales As DataGridViewTextBoxEditingControl
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private TextodgTrabajos As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' The array has no bounds until it is assigned or ReDim'd, and nothing in this declaration
    ''' keeps NumPedidos equal to its length.
    ''' </summary>
    Public Pedidos() As String
    Public NumPedidos As Integer
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtNProveedor As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtNombreC As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dtFechaRecepcion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dtFechaEnvio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtRMA As System.Windows.Forms.TextBox
    Friend WithEvents cCantidadMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConceptoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFacturarMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnValidar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The menu items declared next belong in this drop-down button's DropDownItems once they are
    ''' added there.
    ''' </summary>
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ImprimirParteInicioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirParteFinalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAlbaranes As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents NuevoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerAlbaranesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chPedirConfirmacion As System.Windows.Forms.CheckBox
    Friend WithEvents cbConfirmado As System.Windows.Forms.ComboBox
    Friend WithEvents btnQuitarOrden As System.Windows.Forms.Button
    Friend WithEvents lbNPresupuesto As System.Windows.Forms.Label
    Friend WithEvents btnBuscarOrden As System.Windows.Forms.Button
    Friend WithEvents lbPresupuesto As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public procedentePedido As Boolean

    ''' <summary>
    ''' Starts as Nothing until a container is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    ''' <summary>
    ''' The dialog picks the printer settings, and the document declared next raises PrintPage once
    ''' for each page it prints.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chObservaciones As System.Windows.Forms.CheckBox
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The preview dialog renders the PrintDocument it is given by running the same PrintPage
    ''' events.
    ''' </summary>
    Friend WithEvents ppdImpresion As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A CheckBox's Checked property starts False unless it is set.
    ''' </summary>
    Friend WithEvents chValorado As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalOperarios As System.Windows.Forms.Label
End Class
