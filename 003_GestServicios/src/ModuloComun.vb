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

    ' Base de datos MySQL de la tienda online.
    Public MSConexion As MySql.Data.MySqlClient.MySqlConnection

    ' Configuración que se guarda en los XML junto al ejecutable.
    Public dsConex As dsConexion
    Public dsTPV As dsConfigTPV
    Public dsLector As dsEscaner
    Public dsTiendaOnline As dsTienda

    ' Referencias y nombres de los artículos para autocompletar las líneas de los documentos.
    Public dtReferencias As DataSet
    Public dtArticulos As DataSet

    ''' <summary>
    ''' Cadena de conexión a SQL Server hecha con SqlConnectionStringBuilder, que entrecomilla un valor con ";"
    ''' (p. ej. la contraseña). Timeout 0 deja el Connect Timeout por defecto; pooling False lo desactiva.
    ''' </summary>
    Public Function CadenaConexionSQL(ByVal servidor As String, ByVal usuario As String, ByVal contraseña As String, ByVal baseDatos As String, Optional ByVal timeout As Integer = 0, Optional ByVal pooling As Boolean = True) As String
        Dim cb As New SqlConnectionStringBuilder()
        cb.WorkstationID = servidor
        cb.PacketSize = 4096
        cb.DataSource = servidor
        cb.UserID = usuario
        cb.Password = contraseña
        If timeout > 0 Then cb.ConnectTimeout = timeout
        If Not pooling Then cb.Pooling = False
        cb.InitialCatalog = baseDatos
        Return cb.ConnectionString
    End Function
#End Region

