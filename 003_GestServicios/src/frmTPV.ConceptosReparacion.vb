' Partial frmTPV code that loads repair jobs into the sale ticket grid, keeps the clock label
' current, and handles the seller, till-closing, manual-line and return buttons. Seller handling
' relies on one convention: btnVendedor.Text carries the seller code from character 18 on. An
' empty Mid at that position blocks closing, manual lines and returns. Dialogs report back through
' shared fields (ComunTPV.SaldoCierre, ComunTPV.Aceptar, CodVendedor), which the handlers clear
' before ShowDialog and test afterwards. Repair lines are written straight into lstTicket1, while
' manual and return lines go through AñadirLinTicket. Calcular runs after repairs are loaded and
' after a seller change.
Option Strict Off
Option Explicit On
Imports Controld.CD
Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one header row per repair listed in Reparaciones, each followed by its billable
    ''' article lines and operator lines, then calls Calcular once over the filled grid.
    ''' </summary>
    Private Sub CargarConceptosReparacion()
        Dim tBases As New DataSet
        Dim tConcepto As New DataSet

        ' Reads the rates of the VAT type flagged as predefined, falling back to 0 for both when
        ' no such type exists.
        ConsultaSQL("Select * from TiposIva Where PRedefinido='True'", tBases)


        Dim ValorIva As Double
        Dim ValorRecargo As Double


        If tBases.Tables(0).Rows.Count > 0 Then
            ValorIva = ExtraeCampo(tBases.Tables(0).Rows(0).Item("Valor"), 0)
            ValorRecargo = ExtraeCampo(tBases.Tables(0).Rows(0).Item("ValorRecargo"), 0)
        Else
            ValorIva = 0
            ValorRecargo = 0
        End If


        Dim Componentes As String
        Dim Cantidad As Decimal
        Dim Facturar As Boolean
        Dim pvp As Decimal
        Dim Dto As String
        Dim Importe As Decimal
        Dim NReparacion As String

        ' Builds the IN list with each number quoted and embedded quotes doubled, so {"R1","O'B"}
        ' becomes 'R1','O''B'. Reparaciones must hold at least one entry, because the
        ' trailing-comma trim expects a non-empty string.
        Componentes = ""
        For i = 0 To Reparaciones.Length - 1
            Componentes = Componentes & "'" & Replace(Reparaciones(i), "'", "''") & "',"
        Next i
        Componentes = Mid(Componentes, 1, Componentes.Length - 1)

        ' Ordering by FechaInicio and then NReparacion fixes the order of the repair blocks on the
        ' ticket.
        ConsultaSQL("SELECT * FROM Reparaciones WHERE NReparacion IN (" & Componentes & ") ORDER BY FechaInicio,NReparacion", tConcepto)


        Dim PuntosCliente As Double
        Dim NombreCliente As String
        ' Loads the customer's name and points for the button caption. The points are shown only
        ' when Ticket.PuntosPorCantidad is set, and the customer number is kept in btnCliente.Tag.
        ConsultaSQL("Select Nombre,puntos from clientes where ncliente='" & Replace(NCliente, "'", "''") & "'", tBases)

        If tBases.Tables(0).Rows.Count > 0 Then
            PuntosCliente = ExtraeCampo(tBases.Tables(0).Rows(0).Item("Puntos"), 0)
            NombreCliente = ExtraeCampo(tBases.Tables(0).Rows(0).Item("nombre"), 0)
        End If
        If Ticket.PuntosPorCantidad Then
            btnCliente.Text = "CLIENTE:" & NombreCliente & vbCrLf & "PUNTOS: " & PuntosCliente
        Else
            btnCliente.Text = "CLIENTE:" & NombreCliente
        End If
        btnCliente.Tag = NCliente


        Dim FechaInicio As String
        ' Each repair gets a header row with zero prices and empty codes, so it is displayed
        ' without carrying an amount of its own.
        For i = 0 To tConcepto.Tables(0).Rows.Count - 1
            FechaInicio = CDate(ExtraeCampo(tConcepto.Tables(0).Rows(i).Item("FechaInicio"), "")).ToString("dd/MM/yy")
            NReparacion = tConcepto.Tables(0).Rows(i).Item("NReparacion")
            Dim Fila As Integer
            Fila = lstTicket1.Rows.Add("")
            lstTicket1.Rows(Fila).Cells("cConcepto1").Value = "REPARACIÓN Nº " & NReparacion & " **************** Fecha: " & FechaInicio
            lstTicket1.Rows(Fila).Cells("cPVP1").Value = "0"
            lstTicket1.Rows(Fila).Cells("cImporte1").Value = "0"
            lstTicket1.Rows(Fila).Cells("cCodArticulo1").Value = ""
            lstTicket1.Rows(Fila).Cells("cCodAlmacen1").Value = ""
            lstTicket1.Rows(Fila).Cells("cCodPrecio1").Value = ""
            lstTicket1.Rows(Fila).Cells("cValorIVA1").Value = ""
            lstTicket1.Rows(Fila).Cells("cValorRecargo1").Value = ""
            lstTicket1.Rows(Fila).Cells("cPrecio1").Value = "0"
            lstTicket1.Rows(Fila).Cells("cDto1").Value = "0"
            ' The VAT and surcharge rates come from the repair's TipoIva through the joins, not
            ' from the article, so every line of one repair shares the same rates.
            ConsultaSQL("SELECT DetalleReparacion.*,Articulos.CosteSinIva, Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock,TiposIva.Valor As ValorIva,TiposIva.ValorRecargo FROM DetalleReparacion LEFT OUTER JOIN Articulos ON DetalleReparacion.NArticulo=Articulos.NArticulo LEFT OUTER JOIN Reparaciones ON DetalleReparacion.NReparacion=Reparaciones.NReparacion  LEFT OUTER JOIN TiposIVa ON TiposIva.NIva=Reparaciones.TipoIva WHERE DetalleReparacion.NReparacion='" & Replace(NReparacion, "'", "''") & "' ORDER BY DetalleReparacion.NConcepto", tBases)


            For Each dRow As DataRow In tBases.Tables(0).Rows
                Cantidad = ExtraeCampo(dRow("Cantidad"), 0)

                ' A null Facturar counts as billable, and only lines explicitly marked False are
                ' skipped.
                Facturar = ExtraeCampo(dRow("Facturar"), True)
                If Facturar = False Then
                Else
                    Dim Fila1 As Integer
                    ' Rows.Add(Cantidad) puts the quantity in the grid's first column.
                    Fila1 = lstTicket1.Rows.Add(Cantidad)
                    Dim ValorIvaOfer As Double
                    Dim ValorRecargoOfer As Double

                    ValorIvaOfer = ExtraeCampo(dRow("ValorIva"), 0)
                    ValorRecargoOfer = ExtraeCampo(dRow("ValorRecargo"), 0)

                    ' Adds VAT and surcharge to the net price: Precio 100, IVA 21 and recargo 5.2
                    ' give 100*1.21 + 100*5.2/100 = 126.2.
                    pvp = ExtraeCampo(dRow("Precio"), 0) * (1 + ValorIvaOfer / 100) + (ExtraeCampo(dRow("Precio"), 0) * ValorRecargoOfer / 100)

                    Dto = ExtraeCampo(dRow("DTO"), 0)
                    ' Applies the percentage discount and then the quantity: 2 units of 126.2 at
                    ' 10% give 2*(126.2-12.62) = 227.16.
                    Importe = Cantidad * (pvp - pvp * (Dto) / 100)
                    lstTicket1.Rows(Fila1).Cells("cConcepto1").Value = ExtraeCampo(dRow("Concepto"), "")
                    lstTicket1.Rows(Fila1).Cells("cPVP1").Value = Format(pvp, "0.0000")
                    lstTicket1.Rows(Fila1).Cells("cImporte1").Value = Format(Importe, "0.00")
                    lstTicket1.Rows(Fila1).Cells("cCodArticulo1").Value = ExtraeCampo(dRow("NArticulo"), "")
                    lstTicket1.Rows(Fila1).Cells("cCodAlmacen1").Value = ""
                    lstTicket1.Rows(Fila1).Cells("cCodPrecio1").Value = ""
                    lstTicket1.Rows(Fila1).Cells("cValorIVA1").Value = ValorIvaOfer
                    lstTicket1.Rows(Fila1).Cells("cValorRecargo1").Value = ValorRecargoOfer
                    lstTicket1.Rows(Fila1).Cells("cPrecio1").Value = Format(pvp, "0.0000")
                    ' A zero discount is shown as an empty cell rather than 0.00.
                    lstTicket1.Rows(Fila1).Cells("cDto1").Value = IIf(Dto = 0, "", Format(CDbl(Dto), "0.00"))
                End If
            Next dRow


            ' Operator (labour) lines come from DetalleReparacion2, joined to Operarios on
            ' Referencia, and use the same repair-level VAT rates. They carry no article code, and
            ' the concept text is the Operario field.
            ConsultaSQL("SELECT DetalleReparacion2.*,Operarios.PrecioNeto,TiposIva.Valor As ValorIva,TiposIva.ValorRecargo  FROM DetalleReparacion2 LEFT OUTER JOIN Operarios ON Operarios.NOperario=DetalleReparacion2.Referencia   LEFT OUTER JOIN Reparaciones ON DetalleReparacion2.NReparacion=Reparaciones.NReparacion  LEFT OUTER JOIN TiposIVa ON TiposIva.NIva=Reparaciones.TipoIva WHERE DetalleReparacion2.NReparacion='" & Replace(NReparacion, "'", "''") & "'", tBases)
            For Each dRow As DataRow In tBases.Tables(0).Rows
                Cantidad = ExtraeCampo(dRow("Cantidad"), 0)
                Facturar = ExtraeCampo(dRow("Facturar"), True)
                Dim Fila1 As Integer
                If Facturar = False Then
                Else
                    Fila1 = lstTicket1.Rows.Add(Cantidad)
                    Dim ValorIvaOfer As Double
                    Dim ValorRecargoOfer As Double
                    ValorIvaOfer = ExtraeCampo(dRow("ValorIva"), 0)
                    ValorRecargoOfer = ExtraeCampo(dRow("ValorRecargo"), 0)
                    Dto = ExtraeCampo(dRow("Dto"), 0)
                    If Dto = "" Then
                        Dto = 0
                    End If
                    pvp = ExtraeCampo(dRow("Precio"), 0) * (1 + ValorIvaOfer / 100) + (ExtraeCampo(dRow("Precio"), 0) * ValorRecargoOfer / 100)
                    lstTicket1.Rows(Fila1).Cells("cConcepto1").Value = ExtraeCampo(dRow("Operario"), "")
                    lstTicket1.Rows(Fila1).Cells("cPVP1").Value = Format(pvp, "0.0000")
                    ' Unlike article lines, the amount here is formatted with four decimals.
                    lstTicket1.Rows(Fila1).Cells("cImporte1").Value = Format(Cantidad * (pvp - (pvp * Dto) / 100), "0.0000")
                    lstTicket1.Rows(Fila1).Cells("cCodArticulo1").Value = ""
                    lstTicket1.Rows(Fila1).Cells("cCodAlmacen1").Value = ""
                    lstTicket1.Rows(Fila1).Cells("cCodPrecio1").Value = ""
                    lstTicket1.Rows(Fila1).Cells("cValorIVA1").Value = ValorIvaOfer
                    lstTicket1.Rows(Fila1).Cells("cValorRecargo1").Value = ValorRecargoOfer
                    lstTicket1.Rows(Fila1).Cells("cPrecio1").Value = Format(pvp, "0.0000")
                    lstTicket1.Rows(Fila1).Cells("cDto1").Value = IIf(Dto = 0, "", Format(CDbl(Dto), "0.00"))
                End If
            Next dRow
        Next i
        Calcular()

    End Sub
    ''' <summary>
    ''' Refreshes the clock label with the upper-cased weekday, date and time on each timer tick.
    ''' </summary>
    Private Sub ActCambios_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActCambios.Tick

        lbFechaHora.Text = UCase(Format(Now, "dddd     dd/MM/yy   HH:mm"))
    End Sub


    Private Sub btnVendedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVendedor.Click
        Dim Frm As New frmVendedor
        Frm.Owner = Me

        ' A caption longer than 16 characters means a seller is already shown, so the four
        ' characters from position 18 (the seller code) are saved before the dialog opens.
        If Len(btnVendedor.Text) > 16 Then
            GuardaVendedor(Mid(btnVendedor.Text, 18, 4))
        End If

        Frm.ShowDialog()
        Frm.Dispose()
        ' The dialog leaves CodVendedor set when a seller was chosen. Only then is the caption
        ' rebuilt, btnVenta trimmed to its first 33 characters and a new sale number drawn.
        If Not CodVendedor = "" Then
            btnVendedor.Text = "   VENDEDOR(F1): " & Rellena(CodVendedor, 2) & " - " & NomVendedor
            btnVenta.Text = Mid(btnVenta.Text, 1, 33)
            lbNTicket.Text = "VENTA Nº: " & SacarTicket()
            CargaVendedor(CInt(CodVendedor))
            Calcular()
        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

    ''' <summary>
    ''' Next ticket number: caja character, two-digit year, terminal code, "00" and a six-digit
    ''' counter. The counter is derived from the highest existing one in CabTicket and in
    ''' CabTicketAparc, and this layout assumes CajaActual is one character and CodigoTerminal two.
    ''' </summary>
    Function SacarTicket() As String
        Dim dts As DataSet
        Dim Ticket1 As String
        ConsultaSQL("SELECT MAX(right(NTicket,6)) AS Ticket FROM CabTicket WHERE (SUBSTRING(NTicket, 1, 1)='" & CajaActual & "') and (SUBSTRING(NTicket, 2, 2) = '" & Format(Now(), "yy") & "') AND (SUBSTRING(NTicket, 4, 2) = '" & CodigoTerminal & "')", dts)
        ' With no ticket yet for this caja, year and terminal, MAX returns null and numbering
        ' starts at counter 000001.
        If IsDBNull(dts.Tables(0).Rows(0).Item(0)) Then
            Ticket1 = CajaActual & Format(Now(), "yy") & CodigoTerminal & "00000001"
        Else
            Dim Tick1 As String
            ' Adds one to the highest counter and pads it through RellenaCar to width 6 with "0".
            Tick1 = CajaActual & Format(Now(), "yy") & CodigoTerminal & "00" & RellenaCar(Val(dts.Tables(0).Rows(0).Item(0)) + 1, 6, "0")
            Ticket1 = Tick1
        End If
        Dim Presupuesto As Object = Ticket1

        ConsultaSQL("SELECT MAX(right(NTicket,6)) AS Ticket FROM CabTicketAparc WHERE (SUBSTRING(NTicket, 1, 1)='" & CajaActual & "') and (SUBSTRING(NTicket, 2, 2) = '" & Format(Now(), "yy") & "') AND (SUBSTRING(NTicket, 4, 2) = '" & CodigoTerminal & "')", dts)
        If IsDBNull(dts.Tables(0).Rows(0).Item(0)) Then
            Ticket1 = CajaActual & Format(Now(), "yy") & CodigoTerminal & "00000001"
        Else
            Dim Tick1 As String
            Tick1 = CajaActual & Format(Now(), "yy") & CodigoTerminal & "00" & RellenaCar(Val(dts.Tables(0).Rows(0).Item(0)) + 1, 6, "0")
            Ticket1 = Tick1
        End If


        ' Positions 8 to 13 hold the counter, and the higher of the two candidates wins so a new
        ' number does not repeat one in either table. Both are equal-length digit strings, so text
        ' comparison matches numeric order.
        If Mid(Presupuesto, 8, 6) > Mid(Ticket1, 8, 6) Then Ticket1 = Presupuesto
        SacarTicket = Ticket1
        Calcular()
    End Function

    Private Sub btnCierre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCierre.Click
        Dim frm As New frmCierre
        Dim Frm1 As dlgImpCierre

        ' Closing requires a seller code after position 17 of the seller caption.
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR EL CIERRE", MsgBoxStyle.Exclamation)
        Else

            ' SaldoCierre is cleared before the dialog, and it stays empty unless the closing is
            ' confirmed there, which is what the test after ShowDialog relies on.
            ComunTPV.SaldoCierre = ""
            frm.Owner = Me
            frm.lbVendedor.Text = "VENDEDOR: " & Mid(btnVendedor.Text, 18)
            frm.lblCajon.Text = "CAJÓN: " & ComunTPV.CodigoCajon
            frm.ShowDialog()

            If Not ComunTPV.SaldoCierre = "" Then


                ' Copies the closing figures from the dialog's labels into Cierre1, which the
                ' print routines read afterwards.
                Cierre1.Ultimo = frm.lbUltimo.Text
                Cierre1.SalUltimo = frm.lbSalUltimo.Text

                Cierre1.CountTickets = frm.lbCountTickets.Text
                Cierre1.SumTickets = frm.lbSumTickets.Text
                Cierre1.SumTicketsEfectivo = frm.lbCobradoEfectivo.Text
                Cierre1.SumTicketsTarjeta = frm.lbCobradoTarjeta.Text


                Cierre1.CountDevoluciones = frm.lbCountDevoluciones.Text
                Cierre1.SumDevoluciones = frm.lbSumDevoluciones.Text
                Cierre1.SumDevolucionesEfectivo = frm.lbDevolucionEfectivo.Text
                Cierre1.SumDevolucionesTarjeta = frm.lbDevolucionTajeta.Text


                Cierre1.Salidas = frm.lbSalidas.Text
                Cierre1.Entradas = frm.lbEntradas.Text
                Cierre1.SalActual = frm.lbSalActual.Text
                Cierre1.TotalBase = frm.lblBase.Text
                Cierre1.TotalRecaudado = frm.lblTotal.Text

                Cierre1.TablaIva = frm.lstIVA


                Cierre1.NumCierre = frm.lblNumCierre.Tag

                If frm.Imprimir Then
                    Frm1 = New dlgImpCierre()


                    Frm1.Owner = Me
                    Frm1.ShowDialog()
                    ' The print dialog's TipoCierre picks the layout: 1 uses ImprimirCierre2, and
                    ' any other value uses ImprimirCierre.
                    If Frm1.TipoCierre = 1 Then
                        ImprimirCierre2()
                    Else
                        ImprimirCierre()
                    End If
                    Frm1.Dispose()
                End If

                ' Records the closing as a movement under the seller's code, with the counted
                ' balance as amount (0 when the text is not numeric).
                Movimientos(Now, "3", Cierre1.NumCierre, "CIERRE DE CAJA", Mid(btnVendedor.Text, 18, 4), TextoNumerico(ComunTPV.SaldoCierre, "0"), "C", 0, 0, 0, "")

                ' With CajaACeroCierre set, two extra movements take the closing balance out of
                ' the till and put ComunTPV.CambioEnCaja back in.
                If Ticket.CajaACeroCierre = True Then
                    Movimientos(Now, "1", "", "SALIDA DEL SALDO EN CAJA", Mid(btnVendedor.Text, 18, 4), TextoNumerico(ComunTPV.SaldoCierre, "0"), "C", 0, 0, 0, "")
                    Movimientos(Now, "2", "", "CAMBIO EN CAJA", Mid(btnVendedor.Text, 18, 4), TextoNumerico(ComunTPV.CambioEnCaja, "0"), "C", 0, 0, 0, "")

                End If
                ComunTPV.SaldoCierre = ""
            End If
        End If
        frm.Dispose()
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub btnConManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConManual.Click


        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim Frm As New frmConManual
        Frm.Owner = Me
        ' Aceptar is reset first so an earlier acceptance cannot add a line when this dialog is
        ' cancelled.
        ComunTPV.Aceptar = False
        Frm.ShowDialog()
        If ComunTPV.Aceptar = True Then

            AñadirLinTicket(Frm.txtCantidad.Text, Frm.txtConcepto.Text, Frm.lblBaseImp.Text, "", "", "", Frm.ValorIva, Frm.ValorRecargo)

        End If
        Frm.Dispose()
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub btnDevolucion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDevolucion.Click
        Dim Frm As frmDevolucion
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Frm = New frmDevolucion
        Frm.Owner = Me
        Frm.ShowDialog()

        ' Each returned item is added with its quantity negated, so it subtracts from the ticket,
        ' and its VAT and surcharge texts fall back to 0 when not numeric.
        If Frm.Cambio = True Then
            For I = 0 To Frm.lstDevolucion.Items.Count - 1
                AñadirLinTicket(-Frm.lstDevolucion.Items.Item(I).Text, Frm.lstDevolucion.Items.Item(I).SubItems(1).Text, Frm.lstDevolucion.Items.Item(I).SubItems(2).Text, Frm.lstDevolucion.Items.Item(I).SubItems(4).Text, Frm.lstDevolucion.Items.Item(I).SubItems(5).Text, Frm.lstDevolucion.Items.Item(I).SubItems(6).Text, TextoNumerico(Frm.lstDevolucion.Items.Item(I).SubItems(7).Text, "0"), TextoNumerico(Frm.lstDevolucion.Items.Item(I).SubItems(8).Text, "0"))
                ' Rows.Count - 2 is taken as the line just added, one above the grid's last row,
                ' and it is painted yellow to mark it as a return.
                lstTicket1.Rows(lstTicket1.Rows.Count - 2).DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
            Next
        End If
        Frm.Dispose()

        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub lstFamilias_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

End Class
