Partial Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbTicket = New System.Windows.Forms.TabPage()
        Me.tbVisor = New System.Windows.Forms.TabPage()
        Me.tbTActuTerminal = New System.Windows.Forms.TabPage()
        Me.tpCierre = New System.Windows.Forms.TabPage()
        Me.tbImagenTicket = New System.Windows.Forms.TabPage()
        Me.tpProgPuntos = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCabLin1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCabLin2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCabLin3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCabLin4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCabLin5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCabLin6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCabLin7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDespedida = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPublicidad = New System.Windows.Forms.TextBox()
        Me.chVenta = New System.Windows.Forms.CheckBox()
        Me.chTicket = New System.Windows.Forms.CheckBox()
        Me.chVendedor = New System.Windows.Forms.CheckBox()
        Me.chFechaHora = New System.Windows.Forms.CheckBox()
        Me.ckDetalle = New System.Windows.Forms.CheckBox()
        Me.ckPrecioAutomatico = New System.Windows.Forms.CheckBox()
        Me.chCajon = New System.Windows.Forms.CheckBox()
        Me.txtCajon1 = New System.Windows.Forms.TextBox()
        Me.txtCajon2 = New System.Windows.Forms.TextBox()
        Me.txtCajon3 = New System.Windows.Forms.TextBox()
        Me.txtCajon4 = New System.Windows.Forms.TextBox()
        Me.txtCajon5 = New System.Windows.Forms.TextBox()
        Me.txtCajon6 = New System.Windows.Forms.TextBox()
        Me.txtCajon7 = New System.Windows.Forms.TextBox()
        Me.txtCajon8 = New System.Windows.Forms.TextBox()
        Me.txtCajon9 = New System.Windows.Forms.TextBox()
        Me.txtCajon10 = New System.Windows.Forms.TextBox()
        Me.chCortar = New System.Windows.Forms.CheckBox()
        Me.txtCortar1 = New System.Windows.Forms.TextBox()
        Me.txtCortar2 = New System.Windows.Forms.TextBox()
        Me.txtCortar3 = New System.Windows.Forms.TextBox()
        Me.txtCortar4 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtNumLinFin = New System.Windows.Forms.TextBox()
        Me.ckVisor = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbPuerto = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtBorrarVisor1 = New System.Windows.Forms.TextBox()
        Me.txtBorrarVisor2 = New System.Windows.Forms.TextBox()
        Me.txtBorrarVisor3 = New System.Windows.Forms.TextBox()
        Me.txtBorrarVisor4 = New System.Windows.Forms.TextBox()
        Me.txtBorrarVisor5 = New System.Windows.Forms.TextBox()
        Me.txtBorrarVisor6 = New System.Windows.Forms.TextBox()
        Me.ckDemoVisor = New System.Windows.Forms.CheckBox()
        Me.txtDemoVisor1 = New System.Windows.Forms.TextBox()
        Me.txtDemoVisor2 = New System.Windows.Forms.TextBox()
        Me.txtDemoVisor3 = New System.Windows.Forms.TextBox()
        Me.txtDemoVisor4 = New System.Windows.Forms.TextBox()
        Me.txtDemoVisor5 = New System.Windows.Forms.TextBox()
        Me.txtDemoVisor6 = New System.Windows.Forms.TextBox()
        Me.ckLinea1 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtLin1a = New System.Windows.Forms.TextBox()
        Me.txtLin1b = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtLin2a = New System.Windows.Forms.TextBox()
        Me.txtLin2b = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TablaPubli = New System.Windows.Forms.ListView()
        Me.cIndice = New System.Windows.Forms.ColumnHeader()
        Me.cLinea1 = New System.Windows.Forms.ColumnHeader()
        Me.cLinea2 = New System.Windows.Forms.ColumnHeader()
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.opInternet = New System.Windows.Forms.RadioButton()
        Me.opFicheros = New System.Windows.Forms.RadioButton()
        Me.ckActualizarPrecios = New System.Windows.Forms.CheckBox()
        Me.ckIntroRefFabEntradas = New System.Windows.Forms.CheckBox()
        Me.ckIAE = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbAlmacenes = New System.Windows.Forms.ComboBox()
        Me.ckBeneficioDef = New System.Windows.Forms.CheckBox()
        Me.PanelBeneficio = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBeneficio = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opIvaUnico = New System.Windows.Forms.RadioButton()
        Me.opVariosIvas = New System.Windows.Forms.RadioButton()
        Me.opNombreArtFac = New System.Windows.Forms.RadioButton()
        Me.opDescripcionArtFac = New System.Windows.Forms.RadioButton()
        Me.ckNomArticulo = New System.Windows.Forms.CheckBox()
        Me.ckDescArticulo = New System.Windows.Forms.CheckBox()
        Me.ckRefFab = New System.Windows.Forms.CheckBox()
        Me.ckFicharJornada = New System.Windows.Forms.CheckBox()
        Me.ckFicharCambio = New System.Windows.Forms.CheckBox()
        Me.PanelBloqueoFichador = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtBloqFichador = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ckHabilitar = New System.Windows.Forms.CheckBox()
        Me.gbPropio = New System.Windows.Forms.GroupBox()
        Me.ckPrefijo = New System.Windows.Forms.CheckBox()
        Me.txtPrefijo = New System.Windows.Forms.TextBox()
        Me.ckFamilia = New System.Windows.Forms.CheckBox()
        Me.ckNumIndependiente = New System.Windows.Forms.CheckBox()
        Me.ckMarca = New System.Windows.Forms.CheckBox()
        Me.ckCodigoArticulo = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblFormato = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblEjemplo = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.ckCajaaCero = New System.Windows.Forms.CheckBox()
        Me.PanelSalidaCierre = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtCambioCierre = New System.Windows.Forms.TextBox()
        Me.ckPantallaCambio = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDigitos = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtVenta = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCompra = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSubEmitidas = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.opGastosBanco = New System.Windows.Forms.RadioButton()
        Me.opGastosGasto = New System.Windows.Forms.RadioButton()
        Me.lblTipoSubcuenta = New System.Windows.Forms.Label()
        Me.txtSubRecibidas = New System.Windows.Forms.TextBox()
        Me.opTickets = New System.Windows.Forms.RadioButton()
        Me.opCierres = New System.Windows.Forms.RadioButton()
        Me.gbSubTickets = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSubTicketE = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSubTicketT = New System.Windows.Forms.TextBox()
        Me.gbCierres = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSubCierres = New System.Windows.Forms.TextBox()
        Me.ckImagen = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnBorrarImagen = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.ckPuntosPorCantidad = New System.Windows.Forms.CheckBox()
        Me.pPuntos = New System.Windows.Forms.Panel()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtPuntos1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtCantidad1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtImporteMinimo = New System.Windows.Forms.TextBox()
        Me.ckCaducidad = New System.Windows.Forms.CheckBox()
        Me.txtMesesCaducidad = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.rbPorcentaje = New System.Windows.Forms.RadioButton()
        Me.rbCantidad = New System.Windows.Forms.RadioButton()
        Me.pPorcentaje = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtDescontarPorcentaje = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtPuntosPorcentaje = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtMaximoPorcentaje = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.pCantidad = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtDescontarCantidad = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPuntosCantidad = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtMaximoCantidad = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.AbrirImagen = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.tbTicket.SuspendLayout()
        Me.tbVisor.SuspendLayout()
        Me.tbTActuTerminal.SuspendLayout()
        Me.tpCierre.SuspendLayout()
        Me.tbImagenTicket.SuspendLayout()
        Me.tpProgPuntos.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.PanelBeneficio.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelBloqueoFichador.SuspendLayout()
        Me.gbPropio.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.PanelSalidaCierre.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.gbSubTickets.SuspendLayout()
        Me.gbCierres.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.pPuntos.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.pPorcentaje.SuspendLayout()
        Me.pCantidad.SuspendLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbTicket)
        Me.TabControl1.Controls.Add(Me.tbVisor)
        Me.TabControl1.Controls.Add(Me.tbTActuTerminal)
        Me.TabControl1.Controls.Add(Me.tpCierre)
        Me.TabControl1.Controls.Add(Me.tbImagenTicket)
        Me.TabControl1.Controls.Add(Me.tpProgPuntos)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(778, 510)
        Me.TabControl1.TabIndex = 0
        '
        'tbTicket
        '
        Me.tbTicket.Controls.Add(Me.GroupBox1)
        Me.tbTicket.Controls.Add(Me.chVenta)
        Me.tbTicket.Controls.Add(Me.chTicket)
        Me.tbTicket.Controls.Add(Me.chVendedor)
        Me.tbTicket.Controls.Add(Me.chFechaHora)
        Me.tbTicket.Controls.Add(Me.ckDetalle)
        Me.tbTicket.Controls.Add(Me.ckPrecioAutomatico)
        Me.tbTicket.Controls.Add(Me.chCajon)
        Me.tbTicket.Controls.Add(Me.txtCajon1)
        Me.tbTicket.Controls.Add(Me.txtCajon2)
        Me.tbTicket.Controls.Add(Me.txtCajon3)
        Me.tbTicket.Controls.Add(Me.txtCajon4)
        Me.tbTicket.Controls.Add(Me.txtCajon5)
        Me.tbTicket.Controls.Add(Me.txtCajon6)
        Me.tbTicket.Controls.Add(Me.txtCajon7)
        Me.tbTicket.Controls.Add(Me.txtCajon8)
        Me.tbTicket.Controls.Add(Me.txtCajon9)
        Me.tbTicket.Controls.Add(Me.txtCajon10)
        Me.tbTicket.Controls.Add(Me.chCortar)
        Me.tbTicket.Controls.Add(Me.txtCortar1)
        Me.tbTicket.Controls.Add(Me.txtCortar2)
        Me.tbTicket.Controls.Add(Me.txtCortar3)
        Me.tbTicket.Controls.Add(Me.txtCortar4)
        Me.tbTicket.Controls.Add(Me.Label29)
        Me.tbTicket.Controls.Add(Me.txtNumLinFin)
        Me.tbTicket.Location = New System.Drawing.Point(4, 22)
        Me.tbTicket.Name = "tbTicket"
        Me.tbTicket.Size = New System.Drawing.Size(770, 484)
        Me.tbTicket.TabIndex = 0
        Me.tbTicket.Text = "Ticket"
        Me.tbTicket.UseVisualStyleBackColor = True
        '
        'tbVisor
        '
        Me.tbVisor.Controls.Add(Me.ckVisor)
        Me.tbVisor.Controls.Add(Me.Label22)
        Me.tbVisor.Controls.Add(Me.cmbPuerto)
        Me.tbVisor.Controls.Add(Me.Label21)
        Me.tbVisor.Controls.Add(Me.txtBorrarVisor1)
        Me.tbVisor.Controls.Add(Me.txtBorrarVisor2)
        Me.tbVisor.Controls.Add(Me.txtBorrarVisor3)
        Me.tbVisor.Controls.Add(Me.txtBorrarVisor4)
        Me.tbVisor.Controls.Add(Me.txtBorrarVisor5)
        Me.tbVisor.Controls.Add(Me.txtBorrarVisor6)
        Me.tbVisor.Controls.Add(Me.ckDemoVisor)
        Me.tbVisor.Controls.Add(Me.txtDemoVisor1)
        Me.tbVisor.Controls.Add(Me.txtDemoVisor2)
        Me.tbVisor.Controls.Add(Me.txtDemoVisor3)
        Me.tbVisor.Controls.Add(Me.txtDemoVisor4)
        Me.tbVisor.Controls.Add(Me.txtDemoVisor5)
        Me.tbVisor.Controls.Add(Me.txtDemoVisor6)
        Me.tbVisor.Controls.Add(Me.ckLinea1)
        Me.tbVisor.Controls.Add(Me.Label26)
        Me.tbVisor.Controls.Add(Me.txtLin1a)
        Me.tbVisor.Controls.Add(Me.txtLin1b)
        Me.tbVisor.Controls.Add(Me.Label27)
        Me.tbVisor.Controls.Add(Me.txtLin2a)
        Me.tbVisor.Controls.Add(Me.txtLin2b)
        Me.tbVisor.Controls.Add(Me.Label23)
        Me.tbVisor.Controls.Add(Me.TablaPubli)
        Me.tbVisor.Controls.Add(Me.btnAñadir)
        Me.tbVisor.Controls.Add(Me.btnModificar)
        Me.tbVisor.Controls.Add(Me.btnQuitar)
        Me.tbVisor.Location = New System.Drawing.Point(4, 22)
        Me.tbVisor.Name = "tbVisor"
        Me.tbVisor.Size = New System.Drawing.Size(770, 484)
        Me.tbVisor.TabIndex = 1
        Me.tbVisor.Text = "Visor"
        Me.tbVisor.UseVisualStyleBackColor = True
        '
        'tbTActuTerminal
        '
        Me.tbTActuTerminal.Controls.Add(Me.GroupBox10)
        Me.tbTActuTerminal.Controls.Add(Me.ckActualizarPrecios)
        Me.tbTActuTerminal.Controls.Add(Me.ckIntroRefFabEntradas)
        Me.tbTActuTerminal.Controls.Add(Me.ckIAE)
        Me.tbTActuTerminal.Controls.Add(Me.Label13)
        Me.tbTActuTerminal.Controls.Add(Me.cmbAlmacenes)
        Me.tbTActuTerminal.Controls.Add(Me.ckBeneficioDef)
        Me.tbTActuTerminal.Controls.Add(Me.PanelBeneficio)
        Me.tbTActuTerminal.Controls.Add(Me.Panel2)
        Me.tbTActuTerminal.Controls.Add(Me.opNombreArtFac)
        Me.tbTActuTerminal.Controls.Add(Me.opDescripcionArtFac)
        Me.tbTActuTerminal.Controls.Add(Me.ckNomArticulo)
        Me.tbTActuTerminal.Controls.Add(Me.ckDescArticulo)
        Me.tbTActuTerminal.Controls.Add(Me.ckRefFab)
        Me.tbTActuTerminal.Controls.Add(Me.ckFicharJornada)
        Me.tbTActuTerminal.Controls.Add(Me.ckFicharCambio)
        Me.tbTActuTerminal.Controls.Add(Me.PanelBloqueoFichador)
        Me.tbTActuTerminal.Controls.Add(Me.ckHabilitar)
        Me.tbTActuTerminal.Controls.Add(Me.gbPropio)
        Me.tbTActuTerminal.Location = New System.Drawing.Point(4, 22)
        Me.tbTActuTerminal.Name = "tbTActuTerminal"
        Me.tbTActuTerminal.Size = New System.Drawing.Size(770, 484)
        Me.tbTActuTerminal.TabIndex = 2
        Me.tbTActuTerminal.Text = "General"
        Me.tbTActuTerminal.UseVisualStyleBackColor = True
        '
        'tpCierre
        '
        Me.tpCierre.Controls.Add(Me.GroupBox15)
        Me.tpCierre.Controls.Add(Me.GroupBox7)
        Me.tpCierre.Location = New System.Drawing.Point(4, 22)
        Me.tpCierre.Name = "tpCierre"
        Me.tpCierre.Size = New System.Drawing.Size(770, 484)
        Me.tpCierre.TabIndex = 3
        Me.tpCierre.Text = "Cierre y Contabilidad"
        Me.tpCierre.UseVisualStyleBackColor = True
        '
        'tbImagenTicket
        '
        Me.tbImagenTicket.Controls.Add(Me.ckImagen)
        Me.tbImagenTicket.Controls.Add(Me.Panel1)
        Me.tbImagenTicket.Location = New System.Drawing.Point(4, 22)
        Me.tbImagenTicket.Name = "tbImagenTicket"
        Me.tbImagenTicket.Size = New System.Drawing.Size(770, 484)
        Me.tbImagenTicket.TabIndex = 4
        Me.tbImagenTicket.Text = "Imagen del Ticket"
        Me.tbImagenTicket.UseVisualStyleBackColor = True
        '
        'tpProgPuntos
        '
        Me.tpProgPuntos.Controls.Add(Me.GroupBox16)
        Me.tpProgPuntos.Location = New System.Drawing.Point(4, 22)
        Me.tpProgPuntos.Name = "tpProgPuntos"
        Me.tpProgPuntos.Size = New System.Drawing.Size(770, 484)
        Me.tpProgPuntos.TabIndex = 5
        Me.tpProgPuntos.Text = "Programa de Puntos"
        Me.tpProgPuntos.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCabLin1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCabLin2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCabLin3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCabLin4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtCabLin5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtCabLin6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtCabLin7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtDespedida)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtPublicidad)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 270)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cabecera y pie del ticket"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Línea 1:"
        '
        'txtCabLin1
        '
        Me.txtCabLin1.MaxLength = 40
        Me.txtCabLin1.Location = New System.Drawing.Point(90, 22)
        Me.txtCabLin1.Name = "txtCabLin1"
        Me.txtCabLin1.Size = New System.Drawing.Size(310, 21)
        Me.txtCabLin1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Línea 2:"
        '
        'txtCabLin2
        '
        Me.txtCabLin2.MaxLength = 40
        Me.txtCabLin2.Location = New System.Drawing.Point(90, 48)
        Me.txtCabLin2.Name = "txtCabLin2"
        Me.txtCabLin2.Size = New System.Drawing.Size(310, 21)
        Me.txtCabLin2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Línea 3:"
        '
        'txtCabLin3
        '
        Me.txtCabLin3.MaxLength = 40
        Me.txtCabLin3.Location = New System.Drawing.Point(90, 74)
        Me.txtCabLin3.Name = "txtCabLin3"
        Me.txtCabLin3.Size = New System.Drawing.Size(310, 21)
        Me.txtCabLin3.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Línea 4:"
        '
        'txtCabLin4
        '
        Me.txtCabLin4.MaxLength = 40
        Me.txtCabLin4.Location = New System.Drawing.Point(90, 100)
        Me.txtCabLin4.Name = "txtCabLin4"
        Me.txtCabLin4.Size = New System.Drawing.Size(310, 21)
        Me.txtCabLin4.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Línea 5:"
        '
        'txtCabLin5
        '
        Me.txtCabLin5.MaxLength = 40
        Me.txtCabLin5.Location = New System.Drawing.Point(90, 126)
        Me.txtCabLin5.Name = "txtCabLin5"
        Me.txtCabLin5.Size = New System.Drawing.Size(310, 21)
        Me.txtCabLin5.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Línea 6:"
        '
        'txtCabLin6
        '
        Me.txtCabLin6.MaxLength = 40
        Me.txtCabLin6.Location = New System.Drawing.Point(90, 152)
        Me.txtCabLin6.Name = "txtCabLin6"
        Me.txtCabLin6.Size = New System.Drawing.Size(310, 21)
        Me.txtCabLin6.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Línea 7:"
        '
        'txtCabLin7
        '
        Me.txtCabLin7.MaxLength = 40
        Me.txtCabLin7.Location = New System.Drawing.Point(90, 178)
        Me.txtCabLin7.Name = "txtCabLin7"
        Me.txtCabLin7.Size = New System.Drawing.Size(310, 21)
        Me.txtCabLin7.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 207)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Despedida:"
        '
        'txtDespedida
        '
        Me.txtDespedida.MaxLength = 40
        Me.txtDespedida.Location = New System.Drawing.Point(90, 204)
        Me.txtDespedida.Name = "txtDespedida"
        Me.txtDespedida.Size = New System.Drawing.Size(310, 21)
        Me.txtDespedida.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 233)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Publicidad:"
        '
        'txtPublicidad
        '
        Me.txtPublicidad.MaxLength = 40
        Me.txtPublicidad.Location = New System.Drawing.Point(90, 230)
        Me.txtPublicidad.Name = "txtPublicidad"
        Me.txtPublicidad.Size = New System.Drawing.Size(310, 21)
        Me.txtPublicidad.TabIndex = 17
        '
        'chVenta
        '
        Me.chVenta.AutoSize = True
        Me.chVenta.Location = New System.Drawing.Point(440, 14)
        Me.chVenta.Name = "chVenta"
        Me.chVenta.Size = New System.Drawing.Size(300, 17)
        Me.chVenta.TabIndex = 1
        Me.chVenta.Text = "Mostrar la ventana de venta"
        '
        'chTicket
        '
        Me.chTicket.AutoSize = True
        Me.chTicket.Location = New System.Drawing.Point(440, 38)
        Me.chTicket.Name = "chTicket"
        Me.chTicket.Size = New System.Drawing.Size(300, 17)
        Me.chTicket.TabIndex = 2
        Me.chTicket.Text = "Imprimir el ticket"
        '
        'chVendedor
        '
        Me.chVendedor.AutoSize = True
        Me.chVendedor.Location = New System.Drawing.Point(440, 62)
        Me.chVendedor.Name = "chVendedor"
        Me.chVendedor.Size = New System.Drawing.Size(300, 17)
        Me.chVendedor.TabIndex = 3
        Me.chVendedor.Text = "Imprimir el vendedor"
        '
        'chFechaHora
        '
        Me.chFechaHora.AutoSize = True
        Me.chFechaHora.Location = New System.Drawing.Point(440, 86)
        Me.chFechaHora.Name = "chFechaHora"
        Me.chFechaHora.Size = New System.Drawing.Size(300, 17)
        Me.chFechaHora.TabIndex = 4
        Me.chFechaHora.Text = "Imprimir la fecha y la hora"
        '
        'ckDetalle
        '
        Me.ckDetalle.AutoSize = True
        Me.ckDetalle.Location = New System.Drawing.Point(440, 110)
        Me.ckDetalle.Name = "ckDetalle"
        Me.ckDetalle.Size = New System.Drawing.Size(300, 17)
        Me.ckDetalle.TabIndex = 5
        Me.ckDetalle.Text = "Ticket detallado"
        '
        'ckPrecioAutomatico
        '
        Me.ckPrecioAutomatico.AutoSize = True
        Me.ckPrecioAutomatico.Location = New System.Drawing.Point(440, 134)
        Me.ckPrecioAutomatico.Name = "ckPrecioAutomatico"
        Me.ckPrecioAutomatico.Size = New System.Drawing.Size(300, 17)
        Me.ckPrecioAutomatico.TabIndex = 6
        Me.ckPrecioAutomatico.Text = "Rellenar el precio de venta automáticamente"
        '
        'chCajon
        '
        Me.chCajon.AutoSize = True
        Me.chCajon.Location = New System.Drawing.Point(440, 170)
        Me.chCajon.Name = "chCajon"
        Me.chCajon.Size = New System.Drawing.Size(300, 17)
        Me.chCajon.TabIndex = 7
        Me.chCajon.Text = "Abrir el cajón, códigos:"
        '
        'txtCajon1
        '
        Me.txtCajon1.Location = New System.Drawing.Point(440, 192)
        Me.txtCajon1.Name = "txtCajon1"
        Me.txtCajon1.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon1.TabIndex = 8
        '
        'txtCajon2
        '
        Me.txtCajon2.Location = New System.Drawing.Point(471, 192)
        Me.txtCajon2.Name = "txtCajon2"
        Me.txtCajon2.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon2.TabIndex = 9
        '
        'txtCajon3
        '
        Me.txtCajon3.Location = New System.Drawing.Point(502, 192)
        Me.txtCajon3.Name = "txtCajon3"
        Me.txtCajon3.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon3.TabIndex = 10
        '
        'txtCajon4
        '
        Me.txtCajon4.Location = New System.Drawing.Point(533, 192)
        Me.txtCajon4.Name = "txtCajon4"
        Me.txtCajon4.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon4.TabIndex = 11
        '
        'txtCajon5
        '
        Me.txtCajon5.Location = New System.Drawing.Point(564, 192)
        Me.txtCajon5.Name = "txtCajon5"
        Me.txtCajon5.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon5.TabIndex = 12
        '
        'txtCajon6
        '
        Me.txtCajon6.Location = New System.Drawing.Point(595, 192)
        Me.txtCajon6.Name = "txtCajon6"
        Me.txtCajon6.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon6.TabIndex = 13
        '
        'txtCajon7
        '
        Me.txtCajon7.Location = New System.Drawing.Point(626, 192)
        Me.txtCajon7.Name = "txtCajon7"
        Me.txtCajon7.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon7.TabIndex = 14
        '
        'txtCajon8
        '
        Me.txtCajon8.Location = New System.Drawing.Point(657, 192)
        Me.txtCajon8.Name = "txtCajon8"
        Me.txtCajon8.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon8.TabIndex = 15
        '
        'txtCajon9
        '
        Me.txtCajon9.Location = New System.Drawing.Point(688, 192)
        Me.txtCajon9.Name = "txtCajon9"
        Me.txtCajon9.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon9.TabIndex = 16
        '
        'txtCajon10
        '
        Me.txtCajon10.Location = New System.Drawing.Point(719, 192)
        Me.txtCajon10.Name = "txtCajon10"
        Me.txtCajon10.Size = New System.Drawing.Size(27, 21)
        Me.txtCajon10.TabIndex = 17
        '
        'chCortar
        '
        Me.chCortar.AutoSize = True
        Me.chCortar.Location = New System.Drawing.Point(440, 224)
        Me.chCortar.Name = "chCortar"
        Me.chCortar.Size = New System.Drawing.Size(300, 17)
        Me.chCortar.TabIndex = 18
        Me.chCortar.Text = "Cortar el papel, códigos:"
        '
        'txtCortar1
        '
        Me.txtCortar1.Location = New System.Drawing.Point(440, 246)
        Me.txtCortar1.Name = "txtCortar1"
        Me.txtCortar1.Size = New System.Drawing.Size(27, 21)
        Me.txtCortar1.TabIndex = 19
        '
        'txtCortar2
        '
        Me.txtCortar2.Location = New System.Drawing.Point(471, 246)
        Me.txtCortar2.Name = "txtCortar2"
        Me.txtCortar2.Size = New System.Drawing.Size(27, 21)
        Me.txtCortar2.TabIndex = 20
        '
        'txtCortar3
        '
        Me.txtCortar3.Location = New System.Drawing.Point(502, 246)
        Me.txtCortar3.Name = "txtCortar3"
        Me.txtCortar3.Size = New System.Drawing.Size(27, 21)
        Me.txtCortar3.TabIndex = 21
        '
        'txtCortar4
        '
        Me.txtCortar4.Location = New System.Drawing.Point(533, 246)
        Me.txtCortar4.Name = "txtCortar4"
        Me.txtCortar4.Size = New System.Drawing.Size(27, 21)
        Me.txtCortar4.TabIndex = 22
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(440, 285)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 13)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Líneas en blanco al final:"
        '
        'txtNumLinFin
        '
        Me.txtNumLinFin.Location = New System.Drawing.Point(620, 282)
        Me.txtNumLinFin.Name = "txtNumLinFin"
        Me.txtNumLinFin.Size = New System.Drawing.Size(40, 21)
        Me.txtNumLinFin.TabIndex = 24
        '
        'ckVisor
        '
        Me.ckVisor.AutoSize = True
        Me.ckVisor.Location = New System.Drawing.Point(12, 12)
        Me.ckVisor.Name = "ckVisor"
        Me.ckVisor.Size = New System.Drawing.Size(300, 17)
        Me.ckVisor.TabIndex = 0
        Me.ckVisor.Text = "Usar el visor"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Puerto:"
        '
        'cmbPuerto
        '
        Me.cmbPuerto.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4", "COM5", "COM6", "COM7", "COM8"})
        Me.cmbPuerto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPuerto.Location = New System.Drawing.Point(90, 39)
        Me.cmbPuerto.Name = "cmbPuerto"
        Me.cmbPuerto.Size = New System.Drawing.Size(100, 21)
        Me.cmbPuerto.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Códigos para borrar el visor:"
        '
        'txtBorrarVisor1
        '
        Me.txtBorrarVisor1.Location = New System.Drawing.Point(12, 90)
        Me.txtBorrarVisor1.Name = "txtBorrarVisor1"
        Me.txtBorrarVisor1.Size = New System.Drawing.Size(34, 21)
        Me.txtBorrarVisor1.TabIndex = 4
        '
        'txtBorrarVisor2
        '
        Me.txtBorrarVisor2.Location = New System.Drawing.Point(52, 90)
        Me.txtBorrarVisor2.Name = "txtBorrarVisor2"
        Me.txtBorrarVisor2.Size = New System.Drawing.Size(34, 21)
        Me.txtBorrarVisor2.TabIndex = 5
        '
        'txtBorrarVisor3
        '
        Me.txtBorrarVisor3.Location = New System.Drawing.Point(92, 90)
        Me.txtBorrarVisor3.Name = "txtBorrarVisor3"
        Me.txtBorrarVisor3.Size = New System.Drawing.Size(34, 21)
        Me.txtBorrarVisor3.TabIndex = 6
        '
        'txtBorrarVisor4
        '
        Me.txtBorrarVisor4.Location = New System.Drawing.Point(132, 90)
        Me.txtBorrarVisor4.Name = "txtBorrarVisor4"
        Me.txtBorrarVisor4.Size = New System.Drawing.Size(34, 21)
        Me.txtBorrarVisor4.TabIndex = 7
        '
        'txtBorrarVisor5
        '
        Me.txtBorrarVisor5.Location = New System.Drawing.Point(172, 90)
        Me.txtBorrarVisor5.Name = "txtBorrarVisor5"
        Me.txtBorrarVisor5.Size = New System.Drawing.Size(34, 21)
        Me.txtBorrarVisor5.TabIndex = 8
        '
        'txtBorrarVisor6
        '
        Me.txtBorrarVisor6.Location = New System.Drawing.Point(212, 90)
        Me.txtBorrarVisor6.Name = "txtBorrarVisor6"
        Me.txtBorrarVisor6.Size = New System.Drawing.Size(34, 21)
        Me.txtBorrarVisor6.TabIndex = 9
        '
        'ckDemoVisor
        '
        Me.ckDemoVisor.AutoSize = True
        Me.ckDemoVisor.Location = New System.Drawing.Point(12, 124)
        Me.ckDemoVisor.Name = "ckDemoVisor"
        Me.ckDemoVisor.Size = New System.Drawing.Size(300, 17)
        Me.ckDemoVisor.TabIndex = 10
        Me.ckDemoVisor.Text = "Mostrar la demostración, códigos:"
        '
        'txtDemoVisor1
        '
        Me.txtDemoVisor1.Location = New System.Drawing.Point(12, 146)
        Me.txtDemoVisor1.Name = "txtDemoVisor1"
        Me.txtDemoVisor1.Size = New System.Drawing.Size(34, 21)
        Me.txtDemoVisor1.TabIndex = 11
        '
        'txtDemoVisor2
        '
        Me.txtDemoVisor2.Location = New System.Drawing.Point(52, 146)
        Me.txtDemoVisor2.Name = "txtDemoVisor2"
        Me.txtDemoVisor2.Size = New System.Drawing.Size(34, 21)
        Me.txtDemoVisor2.TabIndex = 12
        '
        'txtDemoVisor3
        '
        Me.txtDemoVisor3.Location = New System.Drawing.Point(92, 146)
        Me.txtDemoVisor3.Name = "txtDemoVisor3"
        Me.txtDemoVisor3.Size = New System.Drawing.Size(34, 21)
        Me.txtDemoVisor3.TabIndex = 13
        '
        'txtDemoVisor4
        '
        Me.txtDemoVisor4.Location = New System.Drawing.Point(132, 146)
        Me.txtDemoVisor4.Name = "txtDemoVisor4"
        Me.txtDemoVisor4.Size = New System.Drawing.Size(34, 21)
        Me.txtDemoVisor4.TabIndex = 14
        '
        'txtDemoVisor5
        '
        Me.txtDemoVisor5.Location = New System.Drawing.Point(172, 146)
        Me.txtDemoVisor5.Name = "txtDemoVisor5"
        Me.txtDemoVisor5.Size = New System.Drawing.Size(34, 21)
        Me.txtDemoVisor5.TabIndex = 15
        '
        'txtDemoVisor6
        '
        Me.txtDemoVisor6.Location = New System.Drawing.Point(212, 146)
        Me.txtDemoVisor6.Name = "txtDemoVisor6"
        Me.txtDemoVisor6.Size = New System.Drawing.Size(34, 21)
        Me.txtDemoVisor6.TabIndex = 16
        '
        'ckLinea1
        '
        Me.ckLinea1.AutoSize = True
        Me.ckLinea1.Location = New System.Drawing.Point(12, 182)
        Me.ckLinea1.Name = "ckLinea1"
        Me.ckLinea1.Size = New System.Drawing.Size(300, 17)
        Me.ckLinea1.TabIndex = 17
        Me.ckLinea1.Text = "Códigos de posición de las líneas:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 209)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "Línea 1:"
        '
        'txtLin1a
        '
        Me.txtLin1a.Enabled = False
        Me.txtLin1a.Location = New System.Drawing.Point(90, 206)
        Me.txtLin1a.Name = "txtLin1a"
        Me.txtLin1a.Size = New System.Drawing.Size(40, 21)
        Me.txtLin1a.TabIndex = 19
        '
        'txtLin1b
        '
        Me.txtLin1b.Enabled = False
        Me.txtLin1b.Location = New System.Drawing.Point(136, 206)
        Me.txtLin1b.Name = "txtLin1b"
        Me.txtLin1b.Size = New System.Drawing.Size(40, 21)
        Me.txtLin1b.TabIndex = 20
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 235)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 13)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Línea 2:"
        '
        'txtLin2a
        '
        Me.txtLin2a.Enabled = False
        Me.txtLin2a.Location = New System.Drawing.Point(90, 232)
        Me.txtLin2a.Name = "txtLin2a"
        Me.txtLin2a.Size = New System.Drawing.Size(40, 21)
        Me.txtLin2a.TabIndex = 22
        '
        'txtLin2b
        '
        Me.txtLin2b.Enabled = False
        Me.txtLin2b.Location = New System.Drawing.Point(136, 232)
        Me.txtLin2b.Name = "txtLin2b"
        Me.txtLin2b.Size = New System.Drawing.Size(40, 21)
        Me.txtLin2b.TabIndex = 23
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(300, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 13)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Publicidad del visor:"
        '
        'TablaPubli
        '
        Me.TablaPubli.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cIndice, Me.cLinea1, Me.cLinea2})
        Me.TablaPubli.FullRowSelect = True
        Me.TablaPubli.HideSelection = False
        Me.TablaPubli.MultiSelect = False
        Me.TablaPubli.View = System.Windows.Forms.View.Details
        Me.TablaPubli.Location = New System.Drawing.Point(300, 30)
        Me.TablaPubli.Name = "TablaPubli"
        Me.TablaPubli.Size = New System.Drawing.Size(456, 380)
        Me.TablaPubli.TabIndex = 25
        '
        'cIndice
        '
        Me.cIndice.Text = "Nº"
        Me.cIndice.Width = 40
        '
        'cLinea1
        '
        Me.cLinea1.Text = "Línea 1"
        Me.cLinea1.Width = 200
        '
        'cLinea2
        '
        Me.cLinea2.Text = "Línea 2"
        Me.cLinea2.Width = 200
        '
        'btnAñadir
        '
        Me.btnAñadir.Location = New System.Drawing.Point(300, 418)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(100, 28)
        Me.btnAñadir.TabIndex = 26
        Me.btnAñadir.Text = "Añadir"
        Me.btnAñadir.UseVisualStyleBackColor = True
        '
        'btnModificar
        '
        Me.btnModificar.Location = New System.Drawing.Point(406, 418)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(100, 28)
        Me.btnModificar.TabIndex = 27
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.UseVisualStyleBackColor = True
        '
        'btnQuitar
        '
        Me.btnQuitar.Location = New System.Drawing.Point(512, 418)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(100, 28)
        Me.btnQuitar.TabIndex = 28
        Me.btnQuitar.Text = "Quitar"
        Me.btnQuitar.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.opInternet)
        Me.GroupBox10.Controls.Add(Me.opFicheros)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(360, 70)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Actualización de los terminales"
        '
        'opInternet
        '
        Me.opInternet.AutoSize = True
        Me.opInternet.Checked = True
        Me.opInternet.Location = New System.Drawing.Point(12, 20)
        Me.opInternet.Name = "opInternet"
        Me.opInternet.Size = New System.Drawing.Size(300, 17)
        Me.opInternet.TabIndex = 0
        Me.opInternet.Text = "Por Internet"
        '
        'opFicheros
        '
        Me.opFicheros.AutoSize = True
        Me.opFicheros.Location = New System.Drawing.Point(12, 44)
        Me.opFicheros.Name = "opFicheros"
        Me.opFicheros.Size = New System.Drawing.Size(300, 17)
        Me.opFicheros.TabIndex = 1
        Me.opFicheros.Text = "Por ficheros"
        '
        'ckActualizarPrecios
        '
        Me.ckActualizarPrecios.AutoSize = True
        Me.ckActualizarPrecios.Location = New System.Drawing.Point(8, 90)
        Me.ckActualizarPrecios.Name = "ckActualizarPrecios"
        Me.ckActualizarPrecios.Size = New System.Drawing.Size(300, 17)
        Me.ckActualizarPrecios.TabIndex = 1
        Me.ckActualizarPrecios.Text = "Actualizar los precios de venta"
        '
        'ckIntroRefFabEntradas
        '
        Me.ckIntroRefFabEntradas.AutoSize = True
        Me.ckIntroRefFabEntradas.Location = New System.Drawing.Point(8, 114)
        Me.ckIntroRefFabEntradas.Name = "ckIntroRefFabEntradas"
        Me.ckIntroRefFabEntradas.Size = New System.Drawing.Size(300, 17)
        Me.ckIntroRefFabEntradas.TabIndex = 2
        Me.ckIntroRefFabEntradas.Text = "Introducir la ref. de fabricante en las entradas"
        '
        'ckIAE
        '
        Me.ckIAE.AutoSize = True
        Me.ckIAE.Location = New System.Drawing.Point(8, 138)
        Me.ckIAE.Name = "ckIAE"
        Me.ckIAE.Size = New System.Drawing.Size(300, 17)
        Me.ckIAE.TabIndex = 3
        Me.ckIAE.Text = "Aplicar el IAE"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Almacén:"
        '
        'cmbAlmacenes
        '
        Me.cmbAlmacenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacenes.Location = New System.Drawing.Point(80, 165)
        Me.cmbAlmacenes.Name = "cmbAlmacenes"
        Me.cmbAlmacenes.Size = New System.Drawing.Size(280, 21)
        Me.cmbAlmacenes.TabIndex = 5
        '
        'ckBeneficioDef
        '
        Me.ckBeneficioDef.AutoSize = True
        Me.ckBeneficioDef.Location = New System.Drawing.Point(8, 198)
        Me.ckBeneficioDef.Name = "ckBeneficioDef"
        Me.ckBeneficioDef.Size = New System.Drawing.Size(300, 17)
        Me.ckBeneficioDef.TabIndex = 6
        Me.ckBeneficioDef.Text = "Beneficio por defecto"
        '
        'PanelBeneficio
        '
        Me.PanelBeneficio.Controls.Add(Me.Label14)
        Me.PanelBeneficio.Controls.Add(Me.txtBeneficio)
        Me.PanelBeneficio.Visible = False
        Me.PanelBeneficio.Location = New System.Drawing.Point(180, 192)
        Me.PanelBeneficio.Name = "PanelBeneficio"
        Me.PanelBeneficio.Size = New System.Drawing.Size(190, 28)
        Me.PanelBeneficio.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(0, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Beneficio (%):"
        '
        'txtBeneficio
        '
        Me.txtBeneficio.Location = New System.Drawing.Point(100, 3)
        Me.txtBeneficio.Name = "txtBeneficio"
        Me.txtBeneficio.Size = New System.Drawing.Size(60, 21)
        Me.txtBeneficio.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.opIvaUnico)
        Me.Panel2.Controls.Add(Me.opVariosIvas)
        Me.Panel2.Location = New System.Drawing.Point(8, 226)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 50)
        Me.Panel2.TabIndex = 8
        '
        'opIvaUnico
        '
        Me.opIvaUnico.AutoSize = True
        Me.opIvaUnico.Location = New System.Drawing.Point(0, 4)
        Me.opIvaUnico.Name = "opIvaUnico"
        Me.opIvaUnico.Size = New System.Drawing.Size(300, 17)
        Me.opIvaUnico.TabIndex = 0
        Me.opIvaUnico.Text = "Facturas de proveedor con un solo IVA"
        '
        'opVariosIvas
        '
        Me.opVariosIvas.AutoSize = True
        Me.opVariosIvas.Checked = True
        Me.opVariosIvas.Location = New System.Drawing.Point(0, 28)
        Me.opVariosIvas.Name = "opVariosIvas"
        Me.opVariosIvas.Size = New System.Drawing.Size(300, 17)
        Me.opVariosIvas.TabIndex = 1
        Me.opVariosIvas.Text = "Facturas de proveedor con varios IVA"
        '
        'opNombreArtFac
        '
        Me.opNombreArtFac.AutoSize = True
        Me.opNombreArtFac.Checked = True
        Me.opNombreArtFac.Location = New System.Drawing.Point(8, 284)
        Me.opNombreArtFac.Name = "opNombreArtFac"
        Me.opNombreArtFac.Size = New System.Drawing.Size(300, 17)
        Me.opNombreArtFac.TabIndex = 9
        Me.opNombreArtFac.Text = "Nombre del artículo en las facturas"
        '
        'opDescripcionArtFac
        '
        Me.opDescripcionArtFac.AutoSize = True
        Me.opDescripcionArtFac.Location = New System.Drawing.Point(8, 308)
        Me.opDescripcionArtFac.Name = "opDescripcionArtFac"
        Me.opDescripcionArtFac.Size = New System.Drawing.Size(300, 17)
        Me.opDescripcionArtFac.TabIndex = 10
        Me.opDescripcionArtFac.Text = "Descripción del artículo en las facturas"
        '
        'ckNomArticulo
        '
        Me.ckNomArticulo.AutoSize = True
        Me.ckNomArticulo.Checked = True
        Me.ckNomArticulo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckNomArticulo.Location = New System.Drawing.Point(8, 342)
        Me.ckNomArticulo.Name = "ckNomArticulo"
        Me.ckNomArticulo.Size = New System.Drawing.Size(300, 17)
        Me.ckNomArticulo.TabIndex = 11
        Me.ckNomArticulo.Text = "Unificar los artículos por nombre"
        '
        'ckDescArticulo
        '
        Me.ckDescArticulo.AutoSize = True
        Me.ckDescArticulo.Checked = True
        Me.ckDescArticulo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckDescArticulo.Location = New System.Drawing.Point(8, 366)
        Me.ckDescArticulo.Name = "ckDescArticulo"
        Me.ckDescArticulo.Size = New System.Drawing.Size(300, 17)
        Me.ckDescArticulo.TabIndex = 12
        Me.ckDescArticulo.Text = "Unificar los artículos por descripción"
        '
        'ckRefFab
        '
        Me.ckRefFab.AutoSize = True
        Me.ckRefFab.Checked = True
        Me.ckRefFab.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckRefFab.Location = New System.Drawing.Point(8, 390)
        Me.ckRefFab.Name = "ckRefFab"
        Me.ckRefFab.Size = New System.Drawing.Size(300, 17)
        Me.ckRefFab.TabIndex = 13
        Me.ckRefFab.Text = "Unificar los artículos por ref. de fabricante"
        '
        'ckFicharJornada
        '
        Me.ckFicharJornada.AutoSize = True
        Me.ckFicharJornada.Location = New System.Drawing.Point(380, 12)
        Me.ckFicharJornada.Name = "ckFicharJornada"
        Me.ckFicharJornada.Size = New System.Drawing.Size(300, 17)
        Me.ckFicharJornada.TabIndex = 14
        Me.ckFicharJornada.Text = "Fichar la jornada"
        '
        'ckFicharCambio
        '
        Me.ckFicharCambio.AutoSize = True
        Me.ckFicharCambio.Location = New System.Drawing.Point(380, 36)
        Me.ckFicharCambio.Name = "ckFicharCambio"
        Me.ckFicharCambio.Size = New System.Drawing.Size(300, 17)
        Me.ckFicharCambio.TabIndex = 15
        Me.ckFicharCambio.Text = "Fichar al cambiar de vendedor"
        '
        'PanelBloqueoFichador
        '
        Me.PanelBloqueoFichador.Controls.Add(Me.Label24)
        Me.PanelBloqueoFichador.Controls.Add(Me.txtBloqFichador)
        Me.PanelBloqueoFichador.Controls.Add(Me.Label25)
        Me.PanelBloqueoFichador.Enabled = False
        Me.PanelBloqueoFichador.Location = New System.Drawing.Point(380, 60)
        Me.PanelBloqueoFichador.Name = "PanelBloqueoFichador"
        Me.PanelBloqueoFichador.Size = New System.Drawing.Size(370, 30)
        Me.PanelBloqueoFichador.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(0, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Bloquear el TPV tras"
        '
        'txtBloqFichador
        '
        Me.txtBloqFichador.Location = New System.Drawing.Point(150, 3)
        Me.txtBloqFichador.Name = "txtBloqFichador"
        Me.txtBloqFichador.Size = New System.Drawing.Size(40, 21)
        Me.txtBloqFichador.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(196, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "minutos sin uso"
        '
        'ckHabilitar
        '
        Me.ckHabilitar.AutoSize = True
        Me.ckHabilitar.Location = New System.Drawing.Point(380, 100)
        Me.ckHabilitar.Name = "ckHabilitar"
        Me.ckHabilitar.Size = New System.Drawing.Size(300, 17)
        Me.ckHabilitar.TabIndex = 17
        Me.ckHabilitar.Text = "Codificación propia de los artículos"
        '
        'gbPropio
        '
        Me.gbPropio.Controls.Add(Me.ckPrefijo)
        Me.gbPropio.Controls.Add(Me.txtPrefijo)
        Me.gbPropio.Controls.Add(Me.ckFamilia)
        Me.gbPropio.Controls.Add(Me.ckNumIndependiente)
        Me.gbPropio.Controls.Add(Me.ckMarca)
        Me.gbPropio.Controls.Add(Me.ckCodigoArticulo)
        Me.gbPropio.Controls.Add(Me.Label10)
        Me.gbPropio.Controls.Add(Me.lblFormato)
        Me.gbPropio.Controls.Add(Me.Label11)
        Me.gbPropio.Controls.Add(Me.lblEjemplo)
        Me.gbPropio.Enabled = False
        Me.gbPropio.Location = New System.Drawing.Point(380, 124)
        Me.gbPropio.Name = "gbPropio"
        Me.gbPropio.Size = New System.Drawing.Size(380, 190)
        Me.gbPropio.TabIndex = 18
        Me.gbPropio.TabStop = False
        Me.gbPropio.Text = "Formato del código"
        '
        'ckPrefijo
        '
        Me.ckPrefijo.AutoSize = True
        Me.ckPrefijo.Location = New System.Drawing.Point(10, 22)
        Me.ckPrefijo.Name = "ckPrefijo"
        Me.ckPrefijo.Size = New System.Drawing.Size(300, 17)
        Me.ckPrefijo.TabIndex = 0
        Me.ckPrefijo.Text = "Prefijo"
        '
        'txtPrefijo
        '
        Me.txtPrefijo.Enabled = False
        Me.txtPrefijo.MaxLength = 4
        Me.txtPrefijo.Location = New System.Drawing.Point(100, 20)
        Me.txtPrefijo.Name = "txtPrefijo"
        Me.txtPrefijo.Size = New System.Drawing.Size(80, 21)
        Me.txtPrefijo.TabIndex = 1
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Location = New System.Drawing.Point(10, 50)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(300, 17)
        Me.ckFamilia.TabIndex = 2
        Me.ckFamilia.Text = "Familia"
        '
        'ckNumIndependiente
        '
        Me.ckNumIndependiente.AutoSize = True
        Me.ckNumIndependiente.Visible = False
        Me.ckNumIndependiente.Location = New System.Drawing.Point(30, 72)
        Me.ckNumIndependiente.Name = "ckNumIndependiente"
        Me.ckNumIndependiente.Size = New System.Drawing.Size(300, 17)
        Me.ckNumIndependiente.TabIndex = 3
        Me.ckNumIndependiente.Text = "Numeración por familia"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Location = New System.Drawing.Point(10, 100)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(300, 17)
        Me.ckMarca.TabIndex = 4
        Me.ckMarca.Text = "Marca"
        '
        'ckCodigoArticulo
        '
        Me.ckCodigoArticulo.AutoSize = True
        Me.ckCodigoArticulo.Location = New System.Drawing.Point(10, 126)
        Me.ckCodigoArticulo.Name = "ckCodigoArticulo"
        Me.ckCodigoArticulo.Size = New System.Drawing.Size(300, 17)
        Me.ckCodigoArticulo.TabIndex = 5
        Me.ckCodigoArticulo.Text = "Código del artículo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(278, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Formato:"
        '
        'lblFormato
        '
        Me.lblFormato.AutoSize = True
        Me.lblFormato.Location = New System.Drawing.Point(278, 40)
        Me.lblFormato.Name = "lblFormato"
        Me.lblFormato.Size = New System.Drawing.Size(60, 13)
        Me.lblFormato.TabIndex = 7
        Me.lblFormato.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(278, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Ejemplo:"
        '
        'lblEjemplo
        '
        Me.lblEjemplo.AutoSize = True
        Me.lblEjemplo.Location = New System.Drawing.Point(278, 98)
        Me.lblEjemplo.Name = "lblEjemplo"
        Me.lblEjemplo.Size = New System.Drawing.Size(60, 13)
        Me.lblEjemplo.TabIndex = 9
        Me.lblEjemplo.Text = ""
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.ckCajaaCero)
        Me.GroupBox15.Controls.Add(Me.PanelSalidaCierre)
        Me.GroupBox15.Controls.Add(Me.ckPantallaCambio)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(360, 110)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Cierre de caja"
        '
        'ckCajaaCero
        '
        Me.ckCajaaCero.AutoSize = True
        Me.ckCajaaCero.Location = New System.Drawing.Point(12, 20)
        Me.ckCajaaCero.Name = "ckCajaaCero"
        Me.ckCajaaCero.Size = New System.Drawing.Size(300, 17)
        Me.ckCajaaCero.TabIndex = 0
        Me.ckCajaaCero.Text = "Dejar la caja a cero al cerrar"
        '
        'PanelSalidaCierre
        '
        Me.PanelSalidaCierre.Controls.Add(Me.Label28)
        Me.PanelSalidaCierre.Controls.Add(Me.txtCambioCierre)
        Me.PanelSalidaCierre.Visible = False
        Me.PanelSalidaCierre.Location = New System.Drawing.Point(12, 42)
        Me.PanelSalidaCierre.Name = "PanelSalidaCierre"
        Me.PanelSalidaCierre.Size = New System.Drawing.Size(330, 28)
        Me.PanelSalidaCierre.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(0, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Cambio que queda en la caja:"
        '
        'txtCambioCierre
        '
        Me.txtCambioCierre.Location = New System.Drawing.Point(200, 3)
        Me.txtCambioCierre.Name = "txtCambioCierre"
        Me.txtCambioCierre.Size = New System.Drawing.Size(80, 21)
        Me.txtCambioCierre.TabIndex = 1
        '
        'ckPantallaCambio
        '
        Me.ckPantallaCambio.AutoSize = True
        Me.ckPantallaCambio.Location = New System.Drawing.Point(12, 80)
        Me.ckPantallaCambio.Name = "ckPantallaCambio"
        Me.ckPantallaCambio.Size = New System.Drawing.Size(300, 17)
        Me.ckPantallaCambio.TabIndex = 2
        Me.ckPantallaCambio.Text = "Mostrar la pantalla de cambio"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.txtDigitos)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.txtVenta)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.txtCompra)
        Me.GroupBox7.Controls.Add(Me.GroupBox6)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.opTickets)
        Me.GroupBox7.Controls.Add(Me.opCierres)
        Me.GroupBox7.Controls.Add(Me.gbSubTickets)
        Me.GroupBox7.Controls.Add(Me.gbCierres)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 130)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(750, 300)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Contabilidad"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Dígitos de las subcuentas:"
        '
        'txtDigitos
        '
        Me.txtDigitos.MaxLength = 2
        Me.txtDigitos.Location = New System.Drawing.Point(200, 24)
        Me.txtDigitos.Name = "txtDigitos"
        Me.txtDigitos.Size = New System.Drawing.Size(40, 21)
        Me.txtDigitos.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 53)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Subcuenta de ventas:"
        '
        'txtVenta
        '
        Me.txtVenta.MaxLength = 12
        Me.txtVenta.Location = New System.Drawing.Point(200, 50)
        Me.txtVenta.Name = "txtVenta"
        Me.txtVenta.Size = New System.Drawing.Size(120, 21)
        Me.txtVenta.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Subcuenta de compras:"
        '
        'txtCompra
        '
        Me.txtCompra.MaxLength = 12
        Me.txtCompra.Location = New System.Drawing.Point(200, 76)
        Me.txtCompra.Name = "txtCompra"
        Me.txtCompra.Size = New System.Drawing.Size(120, 21)
        Me.txtCompra.TabIndex = 5
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.txtSubEmitidas)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 106)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(340, 52)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Facturas emitidas"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Subcuenta:"
        '
        'txtSubEmitidas
        '
        Me.txtSubEmitidas.MaxLength = 12
        Me.txtSubEmitidas.Location = New System.Drawing.Point(150, 20)
        Me.txtSubEmitidas.Name = "txtSubEmitidas"
        Me.txtSubEmitidas.Size = New System.Drawing.Size(120, 21)
        Me.txtSubEmitidas.TabIndex = 1
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.opGastosBanco)
        Me.GroupBox9.Controls.Add(Me.opGastosGasto)
        Me.GroupBox9.Controls.Add(Me.lblTipoSubcuenta)
        Me.GroupBox9.Controls.Add(Me.txtSubRecibidas)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 166)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(340, 80)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Gastos de las facturas recibidas"
        '
        'opGastosBanco
        '
        Me.opGastosBanco.AutoSize = True
        Me.opGastosBanco.Checked = True
        Me.opGastosBanco.Location = New System.Drawing.Point(10, 20)
        Me.opGastosBanco.Name = "opGastosBanco"
        Me.opGastosBanco.Size = New System.Drawing.Size(300, 17)
        Me.opGastosBanco.TabIndex = 0
        Me.opGastosBanco.Text = "Al banco"
        '
        'opGastosGasto
        '
        Me.opGastosGasto.AutoSize = True
        Me.opGastosGasto.Location = New System.Drawing.Point(150, 20)
        Me.opGastosGasto.Name = "opGastosGasto"
        Me.opGastosGasto.Size = New System.Drawing.Size(300, 17)
        Me.opGastosGasto.TabIndex = 1
        Me.opGastosGasto.Text = "A una cuenta de gasto"
        '
        'lblTipoSubcuenta
        '
        Me.lblTipoSubcuenta.AutoSize = True
        Me.lblTipoSubcuenta.Location = New System.Drawing.Point(10, 50)
        Me.lblTipoSubcuenta.Name = "lblTipoSubcuenta"
        Me.lblTipoSubcuenta.Size = New System.Drawing.Size(60, 13)
        Me.lblTipoSubcuenta.TabIndex = 2
        Me.lblTipoSubcuenta.Text = "Subcuenta de Banco:"
        '
        'txtSubRecibidas
        '
        Me.txtSubRecibidas.MaxLength = 12
        Me.txtSubRecibidas.Location = New System.Drawing.Point(150, 47)
        Me.txtSubRecibidas.Name = "txtSubRecibidas"
        Me.txtSubRecibidas.Size = New System.Drawing.Size(120, 21)
        Me.txtSubRecibidas.TabIndex = 3
        '
        'opTickets
        '
        Me.opTickets.AutoSize = True
        Me.opTickets.Checked = True
        Me.opTickets.Location = New System.Drawing.Point(380, 24)
        Me.opTickets.Name = "opTickets"
        Me.opTickets.Size = New System.Drawing.Size(300, 17)
        Me.opTickets.TabIndex = 8
        Me.opTickets.Text = "Contabilizar por tickets"
        '
        'opCierres
        '
        Me.opCierres.AutoSize = True
        Me.opCierres.Location = New System.Drawing.Point(380, 48)
        Me.opCierres.Name = "opCierres"
        Me.opCierres.Size = New System.Drawing.Size(300, 17)
        Me.opCierres.TabIndex = 9
        Me.opCierres.Text = "Contabilizar por cierres de caja"
        '
        'gbSubTickets
        '
        Me.gbSubTickets.Controls.Add(Me.Label18)
        Me.gbSubTickets.Controls.Add(Me.txtSubTicketE)
        Me.gbSubTickets.Controls.Add(Me.Label19)
        Me.gbSubTickets.Controls.Add(Me.txtSubTicketT)
        Me.gbSubTickets.Location = New System.Drawing.Point(380, 76)
        Me.gbSubTickets.Name = "gbSubTickets"
        Me.gbSubTickets.Size = New System.Drawing.Size(350, 80)
        Me.gbSubTickets.TabIndex = 10
        Me.gbSubTickets.TabStop = False
        Me.gbSubTickets.Text = "Subcuentas de los tickets"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Efectivo:"
        '
        'txtSubTicketE
        '
        Me.txtSubTicketE.MaxLength = 12
        Me.txtSubTicketE.Location = New System.Drawing.Point(100, 24)
        Me.txtSubTicketE.Name = "txtSubTicketE"
        Me.txtSubTicketE.Size = New System.Drawing.Size(120, 21)
        Me.txtSubTicketE.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Tarjeta:"
        '
        'txtSubTicketT
        '
        Me.txtSubTicketT.MaxLength = 12
        Me.txtSubTicketT.Location = New System.Drawing.Point(100, 50)
        Me.txtSubTicketT.Name = "txtSubTicketT"
        Me.txtSubTicketT.Size = New System.Drawing.Size(120, 21)
        Me.txtSubTicketT.TabIndex = 3
        '
        'gbCierres
        '
        Me.gbCierres.Controls.Add(Me.Label20)
        Me.gbCierres.Controls.Add(Me.txtSubCierres)
        Me.gbCierres.Visible = False
        Me.gbCierres.Location = New System.Drawing.Point(380, 76)
        Me.gbCierres.Name = "gbCierres"
        Me.gbCierres.Size = New System.Drawing.Size(350, 80)
        Me.gbCierres.TabIndex = 11
        Me.gbCierres.TabStop = False
        Me.gbCierres.Text = "Subcuenta de los cierres"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Cierres:"
        '
        'txtSubCierres
        '
        Me.txtSubCierres.MaxLength = 12
        Me.txtSubCierres.Location = New System.Drawing.Point(100, 24)
        Me.txtSubCierres.Name = "txtSubCierres"
        Me.txtSubCierres.Size = New System.Drawing.Size(120, 21)
        Me.txtSubCierres.TabIndex = 1
        '
        'ckImagen
        '
        Me.ckImagen.AutoSize = True
        Me.ckImagen.Location = New System.Drawing.Point(12, 12)
        Me.ckImagen.Name = "ckImagen"
        Me.ckImagen.Size = New System.Drawing.Size(300, 17)
        Me.ckImagen.TabIndex = 0
        Me.ckImagen.Text = "Imprimir una imagen en el ticket"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Imagen)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnBorrarImagen)
        Me.Panel1.Visible = False
        Me.Panel1.Location = New System.Drawing.Point(12, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 320)
        Me.Panel1.TabIndex = 1
        '
        'Imagen
        '
        Me.Imagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Imagen.Location = New System.Drawing.Point(0, 0)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(300, 200)
        Me.Imagen.TabIndex = 0
        Me.Imagen.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(310, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 28)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Cargar imagen..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnBorrarImagen
        '
        Me.btnBorrarImagen.Location = New System.Drawing.Point(310, 34)
        Me.btnBorrarImagen.Name = "btnBorrarImagen"
        Me.btnBorrarImagen.Size = New System.Drawing.Size(140, 28)
        Me.btnBorrarImagen.TabIndex = 2
        Me.btnBorrarImagen.Text = "Borrar imagen"
        Me.btnBorrarImagen.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.ckPuntosPorCantidad)
        Me.GroupBox16.Controls.Add(Me.pPuntos)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(750, 400)
        Me.GroupBox16.TabIndex = 0
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Puntos de los clientes"
        '
        'ckPuntosPorCantidad
        '
        Me.ckPuntosPorCantidad.AutoSize = True
        Me.ckPuntosPorCantidad.Location = New System.Drawing.Point(12, 20)
        Me.ckPuntosPorCantidad.Name = "ckPuntosPorCantidad"
        Me.ckPuntosPorCantidad.Size = New System.Drawing.Size(300, 17)
        Me.ckPuntosPorCantidad.TabIndex = 0
        Me.ckPuntosPorCantidad.Text = "Usar el programa de puntos"
        '
        'pPuntos
        '
        Me.pPuntos.Controls.Add(Me.GroupBox18)
        Me.pPuntos.Controls.Add(Me.GroupBox17)
        Me.pPuntos.Controls.Add(Me.GroupBox19)
        Me.pPuntos.Enabled = False
        Me.pPuntos.Location = New System.Drawing.Point(12, 44)
        Me.pPuntos.Name = "pPuntos"
        Me.pPuntos.Size = New System.Drawing.Size(730, 340)
        Me.pPuntos.TabIndex = 1
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label32)
        Me.GroupBox18.Controls.Add(Me.txtPuntos1)
        Me.GroupBox18.Controls.Add(Me.Label34)
        Me.GroupBox18.Controls.Add(Me.txtCantidad1)
        Me.GroupBox18.Controls.Add(Me.Label33)
        Me.GroupBox18.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(360, 60)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Acumulación"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 27)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Se obtienen"
        '
        'txtPuntos1
        '
        Me.txtPuntos1.Location = New System.Drawing.Point(100, 24)
        Me.txtPuntos1.Name = "txtPuntos1"
        Me.txtPuntos1.Size = New System.Drawing.Size(50, 21)
        Me.txtPuntos1.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(156, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 13)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "puntos por cada"
        '
        'txtCantidad1
        '
        Me.txtCantidad1.Location = New System.Drawing.Point(265, 24)
        Me.txtCantidad1.Name = "txtCantidad1"
        Me.txtCantidad1.Size = New System.Drawing.Size(50, 21)
        Me.txtCantidad1.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(320, 27)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 13)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "€"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label41)
        Me.GroupBox17.Controls.Add(Me.txtImporteMinimo)
        Me.GroupBox17.Controls.Add(Me.ckCaducidad)
        Me.GroupBox17.Controls.Add(Me.txtMesesCaducidad)
        Me.GroupBox17.Controls.Add(Me.Label46)
        Me.GroupBox17.Location = New System.Drawing.Point(370, 0)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(360, 80)
        Me.GroupBox17.TabIndex = 1
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Condiciones"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 13)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Importe mínimo del ticket:"
        '
        'txtImporteMinimo
        '
        Me.txtImporteMinimo.Location = New System.Drawing.Point(200, 22)
        Me.txtImporteMinimo.Name = "txtImporteMinimo"
        Me.txtImporteMinimo.Size = New System.Drawing.Size(60, 21)
        Me.txtImporteMinimo.TabIndex = 1
        '
        'ckCaducidad
        '
        Me.ckCaducidad.AutoSize = True
        Me.ckCaducidad.Location = New System.Drawing.Point(10, 52)
        Me.ckCaducidad.Name = "ckCaducidad"
        Me.ckCaducidad.Size = New System.Drawing.Size(300, 17)
        Me.ckCaducidad.TabIndex = 2
        Me.ckCaducidad.Text = "Caducan a los"
        '
        'txtMesesCaducidad
        '
        Me.txtMesesCaducidad.Enabled = False
        Me.txtMesesCaducidad.Location = New System.Drawing.Point(130, 50)
        Me.txtMesesCaducidad.Name = "txtMesesCaducidad"
        Me.txtMesesCaducidad.Size = New System.Drawing.Size(40, 21)
        Me.txtMesesCaducidad.TabIndex = 3
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(176, 53)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(60, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "meses"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rbPorcentaje)
        Me.GroupBox19.Controls.Add(Me.rbCantidad)
        Me.GroupBox19.Controls.Add(Me.pPorcentaje)
        Me.GroupBox19.Controls.Add(Me.pCantidad)
        Me.GroupBox19.Location = New System.Drawing.Point(0, 90)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(730, 180)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Canje"
        '
        'rbPorcentaje
        '
        Me.rbPorcentaje.AutoSize = True
        Me.rbPorcentaje.Checked = True
        Me.rbPorcentaje.Location = New System.Drawing.Point(10, 20)
        Me.rbPorcentaje.Name = "rbPorcentaje"
        Me.rbPorcentaje.Size = New System.Drawing.Size(300, 17)
        Me.rbPorcentaje.TabIndex = 0
        Me.rbPorcentaje.Text = "Descuento en porcentaje"
        '
        'rbCantidad
        '
        Me.rbCantidad.AutoSize = True
        Me.rbCantidad.Location = New System.Drawing.Point(370, 20)
        Me.rbCantidad.Name = "rbCantidad"
        Me.rbCantidad.Size = New System.Drawing.Size(300, 17)
        Me.rbCantidad.TabIndex = 1
        Me.rbCantidad.Text = "Descuento en importe"
        '
        'pPorcentaje
        '
        Me.pPorcentaje.Controls.Add(Me.Label35)
        Me.pPorcentaje.Controls.Add(Me.txtDescontarPorcentaje)
        Me.pPorcentaje.Controls.Add(Me.Label36)
        Me.pPorcentaje.Controls.Add(Me.Label37)
        Me.pPorcentaje.Controls.Add(Me.txtPuntosPorcentaje)
        Me.pPorcentaje.Controls.Add(Me.Label42)
        Me.pPorcentaje.Controls.Add(Me.txtMaximoPorcentaje)
        Me.pPorcentaje.Controls.Add(Me.Label43)
        Me.pPorcentaje.Location = New System.Drawing.Point(10, 44)
        Me.pPorcentaje.Name = "pPorcentaje"
        Me.pPorcentaje.Size = New System.Drawing.Size(350, 120)
        Me.pPorcentaje.TabIndex = 2
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(0, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Se descuenta un"
        '
        'txtDescontarPorcentaje
        '
        Me.txtDescontarPorcentaje.Location = New System.Drawing.Point(170, 3)
        Me.txtDescontarPorcentaje.Name = "txtDescontarPorcentaje"
        Me.txtDescontarPorcentaje.Size = New System.Drawing.Size(60, 21)
        Me.txtDescontarPorcentaje.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(236, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 13)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "%"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(0, 32)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 13)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "por cada (puntos):"
        '
        'txtPuntosPorcentaje
        '
        Me.txtPuntosPorcentaje.Location = New System.Drawing.Point(170, 29)
        Me.txtPuntosPorcentaje.Name = "txtPuntosPorcentaje"
        Me.txtPuntosPorcentaje.Size = New System.Drawing.Size(60, 21)
        Me.txtPuntosPorcentaje.TabIndex = 4
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(0, 58)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Descuento máximo:"
        '
        'txtMaximoPorcentaje
        '
        Me.txtMaximoPorcentaje.Location = New System.Drawing.Point(170, 55)
        Me.txtMaximoPorcentaje.Name = "txtMaximoPorcentaje"
        Me.txtMaximoPorcentaje.Size = New System.Drawing.Size(60, 21)
        Me.txtMaximoPorcentaje.TabIndex = 6
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(236, 58)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 13)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "%"
        '
        'pCantidad
        '
        Me.pCantidad.Controls.Add(Me.Label38)
        Me.pCantidad.Controls.Add(Me.txtDescontarCantidad)
        Me.pCantidad.Controls.Add(Me.Label39)
        Me.pCantidad.Controls.Add(Me.Label40)
        Me.pCantidad.Controls.Add(Me.txtPuntosCantidad)
        Me.pCantidad.Controls.Add(Me.Label44)
        Me.pCantidad.Controls.Add(Me.txtMaximoCantidad)
        Me.pCantidad.Controls.Add(Me.Label45)
        Me.pCantidad.Enabled = False
        Me.pCantidad.Location = New System.Drawing.Point(370, 44)
        Me.pCantidad.Name = "pCantidad"
        Me.pCantidad.Size = New System.Drawing.Size(350, 120)
        Me.pCantidad.TabIndex = 3
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(0, 6)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Se descuentan"
        '
        'txtDescontarCantidad
        '
        Me.txtDescontarCantidad.Location = New System.Drawing.Point(170, 3)
        Me.txtDescontarCantidad.Name = "txtDescontarCantidad"
        Me.txtDescontarCantidad.Size = New System.Drawing.Size(60, 21)
        Me.txtDescontarCantidad.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(236, 6)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 13)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "€"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(0, 32)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 13)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "por cada (puntos):"
        '
        'txtPuntosCantidad
        '
        Me.txtPuntosCantidad.Location = New System.Drawing.Point(170, 29)
        Me.txtPuntosCantidad.Name = "txtPuntosCantidad"
        Me.txtPuntosCantidad.Size = New System.Drawing.Size(60, 21)
        Me.txtPuntosCantidad.TabIndex = 4
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(0, 58)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 13)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "Descuento máximo:"
        '
        'txtMaximoCantidad
        '
        Me.txtMaximoCantidad.Location = New System.Drawing.Point(170, 55)
        Me.txtMaximoCantidad.Name = "txtMaximoCantidad"
        Me.txtMaximoCantidad.Size = New System.Drawing.Size(60, 21)
        Me.txtMaximoCantidad.TabIndex = 6
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(236, 58)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 13)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "€"
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(566, 522)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(105, 30)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(677, 522)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(105, 30)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'Imagenes
        '
        Me.Imagenes.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.Imagenes.ImageSize = New System.Drawing.Size(16, 16)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        '
        'AbrirImagen
        '
        Me.AbrirImagen.Filter = "Imágenes|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        '
        'frmConfiguracion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(790, 560)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración del TPV"
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Name = "frmConfiguracion"
        Me.pCantidad.ResumeLayout(False)
        Me.pCantidad.PerformLayout()
        Me.pPorcentaje.ResumeLayout(False)
        Me.pPorcentaje.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.pPuntos.ResumeLayout(False)
        Me.pPuntos.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbCierres.ResumeLayout(False)
        Me.gbCierres.PerformLayout()
        Me.gbSubTickets.ResumeLayout(False)
        Me.gbSubTickets.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.PanelSalidaCierre.ResumeLayout(False)
        Me.PanelSalidaCierre.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.gbPropio.ResumeLayout(False)
        Me.gbPropio.PerformLayout()
        Me.PanelBloqueoFichador.ResumeLayout(False)
        Me.PanelBloqueoFichador.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelBeneficio.ResumeLayout(False)
        Me.PanelBeneficio.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpProgPuntos.ResumeLayout(False)
        Me.tpProgPuntos.PerformLayout()
        Me.tbImagenTicket.ResumeLayout(False)
        Me.tbImagenTicket.PerformLayout()
        Me.tpCierre.ResumeLayout(False)
        Me.tpCierre.PerformLayout()
        Me.tbTActuTerminal.ResumeLayout(False)
        Me.tbTActuTerminal.PerformLayout()
        Me.tbVisor.ResumeLayout(False)
        Me.tbVisor.PerformLayout()
        Me.tbTicket.ResumeLayout(False)
        Me.tbTicket.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
