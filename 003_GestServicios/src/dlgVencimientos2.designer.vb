Partial Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgVencimientos2))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Barra = New System.Windows.Forms.ToolBar
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.btnEliminar = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.btnImprimir = New System.Windows.Forms.ToolBarButton
        Me.btnImprimirRecibo = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.btnCobrado = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.btnContabilizado = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.btnRemesar = New System.Windows.Forms.ToolBarButton
        Me.btnDevoluciones = New System.Windows.Forms.ToolBarButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.cNRemesa = New System.Windows.Forms.ColumnHeader
        Me.cDev = New System.Windows.Forms.ColumnHeader
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbAsuntoOrden = New System.Windows.Forms.Label
        Me.btnBuscarOrden = New System.Windows.Forms.Button
        Me.txtNOrden = New System.Windows.Forms.TextBox
        Me.chOrden = New System.Windows.Forms.CheckBox
        Me.opNoCobrados = New System.Windows.Forms.RadioButton
        Me.opCobrados = New System.Windows.Forms.RadioButton
        Me.chCobrados = New System.Windows.Forms.CheckBox
        Me.cmbTipo = New System.Windows.Forms.ComboBox
        Me.txtNFactura = New System.Windows.Forms.TextBox
        Me.chTipo = New System.Windows.Forms.CheckBox
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtInicioFin = New System.Windows.Forms.DateTimePicker
        Me.dtInicioDesde = New System.Windows.Forms.DateTimePicker
        Me.chNFactura = New System.Windows.Forms.CheckBox
        Me.chFecha = New System.Windows.Forms.CheckBox
        Me.chCliente = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblTotalCobrado = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblTotalNoCobrado = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.sdGuardarFichero = New System.Windows.Forms.SaveFileDialog
        Me.btnSeleccionarTodo = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tComp = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "")
        Me.Imagenes.Images.SetKeyName(19, "")
        Me.Imagenes.Images.SetKeyName(20, "")
        Me.Imagenes.Images.SetKeyName(21, "")
        Me.Imagenes.Images.SetKeyName(22, "")
        Me.Imagenes.Images.SetKeyName(23, "")
        '
        'Barra
        '
        Me.Barra.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.Barra.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Barra.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.btnEliminar, Me.ToolBarButton3, Me.btnImprimir, Me.btnImprimirRecibo, Me.ToolBarButton2, Me.btnCobrado, Me.ToolBarButton7, Me.btnContabilizado, Me.ToolBarButton5, Me.btnRemesar, Me.btnDevoluciones})
        Me.Barra.ButtonSize = New System.Drawing.Size(24, 24)
        Me.Barra.DropDownArrows = True
        Me.Barra.ImageList = Me.Imagenes
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.ShowToolTips = True
        Me.Barra.Size = New System.Drawing.Size(1013, 30)
        Me.Barra.TabIndex = 0
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnCerrar
        '
        Me.btnCerrar.ImageIndex = 0
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.ImageIndex = 8
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.ToolTipText = "Eliminar Vencimiento (F5)"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnImprimir
        '
        Me.btnImprimir.ImageIndex = 12
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.ToolTipText = "Imprime la Tabla de Vencimientos Actual (F6)"
        '
        'btnImprimirRecibo
        '
        Me.btnImprimirRecibo.ImageIndex = 13
        Me.btnImprimirRecibo.Name = "btnImprimirRecibo"
        Me.btnImprimirRecibo.ToolTipText = "Imprimir Recibo del Vencimientos (F7)"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnCobrado
        '
        Me.btnCobrado.Enabled = False
        Me.btnCobrado.ImageIndex = 11
        Me.btnCobrado.Name = "btnCobrado"
        Me.btnCobrado.ToolTipText = "Establecer Fecha de Cobro"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Name = "ToolBarButton7"
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnContabilizado
        '
        Me.btnContabilizado.Enabled = False
        Me.btnContabilizado.ImageIndex = 21
        Me.btnContabilizado.Name = "btnContabilizado"
        Me.btnContabilizado.ToolTipText = "Marca o desmarca un vencimiento como contabilizado (F8)"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Name = "ToolBarButton5"
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnRemesar
        '
        Me.btnRemesar.Enabled = False
        Me.btnRemesar.ImageIndex = 23
        Me.btnRemesar.Name = "btnRemesar"
        Me.btnRemesar.ToolTipText = "Generar remesa"
        '
        'btnDevoluciones
        '
        Me.btnDevoluciones.Enabled = False
        Me.btnDevoluciones.ImageIndex = 6
        Me.btnDevoluciones.Name = "btnDevoluciones"
        Me.btnDevoluciones.ToolTipText = "Ver/Anotar Devolución"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tabla)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1013, 443)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tabla de Vencimientos"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader7, Me.ColumnHeader6, Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader9, Me.ColumnHeader8, Me.ColumnHeader11, Me.cNRemesa, Me.cDev})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(1007, 423)
        Me.Tabla.SmallImageList = Me.Imagenes
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Cont."
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nº Fra."
        Me.ColumnHeader3.Width = 68
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Cliente"
        Me.ColumnHeader7.Width = 210
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Forma Pago"
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Clase"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nº Vto."
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 59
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
        Me.ColumnHeader9.Width = 77
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Cobrado"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 77
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "F. Cobro"
        Me.ColumnHeader11.Width = 70
        '
        'cNRemesa
        '
        Me.cNRemesa.Text = "Nº Rm."
        '
        'cDev
        '
        Me.cDev.Text = "Dev."
        Me.cDev.Width = 45
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbAsuntoOrden)
        Me.GroupBox2.Controls.Add(Me.btnBuscarOrden)
        Me.GroupBox2.Controls.Add(Me.txtNOrden)
        Me.GroupBox2.Controls.Add(Me.chOrden)
        Me.GroupBox2.Controls.Add(Me.opNoCobrados)
        Me.GroupBox2.Controls.Add(Me.opCobrados)
        Me.GroupBox2.Controls.Add(Me.chCobrados)
        Me.GroupBox2.Controls.Add(Me.cmbTipo)
        Me.GroupBox2.Controls.Add(Me.txtNFactura)
        Me.GroupBox2.Controls.Add(Me.chTipo)
        Me.GroupBox2.Controls.Add(Me.btnBuscarCliente)
        Me.GroupBox2.Controls.Add(Me.txtNCliente)
        Me.GroupBox2.Controls.Add(Me.lblNombre)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.dtInicioFin)
        Me.GroupBox2.Controls.Add(Me.dtInicioDesde)
        Me.GroupBox2.Controls.Add(Me.chNFactura)
        Me.GroupBox2.Controls.Add(Me.chFecha)
        Me.GroupBox2.Controls.Add(Me.chCliente)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1013, 167)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'lbAsuntoOrden
        '
        Me.lbAsuntoOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbAsuntoOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAsuntoOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAsuntoOrden.Location = New System.Drawing.Point(257, 114)
        Me.lbAsuntoOrden.Name = "lbAsuntoOrden"
        Me.lbAsuntoOrden.Size = New System.Drawing.Size(453, 21)
        Me.lbAsuntoOrden.TabIndex = 169
        Me.lbAsuntoOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbAsuntoOrden.Visible = False
        '
        'btnBuscarOrden
        '
        Me.btnBuscarOrden.ImageIndex = 3
        Me.btnBuscarOrden.ImageList = Me.Imagenes
        Me.btnBuscarOrden.Location = New System.Drawing.Point(226, 114)
        Me.btnBuscarOrden.Name = "btnBuscarOrden"
        Me.btnBuscarOrden.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOrden.TabIndex = 168
        Me.btnBuscarOrden.TabStop = False
        Me.btnBuscarOrden.Visible = False
        '
        'txtNOrden
        '
        Me.txtNOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNOrden.Location = New System.Drawing.Point(144, 114)
        Me.txtNOrden.MaxLength = 150
        Me.txtNOrden.Name = "txtNOrden"
        Me.txtNOrden.Size = New System.Drawing.Size(78, 21)
        Me.txtNOrden.TabIndex = 167
        Me.txtNOrden.Visible = False
        '
        'chOrden
        '
        Me.chOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOrden.Location = New System.Drawing.Point(18, 117)
        Me.chOrden.Name = "chOrden"
        Me.chOrden.Size = New System.Drawing.Size(66, 15)
        Me.chOrden.TabIndex = 166
        Me.chOrden.Text = "Orden"
        '
        'opNoCobrados
        '
        Me.opNoCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNoCobrados.Location = New System.Drawing.Point(252, 142)
        Me.opNoCobrados.Name = "opNoCobrados"
        Me.opNoCobrados.Size = New System.Drawing.Size(147, 15)
        Me.opNoCobrados.TabIndex = 130
        Me.opNoCobrados.Text = "Pendientes de cobrar"
        Me.opNoCobrados.Visible = False
        '
        'opCobrados
        '
        Me.opCobrados.Checked = True
        Me.opCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCobrados.Location = New System.Drawing.Point(144, 142)
        Me.opCobrados.Name = "opCobrados"
        Me.opCobrados.Size = New System.Drawing.Size(99, 15)
        Me.opCobrados.TabIndex = 129
        Me.opCobrados.TabStop = True
        Me.opCobrados.Text = "Cobrados"
        Me.opCobrados.Visible = False
        '
        'chCobrados
        '
        Me.chCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCobrados.Location = New System.Drawing.Point(18, 142)
        Me.chCobrados.Name = "chCobrados"
        Me.chCobrados.Size = New System.Drawing.Size(114, 15)
        Me.chCobrados.TabIndex = 128
        Me.chCobrados.Text = "Cobrados/Ptes."
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.Items.AddRange(New Object() {"Talón", "Pagaré", "Remesa", "Contado", "Transferencia", "Tarjeta"})
        Me.cmbTipo.Location = New System.Drawing.Point(144, 90)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(177, 21)
        Me.cmbTipo.TabIndex = 127
        Me.cmbTipo.Visible = False
        '
        'txtNFactura
        '
        Me.txtNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFactura.Location = New System.Drawing.Point(144, 66)
        Me.txtNFactura.MaxLength = 5
        Me.txtNFactura.Name = "txtNFactura"
        Me.txtNFactura.Size = New System.Drawing.Size(90, 21)
        Me.txtNFactura.TabIndex = 8
        Me.txtNFactura.Visible = False
        '
        'chTipo
        '
        Me.chTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipo.Location = New System.Drawing.Point(18, 93)
        Me.chTipo.Name = "chTipo"
        Me.chTipo.Size = New System.Drawing.Size(99, 15)
        Me.chTipo.TabIndex = 9
        Me.chTipo.Text = "Clase"
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.ImageIndex = 3
        Me.btnBuscarCliente.ImageList = Me.Imagenes
        Me.btnBuscarCliente.Location = New System.Drawing.Point(729, 18)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 123
        Me.btnBuscarCliente.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.Visible = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(144, 18)
        Me.txtNCliente.MaxLength = 5
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 1
        Me.txtNCliente.Visible = False
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(216, 18)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(507, 21)
        Me.lblNombre.TabIndex = 122
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNombre.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(312, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Hasta:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(156, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "Desde:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'dtInicioFin
        '
        Me.dtInicioFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioFin.Location = New System.Drawing.Point(372, 42)
        Me.dtInicioFin.Name = "dtInicioFin"
        Me.dtInicioFin.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioFin.TabIndex = 6
        Me.dtInicioFin.Visible = False
        '
        'dtInicioDesde
        '
        Me.dtInicioDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioDesde.Location = New System.Drawing.Point(216, 42)
        Me.dtInicioDesde.Name = "dtInicioDesde"
        Me.dtInicioDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioDesde.TabIndex = 5
        Me.dtInicioDesde.Visible = False
        '
        'chNFactura
        '
        Me.chNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNFactura.Location = New System.Drawing.Point(18, 69)
        Me.chNFactura.Name = "chNFactura"
        Me.chNFactura.Size = New System.Drawing.Size(99, 15)
        Me.chNFactura.TabIndex = 7
        Me.chNFactura.Text = "Nº Factura"
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(18, 45)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(99, 15)
        Me.chFecha.TabIndex = 4
        Me.chFecha.Text = "Fecha"
        '
        'chCliente
        '
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(18, 21)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(99, 15)
        Me.chCliente.TabIndex = 0
        Me.chCliente.Text = "Cliente"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 640)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1013, 28)
        Me.Panel3.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblTotalCobrado)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lblTotalNoCobrado)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.lblTotal)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(280, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(733, 28)
        Me.Panel4.TabIndex = 128
        '
        'lblTotalCobrado
        '
        Me.lblTotalCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCobrado.Location = New System.Drawing.Point(344, 3)
        Me.lblTotalCobrado.Name = "lblTotalCobrado"
        Me.lblTotalCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalCobrado.TabIndex = 127
        Me.lblTotalCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(248, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 18)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "Total Cobrado:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalNoCobrado
        '
        Me.lblTotalNoCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalNoCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalNoCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNoCobrado.Location = New System.Drawing.Point(131, 3)
        Me.lblTotalNoCobrado.Name = "lblTotalNoCobrado"
        Me.lblTotalNoCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalNoCobrado.TabIndex = 122
        Me.lblTotalNoCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-17, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 18)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Total No Cobrado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(458, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 18)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "Total Vencimientos:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(581, 3)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(99, 21)
        Me.lblTotal.TabIndex = 121
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sdGuardarFichero
        '
        Me.sdGuardarFichero.DefaultExt = "txt"
        Me.sdGuardarFichero.Filter = "Archivos de Texto|*.txt"
        Me.sdGuardarFichero.Title = "Indicar la Ruta del Fichero a Generar"
        '
        'btnSeleccionarTodo
        '
        Me.btnSeleccionarTodo.Image = CType(resources.GetObject("btnSeleccionarTodo.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo.Location = New System.Drawing.Point(975, 147)
        Me.btnSeleccionarTodo.Name = "btnSeleccionarTodo"
        Me.btnSeleccionarTodo.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo.TabIndex = 127
        Me.btnSeleccionarTodo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo, "Seleccionar todo")
        '
        'tComp
        '
        Me.tComp.Interval = 700
        '
        'dlgVencimientos2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1013, 668)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSeleccionarTodo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "dlgVencimientos2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vencimientos de Facturas Emitidas"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
