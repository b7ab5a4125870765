' Loads lookup combos, switches the supplier form between browsing and editing, and prepares a new
' supplier with the next free six-digit code. It also fills every field from one stored supplier
' row and then builds the supplier's invoice list with paid and pending amounts. CargarProveedor
' writes the supplier code into lbNProveedor, and CargarFraEntrada filters on that label. So a
' supplier must be loaded before the invoice list is built. Until then the invoice list stays
' empty.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the form between edit mode (activo True) and browse mode. It walks each tab page
    ''' except tpPedidos, tpFacturas and tpAlbaranes. Within those pages it only changes controls
    ''' that sit inside a GroupBox placed directly on the page. Types are matched by their exact
    ''' type name string, so a control derived from these types is skipped. The New instances serve
    ''' only as type samples and reusable variables.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Dim txt As New System.Windows.Forms.TextBox
        Dim btn As New System.Windows.Forms.Button
        Dim grp As New System.Windows.Forms.GroupBox
        Dim rb As New System.Windows.Forms.RadioButton
        Dim Combo As New System.Windows.Forms.ComboBox
        Dim che As New System.Windows.Forms.CheckBox
        Dim DP As New System.Windows.Forms.DateTimePicker
        Dim TP As System.Windows.Forms.TabPage

        ' With no code loaded, the previous/next buttons keep their current state. Otherwise
        ' navigation is only allowed while not editing.
        If txtCodigo.Text <> "" Then
            btnAnterior.Enabled = Not activo
            btnSiguiente.Enabled = Not activo
        End If

        txtCodigo.ReadOnly = Not activo

        Panel4.Enabled = activo

        ' TP is typed TabPage, so every direct child of TabControl1 is cast to TabPage.
        For Each TP In TabControl1.Controls
            If TP.Name <> "tpPedidos" And TP.Name <> "tpFacturas" And TP.Name <> "tpAlbaranes" Then
                Dim ctrl As Control

                For Each ctrl In TP.Controls

                    If ctrl.GetType.ToString = grp.GetType.ToString Then
                        grp = CType(ctrl, System.Windows.Forms.GroupBox)

                        Dim Ctrl2 As Control
                        For Each Ctrl2 In grp.Controls
                            ' Text boxes become ReadOnly rather than disabled, so their text stays
                            ' selectable in browse mode. The other control types are enabled or
                            ' disabled instead.
                            If Ctrl2.GetType.ToString = txt.GetType.ToString Then
                                txt = CType(Ctrl2, System.Windows.Forms.TextBox)
                                txt.ReadOnly = Not activo
                            ElseIf Ctrl2.GetType.ToString = Combo.GetType.ToString Then
                                Combo = CType(Ctrl2, System.Windows.Forms.ComboBox)
                                Combo.Enabled = activo
                            ElseIf Ctrl2.GetType.ToString = che.GetType.ToString Then
                                che = CType(Ctrl2, System.Windows.Forms.CheckBox)
                                che.Enabled = activo
                            ElseIf Ctrl2.GetType.ToString = DP.GetType.ToString Then
                                DP = CType(Ctrl2, System.Windows.Forms.DateTimePicker)
                                DP.Enabled = activo
                            ElseIf Ctrl2.GetType.ToString = btn.GetType.ToString Then
                                btn = CType(Ctrl2, System.Windows.Forms.Button)
                                btn.Enabled = activo
                            ElseIf Ctrl2.GetType.ToString = rb.GetType.ToString Then
                                rb = CType(Ctrl2, System.Windows.Forms.RadioButton)
                                rb.Enabled = activo
                            End If
                        Next

                    End If

                Next
            End If
        Next

    End Sub


    Private Sub CargarCuentas()

        Dim Tabla As DataSet
        Dim dr As DataRow

        ' Index 0 is always "<NINGUNO>", and the entity names follow in Codigo order.
        ' CargarProveedor relies on this placeholder when a supplier has no bank account.
        cbCuentas.Items.Clear()
        cbCuentas.Items.Add("<NINGUNO>")
        'Cargar entidades

        ConsultaSQL("SELECT * FROM Entidades ORDER BY Codigo", Tabla)

        For Each dr In Tabla.Tables(0).Rows
            cbCuentas.Items.Add(ExtraeCampo(dr("Nombre"), ""))
        Next

        cbCuentas.SelectedIndex = 0
    End Sub


    Private Sub CargarComboIVA()
        Dim Tabla As DataSet
        Dim dr As DataRow

        cbTipoIVA.Items.Clear()
        cbTipoIVA.Items.Add("<NINGUNO>")

        ' Predefinido DESC places the predefined VAT types right after "<NINGUNO>".
        ConsultaSQL("SELECT Nombre FROM TiposIVA order by Predefinido DESC", Tabla)
        For Each dr In Tabla.Tables(0).Rows
            cbTipoIVA.Items.Add(ExtraeCampo(dr("Nombre"), ""))
        Next

        cbTipoIVA.SelectedIndex = 0
    End Sub

    Private Sub frmProveedores_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize, not just once at load.
        Me.ControlBox = False
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()

        BarraSeguimiento.Visible = False
    End Sub


    Private Sub Nuevo()
        Dim Tabla As DataSet

        ' The demo build stops at four suppliers. For example, with 4 rows already stored the
        ' message shows and the sub exits, leaving the form untouched.
        If VersionDemostrativa = True Then
            Tabla = New DataSet
            ConsultaSQL("Select Count(*) From Proveedores", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(Tabla.Tables(0).Rows(0).Item(0), 0) >= 4 Then
                    MsgBox("En la versión demo no es posible guardar mas de cuatro proveedores.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        ' The code is assigned after the form is locked, enabled and cleared. Modificado is reset
        ' after the code is filled in, so the new record starts unmodified.
        Bloquear(True)
        Habilitar(True)
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
        txtCodigo.ReadOnly = False
        Modificado = False
        txtCodigo.Focus()
        CargarContactos("")
    End Sub

    ''' <summary>
    ''' Returns MAX(NProveedor)+1 padded to six digits, or "000001" when the table is empty or the
    ''' maximum is null. For example, a maximum of "000041" is converted implicitly: 41 + 1 = 42,
    ''' giving "000042".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Tabla As DataSet

        ConsultaSQL("SELECT MAX(NProveedor) as Maximo FROM Proveedores", Tabla)

        If ExtraeCampo(Tabla.Tables(0).Rows(0).Item(0), "") = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(Tabla.Tables(0).Rows(0).Item(0), "") + 1, "000000")
        End If


    End Function

    Private Sub CargarProveedor(ByVal NProveedor As String)
        Dim Tabla As DataSet

        ' The LEFT OUTER JOINs keep the supplier row even when it has no expense type, bank entity
        ' or payment form; those aliases then come back null. Single quotes in the code are
        ' doubled before it goes into the literal.
        ConsultaSQL("SELECT Proveedores.*,TiposGastos.Nombre As TipoGasto, TiposGastos.Subcuenta As SubGasto, FormasPago.Descripcion AS FormaPago, Entidades.Nombre AS CtaBancaria FROM Proveedores LEFT OUTER JOIN TiposGastos ON Proveedores.NGasto = TiposGastos.Codigo LEFT OUTER JOIN Entidades ON Proveedores.CuentaBancaria = Entidades.Codigo LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "'", Tabla)

        ' If no row matches, nothing is written, and the fields keep whatever they showed before.
        If Tabla.Tables(0).Rows.Count > 0 Then
            txtCodigo.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("NProveedor"), "")
            txtNombre.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "")
            'AÑADIDO PARA MOSTRAR EL CÓDIGO Y EL NOMBRE DEL PROVEEDOR EN EL EDITOR DE FACTURAS
            lbNProveedor.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("NProveedor"), "")
            lbProveedor.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "")

            txtCodContable.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CodContable"), "")

            txtDireccion.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Direccion"), "")
            txtCPostal.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CPostal"), "")
            txtPoblacion.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Poblacion"), "")
            txtProvincia.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Provincia"), "")
            txtPais.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Pais"), "")

            txtTelefono.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Telefono"), "")
            txtTelefono2.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Telefono2"), "")
            txtFax.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Fax"), "")
            txtEMail.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("EMail"), "")
            txtWeb.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Web"), "")

            txtNIF.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CIF"), "")

            ' A null FechaAlta shows today's date.
            dtFechaAlta.Value = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("FechaAlta"), Date.Today)

            ' Tipo, FPago and MesNoPago are stored as list indexes of their combos, with 0 used
            ' when null.
            cbTipo.SelectedIndex = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Tipo"), 0)

            cbTipoIVA.Text = ExtraeNombreIVA(ExtraeCampo(Tabla.Tables(0).Rows(0).Item("NIVA"), ""))

            ' The expense type is shown as "subaccount - name". A supplier without an expense type
            ' therefore gets just " - ".
            cbTipoGasto.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("SubGasto"), "") & " - " & ExtraeCampo(Tabla.Tables(0).Rows(0).Item("TipoGasto"), "")
            txtObservaciones.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Observaciones"), "")

            cbFormaPago.SelectedIndex = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("FPago"), 0)
            'AÑADIDO PARA MOSTRAR LA FORMA DE PAGO DEL PROVEEDOR EN EL EDITOR DE FACTURAS
            lbNFPago.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CPago"), "")
            lbFPago.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("FormaPago"), "")

            txtDiaPago1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("DiaPago1"), "")
            txtDiaPago2.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("DiaPago2"), "")
            txtDiaPago3.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("DiaPago3"), "")
            cbMesNoPago.SelectedIndex = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("MesNoPago"), 0)

            ' A supplier without a bank entity falls back to "<NINGUNO>", the first item added by
            ' CargarCuentas.
            cbCuentas.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CtaBancaria"), "<NINGUNO>")

            ' FechaBaja is applied only when Baja is true. Otherwise the date picker is just
            ' unchecked and keeps its previous value.
            If ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Baja"), False) = True Then
                dtFechaBaja.Value = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("FechaBaja"), Date.Today)
                dtFechaBaja.Checked = True
            Else
                dtFechaBaja.Checked = False
            End If

            txtObservacionesAlbaranes.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("ObservacionesAlb"), "")
            txtObservacionesFacturas.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("ObservacionesFact"), "")
            chMostrarObservacionesAlbaranes.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("MostrarObservacionesAlb"), False)
            chMostrarObservacionesFacturas.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("MostrarObservacionesFact"), False)

            ' These lists are loaded last because they filter on lbNProveedor, which is set above.
            CargarPedEntrada()
            CargarAlbEntrada()
            CargarFraEntrada()
        End If
    End Sub


    ''' <summary>
    ''' Fills TablaFraEmitida with one row per invoice of the loaded supplier: number, date, taxable
    ''' base, total, paid, pending and the supplier's own invoice number. It then writes the column
    ''' sums into the footer labels.
    ''' </summary>
    Private Sub CargarFraEntrada()
        Dim Tabla, TotalVencimientos As DataSet

        Dim SQL, enviada, cobrada, Cobradof, NFactura As String
        Dim dr, dr2 As DataRow
        Dim Importe, Total, Cobrado, Pendiente As Double
        Dim TotalFacturas, ImporteFacturas, CobradoFacturas, PendienteFacturas As Double
        Dim Opcion, FechaFiltro As String

        ' Without a loaded supplier there is nothing to filter on, so the list is left as it is.
        If lbNProveedor.Text = "" Then Exit Sub

        If chFechaFraEmitida.Checked = True Then
            ' The optional date range is built as text in dd/MM/yyyy. The same fragment is
            ' appended to both queries below.
            FechaFiltro = " AND FacturasProveedor.Fecha BETWEEN '" & Format(dtInicioFraEmitida.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinFraEmitida.Value, "dd/MM/yyyy") & "'"
        Else
            FechaFiltro = ""
        End If

        ' Redrawing is suspended until EndUpdate, so the list is not repainted once per added row.
        TablaFraEmitida.BeginUpdate()

        Tabla = New DataSet
        TotalVencimientos = New DataSet

        SQL = "SELECT FacturasProveedor.NFactura,FacturasProveedor.FacturaProveedor, FacturasProveedor.Contabilizada, FacturasProveedor.Fecha, " & _
                        " FacturasProveedor.BaseImponible, FacturasProveedor.Total, FacturasProveedor.Cobrada AS Cobrada" & _
                        " FROM FacturasProveedor  WHERE FacturasProveedor.NProveedor='" & Replace(lbNProveedor.Text, "'", "''") & "' " & _
                        FechaFiltro & " ORDER BY FacturasProveedor.NFactura"

        ConsultaSQL(SQL, Tabla)
        'Obtener total de los vencimientos cobrados

        ConsultaSQL("SELECT VencimientosFacturasProveedor.NFactura,SUM(VencimientosFacturasProveedor.Total) as Total FROM VencimientosFacturasProveedor INNER JOIN FacturasProveedor ON FacturasProveedor.NFactura=VencimientosFacturasProveedor.NFactura INNER JOIN Proveedores ON Proveedores.NProveedor=FacturasProveedor.NProveedor WHERE VencimientosFacturasProveedor.Cobrado=1 " & FechaFiltro & " GROUP BY VencimientosFacturasProveedor.NFactura", TotalVencimientos)

        ' The second query sums the paid instalments (Cobrado=1) per invoice number. Column 0
        ' (NFactura) becomes the primary key so Rows.Find can look an invoice up. The key is only
        ' set when rows exist, and the lookup below checks the same condition.
        If TotalVencimientos.Tables(0).Rows.Count > 0 Then
            Dim Keys(1) As DataColumn
            Keys(0) = TotalVencimientos.Tables(0).Columns(0)

            TotalVencimientos.Tables(0).PrimaryKey = Keys
        End If

        TablaFraEmitida.Items.Clear()

        Total = 0
        Cobrado = 0

        For Each dr In Tabla.Tables(0).Rows

            NFactura = ExtraeCampo(dr("NFactura"), "")
            ' Format rounds to two decimals as text, and assigning the result to a Double converts
            ' it back.
            Total = Format(ExtraeCampo(dr("Total"), 0), "0.00")

            Dim DrV As DataRow

            Dim TotalV() As Object
            ReDim TotalV(0)
            If TotalVencimientos.Tables(0).Rows.Count > 0 Then
                TotalV(0) = NFactura
                DrV = TotalVencimientos.Tables(0).Rows.Find(TotalV)
            Else
                DrV = Nothing
            End If

            ' Paid instalments take priority. Without any, the invoice counts as all-or-nothing:
            ' the full Total if Cobrada is "Sí", else 0. For example, a total of 121.00 with paid
            ' instalments of 50.00 gives paid 50.00 and pending 71.00. With no instalments and
            ' Cobrada "Sí", the same invoice gives 121.00 paid and 0.00 pending.
            If Not DrV Is Nothing Then
                Cobrado = Format(ExtraeCampo(DrV("Total"), 0), "0.00")
            Else
                Cobrado = Format(CDbl(IIf(ExtraeCampo(dr("Cobrada"), "") = "Sí", ExtraeCampo(dr("Total"), ""), 0)), "0.00")
            End If

            Cobradof = IIf(ExtraeCampo(dr("Cobrada"), "") = "Sí", True, False)


            Dim ListItem As System.Windows.Forms.ListViewItem

            ' The sub-item order must match the ListView's column order: date, base, total, paid,
            ' pending, supplier's invoice number.
            ListItem = TablaFraEmitida.Items.Add(ExtraeCampo(dr("NFactura"), ""))
            ListItem.SubItems.Add(ExtraeCampo(dr("Fecha"), ""))

            ListItem.SubItems.Add(Format(ExtraeCampo(dr("BaseImponible"), 0), "0.00"))
            ListItem.SubItems.Add(Format(ExtraeCampo(dr("Total"), ""), "0.00"))
            ListItem.SubItems.Add(Format(Cobrado, "0.00"))
            ListItem.SubItems.Add(Format(Total - Cobrado, "0.00"))

            ListItem.SubItems.Add(ExtraeCampo(dr("FacturaProveedor"), ""))

            ' Three colours: fully paid, partly paid and unpaid. Math.Abs lets negative totals
            ' fall into the same cases. For example, Total -30 with Cobrado -30 counts as fully
            ' paid.
            If Math.Abs(Cobrado) >= Math.Abs(Total) Then
                ListItem.BackColor = Color.FromArgb(-5177424)
            ElseIf Math.Abs(Cobrado) > 0 Then
                ListItem.BackColor = Color.FromArgb(-80)
            Else
                ListItem.BackColor = Color.FromArgb(-20304)
            End If

            ' The running sums start at 0 through default Double initialisation. TotalFacturas
            ' adds up the taxable base, not the invoice total.
            TotalFacturas += CDbl(ExtraeCampo(dr("BaseImponible"), 0))
            ImporteFacturas += CDbl(ExtraeCampo(dr("Total"), 0))
            CobradoFacturas += Cobrado
            PendienteFacturas += Total - Cobrado

            ListItem = Nothing
        Next

        TablaFraEmitida.EndUpdate()

        ' The footer labels show the sums over the listed invoices, so they follow the date
        ' filter.
        lbTotalFraEmitida.Text = TotalFacturas.ToString("0.00")
        lbImporteFraEmitida.Text = ImporteFacturas.ToString("0.00")
        lbFacCobrado.Text = CobradoFacturas.ToString("0.00")
        lbFacPendiente.Text = PendienteFacturas.ToString("0.00")

    End Sub

End Class
