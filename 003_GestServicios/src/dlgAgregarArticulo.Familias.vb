' Lets the article dialog pick a family, subfamily, group and brand, and sets up the form when it
' loads. Each pick comes from either a general search dialog or a dedicated list dialog, and its
' code and name go into a pair of labels. The family, subfamily and group form a chain: picking a
' level clears every level below it, and a level can be picked only once its parent code is filled
' in. While the inherit-margin option is checked, each change in the chain calls
' CargaMargenFamilia to reload the margin.
Partial Public Class dlgAgregarArticulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the search dialog modally with TipoBuscador 3. An empty Codigo after it closes means
    ''' nothing was chosen, so the form stays as it was. A new family makes the old subfamily and
    ''' group invalid, so both are reset to an empty code and "&lt;NINGUNA&gt;" before the margin is
    ''' reloaded.
    ''' </summary>
    Private Sub btnBuscarFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
        Dim br As New dlgBuscador

        br.Owner = Me
        br.TipoBuscador = 3
        br.ShowDialog()
        If br.Codigo <> "" Then
            lbNFamilia.Text = br.Codigo
            lbFamilia.Text = br.Nombre
            lbNSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
            If rbHeredarMargen.Checked Then
                CargaMargenFamilia()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same reset as the search path, but the values come from dlgFamilias, opened with
    ''' Origen = True. They are used only when its Ok flag is set.
    ''' </summary>
    Private Sub btnFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFamilias.Click
        Dim f As New dlgFamilias

        f.Origen = True
        f.Owner = Me
        f.ShowDialog()
        If f.Ok Then
            lbNFamilia.Text = f.NFamilia
            lbFamilia.Text = f.Nombre
            lbNSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
            If rbHeredarMargen.Checked Then
                CargaMargenFamilia()
            End If
        End If
    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        Dim br As New dlgBuscador

        ' An empty family code blocks the search with a warning, because subfamilies are looked up
        ' under lbNFamilia.Text.
        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
        Else
            br.Owner = Me
            br.NFamilia = lbNFamilia.Text
            br.TipoBuscador = 4
            br.ShowDialog()
            If br.Codigo <> "" Then
                lbNSubfamilia.Text = br.Codigo
                lbSubfamilia.Text = br.Nombre
                ' Only the group depends on the subfamily, so the family labels are kept.
                lbNGrupo.Text = ""
                lbGrupo.Text = "<NINGUNA>"
                If rbHeredarMargen.Checked Then
                    CargaMargenFamilia()
                End If
            End If
        End If
    End Sub

    Private Sub btnBuscarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarGrupo.Click
        Dim br As New dlgBuscador

        ' A group needs both parent codes. The search is refused until a subfamily code exists,
        ' and it is then limited by NFamilia and NSubfamilia.
        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
        Else
            br.Owner = Me
            br.NFamilia = lbNFamilia.Text
            br.NSubfamilia = lbNSubfamilia.Text
            br.TipoBuscador = 5
            br.ShowDialog()
            If br.Codigo <> "" Then
                lbNGrupo.Text = br.Codigo
                lbGrupo.Text = br.Nombre
                If rbHeredarMargen.Checked Then
                    CargaMargenFamilia()
                End If
            End If
        End If
    End Sub

    Private Sub btnSubfamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubfamilias.Click
        Dim f As New dlgSubfamilias

        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
        Else
            f.Owner = Me
            f.NFamilia = lbNFamilia.Text
            f.ShowDialog()
            If f.Ok Then
                lbNSubfamilia.Text = f.NSubfamilia
                lbSubfamilia.Text = f.Nombre
                lbNGrupo.Text = ""
                lbGrupo.Text = "<NINGUNA>"
                If rbHeredarMargen.Checked Then
                    CargaMargenFamilia()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dedicated-dialog version of the group search. It has the same subfamily check and accepts
    ''' the result only when Ok is set.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New dlgGrupos

        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
        Else
            f.Owner = Me
            f.NFamilia = lbNFamilia.Text
            f.NSubfamilia = lbNSubfamilia.Text
            f.ShowDialog()
            If f.Ok Then
                lbNGrupo.Text = f.NGrupo
                lbGrupo.Text = f.Nombre
                If rbHeredarMargen.Checked Then
                    CargaMargenFamilia()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The brand sits outside the family chain, so picking one clears nothing and never reloads the
    ''' margin.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim br As New dlgBuscador

        br.Owner = Me
        br.TipoBuscador = 6
        br.ShowDialog()
        If br.Codigo <> "" Then
            lbNMarca.Text = br.Codigo
            lbMarca.Text = br.Nombre
        End If
    End Sub

    Private Sub btnMarcas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarcas.Click
        Dim frm As New dlgMarcas

        frm.Origen = True
        frm.Owner = Me
        frm.ShowDialog()
        If frm.Ok Then
            lbNMarca.Text = frm.NMarca
            lbMarca.Text = frm.Nombre
        End If
    End Sub


    Private Sub dlgAgregarArticulo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaConfiguracion()

        CargarComboIVA()

        CarcaComboModelo()
        calculoMargenPvp = calculoRespectoPvp

        ' Existe chooses the mode. An existing article is loaded by NArticulo, and only its cost
        ' field is then overwritten with Precio, shown with two decimals: 12.5 becomes "12.50".
        If Existe Then
            CargarArticulo(NArticulo)
            txtPrecioCoste.Text = Format(Precio, "0.00")
        Else
            ' A new article gets a newly assigned code and an editable white reference box that
            ' takes focus. It also gets the first unit of measure, margin inheritance switched on,
            ' and the Referencia and Concepto it was given.
            lbCodigo.Text = AsignarCodigoArticulo()
            txtReferencia.Enabled = True
            txtReferencia.BackColor = Color.White
            txtReferencia.Focus()
            cmbMedida.SelectedIndex = 0
            rbHeredarMargen.Checked = True
            txtReferencia.Text = Referencia
            txtNombre.Text = Concepto

            ' Bloq stays True while the price fields are filled. Cost and sale price both start at
            ' Precio, and both profit fields start at 0.
            Bloq = True
            txtPrecioCoste.Text = Format(Precio, "0.00")
            txtPrecio.Text = Format(Precio, "0.00")
            txtBeneficio.Text = 0
            txtBeneficio1.Text = 0
            Bloq = False
        End If
    End Sub

    Private Sub CargaConfiguracion()
        Dim ds As DataSet

        ' Only the first row of ConfigContabilidad is read. Its TipoContabVentas value, passed
        ' through ExtraeCampo with 0 as the second argument, decides whether the sales subaccount
        ' panel is shown. With no rows, the panel keeps the visibility set in the designer.
        ConsultaSQL("SELECT * FROM ConfigContabilidad", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            pSubcuentaVentas.Visible = ExtraeCampo(ds.Tables(0).Rows(0).Item("TipoContabVentas"), 0)
        End If
    End Sub
End Class
