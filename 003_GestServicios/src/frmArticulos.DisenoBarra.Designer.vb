Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form


    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox9.Controls.Add(Me.chFechaPresupuesto)
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(835, 465)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Listado de Presupuestos"
        '
        'btnVerPresupuesto
        '
        Me.btnVerPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPresupuesto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerPresupuesto.ImageIndex = 15
        Me.btnVerPresupuesto.ImageList = Me.Imagenes
        Me.btnVerPresupuesto.Location = New System.Drawing.Point(723, 21)
        Me.btnVerPresupuesto.Name = "btnVerPresupuesto"
        Me.btnVerPresupuesto.Size = New System.Drawing.Size(99, 21)
        Me.btnVerPresupuesto.TabIndex = 142
        Me.btnVerPresupuesto.TabStop = False
        Me.btnVerPresupuesto.Text = "Ver Presup."
        Me.btnVerPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaPresupuesto
        '
        Me.TablaPresupuesto.BackColor = System.Drawing.SystemColors.Info
        Me.TablaPresupuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaPresupuesto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38})
        Me.TablaPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaPresupuesto.FullRowSelect = True
        Me.TablaPresupuesto.GridLines = True
        Me.TablaPresupuesto.HideSelection = False
        Me.TablaPresupuesto.Location = New System.Drawing.Point(15, 48)
        Me.TablaPresupuesto.MultiSelect = False
        Me.TablaPresupuesto.Name = "TablaPresupuesto"
        Me.TablaPresupuesto.Size = New System.Drawing.Size(807, 381)
        Me.TablaPresupuesto.TabIndex = 141
        Me.TablaPresupuesto.UseCompatibleStateImageBehavior = False
        Me.TablaPresupuesto.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Nº Presup."
        Me.ColumnHeader33.Width = 84
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Fecha"
        Me.ColumnHeader34.Width = 70
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Cliente"
        Me.ColumnHeader35.Width = 420
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Cantidad"
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader36.Width = 70
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Precio"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader37.Width = 71
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Importe"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader38.Width = 69
        '
        'lbImportePresupuesto
        '
        Me.lbImportePresupuesto.BackColor = System.Drawing.SystemColors.Info
        Me.lbImportePresupuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImportePresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImportePresupuesto.Location = New System.Drawing.Point(738, 435)
        Me.lbImportePresupuesto.Name = "lbImportePresupuesto"
        Me.lbImportePresupuesto.Size = New System.Drawing.Size(84, 21)
        Me.lbImportePresupuesto.TabIndex = 140
        Me.lbImportePresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(642, 441)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(92, 12)
        Me.Label45.TabIndex = 139
        Me.Label45.Text = "Importe Total:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPresupuesto
        '
        Me.lbTotalPresupuesto.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPresupuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPresupuesto.Location = New System.Drawing.Point(552, 435)
        Me.lbTotalPresupuesto.Name = "lbTotalPresupuesto"
        Me.lbTotalPresupuesto.Size = New System.Drawing.Size(81, 21)
        Me.lbTotalPresupuesto.TabIndex = 138
        Me.lbTotalPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(453, 441)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(96, 12)
        Me.Label46.TabIndex = 137
        Me.Label46.Text = "Cantidad Total:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(275, 25)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(48, 12)
        Me.Label47.TabIndex = 136
        Me.Label47.Text = "Hasta:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label47.Visible = False
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(108, 25)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 12)
        Me.Label48.TabIndex = 135
        Me.Label48.Text = "Desde:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label48.Visible = False
        '
        'dtFinPresupuesto
        '
        Me.dtFinPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinPresupuesto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFinPresupuesto.Location = New System.Drawing.Point(327, 20)
        Me.dtFinPresupuesto.Name = "dtFinPresupuesto"
        Me.dtFinPresupuesto.Size = New System.Drawing.Size(93, 21)
        Me.dtFinPresupuesto.TabIndex = 134
        Me.dtFinPresupuesto.Visible = False
        '
        'dtInicioPresupuesto
        '
        Me.dtInicioPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioPresupuesto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioPresupuesto.Location = New System.Drawing.Point(170, 20)
        Me.dtInicioPresupuesto.Name = "dtInicioPresupuesto"
        Me.dtInicioPresupuesto.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioPresupuesto.TabIndex = 133
        Me.dtInicioPresupuesto.Visible = False
        '
        'chFechaPresupuesto
        '
        Me.chFechaPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaPresupuesto.Location = New System.Drawing.Point(15, 25)
        Me.chFechaPresupuesto.Name = "chFechaPresupuesto"
        Me.chFechaPresupuesto.Size = New System.Drawing.Size(72, 15)
        Me.chFechaPresupuesto.TabIndex = 132
        Me.chFechaPresupuesto.Text = "Fecha"
        '
        'chMostrarPrecios
        '
        Me.chMostrarPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarPrecios.Location = New System.Drawing.Point(505, 39)
        Me.chMostrarPrecios.Name = "chMostrarPrecios"
        Me.chMostrarPrecios.Size = New System.Drawing.Size(217, 18)
        Me.chMostrarPrecios.TabIndex = 184
        Me.chMostrarPrecios.Text = "Mostrar precios de referencia"
        Me.chMostrarPrecios.UseVisualStyleBackColor = True
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Image = CType(resources.GetObject("btnSiguiente.Image"), System.Drawing.Image)
        Me.btnSiguiente.Location = New System.Drawing.Point(772, 8)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(36, 29)
        Me.btnSiguiente.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnSiguiente, "Artículo siguiente")
        '
        'btnAnterior
        '
        Me.btnAnterior.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.Location = New System.Drawing.Point(728, 8)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(38, 29)
        Me.btnAnterior.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.btnAnterior, "Artículo anterior")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chPreciosCoste)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.chMostrarPrecios)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lbArticulo)
        Me.Panel1.Controls.Add(Me.lbReferencia)
        Me.Panel1.Controls.Add(Me.btnAnterior)
        Me.Panel1.Controls.Add(Me.btnSiguiente)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1066, 60)
        Me.Panel1.TabIndex = 135
        '
        'chPreciosCoste
        '
        Me.chPreciosCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPreciosCoste.Location = New System.Drawing.Point(282, 39)
        Me.chPreciosCoste.Name = "chPreciosCoste"
        Me.chPreciosCoste.Size = New System.Drawing.Size(217, 18)
        Me.chPreciosCoste.TabIndex = 185
        Me.chPreciosCoste.Text = "Mostrar precios de coste"
        Me.chPreciosCoste.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 15)
        Me.Label10.TabIndex = 157
        Me.Label10.Text = "Artículo:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(-69, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 15)
        Me.Label11.TabIndex = 156
        Me.Label11.Text = "Cliente:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(240, 9)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(482, 28)
        Me.lbArticulo.TabIndex = 155
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(72, 9)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(162, 28)
        Me.lbReferencia.TabIndex = 154
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator3, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnDuplicar, Me.ToolStripSeparator1, Me.btnBuscar, Me.btnImprimir, Me.btnEnviarTPV, Me.ToolStripLabel1, Me.txtNumEtiq, Me.btnImprimirEtiq, Me.btnAgregarArticulos, Me.btnActualizarPrecios})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1066, 36)
        Me.ToolStrip1.TabIndex = 136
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 36)
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(47, 33)
        Me.btnNuevo.Text = "Nuevo"
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(62, 33)
        Me.btnModificar.Tag = ""
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(58, 33)
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(62, 33)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(57, 33)
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnDuplicar
        '
        Me.btnDuplicar.Image = CType(resources.GetObject("btnDuplicar.Image"), System.Drawing.Image)
        Me.btnDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicar.Name = "btnDuplicar"
        Me.btnDuplicar.Size = New System.Drawing.Size(58, 33)
        Me.btnDuplicar.Text = "Duplicar"
        Me.btnDuplicar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(50, 33)
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        '
        'btnImprimir
        '
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(61, 33)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir (F7)"
        '
        'btnEnviarTPV
        '
        Me.btnEnviarTPV.Image = CType(resources.GetObject("btnEnviarTPV.Image"), System.Drawing.Image)
        Me.btnEnviarTPV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEnviarTPV.Name = "btnEnviarTPV"
        Me.btnEnviarTPV.Size = New System.Drawing.Size(84, 33)
        Me.btnEnviarTPV.Text = "Enviar a TPV"
        Me.btnEnviarTPV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEnviarTPV.Visible = False
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(55, 33)
        Me.ToolStripLabel1.Text = "Nº Etiq.:"
        '
        'txtNumEtiq
        '
        Me.txtNumEtiq.Name = "txtNumEtiq"
        Me.txtNumEtiq.Size = New System.Drawing.Size(40, 36)
        Me.txtNumEtiq.Text = "1"
        Me.txtNumEtiq.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnImprimirEtiq
        '
        Me.btnImprimirEtiq.Image = CType(resources.GetObject("btnImprimirEtiq.Image"), System.Drawing.Image)
        Me.btnImprimirEtiq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiq.Name = "btnImprimirEtiq"
        Me.btnImprimirEtiq.Size = New System.Drawing.Size(90, 33)
        Me.btnImprimirEtiq.Text = "Imprimir Etiq."
        Me.btnImprimirEtiq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAgregarArticulos
        '
        Me.btnAgregarArticulos.Image = CType(resources.GetObject("btnAgregarArticulos.Image"), System.Drawing.Image)
        Me.btnAgregarArticulos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAgregarArticulos.Name = "btnAgregarArticulos"
        Me.btnAgregarArticulos.Size = New System.Drawing.Size(110, 33)
        Me.btnAgregarArticulos.Text = "Agregar Articulos"
        Me.btnAgregarArticulos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAgregarArticulos.Visible = False
        '
        'btnActualizarPrecios
        '
        Me.btnActualizarPrecios.Image = CType(resources.GetObject("btnActualizarPrecios.Image"), System.Drawing.Image)
        Me.btnActualizarPrecios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnActualizarPrecios.Name = "btnActualizarPrecios"
        Me.btnActualizarPrecios.Size = New System.Drawing.Size(112, 33)
        Me.btnActualizarPrecios.Text = "Actualizar Precios"
        Me.btnActualizarPrecios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnActualizarPrecios.Visible = False
        '
        'save
        '
        Me.save.FileName = "articulos.xml"
        Me.save.Filter = "Archivo XML|*.xml"
        '
        'tmrRelacionados
        '
        Me.tmrRelacionados.Interval = 1000
        '
        'abrir
        '
        Me.abrir.Filter = "Archivos JPG|*.jpg|Archivos GIF|*.gif|Todos los archivos|*.*"
        '
        'guardarImg
        '
        Me.guardarImg.Filter = "Archivos Jpeg|*.jpg"
        '
        'tmrImg
        '
        Me.tmrImg.Interval = 1000
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 180
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "C. Barras"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 250
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 180
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 130
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "C. Barras"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 75
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn9.Frozen = True
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'cNCliente
        '
        Me.cNCliente.Frozen = True
        Me.cNCliente.HeaderText = "Cod."
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNCliente.Width = 70
        '
        'cCliente
        '
        Me.cCliente.Frozen = True
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCliente.Width = 180
        '
        'cReferencia
        '
        Me.cReferencia.Frozen = True
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 50
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCodBarras
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cCodBarras.DefaultCellStyle = DataGridViewCellStyle4
        Me.cCodBarras.Frozen = True
        Me.cCodBarras.HeaderText = "C. Barras"
        Me.cCodBarras.MaxInputLength = 20
        Me.cCodBarras.Name = "cCodBarras"
        Me.cCodBarras.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Frozen = True
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 180
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Frozen = True
        Me.DataGridViewTextBoxColumn11.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn12.Frozen = True
        Me.DataGridViewTextBoxColumn12.HeaderText = "C. Barras"
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Frozen = True
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Frozen = True
        Me.DataGridViewTextBoxColumn14.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 180
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Frozen = True
        Me.DataGridViewTextBoxColumn15.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn16.Frozen = True
        Me.DataGridViewTextBoxColumn16.HeaderText = "C. Barras"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Frozen = True
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Frozen = True
        Me.DataGridViewTextBoxColumn18.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 180
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Frozen = True
        Me.DataGridViewTextBoxColumn19.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn19.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn20.Frozen = True
        Me.DataGridViewTextBoxColumn20.HeaderText = "C. Barras"
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmArticulos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1066, 676)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmArticulos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Artículos"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.gbReferencias.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgReferencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCodigos.ResumeLayout(False)
        CType(Me.dgCodigosBarras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pCostes.ResumeLayout(False)
        Me.pCostes.PerformLayout()
        Me.gbOpcionesAct.ResumeLayout(False)
        Me.gbOpcionesAct.PerformLayout()
        Me.gbTipoCalculo.ResumeLayout(False)
        Me.gbTipoCalculo.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pSubcuentaVentas.ResumeLayout(False)
        Me.pImagen.ResumeLayout(False)
        CType(Me.imgWeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmImagen.ResumeLayout(False)
        Me.tFicha.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.imgMarca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.gbRelacionados.ResumeLayout(False)
        Me.cmsRelacionado.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.dgPreciosReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tTasas.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.tNumsSerie.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.dgNumsSerie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmAbrir.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.pNumSerie.ResumeLayout(False)
        Me.pNumSerie.PerformLayout()
        Me.tpAlbsEntrada.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.tpFrasEntrada.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.tpAlbsSalida.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.tpFrasSalida.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.tpPedidos.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.tPresupuestos.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
