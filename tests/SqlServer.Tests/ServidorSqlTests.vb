Imports System.Data.SqlClient
Imports Xunit

''' <summary>The SQL Server stand-in (stubs/SqlServer, started by tests/run on 1433 and UDP 1434), reached through
''' System.Data.SqlClient with the connection string that the programs build.</summary>
Public Class ServidorSqlTests

    Private Shared Function Cadena(ByVal baseDatos As String) As String
        Return "workstation id=(local)\QUAVORIA;packet size=4096;data source=(local)\QUAVORIA;user id=sa;pwd=1234;initial catalog=" & baseDatos & ";"
    End Function

    Private Shared Sub Ejecutar(ByVal con As SqlConnection, ByVal sql As String)
        Dim cmd As New SqlCommand(sql, con)
        cmd.ExecuteNonQuery()
    End Sub

    Private Shared Function Consultar(ByVal con As SqlConnection, ByVal sql As String) As DataTable
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter(sql, con)
        da.Fill(ds)
        Return ds.Tables(0)
    End Function

    ''' <summary>A new database, created from master as the installer does.</summary>
    Private Shared Function NuevaBase() As String
        Dim nombre = "Prueba" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using con As New SqlConnection(Cadena("master"))
            con.Open()
            Ejecutar(con, "CREATE DATABASE " & nombre)
        End Using
        Return nombre
    End Function

    <Fact>
    Public Sub GuardaYDevuelveLosDatosConSusTipos()
        Using con As New SqlConnection(Cadena(NuevaBase()))
            con.Open()
            Ejecutar(con, "CREATE TABLE Albaranes (NAlbaran nvarchar(10) NOT NULL PRIMARY KEY, Fecha datetime, Facturado bit, Total decimal(18,2), Lineas int, Firma image)")
            Dim cmd As New SqlCommand("INSERT INTO Albaranes (NAlbaran, Fecha, Facturado, Total, Lineas) VALUES ('A1','31/12/2010 23:59:59','True','12.50','3')", con)
            Assert.Equal(1, cmd.ExecuteNonQuery())
            Ejecutar(con, "INSERT INTO Albaranes (NAlbaran, Fecha, Facturado, Total, Lineas) VALUES ('A2','01/02/10','False',' 7.25',-1)")

            Dim t = Consultar(con, "SELECT * FROM albaranes WHERE Fecha BETWEEN '01/01/2010' AND '31/12/2010 23:59:59' ORDER BY NAlbaran")
            Assert.Equal(2, t.Rows.Count)
            Dim fila = t.Rows(0)
            Assert.Equal(New Date(2010, 12, 31, 23, 59, 59), Assert.IsType(Of Date)(fila("Fecha")))
            Assert.True(Assert.IsType(Of Boolean)(fila("Facturado")))
            Assert.Equal(12.5D, Assert.IsType(Of Decimal)(fila("Total")))
            Assert.Equal(3, Assert.IsType(Of Integer)(fila("Lineas")))
            Assert.Equal(New Date(2010, 2, 1), CDate(t.Rows(1)("Fecha")))
            Assert.False(CBool(t.Rows(1)("Facturado")))

            Dim img As New SqlCommand("UPDATE Albaranes SET Firma=@Firma WHERE NAlbaran=@NAlbaran", con)
            img.Parameters.Add("@Firma", SqlDbType.Image).Value = New Byte() {1, 2, 3, 250}
            img.Parameters.Add("@NAlbaran", SqlDbType.Char).Value = "A2"
            Assert.Equal(1, img.ExecuteNonQuery())
            Assert.Equal(New Byte() {1, 2, 3, 250}, New SqlCommand("SELECT Firma FROM Albaranes WHERE NAlbaran='a2'", con).ExecuteScalar())

            Dim tr = con.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
            Dim borra As New SqlCommand("DELETE Albaranes", con, tr)
            Assert.Equal(2, borra.ExecuteNonQuery())
            tr.Rollback("Transaccion")
            Assert.Equal(2, New SqlCommand("SELECT COUNT(*) FROM Albaranes", con).ExecuteScalar())

            Dim ex = Assert.Throws(Of SqlException)(Sub() Ejecutar(con, "SELECT * FROM NoExiste"))
            Assert.Contains("NoExiste", ex.Message)
        End Using
    End Sub

End Class
