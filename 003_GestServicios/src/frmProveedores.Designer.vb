Partial Class frmProveedores
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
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
        Me.btnMailing = New System.Windows.Forms.ToolStripButton
        Me.btnImportar = New System.Windows.Forms.ToolStripButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbProveedor = New System.Windows.Forms.Label
        Me.lbNProveedor = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chMostrarObservacionesFacturas = New System.Windows.Forms.CheckBox
        Me.txtObservacionesFacturas = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbTipo = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.btnTiposGastos = New System.Windows.Forms.Button
        Me.cbTipoGasto = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtFechaBaja = New System.Windows.Forms.DateTimePicker
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTelefono2 = New System.Windows.Forms.TextBox
        Me.txtWeb = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.dtFechaAlta = New System.Windows.Forms.DateTimePicker
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCodContable = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtNIF = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTelefono = New System.Windows.Forms.TextBox
        Me.txtPais = New System.Windows.Forms.TextBox
        Me.txtProvincia = New System.Windows.Forms.TextBox
        Me.txtPoblacion = New System.Windows.Forms.TextBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.txtDireccion = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtCPostal = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chMostrarObservacionesAlbaranes = New System.Windows.Forms.CheckBox
        Me.txtObservacionesAlbaranes = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnCuentas = New System.Windows.Forms.Button
        Me.cbCuentas = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbFormaPago = New System.Windows.Forms.ComboBox
        Me.cbMesNoPago = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDiaPago3 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtDiaPago2 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtDiaPago1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.btnFPago = New System.Windows.Forms.Button
        Me.lbNFPago = New System.Windows.Forms.Label
        Me.btnBuscarFPago = New System.Windows.Forms.Button
        Me.lbFPago = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Tabla1 = New System.Windows.Forms.GroupBox
        Me.ListaContactos = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnPorDefecto = New System.Windows.Forms.Button
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.btnModificarContacto = New System.Windows.Forms.Button
        Me.btnEliminarContacto = New System.Windows.Forms.Button
        Me.btnAñadirContacto = New System.Windows.Forms.Button
        Me.tpPedidos = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TablaPedSalida = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.btnVerPedido = New System.Windows.Forms.Button
        Me.lbTotalBasePedSalida = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.chPedSalida = New System.Windows.Forms.CheckBox
        Me.PanelFiltroPedido = New System.Windows.Forms.Panel
        Me.dtInicioPedSalida = New System.Windows.Forms.DateTimePicker
        Me.dtFinPedSalida = New System.Windows.Forms.DateTimePicker
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tpAlbaranes = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.TablaAlbSalida = New System.Windows.Forms.ListView
        Me.ColumnHeader46 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader47 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader51 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader48 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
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
        Me.ColumnHeader49 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader50 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader52 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader53 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader54 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader55 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lbFacCobrado = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.btnVerFraEmitida = New System.Windows.Forms.Button
        Me.lbImporteFraEmitida = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lbTotalFraEmitida = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.chFechaFraEmitida = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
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
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem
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
        Me.ColumnHeader74 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.txtAsunto = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.dtFecha = New System.Windows.Forms.DateTimePicker
        Me.Label108 = New System.Windows.Forms.Label
        Me.BarraSeguimiento = New System.Windows.Forms.ToolStrip
        Me.btnNuevoRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnModificarRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnGuardarRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnDeshacerRegistro = New System.Windows.Forms.ToolStripButton
        Me.btnEliminarRegistro = New System.Windows.Forms.ToolStripButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.TablaSeguimiento = New System.Windows.Forms.ListView
        Me.ColumnHeader78 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader79 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.btnSiguiente = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tpPedidos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelFiltroPedido.SuspendLayout()
        Me.tpAlbaranes.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.PanelFiltroAlbaran.SuspendLayout()
        Me.tpFacturas.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.PanelFiltroFactura.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.BarraDocumento.SuspendLayout()
        Me.MenuDocumento.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.BarraSeguimiento.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnMailing, Me.btnImportar})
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
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(24, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 15)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Proveedor:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProveedor
        '
        Me.lbProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.lbProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProveedor.Location = New System.Drawing.Point(171, 13)
        Me.lbProveedor.Name = "lbProveedor"
        Me.lbProveedor.Size = New System.Drawing.Size(521, 21)
        Me.lbProveedor.TabIndex = 159
        Me.lbProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNProveedor
        '
        Me.lbNProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.lbNProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNProveedor.Location = New System.Drawing.Point(105, 13)
        Me.lbNProveedor.Name = "lbNProveedor"
        Me.lbNProveedor.Size = New System.Drawing.Size(63, 21)
        Me.lbNProveedor.TabIndex = 158
        Me.lbNProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.tpPedidos)
        Me.TabControl1.Controls.Add(Me.tpAlbaranes)
        Me.TabControl1.Controls.Add(Me.tpFacturas)
        Me.TabControl1.Controls.Add(Me.TabPage2)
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
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chMostrarObservacionesFacturas)
        Me.GroupBox8.Controls.Add(Me.txtObservacionesFacturas)
        Me.GroupBox8.Location = New System.Drawing.Point(498, 416)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(489, 108)
        Me.GroupBox8.TabIndex = 197
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Observaciones para facturas"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbTipo)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.btnTiposGastos)
        Me.GroupBox1.Controls.Add(Me.cbTipoGasto)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.dtFechaBaja)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtTelefono2)
        Me.GroupBox1.Controls.Add(Me.txtWeb)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.cbTipoIVA)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.dtFechaAlta)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtCodContable)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtNIF)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtEMail)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtTelefono)
        Me.GroupBox1.Controls.Add(Me.txtPais)
        Me.GroupBox1.Controls.Add(Me.txtProvincia)
        Me.GroupBox1.Controls.Add(Me.txtPoblacion)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.txtCPostal)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(930, 373)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cbTipo
        '
        Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipo.Items.AddRange(New Object() {"NACIONAL", "INTRACOMUNITARIO"})
        Me.cbTipo.Location = New System.Drawing.Point(355, 237)
        Me.cbTipo.Name = "cbTipo"
        Me.cbTipo.Size = New System.Drawing.Size(166, 21)
        Me.cbTipo.TabIndex = 200
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(263, 240)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, 15)
        Me.Label19.TabIndex = 201
        Me.Label19.Text = "Tipo de Fact.:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTiposGastos
        '
        Me.btnTiposGastos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTiposGastos.Image = CType(resources.GetObject("btnTiposGastos.Image"), System.Drawing.Image)
        Me.btnTiposGastos.Location = New System.Drawing.Point(703, 258)
        Me.btnTiposGastos.Name = "btnTiposGastos"
        Me.btnTiposGastos.Size = New System.Drawing.Size(27, 21)
        Me.btnTiposGastos.TabIndex = 195
        Me.btnTiposGastos.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnTiposGastos, "Agregar tipo de gasto")
        '
        'cbTipoGasto
        '
        Me.cbTipoGasto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoGasto.Location = New System.Drawing.Point(355, 261)
        Me.cbTipoGasto.Name = "cbTipoGasto"
        Me.cbTipoGasto.Size = New System.Drawing.Size(342, 21)
        Me.cbTipoGasto.TabIndex = 193
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(259, 264)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 15)
        Me.Label16.TabIndex = 194
        Me.Label16.Text = "Tipo de gasto:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(262, 216)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 15)
        Me.Label18.TabIndex = 167
        Me.Label18.Text = "Fecha de Baja:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(105, 141)
        Me.txtTelefono.MaxLength = 20
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(130, 21)
        Me.txtTelefono.TabIndex = 7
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
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Location = New System.Drawing.Point(105, 117)
        Me.txtProvincia.MaxLength = 50
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(380, 21)
        Me.txtProvincia.TabIndex = 5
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
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(105, 45)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(821, 21)
        Me.txtNombre.TabIndex = 1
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
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(582, 141)
        Me.txtFax.MaxLength = 20
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(132, 21)
        Me.txtFax.TabIndex = 9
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chMostrarObservacionesAlbaranes)
        Me.GroupBox3.Controls.Add(Me.txtObservacionesAlbaranes)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(489, 108)
        Me.GroupBox3.TabIndex = 196
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Observaciones para albaranes"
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
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Transparent
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Datos Financieros"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnCuentas)
        Me.GroupBox5.Controls.Add(Me.cbCuentas)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.cbFormaPago)
        Me.GroupBox5.Controls.Add(Me.cbMesNoPago)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago3)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago2)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago1)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.btnFPago)
        Me.GroupBox5.Controls.Add(Me.lbNFPago)
        Me.GroupBox5.Controls.Add(Me.btnBuscarFPago)
        Me.GroupBox5.Controls.Add(Me.lbFPago)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(754, 110)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'btnCuentas
        '
        Me.btnCuentas.BackColor = System.Drawing.Color.White
        Me.btnCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCuentas.Image = CType(resources.GetObject("btnCuentas.Image"), System.Drawing.Image)
        Me.btnCuentas.Location = New System.Drawing.Point(681, 75)
        Me.btnCuentas.Name = "btnCuentas"
        Me.btnCuentas.Size = New System.Drawing.Size(27, 21)
        Me.btnCuentas.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.btnCuentas, "Crear cuentas bancarias")
        Me.btnCuentas.UseVisualStyleBackColor = False
        '
        'cbCuentas
        '
        Me.cbCuentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCuentas.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbCuentas.Location = New System.Drawing.Point(117, 75)
        Me.cbCuentas.Name = "cbCuentas"
        Me.cbCuentas.Size = New System.Drawing.Size(561, 21)
        Me.cbCuentas.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 15)
        Me.Label17.TabIndex = 163
        Me.Label17.Text = "Cuenta de pago:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(-7, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(119, 15)
        Me.Label23.TabIndex = 155
        Me.Label23.Text = "Forma de pago:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Tabla1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1002, 539)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Contactos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Tabla1
        '
        Me.Tabla1.BackColor = System.Drawing.SystemColors.Control
        Me.Tabla1.Controls.Add(Me.ListaContactos)
        Me.Tabla1.Controls.Add(Me.Panel4)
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
        Me.ListaContactos.BackColor = System.Drawing.Color.White
        Me.ListaContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaContactos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader24, Me.ColumnHeader26, Me.ColumnHeader33, Me.ColumnHeader34})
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
        'tpPedidos
        '
        Me.tpPedidos.Controls.Add(Me.GroupBox2)
        Me.tpPedidos.Location = New System.Drawing.Point(4, 22)
        Me.tpPedidos.Name = "tpPedidos"
        Me.tpPedidos.Size = New System.Drawing.Size(1006, 543)
        Me.tpPedidos.TabIndex = 7
        Me.tpPedidos.Text = "Pedidos"
        Me.tpPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TablaPedSalida)
        Me.GroupBox2.Controls.Add(Me.btnVerPedido)
        Me.GroupBox2.Controls.Add(Me.lbTotalBasePedSalida)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.chPedSalida)
        Me.GroupBox2.Controls.Add(Me.PanelFiltroPedido)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(518, 477)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Listado de Pedidos de Entrada"
        '
        'TablaPedSalida
        '
        Me.TablaPedSalida.BackColor = System.Drawing.Color.White
        Me.TablaPedSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaPedSalida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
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
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nº Pedido"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Fecha"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Fecha Sv."
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Importe"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 90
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
        Me.PanelFiltroPedido.Controls.Add(Me.Label24)
        Me.PanelFiltroPedido.Controls.Add(Me.Label25)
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
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 13)
        Me.Label24.TabIndex = 135
        Me.Label24.Text = "Desde:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(171, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 136
        Me.Label25.Text = "Hasta:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.GroupBox13.Text = "Listado de Albaranes de Entrada"
        '
        'TablaAlbSalida
        '
        Me.TablaAlbSalida.BackColor = System.Drawing.Color.White
        Me.TablaAlbSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaAlbSalida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader51, Me.ColumnHeader48})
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
        Me.GroupBox14.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(695, 465)
        Me.GroupBox14.TabIndex = 7
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Listado de Facturas Recibidas"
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
        Me.TablaFraEmitida.BackColor = System.Drawing.Color.White
        Me.TablaFraEmitida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaFraEmitida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader7})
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
        Me.ColumnHeader50.DisplayIndex = 2
        Me.ColumnHeader50.Text = "Fecha"
        Me.ColumnHeader50.Width = 80
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.DisplayIndex = 3
        Me.ColumnHeader52.Text = "B. Imponible"
        Me.ColumnHeader52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader52.Width = 90
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.DisplayIndex = 4
        Me.ColumnHeader53.Text = "Total"
        Me.ColumnHeader53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader53.Width = 90
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.DisplayIndex = 5
        Me.ColumnHeader54.Text = "Cobrado"
        Me.ColumnHeader54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader54.Width = 90
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.DisplayIndex = 6
        Me.ColumnHeader55.Text = "Pendiente"
        Me.ColumnHeader55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader55.Width = 90
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.DisplayIndex = 1
        Me.ColumnHeader7.Text = "Nº Fact. Prov."
        Me.ColumnHeader7.Width = 100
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
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Controls.Add(Me.GroupBox16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1006, 543)
        Me.TabPage2.TabIndex = 8
        Me.TabPage2.Text = "Gest. Doc"
        Me.TabPage2.UseVisualStyleBackColor = True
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
        Me.BarraDocumento.Enabled = False
        Me.BarraDocumento.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraDocumento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbrFont, Me.ToolStripSeparator4, Me.tbrLeft, Me.tbrCenter, Me.tbrRight, Me.ToolStripSeparator5, Me.tbrBold, Me.tbrItalic, Me.tbrUnderline})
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
        Me.MenuDocumento.Enabled = False
        Me.MenuDocumento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18, Me.ToolStripMenuItem28, Me.ToolStripMenuItem36})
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
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem29, Me.ToolStripSeparator12, Me.ToolStripMenuItem30, Me.ToolStripSeparator13, Me.BoldToolStripMenuItem, Me.ToolStripMenuItem32, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripSeparator14})
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripMenuItem28.Text = "Formato"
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
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem37, Me.ToolStripMenuItem43})
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripMenuItem36.Text = "Párrafo"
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
        Me.TablaAdjuntos.BackColor = System.Drawing.Color.White
        Me.TablaAdjuntos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaAdjuntos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader74})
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
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "Archivo"
        Me.ColumnHeader74.Width = 407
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
        'BarraSeguimiento
        '
        Me.BarraSeguimiento.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraSeguimiento.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevoRegistro, Me.btnModificarRegistro, Me.btnGuardarRegistro, Me.btnDeshacerRegistro, Me.btnEliminarRegistro})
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
        Me.TablaSeguimiento.BackColor = System.Drawing.Color.White
        Me.TablaSeguimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaSeguimiento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader78, Me.ColumnHeader79})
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSiguiente)
        Me.Panel1.Controls.Add(Me.btnAnterior)
        Me.Panel1.Controls.Add(Me.lbProveedor)
        Me.Panel1.Controls.Add(Me.lbNProveedor)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1010, 44)
        Me.Panel1.TabIndex = 164
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1010, 645)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmProveedores"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Proveedores"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Tabla1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.tpPedidos.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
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
        Me.TabPage2.ResumeLayout(False)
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
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
