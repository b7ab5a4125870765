Partial Class dlgCredito
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    'Form invalida a dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents BarraTipo As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstPendientes As System.Windows.Forms.ListView
    Friend WithEvents cNTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents cEntregado As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPendiente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ckCliente As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCliente As System.Windows.Forms.Panel
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ckFechas As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFechas As System.Windows.Forms.Panel
    Friend WithEvents btnVer As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCobrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnFactura As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPendiente As System.Windows.Forms.Label
    Friend WithEvents Impresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents btnEntrega As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnVerMovimientos As System.Windows.Forms.ToolBarButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCredito))
        Me.BarraTipo = New System.Windows.Forms.ToolBar
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.btnVer = New System.Windows.Forms.ToolBarButton
        Me.btnCobrar = New System.Windows.Forms.ToolBarButton
        Me.btnFactura = New System.Windows.Forms.ToolBarButton
        Me.btnEntrega = New System.Windows.Forms.ToolBarButton
        Me.btnVerMovimientos = New System.Windows.Forms.ToolBarButton
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lstPendientes = New System.Windows.Forms.ListView
        Me.cNTicket = New System.Windows.Forms.ColumnHeader
        Me.cFecha = New System.Windows.Forms.ColumnHeader
        Me.cCliente = New System.Windows.Forms.ColumnHeader
        Me.cNombre = New System.Windows.Forms.ColumnHeader
        Me.cTotal = New System.Windows.Forms.ColumnHeader
        Me.cEntregado = New System.Windows.Forms.ColumnHeader
        Me.cPendiente = New System.Windows.Forms.ColumnHeader
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblPendiente = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelFechas = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtFinal = New System.Windows.Forms.DateTimePicker
        Me.dtInicio = New System.Windows.Forms.DateTimePicker
        Me.ckFechas = New System.Windows.Forms.CheckBox
        Me.ckCliente = New System.Windows.Forms.CheckBox
        Me.PanelCliente = New System.Windows.Forms.Panel
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.lblNombre = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Impresoras = New System.Windows.Forms.PrintDialog
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelFechas.SuspendLayout()
        Me.PanelCliente.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarraTipo
        '
        Me.BarraTipo.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.btnVer, Me.btnCobrar, Me.btnFactura, Me.btnEntrega, Me.btnVerMovimientos})
        Me.BarraTipo.ButtonSize = New System.Drawing.Size(24, 24)
        Me.BarraTipo.DropDownArrows = True
        Me.BarraTipo.ImageList = Me.Imagenes
        Me.BarraTipo.Location = New System.Drawing.Point(0, 0)
        Me.BarraTipo.Name = "BarraTipo"
        Me.BarraTipo.ShowToolTips = True
        Me.BarraTipo.Size = New System.Drawing.Size(900, 28)
        Me.BarraTipo.TabIndex = 0
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 0
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnCerrar
        '
        Me.btnCerrar.ImageIndex = 0
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.ToolTipText = "Cierrar la ventana (ESC)"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnVer
        '
        Me.btnVer.ImageIndex = 18
        Me.btnVer.Name = "btnVer"
        Me.btnVer.ToolTipText = "Ver Ticket (F2)"
        '
        'btnCobrar
        '
        Me.btnCobrar.ImageIndex = 4
        Me.btnCobrar.Name = "btnCobrar"
        Me.btnCobrar.ToolTipText = "Cobrar Ticket (F3)"
        Me.btnCobrar.Visible = False
        '
        'btnFactura
        '
        Me.btnFactura.ImageIndex = 19
        Me.btnFactura.Name = "btnFactura"
        Me.btnFactura.ToolTipText = "Hacer Factura (F4)"
        '
        'btnEntrega
        '
        Me.btnEntrega.ImageIndex = 14
        Me.btnEntrega.Name = "btnEntrega"
        Me.btnEntrega.ToolTipText = "Crear una nueva entrega para un ticket (F5)"
        '
        'btnVerMovimientos
        '
        Me.btnVerMovimientos.ImageIndex = 11
        Me.btnVerMovimientos.Name = "btnVerMovimientos"
        Me.btnVerMovimientos.ToolTipText = "Ver Movimientos"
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
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lstPendientes)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(0, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(900, 522)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TABLA TICKETS PENDIENTES DE COBRO"
        '
        'lstPendientes
        '
        Me.lstPendientes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNTicket, Me.cFecha, Me.cCliente, Me.cNombre, Me.cTotal, Me.cEntregado, Me.cPendiente})
        Me.lstPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPendientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPendientes.ForeColor = System.Drawing.Color.Navy
        Me.lstPendientes.FullRowSelect = True
        Me.lstPendientes.GridLines = True
        Me.lstPendientes.HideSelection = False
        Me.lstPendientes.Location = New System.Drawing.Point(3, 93)
        Me.lstPendientes.Name = "lstPendientes"
        Me.lstPendientes.Size = New System.Drawing.Size(894, 384)
        Me.lstPendientes.TabIndex = 1
        Me.lstPendientes.UseCompatibleStateImageBehavior = False
        Me.lstPendientes.View = System.Windows.Forms.View.Details
        '
        'cNTicket
        '
        Me.cNTicket.Text = "Ticket"
        Me.cNTicket.Width = 112
        '
        'cFecha
        '
        Me.cFecha.Text = "Fecha"
        Me.cFecha.Width = 104
        '
        'cCliente
        '
        Me.cCliente.Text = "Cliente"
        Me.cCliente.Width = 63
        '
        'cNombre
        '
        Me.cNombre.Text = "Nombre"
        Me.cNombre.Width = 311
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 94
        '
        'cEntregado
        '
        Me.cEntregado.Text = "Entregado"
        Me.cEntregado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cEntregado.Width = 94
        '
        'cPendiente
        '
        Me.cPendiente.Text = "Pendiente"
        Me.cPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPendiente.Width = 93
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblPendiente)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 477)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(894, 42)
        Me.Panel2.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(601, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 16)
        Me.Label4.TabIndex = 117
        Me.Label4.Text = "TOTAL PENDIENTE:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPendiente
        '
        Me.lblPendiente.BackColor = System.Drawing.SystemColors.Info
        Me.lblPendiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPendiente.ForeColor = System.Drawing.Color.Black
        Me.lblPendiente.Location = New System.Drawing.Point(759, 9)
        Me.lblPendiente.Name = "lblPendiente"
        Me.lblPendiente.Size = New System.Drawing.Size(114, 21)
        Me.lblPendiente.TabIndex = 116
        Me.lblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelFechas)
        Me.Panel1.Controls.Add(Me.ckFechas)
        Me.Panel1.Controls.Add(Me.ckCliente)
        Me.Panel1.Controls.Add(Me.PanelCliente)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(894, 75)
        Me.Panel1.TabIndex = 0
        '
        'PanelFechas
        '
        Me.PanelFechas.Controls.Add(Me.Label1)
        Me.PanelFechas.Controls.Add(Me.Label5)
        Me.PanelFechas.Controls.Add(Me.dtFinal)
        Me.PanelFechas.Controls.Add(Me.dtInicio)
        Me.PanelFechas.Location = New System.Drawing.Point(138, 36)
        Me.PanelFechas.Name = "PanelFechas"
        Me.PanelFechas.Size = New System.Drawing.Size(402, 33)
        Me.PanelFechas.TabIndex = 3
        Me.PanelFechas.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 16)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "del"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(168, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "al"
        '
        'dtFinal
        '
        Me.dtFinal.Checked = False
        Me.dtFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFinal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtFinal.Location = New System.Drawing.Point(195, 6)
        Me.dtFinal.Name = "dtFinal"
        Me.dtFinal.Size = New System.Drawing.Size(102, 22)
        Me.dtFinal.TabIndex = 84
        '
        'dtInicio
        '
        Me.dtInicio.Checked = False
        Me.dtInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtInicio.Location = New System.Drawing.Point(51, 6)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Size = New System.Drawing.Size(105, 22)
        Me.dtInicio.TabIndex = 83
        '
        'ckFechas
        '
        Me.ckFechas.AutoSize = True
        Me.ckFechas.Location = New System.Drawing.Point(18, 45)
        Me.ckFechas.Name = "ckFechas"
        Me.ckFechas.Size = New System.Drawing.Size(122, 20)
        Me.ckFechas.TabIndex = 1
        Me.ckFechas.Text = "Filtrar Fechas"
        '
        'ckCliente
        '
        Me.ckCliente.AutoSize = True
        Me.ckCliente.Location = New System.Drawing.Point(18, 6)
        Me.ckCliente.Name = "ckCliente"
        Me.ckCliente.Size = New System.Drawing.Size(119, 20)
        Me.ckCliente.TabIndex = 0
        Me.ckCliente.Text = "Filtrar Cliente"
        '
        'PanelCliente
        '
        Me.PanelCliente.Controls.Add(Me.btnBuscar)
        Me.PanelCliente.Controls.Add(Me.txtNCliente)
        Me.PanelCliente.Controls.Add(Me.lblNombre)
        Me.PanelCliente.Location = New System.Drawing.Point(138, 0)
        Me.PanelCliente.Name = "PanelCliente"
        Me.PanelCliente.Size = New System.Drawing.Size(594, 33)
        Me.PanelCliente.TabIndex = 2
        Me.PanelCliente.Visible = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(78, 6)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscar.TabIndex = 115
        Me.ToolTip1.SetToolTip(Me.btnBuscar, "Buscar Cliente")
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(6, 6)
        Me.txtNCliente.MaxLength = 5
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(64, 22)
        Me.txtNCliente.TabIndex = 114
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.Color.Black
        Me.lblNombre.Location = New System.Drawing.Point(111, 6)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(480, 22)
        Me.lblNombre.TabIndex = 116
        '
        'dlgCredito
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(900, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BarraTipo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCredito"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CREDITO"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelFechas.ResumeLayout(False)
        Me.PanelCliente.ResumeLayout(False)
        Me.PanelCliente.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
