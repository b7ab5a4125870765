<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTotalesPorOrden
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTotalesPorOrden))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.gbCostes = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbTotalCostes = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chCosteMateriales = New System.Windows.Forms.CheckBox()
        Me.chCostesManoObra = New System.Windows.Forms.CheckBox()
        Me.chFacturasRecibidas = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbTotalCostesMateriales = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotalCostesManoObra = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbTotalFacturasRecibidas = New System.Windows.Forms.Label()
        Me.gbIngresos = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbTotalIngresos = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chIngresosMateriales = New System.Windows.Forms.CheckBox()
        Me.chIngresosManoObra = New System.Windows.Forms.CheckBox()
        Me.chFacturasEmitidas = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbIngresosMateriales = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lbIngresosManoObra = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbFacturasEmitidas = New System.Windows.Forms.Label()
        Me.lbOrden = New System.Windows.Forms.Label()
        Me.chIncluirSubordenes = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbPorcBeneficio = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lbBeneficio = New System.Windows.Forms.Label()
        Me.gbPresupuesto = New System.Windows.Forms.GroupBox()
        Me.lbTitulo = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbTotalPresupuesto = New System.Windows.Forms.Label()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.gbCostes.SuspendLayout()
        Me.gbIngresos.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbPresupuesto.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(885, 40)
        Me.Panel1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(885, 36)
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
        'gbCostes
        '
        Me.gbCostes.Controls.Add(Me.Label12)
        Me.gbCostes.Controls.Add(Me.Label9)
        Me.gbCostes.Controls.Add(Me.lbTotalCostes)
        Me.gbCostes.Controls.Add(Me.Label8)
        Me.gbCostes.Controls.Add(Me.chCosteMateriales)
        Me.gbCostes.Controls.Add(Me.chCostesManoObra)
        Me.gbCostes.Controls.Add(Me.chFacturasRecibidas)
        Me.gbCostes.Controls.Add(Me.Label6)
        Me.gbCostes.Controls.Add(Me.Label7)
        Me.gbCostes.Controls.Add(Me.lbTotalCostesMateriales)
        Me.gbCostes.Controls.Add(Me.Label2)
        Me.gbCostes.Controls.Add(Me.Label5)
        Me.gbCostes.Controls.Add(Me.lbTotalCostesManoObra)
        Me.gbCostes.Controls.Add(Me.Label1)
        Me.gbCostes.Controls.Add(Me.Label11)
        Me.gbCostes.Controls.Add(Me.lbTotalFacturasRecibidas)
        Me.gbCostes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbCostes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCostes.Location = New System.Drawing.Point(0, 113)
        Me.gbCostes.Name = "gbCostes"
        Me.gbCostes.Size = New System.Drawing.Size(885, 163)
        Me.gbCostes.TabIndex = 2
        Me.gbCostes.TabStop = False
        Me.gbCostes.Text = "Costes"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(480, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 15)
        Me.Label12.TabIndex = 180
        Me.Label12.Text = "€"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(115, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(233, 15)
        Me.Label9.TabIndex = 185
        Me.Label9.Text = "Total Costes :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCostes
        '
        Me.lbTotalCostes.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCostes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCostes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCostes.Location = New System.Drawing.Point(354, 131)
        Me.lbTotalCostes.Name = "lbTotalCostes"
        Me.lbTotalCostes.Size = New System.Drawing.Size(120, 21)
        Me.lbTotalCostes.TabIndex = 184
        Me.lbTotalCostes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(121, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(421, 15)
        Me.Label8.TabIndex = 183
        Me.Label8.Text = "___________________________________________________________"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chCosteMateriales
        '
        Me.chCosteMateriales.AutoSize = True
        Me.chCosteMateriales.Checked = True
        Me.chCosteMateriales.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chCosteMateriales.Location = New System.Drawing.Point(500, 86)
        Me.chCosteMateriales.Name = "chCosteMateriales"
        Me.chCosteMateriales.Size = New System.Drawing.Size(15, 14)
        Me.chCosteMateriales.TabIndex = 182
        Me.chCosteMateriales.UseVisualStyleBackColor = True
        '
        'chCostesManoObra
        '
        Me.chCostesManoObra.AutoSize = True
        Me.chCostesManoObra.Checked = True
        Me.chCostesManoObra.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chCostesManoObra.Location = New System.Drawing.Point(500, 57)
        Me.chCostesManoObra.Name = "chCostesManoObra"
        Me.chCostesManoObra.Size = New System.Drawing.Size(15, 14)
        Me.chCostesManoObra.TabIndex = 181
        Me.chCostesManoObra.UseVisualStyleBackColor = True
        '
        'chFacturasRecibidas
        '
        Me.chFacturasRecibidas.AutoSize = True
        Me.chFacturasRecibidas.Checked = True
        Me.chFacturasRecibidas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFacturasRecibidas.Location = New System.Drawing.Point(500, 26)
        Me.chFacturasRecibidas.Name = "chFacturasRecibidas"
        Me.chFacturasRecibidas.Size = New System.Drawing.Size(15, 14)
        Me.chFacturasRecibidas.TabIndex = 180
        Me.chFacturasRecibidas.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(480, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 15)
        Me.Label6.TabIndex = 179
        Me.Label6.Text = "€"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(92, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 15)
        Me.Label7.TabIndex = 178
        Me.Label7.Text = "Total Costes Materiales Albaranados :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCostesMateriales
        '
        Me.lbTotalCostesMateriales.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCostesMateriales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCostesMateriales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCostesMateriales.Location = New System.Drawing.Point(354, 83)
        Me.lbTotalCostesMateriales.Name = "lbTotalCostesMateriales"
        Me.lbTotalCostesMateriales.Size = New System.Drawing.Size(120, 21)
        Me.lbTotalCostesMateriales.TabIndex = 177
        Me.lbTotalCostesMateriales.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(480, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 15)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "€"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(158, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 15)
        Me.Label5.TabIndex = 175
        Me.Label5.Text = "Total Costes Mano de Obra :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCostesManoObra
        '
        Me.lbTotalCostesManoObra.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCostesManoObra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCostesManoObra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCostesManoObra.Location = New System.Drawing.Point(354, 53)
        Me.lbTotalCostesManoObra.Name = "lbTotalCostesManoObra"
        Me.lbTotalCostesManoObra.Size = New System.Drawing.Size(120, 21)
        Me.lbTotalCostesManoObra.TabIndex = 174
        Me.lbTotalCostesManoObra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(480, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 15)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "€"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(170, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(178, 15)
        Me.Label11.TabIndex = 172
        Me.Label11.Text = "Total Facturas Recibidas :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFacturasRecibidas
        '
        Me.lbTotalFacturasRecibidas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFacturasRecibidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFacturasRecibidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFacturasRecibidas.Location = New System.Drawing.Point(354, 22)
        Me.lbTotalFacturasRecibidas.Name = "lbTotalFacturasRecibidas"
        Me.lbTotalFacturasRecibidas.Size = New System.Drawing.Size(120, 21)
        Me.lbTotalFacturasRecibidas.TabIndex = 171
        Me.lbTotalFacturasRecibidas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbIngresos
        '
        Me.gbIngresos.Controls.Add(Me.Label13)
        Me.gbIngresos.Controls.Add(Me.Label14)
        Me.gbIngresos.Controls.Add(Me.lbTotalIngresos)
        Me.gbIngresos.Controls.Add(Me.Label16)
        Me.gbIngresos.Controls.Add(Me.chIngresosMateriales)
        Me.gbIngresos.Controls.Add(Me.chIngresosManoObra)
        Me.gbIngresos.Controls.Add(Me.chFacturasEmitidas)
        Me.gbIngresos.Controls.Add(Me.Label17)
        Me.gbIngresos.Controls.Add(Me.Label18)
        Me.gbIngresos.Controls.Add(Me.lbIngresosMateriales)
        Me.gbIngresos.Controls.Add(Me.Label20)
        Me.gbIngresos.Controls.Add(Me.Label21)
        Me.gbIngresos.Controls.Add(Me.lbIngresosManoObra)
        Me.gbIngresos.Controls.Add(Me.Label23)
        Me.gbIngresos.Controls.Add(Me.Label24)
        Me.gbIngresos.Controls.Add(Me.lbFacturasEmitidas)
        Me.gbIngresos.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbIngresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbIngresos.Location = New System.Drawing.Point(0, 276)
        Me.gbIngresos.Name = "gbIngresos"
        Me.gbIngresos.Size = New System.Drawing.Size(885, 166)
        Me.gbIngresos.TabIndex = 3
        Me.gbIngresos.TabStop = False
        Me.gbIngresos.Text = "Ingresos"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(480, 135)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 15)
        Me.Label13.TabIndex = 180
        Me.Label13.Text = "€"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(234, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 18)
        Me.Label14.TabIndex = 185
        Me.Label14.Text = "Total Ingresos :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalIngresos
        '
        Me.lbTotalIngresos.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIngresos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIngresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIngresos.Location = New System.Drawing.Point(354, 132)
        Me.lbTotalIngresos.Name = "lbTotalIngresos"
        Me.lbTotalIngresos.Size = New System.Drawing.Size(120, 21)
        Me.lbTotalIngresos.TabIndex = 184
        Me.lbTotalIngresos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(121, 106)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(421, 15)
        Me.Label16.TabIndex = 183
        Me.Label16.Text = "___________________________________________________________"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chIngresosMateriales
        '
        Me.chIngresosMateriales.AutoSize = True
        Me.chIngresosMateriales.Checked = True
        Me.chIngresosMateriales.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chIngresosMateriales.Location = New System.Drawing.Point(500, 87)
        Me.chIngresosMateriales.Name = "chIngresosMateriales"
        Me.chIngresosMateriales.Size = New System.Drawing.Size(15, 14)
        Me.chIngresosMateriales.TabIndex = 182
        Me.chIngresosMateriales.UseVisualStyleBackColor = True
        '
        'chIngresosManoObra
        '
        Me.chIngresosManoObra.AutoSize = True
        Me.chIngresosManoObra.Checked = True
        Me.chIngresosManoObra.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chIngresosManoObra.Location = New System.Drawing.Point(500, 58)
        Me.chIngresosManoObra.Name = "chIngresosManoObra"
        Me.chIngresosManoObra.Size = New System.Drawing.Size(15, 14)
        Me.chIngresosManoObra.TabIndex = 181
        Me.chIngresosManoObra.UseVisualStyleBackColor = True
        '
        'chFacturasEmitidas
        '
        Me.chFacturasEmitidas.AutoSize = True
        Me.chFacturasEmitidas.Checked = True
        Me.chFacturasEmitidas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFacturasEmitidas.Location = New System.Drawing.Point(500, 27)
        Me.chFacturasEmitidas.Name = "chFacturasEmitidas"
        Me.chFacturasEmitidas.Size = New System.Drawing.Size(15, 14)
        Me.chFacturasEmitidas.TabIndex = 180
        Me.chFacturasEmitidas.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(480, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 15)
        Me.Label17.TabIndex = 179
        Me.Label17.Text = "€"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(95, 84)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(253, 20)
        Me.Label18.TabIndex = 178
        Me.Label18.Text = "Total Ingresos Materiales Albaranados :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbIngresosMateriales
        '
        Me.lbIngresosMateriales.BackColor = System.Drawing.SystemColors.Info
        Me.lbIngresosMateriales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbIngresosMateriales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIngresosMateriales.Location = New System.Drawing.Point(354, 83)
        Me.lbIngresosMateriales.Name = "lbIngresosMateriales"
        Me.lbIngresosMateriales.Size = New System.Drawing.Size(120, 21)
        Me.lbIngresosMateriales.TabIndex = 177
        Me.lbIngresosMateriales.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(480, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 15)
        Me.Label20.TabIndex = 176
        Me.Label20.Text = "€"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(158, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(190, 15)
        Me.Label21.TabIndex = 175
        Me.Label21.Text = "Total Ingresos Mano de Obra :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbIngresosManoObra
        '
        Me.lbIngresosManoObra.BackColor = System.Drawing.SystemColors.Info
        Me.lbIngresosManoObra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbIngresosManoObra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIngresosManoObra.Location = New System.Drawing.Point(354, 53)
        Me.lbIngresosManoObra.Name = "lbIngresosManoObra"
        Me.lbIngresosManoObra.Size = New System.Drawing.Size(120, 21)
        Me.lbIngresosManoObra.TabIndex = 174
        Me.lbIngresosManoObra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(480, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 15)
        Me.Label23.TabIndex = 173
        Me.Label23.Text = "€"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(170, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(178, 15)
        Me.Label24.TabIndex = 172
        Me.Label24.Text = "Total Facturas Emitidas :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFacturasEmitidas
        '
        Me.lbFacturasEmitidas.BackColor = System.Drawing.SystemColors.Info
        Me.lbFacturasEmitidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFacturasEmitidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFacturasEmitidas.Location = New System.Drawing.Point(354, 22)
        Me.lbFacturasEmitidas.Name = "lbFacturasEmitidas"
        Me.lbFacturasEmitidas.Size = New System.Drawing.Size(120, 21)
        Me.lbFacturasEmitidas.TabIndex = 171
        Me.lbFacturasEmitidas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbOrden
        '
        Me.lbOrden.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbOrden.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOrden.Location = New System.Drawing.Point(0, 40)
        Me.lbOrden.Name = "lbOrden"
        Me.lbOrden.Size = New System.Drawing.Size(885, 49)
        Me.lbOrden.TabIndex = 4
        Me.lbOrden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chIncluirSubordenes
        '
        Me.chIncluirSubordenes.AutoSize = True
        Me.chIncluirSubordenes.Dock = System.Windows.Forms.DockStyle.Top
        Me.chIncluirSubordenes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIncluirSubordenes.Location = New System.Drawing.Point(0, 89)
        Me.chIncluirSubordenes.Name = "chIncluirSubordenes"
        Me.chIncluirSubordenes.Size = New System.Drawing.Size(885, 24)
        Me.chIncluirSubordenes.TabIndex = 5
        Me.chIncluirSubordenes.Text = "Incluir Subordenes"
        Me.chIncluirSubordenes.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbPorcBeneficio)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.lbBeneficio)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 442)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(885, 52)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Beneficio"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(545, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 15)
        Me.Label10.TabIndex = 176
        Me.Label10.Text = "%"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPorcBeneficio
        '
        Me.lbPorcBeneficio.BackColor = System.Drawing.SystemColors.Info
        Me.lbPorcBeneficio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPorcBeneficio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPorcBeneficio.Location = New System.Drawing.Point(494, 22)
        Me.lbPorcBeneficio.Name = "lbPorcBeneficio"
        Me.lbPorcBeneficio.Size = New System.Drawing.Size(48, 21)
        Me.lbPorcBeneficio.TabIndex = 174
        Me.lbPorcBeneficio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(480, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 15)
        Me.Label31.TabIndex = 173
        Me.Label31.Text = "€"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(124, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(224, 15)
        Me.Label32.TabIndex = 172
        Me.Label32.Text = "Beneficio (Ingresos - Costes) :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbBeneficio
        '
        Me.lbBeneficio.BackColor = System.Drawing.SystemColors.Info
        Me.lbBeneficio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBeneficio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBeneficio.Location = New System.Drawing.Point(354, 22)
        Me.lbBeneficio.Name = "lbBeneficio"
        Me.lbBeneficio.Size = New System.Drawing.Size(120, 21)
        Me.lbBeneficio.TabIndex = 171
        Me.lbBeneficio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbPresupuesto
        '
        Me.gbPresupuesto.Controls.Add(Me.lbTitulo)
        Me.gbPresupuesto.Controls.Add(Me.Label25)
        Me.gbPresupuesto.Controls.Add(Me.Label15)
        Me.gbPresupuesto.Controls.Add(Me.Label19)
        Me.gbPresupuesto.Controls.Add(Me.lbTotalPresupuesto)
        Me.gbPresupuesto.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPresupuesto.Location = New System.Drawing.Point(0, 494)
        Me.gbPresupuesto.Name = "gbPresupuesto"
        Me.gbPresupuesto.Size = New System.Drawing.Size(885, 106)
        Me.gbPresupuesto.TabIndex = 7
        Me.gbPresupuesto.TabStop = False
        Me.gbPresupuesto.Text = "Presupuesto"
        '
        'lbTitulo
        '
        Me.lbTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitulo.Location = New System.Drawing.Point(209, 22)
        Me.lbTitulo.Name = "lbTitulo"
        Me.lbTitulo.Size = New System.Drawing.Size(641, 55)
        Me.lbTitulo.TabIndex = 177
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(197, 15)
        Me.Label25.TabIndex = 176
        Me.Label25.Text = "Título del Presupuesto/Partida :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(480, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 15)
        Me.Label15.TabIndex = 176
        Me.Label15.Text = "€"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(124, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(224, 15)
        Me.Label19.TabIndex = 175
        Me.Label19.Text = "Total Presupuesto :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPresupuesto
        '
        Me.lbTotalPresupuesto.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPresupuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPresupuesto.Location = New System.Drawing.Point(354, 77)
        Me.lbTotalPresupuesto.Name = "lbTotalPresupuesto"
        Me.lbTotalPresupuesto.Size = New System.Drawing.Size(120, 21)
        Me.lbTotalPresupuesto.TabIndex = 174
        Me.lbTotalPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'frmTotalesPorOrden
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 641)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbPresupuesto)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbIngresos)
        Me.Controls.Add(Me.gbCostes)
        Me.Controls.Add(Me.chIncluirSubordenes)
        Me.Controls.Add(Me.lbOrden)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "frmTotalesPorOrden"
        Me.ShowInTaskbar = False
        Me.Text = "Totales de la Orden"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbCostes.ResumeLayout(False)
        Me.gbCostes.PerformLayout()
        Me.gbIngresos.ResumeLayout(False)
        Me.gbIngresos.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.gbPresupuesto.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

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
    Friend WithEvents gbCostes As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFacturasRecibidas As System.Windows.Forms.Label
    Friend WithEvents chCosteMateriales As System.Windows.Forms.CheckBox
    Friend WithEvents chCostesManoObra As System.Windows.Forms.CheckBox
    Friend WithEvents chFacturasRecibidas As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCostesMateriales As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCostesManoObra As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCostes As System.Windows.Forms.Label
    Friend WithEvents gbIngresos As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbTotalIngresos As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chIngresosMateriales As System.Windows.Forms.CheckBox
    Friend WithEvents chIngresosManoObra As System.Windows.Forms.CheckBox
    Friend WithEvents chFacturasEmitidas As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbIngresosMateriales As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbIngresosManoObra As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbFacturasEmitidas As System.Windows.Forms.Label
    Friend WithEvents lbOrden As System.Windows.Forms.Label
    Friend WithEvents chIncluirSubordenes As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbBeneficio As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbPorcBeneficio As System.Windows.Forms.Label
    Friend WithEvents gbPresupuesto As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPresupuesto As System.Windows.Forms.Label
    Friend WithEvents lbTitulo As System.Windows.Forms.Label
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
End Class
