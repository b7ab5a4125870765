<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturas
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
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturas))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTotalIva = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotalBase = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbTotalFactura = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTotalCobFactura = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbTotalPteFactura = New System.Windows.Forms.Label()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.frFiltro = New System.Windows.Forms.GroupBox()
        Me.chProforma = New System.Windows.Forms.CheckBox()
        Me.opNoContabilizadas = New System.Windows.Forms.RadioButton()
        Me.opContabilizadas = New System.Windows.Forms.RadioButton()
        Me.chContabilidad = New System.Windows.Forms.CheckBox()
        Me.lbAsuntoOrden = New System.Windows.Forms.Label()
        Me.btnBuscarOrden = New System.Windows.Forms.Button()
        Me.txtNOrden = New System.Windows.Forms.TextBox()
        Me.chOrden = New System.Windows.Forms.CheckBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.chCodigo = New System.Windows.Forms.CheckBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.chFechaInicio = New System.Windows.Forms.CheckBox()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnArchivado = New System.Windows.Forms.Button()
        Me.btnNoArchivado = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnVer = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.btnSimular = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnArchivar = New System.Windows.Forms.ToolStripButton()
        Me.btnDesarchivar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnVencimientos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnContabilidad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.btnCambioNFactura = New System.Windows.Forms.ToolStripButton()
        Me.btnEnviarTPV = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.fbFactura = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.frFiltro.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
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
        Me.Imagenes.Images.SetKeyName(18, "")
        Me.Imagenes.Images.SetKeyName(19, "")
        Me.Imagenes.Images.SetKeyName(20, "")
        Me.Imagenes.Images.SetKeyName(21, "")
        Me.Imagenes.Images.SetKeyName(22, "")
        Me.Imagenes.Images.SetKeyName(23, "")
        Me.Imagenes.Images.SetKeyName(24, "")
        Me.Imagenes.Images.SetKeyName(25, "")
        Me.Imagenes.Images.SetKeyName(26, "")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Tabla)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 209)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1152, 535)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Listado de Facturas"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.cNFactura, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(1146, 467)
        Me.Tabla.SmallImageList = Me.Imagenes
        Me.Tabla.TabIndex = 1
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Contab."
        '
        'cNFactura
        '
        Me.cNFactura.Text = "Nº Factura"
        Me.cNFactura.Width = 77
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Fecha"
        Me.ColumnHeader2.Width = 73
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Cliente"
        Me.ColumnHeader3.Width = 400
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "B. Imponible"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 89
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Total"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Cobrado"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Pendiente"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbTotalIva)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbTotalBase)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lbTotalFactura)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lbTotalCobFactura)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lbTotalPteFactura)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 484)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1146, 48)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(232, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 15)
        Me.Label8.TabIndex = 168
        Me.Label8.Text = "Total IVA:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(309, 18)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalIva.TabIndex = 167
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 15)
        Me.Label5.TabIndex = 166
        Me.Label5.Text = "Total Base Imp.:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(124, 18)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase.TabIndex = 165
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(417, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 15)
        Me.Label6.TabIndex = 160
        Me.Label6.Text = "Total Fras.:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFactura
        '
        Me.lbTotalFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFactura.Location = New System.Drawing.Point(501, 18)
        Me.lbTotalFactura.Name = "lbTotalFactura"
        Me.lbTotalFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFactura.TabIndex = 159
        Me.lbTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(609, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 15)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Total Cob.:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCobFactura
        '
        Me.lbTotalCobFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCobFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCobFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCobFactura.Location = New System.Drawing.Point(684, 18)
        Me.lbTotalCobFactura.Name = "lbTotalCobFactura"
        Me.lbTotalCobFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCobFactura.TabIndex = 157
        Me.lbTotalCobFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(792, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 15)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "Total Pte.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPteFactura
        '
        Me.lbTotalPteFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPteFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPteFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPteFactura.Location = New System.Drawing.Point(867, 18)
        Me.lbTotalPteFactura.Name = "lbTotalPteFactura"
        Me.lbTotalPteFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalPteFactura.TabIndex = 155
        Me.lbTotalPteFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(728, 140)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 25)
        Me.btnFiltrar.TabIndex = 152
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnFiltrar, "Buscar")
        Me.btnFiltrar.Visible = False
        '
        'frFiltro
        '
        Me.frFiltro.Controls.Add(Me.chProforma)
        Me.frFiltro.Controls.Add(Me.opNoContabilizadas)
        Me.frFiltro.Controls.Add(Me.opContabilizadas)
        Me.frFiltro.Controls.Add(Me.chContabilidad)
        Me.frFiltro.Controls.Add(Me.lbAsuntoOrden)
        Me.frFiltro.Controls.Add(Me.btnBuscarOrden)
        Me.frFiltro.Controls.Add(Me.txtNOrden)
        Me.frFiltro.Controls.Add(Me.chOrden)
        Me.frFiltro.Controls.Add(Me.txtCodigo)
        Me.frFiltro.Controls.Add(Me.chCodigo)
        Me.frFiltro.Controls.Add(Me.btnBuscar)
        Me.frFiltro.Controls.Add(Me.txtCliente)
        Me.frFiltro.Controls.Add(Me.chCliente)
        Me.frFiltro.Controls.Add(Me.chFechaInicio)
        Me.frFiltro.Controls.Add(Me.dtHasta)
        Me.frFiltro.Controls.Add(Me.Label4)
        Me.frFiltro.Controls.Add(Me.dtDesde)
        Me.frFiltro.Controls.Add(Me.Label2)
        Me.frFiltro.Controls.Add(Me.btnFiltrar)
        Me.frFiltro.Controls.Add(Me.GroupBox5)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFiltro.Location = New System.Drawing.Point(0, 36)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(1152, 173)
        Me.frFiltro.TabIndex = 21
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'chProforma
        '
        Me.chProforma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chProforma.Location = New System.Drawing.Point(15, 146)
        Me.chProforma.Name = "chProforma"
        Me.chProforma.Size = New System.Drawing.Size(195, 19)
        Me.chProforma.TabIndex = 169
        Me.chProforma.Text = "Mostrar facturas proforma"
        '
        'opNoContabilizadas
        '
        Me.opNoContabilizadas.AutoSize = True
        Me.opNoContabilizadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNoContabilizadas.Location = New System.Drawing.Point(246, 120)
        Me.opNoContabilizadas.Name = "opNoContabilizadas"
        Me.opNoContabilizadas.Size = New System.Drawing.Size(127, 17)
        Me.opNoContabilizadas.TabIndex = 168
        Me.opNoContabilizadas.Text = "No Contabilizadas"
        Me.opNoContabilizadas.UseVisualStyleBackColor = True
        Me.opNoContabilizadas.Visible = False
        '
        'opContabilizadas
        '
        Me.opContabilizadas.AutoSize = True
        Me.opContabilizadas.Checked = True
        Me.opContabilizadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opContabilizadas.Location = New System.Drawing.Point(132, 120)
        Me.opContabilizadas.Name = "opContabilizadas"
        Me.opContabilizadas.Size = New System.Drawing.Size(108, 17)
        Me.opContabilizadas.TabIndex = 167
        Me.opContabilizadas.TabStop = True
        Me.opContabilizadas.Text = "Contabilizadas"
        Me.opContabilizadas.UseVisualStyleBackColor = True
        Me.opContabilizadas.Visible = False
        '
        'chContabilidad
        '
        Me.chContabilidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chContabilidad.Location = New System.Drawing.Point(15, 122)
        Me.chContabilidad.Name = "chContabilidad"
        Me.chContabilidad.Size = New System.Drawing.Size(106, 15)
        Me.chContabilidad.TabIndex = 166
        Me.chContabilidad.Text = "Contabilidad"
        '
        'lbAsuntoOrden
        '
        Me.lbAsuntoOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbAsuntoOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAsuntoOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAsuntoOrden.Location = New System.Drawing.Point(245, 95)
        Me.lbAsuntoOrden.Name = "lbAsuntoOrden"
        Me.lbAsuntoOrden.Size = New System.Drawing.Size(453, 21)
        Me.lbAsuntoOrden.TabIndex = 165
        Me.lbAsuntoOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbAsuntoOrden.Visible = False
        '
        'btnBuscarOrden
        '
        Me.btnBuscarOrden.ImageIndex = 3
        Me.btnBuscarOrden.ImageList = Me.Imagenes
        Me.btnBuscarOrden.Location = New System.Drawing.Point(214, 95)
        Me.btnBuscarOrden.Name = "btnBuscarOrden"
        Me.btnBuscarOrden.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOrden.TabIndex = 164
        Me.btnBuscarOrden.TabStop = False
        Me.btnBuscarOrden.Visible = False
        '
        'txtNOrden
        '
        Me.txtNOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNOrden.Location = New System.Drawing.Point(132, 95)
        Me.txtNOrden.MaxLength = 150
        Me.txtNOrden.Name = "txtNOrden"
        Me.txtNOrden.Size = New System.Drawing.Size(78, 21)
        Me.txtNOrden.TabIndex = 163
        Me.txtNOrden.Visible = False
        '
        'chOrden
        '
        Me.chOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOrden.Location = New System.Drawing.Point(15, 98)
        Me.chOrden.Name = "chOrden"
        Me.chOrden.Size = New System.Drawing.Size(66, 15)
        Me.chOrden.TabIndex = 162
        Me.chOrden.Text = "Orden"
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(132, 69)
        Me.txtCodigo.MaxLength = 150
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(93, 21)
        Me.txtCodigo.TabIndex = 160
        Me.txtCodigo.Visible = False
        '
        'chCodigo
        '
        Me.chCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCodigo.Location = New System.Drawing.Point(15, 72)
        Me.chCodigo.Name = "chCodigo"
        Me.chCodigo.Size = New System.Drawing.Size(90, 15)
        Me.chCodigo.TabIndex = 159
        Me.chCodigo.Text = "Nº Factura"
        '
        'btnBuscar
        '
        Me.btnBuscar.ImageIndex = 3
        Me.btnBuscar.ImageList = Me.Imagenes
        Me.btnBuscar.Location = New System.Drawing.Point(562, 21)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 154
        Me.btnBuscar.TabStop = False
        Me.btnBuscar.Visible = False
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(132, 21)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(424, 21)
        Me.txtCliente.TabIndex = 153
        Me.txtCliente.Visible = False
        '
        'chCliente
        '
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(15, 24)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(87, 15)
        Me.chCliente.TabIndex = 152
        Me.chCliente.Text = "Cliente"
        '
        'chFechaInicio
        '
        Me.chFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaInicio.Location = New System.Drawing.Point(15, 48)
        Me.chFechaInicio.Name = "chFechaInicio"
        Me.chFechaInicio.Size = New System.Drawing.Size(90, 15)
        Me.chFechaInicio.TabIndex = 151
        Me.chFechaInicio.Text = "Fecha"
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(342, 45)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 150
        Me.dtHasta.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(288, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 149
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(189, 45)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 148
        Me.dtDesde.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(135, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnArchivado)
        Me.GroupBox5.Controls.Add(Me.btnNoArchivado)
        Me.GroupBox5.Location = New System.Drawing.Point(809, 105)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(60, 60)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        '
        'btnArchivado
        '
        Me.btnArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivado.Image = CType(resources.GetObject("btnArchivado.Image"), System.Drawing.Image)
        Me.btnArchivado.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnArchivado.Location = New System.Drawing.Point(10, 15)
        Me.btnArchivado.Name = "btnArchivado"
        Me.btnArchivado.Size = New System.Drawing.Size(40, 36)
        Me.btnArchivado.TabIndex = 121
        Me.ToolTip1.SetToolTip(Me.btnArchivado, "Ver facturas archivadas")
        '
        'btnNoArchivado
        '
        Me.btnNoArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoArchivado.Image = CType(resources.GetObject("btnNoArchivado.Image"), System.Drawing.Image)
        Me.btnNoArchivado.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNoArchivado.Location = New System.Drawing.Point(10, 15)
        Me.btnNoArchivado.Name = "btnNoArchivado"
        Me.btnNoArchivado.Size = New System.Drawing.Size(40, 36)
        Me.btnNoArchivado.TabIndex = 122
        Me.ToolTip1.SetToolTip(Me.btnNoArchivado, "Ver facturas no archivados")
        Me.btnNoArchivado.Visible = False
        '
        'Timer1
        '
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnVer, Me.btnEliminar, Me.btnSimular, Me.ToolStripSeparator2, Me.ToolStripButton1, Me.ToolStripSeparator3, Me.btnArchivar, Me.btnDesarchivar, Me.ToolStripSeparator5, Me.btnContabilidad, Me.btnVencimientos, Me.ToolStripSeparator4, Me.ToolStripSeparator6, Me.btnImprimir, Me.btnCambioNFactura, Me.btnEnviarTPV, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1152, 36)
        Me.ToolStrip1.TabIndex = 22
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(47, 33)
        Me.btnNuevo.Text = "Nueva"
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnVer
        '
        Me.btnVer.Enabled = False
        Me.btnVer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVer.Image = CType(resources.GetObject("btnVer.Image"), System.Drawing.Image)
        Me.btnVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(31, 33)
        Me.btnVer.Tag = ""
        Me.btnVer.Text = "Ver"
        Me.btnVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnVer.ToolTipText = "Ver (F3)"
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(57, 33)
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'btnSimular
        '
        Me.btnSimular.Enabled = False
        Me.btnSimular.Image = CType(resources.GetObject("btnSimular.Image"), System.Drawing.Image)
        Me.btnSimular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSimular.Name = "btnSimular"
        Me.btnSimular.Size = New System.Drawing.Size(88, 33)
        Me.btnSimular.Text = "Simulación Fact."
        Me.btnSimular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(50, 33)
        Me.ToolStripButton1.Text = "Buscar"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Buscar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 36)
        '
        'btnArchivar
        '
        Me.btnArchivar.Enabled = False
        Me.btnArchivar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivar.Image = CType(resources.GetObject("btnArchivar.Image"), System.Drawing.Image)
        Me.btnArchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnArchivar.Name = "btnArchivar"
        Me.btnArchivar.Size = New System.Drawing.Size(59, 33)
        Me.btnArchivar.Text = "Archivar"
        Me.btnArchivar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnArchivar.ToolTipText = "Archivar"
        '
        'btnDesarchivar
        '
        Me.btnDesarchivar.Enabled = False
        Me.btnDesarchivar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesarchivar.Image = CType(resources.GetObject("btnDesarchivar.Image"), System.Drawing.Image)
        Me.btnDesarchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDesarchivar.Name = "btnDesarchivar"
        Me.btnDesarchivar.Size = New System.Drawing.Size(80, 33)
        Me.btnDesarchivar.Text = "Desarchivar"
        Me.btnDesarchivar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDesarchivar.ToolTipText = "Desarchivar"
        Me.btnDesarchivar.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 36)
        '
        'btnVencimientos
        '
        Me.btnVencimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVencimientos.Image = CType(resources.GetObject("btnVencimientos.Image"), System.Drawing.Image)
        Me.btnVencimientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVencimientos.Name = "btnVencimientos"
        Me.btnVencimientos.Size = New System.Drawing.Size(87, 33)
        Me.btnVencimientos.Text = "Vencimientos"
        Me.btnVencimientos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnVencimientos.ToolTipText = "Vencimientos de las facturas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 36)
        '
        'btnContabilidad
        '
        Me.btnContabilidad.Enabled = False
        Me.btnContabilidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContabilidad.Image = CType(resources.GetObject("btnContabilidad.Image"), System.Drawing.Image)
        Me.btnContabilidad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnContabilidad.Name = "btnContabilidad"
        Me.btnContabilidad.Size = New System.Drawing.Size(79, 33)
        Me.btnContabilidad.Text = "Contabilizar"
        Me.btnContabilidad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnContabilidad.ToolTipText = "Marcar o desmarcar facturas como contabilizadas"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimir
        '
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(61, 33)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir Listado"
        '
        'btnCambioNFactura
        '
        Me.btnCambioNFactura.Enabled = False
        Me.btnCambioNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioNFactura.Image = CType(resources.GetObject("btnCambioNFactura.Image"), System.Drawing.Image)
        Me.btnCambioNFactura.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioNFactura.Name = "btnCambioNFactura"
        Me.btnCambioNFactura.Size = New System.Drawing.Size(99, 33)
        Me.btnCambioNFactura.Text = "Cambio Nº Fra."
        Me.btnCambioNFactura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCambioNFactura.ToolTipText = "Cambiar Fecha ó Num. de Factura"
        '
        'btnEnviarTPV
        '
        Me.btnEnviarTPV.Image = CType(resources.GetObject("btnEnviarTPV.Image"), System.Drawing.Image)
        Me.btnEnviarTPV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEnviarTPV.Name = "btnEnviarTPV"
        Me.btnEnviarTPV.Size = New System.Drawing.Size(110, 33)
        Me.btnEnviarTPV.Text = "Importar Ventas TPV"
        Me.btnEnviarTPV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEnviarTPV.Visible = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 33)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(100, 33)
        Me.ToolStripButton3.Text = "Generar E-Factura"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmFacturas
        '
        Me.ClientSize = New System.Drawing.Size(1152, 744)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmFacturas"
        Me.Text = "Facturas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnNoArchivado As System.Windows.Forms.Button
    Friend WithEvents btnArchivado As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaInicio As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cNFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents chCodigo As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFactura As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCobFactura As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnArchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDesarchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnVencimientos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnContabilidad As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCambioNFactura As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEnviarTPV As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalIva As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase As System.Windows.Forms.Label
    Friend WithEvents btnBuscarOrden As System.Windows.Forms.Button
    Friend WithEvents txtNOrden As System.Windows.Forms.TextBox
    Friend WithEvents chOrden As System.Windows.Forms.CheckBox
    Friend WithEvents lbAsuntoOrden As System.Windows.Forms.Label
    Friend WithEvents opNoContabilizadas As System.Windows.Forms.RadioButton
    Friend WithEvents opContabilizadas As System.Windows.Forms.RadioButton
    Friend WithEvents chContabilidad As System.Windows.Forms.CheckBox
    Friend WithEvents chProforma As System.Windows.Forms.CheckBox
    Friend WithEvents btnSimular As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents fbFactura As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lbTotalPteFactura As System.Windows.Forms.Label
End Class
