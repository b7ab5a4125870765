<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTiposRetencion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtValor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCuenta As System.Windows.Forms.TextBox
    Friend WithEvents chPredefinido As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSoportado As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtComentarioSop As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtComentario As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTiposRetencion))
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
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Datos = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSoportado = New System.Windows.Forms.TextBox
        Me.chPredefinido = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCuenta = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtValor = New System.Windows.Forms.TextBox
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtComentario = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtComentarioSop = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Tabla1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Datos.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnModificar
        '
        Me.btnModificar.ImageIndex = 5
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.ToolTipText = "Modificar (F3)"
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
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnEliminar
        '
        Me.btnEliminar.ImageIndex = 8
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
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
        Me.BarraContactosCli.Size = New System.Drawing.Size(656, 30)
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
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(0, 283)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(656, 234)
        Me.Tabla1.TabIndex = 1
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Listado de Tipos de Retención"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(650, 214)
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
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-6, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 15)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Observaciones:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(102, 120)
        Me.txtObservaciones.MaxLength = 400
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(435, 45)
        Me.txtObservaciones.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Código:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(24, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Nombre:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(102, 45)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(435, 21)
        Me.txtNombre.TabIndex = 1
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.Label63)
        Me.Datos.Controls.Add(Me.Label39)
        Me.Datos.Controls.Add(Me.Label52)
        Me.Datos.Controls.Add(Me.Label53)
        Me.Datos.Controls.Add(Me.Label44)
        Me.Datos.Controls.Add(Me.Label45)
        Me.Datos.Controls.Add(Me.Label46)
        Me.Datos.Controls.Add(Me.Label7)
        Me.Datos.Controls.Add(Me.txtComentarioSop)
        Me.Datos.Controls.Add(Me.Label6)
        Me.Datos.Controls.Add(Me.txtComentario)
        Me.Datos.Controls.Add(Me.Label5)
        Me.Datos.Controls.Add(Me.txtSoportado)
        Me.Datos.Controls.Add(Me.chPredefinido)
        Me.Datos.Controls.Add(Me.Label4)
        Me.Datos.Controls.Add(Me.txtCuenta)
        Me.Datos.Controls.Add(Me.Label2)
        Me.Datos.Controls.Add(Me.Label1)
        Me.Datos.Controls.Add(Me.txtValor)
        Me.Datos.Controls.Add(Me.txtCodigo)
        Me.Datos.Controls.Add(Me.Label3)
        Me.Datos.Controls.Add(Me.txtObservaciones)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtNombre)
        Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
        Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datos.Location = New System.Drawing.Point(0, 30)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(656, 253)
        Me.Datos.TabIndex = 1
        Me.Datos.TabStop = False
        Me.Datos.Text = "Datos del Tipo de Retención"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(185, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 15)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "Cta. Soportado:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSoportado
        '
        Me.txtSoportado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoportado.Location = New System.Drawing.Point(291, 93)
        Me.txtSoportado.MaxLength = 12
        Me.txtSoportado.Name = "txtSoportado"
        Me.txtSoportado.Size = New System.Drawing.Size(105, 21)
        Me.txtSoportado.TabIndex = 111
        '
        'chPredefinido
        '
        Me.chPredefinido.AutoSize = True
        Me.chPredefinido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPredefinido.Location = New System.Drawing.Point(348, 21)
        Me.chPredefinido.Name = "chPredefinido"
        Me.chPredefinido.Size = New System.Drawing.Size(90, 17)
        Me.chPredefinido.TabIndex = 110
        Me.chPredefinido.Text = "Predefinido"
        Me.chPredefinido.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(192, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 15)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "Cta. contable:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCuenta
        '
        Me.txtCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuenta.Location = New System.Drawing.Point(291, 69)
        Me.txtCuenta.MaxLength = 12
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Size = New System.Drawing.Size(105, 21)
        Me.txtCuenta.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(159, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 15)
        Me.Label2.TabIndex = 107
        Me.Label2.Text = "%"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 15)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "Valor Retenc.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValor
        '
        Me.txtValor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Location = New System.Drawing.Point(102, 69)
        Me.txtValor.MaxLength = 100
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(54, 21)
        Me.txtValor.TabIndex = 2
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(102, 21)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(36, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 15)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "Com. Emi. :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComentario
        '
        Me.txtComentario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComentario.Location = New System.Drawing.Point(102, 171)
        Me.txtComentario.MaxLength = 25
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.Size = New System.Drawing.Size(273, 21)
        Me.txtComentario.TabIndex = 113
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 15)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Com. Sop:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComentarioSop
        '
        Me.txtComentarioSop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComentarioSop.Location = New System.Drawing.Point(102, 198)
        Me.txtComentarioSop.MaxLength = 25
        Me.txtComentarioSop.Name = "txtComentarioSop"
        Me.txtComentarioSop.Size = New System.Drawing.Size(273, 21)
        Me.txtComentarioSop.TabIndex = 115
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(445, 200)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(132, 15)
        Me.Label44.TabIndex = 119
        Me.Label44.Text = "- &&C - Cliente"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(445, 186)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(132, 15)
        Me.Label45.TabIndex = 118
        Me.Label45.Text = "- &&F - Nº de Factura"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(456, 171)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 15)
        Me.Label46.TabIndex = 117
        Me.Label46.Text = "Variables: "
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(445, 215)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(132, 15)
        Me.Label52.TabIndex = 121
        Me.Label52.Text = "- &&P - Proveedor"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(445, 230)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(195, 15)
        Me.Label53.TabIndex = 120
        Me.Label53.Text = "- &&FP - Nº de Factura Proveedor"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(381, 171)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 18)
        Me.Label39.TabIndex = 127
        Me.Label39.Text = "(&&F, &&C)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(381, 199)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(69, 18)
        Me.Label63.TabIndex = 128
        Me.Label63.Text = "(&&FP, &&P)"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dlgTiposRetencion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(656, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.Datos)
        Me.Controls.Add(Me.BarraContactosCli)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgTiposRetencion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipos de Retención"
        Me.Tabla1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
