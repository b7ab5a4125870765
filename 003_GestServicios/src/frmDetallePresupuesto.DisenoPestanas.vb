Imports GestServicios.clGlobal
Imports GestServicios.clFuncionesComunes
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports TextBoxConFormatoVB
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports GarreTo

Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetallePresupuesto))
        '
        'btnCancelarDatos
        '
        Me.btnCancelarDatos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnCancelarDatos, "Modificar Partida")
        '
        'btnQuitarOrden
        '
        Me.btnQuitarOrden.Image = CType(resources.GetObject("btnQuitarOrden.Image"), System.Drawing.Image)
        Me.btnQuitarOrden.Location = New System.Drawing.Point(227, 17)
        Me.btnQuitarOrden.Name = "btnQuitarOrden"
        Me.btnQuitarOrden.Size = New System.Drawing.Size(27, 21)
        Me.btnQuitarOrden.TabIndex = 128
        Me.btnQuitarOrden.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnQuitarOrden, "Buscar Comercial")
        '
        'frEstado
        '
        Me.frEstado.Controls.Add(Me.btnEstado)
        Me.frEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frEstado.Enabled = False
        Me.frEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEstado.Location = New System.Drawing.Point(0, 0)
        Me.frEstado.Name = "frEstado"
        Me.frEstado.Size = New System.Drawing.Size(194, 44)
        Me.frEstado.TabIndex = 145
        Me.frEstado.TabStop = False
        Me.frEstado.Text = "Estado"
        '
        'btnEstado
        '
        Me.btnEstado.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.btnEstado.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstado.Location = New System.Drawing.Point(10, 11)
        Me.btnEstado.Name = "btnEstado"
        Me.btnEstado.Size = New System.Drawing.Size(180, 30)
        Me.btnEstado.TabIndex = 0
        Me.btnEstado.Text = "PENDIENTE"
        Me.btnEstado.UseVisualStyleBackColor = False
        '
        'ppdImpresion
        '
        Me.ppdImpresion.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.ClientSize = New System.Drawing.Size(400, 300)
        Me.ppdImpresion.Enabled = True
        Me.ppdImpresion.Icon = CType(resources.GetObject("ppdImpresion.Icon"), System.Drawing.Icon)
        Me.ppdImpresion.Name = "ppdImpresion"
        Me.ppdImpresion.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 217)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1016, 413)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1010, 393)
        Me.Panel4.TabIndex = 176
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1010, 393)
        Me.TabControl1.TabIndex = 176
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gbResumen)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1002, 367)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Resumen Presupuesto"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gbResumen
        '
        Me.gbResumen.Controls.Add(Me.Label59)
        Me.gbResumen.Controls.Add(Me.txtFormaPago)
        Me.gbResumen.Controls.Add(Me.txtDescripcion)
        Me.gbResumen.Controls.Add(Me.TablaResumen)
        Me.gbResumen.Controls.Add(Me.Label4)
        Me.gbResumen.Controls.Add(Me.txtObservaciones)
        Me.gbResumen.Controls.Add(Me.Label29)
        Me.gbResumen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbResumen.Location = New System.Drawing.Point(0, 0)
        Me.gbResumen.Name = "gbResumen"
        Me.gbResumen.Size = New System.Drawing.Size(1002, 367)
        Me.gbResumen.TabIndex = 134
        Me.gbResumen.TabStop = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(21, 276)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(102, 13)
        Me.Label59.TabIndex = 136
        Me.Label59.Text = "Forma de Pago :"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFormaPago
        '
        Me.txtFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormaPago.Location = New System.Drawing.Point(24, 292)
        Me.txtFormaPago.MaxLength = 200
        Me.txtFormaPago.Multiline = True
        Me.txtFormaPago.Name = "txtFormaPago"
        Me.txtFormaPago.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFormaPago.Size = New System.Drawing.Size(804, 36)
        Me.txtFormaPago.TabIndex = 135
        '
        'txtDescripcion
        '
        Me.txtDescripcion.AcceptsTab = True
        Me.txtDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescripcion.EnableAutoDragDrop = True
        Me.txtDescripcion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(24, 28)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtDescripcion.Size = New System.Drawing.Size(804, 92)
        Me.txtDescripcion.TabIndex = 134
        Me.txtDescripcion.Text = ""
        '
        'TablaResumen
        '
        Me.TablaResumen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.TablaResumen.GridLines = True
        Me.TablaResumen.Location = New System.Drawing.Point(24, 126)
        Me.TablaResumen.Name = "TablaResumen"
        Me.TablaResumen.Size = New System.Drawing.Size(804, 78)
        Me.TablaResumen.TabIndex = 133
        Me.TablaResumen.UseCompatibleStateImageBehavior = False
        Me.TablaResumen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Partida"
        Me.ColumnHeader1.Width = 490
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Total Mat."
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total Trab."
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 100
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(21, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 13)
        Me.Label29.TabIndex = 132
        Me.Label29.Text = "Descripción :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.Panel9)
        Me.TabPage1.Controls.Add(Me.Panel8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1002, 367)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Principal"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.dgMateriales)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(996, 145)
        Me.Panel6.TabIndex = 214
        '
        'dgMateriales
        '
        Me.dgMateriales.ColumnHeadersHeight = 21
        Me.dgMateriales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferenciaMaterial, Me.cConceptoMaterial, Me.cCantidadMaterial, Me.cAbonoMaterial, Me.cDtoMaterial, Me.cPrecioMaterial, Me.cImporteMaterial, Me.cPrecioNetoMaterial, Me.cImporteNetoMaterial, Me.cDescripcionMaterial})
        Me.dgMateriales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMateriales.Location = New System.Drawing.Point(0, 0)
        Me.dgMateriales.Name = "dgMateriales"
        Me.dgMateriales.RowTemplate.Height = 18
        Me.dgMateriales.Size = New System.Drawing.Size(941, 145)
        Me.dgMateriales.TabIndex = 211
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnBuscarArticulos1)
        Me.Panel7.Controls.Add(Me.btnAñadirLinea1)
        Me.Panel7.Controls.Add(Me.btnEliminarLinea1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(941, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(55, 145)
        Me.Panel7.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.lbMargenMaterial1)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.lbTotalMateriales)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.lbTotalNetoMateriales)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.lbMargenMaterial2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 148)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(996, 39)
        Me.Panel5.TabIndex = 213
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(860, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 205
        Me.Label8.Text = "€"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMargenMaterial1
        '
        Me.lbMargenMaterial1.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenMaterial1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenMaterial1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenMaterial1.Location = New System.Drawing.Point(122, 9)
        Me.lbMargenMaterial1.Name = "lbMargenMaterial1"
        Me.lbMargenMaterial1.Size = New System.Drawing.Size(87, 21)
        Me.lbMargenMaterial1.TabIndex = 200
        Me.lbMargenMaterial1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(644, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 15)
        Me.Label7.TabIndex = 189
        Me.Label7.Text = "Total PVP Material:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalMateriales
        '
        Me.lbTotalMateriales.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalMateriales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalMateriales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalMateriales.Location = New System.Drawing.Point(767, 9)
        Me.lbTotalMateriales.Name = "lbTotalMateriales"
        Me.lbTotalMateriales.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalMateriales.TabIndex = 190
        Me.lbTotalMateriales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(398, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 15)
        Me.Label19.TabIndex = 193
        Me.Label19.Text = "Total Neto Material:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalNetoMateriales
        '
        Me.lbTotalNetoMateriales.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalNetoMateriales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalNetoMateriales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalNetoMateriales.Location = New System.Drawing.Point(521, 9)
        Me.lbTotalNetoMateriales.Name = "lbTotalNetoMateriales"
        Me.lbTotalNetoMateriales.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalNetoMateriales.TabIndex = 194
        Me.lbTotalNetoMateriales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(611, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 15)
        Me.Label14.TabIndex = 195
        Me.Label14.Text = "€"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(59, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 15)
        Me.Label23.TabIndex = 199
        Me.Label23.Text = "Margen:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(212, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 15)
        Me.Label20.TabIndex = 201
        Me.Label20.Text = "€"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(242, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 15)
        Me.Label3.TabIndex = 202
        Me.Label3.Text = "Margen:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(362, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(18, 15)
        Me.Label24.TabIndex = 204
        Me.Label24.Text = "%"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMargenMaterial2
        '
        Me.lbMargenMaterial2.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenMaterial2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenMaterial2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenMaterial2.Location = New System.Drawing.Point(305, 9)
        Me.lbMargenMaterial2.Name = "lbMargenMaterial2"
        Me.lbMargenMaterial2.Size = New System.Drawing.Size(51, 21)
        Me.lbMargenMaterial2.TabIndex = 203
        Me.lbMargenMaterial2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.dgTrabajos)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(3, 187)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(996, 135)
        Me.Panel9.TabIndex = 216
        '
        'dgTrabajos
        '
        Me.dgTrabajos.ColumnHeadersHeight = 21
        Me.dgTrabajos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCantidadTrabajo, Me.cRefTrabajo, Me.cConceptoTrabajo, Me.cPrecioTrabajo, Me.cPrecioNetoTrabajo, Me.cImporteTrabajo, Me.cImpNetoTrabajo})
        Me.dgTrabajos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTrabajos.Location = New System.Drawing.Point(0, 0)
        Me.dgTrabajos.Name = "dgTrabajos"
        Me.dgTrabajos.RowTemplate.Height = 18
        Me.dgTrabajos.Size = New System.Drawing.Size(941, 135)
        Me.dgTrabajos.TabIndex = 212
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.btnBuscarArticulos2)
        Me.Panel10.Controls.Add(Me.btnAñadirLinea2)
        Me.Panel10.Controls.Add(Me.btnEliminarLinea2)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(941, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(55, 135)
        Me.Panel10.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label57)
        Me.Panel8.Controls.Add(Me.lbMargenOperarios1)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.lbTotalOperarios)
        Me.Panel8.Controls.Add(Me.Label21)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.lbTotalNetoOperarios)
        Me.Panel8.Controls.Add(Me.lbMargenOperarios2)
        Me.Panel8.Controls.Add(Me.Label17)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(3, 322)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(996, 42)
        Me.Panel8.TabIndex = 215
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(860, 14)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 15)
        Me.Label57.TabIndex = 211
        Me.Label57.Text = "€"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMargenOperarios1
        '
        Me.lbMargenOperarios1.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenOperarios1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenOperarios1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenOperarios1.Location = New System.Drawing.Point(122, 12)
        Me.lbMargenOperarios1.Name = "lbMargenOperarios1"
        Me.lbMargenOperarios1.Size = New System.Drawing.Size(87, 21)
        Me.lbMargenOperarios1.TabIndex = 206
        Me.lbMargenOperarios1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(631, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 13)
        Me.Label11.TabIndex = 191
        Me.Label11.Text = "Total  PVP Operarios:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalOperarios
        '
        Me.lbTotalOperarios.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalOperarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalOperarios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalOperarios.Location = New System.Drawing.Point(767, 12)
        Me.lbTotalOperarios.Name = "lbTotalOperarios"
        Me.lbTotalOperarios.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalOperarios.TabIndex = 192
        Me.lbTotalOperarios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(386, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(132, 15)
        Me.Label21.TabIndex = 196
        Me.Label21.Text = "Total Neto Operarios:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(362, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 15)
        Me.Label22.TabIndex = 210
        Me.Label22.Text = "%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotalNetoOperarios
        '
        Me.lbTotalNetoOperarios.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalNetoOperarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalNetoOperarios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalNetoOperarios.Location = New System.Drawing.Point(521, 12)
        Me.lbTotalNetoOperarios.Name = "lbTotalNetoOperarios"
        Me.lbTotalNetoOperarios.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalNetoOperarios.TabIndex = 197
        Me.lbTotalNetoOperarios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMargenOperarios2
        '
        Me.lbMargenOperarios2.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenOperarios2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenOperarios2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenOperarios2.Location = New System.Drawing.Point(305, 12)
        Me.lbMargenOperarios2.Name = "lbMargenOperarios2"
        Me.lbMargenOperarios2.Size = New System.Drawing.Size(51, 21)
        Me.lbMargenOperarios2.TabIndex = 209
        Me.lbMargenOperarios2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(611, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 15)
        Me.Label17.TabIndex = 198
        Me.Label17.Text = "€"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(242, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 15)
        Me.Label27.TabIndex = 208
        Me.Label27.Text = "Margen:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(59, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 15)
        Me.Label30.TabIndex = 205
        Me.Label30.Text = "Margen:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(212, 15)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 15)
        Me.Label28.TabIndex = 207
        Me.Label28.Text = "€"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel12)
        Me.TabPage4.Controls.Add(Me.pPartidas)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1002, 367)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Partidas"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.pDatosPartida)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 65)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1002, 302)
        Me.Panel12.TabIndex = 1
        '
        'pDatosPartida
        '
        Me.pDatosPartida.Controls.Add(Me.Panel20)
        Me.pDatosPartida.Controls.Add(Me.Panel19)
        Me.pDatosPartida.Controls.Add(Me.Panel22)
        Me.pDatosPartida.Controls.Add(Me.Panel24)
        Me.pDatosPartida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pDatosPartida.Location = New System.Drawing.Point(0, 0)
        Me.pDatosPartida.Name = "pDatosPartida"
        Me.pDatosPartida.Size = New System.Drawing.Size(1002, 302)
        Me.pDatosPartida.TabIndex = 218
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.dgMateriales2)
        Me.Panel20.Controls.Add(Me.Panel21)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(1002, 110)
        Me.Panel20.TabIndex = 212
        '
        'dgMateriales2
        '
        Me.dgMateriales2.ColumnHeadersHeight = 21
        Me.dgMateriales2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo2, Me.cReferenciaMaterial2, Me.cConceptoMaterial2, Me.cCantidadMaterial2, Me.cAbonoMaterial2, Me.cDtoMaterial2, Me.cPrecioMaterial2, Me.cImporteMaterial2, Me.cPrecioNetoMaterial2, Me.cImporteNetoMaterial2, Me.cDescripcionMaterial2})
        Me.dgMateriales2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMateriales2.Location = New System.Drawing.Point(0, 0)
        Me.dgMateriales2.Name = "dgMateriales2"
        Me.dgMateriales2.RowTemplate.Height = 18
        Me.dgMateriales2.Size = New System.Drawing.Size(947, 110)
        Me.dgMateriales2.TabIndex = 211
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.btnBuscarArticulos3)
        Me.Panel21.Controls.Add(Me.btnAñadirLinea3)
        Me.Panel21.Controls.Add(Me.btnEliminarLinea3)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel21.Location = New System.Drawing.Point(947, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(55, 110)
        Me.Panel21.TabIndex = 0
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label54)
        Me.Panel19.Controls.Add(Me.lbMargenMaterial1P)
        Me.Panel19.Controls.Add(Me.Label56)
        Me.Panel19.Controls.Add(Me.lbTotalMaterialesP)
        Me.Panel19.Controls.Add(Me.Label58)
        Me.Panel19.Controls.Add(Me.lbTotalNetoMaterialesP)
        Me.Panel19.Controls.Add(Me.Label60)
        Me.Panel19.Controls.Add(Me.Label61)
        Me.Panel19.Controls.Add(Me.Label62)
        Me.Panel19.Controls.Add(Me.Label63)
        Me.Panel19.Controls.Add(Me.Label64)
        Me.Panel19.Controls.Add(Me.lbMargenMaterialP)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 110)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(1002, 39)
        Me.Panel19.TabIndex = 217
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(860, 12)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(18, 15)
        Me.Label54.TabIndex = 205
        Me.Label54.Text = "€"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMargenMaterial1P
        '
        Me.lbMargenMaterial1P.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenMaterial1P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenMaterial1P.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenMaterial1P.Location = New System.Drawing.Point(122, 9)
        Me.lbMargenMaterial1P.Name = "lbMargenMaterial1P"
        Me.lbMargenMaterial1P.Size = New System.Drawing.Size(87, 21)
        Me.lbMargenMaterial1P.TabIndex = 200
        Me.lbMargenMaterial1P.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(644, 12)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(120, 15)
        Me.Label56.TabIndex = 189
        Me.Label56.Text = "Total PVP Material:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalMaterialesP
        '
        Me.lbTotalMaterialesP.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalMaterialesP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalMaterialesP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalMaterialesP.Location = New System.Drawing.Point(767, 9)
        Me.lbTotalMaterialesP.Name = "lbTotalMaterialesP"
        Me.lbTotalMaterialesP.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalMaterialesP.TabIndex = 190
        Me.lbTotalMaterialesP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(398, 12)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(120, 15)
        Me.Label58.TabIndex = 193
        Me.Label58.Text = "Total Neto Material:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalNetoMaterialesP
        '
        Me.lbTotalNetoMaterialesP.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalNetoMaterialesP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalNetoMaterialesP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalNetoMaterialesP.Location = New System.Drawing.Point(521, 9)
        Me.lbTotalNetoMaterialesP.Name = "lbTotalNetoMaterialesP"
        Me.lbTotalNetoMaterialesP.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalNetoMaterialesP.TabIndex = 194
        Me.lbTotalNetoMaterialesP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(611, 12)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(18, 15)
        Me.Label60.TabIndex = 195
        Me.Label60.Text = "€"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(59, 12)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(60, 15)
        Me.Label61.TabIndex = 199
        Me.Label61.Text = "Margen:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(212, 12)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(18, 15)
        Me.Label62.TabIndex = 201
        Me.Label62.Text = "€"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(242, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(60, 15)
        Me.Label63.TabIndex = 202
        Me.Label63.Text = "Margen:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(362, 12)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(18, 15)
        Me.Label64.TabIndex = 204
        Me.Label64.Text = "%"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMargenMaterialP
        '
        Me.lbMargenMaterialP.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenMaterialP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenMaterialP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenMaterialP.Location = New System.Drawing.Point(305, 9)
        Me.lbMargenMaterialP.Name = "lbMargenMaterialP"
        Me.lbMargenMaterialP.Size = New System.Drawing.Size(51, 21)
        Me.lbMargenMaterialP.TabIndex = 203
        Me.lbMargenMaterialP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.dgTrabajos2)
        Me.Panel22.Controls.Add(Me.Panel23)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel22.Location = New System.Drawing.Point(0, 149)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1002, 111)
        Me.Panel22.TabIndex = 220
        '
        'dgTrabajos2
        '
        Me.dgTrabajos2.ColumnHeadersHeight = 21
        Me.dgTrabajos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCantidadTrabajo2, Me.CRefTrabajo2, Me.cConceptoTrabajo2, Me.cPrecioTrabajo2, Me.cPrecioNetoTrabajo2, Me.cImporteTrabajo2, Me.cImpNetoTrabajo2})
        Me.dgTrabajos2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTrabajos2.Location = New System.Drawing.Point(0, 0)
        Me.dgTrabajos2.Name = "dgTrabajos2"
        Me.dgTrabajos2.RowTemplate.Height = 18
        Me.dgTrabajos2.Size = New System.Drawing.Size(947, 111)
        Me.dgTrabajos2.TabIndex = 212
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.btnBuscarArticulos4)
        Me.Panel23.Controls.Add(Me.btnAñadirLinea4)
        Me.Panel23.Controls.Add(Me.btnEliminarLinea4)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel23.Location = New System.Drawing.Point(947, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(55, 111)
        Me.Panel23.TabIndex = 0
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label77)
        Me.Panel24.Controls.Add(Me.lbMargenOperarios1P)
        Me.Panel24.Controls.Add(Me.Label67)
        Me.Panel24.Controls.Add(Me.lbTotalOperariosP)
        Me.Panel24.Controls.Add(Me.Label69)
        Me.Panel24.Controls.Add(Me.Label70)
        Me.Panel24.Controls.Add(Me.lbTotalNetoOperariosP)
        Me.Panel24.Controls.Add(Me.lbMargenOperariosP)
        Me.Panel24.Controls.Add(Me.Label73)
        Me.Panel24.Controls.Add(Me.Label74)
        Me.Panel24.Controls.Add(Me.Label75)
        Me.Panel24.Controls.Add(Me.Label76)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel24.Location = New System.Drawing.Point(0, 260)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(1002, 42)
        Me.Panel24.TabIndex = 219
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(860, 14)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(18, 15)
        Me.Label77.TabIndex = 211
        Me.Label77.Text = "€"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMargenOperarios1P
        '
        Me.lbMargenOperarios1P.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenOperarios1P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenOperarios1P.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenOperarios1P.Location = New System.Drawing.Point(122, 12)
        Me.lbMargenOperarios1P.Name = "lbMargenOperarios1P"
        Me.lbMargenOperarios1P.Size = New System.Drawing.Size(87, 21)
        Me.lbMargenOperarios1P.TabIndex = 206
        Me.lbMargenOperarios1P.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(631, 15)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(130, 13)
        Me.Label67.TabIndex = 191
        Me.Label67.Text = "Total  PVP Operarios:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalOperariosP
        '
        Me.lbTotalOperariosP.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalOperariosP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalOperariosP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalOperariosP.Location = New System.Drawing.Point(767, 12)
        Me.lbTotalOperariosP.Name = "lbTotalOperariosP"
        Me.lbTotalOperariosP.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalOperariosP.TabIndex = 192
        Me.lbTotalOperariosP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(386, 15)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(132, 15)
        Me.Label69.TabIndex = 196
        Me.Label69.Text = "Total Neto Operarios:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(362, 15)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(18, 15)
        Me.Label70.TabIndex = 210
        Me.Label70.Text = "%"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotalNetoOperariosP
        '
        Me.lbTotalNetoOperariosP.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalNetoOperariosP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalNetoOperariosP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalNetoOperariosP.Location = New System.Drawing.Point(521, 12)
        Me.lbTotalNetoOperariosP.Name = "lbTotalNetoOperariosP"
        Me.lbTotalNetoOperariosP.Size = New System.Drawing.Size(87, 21)
        Me.lbTotalNetoOperariosP.TabIndex = 197
        Me.lbTotalNetoOperariosP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMargenOperariosP
        '
        Me.lbMargenOperariosP.BackColor = System.Drawing.SystemColors.Info
        Me.lbMargenOperariosP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMargenOperariosP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMargenOperariosP.Location = New System.Drawing.Point(305, 12)
        Me.lbMargenOperariosP.Name = "lbMargenOperariosP"
        Me.lbMargenOperariosP.Size = New System.Drawing.Size(51, 21)
        Me.lbMargenOperariosP.TabIndex = 209
        Me.lbMargenOperariosP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(611, 15)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(18, 15)
        Me.Label73.TabIndex = 198
        Me.Label73.Text = "€"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(242, 15)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(60, 15)
        Me.Label74.TabIndex = 208
        Me.Label74.Text = "Margen:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(59, 15)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(60, 15)
        Me.Label75.TabIndex = 205
        Me.Label75.Text = "Margen:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(212, 15)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(18, 15)
        Me.Label76.TabIndex = 207
        Me.Label76.Text = "€"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pPartidas
        '
        Me.pPartidas.Controls.Add(Me.lbNOrdenPartida)
        Me.pPartidas.Controls.Add(Me.lbOrdenPartida)
        Me.pPartidas.Controls.Add(Me.Label66)
        Me.pPartidas.Controls.Add(Me.btnCancelarDatos)
        Me.pPartidas.Controls.Add(Me.btnGuardarDatos)
        Me.pPartidas.Controls.Add(Me.btnModificarDatos)
        Me.pPartidas.Controls.Add(Me.btnModificarPartida)
        Me.pPartidas.Controls.Add(Me.btnAgregarPartida)
        Me.pPartidas.Controls.Add(Me.btnEliminarPartida)
        Me.pPartidas.Controls.Add(Me.Label55)
        Me.pPartidas.Controls.Add(Me.cbPartidas)
        Me.pPartidas.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPartidas.Location = New System.Drawing.Point(0, 0)
        Me.pPartidas.Name = "pPartidas"
        Me.pPartidas.Size = New System.Drawing.Size(1002, 65)
        Me.pPartidas.TabIndex = 0
        '
        'lbNOrdenPartida
        '
        Me.lbNOrdenPartida.BackColor = System.Drawing.SystemColors.Info
        Me.lbNOrdenPartida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOrdenPartida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOrdenPartida.Location = New System.Drawing.Point(76, 38)
        Me.lbNOrdenPartida.Name = "lbNOrdenPartida"
        Me.lbNOrdenPartida.Size = New System.Drawing.Size(97, 21)
        Me.lbNOrdenPartida.TabIndex = 194
        Me.lbNOrdenPartida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbOrdenPartida
        '
        Me.lbOrdenPartida.BackColor = System.Drawing.SystemColors.Info
        Me.lbOrdenPartida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOrdenPartida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOrdenPartida.Location = New System.Drawing.Point(179, 38)
        Me.lbOrdenPartida.Name = "lbOrdenPartida"
        Me.lbOrdenPartida.Size = New System.Drawing.Size(443, 21)
    End Sub

End Class
