#Region "Imports"

Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.text.RegularExpressions
Imports GarreTo.Facturae
Imports GarreTo.Sistema


#End Region

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(945, 315)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'pSubcuentaVentas
        '
        Me.pSubcuentaVentas.Controls.Add(Me.cbSubcuentaVentas)
        Me.pSubcuentaVentas.Controls.Add(Me.btnTiposGastos)
        Me.pSubcuentaVentas.Controls.Add(Me.Label56)
        Me.pSubcuentaVentas.Location = New System.Drawing.Point(12, 279)
        Me.pSubcuentaVentas.Name = "pSubcuentaVentas"
        Me.pSubcuentaVentas.Size = New System.Drawing.Size(625, 28)
        Me.pSubcuentaVentas.TabIndex = 243
        '
        'cbSubcuentaVentas
        '
        Me.cbSubcuentaVentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSubcuentaVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSubcuentaVentas.Location = New System.Drawing.Point(209, 3)
        Me.cbSubcuentaVentas.Name = "cbSubcuentaVentas"
        Me.cbSubcuentaVentas.Size = New System.Drawing.Size(363, 21)
        Me.cbSubcuentaVentas.TabIndex = 241
        '
        'btnTiposGastos
        '
        Me.btnTiposGastos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTiposGastos.Image = CType(resources.GetObject("btnTiposGastos.Image"), System.Drawing.Image)
        Me.btnTiposGastos.Location = New System.Drawing.Point(578, 3)
        Me.btnTiposGastos.Name = "btnTiposGastos"
        Me.btnTiposGastos.Size = New System.Drawing.Size(27, 21)
        Me.btnTiposGastos.TabIndex = 242
        Me.btnTiposGastos.TabStop = False
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(5, 5)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(194, 18)
        Me.Label56.TabIndex = 240
        Me.Label56.Text = "Subcta. Contable para ventas:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(586, 213)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(57, 60)
        Me.Button3.TabIndex = 183
        Me.Button3.TabStop = False
        Me.Button3.Text = "Cargar Imagen"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button3, "Cargar Imagen")
        '
        'pImagen
        '
        Me.pImagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pImagen.Controls.Add(Me.imgWeb)
        Me.pImagen.Location = New System.Drawing.Point(648, 11)
        Me.pImagen.Name = "pImagen"
        Me.pImagen.Size = New System.Drawing.Size(291, 262)
        Me.pImagen.TabIndex = 181
        '
        'imgWeb
        '
        Me.imgWeb.BackColor = System.Drawing.Color.White
        Me.imgWeb.ContextMenuStrip = Me.cmImagen
        Me.imgWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgWeb.Location = New System.Drawing.Point(0, 0)
        Me.imgWeb.Name = "imgWeb"
        Me.imgWeb.Size = New System.Drawing.Size(289, 260)
        Me.imgWeb.TabIndex = 188
        Me.imgWeb.TabStop = False
        '
        'cmImagen
        '
        Me.cmImagen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopiarToolStripMenuItem, Me.GuardarComoToolStripMenuItem})
        Me.cmImagen.Name = "cmImagen"
        Me.cmImagen.Size = New System.Drawing.Size(155, 48)
        '
        'CopiarToolStripMenuItem
        '
        Me.CopiarToolStripMenuItem.Name = "CopiarToolStripMenuItem"
        Me.CopiarToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.CopiarToolStripMenuItem.Text = "Copiar"
        '
        'GuardarComoToolStripMenuItem
        '
        Me.GuardarComoToolStripMenuItem.Name = "GuardarComoToolStripMenuItem"
        Me.GuardarComoToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.GuardarComoToolStripMenuItem.Text = "Guardar Como"
        '
        'txtRefProp
        '
        Me.txtRefProp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProp.Location = New System.Drawing.Point(105, 163)
        Me.txtRefProp.MaxLength = 40
        Me.txtRefProp.Name = "txtRefProp"
        Me.txtRefProp.Size = New System.Drawing.Size(479, 21)
        Me.txtRefProp.TabIndex = 2
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(28, 165)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(72, 15)
        Me.Label44.TabIndex = 171
        Me.Label44.Text = "Ref. Prop.:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbModelo
        '
        Me.cbModelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModelo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbModelo.Location = New System.Drawing.Point(315, 252)
        Me.cbModelo.Name = "cbModelo"
        Me.cbModelo.Size = New System.Drawing.Size(269, 21)
        Me.cbModelo.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(410, 231)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 13)
        Me.Label19.TabIndex = 165
        Me.Label19.Text = "Unidad de Medida:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chAExtinguir
        '
        Me.chAExtinguir.AutoSize = True
        Me.chAExtinguir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAExtinguir.Location = New System.Drawing.Point(190, 230)
        Me.chAExtinguir.Name = "chAExtinguir"
        Me.chAExtinguir.Size = New System.Drawing.Size(88, 17)
        Me.chAExtinguir.TabIndex = 6
        Me.chAExtinguir.Text = "A Extinguir"
        '
        'cmbMedida
        '
        Me.cmbMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMedida.FormattingEnabled = True
        Me.cmbMedida.Items.AddRange(New Object() {"Uni", "M", "M2", "M3"})
        Me.cmbMedida.Location = New System.Drawing.Point(529, 228)
        Me.cmbMedida.Name = "cmbMedida"
        Me.cmbMedida.Size = New System.Drawing.Size(55, 21)
        Me.cmbMedida.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(615, 61)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 153
        Me.Button1.TabStop = False
        '
        'btnSubfamilias
        '
        Me.btnSubfamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubfamilias.Image = CType(resources.GetObject("btnSubfamilias.Image"), System.Drawing.Image)
        Me.btnSubfamilias.Location = New System.Drawing.Point(615, 36)
        Me.btnSubfamilias.Name = "btnSubfamilias"
        Me.btnSubfamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnSubfamilias.TabIndex = 152
        Me.btnSubfamilias.TabStop = False
        '
        'btnMarcas
        '
        Me.btnMarcas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarcas.Image = CType(resources.GetObject("btnMarcas.Image"), System.Drawing.Image)
        Me.btnMarcas.Location = New System.Drawing.Point(615, 86)
        Me.btnMarcas.Name = "btnMarcas"
        Me.btnMarcas.Size = New System.Drawing.Size(27, 21)
        Me.btnMarcas.TabIndex = 151
        Me.btnMarcas.TabStop = False
        '
        'btnFamilias
        '
        Me.btnFamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFamilias.Image = CType(resources.GetObject("btnFamilias.Image"), System.Drawing.Image)
        Me.btnFamilias.Location = New System.Drawing.Point(615, 11)
        Me.btnFamilias.Name = "btnFamilias"
        Me.btnFamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnFamilias.TabIndex = 150
        Me.btnFamilias.TabStop = False
        '
        'lbNMarca
        '
        Me.lbNMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbNMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNMarca.Location = New System.Drawing.Point(105, 87)
        Me.lbNMarca.Name = "lbNMarca"
        Me.lbNMarca.Size = New System.Drawing.Size(75, 21)
        Me.lbNMarca.TabIndex = 149
        Me.lbNMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.ImageIndex = 3
        Me.btnBuscarMarca.ImageList = Me.Imagenes
        Me.btnBuscarMarca.Location = New System.Drawing.Point(586, 86)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarMarca.TabIndex = 147
        Me.btnBuscarMarca.TabStop = False
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca.Location = New System.Drawing.Point(185, 87)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(399, 21)
        Me.lbMarca.TabIndex = 148
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNGrupo
        '
        Me.lbNGrupo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNGrupo.Location = New System.Drawing.Point(105, 62)
        Me.lbNGrupo.Name = "lbNGrupo"
        Me.lbNGrupo.Size = New System.Drawing.Size(75, 21)
        Me.lbNGrupo.TabIndex = 146
        Me.lbNGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNSubfamilia
        '
        Me.lbNSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbNSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNSubfamilia.Location = New System.Drawing.Point(105, 37)
        Me.lbNSubfamilia.Name = "lbNSubfamilia"
        Me.lbNSubfamilia.Size = New System.Drawing.Size(75, 21)
        Me.lbNSubfamilia.TabIndex = 145
        Me.lbNSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNFamilia
        '
        Me.lbNFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFamilia.Location = New System.Drawing.Point(105, 12)
        Me.lbNFamilia.Name = "lbNFamilia"
        Me.lbNFamilia.Size = New System.Drawing.Size(75, 21)
        Me.lbNFamilia.TabIndex = 144
        Me.lbNFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtReferencia
        '
        Me.txtReferencia.BackColor = System.Drawing.Color.Beige
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(105, 112)
        Me.txtReferencia.MaxLength = 20
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(479, 21)
        Me.txtReferencia.TabIndex = 0
        '
        'btnBuscarGrupo
        '
        Me.btnBuscarGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarGrupo.ImageIndex = 3
        Me.btnBuscarGrupo.ImageList = Me.Imagenes
        Me.btnBuscarGrupo.Location = New System.Drawing.Point(586, 61)
        Me.btnBuscarGrupo.Name = "btnBuscarGrupo"
        Me.btnBuscarGrupo.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarGrupo.TabIndex = 141
        Me.btnBuscarGrupo.TabStop = False
        '
        'lbGrupo
        '
        Me.lbGrupo.BackColor = System.Drawing.SystemColors.Info
        Me.lbGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGrupo.Location = New System.Drawing.Point(185, 62)
        Me.lbGrupo.Name = "lbGrupo"
        Me.lbGrupo.Size = New System.Drawing.Size(399, 21)
        Me.lbGrupo.TabIndex = 142
        Me.lbGrupo.Text = "<NINGUNA>"
        Me.lbGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.ImageIndex = 3
        Me.btnBuscarSubfamilia.ImageList = Me.Imagenes
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(586, 36)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarSubfamilia.TabIndex = 139
        Me.btnBuscarSubfamilia.TabStop = False
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamilia.Location = New System.Drawing.Point(185, 37)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(399, 21)
        Me.lbSubfamilia.TabIndex = 140
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamila
        '
        Me.btnBuscarFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamila.ImageIndex = 3
        Me.btnBuscarFamila.ImageList = Me.Imagenes
        Me.btnBuscarFamila.Location = New System.Drawing.Point(586, 11)
        Me.btnBuscarFamila.Name = "btnBuscarFamila"
        Me.btnBuscarFamila.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFamila.TabIndex = 137
        Me.btnBuscarFamila.TabStop = False
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(185, 12)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(399, 21)
        Me.lbFamilia.TabIndex = 138
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(105, 138)
        Me.txtNombre.MaxLength = 40
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(479, 21)
        Me.txtNombre.TabIndex = 1
        '
        'txtStockMinimo
        '
        Me.txtStockMinimo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockMinimo.Location = New System.Drawing.Point(105, 252)
        Me.txtStockMinimo.Name = "txtStockMinimo"
        Me.txtStockMinimo.Size = New System.Drawing.Size(75, 21)
        Me.txtStockMinimo.TabIndex = 5
        Me.txtStockMinimo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStockActual
        '
        Me.txtStockActual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockActual.Location = New System.Drawing.Point(105, 227)
        Me.txtStockActual.Name = "txtStockActual"
        Me.txtStockActual.Size = New System.Drawing.Size(75, 21)
        Me.txtStockActual.TabIndex = 4
        Me.txtStockActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(25, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Marca:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 13)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Stock mínimo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Stock actual:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(105, 188)
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcion.Size = New System.Drawing.Size(479, 35)
        Me.txtDescripcion.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 15)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Descripción:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(28, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 15)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "Nombre:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(25, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Referencia:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(45, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "Grupo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Subfamilia:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Familia:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(201, 254)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(108, 15)
        Me.Label31.TabIndex = 169
        Me.Label31.Text = "Modelo de Etiq.:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(54, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 124
        Me.Label14.Text = "Código:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tFicha
        '
        Me.tFicha.Controls.Add(Me.Panel2)
        Me.tFicha.Location = New System.Drawing.Point(4, 22)
        Me.tFicha.Name = "tFicha"
        Me.tFicha.Size = New System.Drawing.Size(1058, 554)
        Me.tFicha.TabIndex = 8
        Me.tFicha.Text = "Ficha Producto"
        Me.tFicha.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Splitter1)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1058, 554)
        Me.Panel2.TabIndex = 182
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Caracteristicas)
        Me.Panel4.Controls.Add(Me.GroupBox8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(739, 552)
        Me.Panel4.TabIndex = 184
        '
        'Caracteristicas
        '
        Me.Caracteristicas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Caracteristicas.Location = New System.Drawing.Point(0, 263)
        Me.Caracteristicas.Name = "Caracteristicas"
        Me.Caracteristicas.Size = New System.Drawing.Size(739, 289)
        Me.Caracteristicas.TabIndex = 183
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel6)
        Me.GroupBox8.Controls.Add(Me.imgFicha)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(739, 263)
        Me.GroupBox8.TabIndex = 189
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "General"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.lbManual)
        Me.Panel6.Controls.Add(Me.lbPaginaProducto)
        Me.Panel6.Controls.Add(Me.lbCargando)
        Me.Panel6.Controls.Add(Me.lbNombreFicha)
        Me.Panel6.Controls.Add(Me.imgMarca)
        Me.Panel6.Controls.Add(Me.lbDescripcion)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(229, 17)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(507, 243)
        Me.Panel6.TabIndex = 188
        '
        'lbManual
        '
        Me.lbManual.AutoSize = True
        Me.lbManual.Location = New System.Drawing.Point(76, 68)
        Me.lbManual.Name = "lbManual"
        Me.lbManual.Size = New System.Drawing.Size(139, 13)
        Me.lbManual.TabIndex = 191
        Me.lbManual.TabStop = True
        Me.lbManual.Text = "Manual del Producto"
        Me.lbManual.Visible = False
        '
        'lbPaginaProducto
        '
        Me.lbPaginaProducto.AutoSize = True
        Me.lbPaginaProducto.Location = New System.Drawing.Point(77, 47)
        Me.lbPaginaProducto.Name = "lbPaginaProducto"
        Me.lbPaginaProducto.Size = New System.Drawing.Size(137, 13)
        Me.lbPaginaProducto.TabIndex = 190
        Me.lbPaginaProducto.TabStop = True
        Me.lbPaginaProducto.Text = "Pagina del Producto"
        Me.lbPaginaProducto.Visible = False
        '
        'lbCargando
        '
        Me.lbCargando.BackColor = System.Drawing.Color.DarkGray
        Me.lbCargando.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCargando.ForeColor = System.Drawing.Color.White
        Me.lbCargando.Location = New System.Drawing.Point(25, 1)
        Me.lbCargando.Name = "lbCargando"
        Me.lbCargando.Size = New System.Drawing.Size(235, 39)
        Me.lbCargando.TabIndex = 189
        Me.lbCargando.Text = "CARGANDO ..."
        Me.lbCargando.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombreFicha
        '
        Me.lbNombreFicha.BackColor = System.Drawing.Color.DarkGray
        Me.lbNombreFicha.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbNombreFicha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreFicha.ForeColor = System.Drawing.Color.White
        Me.lbNombreFicha.Location = New System.Drawing.Point(0, 90)
        Me.lbNombreFicha.Name = "lbNombreFicha"
        Me.lbNombreFicha.Size = New System.Drawing.Size(507, 53)
        Me.lbNombreFicha.TabIndex = 185
        Me.lbNombreFicha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgMarca
        '
        Me.imgMarca.Location = New System.Drawing.Point(266, 1)
        Me.imgMarca.Name = "imgMarca"
        Me.imgMarca.Size = New System.Drawing.Size(120, 86)
        Me.imgMarca.TabIndex = 188
        Me.imgMarca.TabStop = False
        '
        'lbDescripcion
        '
        Me.lbDescripcion.BackColor = System.Drawing.Color.Silver
        Me.lbDescripcion.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcion.ForeColor = System.Drawing.Color.White
        Me.lbDescripcion.Location = New System.Drawing.Point(0, 143)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(507, 100)
        Me.lbDescripcion.TabIndex = 192
        Me.lbDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgFicha
        '
        Me.imgFicha.BackColor = System.Drawing.Color.White
        Me.imgFicha.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgFicha.Location = New System.Drawing.Point(3, 17)
        Me.imgFicha.Name = "imgFicha"
        Me.imgFicha.Size = New System.Drawing.Size(226, 243)
        Me.imgFicha.TabIndex = 187
        Me.imgFicha.TabStop = False
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(739, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 552)
        Me.Splitter1.TabIndex = 186
        Me.Splitter1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.gbRelacionados)
        Me.Panel5.Controls.Add(Me.GroupBox10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(742, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(314, 552)
        Me.Panel5.TabIndex = 185
        '
        'gbRelacionados
        '
        Me.gbRelacionados.Controls.Add(Me.Relacionados)
        Me.gbRelacionados.Controls.Add(Me.Panel7)
        Me.gbRelacionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbRelacionados.Location = New System.Drawing.Point(0, 111)
        Me.gbRelacionados.Name = "gbRelacionados"
        Me.gbRelacionados.Size = New System.Drawing.Size(314, 441)
        Me.gbRelacionados.TabIndex = 0
        Me.gbRelacionados.TabStop = False
        Me.gbRelacionados.Text = "Productos Relacionados"
        '
        'Relacionados
        '
        Me.Relacionados.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader41, Me.ColumnHeader40, Me.ColumnHeader39, Me.cMarca})
        Me.Relacionados.ContextMenuStrip = Me.cmsRelacionado
        Me.Relacionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Relacionados.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Relacionados.FullRowSelect = True
        Me.Relacionados.Location = New System.Drawing.Point(3, 149)
        Me.Relacionados.Name = "Relacionados"
        Me.Relacionados.Size = New System.Drawing.Size(308, 289)
        Me.Relacionados.TabIndex = 1
        Me.Relacionados.UseCompatibleStateImageBehavior = False
        Me.Relacionados.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Tag = "NArticulo"
        Me.ColumnHeader41.Text = "NArticulo"
        Me.ColumnHeader41.Width = 0
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Tag = "Referencia"
        Me.ColumnHeader40.Text = "Ref."
        Me.ColumnHeader40.Width = 70
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Tag = "Nombre"
        Me.ColumnHeader39.Text = "Producto"
        Me.ColumnHeader39.Width = 180
        '
        'cMarca
        '
        Me.cMarca.Tag = "Marca"
        Me.cMarca.Text = "Marca"
        Me.cMarca.Width = 70
        '
        'cmsRelacionado
        '
        Me.cmsRelacionado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerArticuloToolStripMenuItem})
        Me.cmsRelacionado.Name = "cmsRelacionado"
        Me.cmsRelacionado.Size = New System.Drawing.Size(141, 26)
        '
        'VerArticuloToolStripMenuItem
        '
        Me.VerArticuloToolStripMenuItem.Name = "VerArticuloToolStripMenuItem"
        Me.VerArticuloToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.VerArticuloToolStripMenuItem.Text = "Ver Articulo"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.btnVolverAnterior)
        Me.Panel7.Controls.Add(Me.Button2)
        Me.Panel7.Controls.Add(Me.cbGrupo)
        Me.Panel7.Controls.Add(Me.cbFamilia)
        Me.Panel7.Controls.Add(Me.Label52)
        Me.Panel7.Controls.Add(Me.Label51)
        Me.Panel7.Controls.Add(Me.cbSubfamilia)
        Me.Panel7.Controls.Add(Me.Label53)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 17)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(308, 132)
        Me.Panel7.TabIndex = 190
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(183, 105)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(96, 27)
        Me.Button4.TabIndex = 194
        Me.Button4.TabStop = False
        Me.Button4.Text = "Imprimir"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnVolverAnterior
        '
        Me.btnVolverAnterior.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolverAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVolverAnterior.ImageIndex = 6
        Me.btnVolverAnterior.ImageList = Me.Imagenes
        Me.btnVolverAnterior.Location = New System.Drawing.Point(0, 105)
        Me.btnVolverAnterior.Name = "btnVolverAnterior"
        Me.btnVolverAnterior.Size = New System.Drawing.Size(177, 27)
        Me.btnVolverAnterior.TabIndex = 193
        Me.btnVolverAnterior.TabStop = False
        Me.btnVolverAnterior.Text = "Volver al Articulo Original"
        Me.btnVolverAnterior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.ImageIndex = 15
        Me.Button2.ImageList = Me.Imagenes
        Me.Button2.Location = New System.Drawing.Point(0, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(177, 27)
        Me.Button2.TabIndex = 192
        Me.Button2.TabStop = False
        Me.Button2.Text = "Filtrar Resultados"
        '
        'cbGrupo
        '
        Me.cbGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupo.Items.AddRange(New Object() {"<NINGUNO>"})
        Me.cbGrupo.Location = New System.Drawing.Point(53, 53)
        Me.cbGrupo.Name = "cbGrupo"
        Me.cbGrupo.Size = New System.Drawing.Size(228, 21)
        Me.cbGrupo.TabIndex = 190
        '
        'cbFamilia
        '
        Me.cbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFamilia.Items.AddRange(New Object() {"<NINGUNA>"})
        Me.cbFamilia.Location = New System.Drawing.Point(53, 5)
        Me.cbFamilia.Name = "cbFamilia"
        Me.cbFamilia.Size = New System.Drawing.Size(228, 21)
        Me.cbFamilia.TabIndex = 186
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(2, 32)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(46, 15)
        Me.Label52.TabIndex = 189
        Me.Label52.Text = "SubF.:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(8, 8)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 15)
        Me.Label51.TabIndex = 187
        Me.Label51.Text = "Fam.::"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbSubfamilia
        '
        Me.cbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSubfamilia.Items.AddRange(New Object() {"<NINGUNA>"})
        Me.cbSubfamilia.Location = New System.Drawing.Point(53, 29)
        Me.cbSubfamilia.Name = "cbSubfamilia"
        Me.cbSubfamilia.Size = New System.Drawing.Size(228, 21)
        Me.cbSubfamilia.TabIndex = 188
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(-6, 56)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(54, 15)
        Me.Label53.TabIndex = 191
        Me.Label53.Text = "Grupo:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.dgPreciosReferencia)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox10.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(314, 111)
        Me.GroupBox10.TabIndex = 190
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Precios de Referencia"
        '
        'dgPreciosReferencia
        '
        Me.dgPreciosReferencia.AllowUserToAddRows = False
        Me.dgPreciosReferencia.AllowUserToDeleteRows = False
        Me.dgPreciosReferencia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPreciosReferencia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn24, Me.cStock})
        Me.dgPreciosReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPreciosReferencia.Location = New System.Drawing.Point(3, 17)
        Me.dgPreciosReferencia.Name = "dgPreciosReferencia"
        Me.dgPreciosReferencia.RowHeadersVisible = False
        Me.dgPreciosReferencia.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPreciosReferencia.Size = New System.Drawing.Size(308, 91)
        Me.dgPreciosReferencia.TabIndex = 2
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 130
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn24.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 75
        '
        'cStock
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStock.DefaultCellStyle = DataGridViewCellStyle2
        Me.cStock.HeaderText = "Stock"
        Me.cStock.Name = "cStock"
        Me.cStock.Width = 60
        '
        'tTasas
        '
        Me.tTasas.Controls.Add(Me.Button5)
        Me.tTasas.Controls.Add(Me.GroupBox11)
        Me.tTasas.Location = New System.Drawing.Point(4, 22)
        Me.tTasas.Name = "tTasas"
        Me.tTasas.Size = New System.Drawing.Size(1058, 554)
        Me.tTasas.TabIndex = 9
        Me.tTasas.Text = "Tasas y Cánones"
        Me.tTasas.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(483, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(204, 24)
        Me.Button5.TabIndex = 152
        Me.Button5.TabStop = False
        Me.Button5.Text = "Configuración de Tasas"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.dgConceptos)
        Me.GroupBox11.Controls.Add(Me.Panel8)
        Me.GroupBox11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(474, 251)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Últimos Precio"
        '
        'dgConceptos
        '
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNombre, Me.cPrecioTasa})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 51)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowTemplate.Height = 18
        Me.dgConceptos.Size = New System.Drawing.Size(468, 197)
        Me.dgConceptos.TabIndex = 168
        '
        'cNombre
        '
        Me.cNombre.HeaderText = "Tasa"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.Width = 300
        '
        'cPrecioTasa
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioTasa.DefaultCellStyle = DataGridViewCellStyle3
        Me.cPrecioTasa.HeaderText = "Precio"
        Me.cPrecioTasa.Name = "cPrecioTasa"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnAñadirAdjunto)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 17)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(468, 34)
        Me.Panel8.TabIndex = 169
        '
        'btnAñadirAdjunto
        '
        Me.btnAñadirAdjunto.BackColor = System.Drawing.Color.White
        Me.btnAñadirAdjunto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirAdjunto.ForeColor = System.Drawing.Color.Black
        Me.btnAñadirAdjunto.Image = CType(resources.GetObject("btnAñadirAdjunto.Image"), System.Drawing.Image)
        Me.btnAñadirAdjunto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirAdjunto.Location = New System.Drawing.Point(5, 6)
        Me.btnAñadirAdjunto.Name = "btnAñadirAdjunto"
        Me.btnAñadirAdjunto.Size = New System.Drawing.Size(148, 22)
        Me.btnAñadirAdjunto.TabIndex = 140
        Me.btnAñadirAdjunto.TabStop = False
        Me.btnAñadirAdjunto.Text = "Añadir Tasa"
        Me.btnAñadirAdjunto.UseVisualStyleBackColor = False
        '
        'tNumsSerie
        '
        Me.tNumsSerie.Controls.Add(Me.GroupBox12)
        Me.tNumsSerie.Controls.Add(Me.GroupBox13)
        Me.tNumsSerie.Controls.Add(Me.pNumSerie)
        Me.tNumsSerie.Location = New System.Drawing.Point(4, 22)
        Me.tNumsSerie.Name = "tNumsSerie"
        Me.tNumsSerie.Size = New System.Drawing.Size(1058, 554)
        Me.tNumsSerie.TabIndex = 10
        Me.tNumsSerie.Text = "Numeros de Serie"
        Me.tNumsSerie.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.dgNumsSerie)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(0, 119)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(1058, 435)
        Me.GroupBox12.TabIndex = 169
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Numeros de Serie"
        '
        'dgNumsSerie
        '
        Me.dgNumsSerie.AllowUserToAddRows = False
        Me.dgNumsSerie.AllowUserToDeleteRows = False
        Me.dgNumsSerie.ColumnHeadersHeight = 21
        Me.dgNumsSerie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNumSerie, Me.cGarantia, Me.cComentario, Me.cNAlbaranS, Me.cNAlbaranE, Me.cNFacturaS, Me.cNFacturaE, Me.cTicket})
        Me.dgNumsSerie.ContextMenuStrip = Me.cmAbrir
        Me.dgNumsSerie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNumsSerie.Location = New System.Drawing.Point(3, 17)
        Me.dgNumsSerie.Name = "dgNumsSerie"
        Me.dgNumsSerie.RowHeadersWidth = 20
        Me.dgNumsSerie.RowTemplate.Height = 18
        Me.dgNumsSerie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgNumsSerie.Size = New System.Drawing.Size(1052, 415)
        Me.dgNumsSerie.TabIndex = 165
        '
        'cNumSerie
        '
        Me.cNumSerie.HeaderText = "Nº Serie"
        Me.cNumSerie.Name = "cNumSerie"
        Me.cNumSerie.ReadOnly = True
        Me.cNumSerie.Width = 130
        '
        'cGarantia
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cGarantia.DefaultCellStyle = DataGridViewCellStyle4
        Me.cGarantia.HeaderText = "Garant."
        Me.cGarantia.Name = "cGarantia"
        Me.cGarantia.ReadOnly = True
        Me.cGarantia.Width = 60
        '
        'cComentario
        '
        Me.cComentario.HeaderText = "Comentario"
        Me.cComentario.Name = "cComentario"
        Me.cComentario.ReadOnly = True
        Me.cComentario.Width = 160
        '
        'cNAlbaranS
        '
        Me.cNAlbaranS.HeaderText = "Alb. Sal."
        Me.cNAlbaranS.Name = "cNAlbaranS"
        Me.cNAlbaranS.ReadOnly = True
        Me.cNAlbaranS.Width = 70
        '
        'cNAlbaranE
        '
        Me.cNAlbaranE.HeaderText = "Alb. Ent."
        Me.cNAlbaranE.Name = "cNAlbaranE"
        Me.cNAlbaranE.ReadOnly = True
        Me.cNAlbaranE.Width = 70
        '
        'cNFacturaS
        '
        Me.cNFacturaS.HeaderText = "Fact. Sal."
        Me.cNFacturaS.Name = "cNFacturaS"
        Me.cNFacturaS.ReadOnly = True
        Me.cNFacturaS.Width = 75
        '
        'cNFacturaE
        '
        Me.cNFacturaE.HeaderText = "Fact. Ent."
        Me.cNFacturaE.Name = "cNFacturaE"
        Me.cNFacturaE.ReadOnly = True
        Me.cNFacturaE.Width = 75
        '
        'cTicket
        '
        Me.cTicket.HeaderText = "Ticket"
        Me.cTicket.Name = "cTicket"
        Me.cTicket.ReadOnly = True
        Me.cTicket.Width = 130
        '
        'cmAbrir
        '
        Me.cmAbrir.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerAlbaranToolStripMenuItem, Me.VerFacturaToolStripMenuItem, Me.TicketToolStripMenuItem, Me.VerFacturaEntradaToolStripMenuItem, Me.VerTicketToolStripMenuItem})
        Me.cmAbrir.Name = "ContextMenuStrip1"
        Me.cmAbrir.Size = New System.Drawing.Size(183, 114)
        '
        'VerAlbaranToolStripMenuItem
        '
        Me.VerAlbaranToolStripMenuItem.Name = "VerAlbaranToolStripMenuItem"
        Me.VerAlbaranToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
    End Sub

#End Region

End Class
