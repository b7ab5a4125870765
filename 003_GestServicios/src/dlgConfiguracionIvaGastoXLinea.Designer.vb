<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfiguracionIvaGastoXLinea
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfiguracionIvaGastoXLinea))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chIvaCompras = New System.Windows.Forms.CheckBox
        Me.chIvaVentas = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chGastoXLinea = New System.Windows.Forms.CheckBox
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chIvaCompras)
        Me.Panel1.Controls.Add(Me.chIvaVentas)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(446, 35)
        Me.Panel1.TabIndex = 4
        '
        'chIvaCompras
        '
        Me.chIvaCompras.AutoSize = True
        Me.chIvaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIvaCompras.Location = New System.Drawing.Point(249, 9)
        Me.chIvaCompras.Name = "chIvaCompras"
        Me.chIvaCompras.Size = New System.Drawing.Size(176, 17)
        Me.chIvaCompras.TabIndex = 119
        Me.chIvaCompras.Text = "Iva Por Linea en Compras"
        Me.chIvaCompras.UseVisualStyleBackColor = True
        '
        'chIvaVentas
        '
        Me.chIvaVentas.AutoSize = True
        Me.chIvaVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIvaVentas.Location = New System.Drawing.Point(18, 9)
        Me.chIvaVentas.Name = "chIvaVentas"
        Me.chIvaVentas.Size = New System.Drawing.Size(163, 17)
        Me.chIvaVentas.TabIndex = 118
        Me.chIvaVentas.Text = "Iva Por Linea en Ventas"
        Me.chIvaVentas.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chGastoXLinea)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(446, 35)
        Me.Panel2.TabIndex = 5
        '
        'chGastoXLinea
        '
        Me.chGastoXLinea.AutoSize = True
        Me.chGastoXLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chGastoXLinea.Location = New System.Drawing.Point(18, 9)
        Me.chGastoXLinea.Name = "chGastoXLinea"
        Me.chGastoXLinea.Size = New System.Drawing.Size(116, 17)
        Me.chGastoXLinea.TabIndex = 118
        Me.chGastoXLinea.Text = "Gasto Por Linea"
        Me.chGastoXLinea.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.AliceBlue
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(312, 94)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(113, 38)
        Me.btnCancelar.TabIndex = 108
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'dlgConfiguracionIvaGastoXLinea
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(446, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "dlgConfiguracionIvaGastoXLinea"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Configuracion de Tipos de Iva y Gastos"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chIvaCompras As System.Windows.Forms.CheckBox
    Friend WithEvents chIvaVentas As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chGastoXLinea As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
