''' <summary>
''' Elige cómo se imprime el cierre de caja: TipoCierre 0 en la impresora de tickets, 1 en folio A4.
''' </summary>
Public Class dlgImpCierre
    Public TipoCierre As Integer = 0

    Private Sub btnTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicket.Click
        TipoCierre = 0
        Me.Close()
    End Sub

    Private Sub btnA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnA4.Click
        TipoCierre = 1
        Me.Close()
    End Sub
End Class
