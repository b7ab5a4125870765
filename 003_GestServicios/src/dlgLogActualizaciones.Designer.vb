<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgLogActualizaciones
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgLogActualizaciones))
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
		Me.btnCerrar = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Arbol = New System.Windows.Forms.TreeView
		Me.Panel3 = New System.Windows.Forms.Panel
		Me.cbMarcas = New System.Windows.Forms.ComboBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Tabla = New System.Windows.Forms.ListView
		Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
		Me.Label1 = New System.Windows.Forms.Label
		Me.cbActualizaciones = New System.Windows.Forms.ComboBox
		Me.lbMensaje = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.ToolStrip1.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
		Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.Size = New System.Drawing.Size(1008, 36)
		Me.ToolStrip1.TabIndex = 174
		Me.ToolStrip1.Text = "ToolStrip1"
		'
		'btnCerrar
		'
		Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
		Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnCerrar.Name = "btnCerrar"
		Me.btnCerrar.Size = New System.Drawing.Size(42, 33)
		Me.btnCerrar.Text = "Cerrar"
		Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.Arbol)
		Me.GroupBox1.Controls.Add(Me.Panel3)
		Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
		Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(347, 468)
		Me.GroupBox1.TabIndex = 175
		Me.GroupBox1.TabStop = False
		'
		'Arbol
		'
		Me.Arbol.BackColor = System.Drawing.Color.AliceBlue
		Me.Arbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Arbol.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Arbol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Arbol.Location = New System.Drawing.Point(3, 70)
		Me.Arbol.Name = "Arbol"
		Me.Arbol.Size = New System.Drawing.Size(341, 395)
		Me.Arbol.TabIndex = 105
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.cbMarcas)
		Me.Panel3.Controls.Add(Me.Label4)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel3.Location = New System.Drawing.Point(3, 17)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(341, 53)
		Me.Panel3.TabIndex = 160
		'
		'cbMarcas
		'
		Me.cbMarcas.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbMarcas.FormattingEnabled = True
		Me.cbMarcas.Location = New System.Drawing.Point(3, 20)
		Me.cbMarcas.Name = "cbMarcas"
		Me.cbMarcas.Size = New System.Drawing.Size(335, 24)
		Me.cbMarcas.TabIndex = 0
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(0, 2)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(64, 15)
		Me.Label4.TabIndex = 159
		Me.Label4.Text = "Marcas:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Tabla
		'
		Me.Tabla.BackColor = System.Drawing.Color.White
		Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader15, Me.ColumnHeader8, Me.ColumnHeader7, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
		Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Tabla.FullRowSelect = True
		Me.Tabla.GridLines = True
		Me.Tabla.HideSelection = False
		Me.Tabla.Location = New System.Drawing.Point(347, 0)
		Me.Tabla.Name = "Tabla"
		Me.Tabla.Size = New System.Drawing.Size(661, 468)
		Me.Tabla.TabIndex = 176
		Me.Tabla.UseCompatibleStateImageBehavior = False
		Me.Tabla.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = "Cód."
		Me.ColumnHeader3.Width = 53
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Text = "Referencia"
		Me.ColumnHeader1.Width = 140
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = "Nombre"
		Me.ColumnHeader2.Width = 280
		'
		'ColumnHeader15
		'
		Me.ColumnHeader15.Text = "Marca"
		Me.ColumnHeader15.Width = 75
		'
		'ColumnHeader8
		'
		Me.ColumnHeader8.Text = "PVP"
		Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader8.Width = 76
		'
		'ColumnHeader7
		'
		Me.ColumnHeader7.Text = "Neto"
		Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader7.Width = 65
		'
		'ColumnHeader11
		'
		Me.ColumnHeader11.Text = "Marg. %"
		Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader11.Width = 63
		'
		'ColumnHeader12
		'
		Me.ColumnHeader12.Text = "Marg. €"
		Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader12.Width = 67
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = "Familia"
		Me.ColumnHeader4.Width = 100
		'
		'ColumnHeader5
		'
		Me.ColumnHeader5.Text = "Subfamilia"
		Me.ColumnHeader5.Width = 100
		'
		'ColumnHeader6
		'
		Me.ColumnHeader6.Text = "Grupo"
		Me.ColumnHeader6.Width = 100
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(3, 10)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(138, 15)
		Me.Label1.TabIndex = 178
		Me.Label1.Text = "Actualizaciones :"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cbActualizaciones
		'
		Me.cbActualizaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbActualizaciones.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbActualizaciones.FormattingEnabled = True
		Me.cbActualizaciones.Location = New System.Drawing.Point(147, 6)
		Me.cbActualizaciones.Name = "cbActualizaciones"
		Me.cbActualizaciones.Size = New System.Drawing.Size(506, 24)
		Me.cbActualizaciones.TabIndex = 177
		'
		'lbMensaje
		'
		Me.lbMensaje.BackColor = System.Drawing.Color.LightSteelBlue
		Me.lbMensaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lbMensaje.Location = New System.Drawing.Point(2, 32)
		Me.lbMensaje.Name = "lbMensaje"
		Me.lbMensaje.Size = New System.Drawing.Size(991, 29)
		Me.lbMensaje.TabIndex = 179
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(5, 66)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(207, 15)
		Me.Label2.TabIndex = 180
		Me.Label2.Text = "ELEMENTOS MODIFICADOS:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.Tabla)
		Me.Panel1.Controls.Add(Me.GroupBox1)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(0, 125)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(1008, 468)
		Me.Panel1.TabIndex = 181
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.Label5)
		Me.Panel2.Controls.Add(Me.Label3)
		Me.Panel2.Controls.Add(Me.Label1)
		Me.Panel2.Controls.Add(Me.cbActualizaciones)
		Me.Panel2.Controls.Add(Me.Label2)
		Me.Panel2.Controls.Add(Me.lbMensaje)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel2.Location = New System.Drawing.Point(0, 36)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(1008, 89)
		Me.Panel2.TabIndex = 182
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Salmon
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label5.Location = New System.Drawing.Point(833, 67)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(160, 19)
		Me.Label5.TabIndex = 182
		Me.Label5.Text = "Articulos Modificados"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.LightGreen
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label3.Location = New System.Drawing.Point(667, 67)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(160, 19)
		Me.Label3.TabIndex = 181
		Me.Label3.Text = "Articulos Nuevos"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'dlgLogActualizaciones
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1008, 593)
		Me.ControlBox = False
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.ToolStrip1)
		Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Name = "dlgLogActualizaciones"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Registro de Actualizaciones"
		Me.ToolStrip1.ResumeLayout(False)
		Me.ToolStrip1.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.Panel3.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
	Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents cbMarcas As System.Windows.Forms.ComboBox
	Friend WithEvents Arbol As System.Windows.Forms.TreeView
	Friend WithEvents Tabla As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents cbActualizaciones As System.Windows.Forms.ComboBox
	Friend WithEvents lbMensaje As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
