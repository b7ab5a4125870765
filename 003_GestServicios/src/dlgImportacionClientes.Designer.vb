<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportacionClientes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportacionClientes))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.chTodos = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TablaOrigen = New System.Windows.Forms.ListView
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.barra = New System.Windows.Forms.ProgressBar
        Me.btnTraspasar = New System.Windows.Forms.Button
        Me.btnAbrir = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRuta = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TablaDestino = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.CuentaContab = New System.Windows.Forms.ColumnHeader
        Me.NomComercial = New System.Windows.Forms.ColumnHeader
        Me.Abrir = New System.Windows.Forms.OpenFileDialog
        Me.AbrirDirectorio = New System.Windows.Forms.FolderBrowserDialog
        Me.chEliminar = New System.Windows.Forms.CheckBox
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(896, 25)
        Me.ToolStrip1.TabIndex = 1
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
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.ToolTipText = "Importar Poblaciones"
        '
        'chTodos
        '
        Me.chTodos.AutoSize = True
        Me.chTodos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTodos.Location = New System.Drawing.Point(10, 82)
        Me.chTodos.Name = "chTodos"
        Me.chTodos.Size = New System.Drawing.Size(145, 17)
        Me.chTodos.TabIndex = 153
        Me.chTodos.Text = "Seleccionar Todos"
        Me.chTodos.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(621, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 150
        Me.Label2.Text = "DATOS ACTUALES"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(168, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 16)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "DATOS A IMPORTAR"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(447, 105)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(11, 461)
        Me.Panel1.TabIndex = 148
        '
        'TablaOrigen
        '
        Me.TablaOrigen.AllowColumnReorder = True
        Me.TablaOrigen.CheckBoxes = True
        Me.TablaOrigen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader1, Me.ColumnHeader19, Me.ColumnHeader21, Me.ColumnHeader22})
        Me.TablaOrigen.FullRowSelect = True
        Me.TablaOrigen.GridLines = True
        Me.TablaOrigen.Location = New System.Drawing.Point(5, 105)
        Me.TablaOrigen.Name = "TablaOrigen"
        Me.TablaOrigen.Size = New System.Drawing.Size(442, 461)
        Me.TablaOrigen.SmallImageList = Me.Imagenes
        Me.TablaOrigen.TabIndex = 147
        Me.TablaOrigen.UseCompatibleStateImageBehavior = False
        Me.TablaOrigen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Codigo"
        Me.ColumnHeader28.Width = 95
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Nombre"
        Me.ColumnHeader29.Width = 150
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "CIF"
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Domicilio"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Poblacion"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Provincia"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Cod. Postal"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Telefono"
        Me.ColumnHeader9.Width = 70
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Fax"
        Me.ColumnHeader10.Width = 70
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "EMail"
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Telefono2"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Observaciones"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "CuentaContab"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "NomComercial"
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "icon_add_16x16.gif")
        Me.Imagenes.Images.SetKeyName(19, "remove.gif")
        Me.Imagenes.Images.SetKeyName(20, "right-arrow.gif")
        Me.Imagenes.Images.SetKeyName(21, "left-arrow.GIF")
        Me.Imagenes.Images.SetKeyName(22, "botonPrevisualizar.gif")
        Me.Imagenes.Images.SetKeyName(23, "BALLG07A.ICO")
        Me.Imagenes.Images.SetKeyName(24, "calendario2.gif")
        Me.Imagenes.Images.SetKeyName(25, "ical48.png")
        Me.Imagenes.Images.SetKeyName(26, "question.gif")
        Me.Imagenes.Images.SetKeyName(27, "right.gif")
        Me.Imagenes.Images.SetKeyName(28, "blue.right.arrow.GIF")
        Me.Imagenes.Images.SetKeyName(29, "right-arrow.gif")
        Me.Imagenes.Images.SetKeyName(30, "ok5.gif")
        Me.Imagenes.Images.SetKeyName(31, "red-error.gif")
        Me.Imagenes.Images.SetKeyName(32, "correct.gif")
        '
        'barra
        '
        Me.barra.Location = New System.Drawing.Point(10, 572)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(890, 24)
        Me.barra.TabIndex = 146
        '
        'btnTraspasar
        '
        Me.btnTraspasar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTraspasar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTraspasar.ImageIndex = 29
        Me.btnTraspasar.ImageList = Me.Imagenes
        Me.btnTraspasar.Location = New System.Drawing.Point(395, 81)
        Me.btnTraspasar.Name = "btnTraspasar"
        Me.btnTraspasar.Size = New System.Drawing.Size(117, 23)
        Me.btnTraspasar.TabIndex = 154
        Me.btnTraspasar.Text = "Traspasar"
        Me.btnTraspasar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTraspasar.UseVisualStyleBackColor = True
        '
        'btnAbrir
        '
        Me.btnAbrir.Image = CType(resources.GetObject("btnAbrir.Image"), System.Drawing.Image)
        Me.btnAbrir.Location = New System.Drawing.Point(843, 32)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(22, 22)
        Me.btnAbrir.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btnAbrir, "Abrir BBDD")
        Me.btnAbrir.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 13)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "Ruta de la base de datos :"
        '
        'txtRuta
        '
        Me.txtRuta.Location = New System.Drawing.Point(187, 34)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(650, 21)
        Me.txtRuta.TabIndex = 155
        '
        'TablaDestino
        '
        Me.TablaDestino.AllowColumnReorder = True
        Me.TablaDestino.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader20, Me.CuentaContab, Me.NomComercial})
        Me.TablaDestino.FullRowSelect = True
        Me.TablaDestino.GridLines = True
        Me.TablaDestino.Location = New System.Drawing.Point(458, 105)
        Me.TablaDestino.Name = "TablaDestino"
        Me.TablaDestino.Size = New System.Drawing.Size(442, 461)
        Me.TablaDestino.SmallImageList = Me.Imagenes
        Me.TablaDestino.TabIndex = 158
        Me.TablaDestino.UseCompatibleStateImageBehavior = False
        Me.TablaDestino.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Codigo"
        Me.ColumnHeader18.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "CIF"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Domicilio"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Poblacion"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Provincia"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Cod. Postal"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Telefono"
        Me.ColumnHeader15.Width = 70
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Fax"
        Me.ColumnHeader16.Width = 70
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "EMail"
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Telefono2"
        '
        'CuentaContab
        '
        Me.CuentaContab.Text = "CuentaContab"
        '
        'NomComercial
        '
        Me.NomComercial.Text = "NomComercial"
        '
        'Abrir
        '
        Me.Abrir.Filter = "Archivos Access|*.mdb"
        '
        'AbrirDirectorio
        '
        Me.AbrirDirectorio.SelectedPath = "C:\GrupoSP\COE07R01"
        '
        'chEliminar
        '
        Me.chEliminar.AutoSize = True
        Me.chEliminar.Checked = True
        Me.chEliminar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEliminar.Location = New System.Drawing.Point(373, 61)
        Me.chEliminar.Name = "chEliminar"
        Me.chEliminar.Size = New System.Drawing.Size(168, 17)
        Me.chEliminar.TabIndex = 159
        Me.chEliminar.Text = "Eliminar Filas Destino"
        Me.chEliminar.UseVisualStyleBackColor = True
        '
        'dlgImportacionClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(896, 594)
        Me.ControlBox = False
        Me.Controls.Add(Me.chEliminar)
        Me.Controls.Add(Me.TablaDestino)
        Me.Controls.Add(Me.btnAbrir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtRuta)
        Me.Controls.Add(Me.btnTraspasar)
        Me.Controls.Add(Me.chTodos)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TablaOrigen)
        Me.Controls.Add(Me.barra)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgImportacionClientes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importación de Clientes"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chTodos As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TablaOrigen As System.Windows.Forms.ListView
    Friend WithEvents barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents btnTraspasar As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRuta As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TablaDestino As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Abrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CuentaContab As System.Windows.Forms.ColumnHeader
    Friend WithEvents NomComercial As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AbrirDirectorio As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chEliminar As System.Windows.Forms.CheckBox
End Class
