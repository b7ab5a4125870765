''' <summary>
''' Asks for an amount, filled in from ComunTPV.Ticket.CambioCierre with two decimals and fully
''' selected so that typing replaces it. Each text change passes the box to FormatoTextBox with 6.
''' On KeyDown, despite the handler's name, Enter clicks Accept and Escape clicks Cancel. Accept
''' rejects text that IsNumeric refuses: it shows a message, refocuses the box and sets DialogResult
''' to None to keep the dialog open. Otherwise it returns OK, leaving the amount in txtCantidad
''' without storing it anywhere.
''' </summary>
Public Class dlgCambioEnCaja

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged

        FormatoTextBox(sender, 6)

    End Sub

    Private Sub dlgCambioEnCaja_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtCantidad.Text = Format(ComunTPV.Ticket.CambioCierre, "0.00")
        txtCantidad.SelectAll()

    End Sub

    Private Sub dlgCambioEnCaja_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Enter Then
            btnAceptar.PerformClick()
        End If
        If e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If Not IsNumeric(txtCantidad.Text) Then
            MsgBox("Indique una cantidad válida", MsgBoxStyle.Information)
            SetFocus2(txtCantidad)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
