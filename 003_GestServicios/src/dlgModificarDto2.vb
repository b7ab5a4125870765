''' <summary>
''' A dialog for editing a discount percentage and the pending amount of a ticket, keeping both
''' boxes and the discounted-total label in step. The caller sets Descuento, Total and Pendiente
''' before showing it, and Load writes them into the controls. Editing either box recalculates the
''' other through the Bloq flag, which stops each handler's own writes from re-triggering the other
''' handler. Accept rejects negative values, stores Descuento and Pendiente back and closes with OK.
''' </summary>
Public Class dlgModificarDto2
    Public Descuento As Double
    Public Total As Double
    Public Pendiente As Double

    ''' <summary>
    ''' When false, both TextChanged handlers exit at once. Each handler clears it while writing to
    ''' the other box, and Load clears it while seeding the boxes.
    ''' </summary>
    Private Bloq As Boolean

    Private Sub txtDescuento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescuento.TextChanged
        If Bloq = False Then Exit Sub
        Bloq = False
        FormatoTextBox(sender, 5)

        Dim nDescuento As Double
        Dim nPendiente As Double
        Dim nTotalDco As Double
        Dim nTotalOr As Double

        nDescuento = IIf(txtDescuento.Text = "", 0, txtDescuento.Text)

        ' For example, Total 200 with a 10 percent discount gives 200 - 2000/100 = 180.
        nTotalDco = Total - (Total * nDescuento) / 100
        lbTotal.Text = Format(nTotalDco, "0.00")


        ' The pending amount shifts by the change in the discounted total: Pendiente 50, Total 200
        ' and 180 give 30.
        txtTotal.Text = Format(Pendiente - Total + nTotalDco, "0.00")

        Bloq = True
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Empty text counts as zero and passes these checks.
        If txtDescuento.Text <> "" AndAlso txtDescuento.Text < 0 Then
            MsgBox("El descuento no puede ser negativo", MsgBoxStyle.Information)
            txtDescuento.SelectAll()
            txtDescuento.Focus()
            Exit Sub
        End If
        If txtTotal.Text <> "" AndAlso txtTotal.Text < 0 Then
            MsgBox("El total del ticket no puede ser negativo", MsgBoxStyle.Information)
            txtTotal.SelectAll()
            txtTotal.Focus()
            Exit Sub
        End If

        Descuento = IIf(txtDescuento.Text = "", 0, txtDescuento.Text)
        Pendiente = IIf(txtTotal.Text = "", 0, txtTotal.Text)

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgPendienteTicket_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Bloq = False
        txtDescuento.Text = Format(Descuento, "0.00")
        txtTotal.Text = Format(Pendiente, "0.00")
        lbTotal.Text = Format(Total, "0.00")
        txtDescuento.SelectAll()
        Bloq = True
    End Sub

    Private Sub dlgPendienteTicket_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : btnCancelar.PerformClick()
            Case Keys.Enter
                ' Enter moves focus onward through SendEnter, except from txtTotal or while
                ' txtTotal is hidden, where it accepts.
                If Not Me.ActiveControl.Name = "txtTotal" And txtTotal.Visible = True Then
                    SendEnter(Me)
                ElseIf Not Me.ActiveControl.Name = "txtDescuento" And txtTotal.Visible = False Then
                    btnAceptar.PerformClick()
                Else
                    btnAceptar.PerformClick()
                End If
        End Select
    End Sub

    Private Sub txtTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotal.TextChanged
        If Bloq = False Then Exit Sub
        Bloq = False
        FormatoTextBox(sender, 5)

        Dim nTotalCon As Double
        Dim nTotalDco As Double
        Dim nDescuento As Double

        nTotalCon = IIf(txtTotal.Text = "", 0, txtTotal.Text)
        ' This inverts the discount formula: entering 30 with Pendiente 50 and Total 200 gives
        ' 180, and then 100 - 90 = 10 percent.
        nTotalDco = nTotalCon - Pendiente + Total
        nDescuento = 100 - ((nTotalDco / Total)) * 100

        ' With Total zero there is no usable percentage, so the discount box keeps its value.
        If Total <> 0 Then txtDescuento.Text = Format(nDescuento, "0.000")
        lbTotal.Text = Format(nTotalDco, "0.00")

        Bloq = True
    End Sub

End Class
