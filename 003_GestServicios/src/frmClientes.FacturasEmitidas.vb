' Handles the client form's tabs for issued delivery notes, invoices, orders and maintenance
' contracts, all keyed to the client number shown in lbNCliente. Date pickers and filter check
' boxes call the matching loader on every change, so each list is rebuilt as soon as a filter
' moves. The view buttons read the selected row's number, look that record up to copy its archived
' state (and, for delivery notes, whether it carries an invoice number) onto a detail form, and
' open it through Principal.AbrirForm. CargarFraEmitida joins each invoice with its summed
' collected installments to show collected and pending amounts and to colour each row by payment
' state. Selecting a maintenance contract fills its fields and grids from the cached dsMant
' tables, and for hour packs sums the hours on delivery notes not yet invoiced.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When checked, CargarFraEmitida drops its proforma condition, so invoices from proforma
    ''' series are listed alongside the rest.
    ''' </summary>
    Friend WithEvents chProforma As System.Windows.Forms.CheckBox
    Friend WithEvents cConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAsunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAlbaranes As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' If no Albaranes row matches the selected number, the detail form still opens, with Archivado
    ''' and Facturado left at whatever the form starts with.
    ''' </summary>
    Private Sub btnVerAlbSalida_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerAlbSalida.Click
        Dim dsAlbaran As New DataSet
        If TablaAlbSalida.SelectedItems.Count > 0 Then
            Dim NAlbSel = New frmDetalleAlbaran
            NAlbSel.NAlbaran = TablaAlbSalida.SelectedItems(0).Text

            ' Single quotes in the number are doubled so the value stays inside the SQL string
            ' literal.
            ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & Replace(TablaAlbSalida.SelectedItems(0).Text, "'", "''") & "'", dsAlbaran)
            If dsAlbaran.Tables(0).Rows.Count > 0 Then
                NAlbSel.Archivado = ExtraeCampo(dsAlbaran.Tables(0).Rows(0).Item("Archivado"), False)

                ' Facturado is true as soon as NFactura holds any non-empty text; a null NFactura
                ' falls back to "" and gives False.
                NAlbSel.Facturado = IIf(ExtraeCampo(dsAlbaran.Tables(0).Rows(0).Item("NFactura"), "") = "", False, True)
            End If
            Principal.AbrirForm(NAlbSel, "Albarán Emitido '" & NAlbSel.NAlbaran & "'")

        End If

    End Sub

    Private Sub dtInicioAlbSalida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioAlbSalida.ValueChanged

        CargarAlbSalida()

    End Sub

    Private Sub dtFinAlbSalida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinAlbSalida.ValueChanged
        CargarAlbSalida()
    End Sub

    ''' <summary>
    ''' Showing the filter panel and reloading go together, because CargarFraEmitida applies the
    ''' invoice date range only while this box is checked.
    ''' </summary>
    Private Sub chFechaFraEmitida_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaFraEmitida.CheckedChanged

        If chFechaFraEmitida.Checked Then
            Me.PanelFiltroFactura.Visible = True

        Else
            Me.PanelFiltroFactura.Visible = False


        End If
        CargarFraEmitida()

    End Sub
    ''' <summary>
    ''' Rebuilds the issued-invoice list and its four footer totals for the current client,
    ''' honouring the date and proforma filters.
    ''' </summary>
    Private Sub CargarFraEmitida()
        Dim dsF As New DataSet
        Dim dsV As New DataSet
        Dim Consulta As String
        Dim TotalCobrado As Double, NFactura As String, Cobrada As String, TotalFactura As Double, TotalF As Double
        Dim TotalImporte As Double, TotalCobradoAcum As Double, TotalPendiente As Double
        With Me
            ' With no client loaded there is nothing to filter by, so the list and totals are left
            ' exactly as they were.
            If .lbNCliente.Text = "" Then
                Exit Sub
            End If
            Dim filtroProforma As String
            If .chProforma.Checked Then
                filtroProforma = ""
            Else
                ' A series whose Proforma flag is null counts as non-proforma, so it is still
                ' listed when proformas are hidden.
                filtroProforma = " and isNull(SeriesFacturas.Proforma,'False')='False'"
            End If
            Dim filtroFecha As String
            If .chFechaFraEmitida.Checked Then
                ' The range is sent as day-first text, and the same fragment is reused in the
                ' installments query so both result sets cover the same dates.
                filtroFecha = " AND Facturas.Fecha BETWEEN '" & Format(.dtInicioFraEmitida.Value, "dd/MM/yyyy") & "' AND '" & Format(.dtFinFraEmitida.Value, "dd/MM/yyyy") & "'"
            Else
                filtroFecha = ""
            End If

            .TablaFraEmitida.BeginUpdate()

            ' The series is the first character of NFactura; the inner join means an invoice whose
            ' first letter has no SeriesFacturas row is not listed.
            Consulta = "SELECT Facturas.NFactura, Facturas.Contabilizada, Facturas.Fecha, " & _
                " Facturas.BaseImponible, Facturas.Total, Facturas.Cobrada AS Cobrada" & _
                " FROM Facturas " & _
                " INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
                "  WHERE Facturas.NCliente='" & Replace(.lbNCliente.Text, "'", "''") & "' " & filtroFecha & filtroProforma & _
                " ORDER BY Facturas.NFactura"
            ConsultaSQL(Consulta, dsF)

            'SACAR LOS VENCIMIENTOS COBRADOS PENDIENTES DE LAS FACTURAS

            ConsultaSQL("SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total FROM VencimientosFacturas  " & _
                        " INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1)" & _
                        " LEFT OUTER JOIN " & _
                        " DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND  " & _
                        " VencimientosFacturas.Numero = DevolucionesVencimientos.NVto" & _
                        " INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura" & _
                        " INNER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente" & _
                        " WHERE  (DevolucionesVencimientos.Numero IS NULL) and VencimientosFacturas.Cobrado=1  " & filtroFecha & _
                        " GROUP BY VencimientosFacturas.NFactura", dsV)
            ' dsV holds one row per invoice with the sum of installments marked Cobrado=1 that
            ' have no matching DevolucionesVencimientos row, so returned installments drop out.
            ' Its first column, the invoice number, becomes the primary key so Rows.Find can fetch
            ' each invoice's sum. The key is only set when rows exist, which is why the lookup
            ' below is guarded by the same count.
            If dsV.Tables(0).Rows.Count > 0 Then
                Dim DC(1) As DataColumn
                DC(0) = dsV.Tables(0).Columns(0)
                dsV.Tables(0).PrimaryKey = DC
            End If
            .TablaFraEmitida.Items.Clear()

            Dim Vto As DataRow
            TotalFactura = 0
            TotalCobrado = 0

            For Each R As DataRow In dsF.Tables(0).Rows

                NFactura = ExtraeCampo(R.Item("NFactura"), "")

                ' Format rounds to two decimals as text, and assigning that back to a Double keeps
                ' the rounded value for the comparisons below.
                TotalFactura = Format(ExtraeCampo(R.Item("Total"), 0), "0.00")
                Dim PF(0) As Object
                If dsV.Tables(0).Rows.Count > 0 Then
                    PF(0) = NFactura
                    Vto = dsV.Tables(0).Rows.Find(PF)
                Else
                    Vto = Nothing
                End If
                ' Installment sums take priority. Without one, an invoice flagged "Sí" counts its
                ' whole total as collected. Example: total 121.00, Cobrada "Sí", no installments
                ' gives collected 121.00 and pending 0.00.
                If Not Vto Is Nothing Then
                    TotalCobrado = Format(ExtraeCampo(Vto.Item("Total"), 0), "0.00")
                Else
                    TotalCobrado = Format(CDbl(IIf(ExtraeCampo(R.Item("Cobrada"), "") = "Sí", ExtraeCampo(R.Item("Total"), ""), 0)), "0.00")
                End If
                Cobrada = IIf(ExtraeCampo(R.Item("Cobrada"), "") = "Sí", True, False)

                Dim NF As ListViewItem

                ' Columns in order: number, date, taxable base, total, collected, and pending as
                ' total minus collected.
                NF = .TablaFraEmitida.Items.Add(ExtraeCampo(R.Item("NFactura"), ""))
                NF.SubItems.Add(ExtraeCampo(R.Item("Fecha"), ""))
                NF.SubItems.Add(Format(ExtraeCampo(R.Item("BaseImponible"), 0), "0.00"))
                NF.SubItems.Add(Format(ExtraeCampo(R.Item("Total"), ""), "0.00"))
                NF.SubItems.Add(Format(TotalCobrado, "0.00"))
                NF.SubItems.Add(Format(TotalFactura - TotalCobrado, "0.00"))

                ' Magnitudes are compared so credit invoices with negative totals colour the same
                ' way. Example: total 100 and collected 100 gives the first colour; collected 40
                ' gives the second with 60 pending; collected 0 gives the third.
                If Math.Abs(TotalCobrado) >= Math.Abs(TotalFactura) Then
                    NF.BackColor = Color.FromArgb(-5177424)
                Else
                    If Math.Abs(TotalCobrado) > 0 Then
                        NF.BackColor = Color.FromArgb(-80)
                    Else
                        NF.BackColor = Color.FromArgb(-20304)
                    End If
                End If
                ' TotalF adds up taxable bases while TotalImporte adds up full totals; both
                ' accumulate over every listed invoice and feed the footer labels.
                TotalF = TotalF + CDbl(ExtraeCampo(R.Item("BaseImponible"), 0))
                TotalImporte = TotalImporte + CDbl(ExtraeCampo(R.Item("Total"), 0))
                TotalCobradoAcum = TotalCobradoAcum + TotalCobrado
                TotalPendiente = TotalPendiente + (TotalFactura - TotalCobrado)


                NF = Nothing
            Next

            ' EndUpdate pairs with the BeginUpdate above so the list redraws once after all rows
            ' are added.
            .TablaFraEmitida.EndUpdate()
            .lbTotalFraEmitida.Text = TotalF.ToString("0.00")
            .lbImporteFraEmitida.Text = TotalImporte.ToString("0.00")
            .lbFacCobrado.Text = TotalCobradoAcum.ToString("0.00")
            .lbFacPendiente.Text = TotalPendiente.ToString("0.00")
        End With
    End Sub


    ''' <summary>
    ''' As with delivery notes, a missing Facturas row still opens the detail form, only without
    ''' Archivado being set.
    ''' </summary>
    Private Sub btnVerFraEmitida_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerFraEmitida.Click
        Dim dsFra As New DataSet
        If TablaFraEmitida.SelectedItems.Count > 0 Then
            Dim NFraSel = New frmDetalleFactura
            NFraSel.NFactura = TablaFraEmitida.SelectedItems(0).Text
            ConsultaSQL("SELECT * FROM Facturas WHERE NFactura='" & Replace(TablaFraEmitida.SelectedItems(0).Text, "'", "''") & "'", dsFra)
            If dsFra.Tables(0).Rows.Count > 0 Then
                NFraSel.Archivado = ExtraeCampo(dsFra.Tables(0).Rows(0).Item("Archivado"), False)
            End If
            Principal.AbrirForm(NFraSel, "Factura Emitida '" & NFraSel.NFactura & "'")

        End If


    End Sub

    Private Sub dtInicioFraEmitida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioFraEmitida.ValueChanged
        CargarFraEmitida()

    End Sub

    Private Sub dtFinFraEmitida_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinFraEmitida.ValueChanged
        CargarFraEmitida()
    End Sub

    ''' <summary>
    ''' Reloading follows the panel toggle so the orders list reflects whether its filter is in
    ''' force.
    ''' </summary>
    Private Sub chPedSalida_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chPedSalida.CheckedChanged
        If chPedSalida.Checked Then
            Me.PanelFiltroPedido.Visible = True
        Else
            Me.PanelFiltroPedido.Visible = False
        End If

        CargarPedSalida()

    End Sub

    ''' <summary>
    ''' Leaves at once when no order is selected; otherwise it looks up Archivado by order number
    ''' and opens the detail form titled with that number.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click
        Dim dsPed As DataSet
        If TablaPedSalida.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        Dim NPedSel = New frmDetallePedido
        NPedSel.NPedido = TablaPedSalida.SelectedItems(0).Text
        ConsultaSQL("SELECT * FROM Pedidos WHERE NPedido='" & Replace(TablaPedSalida.SelectedItems(0).Text, "'", "''") & "'", dsPed)
        If dsPed.Tables(0).Rows.Count > 0 Then
            NPedSel.Archivado = ExtraeCampo(dsPed.Tables(0).Rows(0).Item("Archivado"), False)
        End If
        Principal.AbrirForm(NPedSel, "Pedido " & TablaPedSalida.SelectedItems(0).Text)


    End Sub


    ''' <summary>
    ''' Switching the proforma filter reruns the same query with or without the
    ''' SeriesFacturas.Proforma condition.
    ''' </summary>
    Private Sub chProforma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chProforma.CheckedChanged

        CargarFraEmitida()
    End Sub

    Private Sub txtNombreMant_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombreMant.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub btnAñadirMantenimiento_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' An empty selection clears the maintenance fields; otherwise the first selected row's text is
    ''' the contract number to show.
    ''' </summary>
    Private Sub TablaMantenimientos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaMantenimientos.SelectedIndexChanged
        If TablaMantenimientos.SelectedItems.Count <= 0 Then
            LimpiarMantenimiento()
        Else
            MuestraDatosMantenimiento(TablaMantenimientos.SelectedItems(0).Text)
        End If
    End Sub

    ''' <summary>
    ''' Reads the contract, its concepts and its orders from the in-memory dsMant tables, going to
    ''' the database only for each order's subject and for the pack-hours sum.
    ''' </summary>
    Private Sub MuestraDatosMantenimiento(ByVal NMantenimiento As String)
        Dim dsO As DataSet, dsOF As DataSet, dsH As DataSet
        Dim dv As DataView, dvOfM As DataView
        Dim Fila As Integer, Filare As Integer
        Dim DTM As DataTable, DTC As DataTable, DTO As DataTable
        Dim R As DataRow
        Dim d As Double, h As Double, HoraInicio As Double


        ' A DataView row filter selects the contract, and ToTable copies the matching rows; an
        ' unknown number leaves DTM empty and the fields untouched.
        dv = New DataView(dsMant.MantenimientosClientes, "NMantenimiento='" & NMantenimiento & "'", "", DataViewRowState.CurrentRows)
        DTM = dv.ToTable

        If DTM.Rows.Count > 0 Then
            lbNMantenimiento.Text = ExtraeCampo(DTM.Rows(0).Item("NMantenimiento"), "")
            txtNombreMant.Text = ExtraeCampo(DTM.Rows(0).Item("Nombre"), "")
            ' The combo is offset by one from the stored value: stored 0 selects item 1, and a
            ' null also falls back to 0 and so to item 1.
            cbFacturacion.SelectedIndex = ExtraeCampo(DTM.Rows(0).Item("Facturacion"), 0) + 1
            dtInicio.Value = ExtraeCampo(DTM.Rows(0).Item("FechaInicio"), Now)
            ' The Tag keeps the last invoicing date, or the start date when none is stored, and
            ' later serves as the lower bound of the pending-hours sum.
            dtInicio.Tag = ExtraeCampo(DTM.Rows(0).Item("FechaUltimaFacturacion"), dtInicio.Value)
            chActivo.Checked = ExtraeCampo(DTM.Rows(0).Item("Activo"), True)
            chAvisar.Checked = ExtraeCampo(DTM.Rows(0).Item("Avisar"), True)
            If chAvisar.Checked Then
                pAviso.Visible = True
            Else
                pAviso.Visible = False
            End If
            numDias.Value = ExtraeCampo(DTM.Rows(0).Item("DiasAviso"), 1)

            ' A null CuotaFija counts as fixed fee; hours, compensable flag, hourly price and
            ' accumulated hours are filled in only for a pack.
            If ExtraeCampo(DTM.Rows(0).Item("CuotaFija"), True) Then
                rbCuotaFija.Checked = True
            Else
                rbPack.Checked = True
                Me.txtHoras.Text = ExtraeCampo(DTM.Rows(0).Item("Horas"), 0)
                chCompensable.Checked = ExtraeCampo(DTM.Rows(0).Item("Compensable"), False)
                txtPrecioHora.Text = ExtraeCampo(DTM.Rows(0).Item("PrecioHora"), 0)
                txtHorasAcum.Text = ExtraeCampo(DTM.Rows(0).Item("HorasAcumuladas"), 0)
            End If
        End If

        dgConceptos.Rows.Clear()
        ' The blank new-row entry is switched off while the rows are added and back on at the end,
        ' so it stays as the last grid row.
        dgConceptos.AllowUserToAddRows = False

        ' Concepts are sorted by NConcepto so they appear in their stored order.
        dv = New DataView(dsMant.Conceptos, "NMantenimiento='" & NMantenimiento & "'", "NConcepto ASC", DataViewRowState.CurrentRows)
        DTC = dv.ToTable

        For Each R In DTC.Rows
            Filare = dgConceptos.Rows.Add()
            dgConceptos.Rows(Filare).Cells(cConcepto.Name).Value = ExtraeCampo(R.Item("Concepto"), "")
            dgConceptos.Rows(Filare).Cells(cCantidad.Name).Value = Format(ExtraeCampo(R.Item("Cantidad"), ""), "0.00")
            dgConceptos.Rows(Filare).Cells(cPrecio.Name).Value = Format(ExtraeCampo(R.Item("Precio"), 0), "0.00")

        Next
        dgConceptos.AllowUserToAddRows = True

        dgOrdenes.Rows.Clear()
        dvOfM = New DataView(dsMant.OrdenesMantenimiento, "NMantenimiento='" & NMantenimiento & "'", "", DataViewRowState.CurrentRows)
        DTO = dvOfM.ToTable

        For Each R In DTO.Rows
            Fila = dgOrdenes.Rows.Add()
            dgOrdenes.Rows(Fila).Cells(cNOrden.Name).Value = ExtraeCampo(R.Item("NOrden"), "")

            ' Numbers starting with "S" are looked up in Subordenes by NSuborden and all others in
            ' Ordenes; only Asunto is copied into the grid.
            If Mid(ExtraeCampo(R.Item("NOrden"), ""), 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(ExtraeCampo(R.Item("NOrden"), ""), "'", "''") & "'", dsO)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(ExtraeCampo(R.Item("NOrden"), ""), "'", "''") & "'", dsO)
            End If

            If dsO.Tables(0).Rows.Count > 0 Then
                dgOrdenes.Rows(Fila).Cells(Me.cAsunto.Name).Value = ExtraeCampo(dsO.Tables(0).Rows(0).Item("Asunto"), "")
            End If
            ' A null IncluirAlbaranes shows as checked.
            dgOrdenes.Rows(Fila).Cells(cAlbaranes.Name).Value = ExtraeCampo(R.Item("IncluirAlbaranes"), True)
        Next

        ' For packs, this builds a quoted, comma-separated IN list of this client's orders flagged
        ' IncluirAlbaranes. Example: O1 and S2 give 'O1','S2' once the trailing comma is removed.
        ' With no orders the list becomes '', which matches no order.
        If rbPack.Checked Then
            Dim OrdenesAlbaran As String
            OrdenesAlbaran = ""
            ConsultaSQL("Select NOrden from OrdenesMantenimiento Where IncluirAlbaranes='True' and NCliente='" & Replace(lbNCliente.Text, "'", "''") & "' and NMantenimiento='" & Replace(NMantenimiento, "'", "''") & "'", dsOF)
            For Each R In dsOF.Tables(0).Rows
                OrdenesAlbaran = OrdenesAlbaran & "'" & Replace(ExtraeCampo(R.Item("NOrden"), ""), "'", "''") + "',"
            Next
            If OrdenesAlbaran.Length > 0 Then
                OrdenesAlbaran = Mid(OrdenesAlbaran, 1, OrdenesAlbaran.Length - 1)
            Else
                OrdenesAlbaran = "''"
            End If
            ConsultaSQL("SELECT Sum(DetalleAlbaran2.Cantidad) AS Cant FROM Albaranes  " & _
                        " LEFT OUTER JOIN DetalleAlbaran2 ON DetalleAlbaran2.NAlbaran=Albaranes.NAlbaran" & _
                        " WHERE ISnuLL(NFactura,'')='' and ISnuLL(Archivado,'False')='False' and NOrden<>'' and NOrden IN (" & OrdenesAlbaran & ")" & _
                        " and Fecha Between '" & CDate(dtInicio.Tag).ToShortDateString & " 00:00:00' and '" & Now.ToShortDateString & " 23:59:59'  ", dsH)

            ' The sum covers delivery-note lines with no invoice that are not archived, dated from
            ' the Tag date at midnight to the end of today. A SUM over no rows still returns one
            ' row, whose null becomes the default 0.
            If dsH.Tables(0).Rows.Count > 0 Then
                HoraInicio = ExtraeCampo(dsH.Tables(0).Rows(0).Item("Cant"), 0)
            End If
            d = ExtraeCampo(DTM.Rows(0).Item("Horas"), 0)
            h = ExtraeCampo(DTM.Rows(0).Item("horasAcumuladas"), 0)
            Dim aviso As Double
            aviso = h - HoraInicio
            ' The summed quantity is what the current-hours box shows.
            Me.txtHorasAct.Text = HoraInicio
        End If

    End Sub

End Class
