<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCobrarVencimientoFacturaRecibida
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtFechaVto = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbImporteVto = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbTipo = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtFechaCobro = New System.Windows.Forms.DateTimePicker
        Me.opPagoTotal = New System.Windows.Forms.RadioButton
        Me.opPagoParcial = New System.Windows.Forms.RadioButton
        Me.txtCantidad = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDocumento = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbEntidad = New System.Windows.Forms.ComboBox
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fecha vencimiento :"
        '
        'dtFechaVto
        '
        Me.dtFechaVto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaVto.Location = New System.Drawing.Point(148, 12)
        Me.dtFechaVto.Name = "dtFechaVto"
        Me.dtFechaVto.Size = New System.Drawing.Size(110, 21)
        Me.dtFechaVto.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Importe :"
        '
        'lbImporteVto
        '
        Me.lbImporteVto.Location = New System.Drawing.Point(148, 42)
        Me.lbImporteVto.Name = "lbImporteVto"
        Me.lbImporteVto.Size = New System.Drawing.Size(110, 15)
        Me.lbImporteVto.TabIndex = 3
        Me.lbImporteVto.Text = "0,00"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Clase :"
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Items.AddRange(New Object() {"Talón", "Pagaré", "Remesa", "Contado", "Transferencia", "Tarjeta"})
        Me.cmbTipo.Location = New System.Drawing.Point(148, 66)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(150, 21)
        Me.cmbTipo.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Fecha de pago :"
        '
        'dtFechaCobro
        '
        Me.dtFechaCobro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCobro.Location = New System.Drawing.Point(148, 93)
        Me.dtFechaCobro.Name = "dtFechaCobro"
        Me.dtFechaCobro.ShowCheckBox = True
        Me.dtFechaCobro.Size = New System.Drawing.Size(130, 21)
        Me.dtFechaCobro.TabIndex = 7
        '
        'opPagoTotal
        '
        Me.opPagoTotal.Location = New System.Drawing.Point(148, 120)
        Me.opPagoTotal.Name = "opPagoTotal"
        Me.opPagoTotal.Size = New System.Drawing.Size(110, 21)
        Me.opPagoTotal.TabIndex = 8
        Me.opPagoTotal.Text = "Pago total"
        '
        'opPagoParcial
        '
        Me.opPagoParcial.Location = New System.Drawing.Point(148, 144)
        Me.opPagoParcial.Name = "opPagoParcial"
        Me.opPagoParcial.Size = New System.Drawing.Size(110, 21)
        Me.opPagoParcial.TabIndex = 9
        Me.opPagoParcial.Text = "Pago parcial"
        '
        'txtCantidad
        '
        Me.txtCantidad.Location = New System.Drawing.Point(264, 144)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(90, 21)
        Me.txtCantidad.TabIndex = 10
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Documento :"
        '
        'txtDocumento
        '
        Me.txtDocumento.Location = New System.Drawing.Point(148, 171)
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(206, 21)
        Me.txtDocumento.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 15)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Cuenta de pago :"
        '
        'cbEntidad
        '
        Me.cbEntidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEntidad.Location = New System.Drawing.Point(148, 198)
        Me.cbEntidad.Name = "cbEntidad"
        Me.cbEntidad.Size = New System.Drawing.Size(206, 21)
        Me.cbEntidad.TabIndex = 14
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(269, 235)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 15
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(178, 235)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 16
        Me.btnCancelar.Text = "Cancelar"
        '
        'dlgCobrarVencimientoFacturaRecibida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 276)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtFechaVto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbImporteVto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbTipo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtFechaCobro)
        Me.Controls.Add(Me.opPagoTotal)
        Me.Controls.Add(Me.opPagoParcial)
        Me.Controls.Add(Me.txtCantidad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDocumento)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbEntidad)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgCobrarVencimientoFacturaRecibida"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pago de vencimiento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFechaVto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbImporteVto As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtFechaCobro As System.Windows.Forms.DateTimePicker
    Friend WithEvents opPagoTotal As System.Windows.Forms.RadioButton
    Friend WithEvents opPagoParcial As System.Windows.Forms.RadioButton
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDocumento As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbEntidad As System.Windows.Forms.ComboBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
