<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCambioFechasFactProveedor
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
        Me.chFechaContabilidad = New System.Windows.Forms.CheckBox
        Me.dtFechaContabilidad = New System.Windows.Forms.DateTimePicker
        Me.chFechaFactura = New System.Windows.Forms.CheckBox
        Me.dtFechaFactura = New System.Windows.Forms.DateTimePicker
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chFechaContabilidad
        '
        Me.chFechaContabilidad.Location = New System.Drawing.Point(12, 15)
        Me.chFechaContabilidad.Name = "chFechaContabilidad"
        Me.chFechaContabilidad.Size = New System.Drawing.Size(155, 21)
        Me.chFechaContabilidad.TabIndex = 0
        Me.chFechaContabilidad.Text = "Fecha contable :"
        '
        'dtFechaContabilidad
        '
        Me.dtFechaContabilidad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaContabilidad.Location = New System.Drawing.Point(173, 15)
        Me.dtFechaContabilidad.Name = "dtFechaContabilidad"
        Me.dtFechaContabilidad.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaContabilidad.TabIndex = 1
        '
        'chFechaFactura
        '
        Me.chFechaFactura.Location = New System.Drawing.Point(12, 45)
        Me.chFechaFactura.Name = "chFechaFactura"
        Me.chFechaFactura.Size = New System.Drawing.Size(155, 21)
        Me.chFechaFactura.TabIndex = 2
        Me.chFechaFactura.Text = "Fecha de factura :"
        '
        'dtFechaFactura
        '
        Me.dtFechaFactura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFactura.Location = New System.Drawing.Point(173, 45)
        Me.dtFechaFactura.Name = "dtFechaFactura"
        Me.dtFechaFactura.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFactura.TabIndex = 3
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(188, 80)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(97, 80)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "Cancelar"
        '
        'dlgCambioFechasFactProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 121)
        Me.ControlBox = False
        Me.Controls.Add(Me.chFechaContabilidad)
        Me.Controls.Add(Me.dtFechaContabilidad)
        Me.Controls.Add(Me.chFechaFactura)
        Me.Controls.Add(Me.dtFechaFactura)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgCambioFechasFactProveedor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambio de fechas de facturas"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chFechaContabilidad As System.Windows.Forms.CheckBox
    Friend WithEvents dtFechaContabilidad As System.Windows.Forms.DateTimePicker
    Friend WithEvents chFechaFactura As System.Windows.Forms.CheckBox
    Friend WithEvents dtFechaFactura As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
