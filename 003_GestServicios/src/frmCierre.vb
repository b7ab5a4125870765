' Builds and confirms a till closing for the current terminal, till series and drawer. On load,
' one pass of queries runs against the Movimientos table. It finds the last closing movement
' (operation 3), then sums each kind of movement recorded after that row. These are tickets (4),
' returns (5), outflows (1) and inflows (2), with tickets and returns split by payment type. It
' also lists the VAT breakdown of the tickets numbered in the current year. Accepting stores the
' computed balance, and optionally the change left in the till, in shared variables, sets Imprimir
' and closes the form.
Imports GestServicios.ModuloComun

Public Class frmCierre

    ''' <summary>
    ''' Set only by btnAceptar_Click, just before the form closes; Cancel and Escape leave it as it
    ''' was.
    ''' </summary>
    Public Imprimir As Boolean = False         'Indica si se debe de imprimir el cierre

    ''' <summary>
    ''' Fills every label and the VAT list. Op3, the row number of the last closing, is found first
    ''' because every later sum only counts rows after it.
    ''' </summary>
    Private Sub frmCierre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Fila As String

        Dim DTaux As DataSet, DTaux2 As DataSet
        Dim Op3 As Long

        Dim L As Integer

        Dim rs As DataRow, Suma As Double
        Dim Respuesta As Double, Respuesta2 As Double
        Dim SumaSaldo As Double, Suma2 As Double, Suma3 As Double

        Dim I As Integer, ValorIva As String

        Dim NumIVA As String
        Dim singlBaseImp As Double, ValorRecargo As Object, singlCuotaIva As Object
        Dim singlTotal As Double, TotalBaseImp As Double
        Dim TotalCuotaIva As Double, SumaTotal As Double
        Dim Item As ListViewItem, TipoIva As Object, TotalBase As Double

        '*************************************************
        '** CÁLCULOS DE IMPORTES TOTALES PARA EL CIERRE **
        '*************************************************

        'Se comprueba el último Ticket emitido en un Cierre Anterior en el mismo año
        ConsultaSQL("SELECT Max(Ticket) AS NCierre " & _
            "FROM Movimientos " & _
            "WHERE Operacion='3' and CodTerminal='" & CodigoTerminal & "' " & _
            "AND isnull(Caja,'T')='" & CajaActual & "' AND Fecha > '" & Format("01/01/" & Now.Year, "") & "' " & _
            "AND LEFT(Ticket,2)='" & Mid(Now.Year, 3, 2) & "'", DTaux)
        ' An aggregate MAX with no GROUP BY returns one row even when nothing matches, so the
        ' defaults passed to ExtraeCampo and TextoNumerico decide the number in that case.
        ' Characters 3 to 6 hold the closing's sequence: for a last closing of "xx0012" the next
        ' is the year's last two digits followed by "0013".
        If DTaux.Tables(0).Rows.Count > 0 Then
            lblNumCierre.Text = "CIERRE Nº: " & Mid(Now.Year, 3, 2) & Format(CInt(TextoNumerico(Mid(ModuloComun.ExtraeCampo(DTaux.Tables(0).Rows(0).Item("NCierre"), ""), 3, 4), "0")) + 1, "0000")
            ' Tag keeps the bare number without the caption; its first two characters later select
            ' this year's tickets.
            lblNumCierre.Tag = Mid(Now.Year, 3, 2) & Format(CInt(TextoNumerico(Mid(ModuloComun.ExtraeCampo(DTaux.Tables(0).Rows(0).Item("NCierre"), ""), 3, 4), "0")) + 1, "0000")
            ' Kept so the ticket query further down can start after this closing's movement row.
            Fila = ModuloComun.ExtraeCampo(DTaux.Tables(0).Rows(0).Item("NCierre"), "")
        Else
            lblNumCierre.Text = "CIERRE Nº: " & Mid(Now.Year, 3, 2) & "0001"
            lblNumCierre.Tag = Mid(Now.Year, 3, 2) & "0001"
        End If
        lblCaja.Text = "CIERRE DE CAJA DE LA SERIE " & CajaActual

        ConsultaSQL("SELECT top 1  Fila,Fecha,Saldo " & _
                    "FROM Movimientos " & _
                    "WHERE Operacion='3' and CodTerminal='" & CodigoTerminal & "' AND isnull(Caja,'T')='" & CajaActual & "' and ISNULL(CodCajon,'01')='" & CodigoCajon & "' " & _
                    "ORDER BY Fila DESC", DTaux)

        'Se buscará el último cierre del terminal

        lbUltimo.Text = "01/01/2000"
        ' Placeholder values in case no previous closing exists; the date sentinel is cleared at
        ' the end of the method.
        lbSalUltimo.Text = "0"
        ' With no earlier closing Op3 stays 0, so every movement of this terminal, series and
        ' drawer is counted.
        Op3 = 0
        ' The query returns at most one row (TOP 1 by Fila descending), so this loop reads the
        ' newest closing.
        For Each rs In DTaux.Tables(0).Rows
            Op3 = rs("Fila")
            lbUltimo.Text = rs("Fecha")         'Fecha últ. cierre
            lbSalUltimo.Text = rs("Saldo")      'Saldo restante anterior cierre
        Next

        DTaux.Clear()

        'Se busca si existen tickets entre el último cierre y la fecha/hora actual
        ConsultaSQL("SELECT SUM(Saldo),count(Ticket) " & _
            "FROM movimientos " & _
            "WHERE Fila>'" & Op3 & "' " & _
            "AND operacion='4' " & _
            "AND CodTerminal='" & CodigoTerminal & "' " & _
            "AND isnull(Caja,'T')='" & CajaActual & "' and ISNULL(CodCajon,'01')='" & CodigoCajon & "'", DTaux)

        ' SUM over no rows yields NULL, which ExtraeCampo turns into 0 before formatting.
        lbSumTickets.Text = "0"
        lbCountTickets.Text = "0"
        For Each rs In DTaux.Tables(0).Rows
            lbSumTickets.Text = Format(ExtraeCampo(rs.Item(0), 0), "0.00")
            lbCountTickets.Text = Format(ExtraeCampo(rs.Item(1), 0), "0")
        Next

        DTaux.Clear()

        'Se buscan los tickets cobrados en efectivo
        ConsultaSQL("SELECT SUM(Saldo) " & _
            "FROM movimientos " & _
            "WHERE Fila>'" & Op3 & "' " & _
            "AND operacion='4' " & _
             "AND CodTerminal='" & CodigoTerminal & "' " & _
             "AND isnull(Caja,'T')='" & CajaActual & "' and ISNULL(CodCajon,'01')='" & CodigoCajon & "' AND ISNULL(Pago,'1')='1'", DTaux)
        ' A NULL Pago counts as cash here, through ISNULL(Pago,'1').
        SumaSaldo = 0
        For Each rs In DTaux.Tables(0).Rows
            SumaSaldo = Math.Round(ExtraeCampo(rs.Item(0), 0), 2)
        Next

        lbCobradoEfectivo.Text = Format(SumaSaldo, "0.00")
        DTaux.Clear()

        'Se buscan los tickets cobrados en tarjeta
        ConsultaSQL("SELECT SUM(Saldo) " & _
            "FROM movimientos " & _
            "WHERE Fila>'" & Op3 & "' " & _
            "AND operacion='4' " & _
             "AND CodTerminal='" & CodigoTerminal & "' " & _
             "AND isnull(Caja,'T')='" & CajaActual & "' and ISNULL(CodCajon,'01')='" & CodigoCajon & "' AND ISNULL(Pago,'1')='2'", DTaux)
        ' Only Pago = '2' counts as card, so a ticket is never counted as both cash and card.
        Suma2 = 0
        For Each rs In DTaux.Tables(0).Rows
            Suma2 = Math.Round(ExtraeCampo(rs.Item(0), 0), 2)
        Next

        lbCobradoTarjeta.Text = Format(Suma2, "0.00")
        DTaux.Clear()

        'Se buscan las devoluciones efectuadas
        ConsultaSQL("SELECT SUM(Saldo),count(Ticket) " & _
            "FROM movimientos " & _
            "WHERE Fila>'" & Op3 & "' " & _
            "AND operacion='5' " & _
             "AND CodTerminal='" & CodigoTerminal & "' " & _
             "AND isnull(Caja,'T')='" & CajaActual & "' and ISNULL(CodCajon,'01')='" & CodigoCajon & "'", DTaux)

        lbSumDevoluciones.Text = "0"
        lbCountDevoluciones.Text = "0"
        For Each rs In DTaux.Tables(0).Rows
            lbSumDevoluciones.Text = Format(ExtraeCampo(rs.Item(0), 0), "0.00")
            lbCountDevoluciones.Text = ExtraeCampo(rs.Item(1), 0)
        Next

        DTaux.Clear()

        'Se buscan las devoluciones efectuadas en efectivo
        ConsultaSQL("SELECT SUM(Saldo) " & _
            "FROM movimientos " & _
            "WHERE Fila>'" & Op3 & "' " & _
            "AND operacion='5' " & _
             "AND CodTerminal='" & CodigoTerminal & "' " & _
             "AND isnull(Caja,'T')='" & CajaActual & "' and ISNULL(CodCajon,'01')='" & CodigoCajon & "' " & _
             "AND ISNULL(Pago,'1')='1'", DTaux)
        ' Cash returns use the same ISNULL default as cash tickets.
        Suma3 = 0
        For Each rs In DTaux.Tables(0).Rows
            Suma3 = Math.Round(ExtraeCampo(rs.Item(0), 0), 2)
        Next
        DTaux.Clear()

        lbDevolucionEfectivo.Text = Format(Suma3, "0.00")

        'Se buscan las devoluciones efectuadas en tarjeta
        ConsultaSQL("SELECT SUM(Saldo) " & _
            "FROM movimientos " & _
            "WHERE Fila>'" & Op3 & "' " & _
            "AND operacion='5' " & _
             "AND CodTerminal='" & CodigoTerminal & "' " & _
             "AND isnull(Caja,'T')='" & CajaActual & "' and ISNULL(CodCajon,'01')='" & CodigoCajon & "' " & _
             "AND Pago='2'", DTaux)
        ' This filter compares Pago directly, so a return with NULL Pago is left out here but
        ' counted as cash above.
        Suma = 0
        For Each rs In DTaux.Tables(0).Rows
            Suma = Math.Round(ExtraeCampo(rs.Item(0), 0), 2)
        Next

        lbDevolucionTajeta.Text = Format(Suma, "0.00")

        Dim DT1 As New DataSet, DT2 As New DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido = 1", DTaux)
        ' If several rates are marked as predefined, the last row read wins; with none, the
        ' default rate is 16.
        If DTaux.Tables(0).Rows.Count > 0 Then
            For Each rs In DTaux.Tables(0).Rows
                ValorIva = ExtraeCampo(rs.Item("Valor"), 16)
            Next
        Else
            ValorIva = "16"
        End If

        Dim STicket As Object, UTicket As Object, cont As Integer
        Dim strAux As String, strFilasMov As String

        NumIVA = "": STicket = "": UTicket = "": strAux = ""

        ' When a previous closing ticket is known, the ticket list is limited to movement rows
        ' after that closing's row. Otherwise strFilasMov stays empty and every ticket of the year
        ' is taken.
        If Fila <> "" Then
            ConsultaSQL("Select  FIla from Movimientos Where Caja='" & ComunTPV.CajaActual & "' and CodCajon='" & ComunTPV.CodigoCajon & "' and CodTerminal='" & ComunTPV.CodigoTerminal & "' and Operacion=3 and Ticket='" & Fila & "'", DTaux2)
            If DTaux2.Tables(0).Rows.Count > 0 Then strFilasMov = "AND (Fila > " & ExtraeCampo(DTaux2.Tables(0).Rows(0).Item("Fila"), "") & ")"
        Else
            strFilasMov = ""
        End If

        strAux = ""
        ConsultaSQL("SELECT DISTINCT Ticket  FROM Movimientos " & _
           "WHERE  Caja='" & ComunTPV.CajaActual & "' and CodCajon='" & ComunTPV.CodigoCajon & "' and CodTerminal='" & ComunTPV.CodigoTerminal & "' and  " & _
           "Substring(Ticket,2,2)='" & Mid(lblNumCierre.Tag, 1, 2) & "' " & strFilasMov & " AND (Ticket <> '')", DTaux2)
        cont = 0
        ' STicket keeps the first ticket read, UTicket the last, and L the count. strAux collects
        ' each ticket as a quoted, comma-separated item for the IN list below.
        For Each rs In DTaux2.Tables(0).Rows
            If cont = 0 Then
                STicket = ExtraeCampo(rs.Item("Ticket"), "")
            End If
            If cont = DTaux2.Tables(0).Rows.Count - 1 Then
                UTicket = ExtraeCampo(rs.Item("Ticket"), "")
            End If
            strAux = strAux & "'" & ExtraeCampo(rs.Item("Ticket"), "") & "',"
            cont = cont + 1
        Next
        L = cont

        ' Drops the trailing comma: "'A','B'," becomes "'A','B'".
        If strAux.Length > 0 Then
            strAux = Mid(strAux, 1, strAux.Length - 1)
        End If

        ' With no tickets the VAT query is skipped, so an empty IN () list is never sent.
        If strAux <> "" Then
            lstIVA.BeginUpdate()
            lstIVA.Items.Clear()

            ' Groups by rate, with a NULL rate taking the default. A ticket whose number starts
            ' with 'D' has its base subtracted. Only lines with Cobrar equal to 1 or NULL are
            ' included.
            ConsultaSQL("SELECT SUM((Case Substring(Tickets.NTicket,1,1) When 'D' then -1 Else  1 End)*Tickets.BaseImp) AS BaseImp, SUM(ISNULL(Tickets.Cantidad, 0) * Tickets.CuotaIVA) AS CuotaIva, " & _
                  "SUM(ISNULL(Tickets.Cantidad, 0) * ISNULL(Tickets.PVPDescuento, 0)) AS PVP, ISNULL(Tickets.ValorIva," & Str(ValorIva) & ") AS ValorIva " & _
                "FROM Tickets LEFT OUTER JOIN " & _
                "CabTicket ON Tickets.NTicket = CabTicket.NTicket " & _
                "WHERE (ISNULL(Tickets.Cobrar, 1) = 1) AND Tickets.NTicket in (" & strAux & ") " & _
                "GROUP BY ISNULL(Tickets.ValorIva," & Str(ValorIva) & ") ", DTaux2)

            singlBaseImp = 0: TotalBaseImp = 0: TotalCuotaIva = 0: I = 0

            singlCuotaIva = 0: TipoIva = 0: ValorRecargo = 0: singlTotal = 0

            If DTaux2.Tables(0).Rows.Count > 0 Then
                For Each rs In DTaux2.Tables(0).Rows
                    TipoIva = ExtraeCampo(rs.Item("ValorIva"), 0)
                    ' Both branches below do the same work. The VAT amount is recalculated from
                    ' base times rate rather than taken from the CuotaIva column: a base of 100 at
                    ' 21 gives 21 VAT and 121 total.
                    I = I + 1
                    If I = DTaux2.Tables(0).Rows.Count Then
                        singlBaseImp = ExtraeCampo(rs.Item("BaseImp"), 0)
                        singlCuotaIva = singlBaseImp * (TipoIva / 100)

                        TotalCuotaIva = TotalCuotaIva + singlCuotaIva
                        TotalBaseImp = TotalBaseImp + singlBaseImp
                    Else
                        singlBaseImp = ExtraeCampo(rs.Item("BaseImp"), 0)
                        singlCuotaIva = singlBaseImp * (TipoIva / 100)

                        TotalCuotaIva = TotalCuotaIva + singlCuotaIva
                        TotalBaseImp = TotalBaseImp + singlBaseImp
                    End If

                    'SINO AFECTADO A RECARGO, la línea de detalle es esta
                    If singlBaseImp <> 0 Then
                        lstIVA.Items.Add(Format(singlBaseImp, "0.00"))
                        lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(Format(singlBaseImp, "0.00"))
                        lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(TipoIva)
                        lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(0)
                        lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(Format(singlCuotaIva, "0.00"))
                        lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(Format(singlBaseImp + singlCuotaIva, "0.00"))
                    End If

                Next
            End If
            lstIVA.EndUpdate()
        End If

        SumaTotal = 0: TotalBase = 0
        ' SubItems(1) is the second column and SubItems(5) the total. Both are summed from the
        ' text already rounded to two decimals, so rounding happens per line.
        For Each Item In lstIVA.Items
            SumaTotal = SumaTotal + TextoNumerico(Item.SubItems(5).Text, "0")
            TotalBase = TotalBase + TextoNumerico(Item.SubItems(1).Text, "0")
        Next
        lblTotal.Text = Format(SumaTotal, "##,###,##0.00")
        lblBase.Text = Format(TotalBase, "##,###,##0.00")

        'Se buscan las salidas después de la última operación del tipo 3
        ConsultaSQL("SELECT SUM(Saldo) " & _
            "FROM Movimientos " & _
            "WHERE Fila > '" & Op3 & "' " & _
            "AND Operacion='1' " & _
            "AND CodTerminal='" & CodigoTerminal & "' " & _
            "and ISNULL(CodCajon,'01')='" & CodigoCajon & "' " & _
            "AND isnull(Caja,'T')='" & CajaActual & "'", DTaux)

        lbSalidas.Text = "0"
        For Each rs In DTaux.Tables(0).Rows
            ' IIf evaluates both arms, but IsDBNull keeps a NULL sum from being rounded.
            Respuesta = Math.Round(IIf(IsDBNull(rs.Item(0)), 0, rs.Item(0)), 2)
            lbSalidas.Text = Math.Round(IIf(IsDBNull(rs.Item(0)), 0, rs.Item(0)), 2)
        Next
        DTaux.Clear()

        'Se buscan las entradas
        ConsultaSQL("SELECT SUM(Saldo) " & _
            "FROM Movimientos " & _
            "WHERE Fila > '" & Op3 & "' " & _
            "AND Operacion='2' " & _
            "AND CodTerminal='" & CodigoTerminal & "' " & _
            "and ISNULL(CodCajon,'01')='" & CodigoCajon & "' " & _
            "AND isnull(Caja,'T')='" & CajaActual & "'", DTaux)

        lbEntradas.Text = "0"
        For Each rs In DTaux.Tables(0).Rows
            Respuesta2 = Math.Round(IIf(IsDBNull(rs.Item(0)), 0, rs.Item(0)), 2)
            lbEntradas.Text = Math.Round(IIf(IsDBNull(rs.Item(0)), 0, rs.Item(0)), 2)
        Next
        DTaux.Clear()

        'Se calcula el saldo actual
        lbSalActual.Text = CStr(Math.Round((CDbl(lbSalUltimo.Text) + CDbl(lbSumTickets.Text) + CDbl(lbEntradas.Text) - CDbl(lbSalidas.Text)), 2)) - CDbl(lbSumDevoluciones.Text)

        ' Shows no date when no earlier closing was found.
        If lbUltimo.Text = "01/01/2000" Then lbUltimo.Text = ""

    End Sub

    ''' <summary>
    ''' Asks for confirmation. What it stores depends on two settings on Ticket: whether the till is
    ''' left with a change amount, and whether that amount is entered in a dialog or taken as a
    ''' fixed value.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim frmDlg As dlgCambioEnCaja

        If MsgBox("¿Está seguro de realizar el cierre de caja?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            If Ticket.CajaACeroCierre Then
                If Ticket.PantallaCambioCierre Then
                    frmDlg = New dlgCambioEnCaja
                    frmDlg.Owner = Me

                    ' Cancelling the dialog leaves the form open and stores nothing.
                    If frmDlg.ShowDialog() = DialogResult.OK Then
                        'SALDO DE LA CAJA
                        SaldoCierre = lbSalActual.Text
                        CambioEnCaja = frmDlg.txtCantidad.Text
                    Else
                        Exit Sub
                    End If
                Else
                    SaldoCierre = lbSalActual.Text
                    CambioEnCaja = Ticket.CambioCierre
                End If
            Else
                ' Without that setting only the balance is stored and CambioEnCaja keeps its
                ' earlier value.
                SaldoCierre = lbSalActual.Text
            End If
            If MsgBox("¿Desea imprimir el cierre de caja?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Imprimir = True
            Else
                Imprimir = False
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without storing the balance or changing Imprimir.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape acts like Cancel.
    ''' </summary>
    Private Sub frmCierre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
