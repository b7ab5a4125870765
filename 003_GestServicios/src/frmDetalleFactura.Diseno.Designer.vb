Partial Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleFactura))
        Dim cCantidad_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cPrecio_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cDto_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cImporte_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cPrecioNeto_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cDtoNeto_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cImporteNeto_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cBoton_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cNumsSerie_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cTasas_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cFecha_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim cTotal_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridDatePickerColumna1_CellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chIncluirNumsSerie = New System.Windows.Forms.CheckBox
        Me.chImprimirTasas = New System.Windows.Forms.CheckBox
        Me.chIvaXLinea = New System.Windows.Forms.CheckBox
        Me.chDescuento = New System.Windows.Forms.CheckBox
        Me.chObservaciones = New System.Windows.Forms.CheckBox
        Me.cbSerie = New System.Windows.Forms.ComboBox
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dpFecha = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbNFactura = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnBuscarArticulos1 = New System.Windows.Forms.Button
        Me.btnEliminarLinea1 = New System.Windows.Forms.Button
        Me.btnAñadirLinea1 = New System.Windows.Forms.Button
        Me.cPegar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PegarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBuscarComercial = New System.Windows.Forms.Button
        Me.btnBuscarOrden = New System.Windows.Forms.Button
        Me.btnQuitarOrden = New System.Windows.Forms.Button
        Me.ppdImpresion = New System.Windows.Forms.PrintPreviewDialog
        Me.frResumen = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbImporteRecargo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbImporteRetencion = New System.Windows.Forms.Label
        Me.cbTipoRetencion = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDtoPPago = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbBase = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbImporteIVA = New System.Windows.Forms.Label
        Me.frFormaPago = New System.Windows.Forms.GroupBox
        Me.cbFormaPago = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.btnFPago = New System.Windows.Forms.Button
        Me.lbNFPago = New System.Windows.Forms.Label
        Me.btnBuscarFPago = New System.Windows.Forms.Button
        Me.lbFPago = New System.Windows.Forms.Label
        Me.frVencimientos = New System.Windows.Forms.GroupBox
        Me.btnEliminarVto = New System.Windows.Forms.Button
        Me.btnAñadirVto = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblTotalVencim = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbCuentas = New System.Windows.Forms.ComboBox
        Me.frComercial = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtPorcentaje = New System.Windows.Forms.TextBox
        Me.txtNComercial = New System.Windows.Forms.TextBox
        Me.lbComercial = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lstIva = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.pIva = New System.Windows.Forms.Panel
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtFoco = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirResumen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.frOrden = New System.Windows.Forms.GroupBox
        Me.lbNOrden = New System.Windows.Forms.Label
        Me.lbAsuntoOrden = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.tmrEscaner = New System.Windows.Forms.Timer(Me.components)
        Me.fbFactura = New System.Windows.Forms.FolderBrowserDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.dgConceptos = New GestServicios.DataGridViewIntro
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioNeto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDtoNeto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteNeto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cSubcuenta = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cTipoIva = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cBoton = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cNumsSerie = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cTasas = New System.Windows.Forms.DataGridViewButtonColumn
        Me.dgVencimientos2 = New GestServicios.DataGridViewIntro
        Me.cClase = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cNumero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFecha = New GestServicios.DataGridDatePickerColumna
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridDatePickerColumna1 = New GestServicios.DataGridDatePickerColumna
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.cPegar.SuspendLayout()
        Me.frResumen.SuspendLayout()
        Me.frFormaPago.SuspendLayout()
        Me.frVencimientos.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.frComercial.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.pIva.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.frOrden.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgVencimientos2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox1.Controls.Add(Me.chImprimirTasas)
        Me.GroupBox1.Controls.Add(Me.chIvaXLinea)
        Me.GroupBox1.Controls.Add(Me.chDescuento)
        Me.GroupBox1.Controls.Add(Me.chObservaciones)
        Me.GroupBox1.Controls.Add(Me.cbSerie)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dpFecha)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbNFactura)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1137, 97)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de la Factura"
        '
        'chIncluirNumsSerie
        '
        Me.chIncluirNumsSerie.AutoSize = True
        Me.chIncluirNumsSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIncluirNumsSerie.Location = New System.Drawing.Point(605, 55)
        Me.chIncluirNumsSerie.Name = "chIncluirNumsSerie"
        Me.chIncluirNumsSerie.Size = New System.Drawing.Size(212, 17)
        Me.chIncluirNumsSerie.TabIndex = 133
        Me.chIncluirNumsSerie.Text = "Incluir Nums. Serie En Concepto"
        '
        'chImprimirTasas
        '
        Me.chImprimirTasas.AutoSize = True
        Me.chImprimirTasas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirTasas.Location = New System.Drawing.Point(823, 36)
        Me.chImprimirTasas.Name = "chImprimirTasas"
        Me.chImprimirTasas.Size = New System.Drawing.Size(110, 17)
        Me.chImprimirTasas.TabIndex = 132
        Me.chImprimirTasas.Text = "Imprimr Tasas"
        '
        'chIvaXLinea
        '
        Me.chIvaXLinea.AutoSize = True
        Me.chIvaXLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIvaXLinea.Location = New System.Drawing.Point(823, 18)
        Me.chIvaXLinea.Name = "chIvaXLinea"
        Me.chIvaXLinea.Size = New System.Drawing.Size(99, 17)
        Me.chIvaXLinea.TabIndex = 131
        Me.chIvaXLinea.Text = "Iva por linea"
        '
        'chDescuento
        '
        Me.chDescuento.AutoSize = True
        Me.chDescuento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDescuento.Location = New System.Drawing.Point(605, 16)
        Me.chDescuento.Name = "chDescuento"
        Me.chDescuento.Size = New System.Drawing.Size(186, 17)
        Me.chDescuento.TabIndex = 3
        Me.chDescuento.Text = "Aplicar descuento comercial"
        '
        'chObservaciones
        '
        Me.chObservaciones.AutoSize = True
        Me.chObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chObservaciones.Location = New System.Drawing.Point(605, 36)
        Me.chObservaciones.Name = "chObservaciones"
        Me.chObservaciones.Size = New System.Drawing.Size(164, 17)
        Me.chObservaciones.TabIndex = 4
        Me.chObservaciones.Text = "Imprimir Observaciones"
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(111, 18)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(39, 21)
        Me.cbSerie.TabIndex = 0
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(111, 42)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(480, 51)
        Me.txtObservaciones.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 15)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = "Observaciones:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpFecha
        '
        Me.dpFecha.CustomFormat = "dd/MM/yy"
        Me.dpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFecha.Location = New System.Drawing.Point(279, 18)
        Me.dpFecha.Name = "dpFecha"
        Me.dpFecha.Size = New System.Drawing.Size(99, 21)
        Me.dpFecha.TabIndex = 1
        Me.dpFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(225, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "Fecha:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNFactura
        '
        Me.lbNFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFactura.Location = New System.Drawing.Point(153, 18)
        Me.lbNFactura.Name = "lbNFactura"
        Me.lbNFactura.Size = New System.Drawing.Size(63, 21)
        Me.lbNFactura.TabIndex = 123
        Me.lbNFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 15)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Nº Factura:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.btnBuscar)
        Me.GroupBox3.Controls.Add(Me.txtNCliente)
        Me.GroupBox3.Controls.Add(Me.lblNombre)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 36)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1137, 51)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos del Cliente"
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(187, 21)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 1
        Me.btnBuscar.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscar, "Buscar Cliente")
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
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(253, 21)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(731, 21)
        Me.lblNombre.TabIndex = 109
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgConceptos)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 286)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1137, 236)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnBuscarArticulos1)
        Me.Panel2.Controls.Add(Me.btnEliminarLinea1)
        Me.Panel2.Controls.Add(Me.btnAñadirLinea1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(1098, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(36, 216)
        Me.Panel2.TabIndex = 4
        '
        'btnBuscarArticulos1
        '
        Me.btnBuscarArticulos1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos1.Image = CType(resources.GetObject("btnBuscarArticulos1.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos1.Location = New System.Drawing.Point(5, 0)
        Me.btnBuscarArticulos1.Name = "btnBuscarArticulos1"
        Me.btnBuscarArticulos1.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos1.TabIndex = 149
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos1, "Buscar Artículos")
        '
        'btnEliminarLinea1
        '
        Me.btnEliminarLinea1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea1.Location = New System.Drawing.Point(6, 66)
        Me.btnEliminarLinea1.Name = "btnEliminarLinea1"
        Me.btnEliminarLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarLinea1.TabIndex = 2
        Me.btnEliminarLinea1.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea1, "Eliminar concepto")
        '
        'btnAñadirLinea1
        '
        Me.btnAñadirLinea1.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirLinea1.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirLinea1.Location = New System.Drawing.Point(6, 33)
        Me.btnAñadirLinea1.Name = "btnAñadirLinea1"
        Me.btnAñadirLinea1.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirLinea1.TabIndex = 1
        Me.btnAñadirLinea1.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAñadirLinea1, "Añadir concepto")
        '
        'cPegar
        '
        Me.cPegar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PegarToolStripMenuItem})
        Me.cPegar.Name = "cPegar"
        Me.cPegar.Size = New System.Drawing.Size(114, 26)
        '
        'PegarToolStripMenuItem
        '
        Me.PegarToolStripMenuItem.Name = "PegarToolStripMenuItem"
        Me.PegarToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.PegarToolStripMenuItem.Text = "Pegar"
        '
        'btnBuscarComercial
        '
        Me.btnBuscarComercial.Image = CType(resources.GetObject("btnBuscarComercial.Image"), System.Drawing.Image)
        Me.btnBuscarComercial.Location = New System.Drawing.Point(189, 21)
        Me.btnBuscarComercial.Name = "btnBuscarComercial"
        Me.btnBuscarComercial.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarComercial.TabIndex = 1
        Me.btnBuscarComercial.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarComercial, "Buscar Comercial")
        '
        'btnBuscarOrden
        '
        Me.btnBuscarOrden.Image = CType(resources.GetObject("btnBuscarOrden.Image"), System.Drawing.Image)
        Me.btnBuscarOrden.Location = New System.Drawing.Point(222, 21)
        Me.btnBuscarOrden.Name = "btnBuscarOrden"
        Me.btnBuscarOrden.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOrden.TabIndex = 1
        Me.btnBuscarOrden.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarOrden, "Buscar Comercial")
        '
        'btnQuitarOrden
        '
        Me.btnQuitarOrden.Image = CType(resources.GetObject("btnQuitarOrden.Image"), System.Drawing.Image)
        Me.btnQuitarOrden.Location = New System.Drawing.Point(255, 21)
        Me.btnQuitarOrden.Name = "btnQuitarOrden"
        Me.btnQuitarOrden.Size = New System.Drawing.Size(27, 21)
        Me.btnQuitarOrden.TabIndex = 127
        Me.btnQuitarOrden.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnQuitarOrden, "Buscar Comercial")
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
        'frResumen
        '
        Me.frResumen.Controls.Add(Me.Label19)
        Me.frResumen.Controls.Add(Me.Label21)
        Me.frResumen.Controls.Add(Me.lbImporteRecargo)
        Me.frResumen.Controls.Add(Me.Label3)
        Me.frResumen.Controls.Add(Me.Label17)
        Me.frResumen.Controls.Add(Me.lbImporteRetencion)
        Me.frResumen.Controls.Add(Me.cbTipoRetencion)
        Me.frResumen.Controls.Add(Me.Label20)
        Me.frResumen.Controls.Add(Me.Label13)
        Me.frResumen.Controls.Add(Me.Label15)
        Me.frResumen.Controls.Add(Me.txtDtoPPago)
        Me.frResumen.Controls.Add(Me.Label8)
        Me.frResumen.Controls.Add(Me.lbBase)
        Me.frResumen.Controls.Add(Me.Label10)
        Me.frResumen.Controls.Add(Me.Label16)
        Me.frResumen.Controls.Add(Me.lbTotal)
        Me.frResumen.Controls.Add(Me.Label18)
        Me.frResumen.Controls.Add(Me.Label12)
        Me.frResumen.Controls.Add(Me.lbImporteIVA)
        Me.frResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frResumen.Location = New System.Drawing.Point(704, 114)
        Me.frResumen.Name = "frResumen"
        Me.frResumen.Size = New System.Drawing.Size(309, 134)
        Me.frResumen.TabIndex = 5
        Me.frResumen.TabStop = False
        Me.frResumen.Text = "Resumen"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(93, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 178
        Me.Label19.Text = "Cuota Rec. :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(264, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(18, 15)
        Me.Label21.TabIndex = 177
        Me.Label21.Text = "€"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteRecargo
        '
        Me.lbImporteRecargo.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRecargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRecargo.Location = New System.Drawing.Point(175, 73)
        Me.lbImporteRecargo.Name = "lbImporteRecargo"
        Me.lbImporteRecargo.Size = New System.Drawing.Size(87, 18)
        Me.lbImporteRecargo.TabIndex = 176
        Me.lbImporteRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(99, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "Cuota Iva :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(265, 92)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 15)
        Me.Label17.TabIndex = 174
        Me.Label17.Text = "€"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteRetencion
        '
        Me.lbImporteRetencion.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRetencion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRetencion.Location = New System.Drawing.Point(175, 93)
        Me.lbImporteRetencion.Name = "lbImporteRetencion"
        Me.lbImporteRetencion.Size = New System.Drawing.Size(87, 18)
        Me.lbImporteRetencion.TabIndex = 173
        Me.lbImporteRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbTipoRetencion
        '
        Me.cbTipoRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoRetencion.Location = New System.Drawing.Point(80, 92)
        Me.cbTipoRetencion.Name = "cbTipoRetencion"
        Me.cbTipoRetencion.Size = New System.Drawing.Size(92, 21)
        Me.cbTipoRetencion.TabIndex = 171
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 96)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 13)
        Me.Label20.TabIndex = 172
        Me.Label20.Text = "Retención:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(232, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 15)
        Me.Label13.TabIndex = 169
        Me.Label13.Text = "%"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(89, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 170
        Me.Label15.Text = "Dto. p. pago:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDtoPPago
        '
        Me.txtDtoPPago.Decimals = CType(4, Byte)
        Me.txtDtoPPago.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDtoPPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoPPago.Format = TextBoxConFormatoVB.tbFormats.Decimal
        Me.txtDtoPPago.Location = New System.Drawing.Point(175, 12)
        Me.txtDtoPPago.Multiline = True
        Me.txtDtoPPago.Name = "txtDtoPPago"
        Me.txtDtoPPago.Size = New System.Drawing.Size(54, 19)
        Me.txtDtoPPago.TabIndex = 168
        Me.txtDtoPPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDtoPPago.UserValues = Nothing
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(264, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "€"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBase
        '
        Me.lbBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase.Location = New System.Drawing.Point(175, 33)
        Me.lbBase.Name = "lbBase"
        Me.lbBase.Size = New System.Drawing.Size(87, 19)
        Me.lbBase.TabIndex = 166
        Me.lbBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(71, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 13)
        Me.Label10.TabIndex = 165
        Me.Label10.Text = "Base Imponible:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(265, 116)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 164
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(175, 113)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(87, 18)
        Me.lbTotal.TabIndex = 163
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(83, 115)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 162
        Me.Label18.Text = "Total Factura:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(264, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 15)
        Me.Label12.TabIndex = 161
        Me.Label12.Text = "€"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteIVA
        '
        Me.lbImporteIVA.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteIVA.Location = New System.Drawing.Point(175, 54)
        Me.lbImporteIVA.Name = "lbImporteIVA"
        Me.lbImporteIVA.Size = New System.Drawing.Size(87, 18)
        Me.lbImporteIVA.TabIndex = 160
        Me.lbImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frFormaPago
        '
        Me.frFormaPago.Controls.Add(Me.cbFormaPago)
        Me.frFormaPago.Controls.Add(Me.Label37)
        Me.frFormaPago.Controls.Add(Me.btnFPago)
        Me.frFormaPago.Controls.Add(Me.lbNFPago)
        Me.frFormaPago.Controls.Add(Me.btnBuscarFPago)
        Me.frFormaPago.Controls.Add(Me.lbFPago)
        Me.frFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFormaPago.Location = New System.Drawing.Point(0, 0)
        Me.frFormaPago.Name = "frFormaPago"
        Me.frFormaPago.Size = New System.Drawing.Size(528, 51)
        Me.frFormaPago.TabIndex = 0
        Me.frFormaPago.TabStop = False
        Me.frFormaPago.Text = "Forma de Pago"
        '
        'cbFormaPago
        '
        Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbFormaPago.Location = New System.Drawing.Point(61, 21)
        Me.cbFormaPago.Name = "cbFormaPago"
        Me.cbFormaPago.Size = New System.Drawing.Size(111, 21)
        Me.cbFormaPago.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(4, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(57, 15)
        Me.Label37.TabIndex = 192
        Me.Label37.Text = "F. pago:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFPago
        '
        Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPago.Image = CType(resources.GetObject("btnFPago.Image"), System.Drawing.Image)
        Me.btnFPago.Location = New System.Drawing.Point(486, 21)
        Me.btnFPago.Name = "btnFPago"
        Me.btnFPago.Size = New System.Drawing.Size(27, 21)
        Me.btnFPago.TabIndex = 191
        Me.btnFPago.Visible = False
        '
        'lbNFPago
        '
        Me.lbNFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFPago.Location = New System.Drawing.Point(176, 21)
        Me.lbNFPago.Name = "lbNFPago"
        Me.lbNFPago.Size = New System.Drawing.Size(40, 21)
        Me.lbNFPago.TabIndex = 190
        Me.lbNFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbNFPago.Visible = False
        '
        'btnBuscarFPago
        '
        Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFPago.Image = CType(resources.GetObject("btnBuscarFPago.Image"), System.Drawing.Image)
        Me.btnBuscarFPago.Location = New System.Drawing.Point(459, 21)
        Me.btnBuscarFPago.Name = "btnBuscarFPago"
        Me.btnBuscarFPago.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFPago.TabIndex = 188
        Me.btnBuscarFPago.Visible = False
        '
        'lbFPago
        '
        Me.lbFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFPago.Location = New System.Drawing.Point(218, 21)
        Me.lbFPago.Name = "lbFPago"
        Me.lbFPago.Size = New System.Drawing.Size(240, 21)
        Me.lbFPago.TabIndex = 189
        Me.lbFPago.Text = "<NINGUNA>"
        Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFPago.Visible = False
        '
        'frVencimientos
        '
        Me.frVencimientos.Controls.Add(Me.dgVencimientos2)
        Me.frVencimientos.Controls.Add(Me.btnEliminarVto)
        Me.frVencimientos.Controls.Add(Me.btnAñadirVto)
        Me.frVencimientos.Controls.Add(Me.Label44)
        Me.frVencimientos.Controls.Add(Me.lblTotalVencim)
        Me.frVencimientos.Controls.Add(Me.Label50)
        Me.frVencimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frVencimientos.Location = New System.Drawing.Point(0, 51)
        Me.frVencimientos.Name = "frVencimientos"
        Me.frVencimientos.Size = New System.Drawing.Size(528, 157)
        Me.frVencimientos.TabIndex = 2
        Me.frVencimientos.TabStop = False
        Me.frVencimientos.Text = "Vencimientos"
        '
        'btnEliminarVto
        '
        Me.btnEliminarVto.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarVto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarVto.Location = New System.Drawing.Point(411, 53)
        Me.btnEliminarVto.Name = "btnEliminarVto"
        Me.btnEliminarVto.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarVto.TabIndex = 1
        Me.btnEliminarVto.Text = "-"
        '
        'btnAñadirVto
        '
        Me.btnAñadirVto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirVto.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirVto.Location = New System.Drawing.Point(411, 20)
        Me.btnAñadirVto.Name = "btnAñadirVto"
        Me.btnAñadirVto.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirVto.TabIndex = 0
        Me.btnAñadirVto.Text = "+"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(410, 93)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(115, 13)
        Me.Label44.TabIndex = 146
        Me.Label44.Text = "Total Vencimientos"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalVencim
        '
        Me.lblTotalVencim.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalVencim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalVencim.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVencim.Location = New System.Drawing.Point(413, 113)
        Me.lblTotalVencim.Name = "lblTotalVencim"
        Me.lblTotalVencim.Size = New System.Drawing.Size(90, 21)
        Me.lblTotalVencim.TabIndex = 145
        Me.lblTotalVencim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(509, 116)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(12, 15)
        Me.Label50.TabIndex = 147
        Me.Label50.Text = "€"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.cbCuentas)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 207)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(525, 44)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "Cuenta banc.:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbCuentas
        '
        Me.cbCuentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCuentas.Location = New System.Drawing.Point(100, 13)
        Me.cbCuentas.Name = "cbCuentas"
        Me.cbCuentas.Size = New System.Drawing.Size(410, 21)
        Me.cbCuentas.TabIndex = 1
        '
        'frComercial
        '
        Me.frComercial.Controls.Add(Me.Label7)
        Me.frComercial.Controls.Add(Me.Label49)
        Me.frComercial.Controls.Add(Me.txtPorcentaje)
        Me.frComercial.Controls.Add(Me.btnBuscarComercial)
        Me.frComercial.Controls.Add(Me.txtNComercial)
        Me.frComercial.Controls.Add(Me.lbComercial)
        Me.frComercial.Controls.Add(Me.Label11)
        Me.frComercial.Dock = System.Windows.Forms.DockStyle.Top
        Me.frComercial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frComercial.Location = New System.Drawing.Point(0, 235)
        Me.frComercial.Name = "frComercial"
        Me.frComercial.Size = New System.Drawing.Size(1137, 51)
        Me.frComercial.TabIndex = 3
        Me.frComercial.TabStop = False
        Me.frComercial.Text = "Datos del Comercial"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(981, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 177
        Me.Label7.Text = "%"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(855, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(69, 15)
        Me.Label49.TabIndex = 176
        Me.Label49.Text = "Porcentaje:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPorcentaje
        '
        Me.txtPorcentaje.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentaje.Location = New System.Drawing.Point(927, 21)
        Me.txtPorcentaje.MaxLength = 0
        Me.txtPorcentaje.Name = "txtPorcentaje"
        Me.txtPorcentaje.Size = New System.Drawing.Size(48, 21)
        Me.txtPorcentaje.TabIndex = 1
        Me.txtPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNComercial
        '
        Me.txtNComercial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNComercial.Location = New System.Drawing.Point(111, 21)
        Me.txtNComercial.MaxLength = 5
        Me.txtNComercial.Name = "txtNComercial"
        Me.txtNComercial.Size = New System.Drawing.Size(69, 21)
        Me.txtNComercial.TabIndex = 0
        '
        'lbComercial
        '
        Me.lbComercial.BackColor = System.Drawing.SystemColors.Info
        Me.lbComercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbComercial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbComercial.Location = New System.Drawing.Point(222, 21)
        Me.lbComercial.Name = "lbComercial"
        Me.lbComercial.Size = New System.Drawing.Size(627, 21)
        Me.lbComercial.TabIndex = 109
        Me.lbComercial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 15)
        Me.Label11.TabIndex = 83
        Me.Label11.Text = "Cód. Comercial:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox7)
        Me.Panel3.Controls.Add(Me.frFormaPago)
        Me.Panel3.Controls.Add(Me.frVencimientos)
        Me.Panel3.Controls.Add(Me.frResumen)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 522)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1137, 254)
        Me.Panel3.TabIndex = 12
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lstIva)
        Me.GroupBox7.Controls.Add(Me.pIva)
        Me.GroupBox7.Location = New System.Drawing.Point(534, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(479, 109)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Resumen IVA"
        '
        'lstIva
        '
        Me.lstIva.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader6, Me.ColumnHeader4})
        Me.lstIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstIva.Location = New System.Drawing.Point(3, 45)
        Me.lstIva.Name = "lstIva"
        Me.lstIva.Size = New System.Drawing.Size(473, 61)
        Me.lstIva.TabIndex = 0
        Me.lstIva.UseCompatibleStateImageBehavior = False
        Me.lstIva.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Base Imp."
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 85
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "IVA"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Cuota IVA"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 76
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Cuota Rec."
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Total"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 90
        '
        'pIva
        '
        Me.pIva.Controls.Add(Me.cbTipoIVA)
        Me.pIva.Controls.Add(Me.Label22)
        Me.pIva.Dock = System.Windows.Forms.DockStyle.Top
        Me.pIva.Location = New System.Drawing.Point(3, 17)
        Me.pIva.Name = "pIva"
        Me.pIva.Size = New System.Drawing.Size(473, 28)
        Me.pIva.TabIndex = 1
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(55, 4)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(175, 21)
        Me.cbTipoIVA.TabIndex = 158
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(15, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 159
        Me.Label22.Text = "IVA:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFoco
        '
        Me.txtFoco.Location = New System.Drawing.Point(741, 6)
        Me.txtFoco.Name = "txtFoco"
        Me.txtFoco.Size = New System.Drawing.Size(21, 21)
        Me.txtFoco.TabIndex = 158
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimir, Me.btnImprimirResumen, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1137, 36)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(47, 33)
        Me.btnNuevo.Text = "Nueva"
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(62, 33)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimir
        '
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(107, 33)
        Me.btnImprimir.Text = "Imprimir Factura"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir (F5)"
        '
        'btnImprimirResumen
        '
        Me.btnImprimirResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirResumen.Image = CType(resources.GetObject("btnImprimirResumen.Image"), System.Drawing.Image)
        Me.btnImprimirResumen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirResumen.Name = "btnImprimirResumen"
        Me.btnImprimirResumen.Size = New System.Drawing.Size(118, 33)
        Me.btnImprimirResumen.Text = "Imprimir Resumen"
        Me.btnImprimirResumen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimirResumen.ToolTipText = "Imprimir Resumen (F6)"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(100, 33)
        Me.ToolStripButton1.Text = "Generar E-Factura"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frOrden
        '
        Me.frOrden.Controls.Add(Me.btnQuitarOrden)
        Me.frOrden.Controls.Add(Me.lbNOrden)
        Me.frOrden.Controls.Add(Me.btnBuscarOrden)
        Me.frOrden.Controls.Add(Me.lbAsuntoOrden)
        Me.frOrden.Controls.Add(Me.Label26)
        Me.frOrden.Dock = System.Windows.Forms.DockStyle.Top
        Me.frOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frOrden.Location = New System.Drawing.Point(0, 184)
        Me.frOrden.Name = "frOrden"
        Me.frOrden.Size = New System.Drawing.Size(1137, 51)
        Me.frOrden.TabIndex = 3
        Me.frOrden.TabStop = False
        Me.frOrden.Text = "Orden Asociada"
        '
        'lbNOrden
        '
        Me.lbNOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbNOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOrden.Location = New System.Drawing.Point(111, 20)
        Me.lbNOrden.Name = "lbNOrden"
        Me.lbNOrden.Size = New System.Drawing.Size(105, 21)
        Me.lbNOrden.TabIndex = 124
        Me.lbNOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAsuntoOrden
        '
        Me.lbAsuntoOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbAsuntoOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAsuntoOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAsuntoOrden.Location = New System.Drawing.Point(288, 21)
        Me.lbAsuntoOrden.Name = "lbAsuntoOrden"
        Me.lbAsuntoOrden.Size = New System.Drawing.Size(696, 21)
        Me.lbAsuntoOrden.TabIndex = 109
        Me.lbAsuntoOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(105, 15)
        Me.Label26.TabIndex = 83
        Me.Label26.Text = "Nº Orden:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmrEscaner
        '
        Me.tmrEscaner.Interval = 500
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(220, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 192
        Me.ToolTip1.SetToolTip(Me.Button1, "Crear Cliente")
        '
        'dgConceptos
        '
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cReferencia, Me.cNArticulo, Me.cTipo, Me.cConcepto, Me.cCantidad, Me.cPrecio, Me.cDto, Me.cImporte, Me.cPrecioNeto, Me.cDtoNeto, Me.cImporteNeto, Me.cSubcuenta, Me.cTipoIva, Me.cBoton, Me.cNumsSerie, Me.cTasas})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 17)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.Height = 21
        Me.dgConceptos.Size = New System.Drawing.Size(1095, 216)
        Me.dgConceptos.TabIndex = 0
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 20
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.Width = 93
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "cNArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.Visible = False
        '
        'cTipo
        '
        Me.cTipo.HeaderText = "cTipo"
        Me.cTipo.Name = "cTipo"
        Me.cTipo.ReadOnly = True
        Me.cTipo.Visible = False
        Me.cTipo.Width = 5
        '
        'cConcepto
        '
        Me.cConcepto.HeaderText = "Concepto"
        Me.cConcepto.MaxInputLength = 150
        Me.cConcepto.Name = "cConcepto"
        Me.cConcepto.Width = 93
        '
        'cCantidad
        '
        cCantidad_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cCantidad.DefaultCellStyle = cCantidad_CellStyle
        Me.cCantidad.HeaderText = "Cant."
        Me.cCantidad.MaxInputLength = 10
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 93
        '
        'cPrecio
        '
        cPrecio_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cPrecio.DefaultCellStyle = cPrecio_CellStyle
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.MaxInputLength = 12
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.Width = 93
        '
        'cDto
        '
        cDto_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cDto.DefaultCellStyle = cDto_CellStyle
        Me.cDto.HeaderText = "Dto."
        Me.cDto.MaxInputLength = 12
        Me.cDto.Name = "cDto"
        Me.cDto.Width = 93
        '
        'cImporte
        '
        cImporte_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cImporte.DefaultCellStyle = cImporte_CellStyle
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.MaxInputLength = 12
        Me.cImporte.Name = "cImporte"
        Me.cImporte.Width = 94
        '
        'cPrecioNeto
        '
        cPrecioNeto_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cPrecioNeto.DefaultCellStyle = cPrecioNeto_CellStyle
        Me.cPrecioNeto.HeaderText = "Precio Neto"
        Me.cPrecioNeto.MaxInputLength = 12
        Me.cPrecioNeto.Name = "cPrecioNeto"
        Me.cPrecioNeto.Width = 93
        '
        'cDtoNeto
        '
        cDtoNeto_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cDtoNeto.DefaultCellStyle = cDtoNeto_CellStyle
        Me.cDtoNeto.HeaderText = "Dto. N."
        Me.cDtoNeto.MaxInputLength = 12
        Me.cDtoNeto.Name = "cDtoNeto"
        Me.cDtoNeto.Width = 93
        '
        'cImporteNeto
        '
        cImporteNeto_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.cImporteNeto.DefaultCellStyle = cImporteNeto_CellStyle
        Me.cImporteNeto.HeaderText = "Imp. Neto"
        Me.cImporteNeto.MaxInputLength = 12
        Me.cImporteNeto.Name = "cImporteNeto"
        Me.cImporteNeto.Width = 93
        '
        'cSubcuenta
        '
        Me.cSubcuenta.HeaderText = "Cuenta Ventas"
        Me.cSubcuenta.Name = "cSubcuenta"
        Me.cSubcuenta.Width = 130
        '
        'cTipoIva
        '
        Me.cTipoIva.HeaderText = "Tipo Iva"
        Me.cTipoIva.Name = "cTipoIva"
        Me.cTipoIva.Width = 93
        '
        'cBoton
        '
        cBoton_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        cBoton_CellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cBoton_CellStyle.ForeColor = System.Drawing.Color.Red
        cBoton_CellStyle.NullValue = ">"
        Me.cBoton.DefaultCellStyle = cBoton_CellStyle
        Me.cBoton.HeaderText = ""
        Me.cBoton.Name = "cBoton"
        Me.cBoton.ReadOnly = True
        Me.cBoton.ToolTipText = "Insertar Articulo"
        Me.cBoton.Width = 25
        '
        'cNumsSerie
        '
        cNumsSerie_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        cNumsSerie_CellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cNumsSerie_CellStyle.ForeColor = System.Drawing.Color.Red
        cNumsSerie_CellStyle.NullValue = "s/n"
        Me.cNumsSerie.DefaultCellStyle = cNumsSerie_CellStyle
        Me.cNumsSerie.HeaderText = ""
        Me.cNumsSerie.Name = "cNumsSerie"
        Me.cNumsSerie.Width = 35
        '
        'cTasas
        '
        cTasas_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        cTasas_CellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cTasas_CellStyle.ForeColor = System.Drawing.Color.Red
        cTasas_CellStyle.NullValue = "T"
        Me.cTasas.DefaultCellStyle = cTasas_CellStyle
        Me.cTasas.HeaderText = ""
        Me.cTasas.Name = "cTasas"
        Me.cTasas.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTasas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cTasas.Width = 35
        '
        'dgVencimientos2
        '
        Me.dgVencimientos2.AllowUserToAddRows = False
        Me.dgVencimientos2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVencimientos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cClase, Me.cNumero, Me.cFecha, Me.cTotal})
        Me.dgVencimientos2.Location = New System.Drawing.Point(6, 20)
        Me.dgVencimientos2.Name = "dgVencimientos2"
        Me.dgVencimientos2.Size = New System.Drawing.Size(399, 131)
        Me.dgVencimientos2.TabIndex = 149
        '
        'cClase
        '
        Me.cClase.HeaderText = "Clase"
        Me.cClase.Items.AddRange(New Object() {"Talón", "Pagaré", "Remesa", "Contado", "Transferencia", "Tarjeta"})
        Me.cClase.Name = "cClase"
        Me.cClase.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cClase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cClase.Width = 120
        '
        'cNumero
        '
        Me.cNumero.HeaderText = "Nº"
        Me.cNumero.Name = "cNumero"
        Me.cNumero.ReadOnly = True
        Me.cNumero.Width = 30
        '
        'cFecha
        '
        cFecha_CellStyle.Format = "dd/MM/yyyy"
        Me.cFecha.DefaultCellStyle = cFecha_CellStyle
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.Width = 90
        '
        'cTotal
        '
        cTotal_CellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        cTotal_CellStyle.Format = "0.00"
        Me.cTotal.DefaultCellStyle = cTotal_CellStyle
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.MaxInputLength = 12
        Me.cTotal.Name = "cTotal"
        Me.cTotal.Width = 90
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridDatePickerColumna1
        '
        DataGridDatePickerColumna1_CellStyle.Format = "dd/MM/yyyy"
        Me.DataGridDatePickerColumna1.DefaultCellStyle = DataGridDatePickerColumna1_CellStyle
        Me.DataGridDatePickerColumna1.HeaderText = "Fecha"
        Me.DataGridDatePickerColumna1.Name = "DataGridDatePickerColumna1"
        Me.DataGridDatePickerColumna1.Width = 90
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'frmDetalleFactura
        '
        Me.ClientSize = New System.Drawing.Size(1137, 776)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.frComercial)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.frOrden)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txtFoco)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmDetalleFactura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle de Factura"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.cPegar.ResumeLayout(False)
        Me.frResumen.ResumeLayout(False)
        Me.frResumen.PerformLayout()
        Me.frFormaPago.ResumeLayout(False)
        Me.frVencimientos.ResumeLayout(False)
        Me.frVencimientos.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.frComercial.ResumeLayout(False)
        Me.frComercial.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.pIva.ResumeLayout(False)
        Me.pIva.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.frOrden.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgVencimientos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
