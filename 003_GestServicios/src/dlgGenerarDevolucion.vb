''' <summary>
''' Devolución de dinero de un ticket: lo que se devuelve ahora (txtEntrega) de lblTotal, y cómo
''' (Pago 1 efectivo, 2 tarjeta, con Tarjeta). Con OK el que lo abre lee txtEntrega, lblPendiente,
''' Pago, Tarjeta e Imprimir.
''' </summary>
Public Class dlgGenerarDevolucion
    ''' <summary>
    ''' Stays empty for cash; for a card payment it holds the name of the chosen card option.
    ''' </summary>
    Public Tarjeta As String = ""
    ''' <summary>
    ''' 1 for cash, 2 for card, as set by Aceptar.
    ''' </summary>
    Public Pago As Integer = 1
    Public Imprimir As Boolean = False

    Private Sub dlgGenerarDevolucion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The print box starts as ComunTPV.Ticket.Ticket says.
        Me.ckImprimir.Checked = ComunTPV.Ticket.Ticket
        ' Run on load so lblPendiente shows the whole total before anything is typed.
        Calcular()
    End Sub

    Private Sub txtEntrega_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntrega.TextChanged
        FormatoTextBox(sender, 5)
        Calcular()
    End Sub

    Private Sub Calcular()
        ' Empty or non-numeric text counts as 0: a total of 50 with 20 returned gives a pending
        ' 30.00, and nothing typed leaves the whole 50.00 pending.
        Dim Total As Double = TextoNumerico(Me.lblTotal.Text, "0")
        Dim Entrega As Double = TextoNumerico(Me.txtEntrega.Text, "0")
        Me.lblPendiente.Text = Format(Total - Entrega, "##,###,##0.00")
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Returning exactly the total is allowed and leaves 0.00 pending.
        If TextoNumerico(Me.txtEntrega.Text, "0") > TextoNumerico(Me.lblTotal.Text, "0") Then
            MsgBox("La cantidad devuelta supera el total de la devolución", MsgBoxStyle.Information)
            SetFocus2(txtEntrega)
            Exit Sub
        End If

        If Me.opVisa.Checked Then Tarjeta = "VISA"
        If Me.opMaster.Checked Then Tarjeta = "MASTCARD"
        If Me.op6000.Checked Then Tarjeta = "6000"
        If Me.op4B.Checked Then Tarjeta = "4B"
        If Me.opServRed.Checked Then Tarjeta = "SERVRED"
        If Me.opAmex.Checked Then Tarjeta = "AMEX"
        If Me.opOtras.Checked Then Tarjeta = "OTRAS"
        ' Cash clears Tarjeta even if a card option is still checked.
        If Me.OpEfectivo.Checked Then
            Pago = 1
            Tarjeta = ""
        Else
            Pago = 2
        End If
        Imprimir = Me.ckImprimir.Checked

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgGenerarDevolucion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter : Me.btnAceptar.PerformClick()
            Case Keys.Escape : Me.btnCancelar.PerformClick()
            ' F2 switches the payment to cash.
            Case Keys.F2 : Me.OpEfectivo.Checked = True
        End Select
    End Sub

    Private Sub OpEfectivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpEfectivo.CheckedChanged
        ' The card options are shown only for card payment.
        Me.grTarjetas.Visible = Not Me.OpEfectivo.Checked
    End Sub

    Private Sub OpTarjeta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpTarjeta.CheckedChanged
        ' Picking card preselects VISA, so a card name is set without a further click.
        If Me.OpTarjeta.Checked Then Me.opVisa.Checked = True
    End Sub
End Class
