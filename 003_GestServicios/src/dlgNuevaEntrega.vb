''' <summary>
''' Takes a payment towards the ticket total shown in lblTotal. Calcular compares the amount typed
''' in txtEntrega with that total and keeps the pending amount up to date, adding a percentage
''' discount when CheckBox1 is ticked. On Accept, an amount above the total is rejected; otherwise
''' the dialog fills Tarjeta, Pago and Imprimir and closes with OK, and the caller reads those
''' fields together with Descuento. lblTotal must already hold the total when Load runs, because
''' Load calls Calcular.
''' </summary>
Public Class dlgNuevaEntrega
    Public Tarjeta As String
    Public Pago As Integer
    ''' <summary>
    ''' Set only by Calcular, and it stays 0 unless CheckBox1 is ticked and the amount is below the
    ''' total.
    ''' </summary>
    Public Descuento As Double

    Public Imprimir As Boolean = False

    Private Sub txtEntrega_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntrega.TextChanged
        ' Recalculates on every edit so the pending and discount fields follow the typed amount.
        FormatoTextBox(sender, 6)
        Calcular()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Pendiente As Double
        Dim Entregado As Double
        Pendiente = CDbl(TextoNumerico(Me.lblTotal.Text, "0"))
        Entregado = CDbl(TextoNumerico(Me.txtEntrega.Text, "0"))
        ' An amount equal to the total is accepted; only an overpayment stops here, and the dialog
        ' stays open.
        If Pendiente < Entregado Then
            MsgBox("La cantidad entregada supera el valor pendiente del ticket", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Tarjeta is taken from the checked card option even when cash is chosen, and keeps its
        ' earlier value if no option is checked.
        If Me.opVisa.Checked Then Tarjeta = "VISA"
        If Me.opMaster.Checked Then Tarjeta = "MASTCARD"
        If Me.op6000.Checked Then Tarjeta = "6000"
        If Me.op4B.Checked Then Tarjeta = "4B"
        If Me.opServRed.Checked Then Tarjeta = "SERVRED"
        If Me.opAmex.Checked Then Tarjeta = "AMEX"
        If Me.opOtras.Checked Then Tarjeta = "OTRAS"

        ' Pago is 1 for cash and 2 for any other choice.
        If Me.OpEfectivo.Checked Then
            Pago = 1
        Else
            Pago = 2
        End If
        If Me.ckImprimir.Checked Then
            Imprimir = True
        Else
            Imprimir = False
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    ''' <summary>
    ''' With CheckBox1 ticked, a short payment counts as settled with a discount: total 50 and
    ''' amount 40 give pending 0.00 and Descuento 100 - 4000/50 = 20. Otherwise pending is total
    ''' minus amount, for example 10.00, and the discount is 0.
    ''' </summary>
    Private Sub Calcular()
        Dim Total As Double
        Dim Entrega As Double

        Total = CDbl(TextoNumerico(Me.lblTotal.Text, "0"))
        Entrega = CDbl(TextoNumerico(Me.txtEntrega.Text, "0"))

        ' Reset first so a discount from an earlier call cannot survive into the branches that do
        ' not set it.
        Descuento = 0
        If Me.CheckBox1.Checked Then
            If Entrega < Total Then
                Me.lblPendiente.Text = "0.00"
                Descuento = 100 - (Entrega * 100) / Total
                Me.TXTDescuento.Text = Format((Descuento), "##,###,##0.00")
            Else
                Me.lblPendiente.Text = Format((Total - Entrega), "##,###,##0.00")
                Me.TXTDescuento.Text = "0.00"
            End If
        Else
            Me.lblPendiente.Text = Format((Total - Entrega), "##,###,##0.00")
            Me.TXTDescuento.Text = "0.00"
        End If
    End Sub

    Private Sub dlgPendienteTicket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ckImprimir.Checked = ComunTPV.Ticket.Ticket
        If Not ComunTPV.Ticket.Ticket Then Imprimir = False
        Calcular()
    End Sub

    Private Sub dlgPendienteTicket_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Enter and Escape go through the buttons, so they run the same validation and closing
        ' code.
        Select Case e.KeyCode
            Case Keys.Enter
                Me.btnAceptar.PerformClick()

            Case Keys.Escape
                Me.btnCancelar.PerformClick()

            Case Keys.F4
                ' Visible is false while grTarjetas is hidden, so F4 to F10 pick a card only when
                ' card payment is selected.
                If Me.opVisa.Visible Then
                    Me.opVisa.PerformClick()
                End If
            Case Keys.F5
                If Me.opMaster.Visible Then
                    Me.opMaster.PerformClick()
                End If
            Case Keys.F6
                If Me.op6000.Visible Then
                    Me.op6000.PerformClick()
                End If
            Case Keys.F7
                If Me.op4B.Visible Then
                    Me.op4B.PerformClick()
                End If
            Case Keys.F8
                If Me.opServRed.Visible Then
                    Me.opServRed.PerformClick()
                End If
            Case Keys.F9
                If Me.opAmex.Visible Then
                    Me.opAmex.PerformClick()
                End If
            Case Keys.F10
                If Me.opOtras.Visible Then
                    Me.opOtras.PerformClick()
                End If
        End Select

    End Sub

    Private Sub OpEfectivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpEfectivo.CheckedChanged
        Me.grTarjetas.Visible = False
    End Sub

    Private Sub OpTarjeta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpTarjeta.CheckedChanged
        Me.grTarjetas.Visible = True
        ' Every change of this option reselects Visa, so the card choice restarts there.
        Me.opVisa.Checked = True
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Calcular depends on this box, so the discount panel visibility and the figures are
        ' refreshed together.
        pDescuento.Visible = Me.CheckBox1.Checked
        Calcular()
    End Sub
End Class
