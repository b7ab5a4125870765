<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVenta
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVenta))
        Me.lbTotalVenta = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEfectivo = New System.Windows.Forms.TextBox
        Me.lbCambio = New System.Windows.Forms.Label
        Me.grTarjetas = New System.Windows.Forms.GroupBox
        Me.opOtras = New System.Windows.Forms.RadioButton
        Me.opAmex = New System.Windows.Forms.RadioButton
        Me.opServRed = New System.Windows.Forms.RadioButton
        Me.op4B = New System.Windows.Forms.RadioButton
        Me.op6000 = New System.Windows.Forms.RadioButton
        Me.opMaster = New System.Windows.Forms.RadioButton
        Me.opVisa = New System.Windows.Forms.RadioButton
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.ActCambios = New System.Windows.Forms.Timer(Me.components)
        Me.ckImprimir = New System.Windows.Forms.CheckBox
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PDetallado = New System.Windows.Forms.Panel
        Me.ckRegalo = New System.Windows.Forms.CheckBox
        Me.ckCopia = New System.Windows.Forms.CheckBox
        Me.ckDetallado = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbPendientes = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblPendiente = New System.Windows.Forms.Label
        Me.lstPendientes = New System.Windows.Forms.ListView
        Me.cNTicket = New System.Windows.Forms.ColumnHeader
        Me.cFecha = New System.Windows.Forms.ColumnHeader
        Me.cTotal = New System.Windows.Forms.ColumnHeader
        Me.cEntregado = New System.Windows.Forms.ColumnHeader
        Me.cPendiente = New System.Windows.Forms.ColumnHeader
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDescuento = New System.Windows.Forms.TextBox
        Me.txtTotalVenta = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTarjeta = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lbTotalEntregas = New System.Windows.Forms.Label
        Me.chCancelar = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnDto = New System.Windows.Forms.Button
        Me.ComVisor = New AxMSCommLib.AxMSComm
        Me.pPuntos = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbPuntosASumar = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.ckGastar = New System.Windows.Forms.CheckBox
        Me.lbCaducidad = New System.Windows.Forms.Label
        Me.lbPuntos = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.grTarjetas.SuspendLayout()
        Me.PDetallado.SuspendLayout()
        Me.gbPendientes.SuspendLayout()
        CType(Me.ComVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPuntos.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbTotalVenta
        '
        Me.lbTotalVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalVenta.Location = New System.Drawing.Point(18, 16)
        Me.lbTotalVenta.Name = "lbTotalVenta"
        Me.lbTotalVenta.Size = New System.Drawing.Size(736, 40)
        Me.lbTotalVenta.TabIndex = 0
        Me.lbTotalVenta.Text = "TOTAL VENTA:"
        Me.lbTotalVenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(306, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "&ENTREGA EFECT.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEfectivo
        '
        Me.txtEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.txtEfectivo.Location = New System.Drawing.Point(490, 72)
        Me.txtEfectivo.Name = "txtEfectivo"
        Me.txtEfectivo.Size = New System.Drawing.Size(104, 26)
        Me.txtEfectivo.TabIndex = 2
        Me.txtEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCambio
        '
        Me.lbCambio.BackColor = System.Drawing.SystemColors.Info
        Me.lbCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCambio.ForeColor = System.Drawing.Color.Navy
        Me.lbCambio.Location = New System.Drawing.Point(490, 168)
        Me.lbCambio.Name = "lbCambio"
        Me.lbCambio.Size = New System.Drawing.Size(104, 24)
        Me.lbCambio.TabIndex = 3
        Me.lbCambio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCambio.Visible = False
        '
        'grTarjetas
        '
        Me.grTarjetas.Controls.Add(Me.opOtras)
        Me.grTarjetas.Controls.Add(Me.opAmex)
        Me.grTarjetas.Controls.Add(Me.opServRed)
        Me.grTarjetas.Controls.Add(Me.op4B)
        Me.grTarjetas.Controls.Add(Me.op6000)
        Me.grTarjetas.Controls.Add(Me.opMaster)
        Me.grTarjetas.Controls.Add(Me.opVisa)
        Me.grTarjetas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grTarjetas.ForeColor = System.Drawing.Color.White
        Me.grTarjetas.Location = New System.Drawing.Point(10, 208)
        Me.grTarjetas.Name = "grTarjetas"
        Me.grTarjetas.Size = New System.Drawing.Size(576, 88)
        Me.grTarjetas.TabIndex = 6
        Me.grTarjetas.TabStop = False
        Me.grTarjetas.Text = "TARJETAS"
        '
        'opOtras
        '
        Me.opOtras.Appearance = System.Windows.Forms.Appearance.Button
        Me.opOtras.BackColor = System.Drawing.Color.White
        Me.opOtras.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOtras.ForeColor = System.Drawing.Color.Black
        Me.opOtras.Location = New System.Drawing.Point(482, 24)
        Me.opOtras.Name = "opOtras"
        Me.opOtras.Size = New System.Drawing.Size(80, 56)
        Me.opOtras.TabIndex = 6
        Me.opOtras.Text = "OTRAS (F10)"
        Me.opOtras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opOtras.UseVisualStyleBackColor = False
        '
        'opAmex
        '
        Me.opAmex.Appearance = System.Windows.Forms.Appearance.Button
        Me.opAmex.BackColor = System.Drawing.Color.White
        Me.opAmex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAmex.ForeColor = System.Drawing.Color.Black
        Me.opAmex.Location = New System.Drawing.Point(403, 24)
        Me.opAmex.Name = "opAmex"
        Me.opAmex.Size = New System.Drawing.Size(80, 56)
        Me.opAmex.TabIndex = 5
        Me.opAmex.Text = "AMERICAN EXPRESS (F9)"
        Me.opAmex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opAmex.UseVisualStyleBackColor = False
        '
        'opServRed
        '
        Me.opServRed.Appearance = System.Windows.Forms.Appearance.Button
        Me.opServRed.BackColor = System.Drawing.Color.White
        Me.opServRed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opServRed.ForeColor = System.Drawing.Color.Black
        Me.opServRed.Location = New System.Drawing.Point(324, 24)
        Me.opServRed.Name = "opServRed"
        Me.opServRed.Size = New System.Drawing.Size(80, 56)
        Me.opServRed.TabIndex = 4
        Me.opServRed.Text = "SERVI RED (F8)"
        Me.opServRed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opServRed.UseVisualStyleBackColor = False
        '
        'op4B
        '
        Me.op4B.Appearance = System.Windows.Forms.Appearance.Button
        Me.op4B.BackColor = System.Drawing.Color.White
        Me.op4B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op4B.ForeColor = System.Drawing.Color.Black
        Me.op4B.Location = New System.Drawing.Point(245, 24)
        Me.op4B.Name = "op4B"
        Me.op4B.Size = New System.Drawing.Size(80, 56)
        Me.op4B.TabIndex = 3
        Me.op4B.Text = "4B     (F7)"
        Me.op4B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.op4B.UseVisualStyleBackColor = False
        '
        'op6000
        '
        Me.op6000.Appearance = System.Windows.Forms.Appearance.Button
        Me.op6000.BackColor = System.Drawing.Color.White
        Me.op6000.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op6000.ForeColor = System.Drawing.Color.Black
        Me.op6000.Location = New System.Drawing.Point(166, 24)
        Me.op6000.Name = "op6000"
        Me.op6000.Size = New System.Drawing.Size(80, 56)
        Me.op6000.TabIndex = 2
        Me.op6000.Text = "RED 6000 (F6)"
        Me.op6000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.op6000.UseVisualStyleBackColor = False
        '
        'opMaster
        '
        Me.opMaster.Appearance = System.Windows.Forms.Appearance.Button
        Me.opMaster.BackColor = System.Drawing.Color.White
        Me.opMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opMaster.ForeColor = System.Drawing.Color.Black
        Me.opMaster.Location = New System.Drawing.Point(87, 24)
        Me.opMaster.Name = "opMaster"
        Me.opMaster.Size = New System.Drawing.Size(80, 56)
        Me.opMaster.TabIndex = 1
        Me.opMaster.Text = "MASTER CARD (F5)"
        Me.opMaster.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opMaster.UseVisualStyleBackColor = False
        '
        'opVisa
        '
        Me.opVisa.Appearance = System.Windows.Forms.Appearance.Button
        Me.opVisa.BackColor = System.Drawing.Color.White
        Me.opVisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opVisa.ForeColor = System.Drawing.Color.Black
        Me.opVisa.Location = New System.Drawing.Point(8, 24)
        Me.opVisa.Name = "opVisa"
        Me.opVisa.Size = New System.Drawing.Size(80, 56)
        Me.opVisa.TabIndex = 0
        Me.opVisa.Text = "VISA (F4)"
        Me.opVisa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.opVisa.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Navy
        Me.btnAceptar.Location = New System.Drawing.Point(634, 72)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(144, 72)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "&ACEPTAR (F2)"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelar.Location = New System.Drawing.Point(634, 152)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(144, 72)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "&CANCELAR (ESC)"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'ActCambios
        '
        '
        'ckImprimir
        '
        Me.ckImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ckImprimir.Location = New System.Drawing.Point(602, 232)
        Me.ckImprimir.Name = "ckImprimir"
        Me.ckImprimir.Size = New System.Drawing.Size(160, 24)
        Me.ckImprimir.TabIndex = 9
        Me.ckImprimir.Text = "I&MPRIMIR (F11)"
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(206, 321)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(42, 36)
        Me.btnBuscar.TabIndex = 111
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(133, 328)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 22)
        Me.txtNCliente.TabIndex = 110
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.Color.Black
        Me.lblNombre.Location = New System.Drawing.Point(251, 328)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(336, 21)
        Me.lblNombre.TabIndex = 113
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 24)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "CLIENTE (F12):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(346, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 24)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "CAMBIO:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'PDetallado
        '
        Me.PDetallado.Controls.Add(Me.ckRegalo)
        Me.PDetallado.Controls.Add(Me.ckCopia)
        Me.PDetallado.Controls.Add(Me.ckDetallado)
        Me.PDetallado.Location = New System.Drawing.Point(626, 256)
        Me.PDetallado.Name = "PDetallado"
        Me.PDetallado.Size = New System.Drawing.Size(152, 96)
        Me.PDetallado.TabIndex = 10
        Me.PDetallado.Visible = False
        '
        'ckRegalo
        '
        Me.ckRegalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ckRegalo.Location = New System.Drawing.Point(8, 66)
        Me.ckRegalo.Name = "ckRegalo"
        Me.ckRegalo.Size = New System.Drawing.Size(144, 24)
        Me.ckRegalo.TabIndex = 2
        Me.ckRegalo.Text = "&REGALO"
        '
        'ckCopia
        '
        Me.ckCopia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ckCopia.Location = New System.Drawing.Point(8, 6)
        Me.ckCopia.Name = "ckCopia"
        Me.ckCopia.Size = New System.Drawing.Size(144, 24)
        Me.ckCopia.TabIndex = 0
        Me.ckCopia.Text = "C&OPIA"
        '
        'ckDetallado
        '
        Me.ckDetallado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ckDetallado.Location = New System.Drawing.Point(8, 36)
        Me.ckDetallado.Name = "ckDetallado"
        Me.ckDetallado.Size = New System.Drawing.Size(144, 24)
        Me.ckDetallado.TabIndex = 1
        Me.ckDetallado.Text = "DETA&LLADO"
        '
        'gbPendientes
        '
        Me.gbPendientes.Controls.Add(Me.Label4)
        Me.gbPendientes.Controls.Add(Me.lblPendiente)
        Me.gbPendientes.Controls.Add(Me.lstPendientes)
        Me.gbPendientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPendientes.ForeColor = System.Drawing.Color.White
        Me.gbPendientes.Location = New System.Drawing.Point(20, 473)
        Me.gbPendientes.Name = "gbPendientes"
        Me.gbPendientes.Size = New System.Drawing.Size(576, 152)
        Me.gbPendientes.TabIndex = 6
        Me.gbPendientes.TabStop = False
        Me.gbPendientes.Text = "TICKETS PENDIENTES DE COBRO DEL CLIENTE"
        Me.gbPendientes.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(267, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 24)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "TOTAL PENDIENTE:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPendiente
        '
        Me.lblPendiente.BackColor = System.Drawing.SystemColors.Info
        Me.lblPendiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPendiente.ForeColor = System.Drawing.Color.Black
        Me.lblPendiente.Location = New System.Drawing.Point(420, 120)
        Me.lblPendiente.Name = "lblPendiente"
        Me.lblPendiente.Size = New System.Drawing.Size(104, 21)
        Me.lblPendiente.TabIndex = 114
        Me.lblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstPendientes
        '
        Me.lstPendientes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNTicket, Me.cFecha, Me.cTotal, Me.cEntregado, Me.cPendiente})
        Me.lstPendientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPendientes.ForeColor = System.Drawing.Color.Navy
        Me.lstPendientes.FullRowSelect = True
        Me.lstPendientes.GridLines = True
        Me.lstPendientes.HideSelection = False
        Me.lstPendientes.Location = New System.Drawing.Point(8, 24)
        Me.lstPendientes.Name = "lstPendientes"
        Me.lstPendientes.Size = New System.Drawing.Size(544, 88)
        Me.lstPendientes.TabIndex = 2
        Me.lstPendientes.UseCompatibleStateImageBehavior = False
        Me.lstPendientes.View = System.Windows.Forms.View.Details
        '
        'cNTicket
        '
        Me.cNTicket.Text = "Ticket"
        Me.cNTicket.Width = 135
        '
        'cFecha
        '
        Me.cFecha.Text = "Fecha"
        Me.cFecha.Width = 117
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 92
        '
        'cEntregado
        '
        Me.cEntregado.Text = "Entregado"
        Me.cEntregado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cEntregado.Width = 85
        '
        'cPendiente
        '
        Me.cPendiente.Text = "Pendiente"
        Me.cPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPendiente.Width = 84
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(39, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 20)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "DE&SCUENTO:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescuento
        '
        Me.txtDescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescuento.ForeColor = System.Drawing.Color.Navy
        Me.txtDescuento.Location = New System.Drawing.Point(170, 104)
        Me.txtDescuento.Name = "txtDescuento"
        Me.txtDescuento.Size = New System.Drawing.Size(104, 26)
        Me.txtDescuento.TabIndex = 1
        Me.txtDescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalVenta
        '
        Me.txtTotalVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalVenta.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalVenta.Location = New System.Drawing.Point(170, 72)
        Me.txtTotalVenta.Name = "txtTotalVenta"
        Me.txtTotalVenta.Size = New System.Drawing.Size(104, 26)
        Me.txtTotalVenta.TabIndex = 0
        Me.txtTotalVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 24)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "&TOTAL VENTA:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(282, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 24)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "€"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(282, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 24)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "%"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(602, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 24)
        Me.Label9.TabIndex = 121
        Me.Label9.Text = "€"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(602, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 24)
        Me.Label10.TabIndex = 122
        Me.Label10.Text = "€"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(602, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 24)
        Me.Label11.TabIndex = 125
        Me.Label11.Text = "€"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTarjeta
        '
        Me.txtTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarjeta.ForeColor = System.Drawing.Color.Navy
        Me.txtTarjeta.Location = New System.Drawing.Point(490, 104)
        Me.txtTarjeta.Name = "txtTarjeta"
        Me.txtTarjeta.Size = New System.Drawing.Size(104, 26)
        Me.txtTarjeta.TabIndex = 3
        Me.txtTarjeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(322, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 24)
        Me.Label12.TabIndex = 124
        Me.Label12.Text = "E&NTREGA TARJ.:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(602, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 24)
        Me.Label13.TabIndex = 128
        Me.Label13.Text = "€"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(306, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(176, 24)
        Me.Label14.TabIndex = 127
        Me.Label14.Text = "TOTAL ENTREGAS:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalEntregas
        '
        Me.lbTotalEntregas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalEntregas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalEntregas.ForeColor = System.Drawing.Color.Navy
        Me.lbTotalEntregas.Location = New System.Drawing.Point(490, 136)
        Me.lbTotalEntregas.Name = "lbTotalEntregas"
        Me.lbTotalEntregas.Size = New System.Drawing.Size(104, 24)
        Me.lbTotalEntregas.TabIndex = 4
        Me.lbTotalEntregas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chCancelar
        '
        Me.chCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCancelar.Location = New System.Drawing.Point(626, 500)
        Me.chCancelar.Name = "chCancelar"
        Me.chCancelar.Size = New System.Drawing.Size(144, 61)
        Me.chCancelar.TabIndex = 129
        Me.chCancelar.Text = "CANCELAR TICKETS &PENDIENTES"
        Me.chCancelar.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 152)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 24)
        Me.Label15.TabIndex = 130
        Me.Label15.Text = "TOTAL A PAGAR:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Visible = False
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.ForeColor = System.Drawing.Color.Navy
        Me.lbTotal.Location = New System.Drawing.Point(170, 152)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(104, 24)
        Me.lbTotal.TabIndex = 131
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTotal.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(282, 152)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 24)
        Me.Label17.TabIndex = 132
        Me.Label17.Text = "€"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Visible = False
        '
        'btnDto
        '
        Me.btnDto.BackColor = System.Drawing.Color.White
        Me.btnDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDto.ForeColor = System.Drawing.Color.Navy
        Me.btnDto.Location = New System.Drawing.Point(626, 561)
        Me.btnDto.Name = "btnDto"
        Me.btnDto.Size = New System.Drawing.Size(144, 64)
        Me.btnDto.TabIndex = 133
        Me.btnDto.Text = "APLICAR &DESCUENTO"
        Me.btnDto.UseVisualStyleBackColor = False
        Me.btnDto.Visible = False
        '
        'ComVisor
        '
        Me.ComVisor.Enabled = True
        Me.ComVisor.Location = New System.Drawing.Point(42, 16)
        Me.ComVisor.Name = "ComVisor"
        Me.ComVisor.OcxState = CType(resources.GetObject("ComVisor.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ComVisor.Size = New System.Drawing.Size(38, 38)
        Me.ComVisor.TabIndex = 134
        '
        'pPuntos
        '
        Me.pPuntos.Controls.Add(Me.Button1)
        Me.pPuntos.Controls.Add(Me.lbPuntosASumar)
        Me.pPuntos.Controls.Add(Me.Label20)
        Me.pPuntos.Controls.Add(Me.ckGastar)
        Me.pPuntos.Controls.Add(Me.lbCaducidad)
        Me.pPuntos.Controls.Add(Me.lbPuntos)
        Me.pPuntos.Controls.Add(Me.Label19)
        Me.pPuntos.Controls.Add(Me.Label22)
        Me.pPuntos.Location = New System.Drawing.Point(12, 397)
        Me.pPuntos.Name = "pPuntos"
        Me.pPuntos.Size = New System.Drawing.Size(600, 75)
        Me.pPuntos.TabIndex = 140
        Me.pPuntos.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(320, 39)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(207, 27)
        Me.Button1.TabIndex = 145
        Me.Button1.Text = "VER HISTORIAL"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lbPuntosASumar
        '
        Me.lbPuntosASumar.BackColor = System.Drawing.SystemColors.Info
        Me.lbPuntosASumar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPuntosASumar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPuntosASumar.ForeColor = System.Drawing.Color.Black
        Me.lbPuntosASumar.Location = New System.Drawing.Point(189, 42)
        Me.lbPuntosASumar.Name = "lbPuntosASumar"
        Me.lbPuntosASumar.Size = New System.Drawing.Size(72, 21)
        Me.lbPuntosASumar.TabIndex = 144
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(1, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(188, 24)
        Me.Label20.TabIndex = 143
        Me.Label20.Text = "PUNTOS A SUMAR:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckGastar
        '
        Me.ckGastar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ckGastar.Location = New System.Drawing.Point(481, 10)
        Me.ckGastar.Name = "ckGastar"
        Me.ckGastar.Size = New System.Drawing.Size(125, 24)
        Me.ckGastar.TabIndex = 138
        Me.ckGastar.TabStop = False
        Me.ckGastar.Text = "CONSUMIR"
        '
        'lbCaducidad
        '
        Me.lbCaducidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCaducidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCaducidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCaducidad.ForeColor = System.Drawing.Color.Black
        Me.lbCaducidad.Location = New System.Drawing.Point(369, 11)
        Me.lbCaducidad.Name = "lbCaducidad"
        Me.lbCaducidad.Size = New System.Drawing.Size(105, 21)
        Me.lbCaducidad.TabIndex = 142
        '
        'lbPuntos
        '
        Me.lbPuntos.BackColor = System.Drawing.SystemColors.Info
        Me.lbPuntos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPuntos.ForeColor = System.Drawing.Color.Black
        Me.lbPuntos.Location = New System.Drawing.Point(189, 11)
        Me.lbPuntos.Name = "lbPuntos"
        Me.lbPuntos.Size = New System.Drawing.Size(72, 21)
        Me.lbPuntos.TabIndex = 140
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(1, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(188, 24)
        Me.Label19.TabIndex = 113
        Me.Label19.Text = "PUNTOS ACUMULADOS:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(222, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(143, 24)
        Me.Label22.TabIndex = 141
        Me.Label22.Text = "CADUCIDAD:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmVenta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(794, 637)
        Me.ControlBox = False
        Me.Controls.Add(Me.pPuntos)
        Me.Controls.Add(Me.ComVisor)
        Me.Controls.Add(Me.btnDto)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lbTotal)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.chCancelar)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lbTotalEntregas)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtTarjeta)
        Me.Controls.Add(Me.txtTotalVenta)
        Me.Controls.Add(Me.txtDescuento)
        Me.Controls.Add(Me.txtNCliente)
        Me.Controls.Add(Me.txtEfectivo)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gbPendientes)
        Me.Controls.Add(Me.PDetallado)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ckImprimir)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.grTarjetas)
        Me.Controls.Add(Me.lbCambio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbTotalVenta)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmVenta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VENTA"
        Me.grTarjetas.ResumeLayout(False)
        Me.PDetallado.ResumeLayout(False)
        Me.gbPendientes.ResumeLayout(False)
        CType(Me.ComVisor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPuntos.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbCambio As System.Windows.Forms.Label
    Friend WithEvents grTarjetas As System.Windows.Forms.GroupBox
    Friend WithEvents opVisa As System.Windows.Forms.RadioButton
    Friend WithEvents opMaster As System.Windows.Forms.RadioButton
    Friend WithEvents op6000 As System.Windows.Forms.RadioButton
    Friend WithEvents op4B As System.Windows.Forms.RadioButton
    Friend WithEvents opServRed As System.Windows.Forms.RadioButton
    Friend WithEvents opAmex As System.Windows.Forms.RadioButton
    Friend WithEvents opOtras As System.Windows.Forms.RadioButton
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ActCambios As System.Windows.Forms.Timer
    Friend WithEvents ckImprimir As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PDetallado As System.Windows.Forms.Panel
    Friend WithEvents ckDetallado As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cNTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents cEntregado As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPendiente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstPendientes As System.Windows.Forms.ListView
    Friend WithEvents lblPendiente As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDescuento As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEfectivo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTarjeta As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbTotalEntregas As System.Windows.Forms.Label
    Friend WithEvents lbTotalVenta As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtTotalVenta As System.Windows.Forms.TextBox
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents chCancelar As System.Windows.Forms.CheckBox
    Friend WithEvents btnDto As System.Windows.Forms.Button
    Friend WithEvents ComVisor As AxMSCommLib.AxMSComm
    Friend WithEvents ckCopia As System.Windows.Forms.CheckBox
    Friend WithEvents ckRegalo As System.Windows.Forms.CheckBox
    Friend WithEvents pPuntos As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbPuntosASumar As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ckGastar As System.Windows.Forms.CheckBox
    Friend WithEvents lbCaducidad As System.Windows.Forms.Label
    Friend WithEvents lbPuntos As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
