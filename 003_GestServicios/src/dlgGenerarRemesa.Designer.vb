<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgGenerarRemesa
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbNRemesa = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbEntidad = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.opNorma19 = New System.Windows.Forms.RadioButton
        Me.opNorma58 = New System.Windows.Forms.RadioButton
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nº Remesa:"
        '
        'lbNRemesa
        '
        Me.lbNRemesa.BackColor = System.Drawing.SystemColors.Info
        Me.lbNRemesa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNRemesa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNRemesa.Location = New System.Drawing.Point(110, 12)
        Me.lbNRemesa.Name = "lbNRemesa"
        Me.lbNRemesa.Size = New System.Drawing.Size(120, 21)
        Me.lbNRemesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Entidad:"
        '
        'cbEntidad
        '
        Me.cbEntidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEntidad.Location = New System.Drawing.Point(110, 43)
        Me.cbEntidad.Name = "cbEntidad"
        Me.cbEntidad.Size = New System.Drawing.Size(250, 21)
        Me.cbEntidad.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opNorma19)
        Me.GroupBox1.Controls.Add(Me.opNorma58)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 48)
        Me.GroupBox1.Text = "Norma"
        '
        'opNorma19
        '
        Me.opNorma19.AutoSize = True
        Me.opNorma19.Checked = True
        Me.opNorma19.Location = New System.Drawing.Point(16, 20)
        Me.opNorma19.Name = "opNorma19"
        Me.opNorma19.TabIndex = 1
        Me.opNorma19.TabStop = True
        Me.opNorma19.Text = "Cuaderno 19"
        '
        'opNorma58
        '
        Me.opNorma58.AutoSize = True
        Me.opNorma58.Location = New System.Drawing.Point(180, 20)
        Me.opNorma58.Name = "opNorma58"
        Me.opNorma58.TabIndex = 2
        Me.opNorma58.Text = "Cuaderno 58"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(184, 134)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(275, 134)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        '
        'dlgGenerarRemesa
        '
        Me.AcceptButton = Me.btnAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(374, 173)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbNRemesa)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbEntidad)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgGenerarRemesa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Generar Remesa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbNRemesa As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbEntidad As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opNorma19 As System.Windows.Forms.RadioButton
    Friend WithEvents opNorma58 As System.Windows.Forms.RadioButton
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
