Partial Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleFacturaProveedor))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
    Me.GroupBox3 = New System.Windows.Forms.GroupBox
    Me.btnBuscar = New System.Windows.Forms.Button
    Me.txtNCliente = New System.Windows.Forms.TextBox
    Me.lblNombre = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.dgConceptos = New GestServicios.DataGridViewIntro
    Me.cTipoIva = New System.Windows.Forms.DataGridViewComboBoxColumn
    Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cDto = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cTipoGasto = New System.Windows.Forms.DataGridViewComboBoxColumn
    Me.cBoton = New System.Windows.Forms.DataGridViewButtonColumn
    Me.cNumsSerie = New System.Windows.Forms.DataGridViewButtonColumn
    Me.cTasas = New System.Windows.Forms.DataGridViewButtonColumn
    Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cDtoTot = New System.Windows.Forms.DataGridViewCheckBoxColumn
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.btnAlbaranes = New System.Windows.Forms.Button
    Me.btnBuscarArticulos1 = New System.Windows.Forms.Button
    Me.btnAñadirLinea1 = New System.Windows.Forms.Button
    Me.btnEliminarLinea1 = New System.Windows.Forms.Button
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.btnBuscarOrden = New System.Windows.Forms.Button
    Me.btnQuitarOrden = New System.Windows.Forms.Button
    Me.btnCuentas = New System.Windows.Forms.Button
    Me.ppdImpresion = New System.Windows.Forms.PrintPreviewDialog
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
    Me.Label10 = New System.Windows.Forms.Label
    Me.lbBaseImponible = New System.Windows.Forms.Label
    Me.Label13 = New System.Windows.Forms.Label
    Me.frResumen = New System.Windows.Forms.GroupBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.txtImporteRetencion = New TextBoxConFormatoVB.FormattedTextBoxVB
    Me.Label26 = New System.Windows.Forms.Label
    Me.Label27 = New System.Windows.Forms.Label
    Me.cbTipoRetencion = New System.Windows.Forms.ComboBox
    Me.txtImporteIVA = New TextBoxConFormatoVB.FormattedTextBoxVB
    Me.Label25 = New System.Windows.Forms.Label
    Me.Label24 = New System.Windows.Forms.Label
    Me.Label21 = New System.Windows.Forms.Label
    Me.lbTotal = New System.Windows.Forms.Label
    Me.Label23 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.txtGastos = New TextBoxConFormatoVB.FormattedTextBoxVB
    Me.Label19 = New System.Windows.Forms.Label
    Me.Label16 = New System.Windows.Forms.Label
    Me.txtDtoPPago = New TextBoxConFormatoVB.FormattedTextBoxVB
    Me.Label12 = New System.Windows.Forms.Label
    Me.txtFoco = New System.Windows.Forms.TextBox
    Me.Panel3 = New System.Windows.Forms.Panel
    Me.Panel5 = New System.Windows.Forms.Panel
    Me.GroupBox7 = New System.Windows.Forms.GroupBox
    Me.lstIva = New GestServicios.DataGridViewIntro
    Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cBaseImp = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cIva = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cCuotaIva = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cCuotaRecargo = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cTotalIva = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.pIva = New System.Windows.Forms.Panel
    Me.cbTipoIVA = New System.Windows.Forms.ComboBox
    Me.Label5 = New System.Windows.Forms.Label
    Me.frVencimientos = New System.Windows.Forms.GroupBox
    Me.dgVencimientos2 = New System.Windows.Forms.DataGridView
    Me.cClase = New System.Windows.Forms.DataGridViewComboBoxColumn
    Me.cNumero = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.cFecha = New GestServicios.DataGridDatePickerColumna
    Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.btnEliminarVto = New System.Windows.Forms.Button
    Me.btnAñadirVto = New System.Windows.Forms.Button
    Me.Label44 = New System.Windows.Forms.Label
    Me.lblTotalVencim = New System.Windows.Forms.Label
    Me.Label50 = New System.Windows.Forms.Label
    Me.GroupBox4 = New System.Windows.Forms.GroupBox
    Me.lbFPago = New System.Windows.Forms.Label
    Me.cbFormaPago = New System.Windows.Forms.ComboBox
    Me.Label37 = New System.Windows.Forms.Label
    Me.btnFPago = New System.Windows.Forms.Button
    Me.lbNFPago = New System.Windows.Forms.Label
    Me.btnBuscarFPago = New System.Windows.Forms.Button
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
    Me.btnCerrar = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.btnNuevo = New System.Windows.Forms.ToolStripButton
    Me.btnModificar = New System.Windows.Forms.ToolStripButton
    Me.btnGuardar = New System.Windows.Forms.ToolStripButton
    Me.btnCancelar = New System.Windows.Forms.ToolStripButton
    Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridDatePickerColumna1 = New GestServicios.DataGridDatePickerColumna
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.frOrden = New System.Windows.Forms.GroupBox
    Me.lbNOrden = New System.Windows.Forms.Label
    Me.lbAsuntoOrden = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.chIncluirNumsSerie = New System.Windows.Forms.CheckBox
    Me.cbTiposGasto = New System.Windows.Forms.ComboBox
    Me.chGastoXLinea = New System.Windows.Forms.CheckBox
    Me.Label9 = New System.Windows.Forms.Label
    Me.txtNumCont = New System.Windows.Forms.TextBox
    Me.txtFechaCont = New System.Windows.Forms.TextBox
    Me.txtFechaFactura = New System.Windows.Forms.TextBox
    Me.dtFechaFactura = New System.Windows.Forms.DateTimePicker
    Me.Label8 = New System.Windows.Forms.Label
    Me.cbTipo = New System.Windows.Forms.ComboBox
    Me.Label7 = New System.Windows.Forms.Label
    Me.chIvaXLinea = New System.Windows.Forms.CheckBox
    Me.cbSerie = New System.Windows.Forms.ComboBox
    Me.Label22 = New System.Windows.Forms.Label
    Me.txtNFactura = New System.Windows.Forms.TextBox
    Me.dpFecha = New System.Windows.Forms.DateTimePicker
    Me.Label2 = New System.Windows.Forms.Label
    Me.lbNFactura = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.GroupBox6 = New System.Windows.Forms.GroupBox
    Me.cbCuentas = New System.Windows.Forms.ComboBox
    Me.GroupBox5 = New System.Windows.Forms.GroupBox
    Me.txtObservaciones = New System.Windows.Forms.TextBox
    Me.Panel4 = New System.Windows.Forms.Panel
    Me.tmrEscaner = New System.Windows.Forms.Timer(Me.components)
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel2.SuspendLayout()
    Me.frResumen.SuspendLayout()
    Me.Panel3.SuspendLayout()
    Me.Panel5.SuspendLayout()
    Me.GroupBox7.SuspendLayout()
    CType(Me.lstIva, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pIva.SuspendLayout()
    Me.frVencimientos.SuspendLayout()
    CType(Me.dgVencimientos2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox4.SuspendLayout()
    Me.ToolStrip1.SuspendLayout()
    Me.frOrden.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox6.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    Me.Panel4.SuspendLayout()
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
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.btnBuscar)
    Me.GroupBox3.Controls.Add(Me.txtNCliente)
    Me.GroupBox3.Controls.Add(Me.lblNombre)
    Me.GroupBox3.Controls.Add(Me.Label6)
    Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
    Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox3.Location = New System.Drawing.Point(0, 36)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(1106, 51)
    Me.GroupBox3.TabIndex = 0
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Datos del Proveedor"
    '
    'btnBuscar
    '
    Me.btnBuscar.ImageIndex = 3
    Me.btnBuscar.ImageList = Me.Imagenes
    Me.btnBuscar.Location = New System.Drawing.Point(189, 21)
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
    'lblNombre
    '
    Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
    Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblNombre.Location = New System.Drawing.Point(222, 21)
    Me.lblNombre.Name = "lblNombre"
    Me.lblNombre.Size = New System.Drawing.Size(762, 21)
    Me.lblNombre.TabIndex = 109
    Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.Location = New System.Drawing.Point(6, 24)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(102, 13)
    Me.Label6.TabIndex = 83
    Me.Label6.Text = "Cód. Proveedor:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.dgConceptos)
    Me.GroupBox2.Controls.Add(Me.Panel2)
    Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.Location = New System.Drawing.Point(0, 192)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(1106, 289)
    Me.GroupBox2.TabIndex = 3
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Detalle"
    '
    'dgConceptos
    '
    Me.dgConceptos.ColumnHeadersHeight = 21
    Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTipoIva, Me.cReferencia, Me.cConcepto, Me.cCantidad, Me.cPrecio, Me.cDto, Me.cImporte, Me.cTipoGasto, Me.cBoton, Me.cNumsSerie, Me.cTasas, Me.cNArticulo, Me.cDtoTot})
    Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgConceptos.Location = New System.Drawing.Point(3, 50)
    Me.dgConceptos.Name = "dgConceptos"
    Me.dgConceptos.RowHeadersWidth = 43
    Me.dgConceptos.RowTemplate.Height = 21
    Me.dgConceptos.Size = New System.Drawing.Size(1100, 236)
    Me.dgConceptos.TabIndex = 0
    '
    'cTipoIva
    '
    Me.cTipoIva.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
    Me.cTipoIva.HeaderText = "Tipo IVA"
    Me.cTipoIva.Name = "cTipoIva"
    Me.cTipoIva.Visible = False
    '
    'cReferencia
    '
    Me.cReferencia.HeaderText = "Referencia"
    Me.cReferencia.MaxInputLength = 20
    Me.cReferencia.Name = "cReferencia"
    Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cReferencia.Width = 90
    '
    'cConcepto
    '
    Me.cConcepto.HeaderText = "Concepto"
    Me.cConcepto.MaxInputLength = 150
    Me.cConcepto.Name = "cConcepto"
    Me.cConcepto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cConcepto.Width = 340
    '
    'cCantidad
    '
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle1
    Me.cCantidad.HeaderText = "Cant."
    Me.cCantidad.MaxInputLength = 10
    Me.cCantidad.Name = "cCantidad"
    Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cCantidad.Width = 50
    '
    'cPrecio
    '
    DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle12
    Me.cPrecio.HeaderText = "Precio"
    Me.cPrecio.MaxInputLength = 12
    Me.cPrecio.Name = "cPrecio"
    Me.cPrecio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cPrecio.Width = 80
    '
    'cDto
    '
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.cDto.DefaultCellStyle = DataGridViewCellStyle13
    Me.cDto.HeaderText = "Dto."
    Me.cDto.MaxInputLength = 12
    Me.cDto.Name = "cDto"
    Me.cDto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cDto.Width = 40
    '
    'cImporte
    '
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.cImporte.DefaultCellStyle = DataGridViewCellStyle14
    Me.cImporte.HeaderText = "Importe"
    Me.cImporte.MaxInputLength = 12
    Me.cImporte.Name = "cImporte"
    Me.cImporte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cImporte.Width = 90
    '
    'cTipoGasto
    '
    Me.cTipoGasto.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
    Me.cTipoGasto.HeaderText = "Tipo de Gasto"
    Me.cTipoGasto.Name = "cTipoGasto"
    Me.cTipoGasto.Width = 200
    '
    'cBoton
    '
    DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Red
    DataGridViewCellStyle15.NullValue = ">"
    Me.cBoton.DefaultCellStyle = DataGridViewCellStyle15
    Me.cBoton.HeaderText = ""
    Me.cBoton.Name = "cBoton"
    Me.cBoton.Text = ""
    Me.cBoton.ToolTipText = "Insertar Artículo"
    Me.cBoton.UseColumnTextForButtonValue = True
    Me.cBoton.Width = 25
    '
    'cNumsSerie
    '
    DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Red
    DataGridViewCellStyle16.NullValue = "s/n"
    Me.cNumsSerie.DefaultCellStyle = DataGridViewCellStyle16
    Me.cNumsSerie.HeaderText = ""
    Me.cNumsSerie.Name = "cNumsSerie"
    Me.cNumsSerie.Width = 35
    '
    'cTasas
    '
    DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Red
    DataGridViewCellStyle17.NullValue = "T"
    Me.cTasas.DefaultCellStyle = DataGridViewCellStyle17
    Me.cTasas.HeaderText = ""
    Me.cTasas.Name = "cTasas"
    Me.cTasas.Width = 35
    '
    'cNArticulo
    '
    Me.cNArticulo.HeaderText = "NArticulo"
    Me.cNArticulo.Name = "cNArticulo"
    Me.cNArticulo.Visible = False
    '
    'cDtoTot
    '
    Me.cDtoTot.HeaderText = "Dto.T"
    Me.cDtoTot.Name = "cDtoTot"
    Me.cDtoTot.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.cDtoTot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    Me.cDtoTot.Width = 45
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.btnAlbaranes)
    Me.Panel2.Controls.Add(Me.btnBuscarArticulos1)
    Me.Panel2.Controls.Add(Me.btnAñadirLinea1)
    Me.Panel2.Controls.Add(Me.btnEliminarLinea1)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel2.Location = New System.Drawing.Point(3, 17)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(1100, 33)
    Me.Panel2.TabIndex = 0
    '
    'btnAlbaranes
    '
    Me.btnAlbaranes.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnAlbaranes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.btnAlbaranes.Image = CType(resources.GetObject("btnAlbaranes.Image"), System.Drawing.Image)
    Me.btnAlbaranes.Location = New System.Drawing.Point(108, 3)
    Me.btnAlbaranes.Name = "btnAlbaranes"
    Me.btnAlbaranes.Size = New System.Drawing.Size(27, 27)
    Me.btnAlbaranes.TabIndex = 151
    Me.ToolTip1.SetToolTip(Me.btnAlbaranes, "Añadir Albaranes a la Factura")
    '
    'btnBuscarArticulos1
    '
    Me.btnBuscarArticulos1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnBuscarArticulos1.Image = CType(resources.GetObject("btnBuscarArticulos1.Image"), System.Drawing.Image)
    Me.btnBuscarArticulos1.Location = New System.Drawing.Point(9, 3)
    Me.btnBuscarArticulos1.Name = "btnBuscarArticulos1"
    Me.btnBuscarArticulos1.Size = New System.Drawing.Size(27, 27)
    Me.btnBuscarArticulos1.TabIndex = 150
    Me.btnBuscarArticulos1.TabStop = False
    Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos1, "Buscar Artículos")
    '
    'btnAñadirLinea1
    '
    Me.btnAñadirLinea1.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnAñadirLinea1.ForeColor = System.Drawing.Color.Green
    Me.btnAñadirLinea1.Location = New System.Drawing.Point(42, 3)
    Me.btnAñadirLinea1.Name = "btnAñadirLinea1"
    Me.btnAñadirLinea1.Size = New System.Drawing.Size(27, 27)
    Me.btnAñadirLinea1.TabIndex = 1
    Me.btnAñadirLinea1.TabStop = False
    Me.btnAñadirLinea1.Text = "+"
    Me.ToolTip1.SetToolTip(Me.btnAñadirLinea1, "Añadir concepto")
    '
    'btnEliminarLinea1
    '
    Me.btnEliminarLinea1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnEliminarLinea1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.btnEliminarLinea1.Location = New System.Drawing.Point(75, 3)
    Me.btnEliminarLinea1.Name = "btnEliminarLinea1"
    Me.btnEliminarLinea1.Size = New System.Drawing.Size(27, 27)
    Me.btnEliminarLinea1.TabIndex = 2
    Me.btnEliminarLinea1.TabStop = False
    Me.btnEliminarLinea1.Text = "-"
    Me.ToolTip1.SetToolTip(Me.btnEliminarLinea1, "Eliminar concepto")
    '
    'btnBuscarOrden
    '
    Me.btnBuscarOrden.ImageIndex = 3
    Me.btnBuscarOrden.ImageList = Me.Imagenes
    Me.btnBuscarOrden.Location = New System.Drawing.Point(222, 15)
    Me.btnBuscarOrden.Name = "btnBuscarOrden"
    Me.btnBuscarOrden.Size = New System.Drawing.Size(27, 21)
    Me.btnBuscarOrden.TabIndex = 0
    Me.btnBuscarOrden.TabStop = False
    Me.ToolTip1.SetToolTip(Me.btnBuscarOrden, "Buscar Comercial")
    '
    'btnQuitarOrden
    '
    Me.btnQuitarOrden.Image = CType(resources.GetObject("btnQuitarOrden.Image"), System.Drawing.Image)
    Me.btnQuitarOrden.Location = New System.Drawing.Point(255, 15)
    Me.btnQuitarOrden.Name = "btnQuitarOrden"
    Me.btnQuitarOrden.Size = New System.Drawing.Size(27, 21)
    Me.btnQuitarOrden.TabIndex = 125
    Me.btnQuitarOrden.TabStop = False
    Me.ToolTip1.SetToolTip(Me.btnQuitarOrden, "Buscar Comercial")
    '
    'btnCuentas
    '
    Me.btnCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCuentas.Image = CType(resources.GetObject("btnCuentas.Image"), System.Drawing.Image)
    Me.btnCuentas.Location = New System.Drawing.Point(451, 15)
    Me.btnCuentas.Name = "btnCuentas"
    Me.btnCuentas.Size = New System.Drawing.Size(27, 21)
    Me.btnCuentas.TabIndex = 193
    Me.btnCuentas.TabStop = False
    Me.ToolTip1.SetToolTip(Me.btnCuentas, "Agregar tipo de gasto")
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
    'Label10
    '
    Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.Location = New System.Drawing.Point(209, 47)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(15, 15)
    Me.Label10.TabIndex = 156
    Me.Label10.Text = "€"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbBaseImponible
    '
    Me.lbBaseImponible.BackColor = System.Drawing.SystemColors.Info
    Me.lbBaseImponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lbBaseImponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbBaseImponible.Location = New System.Drawing.Point(116, 44)
    Me.lbBaseImponible.Name = "lbBaseImponible"
    Me.lbBaseImponible.Size = New System.Drawing.Size(90, 21)
    Me.lbBaseImponible.TabIndex = 155
    Me.lbBaseImponible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label13.Location = New System.Drawing.Point(9, 48)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(101, 13)
    Me.Label13.TabIndex = 154
    Me.Label13.Text = "Base Imponible:"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'frResumen
    '
    Me.frResumen.Controls.Add(Me.Label3)
    Me.frResumen.Controls.Add(Me.txtImporteRetencion)
    Me.frResumen.Controls.Add(Me.Label26)
    Me.frResumen.Controls.Add(Me.Label27)
    Me.frResumen.Controls.Add(Me.cbTipoRetencion)
    Me.frResumen.Controls.Add(Me.txtImporteIVA)
    Me.frResumen.Controls.Add(Me.Label25)
    Me.frResumen.Controls.Add(Me.Label24)
    Me.frResumen.Controls.Add(Me.Label21)
    Me.frResumen.Controls.Add(Me.lbTotal)
    Me.frResumen.Controls.Add(Me.Label23)
    Me.frResumen.Controls.Add(Me.Label18)
    Me.frResumen.Controls.Add(Me.txtGastos)
    Me.frResumen.Controls.Add(Me.Label19)
    Me.frResumen.Controls.Add(Me.Label16)
    Me.frResumen.Controls.Add(Me.txtDtoPPago)
    Me.frResumen.Controls.Add(Me.Label12)
    Me.frResumen.Controls.Add(Me.Label10)
    Me.frResumen.Controls.Add(Me.lbBaseImponible)
    Me.frResumen.Controls.Add(Me.Label13)
    Me.frResumen.Dock = System.Windows.Forms.DockStyle.Right
    Me.frResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frResumen.Location = New System.Drawing.Point(878, 3)
    Me.frResumen.Name = "frResumen"
    Me.frResumen.Size = New System.Drawing.Size(225, 186)
    Me.frResumen.TabIndex = 2
    Me.frResumen.TabStop = False
    Me.frResumen.Text = "Resumen"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(4, 120)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(106, 13)
    Me.Label3.TabIndex = 175
    Me.Label3.Text = "Cuota Retención:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtImporteRetencion
    '
    Me.txtImporteRetencion.Decimals = CType(2, Byte)
    Me.txtImporteRetencion.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
    Me.txtImporteRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtImporteRetencion.Format = TextBoxConFormatoVB.tbFormats.Number
    Me.txtImporteRetencion.Location = New System.Drawing.Point(116, 117)
    Me.txtImporteRetencion.Name = "txtImporteRetencion"
    Me.txtImporteRetencion.Size = New System.Drawing.Size(90, 21)
    Me.txtImporteRetencion.TabIndex = 3
    Me.txtImporteRetencion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtImporteRetencion.UserValues = Nothing
    '
    'Label26
    '
    Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label26.Location = New System.Drawing.Point(209, 120)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(12, 15)
    Me.Label26.TabIndex = 174
    Me.Label26.Text = "€"
    Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label27
    '
    Me.Label27.AutoSize = True
    Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label27.Location = New System.Drawing.Point(14, 95)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(96, 13)
    Me.Label27.TabIndex = 173
    Me.Label27.Text = "Tipo Retención:"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'cbTipoRetencion
    '
    Me.cbTipoRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbTipoRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbTipoRetencion.Location = New System.Drawing.Point(116, 92)
    Me.cbTipoRetencion.Name = "cbTipoRetencion"
    Me.cbTipoRetencion.Size = New System.Drawing.Size(105, 21)
    Me.cbTipoRetencion.TabIndex = 2
    '
    'txtImporteIVA
    '
    Me.txtImporteIVA.Decimals = CType(2, Byte)
    Me.txtImporteIVA.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
    Me.txtImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtImporteIVA.Format = TextBoxConFormatoVB.tbFormats.Number
    Me.txtImporteIVA.Location = New System.Drawing.Point(116, 68)
    Me.txtImporteIVA.Name = "txtImporteIVA"
    Me.txtImporteIVA.ReadOnly = True
    Me.txtImporteIVA.Size = New System.Drawing.Size(90, 21)
    Me.txtImporteIVA.TabIndex = 1
    Me.txtImporteIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtImporteIVA.UserValues = Nothing
    '
    'Label25
    '
    Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.Location = New System.Drawing.Point(209, 71)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(12, 15)
    Me.Label25.TabIndex = 170
    Me.Label25.Text = "€"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label24.Location = New System.Drawing.Point(39, 71)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(71, 13)
    Me.Label24.TabIndex = 167
    Me.Label24.Text = "Cuota IVA:"
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label21
    '
    Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label21.Location = New System.Drawing.Point(209, 168)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(15, 15)
    Me.Label21.TabIndex = 165
    Me.Label21.Text = "€"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbTotal
    '
    Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
    Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbTotal.Location = New System.Drawing.Point(116, 165)
    Me.lbTotal.Name = "lbTotal"
    Me.lbTotal.Size = New System.Drawing.Size(90, 21)
    Me.lbTotal.TabIndex = 164
    Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label23.Location = New System.Drawing.Point(70, 169)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(40, 13)
    Me.Label23.TabIndex = 163
    Me.Label23.Text = "Total:"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label18
    '
    Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.Location = New System.Drawing.Point(209, 144)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(15, 15)
    Me.Label18.TabIndex = 162
    Me.Label18.Text = "€"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtGastos
    '
    Me.txtGastos.Decimals = CType(4, Byte)
    Me.txtGastos.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
    Me.txtGastos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtGastos.Format = TextBoxConFormatoVB.tbFormats.Number
    Me.txtGastos.Location = New System.Drawing.Point(116, 141)
    Me.txtGastos.Name = "txtGastos"
    Me.txtGastos.Size = New System.Drawing.Size(90, 21)
    Me.txtGastos.TabIndex = 4
    Me.txtGastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtGastos.UserValues = Nothing
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.Location = New System.Drawing.Point(9, 144)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(101, 13)
    Me.Label19.TabIndex = 160
    Me.Label19.Text = "Gastos suplidos:"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label16
    '
    Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label16.Location = New System.Drawing.Point(167, 23)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(15, 15)
    Me.Label16.TabIndex = 159
    Me.Label16.Text = "%"
    Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtDtoPPago
    '
    Me.txtDtoPPago.Decimals = CType(4, Byte)
    Me.txtDtoPPago.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
    Me.txtDtoPPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtDtoPPago.Format = TextBoxConFormatoVB.tbFormats.Number
    Me.txtDtoPPago.Location = New System.Drawing.Point(116, 20)
    Me.txtDtoPPago.Name = "txtDtoPPago"
    Me.txtDtoPPago.Size = New System.Drawing.Size(48, 21)
    Me.txtDtoPPago.TabIndex = 0
    Me.txtDtoPPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtDtoPPago.UserValues = Nothing
    '
    'Label12
    '
    Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.Location = New System.Drawing.Point(23, 22)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(87, 15)
    Me.Label12.TabIndex = 157
    Me.Label12.Text = "Dto. p. pago:"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtFoco
    '
    Me.txtFoco.Location = New System.Drawing.Point(837, 3)
    Me.txtFoco.Name = "txtFoco"
    Me.txtFoco.Size = New System.Drawing.Size(21, 21)
    Me.txtFoco.TabIndex = 157
    '
    'Panel3
    '
    Me.Panel3.Controls.Add(Me.Panel5)
    Me.Panel3.Controls.Add(Me.GroupBox4)
    Me.Panel3.Controls.Add(Me.frResumen)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel3.Location = New System.Drawing.Point(0, 481)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Padding = New System.Windows.Forms.Padding(3)
    Me.Panel3.Size = New System.Drawing.Size(1106, 192)
    Me.Panel3.TabIndex = 4
    '
    'Panel5
    '
    Me.Panel5.Controls.Add(Me.GroupBox7)
    Me.Panel5.Controls.Add(Me.frVencimientos)
    Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel5.Location = New System.Drawing.Point(3, 48)
    Me.Panel5.Name = "Panel5"
    Me.Panel5.Size = New System.Drawing.Size(875, 141)
    Me.Panel5.TabIndex = 2
    '
    'GroupBox7
    '
    Me.GroupBox7.Controls.Add(Me.lstIva)
    Me.GroupBox7.Controls.Add(Me.pIva)
    Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupBox7.Location = New System.Drawing.Point(435, 0)
    Me.GroupBox7.Name = "GroupBox7"
    Me.GroupBox7.Size = New System.Drawing.Size(440, 141)
    Me.GroupBox7.TabIndex = 0
    Me.GroupBox7.TabStop = False
    Me.GroupBox7.Text = "Resumen IVA"
    '
    'lstIva
    '
    Me.lstIva.AllowUserToAddRows = False
    Me.lstIva.AllowUserToDeleteRows = False
    Me.lstIva.AllowUserToResizeColumns = False
    Me.lstIva.AllowUserToResizeRows = False
    Me.lstIva.ColumnHeadersHeight = 21
    Me.lstIva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.cBaseImp, Me.cIva, Me.cCuotaIva, Me.cCuotaRecargo, Me.cTotalIva})
    Me.lstIva.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lstIva.Location = New System.Drawing.Point(3, 45)
    Me.lstIva.Name = "lstIva"
    Me.lstIva.RowHeadersWidth = 10
    Me.lstIva.Size = New System.Drawing.Size(434, 93)
    Me.lstIva.TabIndex = 3
    '
    'Column1
    '
    Me.Column1.HeaderText = "Column1"
    Me.Column1.Name = "Column1"
    Me.Column1.ReadOnly = True
    Me.Column1.Visible = False
    '
    'cBaseImp
    '
    Me.cBaseImp.HeaderText = "Base Imp."
    Me.cBaseImp.Name = "cBaseImp"
    Me.cBaseImp.ReadOnly = True
    Me.cBaseImp.Width = 85
    '
    'cIva
    '
    Me.cIva.HeaderText = "Iva"
    Me.cIva.Name = "cIva"
    Me.cIva.ReadOnly = True
    Me.cIva.Width = 80
    '
    'cCuotaIva
    '
    Me.cCuotaIva.HeaderText = "Val.Iva"
    Me.cCuotaIva.Name = "cCuotaIva"
    Me.cCuotaIva.Width = 60
    '
    'cCuotaRecargo
    '
    Me.cCuotaRecargo.HeaderText = "Val.Rec."
    Me.cCuotaRecargo.Name = "cCuotaRecargo"
    Me.cCuotaRecargo.Width = 60
    '
    'cTotalIva
    '
    Me.cTotalIva.HeaderText = "Total"
    Me.cTotalIva.Name = "cTotalIva"
    Me.cTotalIva.ReadOnly = True
    Me.cTotalIva.Width = 80
    '
    'pIva
    '
    Me.pIva.Controls.Add(Me.cbTipoIVA)
    Me.pIva.Controls.Add(Me.Label5)
    Me.pIva.Dock = System.Windows.Forms.DockStyle.Top
    Me.pIva.Location = New System.Drawing.Point(3, 17)
    Me.pIva.Name = "pIva"
    Me.pIva.Size = New System.Drawing.Size(434, 28)
    Me.pIva.TabIndex = 2
    '
    'cbTipoIVA
    '
    Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbTipoIVA.Location = New System.Drawing.Point(55, 4)
    Me.cbTipoIVA.Name = "cbTipoIVA"
    Me.cbTipoIVA.Size = New System.Drawing.Size(175, 21)
    Me.cbTipoIVA.TabIndex = 0
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(15, 8)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(33, 13)
    Me.Label5.TabIndex = 159
    Me.Label5.Text = "IVA:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'frVencimientos
    '
    Me.frVencimientos.Controls.Add(Me.dgVencimientos2)
    Me.frVencimientos.Controls.Add(Me.btnEliminarVto)
    Me.frVencimientos.Controls.Add(Me.btnAñadirVto)
    Me.frVencimientos.Controls.Add(Me.Label44)
    Me.frVencimientos.Controls.Add(Me.lblTotalVencim)
    Me.frVencimientos.Controls.Add(Me.Label50)
    Me.frVencimientos.Dock = System.Windows.Forms.DockStyle.Left
    Me.frVencimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frVencimientos.Location = New System.Drawing.Point(0, 0)
    Me.frVencimientos.Name = "frVencimientos"
    Me.frVencimientos.Size = New System.Drawing.Size(435, 141)
    Me.frVencimientos.TabIndex = 0
    Me.frVencimientos.TabStop = False
    Me.frVencimientos.Text = "Vencimientos"
    '
    'dgVencimientos2
    '
    Me.dgVencimientos2.AllowUserToAddRows = False
    Me.dgVencimientos2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgVencimientos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cClase, Me.cNumero, Me.cFecha, Me.cTotal})
    Me.dgVencimientos2.Location = New System.Drawing.Point(6, 17)
    Me.dgVencimientos2.Name = "dgVencimientos2"
    Me.dgVencimientos2.Size = New System.Drawing.Size(395, 97)
    Me.dgVencimientos2.TabIndex = 193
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
    DataGridViewCellStyle18.Format = "dd/MM/yyyy"
    Me.cFecha.DefaultCellStyle = DataGridViewCellStyle18
    Me.cFecha.HeaderText = "Fecha"
    Me.cFecha.Name = "cFecha"
    Me.cFecha.Width = 90
    '
    'cTotal
    '
    DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle19.Format = "0.00"
    Me.cTotal.DefaultCellStyle = DataGridViewCellStyle19
    Me.cTotal.HeaderText = "Total"
    Me.cTotal.MaxInputLength = 12
    Me.cTotal.Name = "cTotal"
    Me.cTotal.Width = 90
    '
    'btnEliminarVto
    '
    Me.btnEliminarVto.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnEliminarVto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.btnEliminarVto.Location = New System.Drawing.Point(404, 50)
    Me.btnEliminarVto.Name = "btnEliminarVto"
    Me.btnEliminarVto.Size = New System.Drawing.Size(27, 27)
    Me.btnEliminarVto.TabIndex = 2
    Me.btnEliminarVto.Text = "-"
    '
    'btnAñadirVto
    '
    Me.btnAñadirVto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnAñadirVto.ForeColor = System.Drawing.Color.Green
    Me.btnAñadirVto.Location = New System.Drawing.Point(404, 17)
    Me.btnAñadirVto.Name = "btnAñadirVto"
    Me.btnAñadirVto.Size = New System.Drawing.Size(27, 27)
    Me.btnAñadirVto.TabIndex = 1
    Me.btnAñadirVto.Text = "+"
    '
    'Label44
    '
    Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label44.Location = New System.Drawing.Point(160, 120)
    Me.Label44.Name = "Label44"
    Me.Label44.Size = New System.Drawing.Size(120, 15)
    Me.Label44.TabIndex = 146
    Me.Label44.Text = "Total Vencimientos"
    Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblTotalVencim
    '
    Me.lblTotalVencim.BackColor = System.Drawing.SystemColors.Info
    Me.lblTotalVencim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblTotalVencim.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTotalVencim.Location = New System.Drawing.Point(286, 117)
    Me.lblTotalVencim.Name = "lblTotalVencim"
    Me.lblTotalVencim.Size = New System.Drawing.Size(93, 21)
    Me.lblTotalVencim.TabIndex = 145
    Me.lblTotalVencim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label50
    '
    Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label50.Location = New System.Drawing.Point(382, 119)
    Me.Label50.Name = "Label50"
    Me.Label50.Size = New System.Drawing.Size(12, 15)
    Me.Label50.TabIndex = 147
    Me.Label50.Text = "€"
    Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.lbFPago)
    Me.GroupBox4.Controls.Add(Me.cbFormaPago)
    Me.GroupBox4.Controls.Add(Me.Label37)
    Me.GroupBox4.Controls.Add(Me.btnFPago)
    Me.GroupBox4.Controls.Add(Me.lbNFPago)
    Me.GroupBox4.Controls.Add(Me.btnBuscarFPago)
    Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
    Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(875, 45)
    Me.GroupBox4.TabIndex = 1
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "Forma de Pago"
    '
    'lbFPago
    '
    Me.lbFPago.BackColor = System.Drawing.SystemColors.Info
    Me.lbFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lbFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbFPago.Location = New System.Drawing.Point(234, 15)
    Me.lbFPago.Name = "lbFPago"
    Me.lbFPago.Size = New System.Drawing.Size(471, 21)
    Me.lbFPago.TabIndex = 189
    Me.lbFPago.Text = "<NINGUNA>"
    Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbFPago.Visible = False
    '
    'cbFormaPago
    '
    Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
    Me.cbFormaPago.Location = New System.Drawing.Point(75, 15)
    Me.cbFormaPago.Name = "cbFormaPago"
    Me.cbFormaPago.Size = New System.Drawing.Size(111, 21)
    Me.cbFormaPago.TabIndex = 0
    '
    'Label37
    '
    Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label37.Location = New System.Drawing.Point(12, 19)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(57, 15)
    Me.Label37.TabIndex = 1
    Me.Label37.Text = "F. pago:"
    Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'btnFPago
    '
    Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnFPago.Image = CType(resources.GetObject("btnFPago.Image"), System.Drawing.Image)
    Me.btnFPago.Location = New System.Drawing.Point(743, 15)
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
    Me.lbNFPago.Location = New System.Drawing.Point(190, 15)
    Me.lbNFPago.Name = "lbNFPago"
    Me.lbNFPago.Size = New System.Drawing.Size(40, 21)
    Me.lbNFPago.TabIndex = 190
    Me.lbNFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbNFPago.Visible = False
    '
    'btnBuscarFPago
    '
    Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnBuscarFPago.ImageIndex = 3
    Me.btnBuscarFPago.ImageList = Me.Imagenes
    Me.btnBuscarFPago.Location = New System.Drawing.Point(711, 15)
    Me.btnBuscarFPago.Name = "btnBuscarFPago"
    Me.btnBuscarFPago.Size = New System.Drawing.Size(27, 21)
    Me.btnBuscarFPago.TabIndex = 188
    Me.btnBuscarFPago.Visible = False
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(1106, 36)
    Me.ToolStrip1.TabIndex = 160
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
    Me.btnGuardar.ToolTipText = "Guardar (F4) Guardar y Nuevo (F5)"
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
    'DataGridViewTextBoxColumn1
    '
    Me.DataGridViewTextBoxColumn1.HeaderText = "Nº"
    Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
    Me.DataGridViewTextBoxColumn1.ReadOnly = True
    Me.DataGridViewTextBoxColumn1.Width = 30
    '
    'DataGridDatePickerColumna1
    '
    DataGridViewCellStyle2.Format = "dd/MM/yyyy"
    Me.DataGridDatePickerColumna1.DefaultCellStyle = DataGridViewCellStyle2
    Me.DataGridDatePickerColumna1.HeaderText = "Fecha"
    Me.DataGridDatePickerColumna1.Name = "DataGridDatePickerColumna1"
    Me.DataGridDatePickerColumna1.Width = 90
    '
    'DataGridViewTextBoxColumn2
    '
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle5.Format = "0.00"
    Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
    Me.DataGridViewTextBoxColumn2.HeaderText = "Total"
    Me.DataGridViewTextBoxColumn2.MaxInputLength = 12
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.Width = 90
    '
    'DataGridViewTextBoxColumn3
    '
    Me.DataGridViewTextBoxColumn3.HeaderText = "Referencia"
    Me.DataGridViewTextBoxColumn3.MaxInputLength = 20
    Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
    Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn3.Width = 90
    '
    'DataGridViewTextBoxColumn4
    '
    Me.DataGridViewTextBoxColumn4.HeaderText = "Concepto"
    Me.DataGridViewTextBoxColumn4.MaxInputLength = 150
    Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
    Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn4.Width = 340
    '
    'DataGridViewTextBoxColumn5
    '
    DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
    Me.DataGridViewTextBoxColumn5.HeaderText = "Cant."
    Me.DataGridViewTextBoxColumn5.MaxInputLength = 10
    Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
    Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn5.Width = 50
    '
    'DataGridViewTextBoxColumn6
    '
    DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
    Me.DataGridViewTextBoxColumn6.HeaderText = "Precio"
    Me.DataGridViewTextBoxColumn6.MaxInputLength = 12
    Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
    Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn6.Width = 80
    '
    'DataGridViewTextBoxColumn7
    '
    DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle8
    Me.DataGridViewTextBoxColumn7.HeaderText = "Dto."
    Me.DataGridViewTextBoxColumn7.MaxInputLength = 12
    Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
    Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn7.Width = 40
    '
    'DataGridViewTextBoxColumn8
    '
    DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle11
    Me.DataGridViewTextBoxColumn8.HeaderText = "Importe"
    Me.DataGridViewTextBoxColumn8.MaxInputLength = 12
    Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
    Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn8.Width = 90
    '
    'DataGridViewTextBoxColumn9
    '
    Me.DataGridViewTextBoxColumn9.HeaderText = "PVP"
    Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
    Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn9.Width = 90
    '
    'frOrden
    '
    Me.frOrden.Controls.Add(Me.btnQuitarOrden)
    Me.frOrden.Controls.Add(Me.lbNOrden)
    Me.frOrden.Controls.Add(Me.btnBuscarOrden)
    Me.frOrden.Controls.Add(Me.lbAsuntoOrden)
    Me.frOrden.Controls.Add(Me.Label4)
    Me.frOrden.Dock = System.Windows.Forms.DockStyle.Top
    Me.frOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frOrden.Location = New System.Drawing.Point(0, 87)
    Me.frOrden.Name = "frOrden"
    Me.frOrden.Size = New System.Drawing.Size(1106, 40)
    Me.frOrden.TabIndex = 1
    Me.frOrden.TabStop = False
    Me.frOrden.Text = "Orden Asociada"
    '
    'lbNOrden
    '
    Me.lbNOrden.BackColor = System.Drawing.SystemColors.Info
    Me.lbNOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lbNOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbNOrden.Location = New System.Drawing.Point(111, 14)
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
    Me.lbAsuntoOrden.Location = New System.Drawing.Point(289, 15)
    Me.lbAsuntoOrden.Name = "lbAsuntoOrden"
    Me.lbAsuntoOrden.Size = New System.Drawing.Size(695, 21)
    Me.lbAsuntoOrden.TabIndex = 109
    Me.lbAsuntoOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label4
    '
    Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(3, 17)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(105, 15)
    Me.Label4.TabIndex = 83
    Me.Label4.Text = "Nº Orden:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.chIncluirNumsSerie)
    Me.GroupBox1.Controls.Add(Me.cbTiposGasto)
    Me.GroupBox1.Controls.Add(Me.chGastoXLinea)
    Me.GroupBox1.Controls.Add(Me.Label9)
    Me.GroupBox1.Controls.Add(Me.txtNumCont)
    Me.GroupBox1.Controls.Add(Me.txtFechaCont)
    Me.GroupBox1.Controls.Add(Me.txtFechaFactura)
    Me.GroupBox1.Controls.Add(Me.dtFechaFactura)
    Me.GroupBox1.Controls.Add(Me.Label8)
    Me.GroupBox1.Controls.Add(Me.cbTipo)
    Me.GroupBox1.Controls.Add(Me.Label7)
    Me.GroupBox1.Controls.Add(Me.chIvaXLinea)
    Me.GroupBox1.Controls.Add(Me.cbSerie)
    Me.GroupBox1.Controls.Add(Me.Label22)
    Me.GroupBox1.Controls.Add(Me.txtNFactura)
    Me.GroupBox1.Controls.Add(Me.dpFecha)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.lbNFactura)
    Me.GroupBox1.Controls.Add(Me.Label1)
    Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
    Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(0, 127)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(1106, 65)
    Me.GroupBox1.TabIndex = 2
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Datos de la Factura"
    '
    'chIncluirNumsSerie
    '
    Me.chIncluirNumsSerie.AutoSize = True
    Me.chIncluirNumsSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chIncluirNumsSerie.Location = New System.Drawing.Point(424, 39)
    Me.chIncluirNumsSerie.Name = "chIncluirNumsSerie"
    Me.chIncluirNumsSerie.Size = New System.Drawing.Size(212, 17)
    Me.chIncluirNumsSerie.TabIndex = 209
    Me.chIncluirNumsSerie.Text = "Incluir Nums. Serie En Concepto"
    '
    'cbTiposGasto
    '
    Me.cbTiposGasto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbTiposGasto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbTiposGasto.Location = New System.Drawing.Point(766, 37)
    Me.cbTiposGasto.Name = "cbTiposGasto"
    Me.cbTiposGasto.Size = New System.Drawing.Size(276, 21)
    Me.cbTiposGasto.TabIndex = 208
    '
    'chGastoXLinea
    '
    Me.chGastoXLinea.AutoSize = True
    Me.chGastoXLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chGastoXLinea.Location = New System.Drawing.Point(644, 40)
    Me.chGastoXLinea.Name = "chGastoXLinea"
    Me.chGastoXLinea.Size = New System.Drawing.Size(116, 17)
    Me.chGastoXLinea.TabIndex = 207
    Me.chGastoXLinea.Text = "Gasto Por Linea"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.Location = New System.Drawing.Point(268, 41)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(61, 13)
    Me.Label9.TabIndex = 206
    Me.Label9.Text = "Nº Cont.:"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtNumCont
    '
    Me.txtNumCont.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtNumCont.Location = New System.Drawing.Point(330, 37)
    Me.txtNumCont.MaxLength = 20
    Me.txtNumCont.Name = "txtNumCont"
    Me.txtNumCont.Size = New System.Drawing.Size(85, 21)
    Me.txtNumCont.TabIndex = 5
    Me.txtNumCont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtFechaCont
    '
    Me.txtFechaCont.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFechaCont.Location = New System.Drawing.Point(530, 13)
    Me.txtFechaCont.MaxLength = 10
    Me.txtFechaCont.Name = "txtFechaCont"
    Me.txtFechaCont.Size = New System.Drawing.Size(90, 21)
    Me.txtFechaCont.TabIndex = 2
    '
    'txtFechaFactura
    '
    Me.txtFechaFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFechaFactura.Location = New System.Drawing.Point(330, 13)
    Me.txtFechaFactura.MaxLength = 10
    Me.txtFechaFactura.Name = "txtFechaFactura"
    Me.txtFechaFactura.Size = New System.Drawing.Size(85, 21)
    Me.txtFechaFactura.TabIndex = 1
    '
    'dtFechaFactura
    '
    Me.dtFechaFactura.CustomFormat = "dd/MM/yy"
    Me.dtFechaFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.dtFechaFactura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtFechaFactura.ImeMode = System.Windows.Forms.ImeMode.Katakana
    Me.dtFechaFactura.Location = New System.Drawing.Point(413, 13)
    Me.dtFechaFactura.Name = "dtFechaFactura"
    Me.dtFechaFactura.Size = New System.Drawing.Size(21, 21)
    Me.dtFechaFactura.TabIndex = 203
    Me.dtFechaFactura.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
    '
    'Label8
    '
    Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.Location = New System.Drawing.Point(436, 17)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(97, 15)
    Me.Label8.TabIndex = 201
    Me.Label8.Text = "Fecha Contab.:"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'cbTipo
    '
    Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbTipo.Items.AddRange(New Object() {"NACIONAL", "INTRACOMUNITARIO"})
    Me.cbTipo.Location = New System.Drawing.Point(766, 13)
    Me.cbTipo.Name = "cbTipo"
    Me.cbTipo.Size = New System.Drawing.Size(156, 21)
    Me.cbTipo.TabIndex = 3
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(674, 16)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(92, 15)
    Me.Label7.TabIndex = 199
    Me.Label7.Text = "Tipo de Fact. :"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'chIvaXLinea
    '
    Me.chIvaXLinea.AutoSize = True
    Me.chIvaXLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chIvaXLinea.Location = New System.Drawing.Point(928, 15)
    Me.chIvaXLinea.Name = "chIvaXLinea"
    Me.chIvaXLinea.Size = New System.Drawing.Size(99, 17)
    Me.chIvaXLinea.TabIndex = 5
    Me.chIvaXLinea.Text = "Iva por linea"
    '
    'cbSerie
    '
    Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbSerie.Location = New System.Drawing.Point(111, 14)
    Me.cbSerie.Name = "cbSerie"
    Me.cbSerie.Size = New System.Drawing.Size(39, 21)
    Me.cbSerie.TabIndex = 0
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label22.Location = New System.Drawing.Point(19, 41)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(86, 13)
    Me.Label22.TabIndex = 196
    Me.Label22.Text = "Nº Fra. Prov.:"
    Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtNFactura
    '
    Me.txtNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtNFactura.Location = New System.Drawing.Point(111, 38)
    Me.txtNFactura.MaxLength = 20
    Me.txtNFactura.Name = "txtNFactura"
    Me.txtNFactura.Size = New System.Drawing.Size(134, 21)
    Me.txtNFactura.TabIndex = 4
    '
    'dpFecha
    '
    Me.dpFecha.CustomFormat = "dd/MM/yy"
    Me.dpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.dpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.dpFecha.ImeMode = System.Windows.Forms.ImeMode.Katakana
    Me.dpFecha.Location = New System.Drawing.Point(618, 13)
    Me.dpFecha.Name = "dpFecha"
    Me.dpFecha.Size = New System.Drawing.Size(20, 21)
    Me.dpFecha.TabIndex = 3
    Me.dpFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(247, 17)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(82, 15)
    Me.Label2.TabIndex = 124
    Me.Label2.Text = "Fecha Fctra.:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbNFactura
    '
    Me.lbNFactura.BackColor = System.Drawing.SystemColors.Info
    Me.lbNFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lbNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbNFactura.Location = New System.Drawing.Point(154, 14)
    Me.lbNFactura.Name = "lbNFactura"
    Me.lbNFactura.Size = New System.Drawing.Size(91, 21)
    Me.lbNFactura.TabIndex = 123
    Me.lbNFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(24, 18)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(81, 15)
    Me.Label1.TabIndex = 99
    Me.Label1.Text = "Nº Factura:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'GroupBox6
    '
    Me.GroupBox6.Controls.Add(Me.btnCuentas)
    Me.GroupBox6.Controls.Add(Me.cbCuentas)
    Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Left
    Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
    Me.GroupBox6.Name = "GroupBox6"
    Me.GroupBox6.Size = New System.Drawing.Size(489, 55)
    Me.GroupBox6.TabIndex = 0
    Me.GroupBox6.TabStop = False
    Me.GroupBox6.Text = "Cuenta Bancaria"
    '
    'cbCuentas
    '
    Me.cbCuentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbCuentas.Location = New System.Drawing.Point(22, 15)
    Me.cbCuentas.Name = "cbCuentas"
    Me.cbCuentas.Size = New System.Drawing.Size(423, 21)
    Me.cbCuentas.TabIndex = 0
    '
    'GroupBox5
    '
    Me.GroupBox5.Controls.Add(Me.txtObservaciones)
    Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox5.Location = New System.Drawing.Point(489, 0)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(617, 55)
    Me.GroupBox5.TabIndex = 1
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "Observaciones"
    '
    'txtObservaciones
    '
    Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtObservaciones.Location = New System.Drawing.Point(3, 17)
    Me.txtObservaciones.Multiline = True
    Me.txtObservaciones.Name = "txtObservaciones"
    Me.txtObservaciones.Size = New System.Drawing.Size(611, 35)
    Me.txtObservaciones.TabIndex = 0
    '
    'Panel4
    '
    Me.Panel4.Controls.Add(Me.GroupBox5)
    Me.Panel4.Controls.Add(Me.GroupBox6)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel4.Location = New System.Drawing.Point(0, 673)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(1106, 55)
    Me.Panel4.TabIndex = 0
    '
    'tmrEscaner
    '
    Me.tmrEscaner.Interval = 500
    '
    'frmDetalleFacturaProveedor
    '
    Me.ClientSize = New System.Drawing.Size(1106, 728)
    Me.ControlBox = False
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Panel3)
    Me.Controls.Add(Me.frOrden)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.txtFoco)
    Me.Controls.Add(Me.Panel4)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.KeyPreview = True
    Me.Name = "frmDetalleFacturaProveedor"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Detalle de Factura de Compras"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.frResumen.ResumeLayout(False)
    Me.frResumen.PerformLayout()
    Me.Panel3.ResumeLayout(False)
    Me.Panel5.ResumeLayout(False)
    Me.GroupBox7.ResumeLayout(False)
    CType(Me.lstIva, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pIva.ResumeLayout(False)
    Me.pIva.PerformLayout()
    Me.frVencimientos.ResumeLayout(False)
    CType(Me.dgVencimientos2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox4.ResumeLayout(False)
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    Me.frOrden.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox6.ResumeLayout(False)
    Me.GroupBox5.ResumeLayout(False)
    Me.GroupBox5.PerformLayout()
    Me.Panel4.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
End Class
