Partial Class frmClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRiesgoMaximo As System.Windows.Forms.TextBox
    Friend WithEvents cbFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cbMesNoPago As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtDiaPago3 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtDiaPago2 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtDiaPago1 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnFPago As System.Windows.Forms.Button
    Friend WithEvents lbNFPago As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFPago As System.Windows.Forms.Button
    Friend WithEvents lbFPago As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarContacto As System.Windows.Forms.Button
    Friend WithEvents btnAñadirContacto As System.Windows.Forms.Button
    Friend WithEvents btnModificarContacto As System.Windows.Forms.Button
    Friend WithEvents ListaContactos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpDirecciones As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarDireccion As System.Windows.Forms.Button
    Friend WithEvents btnAñadirDireccion As System.Windows.Forms.Button
    Friend WithEvents btnModificarDireccion As System.Windows.Forms.Button
    Friend WithEvents ListaDirecciones As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtDto As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtNomComercial As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dtFechaBaja As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents opPVP As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents opNeto As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader60 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader61 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAñadirCuenta As System.Windows.Forms.Button
    Friend WithEvents btnModificarCuenta As System.Windows.Forms.Button
    Friend WithEvents btnEliminarCuenta As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader62 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader63 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpMantenimientos As System.Windows.Forms.TabPage
    Friend WithEvents BarraMantenimiento As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColumnHeader64 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader65 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader66 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents pPack As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents btnAñadirOrden As System.Windows.Forms.Button
    Friend WithEvents btnEliminarOrden As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader67 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpArticulos As System.Windows.Forms.TabPage
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents lbArticulosTotal As System.Windows.Forms.Label
    Friend WithEvents TablaArticulos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader68 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader71 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader72 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader73 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader75 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader76 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader77 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader83 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BoldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents btnEnviarCorreo As System.Windows.Forms.Button
    Friend WithEvents btnVerAdjunto As System.Windows.Forms.Button
    Friend WithEvents btnEliminarAdjunto As System.Windows.Forms.Button
    Friend WithEvents btnAñadirAdjunto As System.Windows.Forms.Button
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TablaAdjuntos As System.Windows.Forms.ListView
    Friend WithEvents txtAsunto As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader74 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNuevoRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificarRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardarRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeshacerRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarRegistro As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents TablaSeguimiento As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader78 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader79 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnEnviarTPV = New System.Windows.Forms.ToolStripButton
        Me.btnMailing = New System.Windows.Forms.ToolStripButton
        Me.btnImportar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSiguiente = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.lbCliente = New System.Windows.Forms.Label
        Me.lbNCliente = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNIF = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtNomComercial = New System.Windows.Forms.TextBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDireccion = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCPostal = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPoblacion = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtProvincia = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPais = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTelefono = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTelefono2 = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtWeb = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.dtFechaAlta = New System.Windows.Forms.DateTimePicker
        Me.Label21 = New System.Windows.Forms.Label
        Me.dtFechaBaja = New System.Windows.Forms.DateTimePicker
        Me.txtCodContable = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtCuentaDev = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbRetencion = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.chValorados = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.opPVP = New System.Windows.Forms.RadioButton
        Me.opNeto = New System.Windows.Forms.RadioButton
        Me.chOcultarImp = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtObservacionesAlbaranes = New System.Windows.Forms.TextBox
        Me.chMostrarObservacionesAlbaranes = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txtObservacionesFacturas = New System.Windows.Forms.TextBox
        Me.chMostrarObservacionesFacturas = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbFormaPago = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.lbNFPago = New System.Windows.Forms.Label
        Me.lbFPago = New System.Windows.Forms.Label
        Me.btnBuscarFPago = New System.Windows.Forms.Button
        Me.btnFPago = New System.Windows.Forms.Button
        Me.txtDiaPago1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDiaPago2 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtDiaPago3 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cbMesNoPago = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDto = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtRiesgoMaximo = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.chControlarRiesgo = New System.Windows.Forms.CheckBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtCodNorma = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TablaCuentas = New System.Windows.Forms.ListView
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader
        Me.btnAñadirCuenta = New System.Windows.Forms.Button
        Me.btnModificarCuenta = New System.Windows.Forms.Button
        Me.btnEliminarCuenta = New System.Windows.Forms.Button
        Me.btnPredeterminar = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Tabla1 = New System.Windows.Forms.GroupBox
        Me.ListaContactos = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnPorDefecto = New System.Windows.Forms.Button
        Me.btnModificarContacto = New System.Windows.Forms.Button
        Me.btnEliminarContacto = New System.Windows.Forms.Button
        Me.btnAñadirContacto = New System.Windows.Forms.Button
        Me.tpDirecciones = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListaDirecciones = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader
        Me.btnAñadirDireccion = New System.Windows.Forms.Button
        Me.btnModificarDireccion = New System.Windows.Forms.Button
        Me.btnEliminarDireccion = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cbGrupoDescuento = New System.Windows.Forms.ComboBox
        Me.btnGrupos = New System.Windows.Forms.Button
        Me.btnCargarGrupo = New System.Windows.Forms.Button
        Me.btnDescargarGrupo = New System.Windows.Forms.Button
        Me.TablaDescuentos = New System.Windows.Forms.ListView
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.btnAgregarDto = New System.Windows.Forms.Button
        Me.btnModificarDto = New System.Windows.Forms.Button
        Me.btnEliminarDto = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cbGrupoDescuento2 = New System.Windows.Forms.ComboBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TablaDescuentos2 = New System.Windows.Forms.ListView
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.Button8 = New System.Windows.Forms.Button
        Me.btnModificarDto2 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtDtoProntoPago = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.listaExcepcionArticulos = New System.Windows.Forms.ListView
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader
        Me.btnAgregarExcepcionArticulo = New System.Windows.Forms.Button
        Me.btnEliminarExcepcionArticulo = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.listaExcepcionConceptos = New System.Windows.Forms.ListView
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.btnAgregarConcepto = New System.Windows.Forms.Button
        Me.btnModificarConcepto = New System.Windows.Forms.Button
        Me.btnEliminarConcepto = New System.Windows.Forms.Button
        Me.tpMantenimientos = New System.Windows.Forms.TabPage
        Me.BarraMantenimiento = New System.Windows.Forms.ToolStrip
        Me.btnAñadirMantenimiento = New System.Windows.Forms.ToolStripButton
        Me.btnModMantenimiento = New System.Windows.Forms.ToolStripButton
        Me.btnEliminarMantenimiento = New System.Windows.Forms.ToolStripButton
        Me.btnRenovar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.btnGuardarDatos = New System.Windows.Forms.ToolStripButton
        Me.btnCancelarDatos = New System.Windows.Forms.ToolStripButton
        Me.TablaMantenimientos = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader
        Me.gbDetalleMant = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.lbNMantenimiento = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtNombreMant = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.cbFacturacion = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.dtInicio = New System.Windows.Forms.DateTimePicker
        Me.chActivo = New System.Windows.Forms.CheckBox
        Me.rbCuotaFija = New System.Windows.Forms.RadioButton
        Me.rbPack = New System.Windows.Forms.RadioButton
        Me.chCompensable = New System.Windows.Forms.CheckBox
        Me.pPack = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtHoras = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtPrecioHora = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtHorasAcum = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtHorasAct = New System.Windows.Forms.TextBox
        Me.chAvisar = New System.Windows.Forms.CheckBox
        Me.pAviso = New System.Windows.Forms.Panel
        Me.Label62 = New System.Windows.Forms.Label
        Me.numDias = New System.Windows.Forms.NumericUpDown
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.dgConceptos = New System.Windows.Forms.DataGridView
        Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label66 = New System.Windows.Forms.Label
        Me.dgOrdenes = New System.Windows.Forms.DataGridView
        Me.cNOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAsunto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAlbaranes = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.btnAñadirOrden = New System.Windows.Forms.Button
        Me.btnEliminarOrden = New System.Windows.Forms.Button
        Me.tpPedidos = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.TablaPedSalida = New System.Windows.Forms.ListView
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader
        Me.btnVerPedido = New System.Windows.Forms.Button
        Me.lbTotalBasePedSalida = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.chPedSalida = New System.Windows.Forms.CheckBox
        Me.PanelFiltroPedido = New System.Windows.Forms.Panel
        Me.dtInicioPedSalida = New System.Windows.Forms.DateTimePicker
        Me.dtFinPedSalida = New System.Windows.Forms.DateTimePicker
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.tpAlbaranes = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.TablaAlbSalida = New System.Windows.Forms.ListView
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader
        Me.btnVerAlbSalida = New System.Windows.Forms.Button
        Me.lbTotalBaseAlbSalida = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.chFechaAlbSalida = New System.Windows.Forms.CheckBox
        Me.PanelFiltroAlbaran = New System.Windows.Forms.Panel
        Me.dtInicioAlbSalida = New System.Windows.Forms.DateTimePicker
        Me.dtFinAlbSalida = New System.Windows.Forms.DateTimePicker
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.tpFacturas = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.PanelFiltroFactura = New System.Windows.Forms.Panel
        Me.dtInicioFraEmitida = New System.Windows.Forms.DateTimePicker
        Me.dtFinFraEmitida = New System.Windows.Forms.DateTimePicker
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lbFacPendiente = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.TablaFraEmitida = New System.Windows.Forms.ListView
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader
        Me.lbFacCobrado = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.btnVerFraEmitida = New System.Windows.Forms.Button
        Me.lbImporteFraEmitida = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lbTotalFraEmitida = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.chFechaFraEmitida = New System.Windows.Forms.CheckBox
        Me.chProforma = New System.Windows.Forms.CheckBox
        Me.tpArticulos = New System.Windows.Forms.TabPage
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label77 = New System.Windows.Forms.Label
        Me.dtArticulosInicio = New System.Windows.Forms.DateTimePicker
        Me.Label76 = New System.Windows.Forms.Label
        Me.dtArticulosFin = New System.Windows.Forms.DateTimePicker
        Me.Label68 = New System.Windows.Forms.Label
        Me.lbArticulosTotal = New System.Windows.Forms.Label
        Me.TablaArticulos = New System.Windows.Forms.ListView
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader
        Me.tpTickets = New System.Windows.Forms.TabPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.opcionFiltrar = New System.Windows.Forms.CheckBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.dpDesde = New System.Windows.Forms.DateTimePicker
        Me.Label60 = New System.Windows.Forms.Label
        Me.dpHasta = New System.Windows.Forms.DateTimePicker
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtNTicket = New System.Windows.Forms.TextBox
        Me.btnVerTicket = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label67 = New System.Windows.Forms.Label
        Me.lbTotalTickets = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.lbTarjeta = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.lbEfectivo = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.lbTotalPendiente = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.lblTotalNeto = New System.Windows.Forms.Label
        Me.grVentas = New System.Windows.Forms.GroupBox
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cNTicket = New System.Windows.Forms.ColumnHeader
        Me.cFecha = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader
        Me.cPVPDesc = New System.Windows.Forms.ColumnHeader
        Me.cPVPTotal = New System.Windows.Forms.ColumnHeader
        Me.cCodPropio = New System.Windows.Forms.ColumnHeader
        Me.tpReparaciones = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.chFechaRep = New System.Windows.Forms.CheckBox
        Me.panelFiltroReparacion = New System.Windows.Forms.Panel
        Me.Label69 = New System.Windows.Forms.Label
        Me.dtInicioRep = New System.Windows.Forms.DateTimePicker
        Me.Label70 = New System.Windows.Forms.Label
        Me.dtFinRep = New System.Windows.Forms.DateTimePicker
        Me.Button9 = New System.Windows.Forms.Button
        Me.TablaRep = New System.Windows.Forms.ListView
        Me.cValidado = New System.Windows.Forms.ColumnHeader
        Me.cNReparacion = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader
        Me.tpGestDoc = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.rtbDoc = New System.Windows.Forms.RichTextBox
        Me.BarraDocumento = New System.Windows.Forms.ToolStrip
        Me.tbrFont = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tbrLeft = New System.Windows.Forms.ToolStripButton
        Me.tbrCenter = New System.Windows.Forms.ToolStripButton
        Me.tbrRight = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tbrBold = New System.Windows.Forms.ToolStripButton
        Me.tbrItalic = New System.Windows.Forms.ToolStripButton
        Me.tbrUnderline = New System.Windows.Forms.ToolStripButton
        Me.MenuDocumento = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.btnEnviarCorreo = New System.Windows.Forms.Button
        Me.btnVerAdjunto = New System.Windows.Forms.Button
        Me.btnEliminarAdjunto = New System.Windows.Forms.Button
        Me.btnAñadirAdjunto = New System.Windows.Forms.Button
        Me.Label64 = New System.Windows.Forms.Label
        Me.TablaAdjuntos = New System.Windows.Forms.ListView
        Me.txtAsunto = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.dtFecha = New System.Windows.Forms.DateTimePicker
        Me.Label108 = New System.Windows.Forms.Label
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader
        Me.BarraSeguimiento = New System.Windows.Forms.ToolStrip
        Me.btnNuevoRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnModificarRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnGuardarRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnDeshacerRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnEliminarRegistro = New System.Windows.Forms.ToolStripButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.TablaSeguimiento = New System.Windows.Forms.ListView
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tpDirecciones.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.tpMantenimientos.SuspendLayout()
        Me.BarraMantenimiento.SuspendLayout()
        Me.gbDetalleMant.SuspendLayout()
        Me.pPack.SuspendLayout()
        Me.pAviso.SuspendLayout()
        Me.tpPedidos.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.PanelFiltroPedido.SuspendLayout()
        Me.tpAlbaranes.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.PanelFiltroAlbaran.SuspendLayout()
        Me.tpFacturas.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.PanelFiltroFactura.SuspendLayout()
        Me.tpArticulos.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.tpTickets.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.grVentas.SuspendLayout()
        Me.tpReparaciones.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.panelFiltroReparacion.SuspendLayout()
        Me.tpGestDoc.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.BarraDocumento.SuspendLayout()
        Me.MenuDocumento.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.BarraSeguimiento.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.numDias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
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
        Me.Imagenes.Images.SetKeyName(20, "")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FontDialog1
        '
        '
        'ColorDialog1
        '
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnImprimir, Me.btnEnviarTPV, Me.btnMailing, Me.btnImportar, Me.ToolStripButton1})
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1010, 36)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(49, 33)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(47, 33)
        Me.btnNuevo.Text = "Nuevo"
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(62, 33)
        Me.btnModificar.Tag = ""
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(58, 33)
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(62, 33)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(57, 33)
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(50, 33)
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimir
        '
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir listado de clientes (F8)"
        '
        'btnEnviarTPV
        '
        Me.btnEnviarTPV.Image = CType(resources.GetObject("btnEnviarTPV.Image"), System.Drawing.Image)
        Me.btnEnviarTPV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEnviarTPV.Name = "btnEnviarTPV"
        Me.btnEnviarTPV.Text = "Enviar TPV"
        Me.btnEnviarTPV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEnviarTPV.ToolTipText = "Enviar el cliente al TPV"
        Me.btnEnviarTPV.Visible = False
        '
        'btnMailing
        '
        Me.btnMailing.Image = CType(resources.GetObject("btnMailing.Image"), System.Drawing.Image)
        Me.btnMailing.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMailing.Name = "btnMailing"
        Me.btnMailing.Size = New System.Drawing.Size(50, 33)
        Me.btnMailing.Text = "Mailing"
        Me.btnMailing.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnImportar
        '
        Me.btnImportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImportar.Image = CType(resources.GetObject("btnImportar.Image"), System.Drawing.Image)
        Me.btnImportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(23, 33)
        Me.btnImportar.ToolTipText = "Importar"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Riesgo"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Comprobar el riesgo máximo del cliente"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSiguiente)
        Me.Panel1.Controls.Add(Me.btnAnterior)
        Me.Panel1.Controls.Add(Me.lbCliente)
        Me.Panel1.Controls.Add(Me.lbNCliente)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1010, 44)
        Me.Panel1.TabIndex = 164
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Location = New System.Drawing.Point(734, 11)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(30, 27)
        Me.btnSiguiente.TabIndex = 164
        Me.btnSiguiente.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnSiguiente, "Artículo siguiente")
        '
        'btnAnterior
        '
        Me.btnAnterior.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Location = New System.Drawing.Point(698, 11)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(30, 27)
        Me.btnAnterior.TabIndex = 163
        Me.btnAnterior.Text = "<"
        Me.ToolTip1.SetToolTip(Me.btnAnterior, "Artículo anterior")
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(171, 13)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(521, 21)
        Me.lbCliente.TabIndex = 159
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNCliente
        '
        Me.lbNCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNCliente.Location = New System.Drawing.Point(105, 13)
        Me.lbNCliente.Name = "lbNCliente"
        Me.lbNCliente.Size = New System.Drawing.Size(63, 21)
        Me.lbNCliente.TabIndex = 158
        Me.lbNCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(24, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 15)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Cliente:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.tpDirecciones)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.tpMantenimientos)
        Me.TabControl1.Controls.Add(Me.tpPedidos)
        Me.TabControl1.Controls.Add(Me.tpAlbaranes)
        Me.TabControl1.Controls.Add(Me.tpFacturas)
        Me.TabControl1.Controls.Add(Me.tpArticulos)
        Me.TabControl1.Controls.Add(Me.tpTickets)
        Me.TabControl1.Controls.Add(Me.tpReparaciones)
        Me.TabControl1.Controls.Add(Me.tpGestDoc)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 80)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1010, 565)
        Me.TabControl1.TabIndex = 163
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtCodigo)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1002, 37)
        Me.Panel2.TabIndex = 128
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(76, 10)
        Me.txtCodigo.MaxLength = 6
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(60, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 127
        Me.Label14.Text = "Código:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNIF)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtNomComercial)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCPostal)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPoblacion)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtProvincia)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtPais)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtTelefono)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtTelefono2)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtWeb)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txtEMail)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.dtFechaAlta)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.dtFechaBaja)
        Me.GroupBox1.Controls.Add(Me.txtCodContable)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cbTipoIVA)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.txtCuentaDev)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cbRetencion)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.chValorados)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.chOcultarImp)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(930, 373)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtNIF
        '
        Me.txtNIF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNIF.Location = New System.Drawing.Point(105, 20)
        Me.txtNIF.MaxLength = 15
        Me.txtNIF.Name = "txtNIF"
        Me.txtNIF.Size = New System.Drawing.Size(90, 21)
        Me.txtNIF.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 15)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "N.I.F./C.I.F.:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(200, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 15)
        Me.Label24.TabIndex = 301
        Me.Label24.Text = "Nombre comercial:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNomComercial
        '
        Me.txtNomComercial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomComercial.Location = New System.Drawing.Point(334, 20)
        Me.txtNomComercial.MaxLength = 255
        Me.txtNomComercial.Name = "txtNomComercial"
        Me.txtNomComercial.Size = New System.Drawing.Size(592, 21)
        Me.txtNomComercial.TabIndex = 302
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(105, 45)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(821, 21)
        Me.txtNombre.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Nombre:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccion.Location = New System.Drawing.Point(105, 69)
        Me.txtDireccion.MaxLength = 50
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(821, 21)
        Me.txtDireccion.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Dirección:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCPostal
        '
        Me.txtCPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPostal.Location = New System.Drawing.Point(105, 93)
        Me.txtCPostal.MaxLength = 10
        Me.txtCPostal.Name = "txtCPostal"
        Me.txtCPostal.Size = New System.Drawing.Size(65, 21)
        Me.txtCPostal.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "C. Postal:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Location = New System.Drawing.Point(258, 93)
        Me.txtPoblacion.MaxLength = 50
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(668, 21)
        Me.txtPoblacion.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(177, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Población:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Location = New System.Drawing.Point(105, 117)
        Me.txtProvincia.MaxLength = 50
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(380, 21)
        Me.txtProvincia.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Provincia:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPais
        '
        Me.txtPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Location = New System.Drawing.Point(582, 117)
        Me.txtPais.MaxLength = 30
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(343, 21)
        Me.txtPais.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(537, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "País:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(105, 141)
        Me.txtTelefono.MaxLength = 20
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(130, 21)
        Me.txtTelefono.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 15)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Teléfono:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono2.Location = New System.Drawing.Point(243, 141)
        Me.txtTelefono2.MaxLength = 20
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(130, 21)
        Me.txtTelefono2.TabIndex = 8
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(582, 141)
        Me.txtFax.MaxLength = 20
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(132, 21)
        Me.txtFax.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(543, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 15)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Fax:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWeb
        '
        Me.txtWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(105, 165)
        Me.txtWeb.MaxLength = 50
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(381, 21)
        Me.txtWeb.TabIndex = 10
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(42, 168)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 15)
        Me.Label20.TabIndex = 164
        Me.Label20.Text = "Web:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEMail
        '
        Me.txtEMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMail.Location = New System.Drawing.Point(105, 189)
        Me.txtEMail.MaxLength = 50
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(381, 21)
        Me.txtEMail.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(41, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 15)
        Me.Label10.TabIndex = 148
        Me.Label10.Text = "E-Mail:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaAlta.Location = New System.Drawing.Point(105, 213)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Size = New System.Drawing.Size(96, 21)
        Me.dtFechaAlta.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 216)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 15)
        Me.Label21.TabIndex = 159
        Me.Label21.Text = "Fecha de Alta:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaBaja
        '
        Me.dtFechaBaja.Checked = False
        Me.dtFechaBaja.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaBaja.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaBaja.Location = New System.Drawing.Point(355, 213)
        Me.dtFechaBaja.Name = "dtFechaBaja"
        Me.dtFechaBaja.ShowCheckBox = True
        Me.dtFechaBaja.Size = New System.Drawing.Size(108, 21)
        Me.dtFechaBaja.TabIndex = 166
        '
        'txtCodContable
        '
        Me.txtCodContable.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodContable.Location = New System.Drawing.Point(105, 237)
        Me.txtCodContable.MaxLength = 12
        Me.txtCodContable.Name = "txtCodContable"
        Me.txtCodContable.Size = New System.Drawing.Size(132, 21)
        Me.txtCodContable.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 239)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 15)
        Me.Label12.TabIndex = 152
        Me.Label12.Text = "Cód. Contable:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(105, 261)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(130, 21)
        Me.cbTipoIVA.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(21, 264)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 15)
        Me.Label15.TabIndex = 161
        Me.Label15.Text = "Tipo de IVA:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(105, 285)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(820, 69)
        Me.txtObservaciones.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-4, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 15)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Observaciones:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(262, 216)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 15)
        Me.Label16.TabIndex = 167
        Me.Label16.Text = "Fecha de Baja:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(243, 240)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(112, 15)
        Me.Label65.TabIndex = 303
        Me.Label65.Text = "Cód. Cont. Dev.:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCuentaDev
        '
        Me.txtCuentaDev.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuentaDev.Location = New System.Drawing.Point(355, 237)
        Me.txtCuentaDev.MaxLength = 20
        Me.txtCuentaDev.Name = "txtCuentaDev"
        Me.txtCuentaDev.Size = New System.Drawing.Size(132, 21)
        Me.txtCuentaDev.TabIndex = 304
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(262, 264)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 15)
        Me.Label18.TabIndex = 305
        Me.Label18.Text = "Retención:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbRetencion
        '
        Me.cbRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRetencion.Location = New System.Drawing.Point(355, 261)
        Me.cbRetencion.Name = "cbRetencion"
        Me.cbRetencion.Size = New System.Drawing.Size(166, 21)
        Me.cbRetencion.TabIndex = 306
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(520, 168)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 15)
        Me.Label17.TabIndex = 307
        Me.Label17.Text = "Albaranes:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chValorados
        '
        Me.chValorados.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chValorados.Checked = True
        Me.chValorados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValorados.Location = New System.Drawing.Point(619, 167)
        Me.chValorados.Name = "chValorados"
        Me.chValorados.Size = New System.Drawing.Size(110, 18)
        Me.chValorados.TabIndex = 308
        Me.chValorados.Text = "Valorados"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.opPVP)
        Me.Panel3.Controls.Add(Me.opNeto)
        Me.Panel3.Location = New System.Drawing.Point(735, 163)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(190, 24)
        Me.Panel3.TabIndex = 309
        '
        'opPVP
        '
        Me.opPVP.Checked = True
        Me.opPVP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opPVP.Location = New System.Drawing.Point(3, 3)
        Me.opPVP.Name = "opPVP"
        Me.opPVP.Size = New System.Drawing.Size(60, 18)
        Me.opPVP.TabIndex = 310
        Me.opPVP.TabStop = True
        Me.opPVP.Text = "PVP"
        '
        'opNeto
        '
        Me.opNeto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNeto.Location = New System.Drawing.Point(70, 3)
        Me.opNeto.Name = "opNeto"
        Me.opNeto.Size = New System.Drawing.Size(110, 18)
        Me.opNeto.TabIndex = 311
        Me.opNeto.Text = "Precio neto"
        '
        'chOcultarImp
        '
        Me.chOcultarImp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chOcultarImp.Checked = True
        Me.chOcultarImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOcultarImp.Location = New System.Drawing.Point(619, 191)
        Me.chOcultarImp.Name = "chOcultarImp"
        Me.chOcultarImp.Size = New System.Drawing.Size(250, 18)
        Me.chOcultarImp.TabIndex = 312
        Me.chOcultarImp.Text = "Ocultar importes en albarán"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtObservacionesAlbaranes)
        Me.GroupBox4.Controls.Add(Me.chMostrarObservacionesAlbaranes)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 416)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(489, 108)
        Me.GroupBox4.TabIndex = 196
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Observaciones para albaranes"
        '
        'txtObservacionesAlbaranes
        '
        Me.txtObservacionesAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesAlbaranes.Location = New System.Drawing.Point(15, 24)
        Me.txtObservacionesAlbaranes.Multiline = True
        Me.txtObservacionesAlbaranes.Name = "txtObservacionesAlbaranes"
        Me.txtObservacionesAlbaranes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesAlbaranes.Size = New System.Drawing.Size(459, 51)
        Me.txtObservacionesAlbaranes.TabIndex = 0
        '
        'chMostrarObservacionesAlbaranes
        '
        Me.chMostrarObservacionesAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarObservacionesAlbaranes.Location = New System.Drawing.Point(15, 81)
        Me.chMostrarObservacionesAlbaranes.Name = "chMostrarObservacionesAlbaranes"
        Me.chMostrarObservacionesAlbaranes.Size = New System.Drawing.Size(255, 18)
        Me.chMostrarObservacionesAlbaranes.TabIndex = 1
        Me.chMostrarObservacionesAlbaranes.Text = "Mostrar Observaciones al crear albaran"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtObservacionesFacturas)
        Me.GroupBox8.Controls.Add(Me.chMostrarObservacionesFacturas)
        Me.GroupBox8.Location = New System.Drawing.Point(498, 416)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(489, 108)
        Me.GroupBox8.TabIndex = 197
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Observaciones para facturas"
        '
        'txtObservacionesFacturas
        '
        Me.txtObservacionesFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesFacturas.Location = New System.Drawing.Point(15, 24)
        Me.txtObservacionesFacturas.Multiline = True
        Me.txtObservacionesFacturas.Name = "txtObservacionesFacturas"
        Me.txtObservacionesFacturas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesFacturas.Size = New System.Drawing.Size(459, 51)
        Me.txtObservacionesFacturas.TabIndex = 0
        '
        'chMostrarObservacionesFacturas
        '
        Me.chMostrarObservacionesFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarObservacionesFacturas.Location = New System.Drawing.Point(15, 81)
        Me.chMostrarObservacionesFacturas.Name = "chMostrarObservacionesFacturas"
        Me.chMostrarObservacionesFacturas.Size = New System.Drawing.Size(228, 18)
        Me.chMostrarObservacionesFacturas.TabIndex = 1
        Me.chMostrarObservacionesFacturas.Text = "Mostrar Observaciones al facturar"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage2.TabIndex = 4
        Me.TabPage2.Text = "Datos Financieros"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbFormaPago)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.lbNFPago)
        Me.GroupBox5.Controls.Add(Me.lbFPago)
        Me.GroupBox5.Controls.Add(Me.btnBuscarFPago)
        Me.GroupBox5.Controls.Add(Me.btnFPago)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago1)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago2)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago3)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.cbMesNoPago)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtDto)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.txtRiesgoMaximo)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.chControlarRiesgo)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.txtCodNorma)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(754, 190)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Cobro"
        '
        'cbFormaPago
        '
        Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbFormaPago.Location = New System.Drawing.Point(116, 20)
        Me.cbFormaPago.Name = "cbFormaPago"
        Me.cbFormaPago.Size = New System.Drawing.Size(144, 21)
        Me.cbFormaPago.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(-7, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(119, 15)
        Me.Label23.TabIndex = 155
        Me.Label23.Text = "Forma de pago:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNFPago
        '
        Me.lbNFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFPago.Location = New System.Drawing.Point(270, 20)
        Me.lbNFPago.Name = "lbNFPago"
        Me.lbNFPago.Size = New System.Drawing.Size(36, 21)
        Me.lbNFPago.TabIndex = 153
        Me.lbNFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFPago
        '
        Me.lbFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFPago.Location = New System.Drawing.Point(316, 20)
        Me.lbFPago.Name = "lbFPago"
        Me.lbFPago.Size = New System.Drawing.Size(360, 21)
        Me.lbFPago.TabIndex = 152
        Me.lbFPago.Text = "<NINGUNA>"
        Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFPago
        '
        Me.btnBuscarFPago.BackColor = System.Drawing.Color.White
        Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFPago.Image = CType(resources.GetObject("btnBuscarFPago.Image"), System.Drawing.Image)
        Me.btnBuscarFPago.Location = New System.Drawing.Point(680, 20)
        Me.btnBuscarFPago.Name = "btnBuscarFPago"
        Me.btnBuscarFPago.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFPago.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.btnBuscarFPago, "Buscar Formas de Pago")
        Me.btnBuscarFPago.UseVisualStyleBackColor = False
        '
        'btnFPago
        '
        Me.btnFPago.BackColor = System.Drawing.Color.White
        Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPago.Image = CType(resources.GetObject("btnFPago.Image"), System.Drawing.Image)
        Me.btnFPago.Location = New System.Drawing.Point(712, 20)
        Me.btnFPago.Name = "btnFPago"
        Me.btnFPago.Size = New System.Drawing.Size(27, 21)
        Me.btnFPago.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.btnFPago, "Crear formas de pago")
        Me.btnFPago.UseVisualStyleBackColor = False
        '
        'txtDiaPago1
        '
        Me.txtDiaPago1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago1.Location = New System.Drawing.Point(117, 48)
        Me.txtDiaPago1.MaxLength = 6
        Me.txtDiaPago1.Name = "txtDiaPago1"
        Me.txtDiaPago1.Size = New System.Drawing.Size(39, 21)
        Me.txtDiaPago1.TabIndex = 1
        Me.txtDiaPago1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(9, 51)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 15)
        Me.Label27.TabIndex = 156
        Me.Label27.Text = "Días de pago 1º:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiaPago2
        '
        Me.txtDiaPago2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago2.Location = New System.Drawing.Point(192, 48)
        Me.txtDiaPago2.MaxLength = 6
        Me.txtDiaPago2.Name = "txtDiaPago2"
        Me.txtDiaPago2.Size = New System.Drawing.Size(39, 21)
        Me.txtDiaPago2.TabIndex = 2
        Me.txtDiaPago2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(165, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 15)
        Me.Label28.TabIndex = 158
        Me.Label28.Text = "2º:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiaPago3
        '
        Me.txtDiaPago3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago3.Location = New System.Drawing.Point(270, 48)
        Me.txtDiaPago3.MaxLength = 6
        Me.txtDiaPago3.Name = "txtDiaPago3"
        Me.txtDiaPago3.Size = New System.Drawing.Size(36, 21)
        Me.txtDiaPago3.TabIndex = 3
        Me.txtDiaPago3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(243, 51)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 15)
        Me.Label29.TabIndex = 160
        Me.Label29.Text = "3º:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMesNoPago
        '
        Me.cbMesNoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMesNoPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMesNoPago.Items.AddRange(New Object() {"<NINGUNO>", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cbMesNoPago.Location = New System.Drawing.Point(434, 48)
        Me.cbMesNoPago.Name = "cbMesNoPago"
        Me.cbMesNoPago.Size = New System.Drawing.Size(128, 21)
        Me.cbMesNoPago.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(318, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 15)
        Me.Label30.TabIndex = 162
        Me.Label30.Text = "Mes de no pago:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 78)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 15)
        Me.Label19.TabIndex = 313
        Me.Label19.Text = "Dto. pronto pago:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDto
        '
        Me.txtDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDto.Location = New System.Drawing.Point(117, 75)
        Me.txtDto.MaxLength = 10
        Me.txtDto.Name = "txtDto"
        Me.txtDto.Size = New System.Drawing.Size(60, 21)
        Me.txtDto.TabIndex = 314
        Me.txtDto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(9, 105)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 15)
        Me.Label31.TabIndex = 315
        Me.Label31.Text = "Riesgo máximo:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRiesgoMaximo
        '
        Me.txtRiesgoMaximo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRiesgoMaximo.Location = New System.Drawing.Point(117, 102)
        Me.txtRiesgoMaximo.MaxLength = 15
        Me.txtRiesgoMaximo.Name = "txtRiesgoMaximo"
        Me.txtRiesgoMaximo.Size = New System.Drawing.Size(90, 21)
        Me.txtRiesgoMaximo.TabIndex = 316
        Me.txtRiesgoMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(210, 105)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 15)
        Me.Label32.TabIndex = 317
        Me.Label32.Text = "€"
        '
        'chControlarRiesgo
        '
        Me.chControlarRiesgo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chControlarRiesgo.Location = New System.Drawing.Point(270, 104)
        Me.chControlarRiesgo.Name = "chControlarRiesgo"
        Me.chControlarRiesgo.Size = New System.Drawing.Size(250, 18)
        Me.chControlarRiesgo.TabIndex = 318
        Me.chControlarRiesgo.Text = "Controlar el riesgo máximo"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(9, 132)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 15)
        Me.Label34.TabIndex = 319
        Me.Label34.Text = "Cuenta norma bancaria:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodNorma
        '
        Me.txtCodNorma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodNorma.Location = New System.Drawing.Point(165, 129)
        Me.txtCodNorma.MaxLength = 50
        Me.txtCodNorma.Name = "txtCodNorma"
        Me.txtCodNorma.Size = New System.Drawing.Size(250, 21)
        Me.txtCodNorma.TabIndex = 320
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TablaCuentas)
        Me.GroupBox6.Controls.Add(Me.btnAñadirCuenta)
        Me.GroupBox6.Controls.Add(Me.btnModificarCuenta)
        Me.GroupBox6.Controls.Add(Me.btnEliminarCuenta)
        Me.GroupBox6.Controls.Add(Me.btnPredeterminar)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 205)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(754, 250)
        Me.GroupBox6.TabIndex = 321
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Cuentas bancarias"
        '
        'TablaCuentas
        '
        Me.TablaCuentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader60, Me.ColumnHeader61})
        Me.TablaCuentas.BackColor = System.Drawing.Color.White
        Me.TablaCuentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaCuentas.FullRowSelect = True
        Me.TablaCuentas.GridLines = True
        Me.TablaCuentas.HideSelection = False
        Me.TablaCuentas.Location = New System.Drawing.Point(9, 21)
        Me.TablaCuentas.MultiSelect = False
        Me.TablaCuentas.Name = "TablaCuentas"
        Me.TablaCuentas.Size = New System.Drawing.Size(696, 220)
        Me.TablaCuentas.TabIndex = 322
        Me.TablaCuentas.UseCompatibleStateImageBehavior = False
        Me.TablaCuentas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Nº"
        Me.ColumnHeader19.Width = 40
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Nombre"
        Me.ColumnHeader20.Width = 220
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "IBAN"
        Me.ColumnHeader60.Width = 220
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "Entidad-Oficina-DC-Cuenta"
        Me.ColumnHeader61.Width = 220
        '
        'btnAñadirCuenta
        '
        Me.btnAñadirCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirCuenta.Location = New System.Drawing.Point(711, 21)
        Me.btnAñadirCuenta.Name = "btnAñadirCuenta"
        Me.btnAñadirCuenta.Size = New System.Drawing.Size(35, 21)
        Me.btnAñadirCuenta.TabIndex = 323
        Me.btnAñadirCuenta.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirCuenta, "Añadir cuenta bancaria")
        '
        'btnModificarCuenta
        '
        Me.btnModificarCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarCuenta.Location = New System.Drawing.Point(711, 48)
        Me.btnModificarCuenta.Name = "btnModificarCuenta"
        Me.btnModificarCuenta.Size = New System.Drawing.Size(35, 21)
        Me.btnModificarCuenta.TabIndex = 324
        Me.btnModificarCuenta.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnModificarCuenta, "Modificar cuenta bancaria")
        '
        'btnEliminarCuenta
        '
        Me.btnEliminarCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarCuenta.Location = New System.Drawing.Point(711, 75)
        Me.btnEliminarCuenta.Name = "btnEliminarCuenta"
        Me.btnEliminarCuenta.Size = New System.Drawing.Size(35, 21)
        Me.btnEliminarCuenta.TabIndex = 325
        Me.btnEliminarCuenta.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarCuenta, "Eliminar cuenta bancaria")
        '
        'btnPredeterminar
        '
        Me.btnPredeterminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPredeterminar.Location = New System.Drawing.Point(711, 102)
        Me.btnPredeterminar.Name = "btnPredeterminar"
        Me.btnPredeterminar.Size = New System.Drawing.Size(35, 21)
        Me.btnPredeterminar.TabIndex = 326
        Me.btnPredeterminar.Text = "P"
        Me.ToolTip1.SetToolTip(Me.btnPredeterminar, "Cuenta predeterminada")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Tabla1)
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Contactos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.ListaContactos)
        Me.Tabla1.Controls.Add(Me.Panel4)
        Me.Tabla1.BackColor = System.Drawing.SystemColors.Control
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(0, 0)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(1002, 539)
        Me.Tabla1.TabIndex = 7
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Lista de contactos"
        '
        'ListaContactos
        '
        Me.ListaContactos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader24, Me.ColumnHeader26, Me.ColumnHeader33, Me.ColumnHeader34})
        Me.ListaContactos.BackColor = System.Drawing.Color.White
        Me.ListaContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListaContactos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaContactos.FullRowSelect = True
        Me.ListaContactos.GridLines = True
        Me.ListaContactos.HideSelection = False
        Me.ListaContactos.Location = New System.Drawing.Point(3, 17)
        Me.ListaContactos.Name = "ListaContactos"
        Me.ListaContactos.Size = New System.Drawing.Size(955, 519)
        Me.ListaContactos.TabIndex = 4
        Me.ListaContactos.UseCompatibleStateImageBehavior = False
        Me.ListaContactos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 32
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 220
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Cargo"
        Me.ColumnHeader24.Width = 163
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Teléfonos"
        Me.ColumnHeader26.Width = 171
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Fax"
        Me.ColumnHeader33.Width = 136
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "E-Mail"
        Me.ColumnHeader34.Width = 188
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnPorDefecto)
        Me.Panel4.Controls.Add(Me.btnModificarContacto)
        Me.Panel4.Controls.Add(Me.btnEliminarContacto)
        Me.Panel4.Controls.Add(Me.btnAñadirContacto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(958, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(41, 519)
        Me.Panel4.TabIndex = 129
        '
        'btnPorDefecto
        '
        Me.btnPorDefecto.Font = New System.Drawing.Font("Verdana", 6.85!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPorDefecto.ForeColor = System.Drawing.Color.Green
        Me.btnPorDefecto.ImageIndex = 20
        Me.btnPorDefecto.ImageList = Me.Imagenes
        Me.btnPorDefecto.Location = New System.Drawing.Point(5, 79)
        Me.btnPorDefecto.Name = "btnPorDefecto"
        Me.btnPorDefecto.Size = New System.Drawing.Size(27, 21)
        Me.btnPorDefecto.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btnPorDefecto, "Establecer como contacto por defecto")
        '
        'btnModificarContacto
        '
        Me.btnModificarContacto.BackColor = System.Drawing.Color.White
        Me.btnModificarContacto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarContacto.Image = CType(resources.GetObject("btnModificarContacto.Image"), System.Drawing.Image)
        Me.btnModificarContacto.Location = New System.Drawing.Point(5, 3)
        Me.btnModificarContacto.Name = "btnModificarContacto"
        Me.btnModificarContacto.Size = New System.Drawing.Size(27, 21)
        Me.btnModificarContacto.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnModificarContacto, "Modificar contacto")
        Me.btnModificarContacto.UseVisualStyleBackColor = False
        '
        'btnEliminarContacto
        '
        Me.btnEliminarContacto.BackColor = System.Drawing.Color.White
        Me.btnEliminarContacto.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarContacto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarContacto.Image = CType(resources.GetObject("btnEliminarContacto.Image"), System.Drawing.Image)
        Me.btnEliminarContacto.Location = New System.Drawing.Point(5, 52)
        Me.btnEliminarContacto.Name = "btnEliminarContacto"
        Me.btnEliminarContacto.Size = New System.Drawing.Size(27, 21)
        Me.btnEliminarContacto.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnEliminarContacto, "Eliminar contactos")
        Me.btnEliminarContacto.UseVisualStyleBackColor = False
        '
        'btnAñadirContacto
        '
        Me.btnAñadirContacto.BackColor = System.Drawing.Color.White
        Me.btnAñadirContacto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirContacto.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirContacto.Image = CType(resources.GetObject("btnAñadirContacto.Image"), System.Drawing.Image)
        Me.btnAñadirContacto.Location = New System.Drawing.Point(5, 28)
        Me.btnAñadirContacto.Name = "btnAñadirContacto"
        Me.btnAñadirContacto.Size = New System.Drawing.Size(27, 21)
        Me.btnAñadirContacto.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnAñadirContacto, "Añadir contacto")
        Me.btnAñadirContacto.UseVisualStyleBackColor = False
        '
        'tpDirecciones
        '
        Me.tpDirecciones.Controls.Add(Me.GroupBox2)
        Me.tpDirecciones.Location = New System.Drawing.Point(4, 22)
        Me.tpDirecciones.Name = "tpDirecciones"
        Me.tpDirecciones.Size = New System.Drawing.Size(1002, 539)
        Me.tpDirecciones.TabIndex = 327
        Me.tpDirecciones.Text = "Direcciones"
        Me.tpDirecciones.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListaDirecciones)
        Me.GroupBox2.Controls.Add(Me.btnAñadirDireccion)
        Me.GroupBox2.Controls.Add(Me.btnModificarDireccion)
        Me.GroupBox2.Controls.Add(Me.btnEliminarDireccion)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1002, 539)
        Me.GroupBox2.TabIndex = 328
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Direcciones de entrega"
        '
        'ListaDirecciones
        '
        Me.ListaDirecciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader62, Me.ColumnHeader63})
        Me.ListaDirecciones.BackColor = System.Drawing.Color.White
        Me.ListaDirecciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaDirecciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaDirecciones.FullRowSelect = True
        Me.ListaDirecciones.GridLines = True
        Me.ListaDirecciones.HideSelection = False
        Me.ListaDirecciones.Location = New System.Drawing.Point(6, 20)
        Me.ListaDirecciones.MultiSelect = False
        Me.ListaDirecciones.Name = "ListaDirecciones"
        Me.ListaDirecciones.Size = New System.Drawing.Size(940, 510)
        Me.ListaDirecciones.TabIndex = 329
        Me.ListaDirecciones.UseCompatibleStateImageBehavior = False
        Me.ListaDirecciones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Nº"
        Me.ColumnHeader13.Width = 40
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Nombre"
        Me.ColumnHeader14.Width = 180
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Dirección"
        Me.ColumnHeader15.Width = 220
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "C. Postal"
        Me.ColumnHeader16.Width = 70
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Población"
        Me.ColumnHeader17.Width = 150
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Provincia"
        Me.ColumnHeader18.Width = 120
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "País"
        Me.ColumnHeader62.Width = 80
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "Observaciones"
        Me.ColumnHeader63.Width = 150
        '
        'btnAñadirDireccion
        '
        Me.btnAñadirDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirDireccion.Location = New System.Drawing.Point(955, 20)
        Me.btnAñadirDireccion.Name = "btnAñadirDireccion"
        Me.btnAñadirDireccion.Size = New System.Drawing.Size(35, 21)
        Me.btnAñadirDireccion.TabIndex = 330
        Me.btnAñadirDireccion.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirDireccion, "Añadir dirección")
        '
        'btnModificarDireccion
        '
        Me.btnModificarDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarDireccion.Location = New System.Drawing.Point(955, 47)
        Me.btnModificarDireccion.Name = "btnModificarDireccion"
        Me.btnModificarDireccion.Size = New System.Drawing.Size(35, 21)
        Me.btnModificarDireccion.TabIndex = 331
        Me.btnModificarDireccion.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnModificarDireccion, "Modificar dirección")
        '
        'btnEliminarDireccion
        '
        Me.btnEliminarDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarDireccion.Location = New System.Drawing.Point(955, 74)
        Me.btnEliminarDireccion.Name = "btnEliminarDireccion"
        Me.btnEliminarDireccion.Size = New System.Drawing.Size(35, 21)
        Me.btnEliminarDireccion.TabIndex = 332
        Me.btnEliminarDireccion.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarDireccion, "Eliminar dirección")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage4.TabIndex = 333
        Me.TabPage4.Text = "Descuentos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.cbGrupoDescuento)
        Me.GroupBox7.Controls.Add(Me.btnGrupos)
        Me.GroupBox7.Controls.Add(Me.btnCargarGrupo)
        Me.GroupBox7.Controls.Add(Me.btnDescargarGrupo)
        Me.GroupBox7.Controls.Add(Me.TablaDescuentos)
        Me.GroupBox7.Controls.Add(Me.btnAgregarDto)
        Me.GroupBox7.Controls.Add(Me.btnModificarDto)
        Me.GroupBox7.Controls.Add(Me.btnEliminarDto)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(990, 270)
        Me.GroupBox7.TabIndex = 334
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Descuentos en materiales"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(9, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 15)
        Me.Label33.TabIndex = 335
        Me.Label33.Text = "Grupo:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbGrupoDescuento
        '
        Me.cbGrupoDescuento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupoDescuento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupoDescuento.Location = New System.Drawing.Point(75, 21)
        Me.cbGrupoDescuento.Name = "cbGrupoDescuento"
        Me.cbGrupoDescuento.Size = New System.Drawing.Size(300, 21)
        Me.cbGrupoDescuento.TabIndex = 336
        '
        'btnGrupos
        '
        Me.btnGrupos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupos.Location = New System.Drawing.Point(381, 21)
        Me.btnGrupos.Name = "btnGrupos"
        Me.btnGrupos.Size = New System.Drawing.Size(30, 21)
        Me.btnGrupos.TabIndex = 337
        Me.btnGrupos.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnGrupos, "Grupos de descuentos")
        '
        'btnCargarGrupo
        '
        Me.btnCargarGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargarGrupo.Location = New System.Drawing.Point(417, 21)
        Me.btnCargarGrupo.Name = "btnCargarGrupo"
        Me.btnCargarGrupo.Size = New System.Drawing.Size(110, 21)
        Me.btnCargarGrupo.TabIndex = 338
        Me.btnCargarGrupo.Text = "Guardar en grupo"
        '
        'btnDescargarGrupo
        '
        Me.btnDescargarGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescargarGrupo.Location = New System.Drawing.Point(533, 21)
        Me.btnDescargarGrupo.Name = "btnDescargarGrupo"
        Me.btnDescargarGrupo.Size = New System.Drawing.Size(130, 21)
        Me.btnDescargarGrupo.TabIndex = 339
        Me.btnDescargarGrupo.Text = "Cargar grupo"
        '
        'TablaDescuentos
        '
        Me.TablaDescuentos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader32, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38})
        Me.TablaDescuentos.BackColor = System.Drawing.Color.White
        Me.TablaDescuentos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaDescuentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaDescuentos.FullRowSelect = True
        Me.TablaDescuentos.GridLines = True
        Me.TablaDescuentos.HideSelection = False
        Me.TablaDescuentos.Location = New System.Drawing.Point(9, 48)
        Me.TablaDescuentos.MultiSelect = True
        Me.TablaDescuentos.Name = "TablaDescuentos"
        Me.TablaDescuentos.Size = New System.Drawing.Size(930, 212)
        Me.TablaDescuentos.TabIndex = 340
        Me.TablaDescuentos.UseCompatibleStateImageBehavior = False
        Me.TablaDescuentos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Tipo"
        Me.ColumnHeader21.Width = 80
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Código"
        Me.ColumnHeader22.Width = 80
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Referencia"
        Me.ColumnHeader23.Width = 100
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Nombre"
        Me.ColumnHeader32.Width = 260
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Precio"
        Me.ColumnHeader35.Width = 80
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Aumento %"
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader36.Width = 80
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Dto. %"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader37.Width = 80
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Neto"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader38.Width = 80
        '
        'btnAgregarDto
        '
        Me.btnAgregarDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarDto.Location = New System.Drawing.Point(945, 48)
        Me.btnAgregarDto.Name = "btnAgregarDto"
        Me.btnAgregarDto.Size = New System.Drawing.Size(35, 21)
        Me.btnAgregarDto.TabIndex = 341
        Me.btnAgregarDto.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAgregarDto, "Añadir descuento")
        '
        'btnModificarDto
        '
        Me.btnModificarDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarDto.Location = New System.Drawing.Point(945, 75)
        Me.btnModificarDto.Name = "btnModificarDto"
        Me.btnModificarDto.Size = New System.Drawing.Size(35, 21)
        Me.btnModificarDto.TabIndex = 342
        Me.btnModificarDto.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnModificarDto, "Modificar descuento")
        '
        'btnEliminarDto
        '
        Me.btnEliminarDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarDto.Location = New System.Drawing.Point(945, 102)
        Me.btnEliminarDto.Name = "btnEliminarDto"
        Me.btnEliminarDto.Size = New System.Drawing.Size(35, 21)
        Me.btnEliminarDto.TabIndex = 343
        Me.btnEliminarDto.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarDto, "Eliminar descuento")
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label35)
        Me.GroupBox11.Controls.Add(Me.cbGrupoDescuento2)
        Me.GroupBox11.Controls.Add(Me.Button4)
        Me.GroupBox11.Controls.Add(Me.Button6)
        Me.GroupBox11.Controls.Add(Me.Button5)
        Me.GroupBox11.Controls.Add(Me.TablaDescuentos2)
        Me.GroupBox11.Controls.Add(Me.Button8)
        Me.GroupBox11.Controls.Add(Me.btnModificarDto2)
        Me.GroupBox11.Controls.Add(Me.Button7)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 280)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(990, 200)
        Me.GroupBox11.TabIndex = 344
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Descuentos en mano de obra"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(9, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 15)
        Me.Label35.TabIndex = 345
        Me.Label35.Text = "Grupo:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbGrupoDescuento2
        '
        Me.cbGrupoDescuento2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupoDescuento2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupoDescuento2.Location = New System.Drawing.Point(75, 21)
        Me.cbGrupoDescuento2.Name = "cbGrupoDescuento2"
        Me.cbGrupoDescuento2.Size = New System.Drawing.Size(300, 21)
        Me.cbGrupoDescuento2.TabIndex = 346
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(381, 21)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 21)
        Me.Button4.TabIndex = 347
        Me.Button4.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button4, "Grupos de descuentos de mano de obra")
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(417, 21)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(110, 21)
        Me.Button6.TabIndex = 348
        Me.Button6.Text = "Cargar grupo"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(533, 21)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(130, 21)
        Me.Button5.TabIndex = 349
        Me.Button5.Text = "Guardar en grupo"
        '
        'TablaDescuentos2
        '
        Me.TablaDescuentos2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31})
        Me.TablaDescuentos2.BackColor = System.Drawing.Color.White
        Me.TablaDescuentos2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaDescuentos2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaDescuentos2.FullRowSelect = True
        Me.TablaDescuentos2.GridLines = True
        Me.TablaDescuentos2.HideSelection = False
        Me.TablaDescuentos2.Location = New System.Drawing.Point(9, 48)
        Me.TablaDescuentos2.MultiSelect = True
        Me.TablaDescuentos2.Name = "TablaDescuentos2"
        Me.TablaDescuentos2.Size = New System.Drawing.Size(930, 142)
        Me.TablaDescuentos2.TabIndex = 350
        Me.TablaDescuentos2.UseCompatibleStateImageBehavior = False
        Me.TablaDescuentos2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Operario"
        Me.ColumnHeader25.Width = 80
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Nombre"
        Me.ColumnHeader27.Width = 300
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Precio"
        Me.ColumnHeader28.Width = 80
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Dto. %"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Aumento %"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Neto"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader31.Width = 80
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(945, 48)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(35, 21)
        Me.Button8.TabIndex = 351
        Me.Button8.Text = "+"
        Me.ToolTip1.SetToolTip(Me.Button8, "Añadir descuento")
        '
        'btnModificarDto2
        '
        Me.btnModificarDto2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarDto2.Location = New System.Drawing.Point(945, 75)
        Me.btnModificarDto2.Name = "btnModificarDto2"
        Me.btnModificarDto2.Size = New System.Drawing.Size(35, 21)
        Me.btnModificarDto2.TabIndex = 352
        Me.btnModificarDto2.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnModificarDto2, "Modificar descuento")
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(945, 102)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 21)
        Me.Button7.TabIndex = 353
        Me.Button7.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Button7, "Eliminar descuento")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtDtoProntoPago)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 484)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(990, 45)
        Me.GroupBox3.TabIndex = 354
        Me.GroupBox3.TabStop = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 15)
        Me.Label25.TabIndex = 355
        Me.Label25.Text = "Dto. pronto pago:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDtoProntoPago
        '
        Me.txtDtoProntoPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoProntoPago.Location = New System.Drawing.Point(135, 15)
        Me.txtDtoProntoPago.MaxLength = 10
        Me.txtDtoProntoPago.Name = "txtDtoProntoPago"
        Me.txtDtoProntoPago.Size = New System.Drawing.Size(60, 21)
        Me.txtDtoProntoPago.TabIndex = 356
        Me.txtDtoProntoPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(198, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 15)
        Me.Label26.TabIndex = 357
        Me.Label26.Text = "%"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage5.TabIndex = 358
        Me.TabPage5.Text = "Excepciones"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.listaExcepcionArticulos)
        Me.GroupBox9.Controls.Add(Me.btnAgregarExcepcionArticulo)
        Me.GroupBox9.Controls.Add(Me.btnEliminarExcepcionArticulo)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(990, 250)
        Me.GroupBox9.TabIndex = 359
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Artículos"
        '
        'listaExcepcionArticulos
        '
        Me.listaExcepcionArticulos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45})
        Me.listaExcepcionArticulos.BackColor = System.Drawing.Color.White
        Me.listaExcepcionArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listaExcepcionArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listaExcepcionArticulos.FullRowSelect = True
        Me.listaExcepcionArticulos.GridLines = True
        Me.listaExcepcionArticulos.HideSelection = False
        Me.listaExcepcionArticulos.Location = New System.Drawing.Point(9, 20)
        Me.listaExcepcionArticulos.MultiSelect = False
        Me.listaExcepcionArticulos.Name = "listaExcepcionArticulos"
        Me.listaExcepcionArticulos.Size = New System.Drawing.Size(930, 220)
        Me.listaExcepcionArticulos.TabIndex = 360
        Me.listaExcepcionArticulos.UseCompatibleStateImageBehavior = False
        Me.listaExcepcionArticulos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Código"
        Me.ColumnHeader43.Width = 90
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Nombre"
        Me.ColumnHeader44.Width = 500
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Referencia"
        Me.ColumnHeader45.Width = 150
        '
        'btnAgregarExcepcionArticulo
        '
        Me.btnAgregarExcepcionArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarExcepcionArticulo.Location = New System.Drawing.Point(945, 20)
        Me.btnAgregarExcepcionArticulo.Name = "btnAgregarExcepcionArticulo"
        Me.btnAgregarExcepcionArticulo.Size = New System.Drawing.Size(35, 21)
        Me.btnAgregarExcepcionArticulo.TabIndex = 361
        Me.btnAgregarExcepcionArticulo.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAgregarExcepcionArticulo, "Añadir artículo")
        '
        'btnEliminarExcepcionArticulo
        '
        Me.btnEliminarExcepcionArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarExcepcionArticulo.Location = New System.Drawing.Point(945, 47)
        Me.btnEliminarExcepcionArticulo.Name = "btnEliminarExcepcionArticulo"
        Me.btnEliminarExcepcionArticulo.Size = New System.Drawing.Size(35, 21)
        Me.btnEliminarExcepcionArticulo.TabIndex = 362
        Me.btnEliminarExcepcionArticulo.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarExcepcionArticulo, "Eliminar artículo")
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.listaExcepcionConceptos)
        Me.GroupBox10.Controls.Add(Me.btnAgregarConcepto)
        Me.GroupBox10.Controls.Add(Me.btnModificarConcepto)
        Me.GroupBox10.Controls.Add(Me.btnEliminarConcepto)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 262)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(990, 260)
        Me.GroupBox10.TabIndex = 363
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Conceptos"
        '
        'listaExcepcionConceptos
        '
        Me.listaExcepcionConceptos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42})
        Me.listaExcepcionConceptos.BackColor = System.Drawing.Color.White
        Me.listaExcepcionConceptos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listaExcepcionConceptos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listaExcepcionConceptos.FullRowSelect = True
        Me.listaExcepcionConceptos.GridLines = True
        Me.listaExcepcionConceptos.HideSelection = False
        Me.listaExcepcionConceptos.Location = New System.Drawing.Point(9, 20)
        Me.listaExcepcionConceptos.MultiSelect = False
        Me.listaExcepcionConceptos.Name = "listaExcepcionConceptos"
        Me.listaExcepcionConceptos.Size = New System.Drawing.Size(930, 230)
        Me.listaExcepcionConceptos.TabIndex = 364
        Me.listaExcepcionConceptos.UseCompatibleStateImageBehavior = False
        Me.listaExcepcionConceptos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Cantidad"
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader39.Width = 80
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Concepto"
        Me.ColumnHeader40.Width = 550
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "PVP"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader41.Width = 90
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Neto"
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader42.Width = 90
        '
        'btnAgregarConcepto
        '
        Me.btnAgregarConcepto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarConcepto.Location = New System.Drawing.Point(945, 20)
        Me.btnAgregarConcepto.Name = "btnAgregarConcepto"
        Me.btnAgregarConcepto.Size = New System.Drawing.Size(35, 21)
        Me.btnAgregarConcepto.TabIndex = 365
        Me.btnAgregarConcepto.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAgregarConcepto, "Añadir concepto")
        '
        'btnModificarConcepto
        '
        Me.btnModificarConcepto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarConcepto.Location = New System.Drawing.Point(945, 47)
        Me.btnModificarConcepto.Name = "btnModificarConcepto"
        Me.btnModificarConcepto.Size = New System.Drawing.Size(35, 21)
        Me.btnModificarConcepto.TabIndex = 366
        Me.btnModificarConcepto.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnModificarConcepto, "Modificar concepto")
        '
        'btnEliminarConcepto
        '
        Me.btnEliminarConcepto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarConcepto.Location = New System.Drawing.Point(945, 74)
        Me.btnEliminarConcepto.Name = "btnEliminarConcepto"
        Me.btnEliminarConcepto.Size = New System.Drawing.Size(35, 21)
        Me.btnEliminarConcepto.TabIndex = 367
        Me.btnEliminarConcepto.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarConcepto, "Eliminar concepto")
        '
        'tpMantenimientos
        '
        Me.tpMantenimientos.Controls.Add(Me.BarraMantenimiento)
        Me.tpMantenimientos.Controls.Add(Me.TablaMantenimientos)
        Me.tpMantenimientos.Controls.Add(Me.gbDetalleMant)
        Me.tpMantenimientos.Location = New System.Drawing.Point(4, 22)
        Me.tpMantenimientos.Name = "tpMantenimientos"
        Me.tpMantenimientos.Size = New System.Drawing.Size(1002, 539)
        Me.tpMantenimientos.TabIndex = 368
        Me.tpMantenimientos.Text = "Mantenimientos"
        Me.tpMantenimientos.UseVisualStyleBackColor = True
        '
        'BarraMantenimiento
        '
        Me.BarraMantenimiento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAñadirMantenimiento, Me.btnModMantenimiento, Me.btnEliminarMantenimiento, Me.btnRenovar, Me.ToolStripSeparator6, Me.btnGuardarDatos, Me.btnCancelarDatos})
        Me.BarraMantenimiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraMantenimiento.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraMantenimiento.Location = New System.Drawing.Point(0, 0)
        Me.BarraMantenimiento.Name = "BarraMantenimiento"
        Me.BarraMantenimiento.Size = New System.Drawing.Size(1002, 25)
        Me.BarraMantenimiento.TabIndex = 369
        '
        'btnAñadirMantenimiento
        '
        Me.btnAñadirMantenimiento.Name = "btnAñadirMantenimiento"
        Me.btnAñadirMantenimiento.Text = "Añadir"
        '
        'btnModMantenimiento
        '
        Me.btnModMantenimiento.Name = "btnModMantenimiento"
        Me.btnModMantenimiento.Text = "Modificar"
        '
        'btnEliminarMantenimiento
        '
        Me.btnEliminarMantenimiento.Name = "btnEliminarMantenimiento"
        Me.btnEliminarMantenimiento.Text = "Eliminar"
        '
        'btnRenovar
        '
        Me.btnRenovar.Name = "btnRenovar"
        Me.btnRenovar.Text = "Renovar bono"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'btnGuardarDatos
        '
        Me.btnGuardarDatos.Enabled = False
        Me.btnGuardarDatos.Name = "btnGuardarDatos"
        Me.btnGuardarDatos.Text = "Guardar mantenimiento"
        '
        'btnCancelarDatos
        '
        Me.btnCancelarDatos.Enabled = False
        Me.btnCancelarDatos.Name = "btnCancelarDatos"
        Me.btnCancelarDatos.Text = "Cancelar"
        '
        'TablaMantenimientos
        '
        Me.TablaMantenimientos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader80, Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader66})
        Me.TablaMantenimientos.BackColor = System.Drawing.Color.White
        Me.TablaMantenimientos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaMantenimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaMantenimientos.FullRowSelect = True
        Me.TablaMantenimientos.GridLines = True
        Me.TablaMantenimientos.HideSelection = False
        Me.TablaMantenimientos.Location = New System.Drawing.Point(3, 30)
        Me.TablaMantenimientos.MultiSelect = False
        Me.TablaMantenimientos.Name = "TablaMantenimientos"
        Me.TablaMantenimientos.Size = New System.Drawing.Size(480, 500)
        Me.TablaMantenimientos.TabIndex = 370
        Me.TablaMantenimientos.UseCompatibleStateImageBehavior = False
        Me.TablaMantenimientos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Nº"
        Me.ColumnHeader4.Width = 35
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Nombre"
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Facturación"
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "Frec."
        Me.ColumnHeader80.Width = 40
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "Inicio"
        Me.ColumnHeader64.Width = 80
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "Aviso"
        Me.ColumnHeader65.Width = 45
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "Tipo"
        Me.ColumnHeader66.Width = 75
        '
        'gbDetalleMant
        '
        Me.gbDetalleMant.Controls.Add(Me.Label44)
        Me.gbDetalleMant.Controls.Add(Me.lbNMantenimiento)
        Me.gbDetalleMant.Controls.Add(Me.Label45)
        Me.gbDetalleMant.Controls.Add(Me.txtNombreMant)
        Me.gbDetalleMant.Controls.Add(Me.Label46)
        Me.gbDetalleMant.Controls.Add(Me.cbFacturacion)
        Me.gbDetalleMant.Controls.Add(Me.Label47)
        Me.gbDetalleMant.Controls.Add(Me.dtInicio)
        Me.gbDetalleMant.Controls.Add(Me.chActivo)
        Me.gbDetalleMant.Controls.Add(Me.rbCuotaFija)
        Me.gbDetalleMant.Controls.Add(Me.rbPack)
        Me.gbDetalleMant.Controls.Add(Me.chCompensable)
        Me.gbDetalleMant.Controls.Add(Me.pPack)
        Me.gbDetalleMant.Controls.Add(Me.chAvisar)
        Me.gbDetalleMant.Controls.Add(Me.pAviso)
        Me.gbDetalleMant.Controls.Add(Me.Label55)
        Me.gbDetalleMant.Controls.Add(Me.dgConceptos)
        Me.gbDetalleMant.Controls.Add(Me.Label66)
        Me.gbDetalleMant.Controls.Add(Me.dgOrdenes)
        Me.gbDetalleMant.Controls.Add(Me.btnAñadirOrden)
        Me.gbDetalleMant.Controls.Add(Me.btnEliminarOrden)
        Me.gbDetalleMant.Location = New System.Drawing.Point(489, 28)
        Me.gbDetalleMant.Name = "gbDetalleMant"
        Me.gbDetalleMant.Size = New System.Drawing.Size(510, 505)
        Me.gbDetalleMant.TabIndex = 371
        Me.gbDetalleMant.TabStop = False
        Me.gbDetalleMant.Text = "Mantenimiento"
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 23)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 15)
        Me.Label44.TabIndex = 372
        Me.Label44.Text = "Nº:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNMantenimiento
        '
        Me.lbNMantenimiento.BackColor = System.Drawing.SystemColors.Info
        Me.lbNMantenimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNMantenimiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNMantenimiento.Location = New System.Drawing.Point(70, 20)
        Me.lbNMantenimiento.Name = "lbNMantenimiento"
        Me.lbNMantenimiento.Size = New System.Drawing.Size(50, 21)
        Me.lbNMantenimiento.TabIndex = 373
        Me.lbNMantenimiento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(126, 23)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 15)
        Me.Label45.TabIndex = 374
        Me.Label45.Text = "Nombre:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombreMant
        '
        Me.txtNombreMant.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreMant.Location = New System.Drawing.Point(190, 20)
        Me.txtNombreMant.MaxLength = 100
        Me.txtNombreMant.Name = "txtNombreMant"
        Me.txtNombreMant.Size = New System.Drawing.Size(310, 21)
        Me.txtNombreMant.TabIndex = 375
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 50)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(85, 15)
        Me.Label46.TabIndex = 376
        Me.Label46.Text = "Facturación:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbFacturacion
        '
        Me.cbFacturacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFacturacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFacturacion.Location = New System.Drawing.Point(95, 47)
        Me.cbFacturacion.Name = "cbFacturacion"
        Me.cbFacturacion.Size = New System.Drawing.Size(130, 21)
        Me.cbFacturacion.TabIndex = 377
        Me.cbFacturacion.Items.AddRange(New Object() {"", "Semanal", "Mensual", "Trimestral", "Anual", "Bono"})
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(230, 50)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 15)
        Me.Label47.TabIndex = 378
        Me.Label47.Text = "Inicio:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtInicio
        '
        Me.dtInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicio.Location = New System.Drawing.Point(295, 47)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Size = New System.Drawing.Size(100, 21)
        Me.dtInicio.TabIndex = 379
        '
        'chActivo
        '
        Me.chActivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chActivo.Location = New System.Drawing.Point(410, 48)
        Me.chActivo.Name = "chActivo"
        Me.chActivo.Size = New System.Drawing.Size(80, 18)
        Me.chActivo.TabIndex = 380
        Me.chActivo.Text = "Activo"
        '
        'rbCuotaFija
        '
        Me.rbCuotaFija.Checked = True
        Me.rbCuotaFija.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCuotaFija.Location = New System.Drawing.Point(20, 76)
        Me.rbCuotaFija.Name = "rbCuotaFija"
        Me.rbCuotaFija.Size = New System.Drawing.Size(100, 18)
        Me.rbCuotaFija.TabIndex = 381
        Me.rbCuotaFija.TabStop = True
        Me.rbCuotaFija.Text = "Cuota fija"
        '
        'rbPack
        '
        Me.rbPack.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPack.Location = New System.Drawing.Point(130, 76)
        Me.rbPack.Name = "rbPack"
        Me.rbPack.Size = New System.Drawing.Size(130, 18)
        Me.rbPack.TabIndex = 382
        Me.rbPack.Text = "Pack de horas"
        '
        'chCompensable
        '
        Me.chCompensable.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCompensable.Location = New System.Drawing.Point(280, 76)
        Me.chCompensable.Name = "chCompensable"
        Me.chCompensable.Size = New System.Drawing.Size(120, 18)
        Me.chCompensable.TabIndex = 383
        Me.chCompensable.Text = "Compensable"
        '
        'pPack
        '
        Me.pPack.Controls.Add(Me.Label49)
        Me.pPack.Controls.Add(Me.txtHoras)
        Me.pPack.Controls.Add(Me.Label52)
        Me.pPack.Controls.Add(Me.txtPrecioHora)
        Me.pPack.Controls.Add(Me.Label51)
        Me.pPack.Controls.Add(Me.txtHorasAcum)
        Me.pPack.Controls.Add(Me.Label61)
        Me.pPack.Controls.Add(Me.txtHorasAct)
        Me.pPack.Location = New System.Drawing.Point(6, 98)
        Me.pPack.Name = "pPack"
        Me.pPack.Size = New System.Drawing.Size(495, 54)
        Me.pPack.TabIndex = 384
        Me.pPack.Visible = False
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(0, 6)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(60, 15)
        Me.Label49.TabIndex = 385
        Me.Label49.Text = "Horas:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHoras
        '
        Me.txtHoras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoras.Location = New System.Drawing.Point(64, 3)
        Me.txtHoras.MaxLength = 10
        Me.txtHoras.Name = "txtHoras"
        Me.txtHoras.Size = New System.Drawing.Size(60, 21)
        Me.txtHoras.TabIndex = 386
        Me.txtHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(130, 6)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(85, 15)
        Me.Label52.TabIndex = 387
        Me.Label52.Text = "Precio hora:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrecioHora
        '
        Me.txtPrecioHora.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioHora.Location = New System.Drawing.Point(219, 3)
        Me.txtPrecioHora.MaxLength = 12
        Me.txtPrecioHora.Name = "txtPrecioHora"
        Me.txtPrecioHora.Size = New System.Drawing.Size(70, 21)
        Me.txtPrecioHora.TabIndex = 388
        Me.txtPrecioHora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(295, 6)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(130, 15)
        Me.Label51.TabIndex = 389
        Me.Label51.Text = "Horas acumuladas:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHorasAcum
        '
        Me.txtHorasAcum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHorasAcum.Location = New System.Drawing.Point(429, 3)
        Me.txtHorasAcum.MaxLength = 10
        Me.txtHorasAcum.Name = "txtHorasAcum"
        Me.txtHorasAcum.Size = New System.Drawing.Size(60, 21)
        Me.txtHorasAcum.TabIndex = 390
        Me.txtHorasAcum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(295, 32)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(130, 15)
        Me.Label61.TabIndex = 391
        Me.Label61.Text = "Horas consumidas:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHorasAct
        '
        Me.txtHorasAct.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHorasAct.Location = New System.Drawing.Point(429, 29)
        Me.txtHorasAct.MaxLength = 10
        Me.txtHorasAct.Name = "txtHorasAct"
        Me.txtHorasAct.ReadOnly = True
        Me.txtHorasAct.Size = New System.Drawing.Size(60, 21)
        Me.txtHorasAct.TabIndex = 392
        Me.txtHorasAct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chAvisar
        '
        Me.chAvisar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAvisar.Location = New System.Drawing.Point(20, 157)
        Me.chAvisar.Name = "chAvisar"
        Me.chAvisar.Size = New System.Drawing.Size(80, 18)
        Me.chAvisar.TabIndex = 393
        Me.chAvisar.Text = "Avisar"
        '
        'pAviso
        '
        Me.pAviso.Controls.Add(Me.Label62)
        Me.pAviso.Controls.Add(Me.numDias)
        Me.pAviso.Controls.Add(Me.Label63)
        Me.pAviso.Location = New System.Drawing.Point(100, 154)
        Me.pAviso.Name = "pAviso"
        Me.pAviso.Size = New System.Drawing.Size(300, 24)
        Me.pAviso.TabIndex = 394
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(0, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(60, 15)
        Me.Label62.TabIndex = 395
        Me.Label62.Text = "Con"
        '
        'numDias
        '
        Me.numDias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numDias.Location = New System.Drawing.Point(64, 2)
        Me.numDias.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.numDias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDias.Name = "numDias"
        Me.numDias.Size = New System.Drawing.Size(55, 21)
        Me.numDias.TabIndex = 396
        Me.numDias.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(124, 5)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(170, 15)
        Me.Label63.TabIndex = 397
        Me.Label63.Text = "días de antelación"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(6, 184)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(200, 15)
        Me.Label55.TabIndex = 398
        Me.Label55.Text = "Conceptos"
        '
        'dgConceptos
        '
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cConcepto, Me.cCantidad, Me.cPrecio})
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConceptos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgConceptos.Location = New System.Drawing.Point(6, 202)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersWidth = 25
        Me.dgConceptos.Size = New System.Drawing.Size(495, 130)
        Me.dgConceptos.TabIndex = 399
        '
        'cConcepto
        '
        Me.cConcepto.HeaderText = "Concepto"
        Me.cConcepto.Name = "cConcepto"
        Me.cConcepto.Width = 290
        '
        'cCantidad
        '
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.Width = 75
        '
        'cPrecio
        '
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.Width = 75
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(6, 338)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(200, 15)
        Me.Label66.TabIndex = 400
        Me.Label66.Text = "Órdenes"
        '
        'dgOrdenes
        '
        Me.dgOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNOrden, Me.cAsunto, Me.cAlbaranes})
        Me.dgOrdenes.AllowUserToAddRows = False
        Me.dgOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdenes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOrdenes.Location = New System.Drawing.Point(6, 356)
        Me.dgOrdenes.Name = "dgOrdenes"
        Me.dgOrdenes.RowHeadersWidth = 25
        Me.dgOrdenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOrdenes.Size = New System.Drawing.Size(455, 140)
        Me.dgOrdenes.TabIndex = 401
        '
        'cNOrden
        '
        Me.cNOrden.HeaderText = "Orden"
        Me.cNOrden.Name = "cNOrden"
        Me.cNOrden.ReadOnly = True
        Me.cNOrden.Width = 80
        '
        'cAsunto
        '
        Me.cAsunto.HeaderText = "Asunto"
        Me.cAsunto.Name = "cAsunto"
        Me.cAsunto.ReadOnly = True
        Me.cAsunto.Width = 250
        '
        'cAlbaranes
        '
        Me.cAlbaranes.HeaderText = "Albaranes"
        Me.cAlbaranes.Name = "cAlbaranes"
        Me.cAlbaranes.Width = 70
        '
        'btnAñadirOrden
        '
        Me.btnAñadirOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirOrden.Location = New System.Drawing.Point(467, 356)
        Me.btnAñadirOrden.Name = "btnAñadirOrden"
        Me.btnAñadirOrden.Size = New System.Drawing.Size(35, 21)
        Me.btnAñadirOrden.TabIndex = 402
        Me.btnAñadirOrden.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirOrden, "Añadir orden")
        '
        'btnEliminarOrden
        '
        Me.btnEliminarOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarOrden.Location = New System.Drawing.Point(467, 383)
        Me.btnEliminarOrden.Name = "btnEliminarOrden"
        Me.btnEliminarOrden.Size = New System.Drawing.Size(35, 21)
        Me.btnEliminarOrden.TabIndex = 403
        Me.btnEliminarOrden.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarOrden, "Quitar orden")
        '
        'tpPedidos
        '
        Me.tpPedidos.Controls.Add(Me.GroupBox12)
        Me.tpPedidos.Location = New System.Drawing.Point(4, 22)
        Me.tpPedidos.Name = "tpPedidos"
        Me.tpPedidos.Size = New System.Drawing.Size(1006, 543)
        Me.tpPedidos.TabIndex = 7
        Me.tpPedidos.Text = "Pedidos"
        Me.tpPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TablaPedSalida)
        Me.GroupBox12.Controls.Add(Me.btnVerPedido)
        Me.GroupBox12.Controls.Add(Me.lbTotalBasePedSalida)
        Me.GroupBox12.Controls.Add(Me.Label22)
        Me.GroupBox12.Controls.Add(Me.chPedSalida)
        Me.GroupBox12.Controls.Add(Me.PanelFiltroPedido)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(518, 477)
        Me.GroupBox12.TabIndex = 7
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Listado de Pedidos"
        '
        'TablaPedSalida
        '
        Me.TablaPedSalida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader59})
        Me.TablaPedSalida.BackColor = System.Drawing.Color.White
        Me.TablaPedSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaPedSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaPedSalida.FullRowSelect = True
        Me.TablaPedSalida.GridLines = True
        Me.TablaPedSalida.Location = New System.Drawing.Point(6, 47)
        Me.TablaPedSalida.Name = "TablaPedSalida"
        Me.TablaPedSalida.Size = New System.Drawing.Size(400, 385)
        Me.TablaPedSalida.TabIndex = 143
        Me.TablaPedSalida.UseCompatibleStateImageBehavior = False
        Me.TablaPedSalida.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "Nº Pedido"
        Me.ColumnHeader56.Width = 80
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Pedido Cliente"
        Me.ColumnHeader57.Width = 110
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Fecha"
        Me.ColumnHeader58.Width = 90
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "Importe"
        Me.ColumnHeader59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader59.Width = 90
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerPedido.ImageIndex = 15
        Me.btnVerPedido.ImageList = Me.Imagenes
        Me.btnVerPedido.Location = New System.Drawing.Point(412, 19)
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(99, 21)
        Me.btnVerPedido.TabIndex = 142
        Me.btnVerPedido.TabStop = False
        Me.btnVerPedido.Text = "Ver Pedido"
        Me.btnVerPedido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBasePedSalida
        '
        Me.lbTotalBasePedSalida.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBasePedSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBasePedSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBasePedSalida.Location = New System.Drawing.Point(257, 441)
        Me.lbTotalBasePedSalida.Name = "lbTotalBasePedSalida"
        Me.lbTotalBasePedSalida.Size = New System.Drawing.Size(81, 21)
        Me.lbTotalBasePedSalida.TabIndex = 138
        Me.lbTotalBasePedSalida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(148, 445)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 13)
        Me.Label22.TabIndex = 137
        Me.Label22.Text = "Total Importe:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chPedSalida
        '
        Me.chPedSalida.AutoSize = True
        Me.chPedSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPedSalida.Location = New System.Drawing.Point(15, 25)
        Me.chPedSalida.Name = "chPedSalida"
        Me.chPedSalida.Size = New System.Drawing.Size(59, 17)
        Me.chPedSalida.TabIndex = 132
        Me.chPedSalida.Text = "Fecha"
        '
        'PanelFiltroPedido
        '
        Me.PanelFiltroPedido.Controls.Add(Me.dtInicioPedSalida)
        Me.PanelFiltroPedido.Controls.Add(Me.dtFinPedSalida)
        Me.PanelFiltroPedido.Controls.Add(Me.Label71)
        Me.PanelFiltroPedido.Controls.Add(Me.Label72)
        Me.PanelFiltroPedido.Location = New System.Drawing.Point(72, 19)
        Me.PanelFiltroPedido.Name = "PanelFiltroPedido"
        Me.PanelFiltroPedido.Size = New System.Drawing.Size(334, 30)
        Me.PanelFiltroPedido.TabIndex = 144
        Me.PanelFiltroPedido.Visible = False
        '
        'dtInicioPedSalida
        '
        Me.dtInicioPedSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioPedSalida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioPedSalida.Location = New System.Drawing.Point(64, 2)
        Me.dtInicioPedSalida.Name = "dtInicioPedSalida"
        Me.dtInicioPedSalida.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioPedSalida.TabIndex = 133
        '
        'dtFinPedSalida
        '
        Me.dtFinPedSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinPedSalida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFinPedSalida.Location = New System.Drawing.Point(221, 2)
        Me.dtFinPedSalida.Name = "dtFinPedSalida"
        Me.dtFinPedSalida.Size = New System.Drawing.Size(93, 21)
        Me.dtFinPedSalida.TabIndex = 134
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(10, 7)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(48, 13)
        Me.Label71.TabIndex = 135
        Me.Label71.Text = "Desde:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(171, 7)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(44, 13)
        Me.Label72.TabIndex = 136
        Me.Label72.Text = "Hasta:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpAlbaranes
        '
        Me.tpAlbaranes.Controls.Add(Me.GroupBox13)
        Me.tpAlbaranes.Location = New System.Drawing.Point(4, 22)
        Me.tpAlbaranes.Name = "tpAlbaranes"
        Me.tpAlbaranes.Size = New System.Drawing.Size(1006, 543)
        Me.tpAlbaranes.TabIndex = 5
        Me.tpAlbaranes.Text = "Albaranes"
        Me.tpAlbaranes.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TablaAlbSalida)
        Me.GroupBox13.Controls.Add(Me.btnVerAlbSalida)
        Me.GroupBox13.Controls.Add(Me.lbTotalBaseAlbSalida)
        Me.GroupBox13.Controls.Add(Me.Label36)
        Me.GroupBox13.Controls.Add(Me.chFechaAlbSalida)
        Me.GroupBox13.Controls.Add(Me.PanelFiltroAlbaran)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(518, 465)
        Me.GroupBox13.TabIndex = 6
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Listado de Albaranes"
        '
        'TablaAlbSalida
        '
        Me.TablaAlbSalida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader51, Me.ColumnHeader48, Me.ColumnHeader67})
        Me.TablaAlbSalida.BackColor = System.Drawing.Color.White
        Me.TablaAlbSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaAlbSalida.FullRowSelect = True
        Me.TablaAlbSalida.GridLines = True
        Me.TablaAlbSalida.Location = New System.Drawing.Point(6, 47)
        Me.TablaAlbSalida.Name = "TablaAlbSalida"
        Me.TablaAlbSalida.Size = New System.Drawing.Size(400, 385)
        Me.TablaAlbSalida.TabIndex = 143
        Me.TablaAlbSalida.UseCompatibleStateImageBehavior = False
        Me.TablaAlbSalida.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Nº Albarán"
        Me.ColumnHeader46.Width = 80
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Fecha"
        Me.ColumnHeader47.Width = 73
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Nº Factura"
        Me.ColumnHeader51.Width = 90
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Importe"
        Me.ColumnHeader48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader48.Width = 90
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "Nº Manual"
        Me.ColumnHeader67.Width = 60
        '
        'btnVerAlbSalida
        '
        Me.btnVerAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerAlbSalida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerAlbSalida.ImageIndex = 15
        Me.btnVerAlbSalida.ImageList = Me.Imagenes
        Me.btnVerAlbSalida.Location = New System.Drawing.Point(412, 19)
        Me.btnVerAlbSalida.Name = "btnVerAlbSalida"
        Me.btnVerAlbSalida.Size = New System.Drawing.Size(99, 21)
        Me.btnVerAlbSalida.TabIndex = 142
        Me.btnVerAlbSalida.TabStop = False
        Me.btnVerAlbSalida.Text = "Ver Albaran"
        Me.btnVerAlbSalida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBaseAlbSalida
        '
        Me.lbTotalBaseAlbSalida.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBaseAlbSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBaseAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBaseAlbSalida.Location = New System.Drawing.Point(258, 435)
        Me.lbTotalBaseAlbSalida.Name = "lbTotalBaseAlbSalida"
        Me.lbTotalBaseAlbSalida.Size = New System.Drawing.Size(81, 21)
        Me.lbTotalBaseAlbSalida.TabIndex = 138
        Me.lbTotalBaseAlbSalida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(149, 439)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 13)
        Me.Label36.TabIndex = 137
        Me.Label36.Text = "Total Importe:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chFechaAlbSalida
        '
        Me.chFechaAlbSalida.AutoSize = True
        Me.chFechaAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaAlbSalida.Location = New System.Drawing.Point(15, 25)
        Me.chFechaAlbSalida.Name = "chFechaAlbSalida"
        Me.chFechaAlbSalida.Size = New System.Drawing.Size(59, 17)
        Me.chFechaAlbSalida.TabIndex = 132
        Me.chFechaAlbSalida.Text = "Fecha"
        '
        'PanelFiltroAlbaran
        '
        Me.PanelFiltroAlbaran.Controls.Add(Me.dtInicioAlbSalida)
        Me.PanelFiltroAlbaran.Controls.Add(Me.dtFinAlbSalida)
        Me.PanelFiltroAlbaran.Controls.Add(Me.Label38)
        Me.PanelFiltroAlbaran.Controls.Add(Me.Label37)
        Me.PanelFiltroAlbaran.Location = New System.Drawing.Point(72, 19)
        Me.PanelFiltroAlbaran.Name = "PanelFiltroAlbaran"
        Me.PanelFiltroAlbaran.Size = New System.Drawing.Size(334, 30)
        Me.PanelFiltroAlbaran.TabIndex = 144
        Me.PanelFiltroAlbaran.Visible = False
        '
        'dtInicioAlbSalida
        '
        Me.dtInicioAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioAlbSalida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioAlbSalida.Location = New System.Drawing.Point(64, 2)
        Me.dtInicioAlbSalida.Name = "dtInicioAlbSalida"
        Me.dtInicioAlbSalida.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioAlbSalida.TabIndex = 133
        '
        'dtFinAlbSalida
        '
        Me.dtFinAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinAlbSalida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFinAlbSalida.Location = New System.Drawing.Point(221, 2)
        Me.dtFinAlbSalida.Name = "dtFinAlbSalida"
        Me.dtFinAlbSalida.Size = New System.Drawing.Size(93, 21)
        Me.dtFinAlbSalida.TabIndex = 134
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(10, 7)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 135
        Me.Label38.Text = "Desde:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(171, 7)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(44, 13)
        Me.Label37.TabIndex = 136
        Me.Label37.Text = "Hasta:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpFacturas
        '
        Me.tpFacturas.Controls.Add(Me.GroupBox14)
        Me.tpFacturas.Location = New System.Drawing.Point(4, 22)
        Me.tpFacturas.Name = "tpFacturas"
        Me.tpFacturas.Size = New System.Drawing.Size(1006, 543)
        Me.tpFacturas.TabIndex = 6
        Me.tpFacturas.Text = "Facturas"
        Me.tpFacturas.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.PanelFiltroFactura)
        Me.GroupBox14.Controls.Add(Me.lbFacPendiente)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.TablaFraEmitida)
        Me.GroupBox14.Controls.Add(Me.lbFacCobrado)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Controls.Add(Me.btnVerFraEmitida)
        Me.GroupBox14.Controls.Add(Me.lbImporteFraEmitida)
        Me.GroupBox14.Controls.Add(Me.Label39)
        Me.GroupBox14.Controls.Add(Me.lbTotalFraEmitida)
        Me.GroupBox14.Controls.Add(Me.Label41)
        Me.GroupBox14.Controls.Add(Me.chFechaFraEmitida)
        Me.GroupBox14.Controls.Add(Me.chProforma)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(695, 465)
        Me.GroupBox14.TabIndex = 7
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Listado de Facturas"
        '
        'PanelFiltroFactura
        '
        Me.PanelFiltroFactura.Controls.Add(Me.dtInicioFraEmitida)
        Me.PanelFiltroFactura.Controls.Add(Me.dtFinFraEmitida)
        Me.PanelFiltroFactura.Controls.Add(Me.Label43)
        Me.PanelFiltroFactura.Controls.Add(Me.Label42)
        Me.PanelFiltroFactura.Location = New System.Drawing.Point(73, 18)
        Me.PanelFiltroFactura.Name = "PanelFiltroFactura"
        Me.PanelFiltroFactura.Size = New System.Drawing.Size(325, 27)
        Me.PanelFiltroFactura.TabIndex = 148
        Me.PanelFiltroFactura.Visible = False
        '
        'dtInicioFraEmitida
        '
        Me.dtInicioFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioFraEmitida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioFraEmitida.Location = New System.Drawing.Point(58, 4)
        Me.dtInicioFraEmitida.Name = "dtInicioFraEmitida"
        Me.dtInicioFraEmitida.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioFraEmitida.TabIndex = 133
        '
        'dtFinFraEmitida
        '
        Me.dtFinFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinFraEmitida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFinFraEmitida.Location = New System.Drawing.Point(215, 4)
        Me.dtFinFraEmitida.Name = "dtFinFraEmitida"
        Me.dtFinFraEmitida.Size = New System.Drawing.Size(93, 21)
        Me.dtFinFraEmitida.TabIndex = 134
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(4, 7)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 13)
        Me.Label43.TabIndex = 135
        Me.Label43.Text = "Desde:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(165, 7)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 13)
        Me.Label42.TabIndex = 136
        Me.Label42.Text = "Hasta:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFacPendiente
        '
        Me.lbFacPendiente.BackColor = System.Drawing.SystemColors.Info
        Me.lbFacPendiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFacPendiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFacPendiente.Location = New System.Drawing.Point(604, 432)
        Me.lbFacPendiente.Name = "lbFacPendiente"
        Me.lbFacPendiente.Size = New System.Drawing.Size(84, 21)
        Me.lbFacPendiente.TabIndex = 147
        Me.lbFacPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(530, 436)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(68, 13)
        Me.Label50.TabIndex = 146
        Me.Label50.Text = "Pendiente:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaFraEmitida
        '
        Me.TablaFraEmitida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55})
        Me.TablaFraEmitida.BackColor = System.Drawing.Color.White
        Me.TablaFraEmitida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaFraEmitida.FullRowSelect = True
        Me.TablaFraEmitida.GridLines = True
        Me.TablaFraEmitida.Location = New System.Drawing.Point(6, 48)
        Me.TablaFraEmitida.Name = "TablaFraEmitida"
        Me.TablaFraEmitida.Size = New System.Drawing.Size(682, 381)
        Me.TablaFraEmitida.TabIndex = 145
        Me.TablaFraEmitida.UseCompatibleStateImageBehavior = False
        Me.TablaFraEmitida.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Nº Factura"
        Me.ColumnHeader49.Width = 100
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Fecha"
        Me.ColumnHeader50.Width = 80
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "B. Imponible"
        Me.ColumnHeader52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader52.Width = 90
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "Total"
        Me.ColumnHeader53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader53.Width = 90
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "Cobrado"
        Me.ColumnHeader54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader54.Width = 90
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "Pendiente"
        Me.ColumnHeader55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader55.Width = 90
        '
        'lbFacCobrado
        '
        Me.lbFacCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lbFacCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFacCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFacCobrado.Location = New System.Drawing.Point(433, 432)
        Me.lbFacCobrado.Name = "lbFacCobrado"
        Me.lbFacCobrado.Size = New System.Drawing.Size(84, 21)
        Me.lbFacCobrado.TabIndex = 144
        Me.lbFacCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(366, 436)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 13)
        Me.Label48.TabIndex = 143
        Me.Label48.Text = "Cobrado:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnVerFraEmitida
        '
        Me.btnVerFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerFraEmitida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerFraEmitida.ImageIndex = 15
        Me.btnVerFraEmitida.ImageList = Me.Imagenes
        Me.btnVerFraEmitida.Location = New System.Drawing.Point(589, 20)
        Me.btnVerFraEmitida.Name = "btnVerFraEmitida"
        Me.btnVerFraEmitida.Size = New System.Drawing.Size(99, 21)
        Me.btnVerFraEmitida.TabIndex = 142
        Me.btnVerFraEmitida.TabStop = False
        Me.btnVerFraEmitida.Text = "Ver Factura"
        Me.btnVerFraEmitida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbImporteFraEmitida
        '
        Me.lbImporteFraEmitida.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteFraEmitida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteFraEmitida.Location = New System.Drawing.Point(269, 432)
        Me.lbImporteFraEmitida.Name = "lbImporteFraEmitida"
        Me.lbImporteFraEmitida.Size = New System.Drawing.Size(84, 21)
        Me.lbImporteFraEmitida.TabIndex = 140
        Me.lbImporteFraEmitida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(223, 436)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 13)
        Me.Label39.TabIndex = 139
        Me.Label39.Text = "Total:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFraEmitida
        '
        Me.lbTotalFraEmitida.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFraEmitida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFraEmitida.Location = New System.Drawing.Point(120, 432)
        Me.lbTotalFraEmitida.Name = "lbTotalFraEmitida"
        Me.lbTotalFraEmitida.Size = New System.Drawing.Size(81, 21)
        Me.lbTotalFraEmitida.TabIndex = 138
        Me.lbTotalFraEmitida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(11, 436)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(103, 13)
        Me.Label41.TabIndex = 137
        Me.Label41.Text = "Total Base Imp.:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chFechaFraEmitida
        '
        Me.chFechaFraEmitida.AutoSize = True
        Me.chFechaFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaFraEmitida.Location = New System.Drawing.Point(14, 24)
        Me.chFechaFraEmitida.Name = "chFechaFraEmitida"
        Me.chFechaFraEmitida.Size = New System.Drawing.Size(59, 17)
        Me.chFechaFraEmitida.TabIndex = 132
        Me.chFechaFraEmitida.Text = "Fecha"
        '
        'chProforma
        '
        Me.chProforma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chProforma.Location = New System.Drawing.Point(404, 23)
        Me.chProforma.Name = "chProforma"
        Me.chProforma.Size = New System.Drawing.Size(150, 18)
        Me.chProforma.TabIndex = 404
        Me.chProforma.Text = "Ver proformas"
        '
        'tpArticulos
        '
        Me.tpArticulos.Controls.Add(Me.TablaArticulos)
        Me.tpArticulos.Controls.Add(Me.Panel12)
        Me.tpArticulos.Location = New System.Drawing.Point(4, 22)
        Me.tpArticulos.Name = "tpArticulos"
        Me.tpArticulos.Size = New System.Drawing.Size(1002, 539)
        Me.tpArticulos.TabIndex = 405
        Me.tpArticulos.Text = "Artículos"
        Me.tpArticulos.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label77)
        Me.Panel12.Controls.Add(Me.dtArticulosInicio)
        Me.Panel12.Controls.Add(Me.Label76)
        Me.Panel12.Controls.Add(Me.dtArticulosFin)
        Me.Panel12.Controls.Add(Me.Label68)
        Me.Panel12.Controls.Add(Me.lbArticulosTotal)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1002, 34)
        Me.Panel12.TabIndex = 406
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(6, 10)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(50, 15)
        Me.Label77.TabIndex = 407
        Me.Label77.Text = "Desde:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtArticulosInicio
        '
        Me.dtArticulosInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtArticulosInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtArticulosInicio.Location = New System.Drawing.Point(60, 7)
        Me.dtArticulosInicio.Name = "dtArticulosInicio"
        Me.dtArticulosInicio.Size = New System.Drawing.Size(93, 21)
        Me.dtArticulosInicio.TabIndex = 408
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(160, 10)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(50, 15)
        Me.Label76.TabIndex = 409
        Me.Label76.Text = "Hasta:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtArticulosFin
        '
        Me.dtArticulosFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtArticulosFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtArticulosFin.Location = New System.Drawing.Point(214, 7)
        Me.dtArticulosFin.Name = "dtArticulosFin"
        Me.dtArticulosFin.Size = New System.Drawing.Size(93, 21)
        Me.dtArticulosFin.TabIndex = 410
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(780, 10)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(60, 15)
        Me.Label68.TabIndex = 411
        Me.Label68.Text = "Total:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulosTotal
        '
        Me.lbArticulosTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulosTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulosTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulosTotal.Location = New System.Drawing.Point(846, 7)
        Me.lbArticulosTotal.Name = "lbArticulosTotal"
        Me.lbArticulosTotal.Size = New System.Drawing.Size(100, 21)
        Me.lbArticulosTotal.TabIndex = 412
        Me.lbArticulosTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TablaArticulos
        '
        Me.TablaArticulos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader68, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader83})
        Me.TablaArticulos.BackColor = System.Drawing.Color.White
        Me.TablaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArticulos.FullRowSelect = True
        Me.TablaArticulos.GridLines = True
        Me.TablaArticulos.HideSelection = False
        Me.TablaArticulos.Location = New System.Drawing.Point(0, 34)
        Me.TablaArticulos.MultiSelect = False
        Me.TablaArticulos.Name = "TablaArticulos"
        Me.TablaArticulos.Size = New System.Drawing.Size(1002, 505)
        Me.TablaArticulos.TabIndex = 413
        Me.TablaArticulos.UseCompatibleStateImageBehavior = False
        Me.TablaArticulos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "Referencia"
        Me.ColumnHeader68.Width = 100
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "Concepto"
        Me.ColumnHeader71.Width = 330
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "Cantidad"
        Me.ColumnHeader72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader72.Width = 70
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "Precio"
        Me.ColumnHeader73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader73.Width = 80
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "Dto."
        Me.ColumnHeader75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader75.Width = 60
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "Importe"
        Me.ColumnHeader76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader76.Width = 80
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "Fecha"
        Me.ColumnHeader77.Width = 130
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "Factura"
        Me.ColumnHeader83.Width = 90
        '
        'tpTickets
        '
        Me.tpTickets.Controls.Add(Me.grVentas)
        Me.tpTickets.Controls.Add(Me.Panel6)
        Me.tpTickets.Controls.Add(Me.Panel7)
        Me.tpTickets.Location = New System.Drawing.Point(4, 22)
        Me.tpTickets.Name = "tpTickets"
        Me.tpTickets.Size = New System.Drawing.Size(1002, 539)
        Me.tpTickets.TabIndex = 414
        Me.tpTickets.Text = "Tickets"
        Me.tpTickets.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.opcionFiltrar)
        Me.Panel6.Controls.Add(Me.Label53)
        Me.Panel6.Controls.Add(Me.dpDesde)
        Me.Panel6.Controls.Add(Me.Label60)
        Me.Panel6.Controls.Add(Me.dpHasta)
        Me.Panel6.Controls.Add(Me.Label59)
        Me.Panel6.Controls.Add(Me.txtNTicket)
        Me.Panel6.Controls.Add(Me.btnVerTicket)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1002, 34)
        Me.Panel6.TabIndex = 415
        '
        'opcionFiltrar
        '
        Me.opcionFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opcionFiltrar.Location = New System.Drawing.Point(9, 8)
        Me.opcionFiltrar.Name = "opcionFiltrar"
        Me.opcionFiltrar.Size = New System.Drawing.Size(70, 18)
        Me.opcionFiltrar.TabIndex = 416
        Me.opcionFiltrar.Text = "Fecha"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(80, 10)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(50, 15)
        Me.Label53.TabIndex = 417
        Me.Label53.Text = "Desde:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpDesde
        '
        Me.dpDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpDesde.Location = New System.Drawing.Point(134, 7)
        Me.dpDesde.Name = "dpDesde"
        Me.dpDesde.Size = New System.Drawing.Size(93, 21)
        Me.dpDesde.TabIndex = 418
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(230, 10)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(50, 15)
        Me.Label60.TabIndex = 419
        Me.Label60.Text = "Hasta:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpHasta
        '
        Me.dpHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpHasta.Location = New System.Drawing.Point(284, 7)
        Me.dpHasta.Name = "dpHasta"
        Me.dpHasta.Size = New System.Drawing.Size(93, 21)
        Me.dpHasta.TabIndex = 420
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(385, 10)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 15)
        Me.Label59.TabIndex = 421
        Me.Label59.Text = "Nº Ticket:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNTicket
        '
        Me.txtNTicket.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTicket.Location = New System.Drawing.Point(459, 7)
        Me.txtNTicket.MaxLength = 20
        Me.txtNTicket.Name = "txtNTicket"
        Me.txtNTicket.Size = New System.Drawing.Size(100, 21)
        Me.txtNTicket.TabIndex = 422
        '
        'btnVerTicket
        '
        Me.btnVerTicket.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerTicket.Location = New System.Drawing.Point(570, 6)
        Me.btnVerTicket.Name = "btnVerTicket"
        Me.btnVerTicket.Size = New System.Drawing.Size(99, 21)
        Me.btnVerTicket.TabIndex = 423
        Me.btnVerTicket.Text = "Ver ticket"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label67)
        Me.Panel7.Controls.Add(Me.lbTotalTickets)
        Me.Panel7.Controls.Add(Me.Label54)
        Me.Panel7.Controls.Add(Me.lbTarjeta)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Controls.Add(Me.lbEfectivo)
        Me.Panel7.Controls.Add(Me.Label56)
        Me.Panel7.Controls.Add(Me.lbTotalPendiente)
        Me.Panel7.Controls.Add(Me.Label58)
        Me.Panel7.Controls.Add(Me.lblTotalNeto)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 505)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1002, 34)
        Me.Panel7.TabIndex = 424
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(6, 10)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(50, 15)
        Me.Label67.TabIndex = 425
        Me.Label67.Text = "Total:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalTickets
        '
        Me.lbTotalTickets.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalTickets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalTickets.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalTickets.Location = New System.Drawing.Point(60, 7)
        Me.lbTotalTickets.Name = "lbTotalTickets"
        Me.lbTotalTickets.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalTickets.TabIndex = 426
        Me.lbTotalTickets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(160, 10)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(60, 15)
        Me.Label54.TabIndex = 427
        Me.Label54.Text = "Tarjeta:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTarjeta
        '
        Me.lbTarjeta.BackColor = System.Drawing.SystemColors.Info
        Me.lbTarjeta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTarjeta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTarjeta.Location = New System.Drawing.Point(224, 7)
        Me.lbTarjeta.Name = "lbTarjeta"
        Me.lbTarjeta.Size = New System.Drawing.Size(90, 21)
        Me.lbTarjeta.TabIndex = 428
        Me.lbTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(324, 10)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 15)
        Me.Label57.TabIndex = 429
        Me.Label57.Text = "Efectivo:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEfectivo
        '
        Me.lbEfectivo.BackColor = System.Drawing.SystemColors.Info
        Me.lbEfectivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEfectivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEfectivo.Location = New System.Drawing.Point(388, 7)
        Me.lbEfectivo.Name = "lbEfectivo"
        Me.lbEfectivo.Size = New System.Drawing.Size(90, 21)
        Me.lbEfectivo.TabIndex = 430
        Me.lbEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(488, 10)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(75, 15)
        Me.Label56.TabIndex = 431
        Me.Label56.Text = "Pendiente:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPendiente
        '
        Me.lbTotalPendiente.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPendiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPendiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPendiente.Location = New System.Drawing.Point(567, 7)
        Me.lbTotalPendiente.Name = "lbTotalPendiente"
        Me.lbTotalPendiente.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalPendiente.TabIndex = 432
        Me.lbTotalPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(667, 10)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(75, 15)
        Me.Label58.TabIndex = 433
        Me.Label58.Text = "Total neto:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalNeto
        '
        Me.lblTotalNeto.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalNeto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNeto.Location = New System.Drawing.Point(746, 7)
        Me.lblTotalNeto.Name = "lblTotalNeto"
        Me.lblTotalNeto.Size = New System.Drawing.Size(90, 21)
        Me.lblTotalNeto.TabIndex = 434
        Me.lblTotalNeto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grVentas
        '
        Me.grVentas.Controls.Add(Me.Tabla)
        Me.grVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grVentas.Location = New System.Drawing.Point(0, 34)
        Me.grVentas.Name = "grVentas"
        Me.grVentas.Size = New System.Drawing.Size(1002, 471)
        Me.grVentas.TabIndex = 435
        Me.grVentas.TabStop = False
        Me.grVentas.Text = "Ventas"
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNTicket, Me.cFecha, Me.ColumnHeader69, Me.ColumnHeader70, Me.cPVPDesc, Me.cPVPTotal, Me.cCodPropio})
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(996, 451)
        Me.Tabla.TabIndex = 436
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cNTicket
        '
        Me.cNTicket.Text = "Ticket"
        Me.cNTicket.Width = 90
        '
        'cFecha
        '
        Me.cFecha.Text = "Fecha"
        Me.cFecha.Width = 130
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "Concepto"
        Me.ColumnHeader69.Width = 350
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "Cantidad"
        Me.ColumnHeader70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader70.Width = 70
        '
        'cPVPDesc
        '
        Me.cPVPDesc.Text = "PVP"
        Me.cPVPDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPVPDesc.Width = 80
        '
        'cPVPTotal
        '
        Me.cPVPTotal.Text = "Total"
        Me.cPVPTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPVPTotal.Width = 80
        '
        'cCodPropio
        '
        Me.cCodPropio.Text = "Referencia"
        Me.cCodPropio.Width = 110
        '
        'tpReparaciones
        '
        Me.tpReparaciones.Controls.Add(Me.GroupBox17)
        Me.tpReparaciones.Location = New System.Drawing.Point(4, 22)
        Me.tpReparaciones.Name = "tpReparaciones"
        Me.tpReparaciones.Size = New System.Drawing.Size(1002, 539)
        Me.tpReparaciones.TabIndex = 437
        Me.tpReparaciones.Text = "Reparaciones"
        Me.tpReparaciones.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.chFechaRep)
        Me.GroupBox17.Controls.Add(Me.panelFiltroReparacion)
        Me.GroupBox17.Controls.Add(Me.Button9)
        Me.GroupBox17.Controls.Add(Me.TablaRep)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(900, 500)
        Me.GroupBox17.TabIndex = 438
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Listado de Reparaciones"
        '
        'chFechaRep
        '
        Me.chFechaRep.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaRep.Location = New System.Drawing.Point(15, 25)
        Me.chFechaRep.Name = "chFechaRep"
        Me.chFechaRep.Size = New System.Drawing.Size(59, 18)
        Me.chFechaRep.TabIndex = 439
        Me.chFechaRep.Text = "Fecha"
        '
        'panelFiltroReparacion
        '
        Me.panelFiltroReparacion.Controls.Add(Me.Label69)
        Me.panelFiltroReparacion.Controls.Add(Me.dtInicioRep)
        Me.panelFiltroReparacion.Controls.Add(Me.Label70)
        Me.panelFiltroReparacion.Controls.Add(Me.dtFinRep)
        Me.panelFiltroReparacion.Location = New System.Drawing.Point(72, 19)
        Me.panelFiltroReparacion.Name = "panelFiltroReparacion"
        Me.panelFiltroReparacion.Size = New System.Drawing.Size(334, 30)
        Me.panelFiltroReparacion.TabIndex = 440
        Me.panelFiltroReparacion.Visible = False
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 7)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 15)
        Me.Label69.TabIndex = 441
        Me.Label69.Text = "Desde:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtInicioRep
        '
        Me.dtInicioRep.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioRep.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioRep.Location = New System.Drawing.Point(64, 2)
        Me.dtInicioRep.Name = "dtInicioRep"
        Me.dtInicioRep.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioRep.TabIndex = 442
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(165, 7)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(50, 15)
        Me.Label70.TabIndex = 443
        Me.Label70.Text = "Hasta:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFinRep
        '
        Me.dtFinRep.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinRep.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFinRep.Location = New System.Drawing.Point(221, 2)
        Me.dtFinRep.Name = "dtFinRep"
        Me.dtFinRep.Size = New System.Drawing.Size(93, 21)
        Me.dtFinRep.TabIndex = 444
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(760, 19)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(130, 21)
        Me.Button9.TabIndex = 445
        Me.Button9.Text = "Ver Reparación"
        '
        'TablaRep
        '
        Me.TablaRep.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cValidado, Me.cNReparacion, Me.ColumnHeader81, Me.ColumnHeader82, Me.ColumnHeader84, Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader87})
        Me.TablaRep.BackColor = System.Drawing.Color.White
        Me.TablaRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaRep.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaRep.FullRowSelect = True
        Me.TablaRep.GridLines = True
        Me.TablaRep.HideSelection = False
        Me.TablaRep.Location = New System.Drawing.Point(6, 52)
        Me.TablaRep.MultiSelect = False
        Me.TablaRep.Name = "TablaRep"
        Me.TablaRep.Size = New System.Drawing.Size(884, 440)
        Me.TablaRep.SmallImageList = Me.Imagenes
        Me.TablaRep.TabIndex = 446
        Me.TablaRep.UseCompatibleStateImageBehavior = False
        Me.TablaRep.View = System.Windows.Forms.View.Details
        '
        'cValidado
        '
        Me.cValidado.Tag = "Val"
        Me.cValidado.Text = "Val."
        Me.cValidado.Width = 40
        '
        'cNReparacion
        '
        Me.cNReparacion.Tag = "NReparacion"
        Me.cNReparacion.Text = "Nº Reparación"
        Me.cNReparacion.Width = 100
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Tag = "FechaInicio"
        Me.ColumnHeader81.Text = "Inicio"
        Me.ColumnHeader81.Width = 90
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Tag = "FechaFin"
        Me.ColumnHeader82.Text = "Fin"
        Me.ColumnHeader82.Width = 90
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Tag = "Proveedor"
        Me.ColumnHeader84.Text = "Servicio técnico"
        Me.ColumnHeader84.Width = 220
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Tag = "NFactura"
        Me.ColumnHeader85.Text = "Factura"
        Me.ColumnHeader85.Width = 90
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Tag = "NAlbaran"
        Me.ColumnHeader86.Text = "Albarán"
        Me.ColumnHeader86.Width = 90
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Tag = "NTicket"
        Me.ColumnHeader87.Text = "Ticket"
        Me.ColumnHeader87.Width = 90
        '
        'tpGestDoc
        '
        Me.tpGestDoc.Controls.Add(Me.GroupBox15)
        Me.tpGestDoc.Controls.Add(Me.GroupBox16)
        Me.tpGestDoc.Location = New System.Drawing.Point(4, 22)
        Me.tpGestDoc.Name = "tpGestDoc"
        Me.tpGestDoc.Size = New System.Drawing.Size(1006, 543)
        Me.tpGestDoc.TabIndex = 8
        Me.tpGestDoc.Text = "Gest. Doc"
        Me.tpGestDoc.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.rtbDoc)
        Me.GroupBox15.Controls.Add(Me.BarraDocumento)
        Me.GroupBox15.Controls.Add(Me.MenuDocumento)
        Me.GroupBox15.Controls.Add(Me.Panel15)
        Me.GroupBox15.Controls.Add(Me.BarraSeguimiento)
        Me.GroupBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox15.Location = New System.Drawing.Point(360, 0)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(646, 543)
        Me.GroupBox15.TabIndex = 5
        Me.GroupBox15.TabStop = False
        '
        'rtbDoc
        '
        Me.rtbDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbDoc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbDoc.Location = New System.Drawing.Point(3, 284)
        Me.rtbDoc.Name = "rtbDoc"
        Me.rtbDoc.ReadOnly = True
        Me.rtbDoc.Size = New System.Drawing.Size(640, 256)
        Me.rtbDoc.TabIndex = 8
        Me.rtbDoc.Text = ""
        '
        'BarraDocumento
        '
        Me.BarraDocumento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbrFont, Me.ToolStripSeparator4, Me.tbrLeft, Me.tbrCenter, Me.tbrRight, Me.ToolStripSeparator5, Me.tbrBold, Me.tbrItalic, Me.tbrUnderline})
        Me.BarraDocumento.Enabled = False
        Me.BarraDocumento.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraDocumento.Location = New System.Drawing.Point(3, 251)
        Me.BarraDocumento.Name = "BarraDocumento"
        Me.BarraDocumento.Padding = New System.Windows.Forms.Padding(8, 5, 5, 5)
        Me.BarraDocumento.Size = New System.Drawing.Size(640, 33)
        Me.BarraDocumento.TabIndex = 9
        Me.BarraDocumento.Text = "ToolStrip1"
        '
        'tbrFont
        '
        Me.tbrFont.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbrFont.Image = CType(resources.GetObject("tbrFont.Image"), System.Drawing.Image)
        Me.tbrFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbrFont.Name = "tbrFont"
        Me.tbrFont.Size = New System.Drawing.Size(23, 20)
        Me.tbrFont.Text = "Fuente..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'tbrLeft
        '
        Me.tbrLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbrLeft.Image = CType(resources.GetObject("tbrLeft.Image"), System.Drawing.Image)
        Me.tbrLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbrLeft.Name = "tbrLeft"
        Me.tbrLeft.Size = New System.Drawing.Size(23, 20)
        Me.tbrLeft.Text = "Alinear a la Izquierda"
        '
        'tbrCenter
        '
        Me.tbrCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbrCenter.Image = CType(resources.GetObject("tbrCenter.Image"), System.Drawing.Image)
        Me.tbrCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbrCenter.Name = "tbrCenter"
        Me.tbrCenter.Size = New System.Drawing.Size(23, 20)
        Me.tbrCenter.Text = "Centrar"
        '
        'tbrRight
        '
        Me.tbrRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbrRight.Image = CType(resources.GetObject("tbrRight.Image"), System.Drawing.Image)
        Me.tbrRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbrRight.Name = "tbrRight"
        Me.tbrRight.Size = New System.Drawing.Size(23, 20)
        Me.tbrRight.Text = "Alinear a la Derecha"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 23)
        '
        'tbrBold
        '
        Me.tbrBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbrBold.Image = CType(resources.GetObject("tbrBold.Image"), System.Drawing.Image)
        Me.tbrBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbrBold.Name = "tbrBold"
        Me.tbrBold.Size = New System.Drawing.Size(23, 20)
        Me.tbrBold.Text = "Negrita"
        '
        'tbrItalic
        '
        Me.tbrItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbrItalic.Image = CType(resources.GetObject("tbrItalic.Image"), System.Drawing.Image)
        Me.tbrItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbrItalic.Name = "tbrItalic"
        Me.tbrItalic.Size = New System.Drawing.Size(23, 20)
        Me.tbrItalic.Text = "Cursiva"
        '
        'tbrUnderline
        '
        Me.tbrUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbrUnderline.Image = CType(resources.GetObject("tbrUnderline.Image"), System.Drawing.Image)
        Me.tbrUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbrUnderline.Name = "tbrUnderline"
        Me.tbrUnderline.Size = New System.Drawing.Size(23, 20)
        Me.tbrUnderline.Text = "Subrayado"
        '
        'MenuDocumento
        '
        Me.MenuDocumento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18, Me.ToolStripMenuItem28, Me.ToolStripMenuItem36})
        Me.MenuDocumento.Enabled = False
        Me.MenuDocumento.Location = New System.Drawing.Point(3, 227)
        Me.MenuDocumento.Name = "MenuDocumento"
        Me.MenuDocumento.Size = New System.Drawing.Size(640, 24)
        Me.MenuDocumento.TabIndex = 10
        Me.MenuDocumento.Text = "MenuStrip1"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripSeparator8, Me.ToolStripMenuItem23, Me.ToolStripSeparator10, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripSeparator11, Me.ToolStripMenuItem27})
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(52, 20)
        Me.ToolStripMenuItem18.Text = "Edición"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem29, Me.ToolStripSeparator12, Me.ToolStripMenuItem30, Me.ToolStripSeparator13, Me.BoldToolStripMenuItem, Me.ToolStripMenuItem32, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripSeparator14})
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripMenuItem28.Text = "Formato"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem37, Me.ToolStripMenuItem43})
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripMenuItem36.Text = "Párrafo"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Image = CType(resources.GetObject("ToolStripMenuItem19.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem19.Text = "Deshacer"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = CType(resources.GetObject("ToolStripMenuItem20.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem20.Text = "Rehacer"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(172, 6)
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem23.Text = "Seleccionar Todo"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(172, 6)
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Image = CType(resources.GetObject("ToolStripMenuItem24.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem24.Text = "Copiar"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Image = CType(resources.GetObject("ToolStripMenuItem25.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem25.Text = "Cortar"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Image = CType(resources.GetObject("ToolStripMenuItem26.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem26.Text = "Pegar"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(172, 6)
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem27.Text = "Insertar Imagen..."
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = CType(resources.GetObject("ToolStripMenuItem29.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem29.Text = "Seleccionar Fuente..."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(185, 6)
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem30.Text = "Color de Fuente..."
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(185, 6)
        '
        'BoldToolStripMenuItem
        '
        Me.BoldToolStripMenuItem.Image = CType(resources.GetObject("BoldToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BoldToolStripMenuItem.Name = "BoldToolStripMenuItem"
        Me.BoldToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.BoldToolStripMenuItem.Text = "Negrita"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Image = CType(resources.GetObject("ToolStripMenuItem32.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem32.Text = "Cursiva"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = CType(resources.GetObject("ToolStripMenuItem33.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem33.Text = "Subrayado"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem34.Text = "Normal"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(185, 6)
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem40, Me.ToolStripMenuItem41, Me.ToolStripMenuItem42})
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem37.Text = "Identación"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem38.Text = "Ninguna"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem39.Text = "5 pts"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem40.Text = "10 pts"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem41.Text = "15 pts"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripMenuItem42.Text = "20 pts"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem44, Me.ToolStripMenuItem45, Me.ToolStripMenuItem46})
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem43.Text = "Alineación"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Image = CType(resources.GetObject("ToolStripMenuItem44.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem44.Text = "Izquierda"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Image = CType(resources.GetObject("ToolStripMenuItem45.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem45.Text = "Centro"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = CType(resources.GetObject("ToolStripMenuItem46.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem46.Text = "Derecha"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.btnEnviarCorreo)
        Me.Panel15.Controls.Add(Me.btnVerAdjunto)
        Me.Panel15.Controls.Add(Me.btnEliminarAdjunto)
        Me.Panel15.Controls.Add(Me.btnAñadirAdjunto)
        Me.Panel15.Controls.Add(Me.Label64)
        Me.Panel15.Controls.Add(Me.TablaAdjuntos)
        Me.Panel15.Controls.Add(Me.txtAsunto)
        Me.Panel15.Controls.Add(Me.Label107)
        Me.Panel15.Controls.Add(Me.Label109)
        Me.Panel15.Controls.Add(Me.dtFecha)
        Me.Panel15.Controls.Add(Me.Label108)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 17)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(640, 210)
        Me.Panel15.TabIndex = 0
        '
        'btnEnviarCorreo
        '
        Me.btnEnviarCorreo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnviarCorreo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEnviarCorreo.Image = CType(resources.GetObject("btnEnviarCorreo.Image"), System.Drawing.Image)
        Me.btnEnviarCorreo.Location = New System.Drawing.Point(520, 139)
        Me.btnEnviarCorreo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEnviarCorreo.Name = "btnEnviarCorreo"
        Me.btnEnviarCorreo.Size = New System.Drawing.Size(30, 22)
        Me.btnEnviarCorreo.TabIndex = 15
        Me.btnEnviarCorreo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEnviarCorreo, "Enviar Adjuntos por Correo")
        '
        'btnVerAdjunto
        '
        Me.btnVerAdjunto.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerAdjunto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnVerAdjunto.Image = CType(resources.GetObject("btnVerAdjunto.Image"), System.Drawing.Image)
        Me.btnVerAdjunto.Location = New System.Drawing.Point(520, 115)
        Me.btnVerAdjunto.Margin = New System.Windows.Forms.Padding(0)
        Me.btnVerAdjunto.Name = "btnVerAdjunto"
        Me.btnVerAdjunto.Size = New System.Drawing.Size(30, 22)
        Me.btnVerAdjunto.TabIndex = 14
        Me.btnVerAdjunto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnVerAdjunto, "Ver adjunto")
        '
        'btnEliminarAdjunto
        '
        Me.btnEliminarAdjunto.Enabled = False
        Me.btnEliminarAdjunto.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarAdjunto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarAdjunto.Image = CType(resources.GetObject("btnEliminarAdjunto.Image"), System.Drawing.Image)
        Me.btnEliminarAdjunto.Location = New System.Drawing.Point(520, 90)
        Me.btnEliminarAdjunto.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEliminarAdjunto.Name = "btnEliminarAdjunto"
        Me.btnEliminarAdjunto.Size = New System.Drawing.Size(30, 22)
        Me.btnEliminarAdjunto.TabIndex = 13
        Me.btnEliminarAdjunto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarAdjunto, "Eliminar adjunto")
        '
        'btnAñadirAdjunto
        '
        Me.btnAñadirAdjunto.Enabled = False
        Me.btnAñadirAdjunto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirAdjunto.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirAdjunto.Image = CType(resources.GetObject("btnAñadirAdjunto.Image"), System.Drawing.Image)
        Me.btnAñadirAdjunto.Location = New System.Drawing.Point(520, 65)
        Me.btnAñadirAdjunto.Name = "btnAñadirAdjunto"
        Me.btnAñadirAdjunto.Size = New System.Drawing.Size(30, 22)
        Me.btnAñadirAdjunto.TabIndex = 12
        Me.btnAñadirAdjunto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAñadirAdjunto, "Añadir adjunto")
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(6, 65)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(74, 15)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "Adjuntos:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaAdjuntos
        '
        Me.TablaAdjuntos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader74})
        Me.TablaAdjuntos.BackColor = System.Drawing.Color.White
        Me.TablaAdjuntos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaAdjuntos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaAdjuntos.FullRowSelect = True
        Me.TablaAdjuntos.GridLines = True
        Me.TablaAdjuntos.HideSelection = False
        Me.TablaAdjuntos.Location = New System.Drawing.Point(83, 65)
        Me.TablaAdjuntos.Name = "TablaAdjuntos"
        Me.TablaAdjuntos.Size = New System.Drawing.Size(431, 123)
        Me.TablaAdjuntos.TabIndex = 2
        Me.TablaAdjuntos.UseCompatibleStateImageBehavior = False
        Me.TablaAdjuntos.View = System.Windows.Forms.View.Details
        '
        'txtAsunto
        '
        Me.txtAsunto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsunto.Location = New System.Drawing.Point(83, 38)
        Me.txtAsunto.MaxLength = 150
        Me.txtAsunto.Name = "txtAsunto"
        Me.txtAsunto.ReadOnly = True
        Me.txtAsunto.Size = New System.Drawing.Size(467, 21)
        Me.txtAsunto.TabIndex = 1
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(26, 12)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(54, 15)
        Me.Label107.TabIndex = 1
        Me.Label107.Text = "Fecha:"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(3, 192)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(83, 15)
        Me.Label109.TabIndex = 6
        Me.Label109.Text = "Descripción"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtFecha
        '
        Me.dtFecha.Checked = False
        Me.dtFecha.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtFecha.Enabled = False
        Me.dtFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFecha.Location = New System.Drawing.Point(83, 9)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(147, 21)
        Me.dtFecha.TabIndex = 0
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(26, 41)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(54, 15)
        Me.Label108.TabIndex = 3
        Me.Label108.Text = "Asunto:"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "Archivo"
        Me.ColumnHeader74.Width = 407
        '
        'BarraSeguimiento
        '
        Me.BarraSeguimiento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevoRegistro, Me.btnModificarRegistro, Me.btnGuardarRegistro, Me.btnDeshacerRegistro, Me.btnEliminarRegistro})
        Me.BarraSeguimiento.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraSeguimiento.Location = New System.Drawing.Point(3, 17)
        Me.BarraSeguimiento.Name = "BarraSeguimiento"
        Me.BarraSeguimiento.Padding = New System.Windows.Forms.Padding(8, 5, 5, 5)
        Me.BarraSeguimiento.Size = New System.Drawing.Size(608, 33)
        Me.BarraSeguimiento.TabIndex = 7
        Me.BarraSeguimiento.Text = "ToolStrip1"
        Me.BarraSeguimiento.Visible = False
        '
        'btnNuevoRegistro
        '
        Me.btnNuevoRegistro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevoRegistro.Image = CType(resources.GetObject("btnNuevoRegistro.Image"), System.Drawing.Image)
        Me.btnNuevoRegistro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevoRegistro.Name = "btnNuevoRegistro"
        Me.btnNuevoRegistro.Size = New System.Drawing.Size(23, 20)
        Me.btnNuevoRegistro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevoRegistro.ToolTipText = "Nuevo Registro"
        '
        'btnModificarRegistro
        '
        Me.btnModificarRegistro.Enabled = False
        Me.btnModificarRegistro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarRegistro.Image = CType(resources.GetObject("btnModificarRegistro.Image"), System.Drawing.Image)
        Me.btnModificarRegistro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificarRegistro.Name = "btnModificarRegistro"
        Me.btnModificarRegistro.Size = New System.Drawing.Size(23, 20)
        Me.btnModificarRegistro.Tag = ""
        Me.btnModificarRegistro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnModificarRegistro.ToolTipText = "Modificar"
        '
        'btnGuardarRegistro
        '
        Me.btnGuardarRegistro.Enabled = False
        Me.btnGuardarRegistro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarRegistro.Image = CType(resources.GetObject("btnGuardarRegistro.Image"), System.Drawing.Image)
        Me.btnGuardarRegistro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardarRegistro.Name = "btnGuardarRegistro"
        Me.btnGuardarRegistro.Size = New System.Drawing.Size(23, 20)
        Me.btnGuardarRegistro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGuardarRegistro.ToolTipText = "Guardar"
        '
        'btnDeshacerRegistro
        '
        Me.btnDeshacerRegistro.Enabled = False
        Me.btnDeshacerRegistro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeshacerRegistro.Image = CType(resources.GetObject("btnDeshacerRegistro.Image"), System.Drawing.Image)
        Me.btnDeshacerRegistro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeshacerRegistro.Name = "btnDeshacerRegistro"
        Me.btnDeshacerRegistro.Size = New System.Drawing.Size(23, 20)
        Me.btnDeshacerRegistro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDeshacerRegistro.ToolTipText = "Cancelar cambios"
        '
        'btnEliminarRegistro
        '
        Me.btnEliminarRegistro.Enabled = False
        Me.btnEliminarRegistro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarRegistro.Image = CType(resources.GetObject("btnEliminarRegistro.Image"), System.Drawing.Image)
        Me.btnEliminarRegistro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarRegistro.Name = "btnEliminarRegistro"
        Me.btnEliminarRegistro.Size = New System.Drawing.Size(23, 20)
        Me.btnEliminarRegistro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminarRegistro.ToolTipText = "Eliminar"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TablaSeguimiento)
        Me.GroupBox16.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox16.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(360, 543)
        Me.GroupBox16.TabIndex = 4
        Me.GroupBox16.TabStop = False
        '
        'TablaSeguimiento
        '
        Me.TablaSeguimiento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader78, Me.ColumnHeader79})
        Me.TablaSeguimiento.BackColor = System.Drawing.Color.White
        Me.TablaSeguimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaSeguimiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaSeguimiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaSeguimiento.FullRowSelect = True
        Me.TablaSeguimiento.GridLines = True
        Me.TablaSeguimiento.HideSelection = False
        Me.TablaSeguimiento.Location = New System.Drawing.Point(3, 17)
        Me.TablaSeguimiento.MultiSelect = False
        Me.TablaSeguimiento.Name = "TablaSeguimiento"
        Me.TablaSeguimiento.Size = New System.Drawing.Size(354, 523)
        Me.TablaSeguimiento.TabIndex = 0
        Me.TablaSeguimiento.UseCompatibleStateImageBehavior = False
        Me.TablaSeguimiento.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "Fecha"
        Me.ColumnHeader78.Width = 115
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "Asunto"
        Me.ColumnHeader79.Width = 210
        '
        'frmClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1010, 645)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.ControlBox = False
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmClientes"
        Me.Text = "Clientes"
        CType(Me.numDias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Tabla1.ResumeLayout(False)
        Me.Tabla1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tpDirecciones.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.tpMantenimientos.ResumeLayout(False)
        Me.BarraMantenimiento.ResumeLayout(False)
        Me.BarraMantenimiento.PerformLayout()
        Me.gbDetalleMant.ResumeLayout(False)
        Me.gbDetalleMant.PerformLayout()
        Me.pPack.ResumeLayout(False)
        Me.pPack.PerformLayout()
        Me.pAviso.ResumeLayout(False)
        Me.pAviso.PerformLayout()
        Me.tpPedidos.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.PanelFiltroPedido.ResumeLayout(False)
        Me.PanelFiltroPedido.PerformLayout()
        Me.tpAlbaranes.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.PanelFiltroAlbaran.ResumeLayout(False)
        Me.PanelFiltroAlbaran.PerformLayout()
        Me.tpFacturas.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.PanelFiltroFactura.ResumeLayout(False)
        Me.PanelFiltroFactura.PerformLayout()
        Me.tpArticulos.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.tpTickets.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.grVentas.ResumeLayout(False)
        Me.grVentas.PerformLayout()
        Me.tpReparaciones.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.panelFiltroReparacion.ResumeLayout(False)
        Me.panelFiltroReparacion.PerformLayout()
        Me.tpGestDoc.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.BarraDocumento.ResumeLayout(False)
        Me.BarraDocumento.PerformLayout()
        Me.MenuDocumento.ResumeLayout(False)
        Me.MenuDocumento.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.BarraSeguimiento.ResumeLayout(False)
        Me.BarraSeguimiento.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
