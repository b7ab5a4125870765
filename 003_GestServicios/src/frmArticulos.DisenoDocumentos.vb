Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim tmpPoint As System.Drawing.Point
        Dim tmpSize As System.Drawing.Size

        '
        'VerAlbaranToolStripMenuItem
        '
        Me.VerAlbaranToolStripMenuItem.Text = "Ver Albaran"
        '
        'VerFacturaToolStripMenuItem
        '
        Me.VerFacturaToolStripMenuItem.Name = "VerFacturaToolStripMenuItem"
        tmpSize = New System.Drawing.Size(182, 22)
        Me.VerFacturaToolStripMenuItem.Size = tmpSize
        Me.VerFacturaToolStripMenuItem.Text = "Ver Albaran Entrada"
        '
        'TicketToolStripMenuItem
        '
        Me.TicketToolStripMenuItem.Name = "TicketToolStripMenuItem"
        tmpSize = New System.Drawing.Size(182, 22)
        Me.TicketToolStripMenuItem.Size = tmpSize
        Me.TicketToolStripMenuItem.Text = "Ver Factura"
        '
        'VerFacturaEntradaToolStripMenuItem
        '
        Me.VerFacturaEntradaToolStripMenuItem.Name = "VerFacturaEntradaToolStripMenuItem"
        tmpSize = New System.Drawing.Size(182, 22)
        Me.VerFacturaEntradaToolStripMenuItem.Size = tmpSize
        Me.VerFacturaEntradaToolStripMenuItem.Text = "Ver Factura Entrada"
        '
        'VerTicketToolStripMenuItem
        '
        Me.VerTicketToolStripMenuItem.Name = "VerTicketToolStripMenuItem"
        tmpSize = New System.Drawing.Size(182, 22)
        Me.VerTicketToolStripMenuItem.Size = tmpSize
        Me.VerTicketToolStripMenuItem.Text = "Ver Ticket"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.txtNumSerie)
        Me.GroupBox13.Controls.Add(Me.chNumSerie)
        Me.GroupBox13.Controls.Add(Me.chStock)
        Me.GroupBox13.Controls.Add(Me.btnFiltrar)
        Me.GroupBox13.Dock = System.Windows.Forms.DockStyle.Top
        tmpPoint = New System.Drawing.Point(0, 44)
        Me.GroupBox13.Location = tmpPoint
        Me.GroupBox13.Name = "GroupBox13"
        tmpSize = New System.Drawing.Size(1058, 75)
        Me.GroupBox13.Size = tmpSize
        Me.GroupBox13.TabIndex = 170
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Filtro"
        '
        'txtNumSerie
        '
        Me.txtNumSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(119, 26)
        Me.txtNumSerie.Location = tmpPoint
        Me.txtNumSerie.MaxLength = 67
        Me.txtNumSerie.Name = "txtNumSerie"
        tmpSize = New System.Drawing.Size(339, 21)
        Me.txtNumSerie.Size = tmpSize
        Me.txtNumSerie.TabIndex = 180
        Me.txtNumSerie.Visible = False
        '
        'chNumSerie
        '
        Me.chNumSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(12, 29)
        Me.chNumSerie.Location = tmpPoint
        Me.chNumSerie.Name = "chNumSerie"
        tmpSize = New System.Drawing.Size(101, 15)
        Me.chNumSerie.Size = tmpSize
        Me.chNumSerie.TabIndex = 179
        Me.chNumSerie.Text = "Num. Serie"
        '
        'chStock
        '
        Me.chStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(12, 53)
        Me.chStock.Location = tmpPoint
        Me.chStock.Name = "chStock"
        tmpSize = New System.Drawing.Size(240, 15)
        Me.chStock.Size = tmpSize
        Me.chStock.TabIndex = 178
        Me.chStock.Text = "Ver sólo numeros de serie en stock"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        tmpPoint = New System.Drawing.Point(643, 41)
        Me.btnFiltrar.Location = tmpPoint
        Me.btnFiltrar.Name = "btnFiltrar"
        tmpSize = New System.Drawing.Size(75, 27)
        Me.btnFiltrar.Size = tmpSize
        Me.btnFiltrar.TabIndex = 171
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'pNumSerie
        '
        Me.pNumSerie.Controls.Add(Me.chObligar)
        Me.pNumSerie.Dock = System.Windows.Forms.DockStyle.Top
        tmpPoint = New System.Drawing.Point(0, 0)
        Me.pNumSerie.Location = tmpPoint
        Me.pNumSerie.Name = "pNumSerie"
        tmpSize = New System.Drawing.Size(1058, 44)
        Me.pNumSerie.Size = tmpSize
        Me.pNumSerie.TabIndex = 171
        Me.pNumSerie.TabStop = False
        Me.pNumSerie.Text = "Configuracion"
        '
        'chObligar
        '
        Me.chObligar.AutoSize = True
        Me.chObligar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(12, 20)
        Me.chObligar.Location = tmpPoint
        Me.chObligar.Name = "chObligar"
        tmpSize = New System.Drawing.Size(318, 17)
        Me.chObligar.Size = tmpSize
        Me.chObligar.TabIndex = 238
        Me.chObligar.Text = "Obligar a Introducir Nº Serie en Entradas y Salidas"
        Me.chObligar.UseVisualStyleBackColor = True
        '
        'tpAlbsEntrada
        '
        Me.tpAlbsEntrada.Controls.Add(Me.GroupBox3)
        tmpPoint = New System.Drawing.Point(4, 22)
        Me.tpAlbsEntrada.Location = tmpPoint
        Me.tpAlbsEntrada.Name = "tpAlbsEntrada"
        tmpSize = New System.Drawing.Size(1058, 554)
        Me.tpAlbsEntrada.Size = tmpSize
        Me.tpAlbsEntrada.TabIndex = 2
        Me.tpAlbsEntrada.Text = "Alb. Entrada"
        Me.tpAlbsEntrada.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnVerAlbaranEntrada)
        Me.GroupBox3.Controls.Add(Me.TablaAlbEntrada)
        Me.GroupBox3.Controls.Add(Me.lbImporteAlbEntrada)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.lbTotalAlbEntrada)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.dtFinAlbEntrada)
        Me.GroupBox3.Controls.Add(Me.dtInicioAlbEntrada)
        Me.GroupBox3.Controls.Add(Me.chFechaAlbEntrada)
        tmpPoint = New System.Drawing.Point(10, 10)
        Me.GroupBox3.Location = tmpPoint
        Me.GroupBox3.Name = "GroupBox3"
        tmpSize = New System.Drawing.Size(835, 465)
        Me.GroupBox3.Size = tmpSize
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Listado de Albaranes de Entrada"
        '
        'btnVerAlbaranEntrada
        '
        Me.btnVerAlbaranEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerAlbaranEntrada.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerAlbaranEntrada.ImageIndex = 15
        Me.btnVerAlbaranEntrada.ImageList = Me.Imagenes
        tmpPoint = New System.Drawing.Point(723, 21)
        Me.btnVerAlbaranEntrada.Location = tmpPoint
        Me.btnVerAlbaranEntrada.Name = "btnVerAlbaranEntrada"
        tmpSize = New System.Drawing.Size(99, 21)
        Me.btnVerAlbaranEntrada.Size = tmpSize
        Me.btnVerAlbaranEntrada.TabIndex = 142
        Me.btnVerAlbaranEntrada.TabStop = False
        Me.btnVerAlbaranEntrada.Text = "Ver Albarán"
        Me.btnVerAlbaranEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaAlbEntrada
        '
        Me.TablaAlbEntrada.BackColor = System.Drawing.SystemColors.Info
        Me.TablaAlbEntrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaAlbEntrada.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader18, Me.ColumnHeader19})
        Me.TablaAlbEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaAlbEntrada.FullRowSelect = True
        Me.TablaAlbEntrada.GridLines = True
        Me.TablaAlbEntrada.HideSelection = False
        tmpPoint = New System.Drawing.Point(15, 48)
        Me.TablaAlbEntrada.Location = tmpPoint
        Me.TablaAlbEntrada.MultiSelect = False
        Me.TablaAlbEntrada.Name = "TablaAlbEntrada"
        tmpSize = New System.Drawing.Size(807, 381)
        Me.TablaAlbEntrada.Size = tmpSize
        Me.TablaAlbEntrada.TabIndex = 141
        Me.TablaAlbEntrada.UseCompatibleStateImageBehavior = False
        Me.TablaAlbEntrada.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nº Albaran"
        Me.ColumnHeader3.Width = 84
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Alb. Proveedor"
        Me.ColumnHeader1.Width = 104
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Fecha"
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Proveedor"
        Me.ColumnHeader6.Width = 317
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Cantidad"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 70
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Precio"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 71
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Importe"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 69
        '
        'lbImporteAlbEntrada
        '
        Me.lbImporteAlbEntrada.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteAlbEntrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteAlbEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(738, 435)
        Me.lbImporteAlbEntrada.Location = tmpPoint
        Me.lbImporteAlbEntrada.Name = "lbImporteAlbEntrada"
        tmpSize = New System.Drawing.Size(84, 21)
        Me.lbImporteAlbEntrada.Size = tmpSize
        Me.lbImporteAlbEntrada.TabIndex = 140
        Me.lbImporteAlbEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(642, 441)
        Me.Label33.Location = tmpPoint
        Me.Label33.Name = "Label33"
        tmpSize = New System.Drawing.Size(92, 12)
        Me.Label33.Size = tmpSize
        Me.Label33.TabIndex = 139
        Me.Label33.Text = "Importe Total:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalAlbEntrada
        '
        Me.lbTotalAlbEntrada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalAlbEntrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalAlbEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(552, 435)
        Me.lbTotalAlbEntrada.Location = tmpPoint
        Me.lbTotalAlbEntrada.Name = "lbTotalAlbEntrada"
        tmpSize = New System.Drawing.Size(81, 21)
        Me.lbTotalAlbEntrada.Size = tmpSize
        Me.lbTotalAlbEntrada.TabIndex = 138
        Me.lbTotalAlbEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(453, 441)
        Me.Label15.Location = tmpPoint
        Me.Label15.Name = "Label15"
        tmpSize = New System.Drawing.Size(96, 12)
        Me.Label15.Size = tmpSize
        Me.Label15.TabIndex = 137
        Me.Label15.Text = "Cantidad Total:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(275, 25)
        Me.Label27.Location = tmpPoint
        Me.Label27.Name = "Label27"
        tmpSize = New System.Drawing.Size(48, 12)
        Me.Label27.Size = tmpSize
        Me.Label27.TabIndex = 136
        Me.Label27.Text = "Hasta:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(108, 25)
        Me.Label28.Location = tmpPoint
        Me.Label28.Name = "Label28"
        tmpSize = New System.Drawing.Size(60, 12)
        Me.Label28.Size = tmpSize
        Me.Label28.TabIndex = 135
        Me.Label28.Text = "Desde:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Visible = False
        '
        'dtFinAlbEntrada
        '
        Me.dtFinAlbEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinAlbEntrada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(327, 20)
        Me.dtFinAlbEntrada.Location = tmpPoint
        Me.dtFinAlbEntrada.Name = "dtFinAlbEntrada"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtFinAlbEntrada.Size = tmpSize
        Me.dtFinAlbEntrada.TabIndex = 134
        Me.dtFinAlbEntrada.Visible = False
        '
        'dtInicioAlbEntrada
        '
        Me.dtInicioAlbEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioAlbEntrada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(170, 20)
        Me.dtInicioAlbEntrada.Location = tmpPoint
        Me.dtInicioAlbEntrada.Name = "dtInicioAlbEntrada"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtInicioAlbEntrada.Size = tmpSize
        Me.dtInicioAlbEntrada.TabIndex = 133
        Me.dtInicioAlbEntrada.Visible = False
        '
        'chFechaAlbEntrada
        '
        Me.chFechaAlbEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(15, 25)
        Me.chFechaAlbEntrada.Location = tmpPoint
        Me.chFechaAlbEntrada.Name = "chFechaAlbEntrada"
        tmpSize = New System.Drawing.Size(72, 15)
        Me.chFechaAlbEntrada.Size = tmpSize
        Me.chFechaAlbEntrada.TabIndex = 132
        Me.chFechaAlbEntrada.Text = "Fecha"
        '
        'tpFrasEntrada
        '
        Me.tpFrasEntrada.Controls.Add(Me.GroupBox4)
        tmpPoint = New System.Drawing.Point(4, 22)
        Me.tpFrasEntrada.Location = tmpPoint
        Me.tpFrasEntrada.Name = "tpFrasEntrada"
        tmpSize = New System.Drawing.Size(1058, 554)
        Me.tpFrasEntrada.Size = tmpSize
        Me.tpFrasEntrada.TabIndex = 3
        Me.tpFrasEntrada.Text = "Fras. Entrada"
        Me.tpFrasEntrada.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnVerFraEntrada)
        Me.GroupBox4.Controls.Add(Me.TablaFraEntrada)
        Me.GroupBox4.Controls.Add(Me.lbImporteFraEntrada)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.lbTotalFraEntrada)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.dtFinFraEntrada)
        Me.GroupBox4.Controls.Add(Me.dtInicioFraEntrada)
        Me.GroupBox4.Controls.Add(Me.chFechaFraEntrada)
        tmpPoint = New System.Drawing.Point(10, 10)
        Me.GroupBox4.Location = tmpPoint
        Me.GroupBox4.Name = "GroupBox4"
        tmpSize = New System.Drawing.Size(835, 465)
        Me.GroupBox4.Size = tmpSize
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Listado de Facturas de Proveedor"
        '
        'btnVerFraEntrada
        '
        Me.btnVerFraEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerFraEntrada.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerFraEntrada.ImageIndex = 15
        Me.btnVerFraEntrada.ImageList = Me.Imagenes
        tmpPoint = New System.Drawing.Point(723, 21)
        Me.btnVerFraEntrada.Location = tmpPoint
        Me.btnVerFraEntrada.Name = "btnVerFraEntrada"
        tmpSize = New System.Drawing.Size(99, 21)
        Me.btnVerFraEntrada.Size = tmpSize
        Me.btnVerFraEntrada.TabIndex = 142
        Me.btnVerFraEntrada.TabStop = False
        Me.btnVerFraEntrada.Text = "Ver Factura"
        Me.btnVerFraEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaFraEntrada
        '
        Me.TablaFraEntrada.BackColor = System.Drawing.SystemColors.Info
        Me.TablaFraEntrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaFraEntrada.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.TablaFraEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaFraEntrada.FullRowSelect = True
        Me.TablaFraEntrada.GridLines = True
        Me.TablaFraEntrada.HideSelection = False
        tmpPoint = New System.Drawing.Point(15, 48)
        Me.TablaFraEntrada.Location = tmpPoint
        Me.TablaFraEntrada.MultiSelect = False
        Me.TablaFraEntrada.Name = "TablaFraEntrada"
        tmpSize = New System.Drawing.Size(807, 381)
        Me.TablaFraEntrada.Size = tmpSize
        Me.TablaFraEntrada.TabIndex = 141
        Me.TablaFraEntrada.UseCompatibleStateImageBehavior = False
        Me.TablaFraEntrada.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nº Factura"
        Me.ColumnHeader2.Width = 84
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Fra. Proveedor"
        Me.ColumnHeader4.Width = 104
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Fecha"
        Me.ColumnHeader8.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Proveedor"
        Me.ColumnHeader9.Width = 317
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Cantidad"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 70
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Precio"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 71
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Importe"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 69
        '
        'lbImporteFraEntrada
        '
        Me.lbImporteFraEntrada.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteFraEntrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteFraEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(738, 435)
        Me.lbImporteFraEntrada.Location = tmpPoint
        Me.lbImporteFraEntrada.Name = "lbImporteFraEntrada"
        tmpSize = New System.Drawing.Size(84, 21)
        Me.lbImporteFraEntrada.Size = tmpSize
        Me.lbImporteFraEntrada.TabIndex = 140
        Me.lbImporteFraEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(642, 441)
        Me.Label21.Location = tmpPoint
        Me.Label21.Name = "Label21"
        tmpSize = New System.Drawing.Size(92, 12)
        Me.Label21.Size = tmpSize
        Me.Label21.TabIndex = 139
        Me.Label21.Text = "Importe Total:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFraEntrada
        '
        Me.lbTotalFraEntrada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFraEntrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFraEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(552, 435)
        Me.lbTotalFraEntrada.Location = tmpPoint
        Me.lbTotalFraEntrada.Name = "lbTotalFraEntrada"
        tmpSize = New System.Drawing.Size(81, 21)
        Me.lbTotalFraEntrada.Size = tmpSize
        Me.lbTotalFraEntrada.TabIndex = 138
        Me.lbTotalFraEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(453, 441)
        Me.Label23.Location = tmpPoint
        Me.Label23.Name = "Label23"
        tmpSize = New System.Drawing.Size(96, 12)
        Me.Label23.Size = tmpSize
        Me.Label23.TabIndex = 137
        Me.Label23.Text = "Cantidad Total:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(275, 25)
        Me.Label24.Location = tmpPoint
        Me.Label24.Name = "Label24"
        tmpSize = New System.Drawing.Size(48, 12)
        Me.Label24.Size = tmpSize
        Me.Label24.TabIndex = 136
        Me.Label24.Text = "Hasta:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(108, 25)
        Me.Label26.Location = tmpPoint
        Me.Label26.Name = "Label26"
        tmpSize = New System.Drawing.Size(60, 12)
        Me.Label26.Size = tmpSize
        Me.Label26.TabIndex = 135
        Me.Label26.Text = "Desde:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        '
        'dtFinFraEntrada
        '
        Me.dtFinFraEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinFraEntrada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(327, 20)
        Me.dtFinFraEntrada.Location = tmpPoint
        Me.dtFinFraEntrada.Name = "dtFinFraEntrada"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtFinFraEntrada.Size = tmpSize
        Me.dtFinFraEntrada.TabIndex = 134
        Me.dtFinFraEntrada.Visible = False
        '
        'dtInicioFraEntrada
        '
        Me.dtInicioFraEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioFraEntrada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(170, 20)
        Me.dtInicioFraEntrada.Location = tmpPoint
        Me.dtInicioFraEntrada.Name = "dtInicioFraEntrada"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtInicioFraEntrada.Size = tmpSize
        Me.dtInicioFraEntrada.TabIndex = 133
        Me.dtInicioFraEntrada.Visible = False
        '
        'chFechaFraEntrada
        '
        Me.chFechaFraEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(15, 25)
        Me.chFechaFraEntrada.Location = tmpPoint
        Me.chFechaFraEntrada.Name = "chFechaFraEntrada"
        tmpSize = New System.Drawing.Size(72, 15)
        Me.chFechaFraEntrada.Size = tmpSize
        Me.chFechaFraEntrada.TabIndex = 132
        Me.chFechaFraEntrada.Text = "Fecha"
        '
        'tpAlbsSalida
        '
        Me.tpAlbsSalida.Controls.Add(Me.GroupBox5)
        tmpPoint = New System.Drawing.Point(4, 22)
        Me.tpAlbsSalida.Location = tmpPoint
        Me.tpAlbsSalida.Name = "tpAlbsSalida"
        tmpSize = New System.Drawing.Size(1058, 554)
        Me.tpAlbsSalida.Size = tmpSize
        Me.tpAlbsSalida.TabIndex = 4
        Me.tpAlbsSalida.Text = "Alb. Salida"
        Me.tpAlbsSalida.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnVerAlbSalida)
        Me.GroupBox5.Controls.Add(Me.TablaAlbSalida)
        Me.GroupBox5.Controls.Add(Me.lbImporteAlbSalida)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.lbTotalAlbSalida)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.dtFinAlbSalida)
        Me.GroupBox5.Controls.Add(Me.dtInicioAlbSalida)
        Me.GroupBox5.Controls.Add(Me.chFechaAlbSalida)
        tmpPoint = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Location = tmpPoint
        Me.GroupBox5.Name = "GroupBox5"
        tmpSize = New System.Drawing.Size(835, 465)
        Me.GroupBox5.Size = tmpSize
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Listado de Albaranes de Salida"
        '
        'btnVerAlbSalida
        '
        Me.btnVerAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerAlbSalida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerAlbSalida.ImageIndex = 15
        Me.btnVerAlbSalida.ImageList = Me.Imagenes
        tmpPoint = New System.Drawing.Point(723, 21)
        Me.btnVerAlbSalida.Location = tmpPoint
        Me.btnVerAlbSalida.Name = "btnVerAlbSalida"
        tmpSize = New System.Drawing.Size(99, 21)
        Me.btnVerAlbSalida.Size = tmpSize
        Me.btnVerAlbSalida.TabIndex = 142
        Me.btnVerAlbSalida.TabStop = False
        Me.btnVerAlbSalida.Text = "Ver Albaran"
        Me.btnVerAlbSalida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaAlbSalida
        '
        Me.TablaAlbSalida.BackColor = System.Drawing.SystemColors.Info
        Me.TablaAlbSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaAlbSalida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader42})
        Me.TablaAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaAlbSalida.FullRowSelect = True
        Me.TablaAlbSalida.GridLines = True
        Me.TablaAlbSalida.HideSelection = False
        tmpPoint = New System.Drawing.Point(15, 48)
        Me.TablaAlbSalida.Location = tmpPoint
        Me.TablaAlbSalida.MultiSelect = False
        Me.TablaAlbSalida.Name = "TablaAlbSalida"
        tmpSize = New System.Drawing.Size(807, 381)
        Me.TablaAlbSalida.Size = tmpSize
        Me.TablaAlbSalida.TabIndex = 141
        Me.TablaAlbSalida.UseCompatibleStateImageBehavior = False
        Me.TablaAlbSalida.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Nº Albaran"
        Me.ColumnHeader13.Width = 84
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.DisplayIndex = 2
        Me.ColumnHeader15.Text = "Fecha"
        Me.ColumnHeader15.Width = 70
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.DisplayIndex = 3
        Me.ColumnHeader16.Text = "Cliente"
        Me.ColumnHeader16.Width = 340
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.DisplayIndex = 4
        Me.ColumnHeader17.Text = "Cantidad"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 70
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.DisplayIndex = 5
        Me.ColumnHeader20.Text = "Precio"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 71
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.DisplayIndex = 6
        Me.ColumnHeader21.Text = "Importe"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 69
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.DisplayIndex = 1
        Me.ColumnHeader42.Text = "Nº Manual"
        Me.ColumnHeader42.Width = 80
        '
        'lbImporteAlbSalida
        '
        Me.lbImporteAlbSalida.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteAlbSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(738, 435)
        Me.lbImporteAlbSalida.Location = tmpPoint
        Me.lbImporteAlbSalida.Name = "lbImporteAlbSalida"
        tmpSize = New System.Drawing.Size(84, 21)
        Me.lbImporteAlbSalida.Size = tmpSize
        Me.lbImporteAlbSalida.TabIndex = 140
        Me.lbImporteAlbSalida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(642, 441)
        Me.Label22.Location = tmpPoint
        Me.Label22.Name = "Label22"
        tmpSize = New System.Drawing.Size(92, 12)
        Me.Label22.Size = tmpSize
        Me.Label22.TabIndex = 139
        Me.Label22.Text = "Importe Total:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalAlbSalida
        '
        Me.lbTotalAlbSalida.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalAlbSalida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(552, 435)
        Me.lbTotalAlbSalida.Location = tmpPoint
        Me.lbTotalAlbSalida.Name = "lbTotalAlbSalida"
        tmpSize = New System.Drawing.Size(81, 21)
        Me.lbTotalAlbSalida.Size = tmpSize
        Me.lbTotalAlbSalida.TabIndex = 138
        Me.lbTotalAlbSalida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(453, 441)
        Me.Label32.Location = tmpPoint
        Me.Label32.Name = "Label32"
        tmpSize = New System.Drawing.Size(96, 12)
        Me.Label32.Size = tmpSize
        Me.Label32.TabIndex = 137
        Me.Label32.Text = "Cantidad Total:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(275, 25)
        Me.Label34.Location = tmpPoint
        Me.Label34.Name = "Label34"
        tmpSize = New System.Drawing.Size(48, 12)
        Me.Label34.Size = tmpSize
        Me.Label34.TabIndex = 136
        Me.Label34.Text = "Hasta:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label34.Visible = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(108, 25)
        Me.Label35.Location = tmpPoint
        Me.Label35.Name = "Label35"
        tmpSize = New System.Drawing.Size(60, 12)
        Me.Label35.Size = tmpSize
        Me.Label35.TabIndex = 135
        Me.Label35.Text = "Desde:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label35.Visible = False
        '
        'dtFinAlbSalida
        '
        Me.dtFinAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinAlbSalida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(327, 20)
        Me.dtFinAlbSalida.Location = tmpPoint
        Me.dtFinAlbSalida.Name = "dtFinAlbSalida"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtFinAlbSalida.Size = tmpSize
        Me.dtFinAlbSalida.TabIndex = 134
        Me.dtFinAlbSalida.Visible = False
        '
        'dtInicioAlbSalida
        '
        Me.dtInicioAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioAlbSalida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(170, 20)
        Me.dtInicioAlbSalida.Location = tmpPoint
        Me.dtInicioAlbSalida.Name = "dtInicioAlbSalida"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtInicioAlbSalida.Size = tmpSize
        Me.dtInicioAlbSalida.TabIndex = 133
        Me.dtInicioAlbSalida.Visible = False
        '
        'chFechaAlbSalida
        '
        Me.chFechaAlbSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(15, 25)
        Me.chFechaAlbSalida.Location = tmpPoint
        Me.chFechaAlbSalida.Name = "chFechaAlbSalida"
        tmpSize = New System.Drawing.Size(72, 15)
        Me.chFechaAlbSalida.Size = tmpSize
        Me.chFechaAlbSalida.TabIndex = 132
        Me.chFechaAlbSalida.Text = "Fecha"
        '
        'tpFrasSalida
        '
        Me.tpFrasSalida.Controls.Add(Me.GroupBox6)
        tmpPoint = New System.Drawing.Point(4, 22)
        Me.tpFrasSalida.Location = tmpPoint
        Me.tpFrasSalida.Name = "tpFrasSalida"
        tmpSize = New System.Drawing.Size(1058, 554)
        Me.tpFrasSalida.Size = tmpSize
        Me.tpFrasSalida.TabIndex = 5
        Me.tpFrasSalida.Text = "Fras. Emitidas"
        Me.tpFrasSalida.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnVerFraEmitida)
        Me.GroupBox6.Controls.Add(Me.TablaFraEmitida)
        Me.GroupBox6.Controls.Add(Me.lbImporteFraEmitida)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.lbTotalFraEmitida)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.dtFinFraEmitida)
        Me.GroupBox6.Controls.Add(Me.dtInicioFraEmitida)
        Me.GroupBox6.Controls.Add(Me.chFechaFraEmitida)
        tmpPoint = New System.Drawing.Point(10, 10)
        Me.GroupBox6.Location = tmpPoint
        Me.GroupBox6.Name = "GroupBox6"
        tmpSize = New System.Drawing.Size(835, 465)
        Me.GroupBox6.Size = tmpSize
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Listado de Facturas Emitidas"
        '
        'btnVerFraEmitida
        '
        Me.btnVerFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerFraEmitida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerFraEmitida.ImageIndex = 15
        Me.btnVerFraEmitida.ImageList = Me.Imagenes
        tmpPoint = New System.Drawing.Point(723, 21)
        Me.btnVerFraEmitida.Location = tmpPoint
        Me.btnVerFraEmitida.Name = "btnVerFraEmitida"
        tmpSize = New System.Drawing.Size(99, 21)
        Me.btnVerFraEmitida.Size = tmpSize
        Me.btnVerFraEmitida.TabIndex = 142
        Me.btnVerFraEmitida.TabStop = False
        Me.btnVerFraEmitida.Text = "Ver Factura"
        Me.btnVerFraEmitida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaFraEmitida
        '
        Me.TablaFraEmitida.BackColor = System.Drawing.SystemColors.Info
        Me.TablaFraEmitida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaFraEmitida.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26})
        Me.TablaFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaFraEmitida.FullRowSelect = True
        Me.TablaFraEmitida.GridLines = True
        Me.TablaFraEmitida.HideSelection = False
        tmpPoint = New System.Drawing.Point(15, 48)
        Me.TablaFraEmitida.Location = tmpPoint
        Me.TablaFraEmitida.MultiSelect = False
        Me.TablaFraEmitida.Name = "TablaFraEmitida"
        tmpSize = New System.Drawing.Size(807, 381)
        Me.TablaFraEmitida.Size = tmpSize
        Me.TablaFraEmitida.TabIndex = 141
        Me.TablaFraEmitida.UseCompatibleStateImageBehavior = False
        Me.TablaFraEmitida.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Nº Factura"
        Me.ColumnHeader14.Width = 84
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Fecha"
        Me.ColumnHeader22.Width = 70
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Cliente"
        Me.ColumnHeader23.Width = 420
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Cantidad"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader24.Width = 70
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Precio"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader25.Width = 71
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Importe"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader26.Width = 69
        '
        'lbImporteFraEmitida
        '
        Me.lbImporteFraEmitida.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteFraEmitida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(738, 435)
        Me.lbImporteFraEmitida.Location = tmpPoint
        Me.lbImporteFraEmitida.Name = "lbImporteFraEmitida"
        tmpSize = New System.Drawing.Size(84, 21)
        Me.lbImporteFraEmitida.Size = tmpSize
        Me.lbImporteFraEmitida.TabIndex = 140
        Me.lbImporteFraEmitida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(642, 441)
        Me.Label29.Location = tmpPoint
        Me.Label29.Name = "Label29"
        tmpSize = New System.Drawing.Size(92, 12)
        Me.Label29.Size = tmpSize
        Me.Label29.TabIndex = 139
        Me.Label29.Text = "Importe Total:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFraEmitida
        '
        Me.lbTotalFraEmitida.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFraEmitida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(552, 435)
        Me.lbTotalFraEmitida.Location = tmpPoint
        Me.lbTotalFraEmitida.Name = "lbTotalFraEmitida"
        tmpSize = New System.Drawing.Size(81, 21)
        Me.lbTotalFraEmitida.Size = tmpSize
        Me.lbTotalFraEmitida.TabIndex = 138
        Me.lbTotalFraEmitida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(453, 441)
        Me.Label37.Location = tmpPoint
        Me.Label37.Name = "Label37"
        tmpSize = New System.Drawing.Size(96, 12)
        Me.Label37.Size = tmpSize
        Me.Label37.TabIndex = 137
        Me.Label37.Text = "Cantidad Total:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(275, 25)
        Me.Label38.Location = tmpPoint
        Me.Label38.Name = "Label38"
        tmpSize = New System.Drawing.Size(48, 12)
        Me.Label38.Size = tmpSize
        Me.Label38.TabIndex = 136
        Me.Label38.Text = "Hasta:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(108, 25)
        Me.Label39.Location = tmpPoint
        Me.Label39.Name = "Label39"
        tmpSize = New System.Drawing.Size(60, 12)
        Me.Label39.Size = tmpSize
        Me.Label39.TabIndex = 135
        Me.Label39.Text = "Desde:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Visible = False
        '
        'dtFinFraEmitida
        '
        Me.dtFinFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinFraEmitida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(327, 20)
        Me.dtFinFraEmitida.Location = tmpPoint
        Me.dtFinFraEmitida.Name = "dtFinFraEmitida"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtFinFraEmitida.Size = tmpSize
        Me.dtFinFraEmitida.TabIndex = 134
        Me.dtFinFraEmitida.Visible = False
        '
        'dtInicioFraEmitida
        '
        Me.dtInicioFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioFraEmitida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(170, 20)
        Me.dtInicioFraEmitida.Location = tmpPoint
        Me.dtInicioFraEmitida.Name = "dtInicioFraEmitida"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtInicioFraEmitida.Size = tmpSize
        Me.dtInicioFraEmitida.TabIndex = 133
        Me.dtInicioFraEmitida.Visible = False
        '
        'chFechaFraEmitida
        '
        Me.chFechaFraEmitida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(15, 25)
        Me.chFechaFraEmitida.Location = tmpPoint
        Me.chFechaFraEmitida.Name = "chFechaFraEmitida"
        tmpSize = New System.Drawing.Size(72, 15)
        Me.chFechaFraEmitida.Size = tmpSize
        Me.chFechaFraEmitida.TabIndex = 132
        Me.chFechaFraEmitida.Text = "Fecha"
        '
        'tpPedidos
        '
        Me.tpPedidos.Controls.Add(Me.GroupBox7)
        tmpPoint = New System.Drawing.Point(4, 22)
        Me.tpPedidos.Location = tmpPoint
        Me.tpPedidos.Name = "tpPedidos"
        tmpSize = New System.Drawing.Size(1058, 554)
        Me.tpPedidos.Size = tmpSize
        Me.tpPedidos.TabIndex = 6
        Me.tpPedidos.Text = "Pedidos"
        Me.tpPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnVerPedido)
        Me.GroupBox7.Controls.Add(Me.TablaPedido)
        Me.GroupBox7.Controls.Add(Me.lbImportePedido)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Controls.Add(Me.lbTotalPedido)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.dtFinPedido)
        Me.GroupBox7.Controls.Add(Me.dtInicioPedido)
        Me.GroupBox7.Controls.Add(Me.chFechaPedido)
        tmpPoint = New System.Drawing.Point(10, 10)
        Me.GroupBox7.Location = tmpPoint
        Me.GroupBox7.Name = "GroupBox7"
        tmpSize = New System.Drawing.Size(835, 465)
        Me.GroupBox7.Size = tmpSize
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Listado de Pedidos"
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerPedido.ImageIndex = 15
        Me.btnVerPedido.ImageList = Me.Imagenes
        tmpPoint = New System.Drawing.Point(723, 21)
        Me.btnVerPedido.Location = tmpPoint
        Me.btnVerPedido.Name = "btnVerPedido"
        tmpSize = New System.Drawing.Size(99, 21)
        Me.btnVerPedido.Size = tmpSize
        Me.btnVerPedido.TabIndex = 142
        Me.btnVerPedido.TabStop = False
        Me.btnVerPedido.Text = "Ver Pedido"
        Me.btnVerPedido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TablaPedido
        '
        Me.TablaPedido.BackColor = System.Drawing.SystemColors.Info
        Me.TablaPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaPedido.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32})
        Me.TablaPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaPedido.FullRowSelect = True
        Me.TablaPedido.GridLines = True
        Me.TablaPedido.HideSelection = False
        tmpPoint = New System.Drawing.Point(15, 48)
        Me.TablaPedido.Location = tmpPoint
        Me.TablaPedido.MultiSelect = False
        Me.TablaPedido.Name = "TablaPedido"
        tmpSize = New System.Drawing.Size(807, 381)
        Me.TablaPedido.Size = tmpSize
        Me.TablaPedido.TabIndex = 141
        Me.TablaPedido.UseCompatibleStateImageBehavior = False
        Me.TablaPedido.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Nº Pedido"
        Me.ColumnHeader27.Width = 84
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Fecha"
        Me.ColumnHeader28.Width = 70
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Proveedor"
        Me.ColumnHeader29.Width = 420
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Cantidad"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 70
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Precio"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader31.Width = 71
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Importe"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader32.Width = 69
        '
        'lbImportePedido
        '
        Me.lbImportePedido.BackColor = System.Drawing.SystemColors.Info
        Me.lbImportePedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImportePedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(738, 435)
        Me.lbImportePedido.Location = tmpPoint
        Me.lbImportePedido.Name = "lbImportePedido"
        tmpSize = New System.Drawing.Size(84, 21)
        Me.lbImportePedido.Size = tmpSize
        Me.lbImportePedido.TabIndex = 140
        Me.lbImportePedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(642, 441)
        Me.Label36.Location = tmpPoint
        Me.Label36.Name = "Label36"
        tmpSize = New System.Drawing.Size(92, 12)
        Me.Label36.Size = tmpSize
        Me.Label36.TabIndex = 139
        Me.Label36.Text = "Importe Total:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPedido
        '
        Me.lbTotalPedido.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(552, 435)
        Me.lbTotalPedido.Location = tmpPoint
        Me.lbTotalPedido.Name = "lbTotalPedido"
        tmpSize = New System.Drawing.Size(81, 21)
        Me.lbTotalPedido.Size = tmpSize
        Me.lbTotalPedido.TabIndex = 138
        Me.lbTotalPedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(453, 441)
        Me.Label41.Location = tmpPoint
        Me.Label41.Name = "Label41"
        tmpSize = New System.Drawing.Size(96, 12)
        Me.Label41.Size = tmpSize
        Me.Label41.TabIndex = 137
        Me.Label41.Text = "Cantidad Total:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(275, 25)
        Me.Label42.Location = tmpPoint
        Me.Label42.Name = "Label42"
        tmpSize = New System.Drawing.Size(48, 12)
        Me.Label42.Size = tmpSize
        Me.Label42.TabIndex = 136
        Me.Label42.Text = "Hasta:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Visible = False
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(108, 25)
        Me.Label43.Location = tmpPoint
        Me.Label43.Name = "Label43"
        tmpSize = New System.Drawing.Size(60, 12)
        Me.Label43.Size = tmpSize
        Me.Label43.TabIndex = 135
        Me.Label43.Text = "Desde:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.Visible = False
        '
        'dtFinPedido
        '
        Me.dtFinPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinPedido.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(327, 20)
        Me.dtFinPedido.Location = tmpPoint
        Me.dtFinPedido.Name = "dtFinPedido"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtFinPedido.Size = tmpSize
        Me.dtFinPedido.TabIndex = 134
        Me.dtFinPedido.Visible = False
        '
        'dtInicioPedido
        '
        Me.dtInicioPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioPedido.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        tmpPoint = New System.Drawing.Point(170, 20)
        Me.dtInicioPedido.Location = tmpPoint
        Me.dtInicioPedido.Name = "dtInicioPedido"
        tmpSize = New System.Drawing.Size(93, 21)
        Me.dtInicioPedido.Size = tmpSize
        Me.dtInicioPedido.TabIndex = 133
        Me.dtInicioPedido.Visible = False
        '
        'chFechaPedido
        '
        Me.chFechaPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tmpPoint = New System.Drawing.Point(15, 25)
        Me.chFechaPedido.Location = tmpPoint
        Me.chFechaPedido.Name = "chFechaPedido"
        tmpSize = New System.Drawing.Size(72, 15)
        Me.chFechaPedido.Size = tmpSize
        Me.chFechaPedido.TabIndex = 132
        Me.chFechaPedido.Text = "Fecha"
        '
        'tPresupuestos
        '
        Me.tPresupuestos.Controls.Add(Me.GroupBox9)
        tmpPoint = New System.Drawing.Point(4, 22)
        Me.tPresupuestos.Location = tmpPoint
        Me.tPresupuestos.Name = "tPresupuestos"
        tmpSize = New System.Drawing.Size(1058, 554)
        Me.tPresupuestos.Size = tmpSize
        Me.tPresupuestos.TabIndex = 7
        Me.tPresupuestos.Text = "Presupuestos"
        Me.tPresupuestos.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnVerPresupuesto)
        Me.GroupBox9.Controls.Add(Me.TablaPresupuesto)
        Me.GroupBox9.Controls.Add(Me.lbImportePresupuesto)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.lbTotalPresupuesto)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.Label47)
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.dtFinPresupuesto)
        Me.GroupBox9.Controls.Add(Me.dtInicioPresupuesto)
    End Sub

#End Region

End Class
