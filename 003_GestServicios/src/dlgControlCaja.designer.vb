<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgControlCaja
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents Indice As System.Windows.Forms.ColumnHeader
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTerminales As System.Windows.Forms.ComboBox
    Friend WithEvents Operacion As System.Windows.Forms.ColumnHeader
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents Vendedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents Saldo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Concepto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents cBaseImp As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTipoIVA As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lstIVA As System.Windows.Forms.ListView
    Friend WithEvents cCuotaIva As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblBase As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbDevolucionTajeta As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbDevolucionEfectivo As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbCobradoEfectivo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbCobradoTarjeta As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbSumDevoluciones As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbCountDevoluciones As System.Windows.Forms.Label
    Friend WithEvents lbSalActual As System.Windows.Forms.Label
    Friend WithEvents lbUltimo As System.Windows.Forms.Label
    Friend WithEvents lbSalUltimo As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbEntradas As System.Windows.Forms.Label
    Friend WithEvents lbSalidas As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbSumTickets As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbCountTickets As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents Impresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents cmbCajones As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblNumCierre As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cRecargoVenta As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgControlCaja))
        Me.Tabla = New System.Windows.Forms.ListView
        Me.Indice = New System.Windows.Forms.ColumnHeader
        Me.Operacion = New System.Windows.Forms.ColumnHeader
        Me.cTicket = New System.Windows.Forms.ColumnHeader
        Me.Concepto = New System.Windows.Forms.ColumnHeader
        Me.Fecha = New System.Windows.Forms.ColumnHeader
        Me.Vendedor = New System.Windows.Forms.ColumnHeader
        Me.Saldo = New System.Windows.Forms.ColumnHeader
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblNumCierre = New System.Windows.Forms.Label
        Me.cmbCajones = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbSerie = New System.Windows.Forms.ComboBox
        Me.cmbTerminales = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbDevolucionTajeta = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbDevolucionEfectivo = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbCobradoEfectivo = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbCobradoTarjeta = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbSumDevoluciones = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbCountDevoluciones = New System.Windows.Forms.Label
        Me.lbSalActual = New System.Windows.Forms.Label
        Me.lbUltimo = New System.Windows.Forms.Label
        Me.lbSalUltimo = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbEntradas = New System.Windows.Forms.Label
        Me.lbSalidas = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbSumTickets = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbCountTickets = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblBase = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lstIVA = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.cBaseImp = New System.Windows.Forms.ColumnHeader
        Me.cTipoIVA = New System.Windows.Forms.ColumnHeader
        Me.cRecargoVenta = New System.Windows.Forms.ColumnHeader
        Me.cCuotaIva = New System.Windows.Forms.ColumnHeader
        Me.cTotal = New System.Windows.Forms.ColumnHeader
        Me.Impresoras = New System.Windows.Forms.PrintDialog
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir2 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Indice, Me.Operacion, Me.cTicket, Me.Concepto, Me.Fecha, Me.Vendedor, Me.Saldo})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.FullRowSelect = True
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(850, 149)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'Indice
        '
        Me.Indice.Text = ">"
        Me.Indice.Width = 51
        '
        'Operacion
        '
        Me.Operacion.Text = "Operación"
        Me.Operacion.Width = 88
        '
        'cTicket
        '
        Me.cTicket.Text = "Ticket"
        Me.cTicket.Width = 122
        '
        'Concepto
        '
        Me.Concepto.Text = "Concepto"
        Me.Concepto.Width = 271
        '
        'Fecha
        '
        Me.Fecha.Text = "Fecha"
        Me.Fecha.Width = 134
        '
        'Vendedor
        '
        Me.Vendedor.Text = "Vendedor"
        Me.Vendedor.Width = 67
        '
        'Saldo
        '
        Me.Saldo.Text = "Total"
        Me.Saldo.Width = 92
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
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tabla)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(856, 169)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Listado de Movimientos desde Último Cierre"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lblNumCierre)
        Me.GroupBox2.Controls.Add(Me.cmbCajones)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.cmbSerie)
        Me.GroupBox2.Controls.Add(Me.cmbTerminales)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(856, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Terminal Seleccionado"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(582, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 16)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "Nº de Cierre:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNumCierre
        '
        Me.lblNumCierre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNumCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumCierre.ForeColor = System.Drawing.Color.Navy
        Me.lblNumCierre.Location = New System.Drawing.Point(669, 24)
        Me.lblNumCierre.Name = "lblNumCierre"
        Me.lblNumCierre.Size = New System.Drawing.Size(81, 16)
        Me.lblNumCierre.TabIndex = 111
        Me.lblNumCierre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbCajones
        '
        Me.cmbCajones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCajones.Location = New System.Drawing.Point(411, 21)
        Me.cmbCajones.Name = "cmbCajones"
        Me.cmbCajones.Size = New System.Drawing.Size(54, 21)
        Me.cmbCajones.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(375, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 18)
        Me.Label18.TabIndex = 110
        Me.Label18.Text = "Cajón:"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(468, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 15)
        Me.Label16.TabIndex = 108
        Me.Label16.Text = "Serie:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbSerie
        '
        Me.cmbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSerie.Items.AddRange(New Object() {"T", "R"})
        Me.cmbSerie.Location = New System.Drawing.Point(516, 21)
        Me.cmbSerie.Name = "cmbSerie"
        Me.cmbSerie.Size = New System.Drawing.Size(57, 21)
        Me.cmbSerie.TabIndex = 2
        '
        'cmbTerminales
        '
        Me.cmbTerminales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTerminales.Location = New System.Drawing.Point(15, 21)
        Me.cmbTerminales.Name = "cmbTerminales"
        Me.cmbTerminales.Size = New System.Drawing.Size(342, 21)
        Me.cmbTerminales.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.lbDevolucionTajeta)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.lbDevolucionEfectivo)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.lbCobradoEfectivo)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lbCobradoTarjeta)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.lbSumDevoluciones)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.lbCountDevoluciones)
        Me.GroupBox3.Controls.Add(Me.lbSalActual)
        Me.GroupBox3.Controls.Add(Me.lbUltimo)
        Me.GroupBox3.Controls.Add(Me.lbSalUltimo)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.lbEntradas)
        Me.GroupBox3.Controls.Add(Me.lbSalidas)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lbSumTickets)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.lbCountTickets)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.lblTotal)
        Me.GroupBox3.Controls.Add(Me.lblBase)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lstIVA)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Location = New System.Drawing.Point(0, 242)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(856, 429)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos de Caja"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 198)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(472, 16)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "IMPORTE DE LAS DEVOLUCIONES EN TARJETA:"
        '
        'lbDevolucionTajeta
        '
        Me.lbDevolucionTajeta.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbDevolucionTajeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDevolucionTajeta.ForeColor = System.Drawing.Color.Navy
        Me.lbDevolucionTajeta.Location = New System.Drawing.Point(522, 198)
        Me.lbDevolucionTajeta.Name = "lbDevolucionTajeta"
        Me.lbDevolucionTajeta.Size = New System.Drawing.Size(144, 16)
        Me.lbDevolucionTajeta.TabIndex = 82
        Me.lbDevolucionTajeta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 177)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 16)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "IMPORTE DE LAS DEVOLUCIONES EN EFECTIVO:"
        '
        'lbDevolucionEfectivo
        '
        Me.lbDevolucionEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbDevolucionEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDevolucionEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.lbDevolucionEfectivo.Location = New System.Drawing.Point(522, 177)
        Me.lbDevolucionEfectivo.Name = "lbDevolucionEfectivo"
        Me.lbDevolucionEfectivo.Size = New System.Drawing.Size(144, 16)
        Me.lbDevolucionEfectivo.TabIndex = 80
        Me.lbDevolucionEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(18, 111)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(424, 16)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "IMPORTE DE LOS TICKETS COBRADOS EN TARJETA:"
        '
        'lbCobradoEfectivo
        '
        Me.lbCobradoEfectivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCobradoEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCobradoEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.lbCobradoEfectivo.Location = New System.Drawing.Point(522, 90)
        Me.lbCobradoEfectivo.Name = "lbCobradoEfectivo"
        Me.lbCobradoEfectivo.Size = New System.Drawing.Size(144, 16)
        Me.lbCobradoEfectivo.TabIndex = 78
        Me.lbCobradoEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(424, 16)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "IMPORTE DE LOS TICKETS COBRADOS EN EFECTIVO:"
        '
        'lbCobradoTarjeta
        '
        Me.lbCobradoTarjeta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCobradoTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCobradoTarjeta.ForeColor = System.Drawing.Color.Navy
        Me.lbCobradoTarjeta.Location = New System.Drawing.Point(522, 111)
        Me.lbCobradoTarjeta.Name = "lbCobradoTarjeta"
        Me.lbCobradoTarjeta.Size = New System.Drawing.Size(144, 16)
        Me.lbCobradoTarjeta.TabIndex = 76
        Me.lbCobradoTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 16)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "IMPORTE TOTAL DE LOS TICKETS COBRADO:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 219)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(472, 16)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "IMPORTE TOTAL DE LAS DEVOLUCIONES DESDE EL ÚLTIMO CIERRE:"
        '
        'lbSumDevoluciones
        '
        Me.lbSumDevoluciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbSumDevoluciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSumDevoluciones.ForeColor = System.Drawing.Color.Navy
        Me.lbSumDevoluciones.Location = New System.Drawing.Point(522, 219)
        Me.lbSumDevoluciones.Name = "lbSumDevoluciones"
        Me.lbSumDevoluciones.Size = New System.Drawing.Size(144, 16)
        Me.lbSumDevoluciones.TabIndex = 73
        Me.lbSumDevoluciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(424, 16)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "DEVOLUCIONES REALIZADAS DESDE EL ÚLTIMO CIERRE:"
        '
        'lbCountDevoluciones
        '
        Me.lbCountDevoluciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCountDevoluciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCountDevoluciones.ForeColor = System.Drawing.Color.Navy
        Me.lbCountDevoluciones.Location = New System.Drawing.Point(522, 156)
        Me.lbCountDevoluciones.Name = "lbCountDevoluciones"
        Me.lbCountDevoluciones.Size = New System.Drawing.Size(144, 16)
        Me.lbCountDevoluciones.TabIndex = 71
        Me.lbCountDevoluciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSalActual
        '
        Me.lbSalActual.BackColor = System.Drawing.Color.White
        Me.lbSalActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSalActual.ForeColor = System.Drawing.Color.Navy
        Me.lbSalActual.Location = New System.Drawing.Point(522, 291)
        Me.lbSalActual.Name = "lbSalActual"
        Me.lbSalActual.Size = New System.Drawing.Size(144, 16)
        Me.lbSalActual.TabIndex = 70
        Me.lbSalActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbUltimo
        '
        Me.lbUltimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUltimo.ForeColor = System.Drawing.Color.Navy
        Me.lbUltimo.Location = New System.Drawing.Point(522, 24)
        Me.lbUltimo.Name = "lbUltimo"
        Me.lbUltimo.Size = New System.Drawing.Size(144, 16)
        Me.lbUltimo.TabIndex = 69
        Me.lbUltimo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSalUltimo
        '
        Me.lbSalUltimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbSalUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSalUltimo.ForeColor = System.Drawing.Color.Navy
        Me.lbSalUltimo.Location = New System.Drawing.Point(522, 45)
        Me.lbSalUltimo.Name = "lbSalUltimo"
        Me.lbSalUltimo.Size = New System.Drawing.Size(144, 16)
        Me.lbSalUltimo.TabIndex = 68
        Me.lbSalUltimo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(18, 291)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 16)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "SALDO ACTUAL EN CAJA:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(448, 16)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "IMPORTE TOTAL DE ENTRADAS DESDE EL ÚLTIMO CIERRE:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 243)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(432, 16)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "IMPORTE TOTAL DE SALIDAS DESDE EL ÚLTIMO CIERRE:"
        '
        'lbEntradas
        '
        Me.lbEntradas.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbEntradas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEntradas.ForeColor = System.Drawing.Color.Navy
        Me.lbEntradas.Location = New System.Drawing.Point(522, 267)
        Me.lbEntradas.Name = "lbEntradas"
        Me.lbEntradas.Size = New System.Drawing.Size(144, 16)
        Me.lbEntradas.TabIndex = 64
        Me.lbEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSalidas
        '
        Me.lbSalidas.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSalidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSalidas.ForeColor = System.Drawing.Color.Navy
        Me.lbSalidas.Location = New System.Drawing.Point(522, 243)
        Me.lbSalidas.Name = "lbSalidas"
        Me.lbSalidas.Size = New System.Drawing.Size(144, 16)
        Me.lbSalidas.TabIndex = 63
        Me.lbSalidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(392, 16)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "TICKETS REALIZADOS DESDE EL ÚLTIMO CIERRE:"
        '
        'lbSumTickets
        '
        Me.lbSumTickets.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbSumTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSumTickets.ForeColor = System.Drawing.Color.Navy
        Me.lbSumTickets.Location = New System.Drawing.Point(522, 132)
        Me.lbSumTickets.Name = "lbSumTickets"
        Me.lbSumTickets.Size = New System.Drawing.Size(144, 16)
        Me.lbSumTickets.TabIndex = 61
        Me.lbSumTickets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(208, 16)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "SALDO ÚLTIMO CIERRE:"
        '
        'lbCountTickets
        '
        Me.lbCountTickets.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCountTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCountTickets.ForeColor = System.Drawing.Color.Navy
        Me.lbCountTickets.Location = New System.Drawing.Point(522, 69)
        Me.lbCountTickets.Name = "lbCountTickets"
        Me.lbCountTickets.Size = New System.Drawing.Size(144, 16)
        Me.lbCountTickets.TabIndex = 59
        Me.lbCountTickets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(18, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 16)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "ÚLTIMO CIERRE:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(288, 405)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(198, 16)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "TOTAL BASE IMPONIBLE:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.White
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblTotal.Location = New System.Drawing.Point(714, 405)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(104, 16)
        Me.lblTotal.TabIndex = 51
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBase
        '
        Me.lblBase.BackColor = System.Drawing.Color.White
        Me.lblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBase.ForeColor = System.Drawing.Color.Navy
        Me.lblBase.Location = New System.Drawing.Point(495, 405)
        Me.lblBase.Name = "lblBase"
        Me.lblBase.Size = New System.Drawing.Size(104, 16)
        Me.lblBase.TabIndex = 50
        Me.lblBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(597, 405)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 16)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "TOTAL:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 327)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(315, 16)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "DETALLE DE IVA DEL CIERRE DE CAJA:"
        '
        'lstIVA
        '
        Me.lstIVA.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.cBaseImp, Me.cTipoIVA, Me.cRecargoVenta, Me.cCuotaIva, Me.cTotal})
        Me.lstIVA.FullRowSelect = True
        Me.lstIVA.Location = New System.Drawing.Point(411, 321)
        Me.lstIVA.MultiSelect = False
        Me.lstIVA.Name = "lstIVA"
        Me.lstIVA.Size = New System.Drawing.Size(432, 78)
        Me.lstIVA.TabIndex = 42
        Me.lstIVA.UseCompatibleStateImageBehavior = False
        Me.lstIVA.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'cBaseImp
        '
        Me.cBaseImp.Text = "Base Imp."
        Me.cBaseImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBaseImp.Width = 99
        '
        'cTipoIVA
        '
        Me.cTipoIVA.Text = "Tipo IVA"
        Me.cTipoIVA.Width = 70
        '
        'cRecargoVenta
        '
        Me.cRecargoVenta.Text = "Recargo"
        Me.cRecargoVenta.Width = 65
        '
        'cCuotaIva
        '
        Me.cCuotaIva.Text = "Cuota IVA"
        Me.cCuotaIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCuotaIva.Width = 75
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 98
        '
        'Impresoras
        '
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.btnImprimir2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(856, 25)
        Me.ToolStrip1.TabIndex = 161
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.ToolTipText = "Imprimir Cierre A4 (F6)"
        '
        'btnImprimir2
        '
        Me.btnImprimir2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir2.Image = CType(resources.GetObject("btnImprimir2.Image"), System.Drawing.Image)
        Me.btnImprimir2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir2.Name = "btnImprimir2"
        Me.btnImprimir2.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir2.ToolTipText = "Imprimir Ticket (F7)"
        '
        'dlgControlCaja
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(856, 671)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "dlgControlCaja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Caja"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir2 As System.Windows.Forms.ToolStripButton
End Class
