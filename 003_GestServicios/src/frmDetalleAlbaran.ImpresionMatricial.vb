' Prints the delivery note shown on the form as fixed-width plain text, sending one raw string at
' a time to the printer held in ImpresoraAlbaran. ImprimirMatricial first reloads the two detail
' tables into the form's DatosAlbaran and DatosAlbaran2 fields. It then reads the company header
' lines, the IVA rate and the order data, and flattens both tables into one TipoAlbaran array
' padded to whole pages of 18 rows. A second pass walks that array page by page, writing a header,
' 18 item rows and a footer whose layout depends on the chImprimirDto, chValorado,
' chOcultarImporte and chObservaciones check boxes. Totals are not recomputed here: they are read
' from the form's total labels, so those labels must already hold numeric text for the current
' note.
Imports GestServicios.ModuloComun

Imports CrystalDecisions.CrystalReports.Engine  ' "Cristal Reports..."
Imports CrystalDecisions.Shared  'Para ParameterValues


Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "Impresion en matricial Epson"

    ''' <summary>
    ''' Builds and prints every page in one pass and returns nothing. Besides printing, it refills
    ''' the form fields DatosAlbaran and DatosAlbaran2 with the rows it prints.
    ''' </summary>
    Private Sub ImprimirMatricial()
        Dim V(), R, Serie As String
        ' M to Q hold the five company header lines, R the order subject and T the NPresupuesto
        ' value. Each stays Nothing when its query returns no row or when the note has no order.
        Dim M, N, O, P, Q, T As String
        Dim TipoAlbaran() As TipoAlbaran
        Dim Dt As DataSet
        Dim I, J, K As Integer
        Dim ValorIVA As Double
        Dim strIVA As String
        Dim SoloMano As Boolean
        Dim Precio As Double
        Dim LineaDt As DataRow
        Dim strMano As String
        Dim Leer, LineasPagina, NPaginas, LineasAlbaran, LineasAlbaranAux, NLineaInicio As Integer

        ' Only lines with Facturar = 1 or NULL are printed. The note key is the series text
        ' followed by the number, so series "1" and number "234" look up NAlbaran '1234'. Single
        ' quotes are doubled so a quote in the text stays inside the SQL literal, and ORDER BY
        ' NConcepto fixes the printed row order.
        ConsultaSQL("SELECT * FROM DetalleAlbaran WHERE (Facturar=1 OR Facturar IS NULL)" + _
                    " AND NAlbaran='" + Replace(cbSerie.Text + lbNAlbaran.Text, "'", "''") + "' ORDER BY NConcepto", DatosAlbaran)

        ' DatosAlbaran2 uses the same filter and key. Its rows are printed after those of
        ' DatosAlbaran, with the Operario column in the concept position.
        ConsultaSQL("SELECT * FROM DetalleAlbaran2 WHERE (Facturar=1 OR Facturar IS NULL)" + _
                    " AND NAlbaran='" + Replace(cbSerie.Text + lbNAlbaran.Text, "'", "''") + "' ORDER BY NConcepto", DatosAlbaran2)

        ' Dt is filled by each ConsultaSQL call and read straight after it, so the same variable
        ' serves the company, IVA and order lookups in turn.
        ConsultaSQL("SELECT * FROM DatosEmpresa", Dt)

        ' Only the first DatosEmpresa row is used. Its five Linea columns become the left-hand
        ' block of the page header, with accents removed before they reach the printer.
        If Dt.Tables(0).Rows.Count > 0 Then
            M = QuitarAcentos(ExtraeCampo(Dt.Tables(0).Rows(0).Item("Linea1"), ""))
            N = QuitarAcentos(ExtraeCampo(Dt.Tables(0).Rows(0).Item("Linea2"), ""))
            O = QuitarAcentos(ExtraeCampo(Dt.Tables(0).Rows(0).Item("Linea3"), ""))
            P = QuitarAcentos(ExtraeCampo(Dt.Tables(0).Rows(0).Item("Linea4"), ""))
            Q = QuitarAcentos(ExtraeCampo(Dt.Tables(0).Rows(0).Item("Linea5"), ""))
        End If

        'Para ese tipo de IVA(y su valor) que corresponde con el cliente, sacarlo del archivo de TiposIVA
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" + Replace(Me.cbTipoIVA.Text, "'", "''") + "'", Dt)

        ' An IVA name with no match in TiposIVA leaves the rate at zero.
        If Dt.Tables(0).Rows.Count > 0 Then
            ValorIVA = ExtraeCampo(Dt.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            ValorIVA = 0
        End If

        ' A zero rate prints no IVA label on the totals line. Otherwise a rate of 21 gives "IVA 21
        ' %:", which is later padded to 15 columns.
        If (ValorIVA = 0) Then
            strIVA = ""
        Else
            strIVA = "IVA " + CStr(ValorIVA) + " %:"
        End If

        ' SoloMano adds the "(M)" mark after the order number in the first header line. It is set
        ' only from the sub-order lookup below, so plain orders never show it.
        SoloMano = False

        ' A first character "S" in lbNOrden marks a sub-order: the parent order is found through
        ' SubOrdenes and its Mantenimiento flag is read. Row 0 is read without a count check, so
        ' the sub-order is expected to exist.
        If (Mid(lbNOrden.Text, 1, 1) = "S") Then
            ConsultaSQL("SELECT Ordenes.*,Presupuestos.NPresupuesto,Presupuestos.ImprimirAlbaranesValorados " + _
                        "FROM SubOrdenes INNER JOIN Ordenes ON Ordenes.NOrden=Subordenes.NOrden " + _
                        "LEFT OUTER JOIN Presupuestos ON Presupuestos.NORden=Ordenes.NOrden " + _
                        "WHERE NSubOrden='" + Replace(Me.lbNOrden.Text, "'", "''") + "'", Dt)
            SoloMano = ExtraeCampo(Dt.Tables(0).Rows(0).Item("Mantenimiento"), False)
            R = QuitarAcentos(Me.lbAsuntoOrden.Text)
            ' The LEFT OUTER JOIN keeps the order even when it has no Presupuestos row. In that
            ' case NPresupuesto comes back NULL, and ExtraeCampo is given "" as its fallback.
            T = ExtraeCampo(Dt.Tables(0).Rows(0).Item("NPresupuesto"), "")
        Else
            ' With no order number, R and T are not set, and the header prints blanks in the order
            ' and subject slots instead.
            If (lbNOrden.Text <> "") Then
                ConsultaSQL("SELECT Ordenes.*,Presupuestos.NPresupuesto,Presupuestos.ImprimirAlbaranesValorados " + _
                        "FROM Ordenes LEFT OUTER JOIN Presupuestos ON Presupuestos.NORden=Ordenes.NOrden " + _
                        "WHERE Ordenes.NOrden='" + Replace(Me.lbNOrden.Text, "'", "''") + "'", Dt)
                R = QuitarAcentos(Me.lbAsuntoOrden.Text)
                T = ExtraeCampo(Dt.Tables(0).Rows(0).Item("NPresupuesto"), "")
            End If
        End If


        ' This is the row count before padding. The page count is taken from it, without counting
        ' the blank separator slot added between the two groups below.
        LineasAlbaran = DatosAlbaran.Tables(0).Rows.Count + DatosAlbaran2.Tables(0).Rows.Count

        ' Each page holds 18 item rows. Fix drops the fraction and one page is always added, so 20
        ' lines give Fix(1.11)+1 = 2 pages, 17 give 1, and 0 give one empty page. Exactly 18 lines
        ' also give 2 pages, which the separator slot needs, since rows plus separator then reach
        ' slot 18.
        NPaginas = Fix(LineasAlbaran / 18) + 1
        LineasPagina = NPaginas * 18
        ' ReDim with upper bound LineasPagina gives LineasPagina + 1 slots. The highest slot the
        ' two loops fill is LineasAlbaran, which is always below LineasPagina, so every line lands
        ' on a printed page.
        ReDim TipoAlbaran(LineasPagina)

        For I = 0 To DatosAlbaran.Tables(0).Rows.Count - 1
            ' A zero quantity prints blank, while a zero Abono below prints an underscore line
            ' instead.
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Cantidad"), 0) = 0 Then
                TipoAlbaran(I).Cantidad = ""
            Else
                TipoAlbaran(I).Cantidad = QuitarAcentos(Replace(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Cantidad"), ""), ".", ""))
            End If
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Abono"), 0) = 0 Then
                TipoAlbaran(I).Abono = " _______"
            Else
                TipoAlbaran(I).Abono = QuitarAcentos(Replace(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Abono"), " _______"), ".", ""))
            End If
            TipoAlbaran(I).Referencia = QuitarAcentos(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Referencia"), ""))
            TipoAlbaran(I).Concepto = QuitarAcentos(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Concepto"), ""))
            ' opPVP picks the price columns: Precio and Dto when checked, Neto and DtoNeto
            ' otherwise. The two branches are otherwise the same.
            If Me.opPVP.Checked Then
                ' Discounted unit price: Precio 50 with Dto 10 gives 50 - 10*50/100 = 45, later
                ' formatted with four decimals.
                Precio = ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Precio"), 0) - ((ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Dto"), 0) * ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Precio"), 0)) / 100)
                ' When chImprimirDto is on and amounts are not hidden, the stored gross price goes
                ' out with two decimals, matching the Dto column printed beside it in the valued
                ' layout. Otherwise the discounted price computed above is printed.
                If (chOcultarImporte.Checked = False) And (chImprimirDto.Checked = True) Then
                    TipoAlbaran(I).Precio = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("PRecio"), ""), "0.00"), ".", ""))
                Else
                    TipoAlbaran(I).Precio = QuitarAcentos(Replace(Format(Precio, "0.0000"), ".", ""))
                End If
                ' Dto and Importe are taken as stored and formatted to two decimals. Importe is
                ' not recomputed from the price here.
                TipoAlbaran(I).Dto = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Dto"), ""), "0.00"), ".", ""))
                TipoAlbaran(I).Importe = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Importe"), ""), "0.00"), ".", ""))
            Else
                Precio = ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Neto"), 0) - ((ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("DtoNeto"), 0) * ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Neto"), 0)) / 100)
                If (chOcultarImporte.Checked = False) And (chImprimirDto.Checked = True) Then
                    TipoAlbaran(I).Precio = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Neto"), ""), "0.00"), ".", ""))
                Else
                    TipoAlbaran(I).Precio = QuitarAcentos(Replace(Format(Precio, "0.0000"), ".", ""))
                End If
                TipoAlbaran(I).Dto = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("DtoNeto"), ""), "0.00"), ".", ""))
                TipoAlbaran(I).Importe = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(I).Item("Importe"), ""), "0.00"), ".", ""))
            End If
        Next

        I = I + 1
        ' Second group: DatosAlbaran2 row J goes to slot J + I. Abono is left empty and no Dto
        ' value is stored. Importe here does not go through the dot removal used for the first
        ' group.
        For J = 0 To DatosAlbaran2.Tables(0).Rows.Count - 1
            ' The quantity rule is inverted from the first group: a zero quantity prints the
            ' underscore line.
            If ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Cantidad"), 0) = 0 Then
                TipoAlbaran(J + I).Cantidad = " _______"
            Else
                TipoAlbaran(J + I).Cantidad = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Cantidad"), " _______"))
            End If
            TipoAlbaran(J + I).Abono = ""
            TipoAlbaran(J + I).Referencia = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Referencia"), ""))
            ' The Operario column fills the concept position for these rows.
            TipoAlbaran(J + I).Concepto = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Operario"), ""))
            If Me.opPVP.Checked Then
                Precio = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Precio"), 0) - ((ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Dto"), 0) * ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Precio"), 0)) / 100)
                If (chOcultarImporte.Checked = False) And (chImprimirDto.Checked = True) Then
                    TipoAlbaran(J + I).Precio = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("PRecio"), ""), "0.00"), ".", ""))
                Else
                    TipoAlbaran(J + I).Precio = QuitarAcentos(Replace(Format(Precio, "0.0000"), ".", ""))
                End If
                TipoAlbaran(J + I).Importe = QuitarAcentos(Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Importe"), ""), "0.00"))
            Else
                Precio = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Neto"), 0) - ((ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("DtoNeto"), 0) * ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Neto"), 0)) / 100)
                If (chOcultarImporte.Checked = False) And (chImprimirDto.Checked = True) Then
                    TipoAlbaran(J + I).Precio = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Neto"), ""), "0.00"), ".", ""))
                Else
                    TipoAlbaran(J + I).Precio = QuitarAcentos(Replace(Format(Precio, "0.0000"), ".", ""))
                End If
                TipoAlbaran(J + I).Importe = QuitarAcentos(Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(J).Item("Importe"), ""), "0.00"))
            End If
        Next

        'Para que nos quede el número exacto de paginas que vamos a imprimir
        For K = J + I To LineasPagina
            ' Padding starts at J + I, one past the last second-group slot (with no DatosAlbaran2
            ' rows J ends at 0). It runs through LineasPagina, so the trailing rows of the last
            ' page print empty. Dto is not cleared here.
            TipoAlbaran(K).Cantidad = ""
            TipoAlbaran(K).Abono = ""
            TipoAlbaran(K).Referencia = ""
            TipoAlbaran(K).Concepto = ""
            TipoAlbaran(K).Precio = ""
            TipoAlbaran(K).Importe = ""
        Next

        For I = 0 To NPaginas - 1
            ' The two halves differ only in the valued item layout. With chImprimirDto the rows
            ' get a 9-column Dto field and the concept shrinks to 30 columns; without it the
            ' concept keeps 39. The header and footer code is the same in both.
            If chImprimirDto.Checked = True Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(M, 30, " ") + "     " + _
                                                                     IIf(VentasContado, "    VENTAS CONTADO   ", IIf((lbNOrden.Text = ""), RellenaCar2(" ", 22, " "), "Orden: " + RellenaCar2(lbNOrden.Text, 12, " ") + IIf(SoloMano = True, "(M)", "   "))) + _
                                                                     RellenaCar2(T, 10, " ") + "      Albaran: " + cbSerie.Text + lbNAlbaran.Text + Chr(13) + Chr(10))

                ' The subject is padded and cut to exactly 28 columns so the date stays in place.
                ' With no order, the 40 blanks match "    Asunto: " (12 columns) plus 28.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(N, 30, " ") + _
                                                                       IIf(lbNOrden.Text = "", RellenaCar2(" ", 40, " "), "    Asunto: " + Mid(RellenaCar2(R, 28, " "), 1, 28)) + _
                                                                       "     Fecha: " + CStr(dpFecha.Value) + Chr(13) + Chr(10))

                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(O, 70, " ") + "    " + _
                                                                     "Pagina: " + CStr(I + 1) + "/" + CStr(NPaginas) + Chr(13) + Chr(10))

                ' Series "1" prints no Alb. Manual field; any other series shows txtNManual after
                ' the Cliente label.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(P, 42, " ") + "Cliente" + _
                                                                       IIf(Me.cbSerie.Text = "1", "", "                    Alb. Manual: " + Me.txtNManual.Text) + Chr(13) + Chr(10))


                ' The customer number and name follow the fifth company line, with the name capped
                ' at 53 characters. This string has no line ending of its own; the next call
                ' supplies it.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Q, 42, " ") + QuitarAcentos(txtNCliente.Text + " " + Mid(RellenaCar2(txtCliente.Text, 43, " "), 1, 53)))
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))

                ' Blank line before the column titles, completing the six-line header block.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))


                ' Valued with amounts shown: all columns. Widths 8+8+1+20+30+10+9+9 give 95
                ' columns, the same total as the other layouts (8+8+1+20+39+10+9 and 8+8+1+20+58).
                If chValorado.Checked And chOcultarImporte.Checked = False Then
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                          Precio      Dto   Importe" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    ' Always 18 rows per page, including the padding rows past the last real line.
                    For J = 0 To 17
                        ' Mid after each padding call caps the reference at 20 and the concept at
                        ' 30 columns, so long text cannot shift the price columns.
                        RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(TipoAlbaran(I * 18 + J).Cantidad, 8, " ") + RellenaCar(TipoAlbaran(I * 18 + J).Abono, 8, " ") + " " + _
                                                                             Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Referencia, "20", " "), 1, 20) + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Concepto, 30, " "), 1, 30) + _
                                                                             IIf(chValorado.Checked = True, RellenaCar(TipoAlbaran(I * 18 + J).Precio, 10, " "), RellenaCar("", 10, " ")) + _
                                                                             IIf(chValorado.Checked = True, RellenaCar(TipoAlbaran(I * 18 + J).Dto, 9, " "), RellenaCar("", 9, " ")) + _
                                                                             IIf(chValorado.Checked = True, RellenaCar(TipoAlbaran(I * 18 + J).Importe, 9, " "), RellenaCar("", 9, " ")) + Chr(13) + Chr(10))
                    Next J
                ElseIf chValorado.Checked And chOcultarImporte.Checked = True Then
                    ' Valued but amounts hidden: the price stays, the concept widens to 39, and
                    ' the Dto and Importe fields are dropped for 9 blanks, keeping the row at 95
                    ' columns.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                               Precio              " + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "__________________________________________________________________________________________      " + Chr(13) + Chr(10))
                    For J = 0 To 17
                        RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(TipoAlbaran(I * 18 + J).Cantidad, 8, " ") + RellenaCar(TipoAlbaran(I * 18 + J).Abono, 8, " ") + " " + _
                                                                             Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Referencia, "20", " "), 1, 20) + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Concepto, 39, " "), 1, 39) + _
                                                                             IIf(chValorado.Checked = True, RellenaCar(TipoAlbaran(I * 18 + J).Precio, 10, " "), RellenaCar("", 10, " ")) + _
                                                                             RellenaCar("", 9, " ") + Chr(13) + Chr(10))
                    Next J
                Else
                    ' Not valued: no amounts are printed, and the concept takes the remaining 58
                    ' columns.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                                   " + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    For J = 0 To 17
                        RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(TipoAlbaran(I * 18 + J).Cantidad, 8, " ") + RellenaCar(TipoAlbaran(I * 18 + J).Abono, 8, " ") + " " + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Referencia, "20", " "), 1, 20) + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Concepto, 58, " "), 1, 58) + Chr(13) + Chr(10))
                    Next J
                End If
                ' Last-page footer when no totals are shown: rule, observations, a blank line, the
                ' signature line and three blank lines, seven lines in all.
                If I = NPaginas - 1 And (chValorado.Checked = False Or chOcultarImporte.Checked = True) Then
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    ' Observations are cut to 68 columns, or replaced by 68 blanks when
                    ' chObservaciones is off.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(chObservaciones.Checked = True, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " ")) + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:                       Firma Cliente:" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                ElseIf I = NPaginas - 1 And chValorado.Checked And chOcultarImporte.Checked = False Then
                    ' Last page of a valued note with amounts shown: the totals share lines with
                    ' the footer. The base follows the 68-column observations, the IVA line starts
                    ' after 66 blanks, and Total follows the signatures, each amount padded to 15
                    ' columns.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    ' lbBaseImponible, lbImporteIVA and lbTotal are read as displayed and
                    ' converted with CDbl. They must therefore hold numbers in the current
                    ' culture's format when printing starts.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(chObservaciones.Checked = True, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " ")) + "B. Imponible:" + RellenaCar(Format(CDbl(lbBaseImponible.Text), "0.00"), 15, " ") + Chr(13) + Chr(10))
                    ' With a zero IVA rate, strIVA is empty and only the amount appears on this
                    ' line.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar("", 66, " ") + RellenaCar(strIVA, 15, " ") + RellenaCar(Format(CDbl(lbImporteIVA.Text), "0.00"), 15, " ") + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:                       Firma Cliente:                       Total:" + _
                                                         RellenaCar(Format(CDbl(lbTotal.Text), "0.00"), 15, " ") + Chr(13) + Chr(10))

                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                Else
                    ' Pages before the last repeat the rule and observations. Five blank lines
                    ' then stand in for the totals and signature lines, so the page still comes to
                    ' 33 lines.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(chObservaciones.Checked = True, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " ")) + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                End If
            Else
                ' Same header as in the chImprimirDto half; only the item rows differ.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(M, 30, " ") + "     " + _
                                                                     IIf(VentasContado, "    VENTAS CONTADO   ", IIf((lbNOrden.Text = ""), RellenaCar2(" ", 22, " "), "Orden: " + RellenaCar2(lbNOrden.Text, 12, " ") + IIf(SoloMano = True, "(M)", "   "))) + _
                                                                     RellenaCar2(T, 10, " ") + "      Albaran: " + cbSerie.Text + lbNAlbaran.Text + Chr(13) + Chr(10))

                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(N, 30, " ") + _
                                                                       IIf((lbNOrden.Text = ""), RellenaCar2(" ", 40, " "), "    Asunto: " + Mid(RellenaCar2(R, 28, " "), 1, 28)) + _
                                                                       "     Fecha: " + CStr(dpFecha.Value) + Chr(13) + Chr(10))

                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(O, 70, " ") + "    " + _
                                                                     "Pagina: " + CStr(I + 1) + "/" + CStr(NPaginas) + Chr(13) + Chr(10))

                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(P, 42, " ") + "Cliente" + _
                                                                       IIf(Me.cbSerie.Text = "1", "", "                    Alb. Manual: " + Me.txtNManual.Text) + Chr(13) + Chr(10))


                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Q, 42, " ") + QuitarAcentos(txtNCliente.Text + " " + Mid(RellenaCar2(txtCliente.Text, 43, " "), 1, 53)))
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))

                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))

                If chValorado.Checked And chOcultarImporte.Checked = False Then
                    ' Valued with amounts shown but without a Dto column: a 39-column concept,
                    ' then price in 10 and Importe in 9, still 95 columns.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                    Precio  Importe" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    For J = 0 To 17
                        ' The Dto value stored for first-group rows is not printed in this layout.
                        RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(TipoAlbaran(I * 18 + J).Cantidad, 8, " ") + RellenaCar(TipoAlbaran(I * 18 + J).Abono, 8, " ") + " " + _
                                                                             Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Referencia, "20", " "), 1, 20) + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Concepto, 39, " "), 1, 39) + _
                                                                             IIf(chValorado.Checked = True, RellenaCar(TipoAlbaran(I * 18 + J).Precio, 10, " "), RellenaCar("", 10, " ")) + _
                                                                             IIf(chValorado.Checked = True, RellenaCar(TipoAlbaran(I * 18 + J).Importe, 9, " "), RellenaCar("", 9, " ")) + Chr(13) + Chr(10))
                    Next J
                ElseIf chValorado.Checked And chOcultarImporte.Checked = True Then
                    ' Amounts hidden: price only, with 9 blank columns where Importe would be.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                    Precio         " + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "_______________________________________________________________________________________         " + Chr(13) + Chr(10))
                    For J = 0 To 17
                        RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(TipoAlbaran(I * 18 + J).Cantidad, 8, " ") + RellenaCar(TipoAlbaran(I * 18 + J).Abono, 8, " ") + " " + _
                                                                             Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Referencia, "20", " "), 1, 20) + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Concepto, 39, " "), 1, 39) + _
                                                                             IIf(chValorado.Checked = True, RellenaCar(TipoAlbaran(I * 18 + J).Precio, 10, " "), RellenaCar("", 10, " ")) + _
                                                                             RellenaCar("", 9, " ") + Chr(13) + Chr(10))
                    Next J
                Else
                    ' Not valued: the same 58-column concept layout as in the chImprimirDto half.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                                   " + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    For J = 0 To 17
                        RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(TipoAlbaran(I * 18 + J).Cantidad, 8, " ") + RellenaCar(TipoAlbaran(I * 18 + J).Abono, 8, " ") + " " + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Referencia, "20", " "), 1, 20) + Mid(RellenaCar2(TipoAlbaran(I * 18 + J).Concepto, 58, " "), 1, 58) + Chr(13) + Chr(10))
                    Next J
                End If
                ' Footers from here on match the chImprimirDto half line for line, keeping each
                ' page at 33 lines.
                If I = NPaginas - 1 And (chValorado.Checked = False Or chOcultarImporte.Checked = True) Then
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(chObservaciones.Checked = True, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " ")) + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:                       Firma Cliente:" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                ElseIf I = NPaginas - 1 And chValorado.Checked And chOcultarImporte.Checked = False Then
                    ' Totals footer: the same numeric-label requirement applies to
                    ' lbBaseImponible, lbImporteIVA and lbTotal.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(chObservaciones.Checked = True, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " ")) + "B. Imponible:" + RellenaCar(Format(CDbl(lbBaseImponible.Text), "0.00"), 15, " ") + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar("", 66, " ") + RellenaCar(strIVA, 15, " ") + RellenaCar(Format(CDbl(lbImporteIVA.Text), "0.00"), 15, " ") + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:                       Firma Cliente:                       Total:" + RellenaCar(Format(CDbl(lbTotal.Text), "0.00"), 15, " ") + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                Else
                    ' Filler for pages before the last: five blank lines after the observations.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, IIf(chObservaciones.Checked = True, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " ")) + Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, Chr(13) + Chr(10))
                End If
            End If
        Next I
    End Sub

#End Region

End Class
