Partial Class frmOperarios
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btnBuscarUsuarios = New System.Windows.Forms.Button
        Me.cbUsuarios = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.btnGrupos = New System.Windows.Forms.Button
        Me.cbGrupo = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtPorcentaje = New System.Windows.Forms.TextBox
        Me.chComercial = New System.Windows.Forms.CheckBox
        Me.cbSerie = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.dtFechaBaja = New System.Windows.Forms.DateTimePicker
        Me.Label46 = New System.Windows.Forms.Label
        Me.dtFechaAlta = New System.Windows.Forms.DateTimePicker
        Me.Label47 = New System.Windows.Forms.Label
        Me.chImprimirCuadrante = New System.Windows.Forms.CheckBox
        Me.txtNIF = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTelefono = New System.Windows.Forms.TextBox
        Me.txtPais = New System.Windows.Forms.TextBox
        Me.txtProvincia = New System.Windows.Forms.TextBox
        Me.txtPoblacion = New System.Windows.Forms.TextBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.txtDireccion = New System.Windows.Forms.TextBox
        Me.txtTelefono2 = New System.Windows.Forms.TextBox
        Me.txtCPostal = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNombreVenta = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnActualizar = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.dgHoras = New System.Windows.Forms.DataGridView
        Me.cMes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHoras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label40 = New System.Windows.Forms.Label
        Me.udAño = New System.Windows.Forms.NumericUpDown
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnEliminarLinea = New System.Windows.Forms.Button
        Me.btnAgregarLinea = New System.Windows.Forms.Button
        Me.TablaFestivos = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label41 = New System.Windows.Forms.Label
        Me.udAño2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btnEliminarEnfermedad = New System.Windows.Forms.Button
        Me.btnAñadirEnfermedad = New System.Windows.Forms.Button
        Me.TablaBajas = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtPlus = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lbKm = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label44 = New System.Windows.Forms.Label
        Me.lbGuardia = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label43 = New System.Windows.Forms.Label
        Me.lbPernoctaInter = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label42 = New System.Windows.Forms.Label
        Me.lbPernocta = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label39 = New System.Windows.Forms.Label
        Me.lbNocturnidad = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtPrecioCoste = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtBeneficio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtBeneficio = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtPrecio = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDomPrecio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSabPrecio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtSabHasta1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtSabDe1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtLabPrecio3 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabHasta3 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabDe3 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabPrecio2 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabHasta2 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabDe2 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabPrecio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabHasta1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabDe1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.ListaCorreos = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnModificarCuenta = New System.Windows.Forms.Button
        Me.btnEliminarCuenta = New System.Windows.Forms.Button
        Me.btnAñadirCuenta = New System.Windows.Forms.Button
        Me.btnSiguiente = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lbOperario = New System.Windows.Forms.Label
        Me.lbNOperario = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirCodigos = New System.Windows.Forms.ToolStripButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgHoras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.udAño2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Barra.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        Me.Imagenes.Images.SetKeyName(17, "")
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Name = "ToolBarButton4"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 76)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(837, 513)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.txtCodigo)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(829, 487)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnBuscarUsuarios)
        Me.GroupBox7.Controls.Add(Me.cbUsuarios)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 439)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(495, 51)
        Me.GroupBox7.TabIndex = 128
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Usuario Asociado"
        '
        'btnBuscarUsuarios
        '
        Me.btnBuscarUsuarios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarUsuarios.Image = CType(resources.GetObject("btnBuscarUsuarios.Image"), System.Drawing.Image)
        Me.btnBuscarUsuarios.Location = New System.Drawing.Point(411, 21)
        Me.btnBuscarUsuarios.Name = "btnBuscarUsuarios"
        Me.btnBuscarUsuarios.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarUsuarios.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btnBuscarUsuarios, "Ir a la pantalla de grupos de operarios")
        '
        'cbUsuarios
        '
        Me.cbUsuarios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUsuarios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUsuarios.Location = New System.Drawing.Point(84, 21)
        Me.cbUsuarios.Name = "cbUsuarios"
        Me.cbUsuarios.Size = New System.Drawing.Size(321, 21)
        Me.cbUsuarios.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(15, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 15)
        Me.Label29.TabIndex = 155
        Me.Label29.Text = "Usuario :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.btnGrupos)
        Me.GroupBox8.Controls.Add(Me.cbGrupo)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 384)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(495, 51)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Grupo Operarios"
        '
        'btnGrupos
        '
        Me.btnGrupos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupos.Image = CType(resources.GetObject("btnGrupos.Image"), System.Drawing.Image)
        Me.btnGrupos.Location = New System.Drawing.Point(411, 21)
        Me.btnGrupos.Name = "btnGrupos"
        Me.btnGrupos.Size = New System.Drawing.Size(27, 21)
        Me.btnGrupos.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btnGrupos, "Ir a la pantalla de grupos de operarios")
        '
        'cbGrupo
        '
        Me.cbGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupo.Location = New System.Drawing.Point(84, 21)
        Me.cbGrupo.Name = "cbGrupo"
        Me.cbGrupo.Size = New System.Drawing.Size(321, 21)
        Me.cbGrupo.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(23, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 15)
        Me.Label8.TabIndex = 155
        Me.Label8.Text = "Grupo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(115, 12)
        Me.txtCodigo.MaxLength = 4
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(60, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.txtPorcentaje)
        Me.GroupBox1.Controls.Add(Me.chComercial)
        Me.GroupBox1.Controls.Add(Me.cbSerie)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.dtFechaBaja)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.dtFechaAlta)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.chImprimirCuadrante)
        Me.GroupBox1.Controls.Add(Me.txtNIF)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtEMail)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtTelefono)
        Me.GroupBox1.Controls.Add(Me.txtPais)
        Me.GroupBox1.Controls.Add(Me.txtProvincia)
        Me.GroupBox1.Controls.Add(Me.txtPoblacion)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Controls.Add(Me.txtTelefono2)
        Me.GroupBox1.Controls.Add(Me.txtCPostal)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtNombreVenta)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(788, 338)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(417, 237)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 15)
        Me.Label50.TabIndex = 174
        Me.Label50.Text = "%"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.Visible = False
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(210, 237)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 15)
        Me.Label49.TabIndex = 173
        Me.Label49.Text = "Porcentaje por defecto:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label49.Visible = False
        '
        'txtPorcentaje
        '
        Me.txtPorcentaje.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentaje.Location = New System.Drawing.Point(363, 234)
        Me.txtPorcentaje.MaxLength = 0
        Me.txtPorcentaje.Name = "txtPorcentaje"
        Me.txtPorcentaje.Size = New System.Drawing.Size(48, 21)
        Me.txtPorcentaje.TabIndex = 15
        Me.txtPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPorcentaje.Visible = False
        '
        'chComercial
        '
        Me.chComercial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chComercial.Location = New System.Drawing.Point(105, 237)
        Me.chComercial.Name = "chComercial"
        Me.chComercial.Size = New System.Drawing.Size(93, 15)
        Me.chComercial.TabIndex = 14
        Me.chComercial.Text = "Comercial"
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbSerie.Location = New System.Drawing.Point(498, 213)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(42, 21)
        Me.cbSerie.TabIndex = 13
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(284, 216)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(211, 15)
        Me.Label48.TabIndex = 170
        Me.Label48.Text = "Serie por defecto en albaranes:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaBaja
        '
        Me.dtFechaBaja.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaBaja.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaBaja.Location = New System.Drawing.Point(342, 93)
        Me.dtFechaBaja.Name = "dtFechaBaja"
        Me.dtFechaBaja.ShowCheckBox = True
        Me.dtFechaBaja.Size = New System.Drawing.Size(108, 21)
        Me.dtFechaBaja.TabIndex = 4
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(246, 96)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(93, 15)
        Me.Label46.TabIndex = 169
        Me.Label46.Text = "Fecha de Baja:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaAlta.Location = New System.Drawing.Point(105, 93)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Size = New System.Drawing.Size(96, 21)
        Me.dtFechaAlta.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(9, 96)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 15)
        Me.Label47.TabIndex = 168
        Me.Label47.Text = "Fecha de Alta:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chImprimirCuadrante
        '
        Me.chImprimirCuadrante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirCuadrante.Location = New System.Drawing.Point(105, 216)
        Me.chImprimirCuadrante.Name = "chImprimirCuadrante"
        Me.chImprimirCuadrante.Size = New System.Drawing.Size(183, 15)
        Me.chImprimirCuadrante.TabIndex = 12
        Me.chImprimirCuadrante.Text = "Imprimir cuadrante horas"
        '
        'txtNIF
        '
        Me.txtNIF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNIF.Location = New System.Drawing.Point(105, 20)
        Me.txtNIF.MaxLength = 15
        Me.txtNIF.Name = "txtNIF"
        Me.txtNIF.Size = New System.Drawing.Size(90, 21)
        Me.txtNIF.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 15)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "N.I.F./C.I.F.:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEMail
        '
        Me.txtEMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMail.Location = New System.Drawing.Point(105, 258)
        Me.txtEMail.MaxLength = 50
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(663, 21)
        Me.txtEMail.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(42, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 15)
        Me.Label10.TabIndex = 148
        Me.Label10.Text = "E-Mail:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(105, 189)
        Me.txtTelefono.MaxLength = 20
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(138, 21)
        Me.txtTelefono.TabIndex = 10
        '
        'txtPais
        '
        Me.txtPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Location = New System.Drawing.Point(483, 165)
        Me.txtPais.MaxLength = 30
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(285, 21)
        Me.txtPais.TabIndex = 9
        '
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Location = New System.Drawing.Point(105, 165)
        Me.txtProvincia.MaxLength = 50
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(324, 21)
        Me.txtProvincia.TabIndex = 8
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Location = New System.Drawing.Point(246, 141)
        Me.txtPoblacion.MaxLength = 50
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(522, 21)
        Me.txtPoblacion.TabIndex = 7
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(105, 45)
        Me.txtNombre.MaxLength = 150
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(663, 21)
        Me.txtNombre.TabIndex = 1
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccion.Location = New System.Drawing.Point(105, 117)
        Me.txtDireccion.MaxLength = 100
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(663, 21)
        Me.txtDireccion.TabIndex = 5
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono2.Location = New System.Drawing.Point(246, 189)
        Me.txtTelefono2.MaxLength = 20
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(138, 21)
        Me.txtTelefono2.TabIndex = 11
        '
        'txtCPostal
        '
        Me.txtCPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPostal.Location = New System.Drawing.Point(105, 141)
        Me.txtCPostal.MaxLength = 10
        Me.txtCPostal.Name = "txtCPostal"
        Me.txtCPostal.Size = New System.Drawing.Size(65, 21)
        Me.txtCPostal.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(177, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 15)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Población:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(30, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 15)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Teléfonos:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(105, 282)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(663, 48)
        Me.txtObservaciones.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 285)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 15)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Observaciones:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(438, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "País:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Provincia:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(33, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "C. Postal:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Dirección:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Nombre:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombreVenta
        '
        Me.txtNombreVenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreVenta.Location = New System.Drawing.Point(105, 69)
        Me.txtNombreVenta.MaxLength = 150
        Me.txtNombreVenta.Name = "txtNombreVenta"
        Me.txtNombreVenta.Size = New System.Drawing.Size(663, 21)
        Me.txtNombreVenta.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 15)
        Me.Label18.TabIndex = 153
        Me.Label18.Text = "Nombre venta:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(55, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 127
        Me.Label14.Text = "Código:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.btnActualizar)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.dgHoras)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.udAño)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(829, 487)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Vacaciones y Festivos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnActualizar
        '
        Me.btnActualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizar.ForeColor = System.Drawing.Color.Black
        Me.btnActualizar.Image = CType(resources.GetObject("btnActualizar.Image"), System.Drawing.Image)
        Me.btnActualizar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActualizar.Location = New System.Drawing.Point(629, 59)
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.Size = New System.Drawing.Size(169, 50)
        Me.btnActualizar.TabIndex = 103
        Me.btnActualizar.Text = "Actualizar a Todos Los Operarios"
        Me.btnActualizar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnActualizar, "Añadir Intervalo")
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(408, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(115, 16)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Horas a Realizar :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgHoras
        '
        Me.dgHoras.AllowUserToAddRows = False
        Me.dgHoras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgHoras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cMes, Me.cHoras})
        Me.dgHoras.Location = New System.Drawing.Point(411, 61)
        Me.dgHoras.Name = "dgHoras"
        Me.dgHoras.RowHeadersVisible = False
        Me.dgHoras.Size = New System.Drawing.Size(212, 378)
        Me.dgHoras.TabIndex = 101
        '
        'cMes
        '
        Me.cMes.HeaderText = "Mes"
        Me.cMes.MaxInputLength = 6
        Me.cMes.Name = "cMes"
        Me.cMes.ReadOnly = True
        Me.cMes.Width = 120
        '
        'cHoras
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cHoras.DefaultCellStyle = DataGridViewCellStyle4
        Me.cHoras.HeaderText = "Horas"
        Me.cHoras.Name = "cHoras"
        Me.cHoras.Width = 80
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(18, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(36, 16)
        Me.Label40.TabIndex = 100
        Me.Label40.Text = "Año:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(57, 15)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.ReadOnly = True
        Me.udAño.Size = New System.Drawing.Size(52, 21)
        Me.udAño.TabIndex = 99
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnEliminarLinea)
        Me.GroupBox2.Controls.Add(Me.btnAgregarLinea)
        Me.GroupBox2.Controls.Add(Me.TablaFestivos)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(323, 410)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'btnEliminarLinea
        '
        Me.btnEliminarLinea.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarLinea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarLinea.Image = CType(resources.GetObject("btnEliminarLinea.Image"), System.Drawing.Image)
        Me.btnEliminarLinea.Location = New System.Drawing.Point(288, 48)
        Me.btnEliminarLinea.Name = "btnEliminarLinea"
        Me.btnEliminarLinea.Size = New System.Drawing.Size(27, 21)
        Me.btnEliminarLinea.TabIndex = 10
        Me.btnEliminarLinea.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarLinea, "Eliminar Intervalos")
        '
        'btnAgregarLinea
        '
        Me.btnAgregarLinea.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarLinea.ForeColor = System.Drawing.Color.Green
        Me.btnAgregarLinea.Image = CType(resources.GetObject("btnAgregarLinea.Image"), System.Drawing.Image)
        Me.btnAgregarLinea.Location = New System.Drawing.Point(288, 24)
        Me.btnAgregarLinea.Name = "btnAgregarLinea"
        Me.btnAgregarLinea.Size = New System.Drawing.Size(27, 21)
        Me.btnAgregarLinea.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnAgregarLinea, "Añadir Intervalo")
        '
        'TablaFestivos
        '
        Me.TablaFestivos.BackColor = System.Drawing.Color.White
        Me.TablaFestivos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaFestivos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader7})
        Me.TablaFestivos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaFestivos.FullRowSelect = True
        Me.TablaFestivos.GridLines = True
        Me.TablaFestivos.Location = New System.Drawing.Point(12, 21)
        Me.TablaFestivos.Name = "TablaFestivos"
        Me.TablaFestivos.Size = New System.Drawing.Size(270, 378)
        Me.TablaFestivos.TabIndex = 4
        Me.TablaFestivos.UseCompatibleStateImageBehavior = False
        Me.TablaFestivos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Desde"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Hasta"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Horas"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 65
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.udAño2)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(829, 487)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "Bajas y Enfermedades"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(18, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(36, 16)
        Me.Label41.TabIndex = 103
        Me.Label41.Text = "Año:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño2
        '
        Me.udAño2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño2.Location = New System.Drawing.Point(57, 15)
        Me.udAño2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño2.Name = "udAño2"
        Me.udAño2.ReadOnly = True
        Me.udAño2.Size = New System.Drawing.Size(52, 21)
        Me.udAño2.TabIndex = 102
        Me.udAño2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnEliminarEnfermedad)
        Me.GroupBox9.Controls.Add(Me.btnAñadirEnfermedad)
        Me.GroupBox9.Controls.Add(Me.TablaBajas)
        Me.GroupBox9.Location = New System.Drawing.Point(10, 40)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(548, 410)
        Me.GroupBox9.TabIndex = 101
        Me.GroupBox9.TabStop = False
        '
        'btnEliminarEnfermedad
        '
        Me.btnEliminarEnfermedad.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarEnfermedad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarEnfermedad.Image = CType(resources.GetObject("btnEliminarEnfermedad.Image"), System.Drawing.Image)
        Me.btnEliminarEnfermedad.Location = New System.Drawing.Point(513, 45)
        Me.btnEliminarEnfermedad.Name = "btnEliminarEnfermedad"
        Me.btnEliminarEnfermedad.Size = New System.Drawing.Size(27, 21)
        Me.btnEliminarEnfermedad.TabIndex = 10
        Me.btnEliminarEnfermedad.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarEnfermedad, "Eliminar Intervalos")
        '
        'btnAñadirEnfermedad
        '
        Me.btnAñadirEnfermedad.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirEnfermedad.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirEnfermedad.Image = CType(resources.GetObject("btnAñadirEnfermedad.Image"), System.Drawing.Image)
        Me.btnAñadirEnfermedad.Location = New System.Drawing.Point(513, 21)
        Me.btnAñadirEnfermedad.Name = "btnAñadirEnfermedad"
        Me.btnAñadirEnfermedad.Size = New System.Drawing.Size(27, 21)
        Me.btnAñadirEnfermedad.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnAñadirEnfermedad, "Añadir Intervalo")
        '
        'TablaBajas
        '
        Me.TablaBajas.BackColor = System.Drawing.Color.White
        Me.TablaBajas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaBajas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader5})
        Me.TablaBajas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaBajas.FullRowSelect = True
        Me.TablaBajas.GridLines = True
        Me.TablaBajas.Location = New System.Drawing.Point(12, 21)
        Me.TablaBajas.Name = "TablaBajas"
        Me.TablaBajas.Size = New System.Drawing.Size(495, 378)
        Me.TablaBajas.TabIndex = 4
        Me.TablaBajas.UseCompatibleStateImageBehavior = False
        Me.TablaBajas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Desde"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Hasta"
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Horas"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 65
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Tipo"
        Me.ColumnHeader5.Width = 226
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(829, 487)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Precios"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtPlus)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.lbKm)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.lbGuardia)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.lbPernoctaInter)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.lbPernocta)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.lbNocturnidad)
        Me.GroupBox3.Controls.Add(Me.txtPrecioCoste)
        Me.GroupBox3.Controls.Add(Me.txtBeneficio1)
        Me.GroupBox3.Controls.Add(Me.txtBeneficio)
        Me.GroupBox3.Controls.Add(Me.txtPrecio)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(668, 359)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Precios"
        '
        'txtPlus
        '
        Me.txtPlus.Decimals = CType(4, Byte)
        Me.txtPlus.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPlus.Format = TextBoxConFormatoVB.tbFormats.MONEY
        Me.txtPlus.Location = New System.Drawing.Point(117, 163)
        Me.txtPlus.Name = "txtPlus"
        Me.txtPlus.Size = New System.Drawing.Size(96, 21)
        Me.txtPlus.TabIndex = 255
        Me.txtPlus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPlus.UserValues = Nothing
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(219, 166)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(28, 16)
        Me.Label51.TabIndex = 257
        Me.Label51.Text = "€"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(15, 166)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(99, 15)
        Me.Label52.TabIndex = 256
        Me.Label52.Text = "Plus Mensual :"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(225, 330)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(117, 15)
        Me.Label45.TabIndex = 254
        Me.Label45.Text = "Precio por km.:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbKm
        '
        Me.lbKm.BackColor = System.Drawing.SystemColors.Info
        Me.lbKm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbKm.Decimals = CType(2, Byte)
        Me.lbKm.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbKm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKm.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.lbKm.Location = New System.Drawing.Point(345, 327)
        Me.lbKm.Name = "lbKm"
        Me.lbKm.ReadOnly = True
        Me.lbKm.Size = New System.Drawing.Size(66, 21)
        Me.lbKm.TabIndex = 253
        Me.lbKm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbKm.UserValues = Nothing
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(225, 306)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(117, 15)
        Me.Label44.TabIndex = 252
        Me.Label44.Text = "Guardia:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbGuardia
        '
        Me.lbGuardia.BackColor = System.Drawing.SystemColors.Info
        Me.lbGuardia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGuardia.Decimals = CType(2, Byte)
        Me.lbGuardia.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbGuardia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGuardia.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.lbGuardia.Location = New System.Drawing.Point(345, 303)
        Me.lbGuardia.Name = "lbGuardia"
        Me.lbGuardia.ReadOnly = True
        Me.lbGuardia.Size = New System.Drawing.Size(66, 21)
        Me.lbGuardia.TabIndex = 251
        Me.lbGuardia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbGuardia.UserValues = Nothing
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(182, 282)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(160, 15)
        Me.Label43.TabIndex = 250
        Me.Label43.Text = "Pernocta Internac.:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPernoctaInter
        '
        Me.lbPernoctaInter.BackColor = System.Drawing.SystemColors.Info
        Me.lbPernoctaInter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPernoctaInter.Decimals = CType(2, Byte)
        Me.lbPernoctaInter.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbPernoctaInter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPernoctaInter.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.lbPernoctaInter.Location = New System.Drawing.Point(345, 279)
        Me.lbPernoctaInter.Name = "lbPernoctaInter"
        Me.lbPernoctaInter.ReadOnly = True
        Me.lbPernoctaInter.Size = New System.Drawing.Size(66, 21)
        Me.lbPernoctaInter.TabIndex = 249
        Me.lbPernoctaInter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbPernoctaInter.UserValues = Nothing
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(225, 258)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 15)
        Me.Label42.TabIndex = 248
        Me.Label42.Text = "Pernocta Nacion.:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPernocta
        '
        Me.lbPernocta.BackColor = System.Drawing.SystemColors.Info
        Me.lbPernocta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPernocta.Decimals = CType(2, Byte)
        Me.lbPernocta.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbPernocta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPernocta.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.lbPernocta.Location = New System.Drawing.Point(345, 255)
        Me.lbPernocta.Name = "lbPernocta"
        Me.lbPernocta.ReadOnly = True
        Me.lbPernocta.Size = New System.Drawing.Size(66, 21)
        Me.lbPernocta.TabIndex = 247
        Me.lbPernocta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbPernocta.UserValues = Nothing
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(258, 234)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(84, 15)
        Me.Label39.TabIndex = 246
        Me.Label39.Text = "Nocturnidad:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNocturnidad
        '
        Me.lbNocturnidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbNocturnidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNocturnidad.Decimals = CType(2, Byte)
        Me.lbNocturnidad.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.lbNocturnidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNocturnidad.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.lbNocturnidad.Location = New System.Drawing.Point(345, 231)
        Me.lbNocturnidad.Name = "lbNocturnidad"
        Me.lbNocturnidad.ReadOnly = True
        Me.lbNocturnidad.Size = New System.Drawing.Size(66, 21)
        Me.lbNocturnidad.TabIndex = 245
        Me.lbNocturnidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbNocturnidad.UserValues = Nothing
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Decimals = CType(4, Byte)
        Me.txtPrecioCoste.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPrecioCoste.Format = TextBoxConFormatoVB.tbFormats.MONEY
        Me.txtPrecioCoste.Location = New System.Drawing.Point(117, 48)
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
        Me.txtBeneficio1.Format = TextBoxConFormatoVB.tbFormats.MONEY
        Me.txtBeneficio1.Location = New System.Drawing.Point(117, 72)
        Me.txtBeneficio1.Name = "txtBeneficio1"
        Me.txtBeneficio1.Size = New System.Drawing.Size(96, 21)
        Me.txtBeneficio1.TabIndex = 2
        Me.txtBeneficio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBeneficio1.UserValues = Nothing
        '
        'txtBeneficio
        '
        Me.txtBeneficio.Decimals = CType(4, Byte)
        Me.txtBeneficio.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtBeneficio.Format = TextBoxConFormatoVB.tbFormats.MONEY
        Me.txtBeneficio.Location = New System.Drawing.Point(117, 96)
        Me.txtBeneficio.Name = "txtBeneficio"
        Me.txtBeneficio.Size = New System.Drawing.Size(96, 21)
        Me.txtBeneficio.TabIndex = 3
        Me.txtBeneficio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBeneficio.UserValues = Nothing
        '
        'txtPrecio
        '
        Me.txtPrecio.Decimals = CType(4, Byte)
        Me.txtPrecio.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtPrecio.Format = TextBoxConFormatoVB.tbFormats.MONEY
        Me.txtPrecio.Location = New System.Drawing.Point(117, 24)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(96, 21)
        Me.txtPrecio.TabIndex = 0
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrecio.UserValues = Nothing
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(219, 75)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 16)
        Me.Label30.TabIndex = 244
        Me.Label30.Text = "%"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(219, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 16)
        Me.Label28.TabIndex = 243
        Me.Label28.Text = "€"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(219, 99)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(28, 16)
        Me.Label31.TabIndex = 242
        Me.Label31.Text = "€"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(219, 27)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(28, 16)
        Me.Label32.TabIndex = 241
        Me.Label32.Text = "€"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(27, 51)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(87, 15)
        Me.Label33.TabIndex = 240
        Me.Label33.Text = "Precio Neto:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(27, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 15)
        Me.Label34.TabIndex = 239
        Me.Label34.Text = "PVP:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(15, 99)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(99, 15)
        Me.Label35.TabIndex = 238
        Me.Label35.Text = "Margen Valor:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 75)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 15)
        Me.Label36.TabIndex = 237
        Me.Label36.Text = "Margen %:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.txtDomPrecio1)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(261, 177)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(381, 51)
        Me.GroupBox4.TabIndex = 135
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Domingos y festivos"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(184, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 15)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "Coste/hora:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Visible = False
        '
        'txtDomPrecio1
        '
        Me.txtDomPrecio1.BackColor = System.Drawing.SystemColors.Info
        Me.txtDomPrecio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDomPrecio1.Decimals = CType(2, Byte)
        Me.txtDomPrecio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDomPrecio1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomPrecio1.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtDomPrecio1.Location = New System.Drawing.Point(295, 21)
        Me.txtDomPrecio1.Name = "txtDomPrecio1"
        Me.txtDomPrecio1.ReadOnly = True
        Me.txtDomPrecio1.Size = New System.Drawing.Size(66, 21)
        Me.txtDomPrecio1.TabIndex = 3
        Me.txtDomPrecio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDomPrecio1.UserValues = Nothing
        Me.txtDomPrecio1.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.txtSabPrecio1)
        Me.GroupBox5.Controls.Add(Me.txtSabHasta1)
        Me.GroupBox5.Controls.Add(Me.txtSabDe1)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(261, 120)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(381, 51)
        Me.GroupBox5.TabIndex = 134
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sábados"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(210, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 15)
        Me.Label16.TabIndex = 106
        Me.Label16.Text = "Coste/hora:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(111, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 15)
        Me.Label17.TabIndex = 102
        Me.Label17.Text = "Hasta:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(21, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 15)
        Me.Label21.TabIndex = 99
        Me.Label21.Text = "De:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Visible = False
        '
        'txtSabPrecio1
        '
        Me.txtSabPrecio1.BackColor = System.Drawing.SystemColors.Info
        Me.txtSabPrecio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSabPrecio1.Decimals = CType(2, Byte)
        Me.txtSabPrecio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtSabPrecio1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSabPrecio1.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtSabPrecio1.Location = New System.Drawing.Point(295, 20)
        Me.txtSabPrecio1.Name = "txtSabPrecio1"
        Me.txtSabPrecio1.ReadOnly = True
        Me.txtSabPrecio1.Size = New System.Drawing.Size(66, 21)
        Me.txtSabPrecio1.TabIndex = 3
        Me.txtSabPrecio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSabPrecio1.UserValues = Nothing
        Me.txtSabPrecio1.Visible = False
        '
        'txtSabHasta1
        '
        Me.txtSabHasta1.BackColor = System.Drawing.SystemColors.Info
        Me.txtSabHasta1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSabHasta1.Decimals = CType(2, Byte)
        Me.txtSabHasta1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtSabHasta1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSabHasta1.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtSabHasta1.Location = New System.Drawing.Point(159, 21)
        Me.txtSabHasta1.Name = "txtSabHasta1"
        Me.txtSabHasta1.ReadOnly = True
        Me.txtSabHasta1.Size = New System.Drawing.Size(45, 21)
        Me.txtSabHasta1.TabIndex = 2
        Me.txtSabHasta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSabHasta1.UserValues = Nothing
        Me.txtSabHasta1.Visible = False
        '
        'txtSabDe1
        '
        Me.txtSabDe1.BackColor = System.Drawing.SystemColors.Info
        Me.txtSabDe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSabDe1.Decimals = CType(2, Byte)
        Me.txtSabDe1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtSabDe1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSabDe1.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtSabDe1.Location = New System.Drawing.Point(54, 21)
        Me.txtSabDe1.Name = "txtSabDe1"
        Me.txtSabDe1.ReadOnly = True
        Me.txtSabDe1.Size = New System.Drawing.Size(45, 21)
        Me.txtSabDe1.TabIndex = 1
        Me.txtSabDe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSabDe1.UserValues = Nothing
        Me.txtSabDe1.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.txtLabPrecio3)
        Me.GroupBox6.Controls.Add(Me.txtLabHasta3)
        Me.GroupBox6.Controls.Add(Me.txtLabDe3)
        Me.GroupBox6.Controls.Add(Me.txtLabPrecio2)
        Me.GroupBox6.Controls.Add(Me.txtLabHasta2)
        Me.GroupBox6.Controls.Add(Me.txtLabDe2)
        Me.GroupBox6.Controls.Add(Me.txtLabPrecio1)
        Me.GroupBox6.Controls.Add(Me.txtLabHasta1)
        Me.GroupBox6.Controls.Add(Me.txtLabDe1)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(261, 18)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(381, 96)
        Me.GroupBox6.TabIndex = 133
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Laborables"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(210, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 15)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "Coste/hora:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Visible = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(210, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 15)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "Coste/hora:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Visible = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(210, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 15)
        Me.Label20.TabIndex = 105
        Me.Label20.Text = "Coste/hora:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(111, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 15)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Hasta:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Visible = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(111, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 15)
        Me.Label23.TabIndex = 103
        Me.Label23.Text = "Hasta:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Visible = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(111, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 15)
        Me.Label24.TabIndex = 102
        Me.Label24.Text = "Hasta:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(21, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 15)
        Me.Label25.TabIndex = 101
        Me.Label25.Text = "De:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(21, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 15)
        Me.Label26.TabIndex = 100
        Me.Label26.Text = "De:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(21, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 15)
        Me.Label27.TabIndex = 99
        Me.Label27.Text = "De:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Visible = False
        '
        'txtLabPrecio3
        '
        Me.txtLabPrecio3.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabPrecio3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabPrecio3.Decimals = CType(2, Byte)
        Me.txtLabPrecio3.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabPrecio3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabPrecio3.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabPrecio3.Location = New System.Drawing.Point(295, 69)
        Me.txtLabPrecio3.Name = "txtLabPrecio3"
        Me.txtLabPrecio3.ReadOnly = True
        Me.txtLabPrecio3.Size = New System.Drawing.Size(66, 21)
        Me.txtLabPrecio3.TabIndex = 11
        Me.txtLabPrecio3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabPrecio3.UserValues = Nothing
        Me.txtLabPrecio3.Visible = False
        '
        'txtLabHasta3
        '
        Me.txtLabHasta3.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabHasta3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabHasta3.Decimals = CType(2, Byte)
        Me.txtLabHasta3.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabHasta3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabHasta3.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabHasta3.Location = New System.Drawing.Point(159, 69)
        Me.txtLabHasta3.Name = "txtLabHasta3"
        Me.txtLabHasta3.ReadOnly = True
        Me.txtLabHasta3.Size = New System.Drawing.Size(45, 21)
        Me.txtLabHasta3.TabIndex = 10
        Me.txtLabHasta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabHasta3.UserValues = Nothing
        Me.txtLabHasta3.Visible = False
        '
        'txtLabDe3
        '
        Me.txtLabDe3.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabDe3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabDe3.Decimals = CType(2, Byte)
        Me.txtLabDe3.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabDe3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabDe3.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabDe3.Location = New System.Drawing.Point(54, 69)
        Me.txtLabDe3.Name = "txtLabDe3"
        Me.txtLabDe3.ReadOnly = True
        Me.txtLabDe3.Size = New System.Drawing.Size(45, 21)
        Me.txtLabDe3.TabIndex = 9
        Me.txtLabDe3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabDe3.UserValues = Nothing
        Me.txtLabDe3.Visible = False
        '
        'txtLabPrecio2
        '
        Me.txtLabPrecio2.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabPrecio2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabPrecio2.Decimals = CType(2, Byte)
        Me.txtLabPrecio2.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabPrecio2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabPrecio2.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabPrecio2.Location = New System.Drawing.Point(295, 45)
        Me.txtLabPrecio2.Name = "txtLabPrecio2"
        Me.txtLabPrecio2.ReadOnly = True
        Me.txtLabPrecio2.Size = New System.Drawing.Size(66, 21)
        Me.txtLabPrecio2.TabIndex = 7
        Me.txtLabPrecio2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabPrecio2.UserValues = Nothing
        Me.txtLabPrecio2.Visible = False
        '
        'txtLabHasta2
        '
        Me.txtLabHasta2.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabHasta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabHasta2.Decimals = CType(2, Byte)
        Me.txtLabHasta2.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabHasta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabHasta2.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabHasta2.Location = New System.Drawing.Point(159, 45)
        Me.txtLabHasta2.Name = "txtLabHasta2"
        Me.txtLabHasta2.ReadOnly = True
        Me.txtLabHasta2.Size = New System.Drawing.Size(45, 21)
        Me.txtLabHasta2.TabIndex = 6
        Me.txtLabHasta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabHasta2.UserValues = Nothing
        Me.txtLabHasta2.Visible = False
        '
        'txtLabDe2
        '
        Me.txtLabDe2.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabDe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabDe2.Decimals = CType(2, Byte)
        Me.txtLabDe2.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabDe2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabDe2.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabDe2.Location = New System.Drawing.Point(54, 45)
        Me.txtLabDe2.Name = "txtLabDe2"
        Me.txtLabDe2.ReadOnly = True
        Me.txtLabDe2.Size = New System.Drawing.Size(45, 21)
        Me.txtLabDe2.TabIndex = 5
        Me.txtLabDe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabDe2.UserValues = Nothing
        Me.txtLabDe2.Visible = False
        '
        'txtLabPrecio1
        '
        Me.txtLabPrecio1.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabPrecio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabPrecio1.Decimals = CType(2, Byte)
        Me.txtLabPrecio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabPrecio1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabPrecio1.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabPrecio1.Location = New System.Drawing.Point(295, 21)
        Me.txtLabPrecio1.Name = "txtLabPrecio1"
        Me.txtLabPrecio1.ReadOnly = True
        Me.txtLabPrecio1.Size = New System.Drawing.Size(66, 21)
        Me.txtLabPrecio1.TabIndex = 3
        Me.txtLabPrecio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabPrecio1.UserValues = Nothing
        Me.txtLabPrecio1.Visible = False
        '
        'txtLabHasta1
        '
        Me.txtLabHasta1.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabHasta1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabHasta1.Decimals = CType(2, Byte)
        Me.txtLabHasta1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabHasta1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabHasta1.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabHasta1.Location = New System.Drawing.Point(159, 21)
        Me.txtLabHasta1.Name = "txtLabHasta1"
        Me.txtLabHasta1.ReadOnly = True
        Me.txtLabHasta1.Size = New System.Drawing.Size(45, 21)
        Me.txtLabHasta1.TabIndex = 2
        Me.txtLabHasta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabHasta1.UserValues = Nothing
        Me.txtLabHasta1.Visible = False
        '
        'txtLabDe1
        '
        Me.txtLabDe1.BackColor = System.Drawing.SystemColors.Info
        Me.txtLabDe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLabDe1.Decimals = CType(2, Byte)
        Me.txtLabDe1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabDe1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabDe1.Format = TextBoxConFormatoVB.tbFormats.MONEY_DEC_2
        Me.txtLabDe1.Location = New System.Drawing.Point(54, 21)
        Me.txtLabDe1.Name = "txtLabDe1"
        Me.txtLabDe1.ReadOnly = True
        Me.txtLabDe1.Size = New System.Drawing.Size(45, 21)
        Me.txtLabDe1.TabIndex = 1
        Me.txtLabDe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabDe1.UserValues = Nothing
        Me.txtLabDe1.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ListaCorreos)
        Me.TabPage5.Controls.Add(Me.Panel2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(829, 487)
        Me.TabPage5.TabIndex = 6
        Me.TabPage5.Text = "Cuentas de Correo"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ListaCorreos
        '
        Me.ListaCorreos.BackColor = System.Drawing.Color.White
        Me.ListaCorreos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaCorreos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListaCorreos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListaCorreos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaCorreos.FullRowSelect = True
        Me.ListaCorreos.GridLines = True
        Me.ListaCorreos.HideSelection = False
        Me.ListaCorreos.Location = New System.Drawing.Point(0, 0)
        Me.ListaCorreos.Name = "ListaCorreos"
        Me.ListaCorreos.Size = New System.Drawing.Size(789, 487)
        Me.ListaCorreos.TabIndex = 16
        Me.ListaCorreos.UseCompatibleStateImageBehavior = False
        Me.ListaCorreos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Dirección de correo"
        Me.ColumnHeader8.Width = 262
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Servidor SMTP"
        Me.ColumnHeader9.Width = 235
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Usuario"
        Me.ColumnHeader10.Width = 191
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Predef."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnModificarCuenta)
        Me.Panel2.Controls.Add(Me.btnEliminarCuenta)
        Me.Panel2.Controls.Add(Me.btnAñadirCuenta)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(789, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(40, 487)
        Me.Panel2.TabIndex = 17
        '
        'btnModificarCuenta
        '
        Me.btnModificarCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarCuenta.Image = CType(resources.GetObject("btnModificarCuenta.Image"), System.Drawing.Image)
        Me.btnModificarCuenta.Location = New System.Drawing.Point(6, 0)
        Me.btnModificarCuenta.Name = "btnModificarCuenta"
        Me.btnModificarCuenta.Size = New System.Drawing.Size(30, 22)
        Me.btnModificarCuenta.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnModificarCuenta, "Modificar Cuenta de Correo")
        '
        'btnEliminarCuenta
        '
        Me.btnEliminarCuenta.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarCuenta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarCuenta.Image = CType(resources.GetObject("btnEliminarCuenta.Image"), System.Drawing.Image)
        Me.btnEliminarCuenta.Location = New System.Drawing.Point(6, 50)
        Me.btnEliminarCuenta.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEliminarCuenta.Name = "btnEliminarCuenta"
        Me.btnEliminarCuenta.Size = New System.Drawing.Size(30, 22)
        Me.btnEliminarCuenta.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnEliminarCuenta, "Eliminar Cuenta de Correo")
        '
        'btnAñadirCuenta
        '
        Me.btnAñadirCuenta.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirCuenta.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirCuenta.Image = CType(resources.GetObject("btnAñadirCuenta.Image"), System.Drawing.Image)
        Me.btnAñadirCuenta.Location = New System.Drawing.Point(6, 25)
        Me.btnAñadirCuenta.Name = "btnAñadirCuenta"
        Me.btnAñadirCuenta.Size = New System.Drawing.Size(30, 22)
        Me.btnAñadirCuenta.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnAñadirCuenta, "Añadir Cuenta de Correo")
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Enabled = False
        Me.btnSiguiente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Location = New System.Drawing.Point(753, 6)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(30, 27)
        Me.btnSiguiente.TabIndex = 137
        Me.btnSiguiente.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnSiguiente, "Operario siguiente")
        '
        'btnAnterior
        '
        Me.btnAnterior.Enabled = False
        Me.btnAnterior.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Location = New System.Drawing.Point(720, 6)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(30, 27)
        Me.btnAnterior.TabIndex = 136
        Me.btnAnterior.Text = "<"
        Me.ToolTip1.SetToolTip(Me.btnAnterior, "Operario anterior")
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 0
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Name = "ToolBarButton6"
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 0
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Name = "ToolBarButton5"
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.ImageIndex = 4
        Me.ToolBarButton7.Name = "ToolBarButton7"
        Me.ToolBarButton7.ToolTipText = "Nuevo Operario (F2)"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Enabled = False
        Me.ToolBarButton8.ImageIndex = 5
        Me.ToolBarButton8.Name = "ToolBarButton8"
        Me.ToolBarButton8.ToolTipText = "Modificar Operario  (F3)"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Enabled = False
        Me.ToolBarButton9.ImageIndex = 7
        Me.ToolBarButton9.Name = "ToolBarButton9"
        Me.ToolBarButton9.ToolTipText = "Guardar Operario (F4)"
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Enabled = False
        Me.ToolBarButton10.ImageIndex = 6
        Me.ToolBarButton10.Name = "ToolBarButton10"
        Me.ToolBarButton10.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Enabled = False
        Me.ToolBarButton11.ImageIndex = 8
        Me.ToolBarButton11.Name = "ToolBarButton11"
        Me.ToolBarButton11.ToolTipText = "Eliminar Operario (F5)"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Name = "ToolBarButton13"
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.ImageIndex = 17
        Me.ToolBarButton14.Name = "ToolBarButton14"
        Me.ToolBarButton14.ToolTipText = "Buscar Operario (F6)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.lbOperario)
        Me.Panel1.Controls.Add(Me.lbNOperario)
        Me.Panel1.Controls.Add(Me.btnSiguiente)
        Me.Panel1.Controls.Add(Me.btnAnterior)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(837, 43)
        Me.Panel1.TabIndex = 135
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(54, 12)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 15)
        Me.Label37.TabIndex = 157
        Me.Label37.Text = "Operario:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(-69, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 15)
        Me.Label38.TabIndex = 156
        Me.Label38.Text = "Cliente:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbOperario
        '
        Me.lbOperario.BackColor = System.Drawing.Color.LightYellow
        Me.lbOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Location = New System.Drawing.Point(183, 9)
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(531, 21)
        Me.lbOperario.TabIndex = 155
        Me.lbOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNOperario
        '
        Me.lbNOperario.BackColor = System.Drawing.Color.LightYellow
        Me.lbNOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOperario.Location = New System.Drawing.Point(117, 9)
        Me.lbNOperario.Name = "lbNOperario"
        Me.lbNOperario.Size = New System.Drawing.Size(63, 21)
        Me.lbNOperario.TabIndex = 154
        Me.lbNOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Mes"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Horas"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'Barra
        '
        Me.Barra.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnImprimir, Me.btnImprimirCodigos})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(8, 5, 5, 5)
        Me.Barra.Size = New System.Drawing.Size(837, 33)
        Me.Barra.TabIndex = 136
        Me.Barra.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 20)
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 20)
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.Enabled = False
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 20)
        Me.btnModificar.Tag = ""
        Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 20)
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGuardar.ToolTipText = "Guardar (F5)"
        '
        'btnCancelar
        '
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 20)
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 20)
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminar.ToolTipText = "Eliminar (F6)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'btnBuscar
        '
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 20)
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBuscar.ToolTipText = "Buscar (F7)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 20)
        Me.btnImprimir.ToolTipText = "Imprimir (F8)"
        '
        'btnImprimirCodigos
        '
        Me.btnImprimirCodigos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirCodigos.Image = CType(resources.GetObject("btnImprimirCodigos.Image"), System.Drawing.Image)
        Me.btnImprimirCodigos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirCodigos.Name = "btnImprimirCodigos"
        Me.btnImprimirCodigos.Size = New System.Drawing.Size(23, 20)
        Me.btnImprimirCodigos.Text = "ToolStripButton1"
        '
        'frmOperarios
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(837, 589)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmOperarios"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Operarios"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgHoras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.udAño2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