#Region "Empresa y versión"
    Public Empresa As String = "00"
    Public NombreEmpresa As String
    ' Código de la edición comprada (registro VersionProducto) y la edición que le corresponde (1 a 4).
    Public VersionProducto As String
    Public VersionNornelor As Integer
    Public VersionDemostrativa As Boolean
    Public calculoRespectoPvp As Boolean
    Public RutaPresupuestos As String
    Public RutaArchivoBaselec As String
    Public ContraseñaBaselec As String
    ' Último código leído por el escáner del puerto serie.
    Public DatosEscaner As String
    ' La ventana principal (frmPrincipal) y sus pestañas.
    Public Principal As frmPrincipal
    Public EliminandoMDIChild As Boolean
    Public UltimoMDIChildActivo As Integer
    Public ActualMDIChildActivo As Integer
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
        ' Los hilos en segundo plano usan la misma conexión: una consulta cada vez.
        SyncLock Con
            Dim Adaptador As New SqlDataAdapter(Sql, Con)
            Dim Transaccion As Boolean = EnTransaccion(Adaptador.SelectCommand)
            Try
                If Con.State <> ConnectionState.Open Then Con.Open()
                Adaptador.Fill(Datos)
            Catch ex As Exception
                MsgBox("Error en la consulta a la base de datos:" & vbCrLf & ex.Message & vbCrLf & Sql, MsgBoxStyle.Critical)
                If Transaccion Then ErrorTransaccion = True
            Finally
                If Cerrar And Not Transaccion Then Con.Close()
            End Try
        End SyncLock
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

    Public Sub EjecutaSQL(ByVal Sql As String, ByVal Con As SqlConnection, ByVal Abrir As Boolean, ByVal Cerrar As Boolean, ByVal ParamArray Valores() As Object)
        SyncLock Con
            Dim Comando As New SqlCommand(Sql, Con)
            Dim Transaccion As Boolean = EnTransaccion(Comando)
            Try
                If Abrir And Con.State <> ConnectionState.Open Then Con.Open()
                For i As Integer = 0 To Valores.Length - 1
                    Comando.Parameters.AddWithValue("@p" & i, If(Valores(i), DBNull.Value))
                Next
                If Not (Transaccion And ErrorTransaccion) Then Comando.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message & vbCrLf & Sql, MsgBoxStyle.Critical)
                If Transaccion Then ErrorTransaccion = True
            Finally
                If Cerrar And Not Transaccion Then Con.Close()
            End Try
        End SyncLock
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

    Public Sub EjecutaSQLTPV(ByVal Sql As String, ByVal ParamArray Valores() As Object)
        EjecutaSQL(Sql, ConexionTPV, True, True, Valores)
    End Sub

    Public Sub IniciaTransaccion(ByRef Con As SqlConnection, ByRef Transaccion As SqlTransaction)
        Transaccion = Con.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
    End Sub

    ' Transacción sobre Conexion mientras se guarda un documento (de IniciaTransaccionConexion a
    ' FinTransaccionConexion): las consultas y sentencias de este módulo sobre Conexion van dentro de ella y
    ' no cierran la conexión. Tras un error (ErrorTransaccion) no se ejecuta ninguna sentencia más: el
    ' guardado se deshará, y el servidor puede haberla deshecho ya.
    Public TransaccionConexion As SqlTransaction
    Public ErrorTransaccion As Boolean

    Public Sub IniciaTransaccionConexion()
        If Conexion.State <> ConnectionState.Open Then Conexion.Open()
        IniciaTransaccion(Conexion, TransaccionConexion)
        ErrorTransaccion = False
    End Sub

    ''' <summary>
    ''' Confirma la transacción de IniciaTransaccionConexion si Confirmar y nada ha fallado dentro; si no, la
    ''' deshace. Cierra Conexion y devuelve si se ha confirmado.
    ''' </summary>
    Public Function FinTransaccionConexion(ByVal Confirmar As Boolean) As Boolean
        Dim Transaccion As SqlTransaction = TransaccionConexion
        TransaccionConexion = Nothing
        Try
            If Confirmar And Not ErrorTransaccion Then
                Transaccion.Commit()
                Return True
            End If
            If Transaccion.Connection IsNot Nothing Then Transaccion.Rollback()
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            Conexion.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Si el comando va sobre Conexion con TransaccionConexion abierta, lo une a ella y devuelve True.
    ''' </summary>
    Private Function EnTransaccion(ByVal Comando As SqlCommand) As Boolean
        If TransaccionConexion Is Nothing OrElse Comando.Connection IsNot Conexion Then Return False
        Comando.Transaction = TransaccionConexion
        Return True
    End Function

    ''' <summary>
    ''' Ejecuta una sentencia dentro de la transacción abierta sobre ConexionTPV, con parámetros @p0,
    ''' @p1... que toman los valores dados. Devuelve "" si ha ido bien o el texto del error.
    ''' </summary>
    Public Function EjecutaSQLTPVTransaccion(ByVal Sql As String, ByVal Transaccion As SqlTransaction, ByVal ParamArray Valores() As Object) As String
        Try
            Dim Comando As New SqlCommand(Sql, ConexionTPV, Transaccion)
            For i As Integer = 0 To Valores.Length - 1
                Comando.Parameters.AddWithValue("@p" & i, If(Valores(i), DBNull.Value))
            Next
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

    ''' <summary>
    ''' Carga dtReferencias y dtArticulos. Los documentos la lanzan en un hilo cada vez que se activan,
    ''' por eso usa una conexión propia.
    ''' </summary>
    Public Sub CargaDatosBusquedas()
        Dim Con As New SqlConnection(CadenaConexion)
        Dim Datos As DataSet
        ConsultaSQL("SELECT Referencia FROM Articulos ORDER BY Referencia", Datos, Con, True)
        dtReferencias = Datos
        ConsultaSQL("SELECT Nombre FROM Articulos ORDER BY Nombre", Datos, Con, True)
        dtArticulos = Datos
    End Sub

    Public Function obtenerfechaservidor() As Date
        Dim Datos As DataSet
        ConsultaSQL("SELECT GETDATE()", Datos)
        Return ExtraeCampo(Datos.Tables(0).Rows(0).Item(0), Now)
    End Function

    ''' <summary>
    ''' Consulta con parámetros @p0, @p1... que toman los valores dados, en el orden dado.
    ''' </summary>
    Private Function ConsultaParametros(ByVal Sql As String, ByVal Con As SqlConnection, ByVal ParamArray Valores() As Object) As DataTable
        Dim Tabla As New DataTable
        Dim Comando As New SqlCommand(Sql, Con)
        Dim Transaccion As Boolean = EnTransaccion(Comando)
        For i As Integer = 0 To Valores.Length - 1
            Comando.Parameters.AddWithValue("@p" & i, Valores(i))
        Next
        Try
            Dim Adaptador As New SqlDataAdapter(Comando)
            Adaptador.Fill(Tabla)
        Catch ex As Exception
            MsgBox("Error en la consulta a la base de datos:" & vbCrLf & ex.Message & vbCrLf & Sql, MsgBoxStyle.Critical)
            If Transaccion Then ErrorTransaccion = True
        Finally
            If Not Transaccion Then Con.Close()
        End Try
        Return Tabla
    End Function
