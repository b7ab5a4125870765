<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDescuentoCliente
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(dlgDescuentoCliente))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbNArticulo = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.btnBuscarFamilia = New System.Windows.Forms.Button
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.btnBuscarGrupo = New System.Windows.Forms.Button
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button
        Me.btnBuscarArticulo = New System.Windows.Forms.Button
        Me.btnGrupos = New System.Windows.Forms.Button
        Me.btnSubfamilias = New System.Windows.Forms.Button
        Me.btnFamilias = New System.Windows.Forms.Button
        Me.lbNGrupo = New System.Windows.Forms.Label
        Me.lbNSubfamilia = New System.Windows.Forms.Label
        Me.lbNFamilia = New System.Windows.Forms.Label
        Me.lbGrupo = New System.Windows.Forms.Label
        Me.lbSubfamilia = New System.Windows.Forms.Label
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.opFamilia = New System.Windows.Forms.RadioButton
        Me.opSubfamilia = New System.Windows.Forms.RadioButton
        Me.opGrupo = New System.Windows.Forms.RadioButton
        Me.opArticulo = New System.Windows.Forms.RadioButton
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
        Me.txtDtoSobreAumento = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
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
        Me.btnAceptar.Location = New System.Drawing.Point(636, 248)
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
        Me.btnCancelar.Location = New System.Drawing.Point(540, 248)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbNArticulo)
        Me.GroupBox1.Controls.Add(Me.lbArticulo)
        Me.GroupBox1.Controls.Add(Me.btnBuscarFamilia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarGrupo)
        Me.GroupBox1.Controls.Add(Me.btnBuscarSubfamilia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarArticulo)
        Me.GroupBox1.Controls.Add(Me.btnGrupos)
        Me.GroupBox1.Controls.Add(Me.btnSubfamilias)
        Me.GroupBox1.Controls.Add(Me.btnFamilias)
        Me.GroupBox1.Controls.Add(Me.lbNGrupo)
        Me.GroupBox1.Controls.Add(Me.lbNSubfamilia)
        Me.GroupBox1.Controls.Add(Me.lbNFamilia)
        Me.GroupBox1.Controls.Add(Me.lbGrupo)
        Me.GroupBox1.Controls.Add(Me.lbSubfamilia)
        Me.GroupBox1.Controls.Add(Me.lbFamilia)
        Me.GroupBox1.Controls.Add(Me.opFamilia)
        Me.GroupBox1.Controls.Add(Me.opSubfamilia)
        Me.GroupBox1.Controls.Add(Me.opGrupo)
        Me.GroupBox1.Controls.Add(Me.opArticulo)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 124)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(108, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 18)
        Me.Label9.TabIndex = 178
        Me.Label9.Text = "Familia:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(108, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 18)
        Me.Label8.TabIndex = 177
        Me.Label8.Text = "Subfamilia:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(117, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 18)
        Me.Label7.TabIndex = 176
        Me.Label7.Text = "Grupo:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(123, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 18)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "Artículo:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNArticulo
        '
        Me.lbNArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNArticulo.Location = New System.Drawing.Point(183, 20)
        Me.lbNArticulo.Name = "lbNArticulo"
        Me.lbNArticulo.Size = New System.Drawing.Size(75, 21)
        Me.lbNArticulo.TabIndex = 174
        Me.lbNArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(261, 20)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(363, 21)
        Me.lbArticulo.TabIndex = 173
        Me.lbArticulo.Text = "<NINGUNO>"
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamilia.ImageIndex = 3
        Me.btnBuscarFamilia.ImageList = Me.Imagenes
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(630, 93)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFamilia.TabIndex = 9
        '
        'Imagenes
        '
        Me.Imagenes.ImageSize = New System.Drawing.Size(16, 16)
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnBuscarGrupo
        '
        Me.btnBuscarGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarGrupo.ImageIndex = 3
        Me.btnBuscarGrupo.ImageList = Me.Imagenes
        Me.btnBuscarGrupo.Location = New System.Drawing.Point(630, 45)
        Me.btnBuscarGrupo.Name = "btnBuscarGrupo"
        Me.btnBuscarGrupo.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarGrupo.TabIndex = 3
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.ImageIndex = 3
        Me.btnBuscarSubfamilia.ImageList = Me.Imagenes
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(630, 69)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarSubfamilia.TabIndex = 6
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulo.ImageIndex = 3
        Me.btnBuscarArticulo.ImageList = Me.Imagenes
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(630, 20)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarArticulo.TabIndex = 1
        '
        'btnGrupos
        '
        Me.btnGrupos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupos.Image = CType(resources.GetObject("btnGrupos.Image"), System.Drawing.Image)
        Me.btnGrupos.Location = New System.Drawing.Point(663, 45)
        Me.btnGrupos.Name = "btnGrupos"
        Me.btnGrupos.Size = New System.Drawing.Size(27, 21)
        Me.btnGrupos.TabIndex = 4
        '
        'btnSubfamilias
        '
        Me.btnSubfamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubfamilias.Image = CType(resources.GetObject("btnSubfamilias.Image"), System.Drawing.Image)
        Me.btnSubfamilias.Location = New System.Drawing.Point(663, 69)
        Me.btnSubfamilias.Name = "btnSubfamilias"
        Me.btnSubfamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnSubfamilias.TabIndex = 7
        '
        'btnFamilias
        '
        Me.btnFamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFamilias.Image = CType(resources.GetObject("btnFamilias.Image"), System.Drawing.Image)
        Me.btnFamilias.Location = New System.Drawing.Point(663, 93)
        Me.btnFamilias.Name = "btnFamilias"
        Me.btnFamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnFamilias.TabIndex = 10
        '
        'lbNGrupo
        '
        Me.lbNGrupo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNGrupo.Location = New System.Drawing.Point(183, 45)
        Me.lbNGrupo.Name = "lbNGrupo"
        Me.lbNGrupo.Size = New System.Drawing.Size(75, 21)
        Me.lbNGrupo.TabIndex = 165
        Me.lbNGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNSubfamilia
        '
        Me.lbNSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbNSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNSubfamilia.Location = New System.Drawing.Point(183, 69)
        Me.lbNSubfamilia.Name = "lbNSubfamilia"
        Me.lbNSubfamilia.Size = New System.Drawing.Size(75, 21)
        Me.lbNSubfamilia.TabIndex = 164
        Me.lbNSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNFamilia
        '
        Me.lbNFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFamilia.Location = New System.Drawing.Point(183, 93)
        Me.lbNFamilia.Name = "lbNFamilia"
        Me.lbNFamilia.Size = New System.Drawing.Size(75, 21)
        Me.lbNFamilia.TabIndex = 163
        Me.lbNFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbGrupo
        '
        Me.lbGrupo.BackColor = System.Drawing.SystemColors.Info
        Me.lbGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGrupo.Location = New System.Drawing.Point(261, 45)
        Me.lbGrupo.Name = "lbGrupo"
        Me.lbGrupo.Size = New System.Drawing.Size(363, 21)
        Me.lbGrupo.TabIndex = 162
        Me.lbGrupo.Text = "<NINGUNO>"
        Me.lbGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamilia.Location = New System.Drawing.Point(261, 69)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(363, 21)
        Me.lbSubfamilia.TabIndex = 160
        Me.lbSubfamilia.Text = "<NINGUNO>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(261, 93)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(363, 21)
        Me.lbFamilia.TabIndex = 158
        Me.lbFamilia.Text = "<NINGUNO>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opFamilia
        '
        Me.opFamilia.Location = New System.Drawing.Point(15, 96)
        Me.opFamilia.Name = "opFamilia"
        Me.opFamilia.Size = New System.Drawing.Size(100, 16)
        Me.opFamilia.TabIndex = 8
        Me.opFamilia.Text = "Familia"
        '
        'opSubfamilia
        '
        Me.opSubfamilia.Location = New System.Drawing.Point(15, 72)
        Me.opSubfamilia.Name = "opSubfamilia"
        Me.opSubfamilia.Size = New System.Drawing.Size(100, 16)
        Me.opSubfamilia.TabIndex = 5
        Me.opSubfamilia.Text = "Subfamilia"
        '
        'opGrupo
        '
        Me.opGrupo.Location = New System.Drawing.Point(15, 48)
        Me.opGrupo.Name = "opGrupo"
        Me.opGrupo.Size = New System.Drawing.Size(100, 16)
        Me.opGrupo.TabIndex = 2
        Me.opGrupo.Text = "Grupo"
        '
        'opArticulo
        '
        Me.opArticulo.Checked = True
        Me.opArticulo.Location = New System.Drawing.Point(15, 24)
        Me.opArticulo.Name = "opArticulo"
        Me.opArticulo.Size = New System.Drawing.Size(108, 16)
        Me.opArticulo.TabIndex = 0
        Me.opArticulo.TabStop = True
        Me.opArticulo.Text = "Artículo"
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
        Me.GroupBox2.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 112)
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
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtDtoSobreAumento)
        Me.GroupBox3.Controls.Add(Me.lbPVPNuevo)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.lbPVenta)
        Me.GroupBox3.Controls.Add(Me.opCoste)
        Me.GroupBox3.Controls.Add(Me.opPVP)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(252, 128)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(472, 112)
        Me.GroupBox3.TabIndex = 184
        Me.GroupBox3.TabStop = False
        '
        'txtDtoSobreAumento
        '
        Me.txtDtoSobreAumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoSobreAumento.Location = New System.Drawing.Point(268, 72)
        Me.txtDtoSobreAumento.MaxLength = 0
        Me.txtDtoSobreAumento.Name = "txtDtoSobreAumento"
        Me.txtDtoSobreAumento.Size = New System.Drawing.Size(51, 21)
        Me.txtDtoSobreAumento.TabIndex = 194
        Me.txtDtoSobreAumento.Text = ""
        Me.txtDtoSobreAumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDtoSobreAumento.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(324, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 12)
        Me.Label3.TabIndex = 195
        Me.Label3.Text = "%"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(132, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 18)
        Me.Label4.TabIndex = 196
        Me.Label4.Text = "Aplicar descuento del:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'dlgDescuentoCliente
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(730, 284)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgDescuentoCliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Descuentos a Clientes"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSubfamilias As System.Windows.Forms.Button
    Friend WithEvents btnFamilias As System.Windows.Forms.Button
    Friend WithEvents lbNGrupo As System.Windows.Forms.Label
    Friend WithEvents lbNSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbNFamilia As System.Windows.Forms.Label
    Friend WithEvents lbGrupo As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents btnBuscarGrupo As System.Windows.Forms.Button
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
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
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents opFamilia As System.Windows.Forms.RadioButton
    Friend WithEvents opSubfamilia As System.Windows.Forms.RadioButton
    Friend WithEvents opGrupo As System.Windows.Forms.RadioButton
    Friend WithEvents opArticulo As System.Windows.Forms.RadioButton
    Friend WithEvents lbNArticulo As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents btnGrupos As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents opCoste As System.Windows.Forms.RadioButton
    Friend WithEvents opPVP As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbPVenta As System.Windows.Forms.Label
    Friend WithEvents lbPVPNuevo As System.Windows.Forms.Label
    Friend WithEvents txtDtoSobreAumento As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
