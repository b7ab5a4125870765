' Loads, clears and locks the fields of the operator maintenance form, and fills its monthly-hours
' grid, holiday list and mail-account list from the database. CargarOperario reads one Operarios
' row with its group names and fills the controls. It then calls the table loaders, which read
' what it has just set: txtCodigo and udAño for holidays, lbNOperario for hours. Limpiar returns
' the controls to the blank state used for a new record, and AsignarCodigo supplies that record's
' code. Habilitar and Bloquear switch between viewing and editing: the first handles data fields,
' the second the toolbar buttons.
Imports System.Data.SqlClient

Partial Public Class frmOperarios
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Only controls that sit directly inside a GroupBox placed on a tab page are toggled; anything
    ''' outside a group box is untouched. Matching compares full type names, so only exact types
    ''' match, and the formatted text box gets its own branch. Text boxes switch through ReadOnly
    ''' and the other kinds through Enabled.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Dim oControl As Control
        Dim oControlGrupo As Control
        Dim oFormato As TextBoxConFormatoVB.FormattedTextBoxVB
        Dim oTexto As TextBox
        Dim oCombo As ComboBox
        Dim oCheck As CheckBox
        Dim oFecha As DateTimePicker
        Dim oGrupos As GroupBox
        Dim oBoton As Button
        Dim oPage As TabPage
        ' These instances only supply the type names for the comparisons below; each variable is
        ' then reassigned to the control that matched.
        oTexto = New TextBox
        oCheck = New CheckBox
        oFecha = New DateTimePicker
        oCombo = New ComboBox
        oGrupos = New GroupBox
        oBoton = New Button
        oFormato = New TextBoxConFormatoVB.FormattedTextBoxVB

        ' With no code loaded the navigation buttons keep whatever state they already had.
        If txtCodigo.Text <> "" Then
            btnAnterior.Enabled = Not (activo)
            btnSiguiente.Enabled = Not (activo)
        End If

        ' The code box and both year selectors work the opposite way to the data fields: usable
        ' while viewing, locked while editing.
        txtCodigo.ReadOnly = Not (activo)
        udAño.Enabled = Not (activo)
        udAño2.Enabled = Not (activo)

        ' TabControl1.Controls holds the tab pages, so each pass scans one page's direct children.
        For Each oPage In TabControl1.Controls
            For Each oControl In oPage.Controls
                If oControl.GetType.ToString = oGrupos.GetType.ToString Then
                    oGrupos = oControl
                    For Each oControlGrupo In oGrupos.Controls
                        If oControlGrupo.GetType.ToString = oTexto.GetType.ToString Then
                            oTexto = oControlGrupo

                            oTexto.ReadOnly = Not (activo)


                        ElseIf oControlGrupo.GetType.ToString = oFormato.GetType.ToString Then
                            oFormato = oControlGrupo
                            oFormato.ReadOnly = Not (activo)

                        ElseIf oControlGrupo.GetType.ToString = oCombo.GetType.ToString Then
                            oCombo = oControlGrupo
                            oCombo.Enabled = activo
                        ElseIf oControlGrupo.GetType.ToString = oCheck.GetType.ToString Then
                            oCheck = oControlGrupo
                            oCheck.Enabled = activo
                        ElseIf oControlGrupo.GetType.ToString = oFecha.GetType.ToString Then
                            oFecha = oControlGrupo
                            oFecha.Enabled = activo
                        ElseIf oControlGrupo.GetType.ToString = oBoton.GetType.ToString Then
                            oBoton = oControlGrupo
                            oBoton.Enabled = activo
                        End If
                    Next
                End If

            Next
        Next

        ' The mail-account buttons are set here directly, whatever container they sit in.
        btnModificarCuenta.Enabled = activo
        btnAñadirCuenta.Enabled = activo
        btnEliminarCuenta.Enabled = activo

    End Sub
    ''' <summary>
    ''' activo True means editing: only Guardar and Cancelar are enabled; False gives the reverse
    ''' set.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo

        btnCerrar.Enabled = Not activo
        btnBuscar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
    End Sub
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""

        dtFechaAlta.Value = Date.Today
        dtFechaBaja.Value = Date.Today
        dtFechaBaja.Checked = False

        lbNOperario.Text = ""
        lbOperario.Text = ""
        lbNOperario.BackColor = Color.LightYellow
        lbOperario.BackColor = Color.LightYellow

        txtNIF.Text = ""
        ' Requires cbUsuarios to hold at least one item; unlike cbGrupo below, this assignment has
        ' no count check.
        cbUsuarios.SelectedIndex = 0

        txtDireccion.Text = ""
        txtCPostal.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""

        chImprimirCuadrante.Checked = False
        chComercial.Checked = False

        txtPorcentaje.Text = ""

        txtTelefono.Text = ""
        txtTelefono2.Text = ""
        txtEMail.Text = ""

        ' Chr(45) is "-", the same placeholder CargarOperario shows when SerieAlbaran is empty.
        cbSerie.Text = Chr(45)

        txtNIF.Text = ""
        txtNombreVenta.Text = ""
        txtObservaciones.Text = ""

        ' An empty code makes CargaTablaHoras fill the twelve months with "0" without querying the
        ' database.
        CargaTablaHoras("")

        txtPrecio.Text = ""
        txtPrecioCoste.Text = ""
        txtPlus.Text = ""
        txtBeneficio.Text = ""
        txtBeneficio1.Text = ""
        If cbGrupo.Items.Count > 0 Then cbGrupo.SelectedIndex = 0

        TablaFestivos.Items.Clear()
        TablaBajas.Items.Clear()
        ListaCorreos.Items.Clear()
    End Sub
    ''' <summary>
    ''' The next code is the highest NOperario plus one, padded to four digits: a maximum of "0041"
    ''' is converted to 41, plus 1 gives 42, and Format gives "0042". An empty maximum, as on an
    ''' empty table where MAX gives NULL, returns "0001". Above 9999 the result grows to five
    ''' digits.
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim DsMaximo As DataSet
        ConsultaSQL("SELECT MAX(NOperario) as Maximo FROM Operarios", DsMaximo)

        If ExtraeCampo(DsMaximo.Tables(0).Rows(0).Item(0), "") = "" Then
            Return "0001"
        Else
            Return Format(ExtraeCampo(DsMaximo.Tables(0).Rows(0).Item(0), "") + 1, "0000")
        End If
    End Function
    ''' <summary>
    ''' When no row matches, nothing changes and the form keeps the previous operator's values. The
    ''' LEFT joins keep the operator even without a group or permission group, and Grupo then comes
    ''' back empty.
    ''' </summary>
    Private Sub CargarOperario(ByVal NOperario As String)
        Dim ods As DataSet
        Dim DsAux As DataSet
        ConsultaSQL("SELECT Operarios.*,GruposOperarios.Nombre as Grupo, GruposPermisos.Nombre AS GrupoPermisos FROM Operarios LEFT OUTER JOIN  GruposOperarios ON GruposOperarios.Codigo = Operarios.NGrupo LEFT OUTER JOIN  GruposPermisos ON Operarios.NGrupoPermisos = GruposPermisos.NGrupoPermisos WHERE NOperario='" & Replace(NOperario, "'", "''") & "'", ods)

        If ods.Tables(0).Rows.Count > 0 Then

            ' Bloq stays True only while the controls are being filled, and is reset before the
            ' table loaders run.
            Bloq = True

            txtCodigo.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("NOperario"), "")
            txtNombre.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Nombre"), "")
            dtFechaAlta.Value = ExtraeCampo(ods.Tables(0).Rows(0).Item("FechaAlta"), Date.Today)
            ' FechaBaja is applied only when the Baja flag is set. Otherwise the picker is just
            ' unchecked and keeps its earlier value.
            If ExtraeCampo(ods.Tables(0).Rows(0).Item("Baja"), False) Then
                dtFechaBaja.Value = ExtraeCampo(ods.Tables(0).Rows(0).Item("FechaBaja"), Date.Today)
                dtFechaBaja.Checked = True
            Else
                dtFechaBaja.Checked = False
            End If


            lbNOperario.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("NOperario"), "")
            lbOperario.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Nombre"), "")
            ' Operators on leave get salmon header labels; the others get the same light yellow
            ' that Limpiar sets.
            If ExtraeCampo(ods.Tables(0).Rows(0).Item("Baja"), False) = True Then
                lbNOperario.BackColor = Color.LightSalmon
                lbOperario.BackColor = Color.LightSalmon
            Else
                lbNOperario.BackColor = Color.LightYellow
                lbOperario.BackColor = Color.LightYellow
            End If


            txtDireccion.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Direccion"), "")
            txtCPostal.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("CPostal"), "")
            txtPoblacion.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Poblacion"), "")
            txtProvincia.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Provincia"), "")
            txtPais.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Pais"), "")

            chImprimirCuadrante.Checked = ExtraeCampo(ods.Tables(0).Rows(0).Item("ImprimirCuadrante"), False)
            chComercial.Checked = ExtraeCampo(ods.Tables(0).Rows(0).Item("Comercial"), False)

            txtPorcentaje.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("PorcentajeComercial"), "")

            txtTelefono.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Telefono"), "")
            txtTelefono2.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Telefono2"), "")
            txtEMail.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("EMail"), "")

            txtNIF.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("NIF"), "")
            cbSerie.Text = IIf(ExtraeCampo(ods.Tables(0).Rows(0).Item("SerieAlbaran"), "") = "", "-", ExtraeCampo(ods.Tables(0).Rows(0).Item("SerieAlbaran"), ""))

            txtObservaciones.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Observaciones"), "")
            cbGrupo.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Grupo"), "")
            txtNombreVenta.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("NombreVenta"), "")

            ' Price, cost and Beneficio show four decimals and Beneficio1 and PlusMensual show
            ' two, so a PVPVenta of 12.5 shows as "12.5000". Missing values fall back to 0.
            txtPrecio.Text = Format(ExtraeCampo(ods.Tables(0).Rows(0).Item("PVPVenta"), 0), "0.0000")
            txtPrecioCoste.Text = Format(ExtraeCampo(ods.Tables(0).Rows(0).Item("PrecioNeto"), 0), "0.0000")
            txtBeneficio.Text = Format(ExtraeCampo(ods.Tables(0).Rows(0).Item("Beneficio"), 0), "0.0000")
            txtBeneficio1.Text = Format(ExtraeCampo(ods.Tables(0).Rows(0).Item("Beneficio1"), 0), "0.00")
            txtPlus.Text = Format(ExtraeCampo(ods.Tables(0).Rows(0).Item("PlusMensual"), 0), "0.00")

            ' NUsuario is matched against the NOperario column of UsuariosSistema and shown as
            ' "Nombre - NOperario". If no user matches, the combo keeps its previous text.
            If CStr(ExtraeCampo(ods.Tables(0).Rows(0).Item("NUsuario"), "")) <> "" Then
                ConsultaSQLPrincipal("Select NOperario,Nombre from UsuariosSistema Where NOperario='" & Replace(CStr(ExtraeCampo(ods.Tables(0).Rows(0).Item("NUsuario"), "")), "'", "''") & "'", DsAux)
                If DsAux.Tables(0).Rows.Count > 0 Then
                    cbUsuarios.Text = ExtraeCampo(DsAux.Tables(0).Rows(0).Item("Nombre"), "") & " - " & ExtraeCampo(DsAux.Tables(0).Rows(0).Item("NOperario"), "")
                End If
            Else

                cbUsuarios.SelectedIndex = 0
            End If

            Bloq = False

            ' Order matters: CargarTablaFestivos reads txtCodigo.Text and CargaTablaHoras reads
            ' lbNOperario.Text, and both were set above.
            CargarTablaFestivos()
            CargarTablaBajas()
            CargaTablaHoras(lbNOperario.Text)

            ' DsAux is reused for the mail accounts, sorted by Indice. The columns are Nombre,
            ' Servidor, Usuario and Predefinido as "Sí"/"No".
            ConsultaSQL("SELECT * FROM CuentasCorreo WHERE NOperario='" & Replace(NOperario, "'", "''") & "' ORDER BY Indice", DsAux)
            Dim r As DataRow

            ListaCorreos.Items.Clear()

            For Each r In DsAux.Tables(0).Rows
                ListaCorreos.Items.Add(ExtraeCampo(r.Item("Nombre"), ""))
                ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Servidor"), ""))
                ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Usuario"), ""))
                ' The password is not shown as a column; it is kept in the Tag of the Usuario
                ' subitem.
                ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems(2).Tag = ExtraeCampo(r.Item("Password"), "")
                ListaCorreos.Items(ListaCorreos.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(r.Item("Predefinido"), False), "Sí", "No"))

            Next

        End If

    End Sub
    ''' <summary>
    ''' Returns the Spanish month name for 1 to 12. Any other value leaves salida unassigned, so the
    ''' result is Nothing.
    ''' </summary>
    Private Function CargaMes(mes As Integer) As String
        Dim salida As String
        Select Case mes

            Case 1
                salida = "ENERO"
            Case 2
                salida = "FEBRERO"
            Case 3
                salida = "MARZO"
            Case 4
                salida = "ABRIL"
            Case 5
                salida = "MAYO"
            Case 6
                salida = "JUNIO"
            Case 7
                salida = "JULIO"
            Case 8
                salida = "AGOSTO"
            Case 9
                salida = "SEPTIEMBRE"
            Case 10
                salida = "OCTUBRE"
            Case 11
                salida = "NOVIEMBRE"
            Case 12
                salida = "DICIEMBRE"
        End Select
        Return salida
    End Function
    ''' <summary>
    ''' For a given code it rebuilds the grid as twelve rows, with one query per month. A month
    ''' without a HorasXMes row shows "0".
    ''' </summary>
    Private Sub CargaTablaHoras(ByVal NOperario As String)
        Dim ds As DataSet
        If NOperario <> "" Then
            dgHoras.Rows.Clear()
            For i As Integer = 1 To 12
                dgHoras.Rows.Add()
                dgHoras.Rows(dgHoras.Rows.Count - 1).Cells(0).Value = CargaMes(i)
                ' The month number is sent as a quoted string and the code's quotes are doubled,
                ' matching the other queries here.
                ConsultaSQL("Select * from HorasXMes WHere Mes='" & i & "' and NOperario='" & Replace(NOperario, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Only the first matching row is used if several exist for the same month.
                    dgHoras.Rows(dgHoras.Rows.Count - 1).Cells(1).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Horas"), 0)
                Else
                    dgHoras.Rows(dgHoras.Rows.Count - 1).Cells(1).Value = "0"
                End If
            Next
        Else
            dgHoras.Rows.Clear()
            dgHoras.Rows.Add("ENERO", "0")
            dgHoras.Rows.Add("FEBRERO", "0")
            dgHoras.Rows.Add("MARZO", "0")
            dgHoras.Rows.Add("ABRIL", "0")
            dgHoras.Rows.Add("MAYO", "0")
            dgHoras.Rows.Add("JUNIO", "0")
            dgHoras.Rows.Add("JULIO", "0")
            dgHoras.Rows.Add("AGOSTO", "0")
            dgHoras.Rows.Add("SEPTIEMBRE", "0")
            dgHoras.Rows.Add("OCTUBRE", "0")
            dgHoras.Rows.Add("NOVIEMBRE", "0")
            dgHoras.Rows.Add("DICIEMBRE", "0")
        End If

    End Sub
    ''' <summary>
    ''' Lists the periods of the operator in txtCodigo whose start year or end year equals udAño. A
    ''' period running from late December into January therefore appears under both years. A period
    ''' that starts before the year and ends after it matches neither year and does not appear.
    ''' </summary>
    Private Sub CargarTablaFestivos()
        Dim dsOp As DataSet
        Dim r As DataRow
        TablaFestivos.Items.Clear()

        ConsultaSQL("SELECT * FROM DetalleFestivosOperario WHERE NOperario='" & Replace(txtCodigo.Text, "'", "''") & "' AND ((year(desde)='" & udAño.Value & "' or year(hasta)='" & udAño.Value & "')) ORDER BY Desde", dsOp)

        For Each r In dsOp.Tables(0).Rows
            TablaFestivos.Items.Add(ExtraeCampo(r.Item("Desde"), ""))
            TablaFestivos.Items(TablaFestivos.Items.Count - 1).SubItems.Add(ExtraeCampo(r.Item("Hasta"), ""))
            ' Zero hours are shown as a blank cell rather than "0".
            TablaFestivos.Items(TablaFestivos.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(r.Item("Horas"), 0) = 0, "", ExtraeCampo(r.Item("Horas"), "")))
        Next
    End Sub
End Class
