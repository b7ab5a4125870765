<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCambioEstadoAviso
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

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCambioEstadoAviso))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.rbPendiente = New System.Windows.Forms.RadioButton
        Me.rbEnCurso = New System.Windows.Forms.RadioButton
        Me.rbReparado = New System.Windows.Forms.RadioButton
        Me.pFechaFin = New System.Windows.Forms.Panel
        Me.dtFechaFin = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.pFechaIni = New System.Windows.Forms.Panel
        Me.dtFechaIni = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cbOperario = New System.Windows.Forms.ComboBox
        Me.pFechaFin.SuspendLayout()
        Me.pFechaIni.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(301, 191)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 3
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
        Me.btnCancelar.Location = New System.Drawing.Point(213, 191)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbPendiente
        '
        Me.rbPendiente.BackColor = System.Drawing.Color.LightPink
        Me.rbPendiente.Checked = True
        Me.rbPendiente.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPendiente.Location = New System.Drawing.Point(24, 12)
        Me.rbPendiente.Name = "rbPendiente"
        Me.rbPendiente.Size = New System.Drawing.Size(173, 28)
        Me.rbPendiente.TabIndex = 5
        Me.rbPendiente.TabStop = True
        Me.rbPendiente.Text = "PENDIENTE"
        Me.rbPendiente.UseVisualStyleBackColor = False
        '
        'rbEnCurso
        '
        Me.rbEnCurso.BackColor = System.Drawing.Color.LightYellow
        Me.rbEnCurso.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEnCurso.Location = New System.Drawing.Point(24, 51)
        Me.rbEnCurso.Name = "rbEnCurso"
        Me.rbEnCurso.Size = New System.Drawing.Size(173, 28)
        Me.rbEnCurso.TabIndex = 6
        Me.rbEnCurso.Text = "EN CURSO"
        Me.rbEnCurso.UseVisualStyleBackColor = False
        '
        'rbReparado
        '
        Me.rbReparado.BackColor = System.Drawing.Color.LightGreen
        Me.rbReparado.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReparado.Location = New System.Drawing.Point(24, 90)
        Me.rbReparado.Name = "rbReparado"
        Me.rbReparado.Size = New System.Drawing.Size(173, 28)
        Me.rbReparado.TabIndex = 7
        Me.rbReparado.Text = "TERMINADO"
        Me.rbReparado.UseVisualStyleBackColor = False
        '
        'pFechaFin
        '
        Me.pFechaFin.Controls.Add(Me.dtFechaFin)
        Me.pFechaFin.Controls.Add(Me.Label20)
        Me.pFechaFin.Location = New System.Drawing.Point(224, 86)
        Me.pFechaFin.Name = "pFechaFin"
        Me.pFechaFin.Size = New System.Drawing.Size(173, 35)
        Me.pFechaFin.TabIndex = 9
        '
        'dtFechaFin
        '
        Me.dtFechaFin.Checked = False
        Me.dtFechaFin.CustomFormat = "dd/MM/yy"
        Me.dtFechaFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaFin.Location = New System.Drawing.Point(72, 8)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Size = New System.Drawing.Size(97, 21)
        Me.dtFechaFin.TabIndex = 137
        Me.dtFechaFin.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 13)
        Me.Label20.TabIndex = 138
        Me.Label20.Text = "Fecha Fin:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pFechaIni
        '
        Me.pFechaIni.Controls.Add(Me.dtFechaIni)
        Me.pFechaIni.Controls.Add(Me.Label1)
        Me.pFechaIni.Location = New System.Drawing.Point(224, 45)
        Me.pFechaIni.Name = "pFechaIni"
        Me.pFechaIni.Size = New System.Drawing.Size(173, 35)
        Me.pFechaIni.TabIndex = 10
        '
        'dtFechaIni
        '
        Me.dtFechaIni.Checked = False
        Me.dtFechaIni.CustomFormat = "dd/MM/yy"
        Me.dtFechaIni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaIni.Location = New System.Drawing.Point(72, 8)
        Me.dtFechaIni.Name = "dtFechaIni"
        Me.dtFechaIni.Size = New System.Drawing.Size(97, 21)
        Me.dtFechaIni.TabIndex = 137
        Me.dtFechaIni.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 138
        Me.Label1.Text = "Fecha Ini.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(11, 133)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 142
        Me.Label21.Text = "Operario:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbOperario
        '
        Me.cbOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOperario.Location = New System.Drawing.Point(24, 152)
        Me.cbOperario.Name = "cbOperario"
        Me.cbOperario.Size = New System.Drawing.Size(369, 21)
        Me.cbOperario.TabIndex = 143
        '
        'dlgCambioEstadoAviso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 224)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cbOperario)
        Me.Controls.Add(Me.pFechaIni)
        Me.Controls.Add(Me.pFechaFin)
        Me.Controls.Add(Me.rbReparado)
        Me.Controls.Add(Me.rbEnCurso)
        Me.Controls.Add(Me.rbPendiente)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgCambioEstadoAviso"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambiar Estado de Reparación"
        Me.pFechaFin.ResumeLayout(False)
        Me.pFechaFin.PerformLayout()
        Me.pFechaIni.ResumeLayout(False)
        Me.pFechaIni.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbPendiente As System.Windows.Forms.RadioButton
    Friend WithEvents rbEnCurso As System.Windows.Forms.RadioButton
    Friend WithEvents rbReparado As System.Windows.Forms.RadioButton
    Friend WithEvents pFechaFin As System.Windows.Forms.Panel
    Friend WithEvents dtFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pFechaIni As System.Windows.Forms.Panel
    Friend WithEvents dtFechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbOperario As System.Windows.Forms.ComboBox
End Class
