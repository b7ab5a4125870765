' Shows the purchase order lines for the displayed article reference in TablaPedido, optionally
' limited to a date range, and keeps quantity and amount totals beside the list. Double-clicks on
' the document lists go through their view buttons, and column clicks sort those lists with the
' shared OrdenarFilas sorter. The toolbar buttons hand off to Nuevo, Modificar, Guardar, Cancelar,
' Eliminar and Buscar. btnEnviarTPV reads a destination and send type from dlgTipoEnvioTPV, then
' writes articles to the TPV database or to an XML file built from an Exportacion dataset.
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing when lbReferencia is empty, so the list and totals keep their last values until
    ''' a reference is set.
    ''' </summary>
    Private Sub CargarPedido()
        If lbReferencia.Text = "" Then Exit Sub
        Dim Filtro As String
        ' BETWEEN includes both ends, and the dates go into the SQL text as dd/MM/yyyy literals,
        ' so the database must read them in day-month order.
        If chFechaPedido.Checked Then
            Filtro = " AND Fecha BETWEEN '" & Format(dtInicioPedido.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinPedido.Value, "dd/MM/yyyy") & "'"
        Else
            Filtro = ""
        End If

        ' Detaching the sorter keeps each new item at the end of Items, which the Items.Count - 1
        ' lookups in the loop depend on. It is put back after the loop.
        TablaPedido.ListViewItemSorter = Nothing

        Dim Ds As DataSet
        ' Doubling single quotes keeps the reference inside its SQL string literal. Rows come back
        ' ordered by Fecha.
        ConsultaSQL("SELECT PedidosEntrada.Fecha,PedidosEntrada.NPedido,Proveedores.Nombre AS Proveedor, DetallePedidoEntrada.Cantidad, DetallePedidoEntrada.Descuento,DetallePedidoEntrada.Precio, DetallePedidoEntrada.Importe " & _
        "FROM PedidosEntrada INNER JOIN DetallePedidoEntrada ON PedidosEntrada.NPedido = DetallePedidoEntrada.NPedido INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor " & _
        "WHERE Referencia='" & Replace(lbReferencia.Text, "'", "''") & "'" & Filtro & " ORDER BY Fecha ", Ds)

        TablaPedido.Items.Clear()
        Dim drFila As DataRow
        Dim total As Double
        Dim importe As Double
        Dim dto, precio As Double

        ' Column order is order number, date, supplier, quantity, net unit price and line amount.
        ' Null fields show as empty text or zero through ExtraeCampo.
        For Each drFila In Ds.Tables(0).Rows
            TablaPedido.Items.Add(ExtraeCampo(drFila.Item("NPedido"), ""))
            TablaPedido.Items(TablaPedido.Items.Count - 1).SubItems.Add(ExtraeCampo(drFila.Item("Fecha"), ""))
            TablaPedido.Items(TablaPedido.Items.Count - 1).SubItems.Add(ExtraeCampo(drFila.Item("Proveedor"), ""))
            TablaPedido.Items(TablaPedido.Items.Count - 1).SubItems.Add(ExtraeCampo(drFila.Item("Cantidad"), ""))

            dto = ExtraeCampo(drFila.Item("Descuento"), 0)
            precio = ExtraeCampo(drFila.Item("Precio"), 0)
            ' Applies the percentage discount to the unit price. For example, Precio 20 with
            ' Descuento 15 gives 20 - 20 * 15 / 100 = 17, shown as 17.0000.
            precio = precio - precio * dto / 100
            TablaPedido.Items(TablaPedido.Items.Count - 1).SubItems.Add(Format(precio, "0.0000"))
            ' The line amount is shown as stored and is not recalculated from the net price above.
            TablaPedido.Items(TablaPedido.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(drFila.Item("Importe"), 0), "0.00"))
            ' Both totals start at zero, so an empty result shows 0 and 0.00.
            total = total + ExtraeCampo(drFila.Item("Cantidad"), 0)
            importe = importe + ExtraeCampo(drFila.Item("Importe"), 0)
        Next
        TablaPedido.ListViewItemSorter = OrdenarFilas

        ' The quantity total is shown without number formatting, unlike the amount total.
        lbTotalPedido.Text = total
        lbImportePedido.Text = Format(importe, "0.00")
    End Sub

    ''' <summary>
    ''' Reloads even when chFechaPedido is unchecked. In that case the filter is left out and the
    ''' result does not change.
    ''' </summary>
    Private Sub dtInicioPedido_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioPedido.ValueChanged
        CargarPedido()
    End Sub

    Private Sub dtFinPedido_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFinPedido.ValueChanged
        CargarPedido()
    End Sub

    ''' <summary>
    ''' Acts only on the first selected row. The order number is taken from that row's text.
    ''' </summary>
    Private Sub btnVerPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click
        If TablaPedido.SelectedItems.Count > 0 Then
            Dim Formu As New frmDetallePedidoEntrada
            Formu.NPedido = TablaPedido.SelectedItems(0).Text
            ' The detail form is owned by this form's parent, not by this form.
            Formu.Owner = Me.ParentForm
            Formu.Referencia = txtReferencia.Text
            Dim Ds As DataSet
            ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & Replace(TablaPedido.SelectedItems(0).Text, "'", "''") & "'", Ds)
            ' Archivado stays at the detail form's own value when the order row is missing, and
            ' becomes False when the column is null.
            If Ds.Tables(0).Rows.Count > 0 Then Formu.Archivado = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivado"), False)

            ' SubItems(0) is the item's own text, so the tab title shows the order number.
            Principal.AbrirForm(Formu, "Pedido Ent. " & TablaPedido.SelectedItems(0).SubItems(0).Text)
        End If
    End Sub

    Private Sub txtRefAsociada_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Shows the discontinue flag by colour: LightCoral when checked, Beige when unchecked.
    ''' </summary>
    Private Sub chAExtinguir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAExtinguir.CheckedChanged
        If chAExtinguir.Checked Then
            txtReferencia.BackColor = Color.LightCoral
        Else
            txtReferencia.BackColor = Color.Beige
        End If
    End Sub

    ''' <summary>
    ''' Every document list sorts with the same OrdenarFilas comparer, passing the clicked column.
    ''' </summary>
    Private Sub TablaAlbEntrada_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaAlbEntrada.ColumnClick
        OrdenarListView(e.Column, TablaAlbEntrada, OrdenarFilas)
    End Sub

    ''' <summary>
    ''' Each double-click triggers its view button, so opening by mouse and by button follow the
    ''' same path.
    ''' </summary>
    Private Sub TablaAlbEntrada_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaAlbEntrada.DoubleClick
        btnVerAlbaranEntrada.PerformClick()
    End Sub

    Private Sub TablaFraEntrada_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaFraEntrada.ColumnClick
        OrdenarListView(e.Column, TablaFraEntrada, OrdenarFilas)
    End Sub

    Private Sub TablaFraEntrada_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaFraEntrada.DoubleClick
        btnVerFraEntrada.PerformClick()
    End Sub

    Private Sub TablaAlbSalida_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaAlbSalida.ColumnClick
        OrdenarListView(e.Column, TablaAlbSalida, OrdenarFilas)
    End Sub

    Private Sub TablaAlbSalida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaAlbSalida.DoubleClick
        btnVerAlbSalida.PerformClick()
    End Sub

    Private Sub TablaFraEmitida_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaFraEmitida.ColumnClick
        OrdenarListView(e.Column, TablaFraEmitida, OrdenarFilas)
    End Sub

    Private Sub TablaFraEmitida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaFraEmitida.DoubleClick
        btnVerFraEmitida.PerformClick()
    End Sub

    Private Sub TablaPedido_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaPedido.ColumnClick
        OrdenarListView(e.Column, TablaPedido, OrdenarFilas)
    End Sub

    Private Sub TablaPedido_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaPedido.DoubleClick
        btnVerPedido.PerformClick()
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
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub TablaPedido_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaPedido.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' dlg.destino 0 sends to the TPV database, and any other value builds a file. tipoEnvio 0
    ''' sends the current article, 1 sends all articles, 2 sends a number range and 3 sends a list.
    ''' Only 2 and 3 are handled for files. Nothing happens unless dlg.ok is set.
    ''' </summary>
    Private Sub btnEnviarTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarTPV.Click
        Dim Ds As New DataSet
        Dim dlg As New dlgTipoEnvioTPV
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.ok Then
            If dlg.destino = 0 Then
                If dlg.tipoEnvio = 0 Then
                    ' The current article must exist in the local Articulos table before it can be
                    ' transferred.
                    ConsultaSQL("Select * from Articulos Where NArticulo='" & Replace(lbCodigo.Text, "'", "''") & "'", Ds)
                    If Ds.Tables(0).Rows.Count <= 0 Then
                        MsgBox("Debe seleccionar un artículo válido para poder traspasarlo.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' Ds is reused to look up any TPV article whose barcode equals the reference
                    ' text.
                    ConsultaSQLTPV("Select *,CodigosBarras.CodigoBarras AS CBarras from Articulos LEFT OUTER JOIN CodigosBarras ON CodigosBarras.CodArticulo=Articulos.CodArticulo Where CodigosBarras.CodigoBarras='" & Replace(txtReferencia.Text, "'", "''") & "'", Ds)
                    If Ds.Tables(0).Rows.Count > 0 Then
                        ' Only the first matching TPV article is reported and removed. Answering
                        ' No stops the transfer.
                        If MsgBox("La referencia " & ExtraeCampo(Ds.Tables(0).Rows(0).Item("CBarras"), "") & " ya existe en el tpv en el articulo " & ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "") & ". Si continua se eliminará el artículo,¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                        ' The TPV article row is deleted first, then its barcodes by the same
                        ' codArticulo. This prevents a duplicate barcode when the article is sent
                        ' again.
                        EjecutaSQLTPV("Delete Articulos Where codArticulo='" & Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("codArticulo"), ""), "'", "''") & "'")
                        EjecutaSQLTPV("Delete CodigosBarras Where codArticulo='" & Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("codArticulo"), ""), "'", "''") & "'")
                    End If
                    ' The article is sent under a TPV code from AsignarCodigoArticuloTPV.
                    EnviarATPV(AsignarCodigoArticuloTPV())
                ElseIf dlg.tipoEnvio = 1 Then
                    If MsgBox("Se van a exportar los articulo al tpv, se borrarán todos los existentes. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    ' dlgBarraProg does the bulk transfer. tipoEnvio 0 sends every article, and
                    ' tipoEnvio 1 sends artInicio to artFin.
                    Dim dlgP As New dlgBarraProg
                    dlgP.tipoEnvio = 0
                    dlgP.Owner = Me
                    dlgP.ShowDialog()
                ElseIf dlg.tipoEnvio = 2 Then
                    If MsgBox("Se van a exportar los articulo al tpv (del " & dlg.NArticuloIni & " al " & dlg.NArticuloFin & "), se borrarán todos los existentes. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    Dim dlgP As New dlgBarraProg
                    dlgP.tipoEnvio = 1
                    dlgP.artInicio = dlg.NArticuloIni
                    dlgP.artFin = dlg.NArticuloFin
                    dlgP.Owner = Me
                    dlgP.ShowDialog()
                End If
            Else
                If dlg.tipoEnvio = 2 Then
                    If MsgBox("Se van a generar un fichero con los articulo (del " & dlg.NArticuloIni & " al " & dlg.NArticuloFin & "), se borrarán todos los existentes. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                    ' A fresh Exportacion dataset is filled row by row and written to XML only at
                    ' the end.
                    Dim Dss As New Exportacion
                    Dss.Articulos.Rows.Clear()

                    ' The range includes both ends. Each number is padded to six digits, so 42
                    ' becomes 000042, and numbers with no article are skipped.
                    For i As Integer = dlg.NArticuloIni To dlg.NArticuloFin
                        ConsultaSQL("Select Articulos.*,Familias.Nombre As Familia from Articulos LEFT OUTER JOIN FAMILIAS on Articulos.NFamilia=Familias.NFamilia Where NArticulo='" & Format(i, "000000") & "'", Ds)
                        If Ds.Tables(0).Rows.Count > 0 Then
                            Dim Ds2 As DataSet
                            ' The VAT rate comes from the article's NIva. If that is not found,
                            ' the rate marked Predefinido is used, and failing both, 16. A null
                            ' Valor also gives 16.
                            ConsultaSQL("Select valor from TiposIva WHere NIva='" & Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NIva"), ""), "'", "''") & "'", Ds2)
                            Dim tipoIva As Double
                            If Ds2.Tables(0).Rows.Count > 0 Then
                                tipoIva = ExtraeCampo(Ds2.Tables(0).Rows(0).Item("Valor"), 16)
                            Else
                                ConsultaSQL("Select * from TiposIva Where Predefinido='True'", Ds2)
                                If Ds2.Tables(0).Rows.Count > 0 Then
                                    tipoIva = ExtraeCampo(Ds2.Tables(0).Rows(0).Item("Valor"), 16)
                                Else
                                    tipoIva = 16
                                End If
                            End If

                            Dim precio, precioconIva As Double
                            precio = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Precio"), 0)
                            ' Adds VAT to the pre-tax price. For example, Precio 10 with tipoIva
                            ' 21 gives 10 + 10 * 21 / 100 = 12.1.
                            precioconIva = precio + (precio * tipoIva / 100)

                            ' Replace converts each number to text in the current culture and
                            ' swaps a comma for a dot. A value written as 12,1 therefore becomes
                            ' 12.1 in the file.
                            Dss.Articulos.AddArticulosRow(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), ""), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), ""), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), ""), ExtraeCampo(Ds.Tables(0).Rows(0).Item("NFamilia"), ""), Replace(tipoIva, ",", "."), Replace(precioconIva, ",", "."), Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Beneficio"), 0), ",", "."), Replace(precio, ",", "."), Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("CosteSinIva"), 0), ",", "."), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Familia"), ""))
                        End If
                    Next
                    ' The file is written only if the save dialog returns OK with a file name. The
                    ' dataset is disposed in either case.
                    If save.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso save.FileName <> "" Then
                        Dss.WriteXml(save.FileName)
                    End If
                    Dss.Dispose()

                ElseIf dlg.tipoEnvio = 3 Then
                    If MsgBox("Se van a generar un fichero con los articulo (" & dlg.Articulos & "), se borrarán todos los existentes. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                    Dim Dss As New Exportacion
                    Dss.Articulos.Rows.Clear()

                    Dim Arts() As String
                    ' The list is split on commas, and each piece goes through CInt. For example,
                    ' "5, 7" gives 5 and 7, since CInt accepts the leading space.
                    Arts = dlg.Articulos.Split(","c)

                    For i As Integer = 0 To Arts.Length - 1
                        ' A piece that CInt cannot convert, or a failing query, only skips that
                        ' entry. The rest of the list is still exported.
                        Try
                            ConsultaSQL("Select Articulos.*,Familias.Nombre As Familia from Articulos LEFT OUTER JOIN FAMILIAS on Articulos.NFamilia=Familias.NFamilia Where NArticulo='" & Format(CInt(Arts(i)), "000000") & "'", Ds)
                            If Ds.Tables(0).Rows.Count > 0 Then
                                Dim Ds2 As DataSet
                                ConsultaSQL("Select valor from TiposIva WHere NIva='" & Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NIva"), ""), "'", "''") & "'", Ds2)
                                Dim tipoIva As Double
                                If Ds2.Tables(0).Rows.Count > 0 Then
                                    tipoIva = ExtraeCampo(Ds2.Tables(0).Rows(0).Item("Valor"), 16)
                                Else
                                    ConsultaSQL("Select * from TiposIva Where Predefinido='True'", Ds2)
                                    If Ds2.Tables(0).Rows.Count > 0 Then
                                        tipoIva = ExtraeCampo(Ds2.Tables(0).Rows(0).Item("Valor"), 16)
                                    Else
                                        tipoIva = 16
                                    End If
                                End If

                                Dim precio, precioconIva As Double
                                precio = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Precio"), 0)
                                ' Same VAT calculation as in the range branch. Precio 10 at 16
                                ' gives 11.6.
                                precioconIva = precio + (precio * tipoIva / 100)

                                Dss.Articulos.AddArticulosRow(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), ""), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), ""), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), ""), ExtraeCampo(Ds.Tables(0).Rows(0).Item("NFamilia"), ""), Replace(tipoIva, ",", "."), Replace(precioconIva, ",", "."), Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Beneficio"), 0), ",", "."), Replace(precio, ",", "."), Replace(ExtraeCampo(Ds.Tables(0).Rows(0).Item("CosteSinIva"), 0), ",", "."), ExtraeCampo(Ds.Tables(0).Rows(0).Item("Familia"), ""))
                            End If
                        Catch ex As Exception

                        End Try

                    Next
                    If save.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso save.FileName <> "" Then
                        Dss.WriteXml(save.FileName)
                    End If
                    Dss.Dispose()
                End If
            End If
        End If
    End Sub
End Class
