<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBuscadorNumsSerie
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgBuscadorNumsSerie))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgConceptos = New GestServicios.DataGridViewIntro
        Me.cmAbrir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerAlbaranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TicketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerFacturaEntradaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerTicketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSeleccionar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dtFechaStock = New System.Windows.Forms.DateTimePicker
        Me.chStockAFecha = New System.Windows.Forms.CheckBox
        Me.chValorado = New System.Windows.Forms.CheckBox
        Me.txtNumSerie = New System.Windows.Forms.TextBox
        Me.chNumSerie = New System.Windows.Forms.CheckBox
        Me.chStock = New System.Windows.Forms.CheckBox
        Me.pSalidas = New System.Windows.Forms.Panel
        Me.dtHastaS = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtDesdeS = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbCodigoS = New System.Windows.Forms.Label
        Me.txtCodigoS = New System.Windows.Forms.TextBox
        Me.cbSalida = New System.Windows.Forms.ComboBox
        Me.chSalida = New System.Windows.Forms.CheckBox
        Me.pEntrada = New System.Windows.Forms.Panel
        Me.dtHastaE = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtDesdeE = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbCodigoE = New System.Windows.Forms.Label
        Me.txtCodigoE = New System.Windows.Forms.TextBox
        Me.cbEntrada = New System.Windows.Forms.ComboBox
        Me.chEntrada = New System.Windows.Forms.CheckBox
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.chNombre = New System.Windows.Forms.CheckBox
        Me.pTotales = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbTotalCoste = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbTotalVenta = New System.Windows.Forms.Label
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNumSerie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cGarantia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cComentario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNAlbaranE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFacturaE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNAlbaranS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFacturaS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTicket = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioCoste = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmAbrir.SuspendLayout()
        Me.Barra.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pSalidas.SuspendLayout()
        Me.pEntrada.SuspendLayout()
        Me.pTotales.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgConceptos)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 258)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1147, 367)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Numeros de Serie"
        '
        'dgConceptos
        '
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.AllowUserToDeleteRows = False
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cArticulo, Me.cNumSerie, Me.cGarantia, Me.cComentario, Me.cNAlbaranE, Me.cNFacturaE, Me.cNAlbaranS, Me.cNFacturaS, Me.cTicket, Me.cPrecioCoste, Me.cPrecio})
        Me.dgConceptos.ContextMenuStrip = Me.cmAbrir
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 16)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersWidth = 20
        Me.dgConceptos.RowTemplate.Height = 18
        Me.dgConceptos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConceptos.Size = New System.Drawing.Size(1141, 348)
        Me.dgConceptos.TabIndex = 165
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
        Me.VerAlbaranToolStripMenuItem.Text = "Ver Albaran"
        '
        'VerFacturaToolStripMenuItem
        '
        Me.VerFacturaToolStripMenuItem.Name = "VerFacturaToolStripMenuItem"
        Me.VerFacturaToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.VerFacturaToolStripMenuItem.Text = "Ver Albaran Entrada"
        '
        'TicketToolStripMenuItem
        '
        Me.TicketToolStripMenuItem.Name = "TicketToolStripMenuItem"
        Me.TicketToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.TicketToolStripMenuItem.Text = "Ver Factura"
        '
        'VerFacturaEntradaToolStripMenuItem
        '
        Me.VerFacturaEntradaToolStripMenuItem.Name = "VerFacturaEntradaToolStripMenuItem"
        Me.VerFacturaEntradaToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.VerFacturaEntradaToolStripMenuItem.Text = "Ver Factura Entrada"
        '
        'VerTicketToolStripMenuItem
        '
        Me.VerTicketToolStripMenuItem.Name = "VerTicketToolStripMenuItem"
        Me.VerTicketToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.VerTicketToolStripMenuItem.Text = "Ver Ticket"
        '
        'Barra
        '
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnSeleccionar, Me.btnEliminar, Me.btnImprimir})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Barra.Size = New System.Drawing.Size(1147, 25)
        Me.Barra.TabIndex = 167
        Me.Barra.Text = "ToolStrip1"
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
        'btnSeleccionar
        '
        Me.btnSeleccionar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSeleccionar.Image = CType(resources.GetObject("btnSeleccionar.Image"), System.Drawing.Image)
        Me.btnSeleccionar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(23, 22)
        Me.btnSeleccionar.Text = " "
        Me.btnSeleccionar.ToolTipText = " Seleccionar"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.ToolTipText = "Eliminar Nº Serie"
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F3)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dtFechaStock)
        Me.GroupBox2.Controls.Add(Me.chStockAFecha)
        Me.GroupBox2.Controls.Add(Me.chValorado)
        Me.GroupBox2.Controls.Add(Me.txtNumSerie)
        Me.GroupBox2.Controls.Add(Me.chNumSerie)
        Me.GroupBox2.Controls.Add(Me.chStock)
        Me.GroupBox2.Controls.Add(Me.pSalidas)
        Me.GroupBox2.Controls.Add(Me.chSalida)
        Me.GroupBox2.Controls.Add(Me.pEntrada)
        Me.GroupBox2.Controls.Add(Me.chEntrada)
        Me.GroupBox2.Controls.Add(Me.lbReferencia)
        Me.GroupBox2.Controls.Add(Me.lbArticulo)
        Me.GroupBox2.Controls.Add(Me.btnFiltrar)
        Me.GroupBox2.Controls.Add(Me.btnBuscar)
        Me.GroupBox2.Controls.Add(Me.chNombre)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1147, 233)
        Me.GroupBox2.TabIndex = 168
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'dtFechaStock
        '
        Me.dtFechaStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaStock.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaStock.Location = New System.Drawing.Point(258, 179)
        Me.dtFechaStock.Name = "dtFechaStock"
        Me.dtFechaStock.Size = New System.Drawing.Size(95, 21)
        Me.dtFechaStock.TabIndex = 183
        Me.dtFechaStock.Visible = False
        '
        'chStockAFecha
        '
        Me.chStockAFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStockAFecha.Location = New System.Drawing.Point(12, 183)
        Me.chStockAFecha.Name = "chStockAFecha"
        Me.chStockAFecha.Size = New System.Drawing.Size(240, 15)
        Me.chStockAFecha.TabIndex = 182
        Me.chStockAFecha.Text = "Ver numeros de serie en stock el dia"
        '
        'chValorado
        '
        Me.chValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValorado.Location = New System.Drawing.Point(12, 208)
        Me.chValorado.Name = "chValorado"
        Me.chValorado.Size = New System.Drawing.Size(77, 15)
        Me.chValorado.TabIndex = 181
        Me.chValorado.Text = "Valorado"
        '
        'txtNumSerie
        '
        Me.txtNumSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumSerie.Location = New System.Drawing.Point(119, 26)
        Me.txtNumSerie.MaxLength = 67
        Me.txtNumSerie.Name = "txtNumSerie"
        Me.txtNumSerie.Size = New System.Drawing.Size(339, 21)
        Me.txtNumSerie.TabIndex = 180
        Me.txtNumSerie.Visible = False
        '
        'chNumSerie
        '
        Me.chNumSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNumSerie.Location = New System.Drawing.Point(12, 29)
        Me.chNumSerie.Name = "chNumSerie"
        Me.chNumSerie.Size = New System.Drawing.Size(101, 15)
        Me.chNumSerie.TabIndex = 179
        Me.chNumSerie.Text = "Num. Serie"
        '
        'chStock
        '
        Me.chStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStock.Location = New System.Drawing.Point(12, 156)
        Me.chStock.Name = "chStock"
        Me.chStock.Size = New System.Drawing.Size(240, 15)
        Me.chStock.TabIndex = 178
        Me.chStock.Text = "Ver sólo numeros de serie en stock"
        '
        'pSalidas
        '
        Me.pSalidas.Controls.Add(Me.dtHastaS)
        Me.pSalidas.Controls.Add(Me.Label1)
        Me.pSalidas.Controls.Add(Me.dtDesdeS)
        Me.pSalidas.Controls.Add(Me.Label3)
        Me.pSalidas.Controls.Add(Me.lbCodigoS)
        Me.pSalidas.Controls.Add(Me.txtCodigoS)
        Me.pSalidas.Controls.Add(Me.cbSalida)
        Me.pSalidas.Location = New System.Drawing.Point(162, 118)
        Me.pSalidas.Name = "pSalidas"
        Me.pSalidas.Size = New System.Drawing.Size(620, 32)
        Me.pSalidas.TabIndex = 177
        Me.pSalidas.Visible = False
        '
        'dtHastaS
        '
        Me.dtHastaS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaS.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaS.Location = New System.Drawing.Point(518, 6)
        Me.dtHastaS.Name = "dtHastaS"
        Me.dtHastaS.Size = New System.Drawing.Size(95, 21)
        Me.dtHastaS.TabIndex = 166
        Me.dtHastaS.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(464, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 168
        Me.Label1.Text = "Hasta:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label1.Visible = False
        '
        'dtDesdeS
        '
        Me.dtDesdeS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeS.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeS.Location = New System.Drawing.Point(365, 6)
        Me.dtDesdeS.Name = "dtDesdeS"
        Me.dtDesdeS.Size = New System.Drawing.Size(95, 21)
        Me.dtDesdeS.TabIndex = 165
        Me.dtDesdeS.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(311, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 15)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "Desde:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3.Visible = False
        '
        'lbCodigoS
        '
        Me.lbCodigoS.AutoSize = True
        Me.lbCodigoS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigoS.Location = New System.Drawing.Point(148, 9)
        Me.lbCodigoS.Name = "lbCodigoS"
        Me.lbCodigoS.Size = New System.Drawing.Size(56, 13)
        Me.lbCodigoS.TabIndex = 164
        Me.lbCodigoS.Text = "Código :"
        Me.lbCodigoS.Visible = False
        '
        'txtCodigoS
        '
        Me.txtCodigoS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoS.Location = New System.Drawing.Point(210, 6)
        Me.txtCodigoS.MaxLength = 150
        Me.txtCodigoS.Name = "txtCodigoS"
        Me.txtCodigoS.Size = New System.Drawing.Size(86, 21)
        Me.txtCodigoS.TabIndex = 2
        Me.txtCodigoS.Visible = False
        '
        'cbSalida
        '
        Me.cbSalida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSalida.FormattingEnabled = True
        Me.cbSalida.Items.AddRange(New Object() {"- Seleccione -", "Albarán", "Factura", "Ticket"})
        Me.cbSalida.Location = New System.Drawing.Point(3, 6)
        Me.cbSalida.Name = "cbSalida"
        Me.cbSalida.Size = New System.Drawing.Size(137, 21)
        Me.cbSalida.TabIndex = 0
        '
        'chSalida
        '
        Me.chSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSalida.Location = New System.Drawing.Point(12, 127)
        Me.chSalida.Name = "chSalida"
        Me.chSalida.Size = New System.Drawing.Size(144, 15)
        Me.chSalida.TabIndex = 176
        Me.chSalida.Text = "Salida de Artículos"
        '
        'pEntrada
        '
        Me.pEntrada.Controls.Add(Me.dtHastaE)
        Me.pEntrada.Controls.Add(Me.Label4)
        Me.pEntrada.Controls.Add(Me.dtDesdeE)
        Me.pEntrada.Controls.Add(Me.Label2)
        Me.pEntrada.Controls.Add(Me.lbCodigoE)
        Me.pEntrada.Controls.Add(Me.txtCodigoE)
        Me.pEntrada.Controls.Add(Me.cbEntrada)
        Me.pEntrada.Location = New System.Drawing.Point(162, 83)
        Me.pEntrada.Name = "pEntrada"
        Me.pEntrada.Size = New System.Drawing.Size(620, 32)
        Me.pEntrada.TabIndex = 175
        Me.pEntrada.Visible = False
        '
        'dtHastaE
        '
        Me.dtHastaE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaE.Location = New System.Drawing.Point(518, 6)
        Me.dtHastaE.Name = "dtHastaE"
        Me.dtHastaE.Size = New System.Drawing.Size(95, 21)
        Me.dtHastaE.TabIndex = 166
        Me.dtHastaE.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(464, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 168
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'dtDesdeE
        '
        Me.dtDesdeE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeE.Location = New System.Drawing.Point(365, 6)
        Me.dtDesdeE.Name = "dtDesdeE"
        Me.dtDesdeE.Size = New System.Drawing.Size(95, 21)
        Me.dtDesdeE.TabIndex = 165
        Me.dtDesdeE.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(311, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 167
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'lbCodigoE
        '
        Me.lbCodigoE.AutoSize = True
        Me.lbCodigoE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigoE.Location = New System.Drawing.Point(148, 9)
        Me.lbCodigoE.Name = "lbCodigoE"
        Me.lbCodigoE.Size = New System.Drawing.Size(56, 13)
        Me.lbCodigoE.TabIndex = 164
        Me.lbCodigoE.Text = "Código :"
        Me.lbCodigoE.Visible = False
        '
        'txtCodigoE
        '
        Me.txtCodigoE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoE.Location = New System.Drawing.Point(210, 6)
        Me.txtCodigoE.MaxLength = 150
        Me.txtCodigoE.Name = "txtCodigoE"
        Me.txtCodigoE.Size = New System.Drawing.Size(86, 21)
        Me.txtCodigoE.TabIndex = 2
        Me.txtCodigoE.Visible = False
        '
        'cbEntrada
        '
        Me.cbEntrada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEntrada.FormattingEnabled = True
        Me.cbEntrada.Items.AddRange(New Object() {"- Seleccione -", "Albarán", "Factura"})
        Me.cbEntrada.Location = New System.Drawing.Point(3, 6)
        Me.cbEntrada.Name = "cbEntrada"
        Me.cbEntrada.Size = New System.Drawing.Size(137, 21)
        Me.cbEntrada.TabIndex = 0
        '
        'chEntrada
        '
        Me.chEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEntrada.Location = New System.Drawing.Point(12, 92)
        Me.chEntrada.Name = "chEntrada"
        Me.chEntrada.Size = New System.Drawing.Size(144, 15)
        Me.chEntrada.TabIndex = 174
        Me.chEntrada.Text = "Entrada de Artículos"
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.SystemColors.Info
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(84, 59)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(109, 21)
        Me.lbReferencia.TabIndex = 173
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbReferencia.Visible = False
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(199, 59)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(493, 21)
        Me.lbArticulo.TabIndex = 172
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbArticulo.Visible = False
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(650, 200)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 27)
        Me.btnFiltrar.TabIndex = 171
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(698, 59)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 170
        Me.btnBuscar.UseVisualStyleBackColor = False
        Me.btnBuscar.Visible = False
        '
        'chNombre
        '
        Me.chNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre.Location = New System.Drawing.Point(12, 62)
        Me.chNombre.Name = "chNombre"
        Me.chNombre.Size = New System.Drawing.Size(77, 15)
        Me.chNombre.TabIndex = 168
        Me.chNombre.Text = "Artículo"
        '
        'pTotales
        '
        Me.pTotales.Controls.Add(Me.Label8)
        Me.pTotales.Controls.Add(Me.lbTotalCoste)
        Me.pTotales.Controls.Add(Me.Label6)
        Me.pTotales.Controls.Add(Me.lbTotalVenta)
        Me.pTotales.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pTotales.Location = New System.Drawing.Point(0, 625)
        Me.pTotales.Name = "pTotales"
        Me.pTotales.Size = New System.Drawing.Size(1147, 36)
        Me.pTotales.TabIndex = 169
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(668, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 172
        Me.Label8.Text = "Total Coste:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCoste
        '
        Me.lbTotalCoste.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCoste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCoste.Location = New System.Drawing.Point(753, 6)
        Me.lbTotalCoste.Name = "lbTotalCoste"
        Me.lbTotalCoste.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCoste.TabIndex = 171
        Me.lbTotalCoste.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(884, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 15)
        Me.Label6.TabIndex = 170
        Me.Label6.Text = "Total Venta:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalVenta
        '
        Me.lbTotalVenta.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalVenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalVenta.Location = New System.Drawing.Point(968, 6)
        Me.lbTotalVenta.Name = "lbTotalVenta"
        Me.lbTotalVenta.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalVenta.TabIndex = 169
        Me.lbTotalVenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cArticulo
        '
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 180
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cGarantia.DefaultCellStyle = DataGridViewCellStyle10
        Me.cGarantia.HeaderText = "Garant."
        Me.cGarantia.Name = "cGarantia"
        Me.cGarantia.ReadOnly = True
        Me.cGarantia.Width = 50
        '
        'cComentario
        '
        Me.cComentario.HeaderText = "Comentario"
        Me.cComentario.Name = "cComentario"
        Me.cComentario.ReadOnly = True
        Me.cComentario.Width = 130
        '
        'cNAlbaranE
        '
        Me.cNAlbaranE.HeaderText = "Alb. Ent."
        Me.cNAlbaranE.Name = "cNAlbaranE"
        Me.cNAlbaranE.ReadOnly = True
        Me.cNAlbaranE.Width = 70
        '
        'cNFacturaE
        '
        Me.cNFacturaE.HeaderText = "Fact. Ent."
        Me.cNFacturaE.Name = "cNFacturaE"
        Me.cNFacturaE.ReadOnly = True
        Me.cNFacturaE.Width = 75
        '
        'cNAlbaranS
        '
        Me.cNAlbaranS.HeaderText = "Alb. Sal."
        Me.cNAlbaranS.Name = "cNAlbaranS"
        Me.cNAlbaranS.ReadOnly = True
        Me.cNAlbaranS.Width = 70
        '
        'cNFacturaS
        '
        Me.cNFacturaS.HeaderText = "Fact. Sal."
        Me.cNFacturaS.Name = "cNFacturaS"
        Me.cNFacturaS.ReadOnly = True
        Me.cNFacturaS.Width = 75
        '
        'cTicket
        '
        Me.cTicket.HeaderText = "Ticket"
        Me.cTicket.Name = "cTicket"
        Me.cTicket.ReadOnly = True
        Me.cTicket.Width = 110
        '
        'cPrecioCoste
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioCoste.DefaultCellStyle = DataGridViewCellStyle11
        Me.cPrecioCoste.HeaderText = "Precio Coste"
        Me.cPrecioCoste.Name = "cPrecioCoste"
        '
        'cPrecio
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle12
        Me.cPrecio.HeaderText = "Precio Venta"
        Me.cPrecio.Name = "cPrecio"
        '
        'dlgBuscadorNumsSerie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1147, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pTotales)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Barra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgBuscadorNumsSerie"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Buscador de Numeros de Serie"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmAbrir.ResumeLayout(False)
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pSalidas.ResumeLayout(False)
        Me.pSalidas.PerformLayout()
        Me.pEntrada.ResumeLayout(False)
        Me.pEntrada.PerformLayout()
        Me.pTotales.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgConceptos As GestServicios.DataGridViewIntro
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents chNombre As System.Windows.Forms.CheckBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents pEntrada As System.Windows.Forms.Panel
    Friend WithEvents chEntrada As System.Windows.Forms.CheckBox
    Friend WithEvents cbEntrada As System.Windows.Forms.ComboBox
    Friend WithEvents txtCodigoE As System.Windows.Forms.TextBox
    Friend WithEvents lbCodigoE As System.Windows.Forms.Label
    Friend WithEvents dtHastaE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesdeE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pSalidas As System.Windows.Forms.Panel
    Friend WithEvents dtHastaS As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtDesdeS As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbCodigoS As System.Windows.Forms.Label
    Friend WithEvents txtCodigoS As System.Windows.Forms.TextBox
    Friend WithEvents cbSalida As System.Windows.Forms.ComboBox
    Friend WithEvents chSalida As System.Windows.Forms.CheckBox
    Friend WithEvents cmAbrir As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VerAlbaranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TicketToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerFacturaEntradaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerTicketToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSeleccionar As System.Windows.Forms.ToolStripButton
    Friend WithEvents chStock As System.Windows.Forms.CheckBox
    Friend WithEvents chNumSerie As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumSerie As System.Windows.Forms.TextBox
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents chValorado As System.Windows.Forms.CheckBox
    Friend WithEvents pTotales As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCoste As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalVenta As System.Windows.Forms.Label
    Friend WithEvents dtFechaStock As System.Windows.Forms.DateTimePicker
    Friend WithEvents chStockAFecha As System.Windows.Forms.CheckBox
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNumSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cGarantia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cComentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFacturaE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFacturaS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTicket As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioCoste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
