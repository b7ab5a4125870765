<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgActivacionyDemo
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    Friend WithEvents lbMensaje As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbVersion As System.Windows.Forms.ComboBox
    Friend WithEvents btnActivar As System.Windows.Forms.Button
    Friend WithEvents btnDemo As System.Windows.Forms.Button
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbMensaje = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbVersion = New System.Windows.Forms.ComboBox
        Me.btnActivar = New System.Windows.Forms.Button
        Me.btnDemo = New System.Windows.Forms.Button
        Me.btnSalir = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbMensaje
        '
        Me.lbMensaje.Location = New System.Drawing.Point(12, 12)
        Me.lbMensaje.Name = "lbMensaje"
        Me.lbMensaje.Size = New System.Drawing.Size(414, 45)
        Me.lbMensaje.TabIndex = 0
        Me.lbMensaje.Text = "No se ha encontrado la licencia de este producto. Elija la versión adquirida y pulse Activar, o continúe con la versión demostrativa."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Versión:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbVersion
        '
        Me.cbVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVersion.Items.AddRange(New Object() {"0985 - EMPRESAS DE SERVICIOS", "0971 - EMPRESAS DE SERVICIOS ELECTRICOS", "0932 - TIENDAS DE INFORMATICA", "0940 - TIENDAS DE INFORMATICA (VERSION BBDD)"})
        Me.cbVersion.Location = New System.Drawing.Point(88, 67)
        Me.cbVersion.Name = "cbVersion"
        Me.cbVersion.Size = New System.Drawing.Size(338, 21)
        Me.cbVersion.TabIndex = 2
        '
        'btnActivar
        '
        Me.btnActivar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivar.Location = New System.Drawing.Point(12, 106)
        Me.btnActivar.Name = "btnActivar"
        Me.btnActivar.Size = New System.Drawing.Size(120, 30)
        Me.btnActivar.TabIndex = 3
        Me.btnActivar.Text = "&Activar"
        '
        'btnDemo
        '
        Me.btnDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDemo.Location = New System.Drawing.Point(138, 106)
        Me.btnDemo.Name = "btnDemo"
        Me.btnDemo.Size = New System.Drawing.Size(162, 30)
        Me.btnDemo.TabIndex = 4
        Me.btnDemo.Text = "Versión &Demostrativa"
        '
        'btnSalir
        '
        Me.btnSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(306, 106)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(120, 30)
        Me.btnSalir.TabIndex = 5
        Me.btnSalir.Text = "&Salir"
        '
        'dlgActivacionyDemo
        '
        Me.AcceptButton = Me.btnDemo
        Me.ClientSize = New System.Drawing.Size(438, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbMensaje)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbVersion)
        Me.Controls.Add(Me.btnActivar)
        Me.Controls.Add(Me.btnDemo)
        Me.Controls.Add(Me.btnSalir)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "dlgActivacionyDemo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activación del producto"
        Me.ResumeLayout(False)

    End Sub

End Class
