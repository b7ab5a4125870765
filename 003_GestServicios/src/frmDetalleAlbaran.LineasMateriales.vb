' Manages the materials lines of this form and the totals built from them. Articles picked in the
' article search dialog are looked up in Articulos and written into dgMateriales with price,
' customer discount and colour marks. Their serial numbers are mirrored into the form's
' numerosSerie table, and deleting a line clears that article's serials from it. Per-line amounts
' are recalculated after each added article and the materials totals once per batch, while the VAT
' and grand total follow every change of the base label's text. Pressing Enter in the customer box
' loads the customer and, on an existing document, reprices the lines.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos1.Click

        ' The scanner timer is halted so it cannot act on the grid while the dialog is open and
        ' rows are being filled; it is restarted after the last step, whether or not the dialog
        ' was confirmed.
        tmrEscaner.Enabled = False : tmrEscaner.Stop()

        Dim f As New dlgBuscarArticulo
        Dim data As New DataSet
        Dim Fila As Integer

        'guardamos los datos para evitar errores al eliminar
        dgMateriales.EndEdit()

        f.Owner = Me
        f.SeleccionMultiple = True
        f.ManoObra = False
        f.ShowDialog()

        If f.Ok Then
            ' Editar stays False for the whole batch and is set back to True only after every
            ' article and total has been processed.
            Editar = False

            If Not IsNothing(f.Articulos) Then
                For i As Integer = 0 To f.Articulos.Length - 1
                    'Selecciona las características del articulo
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(f.Articulos(i), "'", "''") & "'", data)

                    ' Articles whose number no longer matches a row in Articulos get no grid line.
                    If data.Tables(0).Rows.Count > 0 Then

                        Fila = dgMateriales.Rows.Add

                        ' When exactly one row is selected, the blank row just added is moved to
                        ' the selected position. With five rows (0 to 4) and row 2 selected, Add
                        ' gives Fila 5, InsertCopy puts its copy at 2 and shifts the old rows to 3
                        ' to 6, RemoveAt(6) drops the original blank, and the selected row is now
                        ' 3, so Fila becomes 3 - 1 = 2, the new line.
                        If dgMateriales.SelectedRows.Count() = 1 Then
                            'insertar fila copia
                            dgMateriales.Rows.InsertCopy(Fila, dgMateriales.SelectedRows(0).Index)

                            'borrar fila copiada
                            dgMateriales.Rows.RemoveAt(Fila + 1)

                            Fila = dgMateriales.SelectedRows(0).Index - 1
                        End If

                        ' The Tag stores "1" or "0" for whether the article forces serial numbers.
                        dgMateriales.Rows(Fila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(data.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                        dgMateriales.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(data.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgMateriales.Rows(Fila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(data.Tables(0).Rows(0).Item("Referencia"), "")
                        dgMateriales.Rows(Fila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(data.Tables(0).Rows(0).Item("Nombre"), "")
                        ' Quantity is defaulted to 1 only when the cell is empty, so a value
                        ' already in the row is kept.
                        If CStr(dgMateriales(cCantidadMaterial.Name, Fila).Value) = "" Then dgMateriales(cCantidadMaterial.Name, Fila).Value = 1
                        dgMateriales.Rows(Fila).Cells(cAbonoMaterial.Name).Value = ""
                        ' Sale price comes from ExtraerPrecioMaterial, fed with the reference, the
                        ' article's list price, its cost without VAT and the current customer
                        ' number, and is formatted to four decimals.
                        dgMateriales.Rows(Fila).Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(data.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(f.Articulos(i)), ExtraeCampo(data.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        ' The discount is chosen per customer by ExtraerDtoMaterial and may come
                        ' back as Nothing when no rule matches.
                        dgMateriales.Rows(Fila).Cells(cDtoMaterial.Name).Value = ExtraerDtoMaterial(ExtraeCampo(data.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = "0,00"
                        ' The net columns start from the article's cost without VAT rather than
                        ' the sale price.
                        dgMateriales.Rows(Fila).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(data.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        dgMateriales.Rows(Fila).Cells(cDtoNetoMaterial.Name).Value = ""
                        dgMateriales.Rows(Fila).Cells(cImporteNetoMaterial.Name).Value = "0,00"
                        dgMateriales.Rows(Fila).Cells(cFacturarMaterial.Name).Value = "Sí"
                        dgMateriales.Rows(Fila).Cells(cFacturarMaterial.Name).Style.BackColor = Color.LightGreen

                        'poner color a los productos aextinguir
                        If ExtraeCampo(data.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            dgMateriales.Rows(Fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                            dgMateriales.Rows(Fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                        Else
                            dgMateriales.Rows(Fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                            dgMateriales.Rows(Fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                        End If

                        ' Every serial already held for this article is removed before the
                        ' dialog's selection is added, so picking the same article again replaces
                        ' its serials rather than duplicating them. The loop rebuilds the table on
                        ' each pass and always deletes the view's first row until none are left.
                        Dim vista As New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(data.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "", DataViewRowState.CurrentRows)
                        While vista.ToTable.Rows.Count > 0
                            numerosSerie.RemoveNumSerieRow(vista(0).Row)
                        End While

                        If Not IsNothing(f.dgConceptosNumSerie) Then
                            ' Only the serial rows selected in the dialog are stored, and the
                            ' grid's placeholder new row is skipped.
                            For Each y As DataGridViewRow In f.dgConceptosNumSerie.SelectedRows
                                If Not y.IsNewRow Then
                                    numerosSerie.AddNumSerieRow(ExtraeCampo(data.Tables(0).Rows(0).Item("NArticulo"), ""), y.Cells(f.BuscadorNumSerie.cNumSerie.Name).Value, y.Cells(f.BuscadorNumSerie.cNAlbaranE.Name).Value, y.Cells(f.BuscadorNumSerie.cNAlbaranS.Name).Value, y.Cells(f.BuscadorNumSerie.cTicket.Name).Value, y.Cells(f.BuscadorNumSerie.cNFacturaE.Name).Value, y.Cells(f.BuscadorNumSerie.cNFacturaS.Name).Value, ExtraeCampo(y.Cells(f.BuscadorNumSerie.cGarantia.Name).Value, 0), y.Cells(f.BuscadorNumSerie.cComentario.Name).Value)

                                    If chIncluirNumsSerie.Checked Then
                                        If Not CStr(dgMateriales.Rows(Fila).Cells(dgMateriales.Name).Value).Contains(CStr(y.Cells(f.BuscadorNumSerie.cNumSerie.Name).Value)) Then
                                            dgMateriales.Rows(Fila).Cells(dgMateriales.Name).Value = CStr(dgMateriales.Rows(Fila).Cells(dgMateriales.Name).Value) & " /*" & CStr(y.Cells(f.BuscadorNumSerie.cNumSerie.Name).Value) & "*/ "
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                    ' Net and gross amounts are recalculated line by line inside the loop, while
                    ' the grid totals are recalculated once after the whole selection.
                    CalcularImporteNeto(Fila)
                    CalcularImporte(Fila)
                Next i
                CalcularTotalMaterialesNeto()
                CalcularTotalMateriales()
            End If
            Editar = True
        End If

        tmrEscaner.Enabled = True : tmrEscaner.Start()
    End Sub

    ''' <summary>
    ''' Finds a customer's discount for the article with the given reference. The article's number,
    ''' group, subfamily and family are read first, and then the customer's DescuentosClientes rows
    ''' are scanned in Tipo order: 0 matches the article, 1 the group, 2 the subfamily and 3 the
    ''' family. The first matching row with a non-null Descuento wins, so an article-level rule
    ''' outranks a family one.
    ''' </summary>
    Public Function ExtraerDtoMaterial(ByVal Referencia As String, ByVal NCliente As String) As String
        Dim datos As DataSet

        Dim dtoFinal As String
        Dim NArticulo As String, NFamilia As String, NSubfamilia As String, NGrupo As String
        ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(Referencia, "'", "''") & "'", datos)
        ' With no article for the reference, the four codes stay Nothing and only rows whose
        ' Codigo compares equal to that can match.
        If datos.Tables(0).Rows.Count > 0 Then
            NFamilia = ExtraeCampo(datos.Tables(0).Rows(0).Item("NFamilia"), "")
            NSubfamilia = ExtraeCampo(datos.Tables(0).Rows(0).Item("NSubfamilia"), "")
            NGrupo = ExtraeCampo(datos.Tables(0).Rows(0).Item("NGrupo"), "")
            NArticulo = ExtraeCampo(datos.Tables(0).Rows(0).Item("NArticulo"), 0)
        End If


        Dim datos2 As DataSet
        ConsultaSQL("SELECT * FROM DescuentosClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY Tipo", datos2)
        If datos2.Tables(0).Rows.Count > 0 Then
            For Each r As DataRow In datos2.Tables(0).Rows
                If ExtraeCampo(r.Item("Tipo"), "") = "0" And ExtraeCampo(r.Item("Codigo"), "") = NArticulo Then
                    'descuento articulo
                    If Not IsDBNull(r.Item("Descuento")) Then
                        dtoFinal = ExtraeCampo(r.Item("Descuento"), 0)
                        Exit For
                    End If
                ElseIf ExtraeCampo(r.Item("Tipo"), "") = "1" And ExtraeCampo(r.Item("Codigo"), "") = NGrupo Then
                    'descuento grupo
                    If Not IsDBNull(r.Item("Descuento")) Then
                        dtoFinal = ExtraeCampo(r.Item("Descuento"), 0)
                        Exit For
                    End If
                ElseIf ExtraeCampo(r.Item("Tipo"), "") = "2" And ExtraeCampo(r.Item("Codigo"), "") = NSubfamilia Then
                    'descuento subfamilia
                    If Not IsDBNull(r.Item("Descuento")) Then
                        dtoFinal = ExtraeCampo(r.Item("Descuento"), 0)
                        Exit For
                    End If
                ElseIf ExtraeCampo(r.Item("Tipo"), "") = "3" And ExtraeCampo(r.Item("Codigo"), "") = NFamilia Then
                    'descuento familia
                    If Not IsDBNull(r.Item("Descuento")) Then
                        dtoFinal = ExtraeCampo(r.Item("Descuento"), 0)
                        Exit For
                    End If
                End If
            Next
        End If

        ' Without any matching rule dtoFinal was never assigned, so Nothing is returned.
        Return dtoFinal
    End Function

    ''' <summary>
    ''' Adds a blank line and, with one row selected, moves it to that row's position using the same
    ''' copy-then-remove steps as the article search.
    ''' </summary>
    Private Sub btnAñadirLinea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirLinea1.Click
        Dim Fila As Integer
        Fila = dgMateriales.Rows.Add

        If dgMateriales.SelectedRows.Count() = 1 Then
            'insertar fila copia
            dgMateriales.Rows.InsertCopy(Fila, dgMateriales.SelectedRows(0).Index)
            'borrar fila copiada
            dgMateriales.Rows.RemoveAt(Fila + 1)
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click

        If dgMateriales.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Removes selected rows one at a time, always taking the first remaining selection. The
        ' placeholder new row cannot be removed, so it is deselected instead, which lets the loop
        ' end.
        While dgMateriales.SelectedRows.Count > 0
            If Not dgMateriales.SelectedRows(0).IsNewRow Then
                ' Before a line goes, every serial stored for its article number is deleted from
                ' numerosSerie.
                Dim vista As New DataView(numerosSerie, "NArticulo='" & dgMateriales.SelectedRows(0).Cells(cNArticulo.Name).Value & "'", "", DataViewRowState.CurrentRows)
                While vista.ToTable.Rows.Count > 0
                    numerosSerie.RemoveNumSerieRow(vista(0).Row)
                End While

                dgMateriales.Rows.Remove(dgMateriales.SelectedRows(0))
            Else
                dgMateriales.SelectedRows(0).Selected = False
            End If
        End While

        Editar = False

        CalcularTotalMaterialesNeto()
        CalcularTotalMateriales()
    End Sub

    ''' <summary>
    ''' Appends the articles chosen in the labour-mode search to the first table of DatosAlbaran2.
    ''' The article name goes into Operario, the price is formatted to four decimals and the amount
    ''' starts at 0, and AcceptChanges then marks the new rows as unchanged.
    ''' </summary>
    Private Sub btnArticulos2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As New dlgBuscarArticulo
        Dim datos As DataSet

        f.Owner = Me
        f.ManoObra = True
        f.SeleccionMultiple = True
        f.ShowDialog()

        If f.Ok Then
            For i As Integer = 0 To f.Articulos.Length - 1
                Dim dataR As DataRow = DatosAlbaran2.Tables(0).NewRow

                'Selecciona las características del articulo
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(f.Articulos(i), "'", "''") & "'", datos)

                dataR("Operario") = ExtraeCampo(datos.Tables(0).Rows(0).Item("Nombre"), "")
                dataR("Referencia") = ExtraeCampo(datos.Tables(0).Rows(0).Item("Referencia"), "")
                dataR("Precio") = Format(ExtraerPrecio(f.Articulos(i)), "0.0000")
                dataR("Importe") = 0

                DatosAlbaran2.Tables(0).Rows.Add(dataR)
            Next i

            DatosAlbaran2.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Series 2 and 3 show the manual number label and box, and any other series hides them.
    ''' </summary>
    Private Sub CambioSerie()

        If cbSerie.Text = "2" Or cbSerie.Text = "3" Then
            Label22.Visible = True
            txtNManual.Visible = True
        Else
            Label22.Visible = False
            txtNManual.Visible = False
        End If

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As New dlgDatosEmpresa
        f.Owner = Me
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' VAT is the base times the Valor of the TiposIVA row named in cbTipoIVA, divided by 100. A
    ''' base of 100,00 with Valor 21 gives 21,00 VAT and a total of 121,00, and an unknown type
    ''' gives 0 VAT. The total re-reads the VAT label just written, so the two lines must stay in
    ''' this order.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim Datos As DataSet
        Dim ValorIVA, valorREC As Double

        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            ValorIVA = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Valor"), 0)
            valorREC = ExtraeCampo(Datos.Tables(0).Rows(0).Item("ValorRecargo"), 0)
        Else
            ValorIVA = 0 : valorREC = 0
        End If

        lbImporteIVA.Text = Format(CDbl(TextoNumerico(lbBaseImponible.Text, "0")) * ValorIVA / 100, "#,##0.00")
        lbTotal.Text = Format(CDbl(TextoNumerico(lbBaseImponible.Text, "0")) + CDbl(TextoNumerico(lbImporteIVA.Text, "0")), "#,##0.00")

    End Sub

    ''' <summary>
    ''' Any change to the base label's text recomputes the VAT and the total.
    ''' </summary>
    Private Sub lbBaseImponible_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbBaseImponible.TextChanged
        CalcularTotal()
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcularTotal()
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        ' Only Enter acts. An empty box opens the customer search, and a filled one reloads that
        ' customer.
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim f As New dlgBuscador
                f.Owner = Me
                f.TipoBuscador = TipoBuscador.Clientes

                f.ShowDialog()
                If f.Codigo <> "" Then
                    ' The box is empty at this point, so any returned code differs from it and the
                    ' branch taken depends only on NuevoAlbaran. An existing document gets its
                    ' prices recalculated, and a new one just loads the customer data.
                    If Not NuevoAlbaran And txtNCliente.Text <> f.Codigo Then
                        'si estás modificando un fichero
                        txtNCliente.Text = f.Codigo
                        txtCliente.Text = f.Nombre

                        RecalcularPrecios(sender, e)
                    Else
                        'Si estás creando un nuevo documento ó no has cambiado el cliente
                        txtNCliente.Text = f.Codigo
                        txtCliente.Text = f.Nombre

                        CargarDatosCliente()
                    End If
                End If
            Else
                ' For an existing document, the customer data is loaded before the prices are
                ' recalculated, so the recalculation sees the reloaded customer.
                If Not NuevoAlbaran Then
                    CargarDatosCliente()
                    RecalcularPrecios(sender, e)
                Else
                    CargarDatosCliente()
                End If

            End If
        End If
    End Sub
End Class
