' Fills and edits the lines of a supplier invoice in the dgConceptos grid. Lines come from a
' multi-select article search, or from typing a reference or a name, which looks the article up in
' Articulos and copies its name, number, cost and serial-number flag into the row. The row's
' button, serial-number and tasas columns open dialogs and write their results back to the row, to
' the cell's Tag or to the form's numerosSerie table. Each path that changes amounts ends with
' CalcularImporteFila, then CalcularImporte, then CalcularTotal. An edit that ends in the grid's
' new row is parked in EdicionFilaNueva and replayed by UserAddedRow once the row is real.
Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one grid line per article picked in the search dialog. Cost, name and reference come
    ''' from the Articulos row, and totals are recomputed once after all picked articles are placed.
    ''' </summary>
    Private Sub btnBuscarArticulos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos1.Click
        Dim dlgBuscarArticulo As New dlgBuscarArticulo, ds As New DataSet, FilaNueva As Integer
        ' The scanner timer is stopped while the modal dialog is open and restarted on the way
        ' out, so it cannot act on the grid while rows are being added.
        tmrEscaner.Enabled = False : tmrEscaner.Stop()


        ' Commits any pending cell edit first, so CellEndEdit runs on that cell before new rows
        ' shift the grid.
        dgConceptos.EndEdit()
        dlgBuscarArticulo.Owner = Me
        dlgBuscarArticulo.SeleccionMultiple = True
        dlgBuscarArticulo.ManoObra = False
        dlgBuscarArticulo.ShowDialog()

        If dlgBuscarArticulo.Ok Then
            For i As Integer = 0 To dlgBuscarArticulo.Articulos.Length - 1

                ' Each picked article number is looked up again, with quotes doubled so a name
                ' containing ' still gives a valid literal.
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(CStr(dlgBuscarArticulo.Articulos(i)), "'", "''") & "'", ds)

                If ds.Tables(0).Rows.Count > 0 Then
                    'Nuevo------
                    FilaNueva = dgConceptos.Rows.Add
                    ' With one row selected, the new line must sit just above it rather than at
                    ' the end. The appended row is copied into the selected row's position, which
                    ' pushes both the selected row and the appended row down by one.
                    If dgConceptos.SelectedRows.Count = 1 Then ' Para cuando lo hace desde la linea de codigod e barras
                        Me.dgConceptos.Rows.InsertCopy(FilaNueva, Me.dgConceptos.SelectedRows(0).Index)
                        ' The appended original is now at FilaNueva + 1 because of the insert. For
                        ' example, with 5 rows, FilaNueva = 5 and selected row 2: the copy lands
                        ' at 2, the original moves to 6 and is removed.
                        Me.dgConceptos.Rows.RemoveAt(FilaNueva + 1)
                        ' The selected row has moved down one, so its index minus one is the
                        ' inserted copy. In the example that is 3 - 1 = 2.
                        FilaNueva = Me.dgConceptos.SelectedRows(0).Index - 1
                    End If
                    'NUEVO numeros de serie---------
                    dgConceptos.Rows(FilaNueva).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(ds.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")

                    dgConceptos.Rows(FilaNueva).Cells(cReferencia.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "")
                    dgConceptos.Rows(FilaNueva).Cells(cNArticulo.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "")
                    dgConceptos.Rows(FilaNueva).Cells(cConcepto.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                    'El campo cantidad se pone a 1 siempre que este vacío
                    If CStr(dgConceptos.Item(Me.cCantidad.Name, FilaNueva).Value) = "" Then
                        dgConceptos.Item(Me.cCantidad.Name, FilaNueva).Value = 1
                    End If
                    ' Cost without VAT is shown with four decimals, and a missing value becomes 0.
                    ' For example, 3.5 shows as 3.5000 in the current culture's separator.
                    dgConceptos.Rows(FilaNueva).Cells(cPrecio.Name).Value = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                    ' The discount is cleared and the amount is zeroed here; CalcularImporteFila
                    ' then recomputes the amount from the row's own values.
                    dgConceptos.Rows(FilaNueva).Cells(cDto.Name).Value = ""
                    dgConceptos.Rows(FilaNueva).Cells(cImporte.Name).Value = "0,00"
                    ' Articles flagged AExtinguir get red reference and concept text. Black is set
                    ' explicitly so a reused row does not keep red from a previous article.
                    If ExtraeCampo(ds.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        dgConceptos.Rows(FilaNueva).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                        dgConceptos.Rows(FilaNueva).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                    Else
                        dgConceptos.Rows(FilaNueva).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                        dgConceptos.Rows(FilaNueva).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                    End If


                    'Fin Nuevo---------
                End If
                ' Recomputes the line amount for FilaNueva, which still holds the last placed row
                ' when the lookup found nothing.
                CalcularImporteFila(FilaNueva)
            Next
            ' Invoice-level figures are recomputed once after the loop, not once per article. The
            ' order is importe first, then total.
            CalcularImporte()
            CalcularTotal()
        End If
        tmrEscaner.Enabled = True : tmrEscaner.Start()
    End Sub

    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        ' Header clicks (row -1) and row-header clicks (column -1) are ignored.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            If e.ColumnIndex = Me.dgConceptos.Columns(Me.cBoton.Name).Index Then
                Dim ds As DataSet
                'Primero, comprobará que el campo textodo en el cuadro de texto de nombre de cliente, exista en la bd
                ConsultaSQL("Select * from Proveedores Where NProveedor='" & Replace(txtNCliente.Text, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count <= 0 Then
                    MsgBox("Debe introducir un proveedor valido para poder guardar el artículo")
                    Exit Sub
                End If
                Dim dlgAgregarArticulo As New dlgAgregarArticulo
                dlgAgregarArticulo.Owner = Me
                'Actualizamos el artículo seleccionado
                ConsultaSQL("Select * from Articulos Where NArticulo='" & Replace(CStr(Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cNArticulo.Name).Value), "'", "''") & "'", ds)
                ' A known article opens the dialog in edit mode with just its number and the row's
                ' price. An unknown one is prefilled with the row's reference, concept and the
                ' supplier number, so it can be created.
                If ds.Tables(0).Rows.Count > 0 Then
                    dlgAgregarArticulo.Existe = True
                    dlgAgregarArticulo.NArticulo = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "")
                    ' An empty price cell is passed as 0 instead of being converted from an empty
                    ' string.
                    If CStr(Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cPrecio.Name).Value) <> "" Then
                        dlgAgregarArticulo.Precio = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cPrecio.Name).Value
                    Else
                        dlgAgregarArticulo.Precio = 0
                    End If
                Else
                    dlgAgregarArticulo.Referencia = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cReferencia.Name).Value
                    dlgAgregarArticulo.Concepto = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cConcepto.Name).Value
                    dlgAgregarArticulo.NProveedor = txtNCliente.Text

                    If CStr(Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cPrecio.Name).Value) <> "" Then
                        dlgAgregarArticulo.Precio = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cPrecio.Name).Value
                    Else
                        dlgAgregarArticulo.Precio = 0
                    End If
                End If
                dlgAgregarArticulo.ShowDialog()
                ' Rows are only overwritten when the dialog saved and the user confirms. The new
                ' price is written with two decimals, and the line and invoice totals are then
                ' recomputed.
                If dlgAgregarArticulo.guardado Then
                    If MsgBox("¿Desea actualizar los artículos de la tabla con los datos guardados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cReferencia.Name).Value = dlgAgregarArticulo.Referencia
                        Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cNArticulo.Name).Value = dlgAgregarArticulo.NArticulo
                        Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cConcepto.Name).Value = dlgAgregarArticulo.Concepto
                        Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cPrecio.Name).Value = Format(dlgAgregarArticulo.Precio, "0.00")
                        CalcularImporteFila(e.RowIndex)
                        CalcularImporte()
                        CalcularTotal()

                    End If
                End If
            ElseIf e.ColumnIndex = Me.dgConceptos.Columns(Me.cNumsSerie.Name).Index Then
                Dim dlgNumerosSerie As New dlgNumerosSerie, ds As DataSet
                dlgNumerosSerie.Owner = Me
                ' Serial numbers are edited only for rows whose article number exists in
                ' Articulos; other rows do nothing on this click.
                ConsultaSQL("Select NArticulo,Referencia,Nombre from Articulos Where NArticulo='" & Replace(CStr(dgConceptos.Rows(e.RowIndex).Cells(Me.cNArticulo.Name).Value), "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Only the current rows of numerosSerie for this article are selected, sorted
                    ' by NumSerie. ToTable hands the dialog a separate copy, so the form's table
                    ' is untouched unless the dialog returns ok.
                    Dim dt As DataView = New DataView(Me.numerosSerie, _
                                                            "NArticulo='" & ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "NumSerie ASC ", DataViewRowState.CurrentRows)
                    dlgNumerosSerie.numerosSerie = dt.ToTable
                    dlgNumerosSerie.tipoDocumento = 2
                    ' The document code is the series text followed by the invoice number. For
                    ' example, series "A" and number "15" give "A15".
                    dlgNumerosSerie.codigo = cbSerie.Text & lbNFactura.Text
                    dlgNumerosSerie.NArticulo = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "")
                    dlgNumerosSerie.Referencia = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "")
                    dlgNumerosSerie.Nombre = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                    dlgNumerosSerie.ShowDialog()
                    If dlgNumerosSerie.ok Then
                        ' Accepting replaces the article's serial numbers as a whole: every
                        ' existing row for it is removed first, then the dialog's grid rows are
                        ' added.
                        Dim tabla As New DataView(Me.numerosSerie, _
                                                            "NArticulo='" & ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "", DataViewRowState.CurrentRows)
                        ' The view tracks current rows, so after each removal tabla(0) is the next
                        ' remaining row, and the loop stops when none are left.
                        While tabla.ToTable.Rows.Count > 0
                            Me.numerosSerie.RemoveNumSerieRow(tabla(0).Row)
                        End While


                        For Each row As DataGridViewRow In dlgNumerosSerie.dgConceptos.Rows
                            ' The grid's placeholder new row carries no data and is skipped. An
                            ' empty Garantia cell becomes 0 through ExtraeCampo before the Short
                            ' conversion.
                            If Not row.IsNewRow Then
                                Me.numerosSerie.AddNumSerieRow(ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), ""), CStr(row.Cells(dlgNumerosSerie.cNumSerie.Name).Value), CStr(row.Cells(dlgNumerosSerie.cNAlbaranE.Name).Value), CStr(row.Cells(dlgNumerosSerie.cNAlbaranS.Name).Value), CStr(row.Cells(dlgNumerosSerie.cTicket.Name).Value), CStr(row.Cells(dlgNumerosSerie.cNFacturaE.Name).Value), CStr(row.Cells(dlgNumerosSerie.cNFacturaS.Name).Value), CShort(ExtraeCampo(row.Cells(dlgNumerosSerie.cGarantia.Name).Value, 0)), CStr(row.Cells(dlgNumerosSerie.cComentario.Name).Value))
                                If Me.chIncluirNumsSerie.Checked Then
                                    If Not CStr(dgConceptos.Rows(e.RowIndex).Cells(Me.cConcepto.Name).Value).Contains(CStr(row.Cells(dlgNumerosSerie.cNumSerie.Name).Value)) Then
                                        dgConceptos.Rows(e.RowIndex).Cells(Me.cConcepto.Name).Value = CStr(dgConceptos.Rows(e.RowIndex).Cells(Me.cConcepto.Name).Value) & " /*" & CStr(row.Cells(dlgNumerosSerie.cNumSerie.Name).Value) & "*/ "
                                    End If
                                End If
                            End If
                        Next
                    End If

                End If

            ElseIf e.ColumnIndex = Me.dgConceptos.Columns(Me.cTasas.Name).Index Then
                Dim dlgTasas As New dlgTasasFactura, dtTasas As DataTable, dsTasas As dsTasas.TasasDataTable
                dlgTasas.Owner = Me
                ' A row's taxes live as a DataTable in the cTasas cell's Tag. An empty Tag leaves
                ' the dialog with its own starting list.
                If dgConceptos.Rows(e.RowIndex).Cells(Me.cTasas.Name).Tag IsNot Nothing Then
                    dtTasas = dgConceptos.Rows(e.RowIndex).Cells(Me.cTasas.Name).Tag
                    dlgTasas.tasas = dtTasas
                End If
                dlgTasas.tipoDocumento = 2
                dlgTasas.codigo = Me.cbSerie.Text & lbNFactura.Text
                dlgTasas.NArticulo = dgConceptos.Rows(e.RowIndex).Cells(Me.cNArticulo.Name).Value
                dlgTasas.Referencia = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cReferencia.Name).Value
                dlgTasas.Nombre = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cConcepto.Name).Value
                dlgTasas.ShowDialog()
                If dlgTasas.ok Then
                    ' A fresh table replaces the Tag on ok. Dialog rows with a zero price are
                    ' dropped, and each kept row stores the line's article number, the name cell's
                    ' Tag, the name and the price.
                    dsTasas = New dsTasas.TasasDataTable
                    For Each row As DataGridViewRow In dlgTasas.dgConceptos.Rows
                        If CDbl(row.Cells(dlgTasas.cPrecio.Name).Value) <> 0 Then
                            dsTasas.AddTasasRow(dgConceptos.Rows(e.RowIndex).Cells(Me.cNArticulo.Name).Value, row.Cells(dlgTasas.cNombre.Name).Tag, row.Cells(dlgTasas.cNombre.Name).Value, row.Cells(dlgTasas.cPrecio.Name).Value)
                        End If
                    Next
                    dgConceptos.Rows(e.RowIndex).Cells(Me.cTasas.Name).Tag = dsTasas
                End If
            End If
        End If
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' While modificandoIva is set, edits are not processed at all, and no totals are
        ' recomputed.
        If modificandoIva Then Exit Sub
        ' Detaches both TextChanged handlers from the grid's editing text box. RemoveHandler is
        ' harmless if a handler was not attached, so both are removed whichever was in use.
        If TextodgConceptos IsNot Nothing Then
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgConceptos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNueva = e : Exit Sub
        Select Case e.ColumnIndex
            ' A typed reference is matched exactly against Articulos, and articles flagged
            ' AExtinguir are excluded by the query. An empty or Nothing value skips the lookup.
            Case Me.dgConceptos.Columns(Me.cReferencia.Name).Index
                Dim ds As New DataSet, cadena As String, precio As Double, concepto As String, stockmin, stock As Double, Referencia As String
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(CStr(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'  and isNull(AExtinguir,'False')='False' ", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                        dgConceptos.Item(Me.cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgConceptos.Item(Me.cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                        If CStr(dgConceptos.Item(Me.cCantidad.Name, e.RowIndex).Value) = "" Then
                            dgConceptos.Item(Me.cCantidad.Name, e.RowIndex).Value = 1
                        End If
                        If ExtraeCampo(ds.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        'Nuevo numeros de serie-----------
                        dgConceptos.Rows(e.RowIndex).Cells(Me.cNumsSerie.Name).Tag = IIf(ExtraeCampo(ds.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                        concepto = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                        Referencia = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "")
                        ' The tooltip's PVP comes from the article's Precio field, while the row's
                        ' price cell holds CosteSinIva. Both are shown with four decimals.
                        precio = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("Precio"), ""), "0.0000")
                        stockmin = ExtraeCampo(ds.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        stock = ExtraeCampo(ds.Tables(0).Rows(0).Item("Stock"), 0)
                        ' The tooltip lists reference, name, PVP and current and minimum stock,
                        ' and is set on both the reference and concept cells.
                        cadena = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & concepto & vbCrLf & vbCrLf & "PVP: " & Format(precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(stockmin, "#,##0.00")
                        dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).ToolTipText = cadena
                        dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).ToolTipText = cadena
                        'Fin nuevo numeros de serie------
                    Else
                        ' With no matching article, the row keeps the typed text but loses its
                        ' article number, so it becomes a free-text line.
                        dgConceptos.Item(Me.cNArticulo.Name, e.RowIndex).Value = ""
                    End If
                End If
            Case Me.dgConceptos.Columns(Me.cConcepto.Name).Index
                Dim ds As New DataSet, cadena As String, stockmin, stock, precio As Double, concepto As String, Referencia As String
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' A typed name is matched with LIKE but without added wildcards, so it behaves
                    ' as an exact match unless the user types % or _. The first matching row is
                    ' used.
                    ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & Replace(CStr(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'  and isNull(AExtinguir,'False')='False' ", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "")
                        dgConceptos.Item(Me.cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "")
                        ' The concept is rewritten with the stored name, so a pattern typed with
                        ' wildcards is replaced by the matched article's full name.
                        dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")

                        dgConceptos.Item(Me.cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                        If CStr(dgConceptos.Item(Me.cCantidad.Name, e.RowIndex).Value) = "" Then
                            dgConceptos.Item(Me.cCantidad.Name, e.RowIndex).Value = 1
                        End If
                        If ExtraeCampo(ds.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        'Nuevo numeros de serie------
                        dgConceptos.Rows(e.RowIndex).Cells(Me.cNumsSerie.Name).Tag = IIf(ExtraeCampo(ds.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                        concepto = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                        Referencia = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "")
                        precio = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("CosteSinIva"), ""), "0.0000")
                        stockmin = ExtraeCampo(ds.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        stock = ExtraeCampo(ds.Tables(0).Rows(0).Item("Stock"), 0)
                        cadena = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & concepto & vbCrLf & vbCrLf & "PVP: " & Format(precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(stockmin, "#,##0.00")

                        dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).ToolTipText = cadena
                        dgConceptos.Item(Me.cConcepto.Name, e.RowIndex).ToolTipText = cadena
                        'Fin numeros de serie-------
                    Else
                        dgConceptos.Item(Me.cNArticulo.Name, e.RowIndex).Value = ""
                    End If
                Else
                    ' Clearing the concept also clears the article number, unlinking the row from
                    ' any article.
                    dgConceptos.Item(Me.cNArticulo.Name, e.RowIndex).Value = ""
                End If
        End Select

        ' Reached for every edited column, not only reference and concept, so quantity, price or
        ' discount edits also refresh the line and invoice totals.
        CalcularImporteFila(e.RowIndex)
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNueva As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit parked by CellEndEdit now that the row is real. The field is cleared before
    ''' the replay, so each parked edit runs at most once and a later added row cannot pick up a
    ''' stale one.
    ''' </summary>
    Private Sub dgConceptos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgConceptos.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNueva
        EdicionFilaNueva = Nothing
        If Editada IsNot Nothing Then dgConceptos_CellEndEdit(sender, Editada)
    End Sub

End Class
