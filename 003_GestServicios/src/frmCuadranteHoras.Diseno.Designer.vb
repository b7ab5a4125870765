Partial Class frmCuadranteHoras
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCuadranteHoras))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.t1 = New System.Windows.Forms.Label
        Me.t2 = New System.Windows.Forms.Label
        Me.t3 = New System.Windows.Forms.Label
        Me.t4 = New System.Windows.Forms.Label
        Me.t5 = New System.Windows.Forms.Label
        Me.t6 = New System.Windows.Forms.Label
        Me.t7 = New System.Windows.Forms.Label
        Me.lb7 = New System.Windows.Forms.Label
        Me.lb14 = New System.Windows.Forms.Label
        Me.lb13 = New System.Windows.Forms.Label
        Me.lb12 = New System.Windows.Forms.Label
        Me.lb11 = New System.Windows.Forms.Label
        Me.lb10 = New System.Windows.Forms.Label
        Me.lb9 = New System.Windows.Forms.Label
        Me.lb8 = New System.Windows.Forms.Label
        Me.t14 = New System.Windows.Forms.Label
        Me.t13 = New System.Windows.Forms.Label
        Me.t12 = New System.Windows.Forms.Label
        Me.t11 = New System.Windows.Forms.Label
        Me.t10 = New System.Windows.Forms.Label
        Me.t9 = New System.Windows.Forms.Label
        Me.t8 = New System.Windows.Forms.Label
        Me.lb21 = New System.Windows.Forms.Label
        Me.lb20 = New System.Windows.Forms.Label
        Me.lb19 = New System.Windows.Forms.Label
        Me.lb18 = New System.Windows.Forms.Label
        Me.lb17 = New System.Windows.Forms.Label
        Me.lb16 = New System.Windows.Forms.Label
        Me.lb15 = New System.Windows.Forms.Label
        Me.lb28 = New System.Windows.Forms.Label
        Me.lb27 = New System.Windows.Forms.Label
        Me.lb26 = New System.Windows.Forms.Label
        Me.lb25 = New System.Windows.Forms.Label
        Me.lb24 = New System.Windows.Forms.Label
        Me.lb23 = New System.Windows.Forms.Label
        Me.lb22 = New System.Windows.Forms.Label
        Me.t28 = New System.Windows.Forms.Label
        Me.t27 = New System.Windows.Forms.Label
        Me.t26 = New System.Windows.Forms.Label
        Me.t25 = New System.Windows.Forms.Label
        Me.t24 = New System.Windows.Forms.Label
        Me.t23 = New System.Windows.Forms.Label
        Me.t22 = New System.Windows.Forms.Label
        Me.lb35 = New System.Windows.Forms.Label
        Me.lb34 = New System.Windows.Forms.Label
        Me.lb33 = New System.Windows.Forms.Label
        Me.lb32 = New System.Windows.Forms.Label
        Me.lb31 = New System.Windows.Forms.Label
        Me.lb30 = New System.Windows.Forms.Label
        Me.lb29 = New System.Windows.Forms.Label
        Me.t35 = New System.Windows.Forms.Label
        Me.t34 = New System.Windows.Forms.Label
        Me.t33 = New System.Windows.Forms.Label
        Me.t32 = New System.Windows.Forms.Label
        Me.t31 = New System.Windows.Forms.Label
        Me.t30 = New System.Windows.Forms.Label
        Me.t29 = New System.Windows.Forms.Label
        Me.lb5 = New System.Windows.Forms.Label
        Me.lb3 = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.Label
        Me.lb4 = New System.Windows.Forms.Label
        Me.lb6 = New System.Windows.Forms.Label
        Me.lb2 = New System.Windows.Forms.Label
        Me.t20 = New System.Windows.Forms.Label
        Me.t19 = New System.Windows.Forms.Label
        Me.t18 = New System.Windows.Forms.Label
        Me.t17 = New System.Windows.Forms.Label
        Me.t16 = New System.Windows.Forms.Label
        Me.t15 = New System.Windows.Forms.Label
        Me.t21 = New System.Windows.Forms.Label
        Me.lb42 = New System.Windows.Forms.Label
        Me.lb41 = New System.Windows.Forms.Label
        Me.lb40 = New System.Windows.Forms.Label
        Me.lb39 = New System.Windows.Forms.Label
        Me.lb38 = New System.Windows.Forms.Label
        Me.lb37 = New System.Windows.Forms.Label
        Me.lb36 = New System.Windows.Forms.Label
        Me.t42 = New System.Windows.Forms.Label
        Me.t41 = New System.Windows.Forms.Label
        Me.t40 = New System.Windows.Forms.Label
        Me.t39 = New System.Windows.Forms.Label
        Me.t38 = New System.Windows.Forms.Label
        Me.t37 = New System.Windows.Forms.Label
        Me.t36 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cbOperario = New System.Windows.Forms.ComboBox
        Me.udMes = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.udAño = New System.Windows.Forms.NumericUpDown
        Me.lbResumen = New System.Windows.Forms.Label
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.b423 = New System.Windows.Forms.Button
        Me.b413 = New System.Windows.Forms.Button
        Me.b403 = New System.Windows.Forms.Button
        Me.b393 = New System.Windows.Forms.Button
        Me.b383 = New System.Windows.Forms.Button
        Me.b373 = New System.Windows.Forms.Button
        Me.b363 = New System.Windows.Forms.Button
        Me.b353 = New System.Windows.Forms.Button
        Me.b343 = New System.Windows.Forms.Button
        Me.b333 = New System.Windows.Forms.Button
        Me.b323 = New System.Windows.Forms.Button
        Me.b313 = New System.Windows.Forms.Button
        Me.b303 = New System.Windows.Forms.Button
        Me.b293 = New System.Windows.Forms.Button
        Me.b283 = New System.Windows.Forms.Button
        Me.b273 = New System.Windows.Forms.Button
        Me.b263 = New System.Windows.Forms.Button
        Me.b253 = New System.Windows.Forms.Button
        Me.b243 = New System.Windows.Forms.Button
        Me.b233 = New System.Windows.Forms.Button
        Me.b223 = New System.Windows.Forms.Button
        Me.b213 = New System.Windows.Forms.Button
        Me.b203 = New System.Windows.Forms.Button
        Me.b193 = New System.Windows.Forms.Button
        Me.b183 = New System.Windows.Forms.Button
        Me.b173 = New System.Windows.Forms.Button
        Me.b163 = New System.Windows.Forms.Button
        Me.b153 = New System.Windows.Forms.Button
        Me.b143 = New System.Windows.Forms.Button
        Me.b133 = New System.Windows.Forms.Button
        Me.b123 = New System.Windows.Forms.Button
        Me.b113 = New System.Windows.Forms.Button
        Me.b103 = New System.Windows.Forms.Button
        Me.b93 = New System.Windows.Forms.Button
        Me.b83 = New System.Windows.Forms.Button
        Me.b73 = New System.Windows.Forms.Button
        Me.b63 = New System.Windows.Forms.Button
        Me.b53 = New System.Windows.Forms.Button
        Me.b43 = New System.Windows.Forms.Button
        Me.b33 = New System.Windows.Forms.Button
        Me.b23 = New System.Windows.Forms.Button
        Me.b13 = New System.Windows.Forms.Button
        Me.btnVer = New System.Windows.Forms.Button
        Me.btnModSalario = New System.Windows.Forms.Button
        Me.pSalario = New System.Windows.Forms.Panel
        Me.btnGuardarSalario = New System.Windows.Forms.Button
        Me.txtSalario = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.b422 = New System.Windows.Forms.Button
        Me.b421 = New System.Windows.Forms.Button
        Me.b412 = New System.Windows.Forms.Button
        Me.b411 = New System.Windows.Forms.Button
        Me.b402 = New System.Windows.Forms.Button
        Me.b401 = New System.Windows.Forms.Button
        Me.b392 = New System.Windows.Forms.Button
        Me.b391 = New System.Windows.Forms.Button
        Me.b382 = New System.Windows.Forms.Button
        Me.b381 = New System.Windows.Forms.Button
        Me.b372 = New System.Windows.Forms.Button
        Me.b371 = New System.Windows.Forms.Button
        Me.b362 = New System.Windows.Forms.Button
        Me.b361 = New System.Windows.Forms.Button
        Me.b352 = New System.Windows.Forms.Button
        Me.b351 = New System.Windows.Forms.Button
        Me.b342 = New System.Windows.Forms.Button
        Me.b341 = New System.Windows.Forms.Button
        Me.b332 = New System.Windows.Forms.Button
        Me.b331 = New System.Windows.Forms.Button
        Me.b322 = New System.Windows.Forms.Button
        Me.b321 = New System.Windows.Forms.Button
        Me.b312 = New System.Windows.Forms.Button
        Me.b311 = New System.Windows.Forms.Button
        Me.b302 = New System.Windows.Forms.Button
        Me.b301 = New System.Windows.Forms.Button
        Me.b292 = New System.Windows.Forms.Button
        Me.b291 = New System.Windows.Forms.Button
        Me.b282 = New System.Windows.Forms.Button
        Me.b281 = New System.Windows.Forms.Button
        Me.b272 = New System.Windows.Forms.Button
        Me.b271 = New System.Windows.Forms.Button
        Me.b262 = New System.Windows.Forms.Button
        Me.b261 = New System.Windows.Forms.Button
        Me.b252 = New System.Windows.Forms.Button
        Me.b251 = New System.Windows.Forms.Button
        Me.b242 = New System.Windows.Forms.Button
        Me.b241 = New System.Windows.Forms.Button
        Me.b232 = New System.Windows.Forms.Button
        Me.b231 = New System.Windows.Forms.Button
        Me.b222 = New System.Windows.Forms.Button
        Me.b221 = New System.Windows.Forms.Button
        Me.b212 = New System.Windows.Forms.Button
        Me.b211 = New System.Windows.Forms.Button
        Me.b202 = New System.Windows.Forms.Button
        Me.b201 = New System.Windows.Forms.Button
        Me.b192 = New System.Windows.Forms.Button
        Me.b191 = New System.Windows.Forms.Button
        Me.b182 = New System.Windows.Forms.Button
        Me.b181 = New System.Windows.Forms.Button
        Me.b172 = New System.Windows.Forms.Button
        Me.b171 = New System.Windows.Forms.Button
        Me.b162 = New System.Windows.Forms.Button
        Me.b161 = New System.Windows.Forms.Button
        Me.b152 = New System.Windows.Forms.Button
        Me.b151 = New System.Windows.Forms.Button
        Me.b142 = New System.Windows.Forms.Button
        Me.b141 = New System.Windows.Forms.Button
        Me.b132 = New System.Windows.Forms.Button
        Me.b131 = New System.Windows.Forms.Button
        Me.b122 = New System.Windows.Forms.Button
        Me.b121 = New System.Windows.Forms.Button
        Me.b112 = New System.Windows.Forms.Button
        Me.b111 = New System.Windows.Forms.Button
        Me.b102 = New System.Windows.Forms.Button
        Me.b101 = New System.Windows.Forms.Button
        Me.b92 = New System.Windows.Forms.Button
        Me.b91 = New System.Windows.Forms.Button
        Me.b82 = New System.Windows.Forms.Button
        Me.b81 = New System.Windows.Forms.Button
        Me.b72 = New System.Windows.Forms.Button
        Me.b71 = New System.Windows.Forms.Button
        Me.b62 = New System.Windows.Forms.Button
        Me.b61 = New System.Windows.Forms.Button
        Me.b52 = New System.Windows.Forms.Button
        Me.b51 = New System.Windows.Forms.Button
        Me.b42 = New System.Windows.Forms.Button
        Me.b41 = New System.Windows.Forms.Button
        Me.b32 = New System.Windows.Forms.Button
        Me.b31 = New System.Windows.Forms.Button
        Me.b22 = New System.Windows.Forms.Button
        Me.b21 = New System.Windows.Forms.Button
        Me.b12 = New System.Windows.Forms.Button
        Me.b11 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.BarraProgreso = New System.Windows.Forms.ProgressBar
        Me.btnCalcular = New System.Windows.Forms.Button
        Me.Tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.Tabla2 = New System.Windows.Forms.ListView
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimirResumen = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirDesglose = New System.Windows.Forms.ToolStripDropDownButton
        Me.SimpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IncluyendoOrdenesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TotalOperariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnIntroducirHoras = New System.Windows.Forms.ToolStripButton
        Me.tRedibujar = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        CType(Me.udMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pSalario.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lunes"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(117, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Martes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(219, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Miércoles"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(321, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Jueves"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(423, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Viernes"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(525, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Sábado"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(627, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Domingo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't1
        '
        Me.t1.BackColor = System.Drawing.Color.White
        Me.t1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.Location = New System.Drawing.Point(15, 101)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(100, 60)
        Me.t1.TabIndex = 7
        Me.t1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't2
        '
        Me.t2.BackColor = System.Drawing.Color.White
        Me.t2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2.Location = New System.Drawing.Point(117, 102)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(100, 60)
        Me.t2.TabIndex = 8
        Me.t2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't3
        '
        Me.t3.BackColor = System.Drawing.Color.White
        Me.t3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3.Location = New System.Drawing.Point(219, 102)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(100, 60)
        Me.t3.TabIndex = 9
        Me.t3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't4
        '
        Me.t4.BackColor = System.Drawing.Color.White
        Me.t4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t4.Location = New System.Drawing.Point(321, 102)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(100, 60)
        Me.t4.TabIndex = 10
        Me.t4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't5
        '
        Me.t5.BackColor = System.Drawing.Color.White
        Me.t5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t5.Location = New System.Drawing.Point(423, 102)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(100, 60)
        Me.t5.TabIndex = 11
        Me.t5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't6
        '
        Me.t6.BackColor = System.Drawing.Color.White
        Me.t6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t6.Location = New System.Drawing.Point(525, 102)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(100, 60)
        Me.t6.TabIndex = 12
        Me.t6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't7
        '
        Me.t7.BackColor = System.Drawing.Color.White
        Me.t7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t7.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7.Location = New System.Drawing.Point(627, 102)
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(100, 60)
        Me.t7.TabIndex = 13
        Me.t7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb7
        '
        Me.lb7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb7.Location = New System.Drawing.Point(627, 84)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(100, 20)
        Me.lb7.TabIndex = 20
        Me.lb7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb14
        '
        Me.lb14.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb14.Location = New System.Drawing.Point(627, 174)
        Me.lb14.Name = "lb14"
        Me.lb14.Size = New System.Drawing.Size(100, 20)
        Me.lb14.TabIndex = 34
        Me.lb14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb13
        '
        Me.lb13.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb13.Location = New System.Drawing.Point(525, 174)
        Me.lb13.Name = "lb13"
        Me.lb13.Size = New System.Drawing.Size(100, 20)
        Me.lb13.TabIndex = 33
        Me.lb13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb12
        '
        Me.lb12.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb12.Location = New System.Drawing.Point(423, 174)
        Me.lb12.Name = "lb12"
        Me.lb12.Size = New System.Drawing.Size(100, 20)
        Me.lb12.TabIndex = 32
        Me.lb12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb11
        '
        Me.lb11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb11.Location = New System.Drawing.Point(321, 174)
        Me.lb11.Name = "lb11"
        Me.lb11.Size = New System.Drawing.Size(100, 20)
        Me.lb11.TabIndex = 31
        Me.lb11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb10
        '
        Me.lb10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb10.Location = New System.Drawing.Point(219, 174)
        Me.lb10.Name = "lb10"
        Me.lb10.Size = New System.Drawing.Size(100, 20)
        Me.lb10.TabIndex = 30
        Me.lb10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb9
        '
        Me.lb9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb9.Location = New System.Drawing.Point(117, 174)
        Me.lb9.Name = "lb9"
        Me.lb9.Size = New System.Drawing.Size(100, 20)
        Me.lb9.TabIndex = 29
        Me.lb9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb8
        '
        Me.lb8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb8.Location = New System.Drawing.Point(15, 174)
        Me.lb8.Name = "lb8"
        Me.lb8.Size = New System.Drawing.Size(100, 20)
        Me.lb8.TabIndex = 28
        Me.lb8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't14
        '
        Me.t14.BackColor = System.Drawing.Color.White
        Me.t14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t14.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t14.Location = New System.Drawing.Point(627, 192)
        Me.t14.Name = "t14"
        Me.t14.Size = New System.Drawing.Size(100, 60)
        Me.t14.TabIndex = 27
        Me.t14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't13
        '
        Me.t13.BackColor = System.Drawing.Color.White
        Me.t13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t13.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t13.Location = New System.Drawing.Point(525, 192)
        Me.t13.Name = "t13"
        Me.t13.Size = New System.Drawing.Size(100, 60)
        Me.t13.TabIndex = 26
        Me.t13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't12
        '
        Me.t12.BackColor = System.Drawing.Color.White
        Me.t12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t12.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t12.Location = New System.Drawing.Point(423, 192)
        Me.t12.Name = "t12"
        Me.t12.Size = New System.Drawing.Size(100, 60)
        Me.t12.TabIndex = 25
        Me.t12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't11
        '
        Me.t11.BackColor = System.Drawing.Color.White
        Me.t11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t11.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t11.Location = New System.Drawing.Point(321, 192)
        Me.t11.Name = "t11"
        Me.t11.Size = New System.Drawing.Size(100, 60)
        Me.t11.TabIndex = 24
        Me.t11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't10
        '
        Me.t10.BackColor = System.Drawing.Color.White
        Me.t10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t10.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t10.Location = New System.Drawing.Point(219, 192)
        Me.t10.Name = "t10"
        Me.t10.Size = New System.Drawing.Size(100, 60)
        Me.t10.TabIndex = 23
        Me.t10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't9
        '
        Me.t9.BackColor = System.Drawing.Color.White
        Me.t9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t9.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t9.Location = New System.Drawing.Point(117, 192)
        Me.t9.Name = "t9"
        Me.t9.Size = New System.Drawing.Size(100, 60)
        Me.t9.TabIndex = 22
        Me.t9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't8
        '
        Me.t8.BackColor = System.Drawing.Color.White
        Me.t8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t8.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t8.Location = New System.Drawing.Point(15, 192)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(100, 60)
        Me.t8.TabIndex = 21
        Me.t8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb21
        '
        Me.lb21.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb21.Location = New System.Drawing.Point(627, 264)
        Me.lb21.Name = "lb21"
        Me.lb21.Size = New System.Drawing.Size(100, 20)
        Me.lb21.TabIndex = 48
        Me.lb21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb20
        '
        Me.lb20.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb20.Location = New System.Drawing.Point(525, 264)
        Me.lb20.Name = "lb20"
        Me.lb20.Size = New System.Drawing.Size(100, 20)
        Me.lb20.TabIndex = 47
        Me.lb20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb19
        '
        Me.lb19.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb19.Location = New System.Drawing.Point(423, 264)
        Me.lb19.Name = "lb19"
        Me.lb19.Size = New System.Drawing.Size(100, 20)
        Me.lb19.TabIndex = 46
        Me.lb19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb18
        '
        Me.lb18.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb18.Location = New System.Drawing.Point(321, 264)
        Me.lb18.Name = "lb18"
        Me.lb18.Size = New System.Drawing.Size(100, 20)
        Me.lb18.TabIndex = 45
        Me.lb18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb17
        '
        Me.lb17.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb17.Location = New System.Drawing.Point(219, 264)
        Me.lb17.Name = "lb17"
        Me.lb17.Size = New System.Drawing.Size(100, 20)
        Me.lb17.TabIndex = 44
        Me.lb17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb16
        '
        Me.lb16.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb16.Location = New System.Drawing.Point(117, 264)
        Me.lb16.Name = "lb16"
        Me.lb16.Size = New System.Drawing.Size(100, 20)
        Me.lb16.TabIndex = 43
        Me.lb16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb15
        '
        Me.lb15.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb15.Location = New System.Drawing.Point(15, 264)
        Me.lb15.Name = "lb15"
        Me.lb15.Size = New System.Drawing.Size(100, 20)
        Me.lb15.TabIndex = 42
        Me.lb15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb28
        '
        Me.lb28.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb28.Location = New System.Drawing.Point(627, 354)
        Me.lb28.Name = "lb28"
        Me.lb28.Size = New System.Drawing.Size(100, 20)
        Me.lb28.TabIndex = 62
        Me.lb28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb27
        '
        Me.lb27.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb27.Location = New System.Drawing.Point(525, 354)
        Me.lb27.Name = "lb27"
        Me.lb27.Size = New System.Drawing.Size(100, 20)
        Me.lb27.TabIndex = 61
        Me.lb27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb26
        '
        Me.lb26.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb26.Location = New System.Drawing.Point(423, 354)
        Me.lb26.Name = "lb26"
        Me.lb26.Size = New System.Drawing.Size(100, 20)
        Me.lb26.TabIndex = 60
        Me.lb26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb25
        '
        Me.lb25.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb25.Location = New System.Drawing.Point(321, 354)
        Me.lb25.Name = "lb25"
        Me.lb25.Size = New System.Drawing.Size(100, 20)
        Me.lb25.TabIndex = 59
        Me.lb25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb24
        '
        Me.lb24.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb24.Location = New System.Drawing.Point(219, 354)
        Me.lb24.Name = "lb24"
        Me.lb24.Size = New System.Drawing.Size(100, 20)
        Me.lb24.TabIndex = 58
        Me.lb24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb23
        '
        Me.lb23.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb23.Location = New System.Drawing.Point(117, 354)
        Me.lb23.Name = "lb23"
        Me.lb23.Size = New System.Drawing.Size(100, 20)
        Me.lb23.TabIndex = 57
        Me.lb23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb22
        '
        Me.lb22.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb22.Location = New System.Drawing.Point(15, 354)
        Me.lb22.Name = "lb22"
        Me.lb22.Size = New System.Drawing.Size(100, 20)
        Me.lb22.TabIndex = 56
        Me.lb22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't28
        '
        Me.t28.BackColor = System.Drawing.Color.White
        Me.t28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t28.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t28.Location = New System.Drawing.Point(627, 372)
        Me.t28.Name = "t28"
        Me.t28.Size = New System.Drawing.Size(100, 60)
        Me.t28.TabIndex = 55
        Me.t28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't27
        '
        Me.t27.BackColor = System.Drawing.Color.White
        Me.t27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t27.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t27.Location = New System.Drawing.Point(525, 372)
        Me.t27.Name = "t27"
        Me.t27.Size = New System.Drawing.Size(100, 60)
        Me.t27.TabIndex = 54
        Me.t27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't26
        '
        Me.t26.BackColor = System.Drawing.Color.White
        Me.t26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t26.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t26.Location = New System.Drawing.Point(423, 372)
        Me.t26.Name = "t26"
        Me.t26.Size = New System.Drawing.Size(100, 60)
        Me.t26.TabIndex = 53
        Me.t26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't25
        '
        Me.t25.BackColor = System.Drawing.Color.White
        Me.t25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t25.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t25.Location = New System.Drawing.Point(321, 372)
        Me.t25.Name = "t25"
        Me.t25.Size = New System.Drawing.Size(100, 60)
        Me.t25.TabIndex = 52
        Me.t25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't24
        '
        Me.t24.BackColor = System.Drawing.Color.White
        Me.t24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t24.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t24.Location = New System.Drawing.Point(219, 372)
        Me.t24.Name = "t24"
        Me.t24.Size = New System.Drawing.Size(100, 60)
        Me.t24.TabIndex = 51
        Me.t24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't23
        '
        Me.t23.BackColor = System.Drawing.Color.White
        Me.t23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t23.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t23.Location = New System.Drawing.Point(117, 372)
        Me.t23.Name = "t23"
        Me.t23.Size = New System.Drawing.Size(100, 60)
        Me.t23.TabIndex = 50
        Me.t23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't22
        '
        Me.t22.BackColor = System.Drawing.Color.White
        Me.t22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t22.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t22.Location = New System.Drawing.Point(15, 372)
        Me.t22.Name = "t22"
        Me.t22.Size = New System.Drawing.Size(100, 60)
        Me.t22.TabIndex = 49
        Me.t22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb35
        '
        Me.lb35.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb35.Location = New System.Drawing.Point(627, 444)
        Me.lb35.Name = "lb35"
        Me.lb35.Size = New System.Drawing.Size(100, 20)
        Me.lb35.TabIndex = 76
        Me.lb35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb34
        '
        Me.lb34.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb34.Location = New System.Drawing.Point(525, 444)
        Me.lb34.Name = "lb34"
        Me.lb34.Size = New System.Drawing.Size(100, 20)
        Me.lb34.TabIndex = 75
        Me.lb34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb33
        '
        Me.lb33.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb33.Location = New System.Drawing.Point(423, 444)
        Me.lb33.Name = "lb33"
        Me.lb33.Size = New System.Drawing.Size(100, 20)
        Me.lb33.TabIndex = 74
        Me.lb33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb32
        '
        Me.lb32.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb32.Location = New System.Drawing.Point(321, 444)
        Me.lb32.Name = "lb32"
        Me.lb32.Size = New System.Drawing.Size(100, 20)
        Me.lb32.TabIndex = 73
        Me.lb32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb31
        '
        Me.lb31.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb31.Location = New System.Drawing.Point(219, 444)
        Me.lb31.Name = "lb31"
        Me.lb31.Size = New System.Drawing.Size(100, 20)
        Me.lb31.TabIndex = 72
        Me.lb31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb30
        '
        Me.lb30.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb30.Location = New System.Drawing.Point(117, 444)
        Me.lb30.Name = "lb30"
        Me.lb30.Size = New System.Drawing.Size(100, 20)
        Me.lb30.TabIndex = 71
        Me.lb30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb29
        '
        Me.lb29.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb29.Location = New System.Drawing.Point(15, 444)
        Me.lb29.Name = "lb29"
        Me.lb29.Size = New System.Drawing.Size(100, 20)
        Me.lb29.TabIndex = 70
        Me.lb29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't35
        '
        Me.t35.BackColor = System.Drawing.Color.White
        Me.t35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t35.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t35.Location = New System.Drawing.Point(627, 462)
        Me.t35.Name = "t35"
        Me.t35.Size = New System.Drawing.Size(100, 60)
        Me.t35.TabIndex = 69
        Me.t35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't34
        '
        Me.t34.BackColor = System.Drawing.Color.White
        Me.t34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t34.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t34.Location = New System.Drawing.Point(525, 462)
        Me.t34.Name = "t34"
        Me.t34.Size = New System.Drawing.Size(100, 60)
        Me.t34.TabIndex = 68
        Me.t34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't33
        '
        Me.t33.BackColor = System.Drawing.Color.White
        Me.t33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t33.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t33.Location = New System.Drawing.Point(423, 462)
        Me.t33.Name = "t33"
        Me.t33.Size = New System.Drawing.Size(100, 60)
        Me.t33.TabIndex = 67
        Me.t33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't32
        '
        Me.t32.BackColor = System.Drawing.Color.White
        Me.t32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t32.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t32.Location = New System.Drawing.Point(321, 462)
        Me.t32.Name = "t32"
        Me.t32.Size = New System.Drawing.Size(100, 60)
        Me.t32.TabIndex = 66
        Me.t32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't31
        '
        Me.t31.BackColor = System.Drawing.Color.White
        Me.t31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t31.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t31.Location = New System.Drawing.Point(219, 462)
        Me.t31.Name = "t31"
        Me.t31.Size = New System.Drawing.Size(100, 60)
        Me.t31.TabIndex = 65
        Me.t31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't30
        '
        Me.t30.BackColor = System.Drawing.Color.White
        Me.t30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t30.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t30.Location = New System.Drawing.Point(117, 462)
        Me.t30.Name = "t30"
        Me.t30.Size = New System.Drawing.Size(100, 60)
        Me.t30.TabIndex = 64
        Me.t30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't29
        '
        Me.t29.BackColor = System.Drawing.Color.White
        Me.t29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t29.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t29.Location = New System.Drawing.Point(15, 462)
        Me.t29.Name = "t29"
        Me.t29.Size = New System.Drawing.Size(100, 60)
        Me.t29.TabIndex = 63
        Me.t29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb5
        '
        Me.lb5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb5.Location = New System.Drawing.Point(423, 84)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(100, 20)
        Me.lb5.TabIndex = 18
        Me.lb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.Location = New System.Drawing.Point(219, 84)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(100, 20)
        Me.lb3.TabIndex = 16
        Me.lb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.Location = New System.Drawing.Point(15, 82)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(100, 20)
        Me.lb1.TabIndex = 14
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb4
        '
        Me.lb4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4.Location = New System.Drawing.Point(321, 84)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(100, 20)
        Me.lb4.TabIndex = 17
        Me.lb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb6
        '
        Me.lb6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb6.Location = New System.Drawing.Point(525, 84)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(100, 20)
        Me.lb6.TabIndex = 19
        Me.lb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.Location = New System.Drawing.Point(117, 84)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(100, 20)
        Me.lb2.TabIndex = 15
        Me.lb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't20
        '
        Me.t20.BackColor = System.Drawing.Color.White
        Me.t20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t20.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t20.Location = New System.Drawing.Point(525, 282)
        Me.t20.Name = "t20"
        Me.t20.Size = New System.Drawing.Size(100, 60)
        Me.t20.TabIndex = 40
        Me.t20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't19
        '
        Me.t19.BackColor = System.Drawing.Color.White
        Me.t19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t19.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t19.Location = New System.Drawing.Point(423, 282)
        Me.t19.Name = "t19"
        Me.t19.Size = New System.Drawing.Size(100, 60)
        Me.t19.TabIndex = 39
        Me.t19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't18
        '
        Me.t18.BackColor = System.Drawing.Color.White
        Me.t18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t18.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t18.Location = New System.Drawing.Point(321, 282)
        Me.t18.Name = "t18"
        Me.t18.Size = New System.Drawing.Size(100, 60)
        Me.t18.TabIndex = 38
        Me.t18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't17
        '
        Me.t17.BackColor = System.Drawing.Color.White
        Me.t17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t17.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t17.Location = New System.Drawing.Point(219, 282)
        Me.t17.Name = "t17"
        Me.t17.Size = New System.Drawing.Size(100, 60)
        Me.t17.TabIndex = 37
        Me.t17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't16
        '
        Me.t16.BackColor = System.Drawing.Color.White
        Me.t16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t16.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t16.Location = New System.Drawing.Point(117, 282)
        Me.t16.Name = "t16"
        Me.t16.Size = New System.Drawing.Size(100, 60)
        Me.t16.TabIndex = 36
        Me.t16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't15
        '
        Me.t15.BackColor = System.Drawing.Color.White
        Me.t15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t15.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t15.Location = New System.Drawing.Point(15, 282)
        Me.t15.Name = "t15"
        Me.t15.Size = New System.Drawing.Size(100, 60)
        Me.t15.TabIndex = 35
        Me.t15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't21
        '
        Me.t21.BackColor = System.Drawing.Color.White
        Me.t21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t21.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t21.Location = New System.Drawing.Point(627, 282)
        Me.t21.Name = "t21"
        Me.t21.Size = New System.Drawing.Size(100, 60)
        Me.t21.TabIndex = 77
        Me.t21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb42
        '
        Me.lb42.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb42.Location = New System.Drawing.Point(627, 534)
        Me.lb42.Name = "lb42"
        Me.lb42.Size = New System.Drawing.Size(100, 20)
        Me.lb42.TabIndex = 91
        Me.lb42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb41
        '
        Me.lb41.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb41.Location = New System.Drawing.Point(525, 534)
        Me.lb41.Name = "lb41"
        Me.lb41.Size = New System.Drawing.Size(100, 20)
        Me.lb41.TabIndex = 90
        Me.lb41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb40
        '
        Me.lb40.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb40.Location = New System.Drawing.Point(423, 534)
        Me.lb40.Name = "lb40"
        Me.lb40.Size = New System.Drawing.Size(100, 20)
        Me.lb40.TabIndex = 89
        Me.lb40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb39
        '
        Me.lb39.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb39.Location = New System.Drawing.Point(321, 534)
        Me.lb39.Name = "lb39"
        Me.lb39.Size = New System.Drawing.Size(100, 20)
        Me.lb39.TabIndex = 88
        Me.lb39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb38
        '
        Me.lb38.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb38.Location = New System.Drawing.Point(219, 534)
        Me.lb38.Name = "lb38"
        Me.lb38.Size = New System.Drawing.Size(100, 20)
        Me.lb38.TabIndex = 87
        Me.lb38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb37
        '
        Me.lb37.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb37.Location = New System.Drawing.Point(117, 534)
        Me.lb37.Name = "lb37"
        Me.lb37.Size = New System.Drawing.Size(100, 20)
        Me.lb37.TabIndex = 86
        Me.lb37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb36
        '
        Me.lb36.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lb36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb36.Location = New System.Drawing.Point(15, 534)
        Me.lb36.Name = "lb36"
        Me.lb36.Size = New System.Drawing.Size(100, 20)
        Me.lb36.TabIndex = 85
        Me.lb36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't42
        '
        Me.t42.BackColor = System.Drawing.Color.White
        Me.t42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t42.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t42.Location = New System.Drawing.Point(627, 552)
        Me.t42.Name = "t42"
        Me.t42.Size = New System.Drawing.Size(100, 60)
        Me.t42.TabIndex = 84
        Me.t42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't41
        '
        Me.t41.BackColor = System.Drawing.Color.White
        Me.t41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t41.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t41.Location = New System.Drawing.Point(525, 552)
        Me.t41.Name = "t41"
        Me.t41.Size = New System.Drawing.Size(100, 60)
        Me.t41.TabIndex = 83
        Me.t41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't40
        '
        Me.t40.BackColor = System.Drawing.Color.White
        Me.t40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t40.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t40.Location = New System.Drawing.Point(423, 552)
        Me.t40.Name = "t40"
        Me.t40.Size = New System.Drawing.Size(100, 60)
        Me.t40.TabIndex = 82
        Me.t40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't39
        '
        Me.t39.BackColor = System.Drawing.Color.White
        Me.t39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t39.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t39.Location = New System.Drawing.Point(321, 552)
        Me.t39.Name = "t39"
        Me.t39.Size = New System.Drawing.Size(100, 60)
        Me.t39.TabIndex = 81
        Me.t39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't38
        '
        Me.t38.BackColor = System.Drawing.Color.White
        Me.t38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t38.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t38.Location = New System.Drawing.Point(219, 552)
        Me.t38.Name = "t38"
        Me.t38.Size = New System.Drawing.Size(100, 60)
        Me.t38.TabIndex = 80
        Me.t38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't37
        '
        Me.t37.BackColor = System.Drawing.Color.White
        Me.t37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t37.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t37.Location = New System.Drawing.Point(117, 552)
        Me.t37.Name = "t37"
        Me.t37.Size = New System.Drawing.Size(100, 60)
        Me.t37.TabIndex = 79
        Me.t37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't36
        '
        Me.t36.BackColor = System.Drawing.Color.White
        Me.t36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t36.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t36.Location = New System.Drawing.Point(15, 552)
        Me.t36.Name = "t36"
        Me.t36.Size = New System.Drawing.Size(100, 60)
        Me.t36.TabIndex = 78
        Me.t36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(12, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 93
        Me.Label21.Text = "Operario:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbOperario
        '
        Me.cbOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOperario.Location = New System.Drawing.Point(87, 8)
        Me.cbOperario.Name = "cbOperario"
        Me.cbOperario.Size = New System.Drawing.Size(434, 21)
        Me.cbOperario.TabIndex = 94
        '
        'udMes
        '
        Me.udMes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udMes.Location = New System.Drawing.Point(577, 8)
        Me.udMes.Name = "udMes"
        Me.udMes.Size = New System.Drawing.Size(39, 21)
        Me.udMes.TabIndex = 95
        Me.udMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(538, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 16)
        Me.Label22.TabIndex = 96
        Me.Label22.Text = "Mes:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(634, 7)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 16)
        Me.Label23.TabIndex = 98
        Me.Label23.Text = "Año:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(673, 7)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.Size = New System.Drawing.Size(51, 21)
        Me.udAño.TabIndex = 97
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbResumen
        '
        Me.lbResumen.BackColor = System.Drawing.Color.White
        Me.lbResumen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbResumen.Location = New System.Drawing.Point(15, 627)
        Me.lbResumen.Name = "lbResumen"
        Me.lbResumen.Size = New System.Drawing.Size(711, 27)
        Me.lbResumen.TabIndex = 99
        Me.lbResumen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Imagenes.Images.SetKeyName(18, "")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 36)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(859, 694)
        Me.TabControl1.TabIndex = 135
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.b423)
        Me.TabPage1.Controls.Add(Me.b413)
        Me.TabPage1.Controls.Add(Me.b403)
        Me.TabPage1.Controls.Add(Me.b393)
        Me.TabPage1.Controls.Add(Me.b383)
        Me.TabPage1.Controls.Add(Me.b373)
        Me.TabPage1.Controls.Add(Me.b363)
        Me.TabPage1.Controls.Add(Me.b353)
        Me.TabPage1.Controls.Add(Me.b343)
        Me.TabPage1.Controls.Add(Me.b333)
        Me.TabPage1.Controls.Add(Me.b323)
        Me.TabPage1.Controls.Add(Me.b313)
        Me.TabPage1.Controls.Add(Me.b303)
        Me.TabPage1.Controls.Add(Me.b293)
        Me.TabPage1.Controls.Add(Me.b283)
        Me.TabPage1.Controls.Add(Me.b273)
        Me.TabPage1.Controls.Add(Me.b263)
        Me.TabPage1.Controls.Add(Me.b253)
        Me.TabPage1.Controls.Add(Me.b243)
        Me.TabPage1.Controls.Add(Me.b233)
        Me.TabPage1.Controls.Add(Me.b223)
        Me.TabPage1.Controls.Add(Me.b213)
        Me.TabPage1.Controls.Add(Me.b203)
        Me.TabPage1.Controls.Add(Me.b193)
        Me.TabPage1.Controls.Add(Me.b183)
        Me.TabPage1.Controls.Add(Me.b173)
        Me.TabPage1.Controls.Add(Me.b163)
        Me.TabPage1.Controls.Add(Me.b153)
        Me.TabPage1.Controls.Add(Me.b143)
        Me.TabPage1.Controls.Add(Me.b133)
        Me.TabPage1.Controls.Add(Me.b123)
        Me.TabPage1.Controls.Add(Me.b113)
        Me.TabPage1.Controls.Add(Me.b103)
        Me.TabPage1.Controls.Add(Me.b93)
        Me.TabPage1.Controls.Add(Me.b83)
        Me.TabPage1.Controls.Add(Me.b73)
        Me.TabPage1.Controls.Add(Me.b63)
        Me.TabPage1.Controls.Add(Me.b53)
        Me.TabPage1.Controls.Add(Me.b43)
        Me.TabPage1.Controls.Add(Me.b33)
        Me.TabPage1.Controls.Add(Me.b23)
        Me.TabPage1.Controls.Add(Me.b13)
        Me.TabPage1.Controls.Add(Me.btnVer)
        Me.TabPage1.Controls.Add(Me.btnModSalario)
        Me.TabPage1.Controls.Add(Me.pSalario)
        Me.TabPage1.Controls.Add(Me.b422)
        Me.TabPage1.Controls.Add(Me.b421)
        Me.TabPage1.Controls.Add(Me.b412)
        Me.TabPage1.Controls.Add(Me.b411)
        Me.TabPage1.Controls.Add(Me.b402)
        Me.TabPage1.Controls.Add(Me.b401)
        Me.TabPage1.Controls.Add(Me.b392)
        Me.TabPage1.Controls.Add(Me.b391)
        Me.TabPage1.Controls.Add(Me.b382)
        Me.TabPage1.Controls.Add(Me.b381)
        Me.TabPage1.Controls.Add(Me.b372)
        Me.TabPage1.Controls.Add(Me.b371)
        Me.TabPage1.Controls.Add(Me.b362)
        Me.TabPage1.Controls.Add(Me.b361)
        Me.TabPage1.Controls.Add(Me.b352)
        Me.TabPage1.Controls.Add(Me.b351)
        Me.TabPage1.Controls.Add(Me.b342)
        Me.TabPage1.Controls.Add(Me.b341)
        Me.TabPage1.Controls.Add(Me.b332)
        Me.TabPage1.Controls.Add(Me.b331)
        Me.TabPage1.Controls.Add(Me.b322)
        Me.TabPage1.Controls.Add(Me.b321)
        Me.TabPage1.Controls.Add(Me.b312)
        Me.TabPage1.Controls.Add(Me.b311)
        Me.TabPage1.Controls.Add(Me.b302)
        Me.TabPage1.Controls.Add(Me.b301)
        Me.TabPage1.Controls.Add(Me.b292)
        Me.TabPage1.Controls.Add(Me.b291)
        Me.TabPage1.Controls.Add(Me.b282)
        Me.TabPage1.Controls.Add(Me.b281)
        Me.TabPage1.Controls.Add(Me.b272)
        Me.TabPage1.Controls.Add(Me.b271)
        Me.TabPage1.Controls.Add(Me.b262)
        Me.TabPage1.Controls.Add(Me.b261)
        Me.TabPage1.Controls.Add(Me.b252)
        Me.TabPage1.Controls.Add(Me.b251)
        Me.TabPage1.Controls.Add(Me.b242)
        Me.TabPage1.Controls.Add(Me.b241)
        Me.TabPage1.Controls.Add(Me.b232)
        Me.TabPage1.Controls.Add(Me.b231)
        Me.TabPage1.Controls.Add(Me.b222)
        Me.TabPage1.Controls.Add(Me.b221)
        Me.TabPage1.Controls.Add(Me.b212)
        Me.TabPage1.Controls.Add(Me.b211)
        Me.TabPage1.Controls.Add(Me.b202)
        Me.TabPage1.Controls.Add(Me.b201)
        Me.TabPage1.Controls.Add(Me.b192)
        Me.TabPage1.Controls.Add(Me.b191)
        Me.TabPage1.Controls.Add(Me.b182)
        Me.TabPage1.Controls.Add(Me.b181)
        Me.TabPage1.Controls.Add(Me.b172)
        Me.TabPage1.Controls.Add(Me.b171)
        Me.TabPage1.Controls.Add(Me.b162)
        Me.TabPage1.Controls.Add(Me.b161)
        Me.TabPage1.Controls.Add(Me.b152)
        Me.TabPage1.Controls.Add(Me.b151)
        Me.TabPage1.Controls.Add(Me.b142)
        Me.TabPage1.Controls.Add(Me.b141)
        Me.TabPage1.Controls.Add(Me.b132)
        Me.TabPage1.Controls.Add(Me.b131)
        Me.TabPage1.Controls.Add(Me.b122)
        Me.TabPage1.Controls.Add(Me.b121)
        Me.TabPage1.Controls.Add(Me.b112)
        Me.TabPage1.Controls.Add(Me.b111)
        Me.TabPage1.Controls.Add(Me.b102)
        Me.TabPage1.Controls.Add(Me.b101)
        Me.TabPage1.Controls.Add(Me.b92)
        Me.TabPage1.Controls.Add(Me.b91)
        Me.TabPage1.Controls.Add(Me.b82)
        Me.TabPage1.Controls.Add(Me.b81)
        Me.TabPage1.Controls.Add(Me.b72)
        Me.TabPage1.Controls.Add(Me.b71)
        Me.TabPage1.Controls.Add(Me.b62)
        Me.TabPage1.Controls.Add(Me.b61)
        Me.TabPage1.Controls.Add(Me.b52)
        Me.TabPage1.Controls.Add(Me.b51)
        Me.TabPage1.Controls.Add(Me.b42)
        Me.TabPage1.Controls.Add(Me.b41)
        Me.TabPage1.Controls.Add(Me.b32)
        Me.TabPage1.Controls.Add(Me.b31)
        Me.TabPage1.Controls.Add(Me.b22)
        Me.TabPage1.Controls.Add(Me.b21)
        Me.TabPage1.Controls.Add(Me.b12)
        Me.TabPage1.Controls.Add(Me.b11)
        Me.TabPage1.Controls.Add(Me.t1)
        Me.TabPage1.Controls.Add(Me.t2)
        Me.TabPage1.Controls.Add(Me.lb40)
        Me.TabPage1.Controls.Add(Me.lb9)
        Me.TabPage1.Controls.Add(Me.lb39)
        Me.TabPage1.Controls.Add(Me.lb38)
        Me.TabPage1.Controls.Add(Me.lb8)
        Me.TabPage1.Controls.Add(Me.lb5)
        Me.TabPage1.Controls.Add(Me.lb20)
        Me.TabPage1.Controls.Add(Me.lb3)
        Me.TabPage1.Controls.Add(Me.t14)
        Me.TabPage1.Controls.Add(Me.lb4)
        Me.TabPage1.Controls.Add(Me.lb6)
        Me.TabPage1.Controls.Add(Me.lb2)
        Me.TabPage1.Controls.Add(Me.t20)
        Me.TabPage1.Controls.Add(Me.t19)
        Me.TabPage1.Controls.Add(Me.t17)
        Me.TabPage1.Controls.Add(Me.lb14)
        Me.TabPage1.Controls.Add(Me.t10)
        Me.TabPage1.Controls.Add(Me.lb23)
        Me.TabPage1.Controls.Add(Me.t9)
        Me.TabPage1.Controls.Add(Me.t13)
        Me.TabPage1.Controls.Add(Me.t8)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.t12)
        Me.TabPage1.Controls.Add(Me.t11)
        Me.TabPage1.Controls.Add(Me.lb21)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.t4)
        Me.TabPage1.Controls.Add(Me.t6)
        Me.TabPage1.Controls.Add(Me.t7)
        Me.TabPage1.Controls.Add(Me.t35)
        Me.TabPage1.Controls.Add(Me.lb19)
        Me.TabPage1.Controls.Add(Me.lb1)
        Me.TabPage1.Controls.Add(Me.lb18)
        Me.TabPage1.Controls.Add(Me.lb17)
        Me.TabPage1.Controls.Add(Me.lb16)
        Me.TabPage1.Controls.Add(Me.lb15)
        Me.TabPage1.Controls.Add(Me.lb28)
        Me.TabPage1.Controls.Add(Me.lb27)
        Me.TabPage1.Controls.Add(Me.lb26)
        Me.TabPage1.Controls.Add(Me.lb25)
        Me.TabPage1.Controls.Add(Me.lb24)
        Me.TabPage1.Controls.Add(Me.lb37)
        Me.TabPage1.Controls.Add(Me.lb36)
        Me.TabPage1.Controls.Add(Me.t28)
        Me.TabPage1.Controls.Add(Me.t27)
        Me.TabPage1.Controls.Add(Me.t26)
        Me.TabPage1.Controls.Add(Me.t25)
        Me.TabPage1.Controls.Add(Me.t24)
        Me.TabPage1.Controls.Add(Me.t23)
        Me.TabPage1.Controls.Add(Me.t22)
        Me.TabPage1.Controls.Add(Me.lb35)
        Me.TabPage1.Controls.Add(Me.lb34)
        Me.TabPage1.Controls.Add(Me.lb33)
        Me.TabPage1.Controls.Add(Me.t42)
        Me.TabPage1.Controls.Add(Me.t41)
        Me.TabPage1.Controls.Add(Me.t40)
        Me.TabPage1.Controls.Add(Me.lb10)
        Me.TabPage1.Controls.Add(Me.lb30)
        Me.TabPage1.Controls.Add(Me.lb29)
        Me.TabPage1.Controls.Add(Me.t39)
        Me.TabPage1.Controls.Add(Me.t38)
        Me.TabPage1.Controls.Add(Me.t34)
        Me.TabPage1.Controls.Add(Me.t33)
        Me.TabPage1.Controls.Add(Me.t37)
        Me.TabPage1.Controls.Add(Me.t32)
        Me.TabPage1.Controls.Add(Me.t31)
        Me.TabPage1.Controls.Add(Me.t36)
        Me.TabPage1.Controls.Add(Me.t30)
        Me.TabPage1.Controls.Add(Me.t29)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.cbOperario)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.udMes)
        Me.TabPage1.Controls.Add(Me.t3)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.t5)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.udAño)
        Me.TabPage1.Controls.Add(Me.lb7)
        Me.TabPage1.Controls.Add(Me.lbResumen)
        Me.TabPage1.Controls.Add(Me.t18)
        Me.TabPage1.Controls.Add(Me.lb13)
        Me.TabPage1.Controls.Add(Me.t16)
        Me.TabPage1.Controls.Add(Me.t15)
        Me.TabPage1.Controls.Add(Me.lb12)
        Me.TabPage1.Controls.Add(Me.lb11)
        Me.TabPage1.Controls.Add(Me.t21)
        Me.TabPage1.Controls.Add(Me.lb22)
        Me.TabPage1.Controls.Add(Me.lb42)
        Me.TabPage1.Controls.Add(Me.lb41)
        Me.TabPage1.Controls.Add(Me.lb32)
        Me.TabPage1.Controls.Add(Me.lb31)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(832, 668)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Por Operario"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'b423
        '
        Me.b423.BackColor = System.Drawing.Color.PeachPuff
        Me.b423.Location = New System.Drawing.Point(691, 612)
        Me.b423.Name = "b423"
        Me.b423.Size = New System.Drawing.Size(34, 12)
        Me.b423.TabIndex = 228
        Me.ToolTip1.SetToolTip(Me.b423, "Ver Ausencias Operario")
        Me.b423.UseVisualStyleBackColor = False
        '
        'b413
        '
        Me.b413.BackColor = System.Drawing.Color.PeachPuff
        Me.b413.Location = New System.Drawing.Point(591, 612)
        Me.b413.Name = "b413"
        Me.b413.Size = New System.Drawing.Size(34, 12)
        Me.b413.TabIndex = 227
        Me.ToolTip1.SetToolTip(Me.b413, "Ver Ausencias Operario")
        Me.b413.UseVisualStyleBackColor = False
        '
        'b403
        '
        Me.b403.BackColor = System.Drawing.Color.PeachPuff
        Me.b403.Location = New System.Drawing.Point(487, 612)
        Me.b403.Name = "b403"
        Me.b403.Size = New System.Drawing.Size(34, 12)
        Me.b403.TabIndex = 226
        Me.ToolTip1.SetToolTip(Me.b403, "Ver Ausencias Operario")
        Me.b403.UseVisualStyleBackColor = False
        '
        'b393
        '
        Me.b393.BackColor = System.Drawing.Color.PeachPuff
        Me.b393.Location = New System.Drawing.Point(386, 612)
        Me.b393.Name = "b393"
        Me.b393.Size = New System.Drawing.Size(34, 12)
        Me.b393.TabIndex = 225
        Me.ToolTip1.SetToolTip(Me.b393, "Ver Ausencias Operario")
        Me.b393.UseVisualStyleBackColor = False
        '
        'b383
        '
        Me.b383.BackColor = System.Drawing.Color.PeachPuff
        Me.b383.Location = New System.Drawing.Point(285, 612)
        Me.b383.Name = "b383"
        Me.b383.Size = New System.Drawing.Size(34, 12)
        Me.b383.TabIndex = 224
        Me.ToolTip1.SetToolTip(Me.b383, "Ver Ausencias Operario")
        Me.b383.UseVisualStyleBackColor = False
        '
        'b373
        '
        Me.b373.BackColor = System.Drawing.Color.PeachPuff
        Me.b373.Location = New System.Drawing.Point(182, 612)
        Me.b373.Name = "b373"
        Me.b373.Size = New System.Drawing.Size(34, 12)
        Me.b373.TabIndex = 223
        Me.ToolTip1.SetToolTip(Me.b373, "Ver Ausencias Operario")
        Me.b373.UseVisualStyleBackColor = False
        '
        'b363
        '
        Me.b363.BackColor = System.Drawing.Color.PeachPuff
        Me.b363.Location = New System.Drawing.Point(80, 612)
        Me.b363.Name = "b363"
        Me.b363.Size = New System.Drawing.Size(34, 12)
        Me.b363.TabIndex = 222
        Me.ToolTip1.SetToolTip(Me.b363, "Ver Ausencias Operario")
        Me.b363.UseVisualStyleBackColor = False
        '
        'b353
        '
        Me.b353.BackColor = System.Drawing.Color.PeachPuff
        Me.b353.Location = New System.Drawing.Point(691, 522)
        Me.b353.Name = "b353"
        Me.b353.Size = New System.Drawing.Size(34, 12)
        Me.b353.TabIndex = 221
        Me.ToolTip1.SetToolTip(Me.b353, "Ver Ausencias Operario")
        Me.b353.UseVisualStyleBackColor = False
        '
        'b343
        '
        Me.b343.BackColor = System.Drawing.Color.PeachPuff
        Me.b343.Location = New System.Drawing.Point(591, 522)
        Me.b343.Name = "b343"
        Me.b343.Size = New System.Drawing.Size(34, 12)
        Me.b343.TabIndex = 220
        Me.ToolTip1.SetToolTip(Me.b343, "Ver Ausencias Operario")
        Me.b343.UseVisualStyleBackColor = False
        '
        'b333
        '
        Me.b333.BackColor = System.Drawing.Color.PeachPuff
        Me.b333.Location = New System.Drawing.Point(488, 522)
        Me.b333.Name = "b333"
        Me.b333.Size = New System.Drawing.Size(34, 12)
        Me.b333.TabIndex = 219
        Me.ToolTip1.SetToolTip(Me.b333, "Ver Ausencias Operario")
        Me.b333.UseVisualStyleBackColor = False
        '
        'b323
        '
        Me.b323.BackColor = System.Drawing.Color.PeachPuff
        Me.b323.Location = New System.Drawing.Point(386, 522)
        Me.b323.Name = "b323"
        Me.b323.Size = New System.Drawing.Size(34, 12)
        Me.b323.TabIndex = 218
        Me.ToolTip1.SetToolTip(Me.b323, "Ver Ausencias Operario")
        Me.b323.UseVisualStyleBackColor = False
        '
        'b313
        '
        Me.b313.BackColor = System.Drawing.Color.PeachPuff
        Me.b313.Location = New System.Drawing.Point(285, 522)
        Me.b313.Name = "b313"
        Me.b313.Size = New System.Drawing.Size(34, 12)
        Me.b313.TabIndex = 217
        Me.ToolTip1.SetToolTip(Me.b313, "Ver Ausencias Operario")
        Me.b313.UseVisualStyleBackColor = False
        '
        'b303
        '
        Me.b303.BackColor = System.Drawing.Color.PeachPuff
        Me.b303.Location = New System.Drawing.Point(182, 522)
        Me.b303.Name = "b303"
        Me.b303.Size = New System.Drawing.Size(34, 12)
        Me.b303.TabIndex = 216
        Me.ToolTip1.SetToolTip(Me.b303, "Ver Ausencias Operario")
        Me.b303.UseVisualStyleBackColor = False
        '
        'b293
        '
        Me.b293.BackColor = System.Drawing.Color.PeachPuff
        Me.b293.Location = New System.Drawing.Point(80, 522)
        Me.b293.Name = "b293"
        Me.b293.Size = New System.Drawing.Size(34, 12)
        Me.b293.TabIndex = 215
        Me.ToolTip1.SetToolTip(Me.b293, "Ver Ausencias Operario")
        Me.b293.UseVisualStyleBackColor = False
        '
        'b283
        '
        Me.b283.BackColor = System.Drawing.Color.PeachPuff
        Me.b283.Location = New System.Drawing.Point(691, 432)
        Me.b283.Name = "b283"
        Me.b283.Size = New System.Drawing.Size(34, 12)
        Me.b283.TabIndex = 214
        Me.ToolTip1.SetToolTip(Me.b283, "Ver Ausencias Operario")
        Me.b283.UseVisualStyleBackColor = False
        '
        'b273
        '
        Me.b273.BackColor = System.Drawing.Color.PeachPuff
        Me.b273.Location = New System.Drawing.Point(591, 432)
        Me.b273.Name = "b273"
        Me.b273.Size = New System.Drawing.Size(34, 12)
        Me.b273.TabIndex = 213
        Me.ToolTip1.SetToolTip(Me.b273, "Ver Ausencias Operario")
        Me.b273.UseVisualStyleBackColor = False
        '
        'b263
        '
        Me.b263.BackColor = System.Drawing.Color.PeachPuff
        Me.b263.Location = New System.Drawing.Point(487, 432)
        Me.b263.Name = "b263"
        Me.b263.Size = New System.Drawing.Size(34, 12)
        Me.b263.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.b263, "Ver Ausencias Operario")
        Me.b263.UseVisualStyleBackColor = False
        '
        'b253
        '
        Me.b253.BackColor = System.Drawing.Color.PeachPuff
        Me.b253.Location = New System.Drawing.Point(386, 432)
        Me.b253.Name = "b253"
        Me.b253.Size = New System.Drawing.Size(34, 12)
        Me.b253.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.b253, "Ver Ausencias Operario")
        Me.b253.UseVisualStyleBackColor = False
        '
        'b243
        '
        Me.b243.BackColor = System.Drawing.Color.PeachPuff
        Me.b243.Location = New System.Drawing.Point(285, 432)
        Me.b243.Name = "b243"
        Me.b243.Size = New System.Drawing.Size(34, 12)
        Me.b243.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.b243, "Ver Ausencias Operario")
        Me.b243.UseVisualStyleBackColor = False
        '
        'b233
        '
        Me.b233.BackColor = System.Drawing.Color.PeachPuff
        Me.b233.Location = New System.Drawing.Point(182, 432)
        Me.b233.Name = "b233"
        Me.b233.Size = New System.Drawing.Size(34, 12)
        Me.b233.TabIndex = 209
        Me.ToolTip1.SetToolTip(Me.b233, "Ver Ausencias Operario")
        Me.b233.UseVisualStyleBackColor = False
        '
        'b223
        '
        Me.b223.BackColor = System.Drawing.Color.PeachPuff
        Me.b223.Location = New System.Drawing.Point(80, 432)
        Me.b223.Name = "b223"
        Me.b223.Size = New System.Drawing.Size(34, 12)
        Me.b223.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.b223, "Ver Ausencias Operario")
        Me.b223.UseVisualStyleBackColor = False
        '
        'b213
        '
        Me.b213.BackColor = System.Drawing.Color.PeachPuff
        Me.b213.Location = New System.Drawing.Point(691, 342)
        Me.b213.Name = "b213"
        Me.b213.Size = New System.Drawing.Size(34, 12)
        Me.b213.TabIndex = 207
        Me.ToolTip1.SetToolTip(Me.b213, "Ver Ausencias Operario")
        Me.b213.UseVisualStyleBackColor = False
        '
        'b203
        '
        Me.b203.BackColor = System.Drawing.Color.PeachPuff
        Me.b203.Location = New System.Drawing.Point(591, 342)
        Me.b203.Name = "b203"
        Me.b203.Size = New System.Drawing.Size(34, 12)
        Me.b203.TabIndex = 206
        Me.ToolTip1.SetToolTip(Me.b203, "Ver Ausencias Operario")
        Me.b203.UseVisualStyleBackColor = False
        '
        'b193
        '
        Me.b193.BackColor = System.Drawing.Color.PeachPuff
        Me.b193.Location = New System.Drawing.Point(487, 342)
        Me.b193.Name = "b193"
        Me.b193.Size = New System.Drawing.Size(34, 12)
        Me.b193.TabIndex = 205
        Me.ToolTip1.SetToolTip(Me.b193, "Ver Ausencias Operario")
        Me.b193.UseVisualStyleBackColor = False
        '
        'b183
        '
        Me.b183.BackColor = System.Drawing.Color.PeachPuff
        Me.b183.Location = New System.Drawing.Point(386, 342)
        Me.b183.Name = "b183"
        Me.b183.Size = New System.Drawing.Size(34, 12)
        Me.b183.TabIndex = 204
        Me.ToolTip1.SetToolTip(Me.b183, "Ver Ausencias Operario")
        Me.b183.UseVisualStyleBackColor = False
        '
        'b173
        '
        Me.b173.BackColor = System.Drawing.Color.PeachPuff
        Me.b173.Location = New System.Drawing.Point(285, 342)
        Me.b173.Name = "b173"
        Me.b173.Size = New System.Drawing.Size(34, 12)
        Me.b173.TabIndex = 203
        Me.ToolTip1.SetToolTip(Me.b173, "Ver Ausencias Operario")
        Me.b173.UseVisualStyleBackColor = False
        '
        'b163
        '
        Me.b163.BackColor = System.Drawing.Color.PeachPuff
        Me.b163.Location = New System.Drawing.Point(182, 342)
        Me.b163.Name = "b163"
        Me.b163.Size = New System.Drawing.Size(34, 12)
        Me.b163.TabIndex = 202
        Me.ToolTip1.SetToolTip(Me.b163, "Ver Ausencias Operario")
        Me.b163.UseVisualStyleBackColor = False
        '
        'b153
        '
        Me.b153.BackColor = System.Drawing.Color.PeachPuff
        Me.b153.Location = New System.Drawing.Point(80, 342)
        Me.b153.Name = "b153"
        Me.b153.Size = New System.Drawing.Size(34, 12)
        Me.b153.TabIndex = 201
        Me.ToolTip1.SetToolTip(Me.b153, "Ver Ausencias Operario")
        Me.b153.UseVisualStyleBackColor = False
        '
        'b143
        '
        Me.b143.BackColor = System.Drawing.Color.PeachPuff
        Me.b143.Location = New System.Drawing.Point(691, 252)
        Me.b143.Name = "b143"
        Me.b143.Size = New System.Drawing.Size(34, 12)
        Me.b143.TabIndex = 200
        Me.ToolTip1.SetToolTip(Me.b143, "Ver Ausencias Operario")
        Me.b143.UseVisualStyleBackColor = False
        '
        'b133
        '
        Me.b133.BackColor = System.Drawing.Color.PeachPuff
        Me.b133.Location = New System.Drawing.Point(591, 252)
        Me.b133.Name = "b133"
        Me.b133.Size = New System.Drawing.Size(34, 12)
        Me.b133.TabIndex = 199
        Me.ToolTip1.SetToolTip(Me.b133, "Ver Ausencias Operario")
        Me.b133.UseVisualStyleBackColor = False
        '
        'b123
        '
        Me.b123.BackColor = System.Drawing.Color.PeachPuff
        Me.b123.Location = New System.Drawing.Point(488, 252)
        Me.b123.Name = "b123"
        Me.b123.Size = New System.Drawing.Size(34, 12)
        Me.b123.TabIndex = 198
        Me.ToolTip1.SetToolTip(Me.b123, "Ver Ausencias Operario")
        Me.b123.UseVisualStyleBackColor = False
        '
        'b113
        '
        Me.b113.BackColor = System.Drawing.Color.PeachPuff
        Me.b113.Location = New System.Drawing.Point(387, 252)
        Me.b113.Name = "b113"
        Me.b113.Size = New System.Drawing.Size(34, 12)
        Me.b113.TabIndex = 197
        Me.ToolTip1.SetToolTip(Me.b113, "Ver Ausencias Operario")
        Me.b113.UseVisualStyleBackColor = False
        '
        'b103
        '
        Me.b103.BackColor = System.Drawing.Color.PeachPuff
        Me.b103.Location = New System.Drawing.Point(285, 252)
        Me.b103.Name = "b103"
        Me.b103.Size = New System.Drawing.Size(34, 12)
        Me.b103.TabIndex = 196
        Me.ToolTip1.SetToolTip(Me.b103, "Ver Ausencias Operario")
        Me.b103.UseVisualStyleBackColor = False
        '
        'b93
        '
        Me.b93.BackColor = System.Drawing.Color.PeachPuff
        Me.b93.Location = New System.Drawing.Point(183, 252)
        Me.b93.Name = "b93"
        Me.b93.Size = New System.Drawing.Size(34, 12)
        Me.b93.TabIndex = 195
        Me.ToolTip1.SetToolTip(Me.b93, "Ver Ausencias Operario")
        Me.b93.UseVisualStyleBackColor = False
        '
        'b83
        '
        Me.b83.BackColor = System.Drawing.Color.PeachPuff
        Me.b83.Location = New System.Drawing.Point(80, 252)
        Me.b83.Name = "b83"
        Me.b83.Size = New System.Drawing.Size(34, 12)
        Me.b83.TabIndex = 194
        Me.ToolTip1.SetToolTip(Me.b83, "Ver Ausencias Operario")
        Me.b83.UseVisualStyleBackColor = False
        '
        'b73
        '
        Me.b73.BackColor = System.Drawing.Color.PeachPuff
        Me.b73.Location = New System.Drawing.Point(691, 162)
        Me.b73.Name = "b73"
        Me.b73.Size = New System.Drawing.Size(34, 12)
        Me.b73.TabIndex = 193
        Me.ToolTip1.SetToolTip(Me.b73, "Ver Ausencias Operario")
        Me.b73.UseVisualStyleBackColor = False
        '
        'b63
        '
        Me.b63.BackColor = System.Drawing.Color.PeachPuff
        Me.b63.Location = New System.Drawing.Point(591, 162)
        Me.b63.Name = "b63"
        Me.b63.Size = New System.Drawing.Size(34, 12)
        Me.b63.TabIndex = 192
        Me.ToolTip1.SetToolTip(Me.b63, "Ver Ausencias Operario")
        Me.b63.UseVisualStyleBackColor = False
        '
        'b53
        '
        Me.b53.BackColor = System.Drawing.Color.PeachPuff
        Me.b53.Location = New System.Drawing.Point(489, 162)
        Me.b53.Name = "b53"
        Me.b53.Size = New System.Drawing.Size(34, 12)
        Me.b53.TabIndex = 191
        Me.ToolTip1.SetToolTip(Me.b53, "Ver Ausencias Operario")
        Me.b53.UseVisualStyleBackColor = False
        '
        'b43
        '
        Me.b43.BackColor = System.Drawing.Color.PeachPuff
        Me.b43.Location = New System.Drawing.Point(387, 162)
        Me.b43.Name = "b43"
        Me.b43.Size = New System.Drawing.Size(34, 12)
        Me.b43.TabIndex = 190
        Me.ToolTip1.SetToolTip(Me.b43, "Ver Ausencias Operario")
        Me.b43.UseVisualStyleBackColor = False
        '
        'b33
        '
        Me.b33.BackColor = System.Drawing.Color.PeachPuff
        Me.b33.Location = New System.Drawing.Point(283, 162)
        Me.b33.Name = "b33"
        Me.b33.Size = New System.Drawing.Size(34, 12)
        Me.b33.TabIndex = 189
        Me.ToolTip1.SetToolTip(Me.b33, "Ver Ausencias Operario")
        Me.b33.UseVisualStyleBackColor = False
        '
        'b23
        '
        Me.b23.BackColor = System.Drawing.Color.PeachPuff
        Me.b23.Location = New System.Drawing.Point(183, 162)
        Me.b23.Name = "b23"
        Me.b23.Size = New System.Drawing.Size(34, 12)
        Me.b23.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.b23, "Ver Ausencias Operario")
        Me.b23.UseVisualStyleBackColor = False
        '
        'b13
        '
        Me.b13.BackColor = System.Drawing.Color.PeachPuff
        Me.b13.Location = New System.Drawing.Point(81, 162)
        Me.b13.Name = "b13"
        Me.b13.Size = New System.Drawing.Size(34, 12)
        Me.b13.TabIndex = 187
        Me.ToolTip1.SetToolTip(Me.b13, "Ver Ausencias Operario")
        Me.b13.UseVisualStyleBackColor = False
        '
        'btnVer
        '
        Me.btnVer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnVer.Image = CType(resources.GetObject("btnVer.Image"), System.Drawing.Image)
        Me.btnVer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVer.Location = New System.Drawing.Point(15, 33)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(129, 31)
        Me.btnVer.TabIndex = 186
        Me.btnVer.Text = "Ver Cuadrante"
        Me.btnVer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnModSalario
        '
        Me.btnModSalario.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModSalario.ForeColor = System.Drawing.Color.Green
        Me.btnModSalario.Image = CType(resources.GetObject("btnModSalario.Image"), System.Drawing.Image)
        Me.btnModSalario.Location = New System.Drawing.Point(492, 32)
        Me.btnModSalario.Name = "btnModSalario"
        Me.btnModSalario.Size = New System.Drawing.Size(27, 31)
        Me.btnModSalario.TabIndex = 185
        '
        'pSalario
        '
        Me.pSalario.Controls.Add(Me.btnGuardarSalario)
        Me.pSalario.Controls.Add(Me.txtSalario)
        Me.pSalario.Controls.Add(Me.Label15)
        Me.pSalario.Enabled = False
        Me.pSalario.Location = New System.Drawing.Point(521, 32)
        Me.pSalario.Name = "pSalario"
        Me.pSalario.Size = New System.Drawing.Size(207, 32)
        Me.pSalario.TabIndex = 184
        '
        'btnGuardarSalario
        '
        Me.btnGuardarSalario.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarSalario.ForeColor = System.Drawing.Color.Green
        Me.btnGuardarSalario.Image = CType(resources.GetObject("btnGuardarSalario.Image"), System.Drawing.Image)
        Me.btnGuardarSalario.Location = New System.Drawing.Point(176, 0)
        Me.btnGuardarSalario.Name = "btnGuardarSalario"
        Me.btnGuardarSalario.Size = New System.Drawing.Size(27, 31)
        Me.btnGuardarSalario.TabIndex = 186
        '
        'txtSalario
        '
        Me.txtSalario.Location = New System.Drawing.Point(67, 6)
        Me.txtSalario.Name = "txtSalario"
        Me.txtSalario.Size = New System.Drawing.Size(104, 21)
        Me.txtSalario.TabIndex = 1
        Me.txtSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Salario :"
        '
        'b422
        '
        Me.b422.BackColor = System.Drawing.Color.PeachPuff
        Me.b422.Location = New System.Drawing.Point(657, 612)
        Me.b422.Name = "b422"
        Me.b422.Size = New System.Drawing.Size(34, 12)
        Me.b422.TabIndex = 183
        Me.ToolTip1.SetToolTip(Me.b422, "Ver ordenes en las que ha trabajado")
        Me.b422.UseVisualStyleBackColor = False
        '
        'b421
        '
        Me.b421.BackColor = System.Drawing.Color.PeachPuff
        Me.b421.Location = New System.Drawing.Point(625, 612)
        Me.b421.Name = "b421"
        Me.b421.Size = New System.Drawing.Size(34, 12)
        Me.b421.TabIndex = 182
        Me.ToolTip1.SetToolTip(Me.b421, "Ver Suplementos")
        Me.b421.UseVisualStyleBackColor = False
        '
        'b412
        '
        Me.b412.BackColor = System.Drawing.Color.PeachPuff
        Me.b412.Location = New System.Drawing.Point(557, 612)
        Me.b412.Name = "b412"
        Me.b412.Size = New System.Drawing.Size(34, 12)
        Me.b412.TabIndex = 181
        Me.ToolTip1.SetToolTip(Me.b412, "Ver ordenes en las que ha trabajado")
        Me.b412.UseVisualStyleBackColor = False
        '
        'b411
        '
        Me.b411.BackColor = System.Drawing.Color.PeachPuff
        Me.b411.Location = New System.Drawing.Point(523, 612)
        Me.b411.Name = "b411"
        Me.b411.Size = New System.Drawing.Size(34, 12)
        Me.b411.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.b411, "Ver Suplementos")
        Me.b411.UseVisualStyleBackColor = False
        '
        'b402
        '
        Me.b402.BackColor = System.Drawing.Color.PeachPuff
        Me.b402.Location = New System.Drawing.Point(454, 612)
        Me.b402.Name = "b402"
        Me.b402.Size = New System.Drawing.Size(34, 12)
        Me.b402.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.b402, "Ver ordenes en las que ha trabajado")
        Me.b402.UseVisualStyleBackColor = False
        '
        'b401
        '
        Me.b401.BackColor = System.Drawing.Color.PeachPuff
        Me.b401.Location = New System.Drawing.Point(421, 612)
        Me.b401.Name = "b401"
        Me.b401.Size = New System.Drawing.Size(34, 12)
        Me.b401.TabIndex = 178
        Me.ToolTip1.SetToolTip(Me.b401, "Ver Suplementos")
        Me.b401.UseVisualStyleBackColor = False
        '
        'b392
        '
        Me.b392.BackColor = System.Drawing.Color.PeachPuff
        Me.b392.Location = New System.Drawing.Point(352, 612)
        Me.b392.Name = "b392"
        Me.b392.Size = New System.Drawing.Size(34, 12)
        Me.b392.TabIndex = 177
        Me.ToolTip1.SetToolTip(Me.b392, "Ver ordenes en las que ha trabajado")
        Me.b392.UseVisualStyleBackColor = False
        '
        'b391
        '
        Me.b391.BackColor = System.Drawing.Color.PeachPuff
        Me.b391.Location = New System.Drawing.Point(319, 612)
        Me.b391.Name = "b391"
        Me.b391.Size = New System.Drawing.Size(34, 12)
        Me.b391.TabIndex = 176
        Me.ToolTip1.SetToolTip(Me.b391, "Ver Suplementos")
        Me.b391.UseVisualStyleBackColor = False
        '
        'b382
        '
        Me.b382.BackColor = System.Drawing.Color.PeachPuff
        Me.b382.Location = New System.Drawing.Point(251, 612)
        Me.b382.Name = "b382"
        Me.b382.Size = New System.Drawing.Size(34, 12)
        Me.b382.TabIndex = 175
        Me.ToolTip1.SetToolTip(Me.b382, "Ver ordenes en las que ha trabajado")
        Me.b382.UseVisualStyleBackColor = False
        '
        'b381
        '
        Me.b381.BackColor = System.Drawing.Color.PeachPuff
        Me.b381.Location = New System.Drawing.Point(217, 612)
        Me.b381.Name = "b381"
        Me.b381.Size = New System.Drawing.Size(34, 12)
        Me.b381.TabIndex = 174
        Me.ToolTip1.SetToolTip(Me.b381, "Ver Suplementos")
        Me.b381.UseVisualStyleBackColor = False
        '
        'b372
        '
        Me.b372.BackColor = System.Drawing.Color.PeachPuff
        Me.b372.Location = New System.Drawing.Point(148, 612)
        Me.b372.Name = "b372"
        Me.b372.Size = New System.Drawing.Size(34, 12)
        Me.b372.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.b372, "Ver ordenes en las que ha trabajado")
        Me.b372.UseVisualStyleBackColor = False
        '
        'b371
        '
        Me.b371.BackColor = System.Drawing.Color.PeachPuff
        Me.b371.Location = New System.Drawing.Point(115, 612)
        Me.b371.Name = "b371"
        Me.b371.Size = New System.Drawing.Size(34, 12)
        Me.b371.TabIndex = 172
        Me.ToolTip1.SetToolTip(Me.b371, "Ver Suplementos")
        Me.b371.UseVisualStyleBackColor = False
        '
        'b362
        '
        Me.b362.BackColor = System.Drawing.Color.PeachPuff
        Me.b362.Location = New System.Drawing.Point(46, 612)
        Me.b362.Name = "b362"
        Me.b362.Size = New System.Drawing.Size(34, 12)
        Me.b362.TabIndex = 171
        Me.ToolTip1.SetToolTip(Me.b362, "Ver ordenes en las que ha trabajado")
        Me.b362.UseVisualStyleBackColor = False
        '
        'b361
        '
        Me.b361.BackColor = System.Drawing.Color.PeachPuff
        Me.b361.Location = New System.Drawing.Point(13, 612)
        Me.b361.Name = "b361"
        Me.b361.Size = New System.Drawing.Size(34, 12)
        Me.b361.TabIndex = 170
        Me.ToolTip1.SetToolTip(Me.b361, "Ver Suplementos")
        Me.b361.UseVisualStyleBackColor = False
        '
        'b352
        '
        Me.b352.BackColor = System.Drawing.Color.PeachPuff
        Me.b352.Location = New System.Drawing.Point(657, 522)
        Me.b352.Name = "b352"
        Me.b352.Size = New System.Drawing.Size(34, 12)
        Me.b352.TabIndex = 169
        Me.ToolTip1.SetToolTip(Me.b352, "Ver ordenes en las que ha trabajado")
        Me.b352.UseVisualStyleBackColor = False
        '
        'b351
        '
        Me.b351.BackColor = System.Drawing.Color.PeachPuff
        Me.b351.Location = New System.Drawing.Point(624, 522)
        Me.b351.Name = "b351"
        Me.b351.Size = New System.Drawing.Size(34, 12)
        Me.b351.TabIndex = 168
        Me.ToolTip1.SetToolTip(Me.b351, "Ver Suplementos")
        Me.b351.UseVisualStyleBackColor = False
        '
        'b342
        '
        Me.b342.BackColor = System.Drawing.Color.PeachPuff
        Me.b342.Location = New System.Drawing.Point(557, 522)
        Me.b342.Name = "b342"
        Me.b342.Size = New System.Drawing.Size(34, 12)
        Me.b342.TabIndex = 167
        Me.ToolTip1.SetToolTip(Me.b342, "Ver ordenes en las que ha trabajado")
        Me.b342.UseVisualStyleBackColor = False
        '
        'b341
        '
        Me.b341.BackColor = System.Drawing.Color.PeachPuff
        Me.b341.Location = New System.Drawing.Point(523, 522)
        Me.b341.Name = "b341"
        Me.b341.Size = New System.Drawing.Size(34, 12)
        Me.b341.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.b341, "Ver Suplementos")
        Me.b341.UseVisualStyleBackColor = False
        '
        'b332
        '
        Me.b332.BackColor = System.Drawing.Color.PeachPuff
        Me.b332.Location = New System.Drawing.Point(454, 522)
        Me.b332.Name = "b332"
        Me.b332.Size = New System.Drawing.Size(34, 12)
        Me.b332.TabIndex = 165
        Me.ToolTip1.SetToolTip(Me.b332, "Ver ordenes en las que ha trabajado")
        Me.b332.UseVisualStyleBackColor = False
        '
        'b331
        '
        Me.b331.BackColor = System.Drawing.Color.PeachPuff
        Me.b331.Location = New System.Drawing.Point(421, 522)
        Me.b331.Name = "b331"
        Me.b331.Size = New System.Drawing.Size(34, 12)
        Me.b331.TabIndex = 164
        Me.ToolTip1.SetToolTip(Me.b331, "Ver Suplementos")
        Me.b331.UseVisualStyleBackColor = False
        '
        'b322
        '
        Me.b322.BackColor = System.Drawing.Color.PeachPuff
        Me.b322.Location = New System.Drawing.Point(352, 522)
        Me.b322.Name = "b322"
        Me.b322.Size = New System.Drawing.Size(34, 12)
        Me.b322.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.b322, "Ver ordenes en las que ha trabajado")
        Me.b322.UseVisualStyleBackColor = False
        '
        'b321
        '
        Me.b321.BackColor = System.Drawing.Color.PeachPuff
        Me.b321.Location = New System.Drawing.Point(319, 522)
        Me.b321.Name = "b321"
        Me.b321.Size = New System.Drawing.Size(34, 12)
        Me.b321.TabIndex = 162
        Me.ToolTip1.SetToolTip(Me.b321, "Ver Suplementos")
        Me.b321.UseVisualStyleBackColor = False
        '
        'b312
        '
        Me.b312.BackColor = System.Drawing.Color.PeachPuff
        Me.b312.Location = New System.Drawing.Point(251, 522)
        Me.b312.Name = "b312"
        Me.b312.Size = New System.Drawing.Size(34, 12)
        Me.b312.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.b312, "Ver ordenes en las que ha trabajado")
        Me.b312.UseVisualStyleBackColor = False
        '
        'b311
        '
        Me.b311.BackColor = System.Drawing.Color.PeachPuff
        Me.b311.Location = New System.Drawing.Point(217, 522)
        Me.b311.Name = "b311"
        Me.b311.Size = New System.Drawing.Size(34, 12)
        Me.b311.TabIndex = 160
        Me.ToolTip1.SetToolTip(Me.b311, "Ver Suplementos")
        Me.b311.UseVisualStyleBackColor = False
        '
        'b302
        '
        Me.b302.BackColor = System.Drawing.Color.PeachPuff
        Me.b302.Location = New System.Drawing.Point(148, 522)
        Me.b302.Name = "b302"
        Me.b302.Size = New System.Drawing.Size(34, 12)
        Me.b302.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.b302, "Ver ordenes en las que ha trabajado")
        Me.b302.UseVisualStyleBackColor = False
        '
        'b301
        '
        Me.b301.BackColor = System.Drawing.Color.PeachPuff
        Me.b301.Location = New System.Drawing.Point(115, 522)
        Me.b301.Name = "b301"
        Me.b301.Size = New System.Drawing.Size(34, 12)
        Me.b301.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.b301, "Ver Suplementos")
        Me.b301.UseVisualStyleBackColor = False
        '
        'b292
        '
        Me.b292.BackColor = System.Drawing.Color.PeachPuff
        Me.b292.Location = New System.Drawing.Point(46, 522)
        Me.b292.Name = "b292"
        Me.b292.Size = New System.Drawing.Size(34, 12)
        Me.b292.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.b292, "Ver ordenes en las que ha trabajado")
        Me.b292.UseVisualStyleBackColor = False
        '
        'b291
        '
        Me.b291.BackColor = System.Drawing.Color.PeachPuff
        Me.b291.Location = New System.Drawing.Point(13, 522)
        Me.b291.Name = "b291"
        Me.b291.Size = New System.Drawing.Size(34, 12)
        Me.b291.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.b291, "Ver Suplementos")
        Me.b291.UseVisualStyleBackColor = False
        '
        'b282
        '
        Me.b282.BackColor = System.Drawing.Color.PeachPuff
        Me.b282.Location = New System.Drawing.Point(656, 432)
        Me.b282.Name = "b282"
        Me.b282.Size = New System.Drawing.Size(34, 12)
        Me.b282.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.b282, "Ver ordenes en las que ha trabajado")
        Me.b282.UseVisualStyleBackColor = False
        '
        'b281
        '
        Me.b281.BackColor = System.Drawing.Color.PeachPuff
        Me.b281.Location = New System.Drawing.Point(624, 432)
        Me.b281.Name = "b281"
        Me.b281.Size = New System.Drawing.Size(34, 12)
        Me.b281.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.b281, "Ver Suplementos")
        Me.b281.UseVisualStyleBackColor = False
        '
        'b272
        '
        Me.b272.BackColor = System.Drawing.Color.PeachPuff
        Me.b272.Location = New System.Drawing.Point(557, 432)
        Me.b272.Name = "b272"
        Me.b272.Size = New System.Drawing.Size(34, 12)
        Me.b272.TabIndex = 153
        Me.ToolTip1.SetToolTip(Me.b272, "Ver ordenes en las que ha trabajado")
        Me.b272.UseVisualStyleBackColor = False
        '
        'b271
        '
        Me.b271.BackColor = System.Drawing.Color.PeachPuff
        Me.b271.Location = New System.Drawing.Point(523, 432)
        Me.b271.Name = "b271"
        Me.b271.Size = New System.Drawing.Size(34, 12)
        Me.b271.TabIndex = 152
        Me.ToolTip1.SetToolTip(Me.b271, "Ver Suplementos")
        Me.b271.UseVisualStyleBackColor = False
        '
        'b262
        '
        Me.b262.BackColor = System.Drawing.Color.PeachPuff
        Me.b262.Location = New System.Drawing.Point(454, 432)
        Me.b262.Name = "b262"
        Me.b262.Size = New System.Drawing.Size(34, 12)
        Me.b262.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.b262, "Ver ordenes en las que ha trabajado")
        Me.b262.UseVisualStyleBackColor = False
        '
        'b261
        '
        Me.b261.BackColor = System.Drawing.Color.PeachPuff
        Me.b261.Location = New System.Drawing.Point(421, 432)
        Me.b261.Name = "b261"
        Me.b261.Size = New System.Drawing.Size(34, 12)
        Me.b261.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.b261, "Ver Suplementos")
        Me.b261.UseVisualStyleBackColor = False
        '
        'b252
        '
        Me.b252.BackColor = System.Drawing.Color.PeachPuff
        Me.b252.Location = New System.Drawing.Point(352, 432)
        Me.b252.Name = "b252"
        Me.b252.Size = New System.Drawing.Size(34, 12)
        Me.b252.TabIndex = 149
        Me.ToolTip1.SetToolTip(Me.b252, "Ver ordenes en las que ha trabajado")
        Me.b252.UseVisualStyleBackColor = False
        '
        'b251
        '
        Me.b251.BackColor = System.Drawing.Color.PeachPuff
        Me.b251.Location = New System.Drawing.Point(319, 432)
        Me.b251.Name = "b251"
        Me.b251.Size = New System.Drawing.Size(34, 12)
        Me.b251.TabIndex = 148
        Me.ToolTip1.SetToolTip(Me.b251, "Ver Suplementos")
        Me.b251.UseVisualStyleBackColor = False
        '
        'b242
        '
        Me.b242.BackColor = System.Drawing.Color.PeachPuff
        Me.b242.Location = New System.Drawing.Point(251, 432)
        Me.b242.Name = "b242"
        Me.b242.Size = New System.Drawing.Size(34, 12)
        Me.b242.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.b242, "Ver ordenes en las que ha trabajado")
        Me.b242.UseVisualStyleBackColor = False
        '
        'b241
        '
        Me.b241.BackColor = System.Drawing.Color.PeachPuff
        Me.b241.Location = New System.Drawing.Point(217, 432)
        Me.b241.Name = "b241"
        Me.b241.Size = New System.Drawing.Size(34, 12)
        Me.b241.TabIndex = 146
        Me.ToolTip1.SetToolTip(Me.b241, "Ver Suplementos")
        Me.b241.UseVisualStyleBackColor = False
        '
        'b232
        '
        Me.b232.BackColor = System.Drawing.Color.PeachPuff
        Me.b232.Location = New System.Drawing.Point(148, 432)
        Me.b232.Name = "b232"
        Me.b232.Size = New System.Drawing.Size(34, 12)
        Me.b232.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.b232, "Ver ordenes en las que ha trabajado")
        Me.b232.UseVisualStyleBackColor = False
        '
        'b231
        '
        Me.b231.BackColor = System.Drawing.Color.PeachPuff
        Me.b231.Location = New System.Drawing.Point(115, 432)
        Me.b231.Name = "b231"
        Me.b231.Size = New System.Drawing.Size(34, 12)
        Me.b231.TabIndex = 144
        Me.ToolTip1.SetToolTip(Me.b231, "Ver Suplementos")
        Me.b231.UseVisualStyleBackColor = False
        '
        'b222
        '
        Me.b222.BackColor = System.Drawing.Color.PeachPuff
        Me.b222.Location = New System.Drawing.Point(46, 432)
        Me.b222.Name = "b222"
        Me.b222.Size = New System.Drawing.Size(34, 12)
        Me.b222.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.b222, "Ver ordenes en las que ha trabajado")
        Me.b222.UseVisualStyleBackColor = False
        '
        'b221
        '
        Me.b221.BackColor = System.Drawing.Color.PeachPuff
        Me.b221.Location = New System.Drawing.Point(13, 432)
        Me.b221.Name = "b221"
        Me.b221.Size = New System.Drawing.Size(34, 12)
        Me.b221.TabIndex = 142
        Me.ToolTip1.SetToolTip(Me.b221, "Ver Suplementos")
        Me.b221.UseVisualStyleBackColor = False
        '
        'b212
        '
        Me.b212.BackColor = System.Drawing.Color.PeachPuff
        Me.b212.Location = New System.Drawing.Point(657, 342)
        Me.b212.Name = "b212"
        Me.b212.Size = New System.Drawing.Size(34, 12)
        Me.b212.TabIndex = 141
        Me.ToolTip1.SetToolTip(Me.b212, "Ver ordenes en las que ha trabajado")
        Me.b212.UseVisualStyleBackColor = False
        '
        'b211
        '
        Me.b211.BackColor = System.Drawing.Color.PeachPuff
        Me.b211.Location = New System.Drawing.Point(624, 342)
        Me.b211.Name = "b211"
        Me.b211.Size = New System.Drawing.Size(34, 12)
        Me.b211.TabIndex = 140
        Me.ToolTip1.SetToolTip(Me.b211, "Ver Suplementos")
        Me.b211.UseVisualStyleBackColor = False
        '
        'b202
        '
        Me.b202.BackColor = System.Drawing.Color.PeachPuff
        Me.b202.Location = New System.Drawing.Point(557, 342)
        Me.b202.Name = "b202"
        Me.b202.Size = New System.Drawing.Size(34, 12)
        Me.b202.TabIndex = 139
        Me.ToolTip1.SetToolTip(Me.b202, "Ver ordenes en las que ha trabajado")
        Me.b202.UseVisualStyleBackColor = False
        '
        'b201
        '
        Me.b201.BackColor = System.Drawing.Color.PeachPuff
        Me.b201.Location = New System.Drawing.Point(523, 342)
        Me.b201.Name = "b201"
        Me.b201.Size = New System.Drawing.Size(34, 12)
        Me.b201.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.b201, "Ver Suplementos")
        Me.b201.UseVisualStyleBackColor = False
        '
        'b192
        '
        Me.b192.BackColor = System.Drawing.Color.PeachPuff
        Me.b192.Location = New System.Drawing.Point(454, 342)
        Me.b192.Name = "b192"
        Me.b192.Size = New System.Drawing.Size(34, 12)
        Me.b192.TabIndex = 137
        Me.ToolTip1.SetToolTip(Me.b192, "Ver ordenes en las que ha trabajado")
        Me.b192.UseVisualStyleBackColor = False
        '
        'b191
        '
        Me.b191.BackColor = System.Drawing.Color.PeachPuff
        Me.b191.Location = New System.Drawing.Point(421, 342)
        Me.b191.Name = "b191"
        Me.b191.Size = New System.Drawing.Size(34, 12)
        Me.b191.TabIndex = 136
        Me.ToolTip1.SetToolTip(Me.b191, "Ver Suplementos")
        Me.b191.UseVisualStyleBackColor = False
        '
        'b182
        '
        Me.b182.BackColor = System.Drawing.Color.PeachPuff
        Me.b182.Location = New System.Drawing.Point(352, 342)
        Me.b182.Name = "b182"
        Me.b182.Size = New System.Drawing.Size(34, 12)
        Me.b182.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.b182, "Ver ordenes en las que ha trabajado")
        Me.b182.UseVisualStyleBackColor = False
        '
        'b181
        '
        Me.b181.BackColor = System.Drawing.Color.PeachPuff
        Me.b181.Location = New System.Drawing.Point(319, 342)
        Me.b181.Name = "b181"
        Me.b181.Size = New System.Drawing.Size(34, 12)
        Me.b181.TabIndex = 134
        Me.ToolTip1.SetToolTip(Me.b181, "Ver Suplementos")
        Me.b181.UseVisualStyleBackColor = False
        '
        'b172
        '
        Me.b172.BackColor = System.Drawing.Color.PeachPuff
        Me.b172.Location = New System.Drawing.Point(251, 342)
        Me.b172.Name = "b172"
        Me.b172.Size = New System.Drawing.Size(34, 12)
        Me.b172.TabIndex = 133
        Me.ToolTip1.SetToolTip(Me.b172, "Ver ordenes en las que ha trabajado")
        Me.b172.UseVisualStyleBackColor = False
        '
        'b171
        '
        Me.b171.BackColor = System.Drawing.Color.PeachPuff
        Me.b171.Location = New System.Drawing.Point(217, 342)
        Me.b171.Name = "b171"
        Me.b171.Size = New System.Drawing.Size(34, 12)
        Me.b171.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.b171, "Ver Suplementos")
        Me.b171.UseVisualStyleBackColor = False
        '
        'b162
        '
        Me.b162.BackColor = System.Drawing.Color.PeachPuff
        Me.b162.Location = New System.Drawing.Point(148, 342)
        Me.b162.Name = "b162"
        Me.b162.Size = New System.Drawing.Size(34, 12)
        Me.b162.TabIndex = 131
        Me.ToolTip1.SetToolTip(Me.b162, "Ver ordenes en las que ha trabajado")
        Me.b162.UseVisualStyleBackColor = False
        '
        'b161
        '
        Me.b161.BackColor = System.Drawing.Color.PeachPuff
        Me.b161.Location = New System.Drawing.Point(115, 342)
        Me.b161.Name = "b161"
        Me.b161.Size = New System.Drawing.Size(34, 12)
        Me.b161.TabIndex = 130
        Me.ToolTip1.SetToolTip(Me.b161, "Ver Suplementos")
        Me.b161.UseVisualStyleBackColor = False
        '
        'b152
        '
        Me.b152.BackColor = System.Drawing.Color.PeachPuff
        Me.b152.Location = New System.Drawing.Point(46, 342)
        Me.b152.Name = "b152"
        Me.b152.Size = New System.Drawing.Size(34, 12)
        Me.b152.TabIndex = 129
        Me.ToolTip1.SetToolTip(Me.b152, "Ver ordenes en las que ha trabajado")
        Me.b152.UseVisualStyleBackColor = False
        '
        'b151
        '
        Me.b151.BackColor = System.Drawing.Color.PeachPuff
        Me.b151.Location = New System.Drawing.Point(13, 342)
        Me.b151.Name = "b151"
        Me.b151.Size = New System.Drawing.Size(34, 12)
        Me.b151.TabIndex = 128
        Me.ToolTip1.SetToolTip(Me.b151, "Ver Suplementos")
        Me.b151.UseVisualStyleBackColor = False
        '
        'b142
        '
        Me.b142.BackColor = System.Drawing.Color.PeachPuff
        Me.b142.Location = New System.Drawing.Point(657, 252)
        Me.b142.Name = "b142"
        Me.b142.Size = New System.Drawing.Size(34, 12)
        Me.b142.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.b142, "Ver ordenes en las que ha trabajado")
        Me.b142.UseVisualStyleBackColor = False
        '
        'b141
        '
        Me.b141.BackColor = System.Drawing.Color.PeachPuff
        Me.b141.Location = New System.Drawing.Point(624, 252)
        Me.b141.Name = "b141"
        Me.b141.Size = New System.Drawing.Size(34, 12)
        Me.b141.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.b141, "Ver Suplementos")
        Me.b141.UseVisualStyleBackColor = False
        '
        'b132
        '
        Me.b132.BackColor = System.Drawing.Color.PeachPuff
        Me.b132.Location = New System.Drawing.Point(557, 252)
        Me.b132.Name = "b132"
        Me.b132.Size = New System.Drawing.Size(34, 12)
        Me.b132.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.b132, "Ver ordenes en las que ha trabajado")
        Me.b132.UseVisualStyleBackColor = False
        '
        'b131
        '
        Me.b131.BackColor = System.Drawing.Color.PeachPuff
        Me.b131.Location = New System.Drawing.Point(523, 252)
        Me.b131.Name = "b131"
        Me.b131.Size = New System.Drawing.Size(34, 12)
        Me.b131.TabIndex = 124
        Me.ToolTip1.SetToolTip(Me.b131, "Ver Suplementos")
        Me.b131.UseVisualStyleBackColor = False
        '
        'b122
        '
        Me.b122.BackColor = System.Drawing.Color.PeachPuff
        Me.b122.Location = New System.Drawing.Point(454, 252)
        Me.b122.Name = "b122"
        Me.b122.Size = New System.Drawing.Size(34, 12)
        Me.b122.TabIndex = 123
        Me.ToolTip1.SetToolTip(Me.b122, "Ver ordenes en las que ha trabajado")
        Me.b122.UseVisualStyleBackColor = False
        '
        'b121
        '
        Me.b121.BackColor = System.Drawing.Color.PeachPuff
        Me.b121.Location = New System.Drawing.Point(421, 252)
        Me.b121.Name = "b121"
        Me.b121.Size = New System.Drawing.Size(34, 12)
        Me.b121.TabIndex = 122
        Me.ToolTip1.SetToolTip(Me.b121, "Ver Suplementos")
        Me.b121.UseVisualStyleBackColor = False
        '
        'b112
        '
        Me.b112.BackColor = System.Drawing.Color.PeachPuff
        Me.b112.Location = New System.Drawing.Point(352, 252)
        Me.b112.Name = "b112"
        Me.b112.Size = New System.Drawing.Size(34, 12)
        Me.b112.TabIndex = 121
        Me.ToolTip1.SetToolTip(Me.b112, "Ver ordenes en las que ha trabajado")
        Me.b112.UseVisualStyleBackColor = False
        '
        'b111
        '
        Me.b111.BackColor = System.Drawing.Color.PeachPuff
        Me.b111.Location = New System.Drawing.Point(319, 252)
        Me.b111.Name = "b111"
        Me.b111.Size = New System.Drawing.Size(34, 12)
        Me.b111.TabIndex = 120
        Me.ToolTip1.SetToolTip(Me.b111, "Ver Suplementos")
        Me.b111.UseVisualStyleBackColor = False
        '
        'b102
        '
        Me.b102.BackColor = System.Drawing.Color.PeachPuff
        Me.b102.Location = New System.Drawing.Point(251, 252)
        Me.b102.Name = "b102"
        Me.b102.Size = New System.Drawing.Size(34, 12)
        Me.b102.TabIndex = 119
        Me.ToolTip1.SetToolTip(Me.b102, "Ver ordenes en las que ha trabajado")
        Me.b102.UseVisualStyleBackColor = False
        '
        'b101
        '
        Me.b101.BackColor = System.Drawing.Color.PeachPuff
        Me.b101.Location = New System.Drawing.Point(216, 252)
        Me.b101.Name = "b101"
        Me.b101.Size = New System.Drawing.Size(34, 12)
        Me.b101.TabIndex = 118
        Me.ToolTip1.SetToolTip(Me.b101, "Ver Suplementos")
        Me.b101.UseVisualStyleBackColor = False
        '
        'b92
        '
        Me.b92.BackColor = System.Drawing.Color.PeachPuff
        Me.b92.Location = New System.Drawing.Point(149, 252)
        Me.b92.Name = "b92"
        Me.b92.Size = New System.Drawing.Size(34, 12)
        Me.b92.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.b92, "Ver ordenes en las que ha trabajado")
        Me.b92.UseVisualStyleBackColor = False
        '
        'b91
        '
        Me.b91.BackColor = System.Drawing.Color.PeachPuff
        Me.b91.Location = New System.Drawing.Point(115, 252)
        Me.b91.Name = "b91"
        Me.b91.Size = New System.Drawing.Size(34, 12)
        Me.b91.TabIndex = 116
        Me.ToolTip1.SetToolTip(Me.b91, "Ver Suplementos")
        Me.b91.UseVisualStyleBackColor = False
        '
        'b82
        '
        Me.b82.BackColor = System.Drawing.Color.PeachPuff
        Me.b82.Location = New System.Drawing.Point(46, 252)
        Me.b82.Name = "b82"
        Me.b82.Size = New System.Drawing.Size(34, 12)
        Me.b82.TabIndex = 115
        Me.ToolTip1.SetToolTip(Me.b82, "Ver ordenes en las que ha trabajado")
        Me.b82.UseVisualStyleBackColor = False
        '
        'b81
        '
        Me.b81.BackColor = System.Drawing.Color.PeachPuff
        Me.b81.Location = New System.Drawing.Point(13, 252)
        Me.b81.Name = "b81"
        Me.b81.Size = New System.Drawing.Size(34, 12)
        Me.b81.TabIndex = 114
        Me.ToolTip1.SetToolTip(Me.b81, "Ver Suplementos")
        Me.b81.UseVisualStyleBackColor = False
        '
        'b72
        '
        Me.b72.BackColor = System.Drawing.Color.PeachPuff
        Me.b72.Location = New System.Drawing.Point(657, 162)
        Me.b72.Name = "b72"
        Me.b72.Size = New System.Drawing.Size(34, 12)
        Me.b72.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.b72, "Ver ordenes en las que ha trabajado")
        Me.b72.UseVisualStyleBackColor = False
        '
        'b71
        '
        Me.b71.BackColor = System.Drawing.Color.PeachPuff
        Me.b71.Location = New System.Drawing.Point(624, 162)
        Me.b71.Name = "b71"
        Me.b71.Size = New System.Drawing.Size(34, 12)
        Me.b71.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.b71, "Ver Suplementos")
        Me.b71.UseVisualStyleBackColor = False
        '
        'b62
        '
        Me.b62.BackColor = System.Drawing.Color.PeachPuff
        Me.b62.Location = New System.Drawing.Point(557, 162)
        Me.b62.Name = "b62"
        Me.b62.Size = New System.Drawing.Size(34, 12)
        Me.b62.TabIndex = 111
        Me.ToolTip1.SetToolTip(Me.b62, "Ver ordenes en las que ha trabajado")
        Me.b62.UseVisualStyleBackColor = False
        '
        'b61
        '
        Me.b61.BackColor = System.Drawing.Color.PeachPuff
        Me.b61.Location = New System.Drawing.Point(523, 162)
        Me.b61.Name = "b61"
        Me.b61.Size = New System.Drawing.Size(34, 12)
        Me.b61.TabIndex = 110
        Me.ToolTip1.SetToolTip(Me.b61, "Ver Suplementos")
        Me.b61.UseVisualStyleBackColor = False
        '
        'b52
        '
        Me.b52.BackColor = System.Drawing.Color.PeachPuff
        Me.b52.Location = New System.Drawing.Point(454, 162)
        Me.b52.Name = "b52"
        Me.b52.Size = New System.Drawing.Size(34, 12)
        Me.b52.TabIndex = 109
        Me.ToolTip1.SetToolTip(Me.b52, "Ver ordenes en las que ha trabajado")
        Me.b52.UseVisualStyleBackColor = False
        '
        'b51
        '
        Me.b51.BackColor = System.Drawing.Color.PeachPuff
        Me.b51.Location = New System.Drawing.Point(421, 162)
        Me.b51.Name = "b51"
        Me.b51.Size = New System.Drawing.Size(34, 12)
        Me.b51.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.b51, "Ver Suplementos")
        Me.b51.UseVisualStyleBackColor = False
        '
        'b42
        '
        Me.b42.BackColor = System.Drawing.Color.PeachPuff
        Me.b42.Location = New System.Drawing.Point(352, 162)
        Me.b42.Name = "b42"
        Me.b42.Size = New System.Drawing.Size(34, 12)
        Me.b42.TabIndex = 107
        Me.ToolTip1.SetToolTip(Me.b42, "Ver ordenes en las que ha trabajado")
        Me.b42.UseVisualStyleBackColor = False
        '
        'b41
        '
        Me.b41.BackColor = System.Drawing.Color.PeachPuff
        Me.b41.Location = New System.Drawing.Point(318, 162)
        Me.b41.Name = "b41"
        Me.b41.Size = New System.Drawing.Size(34, 12)
        Me.b41.TabIndex = 106
        Me.ToolTip1.SetToolTip(Me.b41, "Ver Suplementos")
        Me.b41.UseVisualStyleBackColor = False
        '
        'b32
        '
        Me.b32.BackColor = System.Drawing.Color.PeachPuff
        Me.b32.Location = New System.Drawing.Point(249, 162)
        Me.b32.Name = "b32"
        Me.b32.Size = New System.Drawing.Size(34, 12)
        Me.b32.TabIndex = 105
        Me.ToolTip1.SetToolTip(Me.b32, "Ver ordenes en las que ha trabajado")
        Me.b32.UseVisualStyleBackColor = False
        '
        'b31
        '
        Me.b31.BackColor = System.Drawing.Color.PeachPuff
        Me.b31.Location = New System.Drawing.Point(216, 162)
        Me.b31.Name = "b31"
        Me.b31.Size = New System.Drawing.Size(34, 12)
        Me.b31.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.b31, "Ver Suplementos")
        Me.b31.UseVisualStyleBackColor = False
        '
        'b22
        '
        Me.b22.BackColor = System.Drawing.Color.PeachPuff
        Me.b22.Location = New System.Drawing.Point(149, 162)
        Me.b22.Name = "b22"
        Me.b22.Size = New System.Drawing.Size(34, 12)
        Me.b22.TabIndex = 103
        Me.ToolTip1.SetToolTip(Me.b22, "Ver ordenes en las que ha trabajado")
        Me.b22.UseVisualStyleBackColor = False
        '
        'b21
        '
        Me.b21.BackColor = System.Drawing.Color.PeachPuff
        Me.b21.Location = New System.Drawing.Point(115, 162)
        Me.b21.Name = "b21"
        Me.b21.Size = New System.Drawing.Size(34, 12)
        Me.b21.TabIndex = 102
        Me.ToolTip1.SetToolTip(Me.b21, "Ver Suplementos")
        Me.b21.UseVisualStyleBackColor = False
        '
        'b12
        '
        Me.b12.BackColor = System.Drawing.Color.PeachPuff
        Me.b12.Location = New System.Drawing.Point(47, 162)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(34, 12)
        Me.b12.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.b12, "Ver ordenes en las que ha trabajado")
        Me.b12.UseVisualStyleBackColor = False
        '
        'b11
        '
        Me.b11.BackColor = System.Drawing.Color.PeachPuff
        Me.b11.Location = New System.Drawing.Point(13, 162)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(34, 12)
        Me.b11.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.b11, "Ver Suplementos")
        Me.b11.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BarraProgreso)
        Me.TabPage2.Controls.Add(Me.btnCalcular)
        Me.TabPage2.Controls.Add(Me.Tabla)
        Me.TabPage2.Controls.Add(Me.dtHasta)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.dtDesde)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(851, 668)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Entre Fechas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Location = New System.Drawing.Point(12, 603)
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(714, 21)
        Me.BarraProgreso.TabIndex = 6
        '
        'btnCalcular
        '
        Me.btnCalcular.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcular.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalcular.ImageIndex = 16
        Me.btnCalcular.ImageList = Me.Imagenes
        Me.btnCalcular.Location = New System.Drawing.Point(405, 9)
        Me.btnCalcular.Name = "btnCalcular"
        Me.btnCalcular.Size = New System.Drawing.Size(78, 21)
        Me.btnCalcular.TabIndex = 5
        Me.btnCalcular.Text = "Calcular"
        Me.btnCalcular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(12, 36)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(714, 558)
        Me.Tabla.TabIndex = 4
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Código"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Operario"
        Me.ColumnHeader2.Width = 278
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "LAB"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "EX1"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "EX2"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "SAB"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 50
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "FES"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "NOC"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 50
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "TOT"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 50
        '
        'dtHasta
        '
        Me.dtHasta.CalendarFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(276, 9)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(213, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Hasta:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtDesde
        '
        Me.dtDesde.CalendarFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(108, 9)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(45, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Desde:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Barra)
        Me.TabPage3.Controls.Add(Me.Tabla2)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(851, 668)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Mensual"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(8, 604)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(816, 21)
        Me.Barra.TabIndex = 105
        '
        'Tabla2
        '
        Me.Tabla2.BackColor = System.Drawing.Color.White
        Me.Tabla2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader19, Me.ColumnHeader18, Me.ColumnHeader20})
        Me.Tabla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla2.FullRowSelect = True
        Me.Tabla2.GridLines = True
        Me.Tabla2.Location = New System.Drawing.Point(8, 40)
        Me.Tabla2.Name = "Tabla2"
        Me.Tabla2.Size = New System.Drawing.Size(835, 558)
        Me.Tabla2.TabIndex = 104
        Me.Tabla2.UseCompatibleStateImageBehavior = False
        Me.Tabla2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Código"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Operario"
        Me.ColumnHeader11.Width = 278
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "LAB"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 50
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "EX1"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 50
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "EX2"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 50
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "SAB"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 50
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "FES"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 50
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "NOC"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 50
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "TOT"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImageIndex = 16
        Me.Button1.ImageList = Me.Imagenes
        Me.Button1.Location = New System.Drawing.Point(8, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 21)
        Me.Button1.TabIndex = 103
        Me.Button1.Text = "Calcular"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator2, Me.btnImprimirResumen, Me.btnImprimirDesglose, Me.btnImprimir, Me.btnIntroducirHoras})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(859, 36)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimirResumen
        '
        Me.btnImprimirResumen.Image = CType(resources.GetObject("btnImprimirResumen.Image"), System.Drawing.Image)
        Me.btnImprimirResumen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirResumen.Name = "btnImprimirResumen"
        Me.btnImprimirResumen.Size = New System.Drawing.Size(118, 33)
        Me.btnImprimirResumen.Text = "Imprimir Resumen"
        Me.btnImprimirResumen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnImprimirDesglose
        '
        Me.btnImprimirDesglose.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimpleToolStripMenuItem, Me.IncluyendoOrdenesToolStripMenuItem, Me.TotalOperariosToolStripMenuItem})
        Me.btnImprimirDesglose.Image = CType(resources.GetObject("btnImprimirDesglose.Image"), System.Drawing.Image)
        Me.btnImprimirDesglose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirDesglose.Name = "btnImprimirDesglose"
        Me.btnImprimirDesglose.Size = New System.Drawing.Size(126, 33)
        Me.btnImprimirDesglose.Text = "Imprimir Desglose"
        Me.btnImprimirDesglose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SimpleToolStripMenuItem
        '
        Me.SimpleToolStripMenuItem.Name = "SimpleToolStripMenuItem"
        Me.SimpleToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SimpleToolStripMenuItem.Text = "Simple"
        '
        'IncluyendoOrdenesToolStripMenuItem
        '
        Me.IncluyendoOrdenesToolStripMenuItem.Name = "IncluyendoOrdenesToolStripMenuItem"
        Me.IncluyendoOrdenesToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.IncluyendoOrdenesToolStripMenuItem.Text = "Incluyendo Ordenes"
        '
        'TotalOperariosToolStripMenuItem
        '
        Me.TotalOperariosToolStripMenuItem.Name = "TotalOperariosToolStripMenuItem"
        Me.TotalOperariosToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.TotalOperariosToolStripMenuItem.Text = "Total Operarios"
        '
        'btnImprimir
        '
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(65, 33)
        Me.btnImprimir.Text = "Imprimir "
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir Listado"
        Me.btnImprimir.Visible = False
        '
        'btnIntroducirHoras
        '
        Me.btnIntroducirHoras.Name = "btnIntroducirHoras"
        Me.btnIntroducirHoras.Size = New System.Drawing.Size(100, 33)
        Me.btnIntroducirHoras.Text = "Introducir Horas"
        Me.btnIntroducirHoras.ToolTipText = "Horas de los operarios en cada orden, por semanas"
        '
        'tRedibujar
        '
        Me.tRedibujar.Interval = 1500
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "TRAB."
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 50
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "DIF."
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmCuadranteHoras
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(859, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmCuadranteHoras"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cuadrante Horas"
        CType(Me.udMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pSalario.ResumeLayout(False)
        Me.pSalario.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
