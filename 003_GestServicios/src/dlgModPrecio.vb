''' <summary>
''' Pide el precio de la línea que se añade al ticket. El que lo abre pone el precio en txtPrecio
''' y, si Aceptar, toma lblPrecio: el precio escrito con los decimales de venta.
''' </summary>
Public Class dlgModPrecio
    Public Aceptar As Boolean = False

    Private Sub dlgModPrecio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetFocus2(txtPrecio)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        FormatoTextBox(sender, 5)
        lblPrecio.Text = Format(TextoNumerico(txtPrecio.Text, "0"), DecimVenta)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not IsNumeric(txtPrecio.Text) Then
            MsgBox("Introduzca un precio", MsgBoxStyle.Exclamation)
            SetFocus2(txtPrecio)
            Exit Sub
        End If
        Aceptar = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Aceptar = False
        Me.Close()
    End Sub

    Private Sub dlgModPrecio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : btnAceptar.PerformClick()
            Case Keys.Escape : btnCancelar.PerformClick()
        End Select
    End Sub
End Class
