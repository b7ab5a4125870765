<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgNumerosSerie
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgNumerosSerie))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lbCodigo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.dgConceptos = New GestServicios.DataGridViewIntro
        Me.cNumSerie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cGarantia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cComentario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNAlbaranS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNAlbaranE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFacturaS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFacturaE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTicket = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pBuscar = New System.Windows.Forms.Panel
        Me.btnBuscarArticulos1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pBuscar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(646, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 27)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Aceptar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(555, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 27)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Cancelar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(88, 10)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(157, 21)
        Me.lbCodigo.TabIndex = 134
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "Nº Albarán:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.SystemColors.Info
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(88, 40)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(157, 21)
        Me.lbReferencia.TabIndex = 136
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "Artículo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(251, 40)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(480, 21)
        Me.lbArticulo.TabIndex = 138
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbCodigo)
        Me.Panel1.Controls.Add(Me.lbArticulo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbReferencia)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(764, 75)
        Me.Panel1.TabIndex = 139
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 294)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(764, 44)
        Me.Panel2.TabIndex = 140
        '
        'dgConceptos
        '
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNumSerie, Me.cGarantia, Me.cComentario, Me.cNAlbaranS, Me.cNAlbaranE, Me.cNFacturaS, Me.cNFacturaE, Me.cTicket})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(0, 0)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.Size = New System.Drawing.Size(728, 219)
        Me.dgConceptos.TabIndex = 164
        '
        'cNumSerie
        '
        Me.cNumSerie.HeaderText = "Nº Serie"
        Me.cNumSerie.Name = "cNumSerie"
        Me.cNumSerie.Width = 170
        '
        'cGarantia
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cGarantia.DefaultCellStyle = DataGridViewCellStyle1
        Me.cGarantia.HeaderText = "Meses Garant."
        Me.cGarantia.Name = "cGarantia"
        '
        'cComentario
        '
        Me.cComentario.HeaderText = "Comentario"
        Me.cComentario.Name = "cComentario"
        Me.cComentario.Width = 370
        '
        'cNAlbaranS
        '
        Me.cNAlbaranS.HeaderText = "NAlbaran"
        Me.cNAlbaranS.Name = "cNAlbaranS"
        Me.cNAlbaranS.Visible = False
        '
        'cNAlbaranE
        '
        Me.cNAlbaranE.HeaderText = "NAlbaran"
        Me.cNAlbaranE.Name = "cNAlbaranE"
        Me.cNAlbaranE.Visible = False
        '
        'cNFacturaS
        '
        Me.cNFacturaS.HeaderText = "Column1"
        Me.cNFacturaS.Name = "cNFacturaS"
        Me.cNFacturaS.Visible = False
        '
        'cNFacturaE
        '
        Me.cNFacturaE.HeaderText = "Column1"
        Me.cNFacturaE.Name = "cNFacturaE"
        Me.cNFacturaE.Visible = False
        '
        'cTicket
        '
        Me.cTicket.HeaderText = "Column1"
        Me.cTicket.Name = "cTicket"
        Me.cTicket.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgConceptos)
        Me.Panel3.Controls.Add(Me.pBuscar)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 75)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(764, 219)
        Me.Panel3.TabIndex = 165
        '
        'pBuscar
        '
        Me.pBuscar.Controls.Add(Me.btnBuscarArticulos1)
        Me.pBuscar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pBuscar.Location = New System.Drawing.Point(728, 0)
        Me.pBuscar.Name = "pBuscar"
        Me.pBuscar.Size = New System.Drawing.Size(36, 219)
        Me.pBuscar.TabIndex = 165
        '
        'btnBuscarArticulos1
        '
        Me.btnBuscarArticulos1.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulos1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos1.Image = CType(resources.GetObject("btnBuscarArticulos1.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos1.Location = New System.Drawing.Point(3, 6)
        Me.btnBuscarArticulos1.Name = "btnBuscarArticulos1"
        Me.btnBuscarArticulos1.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulos1.TabIndex = 5
        Me.btnBuscarArticulos1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulos1, "Buscar Numeros de Serie")
        Me.btnBuscarArticulos1.UseVisualStyleBackColor = False
        '
        'dlgNumerosSerie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(764, 338)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgNumerosSerie"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Numeros de Serie"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pBuscar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbCodigo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgConceptos As GestServicios.DataGridViewIntro
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pBuscar As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulos1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cNumSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cGarantia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cComentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFacturaS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFacturaE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTicket As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
