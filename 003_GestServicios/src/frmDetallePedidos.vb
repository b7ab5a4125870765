' Prints an order and handles the editing controls of its form. Imprimir reads the order header
' and lines by series plus number into a DatosImp dataset. It then renders them with one of two
' Crystal Reports, chosen by whether the order is valued and shows its amounts. ImprimirMatricial
' instead sends fixed-width text straight to ImpresoraAlbaran, 18 item lines per page, using the
' form's own controls for client, date and observations. CambiarValoracion switches the materials
' grid between list-price and net-price columns and recalculates rows and totals, and both option
' buttons route to it. The order number is always the text of cbSerie followed by lbNPedido, so
' both must be set before printing.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing


Partial Public Class frmDetallePedido
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' El pedido guardado en el informe PedidoCli, o PedidoCliSinValorar (sin precios ni importes) si
    ''' no es valorado o se ocultan sus importes: en frmImprimir con Previsualizar, si no en la
    ''' impresora general.
    ''' </summary>
    Private Sub Imprimir(ByVal Previsualizar As Boolean)
        ' The series text is prefixed to the number label; the same concatenated value is the key
        ' used in both queries below.
        Dim NumPedido As String = cbSerie.Text & lbNPedido.Text
        Dim Imp As New DatosImp
        Dim Cabecera As Object() = CabeceraEmpresaInforme()
        ' CabeceraEmpresaInforme is expected to return at least three elements; only the first
        ' three fill the report header row.
        Imp.Cabecera.AddCabeceraRow(Cabecera(0), Cabecera(1), Cabecera(2))

        ' The LEFT OUTER JOIN keeps the order even when no client row matches, leaving the address
        ' and contact fields null. Observations are blanked in SQL unless ImprimirObservaciones is
        ' 1.
        Dim Pedido As DataTable = ConsultaSQLParametros("SELECT Pedidos.NPedido, Pedidos.Fecha, Pedidos.Cliente AS Proveedor, Pedidos.Valorado, Pedidos.OcultarImporte, " & _
            "CASE WHEN Pedidos.ImprimirObservaciones=1 THEN Pedidos.Observaciones ELSE '' END AS Observaciones, " & _
            "Clientes.Direccion AS Domicilio, Clientes.Telefono, Clientes.Fax, Clientes.EMail FROM Pedidos LEFT OUTER JOIN Clientes ON Clientes.NCliente=Pedidos.NCliente WHERE Pedidos.NPedido=@p0", NumPedido)
        ' CargarTablaInforme copies the query result into the typed report table, which then gets
        ' the current operator stamped on every row.
        CargarTablaInforme(Imp.Pedido, Pedido)
        For Each Fila As DataRow In Imp.Pedido.Rows
            Fila("Operario") = OperarioActual
        Next
        ' An order counts as valued only if it exists, Valorado is true and OcultarImporte is
        ' false; an empty result gives False. The same flag drives both the detail columns and the
        ' report type.
        Dim Valorado As Boolean = Pedido.Rows.Count > 0 AndAlso ExtraeCampo(Pedido.Rows(0)("Valorado"), False) AndAlso Not ExtraeCampo(Pedido.Rows(0)("OcultarImporte"), False)
        ' Discount, price and amount columns are only selected for a valued order, so the unvalued
        ' report never receives them. Lines come out in NConcepto order.
        CargarTablaInforme(Imp.DetallePedido, ConsultaSQLParametros("SELECT Cantidad AS Pedida, CantidadServida AS Recibida, Referencia, Concepto AS Descripcion, " & IIf(Valorado, "Dto AS Descuento, Precio, Importe, ", "") & "NConcepto AS Linea " & _
            "FROM DetallePedido WHERE NPedido=@p0 ORDER BY NConcepto", NumPedido))

        ' Both report classes are ReportDocument subclasses; choosing by the same Valorado flag
        ' keeps the report's fields matching the columns loaded above.
        Dim Informe As ReportDocument
        If Valorado Then
            Informe = New PedidoCli
        Else
            Informe = New PedidoCliSinValorar
        End If
        Informe.SetDataSource(Imp)
        ' The third argument is the inverse of Previsualizar, so a preview call passes False and a
        ' direct print passes True.
        MostrarInforme(Informe, "Pedido " & NumPedido, Not Previsualizar)
    End Sub

    ''''''''''''''''''''''''''''''''''Imprimir asegurando la compatibilidad con impresora láser o matricial''''''''''''''''''''''''''''

    Private Sub ImprimirMatricial()

        ' Builds text pages for a line printer: header block, column titles, 18 item lines and a
        ' footer, sent line by line with RawPrinterHelper.
        Dim DatosEmpresa As DataSet
        Dim Conceptos() As TipoAlbaran
        Dim RespuestaSería As String
        Dim ImporteTotal As Double
        Dim i As Integer
        Dim NumeroAlbaranes, NumeroLineasTotal, NumeroLineasBucle As Integer
        Dim Fin As Boolean
        Dim ImporteM, BaseImponibleM, IVAM, RecargoEquivalenciaM, TotalM As Double
        Dim Linea1, Linea2, Linea3, Linea4, Linea5 As String
        Dim j, k, NumeroLineasBlanco, TotalNumeroLineasPrimerDET As Integer


        ' DatosAlbaran and DatosAlbaran2 are not declared in this method, so these results live in
        ' form-level state. The order number is embedded in the SQL with single quotes doubled,
        ' and only lines with Facturar 1 or null are kept.
        ConsultaSQL("SELECT * FROM DetallePedido WHERE (Facturar=1 OR Facturar IS NULL) AND NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "' ORDER BY NConcepto", DatosAlbaran)
        ConsultaSQL("SELECT * FROM DetalleAlbaran2 WHERE (Facturar=1 OR Facturar IS NULL) AND NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "' ORDER BY NConcepto", DatosAlbaran2)
        ConsultaSQL("SELECT * FROM DatosEmpresa", DatosEmpresa)


        ' With no DatosEmpresa row the five company lines stay Nothing and the header prints
        ' padding only.
        If DatosEmpresa.Tables(0).Rows.Count > 0 Then
            Linea1 = QuitarAcentos(ExtraeCampo(DatosEmpresa.Tables(0).Rows(0).Item("Linea1"), ""))
            Linea2 = QuitarAcentos(ExtraeCampo(DatosEmpresa.Tables(0).Rows(0).Item("Linea2"), ""))
            Linea3 = QuitarAcentos(ExtraeCampo(DatosEmpresa.Tables(0).Rows(0).Item("Linea3"), ""))
            Linea4 = QuitarAcentos(ExtraeCampo(DatosEmpresa.Tables(0).Rows(0).Item("Linea4"), ""))
            Linea5 = QuitarAcentos(ExtraeCampo(DatosEmpresa.Tables(0).Rows(0).Item("Linea5"), ""))
        End If

        Fin = False
        ' Total item lines from both tables decide how many 18-line pages are printed.
        NumeroLineasTotal = DatosAlbaran.Tables(0).Rows.Count + DatosAlbaran2.Tables(0).Rows.Count  'lineas que vamos a imprimir
        ' Fix drops the fraction, then one page is added. Example: 20 lines gives Fix(1.11)+1 = 2
        ' pages; 18 lines also gives 2 pages; 0 lines gives 1 page.
        NumeroAlbaranes = Fix(NumeroLineasTotal / 18) + 1
        NumeroLineasBucle = NumeroAlbaranes * 18
        ' ReDim with NumeroLineasBucle as upper bound gives indices 0 to pages*18, one more than
        ' the pages print.
        ReDim Conceptos(NumeroLineasBucle)

        For i = 0 To DatosAlbaran.Tables(0).Rows.Count - 1
            ' A zero or missing quantity prints as blank; otherwise the quantity text is kept with
            ' any periods removed.
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Cantidad"), 0) = 0 Then
                Conceptos(i).Cantidad = ""
            Else
                Conceptos(i).Cantidad = QuitarAcentos(Replace(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Cantidad"), ""), ".", ""))
            End If
            ' A zero or missing Abono prints as a run of underscores instead of a number.
            If ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Abono"), 0) = 0 Then
                Conceptos(i).Abono = " _______"
            Else
                Conceptos(i).Abono = QuitarAcentos(Replace(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Abono"), " _______"), ".", ""))
            End If
            Conceptos(i).Referencia = QuitarAcentos(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Referencia"), ""))
            Conceptos(i).Concepto = QuitarAcentos(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Concepto"), ""))
            ' Net unit price is Precio minus Dto percent of Precio. Example: Precio 10 and Dto 15
            ' give 10 - 1.5 = 8.5, formatted with four decimals before periods are stripped.
            ImporteTotal = ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Precio"), 0) - ((ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Dto"), 0) * ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Precio"), 0)) / 100)
            Conceptos(i).Precio = QuitarAcentos(Replace(Format(ImporteTotal, "0.0000"), ".", ""))
            Conceptos(i).Importe = QuitarAcentos(Replace(Format(ExtraeCampo(DatosAlbaran.Tables(0).Rows(i).Item("Importe"), ""), "0.00"), ".", ""))
        Next i

        ' After the loop i equals the row count of DatosAlbaran; adding one starts the second
        ' table one slot later. Example: 3 rows fill slots 0 to 2, and the second table starts at
        ' slot 4.
        i = i + 1

        For j = 0 To DatosAlbaran2.Tables(0).Rows.Count - 1
            If ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Cantidad"), 0) = 0 Then
                ' In this table a zero quantity prints as underscores, and Abono is always blank.
                Conceptos(i + j).Cantidad = " _______"
            Else
                Conceptos(i + j).Cantidad = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Cantidad"), " _______"))
            End If
            Conceptos(i + j).Abono = ""
            Conceptos(i + j).Referencia = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Referencia"), ""))
            ' The Concepto slot is filled from the Operario column for these lines.
            Conceptos(i + j).Concepto = QuitarAcentos(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Operario"), ""))
            ImporteTotal = ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Precio"), 0) - ((ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Dto"), 0) * ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Precio"), 0)) / 100)
            Conceptos(i + j).Precio = QuitarAcentos(Replace(Format(ImporteTotal, "0.0000"), ".", ""))
            ' Here Importe is formatted with an empty format string and periods are not stripped,
            ' unlike the first table.
            Conceptos(i + j).Importe = QuitarAcentos(Format(ExtraeCampo(DatosAlbaran2.Tables(0).Rows(j).Item("Importe"), "0.00"), ""))
        Next j

        ' The remaining slots up to the array's upper bound are set to empty text so the page
        ' loops can print them as blank lines.
        For k = i + j To NumeroLineasBucle
            Conceptos(k).Cantidad = ""
            Conceptos(k).Abono = ""
            Conceptos(k).Referencia = ""
            Conceptos(k).Concepto = ""
            Conceptos(k).Precio = ""
            Conceptos(k).Importe = ""
        Next k

        ' j is reused as the page index; page j prints slots j*18 to j*18+17, so page 2 prints
        ' slots 18 to 35.
        For j = 0 To NumeroAlbaranes - 1

            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Linea1, 30, " ") & "     " & IIf(VentasContado, "    VENTAS CONTADO   ", RellenaCar2(" ", 22, " ")) & "                Albaran: " & cbSerie.Text & lbNPedido.Text & vbCrLf)
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Linea2, 30, " ") & RellenaCar2(" ", 40, " ") & "     Fecha: " & dpFecha.Value & vbCrLf)
            ' Page number and page count are printed as current/total, for example 2/3.
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Linea3, 70, " ") & "    Pagina: " & j + 1 & "/" & NumeroAlbaranes & vbCrLf)
            ' The manual number is shown only when the series is not "1".
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Linea4, 42, " ") & "Cliente" & IIf(cbSerie.Text <> "1", "                    Alb. Manual: " & txtNManual.Text, "") & vbCrLf)
            ' No line break here; the two line breaks that follow end this line and add one blank
            ' line, making six header lines per page.
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar2(Linea5, 42, " ") & QuitarAcentos(txtNCliente.Text & " " & Mid(RellenaCar2(txtCliente.Text, 43, " "), 1, 53)))
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)

            ' Three layouts: prices and amounts, prices only, or neither. Within the first two,
            ' each price cell is filled only when chValorado is checked. With only VentasContado,
            ' the headers appear but those cells stay blank.
            If (chValorado.Checked Or VentasContado) And Not chOcultarImporte.Checked Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                    Precio  Importe" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)

                For i = 0 To 17
                    ' Fixed widths: quantity 8, Abono 8, a space, reference cut to 20 and concept
                    ' cut to 39; price and amount take 10 and 9.
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(Conceptos(j * 18 + i).Cantidad, 8, " ") & RellenaCar(Conceptos(j * 18 + i).Abono, 8, " ") & " " &
                                                                           Mid(RellenaCar2(Conceptos(j * 18 + i).Referencia, "20", " "), 1, 20) &
                                                                           Mid(RellenaCar2(Conceptos(j * 18 + i).Concepto, 39, " "), 1, 39) &
                                                                           IIf(chValorado.Checked, RellenaCar(Conceptos(j * 18 + i).Precio, 10, " "), RellenaCar("", 10, " ")) &
                                                                           IIf(chValorado.Checked, RellenaCar(Conceptos(j * 18 + i).Importe, 9, " "), RellenaCar("", 9, " ")) & vbCrLf)
                Next
            ElseIf (chValorado.Checked Or VentasContado) And chOcultarImporte.Checked Then
                ' Same columns as the valued layout, but the amount column is printed as nine
                ' spaces.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                    Precio         " & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "_______________________________________________________________________________________         " & vbCrLf)

                For i = 0 To 17
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(Conceptos(j * 18 + i).Cantidad, 8, " ") & RellenaCar(Conceptos(j * 18 + i).Abono, 8, " ") & " " &
                                                                           Mid(RellenaCar2(Conceptos(j * 18 + i).Referencia, "20", " "), 1, 20) &
                                                                           Mid(RellenaCar2(Conceptos(j * 18 + i).Concepto, 39, " "), 1, 39) &
                                                                           IIf(chValorado.Checked, RellenaCar(Conceptos(j * 18 + i).Precio, 10, " "), RellenaCar("", 10, " ")) &
                                                                           RellenaCar("", 9, " ") & vbCrLf)
                Next
            Else
                ' Without prices the concept column widens to 58 characters to use the freed
                ' space.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "   Cant.   Abono Referencia          Concepto                                                   " & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)

                For i = 0 To 17
                    RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar(Conceptos(j * 18 + i).Cantidad, 8, " ") & RellenaCar(Conceptos(j * 18 + i).Abono, 8, " ") & " " &
                                                                           Mid(RellenaCar2(Conceptos(j * 18 + i).Referencia, "20", " "), 1, 20) &
                                                                           Mid(RellenaCar2(Conceptos(j * 18 + i).Concepto, 58, " "), 1, 58) & vbCrLf)
                Next

            End If


            ' Every footer branch sends seven line breaks, so each page is 6 header, 2 title, 18
            ' item and 7 footer lines, 33 in all. Only the last page gets signatures.
            If j = NumeroAlbaranes - 1 And Not (VentasContado) And Not VtasCto Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                ' Observations are printed only when chObservaciones is checked, cut to 68
                ' characters.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, (IIf(chObservaciones.Checked, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " "))) & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:" & "                       " & "Firma Cliente:" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            ElseIf j = NumeroAlbaranes - 1 And (VentasContado Or VtasCto) Then
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                ' For cash sales the last page adds the tax base from lbBaseImponible. CDbl raises
                ' an error if that label does not hold a number.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, (IIf(chObservaciones.Checked, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " "))) & "B. Imponible:" & RellenaCar(Format(CDbl(lbBaseImponible.Text), "0.00"), 15, " ") & vbCrLf)
                ' This line and the Total line print a formatted zero for their amounts.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, RellenaCar("", 66, " ") & RellenaCar(RespuestaSería, 15, " ") & RellenaCar(Format(CDbl("0"), "0.00"), 15, " ") & vbCrLf)  'se rellena
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "Firma Operario:" & "                       " & "Firma Cliente:" & "                       " & "Total:" & RellenaCar(Format(CDbl("0"), "0.00"), 15, " ") & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            Else
                ' Intermediate pages get the separator, observations and five blank lines,
                ' matching the last page's height.
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, "________________________________________________________________________________________________" & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, (IIf(chObservaciones.Checked, Mid(RellenaCar2(txtObservaciones.Text, 68, " "), 1, 68), RellenaCar("", 68, " "))) & vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
                RawPrinterHelper.SendStringToPrinter(ImpresoraAlbaran, vbCrLf)
            End If

        Next

    End Sub

    Private Sub dgTrabajos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgTrabajos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub TextodgNumeroTrabajos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each text handler passes its box to FormatoTextBox with a fixed numeric argument; the
        ' values differ by field.
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub TextodgTextoTrabajos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub opPVP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPVP.CheckedChanged
        CambiarValoracion()
    End Sub

    ''' <summary>
    ''' Shows either the list-price or the net-price set of material columns, then recalculates each
    ''' row and the matching total for that set.
    ''' </summary>
    Private Sub CambiarValoracion()
        Dim FilaConFormato, NumeroFilas As Integer

        If opPVP.Checked Then 'Pasa a albaran de P.V.P
            Label14.Visible = False
            Label19.Visible = False
            lbTotalNetoMateriales.Visible = False
            dgMateriales.Columns(cDtoMaterial.Name).Visible = True   'dto
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = True    'precio
            dgMateriales.Columns(cImporteMaterial.Name).Visible = True
            dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = False   'dto
            dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False    'precio
            dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False

            ' Rows are recalculated up to the grid's new-row placeholder, which has no data and
            ' stops the loop.
            For FilaConFormato = 0 To dgMateriales.RowCount - 1
                If dgMateriales.Rows(FilaConFormato).IsNewRow Then Exit For
                CalcularImporte(FilaConFormato)
            Next
            CalcularTotalMateriales()

        ElseIf opNeto.Checked Then 'Pasa a albaran de precio neto
            ' Net valuation needs ValoracionAlbaranNeto. Without it the list-price option is
            ' forced back before the warning appears.
            If ValoracionAlbaranNeto Then
                Label14.Visible = True
                Label19.Visible = True
                lbTotalNetoMateriales.Visible = True
                dgMateriales.Columns(cDtoMaterial.Name).Visible = False   'Dto.
                dgMateriales.Columns(cPrecioMaterial.Name).Visible = False    'Precio
                dgMateriales.Columns(cImporteMaterial.Name).Visible = False
                dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = True   'Dto.
                dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = True    'Precio
                dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = True
                For FilaConFormato = 0 To dgMateriales.RowCount - 1
                    If dgMateriales.Rows(FilaConFormato).IsNewRow Then Exit For
                    CalcularImporteNeto(FilaConFormato)
                Next
                CalcularTotalMaterialesNeto()
            Else
                ' When this changes the value, it raises opPVP_CheckedChanged, which runs this
                ' method again through the list-price branch.
                opPVP.Checked = True
                MsgBox("Atención: No tiene permiso para valorar el albarán a neto", MsgBoxStyle.Exclamation, Nothing)
            End If
        End If

    End Sub

    Private Sub txtNManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNManual.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' While Bloq is true, series changes are ignored. Otherwise a new order number is assigned for
    ''' the new series before CambioSerie runs.
    ''' </summary>
    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        If Bloq Then Exit Sub
        lbNPedido.Text = AsignarCodigoPedido()
        CambioSerie()
    End Sub


    ''' <summary>
    ''' Both option handlers call the same method, which reads the current checked state rather than
    ''' the sender, so either handler runs the branch for the selected option.
    ''' </summary>
    Private Sub opNeto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNeto.CheckedChanged
        CambiarValoracion()
    End Sub

    Private Sub opPVPExcepciones_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CambiarValoracion()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo(sender, e)
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar(sender, e)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' The Imprimir button prints directly, and Previsualizar passes True for the preview path.
        Imprimir(False)
    End Sub

    Private Sub dgMateriales_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellContentClick

    End Sub

    Private Sub dgTrabajos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Handling DataError keeps the grid from showing its default error dialog; Cancel set to True
    ''' cancels the operation that raised the error.
    ''' </summary>
    Private Sub dgMateriales_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriales.DataError
        e.Cancel = True
    End Sub

    Private Sub dgTrabajos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        e.Cancel = True
    End Sub

    Private Sub btnPrevisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevisualizar.Click
        Imprimir(True)
    End Sub

    ''' <summary>
    ''' Both totals are recomputed after any row removal, whichever valuation is shown, so the
    ''' hidden total is also up to date when the user switches modes.
    ''' </summary>
    Private Sub dgMateriales_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgMateriales.RowsRemoved
        CalcularTotalMateriales()
        CalcularTotalMaterialesNeto()
    End Sub
End Class
