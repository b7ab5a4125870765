<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoImpresionListado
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoImpresionListado))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.rbFacturas = New System.Windows.Forms.RadioButton
        Me.rbListadoClientesBase = New System.Windows.Forms.RadioButton
        Me.rbListadoIvaClientes = New System.Windows.Forms.RadioButton
        Me.rbDesgloseIva = New System.Windows.Forms.RadioButton
        Me.rbFacturasIva = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(256, 69)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 188
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(256, 102)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 189
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbFacturas
        '
        Me.rbFacturas.AutoSize = True
        Me.rbFacturas.Checked = True
        Me.rbFacturas.Location = New System.Drawing.Point(12, 12)
        Me.rbFacturas.Name = "rbFacturas"
        Me.rbFacturas.Size = New System.Drawing.Size(117, 17)
        Me.rbFacturas.TabIndex = 186
        Me.rbFacturas.TabStop = True
        Me.rbFacturas.Text = "Listado Facturas"
        Me.rbFacturas.UseVisualStyleBackColor = True
        '
        'rbListadoClientesBase
        '
        Me.rbListadoClientesBase.AutoSize = True
        Me.rbListadoClientesBase.Location = New System.Drawing.Point(12, 88)
        Me.rbListadoClientesBase.Name = "rbListadoClientesBase"
        Me.rbListadoClientesBase.Size = New System.Drawing.Size(184, 17)
        Me.rbListadoClientesBase.TabIndex = 190
        Me.rbListadoClientesBase.Text = "Listado Bases Imp. Clientes"
        Me.rbListadoClientesBase.UseVisualStyleBackColor = True
        '
        'rbListadoIvaClientes
        '
        Me.rbListadoIvaClientes.AutoSize = True
        Me.rbListadoIvaClientes.Location = New System.Drawing.Point(12, 111)
        Me.rbListadoIvaClientes.Name = "rbListadoIvaClientes"
        Me.rbListadoIvaClientes.Size = New System.Drawing.Size(140, 17)
        Me.rbListadoIvaClientes.TabIndex = 191
        Me.rbListadoIvaClientes.Text = "Listado IVA Clientes"
        Me.rbListadoIvaClientes.UseVisualStyleBackColor = True
        '
        'rbDesgloseIva
        '
        Me.rbDesgloseIva.AutoSize = True
        Me.rbDesgloseIva.Location = New System.Drawing.Point(12, 63)
        Me.rbDesgloseIva.Name = "rbDesgloseIva"
        Me.rbDesgloseIva.Size = New System.Drawing.Size(196, 17)
        Me.rbDesgloseIva.TabIndex = 192
        Me.rbDesgloseIva.Text = "Listado Facturas Desglose Iva"
        Me.rbDesgloseIva.UseVisualStyleBackColor = True
        '
        'rbFacturasIva
        '
        Me.rbFacturasIva.AutoSize = True
        Me.rbFacturasIva.Location = New System.Drawing.Point(12, 37)
        Me.rbFacturasIva.Name = "rbFacturasIva"
        Me.rbFacturasIva.Size = New System.Drawing.Size(164, 17)
        Me.rbFacturasIva.TabIndex = 193
        Me.rbFacturasIva.Text = "Listado Facturas con Iva"
        Me.rbFacturasIva.UseVisualStyleBackColor = True
        '
        'dlgTipoImpresionListado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(353, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbFacturasIva)
        Me.Controls.Add(Me.rbDesgloseIva)
        Me.Controls.Add(Me.rbListadoIvaClientes)
        Me.Controls.Add(Me.rbListadoClientesBase)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.rbFacturas)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgTipoImpresionListado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo Impresion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbFacturas As System.Windows.Forms.RadioButton
    Friend WithEvents rbListadoClientesBase As System.Windows.Forms.RadioButton
    Friend WithEvents rbListadoIvaClientes As System.Windows.Forms.RadioButton
    Friend WithEvents rbDesgloseIva As System.Windows.Forms.RadioButton
    Friend WithEvents rbFacturasIva As System.Windows.Forms.RadioButton
End Class
