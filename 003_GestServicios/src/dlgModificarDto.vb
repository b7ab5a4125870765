''' <summary>
''' Cambia el descuento de un ticket. El que lo abre pone Descuento (%), Total (el total sin
''' descuento) y TotalDescuento (el total con el descuento actual); con OK, Descuento es el nuevo
''' descuento y Total el total con ese descuento.
''' </summary>
Public Class dlgModificarDto
    Public Descuento As Double
    Public Total As Double
    Public TotalDescuento As Double

    Private Bloq As Boolean

    Private Sub dlgModificarDto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Bloq = False
        txtDescuento.Text = Format(Descuento, "0.00")
        txtTotal.Text = Format(TotalDescuento, "0.00")
        lbTotal.Text = Format(Total, "0.00")
        txtDescuento.SelectAll()
        Bloq = True
    End Sub

    Private Sub txtDescuento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescuento.TextChanged
        If Bloq = False Then Exit Sub
        Bloq = False
        FormatoTextBox(sender, 5)
        txtTotal.Text = Format(Total - Total * TextoNumerico(txtDescuento.Text, "0") / 100, "0.00")
        Bloq = True
    End Sub

    Private Sub txtTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotal.TextChanged
        If Bloq = False Then Exit Sub
        Bloq = False
        FormatoTextBox(sender, 5)
        ' El descuento que deja el ticket en el total escrito: 45 de 50 es un 10 %.
        If Total <> 0 Then txtDescuento.Text = Format(100 - TextoNumerico(txtTotal.Text, "0") * 100 / Total, "0.000")
        Bloq = True
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If TextoNumerico(txtDescuento.Text, "0") < 0 Then
            MsgBox("El descuento no puede ser negativo", MsgBoxStyle.Information)
            SetFocus2(txtDescuento)
            Exit Sub
        End If
        If TextoNumerico(txtTotal.Text, "0") < 0 Then
            MsgBox("El total del ticket no puede ser negativo", MsgBoxStyle.Information)
            SetFocus2(txtTotal)
            Exit Sub
        End If

        Descuento = TextoNumerico(txtDescuento.Text, "0")
        Total = TextoNumerico(txtTotal.Text, "0")

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgModificarDto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : btnCancelar.PerformClick()
            Case Keys.Enter : btnAceptar.PerformClick()
        End Select
    End Sub
End Class
