<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgIncrementarStock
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
        Me.rbIncrementar = New System.Windows.Forms.RadioButton
        Me.rbEstablecer = New System.Windows.Forms.RadioButton
        Me.lbStock = New System.Windows.Forms.Label
        Me.udStock = New System.Windows.Forms.NumericUpDown
        Me.lbStockMin = New System.Windows.Forms.Label
        Me.udStockMin = New System.Windows.Forms.NumericUpDown
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        CType(Me.udStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStockMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbIncrementar
        '
        Me.rbIncrementar.Checked = True
        Me.rbIncrementar.Location = New System.Drawing.Point(16, 12)
        Me.rbIncrementar.Name = "rbIncrementar"
        Me.rbIncrementar.Size = New System.Drawing.Size(220, 20)
        Me.rbIncrementar.TabIndex = 0
        Me.rbIncrementar.TabStop = True
        Me.rbIncrementar.Text = "Incrementar / Decrementar"
        '
        'rbEstablecer
        '
        Me.rbEstablecer.Location = New System.Drawing.Point(16, 36)
        Me.rbEstablecer.Name = "rbEstablecer"
        Me.rbEstablecer.Size = New System.Drawing.Size(220, 20)
        Me.rbEstablecer.TabIndex = 1
        Me.rbEstablecer.Text = "Establecer nuevo stock"
        '
        'lbStock
        '
        Me.lbStock.AutoSize = True
        Me.lbStock.Location = New System.Drawing.Point(16, 72)
        Me.lbStock.Name = "lbStock"
        Me.lbStock.Size = New System.Drawing.Size(40, 13)
        Me.lbStock.TabIndex = 2
        Me.lbStock.Text = "Stock:"
        '
        'udStock
        '
        Me.udStock.DecimalPlaces = 2
        Me.udStock.Location = New System.Drawing.Point(120, 68)
        Me.udStock.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.udStock.Minimum = New Decimal(New Integer() {999999, 0, 0, -2147483648})
        Me.udStock.Name = "udStock"
        Me.udStock.Size = New System.Drawing.Size(100, 21)
        Me.udStock.TabIndex = 3
        Me.udStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbStockMin
        '
        Me.lbStockMin.AutoSize = True
        Me.lbStockMin.Location = New System.Drawing.Point(16, 100)
        Me.lbStockMin.Name = "lbStockMin"
        Me.lbStockMin.Size = New System.Drawing.Size(82, 13)
        Me.lbStockMin.TabIndex = 4
        Me.lbStockMin.Text = "Stock mínimo:"
        '
        'udStockMin
        '
        Me.udStockMin.DecimalPlaces = 2
        Me.udStockMin.Location = New System.Drawing.Point(120, 96)
        Me.udStockMin.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.udStockMin.Minimum = New Decimal(New Integer() {999999, 0, 0, -2147483648})
        Me.udStockMin.Name = "udStockMin"
        Me.udStockMin.Size = New System.Drawing.Size(100, 21)
        Me.udStockMin.TabIndex = 5
        Me.udStockMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(135, 136)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 6
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(44, 136)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 7
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'dlgIncrementarStock
        '
        Me.AcceptButton = Me.btnAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(240, 176)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.udStockMin)
        Me.Controls.Add(Me.lbStockMin)
        Me.Controls.Add(Me.udStock)
        Me.Controls.Add(Me.lbStock)
        Me.Controls.Add(Me.rbEstablecer)
        Me.Controls.Add(Me.rbIncrementar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgIncrementarStock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Incrementar Stock"
        CType(Me.udStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStockMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbIncrementar As System.Windows.Forms.RadioButton
    Friend WithEvents rbEstablecer As System.Windows.Forms.RadioButton
    Friend WithEvents lbStock As System.Windows.Forms.Label
    Friend WithEvents udStock As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbStockMin As System.Windows.Forms.Label
    Friend WithEvents udStockMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
