Partial Class frmTPV
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTPV))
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
        Me.btnVendedor = New System.Windows.Forms.Button()
        Me.btnVenta = New System.Windows.Forms.Button()
        Me.grOperaciones = New System.Windows.Forms.GroupBox()
        Me.btnSerie = New System.Windows.Forms.Button()
        Me.ImgFamilias = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAbrirCajon = New System.Windows.Forms.Button()
        Me.btnCredito = New System.Windows.Forms.Button()
        Me.btnNoCobrar = New System.Windows.Forms.Button()
        Me.btnTickets = New System.Windows.Forms.Button()
        Me.btnMovimientos = New System.Windows.Forms.Button()
        Me.btnCierre = New System.Windows.Forms.Button()
        Me.btnCanVenta = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.btnConManual = New System.Windows.Forms.Button()
        Me.btnDevolucion = New System.Windows.Forms.Button()
        Me.gbArticulo = New System.Windows.Forms.GroupBox()
        Me.PanelTalla = New System.Windows.Forms.Panel()
        Me.lblDiferencia = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblMinimo = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblCantidad = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbCodBarras = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbRefFab = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblCdArticulo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbDescripcion = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbPrecio = New System.Windows.Forms.TextBox()
        Me.btnImagenArticulo = New System.Windows.Forms.Button()
        Me.gbUltimaVenta = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbEntregaTarjeta = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbEntregaEfectivo = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTotalUltima = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblDevolucion = New System.Windows.Forms.Label()
        Me.lbNTicket = New System.Windows.Forms.Label()
        Me.ActCambios = New System.Windows.Forms.Timer(Me.components)
        Me.lbFechaHora = New System.Windows.Forms.Label()
        Me.btnFactura = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtCantidad = New System.Windows.Forms.Label()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btnSup = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btnComa = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btnBuscarFac = New System.Windows.Forms.Button()
        Me.btnBusqueda = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.btnDescripcion = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.btnCantidad = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBuscarCodigo = New System.Windows.Forms.TextBox()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.btnAparcar = New System.Windows.Forms.Button()
        Me.btnDesAparcar = New System.Windows.Forms.Button()
        Me.Impresoras = New System.Windows.Forms.PrintDialog()
        Me.ComVisor = New AxMSCommLib.AxMSComm()
        Me.tEsperaVisor = New System.Windows.Forms.Timer(Me.components)
        Me.tEsperaTabla = New System.Windows.Forms.Timer(Me.components)
        Me.ComPDA = New AxMSCommLib.AxMSComm()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lstTicket1 = New System.Windows.Forms.DataGridView()
        Me.cCantidad1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cConcepto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecio1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPVP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporte1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodArticulo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodAlmacen1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodPrecio1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValorIVA1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValorRecargo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNumsSerie = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbTotalFinal = New System.Windows.Forms.Label()
        Me.txtDto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbTotalImporte = New System.Windows.Forms.Label()
        Me.btnCliente = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tmrEscaner = New System.Windows.Forms.Timer(Me.components)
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
        Me.grOperaciones.SuspendLayout()
        Me.gbArticulo.SuspendLayout()
        Me.PanelTalla.SuspendLayout()
        Me.gbUltimaVenta.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ComVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComPDA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstTicket1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnVendedor
        '
        Me.btnVendedor.BackColor = System.Drawing.Color.White
        Me.btnVendedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVendedor.ForeColor = System.Drawing.Color.Navy
        Me.btnVendedor.Image = CType(resources.GetObject("btnVendedor.Image"), System.Drawing.Image)
        Me.btnVendedor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVendedor.Location = New System.Drawing.Point(3, 3)
        Me.btnVendedor.Name = "btnVendedor"
        Me.btnVendedor.Size = New System.Drawing.Size(390, 32)
        Me.btnVendedor.TabIndex = 1
        Me.btnVendedor.Text = "   VENDEDOR(F1): 01-Vendedor"
        Me.btnVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVendedor.UseVisualStyleBackColor = False
        '
        'btnVenta
        '
        Me.btnVenta.BackColor = System.Drawing.Color.Maroon
        Me.btnVenta.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnVenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta.ForeColor = System.Drawing.Color.White
        Me.btnVenta.Image = CType(resources.GetObject("btnVenta.Image"), System.Drawing.Image)
        Me.btnVenta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVenta.Location = New System.Drawing.Point(0, 50)
        Me.btnVenta.Name = "btnVenta"
        Me.btnVenta.Size = New System.Drawing.Size(430, 46)
        Me.btnVenta.TabIndex = 2
        Me.btnVenta.Text = "    HACER VENTA (F5)      TOTAL: 00,00 "
        Me.btnVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVenta.UseVisualStyleBackColor = False
        '
        'grOperaciones
        '
        Me.grOperaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grOperaciones.Controls.Add(Me.btnSerie)
        Me.grOperaciones.Controls.Add(Me.btnAbrirCajon)
        Me.grOperaciones.Controls.Add(Me.btnCredito)
        Me.grOperaciones.Controls.Add(Me.btnNoCobrar)
        Me.grOperaciones.Controls.Add(Me.btnTickets)
        Me.grOperaciones.Controls.Add(Me.btnMovimientos)
        Me.grOperaciones.Controls.Add(Me.btnCierre)
        Me.grOperaciones.Controls.Add(Me.btnCanVenta)
        Me.grOperaciones.Controls.Add(Me.btnQuitar)
        Me.grOperaciones.Controls.Add(Me.btnConManual)
        Me.grOperaciones.Controls.Add(Me.btnDevolucion)
        Me.grOperaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grOperaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grOperaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grOperaciones.Location = New System.Drawing.Point(0, 50)
        Me.grOperaciones.Name = "grOperaciones"
        Me.grOperaciones.Size = New System.Drawing.Size(393, 253)
        Me.grOperaciones.TabIndex = 3
        Me.grOperaciones.TabStop = False
        Me.grOperaciones.Text = "OPERACIONES"
        '
        'btnSerie
        '
        Me.btnSerie.BackColor = System.Drawing.Color.Navy
        Me.btnSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSerie.ForeColor = System.Drawing.Color.White
        Me.btnSerie.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSerie.ImageIndex = 2
        Me.btnSerie.ImageList = Me.ImgFamilias
        Me.btnSerie.Location = New System.Drawing.Point(243, 150)
        Me.btnSerie.Name = "btnSerie"
        Me.btnSerie.Size = New System.Drawing.Size(90, 55)
        Me.btnSerie.TabIndex = 13
        Me.btnSerie.Text = "&SERIE CAJA (Alt+S)"
        Me.btnSerie.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSerie.UseVisualStyleBackColor = False
        '
        'ImgFamilias
        '
        Me.ImgFamilias.ImageStream = CType(resources.GetObject("ImgFamilias.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFamilias.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgFamilias.Images.SetKeyName(0, "")
        Me.ImgFamilias.Images.SetKeyName(1, "")
        Me.ImgFamilias.Images.SetKeyName(2, "")
        Me.ImgFamilias.Images.SetKeyName(3, "")
        Me.ImgFamilias.Images.SetKeyName(4, "")
        Me.ImgFamilias.Images.SetKeyName(5, "")
        Me.ImgFamilias.Images.SetKeyName(6, "picture_link.png")
        '
        'btnAbrirCajon
        '
        Me.btnAbrirCajon.BackColor = System.Drawing.Color.Navy
        Me.btnAbrirCajon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirCajon.ForeColor = System.Drawing.Color.White
        Me.btnAbrirCajon.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAbrirCajon.ImageIndex = 3
        Me.btnAbrirCajon.ImageList = Me.ImgFamilias
        Me.btnAbrirCajon.Location = New System.Drawing.Point(150, 150)
        Me.btnAbrirCajon.Name = "btnAbrirCajon"
        Me.btnAbrirCajon.Size = New System.Drawing.Size(95, 55)
        Me.btnAbrirCajon.TabIndex = 12
        Me.btnAbrirCajon.Text = "A&BR. CAJON (Alt+B)"
        Me.btnAbrirCajon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAbrirCajon.UseVisualStyleBackColor = False
        '
        'btnCredito
        '
        Me.btnCredito.BackColor = System.Drawing.Color.Navy
        Me.btnCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCredito.ForeColor = System.Drawing.Color.White
        Me.btnCredito.Image = CType(resources.GetObject("btnCredito.Image"), System.Drawing.Image)
        Me.btnCredito.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCredito.Location = New System.Drawing.Point(293, 85)
        Me.btnCredito.Name = "btnCredito"
        Me.btnCredito.Size = New System.Drawing.Size(90, 55)
        Me.btnCredito.TabIndex = 11
        Me.btnCredito.Text = "&CREDITO (Alt+C)"
        Me.btnCredito.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCredito.UseVisualStyleBackColor = False
        '
        'btnNoCobrar
        '
        Me.btnNoCobrar.BackColor = System.Drawing.Color.Navy
        Me.btnNoCobrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoCobrar.ForeColor = System.Drawing.Color.White
        Me.btnNoCobrar.Image = CType(resources.GetObject("btnNoCobrar.Image"), System.Drawing.Image)
        Me.btnNoCobrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNoCobrar.Location = New System.Drawing.Point(5, 20)
        Me.btnNoCobrar.Name = "btnNoCobrar"
        Me.btnNoCobrar.Size = New System.Drawing.Size(102, 55)
        Me.btnNoCobrar.TabIndex = 10
        Me.btnNoCobrar.Text = "NO COBRAR (May+F8)"
        Me.btnNoCobrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNoCobrar.UseVisualStyleBackColor = False
        '
        'btnTickets
        '
        Me.btnTickets.BackColor = System.Drawing.Color.Navy
        Me.btnTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTickets.ForeColor = System.Drawing.Color.White
        Me.btnTickets.Image = CType(resources.GetObject("btnTickets.Image"), System.Drawing.Image)
        Me.btnTickets.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTickets.Location = New System.Drawing.Point(205, 85)
        Me.btnTickets.Name = "btnTickets"
        Me.btnTickets.Size = New System.Drawing.Size(90, 55)
        Me.btnTickets.TabIndex = 9
        Me.btnTickets.Text = "TICKETS (May+F7)"
        Me.btnTickets.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnTickets.UseVisualStyleBackColor = False
        '
        'btnMovimientos
        '
        Me.btnMovimientos.BackColor = System.Drawing.Color.Navy
        Me.btnMovimientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMovimientos.ForeColor = System.Drawing.Color.White
        Me.btnMovimientos.Image = CType(resources.GetObject("btnMovimientos.Image"), System.Drawing.Image)
        Me.btnMovimientos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMovimientos.Location = New System.Drawing.Point(105, 85)
        Me.btnMovimientos.Name = "btnMovimientos"
        Me.btnMovimientos.Size = New System.Drawing.Size(102, 55)
        Me.btnMovimientos.TabIndex = 8
        Me.btnMovimientos.Text = "MOVIMIENTOS (May+F9)"
        Me.btnMovimientos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMovimientos.UseVisualStyleBackColor = False
        '
        'btnCierre
        '
        Me.btnCierre.BackColor = System.Drawing.Color.Navy
        Me.btnCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCierre.ForeColor = System.Drawing.Color.White
        Me.btnCierre.Image = CType(resources.GetObject("btnCierre.Image"), System.Drawing.Image)
        Me.btnCierre.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCierre.Location = New System.Drawing.Point(293, 20)
        Me.btnCierre.Name = "btnCierre"
        Me.btnCierre.Size = New System.Drawing.Size(90, 55)
        Me.btnCierre.TabIndex = 7
        Me.btnCierre.Text = "CI&ERRE (ALT+E)"
        Me.btnCierre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCierre.UseVisualStyleBackColor = False
        '
        'btnCanVenta
        '
        Me.btnCanVenta.BackColor = System.Drawing.Color.Navy
        Me.btnCanVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCanVenta.ForeColor = System.Drawing.Color.White
        Me.btnCanVenta.Image = CType(resources.GetObject("btnCanVenta.Image"), System.Drawing.Image)
        Me.btnCanVenta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCanVenta.Location = New System.Drawing.Point(5, 85)
        Me.btnCanVenta.Name = "btnCanVenta"
        Me.btnCanVenta.Size = New System.Drawing.Size(102, 55)
        Me.btnCanVenta.TabIndex = 5
        Me.btnCanVenta.Text = "CANC. VENTA (May+F1)"
        Me.btnCanVenta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCanVenta.UseVisualStyleBackColor = False
        '
        'btnQuitar
        '
        Me.btnQuitar.BackColor = System.Drawing.Color.Navy
        Me.btnQuitar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitar.ForeColor = System.Drawing.Color.White
        Me.btnQuitar.Image = CType(resources.GetObject("btnQuitar.Image"), System.Drawing.Image)
        Me.btnQuitar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnQuitar.Location = New System.Drawing.Point(205, 20)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(90, 55)
        Me.btnQuitar.TabIndex = 4
        Me.btnQuitar.Text = "QUITAR LIN. (May+F2)"
        Me.btnQuitar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnQuitar.UseVisualStyleBackColor = False
        '
        'btnConManual
        '
        Me.btnConManual.BackColor = System.Drawing.Color.Navy
        Me.btnConManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConManual.ForeColor = System.Drawing.Color.White
        Me.btnConManual.Image = CType(resources.GetObject("btnConManual.Image"), System.Drawing.Image)
        Me.btnConManual.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnConManual.Location = New System.Drawing.Point(105, 20)
        Me.btnConManual.Name = "btnConManual"
        Me.btnConManual.Size = New System.Drawing.Size(102, 55)
        Me.btnConManual.TabIndex = 3
        Me.btnConManual.Text = "C. MANUAL (May+F3)"
        Me.btnConManual.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnConManual.UseVisualStyleBackColor = False
        '
        'btnDevolucion
        '
        Me.btnDevolucion.BackColor = System.Drawing.Color.Navy
        Me.btnDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDevolucion.ForeColor = System.Drawing.Color.White
        Me.btnDevolucion.Image = CType(resources.GetObject("btnDevolucion.Image"), System.Drawing.Image)
        Me.btnDevolucion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDevolucion.Location = New System.Drawing.Point(57, 150)
        Me.btnDevolucion.Name = "btnDevolucion"
        Me.btnDevolucion.Size = New System.Drawing.Size(95, 55)
        Me.btnDevolucion.TabIndex = 2
        Me.btnDevolucion.Text = "DEVOLUCION (May+F11)"
        Me.btnDevolucion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDevolucion.UseVisualStyleBackColor = False
        '
        'gbArticulo
        '
        Me.gbArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbArticulo.Controls.Add(Me.PanelTalla)
        Me.gbArticulo.Controls.Add(Me.lbCodBarras)
        Me.gbArticulo.Controls.Add(Me.Label13)
        Me.gbArticulo.Controls.Add(Me.lbRefFab)
        Me.gbArticulo.Controls.Add(Me.Label11)
        Me.gbArticulo.Controls.Add(Me.lblCdArticulo)
        Me.gbArticulo.Controls.Add(Me.Label10)
        Me.gbArticulo.Controls.Add(Me.lbDescripcion)
        Me.gbArticulo.Controls.Add(Me.lbArticulo)
        Me.gbArticulo.Controls.Add(Me.Label5)
        Me.gbArticulo.Controls.Add(Me.Label3)
        Me.gbArticulo.Controls.Add(Me.Label2)
        Me.gbArticulo.Controls.Add(Me.lbPrecio)
        Me.gbArticulo.Controls.Add(Me.btnImagenArticulo)
        Me.gbArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbArticulo.Location = New System.Drawing.Point(0, 0)
        Me.gbArticulo.Name = "gbArticulo"
        Me.gbArticulo.Size = New System.Drawing.Size(430, 0)
        Me.gbArticulo.TabIndex = 12
        Me.gbArticulo.TabStop = False
        Me.gbArticulo.Text = "CARACTERISTICAS DEL ARTICULO"
        '
        'PanelTalla
        '
        Me.PanelTalla.Controls.Add(Me.lblDiferencia)
        Me.PanelTalla.Controls.Add(Me.Label24)
        Me.PanelTalla.Controls.Add(Me.lblMinimo)
        Me.PanelTalla.Controls.Add(Me.Label22)
        Me.PanelTalla.Controls.Add(Me.lblCantidad)
        Me.PanelTalla.Controls.Add(Me.Label20)
        Me.PanelTalla.Controls.Add(Me.Label8)
        Me.PanelTalla.Location = New System.Drawing.Point(69, 152)
        Me.PanelTalla.Name = "PanelTalla"
        Me.PanelTalla.Size = New System.Drawing.Size(362, 42)
        Me.PanelTalla.TabIndex = 36
        '
        'lblDiferencia
        '
        Me.lblDiferencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDiferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDiferencia.ForeColor = System.Drawing.Color.White
        Me.lblDiferencia.Location = New System.Drawing.Point(254, 18)
        Me.lblDiferencia.Name = "lblDiferencia"
        Me.lblDiferencia.Size = New System.Drawing.Size(80, 16)
        Me.lblDiferencia.TabIndex = 44
        Me.lblDiferencia.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(254, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 16)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "Diferencia"
        '
        'lblMinimo
        '
        Me.lblMinimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMinimo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMinimo.ForeColor = System.Drawing.Color.White
        Me.lblMinimo.Location = New System.Drawing.Point(169, 18)
        Me.lblMinimo.Name = "lblMinimo"
        Me.lblMinimo.Size = New System.Drawing.Size(80, 16)
        Me.lblMinimo.TabIndex = 42
        Me.lblMinimo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(169, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 16)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Mínimo"
        '
        'lblCantidad
        '
        Me.lblCantidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantidad.ForeColor = System.Drawing.Color.White
        Me.lblCantidad.Location = New System.Drawing.Point(84, 18)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(80, 16)
        Me.lblCantidad.TabIndex = 40
        Me.lblCantidad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(84, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 16)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Cantidad"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(7, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Stock"
        '
        'lbCodBarras
        '
        Me.lbCodBarras.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCodBarras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodBarras.ForeColor = System.Drawing.Color.White
        Me.lbCodBarras.Location = New System.Drawing.Point(245, 20)
        Me.lbCodBarras.Name = "lbCodBarras"
        Me.lbCodBarras.Size = New System.Drawing.Size(185, 16)
        Me.lbCodBarras.TabIndex = 33
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(165, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Cod Barras:"
        '
        'lbRefFab
        '
        Me.lbRefFab.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbRefFab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFab.ForeColor = System.Drawing.Color.White
        Me.lbRefFab.Location = New System.Drawing.Point(354, 40)
        Me.lbRefFab.Name = "lbRefFab"
        Me.lbRefFab.Size = New System.Drawing.Size(75, 16)
        Me.lbRefFab.TabIndex = 31
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(298, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 14)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Ref Fab:"
        '
        'lblCdArticulo
        '
        Me.lblCdArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCdArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCdArticulo.ForeColor = System.Drawing.Color.Black
        Me.lblCdArticulo.Location = New System.Drawing.Point(70, 20)
        Me.lblCdArticulo.Name = "lblCdArticulo"
        Me.lblCdArticulo.Size = New System.Drawing.Size(80, 16)
        Me.lblCdArticulo.TabIndex = 29
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Cod Art:"
        '
        'lbDescripcion
        '
        Me.lbDescripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcion.ForeColor = System.Drawing.Color.White
        Me.lbDescripcion.Location = New System.Drawing.Point(69, 60)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(362, 55)
        Me.lbDescripcion.TabIndex = 5
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.ForeColor = System.Drawing.Color.White
        Me.lbArticulo.Location = New System.Drawing.Point(70, 40)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(225, 16)
        Me.lbArticulo.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(130, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Precio: (May+F6)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Descrip.:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Artículo:"
        '
        'lbPrecio
        '
        Me.lbPrecio.Location = New System.Drawing.Point(185, 90)
        Me.lbPrecio.MaxLength = 12
        Me.lbPrecio.Name = "lbPrecio"
        Me.lbPrecio.Size = New System.Drawing.Size(80, 22)
        Me.lbPrecio.TabIndex = 8
        Me.lbPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbPrecio.Visible = False
        '
        'btnImagenArticulo
        '
        Me.btnImagenArticulo.BackColor = System.Drawing.Color.Navy
        Me.btnImagenArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImagenArticulo.ForeColor = System.Drawing.Color.White
        Me.btnImagenArticulo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImagenArticulo.ImageIndex = 6
        Me.btnImagenArticulo.ImageList = Me.ImgFamilias
        Me.btnImagenArticulo.Location = New System.Drawing.Point(203, 118)
        Me.btnImagenArticulo.Name = "btnImagenArticulo"
        Me.btnImagenArticulo.Size = New System.Drawing.Size(228, 34)
        Me.btnImagenArticulo.TabIndex = 36
        Me.btnImagenArticulo.Text = "VER FICHA DEL ARTÍCULO"
        Me.btnImagenArticulo.UseVisualStyleBackColor = False
        '
        'gbUltimaVenta
        '
        Me.gbUltimaVenta.BackColor = System.Drawing.Color.LightSkyBlue
        Me.gbUltimaVenta.Controls.Add(Me.Label14)
        Me.gbUltimaVenta.Controls.Add(Me.lbEntregaTarjeta)
        Me.gbUltimaVenta.Controls.Add(Me.Label15)
        Me.gbUltimaVenta.Controls.Add(Me.lbEntregaEfectivo)
        Me.gbUltimaVenta.Controls.Add(Me.Label16)
        Me.gbUltimaVenta.Controls.Add(Me.lblTotalUltima)
        Me.gbUltimaVenta.Controls.Add(Me.Label12)
        Me.gbUltimaVenta.Controls.Add(Me.lblDevolucion)
        Me.gbUltimaVenta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbUltimaVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbUltimaVenta.ForeColor = System.Drawing.Color.Black
        Me.gbUltimaVenta.Location = New System.Drawing.Point(0, 0)
        Me.gbUltimaVenta.Name = "gbUltimaVenta"
        Me.gbUltimaVenta.Size = New System.Drawing.Size(430, 207)
        Me.gbUltimaVenta.TabIndex = 36
        Me.gbUltimaVenta.TabStop = False
        Me.gbUltimaVenta.Text = "ULTIMA VENTA"
        Me.gbUltimaVenta.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(30, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(175, 24)
        Me.Label14.TabIndex = 126
        Me.Label14.Text = "ENTREGA TARJETA:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEntregaTarjeta
        '
        Me.lbEntregaTarjeta.BackColor = System.Drawing.Color.White
        Me.lbEntregaTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEntregaTarjeta.ForeColor = System.Drawing.Color.Navy
        Me.lbEntregaTarjeta.Location = New System.Drawing.Point(210, 115)
        Me.lbEntregaTarjeta.Name = "lbEntregaTarjeta"
        Me.lbEntregaTarjeta.Size = New System.Drawing.Size(215, 40)
        Me.lbEntregaTarjeta.TabIndex = 125
        Me.lbEntregaTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(195, 24)
        Me.Label15.TabIndex = 124
        Me.Label15.Text = "ENTREGA EFECTIVO:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEntregaEfectivo
        '
        Me.lbEntregaEfectivo.BackColor = System.Drawing.Color.White
        Me.lbEntregaEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEntregaEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.lbEntregaEfectivo.Location = New System.Drawing.Point(210, 70)
        Me.lbEntregaEfectivo.Name = "lbEntregaEfectivo"
        Me.lbEntregaEfectivo.Size = New System.Drawing.Size(215, 40)
        Me.lbEntregaEfectivo.TabIndex = 123
        Me.lbEntregaEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(65, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 24)
        Me.Label16.TabIndex = 120
        Me.Label16.Text = "TOTAL TICKET:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalUltima
        '
        Me.lblTotalUltima.BackColor = System.Drawing.Color.White
        Me.lblTotalUltima.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalUltima.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalUltima.Location = New System.Drawing.Point(210, 25)
        Me.lblTotalUltima.Name = "lblTotalUltima"
        Me.lblTotalUltima.Size = New System.Drawing.Size(215, 40)
        Me.lblTotalUltima.TabIndex = 119
        Me.lblTotalUltima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(65, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 24)
        Me.Label12.TabIndex = 116
        Me.Label12.Text = "CAMBIO:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDevolucion
        '
        Me.lblDevolucion.BackColor = System.Drawing.Color.White
        Me.lblDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevolucion.ForeColor = System.Drawing.Color.Navy
        Me.lblDevolucion.Location = New System.Drawing.Point(210, 160)
        Me.lblDevolucion.Name = "lblDevolucion"
        Me.lblDevolucion.Size = New System.Drawing.Size(215, 40)
        Me.lblDevolucion.TabIndex = 115
        Me.lblDevolucion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNTicket
        '
        Me.lbNTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbNTicket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNTicket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbNTicket.Location = New System.Drawing.Point(3, 38)
        Me.lbNTicket.Name = "lbNTicket"
        Me.lbNTicket.Size = New System.Drawing.Size(157, 51)
        Me.lbNTicket.TabIndex = 13
        Me.lbNTicket.Text = "VENTA Nº:"
        '
        'ActCambios
        '
        Me.ActCambios.Enabled = True
        Me.ActCambios.Interval = 5000
        '
        'lbFechaHora
        '
        Me.lbFechaHora.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbFechaHora.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbFechaHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaHora.ForeColor = System.Drawing.Color.White
        Me.lbFechaHora.Location = New System.Drawing.Point(0, 0)
        Me.lbFechaHora.Name = "lbFechaHora"
        Me.lbFechaHora.Size = New System.Drawing.Size(365, 35)
        Me.lbFechaHora.TabIndex = 15
        Me.lbFechaHora.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFactura
        '
        Me.btnFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFactura.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnFactura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFactura.ForeColor = System.Drawing.Color.Black
        Me.btnFactura.Image = CType(resources.GetObject("btnFactura.Image"), System.Drawing.Image)
        Me.btnFactura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFactura.Location = New System.Drawing.Point(0, 0)
        Me.btnFactura.Name = "btnFactura"
        Me.btnFactura.Size = New System.Drawing.Size(187, 50)
        Me.btnFactura.TabIndex = 16
        Me.btnFactura.Text = "HACER FACTURA (May+F6)"
        Me.btnFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFactura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFactura.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Silver
        Me.GroupBox2.Controls.Add(Me.txtCantidad)
        Me.GroupBox2.Controls.Add(Me.btnEnter)
        Me.GroupBox2.Controls.Add(Me.btn1)
        Me.GroupBox2.Controls.Add(Me.btnSup)
        Me.GroupBox2.Controls.Add(Me.btn5)
        Me.GroupBox2.Controls.Add(Me.btn0)
        Me.GroupBox2.Controls.Add(Me.btnComa)
        Me.GroupBox2.Controls.Add(Me.btn7)
        Me.GroupBox2.Controls.Add(Me.btn8)
        Me.GroupBox2.Controls.Add(Me.btn9)
        Me.GroupBox2.Controls.Add(Me.btn2)
        Me.GroupBox2.Controls.Add(Me.btn3)
        Me.GroupBox2.Controls.Add(Me.btn6)
        Me.GroupBox2.Controls.Add(Me.btn4)
        Me.GroupBox2.Location = New System.Drawing.Point(1010, 520)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(10, 215)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'txtCantidad
        '
        Me.txtCantidad.BackColor = System.Drawing.Color.Black
        Me.txtCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.ForeColor = System.Drawing.Color.White
        Me.txtCantidad.Location = New System.Drawing.Point(10, 15)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(160, 25)
        Me.txtCantidad.TabIndex = 13
        Me.txtCantidad.Text = "12"
        Me.txtCantidad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.White
        Me.btnEnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.Location = New System.Drawing.Point(130, 45)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(40, 140)
        Me.btnEnter.TabIndex = 12
        Me.btnEnter.Text = "ENTER"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.White
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Location = New System.Drawing.Point(10, 115)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(40, 35)
        Me.btn1.TabIndex = 11
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'btnSup
        '
        Me.btnSup.BackColor = System.Drawing.Color.White
        Me.btnSup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSup.Location = New System.Drawing.Point(10, 150)
        Me.btnSup.Name = "btnSup"
        Me.btnSup.Size = New System.Drawing.Size(40, 35)
        Me.btnSup.TabIndex = 10
        Me.btnSup.Text = "Sup"
        Me.btnSup.UseVisualStyleBackColor = False
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.White
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Location = New System.Drawing.Point(50, 80)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(40, 35)
        Me.btn5.TabIndex = 9
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = False
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.White
        Me.btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Location = New System.Drawing.Point(50, 150)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(40, 35)
        Me.btn0.TabIndex = 8
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = False
        '
        'btnComa
        '
        Me.btnComa.BackColor = System.Drawing.Color.White
        Me.btnComa.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComa.Location = New System.Drawing.Point(90, 150)
        Me.btnComa.Name = "btnComa"
        Me.btnComa.Size = New System.Drawing.Size(40, 35)
        Me.btnComa.TabIndex = 7
        Me.btnComa.Text = ","
        Me.btnComa.UseVisualStyleBackColor = False
        Me.btnComa.Visible = False
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.White
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Location = New System.Drawing.Point(10, 45)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(40, 35)
        Me.btn7.TabIndex = 6
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = False
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.White
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(50, 45)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(40, 35)
        Me.btn8.TabIndex = 5
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = False
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.White
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Location = New System.Drawing.Point(90, 45)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(40, 35)
        Me.btn9.TabIndex = 4
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = False
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.White
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Location = New System.Drawing.Point(50, 115)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(40, 35)
        Me.btn2.TabIndex = 3
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.White
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Location = New System.Drawing.Point(90, 115)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(40, 35)
        Me.btn3.TabIndex = 2
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = False
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.White
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Location = New System.Drawing.Point(90, 80)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(40, 35)
        Me.btn6.TabIndex = 1
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = False
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.White
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Location = New System.Drawing.Point(10, 80)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(40, 35)
        Me.btn4.TabIndex = 0
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = False
        '
        'btnBuscarFac
        '
        Me.btnBuscarFac.BackColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnBuscarFac.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnBuscarFac.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscarFac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFac.ForeColor = System.Drawing.Color.Black
        Me.btnBuscarFac.Image = CType(resources.GetObject("btnBuscarFac.Image"), System.Drawing.Image)
        Me.btnBuscarFac.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscarFac.Location = New System.Drawing.Point(0, 50)
        Me.btnBuscarFac.Name = "btnBuscarFac"
        Me.btnBuscarFac.Size = New System.Drawing.Size(187, 46)
        Me.btnBuscarFac.TabIndex = 28
        Me.btnBuscarFac.Text = "BUSCAR FACTURA (May+F4)"
        Me.btnBuscarFac.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscarFac.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBuscarFac.UseVisualStyleBackColor = False
        '
        'btnBusqueda
        '
        Me.btnBusqueda.BackColor = System.Drawing.Color.White
        Me.btnBusqueda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBusqueda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBusqueda.ForeColor = System.Drawing.Color.Navy
        Me.btnBusqueda.Image = CType(resources.GetObject("btnBusqueda.Image"), System.Drawing.Image)
        Me.btnBusqueda.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBusqueda.Location = New System.Drawing.Point(6, 3)
        Me.btnBusqueda.Name = "btnBusqueda"
        Me.btnBusqueda.Size = New System.Drawing.Size(115, 90)
        Me.btnBusqueda.TabIndex = 29
        Me.btnBusqueda.Text = "BUSCAR  (F9)"
        Me.btnBusqueda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBusqueda.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.GroupBox3.Controls.Add(Me.btnAñadir)
        Me.GroupBox3.Controls.Add(Me.btnDescripcion)
        Me.GroupBox3.Controls.Add(Me.btnCancelar)
        Me.GroupBox3.Controls.Add(Me.btnModificar)
        Me.GroupBox3.Controls.Add(Me.btnCantidad)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtBuscarCodigo)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(187, 207)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "AÑADIR ARTICULO"
        '
        'btnAñadir
        '
        Me.btnAñadir.BackColor = System.Drawing.Color.Navy
        Me.btnAñadir.Image = CType(resources.GetObject("btnAñadir.Image"), System.Drawing.Image)
        Me.btnAñadir.Location = New System.Drawing.Point(139, 31)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(30, 30)
        Me.btnAñadir.TabIndex = 57
        Me.btnAñadir.UseVisualStyleBackColor = False
        '
        'btnDescripcion
        '
        Me.btnDescripcion.BackColor = System.Drawing.Color.Navy
        Me.btnDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescripcion.ForeColor = System.Drawing.Color.White
        Me.btnDescripcion.Image = CType(resources.GetObject("btnDescripcion.Image"), System.Drawing.Image)
        Me.btnDescripcion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDescripcion.Location = New System.Drawing.Point(5, 117)
        Me.btnDescripcion.Name = "btnDescripcion"
        Me.btnDescripcion.Size = New System.Drawing.Size(80, 55)
        Me.btnDescripcion.TabIndex = 4
        Me.btnDescripcion.Text = "DESCRIP. (May+F12)"
        Me.btnDescripcion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDescripcion.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Navy
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.White
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelar.Location = New System.Drawing.Point(91, 117)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(80, 55)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "CANCELAR (F12)"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnModificar
        '
        Me.btnModificar.BackColor = System.Drawing.Color.Navy
        Me.btnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.ForeColor = System.Drawing.Color.White
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModificar.Location = New System.Drawing.Point(90, 60)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(80, 55)
        Me.btnModificar.TabIndex = 2
        Me.btnModificar.Text = "MOD. PVP (F11)"
        Me.btnModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnModificar.UseVisualStyleBackColor = False
        '
        'btnCantidad
        '
        Me.btnCantidad.BackColor = System.Drawing.Color.Navy
        Me.btnCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCantidad.ForeColor = System.Drawing.Color.White
        Me.btnCantidad.Image = CType(resources.GetObject("btnCantidad.Image"), System.Drawing.Image)
        Me.btnCantidad.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCantidad.Location = New System.Drawing.Point(5, 60)
        Me.btnCantidad.Name = "btnCantidad"
        Me.btnCantidad.Size = New System.Drawing.Size(80, 55)
        Me.btnCantidad.TabIndex = 1
        Me.btnCantidad.Text = "CANTIDAD (F7)"
        Me.btnCantidad.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCantidad.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 16)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "CODIGO (Bar. Prop.) (F6):"
        '
        'txtBuscarCodigo
        '
        Me.txtBuscarCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscarCodigo.Location = New System.Drawing.Point(5, 35)
        Me.txtBuscarCodigo.Name = "txtBuscarCodigo"
        Me.txtBuscarCodigo.Size = New System.Drawing.Size(135, 22)
        Me.txtBuscarCodigo.TabIndex = 0
        '
        'btnSalir
        '
        Me.btnSalir.BackColor = System.Drawing.Color.White
        Me.btnSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.ForeColor = System.Drawing.Color.Navy
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSalir.Location = New System.Drawing.Point(127, 3)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(106, 90)
        Me.btnSalir.TabIndex = 33
        Me.btnSalir.Text = "SALIR (ESC)"
        Me.btnSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSalir.UseVisualStyleBackColor = False
        '
        'btnAparcar
        '
        Me.btnAparcar.BackColor = System.Drawing.Color.LightCoral
        Me.btnAparcar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAparcar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAparcar.ForeColor = System.Drawing.Color.Black
        Me.btnAparcar.Image = CType(resources.GetObject("btnAparcar.Image"), System.Drawing.Image)
        Me.btnAparcar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAparcar.Location = New System.Drawing.Point(163, 38)
        Me.btnAparcar.Name = "btnAparcar"
        Me.btnAparcar.Size = New System.Drawing.Size(107, 51)
        Me.btnAparcar.TabIndex = 34
        Me.btnAparcar.Text = "&APARCAR (Alt+A)"
        Me.btnAparcar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAparcar.UseVisualStyleBackColor = False
        '
        'btnDesAparcar
        '
        Me.btnDesAparcar.BackColor = System.Drawing.Color.Aquamarine
        Me.btnDesAparcar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDesAparcar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesAparcar.ForeColor = System.Drawing.Color.Black
        Me.btnDesAparcar.Image = CType(resources.GetObject("btnDesAparcar.Image"), System.Drawing.Image)
        Me.btnDesAparcar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesAparcar.Location = New System.Drawing.Point(273, 38)
        Me.btnDesAparcar.Name = "btnDesAparcar"
        Me.btnDesAparcar.Size = New System.Drawing.Size(120, 51)
        Me.btnDesAparcar.TabIndex = 35
        Me.btnDesAparcar.Text = "&RECUPERAR (Alt+R)"
        Me.btnDesAparcar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDesAparcar.UseVisualStyleBackColor = False
        '
        'ComVisor
        '
        Me.ComVisor.Enabled = True
        Me.ComVisor.Location = New System.Drawing.Point(343, 3)
        Me.ComVisor.Name = "ComVisor"
        Me.ComVisor.OcxState = CType(resources.GetObject("ComVisor.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ComVisor.Size = New System.Drawing.Size(38, 38)
        Me.ComVisor.TabIndex = 38
        '
        'tEsperaVisor
        '
        Me.tEsperaVisor.Enabled = True
        Me.tEsperaVisor.Interval = 10000
        '
        'tEsperaTabla
        '
        Me.tEsperaTabla.Enabled = True
        Me.tEsperaTabla.Interval = 250
        '
        'ComPDA
        '
        Me.ComPDA.Enabled = True
        Me.ComPDA.Location = New System.Drawing.Point(300, 5)
        Me.ComPDA.Name = "ComPDA"
        Me.ComPDA.OcxState = CType(resources.GetObject("ComPDA.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ComPDA.Size = New System.Drawing.Size(38, 38)
        Me.ComPDA.TabIndex = 85
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'lstTicket1
        '
        Me.lstTicket1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lstTicket1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.lstTicket1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstTicket1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCantidad1, Me.cConcepto1, Me.cPrecio1, Me.cDto1, Me.cPVP1, Me.cImporte1, Me.cCodArticulo1, Me.cCodAlmacen1, Me.cCodPrecio1, Me.cValorIVA1, Me.cValorRecargo1, Me.cNumsSerie})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.lstTicket1.DefaultCellStyle = DataGridViewCellStyle2
        Me.lstTicket1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTicket1.Location = New System.Drawing.Point(0, 115)
        Me.lstTicket1.Name = "lstTicket1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lstTicket1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.lstTicket1.RowHeadersVisible = False
        Me.lstTicket1.Size = New System.Drawing.Size(1016, 309)
        Me.lstTicket1.TabIndex = 126
        '
        'cCantidad1
        '
        Me.cCantidad1.HeaderText = "Cant."
        Me.cCantidad1.Name = "cCantidad1"
        '
        'cConcepto1
        '
        Me.cConcepto1.HeaderText = "Concepto"
        Me.cConcepto1.Name = "cConcepto1"
        Me.cConcepto1.Width = 450
        '
        'cPrecio1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio1.DefaultCellStyle = DataGridViewCellStyle4
        Me.cPrecio1.HeaderText = "Precio"
        Me.cPrecio1.Name = "cPrecio1"
        Me.cPrecio1.ReadOnly = True
        '
        'cDto1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto1.DefaultCellStyle = DataGridViewCellStyle5
        Me.cDto1.HeaderText = "Dto."
        Me.cDto1.Name = "cDto1"
        '
        'cPVP1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPVP1.DefaultCellStyle = DataGridViewCellStyle6
        Me.cPVP1.HeaderText = "PVP"
        Me.cPVP1.Name = "cPVP1"
        '
        'cImporte1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte1.DefaultCellStyle = DataGridViewCellStyle7
        Me.cImporte1.HeaderText = "Importe"
        Me.cImporte1.Name = "cImporte1"
        Me.cImporte1.ReadOnly = True
        '
        'cCodArticulo1
        '
        Me.cCodArticulo1.HeaderText = "CodArt"
        Me.cCodArticulo1.Name = "cCodArticulo1"
        Me.cCodArticulo1.ReadOnly = True
        Me.cCodArticulo1.Visible = False
        '
        'cCodAlmacen1
        '
        Me.cCodAlmacen1.HeaderText = "CodAlm"
        Me.cCodAlmacen1.Name = "cCodAlmacen1"
        Me.cCodAlmacen1.ReadOnly = True
        Me.cCodAlmacen1.Visible = False
        '
        'cCodPrecio1
        '
        Me.cCodPrecio1.HeaderText = "CodPrecio"
        Me.cCodPrecio1.Name = "cCodPrecio1"
        Me.cCodPrecio1.Visible = False
        '
        'cValorIVA1
        '
        Me.cValorIVA1.HeaderText = "ValorIVA"
        Me.cValorIVA1.Name = "cValorIVA1"
        Me.cValorIVA1.Visible = False
        '
        'cValorRecargo1
        '
        Me.cValorRecargo1.HeaderText = "ValorRecargo"
        Me.cValorRecargo1.Name = "cValorRecargo1"
        Me.cValorRecargo1.Visible = False
        '
        'cNumsSerie
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.NullValue = "s/n"
        Me.cNumsSerie.DefaultCellStyle = DataGridViewCellStyle8
        Me.cNumsSerie.HeaderText = ""
        Me.cNumsSerie.Name = "cNumsSerie"
        Me.cNumsSerie.Width = 35
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.NavajoWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbTotalFinal)
        Me.Panel1.Controls.Add(Me.txtDto)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbTotalImporte)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(430, 50)
        Me.Panel1.TabIndex = 127
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(171, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 20)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "DTO:"
        '
        'lbTotalFinal
        '
        Me.lbTotalFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbTotalFinal.Location = New System.Drawing.Point(322, 14)
        Me.lbTotalFinal.Name = "lbTotalFinal"
        Me.lbTotalFinal.Size = New System.Drawing.Size(79, 20)
        Me.lbTotalFinal.TabIndex = 6
        Me.lbTotalFinal.Text = "00,00"
        Me.lbTotalFinal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDto
        '
        Me.txtDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDto.Location = New System.Drawing.Point(221, 10)
        Me.txtDto.Name = "txtDto"
        Me.txtDto.Size = New System.Drawing.Size(100, 26)
        Me.txtDto.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "TOTAL:"
        '
        'lbTotalImporte
        '
        Me.lbTotalImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbTotalImporte.Location = New System.Drawing.Point(71, 12)
        Me.lbTotalImporte.Name = "lbTotalImporte"
        Me.lbTotalImporte.Size = New System.Drawing.Size(80, 20)
        Me.lbTotalImporte.TabIndex = 3
        Me.lbTotalImporte.Text = "00,00"
        Me.lbTotalImporte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCliente
        '
        Me.btnCliente.BackColor = System.Drawing.Color.Thistle
        Me.btnCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCliente.ForeColor = System.Drawing.Color.Black
        Me.btnCliente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCliente.Location = New System.Drawing.Point(0, 0)
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.Size = New System.Drawing.Size(393, 50)
        Me.btnCliente.TabIndex = 128
        Me.btnCliente.Text = "CLIENTE:"
        Me.btnCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCliente.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel8)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1016, 115)
        Me.GroupBox1.TabIndex = 129
        Me.GroupBox1.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lbFechaHora)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(409, 16)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(365, 96)
        Me.Panel8.TabIndex = 41
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnBusqueda)
        Me.Panel3.Controls.Add(Me.btnSalir)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(774, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(239, 96)
        Me.Panel3.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnVendedor)
        Me.Panel2.Controls.Add(Me.btnAparcar)
        Me.Panel2.Controls.Add(Me.lbNTicket)
        Me.Panel2.Controls.Add(Me.btnDesAparcar)
        Me.Panel2.Controls.Add(Me.ComVisor)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(3, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(406, 96)
        Me.Panel2.TabIndex = 39
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel6)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Location = New System.Drawing.Point(0, 424)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1016, 322)
        Me.GroupBox4.TabIndex = 130
        Me.GroupBox4.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.btnVenta)
        Me.Panel6.Controls.Add(Me.Panel1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(583, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(430, 303)
        Me.Panel6.TabIndex = 131
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.gbArticulo)
        Me.Panel7.Controls.Add(Me.gbUltimaVenta)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 96)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(430, 207)
        Me.Panel7.TabIndex = 128
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox3)
        Me.Panel5.Controls.Add(Me.btnBuscarFac)
        Me.Panel5.Controls.Add(Me.btnFactura)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(396, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(187, 303)
        Me.Panel5.TabIndex = 130
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.grOperaciones)
        Me.Panel4.Controls.Add(Me.btnCliente)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(3, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(393, 303)
        Me.Panel4.TabIndex = 129
        '
        'tmrEscaner
        '
        Me.tmrEscaner.Interval = 500
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Concepto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 500
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn4.HeaderText = "Dto."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.HeaderText = "PVP"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn6.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "CodArt"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "CodAlm"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "GrupoTalla"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "CodPrecio"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "ValorIVA"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "ValorRecargo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'frmTPV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(1016, 746)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstTicket1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TERMINAL DE TPV"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grOperaciones.ResumeLayout(False)
        Me.gbArticulo.ResumeLayout(False)
        Me.gbArticulo.PerformLayout()
        Me.PanelTalla.ResumeLayout(False)
        Me.gbUltimaVenta.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.ComVisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComPDA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstTicket1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
