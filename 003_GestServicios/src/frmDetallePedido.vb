' Declares the state and the hosted controls of a Windows Forms form, with no methods among these
' declarations. Public fields let a caller set several strings and Boolean flags before or after
' showing the form. Private fields hold flags, two Double totals, two counters, two DataSets and a
' grid row and column position. Being Partial, these declarations merge with any other Partial
' declaration of frmDetallePedido into one class, so member names must stay unique across all of
' them.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports Controles.MDTextBox
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmDetallePedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are plain public fields with no property wrapper, so any code that holds the form can
    ''' change them at any time, and assigning one runs no code.
    ''' </summary>
    Public VentasContado As Boolean
    Public VtasCto As Boolean

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, until something assigns them.
    ''' </summary>
    Public NPedido As String
    Public NCliente As String
    Private NuevoAlbaran As Boolean
    ''' <summary>
    ''' Both totals start at 0.0, so reading them before anything assigns them yields zero rather
    ''' than an error.
    ''' </summary>
    Private TotalMateriales As Double
    Private TotalOperarios As Double
    ''' <summary>
    ''' Both counters start at 0.
    ''' </summary>
    Private Contador1 As Integer
    Private Contador2 As Integer
    Private Validado As Boolean

    ''' <summary>
    ''' A class-level Dim is Private, like the explicit Private fields above. Both DataSets start as
    ''' Nothing and must be assigned before any member is read from them.
    ''' </summary>
    Dim DatosAlbaran As DataSet
    Dim DatosAlbaran2 As DataSet
    ''' <summary>
    ''' Fila and Columna start at 0, which is also a valid row and column index, so the value 0
    ''' cannot by itself mark "no cell chosen".
    ''' </summary>
    Dim Fila As Integer
    Dim Columna As Integer

    Private Editar As Boolean
    Public Asunto As String

    ''' <summary>
    ''' Bloqueo, Bloq and Lock are three independent Booleans. Setting one changes neither of the
    ''' others.
    ''' </summary>
    Private Bloqueo As Boolean
    Public Archivado As Boolean
    Public Cliente As String

    Private Bloq As Boolean
    Private Lock As Boolean

    Public Facturado As Boolean
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new grid to it moves any Handles-clause
    ''' handlers to that grid, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents dgMateriales As System.Windows.Forms.DataGridView

    Public Referencia As String
    ''' <summary>
    ''' This is the text-box control a DataGridView supplies while a text cell is being edited. It
    ''' is not declared WithEvents, so its events can only be handled through AddHandler.
    ''' </summary>
    Dim TextodgMateriales As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Thirty-one generic text-box columns, numbered 1 to 31, are declared here separately from the
    ''' named columns further down.
    ''' </summary>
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
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents frOrden As System.Windows.Forms.GroupBox
    Friend WithEvents lbNOrden As System.Windows.Forms.Label
    Friend WithEvents btnBuscarOrden As System.Windows.Forms.Button
    Friend WithEvents lbAsuntoOrden As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Eleven named text-box columns are declared here. Nothing in these declarations ties them to
    ''' a particular grid.
    ''' </summary>
    Friend WithEvents cReferenciaMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConceptoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadServida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Impresora and PrintDialog1 are two separate PrintDialog instances, so a setting chosen in
    ''' one is not visible through the other.
    ''' </summary>
    Friend WithEvents Impresora As System.Windows.Forms.PrintDialog
    Friend WithEvents btnPrevisualizar As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a Tick handler can touch the controls
    ''' directly but blocks the form while it runs.
    ''' </summary>
    Friend WithEvents tmrEscaner As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' This is a second editing-control reference, again without WithEvents.
    ''' </summary>
    Dim TextodgTrabajos As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Components added to this container are disposed when the container is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' An ImageList holds images that controls refer to by index or key. Removing or reordering its
    ''' images shifts every index-based reference to them.
    ''' </summary>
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
    ''' <summary>
    ''' A single ToolTip component can hold tips for any number of controls on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnEstado As System.Windows.Forms.Button
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents lbBaseImponible As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' A CheckBox starts unchecked unless something sets Checked.
    ''' </summary>
    Friend WithEvents chObservaciones As System.Windows.Forms.CheckBox
End Class
