<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTraspaso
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
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbRuta = New System.Windows.Forms.Label()
        Me.btnFamilia = New System.Windows.Forms.Button()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.btnSubfamilia = New System.Windows.Forms.Button()
        Me.lbSubfamilia = New System.Windows.Forms.Label()
        Me.btnGrupo = New System.Windows.Forms.Button()
        Me.lbGrupo = New System.Windows.Forms.Label()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbRuta)
        Me.GroupBox1.Controls.Add(Me.btnFamilia)
        Me.GroupBox1.Controls.Add(Me.lbFamilia)
        Me.GroupBox1.Controls.Add(Me.btnSubfamilia)
        Me.GroupBox1.Controls.Add(Me.lbSubfamilia)
        Me.GroupBox1.Controls.Add(Me.btnGrupo)
        Me.GroupBox1.Controls.Add(Me.lbGrupo)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(486, 142)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Artículos del archivo de traspaso"
        '
        'lbRuta
        '
        Me.lbRuta.Location = New System.Drawing.Point(9, 20)
        Me.lbRuta.Name = "lbRuta"
        Me.lbRuta.Size = New System.Drawing.Size(468, 18)
        Me.lbRuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'btnFamilia
        '
        Me.btnFamilia.Location = New System.Drawing.Point(9, 44)
        Me.btnFamilia.Name = "btnFamilia"
        Me.btnFamilia.Size = New System.Drawing.Size(85, 25)
        Me.btnFamilia.TabIndex = 0
        Me.btnFamilia.Text = "Familia..."
        '
        'lbFamilia
        '
        Me.lbFamilia.Location = New System.Drawing.Point(100, 48)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(377, 18)
        Me.lbFamilia.Text = "<NINGUNA>"
        '
        'btnSubfamilia
        '
        Me.btnSubfamilia.Location = New System.Drawing.Point(9, 75)
        Me.btnSubfamilia.Name = "btnSubfamilia"
        Me.btnSubfamilia.Size = New System.Drawing.Size(85, 25)
        Me.btnSubfamilia.TabIndex = 1
        Me.btnSubfamilia.Text = "Subfamilia..."
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.Location = New System.Drawing.Point(100, 79)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(377, 18)
        Me.lbSubfamilia.Text = "<NINGUNA>"
        '
        'btnGrupo
        '
        Me.btnGrupo.Location = New System.Drawing.Point(9, 106)
        Me.btnGrupo.Name = "btnGrupo"
        Me.btnGrupo.Size = New System.Drawing.Size(85, 25)
        Me.btnGrupo.TabIndex = 2
        Me.btnGrupo.Text = "Grupo..."
        '
        'lbGrupo
        '
        Me.lbGrupo.Location = New System.Drawing.Point(100, 110)
        Me.lbGrupo.Name = "lbGrupo"
        Me.lbGrupo.Size = New System.Drawing.Size(377, 18)
        Me.lbGrupo.Text = "<NINGUNO>"
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(9, 156)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(486, 12)
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(410, 176)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(9, 176)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        '
        'dlgTraspaso
        '
        Me.AcceptButton = Me.btnAceptar
        Me.CancelButton = Me.btnCancelar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 212)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgTraspaso"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Agregar Artículos Baselec"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbRuta As System.Windows.Forms.Label
    Friend WithEvents btnFamilia As System.Windows.Forms.Button
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnSubfamilia As System.Windows.Forms.Button
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnGrupo As System.Windows.Forms.Button
    Friend WithEvents lbGrupo As System.Windows.Forms.Label
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
