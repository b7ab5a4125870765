''' <summary>
''' Funciones comunes de los datos maestros (clientes, proveedores, operarios y tablas auxiliares).
''' </summary>
Partial Public Module ModuloComun

    ''' <summary>
    ''' Inserta una fila en Tabla. Campos es la lista de columnas y Valores la de sus valores ya
    ''' escritos como literales SQL (p. ej. "'A'"), en el mismo orden.
    ''' </summary>
    Public Sub GuardaDatos(ByVal Tabla As String, ByVal Campos As String, ByVal Valores As String)
        EjecutaSQL("INSERT INTO " & Tabla & " (" & Campos & ") VALUES (" & Valores & ")")
    End Sub

    ''' <summary>
    ''' Comprueba la letra o el dígito de control de un N.I.F. (8 cifras y letra), N.I.E. (X, Y o Z,
    ''' 7 cifras y letra) o C.I.F. (letra, 7 cifras y control). Un documento vacío no se comprueba.
    ''' </summary>
    Public Function ComprobarDocumento(ByVal Documento As String) As Boolean
        Const Letras As String = "TRWAGMYFPDXBNJZSQVHLCKE"
        Dim Doc As String = UCase(Replace(Replace(Replace(Trim(Documento), "-", ""), " ", ""), ".", ""))
        If Doc = "" Then Return True

        If Doc Like "[XYZ]#######[A-Z]" Then Doc = InStr("XYZ", Left(Doc, 1)) - 1 & Mid(Doc, 2)
        If Doc Like "########[A-Z]" Then
            Return Mid(Letras, CLng(Left(Doc, 8)) Mod 23 + 1, 1) = Right(Doc, 1)
        End If

        If Doc Like "[ABCDEFGHJKLMNPQRSUVW]#######[0-9A-J]" Then
            Dim Suma, Cifra, i As Integer
            For i = 2 To 8
                Cifra = CInt(Mid(Doc, i, 1))
                ' Las cifras en posición impar (1ª, 3ª, 5ª y 7ª) cuentan dobladas, sumando sus dígitos.
                If i Mod 2 = 0 Then Cifra = Cifra * 2 \ 10 + Cifra * 2 Mod 10
                Suma += Cifra
            Next
            Dim Control As Integer = (10 - Suma Mod 10) Mod 10
            Return Right(Doc, 1) = CStr(Control) Or Right(Doc, 1) = Mid("JABCDEFGHI", Control + 1, 1)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Dice si el cliente, con el control de riesgo activado en su ficha, tiene una deuda
    ''' (ComprobarRiesgoMaximo) mayor que su riesgo máximo. La deuda se devuelve en Deuda.
    ''' </summary>
    Public Function ClienteSuperaRiesgo(ByVal NCliente As String, ByRef Deuda As Double) As Boolean
        Dim Tabla As DataTable = ConsultaParametros("SELECT RiesgoMaximo, ControlarRiesgo FROM Clientes WHERE NCliente=@p0", Conexion, NCliente)
        If Tabla.Rows.Count = 0 OrElse ExtraeCampo(Tabla.Rows(0).Item("ControlarRiesgo"), False) = False Then Return False
        Deuda = ComprobarRiesgoMaximo(NCliente)
        Return Deuda > ExtraeCampo(Tabla.Rows(0).Item("RiesgoMaximo"), 0)
    End Function

    ''' <summary>
    ''' Consulta sobre la empresa activa con parámetros @p0, @p1... que toman los valores dados, en
    ''' el orden dado.
    ''' </summary>
    Public Function ConsultaSQLParametros(ByVal Sql As String, ByVal ParamArray Valores() As Object) As DataTable
        Return ConsultaParametros(Sql, Conexion, Valores)
    End Function

    ''' <summary>
    ''' Ejecuta una sentencia sobre la empresa activa con parámetros @p0, @p1... Si hay un error se
    ''' muestra y devuelve False.
    ''' </summary>
    Public Function EjecutaSQLParametros(ByVal Sql As String, ByVal ParamArray Valores() As Object) As Boolean
        Dim Comando As New SqlClient.SqlCommand(Sql, Conexion)
        Dim Transaccion As Boolean = EnTransaccion(Comando)
        For i As Integer = 0 To Valores.Length - 1
            Comando.Parameters.AddWithValue("@p" & i, If(Valores(i), DBNull.Value))
        Next
        Try
            If Conexion.State <> ConnectionState.Open Then Conexion.Open()
            If Transaccion And ErrorTransaccion Then Return False
            Comando.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message & vbCrLf & Sql, MsgBoxStyle.Critical)
            If Transaccion Then ErrorTransaccion = True
            Return False
        Finally
            If Not Transaccion Then Conexion.Close()
        End Try
    End Function

End Module
