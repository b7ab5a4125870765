Partial Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetallePresupuesto))
        Dim DataGridViewCellStyle28 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.lbOrdenPartida.TabIndex = 193
        Me.lbOrdenPartida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(1, 40)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(71, 15)
        Me.Label66.TabIndex = 192
        Me.Label66.Text = "Nº Orden:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(8, 13)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(62, 13)
        Me.Label55.TabIndex = 125
        Me.Label55.Text = "Partidas :"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbPartidas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPartidas.FormattingEnabled = True
        Me.cbPartidas.Location = New System.Drawing.Point(76, 10)
        Me.cbPartidas.Name = "cbPartidas"
        Me.cbPartidas.Size = New System.Drawing.Size(442, 21)
        Me.cbPartidas.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.dgClausulas)
        Me.TabPage5.Controls.Add(Me.ToolStrip2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1002, 367)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Clausulas"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'dgClausulas
        '
        Me.dgClausulas.ColumnHeadersHeight = 21
        Me.dgClausulas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cClausulas})
        Me.dgClausulas.ContextMenuStrip = Me.mClausulas
        Me.dgClausulas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgClausulas.Location = New System.Drawing.Point(0, 25)
        Me.dgClausulas.Name = "dgClausulas"
        Me.dgClausulas.RowTemplate.Height = 18
        Me.dgClausulas.Size = New System.Drawing.Size(1002, 342)
        Me.dgClausulas.TabIndex = 212
        '
        'mClausulas
        '
        Me.mClausulas.Name = "mClausulas"
        Me.mClausulas.Size = New System.Drawing.Size(61, 4)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClausulasPredefinidas})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1002, 25)
        Me.ToolStrip2.TabIndex = 213
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnClausulasPredefinidas
        '
        Me.btnClausulasPredefinidas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnClausulasPredefinidas.Image = CType(resources.GetObject("btnClausulasPredefinidas.Image"), System.Drawing.Image)
        Me.btnClausulasPredefinidas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClausulasPredefinidas.Name = "btnClausulasPredefinidas"
        Me.btnClausulasPredefinidas.Size = New System.Drawing.Size(23, 22)
        Me.btnClausulasPredefinidas.ToolTipText = "Clausulas Predefinidas"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgDocumentos)
        Me.TabPage3.Controls.Add(Me.Panel11)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1002, 367)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Documentación"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgDocumentos
        '
        Me.dgDocumentos.AllowUserToAddRows = False
        Me.dgDocumentos.BackgroundColor = System.Drawing.Color.White
        Me.dgDocumentos.ColumnHeadersHeight = 21
        Me.dgDocumentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cConcepto, Me.cNombre, Me.cIndice})
        Me.dgDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocumentos.Location = New System.Drawing.Point(0, 0)
        Me.dgDocumentos.Name = "dgDocumentos"
        Me.dgDocumentos.RowTemplate.Height = 18
        Me.dgDocumentos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDocumentos.Size = New System.Drawing.Size(947, 367)
        Me.dgDocumentos.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btnAbrir)
        Me.Panel11.Controls.Add(Me.btnGuardarArchivo)
        Me.Panel11.Controls.Add(Me.btnEliminar)
        Me.Panel11.Controls.Add(Me.btnAñadir)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(947, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(55, 367)
        Me.Panel11.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.opNeto)
        Me.GroupBox4.Controls.Add(Me.opPVP)
        Me.GroupBox4.Controls.Add(Me.chValorado)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(724, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(98, 98)
        Me.GroupBox4.TabIndex = 154
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Valoración"
        '
        'opNeto
        '
        Me.opNeto.AutoSize = True
        Me.opNeto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNeto.Location = New System.Drawing.Point(24, 44)
        Me.opNeto.Name = "opNeto"
        Me.opNeto.Size = New System.Drawing.Size(51, 17)
        Me.opNeto.TabIndex = 8
        Me.opNeto.Text = "Neto"
        '
        'opPVP
        '
        Me.opPVP.AutoSize = True
        Me.opPVP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opPVP.Location = New System.Drawing.Point(24, 67)
        Me.opPVP.Name = "opPVP"
        Me.opPVP.Size = New System.Drawing.Size(47, 17)
        Me.opPVP.TabIndex = 7
        Me.opPVP.Text = "PVP"
        '
        'txtFoco
        '
        Me.txtFoco.Location = New System.Drawing.Point(954, 3)
        Me.txtFoco.Name = "txtFoco"
        Me.txtFoco.Size = New System.Drawing.Size(21, 21)
        Me.txtFoco.TabIndex = 156
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.ulos, Me.ToolStripSeparator3, Me.btnDuplicar, Me.btnGenerarWord})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 160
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
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ulos
        '
        Me.ulos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ulos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PortadaToolStripMenuItem, Me.ResumenValoraciónToolStripMenuItem, Me.PartidaPrincipalToolStripMenuItem, Me.PartidasToolStripMenuItem, Me.FichasDeArticToolStripMenuItem, Me.ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem})
        Me.ulos.Image = CType(resources.GetObject("ulos.Image"), System.Drawing.Image)
        Me.ulos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ulos.Name = "ulos"
        Me.ulos.Size = New System.Drawing.Size(29, 22)
        Me.ulos.ToolTipText = "Imprimir (F5)"
        '
        'PortadaToolStripMenuItem
        '
        Me.PortadaToolStripMenuItem.Name = "PortadaToolStripMenuItem"
        Me.PortadaToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.PortadaToolStripMenuItem.Text = "Portada"
        '
        'ResumenValoraciónToolStripMenuItem
        '
        Me.ResumenValoraciónToolStripMenuItem.Name = "ResumenValoraciónToolStripMenuItem"
        Me.ResumenValoraciónToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ResumenValoraciónToolStripMenuItem.Text = "Resumen/Valoración"
        '
        'PartidaPrincipalToolStripMenuItem
        '
        Me.PartidaPrincipalToolStripMenuItem.Name = "PartidaPrincipalToolStripMenuItem"
        Me.PartidaPrincipalToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.PartidaPrincipalToolStripMenuItem.Text = "Partida Principal"
        '
        'PartidasToolStripMenuItem
        '
        Me.PartidasToolStripMenuItem.Name = "PartidasToolStripMenuItem"
        Me.PartidasToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.PartidasToolStripMenuItem.Text = "Partidas"
        '
        'FichasDeArticToolStripMenuItem
        '
        Me.FichasDeArticToolStripMenuItem.Name = "FichasDeArticToolStripMenuItem"
        Me.FichasDeArticToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.FichasDeArticToolStripMenuItem.Text = "Fichas de Articulo"
        '
        'ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem
        '
        Me.ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem.Name = "ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem"
        Me.ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ImprimirTodoDirectamenteALaImpresoraToolStripMenuItem.Text = "Imprimir todo directamente a la impresora"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnDuplicar
        '
        Me.btnDuplicar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicar.Image = CType(resources.GetObject("btnDuplicar.Image"), System.Drawing.Image)
        Me.btnDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicar.Name = "btnDuplicar"
        Me.btnDuplicar.Size = New System.Drawing.Size(23, 22)
        Me.btnDuplicar.Text = "Duplicar Presupuesto"
        '
        'btnGenerarWord
        '
        Me.btnGenerarWord.Image = CType(resources.GetObject("btnGenerarWord.Image"), System.Drawing.Image)
        Me.btnGenerarWord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGenerarWord.Name = "btnGenerarWord"
        Me.btnGenerarWord.Size = New System.Drawing.Size(23, 22)
        Me.btnGenerarWord.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGenerarWord.ToolTipText = "Generar Word"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 98)
        Me.Panel1.TabIndex = 161
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.frEstado)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(822, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(194, 98)
        Me.Panel2.TabIndex = 155
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.opEMail)
        Me.GroupBox6.Controls.Add(Me.opCopia)
        Me.GroupBox6.Controls.Add(Me.opFax)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(0, 44)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(194, 54)
        Me.GroupBox6.TabIndex = 155
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tipo de envío"
        '
        'opEMail
        '
        Me.opEMail.AutoSize = True
        Me.opEMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opEMail.Location = New System.Drawing.Point(117, 33)
        Me.opEMail.Name = "opEMail"
        Me.opEMail.Size = New System.Drawing.Size(59, 17)
        Me.opEMail.TabIndex = 3
        Me.opEMail.Text = "E-Mail"
        '
        'opCopia
        '
        Me.opCopia.AutoSize = True
        Me.opCopia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCopia.Location = New System.Drawing.Point(9, 15)
        Me.opCopia.Name = "opCopia"
        Me.opCopia.Size = New System.Drawing.Size(110, 17)
        Me.opCopia.TabIndex = 1
        Me.opCopia.Text = "Copia Impresa"
        '
        'opFax
        '
        Me.opFax.AutoSize = True
        Me.opFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opFax.Location = New System.Drawing.Point(9, 33)
        Me.opFax.Name = "opFax"
        Me.opFax.Size = New System.Drawing.Size(45, 17)
        Me.opFax.TabIndex = 0
        Me.opFax.Text = "Fax"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.lbTotal)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.lbImporteIVA)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.cbTipoIVA)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.lbBaseImponible)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 630)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1016, 48)
        Me.Panel3.TabIndex = 162
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(867, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 164
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(774, 14)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(87, 21)
        Me.lbTotal.TabIndex = 163
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(654, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 13)
        Me.Label18.TabIndex = 162
        Me.Label18.Text = "Total Presupuesto:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(618, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 15)
        Me.Label12.TabIndex = 161
        Me.Label12.Text = "€"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteIVA
        '
        Me.lbImporteIVA.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteIVA.Location = New System.Drawing.Point(528, 14)
        Me.lbImporteIVA.Name = "lbImporteIVA"
        Me.lbImporteIVA.Size = New System.Drawing.Size(87, 21)
        Me.lbImporteIVA.TabIndex = 160
        Me.lbImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(438, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 15)
        Me.Label15.TabIndex = 159
        Me.Label15.Text = "Importe IVA:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Location = New System.Drawing.Point(312, 14)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(111, 21)
        Me.cbTipoIVA.TabIndex = 154
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(240, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 15)
        Me.Label5.TabIndex = 158
        Me.Label5.Text = "Tipo IVA:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(219, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 15)
        Me.Label10.TabIndex = 157
        Me.Label10.Text = "€"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBaseImponible
        '
        Me.lbBaseImponible.BackColor = System.Drawing.SystemColors.Info
        Me.lbBaseImponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBaseImponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBaseImponible.Location = New System.Drawing.Point(129, 14)
        Me.lbBaseImponible.Name = "lbBaseImponible"
        Me.lbBaseImponible.Size = New System.Drawing.Size(87, 21)
        Me.lbBaseImponible.TabIndex = 156
        Me.lbBaseImponible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 15)
        Me.Label13.TabIndex = 155
        Me.Label13.Text = "Base Imponible:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frOrden
        '
        Me.frOrden.Controls.Add(Me.chImprimirValorados)
        Me.frOrden.Controls.Add(Me.btnQuitarOrden)
        Me.frOrden.Controls.Add(Me.lbNOrden)
        Me.frOrden.Controls.Add(Me.btnBuscarOrden)
        Me.frOrden.Controls.Add(Me.lbAsuntoOrden)
        Me.frOrden.Controls.Add(Me.Label26)
        Me.frOrden.Dock = System.Windows.Forms.DockStyle.Top
        Me.frOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frOrden.Location = New System.Drawing.Point(0, 174)
        Me.frOrden.Name = "frOrden"
        Me.frOrden.Size = New System.Drawing.Size(1016, 43)
        Me.frOrden.TabIndex = 163
        Me.frOrden.TabStop = False
        Me.frOrden.Text = "Orden Asociada"
        '
        'chImprimirValorados
        '
        Me.chImprimirValorados.AutoSize = True
        Me.chImprimirValorados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirValorados.Location = New System.Drawing.Point(777, 19)
        Me.chImprimirValorados.Name = "chImprimirValorados"
        Me.chImprimirValorados.Size = New System.Drawing.Size(198, 17)
        Me.chImprimirValorados.TabIndex = 129
        Me.chImprimirValorados.Text = "Imprimir Albaranes Valorados"
        '
        'lbNOrden
        '
        Me.lbNOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbNOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOrden.Location = New System.Drawing.Point(83, 16)
        Me.lbNOrden.Name = "lbNOrden"
        Me.lbNOrden.Size = New System.Drawing.Size(105, 21)
        Me.lbNOrden.TabIndex = 124
        Me.lbNOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAsuntoOrden
        '
        Me.lbAsuntoOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbAsuntoOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAsuntoOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAsuntoOrden.Location = New System.Drawing.Point(260, 17)
        Me.lbAsuntoOrden.Name = "lbAsuntoOrden"
        Me.lbAsuntoOrden.Size = New System.Drawing.Size(508, 21)
        Me.lbAsuntoOrden.TabIndex = 109
        Me.lbAsuntoOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 15)
        Me.Label26.TabIndex = 83
        Me.Label26.Text = "Nº Orden:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AbrirDoc
        '
        Me.AbrirDoc.FileName = "OpenFileDialog1"
        Me.AbrirDoc.Filter = "Todos los Archivos|*.*|Documentos de Word|*.doc|Documentos de Excel|*.xls|Documen" & _
            "tos de Acrobat Reader|*.pdf|Imagenes JPG|*.jpg"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label31)
        Me.Panel13.Controls.Add(Me.Label32)
        Me.Panel13.Controls.Add(Me.Label33)
        Me.Panel13.Controls.Add(Me.Label34)
        Me.Panel13.Controls.Add(Me.Label35)
        Me.Panel13.Controls.Add(Me.Label36)
        Me.Panel13.Controls.Add(Me.Label37)
        Me.Panel13.Controls.Add(Me.Label38)
        Me.Panel13.Controls.Add(Me.Label39)
        Me.Panel13.Controls.Add(Me.Label40)
        Me.Panel13.Controls.Add(Me.Label41)
        Me.Panel13.Controls.Add(Me.Label42)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel13.Location = New System.Drawing.Point(3, 185)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(996, 39)
        Me.Panel13.TabIndex = 213
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(860, 12)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 15)
        Me.Label31.TabIndex = 205
        Me.Label31.Text = "€"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Info
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(122, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 21)
        Me.Label32.TabIndex = 200
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(644, 12)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 15)
        Me.Label33.TabIndex = 189
        Me.Label33.Text = "Total PVP Material:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Info
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(767, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 21)
        Me.Label34.TabIndex = 190
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(398, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 15)
        Me.Label35.TabIndex = 193
        Me.Label35.Text = "Total Neto Material:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Info
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(521, 9)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(87, 21)
        Me.Label36.TabIndex = 194
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(611, 12)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(18, 15)
        Me.Label37.TabIndex = 195
        Me.Label37.Text = "€"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(59, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 15)
        Me.Label38.TabIndex = 199
        Me.Label38.Text = "Margen:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(212, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 15)
        Me.Label39.TabIndex = 201
        Me.Label39.Text = "€"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(242, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 15)
        Me.Label40.TabIndex = 202
        Me.Label40.Text = "Margen:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(362, 12)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(18, 15)
        Me.Label41.TabIndex = 204
        Me.Label41.Text = "%"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Info
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(305, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 21)
        Me.Label42.TabIndex = 203
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.DataGridView1)
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(3, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(996, 221)
        Me.Panel14.TabIndex = 214
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeight = 21
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.Size = New System.Drawing.Size(941, 147)
        Me.DataGridView1.TabIndex = 211
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Button1)
        Me.Panel15.Controls.Add(Me.Button2)
        Me.Panel15.Controls.Add(Me.Button3)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel15.Location = New System.Drawing.Point(941, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(55, 221)
        Me.Panel15.TabIndex = 0
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.DataGridView2)
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(3, 224)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(996, 163)
        Me.Panel16.TabIndex = 216
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeight = 21
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49})
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowTemplate.Height = 18
        Me.DataGridView2.Size = New System.Drawing.Size(941, 163)
        Me.DataGridView2.TabIndex = 212
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Button4)
        Me.Panel17.Controls.Add(Me.Button5)
        Me.Panel17.Controls.Add(Me.Button6)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel17.Location = New System.Drawing.Point(941, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(55, 163)
        Me.Panel17.TabIndex = 0
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label43)
        Me.Panel18.Controls.Add(Me.Label44)
        Me.Panel18.Controls.Add(Me.Label45)
        Me.Panel18.Controls.Add(Me.Label46)
        Me.Panel18.Controls.Add(Me.Label47)
        Me.Panel18.Controls.Add(Me.Label48)
        Me.Panel18.Controls.Add(Me.Label49)
        Me.Panel18.Controls.Add(Me.Label50)
        Me.Panel18.Controls.Add(Me.Label51)
        Me.Panel18.Controls.Add(Me.Label52)
        Me.Panel18.Controls.Add(Me.Label53)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel18.Location = New System.Drawing.Point(3, 387)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(996, 42)
        Me.Panel18.TabIndex = 215
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Info
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(122, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 21)
        Me.Label43.TabIndex = 206
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(631, 15)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(130, 13)
        Me.Label44.TabIndex = 191
        Me.Label44.Text = "Total  PVP Operarios:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Info
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(767, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(87, 21)
        Me.Label45.TabIndex = 192
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(389, 15)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(129, 15)
        Me.Label46.TabIndex = 196
        Me.Label46.Text = "Total Neto Operarios:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(362, 15)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(18, 15)
        Me.Label47.TabIndex = 210
        Me.Label47.Text = "%"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Info
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(521, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(87, 21)
        Me.Label48.TabIndex = 197
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Info
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(305, 12)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(51, 21)
        Me.Label49.TabIndex = 209
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(611, 15)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(18, 15)
        Me.Label50.TabIndex = 198
        Me.Label50.Text = "€"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(242, 15)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 15)
        Me.Label51.TabIndex = 208
        Me.Label51.Text = "Margen:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(59, 15)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(60, 15)
        Me.Label52.TabIndex = 205
        Me.Label52.Text = "Margen:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(212, 15)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(18, 15)
        Me.Label53.TabIndex = 207
        Me.Label53.Text = "€"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewCellStyle28
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewCellStyle29
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn2.HeaderText = "Abono"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewCellStyle30
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn3.HeaderText = "Largo"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewCellStyle31
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ancho"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewCellStyle32
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn5.HeaderText = "Grueso"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewCellStyle33
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn6.HeaderText = "M2 M3"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewCellStyle34
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn7.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewCellStyle35
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn8.HeaderText = "Concepto"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 400
        '
        'DataGridViewCellStyle36
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn9.HeaderText = "Dto."
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 40
        '
        'DataGridViewCellStyle37
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn10.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewCellStyle38
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn11.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewCellStyle39
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn12.HeaderText = "Dto. N."
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 40
        '
        'DataGridViewCellStyle40
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn13.HeaderText = "Precio Neto"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 70
    End Sub
End Class
