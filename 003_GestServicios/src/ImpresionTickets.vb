' Builds point-of-sale receipts as plain 40-column text from database rows and sends them as a raw
' string to the ticket printer through ModuloComun.RawPrinterHelper.SendStringToPrinter; a
' separate routine fills a DataSetImp and shows a cash-closing report in a preview form. Each
' receipt routine follows the same path: it queries the header, lines and payments with
' ConsultaSQL, lays values out in fixed-width columns with RellenaCar/RellenaCar2, and wraps them
' in the configured Ticket header lines, advertising, farewell and feed lines. It then strips
' accents, optionally appends four characters from the Ticket.Corta settings, and prints. When
' Ticket.verImagen is set, the header image stored in ConfiguracionTPV is printed first as its own
' PrintDocument job through PruebaCabecera. ImpresorasDef.Tickets is shared state: when it is
' empty the user picks a printer once, and that name is kept in ImpresorasDef.Tickets and
' dsTPV.Impresoras, so later calls print without asking.
Imports System.Drawing.Printing
Imports System.IO

Module ImpresionTickets

    ''' <summary>
    ''' The caller owns the returned bitmap and must dispose it. The Imagen passed in is only read
    ''' and is not disposed here. Example: ImprimirCabeceraTicket asks for Alto 110 and Ancho 220,
    ''' so the result is always 220×110, whatever the source size.
    ''' </summary>
    Public Function TamañoImagenTicket(ByVal Imagen As Image, ByVal Alto As Integer, ByVal Ancho As Integer) As Image
        '----------------------------------------------------------
        ' Ensures that the image is of the right size by
        ' drawing it using the specified height and width
        '----------------------------------------------------------

        ' Convert the image into a Bitmap
        Dim objBm1 As Bitmap
        objBm1 = New Bitmap(Imagen)

        ' Create the Bitmap for the new drawing
        Dim objBm2 As Bitmap
        objBm2 = New Bitmap(Ancho, Alto)

        ' Draw the new image onto a Graphics object
        Dim objGr2 As Graphics
        objGr2 = Graphics.FromImage(objBm2)
        ' The destination rectangle is one pixel wider and taller than the bitmap (221×111 for a
        ' 220×110 target). The stretched picture therefore reaches the right and bottom edges, and
        ' whatever falls outside the bitmap is clipped.
        objGr2.DrawImage(objBm1, 0, 0, objBm2.Width + 1, objBm2.Height + 1)
        ' Only the Graphics object and the intermediate copy are released here; objBm2 is returned
        ' alive.
        objGr2.Dispose()
        objBm1.Dispose()

        Return objBm2
    End Function

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string and any other value into its text
    ''' form. Each single quote is then doubled so the value can sit inside a quoted SQL literal,
    ''' e.g. O'Neill becomes O''Neill. Every query in this module builds its WHERE values through
    ''' this function.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        Dim Texto As String = "" & Valor
        Return Replace(Texto, "'", "''")
    End Function

    ''' <summary>
    ''' Module-level holder for the most recently loaded header image. Each CargarImagen call
    ''' overwrites it.
    ''' </summary>
    Private Imagen1 As Image
    ''' <summary>
    ''' Reads only the first row of ConfiguracionTPV and decodes its Imagen byte column into an
    ''' Image. Returns Nothing when the table has no rows or when reading or decoding fails.
    ''' </summary>
    Private Function CargarImagen() As Image
        Dim ds As New DataSet
        ConsultaSQL("SELECT * FROM ConfiguracionTPV ", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            ' Lets pending window messages run before decoding, so the UI keeps repainting while
            ' the image loads.
            Application.DoEvents()
            Dim Tamaño As Integer
            Try

                Dim aBytes() As Byte = Nothing
                aBytes = ds.Tables(0).Rows(0).Item("Imagen")

                Tamaño = aBytes.GetUpperBound(0)
                ' The MemoryStream is left open on purpose: an Image created by FromStream keeps
                ' reading its stream for as long as the image is in use.
                Dim stream As MemoryStream = New MemoryStream(aBytes)
                Imagen1 = System.Drawing.Image.FromStream(stream)
            Catch ex As Exception
                ' Any failure here leads to this message and a Nothing result, whether a missing
                ' column, a null value that cannot be cast to Byte(), or bytes that are not an
                ' image. The caller then prints no picture.
                MsgBox("No se ha podido cargar la imagen del articulo", MsgBoxStyle.Information)
                Imagen1 = Nothing
            End Try
        Else
            Imagen1 = Nothing
        End If
        If Imagen1 Is Nothing Then
            Imagen1 = Nothing
        End If
        Return Imagen1


    End Function
    ''' <summary>
    ''' PrintPage handler for the header job. The image is loaded and resized at print time, drawn
    ''' at the page origin, and disposed right after drawing. HasMorePages is left at its default of
    ''' False, so the job has exactly one page.
    ''' </summary>
    Private Sub ImprimirCabeceraTicket(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim I As Image
        ' The image is read from the database on every print, so a changed picture shows up on the
        ' next ticket without a restart.
        I = CargarImagen() 'cargamos la imagen
        I = TamañoImagenTicket(I, 110, 220) 'redimensionamos la imagen
        If Not I Is Nothing Then
            e.Graphics.DrawImage(I, 0, 0)
            I.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Prints the header image as its own short print job, ahead of the raw-text receipt that the
    ''' caller sends next. Print() raises PrintPage synchronously, so the image goes out before the
    ''' caller continues.
    ''' </summary>
    Private Sub PruebaCabecera()
        ' Create document to print.
        Dim pd As New System.Drawing.Printing.PrintDocument()

        AddHandler pd.PrintPage, AddressOf ImprimirCabeceraTicket

        ' With On Error Resume Next, any print error (for example an unknown printer name) is
        ' skipped and the routine simply ends. The receipt text is still printed by the caller.
        On Error Resume Next
        ' IsNothing is used here, while the other routines compare with "". A Nothing string
        ' equals "" in VB, so both tests hold when no printer has been chosen.
        If IsNothing(ImpresorasDef.Tickets) Then
            Dim dlg As New PrintDialog
            dlg.PrinterSettings = New PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If dlg.ShowDialog() = DialogResult.OK Then
                ' The chosen printer replaces every row of dsTPV.Impresoras and becomes
                ' ImpresorasDef.Tickets, so later routines in this module print to it without
                ' showing the dialog again. If the dialog is cancelled, nothing is printed and
                ' nothing is stored.
                dsTPV.Impresoras.Rows.Clear()
                dsTPV.Impresoras.AddImpresorasRow(dlg.PrinterSettings.PrinterName)
                ImpresorasDef.Tickets = dlg.PrinterSettings.PrinterName
                pd.PrinterSettings.PrinterName = ImpresorasDef.Tickets
                pd.Print()
            End If
        Else
            pd.PrinterSettings.PrinterName = ImpresorasDef.Tickets
            pd.Print()
        End If

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Prints a sale, return or gift receipt for NTicket. The first character of NTicket picks the
    ''' layout: "D" gives the return layout. Any other prefix gives the sale layout, or the gift
    ''' layout with no prices when Regalo is True. DetalleIva adds a VAT breakdown. Tickets and
    ''' CantidadCancelar add the list of earlier tickets settled together with this one and the
    ''' amount involved.
    ''' </summary>
    Public Sub ImprimirTicketGeneral(ByVal NTicket As String, ByVal DetalleIva As Boolean, Optional ByVal Regalo As Boolean = False, Optional ByVal Tickets() As String = Nothing, Optional ByVal CantidadCancelar As Decimal = 0)
        ' The header image goes out as a separate job before any text is built.
        If Ticket.verImagen Then PruebaCabecera()

        Dim i, j, Rep As Integer
        Dim Cad, Entrega, Dev, Porcent, Saldo, Des, TotalSinDesc, Total, Fecha, Ven, Vend, Dos, NumTicket As String
        Dim DS As DataSet
        Dim Importe As Double

        ' Layout for "D" tickets: the total comes from TotalDescuento, and the closing line shows
        ' the returned amount.
        If Mid(NTicket, 1, 1) = "D" Then
            ConsultaSQL("SELECT TotalDescuento,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento,Cobrado " & _
                        "FROM CabTicket " & _
                        "WHERE NTicket='" & TextoSQL(NTicket) & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                ' Every matching header row overwrites the variables, so if NTicket matched
                ' several rows, the last one wins.
                For Each row As DataRow In DS.Tables(0).Rows
                    Total = Format(ExtraeCampo(row.Item(0), 0), "#,##0.00")
                    Dev = Format(ExtraeCampo(row.Item(1), 0), "#,##0.00")
                    Entrega = Format(ExtraeCampo(row.Item(2), 0), "#,##0.00")
                    Rep = ExtraeCampo(row.Item(3), 0)
                    ' Cobrado is printed as an absolute value, so a negative stored amount still
                    ' prints as a positive refund.
                    Des = Format(Math.Abs(ExtraeCampo(row.Item("Cobrado"), "")), "0.00")
                    Fecha = ExtraeCampo2(row(5), "")
                    Ven = ExtraeCampo2(row(6), "")
                    Porcent = Format(ExtraeCampo(row.Item("Descuento"), ""), "0.00")
                Next
            End If

            ' Dos becomes the operator code followed by the name, e.g. "05 ANA". If no operator
            ' row is found, Dos stays Nothing and the "LE ATENDIO" line prints with no name.
            ConsultaSQL("SELECT Nombre FROM Operarios WHERE NOperario='" & TextoSQL(Ven) & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In DS.Tables(0).Rows
                    Dos = Ven + " " + ExtraeCampo(row(0), "")
                Next
            End If
            ' Each of CabLin1–CabLin7 is included only when it is non-empty, so blank
            ' configuration lines take no paper. The column title and the dash rule are both 40
            ' characters wide, matching the printed line width.
            Cad = IIf(Ticket.CabLin1 <> "", Ticket.CabLin1 & vbCrLf, "") & IIf(Ticket.CabLin2 <> "", Ticket.CabLin2 & vbCrLf, "") & _
                  IIf(Ticket.CabLin3 <> "", Ticket.CabLin3 & vbCrLf, "") & IIf(Ticket.CabLin4 <> "", Ticket.CabLin4 & vbCrLf, "") & _
                  IIf(Ticket.CabLin5 <> "", Ticket.CabLin5 & vbCrLf, "") & IIf(Ticket.CabLin6 <> "", Ticket.CabLin6 & vbCrLf, "") & _
                  IIf(Ticket.CabLin7 <> "", Ticket.CabLin7 & vbCrLf, "") & " " & vbCrLf & "TICKET Nº: " & NTicket & vbCrLf & " " & vbCrLf & _
                  "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & "----------------------------------------" & vbCrLf

            ' Ordering by Indice prints the lines in the order they were entered on the ticket.
            ConsultaSQL(" SELECT Tickets.Cantidad, Tickets.Concepto, Tickets.PVP, Tickets.Cobrar, Tickets.CodArticulo " & _
                        "   FROM Tickets " & _
                        "WHERE (Tickets.NTicket = '" & TextoSQL(NTicket) & "')  " & _
                        "ORDER BY Tickets.Indice", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In DS.Tables(0).Rows
                    Dim Cant, Concep, Pvp, Tot, Coda As String
                    Dim Cobrar As Boolean

                    ' Cant is a String holding the converted quantity, so it prints in the default
                    ' number format, e.g. 2 prints as "2", not "2.00".
                    Cant = CDbl(ExtraeCampo(row("Cantidad"), 0))
                    Concep = ExtraeCampo(row("Concepto"), "")
                    Importe = ExtraeCampo(row("PVP"), 0)
                    ' The price is rounded to the DecimVenta format first. The line total is then
                    ' computed from that rounded text, so it matches what is printed: with two
                    ' decimals, a price of 3.456 prints as 3.46, and three units total 10.38
                    ' rather than 10.368.
                    Pvp = Importe.ToString(DecimVenta)
                    Importe = Pvp * Cant
                    Tot = Importe.ToString(DecimVenta)
                    ' A null Cobrar counts as charged. Only an explicit False zeroes the printed
                    ' price and total below.
                    Cobrar = ExtraeCampo(row("Cobrar"), True)
                    Coda = ExtraeCampo(row("CodArticulo"), "")
                    ' Column widths are 4, 20, 6 and 7 with one separating space each:
                    ' 4+1+20+1+6+1+7 = 40, the receipt width.
                    Cant = RellenaCar(Cant, 4, " ")
                    Cad = Cad & Cant & " "
                    ' The concept is cut to its first 20 characters before padding, so a long
                    ' description cannot push the price columns out of line.
                    Concep = Mid(Concep, 1, 20)
                    Concep = RellenaCar2(Concep, 20, " ")
                    Cad = Cad & Concep & " "
                    ' For a line not charged, the text "0" replaces the price, which is then
                    ' reformatted with DecimVenta, so it prints as zero in the same number style
                    ' as the other lines.
                    Pvp = Format(CDbl(TextoNumerico(IIf(Not Cobrar, "0", Pvp), "0")), DecimVenta)
                    Pvp = RellenaCar(Pvp, 6, " ")
                    Cad = Cad & Pvp & " "
                    Tot = Format(CDbl(TextoNumerico(IIf(Not Cobrar, "0", Tot), "0")), DecimVenta)
                    Tot = RellenaCar(Tot, 7, " ")
                    Cad = Cad & Tot & vbCrLf
                Next
            End If
            If Saldo > 0 Then
                If Des > 0 Then
                    Cad = Cad & " " & vbCrLf & "IMPORTE DEVOLUCION: " & RellenaCar(Format(CDbl(TextoNumerico(Des, "0")), "#,##0.00"), 18, ".") & vbCrLf
                Else

                End If
            Else
                ' Label and pad widths across this module mostly add up to 38. Here "IMPORTE
                ' DEVOLUCION: " is 20 characters and the amount is padded with dots to 18, so
                ' labelled amounts end in the same column as the other summary lines.
                Cad = Cad & " " & vbCrLf & "IMPORTE DEVOLUCION: " & RellenaCar(Format(CDbl(TextoNumerico(Des, "0")), "#,##0.00"), 18, ".") & vbCrLf
            End If
        Else
            ' Sale layout: besides the totals, this reads the amount before discount, the amount
            ' paid (Cobrado) and the amount still pending (Pendiente) for the summary block.
            ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta, " & _
                        " Fecha_Hora,Vendedor,Descuento,Cobrado,Pendiente,TotalSinDescuento " & _
                        " FROM CabTicket " & _
                        "WHERE NTicket='" & TextoSQL(NTicket) & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In DS.Tables(0).Rows
                    ' Both totals are taken as absolute values. The discount line later prints
                    ' their difference, TotalSinDesc minus Total.
                    TotalSinDesc = Format(Math.Abs(ExtraeCampo(row(10), 0)), "#,##0.00")
                    Total = Format(Math.Abs(ExtraeCampo(row(0), 0)), "#,##0.00")
                    Dev = Format(ExtraeCampo(row(1), 0), "#,##0.00")
                    Entrega = Format(ExtraeCampo(row(2), 0), "#,##0.00")
                    Rep = ExtraeCampo(row(3), 0)
                    Fecha = ExtraeCampo2(row(5), "")
                    Vend = ExtraeCampo2(row(6), "")
                    Porcent = Format(ExtraeCampo(row.Item("Descuento"), ""), "0.00")
                    Des = Format(Math.Abs(ExtraeCampo(row.Item("Cobrado"), "")), "0.00")
                    Saldo = Format(Math.Abs(ExtraeCampo(row.Item("Pendiente"), "")), "0.00")
                Next
            End If

            ConsultaSQL("SELECT NOmbre FROM Operarios WHERE NOperario='" & TextoSQL(Vend) & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In DS.Tables(0).Rows
                    Dos = Vend + " " + ExtraeCampo(row(0), "")
                Next
            End If
            Dim TotalEfe, TotalCard As Decimal

            TotalEfe = 0
            TotalCard = 0
            ' Payments for the ticket are summed by payment type, with a null type counted as "1".
            ' A group whose type is "2" fills TotalCard and any other group fills TotalEfe. If
            ' several non-"2" groups exist, the last one read wins.
            ConsultaSQL("SELECT isnull(pago,'1') as Pago, SUM(Saldo) as Total FROM  Movimientos WHERE Ticket='" & TextoSQL(NTicket) & "' GROUP BY ISNULL(Pago,'1')", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In DS.Tables(0).Rows
                    If ExtraeCampo(row("pago"), "") = "2" Then
                        TotalCard = ExtraeCampo(row("Total"), 0)
                    Else
                        TotalEfe = ExtraeCampo(row("Total"), 0)
                    End If
                Next
            End If
            ' CAbeceras----->

            If Not Regalo Then
                ' Same header block as the return layout; the gift layout further down uses a
                ' title line without price columns.
                Cad = IIf(Ticket.CabLin1 <> "", Ticket.CabLin1 & vbCrLf, "") & IIf(Ticket.CabLin2 <> "", Ticket.CabLin2 & vbCrLf, "") & _
                      IIf(Ticket.CabLin3 <> "", Ticket.CabLin3 & vbCrLf, "") & IIf(Ticket.CabLin4 <> "", Ticket.CabLin4 & vbCrLf, "") & _
                      IIf(Ticket.CabLin5 <> "", Ticket.CabLin5 & vbCrLf, "") & IIf(Ticket.CabLin6 <> "", Ticket.CabLin6 & vbCrLf, "") & _
                      IIf(Ticket.CabLin7 <> "", Ticket.CabLin7 & vbCrLf, "") & " " & vbCrLf & "TICKET Nº: " & NTicket & vbCrLf & " " & vbCrLf & _
                      "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & "----------------------------------------" & vbCrLf

                ConsultaSQL(" SELECT Tickets.Cantidad, Tickets.Concepto, Tickets.PVP, Tickets.Cobrar, Tickets.CodArticulo " & _
                            "  FROM Tickets " & _
                            "WHERE (Tickets.NTicket = '" & TextoSQL(NTicket) & "')  " & _
                            " ORDER BY Tickets.Indice", DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    For Each row As DataRow In DS.Tables(0).Rows
                        Dim Cant, Concep, Pvp, Tot, Coda As String
                        Dim Cobrar As Boolean

                        ' Same per-line layout as the return branch: quantity, concept, price and
                        ' total in 4/20/6/7 columns.
                        Cant = CDbl(ExtraeCampo(row("Cantidad"), 0))
                        Concep = ExtraeCampo(row("Concepto"), "")
                        Importe = ExtraeCampo(row("PVP"), 0)
                        Pvp = Importe.ToString(DecimVenta)
                        Importe = Pvp * Cant
                        Tot = Importe.ToString(DecimVenta)
                        Cobrar = ExtraeCampo(row("Cobrar"), True)
                        Coda = ExtraeCampo(row("CodArticulo"), "")
                        Cant = RellenaCar(Cant, 4, " ")
                        Cad = Cad & Cant & " "
                        Concep = Mid(Concep, 1, 20)
                        Concep = RellenaCar2(Concep, 20, " ")
                        Cad = Cad & Concep & " "
                        Pvp = Format(CDbl(TextoNumerico(IIf(Not Cobrar, "0", Pvp), "0")), DecimVenta)
                        Pvp = RellenaCar(Pvp, 6, " ")
                        Cad = Cad & Pvp & " "
                        Tot = Format(CDbl(TextoNumerico(IIf(Not Cobrar, "0", Tot), "0")), DecimVenta)
                        Tot = RellenaCar(Tot, 7, " ")
                        Cad = Cad & Tot & vbCrLf
                    Next
                End If


                ' The VAT block groups the ticket's discounted line amounts (PVPDescuento) by VAT
                ' rate. Lines whose article or VAT type is not found fall into a group with a null
                ' rate, which ExtraeCampo turns into 0.
                If DetalleIva Then
                    Cad = Cad & "----------------------------------------" & vbCrLf
                    Cad = Cad & " " & vbCrLf
                    Cad = Cad & "   DETALLE DE IVA CONCEPTOS DE TICKET" & vbCrLf
                    Cad = Cad & "BASE IMP.   IVA(%)   CUOTA IVA    TOTAL" & vbCrLf
                    ' Vec has slots 0 to 10. The print loop below reads at most slots 0 to 9.
                    Dim Vec(10) As dlgVerTicket.Impues
                    Dim ii As Integer = 0
                    ConsultaSQL("SELECT TiposIVA.Valor AS Impuestos, SUM(Tickets.PVPDescuento) AS PVP " & _
                                " FROM Tickets LEFT OUTER JOIN " & _
                                " Articulos ON Tickets.CodArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                                " TiposIVA ON TiposIVA.NIVA = Articulos.NIVA " & _
                                " WHERE (Tickets.NTicket = '" & TextoSQL(NTicket) & "')" & _
                                " GROUP BY  TiposIVA.Valor " & _
                                " ORDER BY  TiposIVA.Valor", DS)

                    For Each row As System.Data.DataRow In DS.Tables(0).Rows
                        Vec(ii).Total = Format(CDbl(row("PVP")), "0.00")
                        Vec(ii).Impuestos = Format(CDbl(ExtraeCampo(row("Impuestos"), 0)), "0.00")
                        ' The base is taken out of a VAT-inclusive total: total / (1 + rate/100),
                        ' rounded to 2 decimals. The quota is the remainder. Example: total 121.00
                        ' at rate 21 gives base 100.00 and quota 21.00.
                        Vec(ii).BaseImp = Format(Math.Round(CDbl(Vec(ii).Total) / (1 + CDbl(Vec(ii).Impuestos) / 100), 2), "0.00")
                        Vec(ii).CuotaIVA = Format(Math.Round(CDbl(Vec(ii).Total) - CDbl(Vec(ii).BaseImp), 2), "0.00")
                        ii += 1
                    Next
                    ii = 0
                    ' Prints filled slots in order and stops at the first slot whose Impuestos was
                    ' never set, or after slot 9. Each row is laid out as base 8, rate 6, quota 8
                    ' and total 8, separated by three spaces.
                    Do
                        If Not IsNothing(Vec(ii).Impuestos) Then
                            Vec(ii).BaseImp = RellenaCar(Vec(ii).BaseImp, 8, " ")
                            Cad = Cad & Vec(ii).BaseImp & "   "
                            Vec(ii).Impuestos = RellenaCar(Vec(ii).Impuestos, 6, " ")
                            Cad = Cad & Vec(ii).Impuestos & "   "
                            Vec(ii).CuotaIVA = RellenaCar(Vec(ii).CuotaIVA, 8, " ")
                            Cad = Cad & Vec(ii).CuotaIVA & "   "
                            Vec(ii).Total = RellenaCar(Vec(ii).Total, 8, " ")
                            Cad = Cad & Vec(ii).Total & vbCrLf
                        Else
                            Exit Do
                        End If
                        ii = ii + 1
                    Loop While ii <= 9

                End If

                Cad = Cad & " " & vbCrLf
                Cad = Cad & "----------------------------------------" & vbCrLf & vbCrLf
                ' When earlier tickets are settled with this one, each number is listed on its own
                ' line, followed by the amount involved.
                If Not Tickets Is Nothing Then
                    Cad = Cad & "TICKETS PENDIENTES CANCELADOS: " & vbCrLf & " " & vbCrLf & "Nº TICKET                               " & vbCrLf & "----------------------------------------" & vbCrLf
                    For j = 0 To Tickets.Length - 1
                        NumTicket = Tickets(j)
                        Cad = Cad & NumTicket & vbCrLf
                    Next
                    ' A positive CantidadCancelar prints as collected. Zero or a negative value
                    ' prints as cancelled, with the sign flipped, e.g. -15.5 prints as 15.50.
                    If CantidadCancelar > 0 Then
                        Cad = Cad & "IMPORTE COBRADO: " & RellenaCar(Format(CantidadCancelar, "0.00"), 21, ".") & vbCrLf
                    Else
                        Cad = Cad & "IMPORTE CANCELADO: " & RellenaCar(Format(-CantidadCancelar, "0.00"), 19, ".") & vbCrLf
                    End If
                    Cad = Cad & "----------------------------------------" & vbCrLf
                End If
                ' Tickets starting with "T" or "R" get a payment summary. A non-zero Saldo (amount
                ' pending) shows PAGADO and PENDIENTE. A zero Saldo shows ENTREGA and CAMBIO. A
                ' positive discount percentage adds the DESCUENTO line in either case.
                If Mid(NTicket, 1, 1) = "T" Or Mid(NTicket, 1, 1) = "R" Then
                    If Saldo <> 0 Then  'Pendiente, hay descuento
                        If Porcent > 0 Then
                            ' The discount line shows the percentage and the amount taken off.
                            ' Example: TotalSinDesc 50.00, Total 45.00 and Porcent 10.00 give
                            ' "10.00%   5.00". When settled tickets are listed, the printed total
                            ' adds CantidadCancelar to the ticket total, e.g. 20 + 15.5.
                            Cad = Cad & " " & vbCrLf & "DESCUENTO: " & RellenaCar(Porcent & "%   " & Format(CDbl(TextoNumerico(TotalSinDesc, "0")) - CDbl(TextoNumerico(Total, "0")), "0.00"), 27, ".") & vbCrLf & _
                                  "TOTAL CON IVA INCLUIDO: " & RellenaCar(IIf(Not Tickets Is Nothing, CDbl(TextoNumerico(Total, "0")) + Convert.ToDouble(CantidadCancelar), Total), 14, ".") & vbCrLf & vbCrLf & _
                                  "PAGADO: " & RellenaCar(Des, 30, ".") & vbCrLf & _
                                  "PENDIENTE: " & RellenaCar(Saldo, 27, ".") & vbCrLf & _
                                  IIf(TotalEfe = 0, "", "EFECTIVO: " & RellenaCar(TotalEfe.ToString("0.00"), 28, ".") & vbCrLf) & _
                                  IIf(TotalCard = 0, "", "TARJETA: " & RellenaCar(TotalCard.ToString("0.00"), 29, ".") & vbCrLf)
                        Else
                            ' Same pending-amount summary without the discount line. The cash and
                            ' card lines appear only for payment types whose sum is non-zero.
                            Cad = Cad & " " & vbCrLf & _
                                  "TOTAL CON IVA INCLUIDO: " & RellenaCar(IIf(Not Tickets Is Nothing, CDbl(TextoNumerico(Total, "0")) + Convert.ToDouble(CantidadCancelar), Total), 14, ".") & vbCrLf & vbCrLf & _
                                  "PAGADO: " & RellenaCar(Des, 30, ".") & vbCrLf & _
                                  "PENDIENTE: " & RellenaCar(Saldo, 27, ".") & vbCrLf & _
                                  IIf(TotalEfe = 0, "", "EFECTIVO: " & RellenaCar(TotalEfe.ToString("0.00"), 28, ".") & vbCrLf) & _
                                  IIf(TotalCard = 0, "", "TARJETA: " & RellenaCar(TotalCard.ToString("0.00"), 29, ".") & vbCrLf)
                        End If
                    Else

                        If Porcent > 0 Then
                            Cad = Cad & " " & vbCrLf & "DESCUENTO: " & RellenaCar(Porcent & "%   " & Format(CDbl(TextoNumerico(TotalSinDesc, "0")) - CDbl(TextoNumerico(Total, "0")), "0.00"), 27, ".") & vbCrLf & _
                                  "TOTAL CON IVA INCLUIDO: " & RellenaCar(IIf(Not Tickets Is Nothing, CDbl(TextoNumerico(Total, "0")) + Convert.ToDouble(CantidadCancelar), Total), 14, ".") & vbCrLf & vbCrLf & _
                                  "ENTREGA: " & RellenaCar(Entrega, 29, ".") & vbCrLf & _
                                  IIf(TotalEfe = 0, "", "EFECTIVO: " & RellenaCar(TotalEfe.ToString("0.00"), 28, ".") & vbCrLf) & _
                                  IIf(TotalCard = 0, "", "TARJETA: " & RellenaCar(TotalCard.ToString("0.00"), 29, ".") & vbCrLf) & _
                                  IIf(Dev = 0, "", "CAMBIO: " & Dev.PadLeft(30, "."c) & vbCrLf)
                        Else
                            Cad = Cad & " " & vbCrLf & _
                                  "TOTAL CON IVA INCLUIDO: " & RellenaCar(IIf(Not Tickets Is Nothing, CDbl(TextoNumerico(Total, "0")) + Convert.ToDouble(CantidadCancelar), Total), 14, ".") & vbCrLf & vbCrLf & _
                                  "ENTREGA: " & RellenaCar(Entrega, 29, ".") & vbCrLf & _
                                  IIf(TotalEfe = 0, "", "EFECTIVO: " & RellenaCar(TotalEfe.ToString("0.00"), 28, ".") & vbCrLf) & _
                                  IIf(TotalCard = 0, "", "TARJETA: " & RellenaCar(TotalCard.ToString("0.00"), 29, ".") & vbCrLf) & _
                                  IIf(Dev = 0, "", "CAMBIO: " & Dev.PadLeft(30, "."c) & vbCrLf)
                        End If
                    End If

                Else
                    ' Prefixes other than T, R and D get the voucher layout. A positive Saldo
                    ' prints the voucher amount, preceded by the delivered amount when Des is also
                    ' positive. Otherwise only the delivered amount prints.
                    If Saldo > 0 Then
                        If Des > 0 Then ' hay devolucion
                            Cad = Cad & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Des, 19, ".") & vbCrLf & "IMPORTE VALE: " & RellenaCar(Saldo, 24, ".") & vbCrLf
                        Else
                            Cad = Cad & " " & vbCrLf & "IMPORTE VALE: " & RellenaCar(Saldo, 24, ".") & vbCrLf
                        End If
                    Else
                        Cad = Cad & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Des, 19, ".") & vbCrLf
                    End If
                End If

            Else 'imprimir ticket de regalo
                ' The gift receipt reads the same lines but prints only quantity and concept, so
                ' no prices or totals appear.
                Cad = IIf(Ticket.CabLin1 <> "", Ticket.CabLin1 & vbCrLf, "") & IIf(Ticket.CabLin2 <> "", Ticket.CabLin2 & vbCrLf, "") & _
                      IIf(Ticket.CabLin3 <> "", Ticket.CabLin3 & vbCrLf, "") & IIf(Ticket.CabLin4 <> "", Ticket.CabLin4 & vbCrLf, "") & _
                      IIf(Ticket.CabLin5 <> "", Ticket.CabLin5 & vbCrLf, "") & IIf(Ticket.CabLin6 <> "", Ticket.CabLin6 & vbCrLf, "") & _
                      IIf(Ticket.CabLin7 <> "", Ticket.CabLin7 & vbCrLf, "") & " " & vbCrLf & "TICKET Nº: " & NTicket & vbCrLf & " " & vbCrLf & _
                      "CANT. PRODUCTO                          " & vbCrLf & "----------------------------------------" & vbCrLf
                ConsultaSQL(" SELECT Tickets.Cantidad, Tickets.Concepto, Tickets.PVP, Tickets.Cobrar, Tickets.CodArticulo " & _
                            " FROM Tickets " & _
                            "WHERE (Tickets.NTicket = '" & TextoSQL(NTicket) & "')  " & _
                            " ORDER BY Tickets.Indice", DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    For Each row As DataRow In DS.Tables(0).Rows
                        Dim Cant, Concep, Pvp, Tot, Coda As String
                        Dim Cobrar As Boolean

                        Cant = CDbl(ExtraeCampo(row("Cantidad"), 0))
                        Concep = ExtraeCampo(row("Concepto"), "")
                        Importe = ExtraeCampo(row("PVP"), 0)
                        Pvp = Importe.ToString(DecimVenta)
                        Importe = Pvp * Cant
                        Tot = Importe.ToString(DecimVenta)
                        Cobrar = ExtraeCampo(row("Cobrar"), True)
                        Coda = ExtraeCampo(row("CodArticulo"), "")
                        Cant = RellenaCar(Cant, 4, " ")
                        Cad = Cad & Cant & " "
                        Concep = Mid(Concep, 1, 20)
                        Concep = RellenaCar2(Concep, 20, " ")
                        Cad = Cad & Concep & vbCrLf
                    Next
                End If
            End If
        End If

        ' The footer is shared by all three layouts. The vendor and the date/time appear only when
        ' the Ticket settings ask for them.
        Cad = Cad & "----------------------------------------" & vbCrLf & " " & vbCrLf
        If Ticket.Vendedor Then Cad = Cad & "LE ATENDIO: " & Dos & vbCrLf
        If Ticket.FechaHora Then Cad = Cad & "FECHA / HORA: " & Fecha & vbCrLf

        ' The client name line is added only when the client code on the header is exactly 5
        ' characters long and a matching client row exists.
        ConsultaSQL("SELECT cliente FROM CabTicket where nticket = '" & TextoSQL(NTicket) & "'", DS)
        If Len(ExtraeCampo(DS.Tables(0).Rows(0)("Cliente"), "")) = 5 Then
            Dim Dsnom As New DataSet
            ConsultaSQL("Select nombre from clientes where ncliente='" & TextoSQL(ExtraeCampo(DS.Tables(0).Rows(0)("Cliente"), "")) & "'", Dsnom)
            If Dsnom.Tables(0).Rows.Count > 0 Then
                Cad = Cad & "CLIENTE: " & ExtraeCampo(DS.Tables(0).Rows(0)("cliente"), "") & " - " & ExtraeCampo(Dsnom.Tables(0).Rows(0)(0), "") & vbCrLf
            End If
        End If

        ' The advertising and farewell texts are followed by LinFin + 1 blank lines, because the
        ' loop runs from 0 to LinFin inclusive, e.g. LinFin 3 adds 4 lines. A negative LinFin adds
        ' none.
        Cad = Cad & " " & vbCrLf & " " & vbCrLf & Ticket.Publicidad & vbCrLf & " " & vbCrLf & Ticket.Despedida & vbCrLf & " " & vbCrLf
        For i = 0 To Ticket.LinFin
            Cad = Cad & " " & vbCrLf
        Next
        ' Accents are removed before the trailing characters are appended, so those characters
        ' reach the printer unchanged.
        Cad = QuitarAcentos(Cad)
        ' Each Corta setting is trimmed and passed to Chr as a character code, and the four
        ' characters are appended as the last bytes sent.
        If Ticket.Cortador Then Cad = Cad & Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))

        ' A copy of the receipt text overwrites Imp.txt in the current directory, using file
        ' number 1. The printer receives Cad directly, not this file.
        FileOpen(1, "Imp.txt", OpenMode.Output, OpenAccess.Write)
        Print(1, Cad)
        FileClose(1)

        ' Errors during printer selection or sending are skipped, so a failed print leaves no
        ' message.
        On Error Resume Next
        If ImpresorasDef.Tickets = "" Then
            Dim dlg As New PrintDialog
            dlg.PrinterSettings = New PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If dlg.ShowDialog() = DialogResult.OK Then
                dsTPV.Impresoras.Rows.Clear()
                dsTPV.Impresoras.AddImpresorasRow(dlg.PrinterSettings.PrinterName)
                ImpresorasDef.Tickets = dlg.PrinterSettings.PrinterName
                ' The newly chosen printer is used for this receipt at once; later receipts use it
                ' through ImpresorasDef.Tickets.
                ModuloComun.RawPrinterHelper.SendStringToPrinter(dlg.PrinterSettings.PrinterName, Cad)
            End If
        Else
            ModuloComun.RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, Cad)

        End If

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Prints an installment receipt for a ticket paid in parts. It shows the latest payment, the
    ''' payment type, every payment so far, and the amounts collected, pending and in total.
    ''' </summary>
    Public Sub ImprimirTicketEntrega(ByVal NTicket As String)
        Dim i As Integer
        Dim Cad As String
        Dim DS, DS3 As New DataSet
        If Ticket.verImagen Then PruebaCabecera()

        Cad = IIf(Ticket.CabLin1 <> "", Ticket.CabLin1 & vbCrLf, "") & IIf(Ticket.CabLin2 <> "", Ticket.CabLin2 & vbCrLf, "") & IIf(Ticket.CabLin3 <> "", Ticket.CabLin3 & vbCrLf, "") & IIf(Ticket.CabLin4 <> "", Ticket.CabLin4 & vbCrLf, "") & IIf(Ticket.CabLin5 <> "", Ticket.CabLin5 & vbCrLf, "") & IIf(Ticket.CabLin6 <> "", Ticket.CabLin6 & vbCrLf, "") & IIf(Ticket.CabLin7 <> "", Ticket.CabLin7 & vbCrLf, "") & " " & vbCrLf & "TICKET PENDIENTE DE COBRO No.:" & vbCrLf & NTicket & vbCrLf & "----------------------------------------" & vbCrLf
        ' Both prefixes run the same query and the same layout.
        If Mid(NTicket, 1, 1) = "D" Then
            ' Payments are joined to their header and sorted newest first, so Rows(0) holds the
            ' latest payment together with the header totals.
            ConsultaSQL("SELECT   cabticket.entrega,cabticket.cambio,cabticket.cliente, movimientos.tarjeta,movimientos.pago, CabTicket.Total, CabTicket.Cobrado AS TotalCobrado, Movimientos.Cobrado, CabTicket.Pendiente " & _
                        " FROM  Movimientos INNER JOIN " & _
                        " CabTicket ON Movimientos.Ticket = CabTicket.NTicket " & _
                        "  where cabticket.nticket = '" & TextoSQL(NTicket) & "' ORDER BY FECHA DESC", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                ' When the header's Entrega is 0, the latest payment's Cobrado is shown as the
                ' current amount instead.
                If CDbl(DS.Tables(0).Rows(0)("entrega")) = 0 Then
                    Cad = Cad & " " & vbCrLf & "ENTREGA ACTUAL: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("cobrado"), ""), "0.00"), 21, ".") & vbCrLf
                Else
                    Cad = Cad & " " & vbCrLf & "ENTREGA ACTUAL: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("entrega"), ""), "0.00"), 21, ".") & vbCrLf
                End If
            End If
        Else
            ConsultaSQL("SELECT cabticket.entrega,cabticket.cambio,cabticket.cliente, movimientos.tarjeta,movimientos.pago, CabTicket.Total, CabTicket.Cobrado AS TotalCobrado, Movimientos.Cobrado, CabTicket.Pendiente " & _
                        " FROM Movimientos INNER JOIN " & _
                        " CabTicket ON Movimientos.Ticket = CabTicket.NTicket " & _
                        "  where cabticket.nticket = '" & TextoSQL(NTicket) & "' ORDER BY FECHA DESC", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                If CDbl(DS.Tables(0).Rows(0)("entrega")) = 0 Then
                    Cad = Cad & " " & vbCrLf & "ENTREGA ACTUAL: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("cobrado"), ""), "0.00"), 21, ".") & vbCrLf
                Else
                    Cad = Cad & " " & vbCrLf & "ENTREGA ACTUAL: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("entrega"), ""), "0.00"), 21, ".") & vbCrLf
                End If
            End If
        End If

        If DS.Tables(0).Rows.Count > 0 Then
            ' The payment type comes from the latest payment: "1" or null means cash. Any other
            ' value prints the card named in its Tarjeta field.
            If ExtraeCampo(DS.Tables(0).Rows(0)("pago"), "1") = 1 Then
                Cad += "PAGO: EFECTIVO" & vbCrLf
            Else
                Cad = Cad & "PAGO: TARJETA(" & ExtraeCampo(DS.Tables(0).Rows(0)("tarjeta"), "") & ")" & vbCrLf
            End If
        End If
        ' A second query lists all payments oldest first. Each line shows date, amount and EFE or
        ' TAR, with a null type counted as cash.
        ConsultaSQL("Select saldo,fecha,PAGO from movimientos where ticket='" & TextoSQL(NTicket) & "' order by fecha", DS3)
        If DS3.Tables(0).Rows.Count > 0 Then
            Cad = Cad & vbCrLf & "  --- DETALLE DE ENTREGAS --- " & vbCrLf
            For Each row As DataRow In DS3.Tables(0).Rows
                Cad = Cad & row("fecha") & " --- " & Format(CDbl(row("saldo")), "0.00") & " " & IIf(ExtraeCampo(row("pago"), "1") = "1", "EFE", "TAR") & vbCrLf
            Next
        End If

        If DS.Tables(0).Rows.Count > 0 Then
            ' Summary block: amount collected, amount pending, ticket total, and a change line
            ' only when Cambio is above 0.
            Cad = Cad & "----------------------------------------" & vbCrLf & vbCrLf & "TOTAL COBRADO: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("totalCoBRADO"), ""), "0.00"), 23, ".") & vbCrLf & "IMPORTE PENDIENTE: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("Pendiente"), ""), "0.00"), 19, ".") & vbCrLf & "TOTAL TICKET: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("total"), ""), "0.00"), 24, ".") & vbCrLf & IIf(CDbl(DS.Tables(0).Rows(0)("cambio")) > 0, "CAMBIO: " & RellenaCar(Format(ExtraeCampo(DS.Tables(0).Rows(0)("cambio"), ""), "0.00"), 30, ".") & vbCrLf, "") & " " & vbCrLf
            ' The vendor comes from NomVendedor, not from the ticket, and is cut to 28 characters:
            ' "LE ATENDIO: " is 12 characters, so the line fits in 40.
            If Ticket.Vendedor Then Cad = Cad & "LE ATENDIO: " & Mid(NomVendedor, 1, 28) & vbCrLf
            ' The current time is printed, so the receipt shows when it was printed rather than
            ' when the ticket was created.
            If Ticket.FechaHora Then Cad = Cad & "FECHA / HORA: " & Format(Now, "dd/MM/yy HH:mm") & vbCrLf
            ' As in ImprimirTicketGeneral, only 5-character client codes get a name line.
            If Len(ExtraeCampo(DS.Tables(0).Rows(0)("Cliente"), "")) = 5 Then
                Dim Dsnom As New DataSet
                ConsultaSQL("Select nombre from clientes where ncliente='" & TextoSQL(ExtraeCampo(DS.Tables(0).Rows(0)("Cliente"), "")) & "'", Dsnom)
                If Dsnom.Tables(0).Rows.Count > 0 Then
                    Cad = Cad & "CLIENTE: " & ExtraeCampo(DS.Tables(0).Rows(0)("cliente"), "") & " - " & Dsnom.Tables(0).Rows(0)(0) & vbCrLf
                End If
            End If
        End If

        Cad = Cad & " " & vbCrLf & " " & vbCrLf & Ticket.Publicidad & vbCrLf & " " & vbCrLf & Ticket.Despedida & vbCrLf & " " & vbCrLf
        For i = 0 To Ticket.LinFin
            Cad = Cad & " " & vbCrLf
        Next
        Cad = QuitarAcentos(Cad)
        If Ticket.Cortador Then Cad = Cad & Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))

        On Error Resume Next
        If ImpresorasDef.Tickets = "" Then
            Dim dlg As New PrintDialog
            dlg.PrinterSettings = New PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If dlg.ShowDialog() = DialogResult.OK Then
                dsTPV.Impresoras.Rows.Clear()
                dsTPV.Impresoras.AddImpresorasRow(dlg.PrinterSettings.PrinterName)
                ImpresorasDef.Tickets = dlg.PrinterSettings.PrinterName
                ModuloComun.RawPrinterHelper.SendStringToPrinter(dlg.PrinterSettings.PrinterName, Cad)
            End If
        Else
            ModuloComun.RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, Cad)

        End If

        On Error GoTo 0


    End Sub

    ''' <summary>
    ''' Prints a return or voucher receipt. The list of lines comes from the database, but the
    ''' voucher and delivered amounts are the Pendiente and Cobrado values the caller passes in.
    ''' </summary>
    Public Sub ImprimirValeGeneral(ByVal nTicket As String, ByVal Pendiente As Decimal, ByVal Cobrado As Decimal)
        If Ticket.verImagen Then PruebaCabecera()

        Dim i As Integer
        Dim Cad As String
        Dim DS As DataSet
        Dim Rep As Integer
        Dim Fecha, Vend, Dos As String

        ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento" & _
                    " FROM CabTicket" & _
                    " WHERE NTicket='" & TextoSQL(nTicket) & "'", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            For Each row As DataRow In DS.Tables(0).Rows
                Dim Total, Dev, Entrega, Des As String
                Total = Format(ExtraeCampo(row(0), 0), "#####0.00")
                Dev = Format(ExtraeCampo(row(1), 0), "#####0.00")
                Entrega = Format(ExtraeCampo(row(2), 0), "#####0.00")
                Rep = ExtraeCampo(row(3), 0)
                Fecha = ExtraeCampo2(row(5), "")
                Vend = ExtraeCampo2(row(6), "")
                Des = Format(ExtraeCampo(row.Item("Descuento"), ""), "0.00")
            Next
        End If

        ' Dos combines the operator code and name for the "LE ATENDIO" line, as in the sale
        ' receipt.
        ConsultaSQL("SELECT Nombre FROM Operarios WHERE NOperario='" & TextoSQL(Vend) & "'", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            For Each row As DataRow In DS.Tables(0).Rows
                Dos = Vend + " " + ExtraeCampo(row(0), "")
            Next
        End If
        Cad = IIf(Ticket.CabLin1 <> "", Ticket.CabLin1 & vbCrLf, "") & IIf(Ticket.CabLin2 <> "", Ticket.CabLin2 & vbCrLf, "") & IIf(Ticket.CabLin3 <> "", Ticket.CabLin3 & vbCrLf, "") & IIf(Ticket.CabLin4 <> "", Ticket.CabLin4 & vbCrLf, "") & IIf(Ticket.CabLin5 <> "", Ticket.CabLin5 & vbCrLf, "") & IIf(Ticket.CabLin6 <> "", Ticket.CabLin6 & vbCrLf, "") & IIf(Ticket.CabLin7 <> "", Ticket.CabLin7 & vbCrLf, "") & " " & vbCrLf & "DEVOLUCION Nº: " & nTicket & vbCrLf & " " & vbCrLf & "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & "----------------------------------------" & vbCrLf

        ' Joining the header to every line puts Cliente on each row; the client name lookup below
        ' reads it from the first row.
        ConsultaSQL(" SELECT Tickets.Cantidad, Tickets.Concepto, Tickets.PVP, Tickets.Cobrar, Tickets.CodArticulo, " & _
                    "   CabTicket.Cliente " & _
                    " FROM Tickets INNER JOIN " & _
                    " CabTicket ON Tickets.NTicket = CabTicket.NTicket " & _
                    " WHERE (Tickets.NTicket = '" & TextoSQL(nTicket) & "')  " & _
                    " ORDER BY Tickets.Indice", DS)

        If DS.Tables(0).Rows.Count > 0 Then
            For Each row As DataRow In DS.Tables(0).Rows
                Dim Cant, Concep, Pvp, Tot, Cod As String
                Dim Cobrar As Boolean
                Dim Importe As Double

                ' Same 4/20/6/7 column layout as the sale receipt, with uncharged lines printed as
                ' zero.
                Cant = CDbl(ExtraeCampo(row.Item("Cantidad"), 0))
                Concep = ExtraeCampo(row.Item("Concepto"), "")
                Importe = ExtraeCampo(row.Item("PVP"), 0)
                Pvp = Importe.ToString(DecimVenta)
                Importe = Pvp * Cant
                Tot = Importe.ToString(DecimVenta)
                Cobrar = ExtraeCampo(row.Item("Cobrar"), True)
                Cod = ExtraeCampo(row.Item("CodArticulo"), "")
                Cant = RellenaCar(Cant, 4, " ")
                Cad = Cad & Cant & " "
                Concep = Mid(Concep, 1, 20)
                Concep = RellenaCar2(Concep, 20, " ")
                Cad = Cad & Concep & " "
                Pvp = Format(CDbl(TextoNumerico(IIf(Not Cobrar, "0", Pvp), "0")), DecimVenta)
                Pvp = RellenaCar(Pvp, 6, " ")
                Cad = Cad & Pvp & " "
                Tot = Format(CDbl(TextoNumerico(IIf(Not Cobrar, "0", Tot), "0")), DecimVenta)
                Tot = RellenaCar(Tot, 7, " ")
                Cad = Cad & Tot & vbCrLf
            Next
        End If
        ' Example: Pendiente 12 and Cobrado 8 print both "IMPORTE ENTREGADO" and "IMPORTE VALE".
        ' Pendiente 12 and Cobrado 0 print only the voucher. Pendiente 0 prints only the delivered
        ' amount.
        If Pendiente > 0 Then
            If Cobrado > 0 Then
                Cad = Cad & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Format(Cobrado, "0.00"), 19, ".") & vbCrLf & "IMPORTE VALE: " & RellenaCar(Format(Pendiente, "0.00"), 24, ".") & vbCrLf
            Else
                Cad = Cad & " " & vbCrLf & "IMPORTE VALE: " & RellenaCar(Format(Pendiente, "0.00"), 24, ".") & vbCrLf
            End If
        Else
            Cad = Cad & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Format(Cobrado, "0.00"), 19, ".") & vbCrLf
        End If

        ' Here the client name line needs a 6-character client code, and it needs at least one
        ' line row to read the code from.
        If DS.Tables(0).Rows.Count > 0 AndAlso Len(ExtraeCampo(DS.Tables(0).Rows(0)("Cliente"), "")) = 6 Then
            Dim Dsnom As New DataSet
            ConsultaSQL("Select nombre from clientes where ncliente='" & TextoSQL(ExtraeCampo(DS.Tables(0).Rows(0)("Cliente"), "")) & "'", Dsnom)
            If Dsnom.Tables(0).Rows.Count > 0 Then
                Cad = Cad & "CLIENTE: " & DS.Tables(0).Rows(0)("cliente") & " - " & Dsnom.Tables(0).Rows(0)(0) & vbCrLf
            End If
        End If

        Cad = Cad & "----------------------------------------" & vbCrLf & " " & vbCrLf
        If Ticket.Vendedor Then Cad = Cad & "LE ATENDIO: " & Dos & vbCrLf
        If Ticket.FechaHora Then Cad = Cad & "FECHA / HORA: " & Fecha & vbCrLf
        Cad = Cad & " " & vbCrLf & " " & vbCrLf & Ticket.Publicidad & vbCrLf & " " & vbCrLf & Ticket.Despedida & vbCrLf & " " & vbCrLf
        For i = 0 To Ticket.LinFin
            Cad = Cad & " " & vbCrLf
        Next
        Cad = QuitarAcentos(Cad)
        If Ticket.Cortador Then Cad = Cad & Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))

        ' As in ImprimirTicketGeneral, a copy of the text overwrites Imp.txt before it is sent to
        ' the printer.
        FileOpen(1, "Imp.txt", OpenMode.Output, OpenAccess.Write)
        Print(1, Cad)
        FileClose(1)

        On Error Resume Next
        If ImpresorasDef.Tickets = "" Then
            Dim dlg As New PrintDialog
            dlg.PrinterSettings = New PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If dlg.ShowDialog() = DialogResult.OK Then
                dsTPV.Impresoras.Rows.Clear()
                dsTPV.Impresoras.AddImpresorasRow(dlg.PrinterSettings.PrinterName)
                ImpresorasDef.Tickets = dlg.PrinterSettings.PrinterName
                ModuloComun.RawPrinterHelper.SendStringToPrinter(dlg.PrinterSettings.PrinterName, Cad)
            End If
        Else
            ModuloComun.RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, Cad)

        End If

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Prints one receipt listing several earlier tickets settled together, with their combined
    ''' total. Unless soloCuenta is True, it also prints the delivered amount, the change and the
    ''' payment type.
    ''' </summary>
    Public Sub CancelarCuentaGeneral(ByVal tickets() As String, Optional ByVal soloCuenta As Boolean = False)
        Dim DS As New DataSet
        Dim names, aux As String

        Dim i As Integer
        Dim j As Long
        ' The header image is printed as its own job before the text, as in the other receipts.
        If Ticket.verImagen Then PruebaCabecera()

        names = IIf(Ticket.CabLin1 <> "", Ticket.CabLin1 & vbCrLf, "") & IIf(Ticket.CabLin2 <> "", Ticket.CabLin2 & vbCrLf, "") & IIf(Ticket.CabLin3 <> "", Ticket.CabLin3 & vbCrLf, "") & IIf(Ticket.CabLin4 <> "", Ticket.CabLin4 & vbCrLf, "") & IIf(Ticket.CabLin5 <> "", Ticket.CabLin5 & vbCrLf, "") & IIf(Ticket.CabLin6 <> "", Ticket.CabLin6 & vbCrLf, "") & IIf(Ticket.CabLin7 <> "", Ticket.CabLin7 & vbCrLf, "") & " " & vbCrLf & "TICKETS PENDIENTES COBRADOS: " & vbCrLf & " " & vbCrLf & "Nº TICKET" & vbCrLf & "----------------------------------------" & vbCrLf
        ' j is still 0 here, so the filter starts with tickets(0). tickets(0) is always listed;
        ' later entries are listed and added to the filter only when non-empty. Example:
        ' {"T1","","T3"} lists T1 and T3 and filters on T1 or T3.
        aux = " tickets.nticket='" & TextoSQL(tickets(j)) & "'"
        names = names & tickets(0) & vbCrLf
        For j = 1 To tickets.Length - 1
            If tickets(j) <> "" Then
                names = names & tickets(j) & vbCrLf
                aux = aux & " or tickets.nticket='" & TextoSQL(tickets(j)) & "'"
            End If
        Next
        If Not soloCuenta Then
            ' The inner query joins each header to its lines and groups by ticket, so a ticket
            ' with several lines is counted once in the sum. A ticket with no rows in Tickets
            ' drops out of the join. The outer query sums per Cambio/Entrega/Pago combination, and
            ' the printed total adds up all resulting rows, while the other columns are read from
            ' the first row.
            ConsultaSQL("select sum(total) as total,cambio,entrega,Pago from (SELECT     CabTicket.NTicket, CabTicket.Total, CabTicket.Cambio, CabTicket.Entrega, CabTicket.Pago  FROM CabTicket INNER JOIN  Tickets ON CabTicket.NTicket = Tickets.NTicket  WHERE " & aux & "  GROUP BY CabTicket.NTicket, CabTicket.Total, CabTicket.Cambio, CabTicket.Entrega, CabTicket.Pago) as t1  group by cambio,entrega,pago", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                ' The total is the sum of every grouped row. The delivered amount and the change
                ' come from ResulVenta, not from the query, and are printed only when the first
                ' row's entrega or cambio column is numeric; otherwise 0 is printed.
                names = names & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(Format(CDbl(DS.Tables(0).Compute("Sum(total)", "")), "0.00"), 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Format(CDbl(IIf(IsNumeric(DS.Tables(0).Rows(0)("entrega")), ResulVenta.EntregaEfectivo, "0")), "0.00"), 29, ".") & vbCrLf & "CAMBIO: " & RellenaCar(Format(CDbl(IIf(IsNumeric(DS.Tables(0).Rows(0)("cambio")), ResulVenta.Cambio, "0")), "0.00"), 30, ".") & vbCrLf
            End If
        Else
            ' The soloCuenta path runs the same query but prints only the combined total.
            ConsultaSQL("select sum(total) as total,cambio,entrega,Pago from (SELECT     CabTicket.NTicket, CabTicket.Total, CabTicket.Cambio, CabTicket.Entrega, CabTicket.Pago  FROM CabTicket INNER JOIN  Tickets ON CabTicket.NTicket = Tickets.NTicket  WHERE " & aux & "  GROUP BY CabTicket.NTicket, CabTicket.Total, CabTicket.Cambio, CabTicket.Entrega, CabTicket.Pago) as t1  group by cambio,entrega,pago", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                names = names & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(Format(CDbl(DS.Tables(0).Compute("Sum(total)", "")), "0.00"), 14, ".") & vbCrLf
            End If
        End If
        ' The payment line reads the type from the first grouped row: "1" or null means cash,
        ' anything else prints the card held in ResulVenta.Tarjeta.
        If Not soloCuenta AndAlso DS.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(DS.Tables(0).Rows(0)("pago"), "1") = 1 Then
                names = names & "PAGO: EFECTIVO" & vbCrLf
            Else
                names = names & "PAGO: TARJETA(" & ResulVenta.Tarjeta & ")" & vbCrLf
            End If
        End If
        names = names & "----------------------------------------" & vbCrLf & " " & vbCrLf
        ' As in the installment receipt, the vendor is cut to 28 characters and the time printed
        ' is the current time.
        If Ticket.Vendedor Then names = names & "LE ATENDIO: " & Mid(NomVendedor, 1, 28) & vbCrLf
        If Ticket.FechaHora Then names = names & "FECHA / HORA: " & Format(Now, "dd/MM/yy HH:mm") & vbCrLf
        names = names & " " & vbCrLf & " " & vbCrLf & Ticket.Publicidad & vbCrLf & " " & vbCrLf & Ticket.Despedida & vbCrLf & " " & vbCrLf
        For i = 0 To Ticket.LinFin
            names = names & " " & vbCrLf
        Next
        names = QuitarAcentos(names)
        ' Trailing characters are appended after accent removal, as in the other receipts.
        If Ticket.Cortador Then names = names & Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))

        On Error Resume Next
        If ImpresorasDef.Tickets = "" Then
            Dim dlg As New PrintDialog
            dlg.PrinterSettings = New PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If dlg.ShowDialog() = DialogResult.OK Then
                dsTPV.Impresoras.Rows.Clear()
                dsTPV.Impresoras.AddImpresorasRow(dlg.PrinterSettings.PrinterName)
                ImpresorasDef.Tickets = dlg.PrinterSettings.PrinterName
                ModuloComun.RawPrinterHelper.SendStringToPrinter(dlg.PrinterSettings.PrinterName, names)
            End If
        Else
            ModuloComun.RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, names)

        End If
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Cierre de caja en folio A4 (el informe dado, FichaCierre o FichaCierre2) en la vista previa. En
    ''' CondicionesListado va la cabecera; en Listado una fila por cifra del cierre (nombre e importe) y
    ''' una por tipo de IVA de TablaIva (base, IVA y recargo, cuota, total) con Control a True.
    ''' </summary>
    Public Sub ImprimirFichaCierre(ByVal Informe As CrystalDecisions.CrystalReports.Engine.ReportClass, ByVal NumCierre As String, ByVal Caja As String, ByVal Serie As String, ByVal Vendedor As String, ByVal Fecha As Date, ByVal Cifras() As String, ByVal TablaIva As ListView)
        ' Cifras must hold at least 15 values in this same order, because Cifras(i) is printed
        ' beside Nombres(i) for i from 0 to 14.
        Dim Nombres() As String = {"ULTIMO CIERRE", "SALDO ULTIMO", "Nº TICKETS COBR.", "TOT. TICKETS COBR.", "TICKETS EFECTIVO", "TICKETS TARJETA", "Nº DEVOLUCIONES", "TOTAL DEVOLUCIONES", "DEVOLUC. EFECTIVO", "DEVOLUC. TARJETA", "SALIDAS", "ENTRADAS", "SALDO ACTUAL", "BASE IMPONIBLE", "TOTAL RECAUDADO"}
        Dim Ds As New DataSetImp
        Dim i As Integer

        ' The vendor line is left empty when no vendor is given; the remaining header fields are
        ' blank.
        Ds.CondicionesListado.AddCondicionesListadoRow("CIERRE DE CAJA Nº: " & NumCierre, "CAJA: " & Caja & "   SERIE: " & Serie, "Fecha / Hora: " & Format(Fecha, "dd/MM/yy HH:mm"), IIf(Vendedor <> "", "Cierre realizado por: " & Vendedor, ""), "", "", "", "")
        For i = 0 To UBound(Nombres)
            ' Figure rows carry False in the last field and VAT rows carry True, which lets the
            ' report tell the two kinds of rows apart.
            Ds.Listado.AddListadoRow(Nombres(i), Cifras(i), "", "", "", "", "", "", "", "", "", "", "", "", False)
        Next
        For Each Item As ListViewItem In TablaIva.Items
            ' Uses subitems 1 to 5 of each VAT row. The rate column joins subitem 2 with "+" and
            ' subitem 3 when subitem 3 is numerically non-zero, e.g. "21.00" and "5.20" become
            ' "21.00+5.20"; a zero surcharge leaves just "21.00".
            Ds.Listado.AddListadoRow(Item.SubItems(1).Text, Item.SubItems(2).Text & IIf(TextoNumerico(Item.SubItems(3).Text, "0") <> 0, "+" & Item.SubItems(3).Text, ""), Item.SubItems(4).Text, Item.SubItems(5).Text, "", "", "", "", "", "", "", "", "", "", True)
        Next

        ' The dataset is bound to the report before the preview form opens. ShowDialog blocks
        ' until the user closes the preview.
        Informe.SetDataSource(Ds)
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        Pantalla.ShowDialog()
    End Sub

End Module
