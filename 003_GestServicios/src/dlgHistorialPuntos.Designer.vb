<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgHistorialPuntos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lstHistorial As System.Windows.Forms.ListView
    Friend WithEvents cNTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPuntos As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbPuntos As System.Windows.Forms.Label
    Friend WithEvents btnCerrar As System.Windows.Forms.Button

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstHistorial = New System.Windows.Forms.ListView
        Me.cNTicket = New System.Windows.Forms.ColumnHeader
        Me.cFecha = New System.Windows.Forms.ColumnHeader
        Me.cTotal = New System.Windows.Forms.ColumnHeader
        Me.cPuntos = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbPuntos = New System.Windows.Forms.Label
        Me.btnCerrar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 312)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "PUNTOS:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPuntos
        '
        Me.lbPuntos.BackColor = System.Drawing.SystemColors.Info
        Me.lbPuntos.ForeColor = System.Drawing.Color.Navy
        Me.lbPuntos.Location = New System.Drawing.Point(168, 312)
        Me.lbPuntos.Name = "lbPuntos"
        Me.lbPuntos.Size = New System.Drawing.Size(100, 24)
        Me.lbPuntos.TabIndex = 3
        Me.lbPuntos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstHistorial
        '
        Me.lstHistorial.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNTicket, Me.cFecha, Me.cTotal, Me.cPuntos})
        Me.lstHistorial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHistorial.ForeColor = System.Drawing.Color.Navy
        Me.lstHistorial.FullRowSelect = True
        Me.lstHistorial.GridLines = True
        Me.lstHistorial.HideSelection = False
        Me.lstHistorial.Location = New System.Drawing.Point(12, 12)
        Me.lstHistorial.MultiSelect = False
        Me.lstHistorial.Name = "lstHistorial"
        Me.lstHistorial.Size = New System.Drawing.Size(456, 290)
        Me.lstHistorial.TabIndex = 1
        Me.lstHistorial.UseCompatibleStateImageBehavior = False
        Me.lstHistorial.View = System.Windows.Forms.View.Details
        '
        'cNTicket
        '
        Me.cNTicket.Text = "Ticket"
        Me.cNTicket.Width = 130
        '
        'cFecha
        '
        Me.cFecha.Text = "Fecha"
        Me.cFecha.Width = 130
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 90
        '
        'cPuntos
        '
        Me.cPuntos.Text = "Puntos"
        Me.cPuntos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPuntos.Width = 80
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.White
        Me.btnCerrar.ForeColor = System.Drawing.Color.Navy
        Me.btnCerrar.Location = New System.Drawing.Point(339, 308)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(123, 60)
        Me.btnCerrar.TabIndex = 10
        Me.btnCerrar.Text = "CERRAR"
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'dlgHistorialPuntos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(480, 380)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.lbPuntos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstHistorial)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgHistorialPuntos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HISTORIAL DE PUNTOS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
