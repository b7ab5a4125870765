' Declares part of a Windows Forms window. It holds text columns for material lines and work
' lines, each with price, amount, net price and net amount. It also holds a print drop-down with
' its menu items, print dialogs, a preview dialog and the state fields the rest of the class
' reads. The constructor sets the Bloq and Lock flags and creates dsPartidas before
' InitializeComponent builds the controls. Dispose releases the designer's component container
' before handing off to the base form.
Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each kind of line, a gross price and amount sit next to a net price and amount, so both
    ''' figures can be shown side by side for one row.
    ''' </summary>
    Friend WithEvents cDtoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteNetoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRefTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConceptoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNetoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImpNetoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The columns ending in 2 repeat the material and work columns as a second set. On the
    ''' material side they add cNArticulo2, reference, concept, quantity and cAbonoMaterial2
    ''' columns.
    ''' </summary>
    Friend WithEvents cNArticulo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConceptoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAbonoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDtoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNetoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteNetoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CRefTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConceptoTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNetoTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImpNetoTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ulos As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PortadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumenValoraciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartidaPrincipalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartidasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichasDeArticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' There are two PrintDialog fields, Impresora and PrintDialog1, and each is a separate dialog
    ''' instance with its own printer settings.
    ''' </summary>
    Friend WithEvents Impresora As System.Windows.Forms.PrintDialog
    Friend WithEvents ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtFormaPago As System.Windows.Forms.TextBox
    Friend WithEvents chIvaIncluido As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These fields are public, so any code holding a reference to the form can read or set them.
    ''' </summary>
    Public NPresupuesto As String
    Public Archivado As Boolean
    Public Facturado As Boolean
    Public VentasContado As Boolean, VtasCto As Boolean
    Private NuevoAlbaran As Boolean
    Private Bloqueo As Boolean
    Private Bloq As Boolean
    Private Lock As Boolean
    ''' <summary>
    ''' Of the private flags, only ValoracionPresupuestoNeto is given a starting value, True.
    ''' NuevoAlbaran and Bloqueo start False by language default, and the DataSet fields start as
    ''' Nothing until assigned.
    ''' </summary>
    Private ValoracionPresupuestoNeto As Boolean = True
    Private DatosAlbaran As DataSet
    Private DatosAlbaran2 As DataSet
    ''' <summary>
    ''' Holds a grid cell's text-box editing control and stays Nothing until code assigns one.
    ''' </summary>
    Private TextodgMateriales As DataGridViewTextBoxEditingControl

    Public Sub New()
        ' Bloq and Lock start True and dsPartidas is created before InitializeComponent. Any
        ' handler fired while the designer code sets control properties therefore already sees the
        ' flags set and a non-null dsPartidas.
        Bloq = True
        Lock = True
        dsPartidas = New Datos()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    'Anular el método dispose del formulario para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose call, when disposing is
        ' True. On the finalizer path, only the base cleanup runs.
        If disposing Then
            ' The components container is Nothing when the designer created no component needing
            ' it, so this check avoids a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always frees its window handle and child controls.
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnEstado As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chObservaciones As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A PrintDocument raises its PrintPage event for each page, both when printing and when a
    ''' preview dialog renders it.
    ''' </summary>
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents ppdImpresion As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents chValorado As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