#End Region

#Region "Empresa"
    ''' <summary>
    ''' Nombre de la empresa activa en la tabla Empresas; la empresa "00" es la empresa maestra.
    ''' </summary>
    Public Function ObtenerNombreEmpresa() As String
        Dim Tabla As DataTable = ConsultaParametros("SELECT Empresa FROM Empresas WHERE NEmpresa=@p0", conexionPrincipal, Empresa)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("Empresa"), "")
        End If
        Return "Empresa maestra"
    End Function

    ''' <summary>
    ''' Vacía el registro de transacciones de la base de datos dada. Si el servidor no lo admite
    ''' no se hace nada: el programa sigue igual.
    ''' </summary>
    Public Sub BorraLog(ByVal BaseDatos As String)
        Try
            Dim Comando As New SqlCommand("BACKUP LOG [" & Replace(BaseDatos, "]", "]]") & "] WITH TRUNCATE_ONLY", conexionPrincipal)
            conexionPrincipal.Open()
            Comando.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            conexionPrincipal.Close()
        End Try
    End Sub
#End Region

#Region "Usuarios y permisos"
    ' Permisos de la aplicación (ID, Nombre) y subpermisos (ID, IdPermiso, Nombre); Valor dice si
    ' el usuario validado los tiene.
    Public DatosPermisos As DataTable
    Public DatosSubpermisos As DataTable

    ''' <summary>
    ''' Carga los permisos de la aplicación, todos sin conceder hasta que se valide un usuario.
    ''' </summary>
    Public Sub GenerarDatasetPermisos()
        Dim Datos As DataSet
        ConsultaSQLPrincipal("SELECT Id AS ID, Nombre FROM PermisosAplicacion ORDER BY Id", Datos)
        DatosPermisos = Datos.Tables(0)
        DatosPermisos.Columns.Add("Valor", GetType(Boolean))
        ConsultaSQLPrincipal("SELECT Id AS ID, IdPermiso, Nombre FROM SubpermisosPermisos ORDER BY Id", Datos)
        DatosSubpermisos = Datos.Tables(0)
        DatosSubpermisos.Columns.Add("Valor", GetType(Boolean))
    End Sub

    ''' <summary>
    ''' Comprueba el usuario y la contraseña en UsuariosSistema. Si son correctos deja el usuario como
    ''' el actual y marca en DatosPermisos lo que conceden sus grupos (UsuariosPermisos y
    ''' GruposPermisos: listas de permisos y de subpermisos separados por "#"). Con Permiso, además
    ''' el usuario debe tener ese permiso.
    ''' </summary>
    Public Function Validar(ByVal Usuario As String, ByVal Password As String, ByVal Permiso As String) As Boolean
        Dim Usuarios As DataTable = ConsultaParametros("SELECT * FROM UsuariosSistema WHERE Usuario=@p0 AND Password=@p1", conexionPrincipal, Usuario, Password)
        If Usuarios.Rows.Count = 0 Then Return False

        NUsuarioActual = ExtraeCampo(Usuarios.Rows(0).Item("NOperario"), "")
        NOperarioActual = NUsuarioActual
        OperarioActual = ExtraeCampo(Usuarios.Rows(0).Item("Nombre"), "")

        Dim Concedidos As String = "#"
        Dim Grupos As DataTable = ConsultaParametros("SELECT NGrupo FROM UsuariosPermisos WHERE NOperario=@p0", conexionPrincipal, NUsuarioActual)
        Dim Permisos As DataTable = ConsultaParametros("SELECT * FROM GruposPermisos", conexionPrincipal)
        For Each Grupo As DataRow In Grupos.Rows
            For Each GrupoPermisos As DataRow In Permisos.Rows
                ' Los códigos de grupo se comparan como números: '1' es el grupo '001'.
                If Val(ExtraeCampo(GrupoPermisos.Item("NGrupoPermisos"), "")) = Val(ExtraeCampo(Grupo.Item("NGrupo"), "")) Then
                    Concedidos = Concedidos & ExtraeCampo(GrupoPermisos.Item("Permisos"), "")
                    If Permisos.Columns.Count > 3 Then Concedidos = Concedidos & "#S" & Replace(ExtraeCampo(GrupoPermisos.Item(3), ""), "#", "#S")
                End If
            Next
        Next
        For Each Fila As DataRow In DatosPermisos.Rows
            Fila("Valor") = InStr(Concedidos, "#" & Fila("ID") & "#") > 0 Or InStr(Concedidos, "#" & Fila("Nombre") & "#") > 0
        Next
        For Each Fila As DataRow In DatosSubpermisos.Rows
            Fila("Valor") = InStr(Concedidos, "#S" & Fila("ID") & "#") > 0
        Next

        If Permiso <> "" Then Return ValidarPermiso(Permiso, "", False)
        Return True
    End Function

    ''' <summary>
    ''' Dice si el usuario actual tiene el permiso (por su nombre en PermisosAplicacion) o, con
    ''' Subpermiso, ese subpermiso del permiso (p. ej. "SOLO LECTURA", "ELIMINAR").
    ''' </summary>
    Public Function ValidarPermiso(ByVal Permiso As String, ByVal Subpermiso As String, ByVal MostrarMensaje As Boolean) As Boolean
        Dim Concedido As Boolean = False
        For Each Fila As DataRow In DatosPermisos.Rows
            If ExtraeCampo(Fila("Nombre"), "") = Permiso Then
                If Subpermiso = "" Then
                    Concedido = ExtraeCampo(Fila("Valor"), False)
                Else
                    For Each FilaSub As DataRow In DatosSubpermisos.Rows
                        If ExtraeCampo(FilaSub("IdPermiso"), "") & "" = Fila("ID") & "" And ExtraeCampo(FilaSub("Nombre"), "") = Subpermiso Then
                            Concedido = ExtraeCampo(FilaSub("Valor"), False)
                        End If
                    Next
                End If
            End If
        Next
        If MostrarMensaje And Not Concedido Then
            MsgBox("No tiene permiso para acceder a " & Permiso, MsgBoxStyle.Exclamation)
        End If
        Return Concedido
    End Function
