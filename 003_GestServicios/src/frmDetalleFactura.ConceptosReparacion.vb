' Fills the invoice-detail grid dgConceptos from the repair orders in Reparaciones. Each repair
' becomes a header row, then its billable material lines, then its billable labour lines, then a
' blank separator. Each repair's lines are read with ConsultaSQL into a DataSet and copied cell by
' cell into a sale block (Precio, Dto, Importe) and a cost block (PrecioNeto, DtoNeto,
' ImporteNeto). Once every repair is loaded, the form is switched into new-invoice state, a number
' is taken from ComprobarHuecos, and CalcularImporte recomputes totals from the filled grid.
' Bloqueo stays True for the whole load.
Imports GarreTo
Imports System.Drawing.Printing

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form


    Private Sub CargarConceptosReparacion()
        Bloqueo = True
        TotalMateriales = 0
        Dim Precio As Decimal, Importe As Decimal
        Dim CalculoImporte As Decimal
        Dim DS As DataSet, DS2 As DataSet
        Dim Fecha As String
        Dim Facturar As Boolean
        Dim Dto As String
        Dim CadenaReparaciones As String = ""
        Dim Pos As Integer = 0
        Dim NReparacion As String
        Dim Costeo As Decimal
        Dim rw As DataRow
        'FASE  1: MANO DE OBRA Y GASTOS 
        For Pos = 0 To Reparaciones.Length - 1
            ' Each repair number is wrapped in quotes with embedded apostrophes doubled, so R'1
            ' becomes 'R''1', building the text of the SQL IN list.
            CadenaReparaciones &= "'" & Replace(Reparaciones(Pos), "'", "''") & "',"
        Next
        ' Drops the trailing comma. With an empty Reparaciones array the length passed to Mid is
        ' -1 and Mid raises an ArgumentException, so at least one repair is required.
        CadenaReparaciones = Mid(CadenaReparaciones, 1, CadenaReparaciones.Length - 1)
        'Ordenamos las reparaciones en funcion de la fecha de inicio
        ConsultaSQL("SELECT * FROM Reparaciones WHERE NReparacion IN (" & CadenaReparaciones & ") ORDER BY FechaInicio,NReparacion", DS2)
        Dim fila As Integer
        Dim c As Integer
        ' Rows come back ordered by start date and then by number, so the grid groups lines repair
        ' by repair in that order.
        For fila = 0 To DS2.Tables(0).Rows.Count - 1
            ' CDate is applied with an empty-string default, so each repair needs a FechaInicio
            ' that converts to a date.
            Fecha = Format(CDate(ExtraeCampo(DS2.Tables(0).Rows(fila)("FechaInicio"), "")), "dd/MM/yy")
            NReparacion = DS2.Tables(0).Rows(fila)("NReparacion")
            Dim ii As Integer
            ' Header row with Tipo 0 and no quantity or prices; only the concept text identifies
            ' the repair.
            ii = dgConceptos.Rows.Add
            dgConceptos.Rows(ii).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(ii).Cells(cTipo.Name).Value = 0
            dgConceptos.Rows(ii).Cells(cConcepto.Name).Value = "REPARACIÓN Nº " & NReparacion & " **************** Fecha: " & Fecha
            dgConceptos.Rows(ii).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(ii).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(ii).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(ii).Cells(cImporte.Name).Value = ""
            dgConceptos.Rows(ii).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(ii).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(ii).Cells(cImporteNeto.Name).Value = ""

            ' Materials of this repair in NConcepto order. The left joins keep lines whose
            ' Referencia matches no article, leaving the article columns null.
            ConsultaSQL("SELECT DetalleReparacion.*, SubcuentasVentas.Nombre As Subcuenta, Articulos.ObligarNumSerie,Articulos.CosteSinIva, " & _
                              "Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt," & _
                              "Articulos.StockMinimo,Articulos.Stock " & _
                              "FROM DetalleReparacion LEFT OUTER JOIN Articulos ON DetalleReparacion.Referencia=Articulos.Referencia  " & _
                              "LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta  " & _
                              "LEFT OUTER JOIN Reparaciones ON DetalleReparacion.NReparacion=Reparaciones.NReparacion " & _
                              "WHERE DetalleReparacion.NReparacion='" & Replace(DS2.Tables(0).Rows(fila)("NReparacion"), "'", "''") & "' ORDER BY DetalleReparacion.NConcepto", DS)
            For Each rw In DS.Tables(0).Rows
                Importe = ExtraeCampo(rw("Cantidad"), 0)
                ' A null Facturar counts as billable, so only lines explicitly marked False are
                ' skipped.
                Facturar = ExtraeCampo(rw("Facturar"), True)
                If Facturar Then
                    c = dgConceptos.Rows.Add
                    dgConceptos.Rows(c).Cells(cReferencia.Name).Value = rw("Referencia")
                    dgConceptos.Rows(c).Cells(cTipo.Name).Value = 1
                    dgConceptos.Rows(c).Cells(cConcepto.Name).Value = ExtraeCampo(rw("Concepto"), "")
                    dgConceptos.Rows(c).Cells(cCantidad.Name).Value = Importe
                    ' With subcuentaSerie off, the article's subaccount name is used, or the first
                    ' entry of the cSubcuenta column when the article has none. With it on, every
                    ' line takes the value held in cSubcuenta.Tag.
                    If Not subcuentaSerie Then
                        If ExtraeCampo(rw("Subcuenta"), "") <> "" Then
                            dgConceptos.Rows(c).Cells(cSubcuenta.Name).Value = ExtraeCampo(rw("Subcuenta"), "")
                        Else
                            dgConceptos.Rows(c).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                        End If
                    Else
                        dgConceptos.Rows(c).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                    End If
                    Precio = ExtraeCampo(rw("Precio"), 0)
                    Dto = ExtraeCampo(rw("DTO"), 0)
                    ' Dto is a String, so this comparison and the arithmetic below rely on
                    ' implicit conversion. Any discounted line turns chDescuento on, and nothing
                    ' here turns it off.
                    If Dto > 0 Then chDescuento.Checked = True
                    ' The discount applies to the unit price before multiplying by quantity: 2
                    ' units at 10 with Dto 15 give 2 * (10 - 1.5) = 17.00.
                    CalculoImporte = Importe * (Precio - Precio * Dto / 100)
                    ' Tag "1" flags articles that require serial numbers; the cell value itself is
                    ' left untouched.
                    dgConceptos.Rows(c).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(rw("ObligarNumSerie"), False), "1", "0")
                    dgConceptos.Rows(c).Cells(cPrecio.Name).Value = Format(Precio, "0.0000")
                    dgConceptos.Rows(c).Cells(cDto.Name).Value = IIf(Dto = 0, "", Format(CDbl(Dto), "0.00"))
                    dgConceptos.Rows(c).Cells(cImporte.Name).Value = Format(CalculoImporte, "0.00")

                    ' The cost side uses the article's CosteSinIva with no discount, so
                    ' ImporteNeto is quantity times that cost, e.g. 2 * 4.5 = 9.
                    dgConceptos.Rows(c).Cells(cPrecioNeto.Name).Value = ExtraeCampo(rw("CosteSinIva"), "")
                    dgConceptos.Rows(c).Cells(cDtoNeto.Name).Value = 0
                    dgConceptos.Rows(c).Cells(cImporteNeto.Name).Value = Importe * ExtraeCampo(rw("CosteSinIva"), 0)

                    dgConceptos.Rows(c).Cells(cNArticulo.Name).Value = ExtraeCampo(rw("NArticulo"), "")
                    ' Articles flagged AExtinguir are shown in red across the whole row.
                    If ExtraeCampo(rw("AExtinguir"), False) Then
                        dgConceptos.Rows(c).DefaultCellStyle.ForeColor = Color.Red
                    End If

                    'Tooltip 
                    If ExtraeCampo(rw("NombreArt"), "") <> "" Then
                        Dim infoArt As String
                        Dim Nombre As String
                        Dim Referencia As String
                        Dim coste As Decimal
                        Dim stock As Decimal
                        Dim stockMinimo As Decimal

                        ' The tooltip is built only when the join found an article name. Its PVP
                        ' figure comes from ExtraerPrecio on the article number, not from the
                        ' line's own Precio.
                        Nombre = ExtraeCampo(rw("NombreArt"), "")
                        Referencia = ExtraeCampo(rw("Referencia"), "")

                        coste = Format(ExtraerPrecio(rw("NArticuloArt")), "0.0000")
                        stockMinimo = ExtraeCampo(rw("StockMinimo"), 0)
                        stock = ExtraeCampo(rw("Stock"), 0)
                        infoArt = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & _
                                "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & _
                                "PVP: " & Format(coste, "#,##0.0000") & vbCrLf & _
                                "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(stockMinimo, "#,##0.00")

                        ' The same text goes on both the reference and concept cells.
                        dgConceptos(cReferencia.Name, c).ToolTipText = infoArt
                        dgConceptos(cConcepto.Name, c).ToolTipText = infoArt

                    End If

                End If
            Next

            ' Labour lines: Referencia in DetalleReparacion2 is matched against the operator
            ' number, whose PrecioNeto feeds the cost side.
            ConsultaSQL("SELECT DetalleReparacion2.*,Operarios.PrecioNeto FROM DetalleReparacion2 " & _
                          "LEFT OUTER JOIN Operarios ON Operarios.NOperario=DetalleReparacion2.Referencia " & _
                          "WHERE NReparacion='" & Replace(DS2.Tables(0).Rows(fila)("NReparacion"), "'", "''") & "'", DS)
            For Each rw In DS.Tables(0).Rows
                Importe = ExtraeCampo(rw("Cantidad"), 0)
                Facturar = ExtraeCampo(rw("Facturar"), True)
                If Facturar Then
                    c = dgConceptos.Rows.Add
                    dgConceptos.Rows(c).Cells(cReferencia.Name).Value = rw("Referencia") 'Añadido referencia
                    ' Tipo 2 marks labour rows, which are never flagged as needing serial numbers.
                    dgConceptos.Rows(c).Cells(cTipo.Name).Value = 2
                    dgConceptos.Rows(c).Cells(cConcepto.Name).Value = ExtraeCampo(rw("Operario"), "")
                    dgConceptos.Rows(c).Cells(cCantidad.Name).Value = ExtraeCampo(rw("Cantidad"), "")
                    dgConceptos.Rows(c).Cells(cNumsSerie.Name).Tag = "0"
                    Dto = ExtraeCampo(rw("Dto"), 0)
                    If Dto > 0 Then chDescuento.Checked = True
                    ' An empty Dto is reset to 0 so the numeric expressions that follow have a
                    ' value.
                    If Dto = "" Then Dto = 0
                    Precio = ExtraeCampo(rw("Precio"), 0)
                    dgConceptos.Rows(c).Cells(cPrecio.Name).Value = Format(Precio, "0.0000")
                    dgConceptos.Rows(c).Cells(cDto.Name).Value = IIf(Dto = 0, "", Format(CDbl(Dto), "0.00"))
                    ' Unlike materials, the labour Importe is formatted with four decimals: 3
                    ' hours at 25 with Dto 10 give 3 * (25 - 2.5) = 67.5000.
                    dgConceptos.Rows(c).Cells(cImporte.Name).Value = Format(Importe * (Precio - Precio * Dto / 100), "0.0000")
                    dgConceptos.Rows(c).Cells(cPrecioNeto.Name).Value = Format(ExtraeCampo(rw("PrecioNeto"), 0), "0.0000")
                    dgConceptos.Rows(c).Cells(cDtoNeto.Name).Value = 0
                    dgConceptos.Rows(c).Cells(cImporteNeto.Name).Value = Format(ExtraeCampo(rw("Cantidad"), 0) * ExtraeCampo(rw("PrecioNeto"), 0), "0.0000")

                End If
            Next
            ' A blank Tipo 0 row closes each repair's block.
            c = dgConceptos.Rows.Add
            dgConceptos.Rows(c).Cells(cReferencia.Name).Value = "" 'Añadido referencia
            dgConceptos.Rows(c).Cells(cTipo.Name).Value = 0
            dgConceptos.Rows(c).Cells(cConcepto.Name).Value = ""
            dgConceptos.Rows(c).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(c).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(c).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(c).Cells(cImporte.Name).Value = ""
            dgConceptos.Rows(c).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(c).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(c).Cells(cImporteNeto.Name).Value = ""
        Next
        ' Called only when subcuentaSerie is on, and only after every row has been added.
        If subcuentaSerie Then
            CargaConfiguracionSubcuentaSerie()
        End If
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        dpFecha.Value = Now.Date
        ' The number shown is joined to the series text to form NFactura; series "A" with number
        ' "12" gives "A12".
        lbNFactura.Text = ComprobarHuecos()
        NFactura = cbSerie.Text & lbNFactura.Text
        NuevaFactura = True
        cbSerie.Enabled = True
        cbFormaPago.SelectedIndex = 0
        ' Totals are recomputed from the rows just filled, before Bloqueo is released.
        CalcularImporte()
        Bloqueo = False

    End Sub


End Class
