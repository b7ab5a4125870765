<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTickets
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTickets))
        Me.lstTicket = New System.Windows.Forms.ListView
        Me.lstCantidad = New System.Windows.Forms.ColumnHeader
        Me.lstConcepto = New System.Windows.Forms.ColumnHeader
        Me.lstPrecio = New System.Windows.Forms.ColumnHeader
        Me.lstImporte = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.cGrupoTallas = New System.Windows.Forms.ColumnHeader
        Me.cTalla = New System.Windows.Forms.ColumnHeader
        Me.cCodEnvase = New System.Windows.Forms.ColumnHeader
        Me.Tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.cmbVendedores = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.lbVenta1 = New System.Windows.Forms.Label
        Me.btnAnular = New System.Windows.Forms.Button
        Me.Impresoras = New System.Windows.Forms.PrintDialog
        Me.ckDetallado = New System.Windows.Forms.CheckBox
        Me.btnModificar = New System.Windows.Forms.Button
        Me.lbDescuento = New System.Windows.Forms.Label
        Me.txtNTicket = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnListado = New System.Windows.Forms.Button
        Me.dpFecha = New System.Windows.Forms.DateTimePicker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstTicket
        '
        Me.lstTicket.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstCantidad, Me.lstConcepto, Me.lstPrecio, Me.lstImporte, Me.ColumnHeader5, Me.ColumnHeader6, Me.cGrupoTallas, Me.cTalla, Me.cCodEnvase})
        Me.lstTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTicket.ForeColor = System.Drawing.Color.Navy
        Me.lstTicket.FullRowSelect = True
        Me.lstTicket.GridLines = True
        Me.lstTicket.HideSelection = False
        Me.lstTicket.Location = New System.Drawing.Point(381, 111)
        Me.lstTicket.Name = "lstTicket"
        Me.lstTicket.Size = New System.Drawing.Size(486, 291)
        Me.lstTicket.TabIndex = 2
        Me.lstTicket.UseCompatibleStateImageBehavior = False
        Me.lstTicket.View = System.Windows.Forms.View.Details
        '
        'lstCantidad
        '
        Me.lstCantidad.Text = "Cant."
        Me.lstCantidad.Width = 59
        '
        'lstConcepto
        '
        Me.lstConcepto.Text = "Concepto"
        Me.lstConcepto.Width = 246
        '
        'lstPrecio
        '
        Me.lstPrecio.Text = "Precio"
        Me.lstPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lstPrecio.Width = 78
        '
        'lstImporte
        '
        Me.lstImporte.Text = "Importe"
        Me.lstImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lstImporte.Width = 74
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
        'cGrupoTallas
        '
        Me.cGrupoTallas.Text = "Grupo Tallas"
        Me.cGrupoTallas.Width = 0
        '
        'cTalla
        '
        Me.cTalla.Text = "cTalla"
        Me.cTalla.Width = 0
        '
        'cCodEnvase
        '
        Me.cCodEnvase.Text = "Envase"
        Me.cCodEnvase.Width = 0
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.Tabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.ForeColor = System.Drawing.Color.Navy
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(6, 111)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(360, 354)
        Me.Tabla.TabIndex = 1
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Hora"
        Me.ColumnHeader1.Width = 65
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nº Ticket"
        Me.ColumnHeader2.Width = 164
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Importe"
        Me.ColumnHeader3.Width = 101
        '
        'cmbVendedores
        '
        Me.cmbVendedores.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVendedores.Location = New System.Drawing.Point(9, 24)
        Me.cmbVendedores.Name = "cmbVendedores"
        Me.cmbVendedores.Size = New System.Drawing.Size(360, 24)
        Me.cmbVendedores.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 16)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "VENDEDOR (F2)"
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.White
        Me.btnImprimir.Enabled = False
        Me.btnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.Navy
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimir.Location = New System.Drawing.Point(489, 6)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(144, 45)
        Me.btnImprimir.TabIndex = 3
        Me.btnImprimir.Text = "I&MP. TICKET (F3)"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(9, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(243, 16)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "TICKETS DIARIOS"
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(762, 6)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(102, 45)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "&CERRAR"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'lbVenta1
        '
        Me.lbVenta1.BackColor = System.Drawing.Color.White
        Me.lbVenta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVenta1.ForeColor = System.Drawing.Color.Navy
        Me.lbVenta1.Location = New System.Drawing.Point(381, 441)
        Me.lbVenta1.Name = "lbVenta1"
        Me.lbVenta1.Size = New System.Drawing.Size(375, 24)
        Me.lbVenta1.TabIndex = 89
        Me.lbVenta1.Text = "TOTAL TICKET: 00,00"
        '
        'btnAnular
        '
        Me.btnAnular.BackColor = System.Drawing.Color.White
        Me.btnAnular.Enabled = False
        Me.btnAnular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnular.ForeColor = System.Drawing.Color.Navy
        Me.btnAnular.Image = CType(resources.GetObject("btnAnular.Image"), System.Drawing.Image)
        Me.btnAnular.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnular.Location = New System.Drawing.Point(636, 6)
        Me.btnAnular.Name = "btnAnular"
        Me.btnAnular.Size = New System.Drawing.Size(123, 45)
        Me.btnAnular.TabIndex = 4
        Me.btnAnular.Text = "&ANULAR (F5)"
        Me.btnAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnular.UseVisualStyleBackColor = False
        '
        'ckDetallado
        '
        Me.ckDetallado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDetallado.ForeColor = System.Drawing.Color.White
        Me.ckDetallado.Location = New System.Drawing.Point(381, 57)
        Me.ckDetallado.Name = "ckDetallado"
        Me.ckDetallado.Size = New System.Drawing.Size(162, 24)
        Me.ckDetallado.TabIndex = 90
        Me.ckDetallado.Text = "IMP. DETALLE IVA"
        '
        'btnModificar
        '
        Me.btnModificar.BackColor = System.Drawing.Color.White
        Me.btnModificar.Enabled = False
        Me.btnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.ForeColor = System.Drawing.Color.Navy
        Me.btnModificar.Location = New System.Drawing.Point(762, 411)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(103, 54)
        Me.btnModificar.TabIndex = 98
        Me.btnModificar.Text = "&MODIFICAR DTO. O PRECIO"
        Me.btnModificar.UseVisualStyleBackColor = False
        Me.btnModificar.Visible = False
        '
        'lbDescuento
        '
        Me.lbDescuento.BackColor = System.Drawing.Color.White
        Me.lbDescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescuento.ForeColor = System.Drawing.Color.Navy
        Me.lbDescuento.Location = New System.Drawing.Point(381, 411)
        Me.lbDescuento.Name = "lbDescuento"
        Me.lbDescuento.Size = New System.Drawing.Size(375, 24)
        Me.lbDescuento.TabIndex = 97
        Me.lbDescuento.Text = "DESCUENTO: 00,00"
        '
        'txtNTicket
        '
        Me.txtNTicket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTicket.Location = New System.Drawing.Point(468, 84)
        Me.txtNTicket.MaxLength = 13
        Me.txtNTicket.Name = "txtNTicket"
        Me.txtNTicket.Size = New System.Drawing.Size(123, 22)
        Me.txtNTicket.TabIndex = 99
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(384, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 16)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Nº TICKET:"
        '
        'btnListado
        '
        Me.btnListado.BackColor = System.Drawing.Color.White
        Me.btnListado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListado.ForeColor = System.Drawing.Color.Navy
        Me.btnListado.Image = CType(resources.GetObject("btnListado.Image"), System.Drawing.Image)
        Me.btnListado.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListado.Location = New System.Drawing.Point(267, 54)
        Me.btnListado.Name = "btnListado"
        Me.btnListado.Size = New System.Drawing.Size(102, 45)
        Me.btnListado.TabIndex = 101
        Me.btnListado.Text = "&LISTADO"
        Me.btnListado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnListado, "Listado de Tickets del Dia (Alt + L))")
        Me.btnListado.UseVisualStyleBackColor = False
        '
        'dpFecha
        '
        Me.dpFecha.CustomFormat = "dd/MM/yy"
        Me.dpFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFecha.Location = New System.Drawing.Point(147, 54)
        Me.dpFecha.Name = "dpFecha"
        Me.dpFecha.Size = New System.Drawing.Size(111, 22)
        Me.dpFecha.TabIndex = 102
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(9, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 16)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "TICKETS EN FECHA:"
        '
        'dlgTickets
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(873, 469)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dpFecha)
        Me.Controls.Add(Me.btnListado)
        Me.Controls.Add(Me.txtNTicket)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.lbDescuento)
        Me.Controls.Add(Me.ckDetallado)
        Me.Controls.Add(Me.btnAnular)
        Me.Controls.Add(Me.lbVenta1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbVendedores)
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.lstTicket)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgTickets"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TICKETS DIARIOS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstTicket As System.Windows.Forms.ListView
    Friend WithEvents lstCantidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstConcepto As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbVendedores As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents lbVenta1 As System.Windows.Forms.Label
    Friend WithEvents btnAnular As System.Windows.Forms.Button
    Friend WithEvents Impresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents ckDetallado As System.Windows.Forms.CheckBox
    Friend WithEvents cGrupoTallas As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTalla As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodEnvase As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnModificar As System.Windows.Forms.Button
    Friend WithEvents lbDescuento As System.Windows.Forms.Label
    Friend WithEvents txtNTicket As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnListado As System.Windows.Forms.Button
End Class
