' Shows the lines of one sales ticket or return and lets the user switch its payment method
' between cash and card. It can also build receipt text for a raw ticket printer. On load the form
' titles itself from the code's first letter and fills the list from the header and line tables.
' During that fill the Bloqueo flag stops the payment radio buttons from writing back to the
' database. Lines not to be charged get a marker back colour, and Calculo and both receipt
' builders read that colour to count those lines as zero. CodTicket must be set by the caller
' before the form is shown.
Imports GestServicios.ComunTPV
Imports GestServicios.ModuloComun
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient


''' <summary>
''' Line list columns, in order: quantity, concept, unit price, line total, article code, warehouse
''' code; later code reads SubItems(2), (3) and (4) by these positions.
''' </summary>
Public Class dlgVerTicket
    ''' <summary>
    ''' Ticket number supplied by the caller; every query and update in the form filters on it.
    ''' </summary>
    Public CodTicket As String
    ''' <summary>
    ''' True while the form itself sets the payment radio buttons, so their CheckedChanged handlers
    ''' skip the database update.
    ''' </summary>
    Private Bloqueo As Boolean = False

    Private Sub dlgVerTicket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        ' Codes starting with "D" are titled as returns; anything else is titled as a ticket.
        If Mid(CodTicket, 1, 1) = "D" Then
            Me.Text = "Devolucion Nº " & CodTicket
        Else
            Me.Text = "Ticket Nº " & CodTicket
        End If
        ' Bloqueo wraps the fill because RellenaTicket checks opTarjeta or opContado, which raises
        ' CheckedChanged; without it, merely opening the form would rewrite Pago in two tables.
        Bloqueo = True
        RellenaTicket()
        Bloqueo = False
    End Sub

    ''' <summary>
    ''' Loads the payment method and the ticket lines into the form, and enables printing only when
    ''' the ticket has lines.
    ''' </summary>
    Private Sub RellenaTicket()
        Dim DAux As DataSet
        ' Only a 13-character code is looked up; any other length shows zero totals with printing
        ' disabled, and no query is run.
        If Len(CodTicket) = 13 Then
            DAux = New DataSet
            ConsultaSQL("SELECT Pago FROM CabTicket WHERE NTicket='" & Replace(CodTicket, "'", "''") & "'", DAux)
            For Each Dr As DataRow In DAux.Tables(0).Rows
                ' A null Pago defaults to "1", so only a stored "2" selects card; every other
                ' value selects cash.
                If ExtraeCampo(Dr(0), "1") = "2" Then
                    opTarjeta.Checked = True
                Else
                    opContado.Checked = True
                End If
            Next
            ' DAux is reused for the joined query; the header Descuento and Total columns repeat
            ' on every line row.
            ConsultaSQL("SELECT Cantidad,Concepto,PVP,CodArticulo,CodAlmacen,Cobrar,CabTicket.Descuento as Descuento,CabTicket.Total as Total FROM Tickets " & " INNER JOIN CabTicket ON Tickets.NTicket=CabTicket.NTicket WHERE CabTicket.Nticket='" & Replace(CodTicket, "'", "''") & "'", DAux)
            lstTicket.Items.Clear()
            If DAux.Tables(0).Rows.Count > 0 Then
                Dim Lin As ListViewItem
                For Each Dr As DataRow In DAux.Tables(0).Rows
                    Lin = lstTicket.Items.Add(CStr(ExtraeCampo(Dr(0), 0)))
                    Lin.SubItems.Add(ExtraeCampo(Dr(1), ""))
                    Lin.SubItems.Add(Format(ExtraeCampo(Dr(2), 0), DecimVenta))
                    ' Line total is price times quantity, e.g. 3 units at 2.50 gives 7.50,
                    ' formatted with the DecimVenta pattern.
                    Lin.SubItems.Add(Format(ExtraeCampo(Dr(2), 0) * ExtraeCampo(Dr(0), 0), DecimVenta))
                    Lin.SubItems.Add(ExtraeCampo(Dr(3), ""))
                    Lin.SubItems.Add(ExtraeCampo(Dr(4), ""))
                    ' A null Cobrar counts as charged; only an explicit false paints the row with
                    ' the marker colour that the other methods treat as zero.
                    If Not ExtraeCampo(Dr("Cobrar"), True) Then Lin.BackColor = Color.FromArgb(-16192)
                    ' Keeps the first 14 characters ("TOTAL TICKET: ") of the label and appends
                    ' the header total rounded to 2 decimals; every row writes the same value, so
                    ' the last one stands.
                    lbVenta1.Text = Mid(lbVenta1.Text, 1, 14) & Format(Math.Round(ExtraeCampo(Dr("Total"), 0), 2), "0.00")
                    ' Same technique with the 11-character prefix "DESCUENTO: ", followed by the
                    ' header discount.
                    lbDescuento.Text = Mid(lbDescuento.Text, 1, 11) & Format(Math.Round(ExtraeCampo(Dr("Descuento"), 0), 2), "0.00")
                    Lin = Nothing
                Next
                btnImprimir.Enabled = True
            Else
                lbVenta1.Text = "TOTAL TICKET: 00,00"
                lbDescuento.Text = "DESCUENTO: 00,00"
                btnImprimir.Enabled = False
            End If
        Else
            lbVenta1.Text = "TOTAL TICKET: 00,00"
            lbDescuento.Text = "DESCUENTO: 00,00"
            btnImprimir.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sums the line-total column (SubItems(3)) of every row, counting marker-coloured rows as 0.
    ''' Example: rows 7.50, 2.00 (marked) and 1.25 give 8.75.
    ''' </summary>
    Public Function Calculo() As Double
        Dim Ac As Integer
        Calculo = 0
        For Ac = 0 To lstTicket.Items.Count - 1
            ' Rows are compared by the colour's Name string; TextoNumerico turns the text into a
            ' number, with "0" as the fallback, before CDbl.
            Calculo = Calculo + CDbl(TextoNumerico(IIf(lstTicket.Items(Ac).BackColor.Name = Color.FromArgb(-16192).Name, "0", lstTicket.Items(Ac).SubItems(3).Text), "0"))
        Next
    End Function

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        If lstTicket.Items.Count > 0 Then
            ' The detailed checkbox only changes the second argument passed to the shared ticket
            ' printer; the other arguments are always the same.
            If ckDetallado.Checked Then
                ImpresionTickets.ImprimirTicketGeneral(CodTicket, True, False, Nothing, 0D)
            Else
                ImpresionTickets.ImprimirTicketGeneral(CodTicket, False, False, Nothing, 0D)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a 40-column receipt from the ticket header and the rows already in lstTicket, so
    ''' RellenaTicket must have run first; then writes it to Imp.txt and sends it raw to the ticket
    ''' printer.
    ''' </summary>
    Private Sub ImprimirTicket()
        Dim cTexto As String
        Dim cVendedor As String
        Dim Lin As String
        Dim LinVendedor As String
        Dim Nom As String
        Dim Cantidad As String
        Dim Precio As String
        Dim Total As String
        Dim Estado As String
        Dim DAux As DataSet
        Dim Pago As String
        Dim Fec_Hora As String
        Dim Vendedor As String
        Dim Cobrado As String, Pendiente As String
        Dim TotalSinDescuento As String, Descuento As String
        Dim DecToTal As String
        ' Columns are read by position: TotalSinDescuento takes Total, Nom takes Cambio, and Total
        ' takes Entrega; Descuento is filled from the TotalSinDescuento column.
        ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento,Estado,Cobrado,Pendiente,TotalSinDescuento FROM CabTicket WHERE NTicket='" & Replace(CodTicket, "'", "''") & "'", DAux)
        If DAux.Tables(0).Rows.Count > 0 Then
            For Each Dr As DataRow In DAux.Tables(0).Rows
                TotalSinDescuento = Format(ExtraeCampo(Dr(0), 0), "###,##0.00")
                Nom = Format(ExtraeCampo(Dr(1), 0), "###,##0.00")
                Total = Format(ExtraeCampo(Dr(2), 0), "###,##0.00")
                Pago = ExtraeCampo(Dr(3), 0)
                Cantidad = ExtraeCampo(Dr(4), "")
                Fec_Hora = ExtraeCampo2(Dr(5), "")
                Vendedor = ExtraeCampo2(Dr(6), "")
                Estado = ExtraeCampo2(Dr("Estado"), "C")
                Cobrado = Format(ExtraeCampo(Dr("Cobrado"), 0), "###,##0.00")
                Pendiente = Format(ExtraeCampo(Dr("Pendiente"), 0), "###,##0.00")
                Descuento = Format(ExtraeCampo(Dr("TotalSinDescuento"), 0), "###,##0.00")
                ' DecToTal is the absolute value of the stored discount; it only decides whether a
                ' discount line is printed.
                DecToTal = Format(Math.Abs(ExtraeCampo(Dr("Descuento"), 0)), "0.00")
            Next
        End If
        ' When no user matches the seller code, LinVendedor stays unset and the "LE ATENDIO" line
        ' prints with no name.
        ConsultaSQL("SELECT Nombre FROM Usuarios WHERE Codigo='" & Replace(Vendedor, "'", "''") & "'", DAux)
        If DAux.Tables(0).Rows.Count > 0 Then
            For Each Dr As DataRow In DAux.Tables(0).Rows
                LinVendedor = Vendedor & " " & ExtraeCampo(Dr(0), "")
            Next
        End If
        ' Header: two blank lines, seven configured heading lines, then the number, labelled by
        ' whether the code starts with "T", and the column titles.
        Lin = " " & vbCrLf & " " & vbCrLf & Ticket.CabLin1 & vbCrLf & Ticket.CabLin2 & vbCrLf & Ticket.CabLin3 & vbCrLf & Ticket.CabLin4 & vbCrLf & Ticket.CabLin5 & vbCrLf & Ticket.CabLin6 & vbCrLf & Ticket.CabLin7 & vbCrLf & " " & vbCrLf & IIf(Mid(CodTicket, 1, 1) = "T", "TICKET Nº: ", "DEVOLUCION Nº: ") + CodTicket & vbCrLf & " " & vbCrLf & "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & "----------------------------------------" & vbCrLf
        ' Each item line is 4 + 1 + 20 + 1 + 6 + 1 + 7 = 40 characters, matching the 40-dash
        ' separator.
        For Ac As Integer = 0 To lstTicket.Items.Count - 1
            'Cantidad
            cTexto = lstTicket.Items(Ac).Text
            cTexto = RellenaCar(cTexto, 4, " ")
            Lin = Lin & cTexto & " "
            'Concepto
            cTexto = Mid(lstTicket.Items(Ac).SubItems(1).Text, 1, 20)
            cTexto = RellenaCar2(cTexto, 20, " ")
            Lin = Lin & cTexto & " "
            'PVP
            cTexto = Format(CDbl(TextoNumerico(IIf(lstTicket.Items(Ac).BackColor.Name = Color.FromArgb(-16192).Name, "0", lstTicket.Items(Ac).SubItems(2).Text), "0")), DecimVenta)
            cTexto = RellenaCar(cTexto, 6, " ")
            Lin = Lin & cTexto & " "
            'Total
            cTexto = Format(CDbl(TextoNumerico(IIf(lstTicket.Items(Ac).BackColor.Name = Color.FromArgb(-16192).Name, "0", lstTicket.Items(Ac).SubItems(3).Text), "0")), DecimVenta)
            cTexto = RellenaCar(cTexto, 7, " ")
            Lin = Lin & cTexto & vbCrLf
        Next
        ' "T" tickets with a pending amount print paid and pending; without one they print
        ' ENTREGA, filled from Nom (the Cambio column). Other codes are returns, which print the
        ' delivered amount and/or voucher amount.
        If Mid(CodTicket, 1, 1) = "T" Then
            If Pendiente <> 0 Then
                If CDbl(DecToTal) > 0 Then
                    ' The discount shown is the TotalSinDescuento column minus the Total column,
                    ' e.g. 50.00 − 45.00 prints 5.00, dot-padded to 27 so the line reaches 38
                    ' characters.
                    Lin = Lin & " " & vbCrLf & "DESCUENTO: " & RellenaCar(Format(CDbl(Descuento) - CDbl(TotalSinDescuento), "0.00"), 27, ".") & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "PAGADO: " & RellenaCar(Cobrado, 30, ".") & vbCrLf & "PENDIENTE: " & RellenaCar(Pendiente, 27, ".") & vbCrLf
                Else
                    Lin = Lin & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "PAGADO: " & RellenaCar(Cobrado, 30, ".") & vbCrLf & "PENDIENTE: " & RellenaCar(Pendiente, 27, ".") & vbCrLf
                End If
            Else
                If CDbl(DecToTal) > 0 Then
                    Lin = Lin & " " & vbCrLf & "DESCUENTO: " & RellenaCar(Format(CDbl(Descuento) - CDbl(TotalSinDescuento), "0.00"), 27, ".") & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Nom, 29, ".") & vbCrLf
                Else
                    Lin = Lin & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Nom, 29, ".") & vbCrLf
                End If
            End If
        Else
            ' For a return, a positive Pendiente is printed as the voucher amount, preceded by the
            ' delivered amount only when Cobrado is also positive.
            If Pendiente > 0 Then
                If Cobrado > 0 Then
                    Lin = Lin & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Cobrado, 19, ".") & vbCrLf & "IMPORTE VALE: " & RellenaCar(Pendiente, 24, ".") & vbCrLf
                Else
                    Lin = Lin & " " & vbCrLf & "IMPORTE VALE: " & RellenaCar(Pendiente, 24, ".") & vbCrLf
                End If
            Else
                Lin = Lin & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Cobrado, 19, ".") & vbCrLf
            End If
        End If
        Lin = Lin & "----------------------------------------" & vbCrLf & " " & vbCrLf
        If Ticket.Vendedor Then
            Lin = Lin & "LE ATENDIO: " & LinVendedor & vbCrLf
        End If
        If Ticket.FechaHora Then
            Lin = Lin & "FECHA / HORA: " & Fec_Hora & vbCrLf
        End If
        Lin = Lin & " " & vbCrLf & " " & vbCrLf & Ticket.Publicidad & vbCrLf & " " & vbCrLf & Ticket.Despedida & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf
        ' Accents are removed before the cutter bytes are appended, so those control characters
        ' are never altered.
        Lin = QuitarAcentos(Lin)
        If Ticket.Cortador Then
            ' Each configured cutter value is trimmed and passed to Chr as a character code.
            Lin = Lin & Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))
        End If
        'Abrimos el archivo.
        FileOpen(1, "Imp.txt", OpenMode.Output, OpenAccess.Write)
        Print(1, Lin)
        FileClose(1)

        Err.Number = 0
        ' From here on, errors in printer selection, registry access or sending are ignored until
        ' On Error GoTo 0.
        On Error Resume Next

        ' With no stored ticket printer the user is asked to pick one; on cancel nothing is
        ' printed and nothing is saved.
        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings() = New Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = DialogResult.OK Then
                'Almacenamos en el registro
                Dim reg As RegistryKey
                reg = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                ' Opens the Impresoras key under the current user's hive for writing, creating it
                ' if it does not exist yet.
                If IsNothing(reg) Then reg = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                If reg IsNot Nothing Then
                    reg.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    reg.Close()
                    ' Updating ImpresorasDef.Tickets as well as the registry means later prints in
                    ' this session skip the dialog.
                    ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, Lin)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, Lin)
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Same receipt as ImprimirTicket, plus a VAT breakdown grouped by tax rate, inserted before
    ''' the seller and date lines.
    ''' </summary>
    Private Sub ImprimirTicketDet()
        Dim cTexto As String
        Dim cVendedor As String
        Dim Lin As String
        Dim LinVendedor As String
        Dim Nom As String
        Dim Cantidad As String
        Dim Precio As String
        Dim Total As String
        Dim Estado As String
        Dim DAux As DataSet
        Dim Pago As String
        Dim Fec_Hora As String
        Dim Vendedor As String
        Dim Cobrado As String, Pendiente As String
        Dim TotalSinDescuento As String, Descuento As String
        Dim DecToTal As String
        ConsultaSQL("SELECT Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Vendedor,Descuento,Estado,Cobrado,Pendiente,TotalSinDescuento FROM CabTicket WHERE NTicket='" & Replace(CodTicket, "'", "''") & "'", DAux)
        If DAux.Tables(0).Rows.Count > 0 Then
            For Each Dr As DataRow In DAux.Tables(0).Rows
                TotalSinDescuento = Format(ExtraeCampo(Dr(0), 0), "###,##0.00")
                Nom = Format(ExtraeCampo(Dr(1), 0), "###,##0.00")
                Total = Format(ExtraeCampo(Dr(2), 0), "###,##0.00")
                Pago = ExtraeCampo(Dr(3), 0)
                Cantidad = ExtraeCampo(Dr(4), "")
                Fec_Hora = ExtraeCampo2(Dr(5), "")
                Vendedor = ExtraeCampo2(Dr(6), "")
                Estado = ExtraeCampo2(Dr("Estado"), "C")
                Cobrado = Format(ExtraeCampo(Dr("Cobrado"), 0), "###,##0.00")
                Pendiente = Format(ExtraeCampo(Dr("Pendiente"), 0), "###,##0.00")
                Descuento = Format(ExtraeCampo(Dr("TotalSinDescuento"), 0), "###,##0.00")
                DecToTal = Format(Math.Abs(ExtraeCampo(Dr("Descuento"), 0)), "0.00")
            Next
        End If
        ConsultaSQL("SELECT Nombre FROM Usuarios WHERE Codigo='" & Replace(Vendedor, "'", "''") & "'", DAux)
        If DAux.Tables(0).Rows.Count > 0 Then
            For Each Dr As DataRow In DAux.Tables(0).Rows
                LinVendedor = Vendedor & " " & ExtraeCampo(Dr(0), "")
            Next
        End If
        Lin = " " & vbCrLf & " " & vbCrLf & Ticket.CabLin1 & vbCrLf & Ticket.CabLin2 & vbCrLf & Ticket.CabLin3 & vbCrLf & Ticket.CabLin4 & vbCrLf & Ticket.CabLin5 & vbCrLf & Ticket.CabLin6 & vbCrLf & Ticket.CabLin7 & vbCrLf & " " & vbCrLf & IIf(Mid(CodTicket, 1, 1) = "T", "TICKET Nº: ", "DEVOLUCION Nº: ") + CodTicket & vbCrLf & " " & vbCrLf & "CANT. PRODUCTO             PRECIO  TOTAL" & vbCrLf & "----------------------------------------" & vbCrLf
        For Ac As Integer = 0 To lstTicket.Items.Count - 1
            'Cantidad
            cTexto = lstTicket.Items(Ac).Text
            cTexto = RellenaCar(cTexto, 4, " ")
            Lin = Lin & cTexto & " "
            'Concepto
            cTexto = Mid(lstTicket.Items(Ac).SubItems(1).Text, 1, 20)
            cTexto = RellenaCar2(cTexto, 20, " ")
            Lin = Lin & cTexto & " "
            'PVP
            cTexto = Format(CDbl(TextoNumerico(IIf(lstTicket.Items(Ac).BackColor.Name = Color.FromArgb(-16192).Name, "0", lstTicket.Items(Ac).SubItems(2).Text), "0")), DecimVenta)
            cTexto = RellenaCar(cTexto, 6, " ")
            Lin = Lin & cTexto & " "
            'Total
            cTexto = Format(CDbl(TextoNumerico(IIf(lstTicket.Items(Ac).BackColor.Name = Color.FromArgb(-16192).Name, "0", lstTicket.Items(Ac).SubItems(3).Text), "0")), DecimVenta)
            cTexto = RellenaCar(cTexto, 7, " ")
            Lin = Lin & cTexto & vbCrLf
        Next
        If Mid(CodTicket, 1, 1) = "T" Then
            If Pendiente <> 0 Then
                If CDbl(DecToTal) > 0 Then
                    Lin = Lin & " " & vbCrLf & "DESCUENTO: " & RellenaCar(Format(CDbl(Descuento) - CDbl(TotalSinDescuento), "0.00"), 27, ".") & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "PAGADO: " & RellenaCar(Cobrado, 30, ".") & vbCrLf & "PENDIENTE: " & RellenaCar(Pendiente, 27, ".") & vbCrLf
                Else
                    Lin = Lin & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "PAGADO: " & RellenaCar(Cobrado, 30, ".") & vbCrLf & "PENDIENTE: " & RellenaCar(Pendiente, 27, ".") & vbCrLf
                End If
            Else
                If CDbl(DecToTal) > 0 Then
                    Lin = Lin & " " & vbCrLf & "DESCUENTO: " & RellenaCar(Format(CDbl(Descuento) - CDbl(TotalSinDescuento), "0.00"), 27, ".") & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Nom, 29, ".") & vbCrLf
                Else
                    Lin = Lin & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(TotalSinDescuento, 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Nom, 29, ".") & vbCrLf
                End If
            End If
        Else
            If Pendiente > 0 Then
                If Cobrado > 0 Then
                    Lin = Lin & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Cobrado, 19, ".") & vbCrLf & "IMPORTE VALE: " & RellenaCar(Pendiente, 24, ".") & vbCrLf
                Else
                    Lin = Lin & " " & vbCrLf & "IMPORTE VALE: " & RellenaCar(Pendiente, 24, ".") & vbCrLf
                End If
            Else
                Lin = Lin & " " & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(Cobrado, 19, ".") & vbCrLf
            End If
        End If
        Lin = Lin + "----------------------------------------" & vbCrLf
        'Ponemos el detallado de IVA
        Lin = Lin + " " + vbCrLf + "            DETALLE DE IVA" & vbCrLf & "BASE IMP.   IVA(%)   CUOTA IVA    TOTAL" & vbCrLf
        ' The array has 11 slots but only 0–9 are used. Slots fill in order, each holding one
        ' distinct rate with running base, tax and total as text.
        Dim DetIVA(10) As Impues
        For Ac As Integer = 0 To lstTicket.Items.Count - 1
            ' Marker-coloured rows are left out of the VAT breakdown entirely.
            If lstTicket.Items(Ac).BackColor.Name = Color.FromArgb(-16192).Name Then Continue For
            For Ic As Integer = 0 To 9
                Dim Imp As String
                'Buscamos el valor del IVA
                Imp = PrecioSinIVA(lstTicket.Items(Ac).SubItems(4).Text)
                ' A slot whose Impuestos is still Nothing is free, so the first free slot takes a
                ' new rate. A line whose rate matches no slot and finds none free among the ten is
                ' not added.
                If IsNothing(DetIVA(Ic).Impuestos) Then
                    DetIVA(Ic).Impuestos = Imp
                    ' Base is the line total divided by 1 + rate/100, rounded to 2 decimals.
                    ' Example: 12.10 at rate 21 gives base 10.00, and the tax amount is 12.10 −
                    ' 10.00 = 2.10.
                    DetIVA(Ic).BaseImp = Format(Math.Round(CDbl(lstTicket.Items(Ac).SubItems(3).Text) / (1 + (CDbl(DetIVA(Ic).Impuestos) / 100)), 2), "0.00")
                    DetIVA(Ic).Total = Format(CDbl(lstTicket.Items(Ac).SubItems(3).Text), "0.00")
                    DetIVA(Ic).CuotaIVA = Format(Math.Round(DetIVA(Ic).Total - DetIVA(Ic).BaseImp, 2), "0.00")
                    Exit For
                Else
                    If DetIVA(Ic).Impuestos = Imp Then
                        ' Adds this line's base to the slot's running base, then rounds the sum;
                        ' the tax amount is recomputed as running total minus running base rather
                        ' than summed line by line.
                        DetIVA(Ic).BaseImp = Format(Math.Round(CDbl(DetIVA(Ic).BaseImp) + CDbl(lstTicket.Items(Ac).SubItems(3).Text) / (1 + (CDbl(DetIVA(Ic).Impuestos) / 100)), 2), "0.00")
                        DetIVA(Ic).Total = Format(Math.Round(CDbl(DetIVA(Ic).Total) + CDbl(lstTicket.Items(Ac).SubItems(3).Text), 2), "0.00")
                        DetIVA(Ic).CuotaIVA = Format(Math.Round(CDbl(DetIVA(Ic).Total), 2) - CDbl(DetIVA(Ic).BaseImp), "0.00")
                        Exit For
                    End If
                End If
            Next
        Next
        ' Slots fill contiguously, so output stops at the first empty one. Each row is 8 + 3 + 6 +
        ' 3 + 8 + 3 + 8 = 39 characters wide.
        For Ic As Integer = 0 To 9
            If Not IsNothing(DetIVA(Ic).Impuestos) Then
                DetIVA(Ic).BaseImp = RellenaCar(DetIVA(Ic).BaseImp, 8, " ")
                Lin = Lin & DetIVA(Ic).BaseImp & "   "
                DetIVA(Ic).Impuestos = RellenaCar(DetIVA(Ic).Impuestos, 6, " ")
                Lin = Lin & DetIVA(Ic).Impuestos & "   "
                DetIVA(Ic).CuotaIVA = RellenaCar(DetIVA(Ic).CuotaIVA, 8, " ")
                Lin = Lin & DetIVA(Ic).CuotaIVA & "   "
                DetIVA(Ic).Total = RellenaCar(DetIVA(Ic).Total, 8, " ")
                Lin = Lin & DetIVA(Ic).Total & vbCrLf
            Else
                Exit For
            End If
        Next
        Lin = Lin + "----------------------------------------" + vbCrLf + " " + vbCrLf
        If Ticket.Vendedor Then
            Lin = Lin & "LE ATENDIO: " & LinVendedor & vbCrLf
        End If
        If Ticket.FechaHora Then
            Lin = Lin & "FECHA / HORA: " & Fec_Hora & vbCrLf
        End If
        ' Footer: configured advertising and farewell lines, then seven blank lines that feed
        ' paper past the cutter.
        Lin = Lin + " " + vbCrLf + " " + vbCrLf + ComunTPV.Ticket.Publicidad + vbCrLf + " " + vbCrLf + ComunTPV.Ticket.Despedida + vbCrLf + " " + vbCrLf + " " + vbCrLf + " " + vbCrLf + " " + vbCrLf + " " + vbCrLf + " " + vbCrLf + " " + vbCrLf
        Lin = QuitarAcentos(Lin)
        If Ticket.Cortador Then
            Lin = Lin + Chr(Trim(Ticket.Corta1)) + Chr(Trim(Ticket.Corta2)) + Chr(Trim(Ticket.Corta3)) + Chr(Trim(Ticket.Corta4))
        End If
        'Abrimos el archivo.
        FileOpen(1, "Imp.txt", OpenMode.Output, OpenAccess.Write)
        Print(1, Lin)
        FileClose(1)
        Err.Number = 0
        On Error Resume Next

        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings() = New Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = DialogResult.OK Then
                'Almacenamos en el registro
                Dim reg As RegistryKey
                reg = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                If IsNothing(reg) Then reg = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                If reg IsNot Nothing Then
                    reg.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    reg.Close()
                    ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, Lin)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, Lin)
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Returns the article's tax rate as text, not a price. It is 16 when the article is not found
    ''' or its Impuestos column is null.
    ''' </summary>
    Private Function PrecioSinIVA(ByVal CodArt As String) As String
        Dim DAux1 As DataSet
        Dim Imp As Double, Dr As DataRow
        ConsultaSQL("SELECT Impuestos FROM Articulos WHERE CodArticulo='" & Replace(CodArt, "'", "''") & "'", DAux1)
        If DAux1.Tables(0).Rows.Count > 0 Then
            For Each Dr In DAux1.Tables(0).Rows
                Imp = ExtraeCampo(Dr(0), 16)
            Next
        Else
            Imp = 16
        End If
        Return Imp
    End Function

    Private Sub opContado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opContado.CheckedChanged
        ' Ignored while RellenaTicket is setting the buttons. Otherwise, checking cash stores
        ' payment code "1".
        If Bloqueo Then Exit Sub
        If opContado.Checked Then
            ActualizaFormaPago("1")
        End If
    End Sub

    Private Sub opTarjeta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTarjeta.CheckedChanged
        ' Ignored while RellenaTicket is setting the buttons. Otherwise, checking card stores
        ' payment code "2", the value RellenaTicket reads as card.
        If Bloqueo Then Exit Sub
        If opTarjeta.Checked Then
            ActualizaFormaPago("2")
        End If
    End Sub


    ''' <summary>
    ''' Writes the same payment code to the ticket header and to every Movimientos row of that
    ''' ticket, keeping the two tables in agreement. Single quotes are doubled before they go into
    ''' the SQL text.
    ''' </summary>
    Private Sub ActualizaFormaPago(ByVal Pago As String)
        EjecutaSQL("UPDATE CabTicket SET Pago='" & Replace(Pago, "'", "''") & "' WHERE NTicket='" & Replace(CodTicket, "'", "''") & "'")
        EjecutaSQL("UPDATE Movimientos SET Pago='" & Replace(Pago, "'", "''") & "' WHERE Ticket='" & Replace(CodTicket, "'", "''") & "'")
    End Sub

    ''' <summary>
    ''' One VAT breakdown row. All fields are text: values are converted with CDbl for arithmetic,
    ''' and padded in place just before printing.
    ''' </summary>
    Public Structure Impues
        Public Impuestos As String
        Public BaseImp As String
        Public CuotaIVA As String
        Public Total As String
    End Structure
End Class
