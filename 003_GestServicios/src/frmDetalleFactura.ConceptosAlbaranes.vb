' Turns a set of delivery notes (albaranes) into the concept grid of a new invoice. The albaranes
' are read in one query, ordered by date and number. For each one the grid gets a header row, then
' its article lines, its labour lines and a blank separator row, and that albarán's serial numbers
' are loaded into the numerosSerie table. Article and free-text lines also carry their attached
' fees (tasas) in a cell Tag. When every albarán is done, the form is switched to new-invoice mode
' with today's date and a proposed number, and the totals are recalculated.
Imports System.Drawing.Point
Imports System.Drawing.Color
Imports System.Drawing.Bitmap
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports GarreTo
Imports System.Windows.Forms.TextBoxConFormatoVB
Imports System.Security.Cryptography.X509Certificates

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the albaranes listed in the first NAlbaranes entries of Albaranes and appends rows to
    ''' dgConceptos without clearing the grid first. It also changes form state: chDescuento,
    ''' numerosSerie, NFactura, NuevaFactura and the header controls.
    ''' </summary>
    Private Sub CargarConceptosAlbaranes()
        Dim DatosConceptos, Datos, DatosConfig As DataSet
        Bloqueo = True 'Ponemos bloqueo de controles, para que al precargar el albarán no se actualicen los controles
        TotalMateriales = 0

        'Creamos un string de parámetros para la consulta de todos los albaranes de una sola vez
        Dim Albs As String = ""
        Dim index As Integer = 0
        ' Builds a quoted, comma-separated list for the IN clause. For albaranes A1 and A2 the
        ' loop gives 'A1','A2', with a trailing comma.
        For a As Integer = index To NAlbaranes - 1
            Albs = Albs & "'" & LiteralSQL(Albaranes(a)) & "',"
        Next
        ' Drops the final comma. This expects at least one albarán in the list.
        Albs = Mid(Albs, 1, Albs.Length - 1)

        'Traemos todos los albaranes de una sola vez
        ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran IN (" & Albs & ") ORDER BY Fecha,NAlbaran", Datos)

        ' Rows come in Fecha then NAlbaran order, so the invoice lists albaranes in that order
        ' even when Albaranes holds them differently.
        For i As Integer = 0 To Datos.Tables(0).Rows.Count - 1
            'Obtenemos dato de fecha del albarán
            Dim FechaAlbaran As String
            ' Gives the date with a two-digit year, as used in the header text below.
            FechaAlbaran = Format(CDate(ExtraeCampo(Datos.Tables(0).Rows(i).Item("Fecha"), "")), "dd/MM/yy")
            Dim Cantidad, Abono As Decimal
            Dim Valor As Decimal
            Dim Facturar As Boolean
            Dim DtoNeto As String
            Dim Importe As Decimal
            Dim concepto As String = ""

            'Obtenemos dato de numero de albaran
            Dim NAlbaranM As String = ExtraeCampo(Datos.Tables(0).Rows(i).Item("NManual"), "")
            ' The manual number is shown when present; otherwise the header falls back to the
            ' system NAlbaran.
            If NAlbaranM <> "" Then
                concepto = NAlbaranM
            Else
                concepto = Datos.Tables(0).Rows(i).Item("NAlbaran")
            End If

            'Guardamos fila de concepto de albaran
            Dim nfila As Integer = dgConceptos.Rows.Add
            dgConceptos.Rows(nfila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cTipo.Name).Value = 0
            ' The header row has tipo 0 and no numeric cells, so it carries only the albarán
            ' number and date.
            dgConceptos.Rows(nfila).Cells(cConcepto.Name).Value = "ALBARAN Nº " & concepto & " **************** Fecha: " & FechaAlbaran
            dgConceptos.Rows(nfila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cImporte.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cImporteNeto.Name).Value = ""

            'Vamos a por todos los conceptos de albaranes de artículos
            ConsultaSQL("SELECT DetalleAlbaran.*, SubcuentasVentas.Nombre As Subcuenta, Articulos.ObligarNumSerie,Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock, Albaranes.ValoradoPVP as ValoradoPVP FROM DetalleAlbaran LEFT OUTER JOIN Articulos ON DetalleAlbaran.Referencia=Articulos.Referencia LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta LEFT OUTER JOIN Albaranes ON DetalleAlbaran.NAlbaran=Albaranes.NAlbaran" + _
            " WHERE DetalleAlbaran.NAlbaran='" + LiteralSQL(Datos.Tables(0).Rows(i).Item("NAlbaran")) + _
            "' ORDER BY DetalleAlbaran.NConcepto", DatosConfig)

            For Each filaconcepto As DataRow In DatosConfig.Tables(0).Rows
                Cantidad = ExtraeCampo(filaconcepto.Item("Cantidad"), 0)
                Abono = ExtraeCampo(filaconcepto.Item("Abono"), 0)
                Facturar = ExtraeCampo(filaconcepto.Item("Facturar"), True)

                ' An article line is shown only when it has a reference, is marked for invoicing
                ' and its quantity net of returns is not zero. A referenced line whose returns
                ' cancel it out fails this test and also the ElseIf, so it is left out entirely.
                If (Cantidad - Abono) <> 0 And filaconcepto("Referencia") <> "" And Facturar Then
                    nfila = dgConceptos.Rows.Add
                    dgConceptos.Rows(nfila).Cells(cReferencia.Name).Value = filaconcepto.Item("Referencia")
                    dgConceptos.Rows(nfila).Cells(cTipo.Name).Value = 1 'TIPO ARTÍCULO
                    dgConceptos.Rows(nfila).Cells(cConcepto.Name).Value = ExtraeCampo(filaconcepto.Item("Concepto"), "")
                    ' The quantity shown is net of Abono. For example, Cantidad 5 and Abono 1 show
                    ' 4.
                    dgConceptos.Rows(nfila).Cells(cCantidad.Name).Value = Cantidad - Abono
                    Valor = ExtraeCampo(filaconcepto.Item("PRecio"), 0)
                    DtoNeto = ExtraeCampo(filaconcepto.Item("DTO"), 0)
                    If DtoNeto > 0 Then
                        ' Any discounted line ticks chDescuento. Nothing here clears it, so it
                        ' stays ticked for the rest of the load.
                        chDescuento.Checked = True
                    End If

                    ' Line amount is net quantity times price minus the percentage discount. With
                    ' net 4, price 10 and Dto 20, this is 4 * (10 - 2) = 32, shown as "32.00".
                    Importe = (Cantidad - Abono) * (Valor - (Valor * DtoNeto / 100))
                    ' Without subcuentaSerie, the article's own sales subaccount is used, falling
                    ' back to the first combo item. With subcuentaSerie, every line takes the
                    ' value held in cSubcuenta.Tag.
                    If Not subcuentaSerie Then
                        If ExtraeCampo(filaconcepto.Item("Subcuenta"), "") <> "" Then
                            dgConceptos.Rows(nfila).Cells(cSubcuenta.Name).Value = ExtraeCampo(filaconcepto.Item("Subcuenta"), "")
                        Else
                            dgConceptos.Rows(nfila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                        End If
                    Else
                        dgConceptos.Rows(nfila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                    End If
                    dgConceptos.Rows(nfila).Cells(cPrecio.Name).Value = Format(Valor, "0.0000")
                    ' A zero discount is left blank instead of showing 0.00.
                    dgConceptos.Rows(nfila).Cells(cDto.Name).Value = IIf(DtoNeto = 0, "", Format(CDbl(DtoNeto), "0.00"))
                    dgConceptos.Rows(nfila).Cells(cImporte.Name).Value = Format(Importe, "0.00")
                    ' The net price, net discount and net amount are copied as stored on the
                    ' albarán line, not recalculated.
                    dgConceptos.Rows(nfila).Cells(cPrecioNeto.Name).Value = ExtraeCampo(filaconcepto.Item("Neto"), "")
                    dgConceptos.Rows(nfila).Cells(cDtoNeto.Name).Value = ExtraeCampo(filaconcepto.Item("DtoNeto"), "")
                    dgConceptos.Rows(nfila).Cells(cImporteNeto.Name).Value = ExtraeCampo(filaconcepto.Item("ImporteNeto"), "")

                    'Ponemos artículo a extinguir si procede
                    dgConceptos.Rows(nfila).Cells(cNArticulo.Name).Value = ExtraeCampo(filaconcepto.Item("NArticulo"), "") 'Necesario para evitar duplicidad
                    ' Articles flagged AExtinguir have the whole row drawn in red.
                    If ExtraeCampo(filaconcepto.Item("AExtinguir"), False) Then
                        dgConceptos.Rows(nfila).DefaultCellStyle.ForeColor = Color.Red
                    End If

                    ' The Tag records whether the article requires serial numbers: "1" if
                    ' required, "0" otherwise or when the value is missing.
                    dgConceptos.Rows(nfila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(filaconcepto.Item("ObligarNumSerie"), False), "1", "0")

                    ' The tooltip is built only when the join found the article. Lines whose
                    ' reference has no Articulos row get none.
                    If ExtraeCampo(filaconcepto.Item("NombreArt"), "") <> "" Then
                        Dim NomArt As String = ExtraeCampo(filaconcepto.Item("NombreArt"), "")
                        Dim RefArt As String = ExtraeCampo(filaconcepto.Item("Referencia"), "")
                        ' The price from ExtraerPrecio is formatted to four decimals and converted
                        ' back, so it is rounded to four places before it is shown.
                        Dim Precio As Decimal = Format(ExtraerPrecio(filaconcepto.Item("NArticuloArt")), "0.0000")
                        Dim StockMinimo As Decimal = ExtraeCampo(filaconcepto.Item("StockMinimo"), 0)
                        Dim Stock As Decimal = ExtraeCampo(filaconcepto.Item("Stock"), 0)
                        Dim ToolTipText As String = "Referencia:" & vbCrLf & RefArt & vbCrLf & vbCrLf & _
                            "Nombre:" & vbCrLf & NomArt & vbCrLf & vbCrLf & _
                            "PVP: " & Format(Precio, "#,##0.0000") & vbCrLf & _
                            "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        dgConceptos.Item(cReferencia.Name, nfila).ToolTipText = ToolTipText
                        dgConceptos.Item(cConcepto.Name, nfila).ToolTipText = ToolTipText

                    End If

                    ' Fees are looked up per albarán line, keyed by NAlbaran plus NConcepto.
                    ConsultaSQL("Select TasasAlbaran.*,Tasas.Nombre from TasasAlbaran INNER JOIN Tasas ON Tasas.NTasa=TasasAlbaran.NTasa WHere NAlbaran='" & LiteralSQL(Datos.Tables(0).Rows(i).Item("NAlbaran")) & "' and NConcepto='" & LiteralSQL(ExtraeCampo(filaconcepto.Item("NConcepto"), "")) & "'", DatosConceptos)
                    If DatosConceptos.Tables(0).Rows.Count > 0 Then
                        Dim TablaTasas As New dsTasas.TasasDataTable
                        For Each tasa As DataRow In DatosConceptos.Tables(0).Rows
                            TablaTasas.AddTasasRow(ExtraeCampo(tasa.Item("NArticulo"), ""), _
                                                   ExtraeCampo(tasa.Item("NTasa"), ""), _
                                                   ExtraeCampo(tasa.Item("Nombre"), ""), _
                                                   ExtraeCampo(tasa.Item("Precio"), ""))
                        Next

                        ' The Tag holds a typed TasasDataTable with the line's fees. It is set
                        ' only when at least one fee exists, so a line without fees keeps an unset
                        ' Tag.
                        dgConceptos.Rows(nfila).Cells(cTasas.Name).Tag = TablaTasas
                    End If
                ElseIf (filaconcepto("Referencia") = "" And Facturar) Then
                    ' Lines without a reference are treated as free text with tipo 0. They are
                    ' kept even at zero net quantity, for example as comment lines.
                    nfila = dgConceptos.Rows.Add
                    dgConceptos.Rows(nfila).Cells(cReferencia.Name).Value = ""
                    dgConceptos.Rows(nfila).Cells(cTipo.Name).Value = 0
                    dgConceptos.Rows(nfila).Cells(cConcepto.Name).Value = ExtraeCampo(filaconcepto.Item("Concepto"), "")
                    ' A zero net quantity is shown blank. The amount below is still computed and
                    ' shows 0.00 in that case.
                    dgConceptos.Rows(nfila).Cells(cCantidad.Name).Value = IIf(Cantidad - Abono = 0, "", Cantidad - Abono)
                    Valor = ExtraeCampo(filaconcepto.Item("PRecio"), 0)
                    DtoNeto = ExtraeCampo(filaconcepto.Item("DTO"), 0)
                    If DtoNeto > 0 Then
                        chDescuento.Checked = True
                    End If

                    Importe = (Cantidad - Abono) * (Valor - (Valor * DtoNeto / 100))
                    If Not subcuentaSerie Then
                        If ExtraeCampo(filaconcepto.Item("Subcuenta"), "") <> "" Then
                            dgConceptos.Rows(nfila).Cells(cSubcuenta.Name).Value = ExtraeCampo(filaconcepto.Item("Subcuenta"), "")
                        Else
                            dgConceptos.Rows(nfila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                        End If
                    Else
                        dgConceptos.Rows(nfila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                    End If
                    ' Unlike article lines, a zero price is left blank here.
                    dgConceptos.Rows(nfila).Cells(cPrecio.Name).Value = IIf(Valor = 0, "", Format(Valor, "0.0000"))
                    dgConceptos.Rows(nfila).Cells(cDto.Name).Value = IIf(DtoNeto = 0, "", Format(CDbl(DtoNeto), "0.00"))
                    dgConceptos.Rows(nfila).Cells(cImporte.Name).Value = Format(Importe, "0.00")
                    ' Free-text lines never carry net price, net discount or net amount.
                    dgConceptos.Rows(nfila).Cells(cPrecioNeto.Name).Value = ""
                    dgConceptos.Rows(nfila).Cells(cDtoNeto.Name).Value = ""
                    dgConceptos.Rows(nfila).Cells(cImporteNeto.Name).Value = ""

                    'Ponemos artículo a extinguir si procede
                    If ExtraeCampo(filaconcepto.Item("AExtinguir"), False) Then
                        dgConceptos.Rows(nfila).DefaultCellStyle.ForeColor = Color.Red
                    End If

                    ' The fee lookup matches the article branch, so free-text lines can also carry
                    ' fees in the cTasas Tag.
                    ConsultaSQL("Select TasasAlbaran.*,Tasas.Nombre from TasasAlbaran INNER JOIN Tasas ON Tasas.NTasa=TasasAlbaran.NTasa WHere NAlbaran='" & LiteralSQL(Datos.Tables(0).Rows(i).Item("NAlbaran")) & "' and NConcepto='" & LiteralSQL(ExtraeCampo(filaconcepto.Item("NConcepto"), "")) & "'", DatosConceptos)
                    If DatosConceptos.Tables(0).Rows.Count > 0 Then
                        Dim TablaTasas As New dsTasas.TasasDataTable
                        For Each tasa As DataRow In DatosConceptos.Tables(0).Rows
                            TablaTasas.AddTasasRow(ExtraeCampo(tasa.Item("NArticulo"), ""), _
                                                   ExtraeCampo(tasa.Item("NTasa"), ""), _
                                                   ExtraeCampo(tasa.Item("Nombre"), ""), _
                                                   ExtraeCampo(tasa.Item("Precio"), ""))

                        Next
                        dgConceptos.Rows(nfila).Cells(cTasas.Name).Tag = TablaTasas

                    End If

                End If
            Next

            'Vamos a por los conceptos de albaranes de mano de obra
            ConsultaSQL("SELECT * FROM DetalleAlbaran2 WHERE NAlbaran='" + LiteralSQL(Datos.Tables(0).Rows(i).Item("NAlbaran")) + "'", DatosConfig)
            ' Labour lines have no Abono column, so the quantity is used as stored. The same
            ' reference and Facturar tests split them into tipo 2 rows or tipo 0 free-text rows,
            ' and no fees are loaded for them.
            For Each filaconcepto As DataRow In DatosConfig.Tables(0).Rows
                Cantidad = ExtraeCampo(filaconcepto.Item("Cantidad"), 0)
                Facturar = ExtraeCampo(filaconcepto.Item("Facturar"), True)

                If filaconcepto.Item("Referencia") <> "" And Facturar Then
                    nfila = dgConceptos.Rows.Add
                    dgConceptos.Rows(nfila).Cells(cReferencia.Name).Value = filaconcepto.Item("Referencia")
                    dgConceptos.Rows(nfila).Cells(cTipo.Name).Value = 2 'TIPO MANO DE OBRA
                    ' For labour, the concept text comes from the Operario column.
                    dgConceptos.Rows(nfila).Cells(cConcepto.Name).Value = ExtraeCampo(filaconcepto.Item("Operario"), "")
                    dgConceptos.Rows(nfila).Cells(cCantidad.Name).Value = ExtraeCampo(filaconcepto.Item("Cantidad"), "")
                    DtoNeto = ExtraeCampo(filaconcepto.Item("Dto"), 0)
                    If DtoNeto > 0 Then
                        chDescuento.Checked = True
                    End If
                    If DtoNeto = "" Then
                        DtoNeto = 0
                    End If
                    Valor = ExtraeCampo(filaconcepto.Item("Precio"), 0)
                    dgConceptos.Rows(nfila).Cells(cPrecio.Name).Value = Format(Valor, "0.0000")
                    dgConceptos.Rows(nfila).Cells(cDto.Name).Value = IIf(DtoNeto = 0, "", Format(CDbl(DtoNeto), "0.00"))
                    ' The labour amount is formatted with four decimals, whereas article amounts
                    ' use two. For example, 3 * (25 - 2.5) = 67.5 is shown as "67.5000".
                    dgConceptos.Rows(nfila).Cells(cImporte.Name).Value = Format(Cantidad * (Valor - (Valor * DtoNeto / 100)), "0.0000")
                    dgConceptos.Rows(nfila).Cells(cPrecioNeto.Name).Value = ExtraeCampo(filaconcepto.Item("Neto"), "")
                    dgConceptos.Rows(nfila).Cells(cDtoNeto.Name).Value = ExtraeCampo(filaconcepto.Item("DtoNeto"), "")
                    dgConceptos.Rows(nfila).Cells(cImporteNeto.Name).Value = ExtraeCampo(filaconcepto.Item("ImporteNeto"), "")
                ElseIf Facturar Then
                    ' Unreferenced labour lines are kept whenever Facturar is true, with no
                    ' quantity condition.
                    nfila = dgConceptos.Rows.Add
                    dgConceptos.Rows(nfila).Cells(cReferencia.Name).Value = ""
                    dgConceptos.Rows(nfila).Cells(cTipo.Name).Value = 0
                    dgConceptos.Rows(nfila).Cells(cConcepto.Name).Value = ExtraeCampo(filaconcepto.Item("Operario"), "")
                    ' A zero quantity is shown blank, and the amount still evaluates to zero.
                    dgConceptos.Rows(nfila).Cells(cCantidad.Name).Value = IIf(Cantidad = 0, "", Cantidad)
                    DtoNeto = ExtraeCampo(filaconcepto.Item("Dto"), 0)
                    If DtoNeto > 0 Then
                        chDescuento.Checked = True
                    End If
                    If DtoNeto = "" Then
                        DtoNeto = 0
                    End If

                    Valor = ExtraeCampo(filaconcepto.Item("Precio"), 0)
                    ' The zero-price blanking and empty net columns mirror the free-text article
                    ' branch.
                    dgConceptos.Rows(nfila).Cells(cPrecio.Name).Value = IIf(Valor = 0, "", Format(Valor, "0.0000"))
                    dgConceptos.Rows(nfila).Cells(cDto.Name).Value = IIf(DtoNeto = 0, "", Format(CDbl(DtoNeto), "0.00"))
                    dgConceptos.Rows(nfila).Cells(cImporte.Name).Value = Format(Cantidad * (Valor - (Valor * DtoNeto / 100)), "0.0000")
                    dgConceptos.Rows(nfila).Cells(cPrecioNeto.Name).Value = ""
                    dgConceptos.Rows(nfila).Cells(cDtoNeto.Name).Value = ""
                    dgConceptos.Rows(nfila).Cells(cImporteNeto.Name).Value = ""
                End If
            Next

            'Escogemos los numeros de serie
            ConsultaSQL("Select * from NumerosSerie Where NAlbaranSalida='" & LiteralSQL(Datos.Tables(0).Rows(i).Item("NAlbaran")) & "'", DatosConfig)
            ' The serial-number table is cleared on each pass of the outer loop. After the loop it
            ' therefore holds only the rows of the last albarán in date order.
            Me.numerosSerie.Rows.Clear()
            For Each fila As DataRow In DatosConfig.Tables(0).Rows
                ' Each serial number row is copied with its entry and exit documents and warranty
                ' months. MesesGarantia defaults to 0 and the other fields default to empty
                ' strings.
                numerosSerie.AddNumSerieRow(ExtraeCampo(fila.Item("NArticulo"), ""), _
                                        ExtraeCampo(fila.Item("NumSerie"), ""), _
                                        ExtraeCampo(fila.Item("NAlbaranEntrada"), ""), _
                                        ExtraeCampo(fila.Item("NAlbaranSalida"), ""), _
                                        ExtraeCampo(fila.Item("NTicket"), ""), _
                                        ExtraeCampo(fila.Item("NFacturaEntrada"), ""), _
                                        ExtraeCampo(fila.Item("NFacturaSalida"), ""), _
                                        ExtraeCampo(fila.Item("MesesGarantia"), 0), _
                                        ExtraeCampo(fila.Item("Comentario"), ""))
            Next

            'Añadimos fila en blanco para separar datos tras cada albarán
            nfila = dgConceptos.Rows.Add
            ' The separator row uses tipo 0 with empty cells, the same shape as the header row but
            ' without text.
            dgConceptos.Rows(nfila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cTipo.Name).Value = 0
            dgConceptos.Rows(nfila).Cells(cConcepto.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cImporte.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(nfila).Cells(cImporteNeto.Name).Value = ""

        Next

        ' The subaccount-per-series configuration is applied once, after all rows have been added.
        If subcuentaSerie Then
            CargaConfiguracionSubcuentaSerie()
        End If

        ' The form is then prepared as a new invoice. These calls run after the grid is complete
        ' and while Bloqueo is still set.
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        ' The invoice date is always today, not the date of any albarán.
        dpFecha.Value = Now.Date
        ' NFactura joins the series text and the proposed number. Series "A" with number "0005"
        ' gives "A0005".
        lbNFactura.Text = ComprobarHuecos()
        NFactura = cbSerie.Text & lbNFactura.Text
        NuevaFactura = True
        cbSerie.Enabled = True
        cbFormaPago.SelectedIndex = 0
        ' Totals are recalculated over the finished grid. Bloqueo is cleared only afterwards, as
        ' the final step.
        CalcularImporte()
        Bloqueo = False


    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal. For example, O'Brien
    ''' becomes O''Brien, and Nothing becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Shared Function LiteralSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

End Class
