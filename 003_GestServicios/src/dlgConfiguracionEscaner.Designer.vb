<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfiguracionEscaner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfiguracionEscaner))
        Me.cbParada = New System.Windows.Forms.ComboBox()
        Me.cbParidad = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDatos = New System.Windows.Forms.MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtVelocidad = New System.Windows.Forms.MaskedTextBox()
        Me.cbPuertos = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cbParada
        '
        Me.cbParada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParada.FormattingEnabled = True
        Me.cbParada.Items.AddRange(New Object() {"1", "1,5", "2"})
        Me.cbParada.Location = New System.Drawing.Point(149, 118)
        Me.cbParada.Name = "cbParada"
        Me.cbParada.Size = New System.Drawing.Size(94, 21)
        Me.cbParada.TabIndex = 5
        '
        'cbParidad
        '
        Me.cbParidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParidad.FormattingEnabled = True
        Me.cbParidad.Items.AddRange(New Object() {"Par", "Impar", "Marca", "Espacio", "Ninguno"})
        Me.cbParidad.Location = New System.Drawing.Point(149, 91)
        Me.cbParidad.Name = "cbParidad"
        Me.cbParidad.Size = New System.Drawing.Size(94, 21)
        Me.cbParidad.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(67, 118)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 18)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Parada:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDatos
        '
        Me.txtDatos.Location = New System.Drawing.Point(149, 65)
        Me.txtDatos.Name = "txtDatos"
        Me.txtDatos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtDatos.Size = New System.Drawing.Size(94, 20)
        Me.txtDatos.TabIndex = 3
        Me.txtDatos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDatos.ValidatingType = GetType(Integer)
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(67, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 21)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Paridad:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(91, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 21)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Datos:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(66, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 21)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Velocidad:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVelocidad
        '
        Me.txtVelocidad.Location = New System.Drawing.Point(149, 39)
        Me.txtVelocidad.Name = "txtVelocidad"
        Me.txtVelocidad.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtVelocidad.Size = New System.Drawing.Size(94, 20)
        Me.txtVelocidad.TabIndex = 1
        Me.txtVelocidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtVelocidad.ValidatingType = GetType(Integer)
        '
        'cbPuertos
        '
        Me.cbPuertos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPuertos.FormattingEnabled = True
        Me.cbPuertos.Location = New System.Drawing.Point(149, 12)
        Me.cbPuertos.Name = "cbPuertos"
        Me.cbPuertos.Size = New System.Drawing.Size(94, 21)
        Me.cbPuertos.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(90, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 16)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Puerto:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(243, 177)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 27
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
        Me.btnCancelar.Location = New System.Drawing.Point(33, 177)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 28
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'dlgConfiguracionEscaner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 212)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.cbParada)
        Me.Controls.Add(Me.cbParidad)
        Me.Controls.Add(Me.cbPuertos)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtDatos)
        Me.Controls.Add(Me.txtVelocidad)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgConfiguracionEscaner"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Configuración Escaner Codigo de Barras"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbParada As System.Windows.Forms.ComboBox
    Friend WithEvents cbParidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDatos As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtVelocidad As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cbPuertos As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
