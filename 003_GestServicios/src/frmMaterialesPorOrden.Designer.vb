<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaterialesPorOrden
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaterialesPorOrden))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.btnVer = New System.Windows.Forms.ToolStripButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.cPrecio = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.pTotales = New System.Windows.Forms.Panel
        Me.lbTotalImpNeto = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbTotalCant = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbTotalImp = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.ckSubOrdenes2 = New System.Windows.Forms.CheckBox
        Me.ckFecha2 = New System.Windows.Forms.CheckBox
        Me.gbValorado2 = New System.Windows.Forms.GroupBox
        Me.rbValorado = New System.Windows.Forms.RadioButton
        Me.pValorado = New System.Windows.Forms.Panel
        Me.rbValoradoNeto = New System.Windows.Forms.RadioButton
        Me.rbValoradoPVP = New System.Windows.Forms.RadioButton
        Me.rbNoValorado = New System.Windows.Forms.RadioButton
        Me.pFecha = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtHasta2 = New System.Windows.Forms.DateTimePicker
        Me.dtDesde2 = New System.Windows.Forms.DateTimePicker
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pTotales.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.gbValorado2.SuspendLayout()
        Me.pValorado.SuspendLayout()
        Me.pFecha.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(918, 40)
        Me.Panel1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.btnVer, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(918, 36)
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
        'btnVer
        '
        Me.btnVer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVer.Image = CType(resources.GetObject("btnVer.Image"), System.Drawing.Image)
        Me.btnVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(57, 33)
        Me.btnVer.Tag = ""
        Me.btnVer.Text = "Ver Alb."
        Me.btnVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnVer.ToolTipText = "Ver (F3)"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(15, 74)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "RadioButton3"
        Me.RadioButton6.UseVisualStyleBackColor = True
        Me.RadioButton6.Visible = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(15, 51)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Valorado"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(15, 28)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "No Valorado"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(14, 51)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(69, 17)
        Me.RadioButton9.TabIndex = 2
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Desglose"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(14, 28)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton10.TabIndex = 1
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Resumen"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Desde"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "hasta"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Location = New System.Drawing.Point(212, 9)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(130, 20)
        Me.DateTimePicker3.TabIndex = 1
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Location = New System.Drawing.Point(43, 9)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(130, 20)
        Me.DateTimePicker4.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(918, 613)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Controls.Add(Me.pTotales)
        Me.TabPage4.Controls.Add(Me.Panel7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(910, 587)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Alb. Salida"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.tabla)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 111)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(904, 436)
        Me.Panel5.TabIndex = 5
        '
        'tabla
        '
        Me.tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader15, Me.ColumnHeader16, Me.cPrecio, Me.ColumnHeader21, Me.ColumnHeader18, Me.ColumnHeader1, Me.ColumnHeader19, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabla.FullRowSelect = True
        Me.tabla.GridLines = True
        Me.tabla.Location = New System.Drawing.Point(0, 0)
        Me.tabla.Name = "tabla"
        Me.tabla.Size = New System.Drawing.Size(904, 436)
        Me.tabla.TabIndex = 2
        Me.tabla.UseCompatibleStateImageBehavior = False
        Me.tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Albarán"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Ref."
        Me.ColumnHeader8.Width = 67
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Concepto"
        Me.ColumnHeader15.Width = 238
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Cant."
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cPrecio
        '
        Me.cPrecio.Text = "Precio"
        Me.cPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPrecio.Width = 80
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Neto"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Desc."
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Dto. N."
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Imp."
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Imp. Neto"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Factura"
        Me.ColumnHeader3.Width = 85
        '
        'pTotales
        '
        Me.pTotales.Controls.Add(Me.lbTotalImpNeto)
        Me.pTotales.Controls.Add(Me.Label10)
        Me.pTotales.Controls.Add(Me.lbTotalCant)
        Me.pTotales.Controls.Add(Me.Label13)
        Me.pTotales.Controls.Add(Me.lbTotalImp)
        Me.pTotales.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pTotales.Location = New System.Drawing.Point(3, 547)
        Me.pTotales.Name = "pTotales"
        Me.pTotales.Size = New System.Drawing.Size(904, 37)
        Me.pTotales.TabIndex = 9
        '
        'lbTotalImpNeto
        '
        Me.lbTotalImpNeto.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImpNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImpNeto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImpNeto.Location = New System.Drawing.Point(548, 7)
        Me.lbTotalImpNeto.Name = "lbTotalImpNeto"
        Me.lbTotalImpNeto.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImpNeto.TabIndex = 171
        Me.lbTotalImpNeto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(220, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 15)
        Me.Label10.TabIndex = 170
        Me.Label10.Text = "Total Cantidad :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant
        '
        Me.lbTotalCant.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCant.Location = New System.Drawing.Point(328, 7)
        Me.lbTotalCant.Name = "lbTotalCant"
        Me.lbTotalCant.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCant.TabIndex = 169
        Me.lbTotalCant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(437, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 15)
        Me.Label13.TabIndex = 168
        Me.Label13.Text = "Total Importe :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImp
        '
        Me.lbTotalImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImp.Location = New System.Drawing.Point(548, 7)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImp.TabIndex = 167
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnFiltrar)
        Me.Panel7.Controls.Add(Me.ckSubOrdenes2)
        Me.Panel7.Controls.Add(Me.ckFecha2)
        Me.Panel7.Controls.Add(Me.gbValorado2)
        Me.Panel7.Controls.Add(Me.pFecha)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(904, 108)
        Me.Panel7.TabIndex = 7
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(566, 78)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 25)
        Me.btnFiltrar.TabIndex = 153
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckSubOrdenes2
        '
        Me.ckSubOrdenes2.AutoSize = True
        Me.ckSubOrdenes2.Location = New System.Drawing.Point(184, 25)
        Me.ckSubOrdenes2.Name = "ckSubOrdenes2"
        Me.ckSubOrdenes2.Size = New System.Drawing.Size(114, 17)
        Me.ckSubOrdenes2.TabIndex = 6
        Me.ckSubOrdenes2.Text = "Incluir Subórdenes"
        Me.ckSubOrdenes2.UseVisualStyleBackColor = True
        '
        'ckFecha2
        '
        Me.ckFecha2.AutoSize = True
        Me.ckFecha2.Location = New System.Drawing.Point(184, 46)
        Me.ckFecha2.Name = "ckFecha2"
        Me.ckFecha2.Size = New System.Drawing.Size(84, 17)
        Me.ckFecha2.TabIndex = 4
        Me.ckFecha2.Text = "Filtrar Fecha"
        Me.ckFecha2.UseVisualStyleBackColor = True
        '
        'gbValorado2
        '
        Me.gbValorado2.Controls.Add(Me.rbValorado)
        Me.gbValorado2.Controls.Add(Me.pValorado)
        Me.gbValorado2.Controls.Add(Me.rbNoValorado)
        Me.gbValorado2.Location = New System.Drawing.Point(1, 7)
        Me.gbValorado2.Name = "gbValorado2"
        Me.gbValorado2.Size = New System.Drawing.Size(177, 98)
        Me.gbValorado2.TabIndex = 3
        Me.gbValorado2.TabStop = False
        Me.gbValorado2.Text = "Valoración"
        '
        'rbValorado
        '
        Me.rbValorado.AutoSize = True
        Me.rbValorado.Location = New System.Drawing.Point(6, 39)
        Me.rbValorado.Name = "rbValorado"
        Me.rbValorado.Size = New System.Drawing.Size(67, 17)
        Me.rbValorado.TabIndex = 2
        Me.rbValorado.Text = "Valorado"
        Me.rbValorado.UseVisualStyleBackColor = True
        '
        'pValorado
        '
        Me.pValorado.Controls.Add(Me.rbValoradoNeto)
        Me.pValorado.Controls.Add(Me.rbValoradoPVP)
        Me.pValorado.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pValorado.Enabled = False
        Me.pValorado.Location = New System.Drawing.Point(3, 51)
        Me.pValorado.Name = "pValorado"
        Me.pValorado.Size = New System.Drawing.Size(171, 44)
        Me.pValorado.TabIndex = 1
        '
        'rbValoradoNeto
        '
        Me.rbValoradoNeto.AutoSize = True
        Me.rbValoradoNeto.Location = New System.Drawing.Point(17, 24)
        Me.rbValoradoNeto.Name = "rbValoradoNeto"
        Me.rbValoradoNeto.Size = New System.Drawing.Size(93, 17)
        Me.rbValoradoNeto.TabIndex = 2
        Me.rbValoradoNeto.Text = "Valorado Neto"
        Me.rbValoradoNeto.UseVisualStyleBackColor = True
        '
        'rbValoradoPVP
        '
        Me.rbValoradoPVP.AutoSize = True
        Me.rbValoradoPVP.Location = New System.Drawing.Point(17, 6)
        Me.rbValoradoPVP.Name = "rbValoradoPVP"
        Me.rbValoradoPVP.Size = New System.Drawing.Size(91, 17)
        Me.rbValoradoPVP.TabIndex = 1
        Me.rbValoradoPVP.Text = "Valorado PVP"
        Me.rbValoradoPVP.UseVisualStyleBackColor = True
        '
        'rbNoValorado
        '
        Me.rbNoValorado.AutoSize = True
        Me.rbNoValorado.Checked = True
        Me.rbNoValorado.Location = New System.Drawing.Point(6, 19)
        Me.rbNoValorado.Name = "rbNoValorado"
        Me.rbNoValorado.Size = New System.Drawing.Size(84, 17)
        Me.rbNoValorado.TabIndex = 0
        Me.rbNoValorado.TabStop = True
        Me.rbNoValorado.Text = "No Valorado"
        Me.rbNoValorado.UseVisualStyleBackColor = True
        '
        'pFecha
        '
        Me.pFecha.Controls.Add(Me.Label5)
        Me.pFecha.Controls.Add(Me.Label6)
        Me.pFecha.Controls.Add(Me.dtHasta2)
        Me.pFecha.Controls.Add(Me.dtDesde2)
        Me.pFecha.Location = New System.Drawing.Point(180, 65)
        Me.pFecha.Name = "pFecha"
        Me.pFecha.Size = New System.Drawing.Size(298, 38)
        Me.pFecha.TabIndex = 1
        Me.pFecha.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Desde"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(146, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "hasta"
        '
        'dtHasta2
        '
        Me.dtHasta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta2.Location = New System.Drawing.Point(182, 10)
        Me.dtHasta2.Name = "dtHasta2"
        Me.dtHasta2.Size = New System.Drawing.Size(89, 20)
        Me.dtHasta2.TabIndex = 1
        '
        'dtDesde2
        '
        Me.dtDesde2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde2.Location = New System.Drawing.Point(51, 10)
        Me.dtDesde2.Name = "dtDesde2"
        Me.dtDesde2.Size = New System.Drawing.Size(89, 20)
        Me.dtDesde2.TabIndex = 0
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
        'frmMaterialesPorOrden
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "frmMaterialesPorOrden"
        Me.ShowInTaskbar = False
        Me.Text = "Materiales de la Orden"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.pTotales.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.gbValorado2.ResumeLayout(False)
        Me.gbValorado2.PerformLayout()
        Me.pValorado.ResumeLayout(False)
        Me.pValorado.PerformLayout()
        Me.pFecha.ResumeLayout(False)
        Me.pFecha.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pTotales As System.Windows.Forms.Panel
    Friend WithEvents lbTotalImpNeto As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImp As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Public WithEvents ckSubOrdenes2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckFecha2 As System.Windows.Forms.CheckBox
    Friend WithEvents gbValorado2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbValorado As System.Windows.Forms.RadioButton
    Friend WithEvents pValorado As System.Windows.Forms.Panel
    Friend WithEvents rbValoradoNeto As System.Windows.Forms.RadioButton
    Friend WithEvents rbValoradoPVP As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoValorado As System.Windows.Forms.RadioButton
    Friend WithEvents pFecha As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtHasta2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtDesde2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
End Class
