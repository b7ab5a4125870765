Partial Class dlgVerEntregas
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
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbTotalCobrado As System.Windows.Forms.Label
    Friend WithEvents lbTotalPendiente As System.Windows.Forms.Label
    Friend WithEvents lbTotalTicket As System.Windows.Forms.Label
    Friend WithEvents btnDesaparcar As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(dlgVerEntregas))
        Me.Tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.lbTotalCobrado = New System.Windows.Forms.Label
        Me.lbTotalPendiente = New System.Windows.Forms.Label
        Me.lbTotalTicket = New System.Windows.Forms.Label
        Me.btnDesaparcar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader2})
        Me.Tabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.ForeColor = System.Drawing.Color.Navy
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(12, 57)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(396, 282)
        Me.Tabla.TabIndex = 0
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 34
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Fecha"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Cantidad"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Pago"
        Me.ColumnHeader2.Width = 140
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(273, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(147, 45)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "&CANCELAR"
        '
        'lbTotalCobrado
        '
        Me.lbTotalCobrado.BackColor = System.Drawing.Color.White
        Me.lbTotalCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCobrado.ForeColor = System.Drawing.Color.Navy
        Me.lbTotalCobrado.Location = New System.Drawing.Point(9, 378)
        Me.lbTotalCobrado.Name = "lbTotalCobrado"
        Me.lbTotalCobrado.Size = New System.Drawing.Size(402, 24)
        Me.lbTotalCobrado.TabIndex = 99
        '
        'lbTotalPendiente
        '
        Me.lbTotalPendiente.BackColor = System.Drawing.Color.White
        Me.lbTotalPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPendiente.ForeColor = System.Drawing.Color.Navy
        Me.lbTotalPendiente.Location = New System.Drawing.Point(9, 348)
        Me.lbTotalPendiente.Name = "lbTotalPendiente"
        Me.lbTotalPendiente.Size = New System.Drawing.Size(402, 24)
        Me.lbTotalPendiente.TabIndex = 100
        '
        'lbTotalTicket
        '
        Me.lbTotalTicket.BackColor = System.Drawing.Color.White
        Me.lbTotalTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalTicket.ForeColor = System.Drawing.Color.Navy
        Me.lbTotalTicket.Location = New System.Drawing.Point(9, 408)
        Me.lbTotalTicket.Name = "lbTotalTicket"
        Me.lbTotalTicket.Size = New System.Drawing.Size(402, 24)
        Me.lbTotalTicket.TabIndex = 98
        '
        'btnDesaparcar
        '
        Me.btnDesaparcar.BackColor = System.Drawing.Color.White
        Me.btnDesaparcar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesaparcar.ForeColor = System.Drawing.Color.Navy
        Me.btnDesaparcar.Image = CType(resources.GetObject("btnDesaparcar.Image"), System.Drawing.Image)
        Me.btnDesaparcar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesaparcar.Location = New System.Drawing.Point(111, 3)
        Me.btnDesaparcar.Name = "btnDesaparcar"
        Me.btnDesaparcar.Size = New System.Drawing.Size(156, 45)
        Me.btnDesaparcar.TabIndex = 101
        Me.btnDesaparcar.Text = "IMPRIMIR TICKET"
        Me.btnDesaparcar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgVerEntregas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(432, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDesaparcar)
        Me.Controls.Add(Me.lbTotalPendiente)
        Me.Controls.Add(Me.lbTotalCobrado)
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.lbTotalTicket)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgVerEntregas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimientos"
        Me.ResumeLayout(False)

    End Sub

End Class
