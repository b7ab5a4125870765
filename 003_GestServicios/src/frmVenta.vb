''' <summary>
''' Collects payment for a sale: it shows the total, takes cash and card amounts and works out
''' change. On accept it checks the amounts and writes the outcome into ResulVenta and the public
''' fields Ok, Imprimir and the pending-ticket list, which the caller reads after the form closes.
''' Entering a customer number looks the customer up, lists that customer's unpaid tickets so they
''' can be settled with this sale, expires and shows loyalty points, and estimates the points
''' earned. A discount percentage and a discounted total are kept in step by two TextChanged
''' handlers guarded by the Bloq flag. When a price display is configured, each change to the
''' amounts is echoed to it over a serial control that Load opens and Closing closes.
''' </summary>
Public Class frmVenta
    ''' <summary>
    ''' Tells the caller whether to print the ticket. It starts True, Load clears it when ticket
    ''' printing is off in ComunTPV.Ticket, and the print checkbox or F11 toggle it afterwards.
    ''' </summary>
    Public Imprimir As Boolean = True

    ''' <summary>
    ''' Re-entrancy flag for the discount and total handlers. Each one clears it before writing into
    ''' the other box and sets it again at the end, so the write does not bounce back. Load keeps it
    ''' False until its own text assignments are done.
    ''' </summary>
    Private Bloq As Boolean
    ''' <summary>
    ''' True only when btnAceptar passes validation and False on cancel. The caller should read
    ''' ResulVenta and the other public fields only when this is True.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Filled on accept when chCancelar is checked, with one ticket number per row of
    ''' lstPendientes. The array is dimensioned with upper bound equal to the row count, so it has
    ''' one spare slot; NTicketsPendientes holds the number of slots actually used.
    ''' </summary>
    Public TicketsPendientes() As String
    Public NTicketsPendientes As Integer
    ''' <summary>
    ''' Sum of the pending amounts shown in lblPendiente, copied on accept only when chCancelar is
    ''' checked.
    ''' </summary>
    Public CantidadCancelar As Double
    'Variables para el descuento
    Public CantidadAplicarDescuento As Double
    ''' <summary>
    ''' Part of the sale that the percentage in txtDescuento does not touch; it is added back
    ''' unchanged in both discount calculations.
    ''' </summary>
    Public CantidadSinDescuento As Double

    Private ConexionTerm As SqlClient.SqlConnection

    Private Codigo As String
    Public NClienteTratamientoTicket As String

    Public NTratamientoTicket As String

    ''' <summary>
    ''' Loyalty points the customer spends on this sale, set by calcularGasto and reset to 0 when
    ''' ckGastar is unchecked.
    ''' </summary>
    Public puntosDescontados As Double
    Private Sub frmVenta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloq = False
        ' TotalVenta is defined outside this class and is the undiscounted sale amount. The same
        ' value seeds the label, the editable discounted total and lbTotal, the amount actually
        ' due.
        lbTotalVenta.Text = "TOTAL VENTA: " + TotalVenta
        txtTotalVenta.Text = TotalVenta
        lbTotal.Text = TotalVenta

        ckImprimir.Checked = ComunTPV.Ticket.Ticket
        ckDetallado.Checked = ComunTPV.Ticket.Detallado

        ' The checkbox assignment above may already have raised ckImprimir_CheckedChanged; this
        ' line also forces Imprimir off when the configuration disables tickets.
        If ComunTPV.Ticket.Ticket = False Then Imprimir = False

        'si la opción de poner en el cuadro de entrega de efectivo la entrega es
        'activa, pondremos ese precio. Si la opción está marcaada hay que dar al botón de 
        'aceptar
        If ComunTPV.rellenarAutoPrecioVenta Then
            ' With auto-fill on, cash defaults to the exact total, so an exact-cash sale needs
            ' only Accept. SelectAll lets the cashier overtype it.
            txtEfectivo.Text = TotalVenta
            txtEfectivo.SelectAll()
        End If


        'comprobamos si tenemos activado el visor de precios
        If ComunTPV.Ticket.Visor Then
            'configuramos la comunicación por puerto serie
            ComVisor.CommPort = TextoNumerico(Mid$(ComunTPV.Ticket.PuertoVisor, 4, 1), "1")

            ComVisor.PortOpen = True
            ' Sends the six configured clear-display bytes before the first total is shown.
            ComVisor.Output = Chr(ComunTPV.Ticket.BorrarVisor1) & Chr(ComunTPV.Ticket.BorrarVisor2) & Chr(ComunTPV.Ticket.BorrarVisor3) & Chr(ComunTPV.Ticket.BorrarVisor4) & Chr(ComunTPV.Ticket.BorrarVisor5) & Chr(ComunTPV.Ticket.BorrarVisor6)
            TotalVisor()
        End If

        ' Points are only estimated when a customer number is already in the box as the form
        ' loads.
        If txtNCliente.Text <> "" Then
            'calculo de los puntos que nos va a dar la compra actual
            calcularPuntosASumar()
        End If

        ' Setting Bloq here, after all initial text assignments, means the discount and total
        ' handlers stay inactive during Load and start reacting only to later edits.
        Bloq = True
        ' The one-shot timer moves focus to the cash box after Load has returned and the form is
        ' on screen; ActCambios_Tick then stops it.
        ActCambios.Enabled = True
        ActCambios.Start()
    End Sub

    ''' <summary>
    ''' Recomputes change and the combined amount tendered whenever the cash amount changes.
    ''' </summary>
    Private Sub txtEntrega_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEfectivo.TextChanged
        FormatoTextBox(sender, 6)

        Dim Entrega As Double
        Dim Entrega2 As Double
        Dim Total As Double

        Entrega = TextoNumerico(txtEfectivo.Text, "0")
        Entrega2 = TextoNumerico(txtTarjeta.Text, "0")
        ' lbTotal is the amount due, including any pending tickets added by chCancelar, so change
        ' is measured against it rather than against the sale alone.
        Total = IIf(lbTotal.Text = "", 0, lbTotal.Text)
        If Entrega = 0 Then
            lbCambio.Text = "0.00"
        Else
            ' Example: cash 50 against a total of 42.35 gives change 7.65. If cash falls short the
            ' label shows a negative figure, but the check below keeps it hidden.
            lbCambio.Text = Format(System.Math.Round(Entrega - Total, 2), "0.00")
        End If

        ' Change and its labels are visible only when cash alone covers a positive total.
        ' btnAceptar relies on this visibility to decide whether any change is recorded.
        If Entrega >= Total And Total > 0 Then
            lbCambio.Visible = True
            Label2.Visible = True
            Label10.Visible = True
        Else
            lbCambio.Visible = False
            Label2.Visible = False
            Label10.Visible = False
        End If

        ' lbTotalEntregas is cash plus card, and it is the amount btnAceptar validates.
        lbTotalEntregas.Text = Format(System.Math.Round(Entrega + Entrega2, 2), "0.00")

        If ComunTPV.Ticket.Visor = True Then
            TotalVisor()
        End If
    End Sub

    ''' <summary>
    ''' Validates the amounts tendered against the amount due, then fills ResulVenta and closes. A
    ''' negative total is a refund, so those checks compare against -Total.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Descuento As Double
        Dim Entrega As Double
        Dim Total As Double
        Dim i As Integer

        Descuento = IIf(txtDescuento.Text = "", 0, txtDescuento.Text)
        ' Entrega is cash plus card taken from lbTotalEntregas, not the cash box alone.
        Entrega = IIf(lbTotalEntregas.Text = "", 0, lbTotalEntregas.Text)
        'El total corresponde a lo que no ha sido entregado
        Total = IIf(lbTotal.Text = "", 0, lbTotal.Text)

        If Descuento < 0 Then
            MsgBox("El descuento no puede ser negativo", MsgBoxStyle.Exclamation)
            txtDescuento.Focus()
            Exit Sub
        ElseIf Entrega > Total And Not txtTarjeta.Text = "" And Not txtTarjeta.Text = "0" And Total >= 0 Then
            MsgBox("La cantidad entregada es superior al total del ticket", MsgBoxStyle.Exclamation)
            txtEfectivo.Focus()
            Exit Sub
        ElseIf Entrega > -Total And Total < 0 Then
            MsgBox("La cantidad devuelta es superior al total del ticket", MsgBoxStyle.Exclamation)
            txtEfectivo.Focus()
            Exit Sub
        ElseIf Entrega < Total And Total >= 0 Then
            If lblNombre.Text = "" Then
                MsgBox("La cantidad entregada es inferior al total del ticket", MsgBoxStyle.Exclamation)
                txtEfectivo.Focus()
                Exit Sub
            Else
                If MsgBox("La cantidad entregada es inferior al total del ticket ¿Desea dejar el ticket como pendiente de pago?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                    txtEfectivo.Focus()
                    Exit Sub
                End If
            End If
        ElseIf Entrega < -Total And Total < 0 Then
            If lblNombre.Text = "" Then
                MsgBox("La cantidad devuelta es inferior al total del ticket", MsgBoxStyle.Exclamation)
                txtEfectivo.Focus()
                Exit Sub
            Else
                If MsgBox("La cantidad devuelta es inferior al total del ticket ¿Desea dejar el ticket como pendiente de devolución?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                    txtEfectivo.Focus()
                    Exit Sub
                End If
            End If
        End If

        Ok = True

        ' With chCancelar checked, the customer's pending tickets are settled together with this
        ' sale, so their numbers and total are handed to the caller.
        If chCancelar.Checked Then
            ReDim TicketsPendientes(0 To lstPendientes.Items.Count)
            NTicketsPendientes = lstPendientes.Items.Count
            For i = 0 To lstPendientes.Items.Count - 1
                TicketsPendientes(i) = lstPendientes.Items(i).Text
            Next
            CantidadCancelar = lblPendiente.Text
        Else
            NTicketsPendientes = 0
        End If

        ' Change is recorded only if it was shown, which means cash alone covered a positive
        ' total.
        ResulVenta.Cambio = IIf(lbCambio.Visible = True, lbCambio.Text, 0)
        ' For refunds (negative total) the tendered amounts are stored negated, so they carry the
        ' same sign as the total.
        ResulVenta.EntregaEfectivo = IIf(Total < 0, -IIf(txtEfectivo.Text = "", 0, txtEfectivo.Text), IIf(txtEfectivo.Text = "", 0, txtEfectivo.Text))
        ResulVenta.EntregaTarjeta = IIf(Total < 0, -IIf(txtTarjeta.Text = "", 0, txtTarjeta.Text), IIf(txtTarjeta.Text = "", 0, txtTarjeta.Text))

        ResulVenta.TotalDescuento = CDbl(IIf(txtTotalVenta.Text = "", 0, txtTotalVenta.Text))
        ResulVenta.Total = TotalVenta

        ResulVenta.TotalPagar = IIf(lbTotal.Text = "", 0, lbTotal.Text)
        ' Cobrado is what was actually kept. Example: tendered 50, change 7.65, so 42.35 was
        ' collected. For refunds the figure is negated.
        ResulVenta.Cobrado = IIf(Total < 0, -(Entrega - ResulVenta.Cambio), Entrega - ResulVenta.Cambio)
        ResulVenta.Descuento = Descuento
        ' Example: total 30 with 20 tendered leaves 10 pending, while 40 tendered leaves 0, never
        ' a negative balance. For a refund of -30 with 20 returned, -30 + 20 leaves -10 still owed
        ' to the customer.
        ResulVenta.Pendiente = IIf(Total < 0, Total + Entrega, IIf(Total - Entrega <= 0, 0, Total - Entrega))


        ' Any nonzero balance, positive or negative, marks the ticket P (pending); otherwise it is
        ' C.
        ResulVenta.Estado = IIf(ResulVenta.Pendiente = 0, "C", "P")
        ' The customer is stored only if the lookup found a name, so an unmatched number typed in
        ' the box is not recorded.
        If RTrim(lblNombre.Text) <> "" Then
            ResulVenta.Cliente = txtNCliente.Text
            ResulVenta.NomCliente = lblNombre.Text
        Else
            ResulVenta.Cliente = ""
            ResulVenta.NomCliente = ""
        End If

        ' These are checked in sequence, so if several options were checked the last one in this
        ' list would win.
        If opVisa.Checked = True Then ResulVenta.Tarjeta = "VISA"
        If opMaster.Checked = True Then ResulVenta.Tarjeta = "MASTCARD"
        If op6000.Checked = True Then ResulVenta.Tarjeta = "6000"
        If op4B.Checked = True Then ResulVenta.Tarjeta = "4B"
        If opServRed.Checked = True Then ResulVenta.Tarjeta = "SERVRED"
        If opAmex.Checked = True Then ResulVenta.Tarjeta = "AMEX"
        If opOtras.Checked = True Then ResulVenta.Tarjeta = "OTRAS"

        Me.Close()
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once after Load to put focus and a full selection on the cash box, then disables
    ''' itself.
    ''' </summary>
    Private Sub ActCambios_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActCambios.Tick
        txtEfectivo.Focus()
        txtEfectivo.SelectAll()
        ActCambios.Stop()
        ActCambios.Enabled = False
    End Sub

    Private Sub frmVenta_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F2 Then btnAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' Print detail options are shown only while printing is on.
    ''' </summary>
    Private Sub ckImprimir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckImprimir.CheckedChanged
        If ckImprimir.Checked = True Then
            Imprimir = True
            PDetallado.Visible = True
        Else
            Imprimir = False
            PDetallado.Visible = False
        End If
    End Sub



    ''' <summary>
    ''' Looks the customer up once the box holds six characters, which is the length the LostFocus
    ''' handler pads numbers to, then refreshes points expiry and the points estimate.
    ''' </summary>
    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        Dim Ds As New DataSet
        FormatoTextBox(sender, 1)

        If Len(txtNCliente.Text) = 6 Then

            ConsultaSQL("Select Nombre FROM Clientes WHERE NCliente='" + Replace(txtNCliente.Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                ' For a match, this loads the name and that customer's pending tickets, and it
                ' reveals the pending-ticket panel, the amount-due labels and the discount button.
                ' The settle checkbox appears only if there is something to settle.
                For Each Row As DataRow In Ds.Tables(0).Rows
                    lblNombre.Text = ExtraeCampo(Row.Item(0), "")
                    GeneraTablaPendientes()  ' Debemos generar la tabla de pendientes
                    gbPendientes.Visible = True
                    If lstPendientes.Items.Count > 0 Then chCancelar.Visible = True
                    Label15.Visible = True
                    Label17.Visible = True
                    lbTotal.Visible = True
                    btnDto.Visible = True
                Next
            Else
                gbPendientes.Visible = False
                chCancelar.Visible = False
                lblNombre.Text = ""
                Label15.Visible = False
                Label17.Visible = False
                lbTotal.Visible = False
                btnDto.Visible = False
            End If
        Else
            ' Any length other than six clears the customer and hides every customer-related
            ' control, so a partly typed number never leaves a stale name or pending list.
            gbPendientes.Visible = False
            chCancelar.Visible = False
            lblNombre.Text = ""
            Label15.Visible = False
            Label17.Visible = False
            lbTotal.Visible = False
            btnDto.Visible = False
        End If

        'calculo del mensaje de caducidad
        Dim Ds2 As New DataSet
        Dim Ds3 As New DataSet
        Dim caducidad As Boolean
        Dim mesesCaducidad As Double
        Dim fechaUltimos As Date


        ' The expiry section below runs on every text change, whatever the length.
        ConsultaSQL("Select mesesCaducidad,caducidad from confpuntosporcantidad", Ds3)
        If Ds3.Tables(0).Rows.Count > 0 Then
            mesesCaducidad = ExtraeCampo(Ds3.Tables(0).Rows(0).Item("mesesCaducidad"), 0)
            caducidad = ExtraeCampo(Ds3.Tables(0).Rows(0).Item("caducidad"), False)
        End If

        ConsultaSQL("Select puntos,fechaultimospuntos from clientes where ncliente='" & Replace(txtNCliente.Text, "'", "''") & "'", Ds2)
        If Ds2.Tables(0).Rows.Count > 0 Then
            fechaUltimos = ExtraeCampo(Ds2.Tables(0).Rows(0).Item("fechaultimospuntos"), Date.Today)
            ' Points expire when expiry is enabled and the last points date plus the configured
            ' months is before today. With 12 months, points last earned 13 months ago are reset
            ' to 0, and the date is set to today so the next expiry period starts now.
            If caducidad And fechaUltimos.AddMonths(mesesCaducidad) < Date.Today Then
                'los puntos han caducado
                'ponemos los puntos a 0 y la fecha actual
                EjecutaSQL("Update clientes set puntos=0, FechaUltimosPuntos='" & Date.Now.ToShortDateString & "' where ncliente='" & Replace(txtNCliente.Text, "'", "''") & "'")
                MsgBox("Sus puntos han caducado.", MsgBoxStyle.Information)
            End If

            'leemos los puntos de nuevo
            ConsultaSQL("Select puntos,fechaultimospuntos from clientes where ncliente='" & Replace(txtNCliente.Text, "'", "''") & "'", Ds2)
            fechaUltimos = ExtraeCampo(Ds2.Tables(0).Rows(0).Item("fechaultimospuntos"), Date.Today)
            lbPuntos.Text = ExtraeCampo(Ds2.Tables(0).Rows(0).Item("puntos"), 0)
            ' Shows the date on which the current points will expire.
            lbCaducidad.Text = Format(fechaUltimos.AddMonths(mesesCaducidad), "dd/MM/yyyy")

        End If

        calcularPuntosASumar()
    End Sub
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        BuscarCliente()

    End Sub
    ''' <summary>
    ''' Opens the search dialog owned by this form. A non-empty returned code is put in the number
    ''' box, and that raises the customer lookup.
    ''' </summary>
    Private Sub BuscarCliente()
        Dim DlgBuscar As New dlgBuscador
        DlgBuscar.Owner = Me
        DlgBuscar.TipoBuscador = 1

        DlgBuscar.ShowDialog()

        If DlgBuscar.Codigo <> "" Then
            txtNCliente.Text = DlgBuscar.Codigo
            SetFocus2(txtNCliente)
        End If

    End Sub

    Private Sub txtNCliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyUp
        If e.KeyCode = Keys.Right Then
            SetFocus2(btnBuscar)
        End If
    End Sub

    Private Sub txtNCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.LostFocus
        ' Example: typing 42 and leaving the box gives 000042, which has the six characters needed
        ' to trigger the lookup.
        If IsNumeric(txtNCliente.Text) Then txtNCliente.Text = Format(CInt(txtNCliente.Text), "000000")
    End Sub

    ''' <summary>
    ''' Fills lstPendientes with the customer's tickets in state P, in ticket order, and reformats
    ''' the total, collected and pending columns (indexes 2 to 4). The pending column is summed into
    ''' lblPendiente, which chCancelar and the discount handlers add to the amount due.
    ''' </summary>
    Private Sub GeneraTablaPendientes()
        Dim DsPend As New DataSet, Lv As ListViewItem, Row As DataRow, PTotal As Double = 0
        ConsultaSQL("SELECT NTicket,Fecha_Hora,Total,Cobrado,Pendiente FROM CabTicket WHERE Cliente='" + Replace(txtNCliente.Text, "'", "''") + "' AND Estado='P' ORDER BY NTicket", DsPend)
        ListaDataSinNum2(DsPend, lstPendientes, 0, False)
        For Each Lv In lstPendientes.Items
            Lv.SubItems(2).Text = Format(CDbl(TextoNumerico(Lv.SubItems(2).Text, "0")), "##,###,##0.00")
            Lv.SubItems(3).Text = Format(CDbl(TextoNumerico(Lv.SubItems(3).Text, "0")), "##,###,##0.00")
            Lv.SubItems(4).Text = Format(CDbl(TextoNumerico(Lv.SubItems(4).Text, "0")), "##,###,##0.00")
            PTotal += TextoNumerico(Lv.SubItems(4).Text, "0")
        Next
        lblPendiente.Text = Format(PTotal, "##,###,##0.00")
    End Sub

    ''' <summary>
    ''' Applies the percentage typed here to the discountable part of the sale, writes the resulting
    ''' sale total into txtTotalVenta, and resets the amount due, cash and card.
    ''' </summary>
    Private Sub txtDescuento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescuento.TextChanged
        Dim PuntosDescuento As Double, PuntosPend As Double, Dto As Double
        If Not Bloq Then Exit Sub
        Bloq = False

        FormatoTextBox(sender, 5)
        PuntosDescuento = TextoNumerico(txtDescuento.Text, "0")
        ' Example: 100 discountable and 20 not discountable at 10 percent gives 100 - 10 + 20 =
        ' 110.
        Dto = CantidadAplicarDescuento - CantidadAplicarDescuento * PuntosDescuento / 100 + CantidadSinDescuento
        txtTotalVenta.Text = Format(Dto, "0.00")
        PuntosPend = TextoNumerico(lblPendiente.Text, "0")
        ' Pending tickets are added to the amount due only while chCancelar is checked.
        lbTotal.Text = Format(IIf(chCancelar.Checked, PuntosPend, 0) + Dto, "0.00")
        ' Cash is reset to the full amount due and card is cleared, so any earlier split has to be
        ' entered again.
        txtEfectivo.Text = Format(CDbl(lbTotal.Text), "0.00")
        txtTarjeta.Text = ""

        If ComunTPV.Ticket.Visor = True Then
            TotalVisor()
        End If
        'calculo de los puntos que nos va a dar la compra actual
        calcularPuntosASumar()

        Bloq = True
    End Sub

    ''' <summary>
    ''' Reverse of the discount handler: it derives the percentage from a total typed directly into
    ''' txtTotalVenta.
    ''' </summary>
    Private Sub txtTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalVenta.TextChanged
        If Not Bloq Then Exit Sub
        Bloq = False

        FormatoTextBox(sender, 6)
        Dim PuntosPend As Double, NuevoDto As Double, Dto As Double
        NuevoDto = TextoNumerico(txtTotalVenta.Text, "0")
        ' Example: 100 discountable, 20 not discountable and a new total of 110 give (100 + 20 -
        ' 110) * 100 / 100 = 10 percent. When nothing is discountable, Dto keeps its initial 0.
        If CantidadAplicarDescuento <> 0 Then Dto = (CantidadAplicarDescuento + CantidadSinDescuento - NuevoDto) * 100 / CantidadAplicarDescuento
        txtDescuento.Text = Format(Dto, "0.00")
        PuntosPend = TextoNumerico(lblPendiente.Text, "0")
        lbTotal.Text = Format(IIf(chCancelar.Checked, PuntosPend, 0) + NuevoDto, "0.00")
        txtEfectivo.Text = Format(CDbl(lbTotal.Text), "0.00")
        txtTarjeta.Text = ""

        If ComunTPV.Ticket.Visor = True Then
            TotalVisor()
        End If
        'calculo de los puntos que nos va a dar la compra actual
        calcularPuntosASumar()
        Bloq = True
    End Sub

    ''' <summary>
    ''' Same change and tendered calculation as the cash handler, but it leaves the change labels'
    ''' visibility as it was.
    ''' </summary>
    Private Sub txtTarjeta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarjeta.TextChanged
        FormatoTextBox(sender, 6)
        Dim Entrega As Double
        Dim Entrega2 As Double
        Dim Total As Double

        Entrega = TextoNumerico(txtEfectivo.Text, "0")
        Entrega2 = IIf(txtTarjeta.Text = "", 0, txtTarjeta.Text)
        Total = IIf(lbTotal.Text = "", 0, lbTotal.Text)
        If Entrega = 0 Then
            lbCambio.Text = "0.00"
        Else
            lbCambio.Text = Format(System.Math.Round(Entrega - Total, 2), "0.00")
        End If

        lbTotalEntregas.Text = Format(System.Math.Round(Entrega + Entrega2, 2), "0.00")

        If ComunTPV.Ticket.Visor = True Then
            TotalVisor()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the amount due when the settle-pending box is toggled. Example: a sale of 40 with
    ''' 25.50 pending gives 65.50 when checked and 40 when unchecked.
    ''' </summary>
    Private Sub chCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCancelar.Click
        If chCancelar.Checked = False Then
            Dim Total As Double = 0
            Total = TextoNumerico(txtTotalVenta.Text, "0")

            lbTotal.Text = Format(Total, "0.00")
        Else
            Dim Total As Double = 0
            Total = Total + CDbl(lblPendiente.Text)
            Total = Total + TextoNumerico(txtTotalVenta.Text, "0")

            lbTotal.Text = Format(Total, "0.00")
        End If
    End Sub

    Private Sub txtTotalVenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalVenta.Click
        SetFocus2(sender)
    End Sub
    Private Sub txtDescuento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescuento.Click
        SetFocus2(sender)
    End Sub
    Private Sub txtEfectivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEfectivo.Click
        SetFocus2(sender)
    End Sub
    Private Sub txtTarjeta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarjeta.Click
        SetFocus2(sender)
    End Sub

    ''' <summary>
    ''' Applies one discount percentage chosen in dlgModificarDto to every pending ticket in the
    ''' list, rewriting both the header and each line, and then reloads the list.
    ''' </summary>
    Private Sub btnDto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDto.Click
        If lstPendientes.Items.Count = 0 Then Exit Sub
        Dim frm As New dlgModificarDto, DsCabTick As DataSet, Cobrado As Double, Estado As String, DtoPrec As Double, Dto As Double, Total As Double, IndiceNuevo As String
        frm.Owner = Me
        frm.Label2.Visible = False
        frm.txtTotal.Visible = False
        frm.Descuento = 0
        frm.ShowDialog()
        If frm.DialogResult = Windows.Forms.DialogResult.OK Then
            For i = 0 To lstPendientes.Items.Count - 1
                ConsultaSQL("SELECT * FROM CabTicket WHERE NTicket='" + Replace(lstPendientes.Items(i).Text, "'", "''") + "'", DsCabTick)
                Cobrado = ExtraeCampo(DsCabTick.Tables(0).Rows(0).Item("Cobrado"), 0)
                Estado = ExtraeCampo(DsCabTick.Tables(0).Rows(0).Item("Estado"), "")
                Total = ExtraeCampo(DsCabTick.Tables(0).Rows(0).Item("Total"), "")
                Dto = Format(frm.Descuento, "0.00")
                ' Example: a total of 80 at 10 percent becomes 72. With 50 already collected, the
                ' pending balance written below is 22.
                Total -= Total * frm.Descuento / 100
                ' A ticket already in state C is treated as fully paid at its new total, so its
                ' pending balance becomes 0.
                If Estado = "C" Then Cobrado = Total
                ' Commas are swapped for points so the numbers formatted under a comma-decimal
                ' culture form valid SQL numeric literals.
                EjecutaSQL("UPDATE Cabticket SET Descuento='" + Replace(Dto, ",", ".") + "', Total='" + Replace(Total, ",", ".") + "', Pendiente='" + Replace(System.Math.Round(Total - Cobrado, 2), ",", ".") + "' WHERE NTicket='" + Replace(lstPendientes.Items(i).Text, "'", "''") + "'")
                ConsultaSQL("SELECT * FROM Tickets WHERE NTicket='" + Replace(lstPendientes.Items(i).Text, "'", "''") + "'", DsCabTick)
                For Each Row As DataRow In DsCabTick.Tables(0).Rows
                    IndiceNuevo = ExtraeCampo(Row.Item("Indice"), "")
                    DtoPrec = ExtraeCampo(Row.Item("PVP"), 0)
                    ' Each line's discounted price is recomputed from its PVP. Example: PVP 20 at
                    ' 10 percent gives 18.
                    EjecutaSQL("UPDATE Tickets SET PVPDescuento='" + Replace(System.Math.Round(DtoPrec - DtoPrec * Dto / 100, 2), ",", ".") + "' WHERE NTicket='" + Replace(lstPendientes.Items(i).Text, "'", "''") + "' AND Indice='" + Replace(IndiceNuevo, "'", "''") + "'")
                Next
            Next
            GeneraTablaPendientes()
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F3 goes to cash, F4 to F10 select card types that are visible, F11
    ''' toggles printing, F12 goes to the customer number, and Escape cancels.
    ''' </summary>
    Private Sub frmVenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                txtEfectivo.Focus()
            Case Keys.F4
                If opVisa.Visible Then opVisa.PerformClick()
            Case Keys.F5
                If opMaster.Visible Then opMaster.PerformClick()
            Case Keys.F6
                If op6000.Visible Then op6000.PerformClick()
            Case Keys.F7
                If op4B.Visible Then op4B.PerformClick()
            Case Keys.F8
                If opServRed.Visible Then opServRed.PerformClick()
            Case Keys.F9
                If opAmex.Visible Then opAmex.PerformClick()
            Case Keys.F10
                If opOtras.Visible Then opOtras.PerformClick()
            Case Keys.F11
                If ckImprimir.Checked Then
                    Imprimir = False
                    ckImprimir.Checked = False
                Else
                    Imprimir = True
                    ckImprimir.Checked = True
                End If
            Case Keys.F12
                SetFocus2(txtNCliente)
            Case Keys.Escape
                If btnCancelar.Enabled Then btnCancelar.PerformClick()
            Case Keys.Enter
                ' Enter in one of the five entry boxes is passed on through SendEnter; anywhere
                ' else it accepts the sale.
                If Me.ActiveControl.Name = "txtTotalVenta" Or Me.ActiveControl.Name = "txtDescuento" Or Me.ActiveControl.Name = "txtTarjeta" Or Me.ActiveControl.Name = "txtEfectivo" Or Me.ActiveControl.Name = "txtNCliente" Then
                    SendEnter(Me)
                Else
                    btnAceptar.PerformClick()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Clears the display, then writes two text lines. After each write it waits for the serial
    ''' output buffer to empty, with DoEvents keeping the form responsive while it does.
    ''' </summary>
    Private Sub MensajeVisor(ByVal Texto1 As String, ByVal Texto2 As String)
        If ComunTPV.Ticket.Visor = True Then
            Try
                ComVisor.Output = Chr(ComunTPV.Ticket.BorrarVisor1) & Chr(ComunTPV.Ticket.BorrarVisor2) & Chr(ComunTPV.Ticket.BorrarVisor3) & Chr(ComunTPV.Ticket.BorrarVisor4) & Chr(ComunTPV.Ticket.BorrarVisor5) & Chr(ComunTPV.Ticket.BorrarVisor6)
                Do While ComVisor.OutBufferCount > 0
                    System.Windows.Forms.Application.DoEvents()
                Loop

                ' In two-line mode, the configured pair of positioning codes is sent before each
                ' line; otherwise both texts go out back to back.
                If ComunTPV.Ticket.Lin1Visor Then

                    ComVisor.Output = System.Text.Encoding.ASCII.GetBytes(Chr(TextoNumerico(ComunTPV.Ticket.Lin1VisorA, "0")) & Chr(TextoNumerico(ComunTPV.Ticket.Lin1VisorB, "0")))

                    Do While ComVisor.OutBufferCount > 0
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    ComVisor.Output = System.Text.Encoding.ASCII.GetBytes(Texto1)

                    Do While ComVisor.OutBufferCount > 0
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    ComVisor.Output = System.Text.Encoding.ASCII.GetBytes(Chr(TextoNumerico(ComunTPV.Ticket.Lin2VisorA, "0")) & Chr(TextoNumerico(ComunTPV.Ticket.Lin2VisorB, "0")))

                    Do While ComVisor.OutBufferCount > 0
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    ComVisor.Output = System.Text.Encoding.ASCII.GetBytes(Texto2)

                Else
                    ComVisor.Output = System.Text.Encoding.ASCII.GetBytes(Texto1 & Texto2)
                End If

                Do While ComVisor.OutBufferCount > 0
                    System.Windows.Forms.Application.DoEvents()
                Loop

            Catch ex As Exception
            End Try
        End If
    End Sub


    Private Sub TotalVisor()
        ' Builds two 20-character lines from four fields, each padded by RellenaCar2 and cut to 10
        ' characters by Mid: total and change on the first line, cash and card on the second.
        MensajeVisor(Mid(ModuloComun.RellenaCar2("T:" & txtTotalVenta.Text, 10, " "), 1, 10) + Mid(ModuloComun.RellenaCar2(" C:" & lbCambio.Text, 10, " "), 1, 10), Mid(ModuloComun.RellenaCar2("E:" & txtEfectivo.Text, 10, " "), 1, 10) + Mid(ModuloComun.RellenaCar2(" T:" & txtTarjeta.Text, 10, " "), 1, 10))
    End Sub

    Private Sub frmVenta_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If ComunTPV.Ticket.Visor = True Then
            ' Releases the serial port opened in Load when the form closes, whether it was
            ' accepted or cancelled.
            If ComVisor.PortOpen = True Then
                ComVisor.PortOpen = False
            End If
        End If
    End Sub

    Private Sub Label5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.Enter
        SetFocus2(txtTotalVenta.Text)
    End Sub


    ''' <summary>
    ''' Pre-fills the card amount with whatever cash leaves unpaid. Example: a total of 42.35 with
    ''' 20 in cash suggests 22.35. It works from txtTotalVenta, so pending tickets added to lbTotal
    ''' are not included.
    ''' </summary>
    Private Sub txtTarjeta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarjeta.GotFocus

        Dim Total As Double
        Dim Entrega As Double

        Total = TextoNumerico(txtTotalVenta.Text, "0")
        Entrega = TextoNumerico(txtEfectivo.Text, "0")

        If Entrega < Total Then
            txtTarjeta.Text = Format(Total - Entrega, "0.00")
            txtTarjeta.SelectAll()

        ElseIf Total < 0 And Entrega < -Total Then
            txtTarjeta.Text = Format(-Total - Entrega, "0.00")

        End If


    End Sub

    Private Sub chCancelar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCancelar.CheckedChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the points history only when a customer number has been entered.
        If txtNCliente.Text <> "" Then
            Dim DlgHistorial As New dlgHistorialPuntos
            DlgHistorial.Owner = Me
            DlgHistorial.nCliente = txtNCliente.Text
            DlgHistorial.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Checking spends points through calcularGasto. Unchecking sets the discount back to 0, which
    ''' raises the discount handler and restores the totals, and then restores the points estimate.
    ''' </summary>
    Private Sub ckGastar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckGastar.CheckedChanged
        If ckGastar.Checked = True Then
            'calculamos el dinero a descontar en función de lo que queremos gastar
            calcularGasto()
        Else
            txtDescuento.Text = "0"
            puntosDescontados = 0
            calcularPuntosASumar()
        End If
    End Sub

    ''' <summary>
    ''' Converts the customer's points into a discount, either a percentage or an amount depending
    ''' on UsarPorPorcentaje. Only whole blocks of points are used, capped so the discount stays
    ''' within the configured maximum.
    ''' </summary>
    Private Sub calcularGasto()
        Dim puntosConsumir As Double
        Dim Ds As DataSet
        Dim maxCantidad As Double
        Dim descontar As Double

        If Not txtNCliente.Text = "" Then
            'Buscamos los puntos del cliente
            Ds = New DataSet
            ConsultaSQL("Select puntos from clientes where ncliente='" & Replace(txtNCliente.Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                puntosConsumir = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Puntos"), 0)
            End If
            'miramos en el registro de configuración de puntos
            ConsultaSQL("Select * from ConfPuntosPorCantidad", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                'vemos si funciona por cantidad o por porcentaje y enviamos los datos
                If ExtraeCampo(Ds.Tables(0).Rows(0).Item("UsarPorPorcentaje"), True) = True Then
                    'Usamos por porcentaje
                    maxCantidad = ExtraeCampo(Ds.Tables(0).Rows(0).Item("MaximoPorcentaje"), 0)
                    ' Rounds the balance down to whole blocks. Example: 137 points in blocks of 10
                    ' leave 130.
                    puntosConsumir = puntosConsumir - puntosConsumir Mod ExtraeCampo(Ds.Tables(0).Rows(0).Item("puntosPorcentaje"), "")
                    If puntosConsumir = 0 Then
                        MsgBox("No tiene sufcientes puntos para gastar", MsgBoxStyle.Information)
                        ckGastar.Checked = False
                        Exit Sub
                    End If
                    ' Example: 130 points at 1 percent per 10 points gives 13 percent. With a
                    ' maximum of 10, the loop drops one point at a time until it reaches 100
                    ' points for exactly 10 percent.
                    descontar = (puntosConsumir * ExtraeCampo(Ds.Tables(0).Rows(0).Item("descontarPorcentaje"), 0)) / ExtraeCampo(Ds.Tables(0).Rows(0).Item("puntosPorcentaje"), 0)
                    'vamos bajando puntos en la cantidad que no pase del máximo descontado
                    Do While descontar > maxCantidad
                        puntosConsumir = puntosConsumir - 1
                        descontar = (puntosConsumir * ExtraeCampo(Ds.Tables(0).Rows(0).Item("descontarPorcentaje"), 0)) / ExtraeCampo(Ds.Tables(0).Rows(0).Item("puntosPorcentaje"), 0)
                    Loop

                    puntosDescontados = puntosConsumir

                    ' In this mode the result is a percentage, so writing it into txtDescuento
                    ' raises the discount handler and recalculates the totals.
                    txtDescuento.Text = descontar

                    lbPuntosASumar.Text = -puntosDescontados
                Else
                    'Usamos por cantidad
                    maxCantidad = ExtraeCampo(Ds.Tables(0).Rows(0).Item("MaximoCantidad"), 0)
                    ' Example: 230 points in blocks of 50 leave 200, and at 5 per block that is
                    ' 20. With a maximum of 15, the loop below stops at 150 points for 15.
                    puntosConsumir = puntosConsumir - puntosConsumir Mod ExtraeCampo(Ds.Tables(0).Rows(0).Item("puntosCantidad"), "")
                    If puntosConsumir = 0 Then
                        MsgBox("No tiene sufcientes puntos para gastar", MsgBoxStyle.Information)
                        ckGastar.Checked = False
                        Exit Sub
                    End If
                    descontar = (puntosConsumir * ExtraeCampo(Ds.Tables(0).Rows(0).Item("descontarCantidad"), 0)) / ExtraeCampo(Ds.Tables(0).Rows(0).Item("puntosCantidad"), 0)
                    'vamos bajando puntos en la cantidad que no pase del máximo descontado
                    Do While descontar > maxCantidad
                        puntosConsumir = puntosConsumir - 1
                        descontar = (puntosConsumir * ExtraeCampo(Ds.Tables(0).Rows(0).Item("descontarCantidad"), 0)) / ExtraeCampo(Ds.Tables(0).Rows(0).Item("puntosCantidad"), 0)
                    Loop

                    puntosDescontados = puntosConsumir

                    'si el ticket es menor que lo que hay que descontar usamos lo que podemos.
                    txtDescuento.Text = 0

                    'lo que queda a pagar

                    If descontar > txtTotalVenta.Text Then
                        'solo se gastan los puntos necesarios para cubrir la venta
                        puntosDescontados = Math.Max(0, Math.Min(puntosConsumir, Math.Ceiling(CDbl(txtTotalVenta.Text) * ExtraeCampo(Ds.Tables(0).Rows(0).Item("puntosCantidad"), 0) / ExtraeCampo(Ds.Tables(0).Rows(0).Item("descontarCantidad"), 0))))
                        'dejamos lo que no se ha podido descontar en el total
                        lbTotal.Text -= descontar
                        ' Writing txtTotalVenta raises its TextChanged handler, which recalculates
                        ' txtDescuento, lbTotal and the cash box from the new figure while Bloq is
                        ' set.
                        txtTotalVenta.Text = 0
                    Else
                        'Descontamos de la venta lo que corresponde
                        txtTotalVenta.Text -= descontar
                    End If
                    'ponemos el número de puntos que se van a descontar
                    lbPuntosASumar.Text = -puntosDescontados
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Estimates the points this sale earns, and skips the work while points are being spent so the
    ''' negative figure set by calcularGasto stays shown.
    ''' </summary>
    Private Sub calcularPuntosASumar()
        Dim Ds As New DataSet
        Dim Ds2 As New DataSet
        'Solo hacemos el cálculo si no se usa el crédito
        If Not ckGastar.Checked Then
            ConsultaSQL("Select puntos,cantidad,minticket from confpuntosporcantidad", Ds2)
            If Ds2.Tables(0).Rows.Count > 0 Then
                ' Points are earned only for a positive amount due that reaches the configured
                ' minimum ticket.
                If TextoNumerico(lbTotal.Text, "0") >= ExtraeCampo(Ds2.Tables(0).Rows(0).Item("minticket"), 0) And CDbl(TextoNumerico(lbTotal.Text, "0")) > 0 Then
                    If ExtraeCampo(Ds2.Tables(0).Rows(0).Item("cantidad"), 0) = 0 Or ExtraeCampo(Ds2.Tables(0).Rows(0).Item("puntos"), 0) = 0 Then
                        lbPuntosASumar.Text = 0
                    Else
                        ' Whole currency units are divided by the configured amount and multiplied
                        ' by the points per block. Example: 57.80 with 2 points per 10 gives 57 \
                        ' 10 = 5 blocks, so 10 points.
                        lbPuntosASumar.Text = (Math.Truncate(CDbl(TextoNumerico(lbTotal.Text, "0"))) \ ExtraeCampo(Ds2.Tables(0).Rows(0).Item("cantidad"), 0)) * ExtraeCampo(Ds2.Tables(0).Rows(0).Item("puntos"), 0)
                    End If
                Else
                    lbPuntosASumar.Text = 0
                End If
            End If
        End If
    End Sub

    Private Sub lblNombre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNombre.Click

    End Sub

    Private Sub lblNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNombre.TextChanged
        ' The points panel is shown once a customer name appears and points by amount are enabled;
        ' this handler only ever shows it.
        If ComunTPV.Ticket.PuntosPorCantidad = True And lblNombre.Text <> "" Then
            pPuntos.Visible = True
        End If
    End Sub
End Class
