' Completes a point-of-sale checkout. It opens the payment dialog for the lines in the ticket grid
' and then writes the result to the database: the ticket header, one row per line with its tax
' split, serial numbers, linked repairs, customer points and cash-drawer movements. Afterwards it
' prints the receipt, shows a summary of the last sale and resets the form for the next ticket.
' The customer display port and its timer are paused for the whole checkout and restarted on every
' exit path.
Imports System.Threading

Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

    Private Sub btnVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVenta.Click
        Dim i As Integer, frmAux As frmVenta, cadLinea As String
        Dim DatTem As New DataSet, DatPen As DataSet
        Dim j As Integer, rTicket As DataSet, Total As Decimal, Total2 As Decimal
        Dim LineaAux As ListViewItem, PuntosPorVenta As Decimal, Move As Long


        Dim recAux As DataRow
        Dim IvaGeneral As Decimal
        Dim Iva As Decimal, recargo As Decimal
        Dim baseImpSinIva As Decimal
        Dim ivaImporte As Decimal
        Dim puntosTotal As Decimal
        Dim puntostotal2 As Decimal
        ' The dialog is created before any checks, so each early exit below disposes it
        ' explicitly.
        frmAux = New frmVenta
        ' The customer display is shut down while the payment dialog is open; any failure while
        ' closing it is ignored.
        Try
            If Ticket.Visor Then
                tEsperaVisor.Stop()
                tEsperaVisor.Enabled = False
                ComVisor.PortOpen = False
            End If
        Catch ex As Exception

        End Try


        ' In demo mode a sale is refused once CabTicket holds more than five headers.
        If VersionDemostrativa Then
            ConsultaSQL("SELECT * FROM CabTicket", DatTem)
            If DatTem.Tables(0).Rows.Count > 5 Then
                MsgBox("No se pueden crear mas de 5 tickets en la version demostrativa." & vbCrLf & "Adquiera la versión completa para disfrutar de este producto", vbExclamation)
                If Ticket.Visor Then
                    ComVisor.PortOpen = True
                    tEsperaVisor.Enabled = True
                    tEsperaVisor.Start()
                End If
                SetFocus2(txtBuscarCodigo)
                frmAux.Dispose()
                Exit Sub
            End If
        End If


        ' The loops below stop at Count - 2, so the final grid row is never a sale line; a count
        ' of 1 therefore means an empty ticket.
        If lstTicket1.Rows.Count = 1 Then
            MsgBox("No hay conceptos o artículos.", vbExclamation)
            If Ticket.Visor Then
                ComVisor.PortOpen = True
                tEsperaVisor.Enabled = True
                tEsperaVisor.Start()
            End If
            frmAux.Dispose()
            Exit Sub
        End If
        frmAux.Owner = Me
        TotalVenta = Mid(btnVenta.Text, 34)
        For i = 0 To lstTicket1.Rows.Count - 2
            If lstTicket1.Rows(i).DefaultCellStyle.BackColor.ToArgb = Color.White.ToArgb Then
                Total += lstTicket1.Rows(i).Cells("cPVP1").Value
            End If
        Next

        ' The dialog is seeded with the displayed total, discount and customer tag; the payment
        ' outcome is then read from ResulVenta and the dialog's own properties.
        frmAux.CantidadAplicarDescuento = lbTotalImporte.Text
        frmAux.txtDescuento.Text = txtDto.Text
        frmAux.txtTotalVenta.Text = lbTotalImporte.Text
        frmAux.txtNCliente.Text = btnCliente.Tag
        frmAux.ShowDialog()

        If frmAux.Ok Then
            ' Earlier tickets settled in the same payment are marked collected in full, with
            ' nothing left pending.
            If frmAux.NTicketsPendientes > 0 Then
                For i = 0 To frmAux.NTicketsPendientes - 1
                    EjecutaSQL("UPDATE CabTicket SET Estado='C', Cobrado=Total, Pendiente='0', FechaCobro='" & Format(Now(), "dd/MM/yy HH:mm") & "' WHERE NTicket='" & Replace(frmAux.TicketsPendientes(i) & "", "'", "''") & "'")
                Next i
            End If

            ' Points are either earned or redeemed, never both. With no redemption the computed
            ' points are added; otherwise the redeemed amount is subtracted. Commas become dots so
            ' the number reads correctly in SQL.
            If Ticket.PuntosPorCantidad = True Then
                If frmAux.puntosDescontados <= 0 Then
                    puntosTotal = calcularPuntos()
                    EjecutaSQL("Update clientes set puntos=isnull(puntos,0)+'" & Replace(puntosTotal, ",", ".") & "' , FechaUltimosPuntos='" & DateTime.Now.ToShortDateString & "' where ncliente='" & Replace(ResulVenta.Cliente & "", "'", "''") & "'")

                Else

                    puntostotal2 = frmAux.puntosDescontados

                    EjecutaSQL("Update clientes set puntos=isnull(puntos,0)-'" & Replace(puntostotal2, ",", ".") & "' , FechaUltimosPuntos='" & DateTime.Now.ToShortDateString & "' where ncliente='" & Replace(ResulVenta.Cliente & "", "'", "''") & "'")

                End If

            End If


            cadLinea = frmAux.lbCambio.Text
            lbFechaHora.Text = Format(Now(), "dd/MM/yy HH:mm")
            ' Mid(..., 11) strips the "VENTA Nº: " prefix (10 characters). If that number already
            ' exists as a stored or parked ticket, a fresh one is taken so the header insert below
            ' does not reuse it.
            ConsultaSQL("SELECT NTicket FROM CabTicket WHERE NTicket='" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "' UNION SELECT NTicket FROM CabTicketAparc WHERE NTicket='" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "'", DatTem)
            If DatTem.Tables(0).Rows.Count > 0 Then lbNTicket.Text = "VENTA Nº: " & SacarTicket()

            ' Puntos stores puntosTotal - puntostotal2, and one of the two is always zero, so
            ' earning 30 points stores 30 while redeeming 50 stores -50. Entrega is cash plus
            ' card. Str always writes a dot as the decimal separator.
            EjecutaSQL("INSERT INTO CabTicket(NTicket,Puntos,Total,TotalSinDescuento,Cambio,Entrega,Descuento,Fecha_Hora,Cliente,Detallado,Vendedor,CodCajon,Estado,Cobrado,Pendiente,FechaCobro) " _
                       & "VALUES('" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "','" & Replace(puntosTotal - puntostotal2, ",", ".") & "','" & Str(CDbl(TextoNumerico(ResulVenta.TotalDescuento, "0"))) & "','" & Str(CDbl(TextoNumerico(lbTotalImporte.Text, "0"))) & "','" & Str(CDbl(TextoNumerico(ResulVenta.Cambio, "0"))) _
                       & "','" & Str(CDbl(TextoNumerico(ResulVenta.EntregaEfectivo, "0")) + CDbl(TextoNumerico(ResulVenta.EntregaTarjeta, "0"))) & "','" & Str(CDbl(TextoNumerico(ResulVenta.Descuento, "0"))) & "','" & _
            Format(Now(), "dd/MM/yyyy HH:mm") & "','" & Replace(ResulVenta.Cliente & "", "'", "''") & "','" & IIf(frmAux.ckDetallado.Checked, "1", "0") & "','" & Replace(Mid(btnVendedor.Text, 18, 4), "'", "''") & "','" & CodigoCajon & _
                       "','" & ResulVenta.Estado & "','" & Str(ResulVenta.Cobrado) & "','" & Str(ResulVenta.Pendiente) & "','" & Format(Now(), "dd/MM/yyyy HH:mm") & "')")
            Dim dtRecAux As New DataSet
            Dim dtValores As New DataSet
            ConsultaSQL("SELECT Valor FROM TiposIva WHERE Predefinido='1'", DatTem)

            ' Without a predefined IVA row the default rate is 16.
            If DatTem.Tables(0).Rows.Count > 0 Then
                IvaGeneral = ExtraeCampo(DatTem.Tables(0).Rows(0).Item("Valor"), 16)
            Else
                IvaGeneral = 16
            End If

            ' For each line, the discounted amount is split into base and tax. Example: amount
            ' 121, discount 10, IVA 21, surcharge 0 gives 121 - 12.1 = 108.9, a base of 108.9 /
            ' 1.21 = 90 and a tax share of 18.9, each rounded to six decimals.
            For i = 0 To lstTicket1.Rows.Count - 2
                ' IvaGeneral is passed as the fallback when the line's own IVA cell gives no
                ' number.
                Iva = TextoNumerico(lstTicket1.Rows(i).Cells("cValorIVA1").Value, IvaGeneral)
                recargo = TextoNumerico(lstTicket1.Rows(i).Cells("cValorRecargo1").Value, 0)
                ivaImporte = Math.Round(TextoNumerico(lstTicket1.Rows(i).Cells("cImporte1").Value, "0") - (TextoNumerico(lstTicket1.Rows(i).Cells("cImporte1").Value, "0") * TextoNumerico(ResulVenta.Descuento, "0") / 100), 6, MidpointRounding.AwayFromZero)
                baseImpSinIva = Math.Round(ivaImporte / (1 + ((Iva + recargo) / 100)), 6, MidpointRounding.AwayFromZero)
                ' Indice is the row position passed through RellenaCar with width 2 and "0".
                ' Cobrar is "0" for rows whose background matches the colour built from -16192 and
                ' "1" for every other row.
                EjecutaSQL("INSERT INTO Tickets(NTicket,Indice,Cantidad,Concepto,PVP,PVPDescuento,PrecioOriginal,BaseImp,CuotaIva,ValorIva,ValorRecargo,CodArticulo,CodAlmacen,Cobrar,CodPrecio) VALUES('" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "','" & RellenaCar(i, 2, "0") & "','" & Str(CDbl(TextoNumerico(lstTicket1.Rows(i).Cells("cCantidad1").Value, "0"))) & "','" & Replace(lstTicket1.Rows(i).Cells("cConcepto1").Value & "", "'", "''") & "','" & Str(CDbl(TextoNumerico(lstTicket1.Rows(i).Cells("cPVP1").Value, "0"))) & "','" & Str(ivaImporte) & "','" & Str(CDbl(TextoNumerico(lstTicket1.Rows(i).Cells("cPrecio1").Value, "0"))) & "','" & Str(baseImpSinIva) & "','" & Str(Math.Round(ivaImporte - baseImpSinIva, 6, MidpointRounding.AwayFromZero)) & "','" & Str(Iva) & "','" & Str(recargo) & "','" & Replace(lstTicket1.Rows(i).Cells("cCodarticulo1").Value & "", "'", "''") & "','" & Replace(lstTicket1.Rows(i).Cells("cCodAlmacen1").Value & "", "'", "''") & "','" & IIf(lstTicket1.Rows(i).DefaultCellStyle.BackColor.Name = Color.FromArgb(-16192).Name, "0", "1") & "','" & Replace(lstTicket1.Rows(i).Cells("cCodPrecio1").Value & "", "'", "''") & "')")

            Next i

            ' Serial numbers are rewritten from the in-memory numerosSerie table. Old links to
            ' this ticket are cleared first, then each serial replaces any existing record with
            ' the same article and serial, now carrying this ticket number.
            EjecutaSQL("Delete NumerosSerie Where NTicket='" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "'")
            For Each recAux In numerosSerie.Rows
                ConsultaSQL("Select * from NumerosSerie Where NArticulo='" & Replace(ExtraeCampo(recAux.Item("NArticulo"), "") & "", "'", "''") & "' and NumSerie='" & Replace(ExtraeCampo(recAux.Item("NumSerie"), "") & "", "'", "''") & "'", DatPen)
                If DatPen.Tables(0).Rows.Count > 0 Then
                    EjecutaSQL("Delete NumerosSerie  Where NArticulo='" & Replace(ExtraeCampo(recAux.Item("NArticulo"), "") & "", "'", "''") & "' and NumSerie='" & Replace(ExtraeCampo(recAux.Item("NumSerie"), "") & "", "'", "''") & "'")
                End If


                EjecutaSQL("Insert into NumerosSerie (NArticulo,NumSerie,NAlbaranEntrada,NAlbaranSalida,NTicket,NFacturaEntrada,NFacturaSalida,MesesGarantia,Comentario) values ('" & Replace(ExtraeCampo(recAux.Item("NArticulo"), "") & "", "'", "''") & "','" & Replace(ExtraeCampo(recAux.Item("NumSerie"), "") & "", "'", "''") & "','" & Replace(ExtraeCampo(recAux.Item("NAlbaranEntrada"), "") & "", "'", "''") & "','" & Replace(ExtraeCampo(recAux.Item("NAlbaranSalida"), "") & "", "'", "''") & "','" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "','" & Replace(ExtraeCampo(recAux.Item("NFacturaEntrada"), "") & "", "'", "''") & "','" & Replace(ExtraeCampo(recAux.Item("NFacturaSalida"), "") & "", "'", "''") & "','" & Replace(ExtraeCampo(recAux.Item("MesesGarantia"), 0) & "", "'", "''") & "','" & Replace(ExtraeCampo(recAux.Item("Comentario"), "") & "", "'", "''") & "')")

            Next

            ' Repairs waiting for payment are linked to this ticket. The repair state is then
            ' cleared so the next sale does not link them again.
            If ProcedeReparacion Then
                For i = 0 To Reparaciones.Length - 1
                    EjecutaSQL("UPDATE Reparaciones SET NTicket ='" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "' WHERE NReparacion='" & Replace(Reparaciones(i) & "", "'", "''") & "'")
                Next
                ProcedeReparacion = False
                Reparaciones = Nothing
                NCliente = ""
            End If
            ' Empty strings are treated as zero before comparing. A cash movement records net
            ' cash, for example 50 delivered with 7.35 change gives 42.65. A card movement records
            ' the full card amount with type 2 and the card.
            If IIf(ResulVenta.EntregaEfectivo = "", 0, ResulVenta.EntregaEfectivo) <> 0 Then Movimientos(Now(), "4", Mid(lbNTicket.Text, 11), "COBRO TICKET", Mid(btnVendedor.Text, 18, 4), CDbl(ResulVenta.EntregaEfectivo) - CDbl(ResulVenta.Cambio), ResulVenta.Estado, CDbl(ResulVenta.EntregaEfectivo) - CDbl(ResulVenta.Cambio), ResulVenta.Pendiente, 1)
            If IIf(ResulVenta.EntregaTarjeta = "", 0, ResulVenta.EntregaTarjeta) <> 0 Then Movimientos(Now(), "4", Mid(lbNTicket.Text, 11), "COBRO TICKET", Mid(btnVendedor.Text, 18, 4), CDbl(ResulVenta.EntregaTarjeta), ResulVenta.Estado, CDbl(ResulVenta.EntregaTarjeta), ResulVenta.Pendiente, 2, ResulVenta.Tarjeta)
            CantidadInd = False
            ' The drawer opens before printing starts.
            If Ticket.Cajon Then AbrirCajon()


            If frmAux.Imprimir Then
                ImprimirTicketGeneral(Mid(lbNTicket.Text, 11), frmAux.ckDetallado.Checked, frmAux.ckRegalo.Checked, frmAux.TicketsPendientes, frmAux.CantidadCancelar)
                ' A second receipt follows when an amount is still pending or a copy was
                ' requested, with a five-second pause between the two print jobs.
                If ResulVenta.Pendiente <> 0 Or frmAux.ckCopia.Checked Then
                    Thread.Sleep(5000)
                    ImprimirTicketGeneral(Mid(lbNTicket.Text, 11), frmAux.ckDetallado.Checked, frmAux.ckRegalo.Checked, frmAux.TicketsPendientes, frmAux.CantidadCancelar)
                End If
                Me.Focus()
            End If
            ' The summary panel replaces the article panel and shows the totals of the sale just
            ' recorded.
            gbUltimaVenta.Visible = True
            gbArticulo.Visible = False

            lblTotalUltima.Text = Format(CDbl(TextoNumerico(ResulVenta.TotalDescuento, "0")), "0.00")
            lbEntregaEfectivo.Text = Format(CDbl(TextoNumerico(ResulVenta.EntregaEfectivo, "0")), "0.00")
            lbEntregaTarjeta.Text = Format(CDbl(TextoNumerico(ResulVenta.EntregaTarjeta, "0")), "0.00")
            lblDevolucion.Text = Format(CDbl(TextoNumerico(ResulVenta.Cambio, "0")), "0.00")
            ' ResulVenta is reset to a collected, zero-payment state for the next sale.
            ResulVenta.Pago = 0
            ResulVenta.Estado = "C"

            btnVenta.Text = Mid(btnVenta.Text, 1, 33) & "00,00"
            ' RegularStock is called while the grid still holds the sold lines, before the grid is
            ' cleared and a new ticket number is drawn.
            RegularStock()
            lstTicket1.Rows.Clear()
            lbNTicket.Text = "VENTA Nº: " & SacarTicket()
            btnCliente.Text = "CLIENTE:"
            btnCliente.Tag = ""  'Para dejar el documento de identidad vacio
        End If

        frmAux.Dispose()

        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical)

        ' The display port and its timer are restarted here whether or not the sale was confirmed.
        If Ticket.Visor Then
            ComVisor.PortOpen = True
            tEsperaVisor.Enabled = True
            tEsperaVisor.Start()
        End If
        SetFocus2(txtBuscarCodigo)

    End Sub
End Class
