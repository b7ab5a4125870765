<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFichaArticulo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFichaArticulo))
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Caracteristicas = New System.Windows.Forms.TreeView
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbManual = New System.Windows.Forms.LinkLabel
        Me.lbPaginaProducto = New System.Windows.Forms.LinkLabel
        Me.lbCargando = New System.Windows.Forms.Label
        Me.lbNombreFicha = New System.Windows.Forms.Label
        Me.imgMarca = New System.Windows.Forms.PictureBox
        Me.cmMarca = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.lbDescripcion = New System.Windows.Forms.Label
        Me.imgFicha = New System.Windows.Forms.PictureBox
        Me.cmImagen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopiarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuardarComoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.gbRelacionados = New System.Windows.Forms.GroupBox
        Me.Relacionados = New System.Windows.Forms.ListView
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.cbGrupo = New System.Windows.Forms.ComboBox
        Me.cbFamilia = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.cbSubfamilia = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tmrRelacionados = New System.Windows.Forms.Timer(Me.components)
        Me.guardarImg = New System.Windows.Forms.SaveFileDialog
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.Panel4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.imgMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmMarca.SuspendLayout()
        CType(Me.imgFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmImagen.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.gbRelacionados.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Caracteristicas)
        Me.Panel4.Controls.Add(Me.GroupBox8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(678, 635)
        Me.Panel4.TabIndex = 185
        '
        'Caracteristicas
        '
        Me.Caracteristicas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Caracteristicas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caracteristicas.Location = New System.Drawing.Point(0, 250)
        Me.Caracteristicas.Name = "Caracteristicas"
        Me.Caracteristicas.Size = New System.Drawing.Size(678, 385)
        Me.Caracteristicas.TabIndex = 183
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel6)
        Me.GroupBox8.Controls.Add(Me.imgFicha)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(678, 250)
        Me.GroupBox8.TabIndex = 189
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "General"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.lbManual)
        Me.Panel6.Controls.Add(Me.lbPaginaProducto)
        Me.Panel6.Controls.Add(Me.lbCargando)
        Me.Panel6.Controls.Add(Me.lbNombreFicha)
        Me.Panel6.Controls.Add(Me.imgMarca)
        Me.Panel6.Controls.Add(Me.lbDescripcion)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(229, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(446, 231)
        Me.Panel6.TabIndex = 188
        '
        'lbManual
        '
        Me.lbManual.AutoSize = True
        Me.lbManual.Location = New System.Drawing.Point(76, 74)
        Me.lbManual.Name = "lbManual"
        Me.lbManual.Size = New System.Drawing.Size(124, 13)
        Me.lbManual.TabIndex = 191
        Me.lbManual.TabStop = True
        Me.lbManual.Text = "Manual del Producto"
        Me.lbManual.Visible = False
        '
        'lbPaginaProducto
        '
        Me.lbPaginaProducto.AutoSize = True
        Me.lbPaginaProducto.Location = New System.Drawing.Point(77, 50)
        Me.lbPaginaProducto.Name = "lbPaginaProducto"
        Me.lbPaginaProducto.Size = New System.Drawing.Size(122, 13)
        Me.lbPaginaProducto.TabIndex = 190
        Me.lbPaginaProducto.TabStop = True
        Me.lbPaginaProducto.Text = "Pagina del Producto"
        Me.lbPaginaProducto.Visible = False
        '
        'lbCargando
        '
        Me.lbCargando.BackColor = System.Drawing.Color.DarkGray
        Me.lbCargando.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCargando.ForeColor = System.Drawing.Color.White
        Me.lbCargando.Location = New System.Drawing.Point(25, 1)
        Me.lbCargando.Name = "lbCargando"
        Me.lbCargando.Size = New System.Drawing.Size(235, 39)
        Me.lbCargando.TabIndex = 189
        Me.lbCargando.Text = "CARGANDO ..."
        Me.lbCargando.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombreFicha
        '
        Me.lbNombreFicha.BackColor = System.Drawing.Color.DarkGray
        Me.lbNombreFicha.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbNombreFicha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreFicha.ForeColor = System.Drawing.Color.White
        Me.lbNombreFicha.Location = New System.Drawing.Point(0, 93)
        Me.lbNombreFicha.Name = "lbNombreFicha"
        Me.lbNombreFicha.Size = New System.Drawing.Size(446, 69)
        Me.lbNombreFicha.TabIndex = 185
        Me.lbNombreFicha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgMarca
        '
        Me.imgMarca.ContextMenuStrip = Me.cmMarca
        Me.imgMarca.Location = New System.Drawing.Point(266, 1)
        Me.imgMarca.Name = "imgMarca"
        Me.imgMarca.Size = New System.Drawing.Size(120, 86)
        Me.imgMarca.TabIndex = 188
        Me.imgMarca.TabStop = False
        '
        'cmMarca
        '
        Me.cmMarca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.cmMarca.Name = "cmImagen"
        Me.cmMarca.Size = New System.Drawing.Size(155, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem1.Text = "Copiar"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem2.Text = "Guardar Como"
        '
        'lbDescripcion
        '
        Me.lbDescripcion.BackColor = System.Drawing.Color.Silver
        Me.lbDescripcion.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcion.ForeColor = System.Drawing.Color.White
        Me.lbDescripcion.Location = New System.Drawing.Point(0, 162)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(446, 69)
        Me.lbDescripcion.TabIndex = 192
        Me.lbDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgFicha
        '
        Me.imgFicha.BackColor = System.Drawing.Color.White
        Me.imgFicha.ContextMenuStrip = Me.cmImagen
        Me.imgFicha.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgFicha.Location = New System.Drawing.Point(3, 16)
        Me.imgFicha.Name = "imgFicha"
        Me.imgFicha.Size = New System.Drawing.Size(226, 231)
        Me.imgFicha.TabIndex = 187
        Me.imgFicha.TabStop = False
        '
        'cmImagen
        '
        Me.cmImagen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopiarToolStripMenuItem, Me.GuardarComoToolStripMenuItem})
        Me.cmImagen.Name = "cmImagen"
        Me.cmImagen.Size = New System.Drawing.Size(155, 48)
        '
        'CopiarToolStripMenuItem
        '
        Me.CopiarToolStripMenuItem.Name = "CopiarToolStripMenuItem"
        Me.CopiarToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.CopiarToolStripMenuItem.Text = "Copiar"
        '
        'GuardarComoToolStripMenuItem
        '
        Me.GuardarComoToolStripMenuItem.Name = "GuardarComoToolStripMenuItem"
        Me.GuardarComoToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.GuardarComoToolStripMenuItem.Text = "Guardar Como"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.gbRelacionados)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(678, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(307, 635)
        Me.Panel5.TabIndex = 186
        '
        'gbRelacionados
        '
        Me.gbRelacionados.Controls.Add(Me.Relacionados)
        Me.gbRelacionados.Controls.Add(Me.Panel7)
        Me.gbRelacionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbRelacionados.Location = New System.Drawing.Point(0, 0)
        Me.gbRelacionados.Name = "gbRelacionados"
        Me.gbRelacionados.Size = New System.Drawing.Size(307, 635)
        Me.gbRelacionados.TabIndex = 0
        Me.gbRelacionados.TabStop = False
        Me.gbRelacionados.Text = "Productos Relacionados"
        '
        'Relacionados
        '
        Me.Relacionados.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader41, Me.ColumnHeader40, Me.ColumnHeader39, Me.ColumnHeader1})
        Me.Relacionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Relacionados.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Relacionados.FullRowSelect = True
        Me.Relacionados.Location = New System.Drawing.Point(3, 123)
        Me.Relacionados.Name = "Relacionados"
        Me.Relacionados.Size = New System.Drawing.Size(301, 509)
        Me.Relacionados.TabIndex = 1
        Me.Relacionados.UseCompatibleStateImageBehavior = False
        Me.Relacionados.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Tag = "NArticulo"
        Me.ColumnHeader41.Text = "NArticulo"
        Me.ColumnHeader41.Width = 0
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Tag = "Referencia"
        Me.ColumnHeader40.Text = "Ref."
        Me.ColumnHeader40.Width = 75
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Tag = "Nombre"
        Me.ColumnHeader39.Text = "Producto"
        Me.ColumnHeader39.Width = 180
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button2)
        Me.Panel7.Controls.Add(Me.cbGrupo)
        Me.Panel7.Controls.Add(Me.cbFamilia)
        Me.Panel7.Controls.Add(Me.Label52)
        Me.Panel7.Controls.Add(Me.Label51)
        Me.Panel7.Controls.Add(Me.cbSubfamilia)
        Me.Panel7.Controls.Add(Me.Label53)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 16)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(301, 107)
        Me.Panel7.TabIndex = 190
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.ImageIndex = 15
        Me.Button2.Location = New System.Drawing.Point(0, 80)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(301, 27)
        Me.Button2.TabIndex = 192
        Me.Button2.TabStop = False
        Me.Button2.Text = "Filtrar Resultados"
        '
        'cbGrupo
        '
        Me.cbGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupo.Items.AddRange(New Object() {"<NINGUNO>"})
        Me.cbGrupo.Location = New System.Drawing.Point(53, 53)
        Me.cbGrupo.Name = "cbGrupo"
        Me.cbGrupo.Size = New System.Drawing.Size(228, 21)
        Me.cbGrupo.TabIndex = 190
        '
        'cbFamilia
        '
        Me.cbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFamilia.Items.AddRange(New Object() {"<NINGUNA>"})
        Me.cbFamilia.Location = New System.Drawing.Point(53, 5)
        Me.cbFamilia.Name = "cbFamilia"
        Me.cbFamilia.Size = New System.Drawing.Size(228, 21)
        Me.cbFamilia.TabIndex = 186
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(2, 32)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(46, 15)
        Me.Label52.TabIndex = 189
        Me.Label52.Text = "SubF.:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(8, 8)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 15)
        Me.Label51.TabIndex = 187
        Me.Label51.Text = "Fam.::"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbSubfamilia
        '
        Me.cbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSubfamilia.Items.AddRange(New Object() {"<NINGUNA>"})
        Me.cbSubfamilia.Location = New System.Drawing.Point(53, 29)
        Me.cbSubfamilia.Name = "cbSubfamilia"
        Me.cbSubfamilia.Size = New System.Drawing.Size(228, 21)
        Me.cbSubfamilia.TabIndex = 188
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(-6, 56)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(54, 15)
        Me.Label53.TabIndex = 191
        Me.Label53.Text = "Grupo:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(985, 36)
        Me.ToolStrip1.TabIndex = 187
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 635)
        Me.Panel1.TabIndex = 188
        '
        'tmrRelacionados
        '
        Me.tmrRelacionados.Interval = 1000
        '
        'guardarImg
        '
        Me.guardarImg.Filter = "Archivos Jpeg|*.jpg"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Tag = "Marca"
        Me.ColumnHeader1.Text = "Marca"
        Me.ColumnHeader1.Width = 80
        '
        'dlgFichaArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 671)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgFichaArticulo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FICHA DEL ARTICULO"
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.imgMarca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmMarca.ResumeLayout(False)
        CType(Me.imgFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmImagen.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.gbRelacionados.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Caracteristicas As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbManual As System.Windows.Forms.LinkLabel
    Friend WithEvents lbPaginaProducto As System.Windows.Forms.LinkLabel
    Friend WithEvents lbCargando As System.Windows.Forms.Label
    Friend WithEvents lbNombreFicha As System.Windows.Forms.Label
    Friend WithEvents imgMarca As System.Windows.Forms.PictureBox
    Friend WithEvents lbDescripcion As System.Windows.Forms.Label
    Friend WithEvents imgFicha As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents gbRelacionados As System.Windows.Forms.GroupBox
    Friend WithEvents Relacionados As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cbGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents cbFamilia As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cbSubfamilia As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Friend WithEvents tmrRelacionados As System.Windows.Forms.Timer
    Friend WithEvents cmImagen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopiarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuardarComoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents guardarImg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmMarca As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader

End Class
