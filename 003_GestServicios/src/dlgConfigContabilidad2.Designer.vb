<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigContabilidad2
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigContabilidad2))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chAutoarchivado = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtIdEmpresaA3 = New System.Windows.Forms.TextBox
        Me.cbTraspaso = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnActualizar = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.cbSufijo = New System.Windows.Forms.ComboBox
        Me.txtPrefijo = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.chCodigoAuto = New System.Windows.Forms.CheckBox
        Me.cbOpcionVentas = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtComCliEmitidas = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.btnTiposGastos = New System.Windows.Forms.Button
        Me.cbSubcuentaVentas = New System.Windows.Forms.ComboBox
        Me.cbSerie = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtComDevoluciones = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSubDevoluciones = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtComCliN58 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtComCliN19 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtComN58 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtComN19 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtComDeudaNorma = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtComNorma = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtComCliCobros = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtComCobro = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCobro = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtComProGastos = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtComProPagos = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtComPago = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtPago = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.chIncluirPartidaCliente = New System.Windows.Forms.CheckBox
        Me.gbContabCliente = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtSubClienteTPV = New System.Windows.Forms.TextBox
        Me.cbVentasTPV = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.gbCierres = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSubCierres = New System.Windows.Forms.TextBox
        Me.gbSubTickets = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtSubTicketT = New System.Windows.Forms.TextBox
        Me.txtSubTicketE = New System.Windows.Forms.TextBox
        Me.opCierres = New System.Windows.Forms.RadioButton
        Me.opTickets = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDigitos = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbContabCliente.SuspendLayout()
        Me.gbCierres.SuspendLayout()
        Me.gbSubTickets.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(646, 508)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(541, 508)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chAutoarchivado)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtIdEmpresaA3)
        Me.GroupBox1.Controls.Add(Me.cbTraspaso)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDigitos)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(743, 502)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chAutoarchivado
        '
        Me.chAutoarchivado.AutoSize = True
        Me.chAutoarchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAutoarchivado.Location = New System.Drawing.Point(342, 15)
        Me.chAutoarchivado.Name = "chAutoarchivado"
        Me.chAutoarchivado.Size = New System.Drawing.Size(357, 17)
        Me.chAutoarchivado.TabIndex = 123
        Me.chAutoarchivado.Text = "Autoarchivado automatico de facturas y albaranes"
        Me.chAutoarchivado.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(339, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 18)
        Me.Label11.TabIndex = 122
        Me.Label11.Text = "Id. Empresa A3:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtIdEmpresaA3
        '
        Me.txtIdEmpresaA3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdEmpresaA3.Location = New System.Drawing.Point(458, 38)
        Me.txtIdEmpresaA3.MaxLength = 5
        Me.txtIdEmpresaA3.Name = "txtIdEmpresaA3"
        Me.txtIdEmpresaA3.Size = New System.Drawing.Size(90, 21)
        Me.txtIdEmpresaA3.TabIndex = 121
        '
        'cbTraspaso
        '
        Me.cbTraspaso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTraspaso.Items.AddRange(New Object() {"Contaplus", "A3"})
        Me.cbTraspaso.Location = New System.Drawing.Point(165, 38)
        Me.cbTraspaso.Name = "cbTraspaso"
        Me.cbTraspaso.Size = New System.Drawing.Size(168, 21)
        Me.cbTraspaso.TabIndex = 120
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(72, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 18)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "Traspaso a:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 77)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(737, 422)
        Me.TabControl1.TabIndex = 118
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.cbOpcionVentas)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(729, 396)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Facturas Emitidas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnActualizar)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.cbSufijo)
        Me.GroupBox2.Controls.Add(Me.txtPrefijo)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.chCodigoAuto)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 168)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(680, 100)
        Me.GroupBox2.TabIndex = 123
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Composición cuenta contable Articulos"
        '
        'btnActualizar
        '
        Me.btnActualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizar.Image = CType(resources.GetObject("btnActualizar.Image"), System.Drawing.Image)
        Me.btnActualizar.Location = New System.Drawing.Point(474, 60)
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.Size = New System.Drawing.Size(35, 21)
        Me.btnActualizar.TabIndex = 294
        Me.btnActualizar.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnActualizar, "Actualizar a todos los artículos")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(246, 44)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(85, 13)
        Me.Label40.TabIndex = 289
        Me.Label40.Text = "Tipo Sufijo :"
        '
        'cbSufijo
        '
        Me.cbSufijo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSufijo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSufijo.FormattingEnabled = True
        Me.cbSufijo.Items.AddRange(New Object() {"Nº Familia (2 dig.)", "Nº Subfamilia (4 dig.)", "Nº Grupo (6 dig.)"})
        Me.cbSufijo.Location = New System.Drawing.Point(249, 60)
        Me.cbSufijo.Name = "cbSufijo"
        Me.cbSufijo.Size = New System.Drawing.Size(219, 21)
        Me.cbSufijo.TabIndex = 288
        '
        'txtPrefijo
        '
        Me.txtPrefijo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefijo.Location = New System.Drawing.Point(94, 60)
        Me.txtPrefijo.MaxLength = 12
        Me.txtPrefijo.Name = "txtPrefijo"
        Me.txtPrefijo.Size = New System.Drawing.Size(136, 21)
        Me.txtPrefijo.TabIndex = 287
        Me.txtPrefijo.Text = "700000"
        Me.txtPrefijo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(91, 44)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(108, 13)
        Me.Label41.TabIndex = 286
        Me.Label41.Text = "Prefijo Cuenta :"
        '
        'chCodigoAuto
        '
        Me.chCodigoAuto.AutoSize = True
        Me.chCodigoAuto.Location = New System.Drawing.Point(22, 20)
        Me.chCodigoAuto.Name = "chCodigoAuto"
        Me.chCodigoAuto.Size = New System.Drawing.Size(419, 17)
        Me.chCodigoAuto.TabIndex = 267
        Me.chCodigoAuto.Text = "Generar Códigos Contables de los Artículo Automáticamente"
        Me.chCodigoAuto.UseVisualStyleBackColor = True
        '
        'cbOpcionVentas
        '
        Me.cbOpcionVentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOpcionVentas.Items.AddRange(New Object() {"Subcuenta Contable Por Serie de Facturas", "Subcuenta Contable Por Articulo"})
        Me.cbOpcionVentas.Location = New System.Drawing.Point(141, 17)
        Me.cbOpcionVentas.Name = "cbOpcionVentas"
        Me.cbOpcionVentas.Size = New System.Drawing.Size(344, 21)
        Me.cbOpcionVentas.TabIndex = 122
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(23, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 18)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "Opcion Ventas :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.txtComCliEmitidas)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.btnTiposGastos)
        Me.GroupBox6.Controls.Add(Me.cbSubcuentaVentas)
        Me.GroupBox6.Controls.Add(Me.cbSerie)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(4, 60)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(680, 102)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(580, 73)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 18)
        Me.Label39.TabIndex = 200
        Me.Label39.Text = "(&&F, &&C)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComCliEmitidas
        '
        Me.txtComCliEmitidas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComCliEmitidas.Location = New System.Drawing.Point(214, 72)
        Me.txtComCliEmitidas.MaxLength = 25
        Me.txtComCliEmitidas.Name = "txtComCliEmitidas"
        Me.txtComCliEmitidas.Size = New System.Drawing.Size(363, 21)
        Me.txtComCliEmitidas.TabIndex = 198
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(91, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 18)
        Me.Label22.TabIndex = 199
        Me.Label22.Text = "Concepto cliente:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnTiposGastos
        '
        Me.btnTiposGastos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTiposGastos.Image = CType(resources.GetObject("btnTiposGastos.Image"), System.Drawing.Image)
        Me.btnTiposGastos.Location = New System.Drawing.Point(583, 45)
        Me.btnTiposGastos.Name = "btnTiposGastos"
        Me.btnTiposGastos.Size = New System.Drawing.Size(27, 21)
        Me.btnTiposGastos.TabIndex = 197
        Me.btnTiposGastos.TabStop = False
        '
        'cbSubcuentaVentas
        '
        Me.cbSubcuentaVentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSubcuentaVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSubcuentaVentas.Location = New System.Drawing.Point(214, 45)
        Me.cbSubcuentaVentas.Name = "cbSubcuentaVentas"
        Me.cbSubcuentaVentas.Size = New System.Drawing.Size(363, 21)
        Me.cbSubcuentaVentas.TabIndex = 196
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(214, 19)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(52, 21)
        Me.cbSerie.TabIndex = 128
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(163, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 18)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Serie:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(7, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(204, 18)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Subcta. Contable para ventas:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label62)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(729, 396)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Cobros"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(89, 371)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(132, 15)
        Me.Label62.TabIndex = 51
        Me.Label62.Text = "- &&R - Nº Remesa"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(89, 353)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(210, 15)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "- &&TC - Tipo de Cobro"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(89, 335)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(132, 15)
        Me.Label37.TabIndex = 49
        Me.Label37.Text = "- &&C - Cliente"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(89, 317)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(132, 15)
        Me.Label36.TabIndex = 48
        Me.Label36.Text = "- &&F - Nº de Factura"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(14, 317)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 15)
        Me.Label35.TabIndex = 41
        Me.Label35.Text = "Variables: "
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtComDevoluciones)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtSubDevoluciones)
        Me.GroupBox3.Controls.Add(Me.Label60)
        Me.GroupBox3.Controls.Add(Me.txtComCliN58)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.txtComCliN19)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.txtComN58)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.txtComN19)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.txtComDeudaNorma)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtComNorma)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtComCliCobros)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtComCobro)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtCobro)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(10, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(672, 309)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(588, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 18)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "(&&F, &&TC)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComDevoluciones
        '
        Me.txtComDevoluciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComDevoluciones.Location = New System.Drawing.Point(156, 121)
        Me.txtComDevoluciones.MaxLength = 25
        Me.txtComDevoluciones.Name = "txtComDevoluciones"
        Me.txtComDevoluciones.Size = New System.Drawing.Size(429, 21)
        Me.txtComDevoluciones.TabIndex = 61
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-7, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 18)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Concepto devoluciones :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 18)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Subcta. Gastos Devs.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSubDevoluciones
        '
        Me.txtSubDevoluciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubDevoluciones.Location = New System.Drawing.Point(156, 46)
        Me.txtSubDevoluciones.MaxLength = 12
        Me.txtSubDevoluciones.Name = "txtSubDevoluciones"
        Me.txtSubDevoluciones.Size = New System.Drawing.Size(110, 21)
        Me.txtSubDevoluciones.TabIndex = 59
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(588, 222)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(69, 18)
        Me.Label60.TabIndex = 58
        Me.Label60.Text = "(&&F, &&TC)"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComCliN58
        '
        Me.txtComCliN58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComCliN58.Location = New System.Drawing.Point(156, 219)
        Me.txtComCliN58.MaxLength = 25
        Me.txtComCliN58.Name = "txtComCliN58"
        Me.txtComCliN58.Size = New System.Drawing.Size(429, 21)
        Me.txtComCliN58.TabIndex = 6
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(12, 222)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(141, 18)
        Me.Label61.TabIndex = 57
        Me.Label61.Text = "Conc. Cli. Rem N.58:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(588, 174)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 18)
        Me.Label26.TabIndex = 55
        Me.Label26.Text = "(&&F, &&TC)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComCliN19
        '
        Me.txtComCliN19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComCliN19.Location = New System.Drawing.Point(156, 171)
        Me.txtComCliN19.MaxLength = 25
        Me.txtComCliN19.Name = "txtComCliN19"
        Me.txtComCliN19.Size = New System.Drawing.Size(429, 21)
        Me.txtComCliN19.TabIndex = 4
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(12, 174)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(141, 18)
        Me.Label59.TabIndex = 54
        Me.Label59.Text = "Conc. Cli. Rem N.19:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(588, 270)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(69, 18)
        Me.Label34.TabIndex = 52
        Me.Label34.Text = "(&&F, &&C)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(588, 246)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(69, 18)
        Me.Label33.TabIndex = 51
        Me.Label33.Text = "(&&F, &&TC)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(588, 198)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(69, 18)
        Me.Label32.TabIndex = 50
        Me.Label32.Text = "(&&R)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(588, 150)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 18)
        Me.Label31.TabIndex = 49
        Me.Label31.Text = "(&&R)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(588, 98)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(69, 18)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "(&&F, &&C)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(588, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 18)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "(&&F, &&TC)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComN58
        '
        Me.txtComN58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComN58.Location = New System.Drawing.Point(156, 195)
        Me.txtComN58.MaxLength = 25
        Me.txtComN58.Name = "txtComN58"
        Me.txtComN58.Size = New System.Drawing.Size(429, 21)
        Me.txtComN58.TabIndex = 5
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(-10, 198)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(163, 18)
        Me.Label28.TabIndex = 46
        Me.Label28.Text = "Conc. Cobro Rem N.58:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtComN19
        '
        Me.txtComN19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComN19.Location = New System.Drawing.Point(156, 147)
        Me.txtComN19.MaxLength = 25
        Me.txtComN19.Name = "txtComN19"
        Me.txtComN19.Size = New System.Drawing.Size(429, 21)
        Me.txtComN19.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(-11, 150)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(164, 18)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Conc. Cobro Rem N.19:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtComDeudaNorma
        '
        Me.txtComDeudaNorma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComDeudaNorma.Location = New System.Drawing.Point(156, 267)
        Me.txtComDeudaNorma.MaxLength = 25
        Me.txtComDeudaNorma.Name = "txtComDeudaNorma"
        Me.txtComDeudaNorma.Size = New System.Drawing.Size(429, 21)
        Me.txtComDeudaNorma.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 18)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "C. Deuda N. Bancaria:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtComNorma
        '
        Me.txtComNorma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComNorma.Location = New System.Drawing.Point(156, 243)
        Me.txtComNorma.MaxLength = 25
        Me.txtComNorma.Name = "txtComNorma"
        Me.txtComNorma.Size = New System.Drawing.Size(429, 21)
        Me.txtComNorma.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 246)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(147, 18)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Conc. norma bancaria:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtComCliCobros
        '
        Me.txtComCliCobros.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComCliCobros.Location = New System.Drawing.Point(156, 95)
        Me.txtComCliCobros.MaxLength = 25
        Me.txtComCliCobros.Name = "txtComCliCobros"
        Me.txtComCliCobros.Size = New System.Drawing.Size(429, 21)
        Me.txtComCliCobros.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(21, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(132, 18)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Concepto cliente:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtComCobro
        '
        Me.txtComCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComCobro.Location = New System.Drawing.Point(156, 71)
        Me.txtComCobro.MaxLength = 25
        Me.txtComCobro.Name = "txtComCobro"
        Me.txtComCobro.Size = New System.Drawing.Size(429, 21)
        Me.txtComCobro.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(33, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 18)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Concepto cobro:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 18)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Subcta. cobro contado:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCobro
        '
        Me.txtCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCobro.Location = New System.Drawing.Point(156, 21)
        Me.txtCobro.MaxLength = 12
        Me.txtCobro.Name = "txtCobro"
        Me.txtCobro.Size = New System.Drawing.Size(110, 21)
        Me.txtCobro.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label43)
        Me.TabPage5.Controls.Add(Me.Label51)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(729, 396)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Facturas Entrada y Pagos"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(94, 147)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(132, 15)
        Me.Label43.TabIndex = 59
        Me.Label43.Text = "- &&P - Proveedor"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(94, 129)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(195, 15)
        Me.Label51.TabIndex = 58
        Me.Label51.Text = "- &&FP - Nº de Factura Proveedor"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(19, 129)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(69, 15)
        Me.Label55.TabIndex = 57
        Me.Label55.Text = "Variables: "
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(94, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(210, 15)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "- &&TC - Tipo de Cobro"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label57)
        Me.GroupBox8.Controls.Add(Me.txtComProGastos)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.Label64)
        Me.GroupBox8.Controls.Add(Me.Label63)
        Me.GroupBox8.Controls.Add(Me.txtComProPagos)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.txtComPago)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.txtPago)
        Me.GroupBox8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(10, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(680, 121)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(588, 47)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(69, 18)
        Me.Label57.TabIndex = 53
        Me.Label57.Text = "(&&FP, &&P)"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComProGastos
        '
        Me.txtComProGastos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComProGastos.Location = New System.Drawing.Point(156, 44)
        Me.txtComProGastos.MaxLength = 25
        Me.txtComProGastos.Name = "txtComProGastos"
        Me.txtComProGastos.Size = New System.Drawing.Size(429, 21)
        Me.txtComProGastos.TabIndex = 51
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(9, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(144, 18)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Concepto proveedor:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(588, 70)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(86, 18)
        Me.Label64.TabIndex = 50
        Me.Label64.Text = "(&&FP, &&TC)"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(588, 94)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(69, 18)
        Me.Label63.TabIndex = 49
        Me.Label63.Text = "(&&FP, &&P)"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComProPagos
        '
        Me.txtComProPagos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComProPagos.Location = New System.Drawing.Point(156, 91)
        Me.txtComProPagos.MaxLength = 25
        Me.txtComProPagos.Name = "txtComProPagos"
        Me.txtComProPagos.Size = New System.Drawing.Size(429, 21)
        Me.txtComProPagos.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(-11, 94)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(164, 18)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Concepto Pago proveed.:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtComPago
        '
        Me.txtComPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComPago.Location = New System.Drawing.Point(156, 67)
        Me.txtComPago.MaxLength = 25
        Me.txtComPago.Name = "txtComPago"
        Me.txtComPago.Size = New System.Drawing.Size(429, 21)
        Me.txtComPago.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(33, 70)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 18)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Concepto pago:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 18)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Subcta. pago contado:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPago
        '
        Me.txtPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPago.Location = New System.Drawing.Point(156, 21)
        Me.txtPago.MaxLength = 12
        Me.txtPago.Name = "txtPago"
        Me.txtPago.Size = New System.Drawing.Size(110, 21)
        Me.txtPago.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chIncluirPartidaCliente)
        Me.TabPage3.Controls.Add(Me.gbContabCliente)
        Me.TabPage3.Controls.Add(Me.cbVentasTPV)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.gbCierres)
        Me.TabPage3.Controls.Add(Me.gbSubTickets)
        Me.TabPage3.Controls.Add(Me.opCierres)
        Me.TabPage3.Controls.Add(Me.opTickets)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(729, 396)
        Me.TabPage3.TabIndex = 5
        Me.TabPage3.Text = "TPV"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chIncluirPartidaCliente
        '
        Me.chIncluirPartidaCliente.AutoSize = True
        Me.chIncluirPartidaCliente.Location = New System.Drawing.Point(36, 164)
        Me.chIncluirPartidaCliente.Name = "chIncluirPartidaCliente"
        Me.chIncluirPartidaCliente.Size = New System.Drawing.Size(333, 17)
        Me.chIncluirPartidaCliente.TabIndex = 200
        Me.chIncluirPartidaCliente.Text = "Incluir Partidas de Cliente en Asiento de Ticket"
        Me.chIncluirPartidaCliente.UseVisualStyleBackColor = True
        '
        'gbContabCliente
        '
        Me.gbContabCliente.Controls.Add(Me.Label18)
        Me.gbContabCliente.Controls.Add(Me.txtSubClienteTPV)
        Me.gbContabCliente.Location = New System.Drawing.Point(15, 167)
        Me.gbContabCliente.Name = "gbContabCliente"
        Me.gbContabCliente.Size = New System.Drawing.Size(531, 65)
        Me.gbContabCliente.TabIndex = 199
        Me.gbContabCliente.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(73, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(338, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Subcuenta Para Partida del Cliente de Cobros TPV :"
        '
        'txtSubClienteTPV
        '
        Me.txtSubClienteTPV.Location = New System.Drawing.Point(417, 20)
        Me.txtSubClienteTPV.MaxLength = 12
        Me.txtSubClienteTPV.Name = "txtSubClienteTPV"
        Me.txtSubClienteTPV.Size = New System.Drawing.Size(96, 21)
        Me.txtSubClienteTPV.TabIndex = 1
        '
        'cbVentasTPV
        '
        Me.cbVentasTPV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVentasTPV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVentasTPV.Location = New System.Drawing.Point(183, 131)
        Me.cbVentasTPV.Name = "cbVentasTPV"
        Me.cbVentasTPV.Size = New System.Drawing.Size(363, 21)
        Me.cbVentasTPV.TabIndex = 198
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(170, 18)
        Me.Label17.TabIndex = 197
        Me.Label17.Text = "Subcta. para ventas TPV:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbCierres
        '
        Me.gbCierres.Controls.Add(Me.Label9)
        Me.gbCierres.Controls.Add(Me.txtSubCierres)
        Me.gbCierres.Location = New System.Drawing.Point(15, 44)
        Me.gbCierres.Name = "gbCierres"
        Me.gbCierres.Size = New System.Drawing.Size(531, 75)
        Me.gbCierres.TabIndex = 9
        Me.gbCierres.TabStop = False
        Me.gbCierres.Text = "Subcuenta Para Cierres"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(194, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(217, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Subcuenta Para Cierres de Caja:"
        '
        'txtSubCierres
        '
        Me.txtSubCierres.Location = New System.Drawing.Point(417, 30)
        Me.txtSubCierres.MaxLength = 12
        Me.txtSubCierres.Name = "txtSubCierres"
        Me.txtSubCierres.Size = New System.Drawing.Size(96, 21)
        Me.txtSubCierres.TabIndex = 0
        '
        'gbSubTickets
        '
        Me.gbSubTickets.Controls.Add(Me.Label10)
        Me.gbSubTickets.Controls.Add(Me.Label19)
        Me.gbSubTickets.Controls.Add(Me.txtSubTicketT)
        Me.gbSubTickets.Controls.Add(Me.txtSubTicketE)
        Me.gbSubTickets.Location = New System.Drawing.Point(15, 44)
        Me.gbSubTickets.Name = "gbSubTickets"
        Me.gbSubTickets.Size = New System.Drawing.Size(531, 75)
        Me.gbSubTickets.TabIndex = 8
        Me.gbSubTickets.TabStop = False
        Me.gbSubTickets.Text = "Subcuentas en Tickets"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(99, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(306, 18)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Subcuenta Para Tickets Cobrados en Efectivo:"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(96, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(309, 18)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Subcuenta Para Tickets Cobrados Con Tarjeta:"
        '
        'txtSubTicketT
        '
        Me.txtSubTicketT.Location = New System.Drawing.Point(408, 48)
        Me.txtSubTicketT.MaxLength = 12
        Me.txtSubTicketT.Name = "txtSubTicketT"
        Me.txtSubTicketT.Size = New System.Drawing.Size(105, 21)
        Me.txtSubTicketT.TabIndex = 1
        '
        'txtSubTicketE
        '
        Me.txtSubTicketE.Location = New System.Drawing.Point(408, 18)
        Me.txtSubTicketE.MaxLength = 12
        Me.txtSubTicketE.Name = "txtSubTicketE"
        Me.txtSubTicketE.Size = New System.Drawing.Size(105, 21)
        Me.txtSubTicketE.TabIndex = 0
        '
        'opCierres
        '
        Me.opCierres.AutoSize = True
        Me.opCierres.Location = New System.Drawing.Point(231, 17)
        Me.opCierres.Name = "opCierres"
        Me.opCierres.Size = New System.Drawing.Size(154, 17)
        Me.opCierres.TabIndex = 7
        Me.opCierres.Text = "Contabilizar Cierres"
        '
        'opTickets
        '
        Me.opTickets.AutoSize = True
        Me.opTickets.Location = New System.Drawing.Point(36, 17)
        Me.opTickets.Name = "opTickets"
        Me.opTickets.Size = New System.Drawing.Size(154, 17)
        Me.opTickets.TabIndex = 6
        Me.opTickets.Text = "Contabilizar Tickets"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 18)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Dígitos Contabilidad :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDigitos
        '
        Me.txtDigitos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitos.Location = New System.Drawing.Point(165, 14)
        Me.txtDigitos.MaxLength = 12
        Me.txtDigitos.Name = "txtDigitos"
        Me.txtDigitos.Size = New System.Drawing.Size(30, 21)
        Me.txtDigitos.TabIndex = 0
        '
        'dlgConfigContabilidad2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(743, 547)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgConfigContabilidad2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración contabilidad"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.gbContabCliente.ResumeLayout(False)
        Me.gbContabCliente.PerformLayout()
        Me.gbCierres.ResumeLayout(False)
        Me.gbCierres.PerformLayout()
        Me.gbSubTickets.ResumeLayout(False)
        Me.gbSubTickets.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDigitos As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtComCliN58 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtComCliN19 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtComN58 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtComN19 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtComDeudaNorma As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtComNorma As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtComCliCobros As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtComCobro As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCobro As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtComProPagos As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtComPago As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtPago As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSubDevoluciones As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtComDevoluciones As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtComProGastos As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents gbCierres As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSubCierres As System.Windows.Forms.TextBox
    Friend WithEvents gbSubTickets As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSubTicketT As System.Windows.Forms.TextBox
    Friend WithEvents txtSubTicketE As System.Windows.Forms.TextBox
    Friend WithEvents opCierres As System.Windows.Forms.RadioButton
    Friend WithEvents opTickets As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtIdEmpresaA3 As System.Windows.Forms.TextBox
    Friend WithEvents cbTraspaso As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbOpcionVentas As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnTiposGastos As System.Windows.Forms.Button
    Friend WithEvents cbSubcuentaVentas As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtComCliEmitidas As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents chAutoarchivado As System.Windows.Forms.CheckBox
    Friend WithEvents cbVentasTPV As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents gbContabCliente As System.Windows.Forms.GroupBox
    Friend WithEvents chIncluirPartidaCliente As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSubClienteTPV As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cbSufijo As System.Windows.Forms.ComboBox
    Friend WithEvents txtPrefijo As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents chCodigoAuto As System.Windows.Forms.CheckBox
    Friend WithEvents btnActualizar As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
