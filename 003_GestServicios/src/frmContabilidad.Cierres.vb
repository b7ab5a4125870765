' Fills two checkable lists on the accounting form with unposted data: sales tickets in a date
' range, and register closings (Movimientos rows with Operacion '3') filtered by series, drawer
' and, optionally, terminal. For each unposted closing, it sums the Operacion '4' and '5' balances
' recorded since the previous closing and shows their difference. Changes to the start date of the
' closings go through TimerCierre, so a burst of edits triggers one reload. The other closing
' filters reload at once. Buttons check or uncheck every row, and the transfer-type combo switches
' the save dialog defaults and the extra path controls.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The sorter is removed before clearing and adding, so items stay in insertion order. That
    ''' keeps Items.Item(NumFila) pointing at the row just added. The sorter is restored at the end.
    ''' </summary>
    Private Sub GeneraTablaTickets()
        Dim Tabla As New DataSet
        TablaTickets.BeginUpdate()
        TablaTickets.ListViewItemSorter = Nothing
        TablaTickets.Items.Clear()

        ' A null Contabilizado counts as unposted. The upper bound is the day after dpHastaTicket,
        ' so tickets from any time on the last selected day are included. Terminal is characters
        ' 4–5 of NTicket.
        ConsultaSQL("SELECT CabTicket.NTicket, CabTicket.Fecha_Hora,SubString(CabTicket.Nticket,4,2) AS Terminal," _
        & "Operarios.Nombre + ' - ' + CabTicket.Vendedor as NomVendedor, CabTicket.Total FROM CabTicket LEFT OUTER JOIN Operarios " _
        & "ON CabTicket.Vendedor = Operarios.NOperario WHERE (isnull(CabTicket.Contabilizado,0)=0) " _
        & "AND (CabTicket.Fecha_Hora BETWEEN '" & Format(dpDesdeTicket.Value, "dd/MM/yy") & "' AND '" & Format(dpHastaTicket.Value.AddDays(1), "dd/MM/yy") & "') ORDER BY CabTicket.NTicket", Tabla)

        Dim NumFila As Integer = 0
        For Each Fila As DataRow In Tabla.Tables(0).Rows
            ' The first column is a 1-based row counter, not a database value.
            TablaTickets.Items.Add(CStr(NumFila + 1))
            TablaTickets.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item(0), ""))
            TablaTickets.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item(1), ""))
            TablaTickets.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item(2), ""))
            TablaTickets.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item(3), ""))
            ' A null total becomes 0 and is shown with two decimals, e.g. 12.5 gives "12.50".
            TablaTickets.Items.Item(NumFila).SubItems.Add(Format(ExtraeCampo(Fila.Item(4), 0), "0.00"))
            ' Every loaded ticket starts checked.
            TablaTickets.Items.Item(NumFila).Checked = True
            NumFila = NumFila + 1
        Next
        TablaTickets.ListViewItemSorter = OrdenarFilas5
        TablaTickets.EndUpdate()
    End Sub

    Private Sub TablaTickets_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaTickets.ColumnClick
        OrdenarListView(e.Column, TablaTickets, OrdenarFilas5)
    End Sub


    Private Sub dpDesdeCierres_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDesdeCierres.ValueChanged
        ' Stopping and re-enabling restarts the countdown, so the reload runs only once the start
        ' date has stopped changing for one timer interval.
        TimerCierre.Stop()
        TimerCierre.Enabled = False
        TimerCierre.Enabled = True
        TimerCierre.Start()
    End Sub

    Private Sub TimerCierre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCierre.Tick
        ' The timer is one-shot: it is stopped before the reload so it does not fire again.
        TimerCierre.Stop()
        TimerCierre.Enabled = False
        GeneraTablaCierres()
    End Sub

    Private Sub GeneraTablaCierres()
        Dim FilaApertura As Integer
        Dim Tabla As New DataSet
        Dim Tabla2 As New DataSet
        lstCierres.BeginUpdate()
        lstCierres.ListViewItemSorter = Nothing
        lstCierres.Items.Clear()
        Dim Termi As String
        ' Termi stays Nothing when the combo text has three characters or fewer, which
        ' concatenates as an empty filter. Otherwise the last two characters are the terminal
        ' code, e.g. "Term 05" gives CodTerminal='05'.
        If Len(cmbTermCierres.Text) > 3 Then Termi = " AND (Movimientos.CodTerminal='" & Replace(Microsoft.VisualBasic.Right(cmbTermCierres.Text, 2), "'", "''") & "') "

        ' A null Caja is treated as 'T' and a null CodCajon as '01', so rows without them match
        ' those default series and drawer selections.
        ConsultaSQL("SELECT isnull(Movimientos.Contabilizado,0) as Contabilizado, Movimientos.Fila as Fila,Movimientos.Ticket, Movimientos.Fecha as Fecha," _
        & "Movimientos.CodTerminal AS Terminal,ISNULL(Movimientos.Caja,'T') as Caja,ISNULL(CodCajon,'01') AS CodCajon, " _
        & "Operarios.Nombre + ' - ' + Movimientos.CodVendedor as NomVendedor " _
        & "FROM Movimientos LEFT OUTER JOIN Operarios ON Movimientos.CodVendedor = Operarios.NOperario " _
        & "WHERE Movimientos.Operacion='3' AND ISNULL(Movimientos.Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") _
        & "' AND (isnull(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "') AND (Movimientos.Fecha BETWEEN '" & Format(dpDesdeCierres.Value, "dd/MM/yy") & "' AND '" & Format(dpHastaCierres.Value.AddDays(1), "dd/MM/yy") _
        & "') " & Termi & "  ORDER BY Movimientos.Fila", Tabla)
        Dim NumFila As Integer = 0


        For Each Fila As DataRow In Tabla.Tables(0).Rows
            ' For the first closing to display, the previous closing is looked up outside the date
            ' range: the highest Fila below it with the same filters. If none exists, FilaApertura
            ' stays 0 and the sums start from the first movement.
            If NumFila <= 0 Then
                ConsultaSQL("SELECT top 1  Fila FROM Movimientos WHERE Operacion='3' " & Termi & " AND isnull(Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") & "' AND ISNULL(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "' AND Fila < " & ExtraeCampo(Fila.Item("Fila"), 0) & " ORDER BY Fila DESC", Tabla2)

                FilaApertura = 0
                For Each FilaDESC As DataRow In Tabla2.Tables(0).Rows
                    FilaApertura = FilaDESC.Item("Fila")
                Next
            End If

            If Not ExtraeCampo(Fila.Item("Contabilizado"), False) Then
                Dim SaldoVenta, SaldoCambio, Diferencia As Double
                ' The window is strictly between the two closings. With a previous closing at Fila
                ' 100 and this one at 150, rows 101 to 149 with operacion '4' are summed.
                ConsultaSQL("SELECT SUM(Saldo) FROM movimientos WHERE Fila>'" & FilaApertura & "' AND Fila<'" & ExtraeCampo(Fila.Item("Fila"), 0) & "' AND operacion='4' " & Termi & " AND isnull(Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") & "' AND isnull(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "'", Tabla2)
                SaldoVenta = 0
                For Each FilaDESC As DataRow In Tabla2.Tables(0).Rows
                    ' SUM yields one row; a null sum (no movements) becomes 0, rounded to cents.
                    SaldoVenta = Math.Round(ExtraeCampo(FilaDESC.Item(0), 0), 2)
                Next
                ' Tabla2 is reused for the next query, so it is emptied first.
                Tabla2.Clear()
                ConsultaSQL("SELECT SUM(Saldo),count(Ticket) FROM movimientos WHERE Fila>'" & FilaApertura & "' AND Fila<'" & ExtraeCampo(Fila.Item("Fila"), 0) & "' AND operacion='5' " & Termi & " AND isnull(Caja,'T')='" & Replace(cmbSeriesCierres.Text, "'", "''") & "' AND isnull(CodCajon,'01')='" & Replace(cmbCajon.Text, "'", "''") & "'", Tabla2)
                SaldoCambio = 0
                For Each FilaDESC As DataRow In Tabla2.Tables(0).Rows
                    SaldoCambio = Math.Round(ExtraeCampo(FilaDESC.Item(0), 0), 2)
                Next
                ' For example, 250.40 from '4' rows minus 30.00 from '5' rows shows 220.40.
                Diferencia = SaldoVenta - SaldoCambio

                lstCierres.Items.Add(IIf(ExtraeCampo(Fila.Item("Contabilizado"), False), "Si", "No"))
                lstCierres.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item("Ticket"), ""))
                lstCierres.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item("Fecha"), ""))
                lstCierres.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item("Terminal"), ""))
                lstCierres.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item("Caja"), ""))
                ' The drawer column shows the selected combo value, which every listed row
                ' matched.
                lstCierres.Items.Item(NumFila).SubItems.Add(ExtraeCampo(cmbCajon.Text, ""))
                lstCierres.Items.Item(NumFila).SubItems.Add(ExtraeCampo(Fila.Item("NomVendedor"), ""))
                lstCierres.Items.Item(NumFila).SubItems.Add(Format(Diferencia, "0.00"))
                lstCierres.Items.Item(NumFila).Checked = True
                ' Column 0 is Contabilizado. It picks the icon and the background colour.
                If ExtraeCampo(Fila.Item(0), False) Then
                    lstCierres.Items.Item(NumFila).ImageIndex = 18
                    lstCierres.Items.Item(NumFila).BackColor = Color.FromArgb(-20304)
                Else
                    lstCierres.Items.Item(NumFila).ImageIndex = 19
                    lstCierres.Items.Item(NumFila).BackColor = Color.FromArgb(-5177424)
                End If

                NumFila = NumFila + 1
            End If
            ' This closing becomes the starting point of the next closing's window.
            FilaApertura = ExtraeCampo(Fila.Item("Fila"), 0)
        Next
        lstCierres.ListViewItemSorter = OrdenarCierres
        lstCierres.EndUpdate()
    End Sub


    Private Sub lstCierres_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstCierres.ColumnClick
        OrdenarListView(e.Column, lstCierres, OrdenarCierres)
    End Sub


    Private Sub dpHastaCierres_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpHastaCierres.ValueChanged
        ' Changing the end date reloads at once and cancels any reload still pending from a
        ' start-date change.
        TimerCierre.Stop()
        TimerCierre.Enabled = False
        GeneraTablaCierres()
    End Sub

    Private Sub cmbTermCierres_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTermCierres.SelectedIndexChanged
        GeneraTablaCierres()
    End Sub

    Private Sub cmbSeriesCierres_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSeriesCierres.SelectedIndexChanged
        GeneraTablaCierres()
    End Sub

    Private Sub cmbCajon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCajon.SelectedIndexChanged
        GeneraTablaCierres()
    End Sub

    ''' <summary>
    ''' Reloads the closings list the same way as the other filter combos.
    ''' </summary>
    Private Sub cmbTipoIvaCierre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        GeneraTablaCierres()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Checks every ticket row.
        For Each Fila As ListViewItem In TablaTickets.Items
            Fila.Checked = True
        Next
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Unchecks every ticket row.
        For Each Fila As ListViewItem In TablaTickets.Items
            Fila.Checked = False
        Next
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Checks every closing row.
        For Each Fila As ListViewItem In lstCierres.Items
            Fila.Checked = True
        Next
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Unchecks every closing row.
        For Each Fila As ListViewItem In lstCierres.Items
            Fila.Checked = False
        Next
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub


    Private Sub cbTraspaso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTraspaso.SelectedIndexChanged
        ' Any index above 0 selects the A3 entries file SUENLACE.DAT and hides the second and
        ' third path selectors. Index 0 restores them and defaults to a text diary file.
        If cbTraspaso.SelectedIndex > 0 Then
            Label1.Visible = False
            lblRuta2.Visible = False
            btnExaminar2.Visible = False
            Label9.Visible = False
            lblRuta3.Visible = False
            btnExaminar3.Visible = False
            sdGuardarFichero.FileName = "SUENLACE.DAT"
            sdGuardarFichero.Filter = "Archivos de Asientos A3|*.DAT"
        Else
            Label1.Visible = True
            lblRuta2.Visible = True
            btnExaminar2.Visible = True
            Label9.Visible = True
            lblRuta3.Visible = True
            btnExaminar3.Visible = True
            sdGuardarFichero.FileName = "xDiario.txt"
            sdGuardarFichero.Filter = "Archivos de Texto|*.txt"
        End If
    End Sub


End Class
