<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturasPorOrden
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasPorOrden))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tabla2 = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.cBase = New System.Windows.Forms.ColumnHeader
        Me.cTotal = New System.Windows.Forms.ColumnHeader
        Me.pTotales = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbTotalCant = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbTotalImp = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbTotalBase = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbTotalImporte = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.ckSubOrdenes1 = New System.Windows.Forms.CheckBox
        Me.cbFecha1 = New System.Windows.Forms.CheckBox
        Me.gbValorado1 = New System.Windows.Forms.GroupBox
        Me.rbValorado = New System.Windows.Forms.RadioButton
        Me.rbNoValorado = New System.Windows.Forms.RadioButton
        Me.pFecha1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtHasta1 = New System.Windows.Forms.DateTimePicker
        Me.dtDesde1 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbDesglose = New System.Windows.Forms.RadioButton
        Me.rbResumen = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.tabla4 = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.tabla3 = New System.Windows.Forms.ListView
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.cBase2 = New System.Windows.Forms.ColumnHeader
        Me.cTotal2 = New System.Windows.Forms.ColumnHeader
        Me.pTotales2 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbTotalCant2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbTotalImporte2 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbTotalBase2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbTotalImp2 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.ckSubOrdenes2 = New System.Windows.Forms.CheckBox
        Me.ckFecha2 = New System.Windows.Forms.CheckBox
        Me.gbValorado2 = New System.Windows.Forms.GroupBox
        Me.rbValoradoPvp2 = New System.Windows.Forms.RadioButton
        Me.rbNoValorado2 = New System.Windows.Forms.RadioButton
        Me.pFecha = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtHasta2 = New System.Windows.Forms.DateTimePicker
        Me.dtDesde2 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbDesglose2 = New System.Windows.Forms.RadioButton
        Me.rbResumen2 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.btnVer = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pTotales.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.gbValorado1.SuspendLayout()
        Me.pFecha1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pTotales2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.gbValorado2.SuspendLayout()
        Me.pFecha.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(890, 608)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.pTotales)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(882, 582)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "F. Entrada"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tabla2)
        Me.Panel2.Controls.Add(Me.tabla)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 117)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(876, 376)
        Me.Panel2.TabIndex = 5
        '
        'tabla2
        '
        Me.tabla2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.tabla2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabla2.FullRowSelect = True
        Me.tabla2.GridLines = True
        Me.tabla2.Location = New System.Drawing.Point(0, 0)
        Me.tabla2.Name = "tabla2"
        Me.tabla2.Size = New System.Drawing.Size(876, 376)
        Me.tabla2.TabIndex = 2
        Me.tabla2.UseCompatibleStateImageBehavior = False
        Me.tabla2.View = System.Windows.Forms.View.Details
        Me.tabla2.Visible = False
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Fact."
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Ref."
        Me.ColumnHeader10.Width = 67
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Concepto"
        Me.ColumnHeader11.Width = 238
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Cant."
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Precio"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Desc."
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Imp."
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "IVA"
        Me.ColumnHeader5.Width = 100
        '
        'tabla
        '
        Me.tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.cBase, Me.cTotal})
        Me.tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabla.FullRowSelect = True
        Me.tabla.GridLines = True
        Me.tabla.Location = New System.Drawing.Point(0, 0)
        Me.tabla.Name = "tabla"
        Me.tabla.Size = New System.Drawing.Size(876, 376)
        Me.tabla.TabIndex = 0
        Me.tabla.UseCompatibleStateImageBehavior = False
        Me.tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nº Factura"
        Me.ColumnHeader1.Width = 94
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Fecha"
        Me.ColumnHeader2.Width = 69
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Proveedor"
        Me.ColumnHeader3.Width = 313
        '
        'cBase
        '
        Me.cBase.Text = "B. Imp."
        Me.cBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBase.Width = 0
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 0
        '
        'pTotales
        '
        Me.pTotales.Controls.Add(Me.Label10)
        Me.pTotales.Controls.Add(Me.lbTotalCant)
        Me.pTotales.Controls.Add(Me.Label13)
        Me.pTotales.Controls.Add(Me.lbTotalImp)
        Me.pTotales.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pTotales.Location = New System.Drawing.Point(3, 493)
        Me.pTotales.Name = "pTotales"
        Me.pTotales.Size = New System.Drawing.Size(876, 43)
        Me.pTotales.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(294, 16)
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
        Me.lbTotalCant.Location = New System.Drawing.Point(402, 13)
        Me.lbTotalCant.Name = "lbTotalCant"
        Me.lbTotalCant.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCant.TabIndex = 169
        Me.lbTotalCant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(499, 16)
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
        Me.lbTotalImp.Location = New System.Drawing.Point(610, 13)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImp.TabIndex = 167
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.lbTotalBase)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.lbTotalImporte)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 536)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(876, 43)
        Me.Panel3.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(318, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 15)
        Me.Label9.TabIndex = 170
        Me.Label9.Text = "Total Base :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(402, 13)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase.TabIndex = 169
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(499, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 15)
        Me.Label11.TabIndex = 168
        Me.Label11.Text = "Total Importe :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImporte
        '
        Me.lbTotalImporte.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImporte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImporte.Location = New System.Drawing.Point(610, 13)
        Me.lbTotalImporte.Name = "lbTotalImporte"
        Me.lbTotalImporte.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImporte.TabIndex = 167
        Me.lbTotalImporte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnFiltrar)
        Me.Panel4.Controls.Add(Me.ckSubOrdenes1)
        Me.Panel4.Controls.Add(Me.cbFecha1)
        Me.Panel4.Controls.Add(Me.gbValorado1)
        Me.Panel4.Controls.Add(Me.pFecha1)
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(876, 114)
        Me.Panel4.TabIndex = 7
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(648, 74)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 25)
        Me.btnFiltrar.TabIndex = 154
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckSubOrdenes1
        '
        Me.ckSubOrdenes1.AutoSize = True
        Me.ckSubOrdenes1.Location = New System.Drawing.Point(294, 21)
        Me.ckSubOrdenes1.Name = "ckSubOrdenes1"
        Me.ckSubOrdenes1.Size = New System.Drawing.Size(114, 17)
        Me.ckSubOrdenes1.TabIndex = 6
        Me.ckSubOrdenes1.Text = "Incluir Subórdenes"
        Me.ckSubOrdenes1.UseVisualStyleBackColor = True
        '
        'cbFecha1
        '
        Me.cbFecha1.AutoSize = True
        Me.cbFecha1.Location = New System.Drawing.Point(294, 44)
        Me.cbFecha1.Name = "cbFecha1"
        Me.cbFecha1.Size = New System.Drawing.Size(84, 17)
        Me.cbFecha1.TabIndex = 4
        Me.cbFecha1.Text = "Filtrar Fecha"
        Me.cbFecha1.UseVisualStyleBackColor = True
        '
        'gbValorado1
        '
        Me.gbValorado1.Controls.Add(Me.rbValorado)
        Me.gbValorado1.Controls.Add(Me.rbNoValorado)
        Me.gbValorado1.Location = New System.Drawing.Point(145, 7)
        Me.gbValorado1.Name = "gbValorado1"
        Me.gbValorado1.Size = New System.Drawing.Size(131, 98)
        Me.gbValorado1.TabIndex = 3
        Me.gbValorado1.TabStop = False
        Me.gbValorado1.Text = "Valoración"
        '
        'rbValorado
        '
        Me.rbValorado.AutoSize = True
        Me.rbValorado.Location = New System.Drawing.Point(15, 51)
        Me.rbValorado.Name = "rbValorado"
        Me.rbValorado.Size = New System.Drawing.Size(67, 17)
        Me.rbValorado.TabIndex = 1
        Me.rbValorado.Text = "Valorado"
        Me.rbValorado.UseVisualStyleBackColor = True
        '
        'rbNoValorado
        '
        Me.rbNoValorado.AutoSize = True
        Me.rbNoValorado.Location = New System.Drawing.Point(15, 28)
        Me.rbNoValorado.Name = "rbNoValorado"
        Me.rbNoValorado.Size = New System.Drawing.Size(84, 17)
        Me.rbNoValorado.TabIndex = 0
        Me.rbNoValorado.Text = "No Valorado"
        Me.rbNoValorado.UseVisualStyleBackColor = True
        '
        'pFecha1
        '
        Me.pFecha1.Controls.Add(Me.Label2)
        Me.pFecha1.Controls.Add(Me.Label1)
        Me.pFecha1.Controls.Add(Me.dtHasta1)
        Me.pFecha1.Controls.Add(Me.dtDesde1)
        Me.pFecha1.Location = New System.Drawing.Point(290, 61)
        Me.pFecha1.Name = "pFecha1"
        Me.pFecha1.Size = New System.Drawing.Size(298, 38)
        Me.pFecha1.TabIndex = 1
        Me.pFecha1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Desde"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(146, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "hasta"
        '
        'dtHasta1
        '
        Me.dtHasta1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta1.Location = New System.Drawing.Point(182, 10)
        Me.dtHasta1.Name = "dtHasta1"
        Me.dtHasta1.Size = New System.Drawing.Size(89, 20)
        Me.dtHasta1.TabIndex = 1
        '
        'dtDesde1
        '
        Me.dtDesde1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde1.Location = New System.Drawing.Point(51, 10)
        Me.dtDesde1.Name = "dtDesde1"
        Me.dtDesde1.Size = New System.Drawing.Size(89, 20)
        Me.dtDesde1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbDesglose)
        Me.GroupBox1.Controls.Add(Me.rbResumen)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(126, 98)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo Listado"
        '
        'rbDesglose
        '
        Me.rbDesglose.AutoSize = True
        Me.rbDesglose.Location = New System.Drawing.Point(14, 51)
        Me.rbDesglose.Name = "rbDesglose"
        Me.rbDesglose.Size = New System.Drawing.Size(69, 17)
        Me.rbDesglose.TabIndex = 2
        Me.rbDesglose.Text = "Desglose"
        Me.rbDesglose.UseVisualStyleBackColor = True
        '
        'rbResumen
        '
        Me.rbResumen.AutoSize = True
        Me.rbResumen.Location = New System.Drawing.Point(14, 28)
        Me.rbResumen.Name = "rbResumen"
        Me.rbResumen.Size = New System.Drawing.Size(70, 17)
        Me.rbResumen.TabIndex = 1
        Me.rbResumen.Text = "Resumen"
        Me.rbResumen.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Controls.Add(Me.pTotales2)
        Me.TabPage4.Controls.Add(Me.Panel6)
        Me.TabPage4.Controls.Add(Me.Panel7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(882, 582)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "F. Emitidas"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.tabla4)
        Me.Panel5.Controls.Add(Me.tabla3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 117)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(876, 357)
        Me.Panel5.TabIndex = 5
        '
        'tabla4
        '
        Me.tabla4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.tabla4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabla4.FullRowSelect = True
        Me.tabla4.GridLines = True
        Me.tabla4.Location = New System.Drawing.Point(0, 0)
        Me.tabla4.Name = "tabla4"
        Me.tabla4.Size = New System.Drawing.Size(876, 357)
        Me.tabla4.TabIndex = 2
        Me.tabla4.UseCompatibleStateImageBehavior = False
        Me.tabla4.View = System.Windows.Forms.View.Details
        Me.tabla4.Visible = False
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Fact."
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
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Precio"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Desc."
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Imp."
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 80
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "IVA"
        Me.ColumnHeader20.Width = 100
        '
        'tabla3
        '
        Me.tabla3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.cBase2, Me.cTotal2})
        Me.tabla3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabla3.FullRowSelect = True
        Me.tabla3.GridLines = True
        Me.tabla3.Location = New System.Drawing.Point(0, 0)
        Me.tabla3.Name = "tabla3"
        Me.tabla3.Size = New System.Drawing.Size(876, 357)
        Me.tabla3.TabIndex = 0
        Me.tabla3.UseCompatibleStateImageBehavior = False
        Me.tabla3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Nº Fact."
        Me.ColumnHeader22.Width = 94
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Fecha"
        Me.ColumnHeader23.Width = 69
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Proveedor"
        Me.ColumnHeader24.Width = 313
        '
        'cBase2
        '
        Me.cBase2.Text = "B. Imp."
        Me.cBase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBase2.Width = 0
        '
        'cTotal2
        '
        Me.cTotal2.Text = "Total"
        Me.cTotal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal2.Width = 0
        '
        'pTotales2
        '
        Me.pTotales2.Controls.Add(Me.Label12)
        Me.pTotales2.Controls.Add(Me.lbTotalCant2)
        Me.pTotales2.Controls.Add(Me.Label16)
        Me.pTotales2.Controls.Add(Me.lbTotalImporte2)
        Me.pTotales2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pTotales2.Location = New System.Drawing.Point(3, 474)
        Me.pTotales2.Name = "pTotales2"
        Me.pTotales2.Size = New System.Drawing.Size(876, 43)
        Me.pTotales2.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(294, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 15)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "Total Cantidad :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant2
        '
        Me.lbTotalCant2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCant2.Location = New System.Drawing.Point(402, 13)
        Me.lbTotalCant2.Name = "lbTotalCant2"
        Me.lbTotalCant2.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCant2.TabIndex = 169
        Me.lbTotalCant2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(499, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 15)
        Me.Label16.TabIndex = 168
        Me.Label16.Text = "Total Importe :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImporte2
        '
        Me.lbTotalImporte2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImporte2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImporte2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImporte2.Location = New System.Drawing.Point(610, 13)
        Me.lbTotalImporte2.Name = "lbTotalImporte2"
        Me.lbTotalImporte2.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImporte2.TabIndex = 167
        Me.lbTotalImporte2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.lbTotalBase2)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.lbTotalImp2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 517)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(876, 62)
        Me.Panel6.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(343, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 15)
        Me.Label7.TabIndex = 166
        Me.Label7.Text = "Total Base :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase2
        '
        Me.lbTotalBase2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase2.Location = New System.Drawing.Point(427, 20)
        Me.lbTotalBase2.Name = "lbTotalBase2"
        Me.lbTotalBase2.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase2.TabIndex = 165
        Me.lbTotalBase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(524, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 15)
        Me.Label8.TabIndex = 164
        Me.Label8.Text = "Total Importe :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImp2
        '
        Me.lbTotalImp2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImp2.Location = New System.Drawing.Point(635, 20)
        Me.lbTotalImp2.Name = "lbTotalImp2"
        Me.lbTotalImp2.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImp2.TabIndex = 163
        Me.lbTotalImp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button1)
        Me.Panel7.Controls.Add(Me.ckSubOrdenes2)
        Me.Panel7.Controls.Add(Me.ckFecha2)
        Me.Panel7.Controls.Add(Me.gbValorado2)
        Me.Panel7.Controls.Add(Me.pFecha)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(876, 114)
        Me.Panel7.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(662, 74)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 25)
        Me.Button1.TabIndex = 155
        Me.Button1.TabStop = False
        Me.Button1.Text = "Filtrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckSubOrdenes2
        '
        Me.ckSubOrdenes2.AutoSize = True
        Me.ckSubOrdenes2.Location = New System.Drawing.Point(294, 21)
        Me.ckSubOrdenes2.Name = "ckSubOrdenes2"
        Me.ckSubOrdenes2.Size = New System.Drawing.Size(114, 17)
        Me.ckSubOrdenes2.TabIndex = 6
        Me.ckSubOrdenes2.Text = "Incluir Subórdenes"
        Me.ckSubOrdenes2.UseVisualStyleBackColor = True
        '
        'ckFecha2
        '
        Me.ckFecha2.AutoSize = True
        Me.ckFecha2.Location = New System.Drawing.Point(294, 44)
        Me.ckFecha2.Name = "ckFecha2"
        Me.ckFecha2.Size = New System.Drawing.Size(84, 17)
        Me.ckFecha2.TabIndex = 4
        Me.ckFecha2.Text = "Filtrar Fecha"
        Me.ckFecha2.UseVisualStyleBackColor = True
        '
        'gbValorado2
        '
        Me.gbValorado2.Controls.Add(Me.rbValoradoPvp2)
        Me.gbValorado2.Controls.Add(Me.rbNoValorado2)
        Me.gbValorado2.Location = New System.Drawing.Point(145, 7)
        Me.gbValorado2.Name = "gbValorado2"
        Me.gbValorado2.Size = New System.Drawing.Size(131, 98)
        Me.gbValorado2.TabIndex = 3
        Me.gbValorado2.TabStop = False
        Me.gbValorado2.Text = "Valoración"
        '
        'rbValoradoPvp2
        '
        Me.rbValoradoPvp2.AutoSize = True
        Me.rbValoradoPvp2.Location = New System.Drawing.Point(15, 51)
        Me.rbValoradoPvp2.Name = "rbValoradoPvp2"
        Me.rbValoradoPvp2.Size = New System.Drawing.Size(67, 17)
        Me.rbValoradoPvp2.TabIndex = 1
        Me.rbValoradoPvp2.Text = "Valorado"
        Me.rbValoradoPvp2.UseVisualStyleBackColor = True
        '
        'rbNoValorado2
        '
        Me.rbNoValorado2.AutoSize = True
        Me.rbNoValorado2.Location = New System.Drawing.Point(15, 28)
        Me.rbNoValorado2.Name = "rbNoValorado2"
        Me.rbNoValorado2.Size = New System.Drawing.Size(84, 17)
        Me.rbNoValorado2.TabIndex = 0
        Me.rbNoValorado2.Text = "No Valorado"
        Me.rbNoValorado2.UseVisualStyleBackColor = True
        '
        'pFecha
        '
        Me.pFecha.Controls.Add(Me.Label5)
        Me.pFecha.Controls.Add(Me.Label6)
        Me.pFecha.Controls.Add(Me.dtHasta2)
        Me.pFecha.Controls.Add(Me.dtDesde2)
        Me.pFecha.Location = New System.Drawing.Point(290, 61)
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbDesglose2)
        Me.GroupBox3.Controls.Add(Me.rbResumen2)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(126, 98)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tipo Listado"
        '
        'rbDesglose2
        '
        Me.rbDesglose2.AutoSize = True
        Me.rbDesglose2.Location = New System.Drawing.Point(14, 51)
        Me.rbDesglose2.Name = "rbDesglose2"
        Me.rbDesglose2.Size = New System.Drawing.Size(69, 17)
        Me.rbDesglose2.TabIndex = 2
        Me.rbDesglose2.Text = "Desglose"
        Me.rbDesglose2.UseVisualStyleBackColor = True
        '
        'rbResumen2
        '
        Me.rbResumen2.AutoSize = True
        Me.rbResumen2.Location = New System.Drawing.Point(14, 28)
        Me.rbResumen2.Name = "rbResumen2"
        Me.rbResumen2.Size = New System.Drawing.Size(70, 17)
        Me.rbResumen2.TabIndex = 1
        Me.rbResumen2.Text = "Resumen"
        Me.rbResumen2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(890, 40)
        Me.Panel1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.btnVer, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(890, 36)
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
        Me.btnVer.Size = New System.Drawing.Size(62, 33)
        Me.btnVer.Tag = ""
        Me.btnVer.Text = "Ver Fact."
        Me.btnVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnVer.ToolTipText = "Ver (F3)"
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
        'frmFacturasPorOrden
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 648)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "frmFacturasPorOrden"
        Me.ShowInTaskbar = False
        Me.Text = "Facturas de la Orden"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pTotales.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.gbValorado1.ResumeLayout(False)
        Me.gbValorado1.PerformLayout()
        Me.pFecha1.ResumeLayout(False)
        Me.pFecha1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.pTotales2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.gbValorado2.ResumeLayout(False)
        Me.gbValorado2.PerformLayout()
        Me.pFecha.ResumeLayout(False)
        Me.pFecha.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents gbValorado1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pFecha1 As System.Windows.Forms.Panel
    Friend WithEvents tabla As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbFecha1 As System.Windows.Forms.CheckBox
    Friend WithEvents rbValorado As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoValorado As System.Windows.Forms.RadioButton
    Friend WithEvents rbDesglose As System.Windows.Forms.RadioButton
    Friend WithEvents rbResumen As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtHasta1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtDesde1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBase As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabla2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents tabla4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabla3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBase2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ckFecha2 As System.Windows.Forms.CheckBox
    Friend WithEvents gbValorado2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbValoradoPvp2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoValorado2 As System.Windows.Forms.RadioButton
    Friend WithEvents pFecha As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtHasta2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtDesde2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDesglose2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbResumen2 As System.Windows.Forms.RadioButton
    Public WithEvents ckSubOrdenes1 As System.Windows.Forms.CheckBox
    Public WithEvents ckSubOrdenes2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImp2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImporte As System.Windows.Forms.Label
    Friend WithEvents pTotales As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImp As System.Windows.Forms.Label
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pTotales2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImporte2 As System.Windows.Forms.Label
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
End Class
