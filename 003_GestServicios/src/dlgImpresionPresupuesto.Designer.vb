<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImpresionPresupuesto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImpresionPresupuesto))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.chResumen = New System.Windows.Forms.CheckBox
        Me.chPartidaPrincipal = New System.Windows.Forms.CheckBox
        Me.chPartidas = New System.Windows.Forms.CheckBox
        Me.chClausulas = New System.Windows.Forms.CheckBox
        Me.chObservaciones = New System.Windows.Forms.CheckBox
        Me.chSalto1 = New System.Windows.Forms.CheckBox
        Me.chSalto2 = New System.Windows.Forms.CheckBox
        Me.chSalto3 = New System.Windows.Forms.CheckBox
        Me.chSalto4 = New System.Windows.Forms.CheckBox
        Me.chIncluirFichas = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(148, 277)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(99, 27)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(43, 277)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(99, 27)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chResumen
        '
        Me.chResumen.AutoSize = True
        Me.chResumen.Location = New System.Drawing.Point(22, 12)
        Me.chResumen.Name = "chResumen"
        Me.chResumen.Size = New System.Drawing.Size(184, 17)
        Me.chResumen.TabIndex = 7
        Me.chResumen.Text = "Resumen / Valoración Total"
        Me.chResumen.UseVisualStyleBackColor = True
        '
        'chPartidaPrincipal
        '
        Me.chPartidaPrincipal.AutoSize = True
        Me.chPartidaPrincipal.Location = New System.Drawing.Point(22, 108)
        Me.chPartidaPrincipal.Name = "chPartidaPrincipal"
        Me.chPartidaPrincipal.Size = New System.Drawing.Size(118, 17)
        Me.chPartidaPrincipal.TabIndex = 9
        Me.chPartidaPrincipal.Text = "Partida Principal"
        Me.chPartidaPrincipal.UseVisualStyleBackColor = True
        '
        'chPartidas
        '
        Me.chPartidas.AutoSize = True
        Me.chPartidas.Location = New System.Drawing.Point(22, 161)
        Me.chPartidas.Name = "chPartidas"
        Me.chPartidas.Size = New System.Drawing.Size(72, 17)
        Me.chPartidas.TabIndex = 10
        Me.chPartidas.Text = "Partidas"
        Me.chPartidas.UseVisualStyleBackColor = True
        '
        'chClausulas
        '
        Me.chClausulas.AutoSize = True
        Me.chClausulas.Location = New System.Drawing.Point(22, 205)
        Me.chClausulas.Name = "chClausulas"
        Me.chClausulas.Size = New System.Drawing.Size(81, 17)
        Me.chClausulas.TabIndex = 11
        Me.chClausulas.Text = "Clausulas"
        Me.chClausulas.UseVisualStyleBackColor = True
        '
        'chObservaciones
        '
        Me.chObservaciones.AutoSize = True
        Me.chObservaciones.Location = New System.Drawing.Point(22, 59)
        Me.chObservaciones.Name = "chObservaciones"
        Me.chObservaciones.Size = New System.Drawing.Size(110, 17)
        Me.chObservaciones.TabIndex = 12
        Me.chObservaciones.Text = "Observaciones"
        Me.chObservaciones.UseVisualStyleBackColor = True
        '
        'chSalto1
        '
        Me.chSalto1.AutoSize = True
        Me.chSalto1.Checked = True
        Me.chSalto1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chSalto1.Location = New System.Drawing.Point(107, 32)
        Me.chSalto1.Name = "chSalto1"
        Me.chSalto1.Size = New System.Drawing.Size(102, 17)
        Me.chSalto1.TabIndex = 13
        Me.chSalto1.Text = "Saltar Página"
        Me.chSalto1.UseVisualStyleBackColor = True
        '
        'chSalto2
        '
        Me.chSalto2.AutoSize = True
        Me.chSalto2.Checked = True
        Me.chSalto2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chSalto2.Location = New System.Drawing.Point(107, 82)
        Me.chSalto2.Name = "chSalto2"
        Me.chSalto2.Size = New System.Drawing.Size(102, 17)
        Me.chSalto2.TabIndex = 14
        Me.chSalto2.Text = "Saltar Página"
        Me.chSalto2.UseVisualStyleBackColor = True
        '
        'chSalto3
        '
        Me.chSalto3.AutoSize = True
        Me.chSalto3.Checked = True
        Me.chSalto3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chSalto3.Location = New System.Drawing.Point(107, 131)
        Me.chSalto3.Name = "chSalto3"
        Me.chSalto3.Size = New System.Drawing.Size(102, 17)
        Me.chSalto3.TabIndex = 15
        Me.chSalto3.Text = "Saltar Página"
        Me.chSalto3.UseVisualStyleBackColor = True
        '
        'chSalto4
        '
        Me.chSalto4.AutoSize = True
        Me.chSalto4.Checked = True
        Me.chSalto4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chSalto4.Location = New System.Drawing.Point(107, 176)
        Me.chSalto4.Name = "chSalto4"
        Me.chSalto4.Size = New System.Drawing.Size(102, 17)
        Me.chSalto4.TabIndex = 16
        Me.chSalto4.Text = "Saltar Página"
        Me.chSalto4.UseVisualStyleBackColor = True
        '
        'chIncluirFichas
        '
        Me.chIncluirFichas.AutoSize = True
        Me.chIncluirFichas.Location = New System.Drawing.Point(22, 239)
        Me.chIncluirFichas.Name = "chIncluirFichas"
        Me.chIncluirFichas.Size = New System.Drawing.Size(172, 17)
        Me.chIncluirFichas.TabIndex = 18
        Me.chIncluirFichas.Text = "Incluir Fichas de Artículos"
        Me.chIncluirFichas.UseVisualStyleBackColor = True
        '
        'dlgImpresionPresupuesto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 338)
        Me.ControlBox = False
        Me.Controls.Add(Me.chIncluirFichas)
        Me.Controls.Add(Me.chSalto4)
        Me.Controls.Add(Me.chSalto3)
        Me.Controls.Add(Me.chSalto2)
        Me.Controls.Add(Me.chSalto1)
        Me.Controls.Add(Me.chObservaciones)
        Me.Controls.Add(Me.chClausulas)
        Me.Controls.Add(Me.chPartidas)
        Me.Controls.Add(Me.chPartidaPrincipal)
        Me.Controls.Add(Me.chResumen)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "dlgImpresionPresupuesto"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impresión Presupuesto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chResumen As System.Windows.Forms.CheckBox
    Friend WithEvents chPartidaPrincipal As System.Windows.Forms.CheckBox
    Friend WithEvents chPartidas As System.Windows.Forms.CheckBox
    Friend WithEvents chClausulas As System.Windows.Forms.CheckBox
    Friend WithEvents chObservaciones As System.Windows.Forms.CheckBox
    Friend WithEvents chSalto1 As System.Windows.Forms.CheckBox
    Friend WithEvents chSalto2 As System.Windows.Forms.CheckBox
    Friend WithEvents chSalto3 As System.Windows.Forms.CheckBox
    Friend WithEvents chSalto4 As System.Windows.Forms.CheckBox
    Friend WithEvents chIncluirFichas As System.Windows.Forms.CheckBox
End Class
