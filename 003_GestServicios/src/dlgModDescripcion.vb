''' <summary>
''' Pide la descripción de la línea que se añade al ticket. El que lo abre pone la descripción en
''' txtDescripcion y, si Aceptar, la lee de nuevo.
''' </summary>
Public Class dlgModDescripcion
    Public Aceptar As Boolean = False

    Private Sub dlgModDescripcion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetFocus2(txtDescripcion)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Aceptar = False
        Me.Close()
    End Sub

    Private Sub dlgModDescripcion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : btnAceptar.PerformClick()
            Case Keys.Escape : btnCancelar.PerformClick()
        End Select
    End Sub
End Class
