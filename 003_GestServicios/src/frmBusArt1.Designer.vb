Partial Class frmBusArt1
    Inherits System.Windows.Forms.Form

    'Descripción: Formulario para la búsqueda de articulos
#Region " Código generado por el Diseñador de Windows Forms "

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRefFab As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodArticulo As System.Windows.Forms.TextBox
    Friend WithEvents cbMarca As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbFamilia As System.Windows.Forms.ComboBox
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCodBarras As System.Windows.Forms.TextBox
    Friend WithEvents txtCodPropio As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents gbFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cIndice As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodArt As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodPropio As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodBarras As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDescripcion As System.Windows.Forms.ColumnHeader
    Friend WithEvents cRefFab As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFamilia As System.Windows.Forms.ColumnHeader
    Friend WithEvents cMarca As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRefFab = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtArticulo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCodArticulo = New System.Windows.Forms.TextBox
        Me.cbMarca = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbFamilia = New System.Windows.Forms.ComboBox
        Me.txtReferencia = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCodBarras = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCodPropio = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.gbFiltro = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cIndice = New System.Windows.Forms.ColumnHeader
        Me.cCodArt = New System.Windows.Forms.ColumnHeader
        Me.cNombre = New System.Windows.Forms.ColumnHeader
        Me.cCodPropio = New System.Windows.Forms.ColumnHeader
        Me.cCodBarras = New System.Windows.Forms.ColumnHeader
        Me.cDescripcion = New System.Windows.Forms.ColumnHeader
        Me.cRefFab = New System.Windows.Forms.ColumnHeader
        Me.cFamilia = New System.Windows.Forms.ColumnHeader
        Me.cMarca = New System.Windows.Forms.ColumnHeader
        Me.gbFiltro.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(9, 54)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(105, 30)
        Me.btnCancelar.TabIndex = 10
        Me.btnCancelar.Text = "Cancelar (Esc)"
        '
        'btnAceptar
        '
        Me.btnAceptar.CausesValidation = False
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(9, 21)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(105, 30)
        Me.btnAceptar.TabIndex = 9
        Me.btnAceptar.Text = "Aceptar (F4)"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Desc. Fabricante:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtRefFab
        '
        Me.txtRefFab.Location = New System.Drawing.Point(108, 42)
        Me.txtRefFab.Name = "txtRefFab"
        Me.txtRefFab.Size = New System.Drawing.Size(495, 21)
        Me.txtRefFab.TabIndex = 3
        Me.txtRefFab.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(51, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Articulo:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtArticulo
        '
        Me.txtArticulo.Location = New System.Drawing.Point(108, 18)
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(336, 21)
        Me.txtArticulo.TabIndex = 0
        Me.txtArticulo.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(450, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Código Articulo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCodArticulo
        '
        Me.txtCodArticulo.Location = New System.Drawing.Point(549, 18)
        Me.txtCodArticulo.Name = "txtCodArticulo"
        Me.txtCodArticulo.Size = New System.Drawing.Size(54, 21)
        Me.txtCodArticulo.TabIndex = 1
        Me.txtCodArticulo.Text = ""
        '
        'cbMarca
        '
        Me.cbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMarca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMarca.Location = New System.Drawing.Point(399, 66)
        Me.cbMarca.Name = "cbMarca"
        Me.cbMarca.Size = New System.Drawing.Size(204, 21)
        Me.cbMarca.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(351, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 15)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Marca:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(48, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Familia:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbFamilia
        '
        Me.cbFamilia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFamilia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFamilia.Location = New System.Drawing.Point(108, 66)
        Me.cbFamilia.Name = "cbFamilia"
        Me.cbFamilia.Size = New System.Drawing.Size(232, 21)
        Me.cbFamilia.TabIndex = 5
        '
        'txtReferencia
        '
        Me.txtReferencia.Location = New System.Drawing.Point(708, 66)
        Me.txtReferencia.MaxLength = 20
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(129, 21)
        Me.txtReferencia.TabIndex = 7
        Me.txtReferencia.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(603, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 16)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Ref. Fabricante:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCodBarras
        '
        Me.txtCodBarras.Location = New System.Drawing.Point(708, 18)
        Me.txtCodBarras.MaxLength = 20
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Size = New System.Drawing.Size(129, 21)
        Me.txtCodBarras.TabIndex = 2
        Me.txtCodBarras.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(612, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 16)
        Me.Label8.TabIndex = 76
        Me.Label8.Text = "Código Barras:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCodPropio
        '
        Me.txtCodPropio.Location = New System.Drawing.Point(708, 42)
        Me.txtCodPropio.MaxLength = 20
        Me.txtCodPropio.Name = "txtCodPropio"
        Me.txtCodPropio.Size = New System.Drawing.Size(129, 21)
        Me.txtCodPropio.TabIndex = 4
        Me.txtCodPropio.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(603, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 16)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "Código Propio:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'gbFiltro
        '
        Me.gbFiltro.Controls.Add(Me.cbFamilia)
        Me.gbFiltro.Controls.Add(Me.txtCodArticulo)
        Me.gbFiltro.Controls.Add(Me.txtReferencia)
        Me.gbFiltro.Controls.Add(Me.Label2)
        Me.gbFiltro.Controls.Add(Me.Label3)
        Me.gbFiltro.Controls.Add(Me.Label7)
        Me.gbFiltro.Controls.Add(Me.txtCodBarras)
        Me.gbFiltro.Controls.Add(Me.txtRefFab)
        Me.gbFiltro.Controls.Add(Me.txtArticulo)
        Me.gbFiltro.Controls.Add(Me.txtCodPropio)
        Me.gbFiltro.Controls.Add(Me.Label8)
        Me.gbFiltro.Controls.Add(Me.Label1)
        Me.gbFiltro.Controls.Add(Me.cbMarca)
        Me.gbFiltro.Controls.Add(Me.Label5)
        Me.gbFiltro.Controls.Add(Me.Label4)
        Me.gbFiltro.Controls.Add(Me.Label9)
        Me.gbFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFiltro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFiltro.Location = New System.Drawing.Point(0, 0)
        Me.gbFiltro.Name = "gbFiltro"
        Me.gbFiltro.Size = New System.Drawing.Size(846, 93)
        Me.gbFiltro.TabIndex = 0
        Me.gbFiltro.TabStop = False
        Me.gbFiltro.Text = "Filtro"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnAceptar)
        Me.GroupBox1.Controls.Add(Me.btnCancelar)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(846, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(123, 93)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbFiltro)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(969, 93)
        Me.Panel1.TabIndex = 0
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cIndice, Me.cCodArt, Me.cNombre, Me.cCodPropio, Me.cCodBarras, Me.cDescripcion, Me.cRefFab, Me.cFamilia, Me.cMarca})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(0, 93)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(969, 517)
        Me.Tabla.TabIndex = 9
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cIndice
        '
        Me.cIndice.Text = ">"
        Me.cIndice.Width = 36
        '
        'cCodArt
        '
        Me.cCodArt.Text = "Cod.Art"
        Me.cCodArt.Width = 52
        '
        'cNombre
        '
        Me.cNombre.Text = "Nombre"
        Me.cNombre.Width = 193
        '
        'cCodPropio
        '
        Me.cCodPropio.Text = "Cod. Propio"
        Me.cCodPropio.Width = 100
        '
        'cCodBarras
        '
        Me.cCodBarras.Text = "Cod. Barras"
        Me.cCodBarras.Width = 97
        '
        'cDescripcion
        '
        Me.cDescripcion.Text = "Descripcion"
        Me.cDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cDescripcion.Width = 201
        '
        'cRefFab
        '
        Me.cRefFab.Text = "Ref. Fab."
        Me.cRefFab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cRefFab.Width = 89
        '
        'cFamilia
        '
        Me.cFamilia.Text = "Familia"
        Me.cFamilia.Width = 90
        '
        'cMarca
        '
        Me.cMarca.Text = "Marca"
        Me.cMarca.Width = 87
        '
        'frmBusArt1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(969, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmBusArt1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BUSCAR ARTICULO"
        Me.gbFiltro.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
