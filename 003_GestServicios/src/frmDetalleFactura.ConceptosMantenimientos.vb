' Builds the invoice grid dgConceptos for the current maintenance contract of the client,
' identified by NCliente and NMantenimiento. The grid gets the contract's own concepts first.
' Then, for each uninvoiced and unarchived delivery note (albarán) of the contract's linked orders
' dated inside fechaInicioMant–fechaFinMant, it gets a header row, the note's material lines, its
' time lines and a blank spacer. Older uninvoiced notes of the same orders are offered to the user
' and, if accepted, appended with the same layout. When the contract has no fixed fee, an hours
' summary follows, with either an extra-charge row or a carried-over balance. Every read goes
' through ConsultaSQL into DataSets, with ExtraeCampo supplying defaults for nulls. At the end the
' form is switched into new-invoice mode, numbered, and its totals are recomputed by
' CalcularImporte.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs top to bottom with no return value; its only outputs are the grid rows and the form
    ''' fields horasUsadas, AlbaranesAnterioresInc, horasAcumuladasMant, NFactura and NuevaFactura,
    ''' plus the control states set at the end.
    ''' </summary>
    Private Sub CargarConceptosMantenimientos()
        ' Bloqueo stays True while rows are added and the totals are computed, and is set back to
        ' False only on the method's last line.
        Bloqueo = True

        ' TotalMateriales is only reset here; nothing in this method adds to it.
        TotalMateriales = 0
        Dim DtoConcepto As Decimal
        Dim Abono As Decimal
        Dim Cantidad, Precio As Decimal
        Dim vDto As String
        Dim Facturar As Boolean
        Dim SinCuotaFija As Boolean
        ' rsAux is reused by every detail query below, so each loop must read its rows before the
        ' next ConsultaSQL call refills it; rsAux4 holds the list of notes being walked while
        ' rsAux is refilled per note.
        Dim rsAux As DataSet, rsAux2, rsAux4 As DataSet
        Dim acumuladas As Decimal


        'Buscamos el Albarán que puede contener las horas en mantenimiento
        ConsultaSQL("Select NOrden from OrdenesMantenimiento Where IncluirAlbaranes='True' and NCliente='" & Replace(NCliente, "'", "''") & "' and NMantenimiento='" & Replace(NMantenimiento, "'", "''") & "'", rsAux)


        'PASO 0: FILTRAMOS POR EL ALBARÁN EN MANTENIMIENTO
        Dim Lista As String = ""
        ' Each order number is wrapped in quotes with embedded quotes doubled, so orders O1 and
        ' O'2 produce 'O1','O''2', ready for an IN clause.
        For Each rowConce As DataRow In rsAux.Tables(0).Rows
            Lista = Lista & "'" & Replace(CStr(ExtraeCampo(rowConce!NOrden, "")), "'", "''") & "',"

        Next

        ' The trailing comma is cut off; with no linked orders the list becomes '' so IN ('')
        ' stays valid SQL, and together with NOrden<>'' no delivery note can match.
        If Lista.Length > 0 Then
            Lista = Mid(Lista, 1, Lista.Length - 1)
        Else
            Lista = "''"
        End If

        '////////////////////////////////////////////////////////////////7
        'PASO 1 : CARGAR LOS CONCEPTOS DEL MANTENIMIENTO, EN LA MEDIDA PACTADA
        '////////////////////////////////////////////////////////////////7

        Dim preciohora, horasincluidas As Object
        ' These defaults apply when the contract row is missing: no included hours, zero hourly
        ' price, not compensable and nothing accumulated.
        Dim compensable As Boolean
        horasincluidas = 0
        preciohora = 0
        acumuladas = 0
        ' Reads the contract terms that drive the hours summary at the end: fixed fee flag,
        ' included hours, whether hours carry over, hourly price and the balance carried from
        ' earlier periods.
        ConsultaSQL("Select CuotaFija,Horas,compensables,precioHora,horasAcumuladas from MantenimientosClientes Where  NCliente='" & Replace(NCliente, "'", "''") & "' and NMantenimiento='" & Replace(NMantenimiento, "'", "''") & "'", rsAux)

        ' If the contract row is absent, SinCuotaFija keeps its default False, so the whole hours
        ' summary and the horasAcumuladasMant update are skipped.
        If rsAux.Tables(0).Rows.Count > 0 Then
            ' A null CuotaFija reads as False, which makes SinCuotaFija True and turns the hours
            ' summary on.
            SinCuotaFija = Not ExtraeCampo(rsAux.Tables(0).Rows(0)("CuotaFija"), False)
            ' horasincluidas and preciohora are Object, so the comparisons and arithmetic on them
            ' later are late-bound on whatever type ExtraeCampo returns.
            horasincluidas = ExtraeCampo(rsAux.Tables(0).Rows(0)("Horas"), 0)
            preciohora = ExtraeCampo(rsAux.Tables(0).Rows(0)("precioHora"), 0)
            compensable = ExtraeCampo(rsAux.Tables(0).Rows(0)("compensables"), False)
            ' acumuladas is the hours balance carried in from earlier periods and only matters
            ' when hours are compensable.
            acumuladas = ExtraeCampo(rsAux.Tables(0).Rows(0)("horasAcumuladas"), 0)
        End If


        'BuscarConceptos
        ConsultaSQL("Select * from ConceptosMantenimientos Where NCliente='" & Replace(NCliente, "'", "''") & "' and NMantenimiento='" & Replace(NMantenimiento, "'", "''") & "' ORDER BY NConcepto ", rsAux)

        Dim NFila As Integer
        ' One grid row per contract concept, in NConcepto order, always with Tipo 0 and no article
        ' reference.
        For Each rowConce As DataRow In rsAux.Tables(0).Rows
            NFila = dgConceptos.Rows.Add
            dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
            dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Concepto, "")
            dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = ExtraeCampo(rowConce!Cantidad, "")

            Precio = ExtraeCampo(rowConce!Precio, 0)
            ' Contract concepts are priced without discount: the assignment stores "0" in the
            ' string vDto, so the importe below is plain quantity times price.
            vDto = 0

            If vDto > 0 Then
                chDescuento.Checked = True
            End If

            Cantidad = ExtraeCampo(rowConce!Cantidad, 0)
            ' Abono has not been read from any row yet at this point, so it is 0 and the importe
            ' is Cantidad*Precio; for example 2 × 35.5 gives 71.00.
            DtoConcepto = (Cantidad - Abono) * (Precio - Precio * vDto / 100)

            dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(Precio, "0.0000")
            ' A zero discount leaves the Dto cell blank instead of showing 0.00.
            dgConceptos.Rows(NFila).Cells(cDto.Name).Value = IIf(vDto = 0, "", Format(CDbl(vDto), "0.00"))
            dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(DtoConcepto, "0.00")


            ' Contract concepts carry no net values and no article number, unlike the stock lines
            ' copied from delivery notes.
            dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = 0
            dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = 0
            dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = 0
            dgConceptos.Rows(NFila).Cells(cNArticulo.Name).Value = ""
        Next

        ' An empty separator row is added between the contract concepts and the first delivery
        ' note, even when either part is empty; its Tipo is "" rather than the 0 used by the
        ' per-note spacers.
        Dim SubConceptos As Integer
        SubConceptos = dgConceptos.Rows.Add


        dgConceptos.Rows(SubConceptos).Cells(cReferencia.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cTipo.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cConcepto.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cCantidad.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cPrecio.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cDto.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cImporte.Name).Value = ""


        dgConceptos.Rows(SubConceptos).Cells(cPrecioNeto.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cDtoNeto.Name).Value = ""
        dgConceptos.Rows(SubConceptos).Cells(cImporteNeto.Name).Value = ""

        Dim fila As Integer
        Dim NAlbPoner As String
        Dim NManual As String
        Dim FilaAlbaran As Integer
        'PASO 2: AÑADIMOS LOS ALBARANES SELECCIONABLES
        ConsultaSQL("SELECT * FROM Albaranes WHERE ISnuLL(NFactura,'')='' and ISnuLL(Archivado,'False')='False' and NOrden<>'' and NOrden IN (" & Lista & ") and Fecha Between '" & fechaInicioMant.ToShortDateString & " 00:00:00' and '" & fechaFinMant.ToShortDateString & " 23:59:59' ORDER BY Fecha,NAlbaran", rsAux4)
        Dim Fecha As String
        ' Walks the in-period notes in date then note-number order, as returned by the query; each
        ' note yields a header row, its lines and a spacer.
        For fila = 0 To rsAux4.Tables(0).Rows.Count - 1
            ' The note date is shown as dd/MM/yy in the header text.
            Fecha = Format(CDate(ExtraeCampo(rsAux4.Tables(0).Rows(fila)("Fecha"), "")), "dd/MM/yy")
            NManual = ExtraeCampo(rsAux4.Tables(0).Rows(fila)("NManual"), "")
            ' A manual note number, when present, replaces the internal NAlbaran in the header,
            ' but the detail queries below still use NAlbaran.
            If NManual <> "" Then
                NAlbPoner = NManual
            Else
                NAlbPoner = rsAux4.Tables(0).Rows(fila)("NAlbaran")
            End If
            ' The header row is text only: Tipo 0 with every numeric cell blank, so it contributes
            ' nothing to totals.
            FilaAlbaran = dgConceptos.Rows.Add
            dgConceptos.Rows(FilaAlbaran).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(FilaAlbaran).Cells(cTipo.Name).Value = 0
            dgConceptos.Rows(FilaAlbaran).Cells(cConcepto.Name).Value = "ALBARAN Nº " & NAlbPoner & " **************** Fecha: " & Fecha
            dgConceptos.Rows(FilaAlbaran).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(FilaAlbaran).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(FilaAlbaran).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(FilaAlbaran).Cells(cImporte.Name).Value = ""


            dgConceptos.Rows(FilaAlbaran).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(FilaAlbaran).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(FilaAlbaran).Cells(cImporteNeto.Name).Value = ""

            '///// PRIMERO COJEMOS LOS MOVIMIENTOS CON STOCK
            ConsultaSQL("SELECT DetalleAlbaran.*,SubcuentasVentas.Nombre As Subcuenta,Articulos.ObligarNumSerie,Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock, Albaranes.ValoradoPVP as ValoradoPVP FROM DetalleAlbaran LEFT OUTER JOIN Articulos ON DetalleAlbaran.Referencia=Articulos.Referencia " & _
            " LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta  " & _
            " LEFT OUTER JOIN Albaranes ON DetalleAlbaran.NAlbaran=Albaranes.NAlbaran WHERE DetalleAlbaran.NAlbaran='" & Replace(rsAux4.Tables(0).Rows(fila)("NAlbaran").ToString, "'", "''") & "' ORDER BY DetalleAlbaran.NConcepto", rsAux)
            ' Material lines of the note, joined to the article for its name, stock figures,
            ' serial-number flag and sales subaccount name; ordering by NConcepto keeps the note's
            ' own line order.
            For Each rowConce As DataRow In rsAux.Tables(0).Rows
                Cantidad = ExtraeCampo(rowConce!Cantidad, 0)
                Abono = ExtraeCampo(rowConce!Abono, 0)
                Facturar = ExtraeCampo(rowConce!Facturar, True)

                ' A line becomes a stock row only if its net quantity (Cantidad minus Abono) is
                ' not zero, it has a reference and it is billable; for example Cantidad 5 and
                ' Abono 2 give a row with quantity 3.
                If Cantidad - Abono <> 0 And rowConce("Referencia") <> "" And Facturar = True Then
                    NFila = dgConceptos.Rows.Add
                    dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = rowConce!Referencia
                    ' Tipo 1 marks rows that come from referenced articles, as opposed to 0 for
                    ' free text and 2 for referenced time lines.
                    dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 1
                    dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Concepto, "")


                    dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = Cantidad - Abono


                    Precio = ExtraeCampo(rowConce!Precio, 0)
                    vDto = ExtraeCampo(rowConce!Dto, 0)

                    ' Any positive line discount switches chDescuento on; nothing in this method
                    ' switches it back off.
                    If vDto > 0 Then
                        chDescuento.Checked = True
                    End If


                    ' Without subcuentaSerie the row takes the article's own sales subaccount, or
                    ' the first entry of the cSubcuenta column list when the article has none;
                    ' with subcuentaSerie every row takes the value kept in cSubcuenta.Tag.
                    If subcuentaSerie = False Then
                        If ExtraeCampo(rowConce!Subcuenta, "") <> "" Then
                            dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = ExtraeCampo(rowConce!Subcuenta, "")
                        Else
                            dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                        End If
                    Else
                        dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                    End If

                    ' Importe is net quantity times discounted price; for example 3 units at
                    ' 10.0000 with 15% discount give 3 × (10 − 1.5) = 25.50.
                    DtoConcepto = (Cantidad - Abono) * (Precio - Precio * vDto / 100)
                    dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(Precio, "0.0000")
                    dgConceptos.Rows(NFila).Cells(cDto.Name).Value = IIf(vDto = 0, "", Format(CDbl(vDto), "0.00"))
                    dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(DtoConcepto, "0.00")

                    ' Net price, net discount and net importe are copied unchanged from the note
                    ' line; they are not recalculated here.
                    dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ExtraeCampo(rowConce!Neto, "")
                    dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ExtraeCampo(rowConce!DtoNeto, "")
                    dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ExtraeCampo(rowConce!ImporteNeto, "")
                    dgConceptos.Rows(NFila).Cells(cNArticulo.Name).Value = ExtraeCampo(rowConce!NArticulo, "")

                    ' Rows whose article is flagged AExtinguir are drawn in red across the whole
                    ' row.
                    If CBool(ExtraeCampo(rowConce!AExtinguir, False)) Then
                        dgConceptos.Rows(NFila).DefaultCellStyle.ForeColor = Color.Red
                    End If

                    ' The serial-number cell's Tag records "1" when the article requires serial
                    ' numbers and "0" otherwise, for later checks on that column.
                    dgConceptos.Rows(NFila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(rowConce!ObligarNumSerie, False), "1", "0")

                    ' A tooltip is built only when the article join found a name, so lines whose
                    ' reference has no matching article get none.
                    If ExtraeCampo(rowConce!NombreArt, "") <> "" Then
                        Dim NombreArt As String = ExtraeCampo(rowConce!NombreArt, "")
                        Dim RefArt As String = ExtraeCampo(rowConce!Referencia, "")
                        Dim stock, stockmin As Decimal
                        Dim strToolTipText As String
                        ' Precio is overwritten here only for the tooltip; the grid's price cell
                        ' was already filled from the note, so the row keeps the note's price
                        ' while the tooltip shows the value from ExtraerPrecio.
                        Precio = Format(ExtraerPrecio(CStr(rowConce!NArticuloArt)), "0.0000")
                        stockmin = ExtraeCampo(rowConce!StockMinimo, 0)
                        stock = ExtraeCampo(rowConce!Stock, 0)
                        strToolTipText = "Referencia:" & vbNewLine & RefArt & vbNewLine & vbNewLine & "Nombre:" & vbNewLine & NombreArt & vbNewLine & vbNewLine & "PVP: " & Format(Precio, "#,##0.0000") & vbNewLine & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(stockmin, "#,##0.00")
                        dgConceptos(Me.cReferencia.Name, NFila).ToolTipText = strToolTipText
                        dgConceptos(Me.cConcepto.Name, NFila).ToolTipText = strToolTipText

                    End If

                Else
                    ' Lines with no reference that are billable become free-text rows with Tipo 0;
                    ' referenced lines with zero net quantity and all non-billable lines are
                    ' dropped.
                    If rowConce("Referencia") = "" And Facturar = True Then
                        NFila = dgConceptos.Rows.Add
                        dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                        dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
                        dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Concepto, "")
                        ' A zero net quantity is shown blank, so pure text lines appear without
                        ' numbers.
                        dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = IIf(Cantidad - Abono = 0, "", Cantidad - Abono)

                        dgConceptos.Rows(NFila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(rowConce!ObligarNumSerie, False), "1", "0")


                        Precio = ExtraeCampo(rowConce!Precio, 0)
                        vDto = ExtraeCampo(rowConce!Dto, 0)

                        If vDto > 0 Then
                            chDescuento.Checked = True
                        End If

                        If subcuentaSerie = False Then
                            If ExtraeCampo(rowConce!Subcuenta, "") <> "" Then
                                dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = ExtraeCampo(rowConce!Subcuenta, "")
                            Else
                                dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                            End If
                        Else
                            dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                        End If

                        DtoConcepto = (Cantidad - Abono) * (Precio - Precio * vDto / 100)

                        ' Unlike stock rows, a zero price is left blank here, while the importe is
                        ' always written.
                        dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = IIf(Precio = 0, "", Format(Precio, "0.0000"))
                        dgConceptos.Rows(NFila).Cells(cDto.Name).Value = IIf(vDto = 0, "", Format(CDbl(vDto), "0.00"))
                        dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(DtoConcepto, "0.00")

                        dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                        dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                        dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

                        If CBool(ExtraeCampo(rowConce!AExtinguir, False)) Then
                            dgConceptos.Rows(NFila).DefaultCellStyle.ForeColor = Color.Red
                        End If


                    End If
                End If
            Next
            '/////////////// AHORA ANALIZAMOS EL TIEMPO /////////////////////
            'Con tiempo repercutido, porque es obligatorio

            ConsultaSQL("SELECT * FROM DetalleAlbaran2 WHERE NAlbaran='" & Replace(rsAux4.Tables(0).Rows(fila)("NAlbaran").ToString, "'", "''") & "'", rsAux)
            ' Time lines of the note; each becomes a row whose price, discount and importe are
            ' forced to zero, so time is charged only through the hours summary at the end.
            For Each rowConce As DataRow In rsAux.Tables(0).Rows
                Cantidad = ExtraeCampo(rowConce!Cantidad, 0)
                ' Every time line's quantity is added to horasUsadas before Facturar is checked,
                ' so non-billable hours still count against the included hours. horasUsadas is a
                ' form field and is not reset in this method.
                horasUsadas += Cantidad
                Facturar = ExtraeCampo(rowConce!Facturar, True)
                'Precio y dto pasan a ser el valor y la cantidad que tiene de abono
                If rowConce("Referencia") <> "" And Facturar = True Then
                    ' Referenced time lines get Tipo 2, and the operario's name is shown as the
                    ' concept.
                    NFila = dgConceptos.Rows.Add
                    dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = rowConce!Referencia
                    dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 2
                    dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Operario, "")
                    dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = ExtraeCampo(rowConce!Cantidad, "")
                    ' The discount is read only to switch chDescuento on; the row itself always
                    ' shows 0.00 discount.
                    vDto = ExtraeCampo(rowConce!Dto, 0)

                    If vDto > 0 Then
                        chDescuento.Checked = True
                    End If


                    If vDto = "" Then
                        vDto = 0
                    End If
                    ' Precio is read but not used, because the price cell is written as zero just
                    ' below.
                    Precio = ExtraeCampo(rowConce!Precio, 0)
                    dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
                    dgConceptos.Rows(NFila).Cells(cDto.Name).Value = "0.00"
                    dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
                    dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

                Else
                    ' Billable time lines without a reference become Tipo 0 rows with the same
                    ' zeroed price columns; non-billable ones add hours but no row.
                    If Facturar = True Then

                        NFila = dgConceptos.Rows.Add
                        dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                        dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
                        dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Operario, "")
                        ' A zero quantity is shown blank.
                        dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = IIf(Cantidad = 0, "", Cantidad)

                        vDto = ExtraeCampo(rowConce!Dto, 0)

                        If vDto > 0 Then
                            chDescuento.Checked = True
                        End If


                        If vDto = "" Then
                            vDto = 0
                        End If
                        Precio = ExtraeCampo(rowConce!Precio, 0)
                        dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
                        dgConceptos.Rows(NFila).Cells(cDto.Name).Value = "0.00"
                        dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
                        dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                        dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                        dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

                    End If
                End If

            Next

            'Ponemos un espacio
            NFila = dgConceptos.Rows.Add
            ' A blank spacer row with Tipo 0 closes each note's block.
            dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
            dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = ""

            dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""


        Next

        'PASO 3: AÑADIMOS LOS ALBARANES ANTERIORES NO PAGADOS
        ConsultaSQL("SELECT * FROM Albaranes WHERE ISnuLL(Archivado,'False')='False' and ISnuLL(NFactura,'')='' and NOrden<>'' and NOrden IN (" & Lista & ") and Fecha <'" & fechaInicioMant.ToShortDateString & " 00:00:00' ORDER BY Fecha,NAlbaran", rsAux4)

        ' Uninvoiced, unarchived notes of the same orders dated before the period start trigger a
        ' Yes/No question, and only Yes appends them.
        If rsAux4.Tables(0).Rows.Count > 0 Then
            If MsgBox("Existen albaranes anteriores al periodo actual que no estan facturados.¿Desea incluirlos en la factura?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The flag is set only on Yes; a No or an empty result leaves
                ' AlbaranesAnterioresInc as it was.
                AlbaranesAnterioresInc = True

                ' Each older note is laid out exactly like an in-period note: header, material
                ' lines, time lines, spacer.
                For fila = 0 To rsAux4.Tables(0).Rows.Count - 1
                    Fecha = Format(CDate(ExtraeCampo(rsAux4.Tables(0).Rows(fila)("Fecha"), "")), "dd/MM/yy")
                    NManual = ExtraeCampo(rsAux4.Tables(0).Rows(fila)("NManual"), "")
                    If NManual <> "" Then
                        NAlbPoner = NManual
                    Else
                        NAlbPoner = rsAux4.Tables(0).Rows(fila)("NAlbaran")
                    End If
                    NFila = dgConceptos.Rows.Add
                    dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
                    dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = "ALBARAN Nº " & NAlbPoner & " **************** Fecha: " & Fecha
                    dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = ""


                    dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""


                    '/// PRIMERO COJEMOS LOS MOVIMIENTOS CON STOCK
                    ConsultaSQL("SELECT DetalleAlbaran.*,SubcuentasVentas.Nombre As Subcuenta,Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock, Albaranes.ValoradoPVP as ValoradoPVP FROM DetalleAlbaran LEFT OUTER JOIN Articulos ON DetalleAlbaran.Referencia=Articulos.Referencia " & _
                           " LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=Articulos.NCuenta  " & _
                           " LEFT OUTER JOIN Albaranes ON DetalleAlbaran.NAlbaran=Albaranes.NAlbaran WHERE DetalleAlbaran.NAlbaran='" & Replace(rsAux4.Tables(0).Rows(fila)("NAlbaran").ToString, "'", "''") & "' ORDER BY DetalleAlbaran.NConcepto", rsAux)
                    ' The detail query for older notes does not select ObligarNumSerie, and the
                    ' rows built from it get no Tag on the serial-number cell.
                    For Each rowConce As DataRow In rsAux.Tables(0).Rows
                        Cantidad = ExtraeCampo(rowConce!Cantidad, 0)
                        Abono = ExtraeCampo(rowConce!Abono, 0)
                        Facturar = ExtraeCampo(rowConce!Facturar, True)

                        ' Same filter as for in-period notes: nonzero net quantity, a reference
                        ' and Facturar set.
                        If Cantidad - Abono <> 0 And rowConce("Referencia") <> "" And Facturar = True Then

                            NFila = dgConceptos.Rows.Add
                            dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = rowConce!Referencia
                            dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 1
                            dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Concepto, "")


                            dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = Cantidad - Abono


                            Precio = ExtraeCampo(rowConce!Precio, 0)
                            vDto = ExtraeCampo(rowConce!Dto, 0)

                            If vDto > 0 Then
                                chDescuento.Checked = True
                            End If
                            ' Same discounted importe formula as for in-period lines, computed
                            ' before the subcuenta is chosen.
                            DtoConcepto = (Cantidad - Abono) * (Precio - Precio * vDto / 100)


                            If subcuentaSerie = False Then
                                If ExtraeCampo(rowConce!Subcuenta, "") <> "" Then
                                    dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = ExtraeCampo(rowConce!Subcuenta, "")
                                Else
                                    dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Items(0))
                                End If
                            Else
                                dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = CStr(cSubcuenta.Tag)
                            End If

                            dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(Precio, "0.0000")
                            dgConceptos.Rows(NFila).Cells(cDto.Name).Value = IIf(vDto = 0, "", Format(CDbl(vDto), "0.00"))
                            dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(DtoConcepto, "0.00")

                            dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ExtraeCampo(rowConce!Neto, "")
                            dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ExtraeCampo(rowConce!DtoNeto, "")
                            dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ExtraeCampo(rowConce!ImporteNeto, "")
                            dgConceptos.Rows(NFila).Cells(cNArticulo.Name).Value = ExtraeCampo(rowConce!NArticulo, "")

                            If CBool(ExtraeCampo(rowConce!AExtinguir, False)) Then
                                dgConceptos.Rows(NFila).DefaultCellStyle.ForeColor = Color.Red
                            End If

                            If ExtraeCampo(rowConce!NombreArt, "") <> "" Then
                                Dim NombreArt As String = ExtraeCampo(rowConce!NombreArt, "")
                                Dim RefArt As String = ExtraeCampo(rowConce!Referencia, "")
                                Dim stock, stockmin As Decimal
                                Dim strToolTipText As String
                                ' As above, Precio is replaced for the tooltip only, after the
                                ' price cell has been filled.
                                Precio = Format(ExtraerPrecio(CStr(rowConce!NArticuloArt)), "0.0000")
                                stockmin = ExtraeCampo(rowConce!StockMinimo, 0)
                                stock = ExtraeCampo(rowConce!Stock, 0)
                                strToolTipText = "Referencia:" & vbNewLine & RefArt & vbNewLine & vbNewLine & "Nombre:" & vbNewLine & NombreArt & vbNewLine & vbNewLine & "PVP: " & Format(Precio, "#,##0.0000") & vbNewLine & "Stock Actual: " & Format(stock, "#,##0.00") & "   Stock Mínimo: " & Format(stockmin, "#,##0.00")
                                dgConceptos(Me.cReferencia.Name, NFila).ToolTipText = strToolTipText
                                dgConceptos(Me.cConcepto.Name, NFila).ToolTipText = strToolTipText

                            End If

                        Else
                            ' Free-text rows from older notes follow the same rules as in-period
                            ' ones, except for the subcuenta.
                            If rowConce("Referencia") = "" And Facturar = True Then
                                NFila = dgConceptos.Rows.Add

                                dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                                dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
                                dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Concepto, "")
                                dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = IIf(Cantidad - Abono = 0, "", Cantidad - Abono)
                                ' For these rows the subaccount is set only when subcuentaSerie is
                                ' False, and then without the fallback to the first list item;
                                ' with subcuentaSerie it is left unset.
                                If subcuentaSerie = False Then
                                    dgConceptos.Rows(NFila).Cells(cSubcuenta.Name).Value = ExtraeCampo(rowConce!Subcuenta, "")
                                End If
                                Precio = ExtraeCampo(rowConce!Precio, 0)
                                vDto = ExtraeCampo(rowConce!Dto, 0)

                                If vDto > 0 Then
                                    chDescuento.Checked = True
                                End If

                                DtoConcepto = (Cantidad - Abono) * (Precio - Precio * vDto / 100)

                                dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = IIf(Precio = 0, "", Format(Precio, "0.0000"))
                                dgConceptos.Rows(NFila).Cells(cDto.Name).Value = IIf(vDto = 0, "", Format(CDbl(vDto), "0.00"))
                                dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(DtoConcepto, "0.00")

                                dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                                dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                                dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""
                                If CBool(ExtraeCampo(rowConce!AExtinguir, False)) Then
                                    dgConceptos.Rows(NFila).DefaultCellStyle.ForeColor = Color.Red
                                End If


                            End If

                        End If


                    Next

                    '/////////////// AHORA ANALIZAMOS EL TIEMPO /////////////////////
                    'Con tiempo repercutido, porque es obligatorio
                    ConsultaSQL("SELECT * FROM DetalleAlbaran2 WHERE NAlbaran='" & Replace(rsAux4.Tables(0).Rows(fila)("NAlbaran").ToString, "'", "''") & "'", rsAux)

                    For Each rowConce As DataRow In rsAux.Tables(0).Rows
                        Cantidad = ExtraeCampo(rowConce!Cantidad, 0)
                        ' Hours from older notes are also added to horasUsadas, so including older
                        ' notes raises the consumed hours shown in the summary.
                        horasUsadas += Cantidad
                        Facturar = ExtraeCampo(rowConce!Facturar, True)
                        'Precio y dto pasan a ser el valor y la cantidad que tiene de abono
                        If rowConce("Referencia") <> "" And Facturar = True Then
                            NFila = dgConceptos.Rows.Add
                            dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = rowConce!Referencia
                            dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 2
                            dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Operario, "")
                            dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = ExtraeCampo(rowConce!Cantidad, "")
                            vDto = ExtraeCampo(rowConce!Dto, 0)
                            If vDto > 0 Then
                                chDescuento.Checked = True
                            End If

                            If vDto = "" Then
                                vDto = 0
                            End If
                            Precio = ExtraeCampo(rowConce!Precio, 0)
                            ' Time rows from older notes also get zero price and importe, so their
                            ' cost appears only in the hours summary.
                            dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
                            dgConceptos.Rows(NFila).Cells(cDto.Name).Value = "0.00"
                            dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
                            dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                            dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                            dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

                        Else
                            If Facturar = True Then
                                NFila = dgConceptos.Rows.Add
                                dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                                dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
                                dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(rowConce!Operario, "")
                                dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = IIf(Cantidad = 0, "", Cantidad)
                                vDto = ExtraeCampo(rowConce!Dto, 0)
                                If vDto > 0 Then
                                    chDescuento.Checked = True
                                End If
                                If vDto = "" Then
                                    vDto = 0
                                End If
                                Precio = ExtraeCampo(rowConce!Precio, 0)
                                dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
                                dgConceptos.Rows(NFila).Cells(cDto.Name).Value = "0.00"
                                dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
                                dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                                dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                                dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""
                            End If
                        End If

                    Next

                    'Ponemos un espacio
                    NFila = dgConceptos.Rows.Add
                    ' Spacer row closing each older note's block, identical to the in-period
                    ' spacer.
                    dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = 0
                    dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

                Next

            End If
        End If

        'CONTABILIZACIÓN DE HORAS EN MANTENIMIENTO 

        If SinCuotaFija Then
            'Mostramos un resumen compensando las horas 
            NFila = dgConceptos.Rows.Add
            ' The summary rows use Tipo "" and zero prices; only the excess-hours row below
            ' carries an importe.
            dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = "HORAS CONSUMIDAS EN EL PERIODO"
            ' Consumed hours are the total of all time lines gathered above, from in-period notes
            ' and, if accepted, older notes, plus whatever horasUsadas held on entry.
            dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = Format(horasUsadas, "0.00")
            dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
            dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
            dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

            NFila = dgConceptos.Rows.Add
            dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = "HORAS INCLUIDAS EN EL MANTENIMIENTO"
            ' Included hours shown are capped at the hours used; with 10 included, using 12 shows
            ' 10.00 and using 7 shows 7.00.
            dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = Format(IIf(horasUsadas > horasincluidas, horasincluidas, horasUsadas), "0.00")
            dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
            dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
            dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

            NFila = dgConceptos.Rows.Add
            dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = "HORAS RESTANTES"
            ' Remaining hours are used minus included and can be negative; with 10 included and 7
            ' used this shows -3.00.
            dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = Format(horasUsadas - horasincluidas, "0.00")
            dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
            dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
            dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
            dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""

            ' Only non-compensable contracts bill an excess, and only when usage exceeds the
            ' included hours; for example 12 used, 10 included and 40 per hour give 2.00 hours and
            ' 80.0000.
            If compensable = False And horasUsadas > horasincluidas Then
                NFila = dgConceptos.Rows.Add
                dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = "HORAS EXCEDIDAS EN EL PERIODO"
                dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = Format(horasUsadas - horasincluidas, "0.00")
                dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(preciohora, "0.0000") 'Se pone siempre el P.V.P
                dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
                ' This importe is formatted with four decimals, while the line importes above use
                ' two.
                dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format((horasUsadas - horasincluidas) * preciohora, "0.0000")
                dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""
            End If

            ' Compensable contracts bill nothing here and instead show the balance carried between
            ' periods.
            If compensable = True Then
                NFila = dgConceptos.Rows.Add
                dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cTipo.Name).Value = ""
                ' The balance is included plus accumulated minus used; 10 + 3 − 15 = −2 is shown
                ' as 2.00 in our favour, 10 + 3 − 8 = 5 as 5.00 in the client's favour, and an
                ' exact zero counts as in the client's favour.
                dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = IIf(((horasincluidas + acumuladas) - horasUsadas) < 0, "HORAS ACUMULABLES A NUESTRO FAVOR", "HORAS ACUMULABLES A SU FAVOR")
                ' Math.Abs makes the quantity positive, so the sign is carried only by the wording
                ' of the concept.
                dgConceptos.Rows(NFila).Cells(cCantidad.Name).Value = Format(Math.Abs((horasincluidas + acumuladas) - horasUsadas), "0.00")
                dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(0, "0.0000")
                dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = Format(0, "0.0000")
                dgConceptos.Rows(NFila).Cells(cPrecioNeto.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cDtoNeto.Name).Value = ""
                dgConceptos.Rows(NFila).Cells(cImporteNeto.Name).Value = ""
            End If

        End If


        'GUARDAMOS LO PENDIENTE PARA SI SE CANCELAN LOS CÁLCULOS PODER DESCARTAR LOS QUE SE HAYAN HECHO A MANO
        If SinCuotaFija And compensable Then
            ' The signed balance is kept in horasAcumuladasMant only for no-fee compensable
            ' contracts; for any other contract the field keeps its previous value.
            horasAcumuladasMant = ((horasincluidas + acumuladas) - horasUsadas)
        End If

        If subcuentaSerie = True Then
            ' With subcuentaSerie the rows above took cSubcuenta.Tag, and this call runs only
            ' after all rows exist.
            CargaConfiguracionSubcuentaSerie()
        End If

        ' The form is enabled and put into its editing state before the invoice number and date
        ' are set.
        Call Habilitar(True)
        Call Bloquear(True)
        txtNCliente.Focus()


        ' The invoice number comes from ComprobarHuecos, and the series text is then prefixed to
        ' it; for example series A and number 00125 make NFactura A00125.
        lbNFactura.Text = ComprobarHuecos()

        NFactura = cbSerie.Text & lbNFactura.Text

        ' Marks the invoice as new, so later saving code can tell it apart from an edited one.
        NuevaFactura = True
        ' The invoice date is set to the last day of the maintenance period, not to today.
        dpFecha.Value = fechaFinMant
        cbSerie.Enabled = True
        ' Selecting index 0 requires cbFormaPago to already hold at least one payment method,
        ' otherwise the assignment throws.
        cbFormaPago.SelectedIndex = 0

        ' Totals are computed from the rows just built while Bloqueo is still True, and Bloqueo is
        ' cleared only after that.
        Call CalcularImporte()
        Bloqueo = False
    End Sub
End Class
