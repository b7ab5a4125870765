Imports System.Data.SqlClient

''' <summary>
''' Actualiza los precios de los artículos dados de alta con los del archivo de traspaso de Baselec
''' (RutaArchivoBaselec, configurado en dlgConfigTraspaso), buscándolos por referencia: el precio
''' del archivo es el coste, y el PVP se recalcula con el margen del artículo, sobre el PVP o sobre
''' el neto según CalculoMargenPvp.
''' </summary>
Public Class dlgTraspaso2

    Private Sub dlgTraspaso2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbRuta.Text = RutaArchivoBaselec
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Archivo As DataTable
        Dim Comando As SqlCommand
        Dim Actualizados As Integer

        Archivo = LeerArchivoBaselec()
        If Archivo Is Nothing Then Exit Sub

        Comando = New SqlCommand("UPDATE Articulos SET CosteSinIVA=@Coste, Precio=CASE WHEN isNull(CalculoMargenPvp,0)=1 AND isNull(Beneficio1,0)<100 THEN @Coste/(1-isNull(Beneficio1,0)/100) ELSE @Coste*(1+isNull(Beneficio1,0)/100) END WHERE Referencia=@Referencia", Conexion)
        Barra.Maximum = Archivo.Rows.Count
        Barra.Value = 0
        Try
            Conexion.Open()
            For Each Fila As DataRow In Archivo.Rows
                Barra.Value += 1
                Application.DoEvents()
                If CStr(ExtraeCampo(CampoBaselec(Fila, "Referencia", 0), "")) = "" Then Continue For
                Comando.Parameters.Clear()
                Comando.Parameters.AddWithValue("@Referencia", CStr(ExtraeCampo(CampoBaselec(Fila, "Referencia", 0), "")))
                Comando.Parameters.AddWithValue("@Coste", CDec(Val(Replace(CStr(ExtraeCampo(CampoBaselec(Fila, "Precio", 2), "0")), ",", "."))))
                Actualizados += Comando.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            Conexion.Close()
        End Try
        MsgBox("Artículos actualizados: " & Actualizados, MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

End Class
