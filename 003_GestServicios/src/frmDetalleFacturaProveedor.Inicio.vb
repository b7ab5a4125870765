' Sets up the supplier-invoice detail form and fills its header from the chosen supplier. On load,
' configuration flags and lookup combos are filled before the invoice is loaded, and the buttons
' are then locked. After that the form either starts a new invoice for the supplier, remembers the
' existing invoice number, or pulls in delivery-note concepts. CargarDatosCliente copies the
' supplier's defaults (payment, IVA, expense type, bank account, notes) into the header and into
' every concept row, then rebuilds the due dates. The per-line IVA and expense flags set in
' CargarConfiguracion decide which defaults go to the header combos and which grid columns show.
Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    Private Sub CargarDatosCliente()
        Dim Ds As New DataSet
        Dim DsCuentas As New DataSet
        Dim row As DataGridViewRow
        If txtNCliente.Text <> "" Then
            ' The LIKE pattern has only a leading wildcard, so it matches codes ending in the
            ' typed text, and only the first row in NProveedor order is used. Single quotes are
            ' doubled before the text goes into the string.
            ConsultaSQL("SELECT Proveedores.NProveedor AS Codigo, Proveedores.Nombre, Proveedores.Tipo, " & _
                     " TiposIVA.Nombre AS NombreIVA,TiposGastos.Nombre AS NombreGasto, FormasPago.Descripcion AS FormaPago, Proveedores.MostrarObservacionesFact, Proveedores.ObservacionesFact, " & _
                     " FormasPago.CPago, Proveedores.FPago, Entidades.Codigo AS NEntidad, Entidades.Nombre AS Entidad " & _
                     " FROM Proveedores LEFT OUTER JOIN Entidades ON Proveedores.CuentaBancaria = Entidades.Codigo LEFT OUTER JOIN " & _
                     " FormasPago ON Proveedores.CPago = FormasPago.CPago LEFT OUTER JOIN " & _
                     " TiposIVA ON Proveedores.NIVA = TiposIVA.NIVA " & _
                     " LEFT OUTER JOIN  TiposGastos ON Proveedores.NGAsto = TiposGastos.Codigo" & _
                     " WHERE (Baja=0 OR Baja IS NULL) AND NProveedor" & _
                     " like '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "' order by nproveedor", Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                ' Writes back the full matched code, so a partial entry becomes the real supplier
                ' code.
                txtNCliente.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Codigo"), "")
                lblNombre.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "")
                ' FPago is used directly as a combo index, with 0 when null.
                cbFormaPago.SelectedIndex = ExtraeCampo(Ds.Tables(0).Rows(0).Item("FPago"), 0)
                cbTipo.SelectedIndex = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Tipo"), 0)
                cbCuentas.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NEntidad"), "") & " - " & ExtraeCampo(Ds.Tables(0).Rows(0).Item("Entidad"), "")

                ' The header IVA combo takes the supplier's IVA only when IVA is not chosen per
                ' line.
                If Not ivaXlineaCompras And ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreIVA"), "") <> "" Then
                    cbTipoIVA.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreIVA"), "")
                End If

                If ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreIVA"), "") <> "" Then
                    ' The column Tag keeps the supplier's IVA name as the default, and every
                    ' existing concept row is overwritten with it.
                    dgConceptos.Columns(cTipoIva.Name).Tag = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreIVA"), "")

                    If CStr(dgConceptos.Columns(cTipoIva.Name).Tag) <> "" Then
                        For Each row In dgConceptos.Rows
                            row.Cells(cTipoIva.Name).Value = dgConceptos.Columns(cTipoIva.Name).Tag
                        Next
                    End If
                End If

                ' Expense defaults apply only when expense types were loaded. Without a supplier
                ' expense type, rows get the first type and the Tag is cleared.
                If cTipoGasto.Items.Count > 0 Then
                    If ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreGasto"), "") <> "" Then
                        cbTiposGasto.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreGasto"), "")
                        For Each row In dgConceptos.Rows
                            row.Cells(cTipoGasto.Name).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreGasto"), "")
                        Next
                        cTipoGasto.Tag = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreGasto"), "")
                    Else
                        For Each row In dgConceptos.Rows
                            row.Cells(cTipoGasto.Name).Value = CStr(cTipoGasto.Items(0))
                        Next
                        cTipoGasto.Tag = ""
                    End If
                End If

                ' Index 1 is the case that shows the payment-method code, description and its
                ' buttons, filled from the joined FormasPago row.
                If cbFormaPago.SelectedIndex = 1 Then
                    lbNFPago.Visible = True
                    lbFPago.Visible = True
                    btnBuscarFPago.Visible = True
                    btnFPago.Visible = True
                    lbNFPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("CPago"), "")
                    lbFPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("FormaPago"), "")
                Else
                    lbNFPago.Visible = False
                    lbFPago.Visible = False
                    btnBuscarFPago.Visible = False
                    btnFPago.Visible = False
                End If

                ' If the header still reads "<NINGUNO>", the TiposIVA row marked Predefinido is
                ' used instead, when there is one.
                If cbTipoIVA.Text = "<NINGUNO>" Then
                    ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", DsCuentas)
                    If DsCuentas.Tables(0).Rows.Count > 0 Then
                        cbTipoIVA.Text = ExtraeCampo(DsCuentas.Tables(0).Rows(0).Item("Nombre"), "<NINGUNO>")
                    End If
                End If

                ' When the supplier is flagged, its invoice notes are shown in a message box and
                ' also copied into the observations field.
                If ExtraeCampo(Ds.Tables(0).Rows(0).Item("MostrarObservacionesFact"), False) Then
                    MsgBox(ExtraeCampo(Ds.Tables(0).Rows(0).Item("ObservacionesFact"), ""), MsgBoxStyle.Information)
                    txtObservaciones.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("ObservacionesFact"), "")
                End If

                ' Due dates are rebuilt only after the payment data above has been set.
                GenerarVencimientos()
                txtFechaFactura.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the form to edit mode for an existing invoice and clears the new-invoice flag.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        NuevaFactura = False
    End Sub
    Private Sub Cancelar()
        Habilitar(False)
        Bloquear(False)
        ' Reloads the stored invoice so edits are dropped. A new invoice is also cleared and
        ' cannot be modified.
        CargarFactura()
        If NuevaFactura Then
            btnModificar.Enabled = False
            Limpiar()
        End If
    End Sub

    Private Sub frmDetallefactura_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hides the control box again on every resize.
        Me.ControlBox = False
    End Sub
    Private Sub CargarConfiguracion()

        If moduloOrdenes Then
            frOrden.Visible = True
        Else
            frOrden.Visible = False
        End If
        ' Copies the global defaults into the form's own flags, which CargarDatosCliente reads
        ' later, and shows or hides the matching grid columns.
        chIvaXLinea.Checked = IvaXLineaComprasDef
        ivaXlineaCompras = IvaXLineaComprasDef
        chGastoXLinea.Checked = GastoXLineaDef
        gastoXLinea = GastoXLineaDef
        If gastoXLinea Then
            cTipoGasto.Visible = True
        Else
            cTipoGasto.Visible = False
        End If
        If ivaXlineaCompras Then
            cTipoIva.Visible = True
        Else
            cTipoIva.Visible = False
        End If

    End Sub
    Private Sub frmDetallefactura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Configuration comes first, so column visibility and per-line flags are set before any
        ' data loads.
        CargarConfiguracion()
        cbTipo.SelectedIndex = 0
        txtFoco.Focus()
        dtFechaFactura.Value = Now().Date
        ' Places the IVA column at display position 7 and the class column at position 3.
        dgConceptos.Columns(cTipoIva.Name).DisplayIndex = 7
        chIncluirNumsSerie.Checked = NumsSerieConceptoFacturaEntrada
        cClase.DisplayIndex = 3

        ' Bloqueo2 stays True while the combos and the invoice load, and is cleared only after
        ' locking and enabling are done.
        Bloqueo2 = True
        ' The base amount uses a comma as the decimal separator.
        lbBaseImponible.Text = "0,00"

        ' The combos are filled before CargarFactura so that the loaded invoice can select entries
        ' in them.
        CargarCombos()
        CargarComboSeries()
        CargarComboCuentasBancarias()
        CargarFactura()

        Bloquear(False)
        Habilitar(False)
        Bloqueo2 = False
        AplicarPermisos()
        If Not ProcedenteAlbaran Then

            ' An empty NFactura means a new invoice, prefilled from NProveedor. Otherwise the
            ' current number is kept in NFacturaAnt.
            If NFactura = "" Then
                Nuevo()
                txtNCliente.Text = NProveedor
                CargarDatosCliente()
            Else
                NFacturaAnt = NFactura
            End If
        Else
            ' Invoices built from delivery notes load the supplier defaults first, then the
            ' concepts.
            txtNCliente.Text = NProveedor
            CargarDatosCliente()
            CargarConceptosAlbaranes()
        End If
        ' Archived invoices can be neither modified nor replaced by a new one.
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub
    Public Sub AplicarPermisos()
        ' Both buttons are hidden when the user has the read-only permission for supplier
        ' invoices.
        btnNuevo.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
        btnModificar.Visible = Not ValidarPermiso("FACTURAS PROVEEDORES", "SOLO LECTURA", False)
    End Sub

    Private Sub CargarComboSeries()
        Dim Ds As New DataSet
        Dim row As DataRow

        ConsultaSQL("SELECT * FROM SeriesFacturasRecibidas ORDER BY Serie", Ds)

        For Each row In Ds.Tables(0).Rows
            cbSerie.Items.Add(row.Item("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then
            ' Selects the first series in alphabetical order, when there is one.
            cbSerie.SelectedIndex = 0
        End If
    End Sub
    Private Sub CargarComboCuentasBancarias()
        Dim Ds As New DataSet
        Dim row As DataRow
        cbCuentas.Items.Clear()
        ' "<NINGUNO>" always sits at index 0, so index 1 is the first real account. For example,
        ' with two entities the list holds 3 items and index 1 is selected.
        cbCuentas.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT * FROM Entidades", Ds)

        For Each row In Ds.Tables(0).Rows
            ' Items are "Codigo - Nombre", the same format CargarDatosCliente writes into
            ' cbCuentas.Text.
            cbCuentas.Items.Add(ExtraeCampo(row.Item("Codigo"), "") & " - " & ExtraeCampo(row.Item("Nombre"), ""))
        Next
        If cbCuentas.Items.Count > 1 Then
            cbCuentas.SelectedIndex = 1
        Else
            cbCuentas.SelectedIndex = 0
        End If
    End Sub

    Private Sub CargarCombos()
        Dim Ds As New DataSet
        Dim row As DataRow

        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", Ds)

        For Each row In Ds.Tables(0).Rows
            ' The grid column and the header combo are filled in the same TiposIVA order.
            cTipoIva.Items.Add(row.Item("Nombre"))
            cbTipoIVA.Items.Add(row.Item("Nombre"))
        Next

        If cTipoIva.Items.Count > 0 Then
            ' NullValue makes new grid rows show the first IVA type until one is chosen.
            cTipoIva.DefaultCellStyle.NullValue = cTipoIva.Items(0)
            cbTipoIVA.SelectedIndex = 0
        End If
        ConsultaSQL("SELECT * FROM TiposGastos ORDER BY Codigo", Ds)

        For Each row In Ds.Tables(0).Rows
            cbTiposGasto.Items.Add(row.Item("Nombre"))
            cTipoGasto.Items.Add(row.Item("Nombre"))
        Next

        If cTipoGasto.Items.Count > 0 Then
            cbTiposGasto.SelectedIndex = 0
            ' Rows with no expense type display the first type in the list.
            cTipoGasto.DefaultCellStyle.NullValue = cTipoGasto.Items(0)
        End If

        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", Ds)
        ' "<NINGUNO>" is added before the query rows, so the default selection is index 0, meaning
        ' no withholding.
        cbTipoRetencion.Items.Add("<NINGUNO>")
        For Each row In Ds.Tables(0).Rows
            cbTipoRetencion.Items.Add(row.Item("Nombre"))
        Next
        If cbTipoRetencion.Items.Count > 0 Then
            cbTipoRetencion.SelectedIndex = 0
        End If
    End Sub

End Class
