Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lbFechaActu = New System.Windows.Forms.Label
        Me.lbCatalogo = New System.Windows.Forms.Label
        Me.lbFueraMercado = New System.Windows.Forms.Label
        Me.gbReferencias = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.dgReferencias = New System.Windows.Forms.DataGridView
        Me.cNProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRef = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbCodigos = New System.Windows.Forms.GroupBox
        Me.dgCodigosBarras = New System.Windows.Forms.DataGridView
        Me.cCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbCodigo = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pCostes = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtBeneficio = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtPrecioCoste = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtBeneficio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.gbOpcionesAct = New System.Windows.Forms.GroupBox
        Me.rbFijarPvpRecomendado = New System.Windows.Forms.RadioButton
        Me.rbHeredarMargen = New System.Windows.Forms.RadioButton
        Me.rbFijarMargen = New System.Windows.Forms.RadioButton
        Me.rbFijarPvp = New System.Windows.Forms.RadioButton
        Me.txtPVP = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label54 = New System.Windows.Forms.Label
        Me.gbTipoCalculo = New System.Windows.Forms.GroupBox
        Me.rbNeto = New System.Windows.Forms.RadioButton
        Me.rbPvp = New System.Windows.Forms.RadioButton
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtPvpRecomendado = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtPrecio = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pSubcuentaVentas = New System.Windows.Forms.Panel
        Me.cbSubcuentaVentas = New System.Windows.Forms.ComboBox
        Me.btnTiposGastos = New System.Windows.Forms.Button
        Me.Label56 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.pImagen = New System.Windows.Forms.Panel
        Me.imgWeb = New System.Windows.Forms.PictureBox
        Me.cmImagen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopiarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuardarComoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtRefProp = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cbModelo = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.chAExtinguir = New System.Windows.Forms.CheckBox
        Me.cmbMedida = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnSubfamilias = New System.Windows.Forms.Button
        Me.btnMarcas = New System.Windows.Forms.Button
        Me.btnFamilias = New System.Windows.Forms.Button
        Me.lbNMarca = New System.Windows.Forms.Label
        Me.btnBuscarMarca = New System.Windows.Forms.Button
        Me.lbMarca = New System.Windows.Forms.Label
        Me.lbNGrupo = New System.Windows.Forms.Label
        Me.lbNSubfamilia = New System.Windows.Forms.Label
        Me.lbNFamilia = New System.Windows.Forms.Label
        Me.txtReferencia = New System.Windows.Forms.TextBox
        Me.btnBuscarGrupo = New System.Windows.Forms.Button
        Me.lbGrupo = New System.Windows.Forms.Label
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button
        Me.lbSubfamilia = New System.Windows.Forms.Label
        Me.btnBuscarFamila = New System.Windows.Forms.Button
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.txtStockMinimo = New System.Windows.Forms.TextBox
        Me.txtStockActual = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDescripcion = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.tFicha = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Caracteristicas = New System.Windows.Forms.TreeView
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbManual = New System.Windows.Forms.LinkLabel
        Me.lbPaginaProducto = New System.Windows.Forms.LinkLabel
        Me.lbCargando = New System.Windows.Forms.Label
        Me.lbNombreFicha = New System.Windows.Forms.Label
        Me.imgMarca = New System.Windows.Forms.PictureBox
        Me.lbDescripcion = New System.Windows.Forms.Label
        Me.imgFicha = New System.Windows.Forms.PictureBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.gbRelacionados = New System.Windows.Forms.GroupBox
        Me.Relacionados = New System.Windows.Forms.ListView
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.cMarca = New System.Windows.Forms.ColumnHeader
        Me.cmsRelacionado = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerArticuloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Button4 = New System.Windows.Forms.Button
        Me.btnVolverAnterior = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.cbGrupo = New System.Windows.Forms.ComboBox
        Me.cbFamilia = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.cbSubfamilia = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.dgPreciosReferencia = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tTasas = New System.Windows.Forms.TabPage
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.dgConceptos = New GestServicios.DataGridViewIntro()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioTasa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnAñadirAdjunto = New System.Windows.Forms.Button
        Me.tNumsSerie = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.dgNumsSerie = New GestServicios.DataGridViewIntro()
        Me.cNumSerie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cGarantia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cComentario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNAlbaranS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNAlbaranE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFacturaS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFacturaE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTicket = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmAbrir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerAlbaranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TicketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerFacturaEntradaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerTicketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.txtNumSerie = New System.Windows.Forms.TextBox
        Me.chNumSerie = New System.Windows.Forms.CheckBox
        Me.chStock = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.pNumSerie = New System.Windows.Forms.GroupBox
        Me.chObligar = New System.Windows.Forms.CheckBox
        Me.tpAlbsEntrada = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnVerAlbaranEntrada = New System.Windows.Forms.Button
        Me.TablaAlbEntrada = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.lbImporteAlbEntrada = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lbTotalAlbEntrada = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.dtFinAlbEntrada = New System.Windows.Forms.DateTimePicker
        Me.dtInicioAlbEntrada = New System.Windows.Forms.DateTimePicker
        Me.chFechaAlbEntrada = New System.Windows.Forms.CheckBox
        Me.tpFrasEntrada = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnVerFraEntrada = New System.Windows.Forms.Button
        Me.TablaFraEntrada = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.lbImporteFraEntrada = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbTotalFraEntrada = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.dtFinFraEntrada = New System.Windows.Forms.DateTimePicker
        Me.dtInicioFraEntrada = New System.Windows.Forms.DateTimePicker
        Me.chFechaFraEntrada = New System.Windows.Forms.CheckBox
        Me.tpAlbsSalida = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnVerAlbSalida = New System.Windows.Forms.Button
        Me.TablaAlbSalida = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.lbImporteAlbSalida = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbTotalAlbSalida = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.dtFinAlbSalida = New System.Windows.Forms.DateTimePicker
        Me.dtInicioAlbSalida = New System.Windows.Forms.DateTimePicker
        Me.chFechaAlbSalida = New System.Windows.Forms.CheckBox
        Me.tpFrasSalida = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnVerFraEmitida = New System.Windows.Forms.Button
        Me.TablaFraEmitida = New System.Windows.Forms.ListView
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.lbImporteFraEmitida = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbTotalFraEmitida = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.dtFinFraEmitida = New System.Windows.Forms.DateTimePicker
        Me.dtInicioFraEmitida = New System.Windows.Forms.DateTimePicker
        Me.chFechaFraEmitida = New System.Windows.Forms.CheckBox
        Me.tpPedidos = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btnVerPedido = New System.Windows.Forms.Button
        Me.TablaPedido = New System.Windows.Forms.ListView
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.lbImportePedido = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lbTotalPedido = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.dtFinPedido = New System.Windows.Forms.DateTimePicker
        Me.dtInicioPedido = New System.Windows.Forms.DateTimePicker
        Me.chFechaPedido = New System.Windows.Forms.CheckBox
        Me.tPresupuestos = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btnVerPresupuesto = New System.Windows.Forms.Button
        Me.TablaPresupuesto = New System.Windows.Forms.ListView
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.lbImportePresupuesto = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lbTotalPresupuesto = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.dtFinPresupuesto = New System.Windows.Forms.DateTimePicker
        Me.dtInicioPresupuesto = New System.Windows.Forms.DateTimePicker
        Me.chFechaPresupuesto = New System.Windows.Forms.CheckBox
        Me.chMostrarPrecios = New System.Windows.Forms.CheckBox
        Me.btnSiguiente = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chPreciosCoste = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnDuplicar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnEnviarTPV = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.txtNumEtiq = New System.Windows.Forms.ToolStripTextBox
        Me.btnImprimirEtiq = New System.Windows.Forms.ToolStripButton
        Me.btnAgregarArticulos = New System.Windows.Forms.ToolStripButton
        Me.btnActualizarPrecios = New System.Windows.Forms.ToolStripButton
        Me.save = New System.Windows.Forms.SaveFileDialog
        Me.tmrRelacionados = New System.Windows.Forms.Timer(Me.components)
        Me.abrir = New System.Windows.Forms.OpenFileDialog
        Me.guardarImg = New System.Windows.Forms.SaveFileDialog
        Me.tmrEscaner = New System.Windows.Forms.Timer(Me.components)
        Me.tmrImg = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarras = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gbReferencias.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgReferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCodigos.SuspendLayout()
        CType(Me.dgCodigosBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.pCostes.SuspendLayout()
        Me.gbOpcionesAct.SuspendLayout()
        Me.gbTipoCalculo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pSubcuentaVentas.SuspendLayout()
        Me.pImagen.SuspendLayout()
        CType(Me.imgWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmImagen.SuspendLayout()
        Me.tFicha.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.imgMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.gbRelacionados.SuspendLayout()
        Me.cmsRelacionado.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.dgPreciosReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tTasas.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.tNumsSerie.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.dgNumsSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmAbrir.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.pNumSerie.SuspendLayout()
        Me.tpAlbsEntrada.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tpFrasEntrada.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpAlbsSalida.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tpFrasSalida.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tpPedidos.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tPresupuestos.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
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
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "")
        Me.Imagenes.Images.SetKeyName(19, "")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tFicha)
        Me.TabControl1.Controls.Add(Me.tTasas)
        Me.TabControl1.Controls.Add(Me.tNumsSerie)
        Me.TabControl1.Controls.Add(Me.tpAlbsEntrada)
        Me.TabControl1.Controls.Add(Me.tpFrasEntrada)
        Me.TabControl1.Controls.Add(Me.tpAlbsSalida)
        Me.TabControl1.Controls.Add(Me.tpFrasSalida)
        Me.TabControl1.Controls.Add(Me.tpPedidos)
        Me.TabControl1.Controls.Add(Me.tPresupuestos)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 96)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1066, 580)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbFechaActu)
        Me.TabPage1.Controls.Add(Me.lbCatalogo)
        Me.TabPage1.Controls.Add(Me.lbFueraMercado)
        Me.TabPage1.Controls.Add(Me.gbReferencias)
        Me.TabPage1.Controls.Add(Me.gbCodigos)
        Me.TabPage1.Controls.Add(Me.lbCodigo)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1058, 554)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lbFechaActu
        '
        Me.lbFechaActu.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbFechaActu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFechaActu.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaActu.Location = New System.Drawing.Point(605, 4)
        Me.lbFechaActu.Name = "lbFechaActu"
        Me.lbFechaActu.Size = New System.Drawing.Size(283, 21)
        Me.lbFechaActu.TabIndex = 157
        Me.lbFechaActu.Text = "Fecha Actualización :"
        Me.lbFechaActu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFechaActu.Visible = False
        '
        'lbCatalogo
        '
        Me.lbCatalogo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbCatalogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCatalogo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCatalogo.Location = New System.Drawing.Point(403, 4)
        Me.lbCatalogo.Name = "lbCatalogo"
        Me.lbCatalogo.Size = New System.Drawing.Size(189, 21)
        Me.lbCatalogo.TabIndex = 156
        Me.lbCatalogo.Text = "Articulo del Catálogo"
        Me.lbCatalogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCatalogo.Visible = False
        '
        'lbFueraMercado
        '
        Me.lbFueraMercado.BackColor = System.Drawing.Color.LightSalmon
        Me.lbFueraMercado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFueraMercado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFueraMercado.Location = New System.Drawing.Point(200, 4)
        Me.lbFueraMercado.Name = "lbFueraMercado"
        Me.lbFueraMercado.Size = New System.Drawing.Size(189, 21)
        Me.lbFueraMercado.TabIndex = 155
        Me.lbFueraMercado.Text = "Fuera de Mercado"
        Me.lbFueraMercado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFueraMercado.Visible = False
        '
        'gbReferencias
        '
        Me.gbReferencias.Controls.Add(Me.Panel3)
        Me.gbReferencias.Location = New System.Drawing.Point(343, 462)
        Me.gbReferencias.Name = "gbReferencias"
        Me.gbReferencias.Size = New System.Drawing.Size(612, 83)
        Me.gbReferencias.TabIndex = 127
        Me.gbReferencias.TabStop = False
        Me.gbReferencias.Text = "Referencias Proveedores"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgReferencias)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(606, 63)
        Me.Panel3.TabIndex = 2
        '
        'dgReferencias
        '
        Me.dgReferencias.ColumnHeadersHeight = 19
        Me.dgReferencias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgReferencias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProveedor, Me.cProveedor, Me.cRef, Me.cPrecio, Me.cFecha})
        Me.dgReferencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgReferencias.Location = New System.Drawing.Point(0, 0)
        Me.dgReferencias.Name = "dgReferencias"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgReferencias.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgReferencias.RowTemplate.Height = 18
        Me.dgReferencias.Size = New System.Drawing.Size(606, 63)
        Me.dgReferencias.TabIndex = 1
        '
        'cNProveedor
        '
        Me.cNProveedor.HeaderText = "C.Prov."
        Me.cNProveedor.MaxInputLength = 6
        Me.cNProveedor.Name = "cNProveedor"
        Me.cNProveedor.Width = 65
        '
        'cProveedor
        '
        Me.cProveedor.HeaderText = "Proveedor"
        Me.cProveedor.Name = "cProveedor"
        Me.cProveedor.Width = 190
        '
        'cRef
        '
        Me.cRef.HeaderText = "Referencia"
        Me.cRef.MaxInputLength = 50
        Me.cRef.Name = "cRef"
        Me.cRef.Width = 105
        '
        'cPrecio
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle2
        Me.cPrecio.HeaderText = "Ult. Precio"
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.ReadOnly = True
        Me.cPrecio.Width = 90
        '
        'cFecha
        '
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.Width = 80
        '
        'gbCodigos
        '
        Me.gbCodigos.Controls.Add(Me.dgCodigosBarras)
        Me.gbCodigos.Location = New System.Drawing.Point(10, 462)
        Me.gbCodigos.Name = "gbCodigos"
        Me.gbCodigos.Size = New System.Drawing.Size(326, 83)
        Me.gbCodigos.TabIndex = 126
        Me.gbCodigos.TabStop = False
        Me.gbCodigos.Text = "Códigos de Barras"
        '
        'dgCodigosBarras
        '
        Me.dgCodigosBarras.ColumnHeadersHeight = 19
        Me.dgCodigosBarras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCodigosBarras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodigo})
        Me.dgCodigosBarras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCodigosBarras.Location = New System.Drawing.Point(3, 17)
        Me.dgCodigosBarras.Name = "dgCodigosBarras"
        Me.dgCodigosBarras.RowTemplate.Height = 18
        Me.dgCodigosBarras.Size = New System.Drawing.Size(320, 63)
        Me.dgCodigosBarras.TabIndex = 0
        '
        'cCodigo
        '
        Me.cCodigo.HeaderText = "Código de Barras"
        Me.cCodigo.MaxInputLength = 20
        Me.cCodigo.Name = "cCodigo"
        Me.cCodigo.Width = 250
        '
        'lbCodigo
        '
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(115, 4)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.ReadOnly = True
        Me.lbCodigo.Size = New System.Drawing.Size(75, 21)
        Me.lbCodigo.TabIndex = 125
        Me.lbCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pCostes)
        Me.GroupBox2.Controls.Add(Me.gbOpcionesAct)
        Me.GroupBox2.Controls.Add(Me.txtPVP)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.gbTipoCalculo)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.txtPvpRecomendado)
        Me.GroupBox2.Controls.Add(Me.txtPrecio)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.cbTipoIVA)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 340)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(944, 118)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opciones de Precios "
        '
        'pCostes
        '
        Me.pCostes.Controls.Add(Me.Label25)
        Me.pCostes.Controls.Add(Me.Label18)
        Me.pCostes.Controls.Add(Me.Label13)
        Me.pCostes.Controls.Add(Me.Label17)
        Me.pCostes.Controls.Add(Me.Label20)
        Me.pCostes.Controls.Add(Me.Label30)
        Me.pCostes.Controls.Add(Me.txtBeneficio)
        Me.pCostes.Controls.Add(Me.txtPrecioCoste)
        Me.pCostes.Controls.Add(Me.txtBeneficio1)
        Me.pCostes.Location = New System.Drawing.Point(218, 81)
        Me.pCostes.Name = "pCostes"
        Me.pCostes.Size = New System.Drawing.Size(537, 25)
        Me.pCostes.TabIndex = 239
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 15)
        Me.Label25.TabIndex = 220
        Me.Label25.Text = "Neto:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(163, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 15)
        Me.Label18.TabIndex = 212
        Me.Label18.Text = "Margen %:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(343, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 15)
        Me.Label13.TabIndex = 213
        Me.Label13.Text = "Margen Valor:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(518, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 16)
        Me.Label17.TabIndex = 227
        Me.Label17.Text = "€"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(145, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(12, 16)
        Me.Label20.TabIndex = 228
        Me.Label20.Text = "€"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(321, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 16)
        Me.Label30.TabIndex = 232
        Me.Label30.Text = "%"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBeneficio
        '
        Me.txtBeneficio.Decimals = CType(4, Byte)
        Me.txtBeneficio.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtBeneficio.Format = TextBoxConFormatoVB.tbFormats.Euro
        Me.txtBeneficio.Location = New System.Drawing.Point(437, 2)
        Me.txtBeneficio.Name = "txtBeneficio"
        Me.txtBeneficio.Size = New System.Drawing.Size(75, 21)
        Me.txtBeneficio.TabIndex = 3
        Me.txtBeneficio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBeneficio.UserValues = Nothing
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Decimals = CType(4, Byte)
        Me.txtPrecioCoste.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPrecioCoste.Format = TextBoxConFormatoVB.tbFormats.Euro
        Me.txtPrecioCoste.Location = New System.Drawing.Point(47, 2)
        Me.txtPrecioCoste.Name = "txtPrecioCoste"
        Me.txtPrecioCoste.Size = New System.Drawing.Size(96, 21)
        Me.txtPrecioCoste.TabIndex = 1
        Me.txtPrecioCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrecioCoste.UserValues = Nothing
        '
        'txtBeneficio1
        '
        Me.txtBeneficio1.Decimals = CType(2, Byte)
        Me.txtBeneficio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtBeneficio1.Format = TextBoxConFormatoVB.tbFormats.Euro
        Me.txtBeneficio1.Location = New System.Drawing.Point(240, 2)
        Me.txtBeneficio1.Name = "txtBeneficio1"
        Me.txtBeneficio1.Size = New System.Drawing.Size(75, 21)
        Me.txtBeneficio1.TabIndex = 2
        Me.txtBeneficio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBeneficio1.UserValues = Nothing
        '
        'gbOpcionesAct
        '
        Me.gbOpcionesAct.Controls.Add(Me.rbFijarPvpRecomendado)
        Me.gbOpcionesAct.Controls.Add(Me.rbHeredarMargen)
        Me.gbOpcionesAct.Controls.Add(Me.rbFijarMargen)
        Me.gbOpcionesAct.Controls.Add(Me.rbFijarPvp)
        Me.gbOpcionesAct.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOpcionesAct.Location = New System.Drawing.Point(570, 10)
        Me.gbOpcionesAct.Name = "gbOpcionesAct"
        Me.gbOpcionesAct.Size = New System.Drawing.Size(348, 63)
        Me.gbOpcionesAct.TabIndex = 182
        Me.gbOpcionesAct.TabStop = False
        Me.gbOpcionesAct.Text = "Opciones Act. Precios"
        '
        'rbFijarPvpRecomendado
        '
        Me.rbFijarPvpRecomendado.AutoSize = True
        Me.rbFijarPvpRecomendado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFijarPvpRecomendado.Location = New System.Drawing.Point(179, 42)
        Me.rbFijarPvpRecomendado.Name = "rbFijarPvpRecomendado"
        Me.rbFijarPvpRecomendado.Size = New System.Drawing.Size(159, 17)
        Me.rbFijarPvpRecomendado.TabIndex = 180
        Me.rbFijarPvpRecomendado.Text = "Fijar Pvp Recom. A Pvp"
        Me.rbFijarPvpRecomendado.UseVisualStyleBackColor = True
        '
        'rbHeredarMargen
        '
        Me.rbHeredarMargen.AutoSize = True
        Me.rbHeredarMargen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHeredarMargen.Location = New System.Drawing.Point(12, 19)
        Me.rbHeredarMargen.Name = "rbHeredarMargen"
        Me.rbHeredarMargen.Size = New System.Drawing.Size(161, 17)
        Me.rbHeredarMargen.TabIndex = 179
        Me.rbHeredarMargen.Text = "Heredar Margen Familia"
        Me.rbHeredarMargen.UseVisualStyleBackColor = True
        '
        'rbFijarMargen
        '
        Me.rbFijarMargen.AutoSize = True
        Me.rbFijarMargen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFijarMargen.Location = New System.Drawing.Point(12, 40)
        Me.rbFijarMargen.Name = "rbFijarMargen"
        Me.rbFijarMargen.Size = New System.Drawing.Size(96, 17)
        Me.rbFijarMargen.TabIndex = 178
        Me.rbFijarMargen.Text = "Fijar Margen"
        Me.rbFijarMargen.UseVisualStyleBackColor = True
        '
        'rbFijarPvp
        '
        Me.rbFijarPvp.AutoSize = True
        Me.rbFijarPvp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFijarPvp.Location = New System.Drawing.Point(179, 18)
        Me.rbFijarPvp.Name = "rbFijarPvp"
        Me.rbFijarPvp.Size = New System.Drawing.Size(75, 17)
        Me.rbFijarPvp.TabIndex = 177
        Me.rbFijarPvp.Text = "Fijar Pvp"
        Me.rbFijarPvp.UseVisualStyleBackColor = True
        '
        'txtPVP
        '
        Me.txtPVP.Decimals = CType(4, Byte)
        Me.txtPVP.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPVP.Format = TextBoxConFormatoVB.tbFormats.Euro
        Me.txtPVP.Location = New System.Drawing.Point(104, 54)
        Me.txtPVP.Name = "txtPVP"
        Me.txtPVP.Size = New System.Drawing.Size(96, 21)
        Me.txtPVP.TabIndex = 236
        Me.txtPVP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPVP.UserValues = Nothing
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(203, 57)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(14, 16)
        Me.Label54.TabIndex = 238
        Me.Label54.Text = "€"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbTipoCalculo
        '
        Me.gbTipoCalculo.Controls.Add(Me.rbNeto)
        Me.gbTipoCalculo.Controls.Add(Me.rbPvp)
        Me.gbTipoCalculo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTipoCalculo.Location = New System.Drawing.Point(363, 10)
        Me.gbTipoCalculo.Name = "gbTipoCalculo"
        Me.gbTipoCalculo.Size = New System.Drawing.Size(201, 63)
        Me.gbTipoCalculo.TabIndex = 180
        Me.gbTipoCalculo.TabStop = False
        Me.gbTipoCalculo.Text = "Tipo de Calculo Margen"
        '
        'rbNeto
        '
        Me.rbNeto.AutoSize = True
        Me.rbNeto.Checked = True
        Me.rbNeto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNeto.Location = New System.Drawing.Point(6, 15)
        Me.rbNeto.Name = "rbNeto"
        Me.rbNeto.Size = New System.Drawing.Size(160, 17)
        Me.rbNeto.TabIndex = 178
        Me.rbNeto.TabStop = True
        Me.rbNeto.Text = "Respecto al Precio Neto"
        Me.rbNeto.UseVisualStyleBackColor = True
        '
        'rbPvp
        '
        Me.rbPvp.AutoSize = True
        Me.rbPvp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPvp.Location = New System.Drawing.Point(6, 40)
        Me.rbPvp.Name = "rbPvp"
        Me.rbPvp.Size = New System.Drawing.Size(117, 17)
        Me.rbPvp.TabIndex = 177
        Me.rbPvp.TabStop = True
        Me.rbPvp.Text = "Respecto al PVP"
        Me.rbPvp.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(1, 56)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(98, 15)
        Me.Label55.TabIndex = 237
        Me.Label55.Text = "PVP (Iva Inc.):"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPvpRecomendado
        '
        Me.txtPvpRecomendado.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtPvpRecomendado.Decimals = CType(4, Byte)
        Me.txtPvpRecomendado.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPvpRecomendado.Format = TextBoxConFormatoVB.tbFormats.Euro
        Me.txtPvpRecomendado.Location = New System.Drawing.Point(843, 83)
        Me.txtPvpRecomendado.Name = "txtPvpRecomendado"
        Me.txtPvpRecomendado.Size = New System.Drawing.Size(75, 21)
        Me.txtPvpRecomendado.TabIndex = 233
        Me.txtPvpRecomendado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPvpRecomendado.UserValues = Nothing
        '
        'txtPrecio
        '
        Me.txtPrecio.Decimals = CType(4, Byte)
        Me.txtPrecio.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPrecio.Format = TextBoxConFormatoVB.tbFormats.Euro
        Me.txtPrecio.Location = New System.Drawing.Point(104, 83)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(96, 21)
        Me.txtPrecio.TabIndex = 0
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrecio.UserValues = Nothing
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(203, 86)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 16)
        Me.Label16.TabIndex = 226
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(104, 25)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(114, 21)
        Me.cbTipoIVA.TabIndex = 7
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(17, 28)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(81, 15)
        Me.Label40.TabIndex = 167
        Me.Label40.Text = "Tipo de IVA:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(924, 86)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 16)
        Me.Label49.TabIndex = 235
        Me.Label49.Text = "€"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(-6, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 15)
        Me.Label12.TabIndex = 214
        Me.Label12.Text = "Precio :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(757, 86)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 15)
        Me.Label50.TabIndex = 234
        Me.Label50.Text = "Pvp Recom.:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pSubcuentaVentas)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.pImagen)
        Me.GroupBox1.Controls.Add(Me.txtRefProp)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.cbModelo)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.chAExtinguir)
        Me.GroupBox1.Controls.Add(Me.cmbMedida)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnSubfamilias)
        Me.GroupBox1.Controls.Add(Me.btnMarcas)
        Me.GroupBox1.Controls.Add(Me.btnFamilias)
        Me.GroupBox1.Controls.Add(Me.lbNMarca)
        Me.GroupBox1.Controls.Add(Me.btnBuscarMarca)
        Me.GroupBox1.Controls.Add(Me.lbMarca)
        Me.GroupBox1.Controls.Add(Me.lbNGrupo)
        Me.GroupBox1.Controls.Add(Me.lbNSubfamilia)
        Me.GroupBox1.Controls.Add(Me.lbNFamilia)
        Me.GroupBox1.Controls.Add(Me.txtReferencia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarGrupo)
        Me.GroupBox1.Controls.Add(Me.lbGrupo)
        Me.GroupBox1.Controls.Add(Me.btnBuscarSubfamilia)
        Me.GroupBox1.Controls.Add(Me.lbSubfamilia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarFamila)
        Me.GroupBox1.Controls.Add(Me.lbFamilia)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.txtStockMinimo)
        Me.GroupBox1.Controls.Add(Me.txtStockActual)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtDescripcion)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label31)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

#End Region

End Class
