<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfiguracionMargenesFamilias
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfiguracionMargenesFamilias))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Arbol = New System.Windows.Forms.TreeView
        Me.ArbolMarcas = New System.Windows.Forms.TreeView
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.chAplicarMargen = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtMargen = New System.Windows.Forms.TextBox
        Me.pMargen = New System.Windows.Forms.Panel
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.chActualizar = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.pMargen.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Arbol)
        Me.GroupBox1.Controls.Add(Me.ArbolMarcas)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 536)
        Me.GroupBox1.TabIndex = 107
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Familias"
        '
        'Arbol
        '
        Me.Arbol.BackColor = System.Drawing.Color.AliceBlue
        Me.Arbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Arbol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Arbol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arbol.Location = New System.Drawing.Point(3, 17)
        Me.Arbol.Name = "Arbol"
        Me.Arbol.Size = New System.Drawing.Size(326, 516)
        Me.Arbol.TabIndex = 105
        '
        'ArbolMarcas
        '
        Me.ArbolMarcas.BackColor = System.Drawing.Color.AliceBlue
        Me.ArbolMarcas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ArbolMarcas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArbolMarcas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArbolMarcas.Location = New System.Drawing.Point(3, 17)
        Me.ArbolMarcas.Name = "ArbolMarcas"
        Me.ArbolMarcas.Size = New System.Drawing.Size(326, 516)
        Me.ArbolMarcas.TabIndex = 106
        Me.ArbolMarcas.Visible = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(493, 491)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(107, 37)
        Me.btnAceptar.TabIndex = 109
        Me.btnAceptar.Text = "Salir"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chAplicarMargen
        '
        Me.chAplicarMargen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAplicarMargen.Location = New System.Drawing.Point(344, 17)
        Me.chAplicarMargen.Name = "chAplicarMargen"
        Me.chAplicarMargen.Size = New System.Drawing.Size(256, 37)
        Me.chAplicarMargen.TabIndex = 114
        Me.chAplicarMargen.Text = "Aplicar margen fijo para los articulos de la familia/subfamilia/grupo"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 113
        Me.Label18.Text = "Margen :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMargen
        '
        Me.txtMargen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargen.Location = New System.Drawing.Point(85, 3)
        Me.txtMargen.MaxLength = 20
        Me.txtMargen.Name = "txtMargen"
        Me.txtMargen.Size = New System.Drawing.Size(95, 21)
        Me.txtMargen.TabIndex = 112
        Me.txtMargen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pMargen
        '
        Me.pMargen.Controls.Add(Me.txtMargen)
        Me.pMargen.Controls.Add(Me.Label18)
        Me.pMargen.Location = New System.Drawing.Point(344, 70)
        Me.pMargen.Name = "pMargen"
        Me.pMargen.Size = New System.Drawing.Size(194, 30)
        Me.pMargen.TabIndex = 115
        Me.pMargen.Visible = False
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
        Me.Imagenes.Images.SetKeyName(18, "")
        Me.Imagenes.Images.SetKeyName(19, "")
        Me.Imagenes.Images.SetKeyName(20, "")
        Me.Imagenes.Images.SetKeyName(21, "")
        Me.Imagenes.Images.SetKeyName(22, "")
        Me.Imagenes.Images.SetKeyName(23, "")
        Me.Imagenes.Images.SetKeyName(24, "")
        Me.Imagenes.Images.SetKeyName(25, "")
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(344, 124)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 27)
        Me.Button1.TabIndex = 116
        Me.Button1.Text = "Guardar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chActualizar
        '
        Me.chActualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chActualizar.Location = New System.Drawing.Point(344, 260)
        Me.chActualizar.Name = "chActualizar"
        Me.chActualizar.Size = New System.Drawing.Size(268, 37)
        Me.chActualizar.TabIndex = 117
        Me.chActualizar.Text = "Actualizar PVP de Articulos Automaticamente en facturas de entrada."
        '
        'dlgConfiguracionMargenesFamilias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.chActualizar)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pMargen)
        Me.Controls.Add(Me.chAplicarMargen)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgConfiguracionMargenesFamilias"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Configuración Margenes de Familias/Subfamilias/Grupos"
        Me.GroupBox1.ResumeLayout(False)
        Me.pMargen.ResumeLayout(False)
        Me.pMargen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Arbol As System.Windows.Forms.TreeView
    Friend WithEvents ArbolMarcas As System.Windows.Forms.TreeView
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents chAplicarMargen As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtMargen As System.Windows.Forms.TextBox
    Friend WithEvents pMargen As System.Windows.Forms.Panel
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chActualizar As System.Windows.Forms.CheckBox
End Class
