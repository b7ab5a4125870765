<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgGruposOperarios
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgGruposOperarios))
        Me.btnModificar = New System.Windows.Forms.ToolBarButton
        Me.btnGuardar = New System.Windows.Forms.ToolBarButton
        Me.btnDeshacer = New System.Windows.Forms.ToolBarButton
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.btnNuevo = New System.Windows.Forms.ToolBarButton
        Me.btnEliminar = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.BarraContactosCli = New System.Windows.Forms.ToolBar
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.btnBuscar = New System.Windows.Forms.ToolBarButton
        Me.btnValidar = New System.Windows.Forms.ToolBarButton
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Tabla1 = New System.Windows.Forms.GroupBox
        Me.Tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Datos = New System.Windows.Forms.GroupBox
        Me.txtDieta = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPernoctaInter = New System.Windows.Forms.TextBox
        Me.txtKm = New System.Windows.Forms.TextBox
        Me.txtGuardia = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtPernocta = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtNocturnidad = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chDom1 = New System.Windows.Forms.CheckBox
        Me.txtDomPrecio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.chSab1 = New System.Windows.Forms.CheckBox
        Me.txtSabPrecio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtSabHasta1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtSabDe1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chLab3 = New System.Windows.Forms.CheckBox
        Me.chLab2 = New System.Windows.Forms.CheckBox
        Me.chLab1 = New System.Windows.Forms.CheckBox
        Me.txtLabPrecio3 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabHasta3 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabDe3 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabPrecio2 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabHasta2 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabDe2 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabPrecio1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabHasta1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtLabDe1 = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chHorasParte = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chHorasAlbaranes = New System.Windows.Forms.RadioButton()
        Me.Tabla1.SuspendLayout()
        Me.Datos.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnModificar
        '
        Me.btnModificar.ImageIndex = 5
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.ToolTipText = "Modificar grupo (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.ImageIndex = 7
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnDeshacer
        '
        Me.btnDeshacer.ImageIndex = 6
        Me.btnDeshacer.Name = "btnDeshacer"
        Me.btnDeshacer.ToolTipText = "Cancelar edición (ESC)"
        '
        'btnCerrar
        '
        Me.btnCerrar.ImageIndex = 0
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.ToolTipText = "Cierra la ventana (ESC)"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnNuevo
        '
        Me.btnNuevo.ImageIndex = 4
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.ToolTipText = "Nuevo grupo (F2)"
        '
        'btnEliminar
        '
        Me.btnEliminar.ImageIndex = 8
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.ToolTipText = "Eliminar grupo (F5)"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 0
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'BarraContactosCli
        '
        Me.BarraContactosCli.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.BarraContactosCli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BarraContactosCli.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnDeshacer, Me.btnEliminar, Me.ToolBarButton2, Me.btnBuscar, Me.btnValidar})
        Me.BarraContactosCli.ButtonSize = New System.Drawing.Size(30, 25)
        Me.BarraContactosCli.DropDownArrows = True
        Me.BarraContactosCli.ImageList = Me.Imagenes
        Me.BarraContactosCli.Location = New System.Drawing.Point(0, 0)
        Me.BarraContactosCli.Name = "BarraContactosCli"
        Me.BarraContactosCli.ShowToolTips = True
        Me.BarraContactosCli.Size = New System.Drawing.Size(573, 30)
        Me.BarraContactosCli.TabIndex = 0
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnBuscar
        '
        Me.btnBuscar.ImageIndex = 16
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        '
        'btnValidar
        '
        Me.btnValidar.ImageIndex = 15
        Me.btnValidar.Name = "btnValidar"
        Me.btnValidar.ToolTipText = "Validar (F7)"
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
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(9, 411)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(555, 168)
        Me.Tabla1.TabIndex = 2
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Lista de grupos"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(9, 21)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(537, 138)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 470
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 15)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Observaciones:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(102, 66)
        Me.txtObservaciones.MaxLength = 400
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(435, 33)
        Me.txtObservaciones.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Código:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(24, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Nombre:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(102, 42)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(435, 21)
        Me.txtNombre.TabIndex = 1
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.txtDieta)
        Me.Datos.Controls.Add(Me.Label22)
        Me.Datos.Controls.Add(Me.Label20)
        Me.Datos.Controls.Add(Me.txtPernoctaInter)
        Me.Datos.Controls.Add(Me.txtKm)
        Me.Datos.Controls.Add(Me.txtGuardia)
        Me.Datos.Controls.Add(Me.Label14)
        Me.Datos.Controls.Add(Me.Label15)
        Me.Datos.Controls.Add(Me.Label17)
        Me.Datos.Controls.Add(Me.txtPernocta)
        Me.Datos.Controls.Add(Me.Label13)
        Me.Datos.Controls.Add(Me.txtNocturnidad)
        Me.Datos.Controls.Add(Me.GroupBox3)
        Me.Datos.Controls.Add(Me.GroupBox2)
        Me.Datos.Controls.Add(Me.GroupBox1)
        Me.Datos.Controls.Add(Me.txtCodigo)
        Me.Datos.Controls.Add(Me.Label3)
        Me.Datos.Controls.Add(Me.txtObservaciones)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtNombre)
        Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datos.Location = New System.Drawing.Point(6, 72)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(558, 333)
        Me.Datos.TabIndex = 1
        Me.Datos.TabStop = False
        Me.Datos.Text = "Datos del grupo"
        '
        'txtDieta
        '
        Me.txtDieta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDieta.Location = New System.Drawing.Point(458, 304)
        Me.txtDieta.Name = "txtDieta"
        Me.txtDieta.Size = New System.Drawing.Size(60, 21)
        Me.txtDieta.TabIndex = 117
        Me.txtDieta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(350, 307)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(105, 15)
        Me.Label22.TabIndex = 118
        Me.Label22.Text = "Dieta :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(350, 283)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 15)
        Me.Label20.TabIndex = 116
        Me.Label20.Text = "Pernocta Intern.:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPernoctaInter
        '
        Me.txtPernoctaInter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPernoctaInter.Location = New System.Drawing.Point(458, 280)
        Me.txtPernoctaInter.Name = "txtPernoctaInter"
        Me.txtPernoctaInter.Size = New System.Drawing.Size(60, 21)
        Me.txtPernoctaInter.TabIndex = 8
        Me.txtPernoctaInter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKm
        '
        Me.txtKm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKm.Location = New System.Drawing.Point(284, 304)
        Me.txtKm.Name = "txtKm"
        Me.txtKm.Size = New System.Drawing.Size(60, 21)
        Me.txtKm.TabIndex = 10
        Me.txtKm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGuardia
        '
        Me.txtGuardia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardia.Location = New System.Drawing.Point(102, 304)
        Me.txtGuardia.Name = "txtGuardia"
        Me.txtGuardia.Size = New System.Drawing.Size(57, 21)
        Me.txtGuardia.TabIndex = 9
        Me.txtGuardia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(165, 283)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(116, 15)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "Pernocta Nacion.:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(36, 307)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 15)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "Guardia:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(176, 307)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 15)
        Me.Label17.TabIndex = 114
        Me.Label17.Text = "Precio por Km.:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPernocta
        '
        Me.txtPernocta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPernocta.Location = New System.Drawing.Point(284, 280)
        Me.txtPernocta.Name = "txtPernocta"
        Me.txtPernocta.Size = New System.Drawing.Size(60, 21)
        Me.txtPernocta.TabIndex = 7
        Me.txtPernocta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 283)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 15)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "Nocturnidad:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNocturnidad
        '
        Me.txtNocturnidad.Decimals = CType(4, Byte)
        Me.txtNocturnidad.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtNocturnidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNocturnidad.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtNocturnidad.Location = New System.Drawing.Point(102, 280)
        Me.txtNocturnidad.Name = "txtNocturnidad"
        Me.txtNocturnidad.Size = New System.Drawing.Size(57, 21)
        Me.txtNocturnidad.TabIndex = 6
        Me.txtNocturnidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNocturnidad.UserValues = Nothing
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.chDom1)
        Me.GroupBox3.Controls.Add(Me.txtDomPrecio1)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(102, 236)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(414, 38)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Domingos y festivos"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(267, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 15)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "Coste/hora:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'chDom1
        '
        Me.chDom1.Location = New System.Drawing.Point(9, 17)
        Me.chDom1.Name = "chDom1"
        Me.chDom1.Size = New System.Drawing.Size(18, 15)
        Me.chDom1.TabIndex = 0
        '
        'txtDomPrecio1
        '
        Me.txtDomPrecio1.Decimals = CType(4, Byte)
        Me.txtDomPrecio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDomPrecio1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomPrecio1.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtDomPrecio1.Location = New System.Drawing.Point(345, 13)
        Me.txtDomPrecio1.Name = "txtDomPrecio1"
        Me.txtDomPrecio1.Size = New System.Drawing.Size(57, 21)
        Me.txtDomPrecio1.TabIndex = 1
        Me.txtDomPrecio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDomPrecio1.UserValues = Nothing
        Me.txtDomPrecio1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.chSab1)
        Me.GroupBox2.Controls.Add(Me.txtSabPrecio1)
        Me.GroupBox2.Controls.Add(Me.txtSabHasta1)
        Me.GroupBox2.Controls.Add(Me.txtSabDe1)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(102, 191)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(417, 39)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sábados"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(270, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 15)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "Coste/hora:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(125, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 15)
        Me.Label16.TabIndex = 102
        Me.Label16.Text = "Hasta:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(33, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 15)
        Me.Label21.TabIndex = 99
        Me.Label21.Text = "De:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Visible = False
        '
        'chSab1
        '
        Me.chSab1.Location = New System.Drawing.Point(9, 17)
        Me.chSab1.Name = "chSab1"
        Me.chSab1.Size = New System.Drawing.Size(18, 15)
        Me.chSab1.TabIndex = 0
        '
        'txtSabPrecio1
        '
        Me.txtSabPrecio1.Decimals = CType(4, Byte)
        Me.txtSabPrecio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtSabPrecio1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSabPrecio1.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtSabPrecio1.Location = New System.Drawing.Point(348, 14)
        Me.txtSabPrecio1.Name = "txtSabPrecio1"
        Me.txtSabPrecio1.Size = New System.Drawing.Size(57, 21)
        Me.txtSabPrecio1.TabIndex = 3
        Me.txtSabPrecio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSabPrecio1.UserValues = Nothing
        Me.txtSabPrecio1.Visible = False
        '
        'txtSabHasta1
        '
        Me.txtSabHasta1.Decimals = CType(2, Byte)
        Me.txtSabHasta1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtSabHasta1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSabHasta1.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtSabHasta1.Location = New System.Drawing.Point(175, 13)
        Me.txtSabHasta1.Name = "txtSabHasta1"
        Me.txtSabHasta1.Size = New System.Drawing.Size(44, 21)
        Me.txtSabHasta1.TabIndex = 2
        Me.txtSabHasta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSabHasta1.UserValues = Nothing
        Me.txtSabHasta1.Visible = False
        '
        'txtSabDe1
        '
        Me.txtSabDe1.Decimals = CType(2, Byte)
        Me.txtSabDe1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtSabDe1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSabDe1.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtSabDe1.Location = New System.Drawing.Point(66, 14)
        Me.txtSabDe1.Name = "txtSabDe1"
        Me.txtSabDe1.Size = New System.Drawing.Size(44, 21)
        Me.txtSabDe1.TabIndex = 1
        Me.txtSabDe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSabDe1.UserValues = Nothing
        Me.txtSabDe1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chLab3)
        Me.GroupBox1.Controls.Add(Me.chLab2)
        Me.GroupBox1.Controls.Add(Me.chLab1)
        Me.GroupBox1.Controls.Add(Me.txtLabPrecio3)
        Me.GroupBox1.Controls.Add(Me.txtLabHasta3)
        Me.GroupBox1.Controls.Add(Me.txtLabDe3)
        Me.GroupBox1.Controls.Add(Me.txtLabPrecio2)
        Me.GroupBox1.Controls.Add(Me.txtLabHasta2)
        Me.GroupBox1.Controls.Add(Me.txtLabDe2)
        Me.GroupBox1.Controls.Add(Me.txtLabPrecio1)
        Me.GroupBox1.Controls.Add(Me.txtLabHasta1)
        Me.GroupBox1.Controls.Add(Me.txtLabDe1)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(102, 101)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(417, 90)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Laborables"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(270, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 15)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Coste/hora:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(270, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Coste/hora:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(270, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 15)
        Me.Label8.TabIndex = 105
        Me.Label8.Text = "Coste/hora:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(126, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 15)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "Hasta:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(125, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 15)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "Hasta:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(126, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 15)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "Hasta:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(33, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "De:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(33, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "De:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 15)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "De:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'chLab3
        '
        Me.chLab3.Location = New System.Drawing.Point(9, 66)
        Me.chLab3.Name = "chLab3"
        Me.chLab3.Size = New System.Drawing.Size(18, 15)
        Me.chLab3.TabIndex = 8
        '
        'chLab2
        '
        Me.chLab2.Location = New System.Drawing.Point(9, 42)
        Me.chLab2.Name = "chLab2"
        Me.chLab2.Size = New System.Drawing.Size(18, 15)
        Me.chLab2.TabIndex = 4
        '
        'chLab1
        '
        Me.chLab1.Location = New System.Drawing.Point(9, 18)
        Me.chLab1.Name = "chLab1"
        Me.chLab1.Size = New System.Drawing.Size(18, 15)
        Me.chLab1.TabIndex = 0
        '
        'txtLabPrecio3
        '
        Me.txtLabPrecio3.Decimals = CType(4, Byte)
        Me.txtLabPrecio3.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabPrecio3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabPrecio3.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabPrecio3.Location = New System.Drawing.Point(348, 64)
        Me.txtLabPrecio3.Name = "txtLabPrecio3"
        Me.txtLabPrecio3.Size = New System.Drawing.Size(57, 21)
        Me.txtLabPrecio3.TabIndex = 11
        Me.txtLabPrecio3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabPrecio3.UserValues = Nothing
        Me.txtLabPrecio3.Visible = False
        '
        'txtLabHasta3
        '
        Me.txtLabHasta3.Decimals = CType(2, Byte)
        Me.txtLabHasta3.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabHasta3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabHasta3.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabHasta3.Location = New System.Drawing.Point(175, 64)
        Me.txtLabHasta3.Name = "txtLabHasta3"
        Me.txtLabHasta3.Size = New System.Drawing.Size(44, 21)
        Me.txtLabHasta3.TabIndex = 10
        Me.txtLabHasta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabHasta3.UserValues = Nothing
        Me.txtLabHasta3.Visible = False
        '
        'txtLabDe3
        '
        Me.txtLabDe3.Decimals = CType(2, Byte)
        Me.txtLabDe3.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabDe3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabDe3.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabDe3.Location = New System.Drawing.Point(66, 63)
        Me.txtLabDe3.Name = "txtLabDe3"
        Me.txtLabDe3.Size = New System.Drawing.Size(44, 21)
        Me.txtLabDe3.TabIndex = 9
        Me.txtLabDe3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabDe3.UserValues = Nothing
        Me.txtLabDe3.Visible = False
        '
        'txtLabPrecio2
        '
        Me.txtLabPrecio2.Decimals = CType(4, Byte)
        Me.txtLabPrecio2.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabPrecio2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabPrecio2.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabPrecio2.Location = New System.Drawing.Point(348, 39)
        Me.txtLabPrecio2.Name = "txtLabPrecio2"
        Me.txtLabPrecio2.Size = New System.Drawing.Size(57, 21)
        Me.txtLabPrecio2.TabIndex = 7
        Me.txtLabPrecio2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabPrecio2.UserValues = Nothing
        Me.txtLabPrecio2.Visible = False
        '
        'txtLabHasta2
        '
        Me.txtLabHasta2.Decimals = CType(2, Byte)
        Me.txtLabHasta2.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabHasta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabHasta2.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabHasta2.Location = New System.Drawing.Point(175, 39)
        Me.txtLabHasta2.Name = "txtLabHasta2"
        Me.txtLabHasta2.Size = New System.Drawing.Size(44, 21)
        Me.txtLabHasta2.TabIndex = 6
        Me.txtLabHasta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabHasta2.UserValues = Nothing
        Me.txtLabHasta2.Visible = False
        '
        'txtLabDe2
        '
        Me.txtLabDe2.Decimals = CType(2, Byte)
        Me.txtLabDe2.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabDe2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabDe2.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabDe2.Location = New System.Drawing.Point(66, 39)
        Me.txtLabDe2.Name = "txtLabDe2"
        Me.txtLabDe2.Size = New System.Drawing.Size(44, 21)
        Me.txtLabDe2.TabIndex = 5
        Me.txtLabDe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabDe2.UserValues = Nothing
        Me.txtLabDe2.Visible = False
        '
        'txtLabPrecio1
        '
        Me.txtLabPrecio1.Decimals = CType(4, Byte)
        Me.txtLabPrecio1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabPrecio1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabPrecio1.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabPrecio1.Location = New System.Drawing.Point(348, 14)
        Me.txtLabPrecio1.Name = "txtLabPrecio1"
        Me.txtLabPrecio1.Size = New System.Drawing.Size(57, 21)
        Me.txtLabPrecio1.TabIndex = 3
        Me.txtLabPrecio1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabPrecio1.UserValues = Nothing
        Me.txtLabPrecio1.Visible = False
        '
        'txtLabHasta1
        '
        Me.txtLabHasta1.Decimals = CType(2, Byte)
        Me.txtLabHasta1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabHasta1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabHasta1.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabHasta1.Location = New System.Drawing.Point(175, 14)
        Me.txtLabHasta1.Name = "txtLabHasta1"
        Me.txtLabHasta1.Size = New System.Drawing.Size(44, 21)
        Me.txtLabHasta1.TabIndex = 2
        Me.txtLabHasta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabHasta1.UserValues = Nothing
        Me.txtLabHasta1.Visible = False
        '
        'txtLabDe1
        '
        Me.txtLabDe1.Decimals = CType(2, Byte)
        Me.txtLabDe1.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtLabDe1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabDe1.Format = TextBoxConFormatoVB.tbFormats.dec
        Me.txtLabDe1.Location = New System.Drawing.Point(66, 15)
        Me.txtLabDe1.Name = "txtLabDe1"
        Me.txtLabDe1.Size = New System.Drawing.Size(44, 21)
        Me.txtLabDe1.TabIndex = 1
        Me.txtLabDe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLabDe1.UserValues = Nothing
        Me.txtLabDe1.Visible = False
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(102, 18)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(36, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chHorasParte)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.chHorasAlbaranes)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(573, 36)
        Me.Panel1.TabIndex = 4
        '
        'chHorasParte
        '
        Me.chHorasParte.AutoSize = True
        Me.chHorasParte.Location = New System.Drawing.Point(352, 10)
        Me.chHorasParte.Name = "chHorasParte"
        Me.chHorasParte.Size = New System.Drawing.Size(110, 17)
        Me.chHorasParte.TabIndex = 2
        Me.chHorasParte.TabStop = True
        Me.chHorasParte.Text = "Horas en parte"
        Me.chHorasParte.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(114, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Computo de Horas"
        '
        'chHorasAlbaranes
        '
        Me.chHorasAlbaranes.AutoSize = True
        Me.chHorasAlbaranes.Location = New System.Drawing.Point(174, 10)
        Me.chHorasAlbaranes.Name = "chHorasAlbaranes"
        Me.chHorasAlbaranes.Size = New System.Drawing.Size(136, 17)
        Me.chHorasAlbaranes.TabIndex = 0
        Me.chHorasAlbaranes.TabStop = True
        Me.chHorasAlbaranes.Text = "Horas en albaranes"
        Me.chHorasAlbaranes.UseVisualStyleBackColor = True
        '
        'dlgGruposOperarios
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(573, 586)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.BarraContactosCli)
        Me.Controls.Add(Me.Datos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgGruposOperarios"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grupos de Operarios"
        Me.Tabla1.ResumeLayout(False)
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnModificar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDeshacer As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents BarraContactosCli As System.Windows.Forms.ToolBar
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnValidar As System.Windows.Forms.ToolBarButton
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chLab3 As System.Windows.Forms.CheckBox
    Friend WithEvents chLab2 As System.Windows.Forms.CheckBox
    Friend WithEvents chLab1 As System.Windows.Forms.CheckBox
    Friend WithEvents chSab1 As System.Windows.Forms.CheckBox
    Friend WithEvents chDom1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLabPrecio3 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabHasta3 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabDe3 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabPrecio2 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabHasta2 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabDe2 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabPrecio1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabHasta1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtLabDe1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtSabPrecio1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtSabHasta1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtSabDe1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtDomPrecio1 As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtNocturnidad As TextBoxConFormatoVB.FormattedTextBoxVB
    Friend WithEvents txtKm As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardia As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPernocta As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPernoctaInter As System.Windows.Forms.TextBox
    Friend WithEvents txtDieta As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chHorasParte As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chHorasAlbaranes As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
