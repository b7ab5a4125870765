' Edits the accounting configuration: the subaccount digit count, the sales and collection
' subaccounts and the journal fields kept in the Subcuentas table, the transfer options in
' ConfigContabilidad, and one sales account per invoice series in SubcuentasSeries. On load the
' form fills its combos and then copies the stored rows into the controls. Changing series saves
' the account shown for the series held in Serie before loading the new one, with bloqueo muting
' the combo event while the code itself moves the selection. Accepting validates lengths, saves
' the current series and rewrites both configuration tables. A separate button creates sales
' subaccounts per family, subfamily or group and assigns them to articles.
Imports System.Data.OleDb
Public Class dlgConfigContabilidad2
    ''' <summary>
    ''' Series whose sales account cbSubcuentaVentas is currently showing. DescargarDatos saves
    ''' under this name, then moves it to the newly selected series, and puts cbSerie back to it
    ''' when validation fails.
    ''' </summary>
    Private Serie As String
    ''' <summary>
    ''' While True, DescargarDatos returns at once. Code that changes cbSerie itself (filling it, or
    ''' restoring the previous series) sets it so that no save runs.
    ''' </summary>
    Private bloqueo As Boolean
    ' Dígitos de las subcuentas, puestos por ComprobarDigitos desde txtDigitos.
    Private DigitosSubCuenta As Integer

    ''' <summary>
    ''' Validates txtDigitos and returns False after warning and focusing the box. It is also run by
    ''' DescargarDatos, so changing series checks the digits too.
    ''' </summary>
    Private Function ComprobarDigitos() As Boolean

        ' Comprobamos los dígitos contables
        DigitosSubCuenta = CInt(IIf(txtDigitos.Text = "", 0, txtDigitos.Text))

        ' DigitosSubCuenta is assigned before validation, so an empty box leaves it at 0 and an
        ' out-of-range value such as 5 is still stored even when the function returns False.
        If txtDigitos.Text = "" Then
            MsgBox("Debe introducir el número de dígitos con los que trabaja contaplus", MsgBoxStyle.Exclamation)
            txtDigitos.Focus()
            ComprobarDigitos = False
            Exit Function
        End If

        ' Accepted range is 7 to 12 inclusive: 6 or 13 is rejected, 10 passes.
        If CInt(txtDigitos.Text) < 7 Or CInt(txtDigitos.Text) > 12 Then
            MsgBox("El número de dígitos debe estar comprendido entre 7 y 12", MsgBoxStyle.Exclamation)
            txtDigitos.Focus()
            ComprobarDigitos = False
            Exit Function
        End If

        Return True

    End Function

    ''' <summary>
    ''' Validates in order (digit count, ticket or closure subaccount lengths, article code
    ''' composition, current series account, collection account length), then replaces both
    ''' configuration tables and closes. Any failed check leaves the tables untouched.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If Not ComprobarDigitos() Then Exit Sub

        Dim dtsSubCuentas As DataSet
        Dim Sql As String
        Dim dtrSubCuentas As DataRow


        ' Only the subaccounts of the chosen mode are checked: ticket payments for tickets, cash
        ' closures otherwise. An empty box passes, and any filled one must have exactly the digit
        ' count.
        If opTickets.Checked Then
            ' With 10 digits, "4300000001" (10 characters) passes, while "430001" (6) shows the
            ' warning.
            If CInt(TextoNumerico(txtDigitos.Text, "0")) <> Len(txtSubTicketE.Text) And Len(txtSubTicketE.Text) <> 0 Then
                MsgBox("El numero de digitos de la subcuenta para tickets pagados en efectivo no corresponde con el número de digitos para subcuentas introducido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If CInt(TextoNumerico(txtDigitos.Text, "0")) <> Len(txtSubTicketT.Text) And Len(txtSubTicketT.Text) <> 0 Then
                MsgBox("El numero de digitos de la subcuenta para tickets pagados con tarjeta no corresponde con el número de digitos para subcuentas introducido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            If CInt(TextoNumerico(txtDigitos.Text, "0")) <> Len(txtSubCierres.Text) And Len(txtSubCierres.Text) <> 0 Then
                MsgBox("El numero de digitos de la subcuenta para cierres de caja no corresponde con el número de digitos para subcuentas introducido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        Dim longitud As Integer
        ' The prefix plus the suffix length taken from the grouping level must equal the digit
        ' count. With prefix "7000" and Subfamilia (4), only an 8-digit setting passes.
        If chCodigoAuto.Checked Then
            ' Index 0, 1 and 2 give a suffix of 2, 4 or 6 characters. Any other index leaves
            ' longitud at 0, so the prefix alone must match.
            Select Case cbSufijo.SelectedIndex
                Case 0 'Familia
                    longitud = 2
                Case 1 'Subfamilia
                    longitud = 4
                Case 2 'Grupo
                    longitud = 6
            End Select
            If CInt(TextoNumerico(txtDigitos.Text, "0")) <> Len(txtPrefijo.Text) + longitud Then
                MsgBox("La longitud de la composición del codigo contable del artículo no corresponde a los digitos contables indicados.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' Saves the account of the selected series to SubcuentasSeries. It fails here when only
        ' the "< Seleccione >" entry is chosen in cbSubcuentaVentas, and nothing else is written.
        If Not DescargarDatos() Then Exit Sub

        ' Hacemos un control de las longitudes de determinadas subcuentas
        If txtCobro.Text.Length <> DigitosSubCuenta And txtCobro.Text.Length <> 0 Then
            ' Compared against DigitosSubCuenta, set by ComprobarDigitos at the start of this
            ' handler. An empty collection account is allowed.
            MsgBox("La subcuenta empleada para el cobro en efectivo debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
            txtCobro.Focus()
            Return
        End If

        ' Subcuentas holds one configuration row: every row is deleted, then a single row is
        ' inserted with the current values.
        EjecutaSQL("DELETE FROM Subcuentas")
        ' ComVentas is always written empty. TipoContabilidad stores "T" for tickets and "C" for
        ' closures, matching the test in the Load handler. The check boxes are stored as the
        ' strings "True"/"False", and TipoSufijo as the cbSufijo index.
        EjecutaSQL("INSERT INTO Subcuentas (Digitos,NCuentaVentas,SubCobros,SubDevoluciones,ComDevoluciones," & _
                   "ComCliEmitidas,ComVentas,ComCobro,ComCliCobros,ComProPagos,ComProGastos,ComNorma,ComDeudaNorma,ComN19,ComN58," & _
                   "ComCliN19,ComCliN58,SubPagoContado,SubTicketE,SubTicketT,TipoContabilidad,SubCierres," & _
                   "SubClienteTPV,NCuentaVentasTPV,IncluirPartidaClienteTPV,GenerarCodigosArticulos,PrefijoCuenta,TipoSufijo,ComPago) VALUES ('" & Comillas(txtDigitos.Text) & "','" & cbSubcuentaVentas.SelectedValue & "','" & Comillas(txtCobro.Text) & "'," & _
                        "'" & Comillas(txtSubDevoluciones.Text) & "','" & Comillas(txtComDevoluciones.Text) & "','" & _
                        Comillas(txtComCliEmitidas.Text) & "','','" & Comillas(txtComCobro.Text) & "','" & _
                        Comillas(txtComCliCobros.Text) & "','" & Comillas(txtComProPagos.Text) & "','" & _
                        Comillas(txtComProGastos.Text) & "','" & Comillas(txtComNorma.Text) & "','" & _
                        Comillas(txtComDeudaNorma.Text) & "','" & Comillas(txtComN19.Text) & "','" & _
                        Comillas(txtComN58.Text) & "','" & Comillas(txtComCliN19.Text) & "','" & _
                        Comillas(txtComCliN58.Text) & "','" & Comillas(txtPago.Text) & "','" & _
                        Comillas(txtSubTicketE.Text) & "','" & Comillas(txtSubTicketT.Text) & "','" & IIf(opTickets.Checked, "T", "C") & _
                        "', '" & Comillas(txtSubCierres.Text) & "','" & Comillas(txtSubClienteTPV.Text) & "','" & cbVentasTPV.SelectedValue & "','" & IIf(chIncluirPartidaCliente.Checked, "True", "False") & "','" & IIf(chCodigoAuto.Checked, "True", "False") & "','" & Comillas(txtPrefijo.Text) & "','" & _
                        cbSufijo.SelectedIndex & "','" & Comillas(txtComPago.Text) & "')")

        ' ConfigContabilidad is replaced the same way. The transfer type and sales option are
        ' stored as combo indexes.
        EjecutaSQL("DELETE ConfigContabilidad")
        EjecutaSQL("Insert into ConfigContabilidad (TipoTraspaso,IdEmpresaA3,TipoContabVentas,AutoArchivado) values " & _
                    "('" & cbTraspaso.SelectedIndex & "','" & Comillas(txtIdEmpresaA3.Text) & "','" & cbOpcionVentas.SelectedIndex & "','" & IIf(chAutoarchivado.Checked, "True", "False") & "')")
        ' Closes only after both tables were rewritten.
        Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub


    Private Sub txtDigitos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDigitos.TextChanged

        FormatoTextBox(sender, 1)

    End Sub

    ''' <summary>
    ''' Order matters: combos are filled before values are assigned, because SelectedValue on the
    ''' data-bound combo only matches rows already loaded. The stored rows then override the
    ''' defaults set here.
    ''' </summary>
    Private Sub dlgConfigContabilidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Default grouping level, kept when Subcuentas has no row.
        cbSufijo.SelectedIndex = 0

        ' Fills the series with bloqueo set, so selecting the first series here saves nothing.
        CargarComboSerie()
        CargarComboSubcuentas()

        ' Setting the index raises cbOpcionVentas_SelectedIndexChanged, which shows the series
        ' controls and unchecks chCodigoAuto. The stored options read below may change both again.
        cbOpcionVentas.SelectedIndex = 0

        Dim dtsCuentas As DataSet
        Dim dtrCuentas As DataRow

        ' Cargamos los digitos contables
        ConsultaSQL("SELECT * FROM Subcuentas", dtsCuentas)

        ' Traspasamos los datos al formulario
        If dtsCuentas.Tables(0).Rows.Count > 0 Then

            ' Only the first row is read, matching the single row btnAceptar writes.
            dtrCuentas = dtsCuentas.Tables(0).Rows(0)

            txtDigitos.Text = ExtraeCampo(dtsCuentas.Tables(0).Rows(0)("Digitos"), "")
            txtComCliEmitidas.Text = ExtraeCampo(dtrCuentas("ComCliEmitidas"), "")
            txtComCobro.Text = ExtraeCampo(dtrCuentas("ComCobro"), "")
            ' A missing account gives 0, which selects the "< Seleccione >" row added by
            ' CargarComboSubcuentas.
            cbSubcuentaVentas.SelectedValue = ExtraeCampo(dtrCuentas("NCuentaVentas"), 0)
            txtSubDevoluciones.Text = ExtraeCampo(dtrCuentas("SubDevoluciones"), "")
            txtComDevoluciones.Text = ExtraeCampo(dtrCuentas("ComDevoluciones"), "")
            txtCobro.Text = ExtraeCampo(dtrCuentas("SubCobros"), "")
            txtComCliCobros.Text = ExtraeCampo(dtrCuentas("ComCliCobros"), "")
            txtComNorma.Text = ExtraeCampo(dtrCuentas("ComNorma"), "")
            txtComDeudaNorma.Text = ExtraeCampo(dtrCuentas("ComDeudaNorma"), "")
            txtComN19.Text = ExtraeCampo(dtrCuentas("ComN19"), "")
            txtComN58.Text = ExtraeCampo(dtrCuentas("ComN58"), "")
            txtComCliN19.Text = ExtraeCampo(dtrCuentas("ComCliN19"), "")
            txtComCliN58.Text = ExtraeCampo(dtrCuentas("ComCliN58"), "")
            txtPago.Text = ExtraeCampo(dtrCuentas("SubPagoContado"), "")
            txtComPago.Text = ExtraeCampo(dtrCuentas("ComPago"), "")
            txtComProPagos.Text = ExtraeCampo(dtrCuentas("ComProPagos"), "")
            txtComProGastos.Text = ExtraeCampo(dtrCuentas("ComProGastos"), "")
            txtSubCierres.Text = ExtraeCampo(dtrCuentas("SubCierres"), "")
            txtSubTicketE.Text = ExtraeCampo(dtrCuentas("SubTicketE"), "")
            txtSubTicketT.Text = ExtraeCampo(dtrCuentas("SubTicketT"), "")

            ' Anything other than "T", including a missing value, which defaults to "T", selects
            ' closures. Only the opposite group box is hidden here; setting Checked also runs
            ' opTickets_CheckedChanged.
            If ExtraeCampo(dtrCuentas("TipoContabilidad"), "T") = "T" Then
                opTickets.Checked = True
                gbCierres.Visible = False
            Else
                opCierres.Checked = True
                gbSubTickets.Visible = False
            End If

            ' The stored "True"/"False" text is compared with the Boolean True.
            If ExtraeCampo(dtrCuentas("IncluirPartidaClienteTPV"), False) = True Then
                chIncluirPartidaCliente.Checked = True
            Else
                chIncluirPartidaCliente.Checked = False
            End If

            cbVentasTPV.SelectedValue = ExtraeCampo(dtsCuentas.Tables(0).Rows(0)("NCuentaVentasTPV"), 0)

            txtSubClienteTPV.Text = ExtraeCampo(dtrCuentas("SubClienteTPV"), "")

            chIncluirPartidaCliente.Checked = ExtraeCampo(dtrCuentas("IncluirPartidaClienteTPV"), False)

            If ExtraeCampo(dtrCuentas("GenerarCodigosArticulos"), False) = False Then
                chCodigoAuto.Checked = False
            Else : chCodigoAuto.Checked = True
            End If

            ' With no stored prefix, "700000" is shown. With Familia (2) this fits an 8-digit
            ' setting.
            txtPrefijo.Text = ExtraeCampo(dtrCuentas("PrefijoCuenta"), "700000")
            cbSufijo.SelectedIndex = ExtraeCampo(dtrCuentas("TipoSufijo"), 0)

        End If

        ' The same DataSet variable is reused, and ConsultaSQL fills it with the new query result.
        ConsultaSQL("SELECT * FROM ConfigContabilidad", dtsCuentas)

        If dtsCuentas.Tables(0).Rows.Count > 0 Then

            cbTraspaso.SelectedIndex = ExtraeCampo(dtsCuentas.Tables(0).Rows(0)("TipoTraspaso"), 0)
            txtIdEmpresaA3.Text = ExtraeCampo(dtsCuentas.Tables(0).Rows(0)("IdEmpresaA3"), "")
            ' A stored value that converts to True picks index 1 (per article). False or missing
            ' keeps index 0 (per series).
            cbOpcionVentas.SelectedIndex = IIf(ExtraeCampo(dtsCuentas.Tables(0).Rows(0)("TipoContabVentas"), False), 1, 0)
            chAutoarchivado.Checked = ExtraeCampo(dtsCuentas.Tables(0).Rows(0)("AutoArchivado"), False)

        End If

        ' In per-series mode the sales account comes from SubcuentasSeries for the selected
        ' series, replacing the NCuentaVentas value loaded above when a row exists.
        If cbOpcionVentas.SelectedIndex = 0 Then
            ConsultaSQL("SELECT * FROM SubcuentasSeries WHERE Serie='" & Comillas(cbSerie.Text) & "'", dtsCuentas)
            If dtsCuentas.Tables(0).Rows.Count > 0 Then
                cbSubcuentaVentas.SelectedValue = ExtraeCampo(dtsCuentas.Tables(0).Rows(0)("NCuenta"), 0)
            End If
        End If



    End Sub

    ''' <summary>
    ''' Fills cbSerie from SeriesFacturas in order and selects the first one, which also becomes
    ''' Serie. With no series, Serie keeps its previous value.
    ''' </summary>
    Private Sub CargarComboSerie()

        Dim dtrRow As DataRow
        Dim dtsSeries As DataSet

        ' Proceso
        bloqueo = True        ' Evita que se desencadene el evento cbSerie_SelectedIndexChanged

        cbSerie.Items.Clear()

        ConsultaSQL("SELECT Serie FROM SeriesFacturas ORDER BY Serie", dtsSeries)

        For Each dtrRow In dtsSeries.Tables(0).Rows
            cbSerie.Items.Add(ExtraeCampo(dtrRow("Serie"), ""))
        Next

        ' Changing SelectedIndex raises cbSerie_SelectedIndexChanged, which returns at once
        ' because bloqueo is still True.
        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
            Serie = cbSerie.Text
        End If
        bloqueo = False        ' Activa el evento cbSerie_SelectedIndexChanged

    End Sub

    Private Sub txtVentas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub txtCobro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub txtDescuentos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub txtSubDevoluciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubDevoluciones.TextChanged

        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtComDevoluciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComDevoluciones.TextChanged

    End Sub

    ''' <summary>
    ''' When the selection changes, cbSubcuentaVentas still shows the previous series' account.
    ''' DescargarDatos stores it under Serie and then loads the new series.
    ''' </summary>
    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ' Guardamos los datos en el registro
        DescargarDatos()
    End Sub

    ''' <summary>
    ''' Saves the displayed sales account under the previous series (Serie), reloads the account of
    ''' the series now in cbSerie, and advances Serie. It returns False only when no real account is
    ''' selected. When the digit check fails, it just restores the series.
    ''' </summary>
    Private Function DescargarDatos() As Boolean

        Dim dtsSubcuentas As DataSet
        Dim Sql As String
        Dim dtrSubcuenta As DataRow

        ' True is the default result, so the return under bloqueo and a failed digit check both
        ' report success to btnAceptar.
        DescargarDatos = True

        If bloqueo Then Exit Function

        ' On failure the previous series is put back with bloqueo raised. Setting Text selects
        ' that item again, and without bloqueo the event would call this function recursively.
        If Not ComprobarDigitos() Then
            bloqueo = True
            cbSerie.Text = Serie
            bloqueo = False
        Else

            ' Index 0 is the "< Seleccione >" placeholder, so only a real account can be saved.
            If cbSubcuentaVentas.SelectedIndex <= 0 Then
                MsgBox("Debe seleccionar una cuenta valida para poder continuar.", MsgBoxStyle.Exclamation)
                cbSubcuentaVentas.Focus()
                bloqueo = True
                cbSerie.Text = Serie
                bloqueo = False
                DescargarDatos = False
                Exit Function
            Else
                ' Delete then insert keeps one SubcuentasSeries row per series.
                EjecutaSQL("DELETE FROM SubcuentasSeries WHERE Serie='" & Comillas(Serie) & "'")
                EjecutaSQL("INSERT INTO SubcuentasSeries (Serie,NCuenta) VALUES ('" & Comillas(Serie) & "'," & _
                            "'" & cbSubcuentaVentas.SelectedValue & "')")

                ' Loads the account of the newly selected series before Serie is updated, so the
                ' next change saves under the right name.
                CargarDatos()

                Serie = cbSerie.Text
            End If

        End If

    End Function

    ''' <summary>
    ''' Shows the sales account stored for the series in cbSerie.
    ''' </summary>
    Private Sub CargarDatos()

        Dim dtsSubcuenta As DataSet

        ConsultaSQL("SELECT * FROM SubcuentasSeries WHERE Serie='" & Comillas(cbSerie.Text) & "'", dtsSubcuenta)
        If dtsSubcuenta.Tables(0).Rows.Count > 0 Then
            cbSubcuentaVentas.SelectedValue = ExtraeCampo(dtsSubcuenta.Tables(0).Rows(0)("NCuenta"), 0)
        Else
            ' With no stored account for that series, 0 selects the placeholder, so DescargarDatos
            ' will refuse to save until one is chosen.
            cbSubcuentaVentas.SelectedValue = 0
        End If

    End Sub

    ''' <summary>
    ''' Shows only the subaccount group of the active mode, matching the checks btnAceptar runs for
    ''' that mode.
    ''' </summary>
    Private Sub opTickets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTickets.CheckedChanged
        If opTickets.Checked Then
            gbSubTickets.Visible = True
            gbCierres.Visible = False
        Else
            gbSubTickets.Visible = False
            gbCierres.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Index 0 hides the company identifier. Other transfer types show it. Its text is saved
    ''' whether or not it is visible.
    ''' </summary>
    Private Sub cbTraspaso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTraspaso.SelectedIndexChanged
        If cbTraspaso.SelectedIndex = 0 Then
            Label11.Visible = False
            txtIdEmpresaA3.Visible = False
        Else
            Label11.Visible = True
            txtIdEmpresaA3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Index 0 assigns sales accounts per series. Index 1 assigns them per article and shows the
    ''' code generation options in GroupBox2.
    ''' </summary>
    Private Sub cbOpcionVentas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOpcionVentas.SelectedIndexChanged
        Select Case cbOpcionVentas.SelectedIndex
            Case 0 'SERIE
                Label7.Visible = True
                cbSerie.Visible = True
                GroupBox2.Visible = False
                ' Unchecking stops btnAceptar from checking the prefix and suffix lengths, and
                ' saves GenerarCodigosArticulos as "False".
                chCodigoAuto.Checked = False
            Case 1 'ARTICULO
                Label7.Visible = False
                cbSerie.Visible = False
                GroupBox2.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Opens the sales subaccount dialog modally, then reloads the combos so accounts added there
    ''' appear.
    ''' </summary>
    Private Sub btnTiposGastos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiposGastos.Click

        Dim dlgSubcuentas As New dlgSubcuentasVentas

        ' Origen = True marks that the dialog was opened from this configuration form.
        dlgSubcuentas.Origen = True ' Comprobamos que la ventana se abre desde la configuracion de contabilidad

        dlgSubcuentas.Owner = Me
        dlgSubcuentas.ShowDialog()

        ' Reloading puts both combos back on the placeholder. Only cbSubcuentaVentas is reselected
        ' afterwards, and only when the dialog reports Ok.
        CargarComboSubcuentas()

        ' The new account is selected by its display name taken from the dialog.
        If dlgSubcuentas.Ok Then
            cbSubcuentaVentas.Text = dlgSubcuentas.Nombre
        End If

        Dim dtss As DataSet

    End Sub

    ''' <summary>
    ''' Binds both sales combos to SubcuentasVentas, with a placeholder row of code 0 that sorts
    ''' first as long as real codes are above 0.
    ''' </summary>
    Private Sub CargarComboSubcuentas()
        Dim dts As DataSet
        ConsultaSQL("SELECT 0 AS Codigo, '< Seleccione >' AS Nombre " & _
                    "UNION ALL SELECT  Codigo, Nombre FROM SubcuentasVentas " & _
                    "Order By Codigo", dts)
        cbSubcuentaVentas.DataSource = dts.Tables(0)
        cbSubcuentaVentas.DisplayMember = "Nombre"
        cbSubcuentaVentas.ValueMember = "Codigo"

        ' cbVentasTPV gets a copy of the table. If both combos shared one table, they would share
        ' its binding position and selecting in one would move the other.
        cbVentasTPV.DataSource = dts.Tables(0).Copy
        cbVentasTPV.DisplayMember = "Nombre"
        cbVentasTPV.ValueMember = "Codigo"

        If cbSubcuentaVentas.Items.Count > 0 Then
            cbSubcuentaVentas.SelectedIndex = 0
        End If

        If cbVentasTPV.Items.Count > 0 Then
            cbVentasTPV.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' The client entry group is visible only when the client line is included.
    ''' </summary>
    Private Sub chIncluirPartidaCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIncluirPartidaCliente.CheckedChanged
        If chIncluirPartidaCliente.Checked Then
            gbContabCliente.Visible = True
        Else
            gbContabCliente.Visible = False
        End If
    End Sub


    Private Sub txtLongitudNArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtPrefijo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrefijo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Creates or reuses one sales subaccount (prefix plus code) for each family, subfamily or
    ''' group, and writes its code into the matching Articulos rows. It uses the current form values
    ''' without saving the configuration.
    ''' </summary>
    Private Sub btnActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizar.Click
        Dim rsTipos As DataSet
        Dim longitud As Integer

        Select Case cbSufijo.SelectedIndex

            Case 0 'Familia
                longitud = 2
            Case 1 'Subfamilia
                longitud = 4
            Case 2 'Grupo
                longitud = 6

        End Select

        ' Same composition check as in btnAceptar: prefix length plus 2, 4 or 6 must equal the
        ' digit count.
        If CInt(TextoNumerico(txtDigitos.Text, "0")) <> Len(txtPrefijo.Text) + longitud Then
            MsgBox("La longitud de la composición del codigo contable del artículo no corresponde a los digitos contables indicados.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MsgBox("Se van a generar las cuentas de ventas necesarias para la configuración seleccionada, a demás se actualizarán las cuentas de todos los artículos. ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim subcuenta As String
        Dim dsTipo As DataSet
        Dim codigo As String

        ' All three branches follow the same pattern and differ only in the source table and the
        ' Articulos column they match on.
        Select Case cbSufijo.SelectedIndex

            Case 0 'Familia
                ConsultaSQL("Select NFamilia,Nombre from Familias order by NFamilia", rsTipos)

                ' If a SubcuentasVentas row already has this subaccount, its Codigo is reused.
                ' Otherwise a row named "VENTAS " plus the family name is inserted under a new
                ' code. In both cases every article of the family gets that code.
                For Each Familia As DataRow In rsTipos.Tables(0).Rows
                    ' With prefix "700000" and family "03", the subaccount is "70000003".
                    subcuenta = txtPrefijo.Text & ExtraeCampo(Familia("NFamilia"), "")
                    ConsultaSQL("Select * from SubcuentasVentas Where Subcuenta='" & Comillas(subcuenta) & "'", dsTipo)
                    If dsTipo.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("Update Articulos set NCuenta='" & Comillas(ExtraeCampo(dsTipo.Tables(0).Rows(0)("Codigo"), "")) & "' Where NFamilia='" & Comillas(ExtraeCampo(Familia("NFamilia"), "")) & "'")
                    Else
                        ' The next code is computed right before each insert, so codes created in
                        ' one run follow on from each other.
                        codigo = AsignarCodigoCuenta()
                        EjecutaSQL("Insert into SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario) values ('" & Comillas(codigo) & "','" & "VENTAS " & Comillas(ExtraeCampo(Familia("Nombre"), "")) & "','" & Comillas(subcuenta) & "','Fra.&F &C')")
                        EjecutaSQL("Update Articulos set NCuenta='" & Comillas(codigo) & "' Where NFamilia='" & Comillas(ExtraeCampo(Familia("NFamilia"), "")) & "'")
                    End If
                Next


            ' Subfamilies: same steps, matched on NSubfamilia.
            Case 1 'Subfamilia

                ConsultaSQL("Select NSubfamilia,Nombre from SubFamilias order by NSubfamilia", rsTipos)

                For Each Subfamilia As DataRow In rsTipos.Tables(0).Rows
                    subcuenta = txtPrefijo.Text & ExtraeCampo(Subfamilia("NSubfamilia"), "")
                    ConsultaSQL("Select * from SubcuentasVentas Where Subcuenta='" & Comillas(subcuenta) & "'", dsTipo)
                    If dsTipo.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("Update Articulos set NCuenta='" & Comillas(ExtraeCampo(dsTipo.Tables(0).Rows(0)("Codigo"), "")) & "' Where NSubfamilia='" & Comillas(ExtraeCampo(Subfamilia("NSubfamilia"), "")) & "'")
                    Else
                        codigo = AsignarCodigoCuenta()
                        EjecutaSQL("Insert into SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario) values ('" & Comillas(codigo) & "','" & "VENTAS " & Comillas(ExtraeCampo(Subfamilia("Nombre"), "")) & "','" & Comillas(subcuenta) & "','Fra.&F &C')")
                        EjecutaSQL("Update Articulos set NCuenta='" & Comillas(codigo) & "' Where NSubfamilia='" & Comillas(ExtraeCampo(Subfamilia("NSubfamilia"), "")) & "'")
                    End If
                Next


            ' Groups: same steps, matched on NGrupo.
            Case 2 'Grupo

                ConsultaSQL("Select NGrupo,Nombre from Grupos order by NGrupo", rsTipos)

                For Each Grupo As DataRow In rsTipos.Tables(0).Rows
                    subcuenta = txtPrefijo.Text & ExtraeCampo(Grupo("NGrupo"), "")
                    ConsultaSQL("Select * from SubcuentasVentas Where Subcuenta='" & Comillas(subcuenta) & "'", dsTipo)
                    If dsTipo.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("Update Articulos set NCuenta='" & Comillas(ExtraeCampo(dsTipo.Tables(0).Rows(0)("Codigo"), "")) & "' Where NGrupo='" & Comillas(ExtraeCampo(Grupo("NGrupo"), "")) & "'")
                    Else
                        codigo = AsignarCodigoCuenta()
                        EjecutaSQL("Insert into SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario) values ('" & Comillas(codigo) & "','" & "VENTAS " & Comillas(ExtraeCampo(Grupo("Nombre"), "")) & "','" & Comillas(subcuenta) & "','Fra.&F &C')")
                        EjecutaSQL("Update Articulos set NCuenta='" & Comillas(codigo) & "' Where NGrupo='" & Comillas(ExtraeCampo(Grupo("NGrupo"), "")) & "'")
                    End If
                Next

        End Select

        ' Shown once every row of the chosen level has been processed.
        MsgBox("Asignacion de subcuentas finalizada correctamente.")

    End Sub

    ''' <summary>
    ''' Returns the highest SubcuentasVentas code plus one as text. With codes up to 14, it returns
    ''' "15".
    ''' </summary>
    Private Function AsignarCodigoCuenta() As String
        Dim rsCuenta As New DataSet
        Dim codigo As String = "1"

        ' MAX over an empty table yields NULL, so the result row still exists and is handled
        ' below.
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM SubcuentasVentas", rsCuenta)
        For Each rr As DataRow In rsCuenta.Tables(0).Rows
            ' A NULL maximum means there are no accounts yet, so numbering starts at "1".
            If IsDBNull(rr(0)) Then
                codigo = "1"
            Else
                codigo = ExtraeCampo(rr(0), "1")
            End If
        Next
        Return codigo
    End Function

    ' Duplica las comillas simples de un valor que se inserta en una sentencia SQL
    Private Function Comillas(ByVal texto As Object) As String
        ' CStr turns the value to text first, so numeric values can be passed too.
        Return Replace(CStr(texto), "'", "''")
    End Function
End Class
