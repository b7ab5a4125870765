' Runs the supplier-invoice detail screen's grids and totals. The concepts grid gets per-column
' autocomplete and text handlers, per-row amount calculation, and either one VAT type and one
' expense type for every row or a value per line. The VAT summary grid recomputes row totals and
' the VAT amount. Invoice date changes renumber a new invoice when its year differs from the
' number's prefix. A polling timer turns scanned barcodes into concept rows, and closing the form
' saves the serial-numbers checkbox to ConfiguracionGeneral. The editing control is shared in
' TextodgConceptos, and the flags ivaXlineaCompras, gastoXLinea and modificandoIva tie the
' toggles, combos and recalculations together.
Imports System.Xml.XPath
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports Microsoft.Office.Interop
Imports CrysDesig = CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GarreTo
Imports System.Data.SqlClient

Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time a concepts cell enters edit mode and branches on the column of the first
    ''' selected cell. Reference and concept cells get suggest-mode autocomplete and the text
    ''' handler. VAT-type and expense-type cells are left as the grid supplies them. Every other
    ''' column gets no autocomplete and the numeric text handler.
    ''' </summary>
    Private Sub dgMateriales_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        'http://msdn.microsoft.com/en-us/library/system.windows.forms.datagridviewcomboboxcolumn(VS.80).aspx
        If dgConceptos.SelectedCells.Count > 0 Then
            Dim dt As DataSet
            Dim row As DataRow
            Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
                Case cReferencia.Name, cConcepto.Name
                    ' The editing control is kept in the shared field so lstIva_CellEndEdit can
                    ' later detach the numeric handler from it.
                    TextodgConceptos = e.Control
                    dt = New DataSet
                    Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
                        Case cReferencia.Name
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            'Cargo los elementos en el autocomplete
                            Dim col As New AutoCompleteStringCollection()
                            For Each row In dtReferencias.Tables(0).Rows
                                col.Add(ExtraeCampo(row("Referencia"), ""))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = col
                        Case cConcepto.Name
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            'Cargo los elementos en el autocomplete
                            Dim col As New AutoCompleteStringCollection()
                            For Each row In dtArticulos.Tables(0).Rows
                                col.Add(ExtraeCampo(row("Nombre"), ""))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = col
                        Case Else
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    End Select
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
                ' These two columns fall through with no handler attached, so no text formatting
                ' is applied to them.
                Case cTipoIva.Name, cTipoGasto.Name
                Case Else
                    TextodgConceptos = e.Control
                    TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
            End Select
        End If
    End Sub

    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub TextodgTextoConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Turns quantity × price into an amount and then takes the discount as a percentage. Empty
    ''' cells count as "0" through TextoNumerico's fallback. For example, 3 × 10,00 with discount 15
    ''' gives 30 − 4,5 = 25,50. The result is stored as text in the current culture's decimal
    ''' format.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim cant As Double = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "0")
        Dim dto As Double = TextoNumerico(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "0")
        Dim pr As Double = TextoNumerico(dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value, "0")
        Dim imp As Double = cant * pr
        imp = imp - (imp * dto / 100)
        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(imp, "0.00")
        ' With a single VAT type for the invoice, each recalculated row also takes the combo's
        ' text, which keeps the rows in line with cbTipoIVA.
        If Not chIvaXLinea.Checked Then
            dgConceptos(cTipoIva.Name, Fila).Value = cbTipoIVA.Text
        End If
    End Sub

    Private Sub lbBaseImponible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBaseImponible.Click

    End Sub

    Private Sub btnAlbaranes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlbaranes.Click
        CargarConceptosAlbaranes2()
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    ''' <summary>
    ''' Only acts when VAT is not per line. Every row is overwritten with the combo's type and
    ''' recomputed, and totals are refreshed once after the loop rather than per row. modificandoIva
    ''' is True only while the rows are being rewritten.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        If Not ivaXlineaCompras Then
            modificandoIva = True
            For Each row As DataGridViewRow In dgConceptos.Rows
                row.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                CalcularImporteFila(row.Index)
            Next
            modificandoIva = False
            CalcularImporte()
            CalcularTotal()
        End If
    End Sub

    ''' <summary>
    ''' Fills each row's VAT type from the article master. An exact reference match is tried first,
    ''' then the concept name. Only the first matching article's NIVA is used, mapped through
    ''' ExtraeNombreIVA. Rows with no match, a null NIVA, or both reference and concept empty keep
    ''' their current value.
    ''' </summary>
    Private Sub compruebaIvas()
        Dim dts As New DataSet
        For Each row As DataGridViewRow In dgConceptos.Rows
            If CStr(row.Cells(cReferencia.Name).Value) <> "" Then
                ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(CStr(row.Cells(cReferencia.Name).Value), "'", "''") & "'", dts)
                If dts.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(dts.Tables(0).Rows(0).Item("NIVA")) Then
                        dgConceptos(cTipoIva.Name, row.Index).Value = ExtraeNombreIVA(ExtraeCampo(dts.Tables(0).Rows(0).Item("NIVA"), ""))
                    End If
                End If
            Else
                If CStr(row.Cells(cConcepto.Name).Value) <> "" Then
                    ' LIKE is used without added wildcards, so it behaves as an exact name match
                    ' unless the concept text itself contains % or _.
                    ConsultaSQL("SELECT NIVA FROM Articulos WHERE Nombre like '" & Replace(CStr(row.Cells(cConcepto.Name).Value), "'", "''") & "'", dts)
                    If dts.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(dts.Tables(0).Rows(0).Item("NIVA")) Then
                            dgConceptos(cTipoIva.Name, row.Index).Value = ExtraeNombreIVA(ExtraeCampo(dts.Tables(0).Rows(0).Item("NIVA"), ""))
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Switching per-line VAT on hides the single-VAT panel, shows the column and loads each line's
    ''' type from the articles. Switching it off does the reverse and forces every row back to the
    ''' combo's type with a per-row recalculation. Both paths end by recomputing the amount and the
    ''' total.
    ''' </summary>
    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        If chIvaXLinea.Checked Then
            pIva.Visible = False
            ivaXlineaCompras = True
            cTipoIva.Visible = True
            compruebaIvas()
        Else
            cTipoIva.Visible = False
            pIva.Visible = True
            ivaXlineaCompras = False
            modificandoIva = True
            For Each row As DataGridViewRow In dgConceptos.Rows
                row.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                CalcularImporteFila(row.Index)
            Next
            modificandoIva = False
        End If
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' The search dialog is modal and owned by this form. An empty NOrden on return means nothing
    ''' was picked, and the current order labels stay as they were.
    ''' </summary>
    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim dlgBuscadorOrdenes As New dlgBuscadorOrdenes
        dlgBuscadorOrdenes.Owner = Me
        dlgBuscadorOrdenes.ShowDialog()
        If dlgBuscadorOrdenes.NOrden <> "" Then
            lbNOrden.Text = dlgBuscadorOrdenes.NOrden
            lbAsuntoOrden.Text = dlgBuscadorOrdenes.Asunto
        End If
    End Sub

    ''' <summary>
    ''' Every new row starts with cDtoTot ticked. The VAT and expense type columns use their Tag as
    ''' a default value, copied only when the Tag holds non-empty text.
    ''' </summary>
    Private Sub dgConceptos_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgConceptos.RowsAdded
        dgConceptos.Rows(e.RowIndex).Cells(cDtoTot.Name).Value = True
        If CStr(dgConceptos.Columns(cTipoIva.Name).Tag) <> "" Then
            dgConceptos.Rows(e.RowIndex).Cells(cTipoIva.Name).Value = CStr(dgConceptos.Columns(cTipoIva.Name).Tag)
        End If
        If CStr(dgConceptos.Columns(cTipoGasto.Name).Tag) <> "" Then
            dgConceptos.Rows(e.RowIndex).Cells(cTipoGasto.Name).Value = CStr(dgConceptos.Columns(cTipoGasto.Name).Tag)
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid's default error dialog. Cancel leaves the failed value
    ''' uncommitted instead of raising it.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

    Private Sub dgVencimientos2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgVencimientos2.DataError
        e.Cancel = True
    End Sub

    Private Sub txtFechaFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFechaFactura.Click

    End Sub

    Private Sub txtFechaFactura_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFechaFactura.GotFocus
        SeleccionaTexto(sender)
    End Sub

    ''' <summary>
    ''' On leaving the date of a new invoice, the number is regenerated when its first two
    ''' characters differ from the last two digits of the year. For example, a year ending in 25
    ''' against a number starting "24" compares 25 with 24 and triggers it. A new number, accounting
    ''' code and due dates follow. The CType to Integer requires the number to start with two
    ''' digits.
    ''' </summary>
    Private Sub TextBox1_LostFocus(sender As Object, e As System.EventArgs) Handles txtFechaFactura.LostFocus
        CompruebaFecha(sender)
        If IsDate(txtFechaFactura.Text) Then
            If NuevaFactura Then 'Si estoy dando de alta una factura voy a comprobar si hay que generar una nueva referencia de factura porque el año haya cambiado
                If lbNFactura.Text <> "" AndAlso Not CType(Mid(CType(CDate(txtFechaFactura.Text).Year, String), 3, 2), Integer) = CType(Mid(lbNFactura.Text, 1, 2), Integer) Then
                    lbNFactura.Text = ComprobarHuecos()
                    txtNumCont.Text = AsignaCodigoContable()
                    GenerarVencimientos()

                End If
            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFechaFactura.TextChanged
        FormatoTextBox(sender, 21)
        FormatoFecha(sender)
    End Sub

    ''' <summary>
    ''' The picker writes its value into the text box and repeats the same year check, but skips it
    ''' while Guardando is set. The picker is disabled while number, accounting code and due dates
    ''' are regenerated, so it can't change mid-way.
    ''' </summary>
    Private Sub dtFechaFactura_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechaFactura.ValueChanged
        txtFechaFactura.Text = dtFechaFactura.Value.ToShortDateString
        CompruebaFecha(txtFechaFactura.Text)
        If IsDate(txtFechaFactura.Text) Then
            If NuevaFactura And (Not Guardando) Then 'Si estoy dando de alta una factura voy a comprobar si hay que generar una nueva referencia de factura porque el año haya cambiado
                If lbNFactura.Text <> "" Then
                    If Not CType(Mid(CType(CDate(txtFechaFactura.Text).Year, String), 3, 2), Integer) = CType(Mid(lbNFactura.Text, 1, 2), Integer) Then
                        dtFechaFactura.Enabled = False
                        lbNFactura.Text = ComprobarHuecos()
                        txtNumCont.Text = AsignaCodigoContable()
                        GenerarVencimientos()
                        dtFechaFactura.Enabled = True
                    End If
                End If

            End If
        End If
    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    Private Sub txtFechaCont_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFechaCont.GotFocus
        SeleccionaTexto(sender)
    End Sub

    Private Sub txtFechaCont_LostFocus(sender As Object, e As System.EventArgs) Handles txtFechaCont.LostFocus
        CompruebaFecha(sender)
    End Sub

    Private Sub txtFechaCont_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFechaCont.TextChanged
        FormatoTextBox(sender, 21)
        FormatoFecha(sender)
    End Sub

    Private Sub txtNumCont_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumCont.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged


    End Sub

    Private Sub lstIva_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lstIva.CellContentClick

    End Sub

    ''' <summary>
    ''' Detaches the numeric handler added by lstIva_EditingControlShowing, so the next edit doesn't
    ''' stack a second one on the same control. Totals are recalculated only when the edited column
    ''' was VAT quota or surcharge quota.
    ''' </summary>
    Private Sub lstIva_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles lstIva.CellEndEdit
        If Not TextodgConceptos Is Nothing Then
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If
        If lstIva.Columns(lstIva.SelectedCells(0).ColumnIndex).Name = cCuotaIva.Name Or lstIva.Columns(lstIva.SelectedCells(0).ColumnIndex).Name = cCuotaRecargo.Name Then
            CalculaIva()
        End If

    End Sub

    ''' <summary>
    ''' Each VAT summary row's column 5 becomes the sum of columns 1, 3 and 4. txtImporteIVA is the
    ''' sum of column 3, rounded row by row to two decimals. For example, 21,004 and 10,006 give
    ''' 21,00 + 10,01 = 31,01. Every cell in columns 1, 3 and 4 must hold a value CDbl can convert.
    ''' </summary>
    Private Sub CalculaIva()
        Dim descuentoProntoPago As Double = TextoNumerico(txtDtoPPago.Text, "0")
        Dim impIVA As Double
        For Each row As DataGridViewRow In lstIva.Rows
            row.Cells(5).Value = Format(CDbl(row.Cells(1).Value) + CDbl(row.Cells(3).Value) + CDbl(row.Cells(4).Value), "0.00")
            impIVA += Math.Round(CDbl(row.Cells(3).Value), 2)
        Next
        txtImporteIVA.Text = impIVA.ToString("0.00")
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub lstIva_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles lstIva.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Only the two quota columns get the numeric text handler; its matching removal is in
    ''' lstIva_CellEndEdit.
    ''' </summary>
    Private Sub lstIva_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles lstIva.EditingControlShowing
        'http://msdn.microsoft.com/en-us/library/system.windows.forms.datagridviewcomboboxcolumn(VS.80).aspx
        Select Case lstIva.Columns(lstIva.SelectedCells(0).ColumnIndex).Name
            Case cCuotaIva.Name, cCuotaRecargo.Name
                TextodgConceptos = e.Control
                AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End Select
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub lbNFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFactura.Click

    End Sub

    Private Sub lbNFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFPago.Click

    End Sub

    Private Sub btnQuitarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarOrden.Click
        lbNOrden.Text = ""
        lbAsuntoOrden.Text = ""
    End Sub

    ''' <summary>
    ''' Turning per-line expense type on shows the column, and reloads VAT from the articles when
    ''' per-line VAT is also on. Turning it off copies the combo's value to every row. No amount is
    ''' recalculated here, since CalcularImporteFila doesn't read the expense type.
    ''' </summary>
    Private Sub chGastoXLinea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chGastoXLinea.CheckedChanged
        If chGastoXLinea.Checked Then
            cbTiposGasto.Visible = False
            gastoXLinea = True
            cTipoGasto.Visible = True
            If chIvaXLinea.Checked Then compruebaIvas()
        Else
            cbTiposGasto.Visible = True
            cTipoGasto.Visible = False
            gastoXLinea = False
            For Each row As DataGridViewRow In dgConceptos.Rows
                row.Cells(cTipoGasto.Name).Value = cbTiposGasto.Text
            Next
        End If
    End Sub

    ''' <summary>
    ''' Ignored while expense type is per line. Otherwise the selected type is pushed to every
    ''' concept row.
    ''' </summary>
    Private Sub cbTiposGasto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTiposGasto.SelectedIndexChanged
        If Not gastoXLinea Then
            For Each row As DataGridViewRow In dgConceptos.Rows
                row.Cells(cTipoGasto.Name).Value = cbTiposGasto.Text
            Next
        End If
    End Sub

    Private Sub frmDetalleFacturaProveedor_AutoSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.AutoSizeChanged

    End Sub

    ''' <summary>
    ''' Keeps the invoice amount in step after rows are deleted from the concepts grid.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularImporte()
    End Sub

    ''' <summary>
    ''' Polls the scanner buffer. It returns early, with the timer still running, when another MDI
    ''' child is active. While a scan is processed the timer is stopped, so ticks can't overlap, and
    ''' it is restarted at the end. The buffer is read and cleared only while btnBuscarArticulos1 is
    ''' enabled; otherwise a pending scan waits for a later tick.
    ''' </summary>
    Private Sub tmrEscaner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        If Principal.ActiveMdiChild Is Nothing Then
        Else
            If Not Principal.ActiveMdiChild.Name = Me.Name Then
                Exit Sub
            End If
            tmrEscaner.Stop()
            tmrEscaner.Enabled = False
            If btnBuscarArticulos1.Enabled Then
                If DatosEscaner <> "" Then
                    Dim NArt As String = LeerCodigoBarrasArticulo(DatosEscaner)
                    Dim dt As DataSet
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArt, "'", "''") & "'", dt)
                    If dt.Tables(0).Rows.Count > 0 Then
                        Dim Fila As Integer
                        ' With exactly one row selected, the new row is moved above the selection
                        ' by inserting a copy and removing the appended row. For example, with
                        ' rows 0–4 and row 2 selected, Add returns 5. The copy goes in at 2, the
                        ' selected row shifts to 3 and the appended row, now at 6, is removed. The
                        ' code then sets Fila = 3 − 1 = 2, the inserted row.
                        Fila = dgConceptos.Rows.Add
                        If dgConceptos.SelectedRows.Count = 1 Then
                            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
                            dgConceptos.Rows.RemoveAt(Fila + 1)
                            Fila = dgConceptos.SelectedRows(0).Index - 1
                        End If
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(dt.Tables(0).Rows(0).Item("Referencia"), "")
                        dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(dt.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(dt.Tables(0).Rows(0).Item("Nombre"), "")
                        ' Quantity and discount start empty. Price takes the article's cost
                        ' without VAT to four decimals, and the amount starts at zero until the
                        ' row is recalculated.
                        dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
                        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(dt.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                        dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
                        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = "0,00"
                        ' Articles flagged AExtinguir show their reference and concept in red;
                        ' every other article resets these cells to black.
                        If ExtraeCampo(dt.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                        End If
                    End If
                    ' The buffer is cleared even when no article matched the barcode, so an
                    ' unknown code is not retried on later ticks.
                    DatosEscaner = ""
                End If

            End If
            tmrEscaner.Enabled = True
            tmrEscaner.Start()
        End If
    End Sub

    ''' <summary>
    ''' Before the user's row deletion goes ahead, every serial-number entry whose NArticulo matches
    ''' the row's article is removed. The view is re-read through ToTable on each pass, so the loop
    ''' ends once no current row matches.
    ''' </summary>
    Private Sub dgConceptos_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgConceptos.UserDeletingRow
        'http://dgv.codeplex.com/SourceControl/changeset/view/69752#1454421
        Dim dv As New DataView(numerosSerie, "NArticulo='" & dgConceptos.Rows(e.Row.Index).Cells(cNArticulo.Name).Value & "'", "", DataViewRowState.CurrentRows)
        While (dv.ToTable.Rows.Count > 0)
            numerosSerie.RemoveNumSerieRow(dv(0).Row)
        End While
    End Sub

    ''' <summary>
    ''' Stops the scanner timer before saving so no tick runs during closing. The serial-numbers
    ''' checkbox is stored as the text 'True' or 'False'. Any existing ConfiguracionGeneral rows are
    ''' all updated; otherwise a single row is inserted. The in-memory setting is then updated to
    ''' match.
    ''' </summary>
    Private Sub frmDetalleFacturaProveedor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        Dim dts As DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", dts)
        If dts.Tables(0).Rows.Count > 0 Then
            EjecutaSQL("Update ConfiguracionGeneral Set NumsSerieEnConceptoFacturaEntrada='" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "'")
        Else
            EjecutaSQL("Insert into ConfiguracionGeneral (NumsSerieEnConceptoFacturaEntrada) values ('" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "')")
        End If
        NumsSerieConceptoFacturaEntrada = chIncluirNumsSerie.Checked
    End Sub

End Class