#End Region

#Region "Licencia"
    ''' <summary>
    ''' Vuelve a comprobar la licencia de la versión con la librería de licencias; si ya no es
    ''' válida el programa se cierra.
    ''' </summary>
    Public Sub CompruebaValidezLicencia(ByVal VersionProducto As String)
        Dim licencia As New Controld.Office
        If Not licencia.BusAcPro(VersionProducto) Then
            MsgBox("La licencia de este producto no es válida. El programa se cerrará.", MsgBoxStyle.Critical)
            End
        End If
    End Sub
#End Region

#Region "Estado de los controles"
    ' Anchos de las columnas de las listas y rejillas de cada formulario; se guardan al salir en
    ' EstadoControles.xml junto al ejecutable.
    Public dsEstadoControles As DataSet

    Public Sub GenerarDatasetEstadoControles()
        dsEstadoControles = New DataSet("EstadoControles")
        Dim Tabla As DataTable = dsEstadoControles.Tables.Add("Control")
        Tabla.Columns.Add("Formulario", GetType(String))
        Tabla.Columns.Add("Control", GetType(String))
        Tabla.Columns.Add("Valor", GetType(String))
        If System.IO.File.Exists(Application.StartupPath & "\EstadoControles.xml") Then
            dsEstadoControles.ReadXml(Application.StartupPath & "\EstadoControles.xml")
        End If
    End Sub

    Public Sub GuardarDatasetEstadoControles()
        dsEstadoControles.WriteXml(Application.StartupPath & "\EstadoControles.xml")
    End Sub

    ''' <summary>
    ''' Aplica a las columnas de las listas y rejillas del formulario los anchos guardados. Clave
    ''' distingue estados distintos de un mismo formulario.
    ''' </summary>
    Public Sub CargarEstadoControlesForm(ByVal Formulario As Form, ByVal Clave As String)
        EstadoControles(Formulario.Name & Clave, Formulario, False)
    End Sub

    Public Sub GuardarEstadoControlesForm(ByVal Formulario As Form, ByVal Clave As String)
        EstadoControles(Formulario.Name & Clave, Formulario, True)
    End Sub

    Private Sub EstadoControles(ByVal Nombre As String, ByVal Padre As Control, ByVal Guardar As Boolean)
        For Each Hijo As Control In Padre.Controls
            Dim Columnas As IList = Nothing
            If TypeOf Hijo Is ListView Then Columnas = CType(Hijo, ListView).Columns
            If TypeOf Hijo Is DataGridView Then Columnas = CType(Hijo, DataGridView).Columns
            If Columnas IsNot Nothing AndAlso Columnas.Count > 0 Then
                Dim Filas() As DataRow = dsEstadoControles.Tables("Control").Select("Formulario='" & Replace(Nombre, "'", "''") & "' AND Control='" & Replace(Hijo.Name, "'", "''") & "'")
                If Guardar Then
                    Dim Anchos(Columnas.Count - 1) As String
                    For i As Integer = 0 To Columnas.Count - 1
                        Anchos(i) = Columnas(i).Width
                    Next
                    If Filas.Length = 0 Then
                        dsEstadoControles.Tables("Control").Rows.Add(Nombre, Hijo.Name, Join(Anchos, ";"))
                    Else
                        Filas(0)("Valor") = Join(Anchos, ";")
                    End If
                ElseIf Filas.Length > 0 Then
                    Dim Anchos() As String = Split(ExtraeCampo(Filas(0)("Valor"), ""), ";")
                    For i As Integer = 0 To Math.Min(Anchos.Length, Columnas.Count) - 1
                        Columnas(i).Width = Val(Anchos(i))
                    Next
                End If
            End If
            EstadoControles(Nombre, Hijo, Guardar)
        Next
    End Sub
#End Region

#Region "Cifrado"
    ' El cifrado propio del programa (la fecha de instalación cifrada, las claves del registro de las
    ' ediciones con licencia) no está en el repositorio y no se reconstruye: sólo lo usan las
    ' ediciones con licencia.
    Public CadenaParaElCifrado As String

    Public Function Encripta(ByVal Texto As String) As String
        Throw New NotSupportedException("El cifrado del programa no está disponible.")
    End Function

    Public Function Desencripta(ByVal Texto As Object) As String
        Throw New NotSupportedException("El cifrado del programa no está disponible.")
    End Function
#End Region

End Module

''' <summary>
''' Cifrado de los datos de la licencia: no está en el repositorio y no se reconstruye (ver ModuloComun).
''' </summary>
Public Class Cifrado
    Public Sub New(ByVal Clave As String)
    End Sub

    Public Function EncriptarDatos(ByVal Datos As Object) As String
        Throw New NotSupportedException("El cifrado del programa no está disponible.")
    End Function
End Class
