Imports System.Data.SqlClient
Imports System.Math
Imports GarreTo
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetallePresupuesto))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chIvaIncluido = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtTitulo = New System.Windows.Forms.TextBox
        Me.dtFechaRespuesta = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbCodigo = New System.Windows.Forms.Label
        Me.chObservaciones = New System.Windows.Forms.CheckBox
        Me.dpFecha = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chValorado = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBuscarOrden = New System.Windows.Forms.Button
        Me.btnEliminarLinea2 = New System.Windows.Forms.Button
        Me.btnAñadirLinea2 = New System.Windows.Forms.Button
        Me.btnBuscarArticulos2 = New System.Windows.Forms.Button
        Me.btnEliminarLinea1 = New System.Windows.Forms.Button
        Me.btnAñadirLinea1 = New System.Windows.Forms.Button
        Me.btnBuscarArticulos1 = New System.Windows.Forms.Button
        Me.btnAbrir = New System.Windows.Forms.Button
        Me.btnGuardarArchivo = New System.Windows.Forms.Button
        Me.btnEliminar = New System.Windows.Forms.Button
        Me.btnAñadir = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.btnBuscarArticulos3 = New System.Windows.Forms.Button
        Me.btnAñadirLinea3 = New System.Windows.Forms.Button
        Me.btnEliminarLinea3 = New System.Windows.Forms.Button
        Me.btnBuscarArticulos4 = New System.Windows.Forms.Button
        Me.btnAñadirLinea4 = New System.Windows.Forms.Button
        Me.btnEliminarLinea4 = New System.Windows.Forms.Button
        Me.btnAgregarPartida = New System.Windows.Forms.Button
        Me.btnEliminarPartida = New System.Windows.Forms.Button
        Me.btnModificarPartida = New System.Windows.Forms.Button
        Me.btnModificarDatos = New System.Windows.Forms.Button
        Me.btnGuardarDatos = New System.Windows.Forms.Button
        Me.btnCancelarDatos = New System.Windows.Forms.Button
        Me.btnQuitarOrden = New System.Windows.Forms.Button
        Me.frEstado = New System.Windows.Forms.GroupBox
        Me.btnEstado = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Documento = New System.Drawing.Printing.PrintDocument
        Me.ppdImpresion = New System.Windows.Forms.PrintPreviewDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gbResumen = New System.Windows.Forms.GroupBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtFormaPago = New System.Windows.Forms.TextBox
        Me.txtDescripcion = New System.Windows.Forms.RichTextBox
        Me.TablaResumen = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.dgMateriales = New System.Windows.Forms.DataGridView
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbMargenMaterial1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbTotalMateriales = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbTotalNetoMateriales = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbMargenMaterial2 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.dgTrabajos = New System.Windows.Forms.DataGridView
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label57 = New System.Windows.Forms.Label
        Me.lbMargenOperarios1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbTotalOperarios = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbTotalNetoOperarios = New System.Windows.Forms.Label
        Me.lbMargenOperarios2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.pDatosPartida = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.dgMateriales2 = New System.Windows.Forms.DataGridView
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label54 = New System.Windows.Forms.Label
        Me.lbMargenMaterial1P = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.lbTotalMaterialesP = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.lbTotalNetoMaterialesP = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.lbMargenMaterialP = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.dgTrabajos2 = New System.Windows.Forms.DataGridView
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label77 = New System.Windows.Forms.Label
        Me.lbMargenOperarios1P = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.lbTotalOperariosP = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.lbTotalNetoOperariosP = New System.Windows.Forms.Label
        Me.lbMargenOperariosP = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.pPartidas = New System.Windows.Forms.Panel
        Me.lbNOrdenPartida = New System.Windows.Forms.Label
        Me.lbOrdenPartida = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.cbPartidas = New System.Windows.Forms.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.dgClausulas = New System.Windows.Forms.DataGridView
        Me.mClausulas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btnClausulasPredefinidas = New System.Windows.Forms.ToolStripButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dgDocumentos = New System.Windows.Forms.DataGridView
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.opNeto = New System.Windows.Forms.RadioButton
        Me.opPVP = New System.Windows.Forms.RadioButton
        Me.txtFoco = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ulos = New System.Windows.Forms.ToolStripDropDownButton
        Me.PortadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResumenValoraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PartidaPrincipalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PartidasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FichasDeArticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnDuplicar = New System.Windows.Forms.ToolStripButton
        Me.btnGenerarWord = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.opEMail = New System.Windows.Forms.RadioButton
        Me.opCopia = New System.Windows.Forms.RadioButton
        Me.opFax = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbImporteIVA = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbBaseImponible = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.frOrden = New System.Windows.Forms.GroupBox
        Me.chImprimirValorados = New System.Windows.Forms.CheckBox
        Me.lbNOrden = New System.Windows.Forms.Label
        Me.lbAsuntoOrden = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.AbrirDoc = New System.Windows.Forms.OpenFileDialog
        Me.GuardarDoc = New System.Windows.Forms.SaveFileDialog
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Impresora = New System.Windows.Forms.PrintDialog
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConceptoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAbonoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDtoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioNetoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteNetoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcionMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRefTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConceptoTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioNetoTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImpNetoTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConceptoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAbonoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDtoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioNetoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteNetoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcionMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CRefTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConceptoTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioNetoTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImpNetoTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cClausulas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIndice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.frEstado.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbResumen.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.dgMateriales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.dgTrabajos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.pDatosPartida.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.dgMateriales2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.dgTrabajos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.pPartidas.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.dgClausulas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.frOrden.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chIvaIncluido)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtTitulo)
        Me.GroupBox1.Controls.Add(Me.dtFechaRespuesta)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbCodigo)
        Me.GroupBox1.Controls.Add(Me.chObservaciones)
        Me.GroupBox1.Controls.Add(Me.dpFecha)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(724, 98)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos del Presupuesto"
        '
        'chIvaIncluido
        '
        Me.chIvaIncluido.AutoSize = True
        Me.chIvaIncluido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIvaIncluido.Location = New System.Drawing.Point(269, 71)
        Me.chIvaIncluido.Name = "chIvaIncluido"
        Me.chIvaIncluido.Size = New System.Drawing.Size(163, 17)
        Me.chIvaIncluido.TabIndex = 137
        Me.chIvaIncluido.Text = "Precios con Iva Incluido"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(69, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 136
        Me.Label25.Text = "Titulo"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTitulo
        '
        Me.txtTitulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitulo.Location = New System.Drawing.Point(111, 44)
        Me.txtTitulo.MaxLength = 50
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(585, 21)
        Me.txtTitulo.TabIndex = 135
        '
        'dtFechaRespuesta
        '
        Me.dtFechaRespuesta.Checked = False
        Me.dtFechaRespuesta.CustomFormat = "dd/MM/yy"
        Me.dtFechaRespuesta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaRespuesta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaRespuesta.Location = New System.Drawing.Point(483, 19)
        Me.dtFechaRespuesta.Name = "dtFechaRespuesta"
        Me.dtFechaRespuesta.ShowCheckBox = True
        Me.dtFechaRespuesta.Size = New System.Drawing.Size(102, 21)
        Me.dtFechaRespuesta.TabIndex = 133
        Me.dtFechaRespuesta.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(359, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 13)
        Me.Label9.TabIndex = 134
        Me.Label9.Text = "Fecha Acept./Rech.:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(111, 19)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(77, 21)
        Me.lbCodigo.TabIndex = 132
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chObservaciones
        '
        Me.chObservaciones.AutoSize = True
        Me.chObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chObservaciones.Location = New System.Drawing.Point(111, 71)
        Me.chObservaciones.Name = "chObservaciones"
        Me.chObservaciones.Size = New System.Drawing.Size(100, 17)
        Me.chObservaciones.TabIndex = 4
        Me.chObservaciones.Text = "Imp. observ."
        '
        'dpFecha
        '
        Me.dpFecha.CustomFormat = "dd/MM/yy"
        Me.dpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFecha.Location = New System.Drawing.Point(245, 19)
        Me.dpFecha.Name = "dpFecha"
        Me.dpFecha.Size = New System.Drawing.Size(102, 21)
        Me.dpFecha.TabIndex = 2
        Me.dpFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(194, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "Fecha:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Nº Presupuesto"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(24, 226)
        Me.txtObservaciones.MaxLength = 0
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(804, 50)
        Me.txtObservaciones.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = "Observaciones :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chValorado
        '
        Me.chValorado.AutoSize = True
        Me.chValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValorado.Location = New System.Drawing.Point(9, 21)
        Me.chValorado.Name = "chValorado"
        Me.chValorado.Size = New System.Drawing.Size(77, 17)
        Me.chValorado.TabIndex = 4
        Me.chValorado.Text = "Valorado"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCliente)
        Me.GroupBox3.Controls.Add(Me.btnBuscar)
        Me.GroupBox3.Controls.Add(Me.txtNCliente)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1016, 51)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos del Cliente"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(219, 21)
        Me.txtCliente.MaxLength = 50
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(762, 21)
        Me.txtCliente.TabIndex = 1
        '
        'btnBuscar
        '
        Me.btnBuscar.ImageIndex = 3
        Me.btnBuscar.ImageList = Me.Imagenes
        Me.btnBuscar.Location = New System.Drawing.Point(186, 21)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 1
        Me.btnBuscar.TabStop = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(111, 21)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 15)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Cód. Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarOrden
        '
        Me.btnBuscarOrden.ImageIndex = 3
        Me.btnBuscarOrden.ImageList = Me.Imagenes
        Me.btnBuscarOrden.Location = New System.Drawing.Point(194, 17)
        Me.btnBuscarOrden.Name = "btnBuscarOrden"
        Me.btnBuscarOrden.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOrden.TabIndex = 1
        Me.btnBuscarOrden.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarOrden, "Buscar Comercial")
        '
        'btnEliminarLinea2
        '
        Me.btnEliminarLinea2.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea2.Location = New System.Drawing.Point(3, 69)
        Me.btnEliminarLinea2.Name = "btnEliminarLinea2"
        Me.btnEliminarLinea2.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea2.TabIndex = 188
        Me.btnEliminarLinea2.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea2, "Eliminar Linea")
        '
        'btnAñadirLinea2
        '
        Me.btnAñadirLinea2.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea2.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea2.Location = New System.Drawing.Point(3, 36)
        Me.btnAñadirLinea2.Name = "btnAñadirLinea2"
        Me.btnAñadirLinea2.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea2.TabIndex = 187
        Me.btnAñadirLinea2.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea2, "Añadir Linea")
        '
        'btnBuscarArticulos2
        '
        Me.btnBuscarArticulos2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos2.Image = CType(resources.GetObject("btnBuscarArticulos2.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos2.Location = New System.Drawing.Point(3, 3)
        Me.btnBuscarArticulos2.Name = "btnBuscarArticulos2"
        Me.btnBuscarArticulos2.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos2.TabIndex = 186
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos2, "Buscar Artículo")
        '
        'btnEliminarLinea1
        '
        Me.btnEliminarLinea1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea1.Location = New System.Drawing.Point(9, 69)
        Me.btnEliminarLinea1.Name = "btnEliminarLinea1"
        Me.btnEliminarLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea1.TabIndex = 185
        Me.btnEliminarLinea1.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea1, "Eliminar Linea")
        '
        'btnAñadirLinea1
        '
        Me.btnAñadirLinea1.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea1.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea1.Location = New System.Drawing.Point(9, 36)
        Me.btnAñadirLinea1.Name = "btnAñadirLinea1"
        Me.btnAñadirLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea1.TabIndex = 184
        Me.btnAñadirLinea1.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea1, "Añadir Linea")
        '
        'btnBuscarArticulos1
        '
        Me.btnBuscarArticulos1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos1.Image = CType(resources.GetObject("btnBuscarArticulos1.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos1.Location = New System.Drawing.Point(9, 3)
        Me.btnBuscarArticulos1.Name = "btnBuscarArticulos1"
        Me.btnBuscarArticulos1.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos1.TabIndex = 183
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos1, "Buscar Artículos")
        '
        'btnAbrir
        '
        Me.btnAbrir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAbrir.Image = CType(resources.GetObject("btnAbrir.Image"), System.Drawing.Image)
        Me.btnAbrir.Location = New System.Drawing.Point(11, 102)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(31, 27)
        Me.btnAbrir.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnAbrir, "Abrir Archivo")
        '
        'btnGuardarArchivo
        '
        Me.btnGuardarArchivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarArchivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGuardarArchivo.Image = CType(resources.GetObject("btnGuardarArchivo.Image"), System.Drawing.Image)
        Me.btnGuardarArchivo.Location = New System.Drawing.Point(11, 69)
        Me.btnGuardarArchivo.Name = "btnGuardarArchivo"
        Me.btnGuardarArchivo.Size = New System.Drawing.Size(31, 27)
        Me.btnGuardarArchivo.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnGuardarArchivo, "Guardar Documento")
        '
        'btnEliminar
        '
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(11, 36)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(31, 27)
        Me.btnEliminar.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnEliminar, "Eliminar Documento")
        '
        'btnAñadir
        '
        Me.btnAñadir.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadir.ForeColor = System.Drawing.Color.Green
        Me.btnAñadir.Location = New System.Drawing.Point(11, 3)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(31, 27)
        Me.btnAñadir.TabIndex = 10
        Me.btnAñadir.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadir, "Añadir Archivo")
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(9, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 27)
        Me.Button1.TabIndex = 183
        Me.ToolTip1.SetToolTip(Me.Button1, "Buscar Artículos")
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(9, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 27)
        Me.Button2.TabIndex = 184
        Me.Button2.Text = "+"
        Me.ToolTip1.SetToolTip(Me.Button2, "Añadir Linea")
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(9, 69)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 27)
        Me.Button3.TabIndex = 185
        Me.Button3.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Button3, "Eliminar Linea")
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(3, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 27)
        Me.Button4.TabIndex = 186
        Me.ToolTip1.SetToolTip(Me.Button4, "Buscar Artículo")
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Green
        Me.Button5.Location = New System.Drawing.Point(3, 36)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 27)
        Me.Button5.TabIndex = 187
        Me.Button5.Text = "+"
        Me.ToolTip1.SetToolTip(Me.Button5, "Añadir Linea")
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(3, 69)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 27)
        Me.Button6.TabIndex = 188
        Me.Button6.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Button6, "Eliminar Linea")
        '
        'btnBuscarArticulos3
        '
        Me.btnBuscarArticulos3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos3.Image = CType(resources.GetObject("btnBuscarArticulos3.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos3.Location = New System.Drawing.Point(9, 3)
        Me.btnBuscarArticulos3.Name = "btnBuscarArticulos3"
        Me.btnBuscarArticulos3.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos3.TabIndex = 183
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos3, "Buscar Artículos")
        '
        'btnAñadirLinea3
        '
        Me.btnAñadirLinea3.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea3.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea3.Location = New System.Drawing.Point(9, 36)
        Me.btnAñadirLinea3.Name = "btnAñadirLinea3"
        Me.btnAñadirLinea3.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea3.TabIndex = 184
        Me.btnAñadirLinea3.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea3, "Añadir Linea")
        '
        'btnEliminarLinea3
        '
        Me.btnEliminarLinea3.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea3.Location = New System.Drawing.Point(9, 69)
        Me.btnEliminarLinea3.Name = "btnEliminarLinea3"
        Me.btnEliminarLinea3.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea3.TabIndex = 185
        Me.btnEliminarLinea3.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea3, "Eliminar Linea")
        '
        'btnBuscarArticulos4
        '
        Me.btnBuscarArticulos4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos4.Image = CType(resources.GetObject("btnBuscarArticulos4.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos4.Location = New System.Drawing.Point(3, 3)
        Me.btnBuscarArticulos4.Name = "btnBuscarArticulos4"
        Me.btnBuscarArticulos4.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos4.TabIndex = 186
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos4, "Buscar Artículo")
        '
        'btnAñadirLinea4
        '
        Me.btnAñadirLinea4.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea4.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea4.Location = New System.Drawing.Point(3, 36)
        Me.btnAñadirLinea4.Name = "btnAñadirLinea4"
        Me.btnAñadirLinea4.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea4.TabIndex = 187
        Me.btnAñadirLinea4.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea4, "Añadir Linea")
        '
        'btnEliminarLinea4
        '
        Me.btnEliminarLinea4.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea4.Location = New System.Drawing.Point(3, 69)
        Me.btnEliminarLinea4.Name = "btnEliminarLinea4"
        Me.btnEliminarLinea4.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea4.TabIndex = 188
        Me.btnEliminarLinea4.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea4, "Eliminar Linea")
        '
        'btnAgregarPartida
        '
        Me.btnAgregarPartida.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarPartida.ForeColor = System.Drawing.Color.Green
        Me.btnAgregarPartida.Location = New System.Drawing.Point(529, 10)
        Me.btnAgregarPartida.Name = "btnAgregarPartida"
        Me.btnAgregarPartida.Size = New System.Drawing.Size(27, 27)
        Me.btnAgregarPartida.TabIndex = 186
        Me.btnAgregarPartida.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAgregarPartida, "Añadir Partida")
        '
        'btnEliminarPartida
        '
        Me.btnEliminarPartida.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarPartida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarPartida.Location = New System.Drawing.Point(562, 10)
        Me.btnEliminarPartida.Name = "btnEliminarPartida"
        Me.btnEliminarPartida.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarPartida.TabIndex = 187
        Me.btnEliminarPartida.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarPartida, "Eliminar Partida")
        '
        'btnModificarPartida
        '
        Me.btnModificarPartida.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarPartida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnModificarPartida.Image = CType(resources.GetObject("btnModificarPartida.Image"), System.Drawing.Image)
        Me.btnModificarPartida.Location = New System.Drawing.Point(595, 10)
        Me.btnModificarPartida.Name = "btnModificarPartida"
        Me.btnModificarPartida.Size = New System.Drawing.Size(27, 27)
        Me.btnModificarPartida.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.btnModificarPartida, "Modificar Partida")
        '
        'btnModificarDatos
        '
        Me.btnModificarDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarDatos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnModificarDatos.Image = CType(resources.GetObject("btnModificarDatos.Image"), System.Drawing.Image)
        Me.btnModificarDatos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificarDatos.Location = New System.Drawing.Point(628, 10)
        Me.btnModificarDatos.Name = "btnModificarDatos"
        Me.btnModificarDatos.Size = New System.Drawing.Size(133, 27)
        Me.btnModificarDatos.TabIndex = 189
        Me.btnModificarDatos.Text = "Modificar Datos"
        Me.btnModificarDatos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnModificarDatos, "Modificar Partida")
        '
        'btnGuardarDatos
        '
        Me.btnGuardarDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarDatos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGuardarDatos.Image = CType(resources.GetObject("btnGuardarDatos.Image"), System.Drawing.Image)
        Me.btnGuardarDatos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGuardarDatos.Location = New System.Drawing.Point(767, 10)
        Me.btnGuardarDatos.Name = "btnGuardarDatos"
        Me.btnGuardarDatos.Size = New System.Drawing.Size(123, 27)
        Me.btnGuardarDatos.TabIndex = 190
        Me.btnGuardarDatos.Text = "Guardar Datos"
        Me.btnGuardarDatos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnGuardarDatos, "Modificar Partida")
        '
        'btnCancelarDatos
        '
        Me.btnCancelarDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarDatos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancelarDatos.Image = CType(resources.GetObject("btnCancelarDatos.Image"), System.Drawing.Image)
        Me.btnCancelarDatos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelarDatos.Location = New System.Drawing.Point(896, 10)
        Me.btnCancelarDatos.Name = "btnCancelarDatos"
        Me.btnCancelarDatos.Size = New System.Drawing.Size(87, 27)
        Me.btnCancelarDatos.TabIndex = 191
        Me.btnCancelarDatos.Text = "Cancelar"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
