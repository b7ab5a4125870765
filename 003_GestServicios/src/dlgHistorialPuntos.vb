Imports System.Data.SqlClient

''' <summary>
''' Los tickets del cliente nCliente con los puntos que sumó o gastó cada uno (CabTicket.Puntos), y
''' los puntos que tiene ahora.
''' </summary>
Public Class dlgHistorialPuntos
    Public nCliente As String

    Private Sub dlgHistorialPuntos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Ds As New DataSet
        Dim Comando As New SqlCommand("SELECT NTicket,Fecha_Hora,Total,Puntos FROM CabTicket WHERE Cliente=@Cliente AND isnull(Puntos,0)<>0 ORDER BY Fecha_Hora DESC", Conexion)
        Comando.Parameters.AddWithValue("@Cliente", nCliente)
        Try
            Dim Adaptador As New SqlDataAdapter(Comando)
            Adaptador.Fill(Ds, "Tickets")
            Comando.CommandText = "SELECT Puntos FROM Clientes WHERE NCliente=@Cliente"
            Adaptador.Fill(Ds, "Cliente")
        Catch ex As Exception
            MsgBox("Error en la consulta a la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        Finally
            Conexion.Close()
        End Try
        For Each Dr As DataRow In Ds.Tables(0).Rows
            Dim Item As ListViewItem = lstHistorial.Items.Add(ExtraeCampo(Dr("NTicket"), ""))
            Item.SubItems.Add(ExtraeCampo2(Dr("Fecha_Hora"), ""))
            Item.SubItems.Add(Format(ExtraeCampo(Dr("Total"), 0), DecimVenta))
            Item.SubItems.Add(Format(ExtraeCampo(Dr("Puntos"), 0), "0.##"))
        Next
        If Ds.Tables(1).Rows.Count > 0 Then lbPuntos.Text = Format(ExtraeCampo(Ds.Tables(1).Rows(0)("Puntos"), 0), "0.##")
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dlgHistorialPuntos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
