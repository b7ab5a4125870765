<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDatosEmpresa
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
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpGenerales As System.Windows.Forms.TabPage
    Friend WithEvents tpImpresion As System.Windows.Forms.TabPage
    Friend WithEvents tpCorreo As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRazonSocial As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCif As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRegistroMercantil As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTomo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLibro As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtFolio As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSeccion As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtHoja As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtLinea1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLinea2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtLinea3 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLinea4 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtLinea5 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTexto As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPieFactura As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnCargarLogo As System.Windows.Forms.Button
    Friend WithEvents btnQuitarLogo As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtServCorreo As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtClave As System.Windows.Forms.TextBox
    Friend WithEvents chEnvioCopia As System.Windows.Forms.CheckBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents AbrirLogo As System.Windows.Forms.OpenFileDialog
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpGenerales = New System.Windows.Forms.TabPage()
        Me.tpImpresion = New System.Windows.Forms.TabPage()
        Me.tpCorreo = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRazonSocial = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCif = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPoblacion = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtProvincia = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCPostal = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRegistroMercantil = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTomo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtLibro = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtFolio = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSeccion = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtHoja = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLinea1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtLinea2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtLinea3 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtLinea4 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtLinea5 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTexto = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPieFactura = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.btnCargarLogo = New System.Windows.Forms.Button()
        Me.btnQuitarLogo = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtEMail = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtServCorreo = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtClave = New System.Windows.Forms.TextBox()
        Me.chEnvioCopia = New System.Windows.Forms.CheckBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.AbrirLogo = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.tpGenerales.SuspendLayout()
        Me.tpImpresion.SuspendLayout()
        Me.tpCorreo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpGenerales)
        Me.TabControl1.Controls.Add(Me.tpImpresion)
        Me.TabControl1.Controls.Add(Me.tpCorreo)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(600, 330)
        Me.TabControl1.TabIndex = 0
        '
        'tpGenerales
        '
        Me.tpGenerales.Controls.Add(Me.Label1)
        Me.tpGenerales.Controls.Add(Me.txtNombre)
        Me.tpGenerales.Controls.Add(Me.Label2)
        Me.tpGenerales.Controls.Add(Me.txtRazonSocial)
        Me.tpGenerales.Controls.Add(Me.Label3)
        Me.tpGenerales.Controls.Add(Me.txtCif)
        Me.tpGenerales.Controls.Add(Me.Label4)
        Me.tpGenerales.Controls.Add(Me.txtDireccion)
        Me.tpGenerales.Controls.Add(Me.Label5)
        Me.tpGenerales.Controls.Add(Me.txtPoblacion)
        Me.tpGenerales.Controls.Add(Me.Label6)
        Me.tpGenerales.Controls.Add(Me.txtProvincia)
        Me.tpGenerales.Controls.Add(Me.Label7)
        Me.tpGenerales.Controls.Add(Me.txtCPostal)
        Me.tpGenerales.Controls.Add(Me.Label8)
        Me.tpGenerales.Controls.Add(Me.txtRegistroMercantil)
        Me.tpGenerales.Controls.Add(Me.GroupBox1)
        Me.tpGenerales.Location = New System.Drawing.Point(4, 22)
        Me.tpGenerales.Name = "tpGenerales"
        Me.tpGenerales.Size = New System.Drawing.Size(592, 304)
        Me.tpGenerales.TabIndex = 0
        Me.tpGenerales.Text = "Datos Generales"
        Me.tpGenerales.UseVisualStyleBackColor = True
        '
        'tpImpresion
        '
        Me.tpImpresion.Controls.Add(Me.Label14)
        Me.tpImpresion.Controls.Add(Me.txtLinea1)
        Me.tpImpresion.Controls.Add(Me.Label15)
        Me.tpImpresion.Controls.Add(Me.txtLinea2)
        Me.tpImpresion.Controls.Add(Me.Label16)
        Me.tpImpresion.Controls.Add(Me.txtLinea3)
        Me.tpImpresion.Controls.Add(Me.Label17)
        Me.tpImpresion.Controls.Add(Me.txtLinea4)
        Me.tpImpresion.Controls.Add(Me.Label18)
        Me.tpImpresion.Controls.Add(Me.txtLinea5)
        Me.tpImpresion.Controls.Add(Me.Label19)
        Me.tpImpresion.Controls.Add(Me.txtTexto)
        Me.tpImpresion.Controls.Add(Me.Label20)
        Me.tpImpresion.Controls.Add(Me.txtPieFactura)
        Me.tpImpresion.Controls.Add(Me.Label21)
        Me.tpImpresion.Controls.Add(Me.picLogo)
        Me.tpImpresion.Controls.Add(Me.btnCargarLogo)
        Me.tpImpresion.Controls.Add(Me.btnQuitarLogo)
        Me.tpImpresion.Location = New System.Drawing.Point(4, 22)
        Me.tpImpresion.Name = "tpImpresion"
        Me.tpImpresion.Size = New System.Drawing.Size(592, 304)
        Me.tpImpresion.TabIndex = 1
        Me.tpImpresion.Text = "Impresión"
        Me.tpImpresion.UseVisualStyleBackColor = True
        '
        'tpCorreo
        '
        Me.tpCorreo.Controls.Add(Me.Label22)
        Me.tpCorreo.Controls.Add(Me.txtEMail)
        Me.tpCorreo.Controls.Add(Me.Label23)
        Me.tpCorreo.Controls.Add(Me.txtServCorreo)
        Me.tpCorreo.Controls.Add(Me.Label24)
        Me.tpCorreo.Controls.Add(Me.txtUsuario)
        Me.tpCorreo.Controls.Add(Me.Label25)
        Me.tpCorreo.Controls.Add(Me.txtClave)
        Me.tpCorreo.Controls.Add(Me.chEnvioCopia)
        Me.tpCorreo.Location = New System.Drawing.Point(4, 22)
        Me.tpCorreo.Name = "tpCorreo"
        Me.tpCorreo.Size = New System.Drawing.Size(592, 304)
        Me.tpCorreo.TabIndex = 2
        Me.tpCorreo.Text = "Correo"
        Me.tpCorreo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nombre comercial:"
        '
        'txtNombre
        '
        Me.txtNombre.MaxLength = 255
        Me.txtNombre.Location = New System.Drawing.Point(150, 12)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(420, 21)
        Me.txtNombre.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Razón social:"
        '
        'txtRazonSocial
        '
        Me.txtRazonSocial.MaxLength = 255
        Me.txtRazonSocial.Location = New System.Drawing.Point(150, 39)
        Me.txtRazonSocial.Name = "txtRazonSocial"
        Me.txtRazonSocial.Size = New System.Drawing.Size(420, 21)
        Me.txtRazonSocial.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "CIF:"
        '
        'txtCif
        '
        Me.txtCif.MaxLength = 50
        Me.txtCif.Location = New System.Drawing.Point(150, 66)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Size = New System.Drawing.Size(420, 21)
        Me.txtCif.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Dirección:"
        '
        'txtDireccion
        '
        Me.txtDireccion.MaxLength = 255
        Me.txtDireccion.Location = New System.Drawing.Point(150, 93)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(420, 21)
        Me.txtDireccion.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Población:"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.MaxLength = 255
        Me.txtPoblacion.Location = New System.Drawing.Point(150, 120)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(420, 21)
        Me.txtPoblacion.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Provincia:"
        '
        'txtProvincia
        '
        Me.txtProvincia.MaxLength = 255
        Me.txtProvincia.Location = New System.Drawing.Point(150, 147)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(420, 21)
        Me.txtProvincia.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Código postal:"
        '
        'txtCPostal
        '
        Me.txtCPostal.MaxLength = 50
        Me.txtCPostal.Location = New System.Drawing.Point(150, 174)
        Me.txtCPostal.Name = "txtCPostal"
        Me.txtCPostal.Size = New System.Drawing.Size(420, 21)
        Me.txtCPostal.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Registro mercantil:"
        '
        'txtRegistroMercantil
        '
        Me.txtRegistroMercantil.MaxLength = 255
        Me.txtRegistroMercantil.Location = New System.Drawing.Point(150, 201)
        Me.txtRegistroMercantil.Name = "txtRegistroMercantil"
        Me.txtRegistroMercantil.Size = New System.Drawing.Size(420, 21)
        Me.txtRegistroMercantil.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtTomo)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtLibro)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtFolio)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtSeccion)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtHoja)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 228)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 66)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inscripción en el registro"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Tomo:"
        '
        'txtTomo
        '
        Me.txtTomo.MaxLength = 255
        Me.txtTomo.Location = New System.Drawing.Point(10, 36)
        Me.txtTomo.Name = "txtTomo"
        Me.txtTomo.Size = New System.Drawing.Size(100, 21)
        Me.txtTomo.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(120, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Libro:"
        '
        'txtLibro
        '
        Me.txtLibro.MaxLength = 255
        Me.txtLibro.Location = New System.Drawing.Point(120, 36)
        Me.txtLibro.Name = "txtLibro"
        Me.txtLibro.Size = New System.Drawing.Size(100, 21)
        Me.txtLibro.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(230, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Folio:"
        '
        'txtFolio
        '
        Me.txtFolio.MaxLength = 255
        Me.txtFolio.Location = New System.Drawing.Point(230, 36)
        Me.txtFolio.Name = "txtFolio"
        Me.txtFolio.Size = New System.Drawing.Size(100, 21)
        Me.txtFolio.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(340, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Sección:"
        '
        'txtSeccion
        '
        Me.txtSeccion.MaxLength = 255
        Me.txtSeccion.Location = New System.Drawing.Point(340, 36)
        Me.txtSeccion.Name = "txtSeccion"
        Me.txtSeccion.Size = New System.Drawing.Size(100, 21)
        Me.txtSeccion.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(450, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Hoja:"
        '
        'txtHoja
        '
        Me.txtHoja.MaxLength = 255
        Me.txtHoja.Location = New System.Drawing.Point(450, 36)
        Me.txtHoja.Name = "txtHoja"
        Me.txtHoja.Size = New System.Drawing.Size(100, 21)
        Me.txtHoja.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Línea 1:"
        '
        'txtLinea1
        '
        Me.txtLinea1.MaxLength = 255
        Me.txtLinea1.Location = New System.Drawing.Point(110, 12)
        Me.txtLinea1.Name = "txtLinea1"
        Me.txtLinea1.Size = New System.Drawing.Size(250, 21)
        Me.txtLinea1.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Línea 2:"
        '
        'txtLinea2
        '
        Me.txtLinea2.MaxLength = 255
        Me.txtLinea2.Location = New System.Drawing.Point(110, 39)
        Me.txtLinea2.Name = "txtLinea2"
        Me.txtLinea2.Size = New System.Drawing.Size(250, 21)
        Me.txtLinea2.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Línea 3:"
        '
        'txtLinea3
        '
        Me.txtLinea3.MaxLength = 255
        Me.txtLinea3.Location = New System.Drawing.Point(110, 66)
        Me.txtLinea3.Name = "txtLinea3"
        Me.txtLinea3.Size = New System.Drawing.Size(250, 21)
        Me.txtLinea3.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Línea 4:"
        '
        'txtLinea4
        '
        Me.txtLinea4.MaxLength = 255
        Me.txtLinea4.Location = New System.Drawing.Point(110, 93)
        Me.txtLinea4.Name = "txtLinea4"
        Me.txtLinea4.Size = New System.Drawing.Size(250, 21)
        Me.txtLinea4.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 123)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Línea 5:"
        '
        'txtLinea5
        '
        Me.txtLinea5.MaxLength = 255
        Me.txtLinea5.Location = New System.Drawing.Point(110, 120)
        Me.txtLinea5.Name = "txtLinea5"
        Me.txtLinea5.Size = New System.Drawing.Size(250, 21)
        Me.txtLinea5.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 150)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Texto cabecera:"
        '
        'txtTexto
        '
        Me.txtTexto.Multiline = True
        Me.txtTexto.MaxLength = 4000
        Me.txtTexto.Location = New System.Drawing.Point(110, 147)
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.Size = New System.Drawing.Size(250, 48)
        Me.txtTexto.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 204)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(90, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Pie de factura:"
        '
        'txtPieFactura
        '
        Me.txtPieFactura.Multiline = True
        Me.txtPieFactura.MaxLength = 4000
        Me.txtPieFactura.Location = New System.Drawing.Point(110, 201)
        Me.txtPieFactura.Name = "txtPieFactura"
        Me.txtPieFactura.Size = New System.Drawing.Size(250, 60)
        Me.txtPieFactura.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(376, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Logotipo:"
        '
        'picLogo
        '
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.Location = New System.Drawing.Point(376, 33)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 150)
        Me.picLogo.TabIndex = 15
        Me.picLogo.TabStop = False
        '
        'btnCargarLogo
        '
        Me.btnCargarLogo.Location = New System.Drawing.Point(376, 190)
        Me.btnCargarLogo.Name = "btnCargarLogo"
        Me.btnCargarLogo.Size = New System.Drawing.Size(97, 26)
        Me.btnCargarLogo.TabIndex = 16
        Me.btnCargarLogo.Text = "Cargar..."
        Me.btnCargarLogo.UseVisualStyleBackColor = True
        '
        'btnQuitarLogo
        '
        Me.btnQuitarLogo.Location = New System.Drawing.Point(479, 190)
        Me.btnQuitarLogo.Name = "btnQuitarLogo"
        Me.btnQuitarLogo.Size = New System.Drawing.Size(97, 26)
        Me.btnQuitarLogo.TabIndex = 17
        Me.btnQuitarLogo.Text = "Quitar"
        Me.btnQuitarLogo.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Dirección de correo:"
        '
        'txtEMail
        '
        Me.txtEMail.MaxLength = 255
        Me.txtEMail.Location = New System.Drawing.Point(190, 12)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(380, 21)
        Me.txtEMail.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Servidor de correo (SMTP):"
        '
        'txtServCorreo
        '
        Me.txtServCorreo.MaxLength = 255
        Me.txtServCorreo.Location = New System.Drawing.Point(190, 39)
        Me.txtServCorreo.Name = "txtServCorreo"
        Me.txtServCorreo.Size = New System.Drawing.Size(380, 21)
        Me.txtServCorreo.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Usuario:"
        '
        'txtUsuario
        '
        Me.txtUsuario.MaxLength = 255
        Me.txtUsuario.Location = New System.Drawing.Point(190, 66)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(380, 21)
        Me.txtUsuario.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 96)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 13)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Contraseña:"
        '
        'txtClave
        '
        Me.txtClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClave.MaxLength = 255
        Me.txtClave.Location = New System.Drawing.Point(190, 93)
        Me.txtClave.Name = "txtClave"
        Me.txtClave.Size = New System.Drawing.Size(380, 21)
        Me.txtClave.TabIndex = 7
        '
        'chEnvioCopia
        '
        Me.chEnvioCopia.AutoSize = True
        Me.chEnvioCopia.Location = New System.Drawing.Point(190, 124)
        Me.chEnvioCopia.Name = "chEnvioCopia"
        Me.chEnvioCopia.Size = New System.Drawing.Size(200, 17)
        Me.chEnvioCopia.TabIndex = 8
        Me.chEnvioCopia.Text = "Enviarme una copia de cada correo"
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(199, 344)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(105, 30)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(310, 344)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(105, 30)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'AbrirLogo
        '
        Me.AbrirLogo.Filter = "Imágenes|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        '
        'dlgDatosEmpresa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(613, 406)
        Me.ControlBox = False
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos de la Empresa"
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Name = "dlgDatosEmpresa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpCorreo.ResumeLayout(False)
        Me.tpCorreo.PerformLayout()
        Me.tpImpresion.ResumeLayout(False)
        Me.tpImpresion.PerformLayout()
        Me.tpGenerales.ResumeLayout(False)
        Me.tpGenerales.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
