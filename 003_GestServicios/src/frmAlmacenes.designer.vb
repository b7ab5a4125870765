<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlmacenes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlmacenes))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pDatos = New System.Windows.Forms.Panel
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDescripcion = New System.Windows.Forms.TextBox
        Me.listaAlmacenes = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.lbAlmacen = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnCopiar = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.TablaHileras = New System.Windows.Forms.DataGridView
        Me.cPegar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PEGARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnVerArticulos = New System.Windows.Forms.Button
        Me.lbCodigo = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnDeshabilitarAltura = New System.Windows.Forms.Button
        Me.btnHabilitarAltura = New System.Windows.Forms.Button
        Me.btnEliminarAltura = New System.Windows.Forms.Button
        Me.btnAñadirAltura = New System.Windows.Forms.Button
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.btnAñadirHilera = New System.Windows.Forms.ToolStripButton
        Me.btnEliminarHilera = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TablaPasillos = New System.Windows.Forms.DataGridView
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btnAñadirPasillo = New System.Windows.Forms.ToolStripButton
        Me.btnEliminarPasillo = New System.Windows.Forms.ToolStripButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pDatos.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TablaHileras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cPegar.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TablaPasillos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnBuscar
        '
        Me.btnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pDatos)
        Me.GroupBox1.Controls.Add(Me.listaAlmacenes)
        Me.GroupBox1.Controls.Add(Me.lbAlmacen)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(992, 143)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'pDatos
        '
        Me.pDatos.Controls.Add(Me.txtCodigo)
        Me.pDatos.Controls.Add(Me.Label19)
        Me.pDatos.Controls.Add(Me.Label18)
        Me.pDatos.Controls.Add(Me.txtDescripcion)
        Me.pDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pDatos.Location = New System.Drawing.Point(3, 41)
        Me.pDatos.Name = "pDatos"
        Me.pDatos.Size = New System.Drawing.Size(447, 99)
        Me.pDatos.TabIndex = 0
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(76, 12)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(26, 21)
        Me.txtCodigo.TabIndex = 99
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 15)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Código :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 15)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "Nombre :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(76, 36)
        Me.txtDescripcion.MaxLength = 100
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(304, 21)
        Me.txtDescripcion.TabIndex = 100
        '
        'listaAlmacenes
        '
        Me.listaAlmacenes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.listaAlmacenes.Dock = System.Windows.Forms.DockStyle.Right
        Me.listaAlmacenes.FullRowSelect = True
        Me.listaAlmacenes.GridLines = True
        Me.listaAlmacenes.Location = New System.Drawing.Point(450, 41)
        Me.listaAlmacenes.Name = "listaAlmacenes"
        Me.listaAlmacenes.Size = New System.Drawing.Size(539, 99)
        Me.listaAlmacenes.TabIndex = 1
        Me.listaAlmacenes.UseCompatibleStateImageBehavior = False
        Me.listaAlmacenes.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 51
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre Almacén"
        Me.ColumnHeader2.Width = 350
        '
        'lbAlmacen
        '
        Me.lbAlmacen.BackColor = System.Drawing.Color.LightBlue
        Me.lbAlmacen.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbAlmacen.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlmacen.Location = New System.Drawing.Point(3, 17)
        Me.lbAlmacen.Name = "lbAlmacen"
        Me.lbAlmacen.Size = New System.Drawing.Size(986, 24)
        Me.lbAlmacen.TabIndex = 2
        Me.lbAlmacen.Text = "ALMACENES"
        Me.lbAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tabla)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 168)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 498)
        Me.Panel2.TabIndex = 10
        '
        'tabla
        '
        Me.tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader9})
        Me.tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabla.FullRowSelect = True
        Me.tabla.GridLines = True
        Me.tabla.Location = New System.Drawing.Point(0, 394)
        Me.tabla.Name = "tabla"
        Me.tabla.Size = New System.Drawing.Size(791, 104)
        Me.tabla.TabIndex = 11
        Me.tabla.UseCompatibleStateImageBehavior = False
        Me.tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Cód."
        Me.ColumnHeader3.Width = 55
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ref."
        Me.ColumnHeader4.Width = 140
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Articulo"
        Me.ColumnHeader6.Width = 380
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Cantidad"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 100
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCopiar)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Location = New System.Drawing.Point(791, 394)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(201, 104)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Utilidades"
        '
        'btnCopiar
        '
        Me.btnCopiar.BackColor = System.Drawing.Color.White
        Me.btnCopiar.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopiar.ForeColor = System.Drawing.Color.Green
        Me.btnCopiar.Image = CType(resources.GetObject("btnCopiar.Image"), System.Drawing.Image)
        Me.btnCopiar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopiar.Location = New System.Drawing.Point(6, 20)
        Me.btnCopiar.Name = "btnCopiar"
        Me.btnCopiar.Size = New System.Drawing.Size(180, 27)
        Me.btnCopiar.TabIndex = 23
        Me.btnCopiar.Text = "COPIAR"
        Me.btnCopiar.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TablaHileras)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.ToolStrip3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 157)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(992, 237)
        Me.Panel3.TabIndex = 10
        '
        'TablaHileras
        '
        Me.TablaHileras.AllowUserToAddRows = False
        Me.TablaHileras.AllowUserToDeleteRows = False
        Me.TablaHileras.AllowUserToOrderColumns = True
        Me.TablaHileras.AllowUserToResizeColumns = False
        Me.TablaHileras.AllowUserToResizeRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablaHileras.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.TablaHileras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaHileras.ContextMenuStrip = Me.cPegar
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TablaHileras.DefaultCellStyle = DataGridViewCellStyle6
        Me.TablaHileras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaHileras.Location = New System.Drawing.Point(0, 36)
        Me.TablaHileras.Name = "TablaHileras"
        Me.TablaHileras.RowHeadersWidth = 5
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.IndianRed
        Me.TablaHileras.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.TablaHileras.RowTemplate.Height = 50
        Me.TablaHileras.Size = New System.Drawing.Size(843, 201)
        Me.TablaHileras.TabIndex = 11
        '
        'cPegar
        '
        Me.cPegar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PEGARToolStripMenuItem})
        Me.cPegar.Name = "cPegar"
        Me.cPegar.Size = New System.Drawing.Size(119, 26)
        '
        'PEGARToolStripMenuItem
        '
        Me.PEGARToolStripMenuItem.Name = "PEGARToolStripMenuItem"
        Me.PEGARToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.PEGARToolStripMenuItem.Text = "PEGAR"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnVerArticulos)
        Me.Panel4.Controls.Add(Me.lbCodigo)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.btnDeshabilitarAltura)
        Me.Panel4.Controls.Add(Me.btnHabilitarAltura)
        Me.Panel4.Controls.Add(Me.btnEliminarAltura)
        Me.Panel4.Controls.Add(Me.btnAñadirAltura)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(843, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(149, 201)
        Me.Panel4.TabIndex = 10
        '
        'btnVerArticulos
        '
        Me.btnVerArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerArticulos.Image = CType(resources.GetObject("btnVerArticulos.Image"), System.Drawing.Image)
        Me.btnVerArticulos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerArticulos.Location = New System.Drawing.Point(6, 112)
        Me.btnVerArticulos.Name = "btnVerArticulos"
        Me.btnVerArticulos.Size = New System.Drawing.Size(137, 40)
        Me.btnVerArticulos.TabIndex = 6
        Me.btnVerArticulos.Text = "         Ver Articulos de la Ubicación"
        Me.btnVerArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerArticulos.UseVisualStyleBackColor = True
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(3, 171)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(143, 22)
        Me.lbCodigo.TabIndex = 5
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Código Ubicación :"
        '
        'btnDeshabilitarAltura
        '
        Me.btnDeshabilitarAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeshabilitarAltura.Image = CType(resources.GetObject("btnDeshabilitarAltura.Image"), System.Drawing.Image)
        Me.btnDeshabilitarAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeshabilitarAltura.Location = New System.Drawing.Point(6, 85)
        Me.btnDeshabilitarAltura.Name = "btnDeshabilitarAltura"
        Me.btnDeshabilitarAltura.Size = New System.Drawing.Size(137, 23)
        Me.btnDeshabilitarAltura.TabIndex = 3
        Me.btnDeshabilitarAltura.Text = "Deshabilitar Altura"
        Me.btnDeshabilitarAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeshabilitarAltura.UseVisualStyleBackColor = True
        '
        'btnHabilitarAltura
        '
        Me.btnHabilitarAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHabilitarAltura.Image = CType(resources.GetObject("btnHabilitarAltura.Image"), System.Drawing.Image)
        Me.btnHabilitarAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHabilitarAltura.Location = New System.Drawing.Point(6, 59)
        Me.btnHabilitarAltura.Name = "btnHabilitarAltura"
        Me.btnHabilitarAltura.Size = New System.Drawing.Size(137, 23)
        Me.btnHabilitarAltura.TabIndex = 2
        Me.btnHabilitarAltura.Text = "Habilitar Altura"
        Me.btnHabilitarAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHabilitarAltura.UseVisualStyleBackColor = True
        '
        'btnEliminarAltura
        '
        Me.btnEliminarAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarAltura.Image = CType(resources.GetObject("btnEliminarAltura.Image"), System.Drawing.Image)
        Me.btnEliminarAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarAltura.Location = New System.Drawing.Point(6, 29)
        Me.btnEliminarAltura.Name = "btnEliminarAltura"
        Me.btnEliminarAltura.Size = New System.Drawing.Size(137, 24)
        Me.btnEliminarAltura.TabIndex = 1
        Me.btnEliminarAltura.Text = "Eliminar Altura"
        Me.btnEliminarAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarAltura.UseVisualStyleBackColor = True
        '
        'btnAñadirAltura
        '
        Me.btnAñadirAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirAltura.Image = CType(resources.GetObject("btnAñadirAltura.Image"), System.Drawing.Image)
        Me.btnAñadirAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirAltura.Location = New System.Drawing.Point(6, 3)
        Me.btnAñadirAltura.Name = "btnAñadirAltura"
        Me.btnAñadirAltura.Size = New System.Drawing.Size(137, 24)
        Me.btnAñadirAltura.TabIndex = 0
        Me.btnAñadirAltura.Text = "Añadir Altura"
        Me.btnAñadirAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAñadirAltura.UseVisualStyleBackColor = True
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAñadirHilera, Me.btnEliminarHilera})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(992, 36)
        Me.ToolStrip3.TabIndex = 9
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnAñadirHilera
        '
        Me.btnAñadirHilera.Image = CType(resources.GetObject("btnAñadirHilera.Image"), System.Drawing.Image)
        Me.btnAñadirHilera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAñadirHilera.Name = "btnAñadirHilera"
        Me.btnAñadirHilera.Size = New System.Drawing.Size(72, 33)
        Me.btnAñadirHilera.Text = "Añadir Hilera"
        Me.btnAñadirHilera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnEliminarHilera
        '
        Me.btnEliminarHilera.Image = CType(resources.GetObject("btnEliminarHilera.Image"), System.Drawing.Image)
        Me.btnEliminarHilera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarHilera.Name = "btnEliminarHilera"
        Me.btnEliminarHilera.Size = New System.Drawing.Size(77, 33)
        Me.btnEliminarHilera.Text = "Eliminar Hilera"
        Me.btnEliminarHilera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TablaPasillos)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 92)
        Me.Panel1.TabIndex = 9
        '
        'TablaPasillos
        '
        Me.TablaPasillos.AllowUserToAddRows = False
        Me.TablaPasillos.AllowUserToDeleteRows = False
        Me.TablaPasillos.AllowUserToOrderColumns = True
        Me.TablaPasillos.AllowUserToResizeColumns = False
        Me.TablaPasillos.AllowUserToResizeRows = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablaPasillos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.TablaPasillos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TablaPasillos.DefaultCellStyle = DataGridViewCellStyle9
        Me.TablaPasillos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaPasillos.Location = New System.Drawing.Point(0, 0)
        Me.TablaPasillos.Name = "TablaPasillos"
        Me.TablaPasillos.RowHeadersWidth = 5
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.IndianRed
        Me.TablaPasillos.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.TablaPasillos.RowTemplate.Height = 68
        Me.TablaPasillos.Size = New System.Drawing.Size(992, 92)
        Me.TablaPasillos.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAñadirPasillo, Me.btnEliminarPasillo})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 29)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(992, 36)
        Me.ToolStrip2.TabIndex = 8
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnAñadirPasillo
        '
        Me.btnAñadirPasillo.Image = CType(resources.GetObject("btnAñadirPasillo.Image"), System.Drawing.Image)
        Me.btnAñadirPasillo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAñadirPasillo.Name = "btnAñadirPasillo"
        Me.btnAñadirPasillo.Size = New System.Drawing.Size(74, 33)
        Me.btnAñadirPasillo.Text = "Añadir Pasillo"
        Me.btnAñadirPasillo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnEliminarPasillo
        '
        Me.btnEliminarPasillo.Image = CType(resources.GetObject("btnEliminarPasillo.Image"), System.Drawing.Image)
        Me.btnEliminarPasillo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarPasillo.Name = "btnEliminarPasillo"
        Me.btnEliminarPasillo.Size = New System.Drawing.Size(79, 33)
        Me.btnEliminarPasillo.Text = "Eliminar Pasillo"
        Me.btnEliminarPasillo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightBlue
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(992, 29)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAlmacenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(992, 666)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmAlmacenes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Almacenes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.pDatos.ResumeLayout(False)
        Me.pDatos.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.TablaHileras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cPegar.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.TablaPasillos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents listaAlmacenes As System.Windows.Forms.ListView
    Friend WithEvents pDatos As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents lbAlmacen As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAñadirPasillo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarPasillo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TablaPasillos As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAñadirHilera As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarHilera As System.Windows.Forms.ToolStripButton
    Friend WithEvents TablaHileras As System.Windows.Forms.DataGridView
    Friend WithEvents btnAñadirAltura As System.Windows.Forms.Button
    Friend WithEvents btnEliminarAltura As System.Windows.Forms.Button
    Friend WithEvents btnDeshabilitarAltura As System.Windows.Forms.Button
    Friend WithEvents btnHabilitarAltura As System.Windows.Forms.Button
    Friend WithEvents lbCodigo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnVerArticulos As System.Windows.Forms.Button
    Friend WithEvents tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCopiar As System.Windows.Forms.Button
    Friend WithEvents cPegar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PEGARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
End Class
