Partial Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEstadisticas))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TablaArt = New System.Windows.Forms.ListView
        Me.cNArticulo = New System.Windows.Forms.ColumnHeader
        Me.cRef = New System.Windows.Forms.ColumnHeader
        Me.cArticulo = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbTotalImp = New System.Windows.Forms.Label
        Me.lbTotalCant = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblNombre = New System.Windows.Forms.Label
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.txtArticulo = New System.Windows.Forms.TextBox
        Me.chNombre = New System.Windows.Forms.CheckBox
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.chFecha = New System.Windows.Forms.CheckBox
        Me.btnVerPedido = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lstConsumos = New System.Windows.Forms.ListView
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.chPais = New System.Windows.Forms.CheckBox
        Me.chProvincia = New System.Windows.Forms.CheckBox
        Me.chPoblacion = New System.Windows.Forms.CheckBox
        Me.txtPais = New System.Windows.Forms.TextBox
        Me.txtProvincia = New System.Windows.Forms.TextBox
        Me.txtPoblacion = New System.Windows.Forms.TextBox
        Me.chDetalleCliente = New System.Windows.Forms.CheckBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.chRepresentante = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.txtRepresentante = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.btnBuscarArt = New System.Windows.Forms.Button
        Me.txtNombreArt = New System.Windows.Forms.TextBox
        Me.chNombreArt = New System.Windows.Forms.CheckBox
        Me.chFechaInicio = New System.Windows.Forms.CheckBox
        Me.dtHasta2 = New System.Windows.Forms.DateTimePicker
        Me.Label26 = New System.Windows.Forms.Label
        Me.dtDesde2 = New System.Windows.Forms.DateTimePicker
        Me.Label33 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Tabla2 = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lbTotalImp2 = New System.Windows.Forms.Label
        Me.lbTotalCant2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lstResumenMeses = New System.Windows.Forms.ListView
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lbAño = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lbTotalImp3 = New System.Windows.Forms.Label
        Me.lbCant3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.udMes = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.udAño = New System.Windows.Forms.NumericUpDown
        Me.btnBuscar2 = New System.Windows.Forms.Button
        Me.txtArticulo2 = New System.Windows.Forms.TextBox
        Me.chNombre2 = New System.Windows.Forms.CheckBox
        Me.btnFiltrar2 = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Tabla3 = New System.Windows.Forms.ListView
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbTotalIva = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbTotalBase = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbTotalFactura = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.chPais2 = New System.Windows.Forms.CheckBox
        Me.chProvincia2 = New System.Windows.Forms.CheckBox
        Me.chPoblacion2 = New System.Windows.Forms.CheckBox
        Me.txtPais2 = New System.Windows.Forms.TextBox
        Me.txtProvincia2 = New System.Windows.Forms.TextBox
        Me.txtPoblacion2 = New System.Windows.Forms.TextBox
        Me.udMes2 = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.udAño2 = New System.Windows.Forms.NumericUpDown
        Me.txtNombre2 = New System.Windows.Forms.TextBox
        Me.chRepresentante2 = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante2 = New System.Windows.Forms.Button
        Me.txtRepresentante2 = New System.Windows.Forms.TextBox
        Me.chCliente2 = New System.Windows.Forms.CheckBox
        Me.btnFiltrar5 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.TablaResumen2 = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lbAño2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lbTotIva2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbTotImp2 = New System.Windows.Forms.Label
        Me.lbTotBase2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.udMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.udMes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAño2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(955, 25)
        Me.ToolStrip1.TabIndex = 3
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
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(955, 591)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(947, 565)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Facturación de Artículos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TablaArt)
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Controls.Add(Me.Panel3)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(941, 559)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Listado de Facturación de Articulos"
        '
        'TablaArt
        '
        Me.TablaArt.BackColor = System.Drawing.SystemColors.Info
        Me.TablaArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaArt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNArticulo, Me.cRef, Me.cArticulo, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.TablaArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArt.FullRowSelect = True
        Me.TablaArt.GridLines = True
        Me.TablaArt.HideSelection = False
        Me.TablaArt.Location = New System.Drawing.Point(3, 113)
        Me.TablaArt.MultiSelect = False
        Me.TablaArt.Name = "TablaArt"
        Me.TablaArt.Size = New System.Drawing.Size(935, 385)
        Me.TablaArt.TabIndex = 141
        Me.TablaArt.UseCompatibleStateImageBehavior = False
        Me.TablaArt.View = System.Windows.Forms.View.Details
        '
        'cNArticulo
        '
        Me.cNArticulo.Text = "Cód."
        '
        'cRef
        '
        Me.cRef.Text = "Ref."
        Me.cRef.Width = 80
        '
        'cArticulo
        '
        Me.cArticulo.Text = "Articulo"
        Me.cArticulo.Width = 380
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Cant."
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 85
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Importe"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 100
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbTotalImp)
        Me.Panel1.Controls.Add(Me.lbTotalCant)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 498)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(935, 58)
        Me.Panel1.TabIndex = 144
        '
        'lbTotalImp
        '
        Me.lbTotalImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp.Location = New System.Drawing.Point(746, 15)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp.TabIndex = 3
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant
        '
        Me.lbTotalCant.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant.Location = New System.Drawing.Point(523, 16)
        Me.lbTotalCant.Name = "lbTotalCant"
        Me.lbTotalCant.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant.TabIndex = 2
        Me.lbTotalCant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(669, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Total Imp.:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(442, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Total Cant.:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblNombre)
        Me.Panel3.Controls.Add(Me.btnBuscar)
        Me.Panel3.Controls.Add(Me.txtArticulo)
        Me.Panel3.Controls.Add(Me.chNombre)
        Me.Panel3.Controls.Add(Me.dtDesde)
        Me.Panel3.Controls.Add(Me.dtHasta)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.chFecha)
        Me.Panel3.Controls.Add(Me.btnVerPedido)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(935, 96)
        Me.Panel3.TabIndex = 143
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(232, 15)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(542, 21)
        Me.lblNombre.TabIndex = 203
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNombre.Visible = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(780, 15)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 200
        Me.btnBuscar.UseVisualStyleBackColor = False
        Me.btnBuscar.Visible = False
        '
        'txtArticulo
        '
        Me.txtArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Location = New System.Drawing.Point(165, 15)
        Me.txtArticulo.MaxLength = 150
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(61, 21)
        Me.txtArticulo.TabIndex = 196
        Me.txtArticulo.Visible = False
        '
        'chNombre
        '
        Me.chNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre.Location = New System.Drawing.Point(17, 19)
        Me.chNombre.Name = "chNombre"
        Me.chNombre.Size = New System.Drawing.Size(142, 15)
        Me.chNombre.TabIndex = 197
        Me.chNombre.Text = "Nombre del artículo"
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(149, 50)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtDesde.TabIndex = 192
        Me.dtDesde.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(308, 50)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(93, 21)
        Me.dtHasta.TabIndex = 193
        Me.dtHasta.Visible = False
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(254, 55)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(48, 12)
        Me.Label42.TabIndex = 195
        Me.Label42.Text = "Hasta:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Visible = False
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(87, 55)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 12)
        Me.Label43.TabIndex = 194
        Me.Label43.Text = "Desde:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.Visible = False
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(17, 54)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(68, 15)
        Me.chFecha.TabIndex = 132
        Me.chFecha.Text = "Fecha"
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerPedido.ImageIndex = 15
        Me.btnVerPedido.Location = New System.Drawing.Point(689, 50)
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(118, 31)
        Me.btnVerPedido.TabIndex = 142
        Me.btnVerPedido.TabStop = False
        Me.btnVerPedido.Text = "Filtrar"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lstConsumos)
        Me.TabPage4.Controls.Add(Me.Panel10)
        Me.TabPage4.Controls.Add(Me.Panel11)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(947, 565)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Consumos Articulos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lstConsumos
        '
        Me.lstConsumos.BackColor = System.Drawing.Color.White
        Me.lstConsumos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstConsumos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader35})
        Me.lstConsumos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstConsumos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstConsumos.FullRowSelect = True
        Me.lstConsumos.GridLines = True
        Me.lstConsumos.HideSelection = False
        Me.lstConsumos.Location = New System.Drawing.Point(0, 179)
        Me.lstConsumos.Name = "lstConsumos"
        Me.lstConsumos.Size = New System.Drawing.Size(947, 339)
        Me.lstConsumos.TabIndex = 11
        Me.lstConsumos.UseCompatibleStateImageBehavior = False
        Me.lstConsumos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Referencia"
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Cliente / Articulo"
        Me.ColumnHeader30.Width = 500
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Cantidad"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader35.Width = 90
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label35)
        Me.Panel10.Controls.Add(Me.lbTotal)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 518)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(947, 47)
        Me.Panel10.TabIndex = 12
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(666, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(102, 15)
        Me.Label35.TabIndex = 157
        Me.Label35.Text = "Total Consumo :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(774, 11)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(89, 21)
        Me.lbTotal.TabIndex = 156
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.chPais)
        Me.Panel11.Controls.Add(Me.chProvincia)
        Me.Panel11.Controls.Add(Me.chPoblacion)
        Me.Panel11.Controls.Add(Me.txtPais)
        Me.Panel11.Controls.Add(Me.txtProvincia)
        Me.Panel11.Controls.Add(Me.txtPoblacion)
        Me.Panel11.Controls.Add(Me.chDetalleCliente)
        Me.Panel11.Controls.Add(Me.txtNombre)
        Me.Panel11.Controls.Add(Me.chRepresentante)
        Me.Panel11.Controls.Add(Me.btnBuscarRepresentante)
        Me.Panel11.Controls.Add(Me.txtRepresentante)
        Me.Panel11.Controls.Add(Me.CheckBox2)
        Me.Panel11.Controls.Add(Me.btnFiltrar)
        Me.Panel11.Controls.Add(Me.btnBuscarArt)
        Me.Panel11.Controls.Add(Me.txtNombreArt)
        Me.Panel11.Controls.Add(Me.chNombreArt)
        Me.Panel11.Controls.Add(Me.chFechaInicio)
        Me.Panel11.Controls.Add(Me.dtHasta2)
        Me.Panel11.Controls.Add(Me.Label26)
        Me.Panel11.Controls.Add(Me.dtDesde2)
        Me.Panel11.Controls.Add(Me.Label33)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(947, 179)
        Me.Panel11.TabIndex = 10
        '
        'chPais
        '
        Me.chPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPais.Location = New System.Drawing.Point(343, 68)
        Me.chPais.Name = "chPais"
        Me.chPais.Size = New System.Drawing.Size(50, 15)
        Me.chPais.TabIndex = 205
        Me.chPais.Text = "País"
        '
        'chProvincia
        '
        Me.chProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chProvincia.Location = New System.Drawing.Point(20, 68)
        Me.chProvincia.Name = "chProvincia"
        Me.chProvincia.Size = New System.Drawing.Size(99, 15)
        Me.chProvincia.TabIndex = 204
        Me.chProvincia.Text = "Provincia"
        '
        'chPoblacion
        '
        Me.chPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPoblacion.Location = New System.Drawing.Point(20, 41)
        Me.chPoblacion.Name = "chPoblacion"
        Me.chPoblacion.Size = New System.Drawing.Size(99, 15)
        Me.chPoblacion.TabIndex = 203
        Me.chPoblacion.Text = "Población"
        '
        'txtPais
        '
        Me.txtPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Location = New System.Drawing.Point(399, 65)
        Me.txtPais.MaxLength = 30
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(230, 21)
        Me.txtPais.TabIndex = 202
        Me.txtPais.Visible = False
        '
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Location = New System.Drawing.Point(133, 65)
        Me.txtProvincia.MaxLength = 50
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(204, 21)
        Me.txtProvincia.TabIndex = 201
        Me.txtProvincia.Visible = False
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Location = New System.Drawing.Point(133, 38)
        Me.txtPoblacion.MaxLength = 50
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(496, 21)
        Me.txtPoblacion.TabIndex = 200
        Me.txtPoblacion.Visible = False
        '
        'chDetalleCliente
        '
        Me.chDetalleCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDetalleCliente.Location = New System.Drawing.Point(449, 143)
        Me.chDetalleCliente.Name = "chDetalleCliente"
        Me.chDetalleCliente.Size = New System.Drawing.Size(222, 20)
        Me.chDetalleCliente.TabIndex = 199
        Me.chDetalleCliente.Text = "Detalle por Cliente"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(133, 12)
        Me.txtNombre.MaxLength = 150
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(496, 21)
        Me.txtNombre.TabIndex = 192
        Me.txtNombre.Visible = False
        '
        'chRepresentante
        '
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(20, 93)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(111, 18)
        Me.chRepresentante.TabIndex = 188
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(602, 92)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 187
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(133, 92)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante.TabIndex = 186
        Me.txtRepresentante.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(20, 15)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(99, 15)
        Me.CheckBox2.TabIndex = 185
        Me.CheckBox2.Text = "Cliente"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Location = New System.Drawing.Point(816, 118)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(107, 48)
        Me.btnFiltrar.TabIndex = 171
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'btnBuscarArt
        '
        Me.btnBuscarArt.BackColor = System.Drawing.Color.White
        Me.btnBuscarArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArt.Image = CType(resources.GetObject("btnBuscarArt.Image"), System.Drawing.Image)
        Me.btnBuscarArt.Location = New System.Drawing.Point(783, 118)
        Me.btnBuscarArt.Name = "btnBuscarArt"
        Me.btnBuscarArt.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarArt.TabIndex = 170
        Me.btnBuscarArt.UseVisualStyleBackColor = False
        Me.btnBuscarArt.Visible = False
        '
        'txtNombreArt
        '
        Me.txtNombreArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreArt.Location = New System.Drawing.Point(168, 118)
        Me.txtNombreArt.MaxLength = 150
        Me.txtNombreArt.Name = "txtNombreArt"
        Me.txtNombreArt.Size = New System.Drawing.Size(609, 21)
        Me.txtNombreArt.TabIndex = 169
        Me.txtNombreArt.Visible = False
        '
        'chNombreArt
        '
        Me.chNombreArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombreArt.Location = New System.Drawing.Point(20, 121)
        Me.chNombreArt.Name = "chNombreArt"
        Me.chNombreArt.Size = New System.Drawing.Size(142, 15)
        Me.chNombreArt.TabIndex = 168
        Me.chNombreArt.Text = "Nombre del artículo"
        '
        'chFechaInicio
        '
        Me.chFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaInicio.Location = New System.Drawing.Point(20, 146)
        Me.chFechaInicio.Name = "chFechaInicio"
        Me.chFechaInicio.Size = New System.Drawing.Size(73, 15)
        Me.chFechaInicio.TabIndex = 156
        Me.chFechaInicio.Text = "Fecha"
        '
        'dtHasta2
        '
        Me.dtHasta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta2.Location = New System.Drawing.Point(312, 143)
        Me.dtHasta2.Name = "dtHasta2"
        Me.dtHasta2.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta2.TabIndex = 155
        Me.dtHasta2.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(258, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 15)
        Me.Label26.TabIndex = 154
        Me.Label26.Text = "Hasta:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label26.Visible = False
        '
        'dtDesde2
        '
        Me.dtDesde2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde2.Location = New System.Drawing.Point(159, 143)
        Me.dtDesde2.Name = "dtDesde2"
        Me.dtDesde2.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde2.TabIndex = 153
        Me.dtDesde2.Visible = False
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(99, 147)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 15)
        Me.Label33.TabIndex = 152
        Me.Label33.Text = "Desde:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label33.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(947, 565)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ventas Articulos Mensuales"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Tabla2)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(947, 565)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Listado de Facturación Mensual de Articulos"
        '
        'Tabla2
        '
        Me.Tabla2.BackColor = System.Drawing.SystemColors.Info
        Me.Tabla2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.Tabla2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla2.FullRowSelect = True
        Me.Tabla2.GridLines = True
        Me.Tabla2.HideSelection = False
        Me.Tabla2.Location = New System.Drawing.Point(3, 111)
        Me.Tabla2.MultiSelect = False
        Me.Tabla2.Name = "Tabla2"
        Me.Tabla2.Size = New System.Drawing.Size(941, 124)
        Me.Tabla2.TabIndex = 141
        Me.Tabla2.UseCompatibleStateImageBehavior = False
        Me.Tabla2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cód."
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ref."
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Articulo"
        Me.ColumnHeader5.Width = 380
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Cant."
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 85
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Importe"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 85
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lbTotalImp2)
        Me.Panel5.Controls.Add(Me.lbTotalCant2)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 235)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(941, 42)
        Me.Panel5.TabIndex = 144
        '
        'lbTotalImp2
        '
        Me.lbTotalImp2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp2.Location = New System.Drawing.Point(745, 12)
        Me.lbTotalImp2.Name = "lbTotalImp2"
        Me.lbTotalImp2.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp2.TabIndex = 3
        Me.lbTotalImp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant2
        '
        Me.lbTotalCant2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant2.Location = New System.Drawing.Point(522, 13)
        Me.lbTotalCant2.Name = "lbTotalCant2"
        Me.lbTotalCant2.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant2.TabIndex = 2
        Me.lbTotalCant2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(668, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Total Imp.:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(441, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Total Cant.:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 277)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(941, 285)
        Me.GroupBox3.TabIndex = 145
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Resumen de facturación mensual"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImageIndex = 15
        Me.Button1.Location = New System.Drawing.Point(482, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 44)
        Me.Button1.TabIndex = 148
        Me.Button1.TabStop = False
        Me.Button1.Text = "Imprimir Resumen"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lstResumenMeses)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(3, 17)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(473, 265)
        Me.Panel8.TabIndex = 147
        '
        'lstResumenMeses
        '
        Me.lstResumenMeses.BackColor = System.Drawing.SystemColors.Info
        Me.lstResumenMeses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstResumenMeses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader18, Me.ColumnHeader19})
        Me.lstResumenMeses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstResumenMeses.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstResumenMeses.FullRowSelect = True
        Me.lstResumenMeses.GridLines = True
        Me.lstResumenMeses.HideSelection = False
        Me.lstResumenMeses.Location = New System.Drawing.Point(0, 26)
        Me.lstResumenMeses.MultiSelect = False
        Me.lstResumenMeses.Name = "lstResumenMeses"
        Me.lstResumenMeses.Size = New System.Drawing.Size(473, 197)
        Me.lstResumenMeses.TabIndex = 145
        Me.lstResumenMeses.UseCompatibleStateImageBehavior = False
        Me.lstResumenMeses.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Mes"
        Me.ColumnHeader20.Width = 150
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Cant."
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 85
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Importe"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 85
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lbAño)
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(473, 26)
        Me.Panel9.TabIndex = 147
        '
        'lbAño
        '
        Me.lbAño.BackColor = System.Drawing.SystemColors.Info
        Me.lbAño.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAño.Location = New System.Drawing.Point(51, 4)
        Me.lbAño.Name = "lbAño"
        Me.lbAño.Size = New System.Drawing.Size(88, 19)
        Me.lbAño.TabIndex = 4
        Me.lbAño.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Año"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lbTotalImp3)
        Me.Panel7.Controls.Add(Me.lbCant3)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 223)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(473, 42)
        Me.Panel7.TabIndex = 146
        '
        'lbTotalImp3
        '
        Me.lbTotalImp3.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp3.Location = New System.Drawing.Point(362, 14)
        Me.lbTotalImp3.Name = "lbTotalImp3"
        Me.lbTotalImp3.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp3.TabIndex = 3
        Me.lbTotalImp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCant3
        '
        Me.lbCant3.BackColor = System.Drawing.SystemColors.Info
        Me.lbCant3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCant3.Location = New System.Drawing.Point(139, 15)
        Me.lbCant3.Name = "lbCant3"
        Me.lbCant3.Size = New System.Drawing.Size(88, 19)
        Me.lbCant3.TabIndex = 2
        Me.lbCant3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(285, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Total Imp.:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(58, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Total Cant.:"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.udMes)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.udAño)
        Me.Panel6.Controls.Add(Me.btnBuscar2)
        Me.Panel6.Controls.Add(Me.txtArticulo2)
        Me.Panel6.Controls.Add(Me.chNombre2)
        Me.Panel6.Controls.Add(Me.btnFiltrar2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 17)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(941, 94)
        Me.Panel6.TabIndex = 143
        '
        'udMes
        '
        Me.udMes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udMes.Location = New System.Drawing.Point(60, 33)
        Me.udMes.Name = "udMes"
        Me.udMes.Size = New System.Drawing.Size(39, 21)
        Me.udMes.TabIndex = 203
        Me.udMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(21, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 16)
        Me.Label22.TabIndex = 204
        Me.Label22.Text = "Mes:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(21, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 16)
        Me.Label23.TabIndex = 206
        Me.Label23.Text = "Año:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(60, 6)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.Size = New System.Drawing.Size(51, 21)
        Me.udAño.TabIndex = 205
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBuscar2
        '
        Me.btnBuscar2.BackColor = System.Drawing.Color.White
        Me.btnBuscar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar2.Image = CType(resources.GetObject("btnBuscar2.Image"), System.Drawing.Image)
        Me.btnBuscar2.Location = New System.Drawing.Point(787, 56)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar2.TabIndex = 200
        Me.btnBuscar2.UseVisualStyleBackColor = False
        Me.btnBuscar2.Visible = False
        '
        'txtArticulo2
        '
        Me.txtArticulo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo2.Location = New System.Drawing.Point(172, 56)
        Me.txtArticulo2.MaxLength = 150
        Me.txtArticulo2.Name = "txtArticulo2"
        Me.txtArticulo2.Size = New System.Drawing.Size(609, 21)
        Me.txtArticulo2.TabIndex = 196
        Me.txtArticulo2.Visible = False
        '
        'chNombre2
        '
        Me.chNombre2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre2.Location = New System.Drawing.Point(24, 59)
        Me.chNombre2.Name = "chNombre2"
        Me.chNombre2.Size = New System.Drawing.Size(142, 15)
        Me.chNombre2.TabIndex = 197
        Me.chNombre2.Text = "Nombre del artículo"
        '
        'btnFiltrar2
        '
        Me.btnFiltrar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar2.ImageIndex = 15
        Me.btnFiltrar2.Location = New System.Drawing.Point(820, 46)
        Me.btnFiltrar2.Name = "btnFiltrar2"
        Me.btnFiltrar2.Size = New System.Drawing.Size(96, 31)
        Me.btnFiltrar2.TabIndex = 142
        Me.btnFiltrar2.TabStop = False
        Me.btnFiltrar2.Text = "Filtrar"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(947, 565)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Ventas Mensuales Clientes"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Tabla3)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.Panel15)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(947, 333)
        Me.GroupBox5.TabIndex = 147
        Me.GroupBox5.TabStop = False
        '
        'Tabla3
        '
        Me.Tabla3.BackColor = System.Drawing.Color.White
        Me.Tabla3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader21, Me.ColumnHeader16, Me.ColumnHeader22})
        Me.Tabla3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla3.FullRowSelect = True
        Me.Tabla3.GridLines = True
        Me.Tabla3.HideSelection = False
        Me.Tabla3.Location = New System.Drawing.Point(3, 201)
        Me.Tabla3.Name = "Tabla3"
        Me.Tabla3.Size = New System.Drawing.Size(941, 81)
        Me.Tabla3.TabIndex = 13
        Me.Tabla3.UseCompatibleStateImageBehavior = False
        Me.Tabla3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Cliente "
        Me.ColumnHeader17.Width = 500
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Base Imp."
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Iva"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 90
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Importe"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 90
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.lbTotalIva)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.lbTotalBase)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.lbTotalFactura)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(3, 282)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(941, 48)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(412, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 15)
        Me.Label19.TabIndex = 164
        Me.Label19.Text = "Total IVA:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(489, 17)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalIva.TabIndex = 163
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(186, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 15)
        Me.Label20.TabIndex = 162
        Me.Label20.Text = "Total Base Imp.:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(304, 17)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase.TabIndex = 161
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(597, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 15)
        Me.Label21.TabIndex = 160
        Me.Label21.Text = "Total Fras.:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFactura
        '
        Me.lbTotalFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFactura.Location = New System.Drawing.Point(681, 17)
        Me.lbTotalFactura.Name = "lbTotalFactura"
        Me.lbTotalFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFactura.TabIndex = 159
        Me.lbTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.chPais2)
        Me.Panel15.Controls.Add(Me.chProvincia2)
        Me.Panel15.Controls.Add(Me.chPoblacion2)
        Me.Panel15.Controls.Add(Me.txtPais2)
        Me.Panel15.Controls.Add(Me.txtProvincia2)
        Me.Panel15.Controls.Add(Me.txtPoblacion2)
        Me.Panel15.Controls.Add(Me.udMes2)
        Me.Panel15.Controls.Add(Me.Label24)
        Me.Panel15.Controls.Add(Me.Label25)
        Me.Panel15.Controls.Add(Me.udAño2)
        Me.Panel15.Controls.Add(Me.txtNombre2)
        Me.Panel15.Controls.Add(Me.chRepresentante2)
        Me.Panel15.Controls.Add(Me.btnBuscarRepresentante2)
        Me.Panel15.Controls.Add(Me.txtRepresentante2)
        Me.Panel15.Controls.Add(Me.chCliente2)
        Me.Panel15.Controls.Add(Me.btnFiltrar5)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 17)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(941, 184)
        Me.Panel15.TabIndex = 12
        '
        'chPais2
        '
        Me.chPais2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPais2.Location = New System.Drawing.Point(334, 91)
        Me.chPais2.Name = "chPais2"
        Me.chPais2.Size = New System.Drawing.Size(50, 15)
        Me.chPais2.TabIndex = 222
        Me.chPais2.Text = "País"
        '
        'chProvincia2
        '
        Me.chProvincia2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chProvincia2.Location = New System.Drawing.Point(11, 91)
        Me.chProvincia2.Name = "chProvincia2"
        Me.chProvincia2.Size = New System.Drawing.Size(99, 15)
        Me.chProvincia2.TabIndex = 221
        Me.chProvincia2.Text = "Provincia"
        '
        'chPoblacion2
        '
        Me.chPoblacion2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPoblacion2.Location = New System.Drawing.Point(11, 64)
        Me.chPoblacion2.Name = "chPoblacion2"
        Me.chPoblacion2.Size = New System.Drawing.Size(99, 15)
        Me.chPoblacion2.TabIndex = 220
        Me.chPoblacion2.Text = "Población"
        '
        'txtPais2
        '
        Me.txtPais2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais2.Location = New System.Drawing.Point(390, 88)
        Me.txtPais2.MaxLength = 30
        Me.txtPais2.Name = "txtPais2"
        Me.txtPais2.Size = New System.Drawing.Size(230, 21)
        Me.txtPais2.TabIndex = 219
        Me.txtPais2.Visible = False
        '
        'txtProvincia2
        '
        Me.txtProvincia2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia2.Location = New System.Drawing.Point(124, 88)
        Me.txtProvincia2.MaxLength = 50
        Me.txtProvincia2.Name = "txtProvincia2"
        Me.txtProvincia2.Size = New System.Drawing.Size(204, 21)
        Me.txtProvincia2.TabIndex = 218
        Me.txtProvincia2.Visible = False
        '
        'txtPoblacion2
        '
        Me.txtPoblacion2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion2.Location = New System.Drawing.Point(124, 61)
        Me.txtPoblacion2.MaxLength = 50
        Me.txtPoblacion2.Name = "txtPoblacion2"
        Me.txtPoblacion2.Size = New System.Drawing.Size(496, 21)
        Me.txtPoblacion2.TabIndex = 217
        Me.txtPoblacion2.Visible = False
        '
        'udMes2
        '
        Me.udMes2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udMes2.Location = New System.Drawing.Point(219, 8)
        Me.udMes2.Name = "udMes2"
        Me.udMes2.Size = New System.Drawing.Size(39, 21)
        Me.udMes2.TabIndex = 207
        Me.udMes2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(180, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 16)
        Me.Label24.TabIndex = 208
        Me.Label24.Text = "Mes:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(85, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 16)
        Me.Label25.TabIndex = 210
        Me.Label25.Text = "Año:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño2
        '
        Me.udAño2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño2.Location = New System.Drawing.Point(124, 8)
        Me.udAño2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño2.Name = "udAño2"
        Me.udAño2.Size = New System.Drawing.Size(51, 21)
        Me.udAño2.TabIndex = 209
        Me.udAño2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNombre2
        '
        Me.txtNombre2.Location = New System.Drawing.Point(124, 35)
        Me.txtNombre2.MaxLength = 150
        Me.txtNombre2.Name = "txtNombre2"
        Me.txtNombre2.Size = New System.Drawing.Size(496, 21)
        Me.txtNombre2.TabIndex = 192
        Me.txtNombre2.Visible = False
        '
        'chRepresentante2
        '
        Me.chRepresentante2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante2.Location = New System.Drawing.Point(11, 116)
        Me.chRepresentante2.Name = "chRepresentante2"
        Me.chRepresentante2.Size = New System.Drawing.Size(111, 18)
        Me.chRepresentante2.TabIndex = 188
        Me.chRepresentante2.Text = "Representante"
        '
        'btnBuscarRepresentante2
        '
        Me.btnBuscarRepresentante2.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante2.Image = CType(resources.GetObject("btnBuscarRepresentante2.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante2.Location = New System.Drawing.Point(593, 115)
        Me.btnBuscarRepresentante2.Name = "btnBuscarRepresentante2"
        Me.btnBuscarRepresentante2.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante2.TabIndex = 187
        Me.btnBuscarRepresentante2.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante2.Visible = False
        '
        'txtRepresentante2
        '
        Me.txtRepresentante2.Location = New System.Drawing.Point(124, 115)
        Me.txtRepresentante2.MaxLength = 150
        Me.txtRepresentante2.Name = "txtRepresentante2"
        Me.txtRepresentante2.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante2.TabIndex = 186
        Me.txtRepresentante2.Visible = False
        '
        'chCliente2
        '
        Me.chCliente2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente2.Location = New System.Drawing.Point(11, 38)
        Me.chCliente2.Name = "chCliente2"
        Me.chCliente2.Size = New System.Drawing.Size(99, 15)
        Me.chCliente2.TabIndex = 185
        Me.chCliente2.Text = "Cliente"
        '
        'btnFiltrar5
        '
        Me.btnFiltrar5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar5.Location = New System.Drawing.Point(676, 115)
        Me.btnFiltrar5.Name = "btnFiltrar5"
        Me.btnFiltrar5.Size = New System.Drawing.Size(107, 48)
        Me.btnFiltrar5.TabIndex = 171
        Me.btnFiltrar5.Text = "Filtrar"
        Me.btnFiltrar5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.Panel12)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 333)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(947, 232)
        Me.GroupBox4.TabIndex = 146
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Resumen de facturación mensual"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.ImageIndex = 15
        Me.Button3.Location = New System.Drawing.Point(596, 17)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(97, 44)
        Me.Button3.TabIndex = 148
        Me.Button3.TabStop = False
        Me.Button3.Text = "Imprimir Resumen"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.TablaResumen2)
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(3, 17)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(591, 212)
        Me.Panel12.TabIndex = 147
        '
        'TablaResumen2
        '
        Me.TablaResumen2.BackColor = System.Drawing.SystemColors.Info
        Me.TablaResumen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaResumen2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader15, Me.ColumnHeader23})
        Me.TablaResumen2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaResumen2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaResumen2.FullRowSelect = True
        Me.TablaResumen2.GridLines = True
        Me.TablaResumen2.HideSelection = False
        Me.TablaResumen2.Location = New System.Drawing.Point(0, 26)
        Me.TablaResumen2.MultiSelect = False
        Me.TablaResumen2.Name = "TablaResumen2"
        Me.TablaResumen2.Size = New System.Drawing.Size(591, 140)
        Me.TablaResumen2.TabIndex = 145
        Me.TablaResumen2.UseCompatibleStateImageBehavior = False
        Me.TablaResumen2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Mes"
        Me.ColumnHeader9.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Tot. Base"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Tot. Iva"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Tot. Imp"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 100
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.lbAño2)
        Me.Panel13.Controls.Add(Me.Label14)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(591, 26)
        Me.Panel13.TabIndex = 147
        '
        'lbAño2
        '
        Me.lbAño2.BackColor = System.Drawing.SystemColors.Info
        Me.lbAño2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAño2.Location = New System.Drawing.Point(51, 4)
        Me.lbAño2.Name = "lbAño2"
        Me.lbAño2.Size = New System.Drawing.Size(88, 19)
        Me.lbAño2.TabIndex = 4
        Me.lbAño2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Año"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.lbTotIva2)
        Me.Panel14.Controls.Add(Me.Label15)
        Me.Panel14.Controls.Add(Me.lbTotImp2)
        Me.Panel14.Controls.Add(Me.lbTotBase2)
        Me.Panel14.Controls.Add(Me.Label17)
        Me.Panel14.Controls.Add(Me.Label18)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel14.Location = New System.Drawing.Point(0, 166)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(591, 46)
        Me.Panel14.TabIndex = 146
        '
        'lbTotIva2
        '
        Me.lbTotIva2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotIva2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotIva2.Location = New System.Drawing.Point(307, 15)
        Me.lbTotIva2.Name = "lbTotIva2"
        Me.lbTotIva2.Size = New System.Drawing.Size(88, 19)
        Me.lbTotIva2.TabIndex = 5
        Me.lbTotIva2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(238, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Total Iva:"
        '
        'lbTotImp2
        '
        Me.lbTotImp2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotImp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotImp2.Location = New System.Drawing.Point(478, 14)
        Me.lbTotImp2.Name = "lbTotImp2"
        Me.lbTotImp2.Size = New System.Drawing.Size(97, 19)
        Me.lbTotImp2.TabIndex = 3
        Me.lbTotImp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotBase2
        '
        Me.lbTotBase2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotBase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotBase2.Location = New System.Drawing.Point(144, 15)
        Me.lbTotBase2.Name = "lbTotBase2"
        Me.lbTotBase2.Size = New System.Drawing.Size(88, 19)
        Me.lbTotBase2.TabIndex = 2
        Me.lbTotBase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(401, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Total Imp.:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(63, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Total Base:"
        '
        'dlgEstadisticas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgEstadisticas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Estadísticas"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.udMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.udMes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAño2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
