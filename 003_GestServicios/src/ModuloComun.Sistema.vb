Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

''' <summary>
''' Servicios del sistema: la base de datos MySQL del distribuidor (licencias y fecha de la última
''' actualización del catálogo de artículos), la descarga de sus ficheros por FTP y la lectura del
''' escáner de códigos de barras.
''' </summary>
Partial Module ModuloComun

    ' Base de datos MySQL del distribuidor, tabla Nornelor.
    Private ConexionDistribuidor As MySqlConnection

    ''' <summary>
    ''' Prepara la conexión con la base de datos MySQL del distribuidor y comprueba que responde.
    ''' </summary>
    Public Function ConexionMySQL() As Boolean
        Try
            ConexionDistribuidor = New MySqlConnection("server=www.proveedor.example;user id=nornelor;password=<mysql-password>;database=nornelor")
            ConexionDistribuidor.Open()
            ConexionDistribuidor.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Devuelve en Datos el resultado de la consulta sobre la base de datos del distribuidor. Si hay
    ''' un error se muestra y Datos queda con una tabla vacía.
    ''' </summary>
    Public Sub ConsultaMySQL(ByVal Sql As String, ByRef Datos As DataSet)
        Datos = New DataSet
        Try
            Dim Adaptador As New MySqlDataAdapter(Sql, ConexionDistribuidor)
            Adaptador.Fill(Datos)
        Catch ex As Exception
            MsgBox("Error en la consulta a la base de datos del distribuidor:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            ConexionDistribuidor.Close()
        End Try
        If Datos.Tables.Count = 0 Then Datos.Tables.Add()
    End Sub

    Public Sub EjecutaMySQL(ByVal Sql As String)
        Try
            ConexionDistribuidor.Open()
            Dim Comando As New MySqlCommand(Sql, ConexionDistribuidor)
            Comando.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos del distribuidor:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            ConexionDistribuidor.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fecha y hora escritas como las lee MySQL: 2010-01-15 00:00:00.
    ''' </summary>
    Public Function FechaHoraMySQL(ByVal Fecha As Date) As String
        Return Fecha.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Descarga por FTP el fichero de Url en Destino con el usuario y la clave dados. Un error de la
    ''' descarga (el fichero aún no está subido, por ejemplo) llega al que llama.
    ''' </summary>
    Public Sub DescargarFTP(ByVal Url As String, ByVal Destino As String, ByVal Usuario As String, ByVal Clave As String)
        DownloadFileFromHttpOrFtp(Url, Destino, True, Usuario, Clave)
    End Sub

    ''' <summary>
    ''' El código del artículo al que pertenece el código de barras leído por el escáner, o "" si
    ''' ningún artículo lo tiene.
    ''' </summary>
    Public Function LeerCodigoBarrasArticulo(ByVal CodigoBarras As String) As String
        Dim Tabla As DataTable
        SyncLock Conexion
            Tabla = ConsultaSQLParametros("SELECT NArticulo FROM CodigosBarras WHERE CodigoBarras=@p0", CodigoBarras)
        End SyncLock
        If Tabla.Rows.Count = 0 Then Return ""
        Return ExtraeCampo(Tabla.Rows(0).Item("NArticulo"), "")
    End Function

End Module
