<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportacionArticulos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportacionArticulos))
        Me.btnImportar = New System.Windows.Forms.Button
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.lbInformacion = New System.Windows.Forms.Label
        Me.btnCerrar = New System.Windows.Forms.Button
        Me.btnImportarArticulos = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnImportar
        '
        Me.btnImportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportar.Location = New System.Drawing.Point(12, 12)
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(535, 41)
        Me.btnImportar.TabIndex = 25
        Me.btnImportar.Text = "Importar Datos de ICCECAT"
        Me.btnImportar.UseVisualStyleBackColor = True
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(12, 159)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(448, 23)
        Me.Barra.TabIndex = 26
        '
        'lbInformacion
        '
        Me.lbInformacion.Location = New System.Drawing.Point(12, 133)
        Me.lbInformacion.Name = "lbInformacion"
        Me.lbInformacion.Size = New System.Drawing.Size(448, 23)
        Me.lbInformacion.TabIndex = 27
        Me.lbInformacion.Text = "Estado"
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.AliceBlue
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCerrar.Location = New System.Drawing.Point(466, 110)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(81, 72)
        Me.btnCerrar.TabIndex = 28
        Me.btnCerrar.Text = "Cerrar &Ventana"
        Me.btnCerrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'btnImportarArticulos
        '
        Me.btnImportarArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportarArticulos.Location = New System.Drawing.Point(12, 59)
        Me.btnImportarArticulos.Name = "btnImportarArticulos"
        Me.btnImportarArticulos.Size = New System.Drawing.Size(535, 41)
        Me.btnImportarArticulos.TabIndex = 29
        Me.btnImportarArticulos.Text = "Importar Articulos"
        Me.btnImportarArticulos.UseVisualStyleBackColor = True
        '
        'dlgImportacionArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(561, 204)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnImportarArticulos)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.lbInformacion)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.btnImportar)
        Me.KeyPreview = True
        Me.Name = "dlgImportacionArticulos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importacion de Articulos ICCECAT"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImportar As System.Windows.Forms.Button
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents lbInformacion As System.Windows.Forms.Label
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents btnImportarArticulos As System.Windows.Forms.Button
End Class
