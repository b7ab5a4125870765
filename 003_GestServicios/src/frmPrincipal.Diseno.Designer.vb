Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelIzquierda = New System.Windows.Forms.Panel()
        Me.ArbolMenu = New System.Windows.Forms.TreeView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbTitulo = New System.Windows.Forms.Label()
        Me.Botones = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.PanelDerecha = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        Me.BarraMenu = New System.Windows.Forms.ToolStrip()
        Me.btnAbrirPanel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSalir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCambioUsuario = New System.Windows.Forms.ToolStripButton()
        Me.btnAcercaDe = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.lbStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraEstado = New System.Windows.Forms.StatusStrip()
        Me.lbOperario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbProgreso = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraProgreso = New System.Windows.Forms.ToolStripProgressBar()
        Me.ImagenesGruposMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.tmrCompLicencia = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEstado = New System.Windows.Forms.Timer(Me.components)
        Me.tmrImprimir = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAvisos = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.escaner = New System.IO.Ports.SerialPort(Me.components)
        Me.OpenFiledlg = New System.Windows.Forms.OpenFileDialog()
        Me.PanelIzquierda.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Botones.SuspendLayout()
        Me.PanelDerecha.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarraMenu.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarraEstado.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "play16.png")
        Me.Imagenes.Images.SetKeyName(1, "StopHS.png")
        Me.Imagenes.Images.SetKeyName(2, "bullet_green.png")
        Me.Imagenes.Images.SetKeyName(3, "Copia de StopHS.png")
        Me.Imagenes.Images.SetKeyName(4, "Alert 06.ico")
        '
        'PanelIzquierda
        '
        Me.PanelIzquierda.Controls.Add(Me.ArbolMenu)
        Me.PanelIzquierda.Controls.Add(Me.Panel2)
        Me.PanelIzquierda.Controls.Add(Me.Botones)
        Me.PanelIzquierda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelIzquierda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelIzquierda.Location = New System.Drawing.Point(0, 0)
        Me.PanelIzquierda.Name = "PanelIzquierda"
        Me.PanelIzquierda.Size = New System.Drawing.Size(229, 643)
        Me.PanelIzquierda.TabIndex = 2
        '
        'ArbolMenu
        '
        Me.ArbolMenu.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ArbolMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArbolMenu.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArbolMenu.ForeColor = System.Drawing.Color.Navy
        Me.ArbolMenu.HotTracking = True
        Me.ArbolMenu.ImageIndex = 1
        Me.ArbolMenu.ImageList = Me.Imagenes
        Me.ArbolMenu.Location = New System.Drawing.Point(0, 23)
        Me.ArbolMenu.Name = "ArbolMenu"
        Me.ArbolMenu.SelectedImageIndex = 0
        Me.ArbolMenu.Size = New System.Drawing.Size(229, 556)
        Me.ArbolMenu.TabIndex = 5
        Me.ArbolMenu.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel2.Controls.Add(Me.lbTitulo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 23)
        Me.Panel2.TabIndex = 2
        '
        'lbTitulo
        '
        Me.lbTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lbTitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTitulo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitulo.ForeColor = System.Drawing.Color.Navy
        Me.lbTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lbTitulo.Name = "lbTitulo"
        Me.lbTitulo.Size = New System.Drawing.Size(229, 23)
        Me.lbTitulo.TabIndex = 0
        Me.lbTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Botones
        '
        Me.Botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Botones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Botones.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Botones.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Botones.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Botones.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.Botones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.Botones.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Botones.Location = New System.Drawing.Point(0, 579)
        Me.Botones.Name = "Botones"
        Me.Botones.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Botones.Size = New System.Drawing.Size(229, 64)
        Me.Botones.Stretch = True
        Me.Botones.TabIndex = 4
        Me.Botones.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(6, Byte), Integer))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(227, 28)
        Me.ToolStripButton1.Text = "Datos Generales"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(227, 28)
        Me.ToolStripButton2.Text = "Articulos"
        '
        'PanelDerecha
        '
        Me.PanelDerecha.Controls.Add(Me.Panel1)
        Me.PanelDerecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDerecha.Location = New System.Drawing.Point(229, 25)
        Me.PanelDerecha.Name = "PanelDerecha"
        Me.PanelDerecha.Size = New System.Drawing.Size(813, 643)
        Me.PanelDerecha.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Imagen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(218, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(595, 643)
        Me.Panel1.TabIndex = 25
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.White
        Me.Imagen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(0, 233)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(595, 410)
        Me.Imagen.TabIndex = 24
        Me.Imagen.TabStop = False
        '
        'BarraMenu
        '
        Me.BarraMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAbrirPanel, Me.ToolStripSeparator3, Me.btnSalir, Me.ToolStripSeparator2, Me.btnCambioUsuario, Me.btnAcercaDe, Me.ToolStripLabel1, Me.ToolStripButton3})
        Me.BarraMenu.Location = New System.Drawing.Point(0, 0)
        Me.BarraMenu.Name = "BarraMenu"
        Me.BarraMenu.Size = New System.Drawing.Size(1042, 25)
        Me.BarraMenu.TabIndex = 17
        Me.BarraMenu.Text = "toolStrip1"
        '
        'btnAbrirPanel
        '
        Me.btnAbrirPanel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.btnAbrirPanel.Name = "btnAbrirPanel"
        Me.btnAbrirPanel.Size = New System.Drawing.Size(47, 22)
        Me.btnAbrirPanel.Text = "Menú"
        Me.btnAbrirPanel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAbrirPanel.ToolTipText = "Abrir/Cerrar Menú"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator3.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'btnSalir
        '
        Me.btnSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(23, 22)
        Me.btnSalir.Text = "Salir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'btnCambioUsuario
        '
        Me.btnCambioUsuario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambioUsuario.Image = CType(resources.GetObject("btnCambioUsuario.Image"), System.Drawing.Image)
        Me.btnCambioUsuario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioUsuario.Name = "btnCambioUsuario"
        Me.btnCambioUsuario.Size = New System.Drawing.Size(23, 22)
        Me.btnCambioUsuario.ToolTipText = "Cambio de Usuario"
        '
        'btnAcercaDe
        '
        Me.btnAcercaDe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnAcercaDe.ForeColor = System.Drawing.Color.Navy
        Me.btnAcercaDe.Image = CType(resources.GetObject("btnAcercaDe.Image"), System.Drawing.Image)
        Me.btnAcercaDe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAcercaDe.Name = "btnAcercaDe"
        Me.btnAcercaDe.Size = New System.Drawing.Size(76, 22)
        Me.btnAcercaDe.Text = "Acerca De"
        Me.btnAcercaDe.ToolTipText = "Acerca De"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripLabel1.Image = CType(resources.GetObject("ToolStripLabel1.Image"), System.Drawing.Image)
        Me.ToolStripLabel1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripLabel1.Text = "Reg. Act."
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelIzquierda)
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Panel2MinSize = 0
        Me.SplitContainer1.Size = New System.Drawing.Size(229, 643)
        Me.SplitContainer1.SplitterDistance = 185
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 19
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(229, 25)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 4)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(813, 23)
        Me.TabControl1.TabIndex = 21
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'lbStatus
        '
        Me.lbStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatus.ForeColor = System.Drawing.Color.Navy
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(58, 17)
        Me.lbStatus.Text = "NORNELOR"
        '
        'BarraEstado
        '
        Me.BarraEstado.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.BarraEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbStatus, Me.lbOperario, Me.lbProgreso, Me.BarraProgreso})
        Me.BarraEstado.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.BarraEstado.Location = New System.Drawing.Point(0, 668)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.BarraEstado.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.BarraEstado.Size = New System.Drawing.Size(1042, 22)
        Me.BarraEstado.TabIndex = 18
        Me.BarraEstado.Text = "StatusStrip1"
        '
        'lbOperario
        '
        Me.lbOperario.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(0, 17)
        '
        'lbProgreso
        '
        Me.lbProgreso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProgreso.ForeColor = System.Drawing.Color.Navy
        Me.lbProgreso.Name = "lbProgreso"
        Me.lbProgreso.Size = New System.Drawing.Size(62, 17)
        Me.lbProgreso.Text = "Progreso"
        Me.lbProgreso.Visible = False
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(100, 16)
        Me.BarraProgreso.Visible = False
        '
        'ImagenesGruposMenu
        '
        Me.ImagenesGruposMenu.ImageStream = CType(resources.GetObject("ImagenesGruposMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagenesGruposMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagenesGruposMenu.Images.SetKeyName(0, "Other 67.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(1, "Folder 068.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(2, "P&F 20.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(3, "CP 30.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(4, "Folder 064.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(5, "Folder 020.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(6, "Tray 12.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(7, "Tray 36.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(8, "Tray 37.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(9, "money_euro.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(10, "table_edit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(11, "chart_bar.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(12, "group.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(13, "user_suit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(14, "report_edit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(15, "218.ICO")
        Me.ImagenesGruposMenu.Images.SetKeyName(16, "Contaplw.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(17, "server_go.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(18, "asd.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(19, "monitor_add.png")
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(229, 48)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 620)
        Me.Splitter1.TabIndex = 23
        Me.Splitter1.TabStop = False
        '
        'tmrCompLicencia
        '
        Me.tmrCompLicencia.Interval = 600000
        '
        'tmrEstado
        '
        Me.tmrEstado.Interval = 1000
        '
        'tmrImprimir
        '
        Me.tmrImprimir.Interval = 10000
        '
        'tmrAvisos
        '
        Me.tmrAvisos.Interval = 10000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NORNELOR"
        Me.NotifyIcon1.Visible = True
        '
        'escaner
        '
        Me.escaner.DataBits = 7
        Me.escaner.StopBits = System.IO.Ports.StopBits.Two
        '
        'OpenFiledlg
        '
        Me.OpenFiledlg.FileName = "OpenFiledlg"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1042, 690)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelDerecha)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.BarraEstado)
        Me.Controls.Add(Me.BarraMenu)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NORNELOR"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelIzquierda.ResumeLayout(False)
        Me.PanelIzquierda.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Botones.ResumeLayout(False)
        Me.Botones.PerformLayout()
        Me.PanelDerecha.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BarraMenu.ResumeLayout(False)
        Me.BarraMenu.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BarraEstado.ResumeLayout(False)
        Me.BarraEstado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents BarraMenu As System.Windows.Forms.ToolStrip
End Class
