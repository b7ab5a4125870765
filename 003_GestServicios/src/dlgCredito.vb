''' <summary>
''' Lists this terminal's pending tickets (state P) in lstPendientes, optionally filtered by client
''' and date range. From that list the user can view a ticket, add a partial payment or refund,
''' charge several tickets at once, or view a ticket's movements. GeneraTabla is the one place that
''' rebuilds the list from CabTicket joined with Clientes, and nearly every filter, sort, date or
''' payment change calls it. The other methods therefore read its rows by the SubItems index it
''' creates: 3 name, 4 total, 5 collected, 6 pending. The Orden field carries the ORDER BY clause
''' between column clicks and GeneraTabla. Payment actions write a movement and update CabTicket,
''' then may open the cash drawer and print raw text to the ticket printer, asking for and
''' remembering a printer when none is set.
''' </summary>
Public Class dlgCredito
    ''' <summary>
    ''' Appended verbatim after ORDER BY in GeneraTabla. It starts as ticket number ascending and is
    ''' switched by lstPendientes_ColumnClick.
    ''' </summary>
    Private Orden As String = "CabTicket.NTicket"
    ''' <summary>
    ''' Not assigned in this class. Its value is passed to Movimientos as the seller for each
    ''' payment or refund, and is printed on the summary ticket.
    ''' </summary>
    Public Vendedor As String

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal; for example a'b
    ''' becomes a''b. Client codes and ticket numbers concatenated into the queries here pass
    ''' through it.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    ''' <summary>
    ''' Runs on every keystroke. A lookup is made only once the code reaches five characters, and
    ''' lblNombre is cleared otherwise. Each path ends in GeneraTabla because its client filter
    ''' depends on lblNombre being non-empty, so an unknown or partial code drops the filter instead
    ''' of keeping the previous one.
    ''' </summary>
    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        Dim rs As New DataSet, Registro As DataRow

        FormatoTextBox(sender, 1)
        If Len(txtNCliente.Text) = 5 Then
            ConsultaSQL("Select Nombre FROM Clientes WHERE NCliente='" + TextoSQL(txtNCliente.Text) + "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                ' If several rows came back, the name of the last one is what remains shown.
                For Each Registro In rs.Tables(0).Rows
                    lblNombre.Text = ExtraeCampo(Registro.Item(0), "")
                Next
                GeneraTabla()
            Else
                lblNombre.Text = ""
                GeneraTabla()
            End If
        Else
            lblNombre.Text = ""
            GeneraTabla()
        End If
    End Sub
    Private Sub txtNCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.LostFocus
        ' Pads numeric input to five digits, so 42 becomes 00042. That change fires TextChanged
        ' again, which then looks the client up and refreshes the list.
        If IsNumeric(txtNCliente.Text) Then
            txtNCliente.Text = Format(CInt(txtNCliente.Text), "00000")
        End If
    End Sub
    Private Sub txtNCliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyUp
        ' The Right arrow key moves focus from the code box to the search button.
        If e.KeyCode = Keys.Right Then
            SetFocus2(btnBuscar)
        End If
    End Sub
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = 1
        dlgBuscador.ShowDialog()
        ' An empty Codigo means nothing was chosen. Writing the code into the box triggers the
        ' lookup and the list refresh through TextChanged.
        If dlgBuscador.Codigo <> "" Then
            txtNCliente.Text = dlgBuscador.Codigo
            SetFocus2(txtNCliente)
        End If
    End Sub
    Private Sub ckCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCliente.CheckedChanged
        ' Hiding the panel doesn't clear the code or name; GeneraTabla ignores them itself while
        ' the box is unchecked.
        If ckCliente.Checked Then
            PanelCliente.Visible = True
        Else
            PanelCliente.Visible = False
        End If
        GeneraTabla()
    End Sub
    Private Sub ckFechas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFechas.CheckedChanged
        If ckFechas.Checked Then
            PanelFechas.Visible = True
        Else
            PanelFechas.Visible = False
        End If
        ' The date filter is read from ckFechas inside GeneraTabla, so toggling the box must
        ' rebuild the list.
        GeneraTabla()

    End Sub

    Private Sub dlgCredito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the list once before any selection exists, which is why every action button starts
        ' disabled.
        GeneraTabla()
        btnVer.Enabled = False
        btnCobrar.Enabled = False
        btnFactura.Enabled = False
        btnEntrega.Enabled = False
        btnVerMovimientos.Enabled = False

    End Sub

    Private Sub lstPendientes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPendientes.SelectedIndexChanged
        Dim rs As DataSet, registro As DataRow, i As Integer

        ' One selection enables every action. Several disable only btnVer, since viewing needs
        ' exactly one ticket. No selection disables all of them. The F-key handler checks these
        ' same Enabled flags before acting.
        If lstPendientes.SelectedItems.Count = 1 Then
            btnVer.Enabled = True
            btnCobrar.Enabled = True
            btnFactura.Enabled = True
            btnEntrega.Enabled = True
            btnVerMovimientos.Enabled = True
        ElseIf lstPendientes.SelectedItems.Count > 1 Then
            btnVer.Enabled = False
            btnCobrar.Enabled = True
            btnFactura.Enabled = True
            btnEntrega.Enabled = True
            btnVerMovimientos.Enabled = True
        Else
            btnVer.Enabled = False
            btnCobrar.Enabled = False
            btnFactura.Enabled = False
            btnEntrega.Enabled = False
            btnVerMovimientos.Enabled = False
        End If
        If lstPendientes.SelectedItems.Count > 0 Then
            ' Highlights related tickets using the first selected item. For a number starting with
            ' T or R, it looks for tickets that record it as NTicketOriginal. Each returned row
            ' repaints the whole list, so with several matches only the last one stays orange.
            If Mid(lstPendientes.SelectedItems.Item(0).Text, 1, 1) = "T" Or Mid(lstPendientes.SelectedItems.Item(0).Text, 1, 1) = "R" Then
                ConsultaSQL("SELECT * FROM CabTicket WHERE NTicketOriginal='" + TextoSQL(lstPendientes.SelectedItems.Item(0).Text) + "'", rs)
                For Each registro In rs.Tables(0).Rows
                    For i = 0 To lstPendientes.Items.Count - 1
                        If lstPendientes.Items(i).Text = ExtraeCampo(registro.Item("NTicket"), "") Then
                            lstPendientes.Items(i).BackColor = Color.Orange
                        Else
                            lstPendientes.Items(i).BackColor = Color.White
                        End If
                    Next
                Next
            Else
                ' For any other prefix, it reads this ticket's own NTicketOriginal and paints that
                ' ticket orange. If the ticket isn't found, the colours are left as they were.
                ConsultaSQL("SELECT * FROM CabTicket WHERE NTicket='" + TextoSQL(lstPendientes.SelectedItems.Item(0).Text) + "'", rs)
                If rs.Tables(0).Rows.Count > 0 Then
                    For i = 0 To lstPendientes.Items.Count - 1
                        If lstPendientes.Items(i).Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("NTicketOriginal"), "") Then
                            lstPendientes.Items(i).BackColor = Color.Orange
                        Else
                            lstPendientes.Items(i).BackColor = Color.White
                        End If
                    Next
                End If

            End If
        End If
    End Sub

    Private Sub lstPendientes_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstPendientes.ColumnClick

        ' Clicking the column already sorted ascending switches it to DESC; any other click sorts
        ' that column ascending. For example, three clicks on Total give Total, Total DESC, then
        ' Total again, because "CabTicket.Total DESC" fails the ascending test.
        Select Case e.Column
            Case 0
                ' This comparison ignores case because the initial value is spelled
                ' CabTicket.NTicket. That way the first click on column 0 already flips the sort
                ' to descending.
                If String.Compare(Orden, "CabTicket.Nticket", True) = 0 Then
                    Orden = "CabTicket.Nticket DESC"
                Else
                    Orden = "CabTicket.Nticket"
                End If
            Case 1
                If Orden = "CabTicket.Fecha_Hora" Then
                    Orden = "CabTicket.Fecha_Hora DESC"
                Else
                    Orden = "CabTicket.Fecha_Hora"
                End If
            Case 2
                If Orden = "CabTicket.Cliente" Then
                    Orden = "CabTicket.Cliente DESC"
                Else
                    Orden = "CabTicket.Cliente"
                End If
            Case 3
                If Orden = "Clientes.Nombre" Then
                    Orden = "Clientes.Nombre DESC"
                Else
                    Orden = "Clientes.Nombre"
                End If
            Case 4
                If Orden = "CabTicket.Total" Then
                    Orden = "CabTicket.Total DESC"
                Else
                    Orden = "CabTicket.Total"
                End If
            Case 5
                If Orden = "CabTicket.Cobrado" Then
                    Orden = "CabTicket.Cobrado DESC"
                Else
                    Orden = "CabTicket.Cobrado"
                End If
            Case 6
                If Orden = "CabTicket.Pendiente" Then
                    Orden = "CabTicket.Pendiente DESC"
                Else
                    Orden = "CabTicket.Pendiente"
                End If
        End Select
        GeneraTabla()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list from the current filters and Orden, and recomputes the pending total
    ''' shown in lblPendiente.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim rs As New DataSet, registro As DataRow, Filtro As String, FiltroFechas As String
        Dim Total As Double = 0

        ' The end date is moved one day forward so that tickets timed during the last chosen day
        ' still fall inside the BETWEEN. Both ends are sent as dd/MM/yy text.
        FiltroFechas = IIf(ckFechas.Checked, " AND (CabTicket.Fecha_Hora BETWEEN '" & Format(dtInicio.Value, "dd/MM/yy") & "' AND '" & Format(dtFinal.Value.AddDays(1), "dd/MM/yy") & "') ", " ")
        ' The client filter applies only when the box is checked, the code has five characters and
        ' a name was found for it.
        Filtro = IIf((ckCliente.Checked And lblNombre.Text <> "" And Len(txtNCliente.Text) = 5), " AND CabTicket.Cliente='" & TextoSQL(txtNCliente.Text) & "' ", " ")
        ' LIKE '___' followed by CodigoTerminal matches any three characters and then this
        ' terminal's code, so only this terminal's tickets appear. The LEFT JOIN keeps tickets
        ' whose client has no Clientes row; those rows get an empty name.
        ConsultaSQL("SELECT CabTicket.Nticket as NTicket,CabTicket.Fecha_Hora as Fecha_Hora,CabTicket.Cliente as Cliente,Clientes.Nombre as Nombre,CabTicket.Total as Total,CabTicket.Cobrado as Cobrado,CabTicket.Pendiente as Pendiente FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente=Clientes.NCliente WHERE CabTicket.NTicket LIKE '___" & ComunTPV.CodigoTerminal & "%' AND CabTicket.Estado='P' " & FiltroFechas & Filtro & " ORDER BY " & Orden, rs)

        ' BeginUpdate and EndUpdate suspend redrawing while Items.Clear discards the old rows
        ' together with their selection.
        lstPendientes.BeginUpdate()
        lstPendientes.Items.Clear()
        For Each registro In rs.Tables(0).Rows
            ' The order of these sub-items fixes the indexes read by NuevaEntrega, CobrarTicket
            ' and ImprimirTicket.
            lstPendientes.Items.Add(ExtraeCampo(registro.Item("NTicket"), ""))
            lstPendientes.Items.Item(lstPendientes.Items.Count - 1).SubItems.Add(ExtraeCampo(registro.Item("Fecha_Hora"), ""))
            lstPendientes.Items.Item(lstPendientes.Items.Count - 1).SubItems.Add(ExtraeCampo(registro.Item("Cliente"), ""))
            lstPendientes.Items.Item(lstPendientes.Items.Count - 1).SubItems.Add(ExtraeCampo(registro.Item("Nombre"), ""))
            lstPendientes.Items.Item(lstPendientes.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registro.Item("Total"), ""), "##,###,##0.00"))
            lstPendientes.Items.Item(lstPendientes.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registro.Item("Cobrado"), ""), "##,###,##0.00"))
            lstPendientes.Items.Item(lstPendientes.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registro.Item("Pendiente"), ""), "##,###,##0.00"))
            ' Only the pending column is summed, so lblPendiente shows what is still owed across
            ' the listed rows, and zero when the list is empty.
            Total += ExtraeCampo(registro.Item("Pendiente"), "")
        Next
        lblPendiente.Text = Format(Total, "##,###,##0.00")
        lstPendientes.EndUpdate()
    End Sub

    Private Sub dtInicio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicio.ValueChanged
        GeneraTabla()
    End Sub
    Private Sub dtFinal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinal.ValueChanged
        GeneraTabla()
    End Sub


    Private Sub BarraTipo_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraTipo.ButtonClick
        ' The button index is shifted down by one before matching. So the button at index 1 closes
        ' the form, 3 calls VerTicket, 4 CobrarTicket, 5 FacturarTicket, 6 NuevaEntrega and 7
        ' verEntregas.
        Select Case BarraTipo.Buttons.IndexOf(e.Button) - 1
            Case 0
                Close()
            Case 2
                VerTicket()
            Case 3
                CobrarTicket()
            Case 4
                FacturarTicket()
            Case 5
                NuevaEntrega()
            Case 6
                verEntregas()
        End Select
    End Sub
    Private Sub verEntregas()
        Dim dlg As dlgVerEntregas
        ' Requires exactly one selection, even though btnVerMovimientos is also enabled when
        ' several are selected. The window opens modeless, and a number starting with D gets a
        ' return title.
        If lstPendientes.SelectedItems.Count <> 1 Then
            MsgBox("Seleccione un ticket para poder verlo", MsgBoxStyle.Information)
            Exit Sub
        End If
        dlg = New dlgVerEntregas
        dlg.Owner = Me
        dlg.NumTicket = lstPendientes.SelectedItems.Item(0).Text
        If Mid(lstPendientes.SelectedItems.Item(0).Text, 1, 1) = "D" Then
            dlg.Text = "Devolución Nº " & lstPendientes.SelectedItems.Item(0).Text
        Else
            dlg.Text = "Entregas Ticket Nº " & lstPendientes.SelectedItems.Item(0).Text
        End If
        dlg.Show()
    End Sub
    Private Sub dlgCredito_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Function keys act only without Shift, Alt or Control, and only when the matching button
        ' is enabled. This keeps the keyboard and toolbar under the same selection rules.
        If Not e.Shift And Not e.Alt And Not e.Control Then
            Select Case e.KeyCode
                Case Keys.F2
                    If btnVer.Enabled Then
                        VerTicket()
                    End If
                Case Keys.F3
                    If btnCobrar.Enabled Then
                        CobrarTicket()
                    End If
                Case Keys.F4
                    If btnFactura.Enabled Then
                        FacturarTicket()
                    End If
                Case Keys.F5
                    If btnEntrega.Enabled Then
                        NuevaEntrega()
                    End If
                Case Keys.F6
                    If btnVerMovimientos.Enabled Then
                        verEntregas()
                    End If
                Case Keys.Escape
                    Me.Close()
                Case Keys.Return
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Works on the first selected item only. The sign of its pending amount picks the path: zero
    ''' or positive opens a new payment entry, and negative opens a refund for the absolute value.
    ''' </summary>
    Private Sub NuevaEntrega()
        Dim Pintar As Boolean, rs As DataSet, NTicket As String
        If lstPendientes.SelectedItems.Count = 0 Then
            MsgBox("Debe seleccionar el ticket al que añadir una nueva entrega", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Captured here because GeneraTabla later clears the list and its selection, while
        ' printing at the end still needs the number.
        NTicket = lstPendientes.SelectedItems.Item(0).Text
        If CDbl(lstPendientes.SelectedItems.Item(0).SubItems(6).Text) >= 0 Then
            Dim dlg As New dlgNuevaEntrega
            dlg.Owner = Me
            dlg.lblTotal.Text = lstPendientes.SelectedItems.Item(0).SubItems(6).Text
            dlg.txtEntrega.Text = lstPendientes.SelectedItems.Item(0).SubItems(6).Text
            dlg.ShowDialog()
            If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                ResulVenta.Total = dlg.lblTotal.Text
                ResulVenta.Cobrado = CDbl(dlg.txtEntrega.Text)
                ResulVenta.Pendiente = CDbl(dlg.lblPendiente.Text)
                ResulVenta.Tarjeta = dlg.Tarjeta
                ResulVenta.Pago = dlg.Pago
                ResulVenta.NomCliente = lstPendientes.SelectedItems.Item(0).SubItems(3).Text
                ' Movement type 4 records the payment. The state passed is C when nothing remains
                ' pending, P otherwise.
                Movimientos(Now, "4", lstPendientes.SelectedItems.Item(0).Text, "COBRO TICKET", Vendedor, CDbl(dlg.txtEntrega.Text), IIf(CDbl(dlg.lblPendiente.Text) = 0, "C", "P"), CDbl(dlg.txtEntrega.Text), CDbl(dlg.lblPendiente.Text), dlg.Pago, dlg.Tarjeta)

                ' Cobrado becomes the listed collected amount plus this entry. For example, 20
                ' plus 30,5 gives 50,5, written as 50.5 once the comma is swapped for a dot. Here
                ' the closed state follows CheckBox1, not whether pending reached zero.
                EjecutaSQL("UPDATE Cabticket SET Descuento='" & Replace(CStr(Math.Round(dlg.Descuento, 2)), ",", ".") & "', Cobrado='" & Replace(CStr(CDbl(lstPendientes.SelectedItems.Item(0).SubItems(5).Text) + CDbl(dlg.txtEntrega.Text)), ",", ".") & "' , Pendiente ='" & Replace(CStr(CDbl(dlg.lblPendiente.Text)), ",", ".") & "' , Estado='" & IIf(dlg.CheckBox1.Checked, "C", "P") & "' WHERE NTicket='" & TextoSQL(lstPendientes.SelectedItems.Item(0).Text) & "'")

                If dlg.CheckBox1.Checked Then
                    ' When CheckBox1 closes the ticket, Total is rewritten to the amount actually
                    ' collected. For example, collected 20 plus an entry of 50 leaves a Total of
                    ' 70, whatever it was before.
                    EjecutaSQL("UPDATE Cabticket SET Total='" & Replace(CStr(CDbl(lstPendientes.SelectedItems.Item(0).SubItems(5).Text) + CDbl(dlg.txtEntrega.Text)), ",", ".") & "' WHERE NTicket='" & TextoSQL(lstPendientes.SelectedItems.Item(0).Text) & "'")
                End If
                Pintar = dlg.Imprimir
                GeneraTabla()
            Else
                ' A cancelled dialog leaves before the drawer or printer is touched.
                Exit Sub
            End If
        Else
            Dim dlg As New dlgGenerarDevolucion
            dlg.Owner = Me
            ' A negative pending amount such as -30,00 is offered as 30,00 to return.
            dlg.lblTotal.Text = Format(Math.Abs(CDbl(lstPendientes.SelectedItems.Item(0).SubItems(6).Text)), "0.00")
            dlg.txtEntrega.Text = Format(Math.Abs(CDbl(lstPendientes.SelectedItems.Item(0).SubItems(6).Text)), "0.00")
            dlg.ShowDialog()
            If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                ResulVenta.Total = dlg.lblTotal.Text
                ResulVenta.Cobrado = CDbl(dlg.txtEntrega.Text)
                ResulVenta.Pendiente = CDbl(dlg.lblPendiente.Text)
                ResulVenta.Tarjeta = dlg.Tarjeta
                ResulVenta.Pago = dlg.Pago
                ResulVenta.NomCliente = lstPendientes.SelectedItems.Item(0).SubItems(3).Text

                Movimientos(Now, "5", lstPendientes.SelectedItems.Item(0).Text, "DEVOLUCION TICKET", Vendedor, CDbl(dlg.txtEntrega.Text), IIf(CDbl(dlg.lblPendiente.Text) = 0, "C", "P"), CDbl(dlg.txtEntrega.Text), CDbl(dlg.lblPendiente.Text), dlg.Pago, dlg.Tarjeta)
                ' Cobrado drops by the amount returned, and the remaining amount is stored
                ' negated. A refund still open therefore stays negative in the list and keeps
                ' taking this branch. For example, pending -30 with 30 returned leaves Pendiente 0
                ' and state C.
                EjecutaSQL("UPDATE Cabticket SET Cobrado='" & Replace(CStr(CDbl(lstPendientes.SelectedItems.Item(0).SubItems(5).Text) - CDbl(dlg.txtEntrega.Text)), ",", ".") & "' , Pendiente ='" & Replace(CStr(-CDbl(dlg.lblPendiente.Text)), ",", ".") & "' , Estado='" & IIf(CDbl(dlg.lblPendiente.Text) = 0, "C", "P") & "' WHERE NTicket='" & TextoSQL(lstPendientes.SelectedItems.Item(0).Text) & "'")
                Pintar = dlg.Imprimir
                GeneraTabla()
            Else
                Exit Sub
            End If
        End If
        ' Reached only after the dialog on either path returned OK.
        If ComunTPV.Ticket.Cajon Then
            AbrirCajon()
        End If
        If Pintar Then
            ImpresionTickets.ImprimirTicketEntrega(NTicket)
        End If
    End Sub

    Private Sub VerTicket()
        Dim dlg As dlgVerTicket
        ' Like verEntregas, it needs exactly one selected ticket, titles numbers starting with D
        ' as a return, and opens modeless.
        If lstPendientes.SelectedItems.Count <> 1 Then
            MsgBox("Seleccione un ticket para poder verlo", MsgBoxStyle.Information)
            Exit Sub
        End If
        dlg = New dlgVerTicket
        dlg.Owner = Me
        dlg.CodTicket = lstPendientes.SelectedItems.Item(0).Text
        If Mid(lstPendientes.SelectedItems.Item(0).Text, 1, 1) = "D" Then
            dlg.Text = "Devolución Nº " & lstPendientes.SelectedItems.Item(0).Text
        Else
            dlg.Text = "Ticket Nº " & lstPendientes.SelectedItems.Item(0).Text
        End If
        dlg.Show()
    End Sub
    ''' <summary>
    ''' Charges every selected ticket in one go. Selected rows are cloned into the dialog's own
    ''' list, so they stay valid after this list is rebuilt. The pending column is summed as the
    ''' amount to collect, and the total column goes into ImpTotal.
    ''' </summary>
    Private Sub CobrarTicket()
        Dim dlg As dlgCobrarTickets, lsti As ListViewItem, i As Integer, ImpTotal As Double, Total As Double = 0
        If lstPendientes.SelectedItems.Count = 0 Then
            MsgBox("Debe seleccionar los tickets que desea cobrar", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        dlg = New dlgCobrarTickets
        dlg.Owner = Me

        Total = 0
        ImpTotal = 0
        For i = 0 To lstPendientes.Items.Count - 1
            If lstPendientes.Items(i).Selected Then
                lsti = lstPendientes.Items(i).Clone
                dlg.lstPendientes.Items.Add(lsti)
                Total += CDbl(TextoNumerico(lsti.SubItems(6).Text, "0"))
                ImpTotal += CDbl(TextoNumerico(lsti.SubItems(4).Text, "0"))
            End If
        Next
        dlg.lblPendiente.Text = Format(Total, "##,###,##0.00")
        dlg.lbTotal.Text = "TOTAL A COBRAR: " & Format(Total, "##,###,##0.00")
        dlg.ImpTotal = ImpTotal
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The database changes only when ResulVenta.Pago is nonzero. An OK with Pago at 0
            ' writes nothing and doesn't refresh the list.
            If ResulVenta.Pago <> 0 Then
                Dim strTexto As String
                For Each lsti In dlg.lstPendientes.Items
                    ' Each ticket in the dialog's list gets its own movement and is marked C, with
                    ' Cobrado set to its Total, Pendiente 0 and the current time in FechaCobro.
                    Movimientos(Now, "4", lsti.Text, "COBRO TICKET", Vendedor, TextoNumerico(lsti.SubItems(6).Text, "0"), "C", TextoNumerico(lsti.SubItems(4).Text, "0"), 0, ResulVenta.Pago, ResulVenta.Tarjeta)
                    strTexto = "UPDATE CabTicket SET  Pago='" & ResulVenta.Pago & "', Tarjeta='" & TextoSQL(ResulVenta.Tarjeta) & "', Estado='C', Cobrado=Total, Pendiente='0', FechaCobro='" & Format(Now, "dd/MM/yy HH:mm") & "' WHERE NTicket='" & TextoSQL(lsti.Text) & "'"
                    EjecutaSQL(strTexto)
                Next
                If ComunTPV.Ticket.Cajon Then
                    AbrirCajon()
                End If
                If dlg.ckImprimir.Checked Then
                    ' ImprimirTicket runs before GeneraTabla because it reads
                    ' lstPendientes.SelectedItems, which the rebuild clears.
                    ImprimirTicket()
                End If
                ' Pago is reset to 0, so a later charge must set it again before anything is
                ' written.
                ResulVenta.Pago = 0
                ResulVenta.Estado = "C"

                GeneraTabla()
            End If
        Else
            GeneraTabla()
        End If

    End Sub
    Private Sub FacturarTicket()
    End Sub


    Private Sub lstPendientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPendientes.DoubleClick
        ' A double-click opens the ticket only when a single row is selected, the same rule
        ' VerTicket enforces.
        If lstPendientes.SelectedItems.Count = 1 Then
            VerTicket()
        End If
    End Sub
    ''' <summary>
    ''' Sends the ten configured drawer codes, as characters, to the ticket printer. Errors are
    ''' swallowed by On Error Resume Next, so a missing printer or a failed send just leaves the
    ''' drawer closed.
    ''' </summary>
    Private Sub AbrirCajon()
        Dim CodigoControl As String
        Dim Reg As Microsoft.Win32.RegistryKey

        CodigoControl = Chr(ComunTPV.Ticket.CodCajon1) & Chr(ComunTPV.Ticket.CodCajon2) & Chr(ComunTPV.Ticket.CodCajon3) & Chr(ComunTPV.Ticket.CodCajon4) & Chr(ComunTPV.Ticket.CodCajon5) & Chr(ComunTPV.Ticket.CodCajon6) & Chr(ComunTPV.Ticket.CodCajon7) & Chr(ComunTPV.Ticket.CodCajon8) & Chr(ComunTPV.Ticket.CodCajon9) & Chr(ComunTPV.Ticket.CodCajon10)
        On Error Resume Next
        ' When no ticket printer is set, asks for one and stores its name as Tickets under the
        ' current user's Impresoras key and in ImpresorasDef.Tickets, so later calls skip the
        ' dialog. If the dialog is cancelled, nothing is sent.
        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                If Reg Is Nothing Then
                    Reg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                End If
                If Not Reg Is Nothing Then
                    Reg.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    Reg.Close()
                    ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, CodigoControl)

            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, CodigoControl)
        End If
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Builds a plain-text summary of the selected tickets and sends it raw to the ticket printer.
    ''' It chooses the printer the same way AbrirCajon does, and takes its header lines from the
    ''' Ticket settings.
    ''' </summary>
    Private Sub ImprimirTicket()
        Dim CadenaTicket As String, Cont As Integer, Linea As String, Reg As Microsoft.Win32.RegistryKey

        CadenaTicket = " " & vbCrLf & " " & vbCrLf & Ticket.CabLin1 & vbCrLf & Ticket.CabLin2 & vbCrLf & Ticket.CabLin3 & vbCrLf & Ticket.CabLin4 & vbCrLf & Ticket.CabLin5 & vbCrLf & Ticket.CabLin6 & vbCrLf & Ticket.CabLin7 & vbCrLf & " " & vbCrLf & "TICKETS PENDIENTES COBRADOS: " & vbCrLf & " " & vbCrLf & "Nº TICKET            TOTAL     PENDIENTE" & vbCrLf & "----------------------------------------" & vbCrLf

        For Cont = 0 To lstPendientes.SelectedItems.Count - 1
            ' Each ticket line pads the number to 14 characters, the total to 12 and the pending
            ' amount to 13.
            Linea = RellenaCar2(lstPendientes.SelectedItems(Cont).Text, 14, " ") & RellenaCar(lstPendientes.SelectedItems(Cont).SubItems(4).Text, 12, " ") & RellenaCar(lstPendientes.SelectedItems(Cont).SubItems(6).Text, 13, " ")
            CadenaTicket = CadenaTicket & Linea & vbCrLf
        Next
        ' A negative ResulVenta.Total prints as a refund: its absolute value appears as both the
        ' total and the amount delivered, with zero pending. Otherwise the cash handed over and
        ' the change are printed, and non-numeric values print as 0.00.
        If CDbl(ResulVenta.Total) < 0 Then
            CadenaTicket = CadenaTicket & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(-CDbl(ResulVenta.Total), 14, ".") & vbCrLf & "IMPORTE ENTREGADO: " & RellenaCar(-CDbl(ResulVenta.Total), 14, ".") & vbCrLf & "IMPORTE PENDIENTE: " & RellenaCar(Format(0, "0.00"), 19, ".") & vbCrLf
        Else
            CadenaTicket = CadenaTicket & " " & vbCrLf & "TOTAL CON IVA INCLUIDO: " & RellenaCar(ResulVenta.Total, 14, ".") & vbCrLf & "ENTREGA: " & RellenaCar(Format(CDbl(IIf(IsNumeric(ResulVenta.EntregaEfectivo), ResulVenta.EntregaEfectivo, "0")), "0.00"), 29, ".") & vbCrLf & "CAMBIO: " & RellenaCar(Format(CDbl(IIf(IsNumeric(ResulVenta.Cambio), ResulVenta.Cambio, "0")), "0.00"), 30, ".") & vbCrLf
        End If

        ' Pago 1 prints cash and Pago 2 prints card with its Tarjeta text. Any other value prints
        ' no payment line.
        If ResulVenta.Pago = 1 Then
            CadenaTicket &= "PAGO: EFECTIVO" & vbCrLf
        ElseIf ResulVenta.Pago = 2 Then
            CadenaTicket = CadenaTicket & "PAGO: TARJETA(" & ResulVenta.Tarjeta & ")" & vbCrLf
        End If
        CadenaTicket &= "----------------------------------------" & vbCrLf & " " & vbCrLf

        If Ticket.Vendedor Then
            CadenaTicket = CadenaTicket & "LE ATENDIO: " & Mid(Vendedor, 18) & vbCrLf
        End If
        If Ticket.FechaHora Then
            CadenaTicket = CadenaTicket & "FECHA / HORA: " & Format(Now, "dd/MM/yy HH:mm") & vbCrLf
        End If
        If lstPendientes.SelectedItems.Count > 0 Then
            ' The client shown is that of the first selected ticket, found through the cCliente
            ' and cNombre column indexes.
            CadenaTicket &= "CLIENTE: " & lstPendientes.SelectedItems.Item(0).SubItems(cCliente.Index).Text & " - " & lstPendientes.SelectedItems.Item(0).SubItems(cNombre.Index).Text & vbCrLf
        End If

        CadenaTicket &= " " & vbCrLf & " " & vbCrLf & Ticket.Publicidad & vbCrLf & " " & vbCrLf & Ticket.Despedida & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf & " " & vbCrLf

        ' Accents are stripped before the cutter codes are appended, so those control characters
        ' are sent exactly as configured.
        CadenaTicket = QuitarAcentos(CadenaTicket)

        If ComunTPV.Ticket.Cortador Then
            CadenaTicket &= Chr(Trim(Ticket.Corta1)) & Chr(Trim(Ticket.Corta2)) & Chr(Trim(Ticket.Corta3)) & Chr(Trim(Ticket.Corta4))
        End If

        ' Err.Number is cleared so an earlier error doesn't carry into the Resume Next block.
        ' Print failures are then ignored, as in AbrirCajon.
        Err.Number = 0
        On Error Resume Next
        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                If Reg Is Nothing Then
                    Reg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                End If
                If Not Reg Is Nothing Then
                    Reg.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    Reg.Close()
                    ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, CadenaTicket)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, CadenaTicket)
        End If
        On Error GoTo 0
    End Sub
End Class
