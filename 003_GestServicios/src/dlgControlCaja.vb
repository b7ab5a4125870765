''' <summary>
''' Dialog that shows the cash-drawer position of one terminal, drawer and series since their last
''' closure, and prints it as a sheet or as a receipt. On load it fills the terminal, series and
''' drawer lists and applies any preset choice. Bloqueo keeps combo events from reloading while that
''' happens. RellenaDatos then runs once, reading the Movimientos, Tickets and TiposIVA tables into
''' labels and the lstIVA list. Both print paths read their figures back from those labels and that
''' list, so RellenaDatos must have run before printing.
''' </summary>
Public Class dlgControlCaja
    ''' <summary>
    ''' Code of the terminal whose movements are queried; it is assigned only in
    ''' cmbTerminales_SelectedIndexChanged, so a terminal must be selected before RellenaDatos
    ''' builds its filters.
    ''' </summary>
    Private Terminal As String
    ''' <summary>
    ''' While True, the series and drawer change handlers return at once and the terminal handler
    ''' skips its reload, so many index changes cause a single RellenaDatos call.
    ''' </summary>
    Private Bloqueo As Boolean = False
    ''' <summary>
    ''' SQL text appended unchanged after the WHERE conditions of most movement queries; empty by
    ''' default, otherwise it must begin with a connector such as AND.
    ''' </summary>
    Public CierreIndicado As String = ""
    ''' <summary>
    ''' LetraSerie and CodCajon preselect the series and drawer on load, but only when TerminalIni
    ''' is not empty.
    ''' </summary>
    Public LetraSerie As String = ""
    Public CodCajon As String = ""
    Structure Cierre
        Dim Ultimo As String
        Dim SalUltimo As String
        Dim CountTickets As String
        Dim SumTickets As String
        Dim SumTicketsPend As String
        Dim CountDevoluciones As String
        Dim SumDevoluciones As String
        Dim Entradas As String
        Dim Salidas As String
        Dim SalActual As String
        Dim TotalRecaudado As String
        Dim TotalBase As String
        Dim TablaIva As ListView
        Dim NumCierre As String
    End Structure

    ''' <summary>
    ''' Date printed on the sheet and the receipt, taken when the dialog is created unless a caller
    ''' sets it.
    ''' </summary>
    Public FechaCierre As Date = Now
    Public TerminalIni As String = ""

    ''' <summary>
    ''' Bloqueo is set before any combo is filled, so each index change made here only updates
    ''' Terminal or the drawer list and does not reload the figures.
    ''' </summary>
    Private Sub dlgControlCaja_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModuloComun.CambiarEstilo(Me)
        Bloqueo = True
        RellenaTerminales()
        cmbSerie.SelectedIndex = 0
        ' Terminal was set just before, when RellenaTerminales selected the "(Local)" entry and
        ' fired the terminal handler.
        RellenarCajones()
        If TerminalIni <> "" Then
            If TerminalIni = CodigoTerminal Then
                cmbTerminales.SelectedIndex = 0
            Else
                ' Entries have the form "Descripcion - NTerminal", so the match uses the last two
                ' characters, for example "Shop - 03" matches TerminalIni "03".
                For i As Integer = 0 To cmbTerminales.Items.Count - 1
                    If TerminalIni = Strings.Right(cmbTerminales.Items(i), 2) Then
                        cmbTerminales.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
            ' Series and drawer are applied after the terminal because selecting a terminal reruns
            ' RellenarCajones, which would replace the drawer choice; FindStringExact gives -1
            ' when there is no match, which leaves the combo unselected.
            cmbSerie.SelectedIndex = cmbSerie.FindStringExact(LetraSerie)
            cmbCajones.SelectedIndex = cmbCajones.FindStringExact(CodCajon)
        End If
        ' Unlocked only after every selection is final, followed by one explicit reload.
        Bloqueo = False
        RellenaDatos()
    End Sub


    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example A'B
    ''' becomes A''B; Nothing gives an empty string.
    ''' </summary>
    Private Function CadenaSQL(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return Valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills every figure on the dialog. Movements are filtered by terminal, drawer and series, and
    ''' rows with no drawer count as drawer 01 and rows with no series as series T. Operacion codes
    ''' follow the CASE in the second query: 1 outflow, 2 inflow, 3 closure, 4 ticket, 5 return.
    ''' </summary>
    Private Sub RellenaDatos()
        Dim rsCierres As DataSet
        'RECUPERACION DEL CIERRE ANTERIOR
        ModuloComun.ConsultaSQL("SELECT top 1  Fila,Fecha,Saldo FROM Movimientos WHERE Operacion='3' and CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "' " & CierreIndicado & " ORDER BY Fila DESC", rsCierres)
        ' Defaults for when there is no earlier closure; the sentinel date is cleared again at the
        ' end of the method.
        lbUltimo.Text = "01/01/2000"
        lbSalUltimo.Text = "0"
        ' Fila of the most recent closure, found by TOP 1 with ORDER BY Fila DESC. Every later
        ' query takes Fila greater than this value as "since the last closure", or all rows when
        ' it stays 0.
        Dim nCierre As Long = 0
        For Each r As DataRow In rsCierres.Tables(0).Rows
            nCierre = r.Item("Fila")
            lbUltimo.Text = r.Item("Fecha")
            lbSalUltimo.Text = r.Item("Saldo")
        Next
        rsCierres.Clear()
        'RECUPERACION DE LOS MOVIMIENTOS DESDE EL ULTIMO CIERRE PARA RELLENAR LA TABLA
        ModuloComun.ConsultaSQL("SELECT CASE Operacion WHEN '1' THEN 'Salida' WHEN '2' THEN 'Entrada' WHEN '3' THEN 'Cierre' WHEN '4' THEN 'Ticket' WHEN '5' THEN 'Devolucion' WHEN '6' THEN 'Abrir Cajon' END as [Operación], Ticket,Concepto,Fecha,CodVendedor,Saldo FROM Movimientos WHERE Fila>'" & nCierre & "' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "' " & CierreIndicado & " ORDER BY Fecha DESC", rsCierres)
        ' Movement grid, newest first.
        ModuloComun.ListaData2(rsCierres, Tabla, 0, False)
        ModuloComun.ConsultaSQL("SELECT count(Ticket) FROM movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND operacion='4' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "'", rsCierres)
        lbSumTickets.Text = "0" : lbCountTickets.Text = "0"
        For Each r As DataRow In rsCierres.Tables(0).Rows
            lbCountTickets.Text = ExtraeCampo(r.Item(0), 0)
        Next
        rsCierres.Clear()

        ' This query overwrites the ticket count set just above. SUM returns NULL when no row
        ' matches, and ExtraeCampo is given 0 as the fallback for that case.
        ModuloComun.ConsultaSQL("SELECT SUM(Saldo),count(Ticket) FROM movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND operacion='4' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "'", rsCierres)
        lbSumTickets.Text = "0" : lbCountTickets.Text = "0"
        For Each r As DataRow In rsCierres.Tables(0).Rows
            lbSumTickets.Text = Format(ExtraeCampo(r.Item(0), 0), "0.00")
            lbCountTickets.Text = Format(ExtraeCampo(r.Item(1), 0), "0.00")
        Next
        rsCierres.Clear()

        ' Ticket rows with no Pago value count as cash (code 1); code 2 is card.
        ModuloComun.ConsultaSQL("SELECT SUM(Saldo) FROM movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND operacion='4' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "' AND ISNULL(Pago,'1')='1'", rsCierres)
        Dim DEfectivo As Double = 0
        For Each r As DataRow In rsCierres.Tables(0).Rows
            DEfectivo = Math.Round(ExtraeCampo(r.Item(0), 0), 2)
        Next
        lbCobradoEfectivo.Text = Format(DEfectivo, "0.00")
        rsCierres.Clear()
        ModuloComun.ConsultaSQL("SELECT SUM(Saldo) FROM movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND operacion='4' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "' AND ISNULL(Pago,'1')='2'", rsCierres)
        Dim DTarjeta As Double = 0
        For Each r As DataRow In rsCierres.Tables(0).Rows
            DTarjeta = Math.Round(ExtraeCampo(r.Item(0), 0), 2)
        Next
        lbCobradoTarjeta.Text = Format(DTarjeta, "0.00")
        rsCierres.Clear()
        ' Return totals use the same filters with Operacion 5, and are split by payment type
        ' below.
        ModuloComun.ConsultaSQL("SELECT SUM(Saldo),count(Ticket) FROM movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND operacion='5' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "'", rsCierres)
        lbSumDevoluciones.Text = "0" : lbCountDevoluciones.Text = "0"
        For Each r As DataRow In rsCierres.Tables(0).Rows
            lbSumDevoluciones.Text = Format(ExtraeCampo(r.Item(0), 0), "0.00")
            lbCountDevoluciones.Text = ExtraeCampo(r.Item(1), 0)
        Next
        rsCierres.Clear()

        ModuloComun.ConsultaSQL("SELECT SUM(Saldo) FROM movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND operacion='5' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "' AND ISNULL(Pago,'1')='1'", rsCierres)
        Dim DevEfectivo As Double = 0
        For Each r As DataRow In rsCierres.Tables(0).Rows
            DevEfectivo = Math.Round(ExtraeCampo(r.Item(0), 0), 2)
        Next
        rsCierres.Clear()
        lbDevolucionEfectivo.Text = Format(DevEfectivo, "0.00")


        ' This condition has no ISNULL, so returns with no Pago value fall only under the cash
        ' total above.
        ModuloComun.ConsultaSQL("SELECT SUM(Saldo) FROM movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND operacion='5' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "' AND Pago='2'", rsCierres)
        Dim DevTarjeta As Double = 0
        For Each r As DataRow In rsCierres.Tables(0).Rows
            DevTarjeta = Math.Round(ExtraeCampo(r.Item(0), 0), 2)
        Next
        lbDevolucionTajeta.Text = Format(DevTarjeta, "0.00")
        'TABLA DE IVA
        lstIVA.BeginUpdate()
        lstIVA.Items.Clear()
        Dim rsTiva As New DataSet
        Dim rsIva As New DataSet

        ' Default VAT rate: Valor of the row marked Predefinido, the last one if there are
        ' several, or 16 when there is none. It replaces missing Tickets.ValorIva values in the
        ' breakdown query.
        ModuloComun.ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", rsCierres)
        Dim ValorSinIva As String
        If rsCierres.Tables(0).Rows.Count > 0 Then
            For Each r As DataRow In rsCierres.Tables(0).Rows
                ValorSinIva = ModuloComun.ExtraeCampo(r.Item("Valor"), 16)
            Next
        Else
            ValorSinIva = "16"
        End If

        Dim FilaInicio As String = ""
        Dim NReg As Object = ""
        Dim NReg2 As Object = ""
        Dim Cadena As String = ""
        Dim rsConsulta As DataSet
        Dim FilaCierre As Integer
        ' Finds the closure movement whose Ticket equals the number shown in lblNumCierre; with no
        ' match FilaCierre is 0, so the ticket search below uses Fila < 0 as its upper bound.
        ModuloComun.ConsultaSQL("Select  FIla from Movimientos Where Caja='" & CadenaSQL(cmbSerie.Text) & "' and CodCajon='" & CadenaSQL(cmbCajones.Text) & "' and CodTerminal='" & CadenaSQL(Terminal) & "' and Operacion=3 and Ticket='" & CadenaSQL(lblNumCierre.Text) & "'", rsConsulta)
        If rsConsulta.Tables(0).Rows.Count > 0 Then
            FilaCierre = ModuloComun.ExtraeCampo(rsConsulta.Tables(0).Rows(0).Item(0), "")
        Else : FilaCierre = 0
        End If
        'Busqueda del ultimo cierre para dsar por buena la busqueda de Tickets
        ModuloComun.ConsultaSQL("SELECT top 1  Fila FROM Movimientos WHERE Operacion='3'  and CodTerminal='" & CadenaSQL(Terminal) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND Fila < " & FilaCierre & " ORDER BY Fila DESC", rsConsulta)
        ' Starts as "0", so when no earlier closure exists the lower bound becomes Fila > 0 rather
        ' than being left out.
        Dim Primero As String = 0
        Dim Fila As DataRow
        For Each Fila In rsConsulta.Tables(0).Rows
            Primero = Fila.Item("Fila")
        Next
        If Primero <> "" Then
            FilaInicio = "AND (Fila > " & Primero & ")"
        Else : FilaInicio = ""
        End If
        Cadena = ""
        ' Gathers the distinct ticket numbers lying between the previous closure and this one
        ' whose characters 2 and 3 (SQL Substring is 1-based) equal the first two characters of
        ' the closure number.
        ModuloComun.ConsultaSQL("SELECT DISTINCT Ticket  FROM Movimientos WHERE  Caja='" & CadenaSQL(cmbSerie.Text) & "' and CodCajon='" & CadenaSQL(cmbCajones.Text) & "' and CodTerminal='" & CadenaSQL(Terminal) & "' and  Substring(Ticket,2,2)='" & CadenaSQL(Mid(lblNumCierre.Text, 1, 2)) & "' and (Fila < " & FilaCierre & ")    " & FilaInicio & " AND (Ticket <> '')", rsConsulta)
        Dim i As Integer = 0
        For Each Fila In rsConsulta.Tables(0).Rows
            If i = 0 Then NReg = ModuloComun.ExtraeCampo(Fila.Item("Ticket"), "")
            If i = rsConsulta.Tables(0).Rows.Count - 1 Then NReg2 = ModuloComun.ExtraeCampo(Fila.Item("Ticket"), "")
            ' Each number is quoted and escaped for the IN list, for example T1 and T2 give
            ' 'T1','T2', after the trailing comma is removed below.
            Cadena = Cadena & "'" & CadenaSQL(ModuloComun.ExtraeCampo(Fila.Item("Ticket"), "")) & "',"
            i = i + 1
        Next

        Dim num As Long = i

        If Cadena.Length > 0 Then
            Cadena = Mid(Cadena, 1, Cadena.Length - 1)
        Else
            ' With no tickets the list becomes IN (NULL), which matches no row, so the breakdown
            ' comes back empty rather than failing.
            Cadena = "NULL"
        End If

        'Calcula las bases imponibles y las cuotas de IVA de los tickets del cierre
        ModuloComun.ConsultaSQL("SELECT SUM((Case Substring(Tickets.NTicket,1,1) When 'D' then -1 Else  1 End)*Tickets.BaseImp) AS BaseImp, SUM(ISNULL(Tickets.Cantidad, 0) * Tickets.CuotaIVA) AS CuotaIva, SUM(ISNULL(Tickets.Cantidad, 0) * ISNULL(Tickets.PVPDescuento, 0)) AS PVP, ISNULL(Tickets.ValorIva," & Str(ValorSinIva) & ") AS ValorIva FROM Tickets LEFT OUTER JOIN CabTicket ON Tickets.NTicket = CabTicket.NTicket WHERE (ISNULL(Tickets.Cobrar, 1) = 1) AND Tickets.NTicket in (" & Cadena & ")GROUP BY ISNULL(Tickets.ValorIva," & Str(ValorSinIva) & ") ", rsConsulta)

        Dim BaseImp, Total, Iva As Double
        Dim CIva As Integer = 0
        Dim TipoIva As Object = 0
        Dim Cuota As Object = 0
        Dim Civa2 As Double = 0 : Total = 0
        ' Each row gives one rate. The quota is recomputed from the base as base × rate / 100, for
        ' example base 100.00 at 21 gives 21.00 and a row total of 121.00. Both branches below do
        ' the same work.
        If rsConsulta.Tables(0).Rows.Count > 0 Then
            For Each Fila In rsConsulta.Tables(0).Rows
                TipoIva = ModuloComun.ExtraeCampo(Fila.Item("ValorIva"), 0)
                CIva = CIva + 1
                If CIva = rsConsulta.Tables(0).Rows.Count Then
                    BaseImp = ModuloComun.ExtraeCampo(Fila.Item("BaseImp"), 0)
                    Cuota = BaseImp * (TipoIva / 100)
                    Iva = Iva + Cuota
                    Total += BaseImp
                Else
                    BaseImp = ModuloComun.ExtraeCampo(Fila.Item("BaseImp"), 0)
                    Cuota = BaseImp * (TipoIva / 100)
                    Iva = Iva + Cuota
                    Total += BaseImp
                End If
                ' Rates with a zero base get no row. Columns in order are base, base again, rate,
                ' a fixed 0, quota, and base plus quota; the sums below and ImpTicket read them by
                ' these positions.
                If BaseImp <> 0 Then
                    lstIVA.Items.Add(Format(BaseImp, "0.00"))
                    lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(Format(BaseImp, "0.00"))
                    lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(TipoIva)
                    lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(0)
                    lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(Format(Cuota, "0.00"))
                    lstIVA.Items(lstIVA.Items.Count - 1).SubItems.Add(Format(BaseImp + Cuota, "0.00"))
                End If
            Next
        End If

        lstIVA.EndUpdate()
        Dim TotStr As Double, TotalB As Double = 0
        ' Totals are summed from the formatted list text, so only the rows shown count toward
        ' lblTotal and lblBase.
        For Each itm As ListViewItem In lstIVA.Items
            TotStr += ModuloComun.TextoNumerico(itm.SubItems(5).Text, "0")
            TotalB += ModuloComun.TextoNumerico(itm.SubItems(1).Text, "0")
        Next
        lblTotal.Text = Format(TotStr, "##,###,##0.00")
        lblBase.Text = Format(TotalB, "##,###,##0.00")

        '' TOTALES DE CAJA
        ModuloComun.ConsultaSQL("SELECT SUM(Saldo) FROM Movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND Operacion='1' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "'", rsCierres)
        Dim Salidas, Entradas As Double
        lbSalidas.Text = "0"
        For Each r As DataRow In rsCierres.Tables(0).Rows
            ' Totals of outflows (Operacion 1) and inflows (Operacion 2), with a NULL sum read as
            ' 0.
            Salidas = Math.Round(IIf(IsDBNull(r.Item(0)), 0, r.Item(0)), 2)
            lbSalidas.Text = Math.Round(IIf(IsDBNull(r.Item(0)), 0, r.Item(0)), 2)
        Next
        rsCierres.Clear()
        ModuloComun.ConsultaSQL("SELECT SUM(Saldo) FROM Movimientos WHERE Fila>'" & nCierre & "' " & CierreIndicado & " AND Operacion='2' AND CodTerminal='" & CadenaSQL(Terminal) & "' AND ISNULL(CodCajon,'01')='" & CadenaSQL(cmbCajones.Text) & "' AND isnull(Caja,'T')='" & CadenaSQL(cmbSerie.Text) & "'", rsCierres)
        lbEntradas.Text = "0"
        For Each r As DataRow In rsCierres.Tables(0).Rows
            Entradas = Math.Round(IIf(IsDBNull(r.Item(0)), 0, r.Item(0)), 2)
            lbEntradas.Text = Math.Round(IIf(IsDBNull(r.Item(0)), 0, r.Item(0)), 2)
        Next
        rsCierres.Clear()
        ' Current balance is the last balance plus tickets plus inflows minus outflows, rounded,
        ' then minus returns; for example 100 + 250.50 + 20 − 30 − 10.25 = 330.25. The labels are
        ' parsed with CDbl, so they must hold numbers in the current culture.
        lbSalActual.Text = CDbl(CStr(Math.Round(CDbl(lbSalUltimo.Text) + CDbl(lbSumTickets.Text) + CDbl(lbEntradas.Text) - CDbl(lbSalidas.Text), 2))) - CDbl(lbSumDevoluciones.Text)
        If lbUltimo.Text = "01/01/2000" Then
            lbUltimo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Index 0 and an empty selection both mean the local terminal; otherwise the code is the last
    ''' two characters of the entry. The drawer list is refilled even while Bloqueo is set, so
    ''' Terminal and the drawers stay in step during load.
    ''' </summary>
    Private Sub cmbTerminales_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTerminales.SelectedIndexChanged
        If cmbTerminales.SelectedIndex <= 0 Then
            Terminal = CodigoTerminal
        Else
            Terminal = Strings.Right(cmbTerminales.SelectedItem, 2)
        End If
        RellenarCajones()
        If Bloqueo = True Then Exit Sub
        RellenaDatos()
    End Sub

    ''' <summary>
    ''' Entry 0 is always "(Local)", so list indexes are offset by one from the lstTerminales rows.
    ''' Selecting index 0 at the end fires the change handler, which sets Terminal.
    ''' </summary>
    Private Sub RellenaTerminales()
        Dim RsTerminal As DataSet
        Dim Fila As DataRow
        cmbTerminales.Items.Clear()
        cmbTerminales.Items.Add("(Local)")
        ModuloComun.ConsultaSQL("SELECT * FROM lstTerminales Order BY Descripcion", RsTerminal)
        If RsTerminal.Tables(0).Rows.Count > 0 Then
            For Each Fila In RsTerminal.Tables(0).Rows
                cmbTerminales.Items.Add(ModuloComun.ExtraeCampo(Fila.Item("Descripcion"), "") & " - " & ModuloComun.ExtraeCampo(Fila.Item("NTerminal"), ""))
            Next
        End If
        cmbTerminales.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Drawers are every distinct drawer code seen in Movimientos across all terminals, with no
    ''' drawer counted as 01. Selection is the configured CodigoCajon, or the first entry when that
    ''' is not in the list.
    ''' </summary>
    Private Sub RellenarCajones()
        Dim RsCajones As New DataSet
        Dim Fila As DataRow
        cmbCajones.Items.Clear()
        ModuloComun.ConsultaSQL("SELECT isnull(CodCajon,'01') as CodCajon FROM Movimientos GROUP BY isnull(CodCajon,'01') ORDER BY CodCajon", RsCajones)
        If RsCajones.Tables(0).Rows.Count > 0 Then
            For Each Fila In RsCajones.Tables(0).Rows
                cmbCajones.Items.Add(ModuloComun.ExtraeCampo(Fila.Item("CodCajon"), "01"))
            Next
        End If
        cmbCajones.SelectedIndex = cmbCajones.FindStringExact(CodigoCajon)
        If cmbCajones.Items.Count > 0 And cmbCajones.SelectedIndex < 0 Then cmbCajones.SelectedIndex = 0
    End Sub

    Private Sub Imprimir()
        ImprimirCierre()
    End Sub

    'IMPRIMIR CIERRE EN FOLIO A4
    Private Sub ImprimirCierre()
        ' Field values are passed in a fixed order as the text shown in the labels, so the sheet
        ' repeats the dialog's formatting; changing the order changes where each value lands.
        ImprimirFichaCierre(New FichaCierre, lblNumCierre.Text, cmbCajones.Text, cmbSerie.Text, "", FechaCierre, _
                            New String() {lbUltimo.Text, lbSalUltimo.Text, lbCountTickets.Text, lbSumTickets.Text, lbCobradoEfectivo.Text, lbCobradoTarjeta.Text, lbCountDevoluciones.Text, lbSumDevoluciones.Text, _
                                          lbDevolucionEfectivo.Text, lbDevolucionTajeta.Text, lbSalidas.Text, lbEntradas.Text, lbSalActual.Text, lblBase.Text, lblTotal.Text}, lstIVA)
    End Sub

    ''' <summary>
    ''' Builds the plain-text receipt. Each figure follows a 20-character label and is left-padded
    ''' to 15 characters, for example "12.50" gets ten spaces, which keeps the value column aligned.
    ''' </summary>
    Private Sub ImpTicket()
        Dim TicketFinal As String
        TicketFinal = " " & vbCrLf & " " & vbCrLf & Ticket.CabLin1 & vbCrLf & Ticket.CabLin2 & vbCrLf & Ticket.CabLin3 & vbCrLf & Ticket.CabLin4 & vbCrLf & Ticket.CabLin5 & vbCrLf & Ticket.CabLin6 & vbCrLf & Ticket.CabLin7 & vbCrLf & " " & vbCrLf & "TICKET DE CIERRE Nº: " & lblNumCierre.Text & vbCrLf & "CAJA: " & cmbCajones.Text & "   SERIE: " & cmbSerie.Text & vbCrLf & " " & vbCrLf & "----------------------------------------" & vbCrLf & " " & vbCrLf & "ULTIMO CIERRE:      "
        Dim AuxUC As String = lbUltimo.Text
        While (Len(AuxUC) < 15)
            AuxUC = " " & AuxUC
        End While
        TicketFinal = TicketFinal & AuxUC & vbCrLf

        TicketFinal = TicketFinal & "SALDO ULTIMO:       "
        Dim AuxSU As String
        If IsNumeric(lbSalUltimo.Text) Then
            AuxSU = (Format(CDbl(lbSalUltimo.Text), "0.00"))
        Else
            AuxSU = ("0.00")
        End If
        While (Len(AuxSU) < 15)
            AuxSU = " " & AuxSU
        End While
        TicketFinal = TicketFinal & AuxSU & vbCrLf
        TicketFinal = TicketFinal & "Nº TICKETS COBR:    "
        Dim AuxNTC As String = (Format(CDbl(ModuloComun.TextoNumerico(lbCountTickets.Text, "0")), "0.00"))
        While (Len(AuxNTC) < 15)
            AuxNTC = " " & AuxNTC
        End While
        TicketFinal = TicketFinal & AuxNTC & vbCrLf
        TicketFinal = TicketFinal & "TOT. TICKETS COBR:  "
        Dim AuxTTC As String = Format(CDbl(ModuloComun.TextoNumerico(lbSumTickets.Text, "0")), "0.00")
        While (Len(AuxTTC) < 15)
            AuxTTC = " " & AuxTTC
        End While
        TicketFinal = TicketFinal & AuxTTC & vbCrLf
        TicketFinal = TicketFinal & "TICKETS EFECTIVO:   "
        Dim AuxTE As String = (Format(CDbl(ModuloComun.TextoNumerico(lbCobradoEfectivo.Text, "0")), "0.00"))
        While (Len(AuxTE) < 15)
            AuxTE = " " & AuxTE
        End While
        TicketFinal = TicketFinal & AuxTE & vbCrLf
        TicketFinal = TicketFinal & "TICKETS TARJETA:    "
        Dim AuxTT As String = (Format(CDbl(ModuloComun.TextoNumerico(lbCobradoTarjeta.Text, "0")), "0.00"))
        While (Len(AuxTT) < 15)
            AuxTT = " " & AuxTT
        End While
        TicketFinal = TicketFinal & AuxTT & vbCrLf
        TicketFinal = TicketFinal & "Nº DEVOLUCIONES:    "
        Dim AuxNTD As String = (Format(CDbl(ModuloComun.TextoNumerico(lbCountDevoluciones.Text, "0")), "0"))
        While (Len(AuxNTD) < 15)
            AuxNTD = " " & AuxNTD
        End While
        TicketFinal = TicketFinal & AuxNTD & vbCrLf
        TicketFinal = TicketFinal & "TOTAL DEVOLUCIONES: "
        Dim AuxTD As String = Format(CDbl(ModuloComun.TextoNumerico(lbSumDevoluciones.Text, "0")), "0.00")
        While (Len(AuxTD) < 15)
            AuxTD = " " & AuxTD
        End While
        TicketFinal = TicketFinal & AuxTD & vbCrLf
        TicketFinal = TicketFinal & "DEVOLUC. EFECTIVO:  "
        Dim AuxTDE As String = (Format(CDbl(ModuloComun.TextoNumerico(lbDevolucionEfectivo.Text, "0")), "0.00"))
        While (Len(AuxTDE) < 15)
            AuxTDE = " " & AuxTDE
        End While
        TicketFinal = TicketFinal & AuxTDE & vbCrLf
        TicketFinal = TicketFinal & "DEVOLUC. TARJETA:   "
        Dim AuxTDT As String = (Format(CDbl(ModuloComun.TextoNumerico(lbDevolucionTajeta.Text, "0")), "0.00"))
        While (Len(AuxTDT) < 15)
            AuxTDT = " " & AuxTDT
        End While
        TicketFinal = TicketFinal & AuxTDT & vbCrLf
        TicketFinal = TicketFinal & "SALIDAS:            "
        Dim AuxSDH As String = (Format(CDbl(ModuloComun.TextoNumerico(lbSalidas.Text, "0")), "0.00"))
        While (Len(AuxSDH) < 15)
            AuxSDH = " " & AuxSDH
        End While
        TicketFinal = TicketFinal & AuxSDH & vbCrLf
        TicketFinal = TicketFinal & "ENTRADAS:           "
        Dim AuxETR As String = (Format(CDbl(ModuloComun.TextoNumerico(lbEntradas.Text, "0")), "0.00"))
        While (Len(AuxETR) < 15)
            AuxETR = " " & AuxETR
        End While
        TicketFinal = TicketFinal & AuxETR & vbCrLf
        TicketFinal = TicketFinal & "SALDO ACTUAL:       "
        Dim AuxSA As String
        If IsNumeric(lbSalActual.Text) Then
            AuxSA = Format(CDbl(ModuloComun.TextoNumerico(lbSalActual.Text, "0")), "0.00")
        Else
            AuxSA = ("0.00")
        End If
        While (Len(AuxSA) < 15)
            AuxSA = " " & AuxSA
        End While
        TicketFinal = TicketFinal & AuxSA & vbCrLf
        TicketFinal = TicketFinal & " " & vbCrLf
        TicketFinal = TicketFinal & "----------------------------------------" & vbCrLf & " " & vbCrLf
        TicketFinal = TicketFinal & "      DESGLOSE DEL TOTAL RECAUDADO" & vbCrLf & "BASE IMP.  IVA(%)   CUOTA IVA     TOTAL" & vbCrLf
        ' One breakdown line per lstIVA row, using the column positions set in RellenaDatos; the
        ' rate gets a "+value" suffix only when column 3 is not zero.
        For Each itm As ListViewItem In lstIVA.Items
            TicketFinal = TicketFinal & ModuloComun.RellenaCar(itm.SubItems(1).Text, 9, " ") & "  "
            TicketFinal = TicketFinal & ModuloComun.RellenaCar(itm.SubItems(2).Text & IIf(ModuloComun.TextoNumerico(itm.SubItems(3).Text, "0") <> 0, "+" & itm.SubItems(3).Text, ""), 6, " ") & "  "
            TicketFinal = TicketFinal & ModuloComun.RellenaCar(itm.SubItems(4).Text, 9, " ") & "  "
            TicketFinal = TicketFinal & ModuloComun.RellenaCar(itm.SubItems(5).Text, 9, " ") & " "
        Next
        TicketFinal = TicketFinal & " " & vbCrLf
        TicketFinal = TicketFinal & "----------------------------------------" & vbCrLf & " " & vbCrLf
        TicketFinal = TicketFinal & "Fecha / Hora: " & Format(FechaCierre, "dd/MM/yy HH:mm") & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf
        ' Accents are removed before the cutter codes are added, so those control characters pass
        ' through unchanged; each Corta setting is read as a character code.
        TicketFinal = ModuloComun.QuitarAcentos(TicketFinal)
        If Ticket.Cortador = True Then
            TicketFinal = TicketFinal & Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))
        End If
        Err.Number = 0
        ' From here any error in choosing the printer or printing is skipped without a message.
        On Error Resume Next
        ' When no ticket printer is set, the user picks one. The choice is saved under the
        ' application's Impresoras key in HKEY_CURRENT_USER and in ImpresorasDef.Tickets, so later
        ' prints skip the dialog. Cancelling the dialog prints nothing.
        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                If rk Is Nothing Then
                    rk = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                End If
                If Not rk Is Nothing Then
                    rk.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    rk.Close()
                    ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName

                End If
                ModuloComun.RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, TicketFinal)
            End If
        Else
            ModuloComun.RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, TicketFinal)
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' The series and drawer handlers reload only when the form is not in its loading phase.
    ''' </summary>
    Private Sub cmbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSerie.SelectedIndexChanged
        If Bloqueo = True Then Exit Sub
        RellenaDatos()
    End Sub
    Private Sub dlgControlCaja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub cmbCajones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCajones.SelectedIndexChanged
        If Bloqueo = True Then Exit Sub
        RellenaDatos()
    End Sub

    ''' <summary>
    ''' The title-bar control box is removed on every resize, so the dialog is closed with Escape or
    ''' the toolbar button.
    ''' </summary>
    Private Sub dlgControlCaja_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' btnImprimir2 prints the receipt and ToolStripButton2 prints the sheet.
    ''' </summary>
    Private Sub btnImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir2.Click
        ImpTicket()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Imprimir()
    End Sub
End Class
