<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBuscarArticulo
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
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgBuscarArticulo))
        Me.Datos = New System.Windows.Forms.GroupBox()
        Me.chStock = New System.Windows.Forms.CheckBox()
        Me.chPrimerosResultados = New System.Windows.Forms.CheckBox()
        Me.chFueraMercado = New System.Windows.Forms.CheckBox()
        Me.btnLimpiar = New System.Windows.Forms.Button()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.txtEAN = New System.Windows.Forms.TextBox()
        Me.chSinRefAsociada = New System.Windows.Forms.CheckBox()
        Me.chAExtinguir = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNArticulo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGrupo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSubfamilia = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFamilia = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtArticulo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.btnVerNumsSerie = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbInfo = New System.Windows.Forms.Label()
        Me.lbNumResultados = New System.Windows.Forms.Label()
        Me.lbBusqueda = New System.Windows.Forms.Label()
        Me.btnPegarArticulos = New System.Windows.Forms.Button()
        Me.btnCortarArticulos = New System.Windows.Forms.Button()
        Me.btnEliminarArticulos = New System.Windows.Forms.Button()
        Me.btnAExtinguir = New System.Windows.Forms.Button()
        Me.btnVerArbol = New System.Windows.Forms.Button()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.cNArticulo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Arbol = New System.Windows.Forms.TreeView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbMarcas = New System.Windows.Forms.ComboBox()
        Me.btnPegar = New System.Windows.Forms.Button()
        Me.btnCortar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opMarca = New System.Windows.Forms.RadioButton()
        Me.opFamilia = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Selección = New System.Windows.Forms.GroupBox()
        Me.listaSeleccion = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnEliminarSeleccion = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.tmrBarra = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEscaner = New System.Windows.Forms.Timer(Me.components)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Datos.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Selección.SuspendLayout()
        Me.SuspendLayout()
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.chStock)
        Me.Datos.Controls.Add(Me.chPrimerosResultados)
        Me.Datos.Controls.Add(Me.chFueraMercado)
        Me.Datos.Controls.Add(Me.btnLimpiar)
        Me.Datos.Controls.Add(Me.txtDescripcion)
        Me.Datos.Controls.Add(Me.Label7)
        Me.Datos.Controls.Add(Me.Label6)
        Me.Datos.Controls.Add(Me.btnBuscar)
        Me.Datos.Controls.Add(Me.txtEAN)
        Me.Datos.Controls.Add(Me.chSinRefAsociada)
        Me.Datos.Controls.Add(Me.chAExtinguir)
        Me.Datos.Controls.Add(Me.Label5)
        Me.Datos.Controls.Add(Me.txtNArticulo)
        Me.Datos.Controls.Add(Me.Label3)
        Me.Datos.Controls.Add(Me.txtGrupo)
        Me.Datos.Controls.Add(Me.Label2)
        Me.Datos.Controls.Add(Me.txtSubfamilia)
        Me.Datos.Controls.Add(Me.Label1)
        Me.Datos.Controls.Add(Me.txtFamilia)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.txtArticulo)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtReferencia)
        Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datos.Location = New System.Drawing.Point(352, 6)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(662, 209)
        Me.Datos.TabIndex = 0
        Me.Datos.TabStop = False
        Me.Datos.Text = "Filtro"
        '
        'chStock
        '
        Me.chStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStock.Location = New System.Drawing.Point(6, 167)
        Me.chStock.Name = "chStock"
        Me.chStock.Size = New System.Drawing.Size(205, 18)
        Me.chStock.TabIndex = 162
        Me.chStock.Text = "Mostrar artíc. con stock (S/N)"
        '
        'chPrimerosResultados
        '
        Me.chPrimerosResultados.Checked = True
        Me.chPrimerosResultados.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chPrimerosResultados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPrimerosResultados.Location = New System.Drawing.Point(217, 167)
        Me.chPrimerosResultados.Name = "chPrimerosResultados"
        Me.chPrimerosResultados.Size = New System.Drawing.Size(253, 18)
        Me.chPrimerosResultados.TabIndex = 161
        Me.chPrimerosResultados.Text = "Mostrar los 200 primeros resultados"
        '
        'chFueraMercado
        '
        Me.chFueraMercado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFueraMercado.Location = New System.Drawing.Point(6, 187)
        Me.chFueraMercado.Name = "chFueraMercado"
        Me.chFueraMercado.Size = New System.Drawing.Size(206, 18)
        Me.chFueraMercado.TabIndex = 132
        Me.chFueraMercado.Text = "Mostrar aríc. fuera de mercado"
        Me.chFueraMercado.Visible = False
        '
        'btnLimpiar
        '
        Me.btnLimpiar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpiar.Image = CType(resources.GetObject("btnLimpiar.Image"), System.Drawing.Image)
        Me.btnLimpiar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLimpiar.Location = New System.Drawing.Point(476, 166)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.Size = New System.Drawing.Size(82, 29)
        Me.btnLimpiar.TabIndex = 9
        Me.btnLimpiar.Text = "Limpiar"
        Me.btnLimpiar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(87, 113)
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcion.Size = New System.Drawing.Size(559, 32)
        Me.txtDescripcion.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 15)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Descripción:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(325, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 15)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "Cód. Barras :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscar
        '
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar.Location = New System.Drawing.Point(564, 166)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(82, 29)
        Me.btnBuscar.TabIndex = 8
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEAN
        '
        Me.txtEAN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEAN.Location = New System.Drawing.Point(419, 88)
        Me.txtEAN.MaxLength = 20
        Me.txtEAN.Name = "txtEAN"
        Me.txtEAN.Size = New System.Drawing.Size(227, 21)
        Me.txtEAN.TabIndex = 6
        '
        'chSinRefAsociada
        '
        Me.chSinRefAsociada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSinRefAsociada.Location = New System.Drawing.Point(217, 147)
        Me.chSinRefAsociada.Name = "chSinRefAsociada"
        Me.chSinRefAsociada.Size = New System.Drawing.Size(201, 18)
        Me.chSinRefAsociada.TabIndex = 11
        Me.chSinRefAsociada.Text = "Mostrar artíc. sin ref. asociada"
        '
        'chAExtinguir
        '
        Me.chAExtinguir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAExtinguir.Location = New System.Drawing.Point(6, 147)
        Me.chAExtinguir.Name = "chAExtinguir"
        Me.chAExtinguir.Size = New System.Drawing.Size(174, 18)
        Me.chAExtinguir.TabIndex = 10
        Me.chAExtinguir.Text = "Mostrar artíc. a extinguir"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(326, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 15)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "Cód. Artículo:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNArticulo
        '
        Me.txtNArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNArticulo.Location = New System.Drawing.Point(419, 16)
        Me.txtNArticulo.MaxLength = 20
        Me.txtNArticulo.Name = "txtNArticulo"
        Me.txtNArticulo.Size = New System.Drawing.Size(227, 21)
        Me.txtNArticulo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 15)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Grupo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrupo
        '
        Me.txtGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.Location = New System.Drawing.Point(87, 88)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Size = New System.Drawing.Size(231, 21)
        Me.txtGrupo.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(335, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 15)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Subfamilia:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSubfamilia
        '
        Me.txtSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubfamilia.Location = New System.Drawing.Point(419, 64)
        Me.txtSubfamilia.MaxLength = 100
        Me.txtSubfamilia.Name = "txtSubfamilia"
        Me.txtSubfamilia.Size = New System.Drawing.Size(227, 21)
        Me.txtSubfamilia.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 15)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Familia:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFamilia
        '
        Me.txtFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilia.Location = New System.Drawing.Point(87, 64)
        Me.txtFamilia.MaxLength = 100
        Me.txtFamilia.Name = "txtFamilia"
        Me.txtFamilia.Size = New System.Drawing.Size(231, 21)
        Me.txtFamilia.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Artículo:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtArticulo
        '
        Me.txtArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Location = New System.Drawing.Point(87, 40)
        Me.txtArticulo.MaxLength = 100
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(559, 21)
        Me.txtArticulo.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Referencia:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia
        '
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(87, 16)
        Me.txtReferencia.MaxLength = 20
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(231, 21)
        Me.txtReferencia.TabIndex = 0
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
        Me.Imagenes.Images.SetKeyName(19, "")
        Me.Imagenes.Images.SetKeyName(20, "")
        Me.Imagenes.Images.SetKeyName(21, "")
        Me.Imagenes.Images.SetKeyName(22, "")
        Me.Imagenes.Images.SetKeyName(23, "")
        Me.Imagenes.Images.SetKeyName(24, "")
        Me.Imagenes.Images.SetKeyName(25, "")
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.btnVerNumsSerie)
        Me.Tabla1.Controls.Add(Me.Button1)
        Me.Tabla1.Controls.Add(Me.lbInfo)
        Me.Tabla1.Controls.Add(Me.lbNumResultados)
        Me.Tabla1.Controls.Add(Me.lbBusqueda)
        Me.Tabla1.Controls.Add(Me.btnPegarArticulos)
        Me.Tabla1.Controls.Add(Me.btnCortarArticulos)
        Me.Tabla1.Controls.Add(Me.btnEliminarArticulos)
        Me.Tabla1.Controls.Add(Me.btnAExtinguir)
        Me.Tabla1.Controls.Add(Me.btnVerArbol)
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(353, 216)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(668, 227)
        Me.Tabla1.TabIndex = 2
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Resultado búsqueda"
        '
        'btnVerNumsSerie
        '
        Me.btnVerNumsSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerNumsSerie.ForeColor = System.Drawing.Color.Black
        Me.btnVerNumsSerie.Image = CType(resources.GetObject("btnVerNumsSerie.Image"), System.Drawing.Image)
        Me.btnVerNumsSerie.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerNumsSerie.Location = New System.Drawing.Point(480, 18)
        Me.btnVerNumsSerie.Name = "btnVerNumsSerie"
        Me.btnVerNumsSerie.Size = New System.Drawing.Size(76, 37)
        Me.btnVerNumsSerie.TabIndex = 164
        Me.btnVerNumsSerie.Text = "Ver S/N"
        Me.btnVerNumsSerie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnVerNumsSerie, " ")
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(557, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 37)
        Me.Button1.TabIndex = 163
        Me.Button1.Text = "Ver Ficha del Artículo"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button1, " ")
        '
        'lbInfo
        '
        Me.lbInfo.AutoSize = True
        Me.lbInfo.Location = New System.Drawing.Point(181, 30)
        Me.lbInfo.Name = "lbInfo"
        Me.lbInfo.Size = New System.Drawing.Size(0, 13)
        Me.lbInfo.TabIndex = 162
        '
        'lbNumResultados
        '
        Me.lbNumResultados.AutoSize = True
        Me.lbNumResultados.Location = New System.Drawing.Point(181, 14)
        Me.lbNumResultados.Name = "lbNumResultados"
        Me.lbNumResultados.Size = New System.Drawing.Size(0, 13)
        Me.lbNumResultados.TabIndex = 161
        '
        'lbBusqueda
        '
        Me.lbBusqueda.AutoSize = True
        Me.lbBusqueda.Location = New System.Drawing.Point(10, 46)
        Me.lbBusqueda.Name = "lbBusqueda"
        Me.lbBusqueda.Size = New System.Drawing.Size(0, 13)
        Me.lbBusqueda.TabIndex = 160
        '
        'btnPegarArticulos
        '
        Me.btnPegarArticulos.Enabled = False
        Me.btnPegarArticulos.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPegarArticulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPegarArticulos.ImageIndex = 25
        Me.btnPegarArticulos.ImageList = Me.Imagenes
        Me.btnPegarArticulos.Location = New System.Drawing.Point(138, 18)
        Me.btnPegarArticulos.Name = "btnPegarArticulos"
        Me.btnPegarArticulos.Size = New System.Drawing.Size(27, 21)
        Me.btnPegarArticulos.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.btnPegarArticulos, "Cambiar artículos de grupo")
        '
        'btnCortarArticulos
        '
        Me.btnCortarArticulos.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCortarArticulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCortarArticulos.ImageIndex = 24
        Me.btnCortarArticulos.ImageList = Me.Imagenes
        Me.btnCortarArticulos.Location = New System.Drawing.Point(105, 18)
        Me.btnCortarArticulos.Name = "btnCortarArticulos"
        Me.btnCortarArticulos.Size = New System.Drawing.Size(27, 21)
        Me.btnCortarArticulos.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btnCortarArticulos, "Seleccionar grupo de artículos")
        '
        'btnEliminarArticulos
        '
        Me.btnEliminarArticulos.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarArticulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarArticulos.ImageIndex = 8
        Me.btnEliminarArticulos.ImageList = Me.Imagenes
        Me.btnEliminarArticulos.Location = New System.Drawing.Point(72, 18)
        Me.btnEliminarArticulos.Name = "btnEliminarArticulos"
        Me.btnEliminarArticulos.Size = New System.Drawing.Size(27, 21)
        Me.btnEliminarArticulos.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.btnEliminarArticulos, "Eliminar artículos seleccionados")
        '
        'btnAExtinguir
        '
        Me.btnAExtinguir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAExtinguir.ImageIndex = 22
        Me.btnAExtinguir.ImageList = Me.Imagenes
        Me.btnAExtinguir.Location = New System.Drawing.Point(39, 18)
        Me.btnAExtinguir.Name = "btnAExtinguir"
        Me.btnAExtinguir.Size = New System.Drawing.Size(27, 21)
        Me.btnAExtinguir.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.btnAExtinguir, "Marcar artículo como a extinguir")
        '
        'btnVerArbol
        '
        Me.btnVerArbol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerArbol.Image = CType(resources.GetObject("btnVerArbol.Image"), System.Drawing.Image)
        Me.btnVerArbol.Location = New System.Drawing.Point(6, 18)
        Me.btnVerArbol.Name = "btnVerArbol"
        Me.btnVerArbol.Size = New System.Drawing.Size(27, 21)
        Me.btnVerArbol.TabIndex = 149
        Me.ToolTip1.SetToolTip(Me.btnVerArbol, "Ver Artículo en Árbol")
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.Cornsilk
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNArticulo, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader15, Me.ColumnHeader8, Me.ColumnHeader7, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader17, Me.ColumnHeader3, Me.ColumnHeader19})
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(7, 61)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(656, 160)
        Me.Tabla.TabIndex = 4
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cNArticulo
        '
        Me.cNArticulo.Tag = "NArticulo"
        Me.cNArticulo.Text = "Cód."
        Me.cNArticulo.Width = 53
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Tag = "Referencia"
        Me.ColumnHeader1.Text = "Referencia"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Tag = "Nombre"
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 260
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Tag = "Marca"
        Me.ColumnHeader15.Text = "Marca"
        Me.ColumnHeader15.Width = 75
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Tag = "Precio"
        Me.ColumnHeader8.Text = "PVP"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 76
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.DisplayIndex = 8
        Me.ColumnHeader7.Tag = "CosteSinIva"
        Me.ColumnHeader7.Text = "Neto"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 65
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 9
        Me.ColumnHeader11.Tag = "Beneficio1"
        Me.ColumnHeader11.Text = "Marg. %"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 63
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.DisplayIndex = 10
        Me.ColumnHeader12.Tag = "Beneficio"
        Me.ColumnHeader12.Text = "Marg. €"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 67
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.DisplayIndex = 7
        Me.ColumnHeader17.Tag = "Modificado"
        Me.ColumnHeader17.Text = "Fecha M."
        Me.ColumnHeader17.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.DisplayIndex = 5
        Me.ColumnHeader3.Tag = "Stock"
        Me.ColumnHeader3.Text = "St. (S/N)"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 70
        '
        'Arbol
        '
        Me.Arbol.BackColor = System.Drawing.Color.AliceBlue
        Me.Arbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Arbol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arbol.ImageIndex = 0
        Me.Arbol.ImageList = Me.Imagenes
        Me.Arbol.Location = New System.Drawing.Point(6, 66)
        Me.Arbol.Name = "Arbol"
        Me.Arbol.SelectedImageIndex = 16
        Me.Arbol.Size = New System.Drawing.Size(335, 548)
        Me.Arbol.TabIndex = 105
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbMarcas)
        Me.GroupBox1.Controls.Add(Me.btnPegar)
        Me.GroupBox1.Controls.Add(Me.btnCortar)
        Me.GroupBox1.Controls.Add(Me.Arbol)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(347, 620)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Artículos"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 15)
        Me.Label4.TabIndex = 159
        Me.Label4.Text = "Marcas:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMarcas
        '
        Me.cbMarcas.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMarcas.FormattingEnabled = True
        Me.cbMarcas.Location = New System.Drawing.Point(6, 42)
        Me.cbMarcas.Name = "cbMarcas"
        Me.cbMarcas.Size = New System.Drawing.Size(335, 24)
        Me.cbMarcas.TabIndex = 0
        '
        'btnPegar
        '
        Me.btnPegar.Enabled = False
        Me.btnPegar.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPegar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPegar.ImageIndex = 25
        Me.btnPegar.ImageList = Me.Imagenes
        Me.btnPegar.Location = New System.Drawing.Point(297, 15)
        Me.btnPegar.Name = "btnPegar"
        Me.btnPegar.Size = New System.Drawing.Size(27, 21)
        Me.btnPegar.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btnPegar, "Cambiar artículos de grupo")
        '
        'btnCortar
        '
        Me.btnCortar.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCortar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCortar.ImageIndex = 24
        Me.btnCortar.ImageList = Me.Imagenes
        Me.btnCortar.Location = New System.Drawing.Point(264, 15)
        Me.btnCortar.Name = "btnCortar"
        Me.btnCortar.Size = New System.Drawing.Size(27, 21)
        Me.btnCortar.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.btnCortar, "Seleccionar grupo de artículos")
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(936, 629)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 107
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(845, 629)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 108
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opMarca)
        Me.GroupBox2.Controls.Add(Me.opFamilia)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(306, 45)
        Me.GroupBox2.TabIndex = 111
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo de Búsqueda"
        Me.GroupBox2.Visible = False
        '
        'opMarca
        '
        Me.opMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opMarca.Location = New System.Drawing.Point(147, 21)
        Me.opMarca.Name = "opMarca"
        Me.opMarca.Size = New System.Drawing.Size(120, 15)
        Me.opMarca.TabIndex = 112
        Me.opMarca.Text = "Por Marca"
        '
        'opFamilia
        '
        Me.opFamilia.Checked = True
        Me.opFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opFamilia.Location = New System.Drawing.Point(15, 21)
        Me.opFamilia.Name = "opFamilia"
        Me.opFamilia.Size = New System.Drawing.Size(120, 15)
        Me.opFamilia.TabIndex = 111
        Me.opFamilia.TabStop = True
        Me.opFamilia.Text = "Por Familia"
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'Selección
        '
        Me.Selección.Controls.Add(Me.listaSeleccion)
        Me.Selección.Controls.Add(Me.btnEliminarSeleccion)
        Me.Selección.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Selección.Location = New System.Drawing.Point(353, 449)
        Me.Selección.Name = "Selección"
        Me.Selección.Size = New System.Drawing.Size(668, 174)
        Me.Selección.TabIndex = 3
        Me.Selección.TabStop = False
        Me.Selección.Text = "Selección"
        '
        'listaSeleccion
        '
        Me.listaSeleccion.BackColor = System.Drawing.Color.Cornsilk
        Me.listaSeleccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listaSeleccion.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader16, Me.ColumnHeader10, Me.ColumnHeader9, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader18})
        Me.listaSeleccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listaSeleccion.FullRowSelect = True
        Me.listaSeleccion.GridLines = True
        Me.listaSeleccion.HideSelection = False
        Me.listaSeleccion.Location = New System.Drawing.Point(7, 42)
        Me.listaSeleccion.MultiSelect = False
        Me.listaSeleccion.Name = "listaSeleccion"
        Me.listaSeleccion.Size = New System.Drawing.Size(656, 123)
        Me.listaSeleccion.TabIndex = 152
        Me.listaSeleccion.UseCompatibleStateImageBehavior = False
        Me.listaSeleccion.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Cód."
        Me.ColumnHeader4.Width = 53
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Referencia"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Nombre"
        Me.ColumnHeader6.Width = 280
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Marca"
        Me.ColumnHeader16.Width = 75
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "PVP"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 76
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Neto"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 65
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Marg. %"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 63
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Marg. €"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 67
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Fecha M."
        Me.ColumnHeader18.Width = 80
        '
        'btnEliminarSeleccion
        '
        Me.btnEliminarSeleccion.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarSeleccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarSeleccion.Image = CType(resources.GetObject("btnEliminarSeleccion.Image"), System.Drawing.Image)
        Me.btnEliminarSeleccion.Location = New System.Drawing.Point(6, 18)
        Me.btnEliminarSeleccion.Name = "btnEliminarSeleccion"
        Me.btnEliminarSeleccion.Size = New System.Drawing.Size(27, 21)
        Me.btnEliminarSeleccion.TabIndex = 151
        Me.btnEliminarSeleccion.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnEliminarSeleccion, "Eliminar Artículo seleccionado")
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(435, 411)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(516, 93)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(6, 629)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(833, 27)
        Me.Barra.TabIndex = 112
        '
        'tmrBarra
        '
        Me.tmrBarra.Interval = 500
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.DisplayIndex = 6
        Me.ColumnHeader19.Tag = "PrecioIva"
        Me.ColumnHeader19.Text = "PVP (Iva)"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 76
        '
        'dlgBuscarArticulo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1026, 668)
        Me.ControlBox = False
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.Datos)
        Me.Controls.Add(Me.Selección)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgBuscarArticulo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscar Artículo"
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.Tabla1.ResumeLayout(False)
        Me.Tabla1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Selección.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Selección As System.Windows.Forms.GroupBox
    Friend WithEvents btnAExtinguir As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnCortar As System.Windows.Forms.Button
    Friend WithEvents btnCortarArticulos As System.Windows.Forms.Button
    Friend WithEvents btnEliminarArticulos As System.Windows.Forms.Button
    Friend WithEvents btnEliminarSeleccion As System.Windows.Forms.Button
    Friend WithEvents btnPegar As System.Windows.Forms.Button
    Friend WithEvents btnPegarArticulos As System.Windows.Forms.Button
    Friend WithEvents btnVerNumsSerie As System.Windows.Forms.Button
    Friend WithEvents cNArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents opFamilia As System.Windows.Forms.RadioButton
    Friend WithEvents opMarca As System.Windows.Forms.RadioButton
End Class
