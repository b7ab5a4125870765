' Handles clicks on the invoice lines grid and sends each click, by column, to one of three modal
' dialog flows. The button column checks the line's article against Articulos and the customer
' against Clientes, then lets the user save the article, take a price from recent purchases, or
' store a customer special price in DescuentosClientes. The serial-number column rewrites this
' article's rows in the form-wide numerosSerie table, and the taxes column keeps each line's taxes
' as a DataTable in that cell's Tag. TextoSQL and NumeroSQL prepare the values placed into the SQL
' strings built here. Whenever a price changes, the row amounts are recalculated, and the invoice
' total is recalculated on the recent-purchases path.
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ' Tipos de documento de dlgNumerosSerie y dlgTasasFactura.
    Private Enum TiposDocumentos
        Factura_Venta = 3
    End Enum

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Turns a comma decimal into invariant text with a dot, e.g. "12,50" becomes "12.50". Float
    ''' style allows no group separators, so "1.234,5" becomes "1.234.5" and Decimal.Parse throws
    ''' FormatException.
    ''' </summary>
    Private Function NumeroSQL(ByVal valor As Object) As String
        Return Decimal.Parse(Convert.ToString(valor).Replace(",", "."), System.Globalization.NumberStyles.Float, _
                             System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Dispatches on the clicked column: the button column (cBoton), the serial numbers column
    ''' (cNumsSerie) or the taxes column (cTasas). Clicks on other columns do nothing.
    ''' </summary>
    Private Sub dgConceptos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        Dim ds As DataSet

        ' Header clicks arrive with RowIndex -1, which would make every row lookup below fail.
        If e.RowIndex < 0 Then Exit Sub

        ' The branch splits on whether the line's NArticulo exists in Articulos. A known article
        ' gets the options dialog, and an unknown one goes straight to saving a new article.
        If e.ColumnIndex = dgConceptos.Columns(cBoton.Name).Index Then
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & TextoSQL(dgConceptos.Item(cNArticulo.Index, e.RowIndex).Value) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The article number is kept here because the next query reuses ds and replaces
                ' its table.
                Dim articuloExistente As String = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "")
                ConsultaSQL("Select * from Clientes Where NCliente='" & TextoSQL(txtNCliente.Text) & "'", ds)
                ' Every path past this point writes data tied to the customer, so an unknown
                ' NCliente stops the flow with a message.
                If ds.Tables(0).Rows.Count <= 0 Then
                    MsgBox("Debe introducir un cliente valido para poder guardar el artículo.")
                Else
                    Dim dlgOpcionesArticulo As New dlgOpcionesArticulo
                    dlgOpcionesArticulo.Owner = Me
                    dlgOpcionesArticulo.ShowDialog()
                    If dlgOpcionesArticulo.ok Then
                        ' Runs only when the options dialog returned ok. Option 2 has no action.
                        Select Case dlgOpcionesArticulo.opcion
                            Case 0 'Agregar nuevo artículo
                                Dim dlgAgregarArticulo2 As New dlgAgregarArticulo2
                                dlgAgregarArticulo2.Owner = Me
                                ' Existe is set because the article was found in Articulos, unlike
                                ' the new-article path further down.
                                dlgAgregarArticulo2.Existe = True
                                dlgAgregarArticulo2.NCliente = txtNCliente.Text
                                dlgAgregarArticulo2.Cliente = lblNombre.Text
                                dlgAgregarArticulo2.NArticulo = dgConceptos.Item(cNArticulo.Index, e.RowIndex).Value
                                ' CStr of an empty cell gives "", so a line without a price sends
                                ' 0 to the dialog.
                                If CStr(dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value) <> "" Then
                                    dlgAgregarArticulo2.Precio = dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value
                                Else
                                    dlgAgregarArticulo2.Precio = 0
                                End If
                                dlgAgregarArticulo2.ShowDialog()
                                If dlgAgregarArticulo2.guardado Then
                                    If MsgBox("¿Desea actualizar los artículos de la tabla con los datos guardados?", vbYesNo) = vbYes Then
                                        dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value = dlgAgregarArticulo2.Referencia
                                        dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value = dlgAgregarArticulo2.NArticulo
                                        dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value = dlgAgregarArticulo2.Concepto
                                        ' The saved price is shown with two decimals, e.g. 12.5
                                        ' becomes "12.50".
                                        dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = Format(dlgAgregarArticulo2.Precio, "0.00")
                                        ' When subcuentaSerie is set, the subaccount comes from
                                        ' the column's Tag. Otherwise it comes from the dialog's
                                        ' combo, and when its first entry (index 0) is selected
                                        ' the column's first item is used instead.
                                        If Not subcuentaSerie Then
                                            If dlgAgregarArticulo2.cbSubcuentaVentas.SelectedIndex <> 0 Then
                                                dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = dlgAgregarArticulo2.cbSubcuentaVentas.Text()
                                            Else
                                                dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                                            End If
                                        Else
                                            dgConceptos.Rows(e.RowIndex).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                                        End If
                                        ' The row amount depends on the price just written, so it
                                        ' is recalculated only after all cells are updated.
                                        CalcularImporteFila(e.RowIndex)
                                    End If
                                End If
                            Case 1 'Ver últimas compras
                                Dim dlgUltimasCompras As New dlgUltimasCompras
                                dlgUltimasCompras.Owner = Me
                                ' Uses the number captured before ds was overwritten by the
                                ' customer query.
                                dlgUltimasCompras.NArticulo = articuloExistente
                                dlgUltimasCompras.ShowDialog()
                                If dlgUltimasCompras.ok Then
                                    ' The chosen purchase price goes into the net price with four
                                    ' decimals. The row net amount is then recalculated before the
                                    ' total, because the total reads the row amounts.
                                    dgConceptos.Item(cPrecioNeto.Index, e.RowIndex).Value = Format(dlgUltimasCompras.precio, "0.0000")
                                    CalcularImporteNetoFila(e.RowIndex)
                                    CalcularTotal()
                                End If
                            Case 2
                            Case 3 'Precio especial personalizado.
                                ' The price is converted before the delete, so an unparseable
                                ' price throws before the customer's previous special price is
                                ' removed.
                                Dim precioEspecial As String = NumeroSQL(dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value)
                                'Limpiar Descuento Especial Anterior
                                EjecutaSQL("Delete DescuentosClientes Where NCliente='" & TextoSQL(txtNCliente.Text) & "' and " & _
                                           "Codigo='" & TextoSQL(dgConceptos.Item(cNArticulo.Index, e.RowIndex).Value) & "'")

                                ' Inserts a single row per customer and article, because the
                                ' delete above removed any earlier one. Tipo is '0', PVP is '1',
                                ' Descuento and Aumento are null, and Neto carries the grid price.
                                EjecutaSQL("INSERT INTO DescuentosClientes(NCliente,Tipo,Codigo,PVP,Descuento,Aumento,Neto) VALUES ('" & _
                                           TextoSQL(txtNCliente.Text) & "'," & _
                                           "'0'," & _
                                           "'" & TextoSQL(dgConceptos.Item(cNArticulo.Index, e.RowIndex).Value) & "'," & _
                                           "'1'," & _
                                           "null," & _
                                           "null," & _
                                           "" & precioEspecial & ")")

                                MsgBox("Precio especial insertado correctamente.", MsgBoxStyle.Information)
                        End Select
                    End If
                End If
                ' Ends the handler for a known article whatever option was taken.
                Exit Sub
            Else
                ' Article not in Articulos: the dialog is prefilled from the line's reference and
                ' concept. The article number is read back from the dialog after saving.
                ConsultaSQL("Select * from Clientes Where NCliente='" & TextoSQL(txtNCliente.Text) & "'", ds)
                If ds.Tables(0).Rows.Count <= 0 Then
                    MsgBox("Debe introducir un cliente valido para poder guardar el artículo.")
                Else
                    Dim dlgAgregarArticulo2 As New dlgAgregarArticulo2
                    dlgAgregarArticulo2.Owner = Me
                    dlgAgregarArticulo2.Referencia = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value
                    dlgAgregarArticulo2.Concepto = dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value
                    dlgAgregarArticulo2.NCliente = txtNCliente.Text
                    dlgAgregarArticulo2.Cliente = lblNombre.Text
                    If CStr(dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value) <> "" Then
                        dlgAgregarArticulo2.Precio = dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value
                    Else
                        dlgAgregarArticulo2.Precio = 0
                    End If
                    dlgAgregarArticulo2.ShowDialog()
                    If dlgAgregarArticulo2.guardado Then
                        If MsgBox("¿Desea actualizar los artículos de la tabla con los datos guardados?", vbYesNo) = vbYes Then
                            dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value = dlgAgregarArticulo2.Referencia
                            dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value = dlgAgregarArticulo2.NArticulo
                            dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value = dlgAgregarArticulo2.Concepto
                            dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = Format(dlgAgregarArticulo2.Precio, "0.00")
                            ' Unlike the known-article path, the subaccount cell is left as it
                            ' was.
                            CalcularImporteFila(e.RowIndex)
                        End If
                    End If
                    Exit Sub
                End If
            End If
        ElseIf e.ColumnIndex = dgConceptos.Columns(cNumsSerie.Name).Index Then
            ' Serial numbers are edited only for articles found in Articulos. Otherwise the dialog
            ' is created but never shown.
            Dim dlgNumerosSerie As New dlgNumerosSerie
            dlgNumerosSerie.Owner = Me

            ConsultaSQL("Select NArticulo,Referencia,Nombre from Articulos Where NArticulo='" & _
                        TextoSQL(CStr(dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value)) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then

                ' Filters the shared numerosSerie table to this article, sorted by NumSerie.
                ' ToTable gives the dialog its own copy, so a cancelled dialog leaves the shared
                ' table untouched.
                Dim ndview As New DataView(numerosSerie, "NArticulo='" & _
                                           ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "") & "'", "NumSerie ASC ", DataViewRowState.CurrentRows)

                dlgNumerosSerie.numerosSerie = ndview.ToTable

                dlgNumerosSerie.tipoDocumento = TiposDocumentos.Factura_Venta
                ' The code joins the series and the invoice number, e.g. "A" and "125" give
                ' "A125".
                dlgNumerosSerie.codigo = cbSerie.Text & lbNFactura.Text
                dlgNumerosSerie.NArticulo = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "")
                dlgNumerosSerie.Referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "")
                dlgNumerosSerie.Nombre = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "")

                dlgNumerosSerie.ShowDialog()

                If dlgNumerosSerie.ok Then
                    ' On ok, this article's rows in numerosSerie are replaced wholesale by the
                    ' dialog's grid.
                    Dim dv As New DataView(numerosSerie, "NArticulo='" & _
                                       ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "") & "'", "", DataViewRowState.CurrentRows)

                    ' Each removal drops the row from the live view, so dv(0) is always the next
                    ' remaining row. The loop ends when the view is empty.
                    While (dv.ToTable.Rows.Count > 0)
                        numerosSerie.RemoveNumSerieRow(dv(0).Row)
                    End While

                    ' The grid's new-row placeholder holds no serial and is skipped.
                    For Each row As DataGridViewRow In dlgNumerosSerie.dgConceptos.Rows
                        If Not row.IsNewRow Then

                            numerosSerie.AddNumSerieRow(ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), ""), CStr(row.Cells(dlgNumerosSerie.cNumSerie.Name).Value), _
                                                            CStr(row.Cells(dlgNumerosSerie.cNAlbaranE.Name).Value), CStr(row.Cells(dlgNumerosSerie.cNAlbaranS.Name).Value), _
                                                            CStr(row.Cells(dlgNumerosSerie.cTicket.Name).Value), _
                                                            CStr(row.Cells(dlgNumerosSerie.cNFacturaE.Name).Value), CStr(row.Cells(dlgNumerosSerie.cNFacturaS.Name).Value), _
                                                            ExtraeCampo(row.Cells(dlgNumerosSerie.cGarantia.Name).Value, 0), CStr(row.Cells(dlgNumerosSerie.cComentario.Name).Value))
                            If chIncluirNumsSerie.Checked Then
                                If Not CStr(dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value).Contains(CStr(row.Cells(dlgNumerosSerie.cNumSerie.Name).Value)) Then
                                    dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value = CStr(dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value) & " /*" & CStr(row.Cells(dlgNumerosSerie.cNumSerie.Name).Value) & "*/ "
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        ElseIf e.ColumnIndex = dgConceptos.Columns(cTasas.Name).Index Then
            ' Taxes are edited from the grid's own values, with no Articulos lookup.
            Dim dlgTasasFactura As New dlgTasasFactura
            dlgTasasFactura.Owner = Me

            ' The cell's Tag holds the taxes table saved by an earlier click. Without it the
            ' dialog starts from its own state.
            If dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag IsNot Nothing Then
                Dim tsDT As DataTable = dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag
                dlgTasasFactura.tasas = tsDT
            End If

            dlgTasasFactura.tipoDocumento = TiposDocumentos.Factura_Venta
            dlgTasasFactura.codigo = cbSerie.Text & lbNFactura.Text
            dlgTasasFactura.NArticulo = CStr(dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value)
            dlgTasasFactura.Referencia = CStr(dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value)
            dlgTasasFactura.Nombre = CStr(dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value)

            dlgTasasFactura.ShowDialog()

            If dlgTasasFactura.ok Then
                ' A fresh table is built on each ok, keeping only taxes whose price is not zero.
                ' The article number comes from the invoice line and the tax code from the dialog
                ' row's Tag.
                Dim tDT As New dsTasas.TasasDataTable
                For Each row As DataGridViewRow In dlgTasasFactura.dgConceptos.Rows
                    If CDbl(row.Cells(dlgTasasFactura.cPrecio.Name).Value) <> 0 Then
                        tDT.AddTasasRow(CStr(dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value), CShort(row.Cells(dlgTasasFactura.cNombre.Name).Tag), _
                                        CStr(row.Cells(dlgTasasFactura.cNombre.Name).Value), _
                                        CStr(row.Cells(dlgTasasFactura.cPrecio.Name).Value))
                    End If
                Next
                ' Replaces the stored table, so the next click on this cell reloads exactly what
                ' was confirmed.
                dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag = tDT
            End If
        End If
    End Sub
End Class
