<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoEnvioTPV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoEnvioTPV))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.rbUnico = New System.Windows.Forms.RadioButton()
        Me.rbTodos = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnBuscarBD = New System.Windows.Forms.Button()
        Me.btnBuscarServidor = New System.Windows.Forms.Button()
        Me.txtBaseDatos = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtContraseña = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtServidor = New System.Windows.Forms.TextBox()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbIntervalo = New System.Windows.Forms.RadioButton()
        Me.pIntervalo = New System.Windows.Forms.Panel()
        Me.lbCodigo2 = New System.Windows.Forms.TextBox()
        Me.lbCodigo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbDestino = New System.Windows.Forms.ComboBox()
        Me.pSueltos = New System.Windows.Forms.Panel()
        Me.txtSueltos = New System.Windows.Forms.TextBox()
        Me.rbArticulosSueltos = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.pIntervalo.SuspendLayout()
        Me.pSueltos.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(396, 250)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(305, 250)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbUnico
        '
        Me.rbUnico.AutoSize = True
        Me.rbUnico.Checked = True
        Me.rbUnico.Location = New System.Drawing.Point(33, 12)
        Me.rbUnico.Name = "rbUnico"
        Me.rbUnico.Size = New System.Drawing.Size(143, 17)
        Me.rbUnico.TabIndex = 7
        Me.rbUnico.TabStop = True
        Me.rbUnico.Text = "Enviar Único Artículo"
        Me.rbUnico.UseVisualStyleBackColor = True
        '
        'rbTodos
        '
        Me.rbTodos.AutoSize = True
        Me.rbTodos.Location = New System.Drawing.Point(230, 12)
        Me.rbTodos.Name = "rbTodos"
        Me.rbTodos.Size = New System.Drawing.Size(172, 17)
        Me.rbTodos.TabIndex = 8
        Me.rbTodos.Text = "Enviar Todos los Artículos"
        Me.rbTodos.UseVisualStyleBackColor = True
        Me.rbTodos.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBuscarBD)
        Me.GroupBox1.Controls.Add(Me.btnBuscarServidor)
        Me.GroupBox1.Controls.Add(Me.txtBaseDatos)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtContraseña)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtServidor)
        Me.GroupBox1.Controls.Add(Me.txtUsuario)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 119)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(477, 125)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos para la configuración del servidor"
        '
        'btnBuscarBD
        '
        Me.btnBuscarBD.Image = CType(resources.GetObject("btnBuscarBD.Image"), System.Drawing.Image)
        Me.btnBuscarBD.Location = New System.Drawing.Point(434, 44)
        Me.btnBuscarBD.Name = "btnBuscarBD"
        Me.btnBuscarBD.Size = New System.Drawing.Size(30, 21)
        Me.btnBuscarBD.TabIndex = 26
        '
        'btnBuscarServidor
        '
        Me.btnBuscarServidor.Image = CType(resources.GetObject("btnBuscarServidor.Image"), System.Drawing.Image)
        Me.btnBuscarServidor.Location = New System.Drawing.Point(434, 20)
        Me.btnBuscarServidor.Name = "btnBuscarServidor"
        Me.btnBuscarServidor.Size = New System.Drawing.Size(30, 21)
        Me.btnBuscarServidor.TabIndex = 25
        '
        'txtBaseDatos
        '
        Me.txtBaseDatos.Location = New System.Drawing.Point(140, 44)
        Me.txtBaseDatos.MaxLength = 30
        Me.txtBaseDatos.Name = "txtBaseDatos"
        Me.txtBaseDatos.Size = New System.Drawing.Size(291, 21)
        Me.txtBaseDatos.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(41, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 15)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Base de Datos:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtContraseña
        '
        Me.txtContraseña.Location = New System.Drawing.Point(140, 95)
        Me.txtContraseña.MaxLength = 20
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseña.Size = New System.Drawing.Size(291, 21)
        Me.txtContraseña.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(59, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 15)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Contraseña:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtServidor
        '
        Me.txtServidor.Location = New System.Drawing.Point(140, 20)
        Me.txtServidor.MaxLength = 30
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(291, 21)
        Me.txtServidor.TabIndex = 0
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(140, 71)
        Me.txtUsuario.MaxLength = 20
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(291, 21)
        Me.txtUsuario.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(41, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Servidor SQL:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(68, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Usuario:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbIntervalo
        '
        Me.rbIntervalo.AutoSize = True
        Me.rbIntervalo.Location = New System.Drawing.Point(33, 46)
        Me.rbIntervalo.Name = "rbIntervalo"
        Me.rbIntervalo.Size = New System.Drawing.Size(187, 17)
        Me.rbIntervalo.TabIndex = 10
        Me.rbIntervalo.Text = "Enviar Intervalo de artículos"
        Me.rbIntervalo.UseVisualStyleBackColor = True
        '
        'pIntervalo
        '
        Me.pIntervalo.Controls.Add(Me.lbCodigo2)
        Me.pIntervalo.Controls.Add(Me.lbCodigo)
        Me.pIntervalo.Controls.Add(Me.Label6)
        Me.pIntervalo.Controls.Add(Me.Label5)
        Me.pIntervalo.Location = New System.Drawing.Point(231, 37)
        Me.pIntervalo.Name = "pIntervalo"
        Me.pIntervalo.Size = New System.Drawing.Size(250, 35)
        Me.pIntervalo.TabIndex = 11
        Me.pIntervalo.Visible = False
        '
        'lbCodigo2
        '
        Me.lbCodigo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo2.Location = New System.Drawing.Point(154, 8)
        Me.lbCodigo2.Name = "lbCodigo2"
        Me.lbCodigo2.Size = New System.Drawing.Size(75, 21)
        Me.lbCodigo2.TabIndex = 127
        Me.lbCodigo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCodigo
        '
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(52, 8)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(75, 21)
        Me.lbCodigo.TabIndex = 126
        Me.lbCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(132, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "al"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Del"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(48, 252)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 15)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Tipo Destino :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDestino
        '
        Me.cbDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDestino.FormattingEnabled = True
        Me.cbDestino.Items.AddRange(New Object() {"Base de Datos", "Fichero"})
        Me.cbDestino.Location = New System.Drawing.Point(144, 249)
        Me.cbDestino.Name = "cbDestino"
        Me.cbDestino.Size = New System.Drawing.Size(155, 21)
        Me.cbDestino.TabIndex = 26
        '
        'pSueltos
        '
        Me.pSueltos.Controls.Add(Me.txtSueltos)
        Me.pSueltos.Location = New System.Drawing.Point(159, 72)
        Me.pSueltos.Name = "pSueltos"
        Me.pSueltos.Size = New System.Drawing.Size(322, 35)
        Me.pSueltos.TabIndex = 28
        Me.pSueltos.Visible = False
        '
        'txtSueltos
        '
        Me.txtSueltos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSueltos.Location = New System.Drawing.Point(11, 8)
        Me.txtSueltos.Name = "txtSueltos"
        Me.txtSueltos.Size = New System.Drawing.Size(298, 21)
        Me.txtSueltos.TabIndex = 126
        '
        'rbArticulosSueltos
        '
        Me.rbArticulosSueltos.AutoSize = True
        Me.rbArticulosSueltos.Location = New System.Drawing.Point(33, 81)
        Me.rbArticulosSueltos.Name = "rbArticulosSueltos"
        Me.rbArticulosSueltos.Size = New System.Drawing.Size(120, 17)
        Me.rbArticulosSueltos.TabIndex = 27
        Me.rbArticulosSueltos.Text = "Articulos Sueltos"
        Me.rbArticulosSueltos.UseVisualStyleBackColor = True
        '
        'dlgTipoEnvioTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.pSueltos)
        Me.Controls.Add(Me.rbArticulosSueltos)
        Me.Controls.Add(Me.cbDestino)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.pIntervalo)
        Me.Controls.Add(Me.rbIntervalo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rbTodos)
        Me.Controls.Add(Me.rbUnico)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgTipoEnvioTPV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo Envio al TPV"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pIntervalo.ResumeLayout(False)
        Me.pIntervalo.PerformLayout()
        Me.pSueltos.ResumeLayout(False)
        Me.pSueltos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbUnico As System.Windows.Forms.RadioButton
    Friend WithEvents rbTodos As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscarBD As System.Windows.Forms.Button
    Friend WithEvents btnBuscarServidor As System.Windows.Forms.Button
    Friend WithEvents txtBaseDatos As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtServidor As System.Windows.Forms.TextBox
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbIntervalo As System.Windows.Forms.RadioButton
    Friend WithEvents pIntervalo As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbCodigo2 As System.Windows.Forms.TextBox
    Friend WithEvents lbCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbDestino As System.Windows.Forms.ComboBox
    Friend WithEvents pSueltos As System.Windows.Forms.Panel
    Friend WithEvents txtSueltos As System.Windows.Forms.TextBox
    Friend WithEvents rbArticulosSueltos As System.Windows.Forms.RadioButton
End Class
