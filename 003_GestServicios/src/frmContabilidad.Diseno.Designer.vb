Partial Class frmContabilidad
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContabilidad))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpIngresos = New System.Windows.Forms.TabPage
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cCodigo = New System.Windows.Forms.ColumnHeader
        Me.cFecha = New System.Windows.Forms.ColumnHeader
        Me.cCliente = New System.Windows.Forms.ColumnHeader
        Me.cBaseImp = New System.Windows.Forms.ColumnHeader
        Me.cIVA = New System.Windows.Forms.ColumnHeader
        Me.cTotal = New System.Windows.Forms.ColumnHeader
        Me.gbIngresos = New System.Windows.Forms.GroupBox
        Me.chFecha = New System.Windows.Forms.CheckBox
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnSeleccionarTodo1 = New System.Windows.Forms.Button
        Me.btnDeseleccionarTodo1 = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Tabla2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chFecha2 = New System.Windows.Forms.CheckBox
        Me.dtDesde2 = New System.Windows.Forms.DateTimePicker
        Me.dtHasta2 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSeleccionarTodo2 = New System.Windows.Forms.Button
        Me.btnDeseleccionarTodo2 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Tabla5 = New System.Windows.Forms.ListView
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chFecha5 = New System.Windows.Forms.CheckBox
        Me.dtDesde5 = New System.Windows.Forms.DateTimePicker
        Me.dtHasta5 = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Tabla3 = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbFechaFactura = New System.Windows.Forms.RadioButton
        Me.rbFechaCont = New System.Windows.Forms.RadioButton
        Me.dtFechaCont = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.rbFechaManual = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbNumCont = New System.Windows.Forms.RadioButton
        Me.rbNumFactura = New System.Windows.Forms.RadioButton
        Me.chFecha3 = New System.Windows.Forms.CheckBox
        Me.dtDesde3 = New System.Windows.Forms.DateTimePicker
        Me.dtHasta3 = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnSeleccionarTodo3 = New System.Windows.Forms.Button
        Me.btnDeseleccionarTodo3 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Tabla4 = New System.Windows.Forms.ListView
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chFecha4 = New System.Windows.Forms.CheckBox
        Me.dtDesde4 = New System.Windows.Forms.DateTimePicker
        Me.dtHasta4 = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnSeleccionarTodo4 = New System.Windows.Forms.Button
        Me.btnDeseleccionarTodo4 = New System.Windows.Forms.Button
        Me.tpTickets = New System.Windows.Forms.TabPage
        Me.TablaTickets = New System.Windows.Forms.ListView
        Me.cIndiceTicket = New System.Windows.Forms.ColumnHeader
        Me.cTicket = New System.Windows.Forms.ColumnHeader
        Me.cFechaTicket = New System.Windows.Forms.ColumnHeader
        Me.cTerminal = New System.Windows.Forms.ColumnHeader
        Me.cVendedorTicket = New System.Windows.Forms.ColumnHeader
        Me.cTotalTicket = New System.Windows.Forms.ColumnHeader
        Me.gbTickets = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.dpDesdeTicket = New System.Windows.Forms.DateTimePicker
        Me.dpHastaTicket = New System.Windows.Forms.DateTimePicker
        Me.tpCierres = New System.Windows.Forms.TabPage
        Me.lstCierres = New System.Windows.Forms.ListView
        Me.cContabilizado = New System.Windows.Forms.ColumnHeader
        Me.cMovimiento = New System.Windows.Forms.ColumnHeader
        Me.cFechaCierre = New System.Windows.Forms.ColumnHeader
        Me.cTerminalCierre = New System.Windows.Forms.ColumnHeader
        Me.cSerieCierre = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.cVendedorCierre = New System.Windows.Forms.ColumnHeader
        Me.cTotalCierre = New System.Windows.Forms.ColumnHeader
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.cmbTermCierres = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmbCajon = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmbSeriesCierres = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.dpDesdeCierres = New System.Windows.Forms.DateTimePicker
        Me.dpHastaCierres = New System.Windows.Forms.DateTimePicker
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TablaLog = New System.Windows.Forms.ListView
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnRehacer = New System.Windows.Forms.Button
        Me.btnDeshacer = New System.Windows.Forms.Button
        Me.cbTipo = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chFechaLog = New System.Windows.Forms.CheckBox
        Me.dtDesdeLog = New System.Windows.Forms.DateTimePicker
        Me.dtHastaLog = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.sdGuardarFichero = New System.Windows.Forms.SaveFileDialog
        Me.sdGuardarFichero2 = New System.Windows.Forms.SaveFileDialog
        Me.sdGuardarFichero3 = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtFoco = New System.Windows.Forms.TextBox
        Me.TimerCierre = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTickets = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.lblRuta2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblFecha = New System.Windows.Forms.Label
        Me.btnExaminar2 = New System.Windows.Forms.Button
        Me.btnExaminar = New System.Windows.Forms.Button
        Me.lblRuta3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblRuta = New System.Windows.Forms.Label
        Me.btnExaminar3 = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbTraspaso = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.tpIngresos.SuspendLayout()
        Me.gbIngresos.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tpTickets.SuspendLayout()
        Me.gbTickets.SuspendLayout()
        Me.tpCierres.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.Imagenes.Images.SetKeyName(18, "ICQ.ico")
        Me.Imagenes.Images.SetKeyName(19, "Yahoo.ico")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpIngresos)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.tpTickets)
        Me.TabControl1.Controls.Add(Me.tpCierres)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 156)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1089, 549)
        Me.TabControl1.TabIndex = 3
        '
        'tpIngresos
        '
        Me.tpIngresos.Controls.Add(Me.Tabla)
        Me.tpIngresos.Controls.Add(Me.gbIngresos)
        Me.tpIngresos.Location = New System.Drawing.Point(4, 22)
        Me.tpIngresos.Name = "tpIngresos"
        Me.tpIngresos.Size = New System.Drawing.Size(1081, 523)
        Me.tpIngresos.TabIndex = 1
        Me.tpIngresos.Text = "Facturas emitidas"
        Me.tpIngresos.UseVisualStyleBackColor = True
        '
        'Tabla
        '
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.CheckBoxes = True
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cCodigo, Me.cFecha, Me.cCliente, Me.cBaseImp, Me.cIVA, Me.cTotal})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(0, 50)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(1081, 473)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cCodigo
        '
        Me.cCodigo.Text = "Nº Factura"
        Me.cCodigo.Width = 80
        '
        'cFecha
        '
        Me.cFecha.Text = "Fecha"
        Me.cFecha.Width = 82
        '
        'cCliente
        '
        Me.cCliente.Text = "Cliente"
        Me.cCliente.Width = 514
        '
        'cBaseImp
        '
        Me.cBaseImp.Text = "Base Imp."
        Me.cBaseImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBaseImp.Width = 95
        '
        'cIVA
        '
        Me.cIVA.Text = "Importe IVA"
        Me.cIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cIVA.Width = 97
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 90
        '
        'gbIngresos
        '
        Me.gbIngresos.Controls.Add(Me.chFecha)
        Me.gbIngresos.Controls.Add(Me.dtDesde)
        Me.gbIngresos.Controls.Add(Me.dtHasta)
        Me.gbIngresos.Controls.Add(Me.Label4)
        Me.gbIngresos.Controls.Add(Me.Label5)
        Me.gbIngresos.Controls.Add(Me.btnSeleccionarTodo1)
        Me.gbIngresos.Controls.Add(Me.btnDeseleccionarTodo1)
        Me.gbIngresos.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbIngresos.Location = New System.Drawing.Point(0, 0)
        Me.gbIngresos.Name = "gbIngresos"
        Me.gbIngresos.Size = New System.Drawing.Size(1081, 50)
        Me.gbIngresos.TabIndex = 144
        Me.gbIngresos.TabStop = False
        Me.gbIngresos.Text = "Filtro"
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(15, 21)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(69, 15)
        Me.chFecha.TabIndex = 0
        Me.chFecha.Text = "Fecha"
        '
        'dtDesde
        '
        Me.dtDesde.Checked = False
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde.TabIndex = 1
        Me.dtDesde.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Checked = False
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta.TabIndex = 2
        Me.dtHasta.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(102, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "Desde:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(270, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 101
        Me.Label5.Text = "Hasta:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Visible = False
        '
        'btnSeleccionarTodo1
        '
        Me.btnSeleccionarTodo1.Image = CType(resources.GetObject("btnSeleccionarTodo1.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo1.Location = New System.Drawing.Point(707, 20)
        Me.btnSeleccionarTodo1.Name = "btnSeleccionarTodo1"
        Me.btnSeleccionarTodo1.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo1.TabIndex = 145
        Me.btnSeleccionarTodo1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo1, "Seleccionar Todo")
        '
        'btnDeseleccionarTodo1
        '
        Me.btnDeseleccionarTodo1.Image = CType(resources.GetObject("btnDeseleccionarTodo1.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo1.Location = New System.Drawing.Point(743, 20)
        Me.btnDeseleccionarTodo1.Name = "btnDeseleccionarTodo1"
        Me.btnDeseleccionarTodo1.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo1.TabIndex = 146
        Me.btnDeseleccionarTodo1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnDeseleccionarTodo1, "Deseleccionar Todo")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Tabla2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1081, 523)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Cobros de Facturas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Tabla2
        '
        Me.Tabla2.BackColor = System.Drawing.Color.White
        Me.Tabla2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla2.CheckBoxes = True
        Me.Tabla2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader7, Me.ColumnHeader6, Me.ColumnHeader4, Me.ColumnHeader15, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader9, Me.ColumnHeader11})
        Me.Tabla2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla2.FullRowSelect = True
        Me.Tabla2.GridLines = True
        Me.Tabla2.Location = New System.Drawing.Point(0, 50)
        Me.Tabla2.MultiSelect = False
        Me.Tabla2.Name = "Tabla2"
        Me.Tabla2.Size = New System.Drawing.Size(1081, 473)
        Me.Tabla2.TabIndex = 146
        Me.Tabla2.UseCompatibleStateImageBehavior = False
        Me.Tabla2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nº Factura"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Cliente"
        Me.ColumnHeader7.Width = 247
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Forma Pago"
        Me.ColumnHeader6.Width = 164
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Clase"
        Me.ColumnHeader4.Width = 94
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Nº Remesa"
        Me.ColumnHeader15.Width = 96
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nº Vto."
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 61
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "F. Vto."
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Total"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "F. Cobro"
        Me.ColumnHeader11.Width = 70
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chFecha2)
        Me.GroupBox3.Controls.Add(Me.dtDesde2)
        Me.GroupBox3.Controls.Add(Me.dtHasta2)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.btnSeleccionarTodo2)
        Me.GroupBox3.Controls.Add(Me.btnDeseleccionarTodo2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1081, 50)
        Me.GroupBox3.TabIndex = 145
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtro"
        '
        'chFecha2
        '
        Me.chFecha2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha2.Location = New System.Drawing.Point(15, 21)
        Me.chFecha2.Name = "chFecha2"
        Me.chFecha2.Size = New System.Drawing.Size(69, 15)
        Me.chFecha2.TabIndex = 0
        Me.chFecha2.Text = "Fecha"
        '
        'dtDesde2
        '
        Me.dtDesde2.Checked = False
        Me.dtDesde2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde2.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde2.Name = "dtDesde2"
        Me.dtDesde2.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde2.TabIndex = 1
        Me.dtDesde2.Visible = False
        '
        'dtHasta2
        '
        Me.dtHasta2.Checked = False
        Me.dtHasta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta2.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta2.Name = "dtHasta2"
        Me.dtHasta2.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta2.TabIndex = 2
        Me.dtHasta2.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(270, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Hasta:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3.Visible = False
        '
        'btnSeleccionarTodo2
        '
        Me.btnSeleccionarTodo2.Image = CType(resources.GetObject("btnSeleccionarTodo2.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo2.Location = New System.Drawing.Point(707, 18)
        Me.btnSeleccionarTodo2.Name = "btnSeleccionarTodo2"
        Me.btnSeleccionarTodo2.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo2.TabIndex = 147
        Me.btnSeleccionarTodo2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo2, "Seleccionar Todo")
        '
        'btnDeseleccionarTodo2
        '
        Me.btnDeseleccionarTodo2.Image = CType(resources.GetObject("btnDeseleccionarTodo2.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo2.Location = New System.Drawing.Point(743, 18)
        Me.btnDeseleccionarTodo2.Name = "btnDeseleccionarTodo2"
        Me.btnDeseleccionarTodo2.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo2.TabIndex = 148
        Me.btnDeseleccionarTodo2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnDeseleccionarTodo2, "Deseleccionar Todo")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Tabla5)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1081, 523)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "Devoluciones de cobros"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Tabla5
        '
        Me.Tabla5.BackColor = System.Drawing.Color.White
        Me.Tabla5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla5.CheckBoxes = True
        Me.Tabla5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35})
        Me.Tabla5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla5.FullRowSelect = True
        Me.Tabla5.GridLines = True
        Me.Tabla5.Location = New System.Drawing.Point(0, 50)
        Me.Tabla5.MultiSelect = False
        Me.Tabla5.Name = "Tabla5"
        Me.Tabla5.Size = New System.Drawing.Size(1081, 473)
        Me.Tabla5.TabIndex = 154
        Me.Tabla5.UseCompatibleStateImageBehavior = False
        Me.Tabla5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Nº Factura"
        Me.ColumnHeader26.Width = 80
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Cliente"
        Me.ColumnHeader27.Width = 200
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Forma Pago"
        Me.ColumnHeader28.Width = 164
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Clase"
        Me.ColumnHeader29.Width = 94
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Nº Vto."
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 61
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "F. Dev."
        Me.ColumnHeader31.Width = 82
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Total"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader32.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "F. Cobro"
        Me.ColumnHeader33.Width = 81
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Nº Rm."
        Me.ColumnHeader34.Width = 70
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Gasto"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader35.Width = 70
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.chFecha5)
        Me.GroupBox1.Controls.Add(Me.dtDesde5)
        Me.GroupBox1.Controls.Add(Me.dtHasta5)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1081, 50)
        Me.GroupBox1.TabIndex = 153
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'chFecha5
        '
        Me.chFecha5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha5.Location = New System.Drawing.Point(15, 21)
        Me.chFecha5.Name = "chFecha5"
        Me.chFecha5.Size = New System.Drawing.Size(69, 15)
        Me.chFecha5.TabIndex = 0
        Me.chFecha5.Text = "Fecha"
        '
        'dtDesde5
        '
        Me.dtDesde5.Checked = False
        Me.dtDesde5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde5.Location = New System.Drawing.Point(168, 18)
        Me.dtDesde5.Name = "dtDesde5"
        Me.dtDesde5.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde5.TabIndex = 1
        Me.dtDesde5.Visible = False
        '
        'dtHasta5
        '
        Me.dtHasta5.Checked = False
        Me.dtHasta5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta5.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta5.Name = "dtHasta5"
        Me.dtHasta5.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta5.TabIndex = 2
        Me.dtHasta5.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(111, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 15)
        Me.Label14.TabIndex = 102
        Me.Label14.Text = "Desde:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(270, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 15)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "Hasta:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label15.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(885, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 27)
        Me.Button1.TabIndex = 151
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(921, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 27)
        Me.Button2.TabIndex = 152
        Me.Button2.TabStop = False
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Tabla3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1081, 523)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Facturas de Proveedor"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Tabla3
        '
        Me.Tabla3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla3.CheckBoxes = True
        Me.Tabla3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader8, Me.ColumnHeader20, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader25})
        Me.Tabla3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla3.FullRowSelect = True
        Me.Tabla3.GridLines = True
        Me.Tabla3.Location = New System.Drawing.Point(0, 119)
        Me.Tabla3.MultiSelect = False
        Me.Tabla3.Name = "Tabla3"
        Me.Tabla3.Size = New System.Drawing.Size(1081, 404)
        Me.Tabla3.TabIndex = 146
        Me.Tabla3.UseCompatibleStateImageBehavior = False
        Me.Tabla3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Nº Factura"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Fecha Cont."
        Me.ColumnHeader8.Width = 85
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Fecha Fact."
        Me.ColumnHeader20.Width = 85
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Proveedor"
        Me.ColumnHeader10.Width = 300
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Base Imp."
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 95
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Importe IVA"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 97
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Total"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 90
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Nº Cont."
        Me.ColumnHeader25.Width = 70
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.chFecha3)
        Me.GroupBox4.Controls.Add(Me.dtDesde3)
        Me.GroupBox4.Controls.Add(Me.dtHasta3)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.btnSeleccionarTodo3)
        Me.GroupBox4.Controls.Add(Me.btnDeseleccionarTodo3)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1081, 119)
        Me.GroupBox4.TabIndex = 145
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtro"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbFechaFactura)
        Me.Panel2.Controls.Add(Me.rbFechaCont)
        Me.Panel2.Controls.Add(Me.dtFechaCont)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.rbFechaManual)
        Me.Panel2.Location = New System.Drawing.Point(8, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(695, 29)
        Me.Panel2.TabIndex = 150
        '
        'rbFechaFactura
        '
        Me.rbFechaFactura.AutoSize = True
        Me.rbFechaFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFechaFactura.Location = New System.Drawing.Point(316, 6)
        Me.rbFechaFactura.Name = "rbFechaFactura"
        Me.rbFechaFactura.Size = New System.Drawing.Size(104, 17)
        Me.rbFechaFactura.TabIndex = 5
        Me.rbFechaFactura.Text = "Fecha Factura"
        Me.rbFechaFactura.UseVisualStyleBackColor = True
        '
        'rbFechaCont
        '
        Me.rbFechaCont.AutoSize = True
        Me.rbFechaCont.Checked = True
        Me.rbFechaCont.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFechaCont.Location = New System.Drawing.Point(160, 6)
        Me.rbFechaCont.Name = "rbFechaCont"
        Me.rbFechaCont.Size = New System.Drawing.Size(148, 17)
        Me.rbFechaCont.TabIndex = 4
        Me.rbFechaCont.TabStop = True
        Me.rbFechaCont.Text = "Fecha Contabilización"
        Me.rbFechaCont.UseVisualStyleBackColor = True
        '
        'dtFechaCont
        '
        Me.dtFechaCont.Checked = False
        Me.dtFechaCont.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaCont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtFechaCont.Location = New System.Drawing.Point(512, 4)
        Me.dtFechaCont.Name = "dtFechaCont"
        Me.dtFechaCont.Size = New System.Drawing.Size(96, 21)
        Me.dtFechaCont.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Contabilizar con fecha"
        '
        'rbFechaManual
        '
        Me.rbFechaManual.AutoSize = True
        Me.rbFechaManual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFechaManual.Location = New System.Drawing.Point(448, 6)
        Me.rbFechaManual.Name = "rbFechaManual"
        Me.rbFechaManual.Size = New System.Drawing.Size(58, 17)
        Me.rbFechaManual.TabIndex = 1
        Me.rbFechaManual.Text = "Fecha"
        Me.rbFechaManual.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbNumCont)
        Me.Panel1.Controls.Add(Me.rbNumFactura)
        Me.Panel1.Location = New System.Drawing.Point(8, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(595, 29)
        Me.Panel1.TabIndex = 149
        '
        'rbNumCont
        '
        Me.rbNumCont.AutoSize = True
        Me.rbNumCont.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNumCont.Location = New System.Drawing.Point(280, 6)
        Me.rbNumCont.Name = "rbNumCont"
        Me.rbNumCont.Size = New System.Drawing.Size(190, 17)
        Me.rbNumCont.TabIndex = 1
        Me.rbNumCont.Text = "Contabilizar con Nº Contable"
        Me.rbNumCont.UseVisualStyleBackColor = True
        '
        'rbNumFactura
        '
        Me.rbNumFactura.AutoSize = True
        Me.rbNumFactura.Checked = True
        Me.rbNumFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNumFactura.Location = New System.Drawing.Point(19, 6)
        Me.rbNumFactura.Name = "rbNumFactura"
        Me.rbNumFactura.Size = New System.Drawing.Size(226, 17)
        Me.rbNumFactura.TabIndex = 0
        Me.rbNumFactura.TabStop = True
        Me.rbNumFactura.Text = "Contabilizar con Nº Fact. Programa"
        Me.rbNumFactura.UseVisualStyleBackColor = True
        '
        'chFecha3
        '
        Me.chFecha3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha3.Location = New System.Drawing.Point(27, 21)
        Me.chFecha3.Name = "chFecha3"
        Me.chFecha3.Size = New System.Drawing.Size(69, 15)
        Me.chFecha3.TabIndex = 0
        Me.chFecha3.Text = "Fecha"
        '
        'dtDesde3
        '
        Me.dtDesde3.Checked = False
        Me.dtDesde3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde3.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde3.Name = "dtDesde3"
        Me.dtDesde3.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde3.TabIndex = 1
        Me.dtDesde3.Visible = False
        '
        'dtHasta3
        '
        Me.dtHasta3.Checked = False
        Me.dtHasta3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta3.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta3.Name = "dtHasta3"
        Me.dtHasta3.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta3.TabIndex = 2
        Me.dtHasta3.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(102, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 15)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "Desde:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(270, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 15)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Hasta:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label8.Visible = False
        '
        'btnSeleccionarTodo3
        '
        Me.btnSeleccionarTodo3.Image = CType(resources.GetObject("btnSeleccionarTodo3.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo3.Location = New System.Drawing.Point(709, 82)
        Me.btnSeleccionarTodo3.Name = "btnSeleccionarTodo3"
        Me.btnSeleccionarTodo3.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo3.TabIndex = 147
        Me.btnSeleccionarTodo3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo3, "Seleccionar Todo")
        '
        'btnDeseleccionarTodo3
        '
        Me.btnDeseleccionarTodo3.Image = CType(resources.GetObject("btnDeseleccionarTodo3.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo3.Location = New System.Drawing.Point(745, 82)
        Me.btnDeseleccionarTodo3.Name = "btnDeseleccionarTodo3"
        Me.btnDeseleccionarTodo3.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo3.TabIndex = 148
        Me.btnDeseleccionarTodo3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnDeseleccionarTodo3, "Deseleccionar Todo")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Tabla4)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1081, 523)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Pagos de Facturas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Tabla4
        '
        Me.Tabla4.BackColor = System.Drawing.Color.White
        Me.Tabla4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla4.CheckBoxes = True
        Me.Tabla4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.Tabla4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla4.FullRowSelect = True
        Me.Tabla4.GridLines = True
        Me.Tabla4.Location = New System.Drawing.Point(0, 56)
        Me.Tabla4.MultiSelect = False
        Me.Tabla4.Name = "Tabla4"
        Me.Tabla4.Size = New System.Drawing.Size(1081, 467)
        Me.Tabla4.TabIndex = 147
        Me.Tabla4.UseCompatibleStateImageBehavior = False
        Me.Tabla4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Nº Factura"
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Proveedor"
        Me.ColumnHeader17.Width = 342
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Forma Pago"
        Me.ColumnHeader18.Width = 164
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Clase"
        Me.ColumnHeader19.Width = 94
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Nº Vto."
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 61
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "F. Vto."
        Me.ColumnHeader22.Width = 70
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Total"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "F. Cobro"
        Me.ColumnHeader24.Width = 70
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chFecha4)
        Me.GroupBox5.Controls.Add(Me.dtDesde4)
        Me.GroupBox5.Controls.Add(Me.dtHasta4)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.btnSeleccionarTodo4)
        Me.GroupBox5.Controls.Add(Me.btnDeseleccionarTodo4)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1081, 56)
        Me.GroupBox5.TabIndex = 146
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filtro"
        '
        'chFecha4
        '
        Me.chFecha4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha4.Location = New System.Drawing.Point(15, 21)
        Me.chFecha4.Name = "chFecha4"
        Me.chFecha4.Size = New System.Drawing.Size(69, 15)
        Me.chFecha4.TabIndex = 0
        Me.chFecha4.Text = "Fecha"
        '
        'dtDesde4
        '
        Me.dtDesde4.Checked = False
        Me.dtDesde4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde4.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde4.Name = "dtDesde4"
        Me.dtDesde4.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde4.TabIndex = 1
        Me.dtDesde4.Visible = False
        '
        'dtHasta4
        '
        Me.dtHasta4.Checked = False
        Me.dtHasta4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta4.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta4.Name = "dtHasta4"
        Me.dtHasta4.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta4.TabIndex = 2
        Me.dtHasta4.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(102, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 15)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Desde:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(270, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 15)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "Hasta:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label12.Visible = False
        '
        'btnSeleccionarTodo4
        '
        Me.btnSeleccionarTodo4.Image = CType(resources.GetObject("btnSeleccionarTodo4.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo4.Location = New System.Drawing.Point(707, 15)
        Me.btnSeleccionarTodo4.Name = "btnSeleccionarTodo4"
        Me.btnSeleccionarTodo4.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo4.TabIndex = 149
        Me.btnSeleccionarTodo4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo4, "Seleccionar Todo")
        '
        'btnDeseleccionarTodo4
        '
        Me.btnDeseleccionarTodo4.Image = CType(resources.GetObject("btnDeseleccionarTodo4.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo4.Location = New System.Drawing.Point(743, 15)
        Me.btnDeseleccionarTodo4.Name = "btnDeseleccionarTodo4"
        Me.btnDeseleccionarTodo4.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo4.TabIndex = 150
        Me.btnDeseleccionarTodo4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnDeseleccionarTodo4, "Deseleccionar Todo")
        '
        'tpTickets
        '
        Me.tpTickets.Controls.Add(Me.TablaTickets)
        Me.tpTickets.Controls.Add(Me.gbTickets)
        Me.tpTickets.Location = New System.Drawing.Point(4, 22)
        Me.tpTickets.Name = "tpTickets"
        Me.tpTickets.Size = New System.Drawing.Size(1081, 523)
        Me.tpTickets.TabIndex = 7
        Me.tpTickets.Text = "Tickets"
        Me.tpTickets.UseVisualStyleBackColor = True
        '
        'TablaTickets
        '
        Me.TablaTickets.CheckBoxes = True
        Me.TablaTickets.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cIndiceTicket, Me.cTicket, Me.cFechaTicket, Me.cTerminal, Me.cVendedorTicket, Me.cTotalTicket})
        Me.TablaTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaTickets.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaTickets.FullRowSelect = True
        Me.TablaTickets.GridLines = True
        Me.TablaTickets.Location = New System.Drawing.Point(0, 51)
        Me.TablaTickets.MultiSelect = False
        Me.TablaTickets.Name = "TablaTickets"
        Me.TablaTickets.Size = New System.Drawing.Size(1081, 472)
        Me.TablaTickets.TabIndex = 147
        Me.TablaTickets.UseCompatibleStateImageBehavior = False
        Me.TablaTickets.View = System.Windows.Forms.View.Details
        '
        'cIndiceTicket
        '
        Me.cIndiceTicket.Text = ">"
        Me.cIndiceTicket.Width = 63
        '
        'cTicket
        '
        Me.cTicket.Text = "Nº Ticket"
        Me.cTicket.Width = 123
        '
        'cFechaTicket
        '
        Me.cFechaTicket.Text = "Fecha"
        Me.cFechaTicket.Width = 132
        '
        'cTerminal
        '
        Me.cTerminal.Text = "Terminal"
        Me.cTerminal.Width = 100
        '
        'cVendedorTicket
        '
        Me.cVendedorTicket.Text = "Vendedor"
        Me.cVendedorTicket.Width = 300
        '
        'cTotalTicket
        '
        Me.cTotalTicket.Text = "Total"
        Me.cTotalTicket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotalTicket.Width = 93
        '
        'gbTickets
        '
        Me.gbTickets.Controls.Add(Me.Button3)
        Me.gbTickets.Controls.Add(Me.Button4)
        Me.gbTickets.Controls.Add(Me.Label19)
        Me.gbTickets.Controls.Add(Me.Label20)
        Me.gbTickets.Controls.Add(Me.dpDesdeTicket)
        Me.gbTickets.Controls.Add(Me.dpHastaTicket)
        Me.gbTickets.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbTickets.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTickets.Location = New System.Drawing.Point(0, 0)
        Me.gbTickets.Name = "gbTickets"
        Me.gbTickets.Size = New System.Drawing.Size(1081, 51)
        Me.gbTickets.TabIndex = 148
        Me.gbTickets.TabStop = False
        Me.gbTickets.Text = "Condiciones en Facturas Emitidas"
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(707, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 27)
        Me.Button3.TabIndex = 151
        Me.Button3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button3, "Seleccionar Todo")
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(743, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 27)
        Me.Button4.TabIndex = 152
        Me.Button4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button4, "Deseleccionar Todo")
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(9, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 15)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Mostrar Periodo del"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(243, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 15)
        Me.Label20.TabIndex = 101
        Me.Label20.Text = "al"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dpDesdeTicket
        '
        Me.dpDesdeTicket.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpDesdeTicket.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpDesdeTicket.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dpDesdeTicket.Location = New System.Drawing.Point(141, 20)
        Me.dpDesdeTicket.Name = "dpDesdeTicket"
        Me.dpDesdeTicket.Size = New System.Drawing.Size(96, 21)
        Me.dpDesdeTicket.TabIndex = 99
        '
        'dpHastaTicket
        '
        Me.dpHastaTicket.Checked = False
        Me.dpHastaTicket.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpHastaTicket.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpHastaTicket.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dpHastaTicket.Location = New System.Drawing.Point(267, 20)
        Me.dpHastaTicket.Name = "dpHastaTicket"
        Me.dpHastaTicket.Size = New System.Drawing.Size(96, 21)
        Me.dpHastaTicket.TabIndex = 100
        '
        'tpCierres
        '
        Me.tpCierres.Controls.Add(Me.lstCierres)
        Me.tpCierres.Controls.Add(Me.GroupBox7)
        Me.tpCierres.Location = New System.Drawing.Point(4, 22)
        Me.tpCierres.Name = "tpCierres"
        Me.tpCierres.Size = New System.Drawing.Size(1081, 523)
        Me.tpCierres.TabIndex = 8
        Me.tpCierres.Text = "Cierres de Caja"
        Me.tpCierres.UseVisualStyleBackColor = True
        '
        'lstCierres
        '
        Me.lstCierres.CheckBoxes = True
        Me.lstCierres.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cContabilizado, Me.cMovimiento, Me.cFechaCierre, Me.cTerminalCierre, Me.cSerieCierre, Me.ColumnHeader36, Me.cVendedorCierre, Me.cTotalCierre})
        Me.lstCierres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCierres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCierres.FullRowSelect = True
        Me.lstCierres.GridLines = True
        Me.lstCierres.Location = New System.Drawing.Point(0, 75)
        Me.lstCierres.MultiSelect = False
        Me.lstCierres.Name = "lstCierres"
        Me.lstCierres.Size = New System.Drawing.Size(1081, 448)
        Me.lstCierres.SmallImageList = Me.Imagenes
        Me.lstCierres.TabIndex = 3
        Me.lstCierres.UseCompatibleStateImageBehavior = False
        Me.lstCierres.View = System.Windows.Forms.View.Details
        '
        'cContabilizado
        '
        Me.cContabilizado.Text = "Contabilizado"
        Me.cContabilizado.Width = 97
        '
        'cMovimiento
        '
        Me.cMovimiento.Text = "Nº Movimiento"
        Me.cMovimiento.Width = 109
        '
        'cFechaCierre
        '
        Me.cFechaCierre.Text = "Fecha"
        Me.cFechaCierre.Width = 138
        '
        'cTerminalCierre
        '
        Me.cTerminalCierre.Text = "Terminal"
        Me.cTerminalCierre.Width = 71
        '
        'cSerieCierre
        '
        Me.cSerieCierre.Text = "Serie"
        Me.cSerieCierre.Width = 46
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Cajon"
        Me.ColumnHeader36.Width = 50
        '
        'cVendedorCierre
        '
        Me.cVendedorCierre.Text = "Vendedor"
        Me.cVendedorCierre.Width = 250
        '
        'cTotalCierre
        '
        Me.cTotalCierre.Text = "Total"
        Me.cTotalCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotalCierre.Width = 99
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.cmbTermCierres)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.cmbCajon)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.cmbSeriesCierres)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.dpDesdeCierres)
        Me.GroupBox7.Controls.Add(Me.dpHastaCierres)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1081, 75)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Condiciones en Cierres de Caja"
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(802, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 27)
        Me.Button5.TabIndex = 153
        Me.Button5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button5, "Seleccionar Todo")
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(838, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 27)
        Me.Button6.TabIndex = 154
        Me.Button6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button6, "Deseleccionar Todo")
        '
        'cmbTermCierres
        '
        Me.cmbTermCierres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTermCierres.Items.AddRange(New Object() {"<Todo>", "Tickets", "Devoluciones"})
        Me.cmbTermCierres.Location = New System.Drawing.Point(138, 48)
        Me.cmbTermCierres.Name = "cmbTermCierres"
        Me.cmbTermCierres.Size = New System.Drawing.Size(318, 21)
        Me.cmbTermCierres.TabIndex = 136
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(75, 51)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 18)
        Me.Label21.TabIndex = 137
        Me.Label21.Text = "Terminal:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(597, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(141, 15)
        Me.Label22.TabIndex = 113
        Me.Label22.Text = "Cierre del Cajón:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbCajon
        '
        Me.cmbCajon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCajon.Items.AddRange(New Object() {"T", "R"})
        Me.cmbCajon.Location = New System.Drawing.Point(741, 21)
        Me.cmbCajon.Name = "cmbCajon"
        Me.cmbCajon.Size = New System.Drawing.Size(45, 21)
        Me.cmbCajon.TabIndex = 112
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(375, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(159, 15)
        Me.Label24.TabIndex = 106
        Me.Label24.Text = "Ver Cierres de la serie:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbSeriesCierres
        '
        Me.cmbSeriesCierres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeriesCierres.Items.AddRange(New Object() {"T", "R"})
        Me.cmbSeriesCierres.Location = New System.Drawing.Point(540, 21)
        Me.cmbSeriesCierres.Name = "cmbSeriesCierres"
        Me.cmbSeriesCierres.Size = New System.Drawing.Size(39, 21)
        Me.cmbSeriesCierres.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(9, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(126, 15)
        Me.Label25.TabIndex = 102
        Me.Label25.Text = "Mostrar Periodo del"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(240, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 15)
        Me.Label26.TabIndex = 101
        Me.Label26.Text = "al"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dpDesdeCierres
        '
        Me.dpDesdeCierres.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpDesdeCierres.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpDesdeCierres.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dpDesdeCierres.Location = New System.Drawing.Point(138, 21)
        Me.dpDesdeCierres.Name = "dpDesdeCierres"
        Me.dpDesdeCierres.Size = New System.Drawing.Size(96, 21)
        Me.dpDesdeCierres.TabIndex = 0
        '
        'dpHastaCierres
        '
        Me.dpHastaCierres.Checked = False
        Me.dpHastaCierres.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpHastaCierres.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpHastaCierres.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dpHastaCierres.Location = New System.Drawing.Point(264, 21)
        Me.dpHastaCierres.Name = "dpHastaCierres"
        Me.dpHastaCierres.Size = New System.Drawing.Size(96, 21)
        Me.dpHastaCierres.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TablaLog)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1081, 523)
        Me.TabPage5.TabIndex = 6
        Me.TabPage5.Text = "Log. Contabilizaciones"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TablaLog
        '
        Me.TablaLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42})
        Me.TablaLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaLog.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaLog.FullRowSelect = True
        Me.TablaLog.GridLines = True
        Me.TablaLog.Location = New System.Drawing.Point(0, 52)
        Me.TablaLog.MultiSelect = False
        Me.TablaLog.Name = "TablaLog"
        Me.TablaLog.Size = New System.Drawing.Size(1081, 471)
        Me.TablaLog.TabIndex = 146
        Me.TablaLog.UseCompatibleStateImageBehavior = False
        Me.TablaLog.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Fecha Hora"
        Me.ColumnHeader37.Width = 150
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Tipo"
        Me.ColumnHeader38.Width = 200
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Operario"
        Me.ColumnHeader39.Width = 150
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Facturas"
        Me.ColumnHeader40.Width = 250
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Fichero Contab."
        Me.ColumnHeader41.Width = 120
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Fichero Cuentas"
        Me.ColumnHeader42.Width = 120
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnRehacer)
        Me.GroupBox6.Controls.Add(Me.btnDeshacer)
        Me.GroupBox6.Controls.Add(Me.cbTipo)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.chFechaLog)
        Me.GroupBox6.Controls.Add(Me.dtDesdeLog)
        Me.GroupBox6.Controls.Add(Me.dtHastaLog)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1081, 52)
        Me.GroupBox6.TabIndex = 145
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Filtro"
        '
        'btnRehacer
        '
        Me.btnRehacer.Image = CType(resources.GetObject("btnRehacer.Image"), System.Drawing.Image)
        Me.btnRehacer.Location = New System.Drawing.Point(780, 14)
        Me.btnRehacer.Name = "btnRehacer"
        Me.btnRehacer.Size = New System.Drawing.Size(30, 27)
        Me.btnRehacer.TabIndex = 159
        Me.btnRehacer.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnRehacer, "Volver a generar el fichero")
        '
        'btnDeshacer
        '
        Me.btnDeshacer.Image = CType(resources.GetObject("btnDeshacer.Image"), System.Drawing.Image)
        Me.btnDeshacer.Location = New System.Drawing.Point(729, 14)
        Me.btnDeshacer.Name = "btnDeshacer"
        Me.btnDeshacer.Size = New System.Drawing.Size(30, 27)
        Me.btnDeshacer.TabIndex = 160
        Me.btnDeshacer.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnDeshacer, "Deshacer contabilización")
        '
        'cbTipo
        '
        Me.cbTipo.BackColor = System.Drawing.SystemColors.Window
        Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipo.FormattingEnabled = True
        Me.cbTipo.Items.AddRange(New Object() {"- Seleccione -", "Facturas Emitidas", "Cobros Facturas", "Facturas Recibidas", "Pagos Facturas", "Devoluciones Cobros"})
        Me.cbTipo.Location = New System.Drawing.Point(501, 18)
        Me.cbTipo.Name = "cbTipo"
        Me.cbTipo.Size = New System.Drawing.Size(165, 21)
        Me.cbTipo.TabIndex = 157
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(455, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 158
        Me.Label18.Text = "Tipo :"
        '
        'chFechaLog
        '
        Me.chFechaLog.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaLog.Location = New System.Drawing.Point(15, 21)
        Me.chFechaLog.Name = "chFechaLog"
        Me.chFechaLog.Size = New System.Drawing.Size(69, 15)
        Me.chFechaLog.TabIndex = 0
        Me.chFechaLog.Text = "Fecha"
        '
        'dtDesdeLog
        '
        Me.dtDesdeLog.Checked = False
        Me.dtDesdeLog.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeLog.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeLog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesdeLog.Location = New System.Drawing.Point(156, 18)
        Me.dtDesdeLog.Name = "dtDesdeLog"
        Me.dtDesdeLog.Size = New System.Drawing.Size(96, 21)
        Me.dtDesdeLog.TabIndex = 1
        Me.dtDesdeLog.Visible = False
        '
        'dtHastaLog
        '
        Me.dtHastaLog.Checked = False
        Me.dtHastaLog.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaLog.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaLog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHastaLog.Location = New System.Drawing.Point(324, 18)
        Me.dtHastaLog.Name = "dtHastaLog"
        Me.dtHastaLog.Size = New System.Drawing.Size(96, 21)
        Me.dtHastaLog.TabIndex = 2
        Me.dtHastaLog.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(102, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 15)
        Me.Label16.TabIndex = 102
        Me.Label16.Text = "Desde:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label16.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(270, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 15)
        Me.Label17.TabIndex = 101
        Me.Label17.Text = "Hasta:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label17.Visible = False
        '
        'sdGuardarFichero
        '
        Me.sdGuardarFichero.DefaultExt = "txt"
        Me.sdGuardarFichero.FileName = "Contab.txt"
        Me.sdGuardarFichero.Filter = "Archivos de Texto|*.txt"
        Me.sdGuardarFichero.Title = "Indicar la Ruta del Fichero a Generar"
        '
        'sdGuardarFichero2
        '
        Me.sdGuardarFichero2.DefaultExt = "txt"
        Me.sdGuardarFichero2.FileName = "Cuentas.txt"
        Me.sdGuardarFichero2.Filter = "Archivos de Texto|*.txt"
        Me.sdGuardarFichero2.Title = "Indicar la Ruta del Fichero a Generar"
        '
        'sdGuardarFichero3
        '
        Me.sdGuardarFichero3.DefaultExt = "txt"
        Me.sdGuardarFichero3.FileName = "Coment.txt"
        Me.sdGuardarFichero3.Filter = "Archivos de Texto|*.txt"
        Me.sdGuardarFichero3.Title = "Indicar la Ruta del Fichero a Generar"
        '
        'txtFoco
        '
        Me.txtFoco.Location = New System.Drawing.Point(774, 6)
        Me.txtFoco.Name = "txtFoco"
        Me.txtFoco.Size = New System.Drawing.Size(21, 21)
        Me.txtFoco.TabIndex = 157
        '
        'TimerCierre
        '
        Me.TimerCierre.Interval = 300
        '
        'TimerTickets
        '
        Me.TimerTickets.Interval = 300
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1089, 25)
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
        'lblRuta2
        '
        Me.lblRuta2.BackColor = System.Drawing.SystemColors.Info
        Me.lblRuta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRuta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuta2.Location = New System.Drawing.Point(200, 65)
        Me.lblRuta2.Name = "lblRuta2"
        Me.lblRuta2.Size = New System.Drawing.Size(472, 18)
        Me.lblRuta2.TabIndex = 147
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(41, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 15)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "Fecha del Último Fichero:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 15)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Ruta Archivo de Subcuentas:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFecha
        '
        Me.lblFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lblFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(200, 108)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(240, 18)
        Me.lblFecha.TabIndex = 145
        '
        'btnExaminar2
        '
        Me.btnExaminar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExaminar2.Location = New System.Drawing.Point(678, 65)
        Me.btnExaminar2.Name = "btnExaminar2"
        Me.btnExaminar2.Size = New System.Drawing.Size(24, 18)
        Me.btnExaminar2.TabIndex = 1
        Me.btnExaminar2.Text = "..."
        Me.btnExaminar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExaminar
        '
        Me.btnExaminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExaminar.Location = New System.Drawing.Point(678, 44)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(24, 18)
        Me.btnExaminar.TabIndex = 0
        Me.btnExaminar.Text = "..."
        Me.btnExaminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRuta3
        '
        Me.lblRuta3.BackColor = System.Drawing.SystemColors.Info
        Me.lblRuta3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRuta3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuta3.Location = New System.Drawing.Point(200, 86)
        Me.lblRuta3.Name = "lblRuta3"
        Me.lblRuta3.Size = New System.Drawing.Size(472, 18)
        Me.lblRuta3.TabIndex = 149
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(9, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(185, 15)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "Ruta Archivo de Asientos:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(14, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(180, 15)
        Me.Label9.TabIndex = 150
        Me.Label9.Text = "Ruta Archivo de Comentarios:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRuta
        '
        Me.lblRuta.BackColor = System.Drawing.SystemColors.Info
        Me.lblRuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRuta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuta.Location = New System.Drawing.Point(200, 44)
        Me.lblRuta.Name = "lblRuta"
        Me.lblRuta.Size = New System.Drawing.Size(472, 18)
        Me.lblRuta.TabIndex = 142
        '
        'btnExaminar3
        '
        Me.btnExaminar3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminar3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExaminar3.Location = New System.Drawing.Point(678, 86)
        Me.btnExaminar3.Name = "btnExaminar3"
        Me.btnExaminar3.Size = New System.Drawing.Size(24, 18)
        Me.btnExaminar3.TabIndex = 151
        Me.btnExaminar3.Text = "..."
        Me.btnExaminar3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(722, 44)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(161, 39)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "Generar Ficheros"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbTraspaso)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.btnAceptar)
        Me.GroupBox2.Controls.Add(Me.btnExaminar3)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lblRuta)
        Me.GroupBox2.Controls.Add(Me.lblRuta2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lblRuta3)
        Me.GroupBox2.Controls.Add(Me.lblFecha)
        Me.GroupBox2.Controls.Add(Me.btnExaminar)
        Me.GroupBox2.Controls.Add(Me.btnExaminar2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1089, 131)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'cbTraspaso
        '
        Me.cbTraspaso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTraspaso.Items.AddRange(New Object() {"Contaplus", "A3"})
        Me.cbTraspaso.Location = New System.Drawing.Point(200, 20)
        Me.cbTraspaso.Name = "cbTraspaso"
        Me.cbTraspaso.Size = New System.Drawing.Size(168, 21)
        Me.cbTraspaso.TabIndex = 153
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(116, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 18)
        Me.Label27.TabIndex = 152
        Me.Label27.Text = "Traspaso a:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmContabilidad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1089, 705)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txtFoco)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContabilidad"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Traspaso a Contabilidad"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.tpIngresos.ResumeLayout(False)
        Me.gbIngresos.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.tpTickets.ResumeLayout(False)
        Me.gbTickets.ResumeLayout(False)
        Me.tpCierres.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
