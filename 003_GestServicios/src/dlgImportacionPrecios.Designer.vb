<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportacionPrecios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportacionPrecios))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.gbOpciones = New System.Windows.Forms.GroupBox
        Me.btnImportar = New System.Windows.Forms.Button
        Me.chEncabezados = New System.Windows.Forms.CheckBox
        Me.btnVer = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCodBarras = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPrecioC = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtPrecioV = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtReferencia = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAbrir = New System.Windows.Forms.Button
        Me.txtRuta = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSeparador = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbTipoArchivo = New System.Windows.Forms.ComboBox
        Me.dgArticulos = New System.Windows.Forms.DataGridView
        Me.Abrir = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.cTipoCalculo = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cTipoAct = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioNeto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMargenPorc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMargenEur = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCosteN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMargenPorcN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMargenEurN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1.SuspendLayout()
        Me.gbOpciones.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1009, 36)
        Me.ToolStrip1.TabIndex = 240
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'gbOpciones
        '
        Me.gbOpciones.Controls.Add(Me.btnImportar)
        Me.gbOpciones.Controls.Add(Me.chEncabezados)
        Me.gbOpciones.Controls.Add(Me.btnVer)
        Me.gbOpciones.Controls.Add(Me.GroupBox1)
        Me.gbOpciones.Controls.Add(Me.btnAbrir)
        Me.gbOpciones.Controls.Add(Me.txtRuta)
        Me.gbOpciones.Controls.Add(Me.Label3)
        Me.gbOpciones.Controls.Add(Me.txtSeparador)
        Me.gbOpciones.Controls.Add(Me.Label2)
        Me.gbOpciones.Controls.Add(Me.Label1)
        Me.gbOpciones.Controls.Add(Me.cbTipoArchivo)
        Me.gbOpciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbOpciones.Location = New System.Drawing.Point(0, 36)
        Me.gbOpciones.Name = "gbOpciones"
        Me.gbOpciones.Size = New System.Drawing.Size(1009, 168)
        Me.gbOpciones.TabIndex = 242
        Me.gbOpciones.TabStop = False
        Me.gbOpciones.Text = "Opciones Fichero"
        '
        'btnImportar
        '
        Me.btnImportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportar.Image = CType(resources.GetObject("btnImportar.Image"), System.Drawing.Image)
        Me.btnImportar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImportar.Location = New System.Drawing.Point(193, 125)
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(160, 31)
        Me.btnImportar.TabIndex = 128
        Me.btnImportar.TabStop = False
        Me.btnImportar.Text = "Actualizar en BBDD"
        Me.btnImportar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chEncabezados
        '
        Me.chEncabezados.AutoSize = True
        Me.chEncabezados.Location = New System.Drawing.Point(633, 23)
        Me.chEncabezados.Name = "chEncabezados"
        Me.chEncabezados.Size = New System.Drawing.Size(239, 17)
        Me.chEncabezados.TabIndex = 127
        Me.chEncabezados.Text = "La 1ª Fila del fichero continene encabezados"
        Me.chEncabezados.UseVisualStyleBackColor = True
        '
        'btnVer
        '
        Me.btnVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVer.Image = CType(resources.GetObject("btnVer.Image"), System.Drawing.Image)
        Me.btnVer.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVer.Location = New System.Drawing.Point(6, 125)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(181, 31)
        Me.btnVer.TabIndex = 126
        Me.btnVer.TabStop = False
        Me.btnVer.Text = "Ver Precios del Fichero"
        Me.btnVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCodBarras)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtPrecioC)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtPrecioV)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtReferencia)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(549, 50)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Campos del Fichero (Indicar columna, la primera es la 1, si el campo no existe en " & _
            "el fichero no poner nada)"
        '
        'txtCodBarras
        '
        Me.txtCodBarras.Location = New System.Drawing.Point(210, 19)
        Me.txtCodBarras.MaxLength = 3
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Size = New System.Drawing.Size(28, 20)
        Me.txtCodBarras.TabIndex = 145
        Me.txtCodBarras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(136, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 144
        Me.Label15.Text = "Cód. Barras :"
        '
        'txtPrecioC
        '
        Me.txtPrecioC.Location = New System.Drawing.Point(468, 19)
        Me.txtPrecioC.MaxLength = 3
        Me.txtPrecioC.Name = "txtPrecioC"
        Me.txtPrecioC.Size = New System.Drawing.Size(28, 20)
        Me.txtPrecioC.TabIndex = 141
        Me.txtPrecioC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(388, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 140
        Me.Label13.Text = "Precio Coste :"
        '
        'txtPrecioV
        '
        Me.txtPrecioV.Location = New System.Drawing.Point(342, 19)
        Me.txtPrecioV.MaxLength = 3
        Me.txtPrecioV.Name = "txtPrecioV"
        Me.txtPrecioV.Size = New System.Drawing.Size(28, 20)
        Me.txtPrecioV.TabIndex = 139
        Me.txtPrecioV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(262, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 138
        Me.Label12.Text = "Precio Venta :"
        '
        'txtReferencia
        '
        Me.txtReferencia.Location = New System.Drawing.Point(80, 19)
        Me.txtReferencia.MaxLength = 3
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(28, 20)
        Me.txtReferencia.TabIndex = 5
        Me.txtReferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Referencia :"
        '
        'btnAbrir
        '
        Me.btnAbrir.Image = CType(resources.GetObject("btnAbrir.Image"), System.Drawing.Image)
        Me.btnAbrir.Location = New System.Drawing.Point(728, 46)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(31, 21)
        Me.btnAbrir.TabIndex = 6
        Me.btnAbrir.UseVisualStyleBackColor = True
        '
        'txtRuta
        '
        Me.txtRuta.Location = New System.Drawing.Point(115, 47)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(607, 20)
        Me.txtRuta.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ruta del Fichero :"
        '
        'txtSeparador
        '
        Me.txtSeparador.Location = New System.Drawing.Point(475, 23)
        Me.txtSeparador.MaxLength = 1
        Me.txtSeparador.Name = "txtSeparador"
        Me.txtSeparador.Size = New System.Drawing.Size(28, 20)
        Me.txtSeparador.TabIndex = 3
        Me.txtSeparador.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(294, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Separador (T para tabulaciones) :"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Formato del Fichero :"
        '
        'cbTipoArchivo
        '
        Me.cbTipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoArchivo.FormattingEnabled = True
        Me.cbTipoArchivo.Items.AddRange(New Object() {"Archivo Texto Plano", "Fichero de Excel"})
        Me.cbTipoArchivo.Location = New System.Drawing.Point(115, 23)
        Me.cbTipoArchivo.Name = "cbTipoArchivo"
        Me.cbTipoArchivo.Size = New System.Drawing.Size(161, 21)
        Me.cbTipoArchivo.TabIndex = 0
        '
        'dgArticulos
        '
        Me.dgArticulos.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        Me.dgArticulos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgArticulos.ColumnHeadersHeight = 21
        Me.dgArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTipoCalculo, Me.cTipoAct, Me.cReferencia, Me.cNArticulo, Me.cConcepto, Me.cPrecio, Me.cPrecioNeto, Me.cMargenPorc, Me.cMargenEur, Me.cPrecioN, Me.cCosteN, Me.cMargenPorcN, Me.cMargenEurN})
        Me.dgArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticulos.Location = New System.Drawing.Point(0, 204)
        Me.dgArticulos.Name = "dgArticulos"
        Me.dgArticulos.RowHeadersWidth = 30
        Me.dgArticulos.RowTemplate.Height = 18
        Me.dgArticulos.Size = New System.Drawing.Size(1009, 409)
        Me.dgArticulos.TabIndex = 243
        '
        'Barra
        '
        Me.Barra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Barra.Location = New System.Drawing.Point(0, 613)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(1009, 23)
        Me.Barra.TabIndex = 244
        '
        'cTipoCalculo
        '
        Me.cTipoCalculo.HeaderText = "Cálculo Marg."
        Me.cTipoCalculo.Name = "cTipoCalculo"
        Me.cTipoCalculo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoCalculo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cTipoCalculo.Width = 115
        '
        'cTipoAct
        '
        Me.cTipoAct.HeaderText = "Tipo Act."
        Me.cTipoAct.Name = "cTipoAct"
        Me.cTipoAct.Width = 125
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 20
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 93
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "cNArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Visible = False
        '
        'cConcepto
        '
        Me.cConcepto.HeaderText = "Articulo"
        Me.cConcepto.Name = "cConcepto"
        Me.cConcepto.ReadOnly = True
        Me.cConcepto.Width = 185
        '
        'cPrecio
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle2
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.MaxInputLength = 12
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.ReadOnly = True
        Me.cPrecio.Width = 80
        '
        'cPrecioNeto
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioNeto.DefaultCellStyle = DataGridViewCellStyle3
        Me.cPrecioNeto.HeaderText = "Neto"
        Me.cPrecioNeto.MaxInputLength = 12
        Me.cPrecioNeto.Name = "cPrecioNeto"
        Me.cPrecioNeto.ReadOnly = True
        Me.cPrecioNeto.Width = 80
        '
        'cMargenPorc
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMargenPorc.DefaultCellStyle = DataGridViewCellStyle4
        Me.cMargenPorc.HeaderText = "Margen %"
        Me.cMargenPorc.Name = "cMargenPorc"
        Me.cMargenPorc.ReadOnly = True
        Me.cMargenPorc.Width = 70
        '
        'cMargenEur
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMargenEur.DefaultCellStyle = DataGridViewCellStyle5
        Me.cMargenEur.HeaderText = "Margen €"
        Me.cMargenEur.Name = "cMargenEur"
        Me.cMargenEur.ReadOnly = True
        Me.cMargenEur.Width = 70
        '
        'cPrecioN
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioN.DefaultCellStyle = DataGridViewCellStyle6
        Me.cPrecioN.HeaderText = "Precio N."
        Me.cPrecioN.Name = "cPrecioN"
        Me.cPrecioN.Width = 70
        '
        'cCosteN
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCosteN.DefaultCellStyle = DataGridViewCellStyle7
        Me.cCosteN.HeaderText = "Neto N."
        Me.cCosteN.Name = "cCosteN"
        Me.cCosteN.Width = 70
        '
        'cMargenPorcN
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMargenPorcN.DefaultCellStyle = DataGridViewCellStyle8
        Me.cMargenPorcN.HeaderText = "Marg. % N."
        Me.cMargenPorcN.Name = "cMargenPorcN"
        Me.cMargenPorcN.Width = 70
        '
        'cMargenEurN
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMargenEurN.DefaultCellStyle = DataGridViewCellStyle9
        Me.cMargenEurN.HeaderText = "Marg. € N."
        Me.cMargenEurN.Name = "cMargenEurN"
        Me.cMargenEurN.Width = 70
        '
        'dlgImportacionPrecios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1009, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgArticulos)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.gbOpciones)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgImportacionPrecios"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Actualización de Precios"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbOpciones.ResumeLayout(False)
        Me.gbOpciones.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gbOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents btnImportar As System.Windows.Forms.Button
    Friend WithEvents chEncabezados As System.Windows.Forms.CheckBox
    Friend WithEvents btnVer As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodBarras As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPrecioC As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPrecioV As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents txtRuta As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSeparador As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTipoArchivo As System.Windows.Forms.ComboBox
    Friend WithEvents dgArticulos As System.Windows.Forms.DataGridView
    Friend WithEvents Abrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents cTipoCalculo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cTipoAct As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMargenPorc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMargenEur As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCosteN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMargenPorcN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMargenEurN As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
