Partial Class frmDevolucion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lstTicket As System.Windows.Forms.ListView
    Friend WithEvents lstCantidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstConcepto As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbNDevolucion As System.Windows.Forms.Label
    Friend WithEvents lbVenta As System.Windows.Forms.Label
    Friend WithEvents lstDevolucion As System.Windows.Forms.ListView
    Friend WithEvents txtNTicket As System.Windows.Forms.TextBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lbVenta1 As System.Windows.Forms.Label
    Friend WithEvents btnPasaTodo As System.Windows.Forms.Button
    Friend WithEvents btnPasa1 As System.Windows.Forms.Button
    Friend WithEvents btnQuita1 As System.Windows.Forms.Button
    Friend WithEvents btnQuitaTodo As System.Windows.Forms.Button
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents ttAyuda As System.Windows.Forms.ToolTip
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnModificar As System.Windows.Forms.Button
    Friend WithEvents btnCantidad As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBuscarCodigo As System.Windows.Forms.TextBox
    Friend WithEvents btnBorrar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbRefFab As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblCdArticulo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbDescripcion As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbPrecio As System.Windows.Forms.TextBox
    Friend WithEvents Impresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents PanelTalla As System.Windows.Forms.Panel
    Friend WithEvents lblDiferencia As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblMinimo As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblCantidad As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents btnModificarDto As System.Windows.Forms.Button
    Friend WithEvents lbDescuento As System.Windows.Forms.Label
    Friend WithEvents cmbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAño As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTerminal As System.Windows.Forms.ComboBox
    Friend WithEvents cCodPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodPrecio2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cImpuestos2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPVPDescuento As System.Windows.Forms.ColumnHeader
    Friend WithEvents cImpuestos As System.Windows.Forms.ColumnHeader
    Friend WithEvents opVale As System.Windows.Forms.RadioButton
    Friend WithEvents opCambio As System.Windows.Forms.RadioButton
    Friend WithEvents opDevolucion As System.Windows.Forms.RadioButton
    Friend WithEvents cRecargoVenta As System.Windows.Forms.ColumnHeader
    Friend WithEvents cRecargo As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnBuscarTicket As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevolucion))
        Me.lstTicket = New System.Windows.Forms.ListView()
        Me.lstCantidad = New System.Windows.Forms.ColumnHeader()
        Me.lstConcepto = New System.Windows.Forms.ColumnHeader()
        Me.lstPrecio = New System.Windows.Forms.ColumnHeader()
        Me.lstImporte = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.cCodPrecio = New System.Windows.Forms.ColumnHeader()
        Me.cPVPDescuento = New System.Windows.Forms.ColumnHeader()
        Me.cImpuestos = New System.Windows.Forms.ColumnHeader()
        Me.cRecargo = New System.Windows.Forms.ColumnHeader()
        Me.lstDevolucion = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.cCodPrecio2 = New System.Windows.Forms.ColumnHeader()
        Me.cImpuestos2 = New System.Windows.Forms.ColumnHeader()
        Me.cRecargoVenta = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNTicket = New System.Windows.Forms.TextBox()
        Me.lbNDevolucion = New System.Windows.Forms.Label()
        Me.btnPasaTodo = New System.Windows.Forms.Button()
        Me.btnPasa1 = New System.Windows.Forms.Button()
        Me.btnQuita1 = New System.Windows.Forms.Button()
        Me.btnQuitaTodo = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.lbVenta = New System.Windows.Forms.Label()
        Me.lbVenta1 = New System.Windows.Forms.Label()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.ttAyuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.btnBuscarTicket = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnBorrar = New System.Windows.Forms.Button()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.btnCantidad = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBuscarCodigo = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelTalla = New System.Windows.Forms.Panel()
        Me.lblDiferencia = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblMinimo = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblCantidad = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbRefFab = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblCdArticulo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbDescripcion = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbPrecio = New System.Windows.Forms.TextBox()
        Me.Impresoras = New System.Windows.Forms.PrintDialog()
        Me.btnModificarDto = New System.Windows.Forms.Button()
        Me.lbDescuento = New System.Windows.Forms.Label()
        Me.cmbSerie = New System.Windows.Forms.ComboBox()
        Me.cmbAño = New System.Windows.Forms.ComboBox()
        Me.cmbTerminal = New System.Windows.Forms.ComboBox()
        Me.opVale = New System.Windows.Forms.RadioButton()
        Me.opCambio = New System.Windows.Forms.RadioButton()
        Me.opDevolucion = New System.Windows.Forms.RadioButton()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelTalla.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstTicket
        '
        Me.lstTicket.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstCantidad, Me.lstConcepto, Me.lstPrecio, Me.lstImporte, Me.ColumnHeader5, Me.ColumnHeader6, Me.cCodPrecio, Me.cPVPDescuento, Me.cImpuestos, Me.cRecargo})
        Me.lstTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTicket.ForeColor = System.Drawing.Color.Navy
        Me.lstTicket.FullRowSelect = True
        Me.lstTicket.GridLines = True
        Me.lstTicket.HideSelection = False
        Me.lstTicket.Location = New System.Drawing.Point(6, 32)
        Me.lstTicket.Name = "lstTicket"
        Me.lstTicket.Size = New System.Drawing.Size(352, 248)
        Me.lstTicket.TabIndex = 4
        Me.lstTicket.UseCompatibleStateImageBehavior = False
        Me.lstTicket.View = System.Windows.Forms.View.Details
        '
        'lstCantidad
        '
        Me.lstCantidad.Text = "Cant."
        Me.lstCantidad.Width = 48
        '
        'lstConcepto
        '
        Me.lstConcepto.Text = "Concepto"
        Me.lstConcepto.Width = 152
        '
        'lstPrecio
        '
        Me.lstPrecio.Text = "Precio"
        Me.lstPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lstImporte
        '
        Me.lstImporte.Text = "Importe"
        Me.lstImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lstImporte.Width = 64
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Cod. Articulo"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Nº Almacen"
        Me.ColumnHeader6.Width = 0
        '
        'cCodPrecio
        '
        Me.cCodPrecio.Text = "CodPrecio"
        Me.cCodPrecio.Width = 0
        '
        'cPVPDescuento
        '
        Me.cPVPDescuento.Text = "Impuestos"
        Me.cPVPDescuento.Width = 0
        '
        'cImpuestos
        '
        Me.cImpuestos.Text = "Impuestos"
        Me.cImpuestos.Width = 0
        '
        'cRecargo
        '
        Me.cRecargo.Text = "Recargo Venta"
        Me.cRecargo.Width = 0
        '
        'lstDevolucion
        '
        Me.lstDevolucion.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader7, Me.ColumnHeader8, Me.cCodPrecio2, Me.cImpuestos2, Me.cRecargoVenta})
        Me.lstDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDevolucion.ForeColor = System.Drawing.Color.Navy
        Me.lstDevolucion.FullRowSelect = True
        Me.lstDevolucion.GridLines = True
        Me.lstDevolucion.Location = New System.Drawing.Point(420, 32)
        Me.lstDevolucion.Name = "lstDevolucion"
        Me.lstDevolucion.Size = New System.Drawing.Size(379, 280)
        Me.lstDevolucion.TabIndex = 9
        Me.lstDevolucion.UseCompatibleStateImageBehavior = False
        Me.lstDevolucion.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Cant."
        Me.ColumnHeader1.Width = 48
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Concepto"
        Me.ColumnHeader2.Width = 181
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Precio"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Importe"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 64
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Cod. Articulo"
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Cod. Almacen"
        Me.ColumnHeader8.Width = 0
        '
        'cCodPrecio2
        '
        Me.cCodPrecio2.Text = "COdPrecio"
        Me.cCodPrecio2.Width = 0
        '
        'cImpuestos2
        '
        Me.cImpuestos2.Text = "Impuestos"
        Me.cImpuestos2.Width = 0
        '
        'cRecargoVenta
        '
        Me.cRecargoVenta.Text = "Recargo Venta"
        Me.cRecargoVenta.Width = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Nº TICKET:"
        '
        'txtNTicket
        '
        Me.txtNTicket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTicket.Location = New System.Drawing.Point(225, 6)
        Me.txtNTicket.MaxLength = 8
        Me.txtNTicket.Name = "txtNTicket"
        Me.txtNTicket.Size = New System.Drawing.Size(81, 22)
        Me.txtNTicket.TabIndex = 3
        '
        'lbNDevolucion
        '
        Me.lbNDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNDevolucion.ForeColor = System.Drawing.Color.White
        Me.lbNDevolucion.Location = New System.Drawing.Point(570, 8)
        Me.lbNDevolucion.Name = "lbNDevolucion"
        Me.lbNDevolucion.Size = New System.Drawing.Size(168, 16)
        Me.lbNDevolucion.TabIndex = 8
        '
        'btnPasaTodo
        '
        Me.btnPasaTodo.BackColor = System.Drawing.Color.White
        Me.btnPasaTodo.Image = CType(resources.GetObject("btnPasaTodo.Image"), System.Drawing.Image)
        Me.btnPasaTodo.Location = New System.Drawing.Point(366, 63)
        Me.btnPasaTodo.Name = "btnPasaTodo"
        Me.btnPasaTodo.Size = New System.Drawing.Size(48, 40)
        Me.btnPasaTodo.TabIndex = 5
        Me.ttAyuda.SetToolTip(Me.btnPasaTodo, "Devolver Todos (F3)")
        Me.btnPasaTodo.UseVisualStyleBackColor = False
        '
        'btnPasa1
        '
        Me.btnPasa1.BackColor = System.Drawing.Color.White
        Me.btnPasa1.Image = CType(resources.GetObject("btnPasa1.Image"), System.Drawing.Image)
        Me.btnPasa1.Location = New System.Drawing.Point(366, 111)
        Me.btnPasa1.Name = "btnPasa1"
        Me.btnPasa1.Size = New System.Drawing.Size(48, 40)
        Me.btnPasa1.TabIndex = 6
        Me.ttAyuda.SetToolTip(Me.btnPasa1, "Devolver Seleccionados (F4)")
        Me.btnPasa1.UseVisualStyleBackColor = False
        '
        'btnQuita1
        '
        Me.btnQuita1.BackColor = System.Drawing.Color.White
        Me.btnQuita1.Image = CType(resources.GetObject("btnQuita1.Image"), System.Drawing.Image)
        Me.btnQuita1.Location = New System.Drawing.Point(366, 192)
        Me.btnQuita1.Name = "btnQuita1"
        Me.btnQuita1.Size = New System.Drawing.Size(48, 40)
        Me.btnQuita1.TabIndex = 7
        Me.ttAyuda.SetToolTip(Me.btnQuita1, "Quitar Devoluciones Seleccionadas (F5)")
        Me.btnQuita1.UseVisualStyleBackColor = False
        '
        'btnQuitaTodo
        '
        Me.btnQuitaTodo.BackColor = System.Drawing.Color.White
        Me.btnQuitaTodo.Image = CType(resources.GetObject("btnQuitaTodo.Image"), System.Drawing.Image)
        Me.btnQuitaTodo.Location = New System.Drawing.Point(366, 240)
        Me.btnQuitaTodo.Name = "btnQuitaTodo"
        Me.btnQuitaTodo.Size = New System.Drawing.Size(48, 40)
        Me.btnQuitaTodo.TabIndex = 8
        Me.ttAyuda.SetToolTip(Me.btnQuitaTodo, "Quitar todas las devoluciones (F8)")
        Me.btnQuitaTodo.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Navy
        Me.btnAceptar.Location = New System.Drawing.Point(816, 32)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(123, 32)
        Me.btnAceptar.TabIndex = 7
        Me.btnAceptar.Text = "ACEPTAR (F9)"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelar.Location = New System.Drawing.Point(816, 70)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(123, 33)
        Me.btnCancelar.TabIndex = 8
        Me.btnCancelar.Text = "CANCELAR (ESC)"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'lbVenta
        '
        Me.lbVenta.BackColor = System.Drawing.Color.White
        Me.lbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVenta.ForeColor = System.Drawing.Color.Navy
        Me.lbVenta.Location = New System.Drawing.Point(6, 320)
        Me.lbVenta.Name = "lbVenta"
        Me.lbVenta.Size = New System.Drawing.Size(256, 24)
        Me.lbVenta.TabIndex = 15
        Me.lbVenta.Text = "TOTAL TICKET: 00,00"
        '
        'lbVenta1
        '
        Me.lbVenta1.BackColor = System.Drawing.Color.White
        Me.lbVenta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVenta1.ForeColor = System.Drawing.Color.Navy
        Me.lbVenta1.Location = New System.Drawing.Point(420, 320)
        Me.lbVenta1.Name = "lbVenta1"
        Me.lbVenta1.Size = New System.Drawing.Size(379, 24)
        Me.lbVenta1.TabIndex = 16
        Me.lbVenta1.Text = "TOTAL TICKET: 00,00"
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.White
        Me.btnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.Navy
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.Location = New System.Drawing.Point(309, 6)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(24, 24)
        Me.btnImprimir.TabIndex = 10
        Me.ttAyuda.SetToolTip(Me.btnImprimir, "Imprimir Ticket (F2)")
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'ttAyuda
        '
        Me.ttAyuda.AutoPopDelay = 5000
        Me.ttAyuda.InitialDelay = 1000
        Me.ttAyuda.ReshowDelay = 100
        '
        'btnAñadir
        '
        Me.btnAñadir.BackColor = System.Drawing.Color.Navy
        Me.btnAñadir.Image = CType(resources.GetObject("btnAñadir.Image"), System.Drawing.Image)
        Me.btnAñadir.Location = New System.Drawing.Point(213, 38)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(25, 27)
        Me.btnAñadir.TabIndex = 58
        Me.ttAyuda.SetToolTip(Me.btnAñadir, "Añadir Artículo a la devolución")
        Me.btnAñadir.UseVisualStyleBackColor = False
        '
        'btnBuscarTicket
        '
        Me.btnBuscarTicket.BackColor = System.Drawing.Color.White
        Me.btnBuscarTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTicket.ForeColor = System.Drawing.Color.Navy
        Me.btnBuscarTicket.Image = CType(resources.GetObject("btnBuscarTicket.Image"), System.Drawing.Image)
        Me.btnBuscarTicket.Location = New System.Drawing.Point(336, 6)
        Me.btnBuscarTicket.Name = "btnBuscarTicket"
        Me.btnBuscarTicket.Size = New System.Drawing.Size(24, 24)
        Me.btnBuscarTicket.TabIndex = 136
        Me.ttAyuda.SetToolTip(Me.btnBuscarTicket, "Buscar Ticket")
        Me.btnBuscarTicket.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(420, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 16)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Nº DE DEVOLUCION:"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.GroupBox3.Controls.Add(Me.btnAñadir)
        Me.GroupBox3.Controls.Add(Me.btnBorrar)
        Me.GroupBox3.Controls.Add(Me.btnModificar)
        Me.GroupBox3.Controls.Add(Me.btnCantidad)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtBuscarCodigo)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 352)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(351, 136)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "AÑADIR ARTICULO DEVOLUCIÓN"
        '
        'btnBorrar
        '
        Me.btnBorrar.BackColor = System.Drawing.Color.Navy
        Me.btnBorrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrar.ForeColor = System.Drawing.Color.White
        Me.btnBorrar.Image = CType(resources.GetObject("btnBorrar.Image"), System.Drawing.Image)
        Me.btnBorrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBorrar.Location = New System.Drawing.Point(222, 76)
        Me.btnBorrar.Name = "btnBorrar"
        Me.btnBorrar.Size = New System.Drawing.Size(92, 54)
        Me.btnBorrar.TabIndex = 5
        Me.btnBorrar.Text = "CANCELAR (F12)"
        Me.btnBorrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBorrar.UseVisualStyleBackColor = False
        '
        'btnModificar
        '
        Me.btnModificar.BackColor = System.Drawing.Color.Navy
        Me.btnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.ForeColor = System.Drawing.Color.White
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModificar.Location = New System.Drawing.Point(117, 75)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(99, 55)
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
        Me.btnCantidad.Location = New System.Drawing.Point(9, 75)
        Me.btnCantidad.Name = "btnCantidad"
        Me.btnCantidad.Size = New System.Drawing.Size(102, 55)
        Me.btnCantidad.TabIndex = 1
        Me.btnCantidad.Text = "CANTIDAD (F7)"
        Me.btnCantidad.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCantidad.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(241, 16)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "CODIGO (BARRAS O PROPIO (F6):"
        '
        'txtBuscarCodigo
        '
        Me.txtBuscarCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscarCodigo.Location = New System.Drawing.Point(9, 39)
        Me.txtBuscarCodigo.Name = "txtBuscarCodigo"
        Me.txtBuscarCodigo.Size = New System.Drawing.Size(201, 22)
        Me.txtBuscarCodigo.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.PanelTalla)
        Me.GroupBox1.Controls.Add(Me.lbRefFab)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblCdArticulo)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbDescripcion)
        Me.GroupBox1.Controls.Add(Me.lbArticulo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbPrecio)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(420, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(454, 208)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CARACTERISTICAS DEL ARTICULO AÑADIDO"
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
        Me.PanelTalla.Location = New System.Drawing.Point(85, 113)
        Me.PanelTalla.Name = "PanelTalla"
        Me.PanelTalla.Size = New System.Drawing.Size(360, 49)
        Me.PanelTalla.TabIndex = 36
        '
        'lblDiferencia
        '
        Me.lblDiferencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDiferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDiferencia.ForeColor = System.Drawing.Color.White
        Me.lblDiferencia.Location = New System.Drawing.Point(246, 22)
        Me.lblDiferencia.Name = "lblDiferencia"
        Me.lblDiferencia.Size = New System.Drawing.Size(80, 16)
        Me.lblDiferencia.TabIndex = 44
        Me.lblDiferencia.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(246, 7)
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
        Me.lblMinimo.Location = New System.Drawing.Point(161, 22)
        Me.lblMinimo.Name = "lblMinimo"
        Me.lblMinimo.Size = New System.Drawing.Size(80, 16)
        Me.lblMinimo.TabIndex = 42
        Me.lblMinimo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(161, 7)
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
        Me.lblCantidad.Location = New System.Drawing.Point(79, 22)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(80, 16)
        Me.lblCantidad.TabIndex = 40
        Me.lblCantidad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(76, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 16)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Cantidad"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(4, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Stock"
        '
        'lbRefFab
        '
        Me.lbRefFab.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbRefFab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFab.ForeColor = System.Drawing.Color.White
        Me.lbRefFab.Location = New System.Drawing.Point(370, 40)
        Me.lbRefFab.Name = "lbRefFab"
        Me.lbRefFab.Size = New System.Drawing.Size(75, 16)
        Me.lbRefFab.TabIndex = 31
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(314, 40)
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
        Me.lblCdArticulo.Location = New System.Drawing.Point(85, 20)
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
        Me.lbDescripcion.ForeColor = System.Drawing.Color.White
        Me.lbDescripcion.Location = New System.Drawing.Point(85, 60)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(360, 47)
        Me.lbDescripcion.TabIndex = 5
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.ForeColor = System.Drawing.Color.White
        Me.lbArticulo.Location = New System.Drawing.Point(85, 40)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(225, 16)
        Me.lbArticulo.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(295, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Precio: (May+F6)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Descripción:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Artículo:"
        '
        'lbPrecio
        '
        Me.lbPrecio.Location = New System.Drawing.Point(365, 85)
        Me.lbPrecio.MaxLength = 12
        Me.lbPrecio.Name = "lbPrecio"
        Me.lbPrecio.Size = New System.Drawing.Size(80, 22)
        Me.lbPrecio.TabIndex = 8
        Me.lbPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbPrecio.Visible = False
        '
        'btnModificarDto
        '
        Me.btnModificarDto.BackColor = System.Drawing.Color.White
        Me.btnModificarDto.Enabled = False
        Me.btnModificarDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarDto.ForeColor = System.Drawing.Color.Navy
        Me.btnModificarDto.Location = New System.Drawing.Point(267, 288)
        Me.btnModificarDto.Name = "btnModificarDto"
        Me.btnModificarDto.Size = New System.Drawing.Size(92, 56)
        Me.btnModificarDto.TabIndex = 98
        Me.btnModificarDto.Text = "&MODIFICAR DTO. O PRECIO"
        Me.btnModificarDto.UseVisualStyleBackColor = False
        '
        'lbDescuento
        '
        Me.lbDescuento.BackColor = System.Drawing.Color.White
        Me.lbDescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescuento.ForeColor = System.Drawing.Color.Navy
        Me.lbDescuento.Location = New System.Drawing.Point(6, 288)
        Me.lbDescuento.Name = "lbDescuento"
        Me.lbDescuento.Size = New System.Drawing.Size(256, 24)
        Me.lbDescuento.TabIndex = 97
        Me.lbDescuento.Text = "DESCUENTO: 00,00"
        '
        'cmbSerie
        '
        Me.cmbSerie.BackColor = System.Drawing.SystemColors.Info
        Me.cmbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSerie.DropDownWidth = 280
        Me.cmbSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSerie.Items.AddRange(New Object() {"T", "R"})
        Me.cmbSerie.Location = New System.Drawing.Point(81, 6)
        Me.cmbSerie.Name = "cmbSerie"
        Me.cmbSerie.Size = New System.Drawing.Size(39, 24)
        Me.cmbSerie.TabIndex = 0
        '
        'cmbAño
        '
        Me.cmbAño.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmbAño.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAño.DropDownWidth = 280
        Me.cmbAño.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAño.Location = New System.Drawing.Point(123, 6)
        Me.cmbAño.Name = "cmbAño"
        Me.cmbAño.Size = New System.Drawing.Size(48, 24)
        Me.cmbAño.TabIndex = 1
        '
        'cmbTerminal
        '
        Me.cmbTerminal.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTerminal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTerminal.DropDownWidth = 280
        Me.cmbTerminal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTerminal.Location = New System.Drawing.Point(174, 6)
        Me.cmbTerminal.Name = "cmbTerminal"
        Me.cmbTerminal.Size = New System.Drawing.Size(48, 24)
        Me.cmbTerminal.TabIndex = 2
        '
        'opVale
        '
        Me.opVale.BackColor = System.Drawing.Color.DarkGreen
        Me.opVale.Checked = True
        Me.opVale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opVale.ForeColor = System.Drawing.Color.White
        Me.opVale.Location = New System.Drawing.Point(807, 255)
        Me.opVale.Name = "opVale"
        Me.opVale.Size = New System.Drawing.Size(147, 54)
        Me.opVale.TabIndex = 135
        Me.opVale.TabStop = True
        Me.opVale.Text = "VALE DE  COMPRA"
        Me.opVale.UseVisualStyleBackColor = False
        '
        'opCambio
        '
        Me.opCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCambio.ForeColor = System.Drawing.Color.White
        Me.opCambio.Location = New System.Drawing.Point(807, 198)
        Me.opCambio.Name = "opCambio"
        Me.opCambio.Size = New System.Drawing.Size(147, 54)
        Me.opCambio.TabIndex = 134
        Me.opCambio.Text = "CAMBIO"
        '
        'opDevolucion
        '
        Me.opDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opDevolucion.ForeColor = System.Drawing.Color.White
        Me.opDevolucion.Location = New System.Drawing.Point(807, 141)
        Me.opDevolucion.Name = "opDevolucion"
        Me.opDevolucion.Size = New System.Drawing.Size(147, 54)
        Me.opDevolucion.TabIndex = 133
        Me.opDevolucion.Text = "DEVOLUCIÓN EN METÁLICO"
        '
        'frmDevolucion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(954, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnBuscarTicket)
        Me.Controls.Add(Me.opVale)
        Me.Controls.Add(Me.txtNTicket)
        Me.Controls.Add(Me.opCambio)
        Me.Controls.Add(Me.opDevolucion)
        Me.Controls.Add(Me.cmbTerminal)
        Me.Controls.Add(Me.cmbAño)
        Me.Controls.Add(Me.cmbSerie)
        Me.Controls.Add(Me.btnModificarDto)
        Me.Controls.Add(Me.lbDescuento)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.lbVenta1)
        Me.Controls.Add(Me.lbVenta)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnQuitaTodo)
        Me.Controls.Add(Me.btnQuita1)
        Me.Controls.Add(Me.btnPasa1)
        Me.Controls.Add(Me.btnPasaTodo)
        Me.Controls.Add(Me.lbNDevolucion)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstDevolucion)
        Me.Controls.Add(Me.lstTicket)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDevolucion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DEVOLUCION"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelTalla.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
