Partial Class dlgAgregarArticulo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAgregarArticulo))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.lbCodigo = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPVP = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtPvpRecomendado = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtPrecioCoste = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtBeneficio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtBeneficio = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtPrecio = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.gbOpcionesAct = New System.Windows.Forms.GroupBox
        Me.rbFijarPvpRecomendado = New System.Windows.Forms.RadioButton
        Me.rbHeredarMargen = New System.Windows.Forms.RadioButton
        Me.rbFijarMargen = New System.Windows.Forms.RadioButton
        Me.rbFijarPvp = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbNeto = New System.Windows.Forms.RadioButton
        Me.rbPvp = New System.Windows.Forms.RadioButton
        Me.lbNMarca = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.lbNGrupo = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.lbNSubfamilia = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.lbNFamilia = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtRefProp = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cbModelo = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbMedida = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnSubfamilias = New System.Windows.Forms.Button
        Me.btnMarcas = New System.Windows.Forms.Button
        Me.btnFamilias = New System.Windows.Forms.Button
        Me.btnBuscarMarca = New System.Windows.Forms.Button
        Me.lbMarca = New System.Windows.Forms.Label
        Me.txtReferencia = New System.Windows.Forms.TextBox
        Me.btnBuscarGrupo = New System.Windows.Forms.Button
        Me.lbGrupo = New System.Windows.Forms.Label
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button
        Me.lbSubfamilia = New System.Windows.Forms.Label
        Me.btnBuscarFamila = New System.Windows.Forms.Button
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDescripcion = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbBeneficio = New System.Windows.Forms.Label
        Me.lbBeneficio1 = New System.Windows.Forms.Label
        Me.lbPrecioCoste = New System.Windows.Forms.Label
        Me.lbPrecio = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chObligar = New System.Windows.Forms.CheckBox
        Me.pSubcuentaVentas = New System.Windows.Forms.Panel
        Me.cbSubcuentaVentas = New System.Windows.Forms.ComboBox
        Me.btnTiposGastos = New System.Windows.Forms.Button
        Me.Label56 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbOpcionesAct.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pSubcuentaVentas.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(934, 36)
        Me.ToolStrip1.TabIndex = 137
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(49, 33)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'lbCodigo
        '
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(70, 7)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.ReadOnly = True
        Me.lbCodigo.Size = New System.Drawing.Size(75, 21)
        Me.lbCodigo.TabIndex = 141
        Me.lbCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPVP)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.txtPvpRecomendado)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.txtPrecioCoste)
        Me.GroupBox2.Controls.Add(Me.txtBeneficio1)
        Me.GroupBox2.Controls.Add(Me.txtBeneficio)
        Me.GroupBox2.Controls.Add(Me.txtPrecio)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 425)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(934, 79)
        Me.GroupBox2.TabIndex = 139
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Precios"
        '
        'txtPVP
        '
        Me.txtPVP.Decimals = CType(4, Byte)
        Me.txtPVP.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPVP.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.txtPVP.Location = New System.Drawing.Point(67, 45)
        Me.txtPVP.Name = "txtPVP"
        Me.txtPVP.Size = New System.Drawing.Size(88, 21)
        Me.txtPVP.TabIndex = 242
        Me.txtPVP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPVP.UserValues = Nothing
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(158, 47)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(14, 16)
        Me.Label54.TabIndex = 244
        Me.Label54.Text = "€"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(2, 42)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(62, 32)
        Me.Label55.TabIndex = 243
        Me.Label55.Text = "PVP (Iva Inc.):"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPvpRecomendado
        '
        Me.txtPvpRecomendado.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtPvpRecomendado.Decimals = CType(4, Byte)
        Me.txtPvpRecomendado.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPvpRecomendado.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.txtPvpRecomendado.Location = New System.Drawing.Point(852, 18)
        Me.txtPvpRecomendado.Name = "txtPvpRecomendado"
        Me.txtPvpRecomendado.Size = New System.Drawing.Size(75, 21)
        Me.txtPvpRecomendado.TabIndex = 239
        Me.txtPvpRecomendado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPvpRecomendado.UserValues = Nothing
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(928, 20)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 16)
        Me.Label49.TabIndex = 241
        Me.Label49.Text = "€"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(769, 20)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 15)
        Me.Label50.TabIndex = 240
        Me.Label50.Text = "Pvp Recom.:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Decimals = CType(4, Byte)
        Me.txtPrecioCoste.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPrecioCoste.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.txtPrecioCoste.Location = New System.Drawing.Point(270, 18)
        Me.txtPrecioCoste.Name = "txtPrecioCoste"
        Me.txtPrecioCoste.Size = New System.Drawing.Size(96, 21)
        Me.txtPrecioCoste.TabIndex = 1
        Me.txtPrecioCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrecioCoste.UserValues = Nothing
        '
        'txtBeneficio1
        '
        Me.txtBeneficio1.Decimals = CType(2, Byte)
        Me.txtBeneficio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtBeneficio1.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.txtBeneficio1.Location = New System.Drawing.Point(459, 18)
        Me.txtBeneficio1.Name = "txtBeneficio1"
        Me.txtBeneficio1.Size = New System.Drawing.Size(83, 21)
        Me.txtBeneficio1.TabIndex = 2
        Me.txtBeneficio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBeneficio1.UserValues = Nothing
        '
        'txtBeneficio
        '
        Me.txtBeneficio.Decimals = CType(4, Byte)
        Me.txtBeneficio.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtBeneficio.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.txtBeneficio.Location = New System.Drawing.Point(669, 18)
        Me.txtBeneficio.Name = "txtBeneficio"
        Me.txtBeneficio.Size = New System.Drawing.Size(81, 21)
        Me.txtBeneficio.TabIndex = 3
        Me.txtBeneficio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBeneficio.UserValues = Nothing
        '
        'txtPrecio
        '
        Me.txtPrecio.Decimals = CType(4, Byte)
        Me.txtPrecio.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPrecio.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.txtPrecio.Location = New System.Drawing.Point(67, 18)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(88, 21)
        Me.txtPrecio.TabIndex = 0
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrecio.UserValues = Nothing
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(548, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 16)
        Me.Label30.TabIndex = 232
        Me.Label30.Text = "%"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(369, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(10, 16)
        Me.Label20.TabIndex = 228
        Me.Label20.Text = "€"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(756, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 16)
        Me.Label17.TabIndex = 227
        Me.Label17.Text = "€"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(158, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 16)
        Me.Label16.TabIndex = 226
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(190, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 15)
        Me.Label25.TabIndex = 220
        Me.Label25.Text = "Precio Neto:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 15)
        Me.Label12.TabIndex = 214
        Me.Label12.Text = "PVP:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(575, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 15)
        Me.Label13.TabIndex = 213
        Me.Label13.Text = "Margen Valor:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(382, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 15)
        Me.Label18.TabIndex = 212
        Me.Label18.Text = "Margen %:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chObligar)
        Me.GroupBox1.Controls.Add(Me.pSubcuentaVentas)
        Me.GroupBox1.Controls.Add(Me.gbOpcionesAct)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.lbNMarca)
        Me.GroupBox1.Controls.Add(Me.lbNGrupo)
        Me.GroupBox1.Controls.Add(Me.lbNSubfamilia)
        Me.GroupBox1.Controls.Add(Me.lbNFamilia)
        Me.GroupBox1.Controls.Add(Me.txtRefProp)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.cbModelo)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.cbTipoIVA)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cmbMedida)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnSubfamilias)
        Me.GroupBox1.Controls.Add(Me.btnMarcas)
        Me.GroupBox1.Controls.Add(Me.btnFamilias)
        Me.GroupBox1.Controls.Add(Me.btnBuscarMarca)
        Me.GroupBox1.Controls.Add(Me.lbMarca)
        Me.GroupBox1.Controls.Add(Me.txtReferencia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarGrupo)
        Me.GroupBox1.Controls.Add(Me.lbGrupo)
        Me.GroupBox1.Controls.Add(Me.btnBuscarSubfamilia)
        Me.GroupBox1.Controls.Add(Me.lbSubfamilia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarFamila)
        Me.GroupBox1.Controls.Add(Me.lbFamilia)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtDescripcion)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(934, 356)
        Me.GroupBox1.TabIndex = 138
        Me.GroupBox1.TabStop = False
        '
        'gbOpcionesAct
        '
        Me.gbOpcionesAct.Controls.Add(Me.rbFijarPvpRecomendado)
        Me.gbOpcionesAct.Controls.Add(Me.rbHeredarMargen)
        Me.gbOpcionesAct.Controls.Add(Me.rbFijarMargen)
        Me.gbOpcionesAct.Controls.Add(Me.rbFijarPvp)
        Me.gbOpcionesAct.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOpcionesAct.Location = New System.Drawing.Point(566, 247)
        Me.gbOpcionesAct.Name = "gbOpcionesAct"
        Me.gbOpcionesAct.Size = New System.Drawing.Size(348, 51)
        Me.gbOpcionesAct.TabIndex = 183
        Me.gbOpcionesAct.TabStop = False
        Me.gbOpcionesAct.Text = "Opciones Act. Precios"
        '
        'rbFijarPvpRecomendado
        '
        Me.rbFijarPvpRecomendado.AutoSize = True
        Me.rbFijarPvpRecomendado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFijarPvpRecomendado.Location = New System.Drawing.Point(179, 31)
        Me.rbFijarPvpRecomendado.Name = "rbFijarPvpRecomendado"
        Me.rbFijarPvpRecomendado.Size = New System.Drawing.Size(159, 17)
        Me.rbFijarPvpRecomendado.TabIndex = 180
        Me.rbFijarPvpRecomendado.Text = "Fijar Pvp Recom. A Pvp"
        Me.rbFijarPvpRecomendado.UseVisualStyleBackColor = True
        '
        'rbHeredarMargen
        '
        Me.rbHeredarMargen.AutoSize = True
        Me.rbHeredarMargen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHeredarMargen.Location = New System.Drawing.Point(12, 12)
        Me.rbHeredarMargen.Name = "rbHeredarMargen"
        Me.rbHeredarMargen.Size = New System.Drawing.Size(161, 17)
        Me.rbHeredarMargen.TabIndex = 179
        Me.rbHeredarMargen.Text = "Heredar Margen Familia"
        Me.rbHeredarMargen.UseVisualStyleBackColor = True
        '
        'rbFijarMargen
        '
        Me.rbFijarMargen.AutoSize = True
        Me.rbFijarMargen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFijarMargen.Location = New System.Drawing.Point(12, 31)
        Me.rbFijarMargen.Name = "rbFijarMargen"
        Me.rbFijarMargen.Size = New System.Drawing.Size(96, 17)
        Me.rbFijarMargen.TabIndex = 178
        Me.rbFijarMargen.Text = "Fijar Margen"
        Me.rbFijarMargen.UseVisualStyleBackColor = True
        '
        'rbFijarPvp
        '
        Me.rbFijarPvp.AutoSize = True
        Me.rbFijarPvp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFijarPvp.Location = New System.Drawing.Point(179, 11)
        Me.rbFijarPvp.Name = "rbFijarPvp"
        Me.rbFijarPvp.Size = New System.Drawing.Size(75, 17)
        Me.rbFijarPvp.TabIndex = 177
        Me.rbFijarPvp.Text = "Fijar Pvp"
        Me.rbFijarPvp.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbNeto)
        Me.GroupBox4.Controls.Add(Me.rbPvp)
        Me.GroupBox4.Location = New System.Drawing.Point(387, 245)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(174, 53)
        Me.GroupBox4.TabIndex = 179
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tipo de Calculo Margen"
        '
        'rbNeto
        '
        Me.rbNeto.AutoSize = True
        Me.rbNeto.Checked = True
        Me.rbNeto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNeto.Location = New System.Drawing.Point(8, 14)
        Me.rbNeto.Name = "rbNeto"
        Me.rbNeto.Size = New System.Drawing.Size(160, 17)
        Me.rbNeto.TabIndex = 178
        Me.rbNeto.TabStop = True
        Me.rbNeto.Text = "Respecto al Precio Neto"
        Me.rbNeto.UseVisualStyleBackColor = True
        '
        'rbPvp
        '
        Me.rbPvp.AutoSize = True
        Me.rbPvp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPvp.Location = New System.Drawing.Point(8, 33)
        Me.rbPvp.Name = "rbPvp"
        Me.rbPvp.Size = New System.Drawing.Size(117, 17)
        Me.rbPvp.TabIndex = 177
        Me.rbPvp.TabStop = True
        Me.rbPvp.Text = "Respecto al PVP"
        Me.rbPvp.UseVisualStyleBackColor = True
        '
        'lbNMarca
        '
        Me.lbNMarca.Decimals = CType(4, Byte)
        Me.lbNMarca.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbNMarca.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.lbNMarca.Location = New System.Drawing.Point(115, 94)
        Me.lbNMarca.Name = "lbNMarca"
        Me.lbNMarca.Size = New System.Drawing.Size(74, 21)
        Me.lbNMarca.TabIndex = 175
        Me.lbNMarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbNMarca.UserValues = Nothing
        '
        'lbNGrupo
        '
        Me.lbNGrupo.Decimals = CType(4, Byte)
        Me.lbNGrupo.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbNGrupo.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.lbNGrupo.Location = New System.Drawing.Point(115, 70)
        Me.lbNGrupo.Name = "lbNGrupo"
        Me.lbNGrupo.Size = New System.Drawing.Size(74, 21)
        Me.lbNGrupo.TabIndex = 174
        Me.lbNGrupo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbNGrupo.UserValues = Nothing
        '
        'lbNSubfamilia
        '
        Me.lbNSubfamilia.Decimals = CType(4, Byte)
        Me.lbNSubfamilia.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbNSubfamilia.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.lbNSubfamilia.Location = New System.Drawing.Point(115, 45)
        Me.lbNSubfamilia.Name = "lbNSubfamilia"
        Me.lbNSubfamilia.Size = New System.Drawing.Size(74, 21)
        Me.lbNSubfamilia.TabIndex = 173
        Me.lbNSubfamilia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbNSubfamilia.UserValues = Nothing
        '
        'lbNFamilia
        '
        Me.lbNFamilia.Decimals = CType(4, Byte)
        Me.lbNFamilia.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbNFamilia.Format = TextBoxConFormatoVB.tbFormats.Euros
        Me.lbNFamilia.Location = New System.Drawing.Point(115, 20)
        Me.lbNFamilia.Name = "lbNFamilia"
        Me.lbNFamilia.Size = New System.Drawing.Size(74, 21)
        Me.lbNFamilia.TabIndex = 172
        Me.lbNFamilia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbNFamilia.UserValues = Nothing
        '
        'txtRefProp
        '
        Me.txtRefProp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProp.Location = New System.Drawing.Point(115, 171)
        Me.txtRefProp.MaxLength = 40
        Me.txtRefProp.Name = "txtRefProp"
        Me.txtRefProp.Size = New System.Drawing.Size(650, 21)
        Me.txtRefProp.TabIndex = 2
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(38, 173)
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
        Me.cbModelo.Location = New System.Drawing.Point(115, 272)
        Me.cbModelo.Name = "cbModelo"
        Me.cbModelo.Size = New System.Drawing.Size(266, 21)
        Me.cbModelo.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(1, 274)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(108, 15)
        Me.Label31.TabIndex = 169
        Me.Label31.Text = "Modelo de Etiq.:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(267, 247)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(114, 21)
        Me.cbTipoIVA.TabIndex = 7
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(180, 250)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(81, 15)
        Me.Label40.TabIndex = 167
        Me.Label40.Text = "Tipo de IVA:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(17, 250)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 13)
        Me.Label19.TabIndex = 165
        Me.Label19.Text = "Ud. de Medida:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMedida
        '
        Me.cmbMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMedida.FormattingEnabled = True
        Me.cmbMedida.Items.AddRange(New Object() {"Uni", "M", "M2", "M3"})
        Me.cmbMedida.Location = New System.Drawing.Point(115, 247)
        Me.cmbMedida.Name = "cmbMedida"
        Me.cmbMedida.Size = New System.Drawing.Size(55, 21)
        Me.cmbMedida.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(805, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 153
        Me.Button1.TabStop = False
        '
        'btnSubfamilias
        '
        Me.btnSubfamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubfamilias.Image = CType(resources.GetObject("btnSubfamilias.Image"), System.Drawing.Image)
        Me.btnSubfamilias.Location = New System.Drawing.Point(805, 45)
        Me.btnSubfamilias.Name = "btnSubfamilias"
        Me.btnSubfamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnSubfamilias.TabIndex = 152
        Me.btnSubfamilias.TabStop = False
        '
        'btnMarcas
        '
        Me.btnMarcas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarcas.Image = CType(resources.GetObject("btnMarcas.Image"), System.Drawing.Image)
        Me.btnMarcas.Location = New System.Drawing.Point(805, 95)
        Me.btnMarcas.Name = "btnMarcas"
        Me.btnMarcas.Size = New System.Drawing.Size(27, 21)
        Me.btnMarcas.TabIndex = 151
        Me.btnMarcas.TabStop = False
        '
        'btnFamilias
        '
        Me.btnFamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFamilias.Image = CType(resources.GetObject("btnFamilias.Image"), System.Drawing.Image)
        Me.btnFamilias.Location = New System.Drawing.Point(805, 20)
        Me.btnFamilias.Name = "btnFamilias"
        Me.btnFamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnFamilias.TabIndex = 150
        Me.btnFamilias.TabStop = False
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(775, 95)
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
        Me.lbMarca.Location = New System.Drawing.Point(195, 95)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(570, 21)
        Me.lbMarca.TabIndex = 148
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtReferencia
        '
        Me.txtReferencia.BackColor = System.Drawing.Color.Beige
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(115, 120)
        Me.txtReferencia.MaxLength = 20
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(650, 21)
        Me.txtReferencia.TabIndex = 0
        '
        'btnBuscarGrupo
        '
        Me.btnBuscarGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarGrupo.Image = CType(resources.GetObject("btnBuscarGrupo.Image"), System.Drawing.Image)
        Me.btnBuscarGrupo.Location = New System.Drawing.Point(775, 70)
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
        Me.lbGrupo.Location = New System.Drawing.Point(195, 70)
        Me.lbGrupo.Name = "lbGrupo"
        Me.lbGrupo.Size = New System.Drawing.Size(570, 21)
        Me.lbGrupo.TabIndex = 142
        Me.lbGrupo.Text = "<NINGUNA>"
        Me.lbGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.Image = CType(resources.GetObject("btnBuscarSubfamilia.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(775, 45)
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
        Me.lbSubfamilia.Location = New System.Drawing.Point(195, 45)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(570, 21)
        Me.lbSubfamilia.TabIndex = 140
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamila
        '
        Me.btnBuscarFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamila.Image = CType(resources.GetObject("btnBuscarFamila.Image"), System.Drawing.Image)
        Me.btnBuscarFamila.Location = New System.Drawing.Point(775, 20)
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
        Me.lbFamilia.Location = New System.Drawing.Point(195, 20)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(570, 21)
        Me.lbFamilia.TabIndex = 138
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(115, 146)
        Me.txtNombre.MaxLength = 40
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(650, 21)
        Me.txtNombre.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(35, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Marca:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(115, 196)
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcion.Size = New System.Drawing.Size(650, 45)
        Me.txtDescripcion.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(30, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 15)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Descripción:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 15)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "Nombre:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(35, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Referencia:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(55, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "Grupo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Subfamilia:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Familia:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(9, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 140
        Me.Label14.Text = "Código:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbBeneficio)
        Me.GroupBox3.Controls.Add(Me.lbBeneficio1)
        Me.GroupBox3.Controls.Add(Me.lbPrecioCoste)
        Me.GroupBox3.Controls.Add(Me.lbPrecio)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 504)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(934, 48)
        Me.GroupBox3.TabIndex = 142
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Precios Act."
        '
        'lbBeneficio
        '
        Me.lbBeneficio.BackColor = System.Drawing.SystemColors.Info
        Me.lbBeneficio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBeneficio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBeneficio.Location = New System.Drawing.Point(702, 21)
        Me.lbBeneficio.Name = "lbBeneficio"
        Me.lbBeneficio.Size = New System.Drawing.Size(96, 21)
        Me.lbBeneficio.TabIndex = 234
        Me.lbBeneficio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbBeneficio1
        '
        Me.lbBeneficio1.BackColor = System.Drawing.SystemColors.Info
        Me.lbBeneficio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBeneficio1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBeneficio1.Location = New System.Drawing.Point(480, 20)
        Me.lbBeneficio1.Name = "lbBeneficio1"
        Me.lbBeneficio1.Size = New System.Drawing.Size(96, 21)
        Me.lbBeneficio1.TabIndex = 235
        Me.lbBeneficio1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbPrecioCoste
        '
        Me.lbPrecioCoste.BackColor = System.Drawing.SystemColors.Info
        Me.lbPrecioCoste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPrecioCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPrecioCoste.Location = New System.Drawing.Point(267, 20)
        Me.lbPrecioCoste.Name = "lbPrecioCoste"
        Me.lbPrecioCoste.Size = New System.Drawing.Size(96, 21)
        Me.lbPrecioCoste.TabIndex = 234
        Me.lbPrecioCoste.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbPrecio
        '
        Me.lbPrecio.BackColor = System.Drawing.SystemColors.Info
        Me.lbPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPrecio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPrecio.Location = New System.Drawing.Point(57, 20)
        Me.lbPrecio.Name = "lbPrecio"
        Me.lbPrecio.Size = New System.Drawing.Size(96, 21)
        Me.lbPrecio.TabIndex = 233
        Me.lbPrecio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(582, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 16)
        Me.Label10.TabIndex = 232
        Me.Label10.Text = "%"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(369, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 16)
        Me.Label11.TabIndex = 228
        Me.Label11.Text = "€"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(804, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 16)
        Me.Label15.TabIndex = 227
        Me.Label15.Text = "€"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(159, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 16)
        Me.Label21.TabIndex = 226
        Me.Label21.Text = "€"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(177, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 15)
        Me.Label22.TabIndex = 220
        Me.Label22.Text = "Precio Neto:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(10, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 15)
        Me.Label23.TabIndex = 214
        Me.Label23.Text = "PVP:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(604, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 15)
        Me.Label24.TabIndex = 213
        Me.Label24.Text = "Margen Valor:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(401, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 15)
        Me.Label26.TabIndex = 212
        Me.Label26.Text = "Margen %:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbCodigo)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(934, 33)
        Me.Panel1.TabIndex = 143
        '
        'chObligar
        '
        Me.chObligar.AutoSize = True
        Me.chObligar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chObligar.Location = New System.Drawing.Point(115, 299)
        Me.chObligar.Name = "chObligar"
        Me.chObligar.Size = New System.Drawing.Size(318, 17)
        Me.chObligar.TabIndex = 247
        Me.chObligar.Text = "Obligar a Introducir Nº Serie en Entradas y Salidas"
        Me.chObligar.UseVisualStyleBackColor = True
        '
        'pSubcuentaVentas
        '
        Me.pSubcuentaVentas.Controls.Add(Me.cbSubcuentaVentas)
        Me.pSubcuentaVentas.Controls.Add(Me.btnTiposGastos)
        Me.pSubcuentaVentas.Controls.Add(Me.Label56)
        Me.pSubcuentaVentas.Location = New System.Drawing.Point(3, 324)
        Me.pSubcuentaVentas.Name = "pSubcuentaVentas"
        Me.pSubcuentaVentas.Size = New System.Drawing.Size(625, 28)
        Me.pSubcuentaVentas.TabIndex = 246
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
        'dlgAgregarArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 552)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgAgregarArticulo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Agregar Artículo"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbOpcionesAct.ResumeLayout(False)
        Me.gbOpcionesAct.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pSubcuentaVentas.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
