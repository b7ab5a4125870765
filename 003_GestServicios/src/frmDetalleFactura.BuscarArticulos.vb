' Handles the salesperson lookup, the maturities grid and the insertion of articles as concept
' lines on an invoice detail form. A salesperson code is set either through a search dialog or by
' pressing Enter, and both routes end in CargarDatosComercial, which fills the name and commission
' percentage. Articles picked in a multi-select dialog become concept lines priced for the current
' customer. Their chosen serial numbers replace any already held for the same article in
' numerosSerie, and line amounts and totals are then recalculated. The scanner timer is paused
' while the article dialog is open.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GarreTo

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the salesperson search. An empty code from the dialog leaves every field untouched.
    ''' After copying the code and name, it reloads the record so the commission percentage is
    ''' filled as well.
    ''' </summary>
    Private Sub btnBuscarComercial_Click(sender As Object, e As EventArgs) Handles btnBuscarComercial.Click
        Dim dlg As New dlgBuscador

        dlg.Owner = Me
        dlg.TipoBuscador = TipoBuscador.Comerciales
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtNComercial.Text = dlg.Codigo
            lbComercial.Text = dlg.Nombre
            CargarDatosComercial()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing for blank text. When no operator matches, the previous name and percentage stay
    ''' as they were. The percentage is shown with two decimals, so 5 appears as 5.00 with the
    ''' current culture's separator.
    ''' </summary>
    Private Sub CargarDatosComercial()
        Dim Existe As Boolean
        Dim dr As New DataSet
        If Trim(txtNComercial.Text) <> "" Then
            ' The leading wildcard matches any operator code that ends with the typed text; an
            ' exact code comes first. Only the first row returned is used.
            dr.Tables.Add(ConsultaSQLParametros("SELECT * FROM Operarios WHERE NOperario LIKE '%" & Replace(Trim(txtNComercial.Text), "'", "''") & "' ORDER BY CASE WHEN NOperario = @p0 THEN 0 ELSE 1 END", Trim(txtNComercial.Text)))
            Existe = dr.Tables(0).Rows.Count > 0
            If Existe Then
                txtNComercial.Text = ExtraeCampo(dr.Tables(0).Rows(0).Item("NOperario"), "")
                lbComercial.Text = ExtraeCampo(dr.Tables(0).Rows(0).Item("Nombre"), "")
                txtPorcentaje.Text = Format(ExtraeCampo(dr.Tables(0).Rows(0).Item("PorcentajeComercial"), 0), "0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter on an empty box opens the same search as the button. Enter with text resolves the
    ''' typed code directly, with no dialog.
    ''' </summary>
    Private Sub txtNComercial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNComercial.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNComercial.Text = "" Then
                Dim dlg As New dlgBuscador

                dlg.Owner = Me
                dlg.TipoBuscador = TipoBuscador.Comerciales
                dlg.ShowDialog()

                If dlg.Codigo <> "" Then
                    txtNComercial.Text = dlg.Codigo
                    lbComercial.Text = dlg.Nombre
                    CargarDatosComercial()
                End If
            Else
                CargarDatosComercial()
            End If
        End If
    End Sub

    Private Sub txtNComercial_TextChanged(sender As Object, e As EventArgs) Handles txtNComercial.TextChanged

    End Sub

    ''' <summary>
    ''' Any change of retention type changes the invoice total, so it is recomputed immediately.
    ''' </summary>
    Private Sub cbTipoRetencion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' The grid reuses its editing text box between edits, so the handler attached in
    ''' EditingControlShowing is detached here. Otherwise each new edit would add another copy, and
    ''' the formatting would run several times per keystroke.
    ''' </summary>
    Private Sub dgVencimientos2_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgVencimientos2.CellEndEdit
        If Not TextodgVencimientos Is Nothing Then RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged

        TotalVencimientos()
    End Sub

    ''' <summary>
    ''' Only edits in the cTotal column get the formatting handler. The column is taken from the
    ''' first selected cell.
    ''' </summary>
    Private Sub dgVencimientos2_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos2.EditingControlShowing
        If dgVencimientos2.SelectedCells.Count > 0 Then
            If dgVencimientos2.Columns(dgVencimientos2.SelectedCells(0).ColumnIndex).Name = cTotal.Name Then
                TextodgVencimientos = e.Control
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged
            End If
        End If
    End Sub

    Private Sub TextodgTextoVencimientos_TextChanged(sender As Object, e As EventArgs)
        ' Runs on every text change of the total editor and passes the box to FormatoTextBox with
        ' 6.
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Sets an error message on the row when its total is not numeric, blank included, and clears
    ''' it once a number is entered. e.Cancel is never set, so the user can still leave the row.
    ''' </summary>
    Private Sub dgVencimientos2_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgVencimientos2.RowValidating
        If e.RowIndex >= 0 Then
            If IsNumeric(dgVencimientos2.Rows(e.RowIndex).Cells(cTotal.Name).Value) = False Then
                dgVencimientos2.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"
            Else
                dgVencimientos2.Rows(e.RowIndex).ErrorText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the article with exactly this NArticulo and returns its Precio field. The result is
    ''' 0 when no article matches or the price is empty. Quotes are doubled to keep the SQL literal
    ''' valid.
    ''' </summary>
    Private Function ExtraerPrecio(ByVal NArticulo As String) As Decimal
        Dim dr As DataSet

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", dr)

        Dim Familia As String, Subfamilia As String, Grupo As String
        Dim precio As Decimal

        If dr.Tables(0).Rows.Count > 0 Then
            Familia = ExtraeCampo(dr.Tables(0).Rows(0).Item("NFamilia"), "")
            Subfamilia = ExtraeCampo(dr.Tables(0).Rows(0).Item("NSubfamilia"), "")
            Grupo = ExtraeCampo(dr.Tables(0).Rows(0).Item("NGrupo"), "")
            precio = ExtraeCampo(dr.Tables(0).Rows(0).Item("Precio"), 0)
        End If

        Return precio
    End Function

    ''' <summary>
    ''' The scanner timer is stopped before the dialog and restarted at the end, whether or not the
    ''' dialog was accepted.
    ''' </summary>
    Private Sub btnBuscarArticulos1_Click(sender As Object, e As EventArgs) Handles btnBuscarArticulos1.Click
        tmrEscaner.Enabled = False
        tmrEscaner.Stop()

        Dim dlg As New dlgBuscarArticulo
        Dim dr As New DataSet
        Dim fila As Integer

        ' Commits the cell being edited before rows are added and totals recalculated.
        dgConceptos.EndEdit()

        dlg.Owner = Me
        dlg.SeleccionMultiple = True
        dlg.ManoObra = False
        dlg.ShowDialog()

        If dlg.Ok Then
            For i As Integer = 0 To dlg.Articulos.Length - 1
                ' The left join adds the sales subaccount name as Subcuenta. Articles without a
                ' matching subaccount still return a row, with Subcuenta null.
                ConsultaSQL("SELECT Articulos.*,SubcuentasVentas.Nombre As Subcuenta FROM Articulos LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta WHERE NArticulo='" & Replace(dlg.Articulos(i), "'", "''") & "'", dr)

                If dr.Tables(0).Rows.Count > 0 Then
                    ' Rows.Add appends a blank line. When exactly one row is selected, that line
                    ' is copied in above it and the appended original removed. For example, with
                    ' rows 0–4 and row 2 selected: Add returns 5, the copy is inserted at 2, the
                    ' original shifts to 6 and is removed, the selection moves to 3, and fila
                    ' becomes 2.
                    fila = dgConceptos.Rows.Add

                    If dgConceptos.SelectedRows.Count = 1 Then
                        dgConceptos.Rows.InsertCopy(fila, dgConceptos.SelectedRows(0).Index)
                        dgConceptos.Rows.RemoveAt(fila + 1)
                        fila = dgConceptos.SelectedRows(0).Index - 1
                    End If

                    dgConceptos.Rows(fila).Cells(cNArticulo.Name).Value = ExtraeCampo(dr.Tables(0).Rows(0).Item("NArticulo"), "")
                    dgConceptos.Rows(fila).Cells(cReferencia.Name).Value = ExtraeCampo(dr.Tables(0).Rows(0).Item("Referencia"), "")
                    dgConceptos.Rows(fila).Cells(cTipo.Name).Value = 1
                    dgConceptos.Rows(fila).Cells(cConcepto.Name).Value = ExtraeCampo(dr.Tables(0).Rows(0).Item("Nombre"), "")

                    ' Quantity defaults to 1 only when the cell is empty.
                    If CStr(dgConceptos(cCantidad.Name, fila).Value) = "" Then dgConceptos(cCantidad.Name, fila).Value = 1

                    ' The sale price combines the reference, the list price from ExtraerPrecio,
                    ' the cost and the customer, and is kept with four decimals.
                    dgConceptos.Rows(fila).Cells(cPrecio.Name).Value = Format(Module1.ExtraerPrecioMaterial(ExtraeCampo(dr.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(dlg.Articulos(i)), ExtraeCampo(dr.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                    dgConceptos.Rows(fila).Cells(cDto.Name).Value = ExtraerDtoMaterial(ExtraeCampo(dr.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                    ' Amounts start at zero here. The per-row calculations for this row are called
                    ' after the article is filled in.
                    dgConceptos.Rows(fila).Cells(cImporte.Name).Value = "0,00"
                    dgConceptos.Rows(fila).Cells(cPrecioNeto.Name).Value = Format(ExtraeCampo(dr.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                    dgConceptos.Rows(fila).Cells(cDtoNeto.Name).Value = ""
                    ' The Tag records whether the article requires serial numbers: "1" when
                    ' ObligarNumSerie is true, otherwise "0".
                    dgConceptos.Rows(fila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(dr.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                    dgConceptos.Rows(fila).Cells(cImporteNeto.Name).Value = "0,00"

                    ' A line VAT type is set only when per-line VAT is checked and the article has
                    ' an NIVA. Otherwise the cell keeps its value.
                    If chIvaXLinea.Checked And ExtraeCampo(dr.Tables(0).Rows(0).Item("NIVA"), "") <> "" Then
                        dgConceptos.Rows(fila).Cells(cTipoIva.Name).Value = ExtraeNombreIVA(ExtraeCampo(dr.Tables(0).Rows(0).Item("NIVA"), ""))
                    End If

                    ' Articles flagged AExtinguir show their reference and concept in red. All
                    ' others are reset to black, which matters because the row may start as a
                    ' copy.
                    If ExtraeCampo(dr.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        dgConceptos.Rows(fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                        dgConceptos.Rows(fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                    Else
                        dgConceptos.Rows(fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                        dgConceptos.Rows(fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                    End If

                    ' Without subcuentaSerie, the article's own subaccount is used, falling back
                    ' to the first item of the column's list. With it, the value stored in the
                    ' column's Tag is used.
                    If subcuentaSerie = False Then
                        If ExtraeCampo(dr.Tables(0).Rows(0).Item("Subcuenta"), "") <> "" Then
                            dgConceptos.Rows(fila).Cells(cSubcuenta.Name).Value = ExtraeCampo(dr.Tables(0).Rows(0).Item("Subcuenta"), "")
                        Else
                            dgConceptos.Rows(fila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                        End If
                    Else
                        dgConceptos.Rows(fila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                    End If

                    'Buscar los números de serie del artículo dentro de la tabla numerosSerie para eliminarlos
                    Dim row As New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(dr.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "", DataViewRowState.CurrentRows)

                    Do While row.ToTable.Rows.Count > 0
                        numerosSerie.RemoveNumSerieRow(row.Item(0).Row)
                    Loop

                    'Añadir los números de serie seleccionados
                    If Not dlg.dgConceptosNumSerie Is Nothing Then
                        Dim r As DataGridViewRow

                        ' Only the rows selected in the dialog's serial grid are added, skipping
                        ' the new-row placeholder. Garantia becomes 0 when empty.
                        For Each r In dlg.dgConceptosNumSerie.SelectedRows
                            If Not r.IsNewRow Then
                                numerosSerie.AddNumSerieRow(ExtraeCampo(dr.Tables(0).Rows(0).Item("NArticulo"), ""),
                                                            r.Cells(dlg.BuscadorNumSerie.cNumSerie.Name).Value,
                                                            r.Cells(dlg.BuscadorNumSerie.cNAlbaranE.Name).Value,
                                                            r.Cells(dlg.BuscadorNumSerie.cNAlbaranS.Name).Value,
                                                            r.Cells(dlg.BuscadorNumSerie.cTicket.Name).Value,
                                                            r.Cells(dlg.BuscadorNumSerie.cNFacturaE.Name).Value,
                                                            r.Cells(dlg.BuscadorNumSerie.cNFacturaS.Name).Value,
                                                            ExtraeCampo(r.Cells(dlg.BuscadorNumSerie.cGarantia.Name).Value, 0),
                                                            r.Cells(dlg.BuscadorNumSerie.cComentario.Name).Value)

                                If chIncluirNumsSerie.Checked Then
                                    If CStr(dgConceptos.Rows(fila).Cells(cConcepto.Name).Value).Contains(CStr(r.Cells(dlg.BuscadorNumSerie.cNumSerie.Name).Value)) = False Then _
                                       dgConceptos.Rows(fila).Cells(cConcepto.Name).Value = CStr(dgConceptos.Rows(fila).Cells(cConcepto.Name).Value) & " /*" & CStr(r.Cells(dlg.BuscadorNumSerie.cNumSerie.Name).Value) & "*/ "
                                End If
                            End If
                        Next
                    End If
                End If

                ' Each line is recalculated inside the loop, and the document amounts and total
                ' once after all articles are added.
                CalcularImporteFila(fila)
                CalcularImporteNetoFila(fila)
            Next

            CalcularImporte()
            CalcularTotal()
        End If

        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    ''' <summary>
    ''' Adds a blank concept line, placed above the selected row by the same copy-and-remove step
    ''' used for articles.
    ''' </summary>
    Private Sub btnAñadirLinea1_Click(sender As Object, e As EventArgs) Handles btnAñadirLinea1.Click
        Dim fila As Integer

        fila = dgConceptos.Rows.Add

        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(fila + 1)
        End If
    End Sub

End Class
