<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImpCierre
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
    Friend WithEvents btnTicket As System.Windows.Forms.Button
    Friend WithEvents btnA4 As System.Windows.Forms.Button

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnTicket = New System.Windows.Forms.Button
        Me.btnA4 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnTicket
        '
        Me.btnTicket.BackColor = System.Drawing.Color.White
        Me.btnTicket.ForeColor = System.Drawing.Color.Navy
        Me.btnTicket.Location = New System.Drawing.Point(18, 18)
        Me.btnTicket.Name = "btnTicket"
        Me.btnTicket.Size = New System.Drawing.Size(140, 72)
        Me.btnTicket.TabIndex = 0
        Me.btnTicket.Text = "TICKET"
        Me.btnTicket.UseVisualStyleBackColor = False
        '
        'btnA4
        '
        Me.btnA4.BackColor = System.Drawing.Color.White
        Me.btnA4.ForeColor = System.Drawing.Color.Navy
        Me.btnA4.Location = New System.Drawing.Point(170, 18)
        Me.btnA4.Name = "btnA4"
        Me.btnA4.Size = New System.Drawing.Size(140, 72)
        Me.btnA4.TabIndex = 1
        Me.btnA4.Text = "FOLIO A4"
        Me.btnA4.UseVisualStyleBackColor = False
        '
        'dlgImpCierre
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(328, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnA4)
        Me.Controls.Add(Me.btnTicket)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgImpCierre"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IMPRESIÓN DEL CIERRE"
        Me.ResumeLayout(False)

    End Sub
End Class
