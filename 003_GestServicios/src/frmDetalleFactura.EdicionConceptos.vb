' Keeps the invoice line grid and the invoice totals in step with what the user types, and prints
' the invoice. When a reference or concept cell is edited, the line is filled from the matching
' article, then the line amount, the net amount and the form totals are recalculated.
' EditingControlShowing attaches autocomplete lists and a text-formatting handler to the grid's
' editing text box, and CellEndEdit detaches that handler. An edit that ends in the grid's new row
' is stored in EdicionFilaNueva and replayed from UserAddedRow. Printing either loads a saved
' invoice from the database by its series and number, or, in a simulation, builds the report data
' from the values shown on screen.
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' While cbTipoIVA_SelectedIndexChanged_1 rewrites every row's VAT type, it sets
        ' modificandoIva, and this handler returns at once. The loop there then does the only
        ' recalculation of each row.
        If modificandoIva Then Exit Sub
        ' The editing text box is kept in a form field and gets a handler each time editing
        ' starts, so both handlers are removed here. Otherwise they would build up, and a later
        ' edit in another column would be formatted with both lengths. Removing a handler that is
        ' not attached does nothing.
        If TextodgConceptos IsNot Nothing Then
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgConceptos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNueva = e : Exit Sub
        ' Only the reference and concept columns trigger an article lookup. An edit in any other
        ' column goes straight to the recalculation below.
        Select Case e.ColumnIndex
            Case dgConceptos.Columns(cReferencia.Name).Index
                Dim DS As New DataSet, Referencia As String, PVP As Decimal, Nombre As String
                Dim Stock, StockMinimo As Decimal, TextoToolTip As String
                ' An empty or Nothing cell skips the lookup, so the row's type and other cells
                ' keep their previous values.
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Looks up the article whose reference matches exactly, leaving out articles
                    ' flagged AExtinguir (a null flag counts as False). Single quotes are doubled
                    ' so the typed text stays inside the SQL literal. Only the first returned row
                    ' is used.
                    Call ConsultaSQL("SELECT Articulos.*,SubcuentasVentas.Nombre As Subcuenta FROM Articulos LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta WHERE Referencia='" & Replace(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'  and isNull(AExtinguir,'False')='False' ", DS)
                    If DS.Tables(0).Rows.Count > 0 Then
                        ' cTipo is "1" when the text matched an article and "0" when it did not.
                        dgConceptos(cTipo.Name, e.RowIndex).Value = "1"
                        dgConceptos(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
                        dgConceptos(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("NArticulo"), "")
                        ' The sale price comes from ExtraerPrecioMaterial, given the reference,
                        ' the article price from ExtraerPrecio, the cost without VAT and the
                        ' customer number. It is stored as text with four decimals.
                        dgConceptos(cPrecio.Name, e.RowIndex).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(DS.Tables(0).Rows(0).Item("NArticulo")), ExtraeCampo(DS.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        ' The net price column takes the article's cost without VAT, which
                        ' CalcularImporteNetoFila then multiplies by the quantity.
                        dgConceptos(cPrecioNeto.Name, e.RowIndex).Value = Format(ExtraeCampo(DS.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        dgConceptos(cDto.Name, e.RowIndex).Value = ExtraerDtoMaterial(ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                        ' When subcuentaSerie is off, the subaccount is the article's joined sales
                        ' subaccount name, or the combo column's first item if the article has
                        ' none. When it is on, the value kept in cSubcuenta.Tag is used instead.
                        If Not subcuentaSerie Then
                            If ExtraeCampo(DS.Tables(0).Rows(0).Item("Subcuenta"), "") <> "" Then
                                dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("Subcuenta"), "")
                            Else
                                dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                            End If
                        Else
                            dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                        End If
                        ' The quantity defaults to 1 only when empty, so a quantity already typed
                        ' survives a change of article.
                        If CStr(dgConceptos(cCantidad.Name, e.RowIndex).Value) = "" Then dgConceptos(cCantidad.Name, e.RowIndex).Value = 1
                        ' The article's VAT type is copied only with per-line VAT checked and a
                        ' non-empty NIVA. Otherwise the cell keeps its current VAT type.
                        If chIvaXLinea.Checked And ExtraeCampo(DS.Tables(0).Rows(0).Item("NIVA"), "") <> "" Then dgConceptos(cTipoIva.Name, e.RowIndex).Value = ExtraeNombreIVA(ExtraeCampo(DS.Tables(0).Rows(0).Item("NIVA"), ""))
                        ' Both cells get an explicit colour in either branch, so a colour left on
                        ' the row by an earlier article is overwritten.
                        If ExtraeCampo(DS.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        ' The serial-number cell's Tag records the article's ObligarNumSerie flag
                        ' as "1" or "0".
                        dgConceptos.Item(Me.cNumsSerie.Name, e.RowIndex).Tag = IIf(ExtraeCampo(DS.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                        Nombre = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
                        Referencia = ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), "")
                        ' PVP is formatted to four decimals and converted back to Decimal. It is
                        ' used only for the tooltip.
                        PVP = Format(ExtraerPrecio(DS.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        StockMinimo = ExtraeCampo(DS.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        Stock = ExtraeCampo(DS.Tables(0).Rows(0).Item("Stock"), 0)
                        ' For example, PVP 12.5, stock 3 and minimum 1 give "PVP: 12.5000", then
                        ' "Stock Actual: 3.00   Stock Mínimo: 1.00", with decimal and thousand
                        ' separators following the current culture.
                        TextoToolTip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                        ' The same tooltip goes on both the reference and concept cells so it
                        ' shows whichever the user points at.
                        dgConceptos(cReferencia.Name, e.RowIndex).ToolTipText = TextoToolTip
                        dgConceptos(cConcepto.Name, e.RowIndex).ToolTipText = TextoToolTip
                    Else
                        dgConceptos(cTipo.Name, e.RowIndex).Value = "0"
                    End If
                End If

            ' The concept branch fills the same cells as the reference branch, but finds the
            ' article by its name and also writes its reference back.
            Case dgConceptos.Columns(cConcepto.Name).Index
                Dim DS As New DataSet, Referencia As String, PVP As Decimal, Nombre As String
                Dim Stock, StockMinimo As Decimal, TextoToolTip As String
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    If mostrarPrecioConcepto Then
                        ' Text from the first '#' onwards is dropped and the rest trimmed, so
                        ' "Tornillo # 0,25" becomes "Tornillo" before the lookup.
                        dgConceptos(e.ColumnIndex, e.RowIndex).Value = CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value).Split("#"c)(0).Trim
                    End If
                    ' The name goes into a LIKE with no wildcards added, so a plain name must
                    ' match a whole article name. Any % or _ the user types acts as a wildcard,
                    ' and only the first match is used.
                    Call ConsultaSQL("SELECT Articulos.*,SubcuentasVentas.Nombre As Subcuenta FROM Articulos LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta WHERE Articulos.Nombre like '" & Replace(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'  and isNull(AExtinguir,'False')='False' ", DS)
                    If DS.Tables(0).Rows.Count > 0 Then
                        dgConceptos(cReferencia.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), "")
                        dgConceptos(cTipo.Name, e.RowIndex).Value = "1"
                        ' The concept is rewritten with the stored article name, replacing
                        ' whatever the user typed that matched it.
                        dgConceptos(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
                        dgConceptos(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgConceptos(cPrecio.Name, e.RowIndex).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(DS.Tables(0).Rows(0).Item("NArticulo")), ExtraeCampo(DS.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        dgConceptos(cPrecioNeto.Name, e.RowIndex).Value = Format(ExtraeCampo(DS.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        dgConceptos(cDto.Name, e.RowIndex).Value = ExtraerDtoMaterial(ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                        If Not subcuentaSerie Then
                            If ExtraeCampo(DS.Tables(0).Rows(0).Item("Subcuenta"), "") <> "" Then
                                dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("Subcuenta"), "")
                            Else
                                dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                            End If
                        Else
                            dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                        End If
                        If CStr(dgConceptos(cCantidad.Name, e.RowIndex).Value) = "" Then dgConceptos(cCantidad.Name, e.RowIndex).Value = 1
                        If chIvaXLinea.Checked And ExtraeCampo(DS.Tables(0).Rows(0).Item("NIVA"), "") <> "" Then dgConceptos(cTipoIva.Name, e.RowIndex).Value = ExtraeNombreIVA(ExtraeCampo(DS.Tables(0).Rows(0).Item("NIVA"), ""))
                        If ExtraeCampo(DS.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        dgConceptos.Item(Me.cNumsSerie.Name, e.RowIndex).Tag = IIf(ExtraeCampo(DS.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                        Nombre = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
                        Referencia = ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), "")
                        PVP = Format(ExtraerPrecio(DS.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        StockMinimo = ExtraeCampo(DS.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        Stock = ExtraeCampo(DS.Tables(0).Rows(0).Item("Stock"), 0)
                        TextoToolTip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                        dgConceptos(cReferencia.Name, e.RowIndex).ToolTipText = TextoToolTip
                        dgConceptos(cConcepto.Name, e.RowIndex).ToolTipText = TextoToolTip
                    Else
                        ' No matching name marks the line as not linked to an article, while the
                        ' typed concept stays as free text.
                        dgConceptos(cTipo.Name, e.RowIndex).Value = "0"
                    End If
                End If

        End Select
        ' A row with neither a reference nor a concept is not recalculated, so editing its
        ' quantity or price leaves its amount as it was. The row's two amount cells are written
        ' before CalcularImporte and CalcularTotal run.
        If dgConceptos(cReferencia.Name, e.RowIndex).Value <> "" Or dgConceptos(cConcepto.Name, e.RowIndex).Value <> "" Then
            Call CalcularImporteFila(e.RowIndex)
            Call CalcularImporteNetoFila(e.RowIndex)
            Call CalcularImporte()
            Call CalcularTotal()
        End If

    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNueva As DataGridViewCellEventArgs

    Private Sub dgConceptos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgConceptos.UserAddedRow
        ' The pending edit is taken and cleared before it is replayed. A later UserAddedRow with
        ' no pending edit then does nothing, and the replayed CellEndEdit can store a new one if
        ' needed.
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNueva
        EdicionFilaNueva = Nothing
        If Editada IsNot Nothing Then dgConceptos_CellEndEdit(sender, Editada)
    End Sub
    Private Sub dgMateriales_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        Dim row As DataRow
        ' The column is decided by the first selected cell, not by e.
        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.Columns(dgConceptos.SelectedCells.Item(0).ColumnIndex).Name

                Case cReferencia.Name, cConcepto.Name
                    ' The editing control is kept in TextodgConceptos so that CellEndEdit can
                    ' detach the handler added here.
                    TextodgConceptos = e.Control
                    Dim dsCliente As New DataSet, cliente As String
                    ' The variable cliente holds the column name, not a customer.
                    cliente = dgConceptos.Columns(dgConceptos.SelectedCells.Item(0).ColumnIndex).Name
                    Select Case cliente
                        Case cReferencia.Name
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest

                            Dim autoData As New AutoCompleteStringCollection()
                            ' The suggestion list is rebuilt from dtReferencias each time an edit
                            ' starts, so it reflects that data set as currently loaded.
                            For Each row In dtReferencias.Tables(0).Rows
                                autoData.Add(ExtraeCampo(row.Item("Referencia"), ""))
                            Next

                            TextodgConceptos.AutoCompleteCustomSource = autoData

                        Case cConcepto.Name
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            ' Concept names are suggested and also completed inline, whereas
                            ' references are only suggested.
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                            Dim autoData As New AutoCompleteStringCollection()
                            ' Suggestions come from the article names in dtArticulos.
                            For Each row In dtArticulos.Tables(0).Rows
                                autoData.Add(ExtraeCampo(row.Item("Nombre"), ""))
                            Next

                            TextodgConceptos.AutoCompleteCustomSource = autoData

                        Case Else
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    End Select
                    ' Reference and concept text is formatted through FormatoTextBox with 55.
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged

                ' The VAT type and subaccount columns get no autocomplete and no formatting
                ' handler.
                Case cTipoIva.Name, cSubcuenta.Name

                Case Else
                    TextodgConceptos = e.Control
                    ' Every other column has autocomplete switched off and is formatted through
                    ' FormatoTextBox with 6.
                    TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged

            End Select
        End If

    End Sub
    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 6)
    End Sub
    Private Sub TextodgTextoConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub
    ''' <summary>
    ''' The row amount is quantity times price, less the discount percentage, written as text with
    ''' two decimals. For example, quantity 3, price 10 and discount 15 give 30 − 4.5 = 25.50.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim Neto As Decimal
        Dim UniXPrecio, Cantidad, Precio, Dto As Decimal
        ' TextoNumerico with default "0" makes an empty or non-numeric cell count as zero, so such
        ' a row yields 0.00.
        Cantidad = CDbl(TextoNumerico((dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value), "0"))
        Dto = CDbl(TextoNumerico((dgConceptos.Rows(Fila).Cells(cDto.Name).Value), "0"))
        Precio = CDbl(TextoNumerico((dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value), "0"))
        Neto = (Cantidad - UniXPrecio) * Precio
        Neto = Neto - (Neto * Dto / 100)
        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(Neto, "0.00")
    End Sub
    ''' <summary>
    ''' Uses the same formula as CalcularImporteFila, but over the net price and net discount
    ''' columns. For example, quantity 2, net price 8 and net discount 10 give 16 − 1.6 = 14.40 in
    ''' the net amount column.
    ''' </summary>
    Private Sub CalcularImporteNetoFila(ByVal Fila As Integer)
        Dim PrecioNeto As Decimal
        Dim UniXPrecio, PrecioNetos, Cantidad, DtoNeto As Decimal
        Cantidad = CDbl(TextoNumerico((dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value), "0"))
        DtoNeto = CDbl(TextoNumerico((dgConceptos.Rows(Fila).Cells(cDtoNeto.Name).Value), "0"))
        PrecioNetos = CDbl(TextoNumerico((dgConceptos.Rows(Fila).Cells(cPrecioNeto.Name).Value), "0"))
        PrecioNeto = (Cantidad - UniXPrecio) * PrecioNetos
        PrecioNeto = (Cantidad - UniXPrecio) * PrecioNetos
        PrecioNeto = PrecioNeto - (PrecioNeto * DtoNeto / 100)
        dgConceptos.Rows(Fila).Cells(cImporteNeto.Name).Value = Format(PrecioNeto, "0.00")
    End Sub
    ''' <summary>
    ''' La factura guardada con el diseño de factura de la empresa (Informes\[Empresa\]Factura.rpt,
    ''' el que edita el diseñador de informes), en frmImprimir.
    ''' </summary>
    Private Sub Imprimir()
        ' The invoice number is the series text followed by the number label. For example, series
        ' "A" and number "125" give "A125", the key used in every query below.
        Dim NumFactura As String = cbSerie.Text & lbNFactura.Text
        ' The company header, invoice data and VAT summary are loaded first, then the lines and
        ' due dates are added to the same data set.
        Dim Imp As DatosImp2 = DatosImpresionFactura(NumFactura)
        ' Columns are aliased to the report table's field names, and lines keep their NConcepto
        ' order.
        CargarTablaInforme(Imp.DetalleFactura, ConsultaSQLParametros("SELECT NConcepto AS Indice, Cantidad, Concepto, Precio, Dto AS Descuento, Importe AS Total, Referencia, TipoIva AS IVA " & _
            "FROM DetalleFactura WHERE NFactura=@p0 ORDER BY NConcepto", NumFactura))
        CargarTablaInforme(Imp.Vencimientos, ConsultaSQLParametros("SELECT Numero, Fecha, Total, Clase FROM VencimientosFacturas WHERE NFactura=@p0 ORDER BY Numero", NumFactura))
        MostrarFactura(Imp, NumFactura)
    End Sub

    ''' <summary>
    ''' La factura sin sus líneas: cabecera, resumen de IVA y los albaranes que factura, en el
    ''' informe lstResumenFactOrdenes.
    ''' </summary>
    Private Sub ImprimirResumen()
        ' Uses the same invoice key and shared data as Imprimir, but adds the invoiced delivery
        ' notes instead of lines and due dates.
        Dim NumFactura As String = cbSerie.Text & lbNFactura.Text
        Dim Imp As DatosImp2 = DatosImpresionFactura(NumFactura)
        CargarTablaInforme(Imp.Albaran, ConsultaSQLParametros("SELECT NAlbaran, Fecha, NCliente AS Cliente, Cliente AS NomCli, Total, BaseImponible, ImporteIVA FROM Albaranes WHERE NFactura=@p0 ORDER BY NAlbaran", NumFactura))
        ' Shows a compiled report class rather than loading the company's Factura.rpt file.
        Dim Informe As New lstResumenFactOrdenes
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Factura " & NumFactura, False)
    End Sub

    ''' <summary>
    ''' En una simulación la factura no se guarda: se imprime lo que hay en pantalla.
    ''' </summary>
    Private Sub ImprimirPantalla()
        ' Nothing is read from the database except the company header. Every value comes from the
        ' form's controls.
        Dim Imp As New DatosImp2
        Dim Cabecera As Object() = CabeceraEmpresaInforme()
        Imp.CabeceraEmpresa.AddCabeceraEmpresaRow(Cabecera(0), Cabecera(1), Cabecera(2))
        Dim Factura As DatosImp2.FacturaRow = Imp.Factura.NewFacturaRow()
        Factura.Codigo = cbSerie.Text & lbNFactura.Text
        Factura.Cliente = txtNCliente.Text
        Factura.NomCli = lblNombre.Text
        Factura.Fecha = dpFecha.Value.Date
        ' Dots are stripped before parsing, so a shown "1.234,56" becomes "1234,56" before
        ' TextoNumerico reads it.
        Factura.BaseImponible = TextoNumerico(Replace(lbBase.Text, ".", ""), "0")
        Factura.Cuotaiva = TextoNumerico(Replace(lbImporteIVA.Text, ".", ""), "0")
        Factura.Total = TextoNumerico(Replace(lbTotal.Text, ".", ""), "0")
        Factura.DPago = cbFormaPago.Text
        ' Observations are printed only when the observations box is checked, matching how the
        ' saved invoice query treats ImprimirObservaciones.
        Factura.Observaciones = IIf(chObservaciones.Checked, txtObservaciones.Text, "")
        Imp.Factura.AddFacturaRow(Factura)
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            ' The grid's empty new row is skipped, and each real row's grid index becomes its line
            ' index.
            If Fila.IsNewRow Then Continue For
            Imp.DetalleFactura.AddDetalleFacturaRow(Fila.Index, ExtraeCampo(Fila.Cells(cCantidad.Name).Value, ""), ExtraeCampo(Fila.Cells(cConcepto.Name).Value, ""), _
                ExtraeCampo(Fila.Cells(cPrecio.Name).Value, ""), TextoNumerico(Fila.Cells(cDto.Name).Value, "0"), ExtraeCampo(Fila.Cells(cImporte.Name).Value, ""), _
                ExtraeCampo(Fila.Cells(cReferencia.Name).Value, ""), "", "", "", ExtraeCampo(Fila.Cells(cTipoIva.Name).Value, ""), "")
        Next
        For Each Iva As ListViewItem In lstIva.Items
            ' The VAT list's sub-items 1 to 5 fill the summary row's five columns in order.
            Imp.ResumenIVA.AddResumenIVARow(TextoNumerico(Iva.SubItems(1).Text, "0"), Iva.SubItems(2).Text, TextoNumerico(Iva.SubItems(3).Text, "0"), TextoNumerico(Iva.SubItems(4).Text, "0"), TextoNumerico(Iva.SubItems(5).Text, "0"))
        Next
        MostrarFactura(Imp, cbSerie.Text & lbNFactura.Text)
    End Sub

    ''' <summary>
    ''' Cabecera de la empresa, datos de la factura guardada con su cliente y forma de pago, y el
    ''' resumen de IVA.
    ''' </summary>
    Private Function DatosImpresionFactura(ByVal NumFactura As String) As DatosImp2
        Dim Imp As New DatosImp2
        Dim Cabecera As Object() = CabeceraEmpresaInforme()
        Imp.CabeceraEmpresa.AddCabeceraEmpresaRow(Cabecera(0), Cabecera(1), Cabecera(2))
        ' The inner join with Clientes means an invoice without a matching customer gives no
        ' Factura row. The outer joins leave payment-form and bank fields null when those records
        ' are missing. Observations come through only when ImprimirObservaciones is 1.
        CargarTablaInforme(Imp.Factura, ConsultaSQLParametros("SELECT Facturas.NFactura AS Codigo, Facturas.NCliente AS Cliente, Clientes.Nombre AS NomCli, Clientes.NIF AS CIF, Clientes.Direccion, " & _
            "Clientes.CPostal AS CP, Clientes.Poblacion, Clientes.Provincia, Clientes.Pais, Clientes.Telefono, Clientes.Fax, Facturas.Fecha, Facturas.BaseImponible, Facturas.ImporteIVA AS Cuotaiva, " & _
            "Facturas.Total, Facturas.FPago AS Fpago, Facturas.CPago, FormasPago.Descripcion AS DPago, CuentasBancarias.Entidad, CuentasBancarias.Oficina, CuentasBancarias.DC, CuentasBancarias.Cuenta, " & _
            "CASE WHEN Facturas.ImprimirObservaciones=1 THEN Facturas.Observaciones ELSE '' END AS Observaciones, Facturas.ImporteRetencion AS CuotaRetencion " & _
            "FROM Facturas INNER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente LEFT OUTER JOIN FormasPago ON Facturas.CPago=FormasPago.CPago " & _
            "LEFT OUTER JOIN CuentasBancarias ON Facturas.NCliente=CuentasBancarias.NCliente AND Facturas.NCuenta=CuentasBancarias.NCuenta WHERE Facturas.NFactura=@p0", NumFactura))
        ' Reads the invoice's stored VAT breakdown, not values recomputed from its lines.
        CargarTablaInforme(Imp.ResumenIVA, ConsultaSQLParametros("SELECT BaseImponible AS BaseImp, TipoIva AS Iva, CuotaIva, CuotaRecargo AS CuotaRec, Total FROM IvaFactura WHERE NFactura=@p0", NumFactura))
        Return Imp
    End Function

    Private Sub MostrarFactura(ByVal Imp As DatosImp2, ByVal NumFactura As String)
        Dim Informe As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            ' For company "00" the file is Informes\Factura.rpt. For any other company, such as
            ' "03", it is Informes\03\Factura.rpt. Crystal Reports opens a temporary copy of that
            ' file.
            Informe.Load(Application.StartupPath & "\Informes\" & IIf(Empresa = "00", "", Empresa & "\") & "Factura.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)
        Catch ex As Exception
            ' If the design cannot be loaded, the user is told why and nothing is shown.
            MsgBox("No se encuentra el diseño de la factura:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        ' The data set's table names must match the tables the report design expects for its
        ' fields to fill.
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Factura " & NumFactura, False)
    End Sub

    ''' <summary>
    ''' This handler serves the summary print button despite its name.
    ''' </summary>
    Private Sub btnImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirResumen.Click
        Call ImprimirResumen()
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo(sender, e)
    End Sub
    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar(sender, e)
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar(sender, e)
    End Sub
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' A simulated invoice is not saved, so it is printed from the screen. Otherwise the saved
        ' invoice is read back by its number.
        If Not simulacion Then
            Call Imprimir()
        Else
            Call ImprimirPantalla()
        End If
    End Sub
    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub
    Private Sub cbTipoIVA_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        ' Only when per-line VAT for sales is off, the header VAT type is copied into every row.
        ' Each row is recalculated, and the form totals are recalculated once after the loop.
        If Not ivaxlineaVentas Then
            Dim row As DataGridViewRow
            ' Set for the loop's duration so that CellEndEdit returns early and does not
            ' recalculate rows or totals again.
            modificandoIva = True
            For Each row In dgConceptos.Rows
                row.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                Call CalcularImporteFila(row.Index)
                Call CalcularImporteNetoFila(row.Index)
            Next
            modificandoIva = False
            Call CalcularImporte()
            Call CalcularTotal()
        End If
    End Sub

End Class
