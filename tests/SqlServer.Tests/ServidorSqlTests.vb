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
            ' Values arrive as text, with dates written day/month/year and numbers quoted, so the
            ' server must convert them to each column's type. The expected count of 1 checks that
            ' ExecuteNonQuery reports the rows it affected.
            Assert.Equal(1, New SqlCommand("INSERT INTO Albaranes (NAlbaran, Fecha, Facturado, Total, Lineas) VALUES ('A1','31/12/2010 23:59:59','True','12.50','3')", con).ExecuteNonQuery())
            ' '01/02/10' must be read as 1 February 2010, as asserted below. ' 7.25' carries a
            ' leading space that the decimal conversion has to accept.
            Ejecutar(con, "INSERT INTO Albaranes (NAlbaran, Fecha, Facturado, Total, Lineas) VALUES ('A2','01/02/10','False',' 7.25',-1)")

            ' The table name is written in lower case, so identifiers must match without regard to
            ' case. The upper bound includes 23:59:59, so A1, which sits exactly on it, is still
            ' returned.
            Dim t = Consultar(con, "SELECT * FROM albaranes WHERE Fecha BETWEEN '01/01/2010' AND '31/12/2010 23:59:59' ORDER BY NAlbaran")
            Assert.Equal(2, t.Rows.Count)
            Dim fila = t.Rows(0)
            ' Assert.IsType checks the CLR type of the column as well as its value: datetime comes
            ' back as Date, bit as Boolean, decimal as Decimal and int as Integer.
            Assert.Equal(New Date(2010, 12, 31, 23, 59, 59), Assert.IsType(Of Date)(fila("Fecha")))
            Assert.True(Assert.IsType(Of Boolean)(fila("Facturado")))
            Assert.Equal(12.5D, Assert.IsType(Of Decimal)(fila("Total")))
            Assert.Equal(3, Assert.IsType(Of Integer)(fila("Lineas")))
            Assert.Equal(New Date(2010, 2, 1), CDate(t.Rows(1)("Fecha")))
            Assert.False(CBool(t.Rows(1)("Facturado")))

            Dim img As New SqlCommand("UPDATE Albaranes SET Firma=@Firma WHERE NAlbaran=@NAlbaran", con)
            img.Parameters.Add("@Firma", SqlDbType.Image).Value = New Byte() {1, 2, 3, 250}
            ' The key is bound as a Char parameter. The read below looks it up as 'a2', so both
            ' the parameter match and the literal match ignore case.
            img.Parameters.Add("@NAlbaran", SqlDbType.Char).Value = "A2"
            Assert.Equal(1, img.ExecuteNonQuery())
            ' The image column must return exactly the bytes written, including one above 127.
            Assert.Equal(New Byte() {1, 2, 3, 250}, New SqlCommand("SELECT Firma FROM Albaranes WHERE NAlbaran='a2'", con).ExecuteScalar())

            ' The DELETE runs inside the named transaction. Rolling back by the same name must
            ' restore both rows, which the COUNT afterwards checks on a command outside the
            ' transaction.
            Dim tr = con.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
            Assert.Equal(2, New SqlCommand("DELETE Albaranes", con, tr).ExecuteNonQuery())
            tr.Rollback("Transaccion")
            Assert.Equal(2, New SqlCommand("SELECT COUNT(*) FROM Albaranes", con).ExecuteScalar())

            ' A missing table must surface as SqlException, and its message must name the table.
            Dim ex = Assert.Throws(Of SqlException)(Sub() Ejecutar(con, "SELECT * FROM NoExiste"))
            Assert.Contains("NoExiste", ex.Message)
        End Using
    End Sub

    <Fact>
    Public Sub TraduceElDialectoDeLasConsultas()
        Using con As New SqlConnection(Cadena(NuevaBase()))
            con.Open()
            Ejecutar(con, "CREATE TABLE Familias (NFamilia nvarchar(2) NOT NULL PRIMARY KEY, Nombre nvarchar(50))")
            Ejecutar(con, "CREATE TABLE Articulos (NArticulo int NOT NULL PRIMARY KEY, Nombre nvarchar(50), NFamilia nvarchar(2), Precio decimal(18,4), Stock int, Alta datetime)")
            ' INSERT without INTO and INSERT without a column list (next line) are both accepted.
            Ejecutar(con, "INSERT Familias (NFamilia, Nombre) VALUES ('01','Tornillería')")
            Ejecutar(con, "INSERT INTO Familias VALUES ('02','Pinturas')")
            Ejecutar(con, "INSERT INTO Articulos VALUES (1,'Tornillo','01','0.10','100','15/01/2010')")
            Ejecutar(con, "INSERT INTO Articulos VALUES (2,'Tuerca','01','0.05',NULL,'16/02/2010')")
            ' Family '09' has no row in Familias, so Brocha is the unmatched article in the joins
            ' and the NOT IN below.
            Ejecutar(con, "INSERT INTO Articulos VALUES (3,'Brocha','09','3.5','7','31/12/2010 10:00')")

            ' Traced: rows from 2010 with month > 1 are NArticulo 2 (February) and 3 (December).
            ' DESC puts 3 first, so row 0 is Brocha, family '09', giving "No" and "Brocha (09)".
            ' Row 1 is Tuerca, whose NULL stock becomes 0.
            Dim t = Consultar(con, "SELECT TOP 2 ISNULL(Stock,0) AS Stock, CASE NFamilia WHEN '01' THEN 'Sí' ELSE 'No' END AS [Es tornillería], " &
                              "Nombre + ' (' + NFamilia + ')' AS Texto FROM Articulos WHERE YEAR(Alta)='2010' AND MONTH(Alta)>1 ORDER BY NArticulo DESC")
            Assert.Equal(2, t.Rows.Count)
            Assert.Equal("No", t.Rows(0)("Es tornillería"))
            Assert.Equal("Brocha (09)", t.Rows(0)("Texto"))
            Assert.Equal(0, t.Rows(1)("Stock"))
            ' 3 + 1 = 4, the way the programs work out the next code.
            Assert.Equal(4, New SqlCommand("SELECT MAX(NArticulo)+1 FROM Articulos", con).ExecuteScalar())

            t = Consultar(con, "SELECT a.Nombre, f.Nombre AS Familia FROM Articulos a LEFT OUTER JOIN Familias f ON f.NFamilia = a.NFamilia ORDER BY a.NArticulo")
            Assert.True(IsDBNull(t.Rows(2)("Familia")))
            ' Family '02' has no articles, so it is the only group whose count is 0.
            Assert.Equal("02", New SqlCommand("SELECT f.NFamilia FROM Articulos a RIGHT OUTER JOIN Familias f ON f.NFamilia = a.NFamilia GROUP BY f.NFamilia HAVING COUNT(a.NArticulo) = 0", con).ExecuteScalar())
            ' The 2 matched articles, plus unmatched Brocha, plus unmatched Pinturas, give 4 rows.
            Assert.Equal(4, New SqlCommand("SELECT COUNT(*) FROM Articulos a FULL OUTER JOIN Familias f ON f.NFamilia = a.NFamilia", con).ExecuteScalar())
            ' Only family '01' survives the inner join, so there is a single group and its sum is
            ' 0.10 + 0.05 = 0.15.
            Assert.Equal(0.15D, CDec(New SqlCommand("SELECT SUM(a.Precio) FROM Articulos a INNER JOIN Familias f ON f.NFamilia = a.NFamilia GROUP BY f.Nombre", con).ExecuteScalar()))
            Assert.Equal(0.15D, CDec(New SqlCommand("select sum(T.Precio) from (SELECT Precio FROM Articulos WHERE NFamilia IN ('01','02')) T", con).ExecuteScalar()))

            ' Text compares without case (and without accents under a _CI_AI collation); LIKE knows [..]; dates compare as dates.
            Dim cuenta = Function(sql As String) CInt(New SqlCommand("SELECT COUNT(*) FROM " & sql, con).ExecuteScalar())
            ' Tornillo is found although both the table name and the value are in upper case.
            Assert.Equal(1, cuenta("ARTICULOS WHERE nombre = 'TORNILLO'"))
            ' The bracket set matches Tuerca and Tornillo but not Brocha.
            Assert.Equal(2, cuenta("Articulos WHERE Nombre LIKE 't[uo]%'"))
            ' Under the default collation accents still count, so 'Tornillería' does not match;
            ' forcing the _CI_AI collation on the next line finds it.
            Assert.Equal(0, cuenta("Familias WHERE Nombre LIKE '%TORNILLERIA%'"))
            Assert.Equal(1, cuenta("Familias WHERE Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%TORNILLERIA%'"))
            ' The bounds compare as dates, so only 15/01/2010 falls in January.
            Assert.Equal(1, cuenta("Articulos WHERE Alta BETWEEN '01/01/2010' AND '31/01/2010 23:59:59'"))
            Assert.Equal(1, cuenta("Articulos WHERE NFamilia NOT IN (SELECT NFamilia FROM Familias)"))
            ' The placeholder row plus the 3 articles give 4.
            Assert.Equal(4, Consultar(con, "SELECT 0 AS Codigo, '< Seleccione >' AS Nombre UNION ALL SELECT NArticulo, Nombre FROM Articulos").Rows.Count)

            ' '000001' converts to the int 1, and Stock+'5' adds numerically: 100 + 5 = 105.
            Assert.Equal(1, New SqlCommand("UPDATE Articulos SET Stock=Stock+'5' WHERE NArticulo='000001'", con).ExecuteNonQuery())
            Assert.Equal(105, New SqlCommand("SELECT Stock FROM Articulos WHERE NArticulo=1", con).ExecuteScalar())
            Assert.Equal(2, New SqlCommand("DELETE Articulos WHERE NFamilia='01'", con).ExecuteNonQuery())

            ' The joined UPDATE form is refused with an error that names that form.
            Dim ex = Assert.Throws(Of SqlException)(Sub() Ejecutar(con, "UPDATE Articulos SET Stock=0 FROM Articulos INNER JOIN Familias ON Familias.NFamilia=Articulos.NFamilia"))
            Assert.Contains("UPDATE ... FROM", ex.Message)
        End Using
    End Sub

    <Fact>
    Public Sub CreaCambiaYBorraBasesYTablas()
        Dim nombre = "Empresa" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using con As New SqlConnection(Cadena("master"))
            con.Open()
            ' The bracketed name together with ON PRIMARY and LOG ON file clauses, as the
            ' installer writes them, must create a usable database.
            Ejecutar(con, "CREATE DATABASE [" & nombre & "] ON PRIMARY (NAME = " & nombre & ", FILENAME = 'C:\Datos\" & nombre & ".mdf', SIZE = 3MB, FILEGROWTH = 10%) " &
                     "LOG ON (NAME = " & nombre & "_log, FILENAME = 'C:\Datos\" & nombre & ".ldf', SIZE = 1MB, FILEGROWTH = 10%)")
            ' The open connection moves into the new database instead of reconnecting.
            con.ChangeDatabase(nombre)
            ' The batch ends in a line break so that further statements can follow it in one
            ' batch. IF NOT EXISTS makes the rerun below harmless once the table exists.
            Dim crea = "IF NOT EXISTS (SELECT * FROM sysobjects WHERE name = 'Marcas') CREATE TABLE Marcas (NMarca nvarchar(4) NOT NULL PRIMARY KEY, Nombre nvarchar(50), Notas nvarchar(max))" & vbCrLf
            ' The statements are separated only by line breaks. The default constraint gives the
            ' inserted row Activa = 1 even though the INSERT leaves that column out.
            Ejecutar(con, crea & "ALTER TABLE Marcas ADD Activa bit" & vbCrLf & "ALTER TABLE Marcas ADD CONSTRAINT DF_Marcas_Activa DEFAULT ((1)) FOR Activa" & vbCrLf & "INSERT Marcas (NMarca, Nombre) VALUES ('0001','ACME')")
            Ejecutar(con, crea)
            Assert.True(CBool(New SqlCommand("SELECT Activa FROM Marcas WHERE NMarca='0001'", con).ExecuteScalar()))
            Ejecutar(con, "DROP TABLE Marcas")
            Assert.Throws(Of SqlException)(Sub() Ejecutar(con, "SELECT * FROM Marcas"))

            ' The connection has to leave the database before that database can be dropped.
            con.ChangeDatabase("master")
            Assert.Equal(1, Consultar(con, "SELECT name FROM master.dbo.sysdatabases WHERE name = N'" & nombre & "'").Rows.Count)
            Ejecutar(con, "IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = N'" & nombre & "') DROP DATABASE [" & nombre & "]")
            Assert.Equal(0, Consultar(con, "SELECT name FROM master.dbo.sysdatabases WHERE name = N'" & nombre & "'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CopiaTransaccionesYReinicioDeLaConexion()
        Dim nombre = NuevaBase()
        Dim copia = IO.Path.Combine(IO.Path.GetTempPath(), nombre & ".bak")
        Using con As New SqlConnection(Cadena(nombre))
            con.Open()
            Ejecutar(con, "CREATE TABLE Tickets (NTicket int)")
            Ejecutar(con, "INSERT INTO Tickets VALUES (1)")
            ' The backup holds the one ticket, taken before the DELETE, so the restore below must
            ' bring the count back to 1.
            Ejecutar(con, "BACKUP DATABASE [" & nombre & "] TO DISK = '" & copia & "'")
            Ejecutar(con, "DELETE Tickets")
            ' The transaction is opened and rolled back with T-SQL rather than SqlTransaction, so
            ' the insert of 5 leaves the count at 0.
            Ejecutar(con, "BEGIN TRANSACTION")
            Ejecutar(con, "INSERT INTO Tickets VALUES (5)")
            Ejecutar(con, "ROLLBACK")
            Assert.Equal(0, New SqlCommand("SELECT COUNT(*) FROM Tickets", con).ExecuteScalar())
            ' The connection closes while in master. The next connection, with the same string,
            ' must still start in the initial catalog, which DB_NAME checks.
            con.ChangeDatabase("master")
        End Using
        Using con As New SqlConnection(Cadena(nombre))
            con.Open()
            Assert.Equal(nombre, New SqlCommand("SELECT DB_NAME()", con).ExecuteScalar())
            con.ChangeDatabase("master")
            ' The restore runs from master, and WITH REPLACE overwrites the database that already
            ' exists.
            Ejecutar(con, "RESTORE DATABASE [" & nombre & "] FROM DISK = '" & copia & "' WITH REPLACE")
            con.ChangeDatabase(nombre)
            Assert.Equal(1, New SqlCommand("SELECT COUNT(*) FROM Tickets", con).ExecuteScalar())
        End Using
        IO.File.Delete(copia)
    End Sub

End Class
