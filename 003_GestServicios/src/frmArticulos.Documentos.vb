' Lists, for the article whose reference is shown in lbReferencia, the purchase invoice lines,
' issued delivery note lines and issued invoice lines that mention it, each in its own ListView
' with a quantity total and an amount total. Each Cargar routine builds a query from the reference
' and an optional date range, refills its list with the sorter detached, then reattaches
' OrdenarFilas and writes the totals. Date pickers and date checkboxes call the matching Cargar
' routine, so any filter change reloads that list at once. The Ver buttons read the selected row's
' first column, look up that document's header, and open its detail form through
' Principal.AbrirForm.
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TablaFraEntrada with one row per purchase invoice line whose Referencia matches the
    ''' article, showing invoice number, supplier invoice, date, supplier, quantity, net unit price
    ''' and line amount.
    ''' </summary>
    Private Sub CargarFraEntrada()
        'si hay albaranes a cargar
        If lbReferencia.Text = "" Then
            Exit Sub
        End If
        Dim Descuento, Precio As Double
        'tabla con los proveedores
        Dim Datos As DataSet
        Dim Total As Double
        Dim ImporteTotal As Double
        Dim sqlFecha As String

        'dibujamos la fecha inicial-final
        If chFechaFraEntrada.Checked Then
            ' The range is sent as day-first text literals, and BETWEEN includes both ends, so
            ' rows dated on the start or end day are both kept.
            sqlFecha = " AND Fecha BETWEEN '" & Format(dtInicioFraEntrada.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinFraEntrada.Value, "dd/MM/yyyy") & "'"
        Else
            sqlFecha = ""
        End If

        ' The sorter is detached during loading because each row is filled through Items(Count -
        ' 1), which is only the row just added while nothing reorders the list.
        TablaFraEntrada.ListViewItemSorter = Nothing

        Dim TR As DataRow
        ' Single quotes in the reference are doubled so the value stays inside its SQL literal,
        ' e.g. AB'1 becomes AB''1.
        ConsultaSQL("SELECT FacturasProveedor.Fecha,FacturasProveedor.NFactura,FacturasProveedor.FacturaProveedor,Proveedores.Nombre AS Proveedor, DetalleFacturaProveedor.Cantidad, DetalleFacturaProveedor.Dto,DetalleFacturaProveedor.Precio, DetalleFacturaProveedor.Importe FROM FacturasProveedor INNER JOIN DetalleFacturaProveedor ON FacturasProveedor.NFactura = DetalleFacturaProveedor.NFactura INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor WHERE Referencia='" & Replace(lbReferencia.Text, "'", "''") & "'" & sqlFecha & " ORDER BY Fecha ", Datos)
        'la tabla se borra
        TablaFraEntrada.Items.Clear()
        ' Rows arrive ordered by date; an empty result leaves the list empty and both totals at
        ' zero.
        For Each TR In Datos.Tables(0).Rows
            'añadimos el item con la primera columna
            TablaFraEntrada.Items.Add(ExtraeCampo(TR("NFactura"), ""))
            'añadimos los demas subitem
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("FacturaProveedor"), ""))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Fecha"), ""))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Proveedor"), ""))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Cantidad"), ""))

            ' The shown price is net of the line discount percentage: Precio 10 and Dto 15 give 10
            ' - 10 * 15 / 100 = 8.5, shown as 8.5000; a missing Dto counts as 0 and leaves the
            ' price unchanged.
            Descuento = ExtraeCampo(TR("Dto"), 0)
            Precio = ExtraeCampo(TR("Precio"), 0)
            Precio = Precio - (Precio * Descuento / 100)
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(Format(Precio, "0.0000"))
            TablaFraEntrada.Items(TablaFraEntrada.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(TR("Importe"), 0), "0.00"))

            'las acumulaciones
            Total += ExtraeCampo(TR("Cantidad"), 0)
            ' Totals add the raw Cantidad and Importe of every row, not the formatted text, so
            ' rounding in the list does not affect them.
            ImporteTotal += ExtraeCampo(TR("Importe"), 0)
        Next
        'al finalizar cargar las filas cambiamos el tipo de ordenacion 
        TablaFraEntrada.ListViewItemSorter = OrdenarFilas
        ' The quantity total is written unformatted, while the amount total is rounded to two
        ' decimals.
        lbTotalFraEntrada.Text = Total
        lbImporteFraEntrada.Text = Format(ImporteTotal, "0.00")

    End Sub

    ''' <summary>
    ''' Changing either end of the purchase invoice range reloads the list immediately.
    ''' </summary>
    Private Sub dtInicioFraEntrada_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioFraEntrada.ValueChanged
        CargarFraEntrada()
    End Sub

    Private Sub dtFinFraEntrada_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFinFraEntrada.ValueChanged
        CargarFraEntrada()
    End Sub

    ''' <summary>
    ''' Without a selected row the button does nothing.
    ''' </summary>
    Private Sub btnVerFraEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerFraEntrada.Click
        If TablaFraEntrada.SelectedItems.Count > 0 Then
            Dim DatosFra As DataSet
            Dim frmFra As New frmDetalleFacturaProveedor
            ' SubItems(0) is the item's own text, the invoice number placed in the first column by
            ' CargarFraEntrada.
            frmFra.NFactura = TablaFraEntrada.SelectedItems(0).SubItems(0).Text
            ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NFactura='" & Replace(TablaFraEntrada.SelectedItems(0).Text, "'", "''") & "'", DatosFra)
            If DatosFra.Tables(0).Rows.Count > 0 Then
                ' Archivado stays at the form's default when no header row matches the number; a
                ' null column gives False.
                frmFra.Archivado = ExtraeCampo(DatosFra.Tables(0).Rows(0).Item("Archivado"), False)
            End If
            ' The same invoice number builds the caption passed to AbrirForm.
            Principal.AbrirForm(frmFra, "Fact. Ent. " & TablaFraEntrada.SelectedItems(0).SubItems(0).Text)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the delivery note date pickers and their labels together with the checkbox,
    ''' then reloads, so the filter applies only while the pickers are visible.
    ''' </summary>
    Private Sub chFechFechaAlbSalida_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaAlbSalida.CheckedChanged
        If chFechaAlbSalida.Checked Then
            dtInicioAlbSalida.Visible = True
            dtFinAlbSalida.Visible = True
            Label34.Visible = True
            Label35.Visible = True
        Else
            dtInicioAlbSalida.Visible = False
            dtFinAlbSalida.Visible = False
            Label34.Visible = False
            Label35.Visible = False
        End If
        CargarAlbSalida()
    End Sub

    ''' <summary>
    ''' Fills TablaAlbSalida with issued delivery note lines for the article; unlike the invoice
    ''' lists, quantities are net of Abono and the NMAnual value is added as the last column.
    ''' </summary>
    Private Sub CargarAlbSalida()
        'si hay albaranes a cargar
        If lbReferencia.Text = "" Then
            Exit Sub
        End If
        Dim Descuento, Precio As Double
        'tabla con los proveedores
        Dim Datos As DataSet
        Dim Total As Double
        Dim ImporteTotal As Double
        Dim sqlFecha As String

        'dibujamos la fecha inicial-final
        If chFechaAlbSalida.Checked Then
            sqlFecha = " AND Fecha BETWEEN '" & Format(dtInicioAlbSalida.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinAlbSalida.Value, "dd/MM/yyyy") & "'"
        Else
            sqlFecha = ""
        End If

        TablaAlbSalida.ListViewItemSorter = Nothing

        Dim TR As DataRow
        ' The join with Clientes keeps only notes whose NCliente has a matching client row,
        ' although the displayed client comes from Albaranes.Cliente.
        ConsultaSQL("SELECT Albaranes.Fecha,Albaranes.NMAnual,Albaranes.NAlbaran,Albaranes.Cliente, DetalleAlbaran.Cantidad,DetalleAlbaran.Abono, DetalleAlbaran.Dto,DetalleAlbaran.Precio, DetalleAlbaran.Importe  FROM Albaranes INNER JOIN DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran INNER JOIN Clientes ON Albaranes.NCliente = Clientes.NCliente WHERE Referencia='" & Replace(lbReferencia.Text, "'", "''") & "'" & sqlFecha & " ORDER BY Fecha ", Datos)
        'la tabla se borra
        TablaAlbSalida.Items.Clear()
        For Each TR In Datos.Tables(0).Rows
            'añadimos el item con la primera columna
            TablaAlbSalida.Items.Add(ExtraeCampo(TR("NAlbaran"), ""))
            'añadimos los demas subitem
            TablaAlbSalida.Items(TablaAlbSalida.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Fecha"), ""))
            TablaAlbSalida.Items(TablaAlbSalida.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Cliente"), ""))
            ' The shown quantity is Cantidad minus Abono, each defaulting to 0, e.g. 5 delivered
            ' with 2 returned shows 3.
            TablaAlbSalida.Items(TablaAlbSalida.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Cantidad"), 0) - ExtraeCampo(TR("Abono"), 0))
            Descuento = ExtraeCampo(TR("Dto"), 0)
            Precio = ExtraeCampo(TR("Precio"), 0)
            Precio = Precio - (Precio * Descuento / 100)
            TablaAlbSalida.Items(TablaAlbSalida.Items.Count - 1).SubItems.Add(Format(Precio, "0.0000"))
            TablaAlbSalida.Items(TablaAlbSalida.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(TR("Importe"), 0), "0.00"))
            ' NMAnual is appended after the amount, so it is the last column, unlike the invoice
            ' lists whose last column is the amount.
            TablaAlbSalida.Items(TablaAlbSalida.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("NMAnual"), ""))
            'las acumulaciones
            Total = Total + ExtraeCampo(TR("Cantidad"), 0) - ExtraeCampo(TR("Abono"), 0)
            ImporteTotal += ExtraeCampo(TR("Importe"), 0)
        Next
        'al finalizar cargar las filas cambiamos el tipo de ordenacion 
        TablaAlbSalida.ListViewItemSorter = OrdenarFilas
        lbTotalAlbSalida.Text = Total
        lbImporteAlbSalida.Text = Format(ImporteTotal, "0.00")
    End Sub

    ''' <summary>
    ''' Opens the selected delivery note's detail, passing the article code so that form receives
    ''' NArticuloSel.
    ''' </summary>
    Private Sub btnVerAlbSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbSalida.Click
        If TablaAlbSalida.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        Dim DatosA As DataSet
        Dim frmAlb As New frmDetalleAlbaran
        frmAlb.Text = "Albarán " & TablaAlbSalida.SelectedItems(0).Text
        frmAlb.NAlbaran = TablaAlbSalida.SelectedItems(0).SubItems(0).Text
        ' Both assignments give NAlbaran the first column's text, so the second one is the value
        ' the form keeps.
        frmAlb.NAlbaran = TablaAlbSalida.SelectedItems(0).Text
        frmAlb.NArticuloSel = lbCodigo.Text
        ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & Replace(TablaAlbSalida.SelectedItems(0).Text, "'", "''") & "'", DatosA)
        If DatosA.Tables(0).Rows.Count > 0 Then
            frmAlb.Archivado = ExtraeCampo(DatosA.Tables(0).Rows(0).Item("Archivado"), False)
            ' A note counts as invoiced when its header has any non-empty NFactura; a null field
            ' reads as "" and gives False.
            frmAlb.Facturado = IIf(ExtraeCampo(DatosA.Tables(0).Rows(0).Item("NFactura"), "") = "", False, True)
        End If
        Principal.AbrirForm(frmAlb, "Albarán " & TablaAlbSalida.SelectedItems(0).Text)
    End Sub

    Private Sub dtInicioAlbSalida_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioAlbSalida.ValueChanged
        CargarAlbSalida()
    End Sub

    Private Sub dtFinAlbSalida_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFinAlbSalida.ValueChanged
        CargarAlbSalida()
    End Sub

    ''' <summary>
    ''' Toggles the issued invoice date pickers and their labels with the checkbox and then reloads
    ''' that list.
    ''' </summary>
    Private Sub chFechaFraEmitida_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFraEmitida.CheckedChanged
        If chFechaFraEmitida.Checked Then
            dtInicioFraEmitida.Visible = True
            dtFinFraEmitida.Visible = True
            Label38.Visible = True
            Label39.Visible = True
        Else
            dtInicioFraEmitida.Visible = False
            dtFinFraEmitida.Visible = False
            Label38.Visible = False
            Label39.Visible = False
        End If
        CargarFraEmitida()
    End Sub

    ''' <summary>
    ''' Fills TablaFraEmitida with issued invoice lines for the article, following the same load,
    ''' discount and totals steps as CargarFraEntrada but with the client name instead of supplier
    ''' data.
    ''' </summary>
    Private Sub CargarFraEmitida()
        'si hay albaranes a cargar
        If lbReferencia.Text = "" Then
            Exit Sub
        End If
        Dim Descuento, Precio As Double
        'tabla con los proveedores
        Dim Datos As DataSet
        Dim Total As Double
        Dim ImporteTotal As Double
        Dim sqlFecha As String

        'dibujamos la fecha inicial-final
        If chFechaFraEmitida.Checked Then
            sqlFecha = " AND Fecha BETWEEN '" & Format(dtInicioFraEmitida.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinFraEmitida.Value, "dd/MM/yyyy") & "'"
        Else
            sqlFecha = ""
        End If

        TablaFraEmitida.ListViewItemSorter = Nothing

        Dim TR As DataRow
        ' The client name comes from the Clientes join, aliased as Cliente so the loop reads it by
        ' that name.
        ConsultaSQL("SELECT Facturas.Fecha,Facturas.NFactura,Clientes.Nombre AS Cliente, DetalleFactura.Cantidad, DetalleFactura.Dto,DetalleFactura.Precio, DetalleFactura.Importe FROM Facturas INNER JOIN DetalleFactura ON Facturas.NFactura = DetalleFactura.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE Referencia='" & Replace(lbReferencia.Text, "'", "''") & "'" & sqlFecha & " ORDER BY Fecha ", Datos)
        'la tabla se borra
        TablaFraEmitida.Items.Clear()
        For Each TR In Datos.Tables(0).Rows
            'añadimos el item con la primera columna
            TablaFraEmitida.Items.Add(ExtraeCampo(TR("NFactura"), ""))
            'añadimos los demas subitem
            TablaFraEmitida.Items(TablaFraEmitida.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Fecha"), ""))
            TablaFraEmitida.Items(TablaFraEmitida.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Cliente"), ""))
            ' The list cell falls back to "" for a missing quantity, while the running total below
            ' falls back to 0.
            TablaFraEmitida.Items(TablaFraEmitida.Items.Count - 1).SubItems.Add(ExtraeCampo(TR("Cantidad"), ""))
            Descuento = ExtraeCampo(TR("Dto"), 0)
            Precio = ExtraeCampo(TR("Precio"), 0)
            Precio = Precio - (Precio * Descuento / 100)
            TablaFraEmitida.Items(TablaFraEmitida.Items.Count - 1).SubItems.Add(Format(Precio, "0.0000"))
            TablaFraEmitida.Items(TablaFraEmitida.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(TR("Importe"), 0), "0.00"))

            'las acumulaciones
            Total += ExtraeCampo(TR("Cantidad"), 0)
            ImporteTotal += ExtraeCampo(TR("Importe"), 0)
        Next
        'al finalizar cargar las filas cambiamos el tipo de ordenacion 
        TablaFraEmitida.ListViewItemSorter = OrdenarFilas
        lbTotalFraEmitida.Text = Total
        lbImporteFraEmitida.Text = Format(ImporteTotal, "0.00")
    End Sub

    ''' <summary>
    ''' Without a selected issued invoice the button does nothing.
    ''' </summary>
    Private Sub btnVerFraEmitida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerFraEmitida.Click
        If TablaFraEmitida.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        Dim DatosFra As DataSet
        Dim frmFra As New frmDetalleFactura
        frmFra.NFactura = TablaFraEmitida.SelectedItems(0).SubItems(0).Text
        ConsultaSQL("SELECT * FROM Facturas WHERE NFactura='" & Replace(TablaFraEmitida.SelectedItems(0).Text, "'", "''") & "'", DatosFra)
        If DatosFra.Tables(0).Rows.Count > 0 Then
            ' Only Archivado is read from the header; the number and caption both come from the
            ' selected row.
            frmFra.Archivado = ExtraeCampo(DatosFra.Tables(0).Rows(0).Item("Archivado"), False)
        End If
        Principal.AbrirForm(frmFra, "Factura " & TablaFraEmitida.SelectedItems(0).SubItems(0).Text)

    End Sub

    ''' <summary>
    ''' Changing either end of the issued invoice range reloads the list immediately.
    ''' </summary>
    Private Sub dtInicioFraEmitida_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioFraEmitida.ValueChanged
        CargarFraEmitida()
    End Sub

    Private Sub dtFinFraEmitida_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFinFraEmitida.ValueChanged
        CargarFraEmitida()
    End Sub

    ''' <summary>
    ''' Toggles the order date pickers and their labels with the checkbox, then reloads the order
    ''' list through CargarPedido.
    ''' </summary>
    Private Sub chFechaPedido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaPedido.CheckedChanged
        If chFechaPedido.Checked Then
            dtInicioPedido.Visible = True
            dtFinPedido.Visible = True
            Label42.Visible = True
            Label43.Visible = True
        Else
            dtInicioPedido.Visible = False
            dtFinPedido.Visible = False
            Label42.Visible = False
            Label43.Visible = False
        End If
        CargarPedido()
    End Sub
End Class
