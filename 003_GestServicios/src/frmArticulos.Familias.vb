' Edits the article form's product classification and related fields. It covers family, subfamily,
' group and brand selection through search and maintenance dialogs, and reloads the default margin
' whenever a level changes. It fills cascading filter combos from the database and switches the
' form between view and edit states. Registry settings decide whether the reference price grid and
' cost panel appear, and it appends an EAN-13 check digit to 12-digit references. Selecting a
' family clears subfamily and group, and selecting a subfamily clears group, so the three labels
' never point at mismatched levels.
Option Strict Off
Imports GarreTo.TiposFacturas
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Reads two display preferences from the current user's registry, creating the key if it does
    ''' not exist yet. Both values default to True when absent, so a first run shows both the
    ''' reference price grid and the cost panel.
    ''' </summary>
    Private Sub LeerRegistro()
        Dim k As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\GestServicios\\PreciosReferencia", True)
        If k Is Nothing Then
            k = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\GestServicios\\PreciosReferencia")
        End If
        If Not (k Is Nothing) Then

            ' GetValue returns the supplied default when the value is missing, and CBool turns
            ' whatever was stored into a Boolean.
            chMostrarPrecios.Checked = CBool(k.GetValue("MostrarPrecios", True))
            chPreciosCoste.Checked = CBool(k.GetValue("MostrarPreciosCoste", True))

            If chMostrarPrecios.Checked = True Then
                dgPreciosReferencia.Visible = True
            Else
                dgPreciosReferencia.Visible = False
            End If
            If chPreciosCoste.Checked = True Then
                pCostes.Visible = True
            Else
                pCostes.Visible = False
            End If

        End If

        k.Close()
    End Sub

    ''' <summary>
    ''' Fills the family filter combo with "&lt;TODAS&gt;" followed by one "Nombre - NFamilia" entry
    ''' per family listed in the comma-separated familias field. The inner join with Articulos means
    ''' a family with no articles is left out, and NumArt is fetched but not shown. When familias is
    ''' empty the combo keeps its current items.
    ''' </summary>
    Private Sub CargaComboFamilias()
        Dim rsFamilias As DataSet
        Dim ROW As DataRow

        ' cargandoCombos is a shared form flag that stays True only while this combo is being
        ' refilled.
        cargandoCombos = True

        If familias <> "" Then
            Call ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt FROM Familias INNER JOIN  Articulos  On Articulos.NFamilia=Familias.NFamilia WHERE Familias.NFamilia in (" & familias & ") Group By Familias.NFamilia,Familias.Nombre  Order By Familias.NFamilia", rsFamilias)
            cbFamilia.BeginUpdate()
            cbFamilia.Items.Clear()
            cbFamilia.Items.Add("<TODAS>")

            For Each ROW In rsFamilias.Tables(0).Rows
                cbFamilia.Items.Add(CStr(ROW("Nombre")).Trim & " - " & ROW("NFamilia"))
            Next

            ' Index 0 is "<TODAS>". CargaComboSubFamilias treats it as "no specific family".
            cbFamilia.SelectedIndex = 0

            cbFamilia.EndUpdate()
        End If
        cargandoCombos = False
    End Sub

    ''' <summary>
    ''' Fills the subfamily combo for the family picked in cbFamilia. Selecting "&lt;TODAS&gt;"
    ''' (index 0) or having nothing selected (-1) reduces the list to the single "&lt;NINGUNA&gt;"
    ''' placeholder.
    ''' </summary>
    Private Sub CargaComboSubFamilias()
        Dim RsSubFamilias As DataSet
        Dim ROW As DataRow
        Dim codFamilia As String
        If cbFamilia.SelectedIndex <= 0 Then
            cbSubfamilia.Items.Clear()
            cbSubfamilia.Items.Add("<NINGUNA>")
            cbSubfamilia.SelectedIndex = 0
            Exit Sub
        End If
        If subfamilias <> "" Then
            ' The family code is taken from the last two characters of the item text. For example,
            ' "Informatica - 03" gives "03", so only the final two characters of a longer code
            ' would be used.
            codFamilia = Microsoft.VisualBasic.Right(cbFamilia.Text, 2)

            Call ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt  FROM Subfamilias  INNER JOIN Articulos  On Articulos.NSubFamilia=Subfamilias.NSubFamilia  WHERE Subfamilias.NFamilia='" & codFamilia.Replace("'", "''") & "' and  Subfamilias.NSubfamilia in (" & subfamilias & ")  Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", RsSubFamilias)

            cbSubfamilia.BeginUpdate()
            cbSubfamilia.Items.Clear()
            cbSubfamilia.Items.Add("<TODAS>")


            For Each ROW In RsSubFamilias.Tables(0).Rows
                ' Items follow the same "Nombre - code" layout that CargaComboGrupos later parses
                ' from the right.
                cbSubfamilia.Items.Add((CStr(ROW("Nombre")).Trim & " - ") + ROW("NSubfamilia"))
            Next

            cbSubfamilia.SelectedIndex = 0

            cbSubfamilia.EndUpdate()
        End If

    End Sub

    ''' <summary>
    ''' Fills the group combo for the chosen subfamily, limited to the codes in the grupos field and
    ''' to groups that have articles. When the subfamily combo is at its placeholder, the group
    ''' combo gets only "&lt;NINGUNO&gt;".
    ''' </summary>
    Private Sub CargaComboGrupos()
        Dim RsGrupos As DataSet
        Dim ROW As DataRow
        Dim codSubfamilia As String

        If cbSubfamilia.SelectedIndex <= 0 Then
            cbGrupo.Items.Clear()
            cbGrupo.Items.Add("<NINGUNO>")
            cbGrupo.SelectedIndex = 0
            Exit Sub
        End If

        If grupos <> "" Then
            ' The subfamily code is the last four characters of the item text. For example,
            ' "Portatiles - 0301" gives "0301".
            codSubfamilia = Microsoft.VisualBasic.Right(cbSubfamilia.Text, 4)
            Call ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo   WHERE Grupos.NSubFamilia='" & codSubfamilia.Replace("'", "''") & "'  and  Grupos.NGrupo in (" & grupos & ")   Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", RsGrupos)

            cbGrupo.BeginUpdate()
            cbGrupo.Items.Clear()
            cbGrupo.Items.Add("<TODAS>")


            For Each ROW In RsGrupos.Tables(0).Rows
                cbGrupo.Items.Add((CStr(ROW("Nombre")).Trim & " - ") + ROW("NGrupo"))
            Next


            cbGrupo.SelectedIndex = 0
            cbGrupo.EndUpdate()

        End If
    End Sub

    ''' <summary>
    ''' Shows or hides each document tab according to the user's permission for that area. It also
    ''' controls the article import and price update buttons, and stores the ICECAT permission in
    ''' moduloIccat for other members to read.
    ''' </summary>
    Public Sub AplicarPermisos()
        MostrarOcultarTabPage(TabControl1, tpAlbsEntrada, ValidarPermiso("ALBARANES PROVEEDORES", "", False))
        MostrarOcultarTabPage(TabControl1, tpFrasEntrada, ValidarPermiso("FACTURAS PROVEEDORES", "", False))
        MostrarOcultarTabPage(TabControl1, tpAlbsSalida, ValidarPermiso("ALBARANES CLIENTES", "", False))
        MostrarOcultarTabPage(TabControl1, tpFrasSalida, ValidarPermiso("FACTURAS CLIENTES", "", False))
        MostrarOcultarTabPage(TabControl1, tpPedidos, ValidarPermiso("PEDIDOS CLIENTE", "", False))
        MostrarOcultarTabPage(TabControl1, tPresupuestos, ValidarPermiso("PRESUPUESTOS", "", False))
        MostrarOcultarTabPage(TabControl1, tPresupuestos, ValidarPermiso("PRESUPUESTOS", "", False))
        MostrarOcultarTabPage(TabControl1, tFicha, ValidarPermiso("ICECAT", "", False))
        btnAgregarArticulos.Visible = ValidarPermiso("ARTICULOS BASELEC", "", False)

        ' For this version value, the serial number and tax tabs are removed from the tab control
        ' entirely rather than hidden.
        If VersionNornelor = 4 Then
            TabControl1.TabPages.Remove(tNumsSerie)
            TabControl1.TabPages.Remove(tTasas)

        End If
        btnActualizarPrecios.Visible = ValidarPermiso("ACTUALIZACION BASELEC", "", False)
        moduloIccat = ValidarPermiso("ICECAT", "", False)
    End Sub

    ''' <summary>
    ''' Switches the article fields between editable and read-only. Controls are matched by their
    ''' exact runtime type name, so a subclass of TextBox or ComboBox is not matched. Only direct
    ''' children of group boxes on TabPage1 and direct children of pCostes are visited. The New
    ''' instances declared at the top exist to supply those type names and are then reused as typed
    ''' variables for each matched control.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        Dim col As Control
        Dim col1 As Control
        Dim textBox As New TextBox
        Dim textBoxFormato As New TextBoxConFormatoVB.FormattedTextBoxVB

        Dim chk As New CheckBox
        Dim dtp As New DateTimePicker
        Dim cmb As New ComboBox
        Dim grp As New GroupBox
        Dim btn As New Button
        Dim dtg As New DataGridView


        ' Record navigation is only toggled when an article is loaded, and it is disabled while
        ' editing so the user cannot move away from unsaved changes.
        If lbCodigo.Text <> "" Then
            btnAnterior.Enabled = Not activo
            btnSiguiente.Enabled = Not activo
        End If

        ' habilitado keeps the current edit state for the rest of the form.
        habilitado = activo

        For Each col In TabPage1.Controls
            If col.GetType.ToString = grp.GetType.ToString Then
                grp = col
                For Each col1 In grp.Controls
                    If col1.GetType.ToString = textBox.GetType.ToString Then
                        textBox = col1
                        ' Text boxes become read-only rather than disabled, so their text can
                        ' still be selected and copied in view mode.
                        textBox.ReadOnly = Not activo
                    ElseIf col1.GetType.ToString = textBoxFormato.GetType.ToString Then
                        textBoxFormato = col1
                        textBoxFormato.ReadOnly = Not activo
                    ElseIf col1.GetType.ToString = cmb.GetType.ToString Then
                        cmb = col1
                        cmb.Enabled = activo
                    ElseIf col1.GetType.ToString = chk.GetType.ToString Then
                        chk = col1
                        chk.Enabled = activo
                    ElseIf col1.GetType.ToString = dtp.GetType.ToString Then
                        dtp = col1
                        dtp.Enabled = activo
                    ElseIf col1.GetType.ToString = btn.GetType.ToString Then
                        btn = col1
                        btn.Enabled = activo
                    ElseIf col1.GetType.ToString = dtg.GetType.ToString Then
                        dtg = col1
                        dtg.ReadOnly = Not activo

                    End If

                Next

            End If
        Next

        For Each col In pCostes.Controls

            If col.GetType.ToString = textBox.GetType.ToString Then
                textBox = col
                textBox.ReadOnly = Not activo
            ElseIf col.GetType.ToString = textBoxFormato.GetType.ToString Then
                textBoxFormato = col
                textBoxFormato.ReadOnly = Not activo
            ElseIf col.GetType.ToString = cmb.GetType.ToString Then
                cmb = col
                cmb.Enabled = activo
            ElseIf col.GetType.ToString = chk.GetType.ToString Then
                chk = col
                chk.Enabled = activo
            ElseIf col.GetType.ToString = dtp.GetType.ToString Then
                dtp = col
                dtp.Enabled = activo
            ElseIf col.GetType.ToString = btn.GetType.ToString Then
                btn = col
                btn.Enabled = activo
            ElseIf col.GetType.ToString = dtg.GetType.ToString Then
                dtg = col
                dtg.ReadOnly = Not activo

            End If

        Next
        pNumSerie.Enabled = activo
        gbTipoCalculo.Enabled = activo
        gbOpcionesAct.Enabled = activo
        dgReferencias.ReadOnly = Not activo
        cPrecioTasa.ReadOnly = Not activo
        Panel8.Enabled = activo
        pSubcuentaVentas.Enabled = activo
        ' txtReferencia stays enabled in both modes. In edit mode it is white; in view mode its
        ' color shows whether the article is marked to be discontinued (light coral) or not
        ' (beige).
        If activo = True Then
            txtReferencia.Enabled = True
            txtReferencia.BackColor = Color.White

        Else
            txtReferencia.Enabled = True
        End If

        If activo = False Then

            If chAExtinguir.Checked = True Then
                txtReferencia.BackColor = Color.LightCoral

            Else
                txtReferencia.BackColor = Color.Beige
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the toolbar for edit mode when activo is True. Only Guardar and Cancelar are usable,
    ''' and every other action, including closing the form, is disabled until the edit ends.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)

        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnBuscar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
        btnEnviarTPV.Enabled = Not activo


    End Sub

    ''' <summary>
    ''' Resets every field, list and image on the form to the state of an empty article. Tags are
    ''' blanked and the three filter combos are reduced to one placeholder at index 0, which is the
    ''' state CargaComboSubFamilias and CargaComboGrupos treat as "no selection".
    ''' </summary>
    Private Sub Limpiar()
        txtPvpRecomendado.Text = ""
        lbCodigo.Text = ""
        lbNFamilia.Text = ""
        lbFamilia.Text = "<NINGUNA>"
        lbNSubfamilia.Text = ""
        lbSubfamilia.Text = "<NINGUNA>"
        lbNGrupo.Text = ""
        lbGrupo.Text = "<NINGUNA>"
        lbNMarca.Text = ""
        lbMarca.Text = "<NINGUNA>"

        txtNombre.Text = ""
        txtReferencia.Text = ""
        rbHeredarMargen.Checked = True
        txtDescripcion.Text = ""
        txtStockActual.Text = ""
        txtStockMinimo.Text = ""
        dgPreciosReferencia.Rows.Clear()

        txtPrecioCoste.Text = ""
        txtBeneficio.Text = ""
        txtBeneficio1.Text = ""

        txtBeneficio1.Tag = 0

        ' The default VAT type is the second entry when there is one, otherwise the first.
        If cbTipoIVA.Items.Count > 1 Then
            cbTipoIVA.SelectedIndex = 1
        Else
            cbTipoIVA.SelectedIndex = 0
        End If

        cbModelo.SelectedIndex = 0
        txtPrecio.Text = ""

        lbReferencia.Text = ""
        lbArticulo.Text = ""
        chObligar.Checked = False
        chAExtinguir.Checked = False

        TablaAlbEntrada.Items.Clear()
        TablaFraEntrada.Items.Clear()
        TablaAlbSalida.Items.Clear()
        TablaFraEmitida.Items.Clear()
        TablaPedido.Items.Clear()
        cmbMedida.SelectedIndex = 0

        dgCodigosBarras.Rows.Clear()
        Caracteristicas.Nodes.Clear()

        imagenArt = Nothing
        imagenArt = Nothing
        imagenMarca = Nothing

        imgWeb.Tag = ""
        imgWeb.Image = Nothing
        
        imgFicha.Image = Nothing
        imgMarca.Image = Nothing
        ' DoEvents lets the cleared images repaint before the remaining lists are emptied.
        Application.DoEvents()
        rel.Rows.Clear()
        lbFueraMercado.Visible = False

        lbCodigo.Tag = ""
        lbNFamilia.Tag = ""
        lbNSubfamilia.Tag = ""
        lbNGrupo.Tag = ""
        lbNMarca.Tag = ""
        Relacionados.Items.Clear()
        lbDescripcion.Text = ""
        lbNombreFicha.Text = ""

        Caracteristicas.Nodes.Clear()
        dgPreciosReferencia.Rows.Clear()

        cbFamilia.Items.Clear()
        cbSubfamilia.Items.Clear()
        cbGrupo.Items.Clear()

        cbFamilia.Items.Add("<NINGUNA>")
        cbSubfamilia.Items.Add("<NINGUNA>")
        cbGrupo.Items.Add("<NINGUNO>")
        cbFamilia.SelectedIndex = 0
        cbSubfamilia.SelectedIndex = 0
        cbGrupo.SelectedIndex = 0
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Opens the generic search dialog for brands. An empty Codigo on return means the user picked
    ''' nothing, so the brand labels stay as they were.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim buscador As New dlgBuscador

        buscador.Owner = Me
        buscador.TipoBuscador = 6
        buscador.ShowDialog()

        If buscador.Codigo <> "" Then
            lbNMarca.Text = buscador.Codigo
            lbMarca.Text = buscador.Nombre

        End If

    End Sub

    ''' <summary>
    ''' A group can only be searched once a subfamily is set. The family and subfamily codes are
    ''' passed so the dialog can restrict its results. A chosen group then reloads the margin from
    ''' the Grupos table (level 2).
    ''' </summary>
    Private Sub btnBuscarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarGrupo.Click

        Dim buscador As New dlgBuscador


        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        buscador.Owner = Me
        buscador.NFamilia = lbNFamilia.Text
        buscador.NSubfamilia = lbNSubfamilia.Text
        buscador.TipoBuscador = 5

        buscador.ShowDialog()

        If buscador.Codigo <> "" Then
            lbNGrupo.Text = buscador.Codigo
            lbGrupo.Text = buscador.Nombre
            CargaMargen(buscador.Codigo, 2)
        End If

    End Sub

    ''' <summary>
    ''' Requires a family first. A new subfamily invalidates any previous group, so the group labels
    ''' are reset before the margin is reloaded at level 1.
    ''' </summary>
    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click

        Dim buscador As New dlgBuscador

        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        buscador.Owner = Me
        buscador.NFamilia = lbNFamilia.Text


        buscador.TipoBuscador = 4

        buscador.ShowDialog()

        If buscador.Codigo <> "" Then
            lbNSubfamilia.Text = buscador.Codigo
            lbSubfamilia.Text = buscador.Nombre

            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"

            CargaMargen(buscador.Codigo, 1)

        End If

    End Sub

    ''' <summary>
    ''' Choosing a family resets both lower levels, because an old subfamily or group might not
    ''' belong to the new family. The margin is then loaded from the Familias table (level 0).
    ''' </summary>
    Private Sub btnBuscarFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
        Dim buscador As New dlgBuscador

        buscador.Owner = Me

        buscador.TipoBuscador = 3

        buscador.ShowDialog()

        If buscador.Codigo <> "" Then
            lbNFamilia.Text = buscador.Codigo
            lbFamilia.Text = buscador.Nombre

            lbNSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
            CargaMargen(buscador.Codigo, 0)


        End If

    End Sub

    ''' <summary>
    ''' Both stock fields go through the same FormatoTextBox call with argument 6 on every text
    ''' change.
    ''' </summary>
    Private Sub txtStockActual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStockActual.TextChanged
        FormatoTextBox(sender, 6)

    End Sub

    Private Sub txtStockMinimo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStockMinimo.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Opens the family maintenance dialog in selection mode (Origen = True). Only a confirmed
    ''' choice (Ok) updates the labels, with the same cascade reset as the family search.
    ''' </summary>
    Private Sub btnFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFamilias.Click
        Dim Dsf As New dlgFamilias
        Dsf.Origen = True
        Dsf.Owner = Me
        Dsf.ShowDialog()

        If Dsf.Ok = True Then
            lbNFamilia.Text = Dsf.NFamilia
            lbFamilia.Text = Dsf.Nombre
            lbNSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
            CargaMargen(Dsf.NFamilia, 0)
        End If


    End Sub

    ''' <summary>
    ''' Copies the default margin of a family (tipo 0), subfamily (1) or group (2) into
    ''' txtBeneficio1. The margin is applied only when the row exists and its AplicarMargen flag is
    ''' set; otherwise the current value is kept. Because the handlers call this after each level
    ''' change, the last level chosen decides the margin. For example, if a family has margin 10 and
    ''' a group has margin 15 with AplicarMargen on, picking that group after the family leaves
    ''' "15.00".
    ''' </summary>
    Private Sub CargaMargen(ByVal codigo As String, ByVal tipo As Integer)

        Dim rsMargen As DataSet

        Select Case tipo

            Case 0
                Call ConsultaSQL("Select Margen,AplicarMargen from Familias Where NFamilia='" & codigo.Replace("'", "''") & "'", rsMargen)
                If rsMargen.Tables(0).Rows.Count > 0 Then
                    ' False and 0 are the fallback values handed to ExtraeCampo for the flag and
                    ' the margin.
                    Dim aplicarMargen As Boolean = CBool(ExtraeCampo(rsMargen.Tables(0).Rows(0)("AplicarMargen"), False))
                    ' Format$ with "0.00" always gives two decimals, so a stored 12.5 is shown as
                    ' "12.50".
                    If aplicarMargen Then txtBeneficio1.Text = Format$((ExtraeCampo(rsMargen.Tables(0).Rows(0)("Margen"), 0)), "0.00")

                End If
            Case 1
                Call ConsultaSQL("Select Margen,AplicarMargen from Subfamilias Where NSubfamilia='" & codigo.Replace("'", "''") & "'", rsMargen)
                If rsMargen.Tables(0).Rows.Count > 0 Then
                    Dim aplicarMargen As Boolean = CBool(ExtraeCampo(rsMargen.Tables(0).Rows(0)("AplicarMargen"), False))
                    If aplicarMargen Then txtBeneficio1.Text = Format$((ExtraeCampo(rsMargen.Tables(0).Rows(0)("Margen"), 0)), "0.00")
                End If

            Case 2
                Call ConsultaSQL("Select Margen,AplicarMargen from Grupos Where NGrupo='" & codigo.Replace("'", "''") & "'", rsMargen)
                If rsMargen.Tables(0).Rows.Count > 0 Then
                    Dim aplicarMargen As Boolean = CBool(ExtraeCampo(rsMargen.Tables(0).Rows(0)("AplicarMargen"), False))
                    If aplicarMargen Then txtBeneficio1.Text = Format$((ExtraeCampo(rsMargen.Tables(0).Rows(0)("Margen"), 0)), "0.00")
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Brand picked through the maintenance dialog. Unlike the hierarchy levels, brand has no
    ''' dependent fields and no margin.
    ''' </summary>
    Private Sub btnMarcas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarcas.Click

        Dim Dsf As New dlgMarcas
        Dsf.Origen = True
        Dsf.Owner = Me
        Dsf.ShowDialog()

        If Dsf.Ok = True Then
            lbNMarca.Text = Dsf.NMarca
            lbMarca.Text = Dsf.Nombre
        End If

    End Sub

    ''' <summary>
    ''' Subfamily maintenance dialog, limited to the current family. A confirmed choice clears the
    ''' group and reloads the margin at subfamily level.
    ''' </summary>
    Private Sub btnSubfamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubfamilias.Click
        Dim Dsf As New dlgSubfamilias


        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dsf.Owner = Me
        Dsf.NFamilia = lbNFamilia.Text
        Dsf.ShowDialog()

        If Dsf.Ok = True Then
            lbNSubfamilia.Text = Dsf.NSubfamilia
            lbSubfamilia.Text = Dsf.Nombre
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"

            CargaMargen(Dsf.NSubfamilia, 1)
        End If

    End Sub

    ''' <summary>
    ''' Group maintenance dialog, given both parent codes. A confirmed choice sets the group and
    ''' takes its margin, which then overrides any margin set by the family or subfamily.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Dg As New dlgGrupos

        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dg.Owner = Me
        Dg.NFamilia = lbNFamilia.Text
        Dg.NSubfamilia = lbNSubfamilia.Text

        Dg.ShowDialog()

        If Dg.Ok = True Then
            lbNGrupo.Text = Dg.NGrupo
            lbGrupo.Text = Dg.Nombre
            CargaMargen(Dg.NGrupo, 2)
        End If

    End Sub


    ''' <summary>
    ''' After the common formatting, a reference of exactly 12 digits is completed to 13 by
    ''' appending the EAN-13 check digit from CalculaEAN13. Setting Text fires this handler again,
    ''' but the new 13-character length fails the test, so the digit is added once. Any exception
    ''' from the calculation is ignored, and the reference then stays at 12 characters.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        If txtReferencia.Text.Length = 12 And IsNumeric(txtReferencia.Text) Then
            Try
                txtReferencia.Text = txtReferencia.Text & CalculaEAN13(txtReferencia.Text)
            Catch ex As Exception

            End Try

        End If

    End Sub


End Class
