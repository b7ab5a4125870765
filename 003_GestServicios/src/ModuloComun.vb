Imports System.Data.SqlClient

''' <summary>
''' Conexiones, estado global del programa y funciones de acceso a la base de datos que usan todos
''' los formularios. Las demás funciones comunes están en ModuloComun.Funciones.vb.
''' </summary>
Partial Public Module ModuloComun

#Region "Conexiones"
    ' Base de datos de la empresa activa (BaseDatosApli para la empresa "00", BaseDatosApli & Empresa para las demás).
    Public Conexion As SqlConnection
    ' Base de datos principal: empresas, usuarios, permisos y menú.
    Public conexionPrincipal As SqlConnection
    ' Base de datos del TPV externo que se sincroniza.
    Public ConexionTPV As SqlConnection
    ' Conexión de los hilos en segundo plano.
    Public conHilo As SqlConnection
    Public CadenaConexion As String
    Public BaseDatosApli As String = "GestServicios"
    Public BaseConectada As String
    Public DataBaseTPV As String
    Public sincroTPV As Boolean

    ' Configuración que se guarda en los XML junto al ejecutable.
    Public dsConex As dsConexion
    Public dsTPV As dsConfigTPV
    Public dsLector As dsEscaner
#End Region

#Region "Empresa"
    Public Empresa As String = "00"
    Public NombreEmpresa As String
#End Region

#Region "Consultas SQL"
    ''' <summary>
    ''' Devuelve en Datos un DataSet nuevo con el resultado de la consulta sobre la empresa activa.
    ''' Si hay un error se muestra y Datos queda con una tabla vacía.
    ''' </summary>
    Public Sub ConsultaSQL(ByVal Sql As String, ByRef Datos As DataSet)
        ConsultaSQL(Sql, Datos, Conexion, True)
    End Sub

    ''' <summary>
    ''' La misma consulta sobre la conexión dada (la de un hilo o una conexión propia).
    ''' Con Cerrar a False la conexión se deja abierta.
    ''' </summary>
    Public Sub ConsultaSQL(ByVal Sql As String, ByRef Datos As DataSet, ByVal Con As SqlConnection, ByVal Cerrar As Boolean)
        Datos = New DataSet
        Try
            If Con.State <> ConnectionState.Open Then Con.Open()
            Dim Adaptador As New SqlDataAdapter(Sql, Con)
            Adaptador.Fill(Datos)
        Catch ex As Exception
            MsgBox("Error en la consulta a la base de datos:" & vbCrLf & ex.Message & vbCrLf & Sql, MsgBoxStyle.Critical)
        Finally
            If Cerrar Then Con.Close()
        End Try
        If Datos.Tables.Count = 0 Then Datos.Tables.Add()
    End Sub

    Public Sub ConsultaSQL(ByVal Sql As String, ByRef Tabla As DataTable)
        Dim Datos As DataSet
        ConsultaSQL(Sql, Datos)
        Tabla = Datos.Tables(0)
    End Sub

    ''' <summary>
    ''' Ejecuta una sentencia sobre la empresa activa. Si hay un error se muestra.
    ''' </summary>
    Public Sub EjecutaSQL(ByVal Sql As String)
        EjecutaSQL(Sql, Conexion, True, True)
    End Sub

    Public Sub EjecutaSQL(ByVal Sql As String, ByVal Con As SqlConnection, ByVal Abrir As Boolean, ByVal Cerrar As Boolean)
        Try
            If Abrir And Con.State <> ConnectionState.Open Then Con.Open()
            Dim Comando As New SqlCommand(Sql, Con)
            Comando.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message & vbCrLf & Sql, MsgBoxStyle.Critical)
        Finally
            If Cerrar Then Con.Close()
        End Try
    End Sub

    Public Sub ConsultaSQLPrincipal(ByVal Sql As String, ByRef Datos As DataSet)
        ConsultaSQL(Sql, Datos, conexionPrincipal, True)
    End Sub

    Public Sub EjecutaSQLPrincipal(ByVal Sql As String)
        EjecutaSQL(Sql, conexionPrincipal, True, True)
    End Sub

    Public Sub ConsultaSQLTPV(ByVal Sql As String, ByRef Datos As DataSet)
        ConsultaSQL(Sql, Datos, ConexionTPV, True)
    End Sub

    Public Sub EjecutaSQLTPV(ByVal Sql As String)
        EjecutaSQL(Sql, ConexionTPV, True, True)
    End Sub

    Public Sub IniciaTransaccion(ByRef Con As SqlConnection, ByRef Transaccion As SqlTransaction)
        Transaccion = Con.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
    End Sub

    ''' <summary>
    ''' Ejecuta una sentencia dentro de la transacción abierta sobre ConexionTPV. Devuelve "" si ha ido
    ''' bien o el texto del error.
    ''' </summary>
    Public Function EjecutaSQLTPVTransaccion(ByVal Sql As String, ByVal Transaccion As SqlTransaction) As String
        Try
            Dim Comando As New SqlCommand(Sql, ConexionTPV, Transaccion)
            Comando.ExecuteNonQuery()
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Devuelve el valor del campo, o Defecto si es nulo.
    ''' </summary>
    Public Function ExtraeCampo(ByVal Campo As Object, Optional ByVal Defecto As Object = "") As Object
        If Campo Is Nothing OrElse IsDBNull(Campo) Then
            Return Defecto
        End If
        Return Campo
    End Function

    ''' <summary>
    ''' Texto preparado para ir entre comillas simples en una sentencia SQL.
    ''' </summary>
    Public Function SqlStr(ByVal Texto As Object) As String
        Return Replace("" & Texto, "'", "''")
    End Function

    Public Function obtenerfechaservidor() As Date
        Dim Datos As DataSet
        ConsultaSQL("SELECT GETDATE()", Datos)
        Return ExtraeCampo(Datos.Tables(0).Rows(0).Item(0), Now)
    End Function
#End Region

End Module
