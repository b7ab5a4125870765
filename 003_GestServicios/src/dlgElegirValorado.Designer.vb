<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgElegirValorado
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgElegirValorado))
        Me.rbNoValorado = New System.Windows.Forms.RadioButton
        Me.rbValorado = New System.Windows.Forms.RadioButton
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.chStock = New System.Windows.Forms.CheckBox
        Me.pValorado = New System.Windows.Forms.Panel
        Me.rbPvp = New System.Windows.Forms.RadioButton
        Me.rbCoste = New System.Windows.Forms.RadioButton
        Me.pValorado.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbNoValorado
        '
        Me.rbNoValorado.AutoSize = True
        Me.rbNoValorado.Location = New System.Drawing.Point(149, 19)
        Me.rbNoValorado.Name = "rbNoValorado"
        Me.rbNoValorado.Size = New System.Drawing.Size(139, 17)
        Me.rbNoValorado.TabIndex = 189
        Me.rbNoValorado.Text = "Listado No Valorado"
        Me.rbNoValorado.UseVisualStyleBackColor = True
        '
        'rbValorado
        '
        Me.rbValorado.AutoSize = True
        Me.rbValorado.Checked = True
        Me.rbValorado.Location = New System.Drawing.Point(12, 19)
        Me.rbValorado.Name = "rbValorado"
        Me.rbValorado.Size = New System.Drawing.Size(120, 17)
        Me.rbValorado.TabIndex = 188
        Me.rbValorado.TabStop = True
        Me.rbValorado.Text = "Listado Valorado"
        Me.rbValorado.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(214, 105)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 186
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(123, 105)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 187
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'chStock
        '
        Me.chStock.AutoSize = True
        Me.chStock.Checked = True
        Me.chStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chStock.Location = New System.Drawing.Point(12, 82)
        Me.chStock.Name = "chStock"
        Me.chStock.Size = New System.Drawing.Size(164, 17)
        Me.chStock.TabIndex = 190
        Me.chStock.Text = "Solo Articulos con Stock"
        Me.chStock.UseVisualStyleBackColor = True
        '
        'pValorado
        '
        Me.pValorado.Controls.Add(Me.rbCoste)
        Me.pValorado.Controls.Add(Me.rbPvp)
        Me.pValorado.Location = New System.Drawing.Point(12, 42)
        Me.pValorado.Name = "pValorado"
        Me.pValorado.Size = New System.Drawing.Size(164, 34)
        Me.pValorado.TabIndex = 191
        '
        'rbPvp
        '
        Me.rbPvp.AutoSize = True
        Me.rbPvp.Checked = True
        Me.rbPvp.Location = New System.Drawing.Point(3, 9)
        Me.rbPvp.Name = "rbPvp"
        Me.rbPvp.Size = New System.Drawing.Size(47, 17)
        Me.rbPvp.TabIndex = 189
        Me.rbPvp.Text = "PVP"
        Me.rbPvp.UseVisualStyleBackColor = True
        '
        'rbCoste
        '
        Me.rbCoste.AutoSize = True
        Me.rbCoste.Location = New System.Drawing.Point(75, 9)
        Me.rbCoste.Name = "rbCoste"
        Me.rbCoste.Size = New System.Drawing.Size(58, 17)
        Me.rbCoste.TabIndex = 190
        Me.rbCoste.Text = "Coste"
        Me.rbCoste.UseVisualStyleBackColor = True
        '
        'dlgElegirValorado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(311, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.pValorado)
        Me.Controls.Add(Me.chStock)
        Me.Controls.Add(Me.rbNoValorado)
        Me.Controls.Add(Me.rbValorado)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgElegirValorado"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Tipo Impresión"
        Me.pValorado.ResumeLayout(False)
        Me.pValorado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbNoValorado As System.Windows.Forms.RadioButton
    Friend WithEvents rbValorado As System.Windows.Forms.RadioButton
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chStock As System.Windows.Forms.CheckBox
    Friend WithEvents pValorado As System.Windows.Forms.Panel
    Friend WithEvents rbCoste As System.Windows.Forms.RadioButton
    Friend WithEvents rbPvp As System.Windows.Forms.RadioButton
End Class
