' Handles clicks on three action columns of the incoming delivery note's concept grid, each of
' which opens a modal dialog for the clicked row and writes its result back. The article column
' checks that the supplier exists, fills dlgAgregarArticulo from the row, and can copy the saved
' data back before recalculating the row and the materials total. The serial numbers column works
' on the form-level numerosSerie table, replacing that article's entries with the dialog's rows.
' The tasas column keeps a per-row tasas table in the cell's Tag, passes it to the dialog and
' rebuilds it on OK.
Partial Public Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    Private Sub dgConceptos_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        ' Clicks on column or row headers report an index of -1, so only real cells get past this
        ' check.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            ' Columns are matched by index, looked up through each designer column's name.
            If e.ColumnIndex = dgConceptos.Columns(cBoton.Name).Index Then
                'hay que ver si existe el proveedor para pasarle la Referencia y refFabricante y el
                'precio del proveedor y Neto Compra
                Dim ds As DataSet
                ' Single quotes are doubled so the supplier text stays inside the SQL string
                ' literal.
                ConsultaSQL("Select * from Proveedores Where NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", ds)
                ' With no matching supplier the handler stops before any dialog opens.
                If ds.Tables(0).Rows.Count <= 0 Then
                    MsgBox("Debe introducir un proveedor valido para poder guardar el artículo")
                    Exit Sub
                End If
                Dim wnd As New dlgAgregarArticulo
                wnd.Owner = Me
                'Miramos Si existe el articulo
                ConsultaSQL("Select * from Articulos Where NArticulo='" & Replace(CStr(dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value), "'", "''") & "'", ds)
                ' For an existing article only its number and price are passed. For a new one, the
                ' row's references and concept and the form's supplier are passed so the dialog
                ' can prefill them.
                If ds.Tables(0).Rows.Count > 0 Then
                    'Ya existe el articulo
                    'Recuperamos los datos en la tabla
                    wnd.Existe = True
                    wnd.NArticulo = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "")
                    ' CStr of an empty cell gives "", so an empty price cell sends 0 to the
                    ' dialog.
                    If CStr(dgConceptos.Rows(e.RowIndex).Cells(cPrecioDto.Name).Value) <> "" Then
                        wnd.Precio = dgConceptos.Rows(e.RowIndex).Cells(cPrecioDto.Name).Value
                    Else
                        wnd.Precio = 0
                    End If

                Else
                    wnd.Referencia = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value
                    wnd.RefFabricante = dgConceptos.Rows(e.RowIndex).Cells(cRefFabricante.Name).Value
                    wnd.Concepto = dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value
                    wnd.NProveedor = txtNProveedor.Text
                    If CStr(dgConceptos.Rows(e.RowIndex).Cells(cPrecioDto.Name).Value) <> "" Then
                        wnd.Precio = dgConceptos.Rows(e.RowIndex).Cells(cPrecioDto.Name).Value
                    Else
                        wnd.Precio = 0
                    End If
                End If
                wnd.ShowDialog()
                ' The grid row changes only when the dialog reports a save and the user also
                ' confirms.
                If wnd.guardado = True Then
                    If MsgBox("¿Desea actualizar los artículos de la tabla con los datos guardados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value = wnd.Referencia
                        dgConceptos.Rows(e.RowIndex).Cells(cRefFabricante.Name).Value = wnd.RefFabricante
                        dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value = wnd.NArticulo
                        dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value = wnd.Concepto
                        ' The price is stored as text with two decimals, so 12.5 becomes "12.50",
                        ' with the decimal separator set by the current culture.
                        dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = Format(wnd.Precio, "0.00")
                        ' The row amount is recalculated before the total so that the total
                        ' includes the new price.
                        CalcularImporteFila(e.RowIndex)
                        CalcularTotalMateriales()
                    End If

                End If


            ElseIf e.ColumnIndex = dgConceptos.Columns(cNumsSerie.Name).Index Then

                Dim wnd As New dlgNumerosSerie
                wnd.Owner = Me

                'Miramos Si existe el articulo
                Dim dsDetalle As DataSet
                ' Only these three columns are needed to fill the serial numbers dialog.
                ConsultaSQL("Select NArticulo,Referencia,Nombre from Articulos Where NArticulo='" & Replace(CStr(dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value), "'", "''") & "'", dsDetalle)
                ' If the row's article is not in Articulos, clicking does nothing.
                If dsDetalle.Tables(0).Rows.Count > 0 Then

                    ' ToTable hands the dialog a sorted copy, so edits made in the dialog reach
                    ' numerosSerie only through the OK branch below.
                    Dim dv As New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(dsDetalle.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "NumSerie ASC ", DataViewRowState.CurrentRows)
                    wnd.numerosSerie = dv.ToTable
                    wnd.tipoDocumento = 0
                    wnd.codigo = Me.lbNAlbaran.Text
                    wnd.NArticulo = ExtraeCampo(dsDetalle.Tables(0).Rows(0).Item("NArticulo"), "")
                    wnd.Referencia = ExtraeCampo(dsDetalle.Tables(0).Rows(0).Item("Referencia"), "")
                    wnd.Nombre = ExtraeCampo(dsDetalle.Tables(0).Rows(0).Item("Nombre"), "")
                    wnd.ShowDialog()
                    If wnd.ok = True Then
                        'Borramos los que tuviera ya para el articulo
                        Dim dv2 As New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(dsDetalle.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "", DataViewRowState.CurrentRows)
                        ' Each pass removes the view's first row; the view follows the table, so
                        ' the loop ends once the article has no serials left.
                        Do While dv2.ToTable.Rows.Count > 0
                            numerosSerie.RemoveNumSerieRow(dv2(0).Row)
                        Loop
                        'Añadimos los números de serie seleccionados
                        For Each row As DataGridViewRow In wnd.dgConceptos.Rows
                            ' The grid's empty new-row placeholder is skipped.
                            If Not row.IsNewRow Then
                                ' Each dialog row is added back under the article looked up above,
                                ' not under the text in the grid cell.
                                numerosSerie.AddNumSerieRow(ExtraeCampo(dsDetalle.Tables(0).Rows(0).Item("NArticulo"), ""), row.Cells(wnd.cNumSerie.Name).Value, row.Cells(wnd.cNAlbaranE.Name).Value, row.Cells(wnd.cNAlbaranS.Name).Value, row.Cells(wnd.cTicket.Name).Value, row.Cells(wnd.cNFacturaE.Name).Value, row.Cells(wnd.cNFacturaS.Name).Value, ExtraeCampo(row.Cells(wnd.cGarantia.Name).Value, 0), row.Cells(wnd.cComentario.Name).Value)
                                'Se usa como pk NArticulo - NumSerie y es el Integer
                                If Me.chIncluirNumsSerie.Checked = True Then
                                    'Comprobamos si contiene ya el núm de serie
                                    If CStr(Me.dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value).Contains(CStr(row.Cells(wnd.cNumSerie.Name).Value)) = False Then
                                        Me.dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value = CStr(Me.dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value) & " /*" & CStr(row.Cells(wnd.cNumSerie.Name).Value) & "*/ "
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If

            ElseIf e.ColumnIndex = dgConceptos.Columns(cTasas.Name).Index Then
                'Columna Tasas
                Dim wnd As New dlgTasasFactura
                wnd.Owner = Me

                ' The Tag holds the tasas table saved by an earlier OK. On the first click it is
                ' empty and the dialog gets no table.
                If Not dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag Is Nothing Then
                    Dim tsTasas As System.Data.DataTable
                    tsTasas = dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag
                    wnd.tasas = tsTasas
                End If
                'Pasamos el tipo de documento 2 que es alb compra
                wnd.tipoDocumento = 2
                'Pasamos el codigo del albaran
                wnd.codigo = Me.lbNAlbaran.Text
                ' These values come straight from the grid cells, with no lookup in Articulos as
                ' in the other columns.
                wnd.NArticulo = dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value
                wnd.Referencia = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value
                wnd.Nombre = dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value
                wnd.ShowDialog()
                If wnd.ok Then
                    ' A fresh table is built each time, so the new Tag replaces the old entries
                    ' instead of merging with them.
                    Dim _tasas As New dsTasas.TasasDataTable
                    For Each fila As DataGridViewRow In wnd.dgConceptos.Rows
                        ' Lines with a price of zero are dropped and are not stored.
                        If CDbl(fila.Cells(wnd.cPrecio.Name).Value) <> 0 Then
                            _tasas.AddTasasRow(dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value, fila.Cells(wnd.cNombre.Name).Tag, fila.Cells(wnd.cNombre.Name).Value, fila.Cells(wnd.cPrecio.Name).Value)
                        End If
                    Next
                    ' The Tag is replaced only on OK; cancelling leaves the earlier tasas in
                    ' place.
                    dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag = _tasas
                End If

            End If
        End If
    End Sub

End Class
