' Builds a ticket listing report for a date range, which can be narrowed by terminal, seller,
' ticket type and article code prefix. On load the terminal and seller combos are filled from the
' database and the date pickers are set to today. btnAceptar_Click then builds two queries that
' share the same filter fragments: one gives per-ticket payment totals and the other gives line
' items. Their rows are copied into the typed DataSet1, which feeds either the normal or the
' detailed Crystal report shown in Informe1.
Imports CrystalDecisions.Shared

Public Class dlgListadoTickets

    ''' <summary>
    ''' Read only in the Load handler, so it must be set before the form is shown for the listing to
    ''' run by itself.
    ''' </summary>
    Public ListarAuto As Boolean = False

    Private Sub dlgListadoTickets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        RellenaTerminales()
        RellenaVendedores()
        ' Start is today at midnight and end is today at 23:59:59, so an automatic listing covers
        ' the current day.
        Me.dtInicio.Value = Now.ToShortDateString
        Me.dtFinal.Value = Now.ToShortDateString & " 23:59:59"
        'Listar automáticamente
        If ListarAuto Then
            ' Runs after the combos and dates are filled, so the automatic listing uses these
            ' defaults.
            Me.btnAceptar.PerformClick()
        End If
    End Sub

    Private Sub RellenaTerminales()
        Dim dsTer As DataSet

        ' Index 0 means all terminals, index 1 is the local terminal, and the rest are the other
        ' terminals. btnAceptar_Click relies on this order.
        Me.cmbTerminales.Items.Clear()
        Me.cmbTerminales.Items.Add("<Todos>")
        Me.cmbTerminales.Items.Add("Terminal Local - " & CodigoTerminal)
        ' The ticket type combo is also reset here, to "all types".
        Me.cmbTipoTicket.SelectedIndex = 0
        ConsultaSQL("SELECT * FROM lstTerminales WHERE NTerminal <> '" & CodigoTerminal & "' Order BY Descripcion", dsTer)
        If dsTer.Tables(0).Rows.Count > 0 Then
            For Each filaT As DataRow In dsTer.Tables(0).Rows
                Me.cmbTerminales.Items.Add(ExtraeCampo((filaT("Descripcion")), "") & " - " & ExtraeCampo((filaT("NTerminal")), ""))
            Next
        End If
        Me.cmbTerminales.SelectedIndex = 0
    End Sub

    Private Sub RellenaVendedores()
        Dim dsOpe As DataSet

        Me.cmbVendedor.Items.Clear()
        ConsultaSQL("SELECT NOperario,Nombre FROM Operarios Order BY Nombre", dsOpe)
        If dsOpe.Tables(0).Rows.Count > 0 Then
            Me.cmbVendedor.Items.Add("<Todos>")
            For Each filaT As DataRow In dsOpe.Tables(0).Rows
                Me.cmbVendedor.Items.Add(ExtraeCampo((filaT("Nombre")), "") & " - " & ExtraeCampo((filaT("NOperario")), ""))
            Next
            Me.cmbVendedor.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim TicketAnterior As String
        Dim SQL1, SQL2, Tl, Tl1, Tl2, Tl3, TerLimpio, VenLimpio, Mens2, ti As String
        Dim dtsT As New DataSet1
        Dim ds1 As New DataSet
        Dim ModCodigoIniciaPor As String = ""
        Dim filaT As DataRow
        Dim ListadoNormal As ListadoTickets
        Dim ListadoDetallado As ListadoTickets2

        ' Filter summary for the report's Condiciones table; the code line appears only when the
        ' code filter is checked.
        Mens2 = "Terminal: " & Me.cmbTerminales.SelectedItem & vbCrLf & _
                "Vendedor: " & Me.cmbVendedor.SelectedItem & vbCrLf & _
                "Desde la fecha: " & Format(Me.dtInicio.Value, "dd/MM/yy") & vbCrLf & _
                "Hasta la fecha: " & Format(Me.dtFinal.Value, "dd/MM/yy") & vbCrLf & _
                IIf(Me.ckCodPropio.Checked, "Cod Propio: " & Me.txtCodPropio.Text, "")

        ' Movimientos is grouped by ticket, Pago and Operacion, so one ticket can yield several
        ' rows, each with its own summed Saldo.
        SQL1 = " SELECT Cabticket.NTicket,Cabticket.Total as Total,Cabticket.Fecha_Hora, Cabticket.Descuento as Dto,  SUM(Movimientos.Saldo) AS Cob, " & _
               "Movimientos.Pago as Pago,Movimientos.Operacion as Operacion," & _
               "(CabTicket.Cliente + ' - ' + Clientes.Nombre) as Cliente " & _
               "FROM CabTicket INNER JOIN Movimientos ON CabTicket.NTicket = Movimientos.Ticket LEFT OUTER JOIN " & _
               "Clientes ON CabTicket.Cliente=Clientes.NCliente " & _
               "WHERE (Cabticket.Fecha_Hora BETWEEN '" & Format(Me.dtInicio.Value, "dd/MM/yy") & "' AND '" & Format(Me.dtFinal.Value.AddDays(1), "dd/MM/yy") & "') "
        SQL2 = " GROUP BY CabTicket.NTicket, CabTicket.Total, CabTicket.Descuento, Movimientos.Pago, CabTicket.Fecha_Hora,Movimientos.Operacion,CabTicket.Cliente,Clientes.Nombre "

        Tl2 = "SELECT tickets.NTicket,tickets.Indice,tickets.Cantidad,tickets.Concepto,tickets.PVPdescuento as PVP ,Tickets.CodArticulo,Articulos.Referencia as CodPropio,Tickets.CodAlmacen,Tickets.Cobrar,isnull(Tickets.Cantidad,0) * Tickets.PVPdescuento  as Total, CabTicket.Descuento FROM Tickets LEFT OUTER JOIN CabTicket ON Tickets.NTicket=CabTicket.NTicket LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.NArticulo WHERE (Cabticket.Fecha_Hora BETWEEN '" & Format(Me.dtInicio.Value, "dd/MM/yy") & "' AND '" & Format(Me.dtFinal.Value.AddDays(1), "dd/MM/yy") & "')"

        'Terminal
        If Me.cmbTerminales.SelectedIndex <= 0 Then
            TerLimpio = ""
        Else
            ' Takes the last two characters of the item text "Descripcion - NTerminal". For
            ' example, "Caja - 07" gives the pattern '___07%', which matches characters four and
            ' five of the ticket number.
            Tl1 = Microsoft.VisualBasic.Right(Me.cmbTerminales.SelectedItem, 2)
            TerLimpio = " AND (LEFT(Cabticket.NTicket,5) LIKE '___" & Tl1 & "%')"
        End If
        'Vendedor
        If Me.cmbVendedor.SelectedIndex <= 0 Then
            VenLimpio = ""
        Else
            ' Takes the last four characters of "Nombre - NOperario". For example, "Ana - 0012"
            ' filters Vendedor = '0012'.
            Tl3 = Microsoft.VisualBasic.Right(Me.cmbVendedor.SelectedItem, 4)
            VenLimpio = " AND (Cabticket.Vendedor='" & Tl3 & "') "
        End If

        'Tipo de ticket
        If Me.cmbTipoTicket.SelectedIndex = 0 Then
            ti = ""
        ElseIf Me.cmbTipoTicket.SelectedIndex = 1 Then
            ' Index 1 keeps tickets whose number starts with T; every higher index keeps those
            ' starting with D.
            ti = " AND LEFT(CabTicket.NTicket,5) LIKE 'T%' "
        Else
            ti = " AND LEFT(CabTicket.NTicket,5) LIKE 'D%' "
        End If

        If Me.ckCodPropio.Checked Then
            ' Single quotes are doubled so that the typed prefix stays inside the SQL string
            ' literal.
            ModCodigoIniciaPor = " AND Articulos.Referencia like '" & Replace(Me.txtCodPropio.Text, "'", "''") & "%'"
        Else
            ModCodigoIniciaPor = ""
        End If

        Tl = SQL1 & TerLimpio & VenLimpio & ti & SQL2 & " ORDER BY CabTicket.Fecha_Hora, CabTicket.NTicket"
        ' The article code prefix goes only into the line-item query, so ticket totals in
        ' LstTickets are not narrowed by it.
        Tl2 = Tl2 & TerLimpio & VenLimpio & ti & ModCodigoIniciaPor & " ORDER BY CabTicket.Fecha_Hora"

        ConsultaSQL(Tl, ds1)
        ' Rows of one ticket arrive together because the query orders by Fecha_Hora and then
        ' NTicket, and the TicketAnterior comparison depends on that adjacency.
        For Each filaT In ds1.Tables(0).Rows
            If TicketAnterior = ExtraeCampo((filaT("NTicket")), "") Then
                ' A repeat row adds its signed Cob to the last LstTickets row: Pago 2 goes to
                ' Tarjeta and any other Pago to Efectivo. Rows with Operacion "5" are subtracted.
                ' For example, a first row with Pago 1 and Cob 10, then Pago 2 with Cob 5, gives
                ' Efectivo 10 and Tarjeta 5.
                If ExtraeCampo((filaT("Pago")), 1) = 2 Then
                    dtsT.LstTickets(dtsT.LstTickets.Count - 1)("Tarjeta") = dtsT.LstTickets(dtsT.LstTickets.Count - 1)("Tarjeta") + IIf(ExtraeCampo((filaT("Operacion")), "") = "5", -1, 1) * ExtraeCampo((filaT("Cob")), 0)
                Else
                    dtsT.LstTickets(dtsT.LstTickets.Count - 1)("Efectivo") = dtsT.LstTickets(dtsT.LstTickets.Count - 1)("Efectivo") + IIf(ExtraeCampo((filaT("Operacion")), "") = "5", -1, 1) * ExtraeCampo((filaT("Cob")), 0)
                End If
            Else
                ' This is the first row of a ticket, so only the column for its own Pago (1 cash,
                ' 2 card) is filled. A later row for the same ticket adds to the column for its Pago.
                dtsT.LstTickets.AddLstTicketsRow(ExtraeCampo((filaT("NTicket")), ""), ExtraeCampo((filaT("Total")), 0), 0, 0, "", ExtraeCampo3((filaT("Fecha_Hora")), ""), ExtraeCampo((filaT("Dto")), 0), IIf(ExtraeCampo((filaT("Pago")), 1) = 1, IIf(ExtraeCampo((filaT("Operacion")), "") = "5", -1, 1) * ExtraeCampo((filaT("Cob")), 0), 0), IIf(ExtraeCampo((filaT("Pago")), 1) = 2, IIf(ExtraeCampo((filaT("Operacion")), "") = "5", -1, 1) * ExtraeCampo((filaT("Cob")), 0), 0), ExtraeCampo((filaT("Cliente")), ""))
            End If
            ' Remembered so that the next row can tell whether it continues the same ticket.
            TicketAnterior = ExtraeCampo((filaT("NTicket")), "")
        Next

        'El otro dataSet
        ConsultaSQL(Tl2, ds1)
        For Each filaT In ds1.Tables(0).Rows
            ' For tickets whose number starts with D, the quantity and total are negated. The
            ' total is zero when Cobrar is false; for example, quantity 2 at PVP 3 on a D ticket
            ' gives -2 and -6.
            dtsT.Tickets.AddTicketsRow(ExtraeCampo((filaT("NTicket")), ""), _
                                        ExtraeCampo((filaT("Indice")), 1), _
                                        IIf(Mid(ExtraeCampo((filaT("NTicket")), ""), 1, 1) = "D", -1, 1) * ExtraeCampo((filaT("Cantidad")), 0), _
                                        ExtraeCampo((filaT("Concepto")), ""), _
                                        ExtraeCampo((filaT("PVP")), 0), _
                                        ExtraeCampo((filaT("CodArticulo")), ""), _
                                        ExtraeCampo((filaT("CodAlmacen")), ""), _
                                        ExtraeCampo((filaT("Cobrar")), True), _
                                        IIf(ExtraeCampo((filaT("Cobrar")), True), IIf(Mid(ExtraeCampo((filaT("NTicket")), ""), 1, 1) = "D", -1, 1) * ExtraeCampo((filaT("Total")), 0), 0), _
                                        ExtraeCampo((filaT("Descuento")), 0), _
                                        ExtraeCampo((filaT("CodPropio")), ""))

        Next

        ' One row carrying the filter summary, bound to the report together with the ticket
        ' tables.
        dtsT.Condiciones.AddCondicionesRow(Mens2)
        ' Both reports receive the same dataset; only the report layout differs.
        If Me.opNormal.Checked Then
            ListadoNormal = New ListadoTickets
            ListadoNormal.SetDataSource(dtsT)
            Informe1.ReportSource = ListadoNormal
            Informe1.Refresh()
        Else
            ListadoDetallado = New ListadoTickets2
            ListadoDetallado.SetDataSource(dtsT)
            Informe1.ReportSource = ListadoDetallado
            Informe1.Refresh()
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub txtCodPropio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodPropio.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub ckCodPropio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCodPropio.CheckedChanged
        ' Only visibility changes here. The code filter depends on the check box alone, not on
        ' which report option is chosen.
        If Me.ckCodPropio.Checked Then
            Me.txtCodPropio.Visible = True
        Else
            Me.txtCodPropio.Visible = False
        End If
    End Sub

    Private Sub opDetallado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opDetallado.CheckedChanged
        If Me.opDetallado.Checked Then
            ' The article group box is shown only while the detailed report option is selected.
            Me.gbArticulo.Visible = True
        Else
            Me.gbArticulo.Visible = False
        End If
    End Sub
End Class
