''' <summary>
''' Busca los tickets de venta con alguna línea cuyo concepto contiene lo escrito. Con OK el que lo
''' abre toma el ticket elegido de Tabla.SelectedItems(0).Text.
''' </summary>
Public Class dlgBuscarConceptosTickets

    ''' <summary>
    ''' The search box gets the focus as soon as the dialog opens, so the user can type straight
    ''' away.
    ''' </summary>
    Private Sub dlgBuscarConceptosTickets_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetFocus2(txtConcepto)
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' The typed text is wrapped in % on both sides and passed as @p0, so "filtro" matches any
        ' concept containing it. Tickets whose number starts with D are left out. The query
        ' returns one row per matching line, so a ticket with two matching lines appears twice,
        ' newest first.
        Dim Lineas As DataTable = ConsultaSQLParametros("SELECT Tickets.NTicket,CabTicket.Fecha_Hora,Tickets.Cantidad,Tickets.Concepto,Tickets.PVPDescuento " &
                                                        "FROM Tickets INNER JOIN CabTicket ON Tickets.NTicket=CabTicket.NTicket " &
                                                        "WHERE LEFT(Tickets.NTicket,1)<>'D' AND Tickets.Concepto LIKE @p0 ORDER BY CabTicket.Fecha_Hora DESC", "%" & txtConcepto.Text & "%")
        ' The list is cleared first so rows from an earlier search never mix with the new results.
        Tabla.Items.Clear()
        For Each Dr As DataRow In Lineas.Rows
            ' The values are added in the column order number, date, quantity, concept and price,
            ' and the ListView's columns must follow the same order.
            Dim Item As ListViewItem = Tabla.Items.Add(ExtraeCampo(Dr("NTicket"), ""))
            Item.SubItems.Add(ExtraeCampo2(Dr("Fecha_Hora"), ""))
            Item.SubItems.Add(ExtraeCampo(Dr("Cantidad"), 0))
            Item.SubItems.Add(ExtraeCampo(Dr("Concepto"), ""))
            ' The price is formatted with DecimVenta, so it shows the same decimals as the sale
            ' screens.
            Item.SubItems.Add(Format(ExtraeCampo(Dr("PVPDescuento"), 0), DecimVenta))
        Next
        If Tabla.Items.Count > 0 Then
            ' Selecting the first row lets Enter or Accept take the newest match with no further
            ' click.
            Tabla.Items(0).Selected = True
            SetFocus2(Tabla)
        Else
            MsgBox("No hay tickets con ese concepto", MsgBoxStyle.Information)
            SetFocus2(txtConcepto)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Accept needs exactly one selected row, whether it comes from the button, a double-click
        ' or Enter.
        If Tabla.SelectedItems.Count <> 1 Then
            MsgBox("Seleccione un ticket", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        btnAceptar.PerformClick()
    End Sub

    Private Sub dlgBuscarConceptosTickets_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter runs the search while the concept box has the focus, and accepts from
                ' anywhere else.
                If Me.ActiveControl Is txtConcepto Then btnBuscar.PerformClick() Else btnAceptar.PerformClick()
            Case Keys.Escape : btnCancelar.PerformClick()
        End Select
    End Sub
End Class
