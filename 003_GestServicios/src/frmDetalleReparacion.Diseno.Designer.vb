Partial Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleReparacion))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnQuitarOrden = New System.Windows.Forms.Button()
        Me.lbNPresupuesto = New System.Windows.Forms.Label()
        Me.btnBuscarOrden = New System.Windows.Forms.Button()
        Me.lbPresupuesto = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbConfirmado = New System.Windows.Forms.ComboBox()
        Me.chPedirConfirmacion = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dtFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnEstado = New System.Windows.Forms.Button()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chValorado = New System.Windows.Forms.CheckBox()
        Me.lbNAlbaran = New System.Windows.Forms.Label()
        Me.chObservaciones = New System.Windows.Forms.CheckBox()
        Me.cbSerie = New System.Windows.Forms.ComboBox()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.txtNCliente = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnEliminarLinea2 = New System.Windows.Forms.Button()
        Me.btnAñadirLinea2 = New System.Windows.Forms.Button()
        Me.btnBuscarArticulos2 = New System.Windows.Forms.Button()
        Me.btnEliminarLinea1 = New System.Windows.Forms.Button()
        Me.btnAñadirLinea1 = New System.Windows.Forms.Button()
        Me.btnBuscarArticulos1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.gbServicioTecnico = New System.Windows.Forms.GroupBox()
        Me.dtFechaRecepcion = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dtFechaEnvio = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtRMA = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtNombreC = New System.Windows.Forms.TextBox()
        Me.txtNProveedor = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtDescripcionST = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnValidar = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Documento = New System.Drawing.Printing.PrintDocument()
        Me.ppdImpresion = New System.Windows.Forms.PrintPreviewDialog()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTotalOperarios = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotalMateriales = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dgMateriales = New System.Windows.Forms.DataGridView()
        Me.cCantidadMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cConceptoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDtoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFacturarMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.dgTrabajos = New System.Windows.Forms.DataGridView()
        Me.cTipoTrabajo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cCantidadTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRefTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cConceptoTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDtoTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFacturarTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtFoco = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImprimirParteInicioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirParteFinalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAlbaranes = New System.Windows.Forms.ToolStripDropDownButton()
        Me.NuevoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerAlbaranesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbImporteIVA = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbBaseImponible = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbServicioTecnico.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgMateriales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.dgTrabajos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.GroupBox1.Controls.Add(Me.btnQuitarOrden)
        Me.GroupBox1.Controls.Add(Me.lbNPresupuesto)
        Me.GroupBox1.Controls.Add(Me.btnBuscarOrden)
        Me.GroupBox1.Controls.Add(Me.lbPresupuesto)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cbConfirmado)
        Me.GroupBox1.Controls.Add(Me.chPedirConfirmacion)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.dtFechaFin)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.btnEstado)
        Me.GroupBox1.Controls.Add(Me.txtDescripcion)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.chValorado)
        Me.GroupBox1.Controls.Add(Me.lbNAlbaran)
        Me.GroupBox1.Controls.Add(Me.chObservaciones)
        Me.GroupBox1.Controls.Add(Me.cbSerie)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dpFecha)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(543, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de la Reparación"
        '
        'btnQuitarOrden
        '
        Me.btnQuitarOrden.Image = CType(resources.GetObject("btnQuitarOrden.Image"), System.Drawing.Image)
        Me.btnQuitarOrden.Location = New System.Drawing.Point(230, 204)
        Me.btnQuitarOrden.Name = "btnQuitarOrden"
        Me.btnQuitarOrden.Size = New System.Drawing.Size(25, 21)
        Me.btnQuitarOrden.TabIndex = 144
        Me.btnQuitarOrden.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnQuitarOrden, "Buscar Comercial")
        '
        'lbNPresupuesto
        '
        Me.lbNPresupuesto.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPresupuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPresupuesto.Location = New System.Drawing.Point(94, 204)
        Me.lbNPresupuesto.Name = "lbNPresupuesto"
        Me.lbNPresupuesto.Size = New System.Drawing.Size(105, 21)
        Me.lbNPresupuesto.TabIndex = 143
        Me.lbNPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarOrden
        '
        Me.btnBuscarOrden.ImageIndex = 3
        Me.btnBuscarOrden.ImageList = Me.Imagenes
        Me.btnBuscarOrden.Location = New System.Drawing.Point(203, 204)
        Me.btnBuscarOrden.Name = "btnBuscarOrden"
        Me.btnBuscarOrden.Size = New System.Drawing.Size(25, 21)
        Me.btnBuscarOrden.TabIndex = 140
        Me.btnBuscarOrden.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarOrden, "Buscar Comercial")
        '
        'lbPresupuesto
        '
        Me.lbPresupuesto.BackColor = System.Drawing.SystemColors.Info
        Me.lbPresupuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPresupuesto.Location = New System.Drawing.Point(8, 228)
        Me.lbPresupuesto.Name = "lbPresupuesto"
        Me.lbPresupuesto.Size = New System.Drawing.Size(525, 21)
        Me.lbPresupuesto.TabIndex = 142
        Me.lbPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 15)
        Me.Label14.TabIndex = 141
        Me.Label14.Text = "Presupuesto:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbConfirmado
        '
        Me.cbConfirmado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbConfirmado.FormattingEnabled = True
        Me.cbConfirmado.Items.AddRange(New Object() {"NO CONFIRM.", "CONFIRMADO"})
        Me.cbConfirmado.Location = New System.Drawing.Point(399, 181)
        Me.cbConfirmado.Name = "cbConfirmado"
        Me.cbConfirmado.Size = New System.Drawing.Size(134, 21)
        Me.cbConfirmado.TabIndex = 7
        Me.cbConfirmado.Visible = False
        '
        'chPedirConfirmacion
        '
        Me.chPedirConfirmacion.AutoSize = True
        Me.chPedirConfirmacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPedirConfirmacion.Location = New System.Drawing.Point(258, 183)
        Me.chPedirConfirmacion.Name = "chPedirConfirmacion"
        Me.chPedirConfirmacion.Size = New System.Drawing.Size(135, 17)
        Me.chPedirConfirmacion.TabIndex = 6
        Me.chPedirConfirmacion.Text = "Pedir Confirmación"
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(352, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(181, 24)
        Me.Label22.TabIndex = 137
        Me.Label22.Text = "Estado "
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtFechaFin
        '
        Me.dtFechaFin.Checked = False
        Me.dtFechaFin.CustomFormat = "dd/MM/yy"
        Me.dtFechaFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaFin.Location = New System.Drawing.Point(249, 44)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.ShowCheckBox = True
        Me.dtFechaFin.Size = New System.Drawing.Size(97, 21)
        Me.dtFechaFin.TabIndex = 1
        Me.dtFechaFin.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(184, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 13)
        Me.Label20.TabIndex = 136
        Me.Label20.Text = "Fecha Fin:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEstado
        '
        Me.btnEstado.BackColor = System.Drawing.Color.LightPink
        Me.btnEstado.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstado.Location = New System.Drawing.Point(352, 36)
        Me.btnEstado.Name = "btnEstado"
        Me.btnEstado.Size = New System.Drawing.Size(182, 30)
        Me.btnEstado.TabIndex = 1
        Me.btnEstado.Text = "PENDIENTE"
        Me.btnEstado.UseVisualStyleBackColor = False
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(91, 68)
        Me.txtDescripcion.MaxLength = 0
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcion.Size = New System.Drawing.Size(442, 53)
        Me.txtDescripcion.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 134
        Me.Label13.Text = "Descripción :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chValorado
        '
        Me.chValorado.AutoSize = True
        Me.chValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValorado.Location = New System.Drawing.Point(130, 183)
        Me.chValorado.Name = "chValorado"
        Me.chValorado.Size = New System.Drawing.Size(77, 17)
        Me.chValorado.TabIndex = 5
        Me.chValorado.Text = "Valorada"
        '
        'lbNAlbaran
        '
        Me.lbNAlbaran.BackColor = System.Drawing.SystemColors.Info
        Me.lbNAlbaran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNAlbaran.Location = New System.Drawing.Point(130, 20)
        Me.lbNAlbaran.Name = "lbNAlbaran"
        Me.lbNAlbaran.Size = New System.Drawing.Size(63, 21)
        Me.lbNAlbaran.TabIndex = 132
        Me.lbNAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chObservaciones
        '
        Me.chObservaciones.AutoSize = True
        Me.chObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chObservaciones.Location = New System.Drawing.Point(8, 183)
        Me.chObservaciones.Name = "chObservaciones"
        Me.chObservaciones.Size = New System.Drawing.Size(100, 17)
        Me.chObservaciones.TabIndex = 4
        Me.chObservaciones.Text = "Imp. observ."
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(91, 20)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(39, 21)
        Me.cbSerie.TabIndex = 0
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(91, 124)
        Me.txtObservaciones.MaxLength = 0
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(442, 53)
        Me.txtObservaciones.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = "Observac.:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpFecha
        '
        Me.dpFecha.CustomFormat = "dd/MM/yy"
        Me.dpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFecha.Location = New System.Drawing.Point(91, 44)
        Me.dpFecha.Name = "dpFecha"
        Me.dpFecha.Size = New System.Drawing.Size(89, 21)
        Me.dpFecha.TabIndex = 0
        Me.dpFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "Fecha Inicio:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Nº Repar.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCliente)
        Me.GroupBox3.Controls.Add(Me.btnBuscar)
        Me.GroupBox3.Controls.Add(Me.txtNCliente)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(711, 44)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos del Cliente"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(219, 15)
        Me.txtCliente.MaxLength = 50
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(478, 21)
        Me.txtCliente.TabIndex = 1
        '
        'btnBuscar
        '
        Me.btnBuscar.ImageIndex = 3
        Me.btnBuscar.ImageList = Me.Imagenes
        Me.btnBuscar.Location = New System.Drawing.Point(186, 15)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 1
        Me.btnBuscar.TabStop = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(111, 15)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 15)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Cód. Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(938, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 15)
        Me.Label10.TabIndex = 144
        Me.Label10.Text = "€"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(848, 6)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(87, 21)
        Me.lbTotal.TabIndex = 143
        Me.lbTotal.Text = "0,00"
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnEliminarLinea2
        '
        Me.btnEliminarLinea2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea2.Location = New System.Drawing.Point(5, 69)
        Me.btnEliminarLinea2.Name = "btnEliminarLinea2"
        Me.btnEliminarLinea2.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea2.TabIndex = 156
        Me.btnEliminarLinea2.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea2, "Eliminar Linea")
        '
        'btnAñadirLinea2
        '
        Me.btnAñadirLinea2.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea2.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea2.Location = New System.Drawing.Point(5, 36)
        Me.btnAñadirLinea2.Name = "btnAñadirLinea2"
        Me.btnAñadirLinea2.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea2.TabIndex = 155
        Me.btnAñadirLinea2.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea2, "Añadir Linea")
        '
        'btnBuscarArticulos2
        '
        Me.btnBuscarArticulos2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos2.Image = CType(resources.GetObject("btnBuscarArticulos2.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos2.Location = New System.Drawing.Point(5, 3)
        Me.btnBuscarArticulos2.Name = "btnBuscarArticulos2"
        Me.btnBuscarArticulos2.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos2.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos2, "Buscar Artículo")
        '
        'btnEliminarLinea1
        '
        Me.btnEliminarLinea1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea1.Location = New System.Drawing.Point(3, 66)
        Me.btnEliminarLinea1.Name = "btnEliminarLinea1"
        Me.btnEliminarLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea1.TabIndex = 150
        Me.btnEliminarLinea1.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea1, "Eliminar Linea")
        '
        'btnAñadirLinea1
        '
        Me.btnAñadirLinea1.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea1.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea1.Location = New System.Drawing.Point(3, 33)
        Me.btnAñadirLinea1.Name = "btnAñadirLinea1"
        Me.btnAñadirLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea1.TabIndex = 149
        Me.btnAñadirLinea1.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea1, "Añadir Linea")
        '
        'btnBuscarArticulos1
        '
        Me.btnBuscarArticulos1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos1.Image = CType(resources.GetObject("btnBuscarArticulos1.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos1.Location = New System.Drawing.Point(3, 0)
        Me.btnBuscarArticulos1.Name = "btnBuscarArticulos1"
        Me.btnBuscarArticulos1.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos1.TabIndex = 148
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos1, "Buscar Artículos")
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageIndex = 3
        Me.Button1.ImageList = Me.Imagenes
        Me.Button1.Location = New System.Drawing.Point(189, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 138
        Me.Button1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button1, "Buscar proveedor")
        '
        'Button2
        '
        Me.Button2.ImageIndex = 3
        Me.Button2.ImageList = Me.Imagenes
        Me.Button2.Location = New System.Drawing.Point(432, 158)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 21)
        Me.Button2.TabIndex = 145
        Me.Button2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button2, "Contactos de proveedor")
        '
        'gbServicioTecnico
        '
        Me.gbServicioTecnico.Controls.Add(Me.dtFechaRecepcion)
        Me.gbServicioTecnico.Controls.Add(Me.Label28)
        Me.gbServicioTecnico.Controls.Add(Me.dtFechaEnvio)
        Me.gbServicioTecnico.Controls.Add(Me.Label29)
        Me.gbServicioTecnico.Controls.Add(Me.Label27)
        Me.gbServicioTecnico.Controls.Add(Me.txtRMA)
        Me.gbServicioTecnico.Controls.Add(Me.Button2)
        Me.gbServicioTecnico.Controls.Add(Me.Label26)
        Me.gbServicioTecnico.Controls.Add(Me.txtTelefono)
        Me.gbServicioTecnico.Controls.Add(Me.Label25)
        Me.gbServicioTecnico.Controls.Add(Me.txtNombreC)
        Me.gbServicioTecnico.Controls.Add(Me.Button1)
        Me.gbServicioTecnico.Controls.Add(Me.txtNProveedor)
        Me.gbServicioTecnico.Controls.Add(Me.lblNombre)
        Me.gbServicioTecnico.Controls.Add(Me.Label24)
        Me.gbServicioTecnico.Controls.Add(Me.txtDescripcionST)
        Me.gbServicioTecnico.Controls.Add(Me.Label23)
        Me.gbServicioTecnico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbServicioTecnico.Enabled = False
        Me.gbServicioTecnico.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbServicioTecnico.Location = New System.Drawing.Point(543, 0)
        Me.gbServicioTecnico.Name = "gbServicioTecnico"
        Me.gbServicioTecnico.Size = New System.Drawing.Size(473, 256)
        Me.gbServicioTecnico.TabIndex = 1
        Me.gbServicioTecnico.TabStop = False
        Me.gbServicioTecnico.Text = "Servicio Técnico"
        '
        'dtFechaRecepcion
        '
        Me.dtFechaRecepcion.Checked = False
        Me.dtFechaRecepcion.CustomFormat = "dd/MM/yy"
        Me.dtFechaRecepcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaRecepcion.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaRecepcion.Location = New System.Drawing.Point(362, 228)
        Me.dtFechaRecepcion.Name = "dtFechaRecepcion"
        Me.dtFechaRecepcion.ShowCheckBox = True
        Me.dtFechaRecepcion.Size = New System.Drawing.Size(97, 21)
        Me.dtFechaRecepcion.TabIndex = 6
        Me.dtFechaRecepcion.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(245, 232)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 13)
        Me.Label28.TabIndex = 151
        Me.Label28.Text = "Fecha Recepción:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaEnvio
        '
        Me.dtFechaEnvio.Checked = False
        Me.dtFechaEnvio.CustomFormat = "dd/MM/yy"
        Me.dtFechaEnvio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaEnvio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaEnvio.Location = New System.Drawing.Point(104, 228)
        Me.dtFechaEnvio.Name = "dtFechaEnvio"
        Me.dtFechaEnvio.ShowCheckBox = True
        Me.dtFechaEnvio.Size = New System.Drawing.Size(96, 21)
        Me.dtFechaEnvio.TabIndex = 5
        Me.dtFechaEnvio.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(18, 232)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 13)
        Me.Label29.TabIndex = 149
        Me.Label29.Text = "Fecha Envio:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(23, 207)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 15)
        Me.Label27.TabIndex = 147
        Me.Label27.Text = "Num. RMA:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRMA
        '
        Me.txtRMA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRMA.Location = New System.Drawing.Point(104, 205)
        Me.txtRMA.MaxLength = 30
        Me.txtRMA.Name = "txtRMA"
        Me.txtRMA.Size = New System.Drawing.Size(185, 21)
        Me.txtRMA.TabIndex = 4
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(23, 184)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 15)
        Me.Label26.TabIndex = 144
        Me.Label26.Text = "Telefono:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(104, 182)
        Me.txtTelefono.MaxLength = 30
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(185, 21)
        Me.txtTelefono.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(1, 160)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 15)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "Pers. Contacto :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombreC
        '
        Me.txtNombreC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreC.Location = New System.Drawing.Point(104, 158)
        Me.txtNombreC.MaxLength = 100
        Me.txtNombreC.Name = "txtNombreC"
        Me.txtNombreC.Size = New System.Drawing.Size(322, 21)
        Me.txtNombreC.TabIndex = 2
        '
        'txtNProveedor
        '
        Me.txtNProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNProveedor.Location = New System.Drawing.Point(114, 17)
        Me.txtNProveedor.MaxLength = 6
        Me.txtNProveedor.Name = "txtNProveedor"
        Me.txtNProveedor.Size = New System.Drawing.Size(69, 21)
        Me.txtNProveedor.TabIndex = 0
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(8, 41)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(451, 21)
        Me.lblNombre.TabIndex = 140
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 13)
        Me.Label24.TabIndex = 139
        Me.Label24.Text = "Cód. Proveedor:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcionST
        '
        Me.txtDescripcionST.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionST.Location = New System.Drawing.Point(9, 81)
        Me.txtDescripcionST.MaxLength = 0
        Me.txtDescripcionST.Multiline = True
        Me.txtDescripcionST.Name = "txtDescripcionST"
        Me.txtDescripcionST.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcionST.Size = New System.Drawing.Size(450, 60)
        Me.txtDescripcionST.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 65)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(193, 13)
        Me.Label23.TabIndex = 136
        Me.Label23.Text = "Descripción al Servicio Tecnico :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnValidar
        '
        Me.btnValidar.BackColor = System.Drawing.Color.Salmon
        Me.btnValidar.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidar.Location = New System.Drawing.Point(17, 13)
        Me.btnValidar.Name = "btnValidar"
        Me.btnValidar.Size = New System.Drawing.Size(195, 30)
        Me.btnValidar.TabIndex = 0
        Me.btnValidar.Text = "NO VALIDADO"
        Me.btnValidar.UseVisualStyleBackColor = False
        '
        'ppdImpresion
        '
        Me.ppdImpresion.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.ClientSize = New System.Drawing.Size(400, 300)
        Me.ppdImpresion.Enabled = True
        Me.ppdImpresion.Icon = CType(resources.GetObject("ppdImpresion.Icon"), System.Drawing.Icon)
        Me.ppdImpresion.Name = "ppdImpresion"
        Me.ppdImpresion.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(935, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 159
        Me.Label8.Text = "€"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotalOperarios
        '
        Me.lbTotalOperarios.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalOperarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalOperarios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalOperarios.Location = New System.Drawing.Point(845, 6)
        Me.lbTotalOperarios.Name = "lbTotalOperarios"
        Me.lbTotalOperarios.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalOperarios.TabIndex = 158
        Me.lbTotalOperarios.Text = "0,00"
        Me.lbTotalOperarios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(716, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 15)
        Me.Label11.TabIndex = 157
        Me.Label11.Text = "Total  PVP M. Obra:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(935, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 15)
        Me.Label5.TabIndex = 138
        Me.Label5.Text = "€"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotalMateriales
        '
        Me.lbTotalMateriales.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalMateriales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalMateriales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalMateriales.Location = New System.Drawing.Point(845, 7)
        Me.lbTotalMateriales.Name = "lbTotalMateriales"
        Me.lbTotalMateriales.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalMateriales.TabIndex = 137
        Me.lbTotalMateriales.Text = "0,00"
        Me.lbTotalMateriales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(722, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 15)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Total PVP Material:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel9)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 325)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1016, 356)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.dgMateriales)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1010, 151)
        Me.Panel4.TabIndex = 176
        '
        'dgMateriales
        '
        Me.dgMateriales.ColumnHeadersHeight = 21
        Me.dgMateriales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCantidadMaterial, Me.cReferenciaMaterial, Me.cNArticulo, Me.cConceptoMaterial, Me.cDtoMaterial, Me.cPrecioMaterial, Me.cImporteMaterial, Me.cFacturarMaterial})
        Me.dgMateriales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMateriales.Location = New System.Drawing.Point(0, 0)
        Me.dgMateriales.Name = "dgMateriales"
        Me.dgMateriales.RowTemplate.Height = 18
        Me.dgMateriales.Size = New System.Drawing.Size(969, 151)
        Me.dgMateriales.TabIndex = 174
        '
        'cCantidadMaterial
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cCantidadMaterial.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCantidadMaterial.HeaderText = "Cant."
        Me.cCantidadMaterial.MaxInputLength = 10
        Me.cCantidadMaterial.Name = "cCantidadMaterial"
        Me.cCantidadMaterial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadMaterial.Width = 50
        '
        'cReferenciaMaterial
        '
        Me.cReferenciaMaterial.HeaderText = "Referencia"
        Me.cReferenciaMaterial.MaxInputLength = 20
        Me.cReferenciaMaterial.Name = "cReferenciaMaterial"
        Me.cReferenciaMaterial.Width = 120
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.Visible = False
        '
        'cConceptoMaterial
        '
        Me.cConceptoMaterial.HeaderText = "Concepto"
        Me.cConceptoMaterial.MaxInputLength = 150
        Me.cConceptoMaterial.Name = "cConceptoMaterial"
        Me.cConceptoMaterial.Width = 305
        '
        'cDtoMaterial
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cDtoMaterial.DefaultCellStyle = DataGridViewCellStyle2
        Me.cDtoMaterial.HeaderText = "Dto."
        Me.cDtoMaterial.MaxInputLength = 12
        Me.cDtoMaterial.Name = "cDtoMaterial"
        Me.cDtoMaterial.Width = 40
        '
        'cPrecioMaterial
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cPrecioMaterial.DefaultCellStyle = DataGridViewCellStyle3
        Me.cPrecioMaterial.HeaderText = "Precio"
        Me.cPrecioMaterial.MaxInputLength = 12
        Me.cPrecioMaterial.Name = "cPrecioMaterial"
        Me.cPrecioMaterial.Width = 70
        '
        'cImporteMaterial
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cImporteMaterial.DefaultCellStyle = DataGridViewCellStyle4
        Me.cImporteMaterial.HeaderText = "Importe"
        Me.cImporteMaterial.MaxInputLength = 12
        Me.cImporteMaterial.Name = "cImporteMaterial"
        Me.cImporteMaterial.Width = 70
        '
        'cFacturarMaterial
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle5.NullValue = "Sí"
        Me.cFacturarMaterial.DefaultCellStyle = DataGridViewCellStyle5
        Me.cFacturarMaterial.HeaderText = "Fact."
        Me.cFacturarMaterial.Name = "cFacturarMaterial"
        Me.cFacturarMaterial.ReadOnly = True
        Me.cFacturarMaterial.Width = 40
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnBuscarArticulos1)
        Me.Panel5.Controls.Add(Me.btnAñadirLinea1)
        Me.Panel5.Controls.Add(Me.btnEliminarLinea1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(969, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(41, 151)
        Me.Panel5.TabIndex = 175
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.lbTotalMateriales)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 168)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1010, 39)
        Me.Panel6.TabIndex = 177
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.dgTrabajos)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(3, 207)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1010, 112)
        Me.Panel7.TabIndex = 178
        '
        'dgTrabajos
        '
        Me.dgTrabajos.ColumnHeadersHeight = 21
        Me.dgTrabajos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTipoTrabajo, Me.cCantidadTrabajo, Me.cRefTrabajo, Me.cConceptoTrabajo, Me.cDtoTrabajo, Me.cPrecioTrabajo, Me.cImporteTrabajo, Me.cFacturarTrabajo})
        Me.dgTrabajos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTrabajos.Location = New System.Drawing.Point(0, 0)
        Me.dgTrabajos.Name = "dgTrabajos"
        Me.dgTrabajos.RowTemplate.Height = 18
        Me.dgTrabajos.Size = New System.Drawing.Size(971, 112)
        Me.dgTrabajos.TabIndex = 175
        '
        'cTipoTrabajo
        '
        Me.cTipoTrabajo.AutoComplete = False
        DataGridViewCellStyle6.NullValue = "LAB"
        Me.cTipoTrabajo.DefaultCellStyle = DataGridViewCellStyle6
        Me.cTipoTrabajo.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.cTipoTrabajo.HeaderText = "Tipo"
        Me.cTipoTrabajo.Items.AddRange(New Object() {"LAB", "FEST", "NOC"})
        Me.cTipoTrabajo.Name = "cTipoTrabajo"
        Me.cTipoTrabajo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoTrabajo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cCantidadTrabajo
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cCantidadTrabajo.DefaultCellStyle = DataGridViewCellStyle7
        Me.cCantidadTrabajo.HeaderText = "Cantidad"
        Me.cCantidadTrabajo.MaxInputLength = 10
        Me.cCantidadTrabajo.Name = "cCantidadTrabajo"
        Me.cCantidadTrabajo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadTrabajo.Width = 70
        '
        'cRefTrabajo
        '
        Me.cRefTrabajo.HeaderText = "Operario"
        Me.cRefTrabajo.MaxInputLength = 20
        Me.cRefTrabajo.Name = "cRefTrabajo"
        Me.cRefTrabajo.Width = 70
        '
        'cConceptoTrabajo
        '
        Me.cConceptoTrabajo.HeaderText = "Concepto"
        Me.cConceptoTrabajo.MaxInputLength = 150
        Me.cConceptoTrabajo.Name = "cConceptoTrabajo"
        Me.cConceptoTrabajo.Width = 300
        '
        'cDtoTrabajo
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cDtoTrabajo.DefaultCellStyle = DataGridViewCellStyle8
        Me.cDtoTrabajo.HeaderText = "Dto."
        Me.cDtoTrabajo.MaxInputLength = 12
        Me.cDtoTrabajo.Name = "cDtoTrabajo"
        Me.cDtoTrabajo.Width = 70
        '
        'cPrecioTrabajo
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cPrecioTrabajo.DefaultCellStyle = DataGridViewCellStyle9
        Me.cPrecioTrabajo.HeaderText = "Precio"
        Me.cPrecioTrabajo.MaxInputLength = 12
        Me.cPrecioTrabajo.Name = "cPrecioTrabajo"
        Me.cPrecioTrabajo.Width = 90
        '
        'cImporteTrabajo
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cImporteTrabajo.DefaultCellStyle = DataGridViewCellStyle10
        Me.cImporteTrabajo.HeaderText = "Importe"
        Me.cImporteTrabajo.MaxInputLength = 12
        Me.cImporteTrabajo.Name = "cImporteTrabajo"
        Me.cImporteTrabajo.Width = 90
        '
        'cFacturarTrabajo
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle11.NullValue = "Sí"
        Me.cFacturarTrabajo.DefaultCellStyle = DataGridViewCellStyle11
        Me.cFacturarTrabajo.HeaderText = "Fact."
        Me.cFacturarTrabajo.Name = "cFacturarTrabajo"
        Me.cFacturarTrabajo.ReadOnly = True
        Me.cFacturarTrabajo.Width = 50
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnBuscarArticulos2)
        Me.Panel8.Controls.Add(Me.btnAñadirLinea2)
        Me.Panel8.Controls.Add(Me.btnEliminarLinea2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(971, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(39, 112)
        Me.Panel8.TabIndex = 176
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lbTotalOperarios)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(3, 319)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1010, 34)
        Me.Panel9.TabIndex = 179
        '
        'txtFoco
        '
        Me.txtFoco.Location = New System.Drawing.Point(954, 3)
        Me.txtFoco.Name = "txtFoco"
        Me.txtFoco.Size = New System.Drawing.Size(21, 21)
        Me.txtFoco.TabIndex = 156
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimir, Me.btnAlbaranes})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 160
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirParteInicioToolStripMenuItem, Me.ImprimirParteFinalToolStripMenuItem})
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(29, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F5)"
        '
        'ImprimirParteInicioToolStripMenuItem
        '
        Me.ImprimirParteInicioToolStripMenuItem.Name = "ImprimirParteInicioToolStripMenuItem"
        Me.ImprimirParteInicioToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ImprimirParteInicioToolStripMenuItem.Text = "Imprimir Parte"
        '
        'ImprimirParteFinalToolStripMenuItem
        '
        Me.ImprimirParteFinalToolStripMenuItem.Name = "ImprimirParteFinalToolStripMenuItem"
        Me.ImprimirParteFinalToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ImprimirParteFinalToolStripMenuItem.Text = "Imprimir Parte Final"
        '
        'btnAlbaranes
        '
        Me.btnAlbaranes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlbaranes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoToolStripMenuItem, Me.VerAlbaranesToolStripMenuItem})
        Me.btnAlbaranes.Image = CType(resources.GetObject("btnAlbaranes.Image"), System.Drawing.Image)
        Me.btnAlbaranes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlbaranes.Name = "btnAlbaranes"
        Me.btnAlbaranes.Size = New System.Drawing.Size(29, 22)
        Me.btnAlbaranes.Text = "Albaranes Internos"
        Me.btnAlbaranes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'NuevoToolStripMenuItem
        '
        Me.NuevoToolStripMenuItem.Name = "NuevoToolStripMenuItem"
        Me.NuevoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NuevoToolStripMenuItem.Text = "Nuevo"
        '
        'VerAlbaranesToolStripMenuItem
        '
        Me.VerAlbaranesToolStripMenuItem.Name = "VerAlbaranesToolStripMenuItem"
        Me.VerAlbaranesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.VerAlbaranesToolStripMenuItem.Text = "Ver Albaranes"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbServicioTecnico)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 256)
        Me.Panel1.TabIndex = 161
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.lbTotal)
        Me.Panel3.Controls.Add(Me.lbImporteIVA)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.cbTipoIVA)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.lbBaseImponible)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 681)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1016, 62)
        Me.Panel3.TabIndex = 162
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(708, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 15)
        Me.Label12.TabIndex = 171
        Me.Label12.Text = "€"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteIVA
        '
        Me.lbImporteIVA.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteIVA.Location = New System.Drawing.Point(618, 6)
        Me.lbImporteIVA.Name = "lbImporteIVA"
        Me.lbImporteIVA.Size = New System.Drawing.Size(87, 21)
        Me.lbImporteIVA.TabIndex = 170
        Me.lbImporteIVA.Text = "0,00"
        Me.lbImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(528, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 15)
        Me.Label15.TabIndex = 169
        Me.Label15.Text = "Importe IVA:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(722, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(123, 15)
        Me.Label18.TabIndex = 151
        Me.Label18.Text = "Total Reparación :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Location = New System.Drawing.Point(378, 6)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(123, 21)
        Me.cbTipoIVA.TabIndex = 164
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(306, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 15)
        Me.Label3.TabIndex = 168
        Me.Label3.Text = "Tipo IVA:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(72, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 15)
        Me.Label16.TabIndex = 165
        Me.Label16.Text = "Base Imponible:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(276, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 15)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "€"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBaseImponible
        '
        Me.lbBaseImponible.BackColor = System.Drawing.SystemColors.Info
        Me.lbBaseImponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBaseImponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBaseImponible.Location = New System.Drawing.Point(186, 6)
        Me.lbBaseImponible.Name = "lbBaseImponible"
        Me.lbBaseImponible.Size = New System.Drawing.Size(87, 21)
        Me.lbBaseImponible.TabIndex = 166
        Me.lbBaseImponible.Text = "0,00"
        Me.lbBaseImponible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1016, 44)
        Me.Panel2.TabIndex = 163
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnValidar)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox4.Location = New System.Drawing.Point(711, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(305, 44)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Validacion"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn2.HeaderText = "Abono"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn3.HeaderText = "Largo"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ancho"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn5.HeaderText = "Grueso"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn6.HeaderText = "M2 M3"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn7.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn8.HeaderText = "Concepto"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 400
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn9.HeaderText = "Dto."
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 40
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn10.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn11.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn12.HeaderText = "Dto. N."
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 40
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn13.HeaderText = "Precio Neto"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn14.HeaderText = "Imp. Neto"
        Me.DataGridViewTextBoxColumn14.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn15.HeaderText = "Dto. Ex."
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 40
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn16.HeaderText = "Precio Exc."
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn17.HeaderText = "Imp. Excep."
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle29.NullValue = "Sí"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn18.HeaderText = "Fact."
        Me.DataGridViewTextBoxColumn18.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 40
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn19.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn19.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn20.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 70
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle32.NullValue = "Sí"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn21.HeaderText = "Concepto"
        Me.DataGridViewTextBoxColumn21.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 400
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn22.HeaderText = "Dto."
        Me.DataGridViewTextBoxColumn22.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 70
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn23.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn23.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 90
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn24.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn24.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 90
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn25.HeaderText = "Dto. Neto"
        Me.DataGridViewTextBoxColumn25.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 70
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn26.HeaderText = "Precio Neto"
        Me.DataGridViewTextBoxColumn26.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 90
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn27.HeaderText = "Imp. Neto"
        Me.DataGridViewTextBoxColumn27.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 90
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn28.HeaderText = "Dto. Exc."
        Me.DataGridViewTextBoxColumn28.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 70
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn29.HeaderText = "Precio Exc."
        Me.DataGridViewTextBoxColumn29.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 90
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn30.HeaderText = "Imp. Excep."
        Me.DataGridViewTextBoxColumn30.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 90
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle42.NullValue = "Sí"
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn31.HeaderText = "Fact."
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 50
        '
        'frmDetalleReparacion
        '
        Me.ClientSize = New System.Drawing.Size(1016, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txtFoco)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmDetalleReparacion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle de Reparación"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbServicioTecnico.ResumeLayout(False)
        Me.gbServicioTecnico.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.dgMateriales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.dgTrabajos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
