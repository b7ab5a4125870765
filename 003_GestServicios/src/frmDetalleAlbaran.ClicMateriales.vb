' Handles clicks on the materials grid of the delivery-note form. When the grid is editable, the
' billing column toggles between "Sí" and "No" and recalculates the totals. The button column
' looks the article up by NArticulo. If it exists, an options dialog lets the user edit it, take a
' recent purchase price or store a customer special price; if not, a dialog creates it from the
' row's data. The serial-numbers column edits this article's slice of the shared numerosSerie
' table. The taxes column keeps a tax table in the cell's Tag between edits.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "dgMateriales_CellClick"
    Private Sub dgMateriales_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellClick
        ' Clicks on the column header (RowIndex -1) or the row header (ColumnIndex -1) are
        ' ignored, since every branch below indexes a real row and column.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Return

        ' Only the billing toggle depends on ReadOnly; the dialog columns further down respond
        ' even when the grid is locked.
        If dgMateriales.ReadOnly = False Then
            'Si se pulsa la columna "Facturar", cambiará de Si a No y a la inversa
            If cFacturarMaterial.Name = dgMateriales.Columns.Item(e.ColumnIndex).Name Then
                ' Any value other than "Sí", such as "No", takes the Else branch and becomes "Sí",
                ' so one click always flips the flag.
                If dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Sí" Then
                    dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "No"
                    dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.LightSalmon
                    ' The recalculation follows the pricing mode selected by opNeto, which picks
                    ' either the net or the gross totals routine.
                    If opNeto.Checked Then
                        Me.CalcularTotalMaterialesNeto()
                    Else
                        Me.CalcularTotalMateriales()
                    End If
                Else
                    dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Sí"
                    dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.LightGreen
                    If opNeto.Checked Then
                        Me.CalcularTotalMaterialesNeto()
                    Else
                        Me.CalcularTotalMateriales()
                    End If
                End If
            End If
        End If

        ' One DataSet is reused for every lookup in this handler, and the result of each
        ' ConsultaSQL call is checked through Tables(0).
        Dim dsArticulos As New DataSet

        If e.ColumnIndex = dgMateriales.Columns.Item(cBoton.Name).Index Then
            ' Single quotes are doubled so the article number fits inside the SQL literal, and the
            ' trailing & "" turns an empty cell value into an empty string.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(dgMateriales.Item(cNArticulo.Index, e.RowIndex).Value & "", "'", "''") & "'", dsArticulos)
            ' A match means the article is already in the catalogue and the options dialog is
            ' offered; no match leads to the Else branch, which creates the article.
            If dsArticulos.Tables(0).Rows.Count > 0 Then
                ' A customer that exists is required before any option is offered, because the
                ' article dialogs and the special price are tied to txtNCliente.
                ConsultaSQL("Select * from Clientes Where NCliente='" & Replace(Me.txtNCliente.Text, "'", "''") & "'", dsArticulos)
                If dsArticulos.Tables(0).Rows.Count <= 0 Then
                    MsgBox("Debe introducir un cliente valido para poder guardar el artículo.")
                    Return
                End If

                Dim dlg As New dlgOpcionesArticulo
                dlg.Owner = Me
                dlg.ShowDialog()

                ' dlg.opcion chooses the action: 0 edits the existing article, 1 picks a recent
                ' purchase price and 3 stores a special price.
                If dlg.ok Then
                    Select Case dlg.opcion
                        Case 0
                            Dim dlg2 As New dlgAgregarArticulo2
                            dlg2.Owner = Me
                            dlg2.Existe = True
                            dlg2.NCliente = Me.txtNCliente.Text
                            dlg2.Cliente = Me.txtCliente.Text
                            dlg2.NArticulo = dgMateriales.Item(cNArticulo.Index, e.RowIndex).Value
                            ' An empty price cell passes 0 to the dialog instead of failing the
                            ' conversion.
                            If CStr(dgMateriales.Rows(e.RowIndex).Cells(cPrecioMaterial.Name).Value) <> "" Then
                                dlg2.Precio = dgMateriales.Rows(e.RowIndex).Cells(cPrecioMaterial.Name).Value
                            Else
                                dlg2.Precio = 0
                            End If
                            dlg2.ShowDialog()

                            ' The grid row is overwritten only when the dialog reports a save and
                            ' the user confirms. The price is written with two decimals, and
                            ' CalcularImporte then recomputes that line.
                            If dlg2.guardado Then
                                If MsgBox("¿Desea actualizar los artículos de la tabla con los datos guardados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    dgMateriales.Rows(e.RowIndex).Cells(cReferenciaMaterial.Name).Value = dlg2.Referencia
                                    dgMateriales.Rows(e.RowIndex).Cells(cNArticulo.Name).Value = dlg2.NArticulo
                                    dgMateriales.Rows(e.RowIndex).Cells(cConceptoMaterial.Name).Value = dlg2.Concepto
                                    dgMateriales.Rows(e.RowIndex).Cells(cPrecioMaterial.Name).Value = Format(dlg2.Precio, "0.00")
                                    Me.CalcularImporte(e.RowIndex)
                                End If
                            End If

                        Case 1
                            'Busca el último precio de compra
                            Dim dlg2 As New dlgUltimasCompras
                            dlg2.Owner = Me
                            dlg2.NArticulo = dgMateriales.Item(cNArticulo.Index, e.RowIndex).Value
                            dlg2.ShowDialog()

                            If dlg2.ok Then
                                ' The net price keeps four decimals, so 12.3456789 becomes
                                ' "12.3457". The line's net amount and the net total are then
                                ' recomputed whatever opNeto is set to.
                                Me.dgMateriales.Item(cPrecioNetoMaterial.Index, e.RowIndex).Value = Format(dlg2.precio, "0.0000")
                                CalcularImporteNeto(e.RowIndex)
                                CalcularTotalMaterialesNeto()
                            End If

                        Case 2
                        Case 3
                            ' The grid price is read with CDbl under the current culture and
                            ' written with the invariant culture, so the SQL gets a dot as decimal
                            ' separator; for example, "12,50" in a Spanish locale becomes 12.5.
                            Dim precioEspecial As String = CDbl(dgMateriales.Rows(e.RowIndex).Cells(cPrecioMaterial.Name).Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
                            'Elimina el precio especial
                            EjecutaSQL("Delete DescuentosClientes Where NCliente='" & Replace(Me.txtNCliente.Text, "'", "''") & "' and Codigo='" & Replace(dgMateriales.Item(cNArticulo.Index, e.RowIndex).Value & "", "'", "''") & "'")
                            ' The delete just above leaves at most one special-price row per
                            ' customer and article code. The new row stores the grid price in
                            ' Neto, with Descuento and Aumento left null.
                            EjecutaSQL("INSERT INTO DescuentosClientes(NCliente,Tipo,Codigo,PVP,Descuento,Aumento,Neto) VALUES ('" & Replace(Me.txtNCliente.Text, "'", "''") & "'," & _
                                       "'0'," & _
                                       "'" & Replace(dgMateriales.Item(cNArticulo.Index, e.RowIndex).Value & "", "'", "''") & "','1',null,null," & _
                                       precioEspecial & ")")
                            MsgBox("Precio especial insertado correctamente.", MsgBoxStyle.Information)
                    End Select
                End If
            Else
                ' An article missing from the catalogue still needs a valid customer before it can
                ' be created.
                ConsultaSQL("Select * from Clientes Where NCliente='" & Replace(Me.txtNCliente.Text, "'", "''") & "'", dsArticulos)
                If dsArticulos.Tables(0).Rows.Count <= 0 Then
                    MsgBox("Debe introducir un cliente valido para poder guardar el artículo.")
                    Return
                End If

                ' The dialog is prefilled with the row's reference, concept and price, so the new
                ' article starts from what was typed in the line; Existe is not set here.
                Dim dlg As New dlgAgregarArticulo2
                dlg.Owner = Me
                dlg.Referencia = dgMateriales.Rows(e.RowIndex).Cells(cReferenciaMaterial.Name).Value
                dlg.Concepto = dgMateriales.Rows(e.RowIndex).Cells(cConceptoMaterial.Name).Value
                dlg.NCliente = Me.txtNCliente.Text
                dlg.Cliente = Me.txtCliente.Text
                If CStr(dgMateriales.Rows(e.RowIndex).Cells(cPrecioMaterial.Name).Value) <> "" Then
                    dlg.Precio = dgMateriales.Rows(e.RowIndex).Cells(cPrecioMaterial.Name).Value
                Else
                    dlg.Precio = 0
                End If
                dlg.ShowDialog()

                If dlg.guardado Then
                    If MsgBox("¿Desea actualizar los artículos de la tabla con los datos guardados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        dgMateriales.Rows(e.RowIndex).Cells(cReferenciaMaterial.Name).Value = dlg.Referencia
                        ' The NArticulo returned by the dialog is written into the row, which
                        ' links the line to the article that was just saved.
                        dgMateriales.Rows(e.RowIndex).Cells(cNArticulo.Name).Value = dlg.NArticulo
                        dgMateriales.Rows(e.RowIndex).Cells(cConceptoMaterial.Name).Value = dlg.Concepto
                        dgMateriales.Rows(e.RowIndex).Cells(cPrecioMaterial.Name).Value = Format(dlg.Precio, "0.00")
                        Me.CalcularImporte(e.RowIndex)
                    End If
                End If
            End If
        ElseIf e.ColumnIndex = dgMateriales.Columns.Item(cNumsSerie.Name).Index Then
            Dim dlg As New dlgNumerosSerie
            dlg.Owner = Me

            ' Serial numbers are keyed by the catalogue NArticulo, so nothing happens when the
            ' row's article is not found.
            ConsultaSQL("Select NArticulo,Referencia,Nombre from Articulos Where NArticulo='" & Replace(CStr(dgMateriales.Rows(e.RowIndex).Cells(cNArticulo.Name).Value), "'", "''") & "'", dsArticulos)
            If dsArticulos.Tables(0).Rows.Count > 0 Then
                ' The view filters the shared numerosSerie table to this article, sorted by
                ' NumSerie. ToTable hands the dialog a separate copy, so the shared table stays
                ' untouched until the dialog returns ok.
                Dim dv As New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "NumSerie ASC ", DataViewRowState.CurrentRows)
                dlg.numerosSerie = dv.ToTable
                dlg.tipoDocumento = 1
                ' The document code joins the series and the delivery-note number; tipoDocumento 1
                ' is also passed to the taxes dialog below.
                dlg.codigo = cbSerie.Text & lbNAlbaran.Text
                dlg.NArticulo = ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("NArticulo"), "")
                dlg.Referencia = ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("Referencia"), "")
                dlg.Nombre = ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("Nombre"), "")
                dlg.ShowDialog()

                If dlg.ok Then
                    ' The loop removes the first row of this unsorted view on each pass; the view
                    ' shrinks as rows leave the table, so the loop stops once the article has no
                    ' serials left.
                    Dim dv1 As New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "", DataViewRowState.CurrentRows)
                    'primero vaciamos la tabla
                    While dv1.ToTable().Rows.Count > 0
                        numerosSerie.RemoveNumSerieRow(dv1.Item(0).Row)
                    End While
                    'Metemos las lineas
                    For Each r As DataGridViewRow In dlg.dgConceptos.Rows
                        ' The grid's blank placeholder row for new entries is skipped.
                        If Not r.IsNewRow Then
                            numerosSerie.AddNumSerieRow(ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("NArticulo"), ""), r.Cells(dlg.cNumSerie.Name).Value, _
                                                        r.Cells(dlg.cNAlbaranE.Name).Value, _
                                                        r.Cells(dlg.cNAlbaranS.Name).Value, _
                                                        r.Cells(dlg.cTicket.Name).Value, _
                                                        r.Cells(dlg.cNFacturaE.Name).Value, _
                                                        r.Cells(dlg.cNFacturaS.Name).Value, _
                                                        ExtraeCampo(r.Cells(dlg.cGarantia.Name).Value, 0), _
                                                        r.Cells(dlg.cComentario.Name).Value)
                            'grabamos el numero de serie en el concepto del albaran
                            If chIncluirNumsSerie.Checked Then
                                If Not CStr(dgMateriales.Rows(e.RowIndex).Cells(cConceptoMaterial.Name).Value).Contains(CStr(r.Cells(dlg.cNumSerie.Name).Value)) Then
                                    dgMateriales.Rows(e.RowIndex).Cells(cConceptoMaterial.Name).Value = CStr(dgMateriales.Rows(e.RowIndex).Cells(cConceptoMaterial.Name).Value) & " /*" & CStr(r.Cells(dlg.cNumSerie.Name).Value) & "*/ "
                                End If
                            End If
                        End If
                    Next

                End If
            End If
        ElseIf e.ColumnIndex = dgMateriales.Columns.Item(cTasas.Name).Index Then
            Dim dlg As New dlgTasasFactura
            dlg.Owner = Me
            ' The Tag holds the tax table saved by an earlier edit of this row; on the first click
            ' it is empty and the dialog opens without taxes.
            If Not dgMateriales.Rows(e.RowIndex).Cells(cTasas.Name).Tag Is Nothing Then
                Dim dtTasas As DataTable = dgMateriales.Rows(e.RowIndex).Cells(cTasas.Name).Tag
                dlg.tasas = dtTasas
                'fin cargar tasas de factura
            End If
            dlg.tipoDocumento = 1
            dlg.codigo = cbSerie.Text & lbNAlbaran.Text
            dlg.NArticulo = dgMateriales.Rows(e.RowIndex).Cells(cNArticulo.Name).Value
            dlg.Referencia = dgMateriales.Rows(e.RowIndex).Cells(cReferenciaMaterial.Name).Value
            dlg.Nombre = dgMateriales.Rows(e.RowIndex).Cells(cConceptoMaterial.Name).Value
            dlg.ShowDialog()
            ' If the dialog is cancelled, the previous Tag is kept unchanged.
            If dlg.ok Then
                Dim dtTasas As New dsTasas.TasasDataTable
                'cargamos las tasas en dtTasas
                For Each r As DataGridViewRow In dlg.dgConceptos.Rows
                    ' Rows with a zero price are left out, so only taxes with an amount are
                    ' stored.
                    If CDbl(r.Cells(dlg.cPrecio.Name).Value) <> 0 Then
                        ' Each tax row stores the line's article number, the name cell's Tag and
                        ' text, and the price.
                        dtTasas.AddTasasRow(dgMateriales.Rows(e.RowIndex).Cells(cNArticulo.Name).Value, r.Cells(dlg.cNombre.Name).Tag, r.Cells(dlg.cNombre.Name).Value, r.Cells(dlg.cPrecio.Name).Value)
                    End If
                Next
                'una vez cargadas guardamos las tasas en el datagridView
                dgMateriales.Rows(e.RowIndex).Cells(cTasas.Name).Tag = dtTasas
                'fin proceso de tasas
            End If
        End If
    End Sub

#End Region

End Class
