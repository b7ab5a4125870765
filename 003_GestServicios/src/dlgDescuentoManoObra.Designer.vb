<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDescuentoManoObra
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents opNeto As System.Windows.Forms.RadioButton
    Friend WithEvents opAumento As System.Windows.Forms.RadioButton
    Friend WithEvents opDescuento As System.Windows.Forms.RadioButton
    Friend WithEvents txtDescuento As System.Windows.Forms.TextBox
    Friend WithEvents txtAumento As System.Windows.Forms.TextBox
    Friend WithEvents txtNeto As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents opCoste As System.Windows.Forms.RadioButton
    Friend WithEvents opPVP As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbPVenta As System.Windows.Forms.Label
    Friend WithEvents lbPVPNuevo As System.Windows.Forms.Label
    Friend WithEvents lbNOperario As System.Windows.Forms.Label
    Friend WithEvents lbOperario As System.Windows.Forms.Label
    Friend WithEvents btnBuscarOperario As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(dlgDescuentoManoObra))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbNOperario = New System.Windows.Forms.Label
        Me.lbOperario = New System.Windows.Forms.Label
        Me.btnBuscarOperario = New System.Windows.Forms.Button
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNeto = New System.Windows.Forms.TextBox
        Me.txtAumento = New System.Windows.Forms.TextBox
        Me.txtDescuento = New System.Windows.Forms.TextBox
        Me.opNeto = New System.Windows.Forms.RadioButton
        Me.opAumento = New System.Windows.Forms.RadioButton
        Me.opDescuento = New System.Windows.Forms.RadioButton
        Me.lbPVPNuevo = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbPVenta = New System.Windows.Forms.Label
        Me.opCoste = New System.Windows.Forms.RadioButton
        Me.opPVP = New System.Windows.Forms.RadioButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(636, 172)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(540, 172)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbNOperario)
        Me.GroupBox1.Controls.Add(Me.lbOperario)
        Me.GroupBox1.Controls.Add(Me.btnBuscarOperario)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(15, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "Operario:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNOperario
        '
        Me.lbNOperario.BackColor = System.Drawing.SystemColors.Info
        Me.lbNOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOperario.Location = New System.Drawing.Point(78, 21)
        Me.lbNOperario.Name = "lbNOperario"
        Me.lbNOperario.Size = New System.Drawing.Size(48, 21)
        Me.lbNOperario.TabIndex = 174
        Me.lbNOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbOperario
        '
        Me.lbOperario.BackColor = System.Drawing.SystemColors.Info
        Me.lbOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Location = New System.Drawing.Point(129, 21)
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(540, 21)
        Me.lbOperario.TabIndex = 173
        Me.lbOperario.Text = "<NINGUNO>"
        Me.lbOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarOperario
        '
        Me.btnBuscarOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperario.ImageIndex = 3
        Me.btnBuscarOperario.ImageList = Me.Imagenes
        Me.btnBuscarOperario.Location = New System.Drawing.Point(675, 21)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOperario.TabIndex = 1
        '
        'Imagenes
        '
        Me.Imagenes.ImageSize = New System.Drawing.Size(16, 16)
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtNeto)
        Me.GroupBox2.Controls.Add(Me.txtAumento)
        Me.GroupBox2.Controls.Add(Me.txtDescuento)
        Me.GroupBox2.Controls.Add(Me.opNeto)
        Me.GroupBox2.Controls.Add(Me.opAumento)
        Me.GroupBox2.Controls.Add(Me.opDescuento)
        Me.GroupBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBox2.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 108)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(210, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 12)
        Me.Label5.TabIndex = 160
        Me.Label5.Text = "€"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(168, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 12)
        Me.Label2.TabIndex = 159
        Me.Label2.Text = "%"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(168, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 12)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "%"
        '
        'txtNeto
        '
        Me.txtNeto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNeto.Location = New System.Drawing.Point(114, 72)
        Me.txtNeto.MaxLength = 0
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.Size = New System.Drawing.Size(90, 21)
        Me.txtNeto.TabIndex = 5
        Me.txtNeto.Text = ""
        Me.txtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAumento
        '
        Me.txtAumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAumento.Location = New System.Drawing.Point(114, 48)
        Me.txtAumento.MaxLength = 0
        Me.txtAumento.Name = "txtAumento"
        Me.txtAumento.Size = New System.Drawing.Size(51, 21)
        Me.txtAumento.TabIndex = 3
        Me.txtAumento.Text = ""
        Me.txtAumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescuento
        '
        Me.txtDescuento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescuento.Location = New System.Drawing.Point(114, 24)
        Me.txtDescuento.MaxLength = 0
        Me.txtDescuento.Name = "txtDescuento"
        Me.txtDescuento.Size = New System.Drawing.Size(51, 21)
        Me.txtDescuento.TabIndex = 1
        Me.txtDescuento.Text = ""
        Me.txtDescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'opNeto
        '
        Me.opNeto.Location = New System.Drawing.Point(15, 75)
        Me.opNeto.Name = "opNeto"
        Me.opNeto.Size = New System.Drawing.Size(90, 16)
        Me.opNeto.TabIndex = 4
        Me.opNeto.Text = "PVP"
        '
        'opAumento
        '
        Me.opAumento.Location = New System.Drawing.Point(15, 51)
        Me.opAumento.Name = "opAumento"
        Me.opAumento.Size = New System.Drawing.Size(90, 16)
        Me.opAumento.TabIndex = 2
        Me.opAumento.Text = "Aumento"
        '
        'opDescuento
        '
        Me.opDescuento.Checked = True
        Me.opDescuento.Location = New System.Drawing.Point(15, 27)
        Me.opDescuento.Name = "opDescuento"
        Me.opDescuento.Size = New System.Drawing.Size(90, 16)
        Me.opDescuento.TabIndex = 0
        Me.opDescuento.TabStop = True
        Me.opDescuento.Text = "Descuento"
        '
        'lbPVPNuevo
        '
        Me.lbPVPNuevo.BackColor = System.Drawing.SystemColors.Info
        Me.lbPVPNuevo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPVPNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPVPNuevo.Location = New System.Drawing.Point(268, 48)
        Me.lbPVPNuevo.Name = "lbPVPNuevo"
        Me.lbPVPNuevo.Size = New System.Drawing.Size(100, 21)
        Me.lbPVPNuevo.TabIndex = 193
        Me.lbPVPNuevo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(160, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 18)
        Me.Label13.TabIndex = 190
        Me.Label13.Text = "PVP"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPVenta
        '
        Me.lbPVenta.BackColor = System.Drawing.SystemColors.Info
        Me.lbPVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPVenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPVenta.Location = New System.Drawing.Point(160, 48)
        Me.lbPVenta.Name = "lbPVenta"
        Me.lbPVenta.Size = New System.Drawing.Size(100, 21)
        Me.lbPVenta.TabIndex = 184
        Me.lbPVenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opCoste
        '
        Me.opCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCoste.Location = New System.Drawing.Point(24, 64)
        Me.opCoste.Name = "opCoste"
        Me.opCoste.Size = New System.Drawing.Size(96, 16)
        Me.opCoste.TabIndex = 4
        Me.opCoste.Text = "Sobre Neto"
        Me.opCoste.Visible = False
        '
        'opPVP
        '
        Me.opPVP.Checked = True
        Me.opPVP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opPVP.Location = New System.Drawing.Point(24, 40)
        Me.opPVP.Name = "opPVP"
        Me.opPVP.Size = New System.Drawing.Size(90, 16)
        Me.opPVP.TabIndex = 3
        Me.opPVP.TabStop = True
        Me.opPVP.Text = "Sobre PVP"
        Me.opPVP.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(268, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 18)
        Me.Label21.TabIndex = 191
        Me.Label21.Text = "Nuevo PVP"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbPVPNuevo)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.lbPVenta)
        Me.GroupBox3.Controls.Add(Me.opCoste)
        Me.GroupBox3.Controls.Add(Me.opPVP)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(252, 56)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(472, 108)
        Me.GroupBox3.TabIndex = 184
        Me.GroupBox3.TabStop = False
        '
        'dlgDescuentoManoObra
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(730, 208)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgDescuentoManoObra"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Descuentos a Clientes"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
