<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCajaActualPubs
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

    Friend WithEvents lblCajaT As System.Windows.Forms.Label
    Friend WithEvents lblCajaR As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCajaT = New System.Windows.Forms.Label
        Me.lblCajaR = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCajaT
        '
        Me.lblCajaT.BackColor = System.Drawing.Color.White
        Me.lblCajaT.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCajaT.Location = New System.Drawing.Point(15, 12)
        Me.lblCajaT.Name = "lblCajaT"
        Me.lblCajaT.Size = New System.Drawing.Size(306, 63)
        Me.lblCajaT.TabIndex = 0
        Me.lblCajaT.Text = "CAJA SERIE &T"
        Me.lblCajaT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCajaR
        '
        Me.lblCajaR.BackColor = System.Drawing.Color.White
        Me.lblCajaR.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCajaR.Location = New System.Drawing.Point(15, 93)
        Me.lblCajaR.Name = "lblCajaR"
        Me.lblCajaR.Size = New System.Drawing.Size(306, 63)
        Me.lblCajaR.TabIndex = 1
        Me.lblCajaR.Text = "CAJA SERIE &R"
        Me.lblCajaR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Navy
        Me.btnAceptar.Location = New System.Drawing.Point(111, 171)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(112, 73)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "&SALIR"
        '
        'dlgCajaActualPubs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(336, 258)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.lblCajaR)
        Me.Controls.Add(Me.lblCajaT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCajaActualPubs"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caja Actual"
        Me.ResumeLayout(False)

    End Sub
End Class
