<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgOpcionesImpresion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgOpcionesImpresion))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.chImprimirPrecio = New System.Windows.Forms.CheckBox
        Me.gbOpcionesPrecio = New System.Windows.Forms.GroupBox
        Me.chIvaIncluido = New System.Windows.Forms.CheckBox
        Me.txtPrecio = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label16 = New System.Windows.Forms.Label
        Me.rbPvpManual = New System.Windows.Forms.RadioButton
        Me.rbPvpRecomendado = New System.Windows.Forms.RadioButton
        Me.rbPvpVenta = New System.Windows.Forms.RadioButton
        Me.chImprimirCaracteristicas = New System.Windows.Forms.CheckBox
        Me.gbOpciones = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblNPresupuesto = New System.Windows.Forms.Label
        Me.chEnviarPresupuesto = New System.Windows.Forms.RadioButton
        Me.chGuardarDocCliente = New System.Windows.Forms.RadioButton
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.lblNombre = New System.Windows.Forms.Label
        Me.chEnviarEMail = New System.Windows.Forms.RadioButton
        Me.chImprimir = New System.Windows.Forms.RadioButton
        Me.txtCondiciones = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.gbOpcionesPrecio.SuspendLayout()
        Me.gbOpciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(503, 303)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(99, 27)
        Me.btnAceptar.TabIndex = 4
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
        Me.btnCancelar.Location = New System.Drawing.Point(394, 303)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(99, 27)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'chImprimirPrecio
        '
        Me.chImprimirPrecio.AutoSize = True
        Me.chImprimirPrecio.Location = New System.Drawing.Point(25, 12)
        Me.chImprimirPrecio.Name = "chImprimirPrecio"
        Me.chImprimirPrecio.Size = New System.Drawing.Size(94, 17)
        Me.chImprimirPrecio.TabIndex = 6
        Me.chImprimirPrecio.Text = "Imprimir Precio"
        Me.chImprimirPrecio.UseVisualStyleBackColor = True
        '
        'gbOpcionesPrecio
        '
        Me.gbOpcionesPrecio.Controls.Add(Me.chIvaIncluido)
        Me.gbOpcionesPrecio.Controls.Add(Me.txtPrecio)
        Me.gbOpcionesPrecio.Controls.Add(Me.Label16)
        Me.gbOpcionesPrecio.Controls.Add(Me.rbPvpManual)
        Me.gbOpcionesPrecio.Controls.Add(Me.rbPvpRecomendado)
        Me.gbOpcionesPrecio.Controls.Add(Me.rbPvpVenta)
        Me.gbOpcionesPrecio.Location = New System.Drawing.Point(125, 12)
        Me.gbOpcionesPrecio.Name = "gbOpcionesPrecio"
        Me.gbOpcionesPrecio.Size = New System.Drawing.Size(477, 68)
        Me.gbOpcionesPrecio.TabIndex = 7
        Me.gbOpcionesPrecio.TabStop = False
        Me.gbOpcionesPrecio.Text = "Seleccione Opción"
        '
        'chIvaIncluido
        '
        Me.chIvaIncluido.AutoSize = True
        Me.chIvaIncluido.Location = New System.Drawing.Point(7, 43)
        Me.chIvaIncluido.Name = "chIvaIncluido"
        Me.chIvaIncluido.Size = New System.Drawing.Size(142, 17)
        Me.chIvaIncluido.TabIndex = 132
        Me.chIvaIncluido.Text = "Precios con IVA Incluido"
        Me.chIvaIncluido.UseVisualStyleBackColor = True
        '
        'txtPrecio
        '
        Me.txtPrecio.Decimals = CType(4, Byte)
        Me.txtPrecio.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPrecio.Format = TextBoxConFormatoVB.tbFormats.HundredThousandsDec
        Me.txtPrecio.Location = New System.Drawing.Point(345, 17)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(96, 20)
        Me.txtPrecio.TabIndex = 227
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrecio.UserValues = Nothing
        Me.txtPrecio.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(447, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 16)
        Me.Label16.TabIndex = 228
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Visible = False
        '
        'rbPvpManual
        '
        Me.rbPvpManual.AutoSize = True
        Me.rbPvpManual.Location = New System.Drawing.Point(258, 20)
        Me.rbPvpManual.Name = "rbPvpManual"
        Me.rbPvpManual.Size = New System.Drawing.Size(81, 17)
        Me.rbPvpManual.TabIndex = 2
        Me.rbPvpManual.Text = "Indicar PVP"
        Me.rbPvpManual.UseVisualStyleBackColor = True
        '
        'rbPvpRecomendado
        '
        Me.rbPvpRecomendado.AutoSize = True
        Me.rbPvpRecomendado.Location = New System.Drawing.Point(124, 20)
        Me.rbPvpRecomendado.Name = "rbPvpRecomendado"
        Me.rbPvpRecomendado.Size = New System.Drawing.Size(119, 17)
        Me.rbPvpRecomendado.TabIndex = 1
        Me.rbPvpRecomendado.Text = "PVP Recomendado"
        Me.rbPvpRecomendado.UseVisualStyleBackColor = True
        '
        'rbPvpVenta
        '
        Me.rbPvpVenta.AutoSize = True
        Me.rbPvpVenta.Checked = True
        Me.rbPvpVenta.Location = New System.Drawing.Point(7, 20)
        Me.rbPvpVenta.Name = "rbPvpVenta"
        Me.rbPvpVenta.Size = New System.Drawing.Size(77, 17)
        Me.rbPvpVenta.TabIndex = 0
        Me.rbPvpVenta.TabStop = True
        Me.rbPvpVenta.Text = "PVP Venta"
        Me.rbPvpVenta.UseVisualStyleBackColor = True
        '
        'chImprimirCaracteristicas
        '
        Me.chImprimirCaracteristicas.AutoSize = True
        Me.chImprimirCaracteristicas.Location = New System.Drawing.Point(25, 86)
        Me.chImprimirCaracteristicas.Name = "chImprimirCaracteristicas"
        Me.chImprimirCaracteristicas.Size = New System.Drawing.Size(135, 17)
        Me.chImprimirCaracteristicas.TabIndex = 8
        Me.chImprimirCaracteristicas.Text = "Imprimir Características"
        Me.chImprimirCaracteristicas.UseVisualStyleBackColor = True
        '
        'gbOpciones
        '
        Me.gbOpciones.Controls.Add(Me.Button1)
        Me.gbOpciones.Controls.Add(Me.lblNPresupuesto)
        Me.gbOpciones.Controls.Add(Me.chEnviarPresupuesto)
        Me.gbOpciones.Controls.Add(Me.chGuardarDocCliente)
        Me.gbOpciones.Controls.Add(Me.btnBuscar)
        Me.gbOpciones.Controls.Add(Me.lblNombre)
        Me.gbOpciones.Controls.Add(Me.chEnviarEMail)
        Me.gbOpciones.Controls.Add(Me.chImprimir)
        Me.gbOpciones.Location = New System.Drawing.Point(12, 109)
        Me.gbOpciones.Name = "gbOpciones"
        Me.gbOpciones.Size = New System.Drawing.Size(590, 103)
        Me.gbOpciones.TabIndex = 11
        Me.gbOpciones.TabStop = False
        Me.gbOpciones.Text = "Opciones de Impresión/Envio"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(557, 76)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 114
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lblNPresupuesto
        '
        Me.lblNPresupuesto.BackColor = System.Drawing.SystemColors.Info
        Me.lblNPresupuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNPresupuesto.Location = New System.Drawing.Point(154, 76)
        Me.lblNPresupuesto.Name = "lblNPresupuesto"
        Me.lblNPresupuesto.Size = New System.Drawing.Size(400, 21)
        Me.lblNPresupuesto.TabIndex = 115
        Me.lblNPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chEnviarPresupuesto
        '
        Me.chEnviarPresupuesto.AutoSize = True
        Me.chEnviarPresupuesto.Location = New System.Drawing.Point(13, 76)
        Me.chEnviarPresupuesto.Name = "chEnviarPresupuesto"
        Me.chEnviarPresupuesto.Size = New System.Drawing.Size(135, 17)
        Me.chEnviarPresupuesto.TabIndex = 113
        Me.chEnviarPresupuesto.TabStop = True
        Me.chEnviarPresupuesto.Text = "Adjuntar a Presupuesto"
        Me.chEnviarPresupuesto.UseVisualStyleBackColor = True
        '
        'chGuardarDocCliente
        '
        Me.chGuardarDocCliente.AutoSize = True
        Me.chGuardarDocCliente.Location = New System.Drawing.Point(13, 55)
        Me.chGuardarDocCliente.Name = "chGuardarDocCliente"
        Me.chGuardarDocCliente.Size = New System.Drawing.Size(188, 17)
        Me.chGuardarDocCliente.TabIndex = 112
        Me.chGuardarDocCliente.TabStop = True
        Me.chGuardarDocCliente.Text = "Guardar en documentos de cliente"
        Me.chGuardarDocCliente.UseVisualStyleBackColor = True
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(557, 52)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 110
        Me.btnBuscar.TabStop = False
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(207, 53)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(347, 21)
        Me.lblNombre.TabIndex = 111
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chEnviarEMail
        '
        Me.chEnviarEMail.AutoSize = True
        Me.chEnviarEMail.Location = New System.Drawing.Point(13, 36)
        Me.chEnviarEMail.Name = "chEnviarEMail"
        Me.chEnviarEMail.Size = New System.Drawing.Size(161, 17)
        Me.chEnviarEMail.TabIndex = 14
        Me.chEnviarEMail.TabStop = True
        Me.chEnviarEMail.Text = "Enviar por correo electrónico"
        Me.chEnviarEMail.UseVisualStyleBackColor = True
        '
        'chImprimir
        '
        Me.chImprimir.AutoSize = True
        Me.chImprimir.Location = New System.Drawing.Point(13, 16)
        Me.chImprimir.Name = "chImprimir"
        Me.chImprimir.Size = New System.Drawing.Size(60, 17)
        Me.chImprimir.TabIndex = 13
        Me.chImprimir.TabStop = True
        Me.chImprimir.Text = "Imprimir"
        Me.chImprimir.UseVisualStyleBackColor = True
        '
        'txtCondiciones
        '
        Me.txtCondiciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondiciones.Location = New System.Drawing.Point(15, 239)
        Me.txtCondiciones.Multiline = True
        Me.txtCondiciones.Name = "txtCondiciones"
        Me.txtCondiciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCondiciones.Size = New System.Drawing.Size(587, 52)
        Me.txtCondiciones.TabIndex = 130
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 15)
        Me.Label6.TabIndex = 131
        Me.Label6.Text = "Condiciones :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgOpcionesImpresion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(606, 338)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtCondiciones)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.gbOpciones)
        Me.Controls.Add(Me.chImprimirCaracteristicas)
        Me.Controls.Add(Me.gbOpcionesPrecio)
        Me.Controls.Add(Me.chImprimirPrecio)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgOpcionesImpresion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Opciones de Impresión"
        Me.gbOpcionesPrecio.ResumeLayout(False)
        Me.gbOpcionesPrecio.PerformLayout()
        Me.gbOpciones.ResumeLayout(False)
        Me.gbOpciones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chImprimirPrecio As System.Windows.Forms.CheckBox
    Friend WithEvents gbOpcionesPrecio As System.Windows.Forms.GroupBox
    Friend WithEvents rbPvpManual As System.Windows.Forms.RadioButton
    Friend WithEvents rbPvpRecomendado As System.Windows.Forms.RadioButton
    Friend WithEvents rbPvpVenta As System.Windows.Forms.RadioButton
    Friend WithEvents txtPrecio As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chImprimirCaracteristicas As System.Windows.Forms.CheckBox
    Friend WithEvents gbOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents txtCondiciones As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chIvaIncluido As System.Windows.Forms.CheckBox
    Friend WithEvents chEnviarEMail As System.Windows.Forms.RadioButton
    Friend WithEvents chImprimir As System.Windows.Forms.RadioButton
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents chEnviarPresupuesto As System.Windows.Forms.RadioButton
    Friend WithEvents chGuardarDocCliente As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblNPresupuesto As System.Windows.Forms.Label
End Class
