''' <summary>
''' Pide la cantidad de la línea que se añade al ticket. El que lo abre pone la cantidad en
''' txtCantidad y, si Aceptar, lee txtCantidad y ckDevolucion (la línea se devuelve: cantidad en negativo).
''' </summary>
Public Class dlgModCantidad
    Public Aceptar As Boolean = False

    Private Sub dlgModCantidad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetFocus2(txtCantidad)
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not IsNumeric(txtCantidad.Text) Then
            MsgBox("Introduzca una cantidad", MsgBoxStyle.Exclamation)
            SetFocus2(txtCantidad)
            Exit Sub
        End If
        Aceptar = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Aceptar = False
        Me.Close()
    End Sub

    Private Sub dlgModCantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : btnAceptar.PerformClick()
            Case Keys.Escape : btnCancelar.PerformClick()
            Case Keys.F2 : ckDevolucion.Checked = Not ckDevolucion.Checked
        End Select
    End Sub
End Class
