<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAparcados
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components) Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAparcados))
        Me.lstImporte = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.lstConcepto = New System.Windows.Forms.ColumnHeader()
        Me.lstPrecio = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.lbVenta1 = New System.Windows.Forms.Label()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDesaparcar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstTicket = New System.Windows.Forms.ListView()
        Me.lstCantidad = New System.Windows.Forms.ColumnHeader()
        Me.cCodPrecio = New System.Windows.Forms.ColumnHeader()
        Me.cImpuestos = New System.Windows.Forms.ColumnHeader()
        Me.cRecargoVenta = New System.Windows.Forms.ColumnHeader()
        Me.lblTicket = New System.Windows.Forms.Label()
        Me.lblVendedor = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lstImporte
        '
        Me.lstImporte.Text = "Importe"
        Me.lstImporte.Width = 64
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Cod. Articulo"
        Me.ColumnHeader5.Width = 0
        '
        'lstConcepto
        '
        Me.lstConcepto.Text = "Concepto"
        Me.lstConcepto.Width = 208
        '
        'lstPrecio
        '
        Me.lstPrecio.Text = "Precio"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Nº Almacen"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nº Ticket"
        Me.ColumnHeader2.Width = 202
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.Tabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.ForeColor = System.Drawing.Color.Navy
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(5, 69)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(262, 368)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 34
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "NCliente"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "NTratamiento"
        Me.ColumnHeader4.Width = 0
        '
        'lbVenta1
        '
        Me.lbVenta1.BackColor = System.Drawing.Color.White
        Me.lbVenta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVenta1.ForeColor = System.Drawing.Color.Navy
        Me.lbVenta1.Location = New System.Drawing.Point(294, 414)
        Me.lbVenta1.Name = "lbVenta1"
        Me.lbVenta1.Size = New System.Drawing.Size(402, 24)
        Me.lbVenta1.TabIndex = 98
        Me.lbVenta1.Text = "TOTAL TICKET: 00,00"
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(552, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(147, 45)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "&CANCELAR"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(5, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(243, 16)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "TICKETS APARCADOS"
        '
        'btnDesaparcar
        '
        Me.btnDesaparcar.BackColor = System.Drawing.Color.White
        Me.btnDesaparcar.Enabled = False
        Me.btnDesaparcar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesaparcar.ForeColor = System.Drawing.Color.Navy
        Me.btnDesaparcar.Image = CType(resources.GetObject("btnDesaparcar.Image"), System.Drawing.Image)
        Me.btnDesaparcar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesaparcar.Location = New System.Drawing.Point(393, 3)
        Me.btnDesaparcar.Name = "btnDesaparcar"
        Me.btnDesaparcar.Size = New System.Drawing.Size(156, 45)
        Me.btnDesaparcar.TabIndex = 2
        Me.btnDesaparcar.Text = "&DESAPARCAR (F3)"
        Me.btnDesaparcar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDesaparcar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 16)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "VENDEDOR"
        '
        'lstTicket
        '
        Me.lstTicket.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstCantidad, Me.lstConcepto, Me.lstPrecio, Me.lstImporte, Me.ColumnHeader5, Me.ColumnHeader6, Me.cCodPrecio, Me.cImpuestos, Me.cRecargoVenta})
        Me.lstTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTicket.ForeColor = System.Drawing.Color.Navy
        Me.lstTicket.FullRowSelect = True
        Me.lstTicket.GridLines = True
        Me.lstTicket.HideSelection = False
        Me.lstTicket.Location = New System.Drawing.Point(294, 69)
        Me.lstTicket.Name = "lstTicket"
        Me.lstTicket.Size = New System.Drawing.Size(405, 339)
        Me.lstTicket.TabIndex = 1
        Me.lstTicket.UseCompatibleStateImageBehavior = False
        Me.lstTicket.View = System.Windows.Forms.View.Details
        '
        'lstCantidad
        '
        Me.lstCantidad.Text = "Cant."
        Me.lstCantidad.Width = 48
        '
        'cCodPrecio
        '
        Me.cCodPrecio.Text = "CodPrecio"
        Me.cCodPrecio.Width = 0
        '
        'cImpuestos
        '
        Me.cImpuestos.Text = "Impuestos"
        Me.cImpuestos.Width = 0
        '
        'cRecargoVenta
        '
        Me.cRecargoVenta.Text = "Recargo Venta"
        Me.cRecargoVenta.Width = 0
        '
        'lblTicket
        '
        Me.lblTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket.ForeColor = System.Drawing.Color.White
        Me.lblTicket.Location = New System.Drawing.Point(294, 51)
        Me.lblTicket.Name = "lblTicket"
        Me.lblTicket.Size = New System.Drawing.Size(243, 16)
        Me.lblTicket.TabIndex = 97
        Me.lblTicket.Text = "TICKET:"
        '
        'lblVendedor
        '
        Me.lblVendedor.BackColor = System.Drawing.Color.White
        Me.lblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVendedor.ForeColor = System.Drawing.Color.Navy
        Me.lblVendedor.Location = New System.Drawing.Point(6, 21)
        Me.lblVendedor.Name = "lblVendedor"
        Me.lblVendedor.Size = New System.Drawing.Size(336, 24)
        Me.lblVendedor.TabIndex = 99
        '
        'dlgAparcados
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(706, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblVendedor)
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.lbVenta1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnDesaparcar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstTicket)
        Me.Controls.Add(Me.lblTicket)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgAparcados"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tickets Aparcados"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstConcepto As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbVenta1 As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstTicket As System.Windows.Forms.ListView
    Friend WithEvents lstCantidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTicket As System.Windows.Forms.Label
    Friend WithEvents btnDesaparcar As System.Windows.Forms.Button
    Friend WithEvents lblVendedor As System.Windows.Forms.Label
    Friend WithEvents cCodPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents cImpuestos As System.Windows.Forms.ColumnHeader
    Friend WithEvents cRecargoVenta As System.Windows.Forms.ColumnHeader
End Class
