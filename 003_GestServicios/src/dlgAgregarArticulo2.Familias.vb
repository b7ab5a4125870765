' Lets the user fill in the family, subfamily, group and brand of an article and prepares the form
' on load, either from an existing article or with defaults for a new one. Family, subfamily and
' group form a chain: each lower level needs the level above it to be filled, and picking a higher
' level clears the ones below. Each level can be picked either through the generic dlgBuscador (a
' non-empty Codigo means a pick) or through its own maintenance dialog (Ok set to True means a
' pick). After any pick in the chain, the margin is reloaded through CargaMargenFamilia, but only
' while rbHeredarMargen is checked.
Partial Public Class dlgAgregarArticulo2
    Inherits System.Windows.Forms.Form

    Private Sub btnBuscarFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click

        Dim Formulario As New dlgBuscador
        Formulario.Owner = Me
        ' TipoBuscador picks which list the search dialog shows: 3 here for families, and 4, 5 and
        ' 6 below for subfamilies, groups and brands.
        Formulario.TipoBuscador = 3
        Formulario.ShowDialog()
        If Formulario.Codigo <> "" Then '<---------comprobamos que se haya seleccionado algo
            lbNFamilia.Text = Formulario.Codigo
            lbFamilia.Text = Formulario.Nombre
            ' A new family makes the old subfamily and group invalid, so both codes are emptied
            ' and their names reset to "<NINGUNA>"; the empty codes are what the subfamily and
            ' group handlers check.
            lbNSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
            If rbHeredarMargen.Checked Then CargaMargenFamilia()
        End If
    End Sub
   
    Private Sub btnFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFamilias.Click
        Dim f As New dlgFamilias
        ' The family dialog is opened with Origen = True, as is the brand dialog below, and its
        ' result is read only when Ok is set.
        f.Origen = True
        f.Owner = Me
        f.ShowDialog()
        If f.Ok Then
            Me.lbNFamilia.Text = f.NFamilia
            Me.lbFamilia.Text = f.Nombre
            Me.lbNSubfamilia.Text = ""
            Me.lbSubfamilia.Text = "<NINGUNA>"
            Me.lbNGrupo.Text = ""
            Me.lbGrupo.Text = "<NINGUNA>"
            If rbHeredarMargen.Checked Then CargaMargenFamilia()
        End If
    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        Dim Formulario As New dlgBuscador
        ' The subfamily list is filtered by the family code, so no search is made until a family
        ' is chosen.
        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Formulario.Owner = Me
        Formulario.NFamilia = lbNFamilia.Text
        Formulario.TipoBuscador = 4
        Formulario.ShowDialog()
        If Formulario.Codigo <> "" Then '<---------comprobamos que se haya seleccionado algo
            lbNSubfamilia.Text = Formulario.Codigo
            lbSubfamilia.Text = Formulario.Nombre
            ' Only the group depends on the subfamily, so the family is kept and the group is
            ' cleared.
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
            If rbHeredarMargen.Checked Then CargaMargenFamilia()
        End If
    End Sub

    Private Sub btnBuscarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarGrupo.Click
        Dim Formulario As New dlgBuscador
        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Formulario.Owner = Me
        Formulario.NFamilia = lbNFamilia.Text
        ' Both family and subfamily codes are passed, so groups are looked up under that exact
        ' pair.
        Formulario.NSubfamilia = lbNSubfamilia.Text
        Formulario.TipoBuscador = 5
        Formulario.ShowDialog()
        If Formulario.Codigo <> "" Then '<---------comprobamos que se haya seleccionado algo
            lbNGrupo.Text = Formulario.Codigo
            lbGrupo.Text = Formulario.Nombre
            ' No level below the group exists, so nothing is cleared here; the margin is still
            ' reloaded because the group changed.
            If rbHeredarMargen.Checked Then CargaMargenFamilia()
        End If
    End Sub

    Private Sub btnSubfamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubfamilias.Click

        Dim f As New dlgSubfamilias
        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        f.Owner = Me
        f.NFamilia = Me.lbNFamilia.Text
        f.ShowDialog()
        If f.Ok Then
            Me.lbNSubfamilia.Text = f.NSubfamilia
            Me.lbSubfamilia.Text = f.Nombre
            Me.lbNGrupo.Text = ""
            Me.lbGrupo.Text = "<NINGUNA>"
            If rbHeredarMargen.Checked Then CargaMargenFamilia()
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Formulario As New dlgGrupos

        ' The same rule as the group search: a group cannot be chosen without a subfamily, which
        ' in turn needs a family.
        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Formulario.Owner = Me
        Formulario.NFamilia = lbNFamilia.Text
        Formulario.NSubfamilia = lbNSubfamilia.Text
        Formulario.ShowDialog()
        If Formulario.Ok Then
            lbNGrupo.Text = Formulario.NGrupo
            lbGrupo.Text = Formulario.Nombre
            If rbHeredarMargen.Checked Then CargaMargenFamilia()
        End If
    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim Formulario As New dlgBuscador
        Formulario.Owner = Me
        Formulario.TipoBuscador = 6
        Formulario.ShowDialog()
        If Formulario.Codigo <> "" Then '<---------comprobamos que se haya seleccionado algo
            ' The brand is independent of the family chain, so nothing is cleared and the margin
            ' is not reloaded.
            lbNMarca.Text = Formulario.Codigo
            lbMarca.Text = Formulario.Nombre
        End If
    End Sub

    Private Sub btnMarcas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarcas.Click
        Dim f As New dlgMarcas

        f.Origen = True
        f.Owner = Me
        f.ShowDialog()
        If f.Ok Then
            lbNMarca.Text = f.NMarca
            lbMarca.Text = f.Nombre
        End If
    End Sub

    Private Sub dlgAgregarArticulo2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes the form by triggering btnCerrar, so any closing logic in that button also
        ' runs; with Shift held the key is ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.btnCerrar.PerformClick()
            End Select
        End If
    End Sub

    Private Sub dlgAgregarArticulo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vi As DataSet
        Dim sql(4) As String

        ' Reads the accounting configuration before the combos are filled, which decides whether
        ' the sales subaccount panel is shown at all.
        CargaConfiguracion()
        CargarComboIVA()
        CarcaComboModelo()
        CargarComboSubcuentas()
        calculoMargenPvp = calculoRespectoPvp

        ' Existe chooses the mode: an existing article is loaded with its data, while a new one
        ' gets a fresh code and values taken from Referencia, Concepto and Precio.
        If Existe Then
            Me.lbCliente.Text = Cliente
            lbCliente.Tag = NCliente
            CargarArticulo(NArticulo)
            ' Single quotes in the client and article codes are doubled, so a value such as O'Neil
            ' becomes O''Neil and stays inside the SQL literal. The client's special net price is
            ' read from DescuentosClientes.
            sql(0) = "Select Neto from DescuentosClientes Where NCliente='" & Replace(NCliente, "'", "''") & "' and Codigo='" & Replace(NArticulo, "'", "''") & "'"
            ConsultaSQL(sql(0), vi)
            If vi.Tables(0).Rows.Count > 0 Then
                ' When the client has no row for this article, txtPrecioEspecial keeps whatever
                ' CargarArticulo left in it.
                txtPrecioEspecial.Text = Format(ExtraeCampo(vi.Tables(0).Rows(0).Item("Neto"), ""), "0.00")
            End If
        Else
            Me.rbPvp.Checked = True
            Me.lbCodigo.Text = AsignarCodigoArticulo()
            Me.lbCliente.Text = Cliente
            lbCliente.Tag = NCliente
            rbHeredarMargen.Checked = True
            txtReferencia.Enabled = True
            txtReferencia.BackColor = Color.White
            txtReferencia.Focus()
            cmbMedida.SelectedIndex = 0
            txtReferencia.Text = Referencia
            txtPrecioEspecial.Text = Format(Precio, "0.00")
            txtNombre.Text = Concepto
            ' Bloq is True only while the cost, price and both beneficio fields are filled, so any
            ' new code that writes to these fields should stay inside this span.
            Bloq = True
            ' Cost and sale price both start at Precio, so the profit starts at 0; for example,
            ' Precio 12.5 shows as "12.50" in both boxes.
            txtPrecioCoste.Text = Format(Precio, "0.00")
            txtPrecio.Text = Format(Precio, "0.00")
            txtBeneficio.Text = 0
            txtBeneficio1.Text = 0
            Bloq = False
        End If
    End Sub

    Private Sub CargarComboSubcuentas()
        Dim d As DataSet
        Dim sql As String

        ' The UNION adds a placeholder row with code 0. Ordering by Codigo puts it ahead of any
        ' positive subaccount code, so index 0 means "nothing selected".
        sql = "SELECT 0 AS Codigo, '< Seleccione >' AS Nombre " _
              & "UNION ALL " _
              & "SELECT  Codigo, Nombre " _
              & "FROM SubcuentasVentas " _
              & "ORder By Codigo"

        ConsultaSQL(sql, d)
        cbSubcuentaVentas.DataSource = d.Tables(0)
        cbSubcuentaVentas.DisplayMember = "Nombre"
        cbSubcuentaVentas.ValueMember = "Codigo"
        If cbSubcuentaVentas.Items.Count > 0 Then cbSubcuentaVentas.SelectedIndex = 0
    End Sub

    Private Sub CargaConfiguracion()
        Dim sql As String
        Dim d As DataSet

        sql = "SELECT * FROM ConfigContabilidad"

        ModuloComun.ConsultaSQL(sql, d)
        If d.Tables(0).Rows.Count > 0 Then
            ' Only the first configuration row is read. A missing value falls back to 0, which
            ' hides the panel, and any non-zero TipoContabVentas shows it.
            pSubcuentaVentas.Visible = ExtraeCampo(d.Tables(0).Rows(0).Item("TipoContabVentas"), 0)
        End If
    End Sub

End Class
