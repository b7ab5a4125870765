' Holds the state and control references of a Windows Forms window built on Form. Partial lets
' other declarations of the same class add to it, and the compiler merges them into one type.
' Public fields such as NAlbaran, NProveedor, Pedidos, tablaLineas and NOrden can be read or set
' by any code that holds an instance, while private fields such as NuevoAlbaran, DatosAlbaran,
' Editar and Bloqueo can be reached only inside the class. Controls declared WithEvents can have
' their events bound with Handles clauses. The columns from cBoton to cNArticulo are three button
' columns followed by ten text columns.
Partial Public Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    Public NAlbaran As String
    Public NProveedor As String
    Private NuevoAlbaran As Boolean 'Variable que indica si se ha creado (True) o no (False) un nuevo albarán de compra
    Public NumPedidos As Integer 'Numero de pedidos que vienen agrupados en el albarán
    Public ProcedentePedido As Boolean 'Indica si el albarán proviene de un pedido de compra o no
    ''' <summary>
    ''' Declared without a size, so the array is Nothing until something assigns it or calls ReDim
    ''' on it, and indexing it before then throws a NullReferenceException.
    ''' </summary>
    Public Pedidos() As String 'Codigos y proveedores de los pedidos en los que están incluidos los productos del albarán de compra
    Public lineasPedidos As Boolean
    ''' <summary>
    ''' Only a reference is declared here and no grid is created, so it stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Public tablaLineas As DataGridView
    Public codigoPedido As String 'El codigo del pedido que se me pasa
    ''' <summary>
    ''' Double is binary floating point, so sums of prices can pick up small rounding errors before
    ''' they are displayed.
    ''' </summary>
    Private TotalMateriales As Double
    Private Contador1 As Integer
    ''' <summary>
    ''' Stays Nothing until a DataSet is assigned, so any code that reads its tables first depends
    ''' on that assignment having run.
    ''' </summary>
    Private DatosAlbaran As DataSet
    ''' <summary>
    ''' Both are Integer and start at 0 when the form is created.
    ''' </summary>
    Private Fila, Columna As Integer
    ''' <summary>
    ''' Like Bloqueo, NuevoAlbaran and the other Boolean fields, this starts as False.
    ''' </summary>
    Private Editar As Boolean
    Public NOrden As String 'Numero de orden de servicio de la que se solicita el retorno
    Private Bloqueo As Boolean
    Public Archivado As Boolean
    Public Cliente As String
    Public Facturado As Boolean

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dgConceptos As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Declared without WithEvents, so a Handles clause cannot bind its events, and any handler
    ''' must be attached with AddHandler.
    ''' </summary>
    Private TextodgConceptos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn

    Public Referencia As String

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This form has two separate Timer components, this one and Timer1, and each raises its own
    ''' Tick event.
    ''' </summary>
    Friend WithEvents tmrEscaner As System.Windows.Forms.Timer
    Friend WithEvents btnImprimirEtiquetas As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' DataGridViewButtonColumn cells raise the grid's CellClick and CellContentClick events rather
    ''' than entering edit mode, unlike the text columns that follow.
    ''' </summary>
    Friend WithEvents cBoton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNumsSerie As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cTasas As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRefFabricante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chIncluirNumsSerie As System.Windows.Forms.CheckBox

#Region "Declaraciones"
    ''' <summary>
    ''' In the standard Windows Forms pattern, this container collects the components that are
    ''' disposed along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents txtNProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintDocument raises PrintPage once for each page, and the handler signals further pages
    ''' through HasMorePages.
    ''' </summary>
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' PrintPreviewDialog renders a PrintDocument on screen by running the same PrintPage events
    ''' used for real printing.
    ''' </summary>
    Friend WithEvents ppdImpresion As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents btnEliminarLinea1 As System.Windows.Forms.Button
    Friend WithEvents btnAñadirLinea1 As System.Windows.Forms.Button
    Friend WithEvents btnBuscarArticulos1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalMateriales As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbNAlbaran As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbProveedor As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAlbaranProveedor As System.Windows.Forms.TextBox
    Friend WithEvents txtFoco As System.Windows.Forms.TextBox
#End Region

End Class
