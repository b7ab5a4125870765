''' <summary>
''' Los tickets del cliente nCliente con los puntos que sumó o gastó cada uno (CabTicket.Puntos), y
''' los puntos que tiene ahora.
''' </summary>
Public Class dlgHistorialPuntos
    Public nCliente As String

    Private Sub dlgHistorialPuntos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only tickets whose points are not zero, with null counted as zero, newest first.
        For Each Dr As DataRow In ConsultaSQLParametros("SELECT NTicket,Fecha_Hora,Total,Puntos FROM CabTicket WHERE Cliente=@p0 AND isnull(Puntos,0)<>0 ORDER BY Fecha_Hora DESC", nCliente).Rows
            Dim Item As ListViewItem = lstHistorial.Items.Add(ExtraeCampo(Dr("NTicket"), ""))
            Item.SubItems.Add(ExtraeCampo2(Dr("Fecha_Hora"), ""))
            Item.SubItems.Add(Format(ExtraeCampo(Dr("Total"), 0), DecimVenta))
            ' "0.##" drops trailing zeros after the point: 10 shows as "10" and 12.5 as "12.5".
            Item.SubItems.Add(Format(ExtraeCampo(Dr("Puntos"), 0), "0.##"))
        Next
        Dim Cliente As DataTable = ConsultaSQLParametros("SELECT Puntos FROM Clientes WHERE NCliente=@p0", nCliente)
        ' With no such client, lbPuntos keeps the text it already had.
        If Cliente.Rows.Count > 0 Then lbPuntos.Text = Format(ExtraeCampo(Cliente.Rows(0)("Puntos"), 0), "0.##")
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dlgHistorialPuntos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
