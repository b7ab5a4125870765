Partial Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleAlbaranEntrada))
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chIncluirNumsSerie = New System.Windows.Forms.CheckBox
        Me.txtAlbaranProveedor = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbNAlbaran = New System.Windows.Forms.Label
        Me.dpFecha = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbProveedor = New System.Windows.Forms.Label
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.txtNProveedor = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnEliminarLinea1 = New System.Windows.Forms.Button
        Me.btnAñadirLinea1 = New System.Windows.Forms.Button
        Me.btnBuscarArticulos1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Documento = New System.Drawing.Printing.PrintDocument
        Me.ppdImpresion = New System.Windows.Forms.PrintPreviewDialog
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbTotalMateriales = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dgConceptos = New System.Windows.Forms.DataGridView
        Me.cBoton = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cNumsSerie = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cTasas = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRefFabricante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioDto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.txtFoco = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimirEtiquetas = New System.Windows.Forms.ToolStripButton
        Me.tmrEscaner = New System.Windows.Forms.Timer(Me.components)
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
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chIncluirNumsSerie)
        Me.GroupBox1.Controls.Add(Me.txtAlbaranProveedor)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lbNAlbaran)
        Me.GroupBox1.Controls.Add(Me.dpFecha)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(297, 120)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos del Albarán de Entrada"
        '
        'chIncluirNumsSerie
        '
        Me.chIncluirNumsSerie.AutoSize = True
        Me.chIncluirNumsSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIncluirNumsSerie.Location = New System.Drawing.Point(14, 93)
        Me.chIncluirNumsSerie.Name = "chIncluirNumsSerie"
        Me.chIncluirNumsSerie.Size = New System.Drawing.Size(212, 17)
        Me.chIncluirNumsSerie.TabIndex = 134
        Me.chIncluirNumsSerie.Text = "Incluir Nums. Serie En Concepto"
        '
        'txtAlbaranProveedor
        '
        Me.txtAlbaranProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlbaranProveedor.Location = New System.Drawing.Point(137, 66)
        Me.txtAlbaranProveedor.MaxLength = 20
        Me.txtAlbaranProveedor.Name = "txtAlbaranProveedor"
        Me.txtAlbaranProveedor.Size = New System.Drawing.Size(145, 21)
        Me.txtAlbaranProveedor.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 133
        Me.Label3.Text = "Albarán Proveedor:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNAlbaran
        '
        Me.lbNAlbaran.BackColor = System.Drawing.SystemColors.Info
        Me.lbNAlbaran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNAlbaran.Location = New System.Drawing.Point(137, 18)
        Me.lbNAlbaran.Name = "lbNAlbaran"
        Me.lbNAlbaran.Size = New System.Drawing.Size(81, 21)
        Me.lbNAlbaran.TabIndex = 132
        Me.lbNAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dpFecha
        '
        Me.dpFecha.CustomFormat = "dd/MM/yy"
        Me.dpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFecha.Location = New System.Drawing.Point(137, 42)
        Me.dpFecha.Name = "dpFecha"
        Me.dpFecha.Size = New System.Drawing.Size(81, 21)
        Me.dpFecha.TabIndex = 0
        Me.dpFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(86, 46)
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
        Me.Label1.Location = New System.Drawing.Point(57, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Nº Albarán:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbProveedor)
        Me.GroupBox3.Controls.Add(Me.btnBuscar)
        Me.GroupBox3.Controls.Add(Me.txtNProveedor)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1107, 51)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos del Proveedor"
        '
        'lbProveedor
        '
        Me.lbProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.lbProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProveedor.Location = New System.Drawing.Point(219, 21)
        Me.lbProveedor.Name = "lbProveedor"
        Me.lbProveedor.Size = New System.Drawing.Size(643, 21)
        Me.lbProveedor.TabIndex = 110
        Me.lbProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'txtNProveedor
        '
        Me.txtNProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNProveedor.Location = New System.Drawing.Point(111, 21)
        Me.txtNProveedor.MaxLength = 6
        Me.txtNProveedor.Name = "txtNProveedor"
        Me.txtNProveedor.Size = New System.Drawing.Size(69, 21)
        Me.txtNProveedor.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Cód. Proveedor:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEliminarLinea1
        '
        Me.btnEliminarLinea1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea1.Location = New System.Drawing.Point(69, 3)
        Me.btnEliminarLinea1.Name = "btnEliminarLinea1"
        Me.btnEliminarLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea1.TabIndex = 6
        Me.btnEliminarLinea1.TabStop = False
        Me.btnEliminarLinea1.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea1, "Eliminar Linea")
        '
        'btnAñadirLinea1
        '
        Me.btnAñadirLinea1.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea1.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea1.Location = New System.Drawing.Point(36, 3)
        Me.btnAñadirLinea1.Name = "btnAñadirLinea1"
        Me.btnAñadirLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea1.TabIndex = 5
        Me.btnAñadirLinea1.TabStop = False
        Me.btnAñadirLinea1.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea1, "Añadir Linea")
        '
        'btnBuscarArticulos1
        '
        Me.btnBuscarArticulos1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos1.Image = CType(resources.GetObject("btnBuscarArticulos1.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos1.Location = New System.Drawing.Point(3, 3)
        Me.btnBuscarArticulos1.Name = "btnBuscarArticulos1"
        Me.btnBuscarArticulos1.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos1.TabIndex = 4
        Me.btnBuscarArticulos1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos1, "Buscar Artículos")
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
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
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(139, 9)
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
        Me.lbTotalMateriales.Location = New System.Drawing.Point(49, 6)
        Me.lbTotalMateriales.Name = "lbTotalMateriales"
        Me.lbTotalMateriales.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalMateriales.TabIndex = 137
        Me.lbTotalMateriales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 15)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Total:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgConceptos)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 196)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1107, 405)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle"
        '
        'dgConceptos
        '
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cBoton, Me.cNumsSerie, Me.cTasas, Me.cCantidad, Me.cReferencia, Me.cRefFabricante, Me.cConcepto, Me.cPrecio, Me.cPrecioDto, Me.cDto, Me.cImporte, Me.cPedido, Me.cNArticulo})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 53)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.Height = 21
        Me.dgConceptos.Size = New System.Drawing.Size(1101, 316)
        Me.dgConceptos.TabIndex = 143
        '
        'cBoton
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle1.NullValue = ">"
        Me.cBoton.DefaultCellStyle = DataGridViewCellStyle1
        Me.cBoton.HeaderText = ""
        Me.cBoton.Name = "cBoton"
        Me.cBoton.Text = ""
        Me.cBoton.ToolTipText = "Insertar Artículo"
        Me.cBoton.UseColumnTextForButtonValue = True
        Me.cBoton.Width = 25
        '
        'cNumsSerie
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle5.NullValue = "s/n"
        Me.cNumsSerie.DefaultCellStyle = DataGridViewCellStyle5
        Me.cNumsSerie.HeaderText = ""
        Me.cNumsSerie.Name = "cNumsSerie"
        Me.cNumsSerie.Text = ""
        Me.cNumsSerie.ToolTipText = "Insertar Numeros de Serie"
        Me.cNumsSerie.Width = 30
        '
        'cTasas
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle6.NullValue = "T"
        Me.cTasas.DefaultCellStyle = DataGridViewCellStyle6
        Me.cTasas.HeaderText = ""
        Me.cTasas.Name = "cTasas"
        Me.cTasas.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTasas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cTasas.Width = 35
        '
        'cCantidad
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle7
        Me.cCantidad.HeaderText = "Cant."
        Me.cCantidad.MaxInputLength = 10
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 70
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 20
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferencia.Width = 120
        '
        'cRefFabricante
        '
        Me.cRefFabricante.HeaderText = "Ref. Proveedor"
        Me.cRefFabricante.Name = "cRefFabricante"
        Me.cRefFabricante.Width = 120
        '
        'cConcepto
        '
        Me.cConcepto.HeaderText = "Concepto"
        Me.cConcepto.MaxInputLength = 150
        Me.cConcepto.Name = "cConcepto"
        Me.cConcepto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cConcepto.Width = 280
        '
        'cPrecio
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle8
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.MaxInputLength = 12
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPrecio.Width = 70
        '
        'cPrecioDto
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioDto.DefaultCellStyle = DataGridViewCellStyle9
        Me.cPrecioDto.HeaderText = "Precio Dto."
        Me.cPrecioDto.Name = "cPrecioDto"
        Me.cPrecioDto.ReadOnly = True
        Me.cPrecioDto.Width = 80
        '
        'cDto
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cDto.DefaultCellStyle = DataGridViewCellStyle10
        Me.cDto.HeaderText = "Dto."
        Me.cDto.MaxInputLength = 12
        Me.cDto.Name = "cDto"
        Me.cDto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cDto.Width = 50
        '
        'cImporte
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cImporte.DefaultCellStyle = DataGridViewCellStyle11
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.MaxInputLength = 12
        Me.cImporte.Name = "cImporte"
        Me.cImporte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cImporte.Width = 70
        '
        'cPedido
        '
        Me.cPedido.HeaderText = "Nº Pedido"
        Me.cPedido.MaxInputLength = 7
        Me.cPedido.Name = "cPedido"
        Me.cPedido.ReadOnly = True
        Me.cPedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPedido.Width = 70
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnBuscarArticulos1)
        Me.Panel4.Controls.Add(Me.btnAñadirLinea1)
        Me.Panel4.Controls.Add(Me.btnEliminarLinea1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1101, 36)
        Me.Panel4.TabIndex = 142
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 369)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1101, 33)
        Me.Panel3.TabIndex = 141
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbTotalMateriales)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(918, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(183, 33)
        Me.Panel2.TabIndex = 140
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtObservaciones)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(297, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(810, 120)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(3, 17)
        Me.txtObservaciones.MaxLength = 50
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(804, 100)
        Me.txtObservaciones.TabIndex = 0
        '
        'txtFoco
        '
        Me.txtFoco.Location = New System.Drawing.Point(822, 6)
        Me.txtFoco.Name = "txtFoco"
        Me.txtFoco.Size = New System.Drawing.Size(21, 21)
        Me.txtFoco.TabIndex = 157
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1107, 120)
        Me.Panel1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimirEtiquetas})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1107, 25)
        Me.ToolStrip1.TabIndex = 161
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
        'btnImprimirEtiquetas
        '
        Me.btnImprimirEtiquetas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEtiquetas.Image = CType(resources.GetObject("btnImprimirEtiquetas.Image"), System.Drawing.Image)
        Me.btnImprimirEtiquetas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiquetas.Name = "btnImprimirEtiquetas"
        Me.btnImprimirEtiquetas.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEtiquetas.Text = "Imprimir Etiquetas"
        '
        'tmrEscaner
        '
        Me.tmrEscaner.Interval = 500
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn1.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 90
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Concepto"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Largo"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ancho"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn6.HeaderText = "Grueso"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn7.HeaderText = "M2 M3"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn8.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn9.HeaderText = "Dto."
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 40
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'frmDetalleAlbaranEntrada
        '
        Me.ClientSize = New System.Drawing.Size(1107, 601)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txtFoco)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmDetalleAlbaranEntrada"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle de Albarán de Entrada"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
