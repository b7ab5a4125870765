<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigTraspaso
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents lbRuta As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sdGuardarFichero As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(dlgConfigTraspaso))
		Me.Button1 = New System.Windows.Forms.Button
		Me.Button2 = New System.Windows.Forms.Button
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.txtContraseña = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.lbRuta = New System.Windows.Forms.Label
		Me.btnExaminar = New System.Windows.Forms.Button
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.sdGuardarFichero = New System.Windows.Forms.SaveFileDialog
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Button1
		'
		Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
		Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button1.Location = New System.Drawing.Point(411, 84)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(85, 27)
		Me.Button1.TabIndex = 2
		Me.Button1.Text = "Aceptar"
		Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Button2
		'
		Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
		Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button2.Location = New System.Drawing.Point(9, 84)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(85, 27)
		Me.Button2.TabIndex = 3
		Me.Button2.Text = "Cancelar"
		Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.txtContraseña)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.lbRuta)
		Me.GroupBox1.Controls.Add(Me.btnExaminar)
		Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(9, 9)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(486, 72)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Ruta a archivo de traspaso"
		'
		'txtContraseña
		'
		Me.txtContraseña.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtContraseña.Location = New System.Drawing.Point(90, 42)
		Me.txtContraseña.Name = "txtContraseña"
		Me.txtContraseña.Size = New System.Drawing.Size(99, 21)
		Me.txtContraseña.TabIndex = 148
		Me.txtContraseña.Text = ""
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(9, 45)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(78, 18)
		Me.Label1.TabIndex = 147
		Me.Label1.Text = "Contraseña:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbRuta
		'
		Me.lbRuta.BackColor = System.Drawing.SystemColors.Info
		Me.lbRuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lbRuta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbRuta.Location = New System.Drawing.Point(9, 21)
		Me.lbRuta.Name = "lbRuta"
		Me.lbRuta.Size = New System.Drawing.Size(435, 18)
		Me.lbRuta.TabIndex = 146
		'
		'btnExaminar
		'
		Me.btnExaminar.Location = New System.Drawing.Point(450, 21)
		Me.btnExaminar.Name = "btnExaminar"
		Me.btnExaminar.Size = New System.Drawing.Size(27, 18)
		Me.btnExaminar.TabIndex = 2
		Me.btnExaminar.Text = "..."
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.DefaultExt = "mdb"
		Me.OpenFileDialog1.Filter = "Archivos de Access|*.mdb"
		Me.OpenFileDialog1.Title = "Indicar la ruta del archivo de traspaso"
		'
		'sdGuardarFichero
		'
		Me.sdGuardarFichero.DefaultExt = "txt"
		Me.sdGuardarFichero.FileName = "Contab.txt"
		Me.sdGuardarFichero.Filter = "Archivos de Texto|*.txt"
		Me.sdGuardarFichero.Title = "Indicar la Ruta del Fichero a Generar"
		'
		'dlgConfigTraspaso
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(501, 115)
		Me.ControlBox = False
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Button2)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.Name = "dlgConfigTraspaso"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Configuración Traspaso Baselec"
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
