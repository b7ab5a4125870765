#If Not PocketPC Then
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Crystal_Output
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.linq


Partial Public Class frmTicketsControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills the list on the selected tab of TabControl1 from the database: tab 0 lists tickets
    ''' (Tabla), tab 1 cash closures (lstCierres), and any other tab cash entries and exits
    ''' (lstEntSal). Each branch detaches the list's sorter and wraps the fill in
    ''' BeginUpdate/EndUpdate, so items are not re-sorted or repainted one at a time. It reattaches
    ''' its own sorter at the end.
    ''' </summary>
    Public Sub GeneraTabla()
        Dim SQL As String
        Dim dsTabla As New DataSet
        Dim Actual As String
        Dim i As Integer
        Dim data As DataRow
        Dim ds As DataSet
        Dim d2, d3, d4 As Double
        Dim DatosTicket As DataRow
        Dim Fecha, Fecha2 As DateTime

        ' Nothing is refreshed while Evento is False.
        If Evento = False Then Exit Sub

        If TabControl1.SelectedIndex = 0 Then


            ' Keeps the ticket number (second column) of the selected row, so the same ticket can
            ' be reselected after the list is rebuilt.
            If Tabla.SelectedItems.Count > 0 Then
                Actual = Tabla.SelectedItems(0).SubItems(1).Text
            Else
                Actual = ""
            End If
            Tabla.BeginUpdate()
            Tabla.ListViewItemSorter = Nothing
            ' Both queries return the same columns 0 to 11 over the same date range; only the
            ' checked option appends the extra Filtro condition. The end date is moved one day
            ' forward so tickets timed during the last chosen day still fall inside BETWEEN.
            If OpcionFiltrar.Checked Then
                SQL = "SELECT CabTicket.Contabilizado,CabTicket.NTicket,CabTicket.Vendedor as Vendedor, Operarios.Nombre as NomVendedor,CabTicket.Cliente as CodCliente, Clientes.Nombre as NomCliente,CabTicket.Fecha_Hora,CabTicket.Total,CabTicket.Descuento,CabTicket.Cobrado,CabTicket.Pendiente,CabTicket.TotalSinDescuento " &
                    "FROM CabTicket LEFT OUTER JOIN Clientes ON Clientes.NCliente=CabTicket.Cliente LEFT OUTER JOIN Operarios ON Operarios.NOperario=CabTicket.Vendedor " &
                    "WHERE (Fecha_Hora BETWEEN '" & Format(dpDesde.Value, "dd/MM/yy") & "' AND '" & Format(dpHasta.Value.AddDays(1), "dd/MM/yy") & "') " & FiltroTerminal & FiltroVendedor & FiltroSerie & Filtro
                ConsultaSQL(SQL, dsTabla)
            Else
                SQL = "SELECT CabTicket.Contabilizado,CabTicket.NTicket,CabTicket.Vendedor as Vendedor, Operarios.Nombre as NomVendedor,CabTicket.Cliente as CodCliente, Clientes.Nombre as NomCliente,CabTicket.Fecha_Hora,CabTicket.Total,CabTicket.Descuento,CabTicket.Cobrado,CabTicket.Pendiente,CabTicket.TotalSinDescuento,cabticket.cobrado " &
                "FROM CabTicket LEFT OUTER JOIN Clientes ON Clientes.NCliente=CabTicket.Cliente LEFT OUTER JOIN Operarios ON Operarios.NOperario=CabTicket.Vendedor " &
                "WHERE (Fecha_Hora BETWEEN '" & Format(dpDesde.Value, "dd/MM/yy") & "' AND '" & Format(dpHasta.Value.AddDays(1), "dd/MM/yy") & "') " & FiltroTerminal & FiltroVendedor & FiltroSerie
                ConsultaSQL(SQL, dsTabla)
            End If

            i = 0
            ' The list is cleared first, so i is always the index of the item just added.
            Tabla.Items.Clear()
            For Each data In dsTabla.Tables(0).Rows
                Tabla.Items.Add(IIf(ExtraeCampo(data(0), False), "Si", "No"))
                Tabla.Items(i).SubItems.Add(ExtraeCampo(data(1), ""))
                Tabla.Items(i).SubItems.Add(ExtraeCampo(data(2), ""))
                Tabla.Items(i).SubItems.Add(ExtraeCampo(data(3), ""))
                Tabla.Items(i).SubItems.Add(ExtraeCampo(data(4), ""))
                Tabla.Items(i).SubItems.Add(ExtraeCampo(data(5), ""))
                Tabla.Items(i).SubItems.Add(ExtraeCampo2(data(6), ""))
                ' Amounts are shown as discount (8), total without discount (11), total (7),
                ' collected (9) and pending (10), not in query order. A value that is not numeric
                ' becomes "0", and each is shown with two decimals, e.g. 12.5 as "12.50".
                Tabla.Items(i).SubItems.Add(Format(CDbl(TextoNumerico(ExtraeCampo(data(8), ""), "0")), "0.00"))
                Tabla.Items(i).SubItems.Add(Format(CDbl(TextoNumerico(ExtraeCampo(data(11), ""), "0")), "0.00"))
                Tabla.Items(i).SubItems.Add(Format(CDbl(TextoNumerico(ExtraeCampo(data(7), ""), "0")), "0.00"))
                Tabla.Items(i).SubItems.Add(Format(CDbl(TextoNumerico(ExtraeCampo(data(9), ""), "0")), "0.00"))
                Tabla.Items(i).SubItems.Add(Format(CDbl(TextoNumerico(ExtraeCampo(data(10), ""), "0")), "0.00"))
                ' Icon 21 marks a posted ticket and 22 one that is not posted.
                If CType(ExtraeCampo(data(0), False), Boolean) Then
                    Tabla.Items(i).ImageIndex = 21
                Else
                    Tabla.Items(i).ImageIndex = 22
                End If

                ' The pending amount is compared with False, so a pending of 0 paints the row
                ' light green and any other value light red.
                If ExtraeCampo(data(10), False) = False Then
                    Tabla.Items(i).BackColor = Color.FromArgb(&HFFB0FFB0)
                Else
                    Tabla.Items(i).BackColor = Color.FromArgb(&HFFFFB0B0)
                End If

                i = i + 1
            Next
            Bloquear()
            ' Reselection runs before the sorter is restored; if the ticket is no longer returned,
            ' nothing is selected.
            If Actual <> "" Then
                For i = 0 To Tabla.Items.Count - 1
                    If Tabla.Items(i).SubItems(1).Text = Actual Then
                        Tabla.Items(i).Selected = True
                        Tabla.Items(i).Focused = True
                        Tabla.Items(i).EnsureVisible()
                        Exit For
                    End If
                Next
            End If
            Tabla.ListViewItemSorter = OrdenarTickets
            Tabla.EndUpdate()

            Calcular()
            SetFocus2(Tabla)

        ElseIf TabControl1.SelectedIndex = 1 Then
            Dim ds2 As New DataSet
            Dim NumInicial As Integer = 0, Sum1, Sum2 As Double

            lstCierres.BeginUpdate()
            lstCierres.ListViewItemSorter = Nothing
            lstCierres.Items.Clear()

            'Filtrar Cierres
            SQL = "SELECT isnull(Movimientos.Contabilizado,0) as Contabilizado, Movimientos.Fila as Fila, Movimientos.Fecha as Fecha,Movimientos.CodTerminal AS Terminal,isnull(Movimientos.CodCajon,'01') AS CodCajon,ISNULL(Movimientos.Caja,'T') as Caja,Operarios.Nombre + ' - ' + Movimientos.CodVendedor as NomVendedor, Movimientos.Ticket as NumCierre " &
                  "FROM Movimientos LEFT OUTER JOIN Operarios ON Movimientos.CodVendedor = Operarios.NOperario " &
                  "WHERE Movimientos.Operacion='3' AND ISNULL(Movimientos.Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") & "' AND isnull(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "' AND (Movimientos.Fecha BETWEEN '" & Format(dpDesdeCierres.Value, "dd/MM/yy") & "' AND '" & Format(dpHastaCierres.Value.AddDays(1), "dd/MM/yy") & "') " & FiltroTerminal2 & " ORDER BY Movimientos.Fila"
            ' Closures are Operacion '3' rows of the chosen series (Caja, 'T' when null) and
            ' drawer (CodCajon, '01' when null). They are ordered by Fila, so each row's previous
            ' closure is the row before it. Quotes in the combo texts are doubled before going
            ' into the SQL.
            ConsultaSQL(SQL, dsTabla)

            i = 0
            For Each data In dsTabla.Tables(0).Rows

                ' Only the first closure needs a lookup for its predecessor: the highest Fila of
                ' an earlier closure with the same filters, or 0 when there is none.
                If i <= 0 Then
                    ConsultaSQL("SELECT top 1  Fila FROM Movimientos WHERE Operacion='3' " & FiltroTerminal2 & " AND isnull(Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") & "' AND isnull(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "' AND Fila < " & ExtraeCampo(data("Fila"), 0) & " ORDER BY Fila DESC", ds2)
                    NumInicial = 0

                    For Each dr2 As DataRow In ds2.Tables(0).Rows
                        NumInicial = dr2("Fila")
                    Next
                End If

                'Sumar del inicial al final
                ConsultaSQL("SELECT SUM(Saldo) FROM movimientos WHERE Fila>'" & NumInicial & "' AND Fila<'" & ExtraeCampo(data("Fila"), 0) & "' AND operacion='4' " & FiltroTerminal2 & " AND isnull(Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") & "' AND isnull(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "'", ds2)

                ' Sum1 totals Saldo of the Operacion '4' rows strictly between the previous
                ' closure and this one, rounded to two decimals; the loop keeps the value of the
                ' last row read.
                Sum1 = 0
                For Each dr2 As DataRow In ds2.Tables(0).Rows
                    Sum1 = Math.Round(ExtraeCampo(dr2(0), 0), 2)
                Next

                ds2.Clear()
                ' Sum2 does the same for the Operacion '5' rows; the column shown is Sum1 minus
                ' Sum2.
                ConsultaSQL("SELECT SUM(Saldo),count(Ticket) FROM movimientos WHERE Fila>'" & NumInicial & "' AND Fila<'" & ExtraeCampo(data("Fila"), 0) & "' AND operacion='5' " & FiltroTerminal2 & " AND isnull(Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") & "' AND isnull(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "'", ds2)

                Sum2 = 0
                For Each dr2 As DataRow In ds2.Tables(0).Rows
                    Sum2 = Math.Round(ExtraeCampo(dr2(0), 0), 2)
                Next


                Dim DiferenciaCierre As Double
                'añadimos el cierre y diferencia con el final inicial
                DiferenciaCierre = Sum1 - Sum2


                lstCierres.Items.Add(IIf(ExtraeCampo(data("Contabilizado"), False), "Si", "No"))
                lstCierres.Items(i).SubItems.Add(ExtraeCampo(data("Fila"), ""))
                lstCierres.Items(i).SubItems.Add(ExtraeCampo2(data("Fecha"), ""))
                lstCierres.Items(i).SubItems.Add(ExtraeCampo(data("Terminal"), ""))
                lstCierres.Items(i).SubItems.Add(ExtraeCampo(data("CodCajon"), ""))
                lstCierres.Items(i).SubItems.Add(ExtraeCampo(data("Caja"), ""))
                lstCierres.Items(i).SubItems.Add(ExtraeCampo(data("NomVendedor"), ""))
                lstCierres.Items(i).SubItems.Add(ExtraeCampo(data("NumCierre"), ""))
                lstCierres.Items(i).SubItems.Add(Format(DiferenciaCierre, "0.00"))
                ' Here the colour follows the posted flag: posted closures get icon 21 and light
                ' red, the others icon 22 and light green.
                If CType(ExtraeCampo(data(0), False), Boolean) Then
                    lstCierres.Items(i).ImageIndex = 21
                    lstCierres.Items(i).BackColor = Color.FromArgb(&HFFFFB0B0)
                Else
                    lstCierres.Items(i).ImageIndex = 22
                    lstCierres.Items(i).BackColor = Color.FromArgb(&HFFB0FFB0)
                End If

                i = i + 1
                ' The next closure's range starts at this one's Fila. For example, closures at
                ' Fila 100 and 150 after an earlier one at 40 sum the rows with Fila above 40 and
                ' below 100, then those above 100 and below 150.
                NumInicial = ExtraeCampo(data("Fila"), 0)

            Next

            lstCierres.ListViewItemSorter = OrdenarCierres
            lstCierres.EndUpdate()
        Else
            lstEntSal.BeginUpdate()
            lstEntSal.ListViewItemSorter = Nothing
            lstEntSal.Items.Clear()

            ' Entries and exits are Operacion '1' or '2' rows of the chosen series whose Concepto
            ' contains the typed text, with the date range again extended by one day.
            SQL = "SELECT Movimientos.Fila as Fila,Movimientos.Operacion as Tipo, Movimientos.Concepto as Concepto, Movimientos.Fecha as Fecha,Movimientos.CodTerminal AS Terminal,ISNULL(Movimientos.CodCajon,'01') as CodCajon,ISNULL(Movimientos.Caja,'T') as Caja,Operarios.Nombre + ' - ' + Movimientos.CodVendedor as NomVendedor,  Movimientos.Saldo as Total " &
          "FROM Movimientos LEFT OUTER JOIN Operarios ON Movimientos.CodVendedor = Operarios.NOperario " &
          "WHERE (Movimientos.Operacion BETWEEN '1' AND '2') and Movimientos.Concepto like '%" & Replace(txtConcepto.Text, "'", "''") & "%' AND ISNULL(Movimientos.Caja,'T')='" & Replace(cmbSerieEntSal.Text, "'", "''") & "' AND (Movimientos.Fecha BETWEEN '" & Format(dpDesdeEntSal.Value, "dd/MM/yy") & "' AND '" & Format(dpHastaEntSal.Value.AddDays(1), "dd/MM/yy") & "') " & FiltroTerminal3 & FiltroVendedor3 & " ORDER BY Movimientos.Fila"
            ConsultaSQL(SQL, dsTabla)


            i = 0
            For Each data In dsTabla.Tables(0).Rows
                ' The first column is a running number from 1, not a database value.
                lstEntSal.Items.Add(i + 1)
                lstEntSal.Items(i).SubItems.Add(ExtraeCampo(data("Fila"), ""))
                ' Tipo 1 is shown as "Salida" and any other value as "Entrada"; 1 is passed as the
                ' default for a missing value.
                lstEntSal.Items(i).SubItems.Add(IIf(ExtraeCampo(data("Tipo"), 1) = 1, "Salida", "Entrada"))
                lstEntSal.Items(i).SubItems.Add(ExtraeCampo(data("Concepto"), ""))
                lstEntSal.Items(i).SubItems.Add(ExtraeCampo2(data("Fecha"), ""))
                lstEntSal.Items(i).SubItems.Add(ExtraeCampo(data("Terminal"), ""))
                lstEntSal.Items(i).SubItems.Add(ExtraeCampo(data("CodCajon"), ""))
                lstEntSal.Items(i).SubItems.Add(ExtraeCampo(data("Caja"), ""))
                lstEntSal.Items(i).SubItems.Add(ExtraeCampo(data("NomVendedor"), ""))
                ' Separators come from the current culture, e.g. 1234.5 shows as "1,234.50" where
                ' the comma groups thousands.
                lstEntSal.Items(i).SubItems.Add(Format(ExtraeCampo(data("Total"), 0), "##,###,##0.00"))
                i = i + 1
            Next

            lstEntSal.ListViewItemSorter = OrdenarMovimientos
            lstEntSal.EndUpdate()

        End If

    End Sub

End Class
#End If
