''' <summary>
''' Lists one day's tickets for the current till, optionally narrowed to one seller, and lets the
''' user inspect, reprint, void or re-discount a selected ticket. Changing the date or seller runs
''' GeneraTabla, which fills Tabla. Selecting a single row in Tabla makes Tabla_SelectedIndexChanged
''' load that ticket's lines into lstTicket, set the discount and total labels and decide which
''' buttons are enabled. lstTicket is the shared state that the printing routines and Calculo read
''' back, and they recognise uncharged lines by their background colour. Voiding restores stock,
''' takes back the client's puntos and deletes the ticket rows. Modifying rewrites the header
''' discount, total and pending amount, and each line's discounted price and tax split.
''' </summary>
Public Class dlgTickets

    ''' <summary>
    ''' One slot of the VAT summary in ImprimirTicketDet. Impuestos holds the rate and is Nothing
    ''' while the slot is unused, which is how both the filling loop and the printing loop find the
    ''' first free slot. The three amounts are kept as formatted strings and are re-parsed with CDbl
    ''' on every accumulation.
    ''' </summary>
    Structure Impues
        Dim Impuestos As String
        Dim BaseImp As String
        Dim CuotaIVA As String
        Dim Total As String
    End Structure

    ''' <summary>
    ''' The sellers must be loaded first because GeneraTabla reads cmbVendedores.SelectedIndex.
    ''' Setting SelectedIndex in RellenaVendedores already raises SelectedIndexChanged and builds
    ''' the table once. This explicit call also covers the case where no operators exist and no
    ''' index is ever set.
    ''' </summary>
    Private Sub dlgTickets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RellenaVendedores()
        GeneraTabla()

    End Sub

    Private Sub RellenaVendedores()

        Dim DsOperarios As DataSet
        Dim Operarios As DataRow

        cmbVendedores.Items.Clear()
        ' Operators whose baja column is NULL are treated as not removed, through
        ' isnull(...,'False').
        Call ModuloComun.ConsultaSQL("SELECT NOperario,Nombre FROM Operarios Where isnull(baja,'False')='False' Order BY Nombre", DsOperarios)
        If DsOperarios.Tables(0).Rows.Count > 0 Then
            cmbVendedores.Items.Add("<Todos>")
            For Each Operarios In DsOperarios.Tables(0).Rows()
                ' GeneraTabla later takes the last 4 characters of this text as the seller code.
                ' For example, "ANA - 0007" filters on Vendedor='0007'.
                cmbVendedores.Items.Add(ModuloComun.ExtraeCampo(Operarios("Nombre"), "") & " - " & ModuloComun.ExtraeCampo(Operarios("NOperario"), ""))
            Next
            ' This raises SelectedIndexChanged, which runs GeneraTabla with no seller filter.
            cmbVendedores.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Any seller change rebuilds the ticket list straight away.
    ''' </summary>
    Private Sub cmbVendedores_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVendedores.SelectedIndexChanged

        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Rebuilds Tabla with time, ticket number and total for the tickets of dpFecha's day whose
    ''' number starts with CajaActual. The date range spans from the chosen day to the next day. For
    ''' example, 05/03/24 gives BETWEEN '05/03/24' AND '06/03/24', both written as dd/MM/yy strings
    ''' for the database to interpret.
    ''' </summary>
    Private Sub GeneraTabla()

        Dim DsConsulta As New DataSet
        Dim Ticket As DataRow
        Dim I As Integer

        If cmbVendedores.SelectedIndex <= 0 Then
            Call ModuloComun.ConsultaSQL("SELECT Fecha_Hora,NTicket,Total FROM CabTicket WHERE (Fecha_Hora BETWEEN '" & _
                                         Format(dpFecha.Value, "dd/MM/yy") & "' AND '" & Format(dpFecha.Value.AddDays(1), "dd/MM/yy") & "') AND " & _
                                         "SUBSTRING(NTicket,1,1)='" & CajaActual & "' ORDER BY Fecha_Hora", DsConsulta)
        Else
            ' The seller code is the last 4 characters of the combo text built in
            ' RellenaVendedores, with quotes doubled before it is inlined in the SQL.
            Call ModuloComun.ConsultaSQL("SELECT Fecha_Hora,NTicket,Total FROM CabTicket WHERE (Fecha_Hora BETWEEN '" & _
                                         Format(dpFecha.Value, "dd/MM/yy") & "' AND '" & Format(dpFecha.Value.AddDays(1), "dd/MM/yy") & "') AND " & _
                                         "Vendedor='" & Replace(Microsoft.VisualBasic.Right(cmbVendedores.SelectedItem, 4), "'", "''") & "' AND " & _
                                         "SUBSTRING(NTicket,1,1)='" & CajaActual & "' ORDER BY Fecha_Hora", DsConsulta)
        End If

        I = 0
        Tabla.Items.Clear()
        If DsConsulta.Tables(0).Rows.Count > 0 Then
            For Each Ticket In DsConsulta.Tables(0).Rows()
                ' A NULL Fecha_Hora is shown as "00:00" instead of failing the format.
                Tabla.Items.Add(IIf(IsDBNull(Ticket(0)), "00:00", Format(Ticket(0), "HH:mm")))
                Tabla.Items(I).SubItems.Add(ModuloComun.ExtraeCampo(Ticket(1), ""))
                ' A NULL total is shown as 0.00.
                Tabla.Items(I).SubItems.Add(Format(ModuloComun.ExtraeCampo(Ticket(2), 0), "0.00"))
                I += 1
            Next
        End If

    End Sub

    ''' <summary>
    ''' Loads the details of the single selected ticket into lstTicket and sets the labels and
    ''' buttons. Any selection other than exactly one row clears the details and disables printing,
    ''' voiding and modifying. This event also fires when the selection is cleared, for example when
    ''' GeneraTabla empties Tabla.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        If Tabla.SelectedItems.Count = 1 Then
            ' Only ticket numbers exactly 13 characters long are treated as real tickets. The
            ' print and void buttons repeat the same check before acting.
            If Len(Tabla.SelectedItems.Item(0).SubItems(1).Text) = 13 Then

                Dim DsTicketsTPV As DataSet
                Dim DsDatosTicket As DataSet
                Dim Ticket As DataRow
                Dim Contador As Integer
                Dim FechaTicket As Date

                txtNTicket.Text = Tabla.SelectedItems.Item(0).SubItems(1).Text
                DsTicketsTPV = New DataSet
                DsDatosTicket = New DataSet
                ' The join repeats the header columns (Descuento, Total, Fecha_Hora) on every line
                ' row. The lines come back in Indice order, so lstTicket shows them in the order
                ' they were entered.
                Call ModuloComun.ConsultaSQL("SELECT Tickets.Cantidad,Tickets.Concepto,Tickets.PVP,Tickets.CodArticulo,Tickets.CodAlmacen," & _
                                             "Tickets.Cobrar, CabTicket.Descuento,CabTicket.Total as Total,CabTicket.Fecha_Hora " & _
                                             "FROM Tickets INNER JOIN CabTicket ON Tickets.NTicket=CabTicket.NTicket " & _
                                             "WHERE CabTicket.Nticket='" & Replace(Tabla.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "' ORDER BY Tickets.Indice", DsTicketsTPV)

                Contador = 0
                lstTicket.Items.Clear()

                ' A ticket number that exists in Tabla but has no line rows falls to the Else
                ' branch and resets the labels and buttons, the same as an invalid selection.
                If DsTicketsTPV.Tables(0).Rows.Count > 0 Then
                    For Each Ticket In DsTicketsTPV.Tables(0).Rows
                        ' lstTicket columns are: quantity, concept, unit PVP, line amount, article
                        ' code, warehouse code, then three empty columns. The printing code and
                        ' Calculo read these columns by position, so they must keep this order.
                        lstTicket.Items.Add(ModuloComun.ExtraeCampo(Ticket(0), 0))
                        lstTicket.Items.Item(Contador).SubItems.Add(ModuloComun.ExtraeCampo(Ticket(1), ""))
                        lstTicket.Items.Item(Contador).SubItems.Add(Format(ModuloComun.ExtraeCampo(Ticket(2), 0), ModuloComun.DecimVenta))
                        ' The line amount is unit price times quantity, formatted with DecimVenta.
                        ' For example, 3 x 2.50 gives 7.50. ImprimirTicketDet later parses this
                        ' column back to build the VAT base.
                        lstTicket.Items.Item(Contador).SubItems.Add(Format(ModuloComun.ExtraeCampo(Ticket(2), 0) * ModuloComun.ExtraeCampo(Ticket(0), 0), ModuloComun.DecimVenta))
                        lstTicket.Items.Item(Contador).SubItems.Add(ModuloComun.ExtraeCampo(Ticket(3), ""))
                        lstTicket.Items.Item(Contador).SubItems.Add(ModuloComun.ExtraeCampo(Ticket(4), ""))
                        lstTicket.Items.Item(Contador).SubItems.Add("")
                        lstTicket.Items.Item(Contador).SubItems.Add("")
                        lstTicket.Items.Item(Contador).SubItems.Add("")

                        ' Lines with Cobrar false are painted with this colour. The printing
                        ' routines and Calculo compare BackColor.Name against the same colour to
                        ' print or add them as 0, so the colour works as a flag.
                        If Not ModuloComun.ExtraeCampo(Ticket("Cobrar"), True) Then
                            lstTicket.Items(lstTicket.Items.Count - 1).BackColor = Color.FromArgb(255, 192, 192)
                        End If

                        ' The first 11 characters are the label "DESCUENTO: " and are kept, while
                        ' the amount after them is replaced. Because the header values are the
                        ' same on every joined row, repeating this on each row does not change the
                        ' result.
                        lbDescuento.Text = Mid$(lbDescuento.Text, 1, 11) & Format(Math.Round(ModuloComun.ExtraeCampo(Ticket("Descuento"), 0), 2), "0.00")
                        ' Keeps the 14-character prefix "TOTAL TICKET: " and replaces the amount
                        ' with the header total rounded to 2 decimals.
                        lbVenta1.Text = Mid$(lbVenta1.Text, 1, 14) & Format(Math.Round(ModuloComun.ExtraeCampo(Ticket("Total"), 0), 2), "0.00")
                        ' Round-trips the date through a dd/MM/yyyy HH:mm:ss string. After the
                        ' loop, FechaTicket holds the value from the last row, which is the same
                        ' for every row of one ticket.
                        FechaTicket = CDate(Format((CDate(ModuloComun.ExtraeCampo(Ticket("Fecha_Hora"), ""))), "dd/MM/yyyy HH:mm:ss"))
                        Contador += 1
                    Next
                    btnImprimir.Enabled = True
                    ' Tickets from today can always be voided or modified. Older tickets are
                    ' checked against the most recent Movimientos row with Operacion '3'.
                    If Now.Date > FechaTicket.Date Then
                        Dim DsMovimientos2 As DataSet

                        DsMovimientos2 = New DataSet
                        ' Fila DESC with TOP 1 picks the newest such movement by row order, not by
                        ' Fecha.
                        Call ModuloComun.ConsultaSQL("SELECT TOP 1 Fecha FROM Movimientos WHERE Operacion='3' ORDER BY Fila DESC", DsMovimientos2)
                        If DsMovimientos2.Tables(0).Rows.Count > 0 Then
                            ' The buttons are enabled only if the ticket is strictly later than
                            ' that movement's Fecha. For example, a ticket at 10:00 with the last
                            ' such movement at 21:00 the previous day stays editable, while a
                            ' ticket from before that movement is locked.
                            If FechaTicket > CDate(Format((CDate(ModuloComun.ExtraeCampo(DsMovimientos2.Tables(0).Rows(0)("Fecha"), ""))), "dd/MM/yyyy HH:mm:ss")) Then
                                btnAnular.Enabled = True
                                btnModificar.Enabled = True
                            Else
                                btnAnular.Enabled = False
                                btnModificar.Enabled = False
                            End If
                        Else
                            ' With no such movement recorded, older tickets remain editable.
                            btnAnular.Enabled = True
                            btnModificar.Enabled = True
                        End If
                    Else
                        btnAnular.Enabled = True
                        btnModificar.Enabled = True
                    End If
                Else
                    ' These literals must keep the 11- and 14-character prefixes that the Mid$
                    ' calls above preserve.
                    lbVenta1.Text = "TOTAL TICKET: 0,00"
                    lbDescuento.Text = "DESCUENTO: 0,00"
                    btnImprimir.Enabled = False
                    btnAnular.Enabled = False
                    btnModificar.Enabled = False
                End If
            Else
                lbVenta1.Text = "TOTAL TICKET: 0,00"
                lbDescuento.Text = "DESCUENTO: 0,00"
                btnImprimir.Enabled = False
                btnAnular.Enabled = False
                btnModificar.Enabled = False
            End If
        Else
            ' The labels are not reset here, so they keep the previous ticket's values until a
            ' ticket is selected again.
            lstTicket.Items.Clear()
            btnImprimir.Enabled = False
            btnAnular.Enabled = False
            btnModificar.Enabled = False
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Printing is delegated to ImpresionTickets.ImprimirTicketGeneral by ticket number.
    ''' ckDetallado selects the detailed layout through the second argument.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        ' And evaluates both sides, so Len runs even when no row is selected.
        ' SelectedItems.Item(0) would then throw, so the guard depends on the button being
        ' disabled in that state.
        If Tabla.SelectedItems.Count = 1 And Len(Tabla.SelectedItems.Item(0).SubItems(1).Text) = 13 Then
            If ckDetallado.Checked Then
                ImpresionTickets.ImprimirTicketGeneral(Tabla.SelectedItems.Item(0).SubItems(1).Text, True, False, Nothing, 0D)
            Else
                ImpresionTickets.ImprimirTicketGeneral(Tabla.SelectedItems.Item(0).SubItems(1).Text, False, False, Nothing, 0D)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a 40-column plain-text ticket from the CabTicket header and the lines currently in
    ''' lstTicket. It saves the text to Imp.txt and sends it raw to the ticket printer. It reads the
    ''' header by the number selected in Tabla, but chooses the totals layout from txtNTicket, so
    ''' both must refer to the same ticket.
    ''' </summary>
    Private Sub ImprimirTicket()

        Dim DsCosas As DataSet
        Dim Datos As DataRow
        Dim Total As String
        Dim TotalSinDescuento As String
        Dim Entrega As String
        Dim Cambio As String
        Dim Tarjeta As String
        Dim Vendedor As String, NVendedor As String
        Dim Pago As Integer
        Dim Pendiente As String
        Dim Fecha As String
        Dim Descuento As String, TotalCobrado As String
        Dim Informacion As String
        Dim Cont As Integer
        Dim Descri As String
        Dim Unida As String
        Dim Precio As String
        Dim Importe As String
        Dim RegImpresoras As Microsoft.Win32.RegistryKey

        DsCosas = New DataSet
        ' At most one header row is expected. If several rows matched, the last one's values would
        ' win. If none match, every string stays Nothing and the later CDbl calls on Pendiente and
        ' Descuento depend on that.
        Call ModuloComun.ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento,Cobrado,Pendiente,TotalSinDescuento FROM CabTicket WHERE NTicket='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", DsCosas)
        If DsCosas.Tables(0).Rows.Count > 0 Then
            For Each Datos In DsCosas.Tables(0).Rows()
                ' Math.Abs prints the totals, amount paid and pending amount as positive even when
                ' they are stored negative. Cambio and Entrega keep their sign.
                TotalSinDescuento = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item(10), 0)), "#####0.00")
                Total = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item(0), 0)), "#####0.00")
                Cambio = Format(ModuloComun.ExtraeCampo(Datos.Item(1), 0), "#####0.00")
                Entrega = Format(ModuloComun.ExtraeCampo(Datos.Item(2), 0), "#####0.00")
                Pago = ModuloComun.ExtraeCampo(Datos.Item(3), 0)
                Tarjeta = ModuloComun.ExtraeCampo(Datos.Item(4), "")
                Fecha = ComunTPV.ExtraeCampo2(Datos.Item(5), "")
                Vendedor = ComunTPV.ExtraeCampo2(Datos.Item(6), "")
                ' Descuento is read by column name, while the other fields are read by position in
                ' the SELECT list, so reordering that list would break only the positional ones.
                Descuento = Format(ModuloComun.ExtraeCampo(Datos.Item("Descuento"), ""), "0.00")
                TotalCobrado = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item("Cobrado"), "")), "0.00")
                Pendiente = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item("Pendiente"), "")), "0.00")
            Next
        End If
        ' The seller code from the header is looked up in Usuarios to print "code name" after LE
        ' ATENDIO. If no user matches, NVendedor stays empty.
        Call ModuloComun.ConsultaSQL("SELECT Nombre FROM Usuarios WHERE Codigo='" & Replace(Vendedor, "'", "''") & "'", DsCosas)
        If DsCosas.Tables(0).Rows.Count > 0 Then
            For Each Datos In DsCosas.Tables(0).Rows()
                NVendedor = Vendedor & " " & ModuloComun.ExtraeCampo(Datos.Item(0), "")
            Next
        End If

        ' Two blank lines, the seven configured header lines, the ticket number and the column
        ' titles come first. The title widths match the line layout below.
        Informacion = " " & vbCrLf & " " & vbCrLf & Ticket.CabLin1 & vbCrLf & _
                      Ticket.CabLin2 & vbCrLf & _
                      Ticket.CabLin3 & vbCrLf & _
                      Ticket.CabLin4 & vbCrLf & _
                      Ticket.CabLin5 & vbCrLf & _
                      Ticket.CabLin6 & vbCrLf & _
                      Ticket.CabLin7 & vbCrLf & _
                      " " & vbCrLf & "TICKET Nº: " & Tabla.SelectedItems(0).SubItems(1).Text & vbCrLf & _
                      " " & vbCrLf & "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & _
                      "----------------------------------------" & vbCrLf

        ' Each line is laid out as quantity (4) + space + concept truncated to 20 + space + price
        ' (6) + space + amount (7). That adds up to 40 characters, the same as the dashed rule.
        For Cont = 0 To lstTicket.Items.Count - 1
            Descri = lstTicket.Items.Item(Cont).Text
            Descri = ModuloComun.RellenaCar(Descri, 4, " ")
            Informacion &= Descri & " "
            Unida = Mid$(lstTicket.Items.Item(Cont).SubItems(1).Text, 1, 20)
            Unida = ModuloComun.RellenaCar2(Unida, 20, " ")
            Informacion &= Unida & " "
            ' Uncharged lines, marked by their colour, print a price and amount of 0. Others are
            ' parsed back from the displayed text through TextoNumerico, with "0" as the fallback.
            Precio = Format(CDbl(ModuloComun.TextoNumerico(IIf(lstTicket.Items(Cont).BackColor.Name = Color.FromArgb(255, 192, 192).Name, "0", lstTicket.Items.Item(Cont).SubItems(2).Text), "0")), ModuloComun.DecimVenta)
            Precio = ModuloComun.RellenaCar(Precio, 6, " ")
            Informacion &= Precio & " "
            Importe = Format(CDbl(ModuloComun.TextoNumerico(IIf(lstTicket.Items(Cont).BackColor.Name = Color.FromArgb(255, 192, 192).Name, "0", lstTicket.Items.Item(Cont).SubItems(3).Text), "0")), ModuloComun.DecimVenta)
            Importe = ModuloComun.RellenaCar(Importe, 7, " ")
            Informacion &= Importe & vbCrLf
        Next
        ' The first character of the ticket number chooses the totals layout: "T" tickets show
        ' payment figures, and all others show delivered and voucher amounts.
        If Mid$(txtNTicket.Text, 1, 1) = "T" Then
            ' A non-zero pending amount prints PAGADO and PENDIENTE lines. Otherwise only the
            ' amount handed over (ENTREGA) is printed.
            If CDbl(Pendiente) <> 0 Then
                If CDbl(Descuento) > 0 Then
                    ' The discount is printed as TotalSinDescuento minus Total, for example 50.00
                    ' - 45.00 = 5.00. Each label plus its dot-filled value width comes to 38
                    ' characters: 11+27, 24+14, 8+30 and 11+27.
                    Informacion &= " " & vbCrLf & "DESCUENTO: " & ModuloComun.RellenaCar(Format((CDbl(TotalSinDescuento) - CDbl(Total)), "0.00"), 27, ".") & vbCrLf & _
                                    "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "PAGADO: " & ModuloComun.RellenaCar(TotalCobrado, 30, ".") & vbCrLf & _
                                    "PENDIENTE: " & ModuloComun.RellenaCar(Pendiente, 27, ".") & vbCrLf
                Else
                    Informacion &= " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "PAGADO: " & ModuloComun.RellenaCar(TotalCobrado, 30, ".") & vbCrLf & _
                                    "PENDIENTE: " & ModuloComun.RellenaCar(Pendiente, 27, ".") & vbCrLf
                End If
            Else
                If CDbl(Descuento) > 0 Then
                    Informacion &= " " & vbCrLf & "DESCUENTO: " & ModuloComun.RellenaCar(Format((CDbl(TotalSinDescuento) - CDbl(Total)), "0.00"), 27, ".") & vbCrLf & _
                                    "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "ENTREGA: " & ModuloComun.RellenaCar(Entrega, 29, ".") & vbCrLf
                Else
                    Informacion &= " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "ENTREGA: " & ModuloComun.RellenaCar(Entrega, 29, ".") & vbCrLf
                End If
            End If
        Else
            ' For non-"T" tickets, a positive pending amount is printed as IMPORTE VALE. The
            ' amount delivered is added only when something was collected. Label widths again
            ' total 38: 19+19 and 14+24.
            If CDbl(Pendiente) > 0 Then
                If CDbl(TotalCobrado) > 0 Then
                    Informacion &= " " & vbCrLf & "IMPORTE ENTREGADO: " & ModuloComun.RellenaCar(TotalCobrado, 19, ".") & vbCrLf & _
                                    "IMPORTE VALE: " & ModuloComun.RellenaCar(Pendiente, 24, ".") & vbCrLf
                Else
                    Informacion &= " " & vbCrLf & _
                                   "IMPORTE VALE: " & ModuloComun.RellenaCar(Pendiente, 24, ".") & vbCrLf
                End If
            Else
                Informacion &= " " & vbCrLf & _
                               "IMPORTE ENTREGADO: " & ModuloComun.RellenaCar(TotalCobrado, 19, ".") & vbCrLf
            End If
        End If

        Informacion &= "----------------------------------------" & vbCrLf & " " & vbCrLf
        ' The seller and date lines are optional, switched by the ComunTPV.Ticket settings.
        If ComunTPV.Ticket.Vendedor Then
            Informacion &= "LE ATENDIO: " & NVendedor & vbCrLf
        End If
        If ComunTPV.Ticket.FechaHora Then
            Informacion &= "FECHA / HORA: " & Fecha & vbCrLf
        End If

        ' The trailing blank lines feed the paper past the print head before any cut codes are
        ' appended.
        Informacion &= " " & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.Publicidad & vbCrLf & " " & vbCrLf & _
                        ComunTPV.Ticket.Despedida & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf
        ' Accents are removed before the cut characters are appended, so those control characters
        ' pass through unchanged.
        Informacion = ModuloComun.QuitarAcentos(Informacion)
        ' When a cutter is configured, four characters built by Chr from the configured
        ' Corta1..Corta4 codes are appended after the text.
        If ComunTPV.Ticket.Cortador Then
            Informacion &= Chr(Trim(ComunTPV.Ticket.Corta1)) & Chr(Trim(ComunTPV.Ticket.Corta2)) & _
                           Chr(Trim(ComunTPV.Ticket.Corta3)) & Chr(Trim(ComunTPV.Ticket.Corta4))
        End If

        ' File number 1 is opened for output, which overwrites Imp.txt in the working directory
        ' each time a ticket is printed.
        FileOpen(1, "Imp.txt", OpenMode.Output, OpenAccess.Write)
        Print(1, Informacion)
        FileClose(1)
        ' From here on, any runtime error in printer selection, registry access or sending is
        ' silently skipped until On Error GoTo 0.
        On Error Resume Next
        ' With no ticket printer configured, the user is asked to pick one. The choice is saved
        ' under HKCU\<RegKeyTPV>\Impresoras as "Tickets" and stored in ImpresorasDef.Tickets, so
        ' later prints skip the dialog. Cancelling the dialog prints nothing.
        If IsNothing(ComunTPV.ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The key is opened writable, and created only if it does not exist yet.
                RegImpresoras = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ComunTPV.RegKeyTPV & "\Impresoras", True)
                If RegImpresoras Is Nothing Then RegImpresoras = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(ComunTPV.RegKeyTPV & "\Impresoras")
                If Not RegImpresoras Is Nothing Then
                    RegImpresoras.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    RegImpresoras.Close()
                    ComunTPV.ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                ' The text is sent as raw bytes to the chosen printer, bypassing the page layout
                ' of the printing system.
                ModuloComun.RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, Informacion)
            End If
        Else
            ModuloComun.RawPrinterHelper.SendStringToPrinter(ComunTPV.ImpresorasDef.Tickets, Informacion)
        End If
        On Error GoTo 0
    End Sub


    ''' <summary>
    ''' Produces the same header, lines, totals, seller, date and footer as ImprimirTicket, and adds
    ''' a VAT breakdown grouped by tax rate between the totals and the seller lines. It saves and
    ''' prints the result the same way.
    ''' </summary>
    Private Sub ImprimirTicketDet()

        Dim DsCosas As DataSet
        Dim Datos As DataRow
        Dim Total As String
        Dim TotalSinDescuento As String
        Dim Entrega As String
        Dim Cambio As String
        Dim Tarjeta As String
        Dim Vendedor As String, NVendedor As String
        Dim Pago As Integer
        Dim Pendiente As String
        Dim Fecha As String
        Dim Descuento As String, TotalCobrado As String
        Dim Informacion As String
        Dim Cont As Integer
        Dim Descri As String
        Dim Unida As String
        Dim Precio As String
        Dim Importe As String
        Dim Ips As Integer
        ' Indices 0..10 exist, but both loops below stop after index 9, so at most ten distinct
        ' rates are collected. A line whose rate finds no match or free slot among those ten is
        ' left out of the breakdown.
        Dim ArrImpuestos(10) As Impues
        Dim ValImp As String
        Dim RegImpresoras As Microsoft.Win32.RegistryKey

        DsCosas = New DataSet
        Call ModuloComun.ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento,Cobrado,Pendiente,TotalSinDescuento FROM CabTicket WHERE NTicket='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", DsCosas)
        If DsCosas.Tables(0).Rows.Count > 0 Then
            For Each Datos In DsCosas.Tables(0).Rows()
                TotalSinDescuento = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item(10), 0)), "#####0.00")
                Total = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item(0), 0)), "#####0.00")
                Cambio = Format(ModuloComun.ExtraeCampo(Datos.Item(1), 0), "#####0.00")
                Entrega = Format(ModuloComun.ExtraeCampo(Datos.Item(2), 0), "#####0.00")
                Pago = ModuloComun.ExtraeCampo(Datos.Item(3), 0)
                Tarjeta = ModuloComun.ExtraeCampo(Datos.Item(4), "")
                Fecha = ComunTPV.ExtraeCampo2(Datos.Item(5), "")
                Vendedor = ComunTPV.ExtraeCampo2(Datos.Item(6), "")
                Descuento = Format(ModuloComun.ExtraeCampo(Datos.Item("Descuento"), ""), "0.00")
                TotalCobrado = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item("Cobrado"), "")), "0.00")
                Pendiente = Format(Math.Abs(ModuloComun.ExtraeCampo(Datos.Item("Pendiente"), "")), "0.00")
            Next
        End If
        Call ModuloComun.ConsultaSQL("SELECT Nombre FROM Usuarios WHERE Codigo='" & Replace(Vendedor, "'", "''") & "'", DsCosas)
        If DsCosas.Tables(0).Rows.Count > 0 Then
            For Each Datos In DsCosas.Tables(0).Rows()
                NVendedor = Vendedor & " " & ModuloComun.ExtraeCampo(Datos.Item(0), "")
            Next
        End If

        Informacion = " " & vbCrLf & " " & vbCrLf & Ticket.CabLin1 & vbCrLf & _
                      Ticket.CabLin2 & vbCrLf & _
                      Ticket.CabLin3 & vbCrLf & _
                      Ticket.CabLin4 & vbCrLf & _
                      Ticket.CabLin5 & vbCrLf & _
                      Ticket.CabLin6 & vbCrLf & _
                      Ticket.CabLin7 & vbCrLf & _
                      " " & vbCrLf & "TICKET Nº: " & Tabla.SelectedItems(0).SubItems(1).Text & vbCrLf & _
                      " " & vbCrLf & "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & _
                      "----------------------------------------" & vbCrLf

        For Cont = 0 To lstTicket.Items.Count - 1
            Descri = lstTicket.Items.Item(Cont).Text
            Descri = ModuloComun.RellenaCar(Descri, 4, " ")
            Informacion &= Descri & " "
            Unida = Mid$(lstTicket.Items.Item(Cont).SubItems(1).Text, 1, 20)
            Unida = ModuloComun.RellenaCar2(Unida, 20, " ")
            Informacion &= Unida & " "
            Precio = Format(CDbl(ModuloComun.TextoNumerico(IIf(lstTicket.Items(Cont).BackColor.Name = Color.FromArgb(255, 192, 192).Name, "0", lstTicket.Items.Item(Cont).SubItems(2).Text), "0")), ModuloComun.DecimVenta)
            Precio = ModuloComun.RellenaCar(Precio, 6, " ")
            Informacion &= Precio & " "
            Importe = Format(CDbl(ModuloComun.TextoNumerico(IIf(lstTicket.Items(Cont).BackColor.Name = Color.FromArgb(255, 192, 192).Name, "0", lstTicket.Items.Item(Cont).SubItems(3).Text), "0")), ModuloComun.DecimVenta)
            Importe = ModuloComun.RellenaCar(Importe, 7, " ")
            Informacion &= Importe & vbCrLf
        Next
        If Mid$(txtNTicket.Text, 1, 1) = "T" Then
            If CDbl(Pendiente) <> 0 Then
                If CDbl(Descuento) > 0 Then
                    Informacion &= " " & vbCrLf & "DESCUENTO: " & ModuloComun.RellenaCar(Format((CDbl(TotalSinDescuento) - CDbl(Total)), "0.00"), 27, ".") & vbCrLf & _
                                    "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "PAGADO: " & ModuloComun.RellenaCar(TotalCobrado, 30, ".") & vbCrLf & _
                                    "PENDIENTE: " & ModuloComun.RellenaCar(Pendiente, 27, ".") & vbCrLf
                Else
                    Informacion &= " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "PAGADO: " & ModuloComun.RellenaCar(TotalCobrado, 30, ".") & vbCrLf & _
                                    "PENDIENTE: " & ModuloComun.RellenaCar(Pendiente, 27, ".") & vbCrLf
                End If
            Else
                If CDbl(Descuento) > 0 Then
                    Informacion &= " " & vbCrLf & "DESCUENTO: " & ModuloComun.RellenaCar(Format((CDbl(TotalSinDescuento) - CDbl(Total)), "0.00"), 27, ".") & vbCrLf & _
                                    "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "ENTREGA: " & ModuloComun.RellenaCar(Entrega, 29, ".") & vbCrLf
                Else
                    Informacion &= " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & ModuloComun.RellenaCar(Total, 14, ".") & vbCrLf & _
                                    "ENTREGA: " & ModuloComun.RellenaCar(Entrega, 29, ".") & vbCrLf
                End If
            End If
        Else
            If CDbl(Pendiente) > 0 Then
                If CDbl(TotalCobrado) > 0 Then
                    Informacion &= " " & vbCrLf & "IMPORTE ENTREGADO: " & ModuloComun.RellenaCar(TotalCobrado, 19, ".") & vbCrLf & _
                                    "IMPORTE VALE: " & ModuloComun.RellenaCar(Pendiente, 24, ".") & vbCrLf
                Else
                    Informacion &= " " & vbCrLf & _
                                   "IMPORTE VALE: " & ModuloComun.RellenaCar(Pendiente, 24, ".") & vbCrLf
                End If
            Else
                Informacion &= " " & vbCrLf & _
                               "IMPORTE ENTREGADO: " & ModuloComun.RellenaCar(TotalCobrado, 19, ".") & vbCrLf
            End If
        End If

        Informacion &= "----------------------------------------" & vbCrLf & " " & vbCrLf
        ' The breakdown columns are base (8) + 3 spaces + rate (6) + 3 + quota (8) + 3 + total
        ' (8).
        Informacion &= "            DETALLE DE IVA" & vbCrLf & _
                       "BASE IMP.   IVA(%)   CUOTA IVA    TOTAL" & vbCrLf

        ' Every line in lstTicket is grouped here, including those marked uncharged, using the
        ' amount in SubItems(3).
        For Cont = 0 To lstTicket.Items.Count - 1

            Ips = 0
            Do
                ' The rate comes from PrecioSinIVA for the article code in SubItems(4). It is
                ' looked up again on every pass of the Do loop for the same line.
                ValImp = PrecioSinIVA(lstTicket.Items.Item(Cont).SubItems(4).Text)
                ' The first empty slot starts a new rate group. For example, a 12.10 line at rate
                ' 21 gives base 12.10/1.21 = 10.00, total 12.10 and quota 2.10.
                If IsNothing(ArrImpuestos(Ips).Impuestos) Then
                    ArrImpuestos(Ips).Impuestos = ValImp
                    ArrImpuestos(Ips).BaseImp = Format(Math.Round((CDbl(lstTicket.Items.Item(Cont).SubItems(3).Text) / (1 + (CDbl(ArrImpuestos(Ips).Impuestos) / 100))), 2), "0.00")
                    ArrImpuestos(Ips).Total = Format(CDbl(lstTicket.Items.Item(Cont).SubItems(3).Text), "0.00")
                    ArrImpuestos(Ips).CuotaIVA = Format(Math.Round(CDbl(ArrImpuestos(Ips).Total) - CDbl(ArrImpuestos(Ips).BaseImp), 2), "0.00")
                    Exit Do
                Else
                    ' A matching rate adds to that group. The base is re-rounded after each
                    ' addition, and the quota is always the total minus the base. For example,
                    ' adding a 6.05 line at 21 gives base 15.00, total 18.15 and quota 3.15.
                    If ArrImpuestos(Ips).Impuestos = ValImp Then
                        ArrImpuestos(Ips).BaseImp = Format(Math.Round((CDbl(ArrImpuestos(Ips).BaseImp) + (CDbl(lstTicket.Items.Item(Cont).SubItems(3).Text) / (1 + (CDbl(ArrImpuestos(Ips).Impuestos) / 100)))), 2), "0.00")
                        ArrImpuestos(Ips).Total = Format(Math.Round((CDbl(ArrImpuestos(Ips).Total) + CDbl(lstTicket.Items.Item(Cont).SubItems(3).Text)), 2), "0.00")
                        ArrImpuestos(Ips).CuotaIVA = Format((Math.Round(CDbl((ArrImpuestos(Ips).Total)), 2) - CDbl(ArrImpuestos(Ips).BaseImp)), "0.00")
                        Exit Do
                    Else
                        ' Moves on to the next slot when the rate differs. Because slots fill in
                        ' order, an empty slot is always reached before any later match could
                        ' exist.
                        Ips += 1
                    End If
                End If
            Loop While Ips <= 9

        Next
        ' Prints the filled slots in the order their rates first appeared, stopping at the first
        ' empty slot.
        Ips = 0
        Do
            If Not IsNothing(ArrImpuestos(Ips).Impuestos) Then
                ArrImpuestos(Ips).BaseImp = ModuloComun.RellenaCar(ArrImpuestos(Ips).BaseImp, 8, " ")
                Informacion &= ArrImpuestos(Ips).BaseImp & "   "
                ArrImpuestos(Ips).Impuestos = ModuloComun.RellenaCar(ArrImpuestos(Ips).Impuestos, 6, " ")
                Informacion &= ArrImpuestos(Ips).Impuestos & "   "
                ArrImpuestos(Ips).CuotaIVA = ModuloComun.RellenaCar(ArrImpuestos(Ips).CuotaIVA, 8, " ")
                Informacion &= ArrImpuestos(Ips).CuotaIVA & "   "
                ArrImpuestos(Ips).Total = ModuloComun.RellenaCar(ArrImpuestos(Ips).Total, 8, " ")
                Informacion &= ArrImpuestos(Ips).Total & vbCrLf
            Else
                Exit Do
            End If
            Ips += 1
        Loop While Ips <= 9
        ' The breakdown is closed with the same rule as the totals section, before the optional
        ' seller and date lines.
        Informacion &= "----------------------------------------" & vbCrLf & " " & vbCrLf

        If ComunTPV.Ticket.Vendedor Then
            Informacion &= "LE ATENDIO: " & NVendedor & vbCrLf
        End If
        If ComunTPV.Ticket.FechaHora Then
            Informacion &= "FECHA / HORA: " & Fecha & vbCrLf
        End If

        Informacion &= " " & vbCrLf & " " & vbCrLf & ComunTPV.Ticket.Publicidad & vbCrLf & " " & vbCrLf & _
                        ComunTPV.Ticket.Despedida & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf
        Informacion = ModuloComun.QuitarAcentos(Informacion)
        If ComunTPV.Ticket.Cortador Then
            Informacion &= Chr(Trim(ComunTPV.Ticket.Corta1)) & Chr(Trim(ComunTPV.Ticket.Corta2)) & _
                           Chr(Trim(ComunTPV.Ticket.Corta3)) & Chr(Trim(ComunTPV.Ticket.Corta4))
        End If

        FileOpen(1, "Imp.txt", OpenMode.Output, OpenAccess.Write)
        Print(1, Informacion)
        FileClose(1)
        On Error Resume Next
        If IsNothing(ComunTPV.ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                RegImpresoras = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ComunTPV.RegKeyTPV & "\Impresoras", True)
                If RegImpresoras Is Nothing Then RegImpresoras = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(ComunTPV.RegKeyTPV & "\Impresoras")
                If Not RegImpresoras Is Nothing Then
                    RegImpresoras.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    RegImpresoras.Close()
                    ComunTPV.ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                ModuloComun.RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, Informacion)
            End If
        Else
            ModuloComun.RawPrinterHelper.SendStringToPrinter(ComunTPV.ImpresorasDef.Tickets, Informacion)
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Form-level shortcuts are active only without Shift: F2 focuses the seller filter, F3 and F5
    ''' act only if their buttons are enabled, Escape closes the form, and Enter is handled by
    ''' ModuloComun.SendEnter.
    ''' </summary>
    Private Sub dlgTickets_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If e.Shift = False Then

            Select Case e.KeyCode
                Case Keys.F2
                    cmbVendedores.Focus()
                Case Keys.F3
                    If btnImprimir.Enabled Then btnImprimir.PerformClick()
                Case Keys.F5
                    If btnAnular.Enabled Then btnAnular.PerformClick()
                Case Keys.Escape
                    btnCancelar.PerformClick()
                Case Keys.Enter
                    ModuloComun.SendEnter(Me)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Enter in the seller combo moves focus to the ticket list, and Escape closes the form.
    ''' </summary>
    Private Sub cmbVendedores_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbVendedores.KeyUp

        If e.KeyCode = Keys.Enter Then
            Tabla.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Sums the line amounts (SubItems(3)) currently in lstTicket, counting lines with the
    ''' uncharged colour as 0. For example, lines of 7.50 and 2.00 with the second marked give 7.50.
    ''' </summary>
    Public Function Calculo() As Decimal
        Dim i As Integer

        Calculo = 0
        For i = 0 To lstTicket.Items.Count - 1
            Calculo += CDbl(ModuloComun.TextoNumerico(IIf(lstTicket.Items(i).BackColor.Name = Color.FromArgb(255, 192, 192).Name, "0", lstTicket.Items.Item(i).SubItems(3).Text), "0"))
        Next

        Return Calculo

    End Function

    Private Sub btnAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnular.Click

        Dim Opcion As MsgBoxResult

        ' Asks for confirmation only for a single selected ticket with a 13-character number.
        If Tabla.SelectedItems.Count = 1 And Len(Tabla.SelectedItems.Item(0).SubItems(1).Text) = 13 Then
            Opcion = MsgBox("¿Está seguro de anular el ticket seleccionado?", MsgBoxStyle.YesNo)
            If Opcion = MsgBoxResult.Yes Then
                AnularTicket()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Voids the selected ticket. Stock is corrected first because RegularStock reads the Tickets
    ''' rows that are deleted later in this method. Next the client's puntos are reduced by the
    ''' points the ticket recorded. Then the header, lines and movements are deleted and any
    ''' Reparaciones link is cleared. No transaction groups these statements, so each one stands on
    ''' its own.
    ''' </summary>
    Private Sub AnularTicket()

        Call RegularStock()
        Dim dsRestaPuntos2 As DataSet
        Call ModuloComun.ConsultaSQL("Select puntos,Cliente From CabTicket " & " WHERE NTicket='" & Replace(Tabla.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "'", dsRestaPuntos2)
        If dsRestaPuntos2.Tables(0).Rows.Count > 0 Then
            ' The points are subtracted only when the ticket recorded a non-zero value, and are
            ' applied to the client stored in the header.
            If ModuloComun.ExtraeCampo(dsRestaPuntos2.Tables(0).Rows(0)("puntos"), CInt(0)) <> 0 Then
                ModuloComun.EjecutaSQL("Update clientes set puntos = puntos-'" & Replace(ModuloComun.ExtraeCampo(dsRestaPuntos2.Tables(0).Rows(0)("puntos"), CInt(0)), "'", "''") & "' where ncliente='" & Replace(ModuloComun.ExtraeCampo(dsRestaPuntos2.Tables(0).Rows(0)("Cliente"), ""), "'", "''") & "'")
            End If
        End If
        'Borramos ticket de las tablas
        Call ModuloComun.EjecutaSQL("DELETE FROM CabTicket WHERE NTicket='" & Replace(Tabla.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "'")
        ' The header is deleted just before this, then the lines and the Movimientos rows tied to
        ' the ticket.
        Call ModuloComun.EjecutaSQL("DELETE FROM Tickets WHERE NTicket='" & Replace(Tabla.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "'")
        Call ModuloComun.EjecutaSQL("DELETE FROM Movimientos WHERE Ticket='" & Replace(Tabla.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "'")
        ' Repairs that referenced this ticket are kept, and only their NTicket is cleared.
        Call ModuloComun.EjecutaSQL("UPDATE Reparaciones SET NTicket = NULL WHERE NTicket='" & Replace(Tabla.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "'")
        ' The list is refreshed and the details are cleared. Emptying Tabla also fires its
        ' selection change, which disables the buttons.
        Call GeneraTabla()
        lstTicket.Items.Clear()

    End Sub

    ''' <summary>
    ''' Undoes a ticket's stock effect line by line. Tickets whose number starts with "D" subtract
    ''' their quantity, and all others add it back. For example, a sale line of 3 units adds 3 to
    ''' Articulos.Stock for that NArticulo.
    ''' </summary>
    Public Sub RegularStock()

        Dim Registros As DataSet
        Dim Datos As DataRow
        Dim Stocks As Double

        ' Reads the selected ticket's lines, so it must run before they are deleted.
        Call ModuloComun.ConsultaSQL("select * from Tickets where NTicket='" & Replace(Tabla.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "' order by indice ", Registros)
        For Each Datos In Registros.Tables(0).Rows()
            Stocks = CDbl(ModuloComun.ExtraeCampo(Datos.Item("Cantidad"), 0))
            If Mid$(Tabla.SelectedItems.Item(0).SubItems(1).Text, 1, 1) = "D" Then
                ' Str always writes a period as the decimal separator, whatever the locale, so
                ' fractional quantities reach the SQL as, for example, " 1.5".
                Call ModuloComun.EjecutaSQL("update Articulos set Stock=Stock-'" & Str(Stocks) & "' where " & _
                                            "NArticulo='" & Replace(ModuloComun.ExtraeCampo(Datos.Item("CodArticulo"), ""), "'", "''") & "'")
            Else
                Call ModuloComun.EjecutaSQL("update Articulos set Stock=Stock+'" & Str(Stocks) & "' where " & _
                                            "NArticulo='" & Replace(ModuloComun.ExtraeCampo(Datos.Item("CodArticulo"), ""), "'", "''") & "'")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the article's tax rate, not a price, as a string used both as the grouping key and
    ''' in the base calculation in ImprimirTicketDet. When UsarEnvases is set, it returns
    ''' TipoIvaVenta plus RecargoVenta. For an unknown article code, it returns the rate marked
    ''' Defecto in TiposIva, or 16 if none is marked.
    ''' </summary>
    Private Function PrecioSinIVA(ByVal CodArt As String) As String

        Dim DsArt As DataSet
        Dim Datos As DataRow
        Dim TipoUsar As Decimal
        Dim UsarEnvase As Boolean = False

        Call ModuloComun.ConsultaSQL("SELECT Impuestos,UsarEnvases FROM Articulos WHERE CodArticulo='" & Replace(CodArt, "'", "''") & "'", DsArt)
        If DsArt.Tables(0).Rows.Count > 0 Then
            For Each Datos In DsArt.Tables(0).Rows
                ' 16 is also the fallback when the Impuestos column is NULL.
                TipoUsar = ModuloComun.ExtraeCampo(Datos.Item(0), 16)
                UsarEnvase = ModuloComun.ExtraeCampo(Datos.Item(1), False)
            Next
            If UsarEnvase Then
                Call ModuloComun.ConsultaSQL("SELECT TipoIvaVenta,RecargoVenta FROM Articulos WHERE CodArticulo='" & Replace(CodArt, "'", "''") & "'", DsArt)
                If DsArt.Tables(0).Rows.Count > 0 Then
                    For Each Datos In DsArt.Tables(0).Rows
                        ' For example, TipoIvaVenta 21 and RecargoVenta 5.2 give 26.2, which
                        ' ImprimirTicketDet then uses as one rate group.
                        TipoUsar = ModuloComun.ExtraeCampo(Datos.Item(0), 16) + ModuloComun.ExtraeCampo(Datos.Item(1), 0)
                    Next
                End If
            End If
        Else
            Call ModuloComun.ConsultaSQL("SELECT Valor FROM TiposIva WHERE Defecto = 1", DsArt)
            If DsArt.Tables(0).Rows.Count > 0 Then
                TipoUsar = ModuloComun.ExtraeCampo(DsArt.Tables(0).Rows(0).Item("Valor"), 16)
            Else
                TipoUsar = 16
            End If
        End If

        Return TipoUsar

    End Function

    ''' <summary>
    ''' Opens dlgModificarDto with the ticket's current discount and totals. On OK it rewrites the
    ''' header's Descuento, Total and Pendiente and each line's discounted price and VAT split. It
    ''' works on the ticket in txtNTicket, which Tabla_SelectedIndexChanged sets.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click

        Dim DsTicketsTPV As DataSet
        Dim DtTicketsTPV As DataRow
        Dim Entrega As Decimal
        Dim Estado As String
        Dim Indice As String
        Dim PvpTicket As Decimal
        Dim Forms As New dlgModificarDto
        ' Quotes are doubled once here and the result is reused in every statement for this
        ' ticket.
        Dim NTicketSQL As String = Replace(txtNTicket.Text, "'", "''")

        Call ModuloComun.ConsultaSQL("SELECT Descuento,Total,TotalSinDescuento FROM CabTicket WHERE CabTicket.NTicket='" & NTicketSQL & "'", DsTicketsTPV)
        If DsTicketsTPV.Tables(0).Rows.Count = 0 Then Exit Sub

        Forms.Owner = Me
        Forms.Descuento = ModuloComun.ExtraeCampo(DsTicketsTPV.Tables(0).Rows(0).Item("Descuento"), 0)
        ' The dialog's Total receives the amount before discount, and TotalDescuento receives the
        ' stored (discounted) total.
        Forms.Total = ModuloComun.ExtraeCampo(DsTicketsTPV.Tables(0).Rows(0).Item("TotalSinDescuento"), 0)
        Forms.TotalDescuento = ModuloComun.ExtraeCampo(DsTicketsTPV.Tables(0).Rows(0).Item("Total"), 0)

        Forms.ShowDialog()
        If Forms.DialogResult = Windows.Forms.DialogResult.OK Then
            lbDescuento.Text = Mid$(lbDescuento.Text, 1, 11) & Format(Forms.Descuento, "0.00")
            lbVenta1.Text = Mid$(lbVenta1.Text, 1, 14) & Format(Forms.Total, "0.00")
            Call ModuloComun.ConsultaSQL("SELECT * FROM CabTicket WHERE NTicket='" & NTicketSQL & "'", DsTicketsTPV)
            ' Cobrado is what has already been paid. Pendiente becomes the new total minus that
            ' amount, rounded to 2 decimals.
            Entrega = ModuloComun.ExtraeCampo(DsTicketsTPV.Tables(0).Rows(0).Item("Cobrado"), 0)
            Estado = ModuloComun.ExtraeCampo(DsTicketsTPV.Tables(0).Rows(0).Item("Estado"), "")
            ' For a header whose Estado is "C", the paid amount is set to the new total, so
            ' Pendiente is written as 0.
            If Estado = "C" Then Entrega = Forms.Total
            ' Commas are replaced with periods because the decimals become strings with the local
            ' separator before being inlined in the SQL.
            Call ModuloComun.EjecutaSQL("UPDATE Cabticket SET Descuento='" & Replace(Forms.Descuento, ",", ".") & "', Total='" & Replace(Forms.Total, ",", ".") & "', Pendiente='" & Replace(Math.Round(Forms.Total - Entrega, 2), ",", ".") & "' WHERE NTicket='" & NTicketSQL & "'")
            Call ModuloComun.ConsultaSQL("SELECT * FROM Tickets WHERE NTicket='" & NTicketSQL & "'", DsTicketsTPV)
            For Each DtTicketsTPV In DsTicketsTPV.Tables(0).Rows
                Indice = ModuloComun.ExtraeCampo(DtTicketsTPV("Indice"), "")
                PvpTicket = ModuloComun.ExtraeCampo(DtTicketsTPV("PVP"), 0)
                ' Each line gets PVP minus Descuento percent, and the database splits that using
                ' the line's own ValorIva. For example, PVP 12.10 with 10 gives 10.89, and with
                ' ValorIva 21 gives BaseImp 9.00 and CuotaIva 1.89. Only PVP is used here, not the
                ' quantity.
                Call ModuloComun.EjecutaSQL("UPDATE Tickets SET PVPDescuento='" & Replace(Math.Round((PvpTicket - (PvpTicket * Forms.Descuento / 100)), 2), ",", ".") & _
                                            "', BaseImp = " & Str(Math.Round((PvpTicket - (PvpTicket * Forms.Descuento / 100)), 2)) & _
                                            " /(1 + (ValorIva/100)), CuotaIva = (" & Str(Math.Round((PvpTicket - (PvpTicket * Forms.Descuento / 100)), 2)) & _
                                            "/(1 + (ValorIva/100))) * (ValorIva/100) WHERE NTicket='" & NTicketSQL & "' AND Indice='" & Replace(Indice, "'", "''") & "'")
            Next
        End If

    End Sub

    ''' <summary>
    ''' Any date change rebuilds the ticket list for that day.
    ''' </summary>
    Private Sub dpFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpFecha.ValueChanged

        Call GeneraTabla()

    End Sub

    ''' <summary>
    ''' Opens the ticket listing set to the detailed option with ListarAuto on.
    ''' </summary>
    Private Sub btnListado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListado.Click

        Dim Forms As New dlgListadoTickets

        Forms.Owner = Me
        ' The listing's range is set to the chosen day only when it is not today, so for today the
        ' listing keeps its own default dates.
        If dpFecha.Value.Date <> Now.Date Then
            Forms.dtInicio.Value = dpFecha.Value
            Forms.dtFinal.Value = dpFecha.Value
        End If
        Forms.opDetallado.Checked = True
        Forms.ListarAuto = True

        Forms.ShowDialog()

    End Sub
End Class
