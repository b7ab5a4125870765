<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Barra As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblTotalCobrado As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTotalNoCobrado As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnContabilizado As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCobrado As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtInicioFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInicioDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents txtNFactura As System.Windows.Forms.TextBox
    Friend WithEvents chNFactura As System.Windows.Forms.CheckBox
    Friend WithEvents chFecha As System.Windows.Forms.CheckBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTipo As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents sdGuardarFichero As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSeleccionarTodo As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chCobrados As System.Windows.Forms.CheckBox
    Friend WithEvents opCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents opNoCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgVencimientosFacturasProveedor))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Barra = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.btnEliminar = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.btnImprimir = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.btnCobrado = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.btnContabilizado = New System.Windows.Forms.ToolBarButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNFraProv = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSeleccionarTodo = New System.Windows.Forms.Button()
        Me.chBanco = New System.Windows.Forms.CheckBox()
        Me.cbCuentas = New System.Windows.Forms.ComboBox()
        Me.lbAsuntoOrden = New System.Windows.Forms.Label()
        Me.btnBuscarOrden = New System.Windows.Forms.Button()
        Me.txtNOrden = New System.Windows.Forms.TextBox()
        Me.chOrden = New System.Windows.Forms.CheckBox()
        Me.opNoCobrados = New System.Windows.Forms.RadioButton()
        Me.opCobrados = New System.Windows.Forms.RadioButton()
        Me.chCobrados = New System.Windows.Forms.CheckBox()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.txtNFactura = New System.Windows.Forms.TextBox()
        Me.chTipo = New System.Windows.Forms.CheckBox()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.txtNCliente = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtInicioFin = New System.Windows.Forms.DateTimePicker()
        Me.dtInicioDesde = New System.Windows.Forms.DateTimePicker()
        Me.chNFactura = New System.Windows.Forms.CheckBox()
        Me.chFecha = New System.Windows.Forms.CheckBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblTotalCobrado = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotalNoCobrado = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.sdGuardarFichero = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cCuentaPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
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
        Me.Barra.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.btnEliminar, Me.ToolBarButton3, Me.btnImprimir, Me.ToolBarButton2, Me.btnCobrado, Me.ToolBarButton7, Me.btnContabilizado})
        Me.Barra.ButtonSize = New System.Drawing.Size(24, 24)
        Me.Barra.DropDownArrows = True
        Me.Barra.ImageList = Me.Imagenes
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.ShowToolTips = True
        Me.Barra.Size = New System.Drawing.Size(1045, 30)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tabla)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 219)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1045, 406)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tabla de Vencimientos"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader7, Me.ColumnHeader6, Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader9, Me.ColumnHeader8, Me.ColumnHeader11, Me.cNFraProv, Me.cCuentaPago})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(1039, 386)
        Me.Tabla.SmallImageList = Me.Imagenes
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Cont."
        Me.ColumnHeader5.Width = 54
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nº Fra."
        Me.ColumnHeader3.Width = 68
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.DisplayIndex = 3
        Me.ColumnHeader7.Text = "Proveedor"
        Me.ColumnHeader7.Width = 140
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.DisplayIndex = 5
        Me.ColumnHeader6.Text = "Forma Pago"
        Me.ColumnHeader6.Width = 137
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.DisplayIndex = 6
        Me.ColumnHeader4.Text = "Clase"
        Me.ColumnHeader4.Width = 74
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.DisplayIndex = 7
        Me.ColumnHeader1.Text = "Nº Vto."
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 59
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.DisplayIndex = 8
        Me.ColumnHeader2.Text = "F. Vto."
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.DisplayIndex = 9
        Me.ColumnHeader9.Text = "Total"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 77
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.DisplayIndex = 10
        Me.ColumnHeader8.Text = "Pagado"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 77
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 11
        Me.ColumnHeader11.Text = "F. Pago"
        Me.ColumnHeader11.Width = 70
        '
        'cNFraProv
        '
        Me.cNFraProv.DisplayIndex = 2
        Me.cNFraProv.Text = "Nº Fra. Prov"
        Me.cNFraProv.Width = 90
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnSeleccionarTodo)
        Me.GroupBox2.Controls.Add(Me.chBanco)
        Me.GroupBox2.Controls.Add(Me.cbCuentas)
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
        Me.GroupBox2.Size = New System.Drawing.Size(1045, 189)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'btnSeleccionarTodo
        '
        Me.btnSeleccionarTodo.Image = CType(resources.GetObject("btnSeleccionarTodo.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo.Location = New System.Drawing.Point(829, 160)
        Me.btnSeleccionarTodo.Name = "btnSeleccionarTodo"
        Me.btnSeleccionarTodo.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo.TabIndex = 127
        Me.btnSeleccionarTodo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo, "Seleccionar todo")
        '
        'chBanco
        '
        Me.chBanco.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chBanco.Location = New System.Drawing.Point(18, 163)
        Me.chBanco.Name = "chBanco"
        Me.chBanco.Size = New System.Drawing.Size(120, 21)
        Me.chBanco.TabIndex = 175
        Me.chBanco.Text = "Cuenta de Pago"
        '
        'cbCuentas
        '
        Me.cbCuentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCuentas.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbCuentas.Location = New System.Drawing.Point(144, 164)
        Me.cbCuentas.Name = "cbCuentas"
        Me.cbCuentas.Size = New System.Drawing.Size(561, 21)
        Me.cbCuentas.TabIndex = 174
        Me.cbCuentas.Visible = False
        '
        'lbAsuntoOrden
        '
        Me.lbAsuntoOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbAsuntoOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAsuntoOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAsuntoOrden.Location = New System.Drawing.Point(257, 114)
        Me.lbAsuntoOrden.Name = "lbAsuntoOrden"
        Me.lbAsuntoOrden.Size = New System.Drawing.Size(466, 21)
        Me.lbAsuntoOrden.TabIndex = 173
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
        Me.btnBuscarOrden.TabIndex = 172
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
        Me.txtNOrden.TabIndex = 171
        Me.txtNOrden.Visible = False
        '
        'chOrden
        '
        Me.chOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOrden.Location = New System.Drawing.Point(18, 117)
        Me.chOrden.Name = "chOrden"
        Me.chOrden.Size = New System.Drawing.Size(69, 15)
        Me.chOrden.TabIndex = 170
        Me.chOrden.Text = "Orden"
        '
        'opNoCobrados
        '
        Me.opNoCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNoCobrados.Location = New System.Drawing.Point(249, 137)
        Me.opNoCobrados.Name = "opNoCobrados"
        Me.opNoCobrados.Size = New System.Drawing.Size(147, 24)
        Me.opNoCobrados.TabIndex = 130
        Me.opNoCobrados.Text = "Pendientes de pagar"
        Me.opNoCobrados.Visible = False
        '
        'opCobrados
        '
        Me.opCobrados.Checked = True
        Me.opCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCobrados.Location = New System.Drawing.Point(144, 138)
        Me.opCobrados.Name = "opCobrados"
        Me.opCobrados.Size = New System.Drawing.Size(99, 21)
        Me.opCobrados.TabIndex = 129
        Me.opCobrados.TabStop = True
        Me.opCobrados.Text = "Pagados"
        Me.opCobrados.Visible = False
        '
        'chCobrados
        '
        Me.chCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCobrados.Location = New System.Drawing.Point(18, 138)
        Me.chCobrados.Name = "chCobrados"
        Me.chCobrados.Size = New System.Drawing.Size(114, 21)
        Me.chCobrados.TabIndex = 128
        Me.chCobrados.Text = "Pagados/Ptes."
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
        Me.chTipo.Size = New System.Drawing.Size(114, 15)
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
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Proveedor")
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
        Me.chCliente.Size = New System.Drawing.Size(120, 15)
        Me.chCliente.TabIndex = 0
        Me.chCliente.Text = "Proveedor"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 625)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1045, 28)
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
        Me.Panel4.Location = New System.Drawing.Point(318, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(727, 28)
        Me.Panel4.TabIndex = 128
        '
        'lblTotalCobrado
        '
        Me.lblTotalCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCobrado.Location = New System.Drawing.Point(357, 4)
        Me.lblTotalCobrado.Name = "lblTotalCobrado"
        Me.lblTotalCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalCobrado.TabIndex = 127
        Me.lblTotalCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(259, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 18)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "Total Pagado:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalNoCobrado
        '
        Me.lblTotalNoCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalNoCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalNoCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNoCobrado.Location = New System.Drawing.Point(154, 4)
        Me.lblTotalNoCobrado.Name = "lblTotalNoCobrado"
        Me.lblTotalNoCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalNoCobrado.TabIndex = 122
        Me.lblTotalNoCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 18)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Total No Pagado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(468, 5)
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
        Me.lblTotal.Location = New System.Drawing.Point(594, 4)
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
        'PrintDialog1
        '
        '
        'PrintDocument1
        '
        '
        'Timer1
        '
        '
        'cCuentaPago
        '
        Me.cCuentaPago.DisplayIndex = 4
        Me.cCuentaPago.Text = "Cuenta Pago"
        Me.cCuentaPago.Width = 100
        '
        'dlgVencimientosFacturasProveedor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1045, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "dlgVencimientosFacturasProveedor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vencimientos de Facturas de Proveedor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbAsuntoOrden As System.Windows.Forms.Label
    Friend WithEvents btnBuscarOrden As System.Windows.Forms.Button
    Friend WithEvents txtNOrden As System.Windows.Forms.TextBox
    Friend WithEvents chOrden As System.Windows.Forms.CheckBox
    Friend WithEvents chBanco As System.Windows.Forms.CheckBox
    Friend WithEvents cbCuentas As System.Windows.Forms.ComboBox
    Friend WithEvents cNFraProv As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCuentaPago As System.Windows.Forms.ColumnHeader
End Class
