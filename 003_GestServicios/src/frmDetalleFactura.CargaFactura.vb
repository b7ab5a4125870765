' Loads one stored invoice, keyed by the form's NFactura, into every part of the detail form. The
' header row comes first, including the series and number split out of the code. Then come the
' related order's subject, the concept lines with their article tooltips and per-line fees, the
' VAT breakdown, the open due dates and the serial numbers sold on the invoice. Each query escapes
' single quotes by doubling them and mostly reuses the same DataSet variable, so each result is
' read before the next query replaces it. The lines query alone goes into the DatosFactura field,
' which stays available to the rest of the form.
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    Private Sub CargarFactura()
        Dim datos As DataSet
        Dim Fila, i As DataRow
        Dim num As Integer
        Dim nom, nart As String
        Dim pre, stock, stmin As Decimal
        Dim TablaTasas As dsTasas.TasasDataTable

        ' Only the concepts grid is cleared up front; the due-date grid and serial-number table
        ' are cleared just before their own reloads further down.
        dgConceptos.Rows.Clear()
        ConsultaSQL("SELECT Facturas.*, TiposIVA.Nombre AS NombreIVA, Clientes.Nombre AS Cliente,FormasPago.Descripcion AS FormaPago, FormasPago.CPago,CuentasBancarias.Nombre as Cta, Operarios.Nombre AS Comerc,TiposRetencion.Nombre as NombreRetencion FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN Operarios ON Facturas.NComercial = Operarios.NOperario LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago LEFT OUTER JOIN CuentasBancarias ON CuentasBancarias.NCuenta = Facturas.NCuenta AND CuentasBancarias.NCliente = Facturas.NCliente LEFT OUTER JOIN TiposIVA ON Facturas.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN TiposRetencion ON Facturas.NRetencion = TiposRetencion.NRetencion WHERE NFactura='" & Replace(NFactura, "'", "''") & "'", datos)
        ' If no header row matches, the header controls keep whatever values they already held.
        If datos.Tables(0).Rows.Count > 0 Then
            ' The invoice code carries the series in its first character and the number in the
            ' next six, so "A000123" gives series "A" and number "000123".
            cbSerie.Text = Mid(ExtraeCampo(datos.Tables(0).Rows(0).Item("NFactura"), ""), 1, 1)

            If subcuentaSerie Then
                ' Runs only when subcuentaSerie is true, and only after the series has already
                ' been placed in cbSerie.
                CargaConfiguracionSubcuentaSerie()  'Cargar los datos de configuracion que permitan fijar como subcuenta lo leido en el codigo de la factura
            End If
            lbNFactura.Text = Mid(ExtraeCampo(datos.Tables(0).Rows(0).Item("NFactura"), ""), 2, 6)
            txtNCliente.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("NCliente"), "")
            lblNombre.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("Cliente"), "")
            lbNOrden.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("NOrden"), "")
            txtNComercial.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("NComercial"), "")
            lbComercial.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("Comerc"), "")
            txtPorcentaje.Text = Format(ExtraeCampo(datos.Tables(0).Rows(0).Item("PorcentajeComercial"), 0), "0.00")
            dpFecha.Value = ExtraeCampo(datos.Tables(0).Rows(0).Item("Fecha"), "")
            chObservaciones.Checked = ExtraeCampo(datos.Tables(0).Rows(0).Item("ImprimirObservaciones"), False)
            chImprimirTasas.Checked = ExtraeCampo(datos.Tables(0).Rows(0).Item("ImprimirTasas"), False)
            chDescuento.Checked = ExtraeCampo(datos.Tables(0).Rows(0).Item("Descuento"), False)
            txtObservaciones.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("Observaciones"), "")
            ' The per-line VAT setting is kept both in the ivaxlineaVentas field and in the
            ' checkbox, from the same column.
            ivaxlineaVentas = ExtraeCampo(datos.Tables(0).Rows(0).Item("IvaXLinea"), False)
            chIvaXLinea.Checked = ExtraeCampo(datos.Tables(0).Rows(0).Item("IvaXLinea"), False)
            cbTipoRetencion.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(datos.Tables(0).Rows(0).Item("Importe"), 0)

            txtDtoPPago.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("Descuento2"), 0)
            lbBase.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("BaseImponible"), 0)
            lbImporteIVA.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("ImporteIVA"), 0)
            lbImporteRetencion.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("ImporteRetencion"), 0)
            lbTotal.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("Total"), 0)
            lbNFPago.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("CPago"), "")
            lbFPago.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("FormaPago"), "")
            ' The stored FPago value is used directly as the combo position, with 0 (the first
            ' entry) when it is null.
            cbFormaPago.SelectedIndex = ExtraeCampo(datos.Tables(0).Rows(0).Item("FPago"), 0)
            chDescuento.Checked = ExtraeCampo(datos.Tables(0).Rows(0).Item("Descuento"), False)
            ' The accounts combo is reloaded before its text is set, so the "number - name" text
            ' below is applied to the fresh list; account 3 named "Main" gives "3 - Main".
            CargarComboCuentasBancarias()
            cbCuentas.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("NCuenta"), "") + " - " + ExtraeCampo(datos.Tables(0).Rows(0).Item("Cta"), "")
            horasUsadas = ExtraeCampo(datos.Tables(0).Rows(0).Item("HorasIncluidas"), 0)

            NMantenimiento = ExtraeCampo(datos.Tables(0).Rows(0).Item("NMantenimiento"), "")
        End If

        If lbNOrden.Text <> "" Then

            ' A leading "S" in the order number marks a sub-order, which is looked up in
            ' Subordenes by NSuborden instead of in Ordenes.
            If Mid(lbNOrden.Text, 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(lbNOrden.Text, "'", "''") & "'", datos)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", datos)

            End If

            If datos.Tables(0).Rows.Count > 0 Then

                lbAsuntoOrden.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("Asunto"), "")
            End If


        End If
        ' Lines are ordered by NConcepto, so grid rows follow concept order. Article, VAT name and
        ' sales subaccount are joined on the line's Referencia, TipoIva and NCuenta, and each may
        ' be null when there is no match.
        ConsultaSQL("SELECT DetalleFactura.*,Articulos.ObligarNumSerie,Articulos.AExtinguir as AExtinguir,SubcuentasVentas.Nombre As Subcuenta, TiposIva.Nombre as NomIva ,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock FROM DetalleFactura LEFT OUTER JOIN TiposIva ON DetalleFactura.TipoIva=TiposIva.NIva LEFT OUTER JOIN Articulos ON DetalleFactura.Referencia=Articulos.Referencia LEFT  OUTER JOIN SubcuentasVentas ON DetalleFactura.NCuenta=SubcuentasVentas.Codigo WHERE DetalleFactura.NFactura='" & Replace(NFactura, "'", "''") & "' ORDER BY DetalleFactura.NConcepto", DatosFactura)

        For Each Fila In DatosFactura.Tables(0).Rows
            num = dgConceptos.Rows.Add
            dgConceptos.Rows(num).Cells(cReferencia.Name).Value = ExtraeCampo(Fila("Referencia"), "")
            dgConceptos.Rows(num).Cells(cTipo.Name).Value = ExtraeCampo(Fila("Tipo"), "")
            dgConceptos.Rows(num).Cells(cConcepto.Name).Value = ExtraeCampo(Fila("Concepto"), "")
            dgConceptos.Rows(num).Cells(cNArticulo.Name).Value = ExtraeCampo(Fila("NArticulo"), "")
            dgConceptos.Rows(num).Cells(cCantidad.Name).Value = ExtraeCampo(Fila("Cantidad"), "")
            ' Null numeric columns show as empty cells. Otherwise prices and amounts get four
            ' decimals and discounts two, so a price of 12.5 shows as "12.5000".
            dgConceptos.Rows(num).Cells(cPrecio.Name).Value = IIf(IsDBNull(Fila("Precio")), "", Format(ExtraeCampo(Fila("Precio"), ""), "0.0000"))
            dgConceptos.Rows(num).Cells(cDto.Name).Value = IIf(IsDBNull(Fila("Dto")), "", Format(ExtraeCampo(Fila("Dto"), ""), "0.00"))
            dgConceptos.Rows(num).Cells(cImporte.Name).Value = IIf(IsDBNull(Fila("Importe")), "", Format(ExtraeCampo(Fila("Importe"), ""), "0.0000"))
            dgConceptos.Rows(num).Cells(cPrecioNeto.Name).Value = IIf(IsDBNull(Fila("Neto")), "", Format(ExtraeCampo(Fila("Neto"), ""), "0.0000"))
            dgConceptos.Rows(num).Cells(cDtoNeto.Name).Value = IIf(IsDBNull(Fila("DtoNeto")), "", Format(ExtraeCampo(Fila("DtoNeto"), ""), "0.00"))
            dgConceptos.Rows(num).Cells(cImporteNeto.Name).Value = IIf(IsDBNull(Fila("ImporteNeto")), "", Format(ExtraeCampo(Fila("ImporteNeto"), ""), "0.0000"))
            If ExtraeCampo(Fila("NomIva"), "") <> "" Then
                dgConceptos.Rows(num).Cells(cTipoIva.Name).Value = ExtraeCampo(Fila("NomIva"), "")
            Else
                ' With no VAT name found, the cell falls back to the first option of the column's
                ' combo, so the cell always holds a value from its list.
                dgConceptos.Rows(num).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items.Item(0))
            End If
            If ExtraeCampo(Fila("Subcuenta"), "") <> "" Then
                dgConceptos.Rows(num).Cells(cSubcuenta.Name).Value = ExtraeCampo(Fila("Subcuenta"), "")
            Else
                dgConceptos.Rows(num).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items.Item(0))
            End If
            ' Lines whose article is flagged AExtinguir are drawn in red.
            If ExtraeCampo(Fila("AExtinguir"), False) Then
                dgConceptos.Rows(num).DefaultCellStyle.ForeColor = Color.Red
            End If
            ' Lines matching the form's Referencia are highlighted. An empty Referencia highlights
            ' nothing, even for lines with no reference.
            If (ExtraeCampo(Fila("Referencia"), "") = Referencia) And Referencia <> "" Then
                dgConceptos.Rows(num).DefaultCellStyle.BackColor = Color.LightSeaGreen
            End If

            ' The Tag records "1" or "0" for whether the article requires serial numbers.
            dgConceptos.Rows(num).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(Fila("ObligarNumSerie"), False), "1", "0")

            ' The tooltip is built only when the article join succeeded, which is why NArticuloArt
            ' can be passed to CStr here without a null check.
            If (ExtraeCampo(Fila("NombreArt"), "") <> "") Then
                nom = ExtraeCampo(Fila("NombreArt"), "")
                nart = ExtraeCampo(Fila("Referencia"), "")
                ' The PVP shown comes from ExtraerPrecio for the article, not from the price
                ' stored on the invoice line.
                pre = Format(ExtraerPrecio(CStr(Fila("NArticuloArt"))), "0.0000")
                stmin = ExtraeCampo(Fila("StockMinimo"), 0)
                stock = ExtraeCampo(Fila("Stock"), 0)
                Dim ss As String = "Referencia:" & vbCrLf & nart & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & nom & vbCrLf & vbCrLf & "PVP: " & Format(pre, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(stmin, "#,##0.00")
                dgConceptos.Item(cReferencia.Name, num).ToolTipText = ss
                dgConceptos.Item(cConcepto.Name, num).ToolTipText = ss
            End If

            ' One query per line fetches that concept's fees, joined to Tasas for their names.
            ConsultaSQL("Select TasasFactura.*,Tasas.Nombre from TasasFactura INNER JOIN Tasas ON Tasas.NTasa=TasasFactura.NTasa WHere NFactura='" & Replace(NFactura, "'", "''") & "' and NConcepto='" & Replace(CStr(ExtraeCampo(Fila("NConcepto"), "")), "'", "''") & "'", datos)

            If datos.Tables(0).Rows.Count > 0 Then
                ' A new fee table is built for each line and stored in that row's fee cell Tag.
                ' Lines without fees get no table there.
                TablaTasas = New dsTasas.TasasDataTable
                For Each i In datos.Tables(0).Rows
                    TablaTasas.AddTasasRow(ExtraeCampo(i("NArticulo"), ""), ExtraeCampo(i("NTasa"), ""), ExtraeCampo(i("Nombre"), ""), ExtraeCampo(i("Precio"), ""))
                Next
                dgConceptos.Rows(num).Cells(cTasas.Name).Tag = TablaTasas
            End If

        Next

        ' Each IvaFactura row becomes a list item with the VAT code first, then base, VAT name,
        ' VAT amount, surcharge and total, each amount at two decimals. Items are appended to
        ' whatever lstIva already holds.
        ConsultaSQL("SELECT IvaFactura.*,TiposIva.Nombre as NomIva FROM IvaFactura LEFT OUTER JOIN TiposIva ON IvaFactura.TipoIva=TiposIva.NIva WHERE IvaFactura.NFactura='" & Replace(NFactura, "'", "''") & "'", datos)
        If datos.Tables(0).Rows.Count > 0 Then
            For Each Fila In datos.Tables(0).Rows
                Dim li As ListViewItem = lstIva.Items.Add(CStr(ExtraeCampo(Fila("TipoIva"), "")))
                li.SubItems.Add(CDbl(ExtraeCampo(Fila("BaseImponible"), 0)).ToString("0.00"))
                li.SubItems.Add(ExtraeCampo(Fila("NomIva"), ""))
                li.SubItems.Add(CDbl(ExtraeCampo(Fila("CuotaIva"), 0)).ToString("0.00"))
                li.SubItems.Add(CDbl(ExtraeCampo(Fila("CuotaRecargo"), 0)).ToString("0.00"))
                li.SubItems.Add(CDbl(ExtraeCampo(Fila("Total"), 0)).ToString("0.00"))
                li = Nothing


            Next


            ' The header VAT combo takes the name from the first breakdown row.
            cbTipoIVA.Text = ExtraeCampo(datos.Tables(0).Rows(0).Item("NomIva"), "")
        End If

        ' Due dates that have a row in DevolucionesVencimientos are left out by the outer join
        ' plus IS NULL test. Payment classes 0 to 5 are turned into text, and any other code
        ' yields NULL.
        ConsultaSQL("SELECT " &
            " VencimientosFacturas.Numero," &
                " VencimientosFacturas.Fecha," &
                " VencimientosFacturas.Total," &
                "CASE " &
                " VencimientosFacturas.Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia'  " &
                " WHEN 5 THEN 'Tarjeta' " &
                " END as Clase" &
                " FROM" &
                " VencimientosFacturas " &
                "  LEFT OUTER JOIN " &
                " DevolucionesVencimientos " &
                "ON" &
                " VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura" &
                " AND  " &
                " VencimientosFacturas.Numero = DevolucionesVencimientos.NVto " &
                " WHERE" &
                " (DevolucionesVencimientos.Numero IS NULL)" & " and  " &
                " VencimientosFacturas.NFactura='" & Replace(NFactura, "'", "''") & "' ORDER BY " &
                " VencimientosFacturas.Numero", datos)
        dgVencimientos2.Rows.Clear()

        For Each Fila In datos.Tables(0).Rows
            num = dgVencimientos2.Rows.Add

            dgVencimientos2.Rows(num).Cells(cNumero.Name).Value = ExtraeCampo(Fila("Numero"), "")
            ' A null due date falls back to the current date and is shown as day/month/year.
            dgVencimientos2.Rows(num).Cells(cFecha.Name).Value = Format(CDate(ExtraeCampo(Fila("Fecha"), Now)), "dd/MM/yyyy")
            dgVencimientos2.Rows(num).Cells(cTotal.Name).Value = ExtraeCampo(Fila("Total"), "")
            dgVencimientos2.Rows(num).Cells(cClase.Name).Value = ExtraeCampo(Fila("Clase"), "")
        Next

        ' Totals are recalculated only after the due-date grid has been fully rebuilt.
        TotalVencimientos()

        ' Serial numbers are loaded only when there is an invoice number, matching NumerosSerie
        ' rows whose NFacturaSalida is this invoice.
        If NFactura <> "" Then

            ConsultaSQL("Select * from NumerosSerie Where NFacturaSalida='" & Replace(NFactura, "'", "''") & "'", datos)
            numerosSerie.Rows.Clear()
            For Each Fila In datos.Tables(0).Rows
                ' A null MesesGarantia is stored as 0; the other fields default to empty strings.
                numerosSerie.AddNumSerieRow(ExtraeCampo(Fila("NArticulo"), ""), ExtraeCampo(Fila("NumSerie"), ""), ExtraeCampo(Fila("NAlbaranEntrada"), ""), ExtraeCampo(Fila("NAlbaranSalida"), ""), ExtraeCampo(Fila("NTicket"), ""), ExtraeCampo(Fila("NFacturaEntrada"), ""), ExtraeCampo(Fila("NFacturaSalida"), ""), ExtraeCampo(Fila("MesesGarantia"), 0), ExtraeCampo(Fila("Comentario"), ""))
            Next
        End If

    End Sub

End Class
