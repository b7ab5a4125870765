' Loads one supplier invoice, keyed by the NFactura field, from the database into every part of
' the form: the header controls, the subject of the linked order, the concept lines, the VAT
' breakdown, the due dates and the serial numbers. Each block runs a query through ConsultaSQL and
' copies the columns into controls through ExtraeCampo, passing a fallback value for each column.
' The local Datos variable is reused by most of the queries, so each block reads only the result
' of its own query. The class fields DatosFactura, numerosSerie, ivaXlineaCompras and gastoXLinea
' are filled here for other parts of the class to use.
Option Strict Off
Imports GestServicios.ModuloComun

Partial Public Class frmDetalleFacturaProveedor
    Inherits Form

#Region "Funciones Privadas"
    Private Sub CargarFactura()


        ' Clearing first stops a reload from appending the same concepts a second time.
        dgConceptos.Rows.Clear()

        Dim Datos As DataSet

        'MODIFCACION 7/9/11. Factura Definitiva
        ConsultaSQL("SELECT FacturasProveedor.*, Proveedores.Nombre AS Proveedor,TiposRetencion.Nombre as TRet, FormasPago.Descripcion AS FormaPago, FormasPago.CPago AS CPag,  Entidades.Codigo AS NEntidad, Entidades.Nombre AS NombreEntidad " & _
                  "FROM FacturasProveedor INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor " & _
                  "LEFT OUTER JOIN Entidades ON FacturasProveedor.NCuenta = Entidades.Codigo LEFT OUTER JOIN FormasPago ON FacturasProveedor.CPago = FormasPago.CPago LEFT OUTER JOIN TiposRetencion ON FacturasProveedor.NRetencion = TiposRetencion.NRetencion " & _
                  "WHERE NFactura='" & Replace(NFactura, "'", "''") & "'", Datos)

        ' When no invoice row matches, the header controls keep whatever they held before, but the
        ' blocks below still run.
        If Datos.Tables(0).Rows.Count > 0 Then
            ' The stored invoice key holds the series in its first character and the number in the
            ' next six, so "A000123" gives series "A" and number "000123".
            cbSerie.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0)("NFactura"), ""), 1, 1)
            lbNFactura.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0)("NFactura"), ""), 2, 6)
            txtNFactura.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("FacturaProveedor"), "")
            txtNCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NProveedor"), "")
            lblNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Proveedor"), "")
            dpFecha.Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Fecha"), Now.Date)
            dtFechaFactura.Value = ExtraeCampo(Datos.Tables(0).Rows(0)("FechaFactura"), Now.Date)
            txtNumCont.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NumCont"), "")
            txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Observaciones"), "")
            lbNOrden.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NOrden"), "")

            ' The class fields are set to the same stored values as the check boxes, with False
            ' for IVA and True for expenses when the column is null.
            ivaXlineaCompras = ExtraeCampo(Datos.Tables(0).Rows(0)("IvaXLinea"), False)
            chIvaXLinea.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("IvaXLinea"), False)
            chGastoXLinea.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("GastoXLinea"), True)
            gastoXLinea = ExtraeCampo(Datos.Tables(0).Rows(0)("GastoXLinea"), True)

            ' Tipo and FPago are stored as list positions, so they go straight into SelectedIndex.
            cbTipo.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0)("Tipo"), 0)
            txtDtoPPago.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Descuento"), 0), "#,##0.00")
            lbBaseImponible.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("BaseImponible"), 0), "#,##0.00")
            cbTipoRetencion.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("TRet"), "")
            txtImporteIVA.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("ImporteIVA"), 0), "0.00")
            txtImporteRetencion.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("ImporteRetencion"), 0), "0.00")
            txtGastos.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Gastos"), 0), "#,##0.00")
            lbTotal.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Total"), 0), "#,##0.00")
            lbNFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("CPag"), "")
            lbFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("FormaPago"), "")
            cbFormaPago.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0)("FPago"), 0)
            ' NEntidad is null when the left join finds no Entidades row for NCuenta; otherwise
            ' the combo shows the code and the name joined by " - ".
            If Not IsDBNull(Datos.Tables(0).Rows(0)("NEntidad")) Then
                cbCuentas.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NEntidad"), "") + " - " + _
                ExtraeCampo(Datos.Tables(0).Rows(0)("NombreEntidad"), "")
            Else
                cbCuentas.Text = "<NINGUNO>"
            End If


            Dim CLC As DataSet
            ' The supplier's default expense type name is kept in the column's Tag, or "" when the
            ' supplier has no matching TiposGastos row.
            ConsultaSQL("SELECT Proveedores.NGasto, TiposGastos.Nombre FROM  Proveedores INNER JOIN TiposGastos ON Proveedores.NGasto = TiposGastos.Codigo Where Proveedores.NProveedor='" & Replace(CStr(ExtraeCampo(Datos.Tables(0).Rows(0)("NProveedor"), "")), "'", "''") & "'", CLC)
            If CLC.Tables(0).Rows.Count > 0 Then
                cTipoGasto.Tag = ExtraeCampo(CLC.Tables(0).Rows(0)("Nombre"), "")
            Else
                cTipoGasto.Tag = ""
            End If


        End If

        ' A leading "S" marks a suborder, which is looked up in Subordenes; any other value is
        ' looked up in Ordenes. If no invoice row was found, lbNOrden may still hold its old
        ' value.
        If lbNOrden.Text <> "" Then
            If Mid(lbNOrden.Text, 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(lbNOrden.Text, "'", "''") & "'", Datos)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", Datos)
            End If


            ' When the order is not found, the subject label keeps its previous text.
            If Datos.Tables(0).Rows.Count > 0 Then
                lbAsuntoOrden.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Asunto"), "")
            End If
        End If

        ' DatosFactura is a class field, and the rows are ordered by NConcepto so the grid shows
        ' the lines in concept order.
        ConsultaSQL("SELECT DetalleFacturaProveedor.*, TiposGastos.Nombre as NomGasto,TiposIva.Nombre as NomIva,Articulos.ObligarNumSerie,Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock,Articulos.CosteSinIva " & _
                     "FROM DetalleFacturaProveedor LEFT OUTER JOIN Articulos ON DetalleFacturaProveedor.Referencia=Articulos.Referencia LEFT OUTER JOIN TiposIva ON DetalleFacturaProveedor.TipoIva=TiposIva.NIva  LEFT OUTER JOIN TiposGastos ON DetalleFacturaProveedor.NGasto=TiposGastos.Codigo WHERE DetalleFacturaProveedor.NFactura='" & Replace(NFactura, "'", "''") & "' ORDER BY DetalleFacturaProveedor.NConcepto", DatosFactura)

        For Each DR As DataRow In DatosFactura.Tables(0).Rows
            Dim i As Integer
            Dim Modificar As String
            Dim NombreArticulo As String
            Dim PVP As Double
            Dim NArticulo As String
            Dim Mensaje As String
            Dim Stock As Double
            Dim StockMinimo As Double
            Dim Tasitas As dsTasas.TasasDataTable

            ' The index returned by Rows.Add is used for every cell of this concept line.
            i = dgConceptos.Rows.Add()
            dgConceptos.Rows(i).Cells(cReferencia.Name).Value = ExtraeCampo(DR.Item("Referencia"), "")
            dgConceptos.Rows(i).Cells(cNArticulo.Name).Value = ExtraeCampo(DR.Item("NArticulo"), "")
            dgConceptos.Rows(i).Cells(cConcepto.Name).Value = ExtraeCampo(DR.Item("Concepto"), "")
            dgConceptos.Rows(i).Cells(cCantidad.Name).Value = ExtraeCampo(DR.Item("Cantidad"), "")
            ' A null Precio, Dto or Importe shows as an empty cell. Otherwise the price is shown
            ' with four decimals and the others with two.
            dgConceptos.Rows(i).Cells(cPrecio.Name).Value = IIf(IsDBNull(DR.Item("Precio")), "", Format(ExtraeCampo(DR.Item("Precio"), ""), "0.0000"))
            dgConceptos.Rows(i).Cells(cDto.Name).Value = IIf(IsDBNull(DR.Item("Dto")), "", Format(ExtraeCampo(DR.Item("Dto"), ""), "0.00"))
            dgConceptos.Rows(i).Cells(cImporte.Name).Value = IIf(IsDBNull(DR.Item("Importe")), "", Format(ExtraeCampo(DR.Item("Importe"), ""), "0.00"))

            If IsDBNull(DR.Item("ModificarPVP")) Then
                Modificar = ""
            ElseIf DR.Item("ModificarPVP") = True Then
                Modificar = "Sí"
            Else
                Modificar = "No"
            End If

            ' The Tag holds "1" when the article must carry serial numbers and "0" otherwise,
            ' including when no article matched.
            dgConceptos.Rows(i).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(DR.Item("ObligarNumSerie"), False), "1", "0")
            ' DtoTot becomes True when the column is null.
            dgConceptos.Rows(i).Cells(cDtoTot.Name).Value = ExtraeCampo(DR.Item("DtoTot"), True)

            ' A line is highlighted when its Referencia equals the form's Referencia field. The
            ' empty check keeps lines with no reference from being highlighted when that field is
            ' also blank.
            If ExtraeCampo(DR.Item("Referencia"), "") = Referencia And ExtraeCampo(DR.Item("Referencia"), "") <> "" Then

                dgConceptos.Rows(i).DefaultCellStyle.BackColor = Color.LightSeaGreen
            End If
            ' Lines whose article is flagged AExtinguir get red text.
            If ExtraeCampo(DR.Item("AExtinguir"), False) Then
                dgConceptos.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If

            If ExtraeCampo(DR.Item("NomIva"), "") <> "" Then
                dgConceptos.Rows(i).Cells(cTipoIva.Name).Value = ExtraeCampo(DR.Item("NomIva"), "")
            Else
                ' With no IVA name, the cell falls back to the first item of the column's list, so
                ' that list must have at least one item.
                dgConceptos.Rows(i).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
            End If
            ' The expense column is filled only when its list has items. cbTiposGasto ends up
            ' showing the expense name of the last line that has one.
            If cTipoGasto.Items.Count > 0 Then
                If ExtraeCampo(DR.Item("NomGasto"), "") <> "" Then
                    dgConceptos.Rows(i).Cells(cTipoGasto.Name).Value = ExtraeCampo(DR.Item("NomGasto"), "")
                    cbTiposGasto.Text = ExtraeCampo(DR.Item("NomGasto"), "")
                Else
                    dgConceptos.Rows(i).Cells(cTipoGasto.Name).Value = CStr(cTipoGasto.Items(0))
                End If
            End If

            ' The tooltip is built only when the left join found an article. PVP goes through
            ' Format and back to Double, which rounds CosteSinIva to four decimals, so 12.345678
            ' becomes 12.3457.
            If ExtraeCampo(DR.Item("NombreArt"), "") <> "" Then
                NombreArticulo = ExtraeCampo(DR.Item("NombreArt"), "")
                NArticulo = ExtraeCampo(DR.Item("Referencia"), "")
                PVP = Format(ExtraeCampo(DR.Item("CosteSinIva"), ""), "0.0000")
                StockMinimo = ExtraeCampo(DR.Item("StockMinimo"), 0)
                Stock = ExtraeCampo(DR.Item("Stock"), 0)

                ' The same text is set on the reference and concept cells, so hovering over either
                ' shows it.
                Mensaje = "Referencia:" & vbCrLf & NArticulo & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & NombreArticulo _
                & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") _
                & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                dgConceptos.Item(cReferencia.Name, i).ToolTipText = Mensaje
                dgConceptos.Item(cConcepto.Name, i).ToolTipText = Mensaje
            End If

            ' One query runs per concept line to get its rates, filtered by both invoice and
            ' concept number.
            ConsultaSQL("Select TasasFacturaEntrada.*,Tasas.Nombre from TasasFacturaEntrada INNER JOIN Tasas ON Tasas.NTasa=TasasFacturaEntrada.NTasa WHere NFactura='" & Replace(NFactura, "'", "''") & "' and NConcepto='" & Replace(CStr(ExtraeCampo(DR.Item("NConcepto"), "")), "'", "''") & "'", Datos)

            ' The rates go into a dsTasas.TasasDataTable stored in the Tasas cell's Tag. Lines
            ' without rates leave that Tag unset.
            If Datos.Tables(0).Rows.Count > 0 Then
                Tasitas = New dsTasas.TasasDataTable
                For Each Tasita As DataRow In Datos.Tables(0).Rows
                    Tasitas.AddTasasRow(ExtraeCampo(Tasita.Item("NArticulo"), ""), ExtraeCampo(Tasita.Item("NTasa"), ""), ExtraeCampo(Tasita.Item("Nombre"), ""), ExtraeCampo(Tasita.Item("Precio"), ""))
                Next
                dgConceptos.Rows(i).Cells(cTasas.Name).Tag = Tasitas
            End If
        Next

        ' The VAT grid is addressed by column position: type code, base, type name, IVA amount,
        ' surcharge amount and total.
        lstIva.Rows.Clear()
        'MODIFICACION 7/9/2011. Factura Definitiva
        ConsultaSQL("SELECT IvaFacturaProveedor.*,TiposIva.Nombre as NomIva FROM IvaFacturaProveedor LEFT OUTER JOIN TiposIva ON IvaFacturaProveedor.TipoIva=TiposIva.NIva WHERE IvaFacturaProveedor.NFactura='" & Replace(NFactura, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            For Each DR As DataRow In Datos.Tables(0).Rows
                With lstIva
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells(0).Value = CStr(ExtraeCampo(DR.Item("TipoIva"), ""))
                    .Rows(.Rows.Count - 1).Cells(1).Value = CDbl(ExtraeCampo(DR.Item("BaseImponible"), 0)).ToString("0.00")
                    .Rows(.Rows.Count - 1).Cells(2).Value = CStr(ExtraeCampo(DR.Item("NomIva"), ""))
                    .Rows(.Rows.Count - 1).Cells(3).Value = CDbl(ExtraeCampo(DR.Item("CuotaIva"), 0)).ToString("0.00")
                    .Rows(.Rows.Count - 1).Cells(4).Value = CDbl(ExtraeCampo(DR.Item("CuotaRecargo"), 0)).ToString("0.00")
                    .Rows(.Rows.Count - 1).Cells(5).Value = CDbl(ExtraeCampo(DR.Item("Total"), 0)).ToString("0.00")
                End With
            Next

            ' The IVA type combo shows the name from the first VAT row only.
            cbTipoIVA.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NomIva"), "")
        End If

        ' The SQL CASE turns Clase codes 0 to 5 into payment names. Any other code gives NULL,
        ' which shows as an empty cell.
        ConsultaSQL("SELECT Numero,Fecha,Total,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia'  WHEN 5 THEN 'Tarjeta'  END as Clase FROM VencimientosFacturasProveedor WHERE NFactura='" & Replace(NFactura, "'", "''") & "' ORDER BY Numero", Datos)
        dgVencimientos2.Rows.Clear()
        For Each DR As DataRow In Datos.Tables(0).Rows
            Dim i As Integer
            i = dgVencimientos2.Rows.Add
            dgVencimientos2.Rows(i).Cells(cNumero.Name).Value = ExtraeCampo(DR.Item("Numero"), "")
            ' A null due date shows as today's date in dd/MM/yyyy.
            dgVencimientos2.Rows(i).Cells(cFecha.Name).Value = Format(CDate(ExtraeCampo(DR.Item("Fecha"), Now)), "dd/MM/yyyy")
            dgVencimientos2.Rows(i).Cells(cTotal.Name).Value = ExtraeCampo(DR.Item("Total"), "")
            dgVencimientos2.Rows(i).Cells(cClase.Name).Value = ExtraeCampo(DR.Item("Clase"), "")
        Next

        ' TotalVencimientos is called only after the due-date grid has been filled.
        TotalVencimientos()

        ' The serial-number table is cleared and reloaded only when there is an invoice number.
        ' With an empty NFactura it keeps its previous rows.
        If NFactura <> "" Then

            ConsultaSQL("Select * from NumerosSerie Where NFacturaEntrada='" & Replace(NFactura, "'", "''") & "'", Datos)
            numerosSerie.Rows.Clear()
            For Each DR As DataRow In Datos.Tables(0).Rows
                ' Every column of NumerosSerie is copied into a numerosSerie row, and
                ' MesesGarantia becomes 0 when it is null.
                numerosSerie.AddNumSerieRow(ExtraeCampo(DR.Item("NArticulo"), ""), ExtraeCampo(DR.Item("NumSerie"), ""), ExtraeCampo(DR.Item("NAlbaranEntrada"), ""), ExtraeCampo(DR.Item("NAlbaranSalida"), ""), ExtraeCampo(DR.Item("NTicket"), ""), ExtraeCampo(DR.Item("NFacturaEntrada"), ""), ExtraeCampo(DR.Item("NFacturaSalida"), ""), ExtraeCampo(DR.Item("MesesGarantia"), 0), ExtraeCampo(DR.Item("Comentario"), ""))
            Next
        End If


    End Sub
#End Region

End Class
