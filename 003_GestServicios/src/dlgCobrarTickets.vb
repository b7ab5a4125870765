''' <summary>
''' Cobro de una vez de los tickets pendientes que el que lo abre pone en lstPendientes (con el
''' pendiente en lblPendiente y lbTotal, y la suma de sus totales en ImpTotal). Con OK deja en
''' ResulVenta cómo se paga: Pago 1 efectivo o 2 tarjeta, y Tarjeta.
''' </summary>
Public Class dlgCobrarTickets
    Public ImpTotal As Double

    Private Sub dlgCobrarTickets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblImpTotal.Text = Format(ImpTotal, "##,###,##0.00")
        Me.ckImprimir.Checked = ComunTPV.Ticket.Ticket
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Me.OpEfectivo.Checked Then
            ResulVenta.Pago = 1
            ResulVenta.Tarjeta = ""
        Else
            ResulVenta.Pago = 2
            If Me.opVisa.Checked Then ResulVenta.Tarjeta = "VISA"
            If Me.opMaster.Checked Then ResulVenta.Tarjeta = "MASTCARD"
            If Me.op6000.Checked Then ResulVenta.Tarjeta = "6000"
            If Me.op4B.Checked Then ResulVenta.Tarjeta = "4B"
            If Me.opServRed.Checked Then ResulVenta.Tarjeta = "SERVRED"
            If Me.opAmex.Checked Then ResulVenta.Tarjeta = "AMEX"
            If Me.opOtras.Checked Then ResulVenta.Tarjeta = "OTRAS"
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgCobrarTickets_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter : Me.btnAceptar.PerformClick()
            Case Keys.Escape : Me.btnCancelar.PerformClick()
            Case Keys.F2 : Me.OpEfectivo.Checked = True
        End Select
    End Sub

    Private Sub OpEfectivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpEfectivo.CheckedChanged
        Me.grTarjetas.Visible = Not Me.OpEfectivo.Checked
    End Sub

    Private Sub OpTarjeta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpTarjeta.CheckedChanged
        If Me.OpTarjeta.Checked Then Me.opVisa.Checked = True
    End Sub
End Class
