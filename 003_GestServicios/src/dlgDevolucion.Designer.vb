<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDevolucion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbNFactura = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbNVto = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbImporte = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtFechaDevolucion = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtGasto = New System.Windows.Forms.TextBox
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nº Factura:"
        '
        'lbNFactura
        '
        Me.lbNFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFactura.Location = New System.Drawing.Point(120, 12)
        Me.lbNFactura.Name = "lbNFactura"
        Me.lbNFactura.Size = New System.Drawing.Size(120, 21)
        Me.lbNFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Nº Vencimiento:"
        '
        'lbNVto
        '
        Me.lbNVto.BackColor = System.Drawing.SystemColors.Info
        Me.lbNVto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNVto.Location = New System.Drawing.Point(120, 39)
        Me.lbNVto.Name = "lbNVto"
        Me.lbNVto.Size = New System.Drawing.Size(120, 21)
        Me.lbNVto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Importe:"
        '
        'lbImporte
        '
        Me.lbImporte.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporte.Location = New System.Drawing.Point(120, 66)
        Me.lbImporte.Name = "lbImporte"
        Me.lbImporte.Size = New System.Drawing.Size(120, 21)
        Me.lbImporte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "F. Devolución:"
        '
        'dtFechaDevolucion
        '
        Me.dtFechaDevolucion.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFechaDevolucion.Location = New System.Drawing.Point(120, 93)
        Me.dtFechaDevolucion.Name = "dtFechaDevolucion"
        Me.dtFechaDevolucion.Size = New System.Drawing.Size(120, 20)
        Me.dtFechaDevolucion.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Gastos:"
        '
        'txtGasto
        '
        Me.txtGasto.Location = New System.Drawing.Point(120, 120)
        Me.txtGasto.Name = "txtGasto"
        Me.txtGasto.Size = New System.Drawing.Size(120, 20)
        Me.txtGasto.TabIndex = 1
        Me.txtGasto.Text = "0"
        Me.txtGasto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(64, 156)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(155, 156)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        '
        'dlgDevolucion
        '
        Me.AcceptButton = Me.btnAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(254, 195)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbNFactura)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbNVto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbImporte)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtFechaDevolucion)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtGasto)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgDevolucion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Devolución de Vencimiento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbNFactura As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbNVto As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbImporte As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtFechaDevolucion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGasto As System.Windows.Forms.TextBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
