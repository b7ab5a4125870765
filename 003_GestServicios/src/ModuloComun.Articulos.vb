Imports System.Data.SqlClient
Imports System.Net

''' <summary>
''' Funciones comunes de los artículos: descarga de ficheros del catálogo en línea, ficha técnica
''' del artículo y código contable de ventas del artículo.
''' </summary>
Partial Module ModuloComun

    ' Dirección del servidor del catálogo en línea, resuelta al cargar sus datos.
    Public ipICECAT As String

    ''' <summary>
    ''' Descarga por HTTP o FTP el fichero de Url en Destino. Con Credenciales se identifica con
    ''' Usuario y Clave. Un error de la descarga llega al que llama.
    ''' </summary>
    Public Sub DownloadFileFromHttpOrFtp(ByVal Url As String, ByVal Destino As String, ByVal Credenciales As Boolean, ByVal Usuario As String, ByVal Clave As String)
        Using Cliente As New WebClient
            If Credenciales Then Cliente.Credentials = New NetworkCredential(Usuario, Clave)
            Cliente.DownloadFile(Url, Destino)
        End Using
    End Sub

    ''' <summary>
    ''' Informe de la ficha del artículo NArticulo: sus datos, la descripción si ImprimirCaracteristicas,
    ''' el precio si ImprimirPrecio (TipoPrecio 0 PVP de venta, 1 PVP recomendado, 2 PrecioManual),
    ''' con IVA si IvaIncluido, y las Condiciones. Nothing si el artículo no existe.
    ''' </summary>
    Public Function GenerarFichaArticulo(ByVal NArticulo As String, ByVal ImprimirPrecio As Boolean, ByVal ImprimirCaracteristicas As Boolean, ByVal TipoPrecio As Integer, ByVal IvaIncluido As Boolean, ByVal PrecioManual As String, ByVal Condiciones As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim Ds As DataSet
        Dim Precio As Double

        Dim Comando As New SqlCommand("SELECT Articulos.*, Marcas.Nombre AS Marca, Familias.Nombre AS Familia, TiposIVA.Valor AS IVA FROM Articulos LEFT OUTER JOIN Marcas ON Marcas.NMarca=Articulos.NMarca LEFT OUTER JOIN Familias ON Familias.NFamilia=Articulos.NFamilia LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA=Articulos.NIVA WHERE NArticulo=@NArticulo", Conexion)
        Comando.Parameters.AddWithValue("@NArticulo", NArticulo)
        Ds = New DataSet
        Try
            Dim Adaptador As New SqlDataAdapter(Comando)
            Adaptador.Fill(Ds)
        Catch ex As Exception
            MsgBox("Error en la consulta a la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
        If Ds.Tables(0).Rows.Count = 0 Then Return Nothing

        Dim Datos As New DataSet("Fichas")
        Dim Ficha As DataTable = Datos.Tables.Add("Ficha")
        Ficha.Columns.Add("Referencia")
        Ficha.Columns.Add("Nombre")
        Ficha.Columns.Add("Marca")
        Ficha.Columns.Add("Familia")
        Ficha.Columns.Add("Imagen")
        If ImprimirCaracteristicas Then Ficha.Columns.Add("Descripcion")
        If ImprimirPrecio Then Ficha.Columns.Add("Precio")

        Dim Art As DataRow = Ds.Tables(0).Rows(0)
        Dim Fila As DataRow = Ficha.NewRow
        Fila("Referencia") = ExtraeCampo(Art("Referencia"), "")
        Fila("Nombre") = ExtraeCampo(Art("Nombre"), "")
        Fila("Marca") = ExtraeCampo(Art("Marca"), "")
        Fila("Familia") = ExtraeCampo(Art("Familia"), "")
        Fila("Imagen") = ExtraeCampo(Art("Url_Imagen"), "")
        If ImprimirCaracteristicas Then Fila("Descripcion") = ExtraeCampo(Art("Descripcion"), "")
        If ImprimirPrecio Then
            Select Case TipoPrecio
                Case 1
                    Precio = ExtraeCampo(Art("PvpRecomendado"), 0)
                Case 2
                    Precio = Val(Replace(PrecioManual, ",", "."))
                Case Else
                    Precio = ExtraeCampo(Art("Precio"), 0)
            End Select
            If IvaIncluido Then Precio = Precio * (1 + ExtraeCampo(Art("IVA"), 0) / 100)
            Fila("Precio") = Format(Precio, "0.00") & IIf(IvaIncluido, " € (IVA incluido)", " € (IVA no incluido)")
        End If
        Ficha.Rows.Add(Fila)

        If Condiciones <> "" Then
            Datos.Tables.Add("Condiciones").Columns.Add("Condiciones")
            Datos.Tables("Condiciones").Rows.Add(Condiciones)
        End If

        Dim Informe As New Fichas
        Informe.SetDataSource(Datos)
        Return Informe
    End Function

    ''' <summary>
    ''' Código de la subcuenta de ventas del artículo: el prefijo seguido del número de su familia
    ''' (TipoSufijo 0), subfamilia (1) o grupo (2). Si la subcuenta no existe en SubcuentasVentas se
    ''' crea con el siguiente código. Usa la conexión Con, como la importación que lo llama.
    ''' </summary>
    Public Function GenerarCodigoContableArticulo(ByVal Prefijo As String, ByVal TipoSufijo As Integer, ByVal NFamilia As Object, ByVal NSubfamilia As Object, ByVal NGrupo As Object, ByVal Con As SqlConnection) As String
        Dim Subcuenta As String
        Dim Nombre As String = ""
        Dim Codigo As String = ""

        Dim Comando As New SqlCommand("", Con)
        Select Case TipoSufijo
            Case 1
                Subcuenta = Prefijo & NSubfamilia
                Comando.CommandText = "SELECT Nombre FROM Subfamilias WHERE NSubfamilia=@Codigo"
                Comando.Parameters.AddWithValue("@Codigo", CStr(NSubfamilia))
            Case 2
                Subcuenta = Prefijo & NGrupo
                Comando.CommandText = "SELECT Nombre FROM Grupos WHERE NGrupo=@Codigo"
                Comando.Parameters.AddWithValue("@Codigo", CStr(NGrupo))
            Case Else
                Subcuenta = Prefijo & NFamilia
                Comando.CommandText = "SELECT Nombre FROM Familias WHERE NFamilia=@Codigo"
                Comando.Parameters.AddWithValue("@Codigo", CStr(NFamilia))
        End Select
        Try
            If Con.State <> ConnectionState.Open Then Con.Open()
            Nombre = ExtraeCampo(Comando.ExecuteScalar(), "")

            Comando.Parameters.Clear()
            Comando.CommandText = "SELECT Codigo FROM SubcuentasVentas WHERE Subcuenta=@Subcuenta"
            Comando.Parameters.AddWithValue("@Subcuenta", Subcuenta)
            Codigo = ExtraeCampo(Comando.ExecuteScalar(), "")
            If Codigo = "" Then
                Comando.CommandText = "SELECT MAX(Codigo)+1 FROM SubcuentasVentas"
                Codigo = ExtraeCampo(Comando.ExecuteScalar(), "1")
                Comando.CommandText = "INSERT INTO SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario) VALUES (@Codigo,@Nombre,@Subcuenta,'Fra.&F &C')"
                Comando.Parameters.AddWithValue("@Codigo", Codigo)
                Comando.Parameters.AddWithValue("@Nombre", "VENTAS " & Nombre)
                Comando.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MsgBox("Error al actualizar la base de datos:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            Con.Close()
        End Try
        Return Codigo
    End Function

    ''' <summary>
    ''' Primera tabla del archivo de traspaso de Baselec (base de datos Access en RutaArchivoBaselec,
    ''' con la contraseña ContraseñaBaselec), leída con el proveedor Jet. Nothing si no se puede leer.
    ''' </summary>
    Public Function LeerArchivoBaselec() As DataTable
        Dim Tablas As DataTable
        Dim Datos As New DataTable
        Try
            Using Conector As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RutaArchivoBaselec & ";Jet OLEDB:Database Password=" & ContraseñaBaselec & ";")
                Conector.Open()
                Tablas = Conector.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                If Tablas.Rows.Count = 0 Then Return Datos
                Dim Adaptador As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM [" & Tablas.Rows(0)("TABLE_NAME") & "]", Conector)
                Adaptador.Fill(Datos)
            End Using
        Catch ex As Exception
            MsgBox("No se pudo leer el archivo de traspaso:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
        Return Datos
    End Function

    ''' <summary>
    ''' Valor de la columna Nombre de la fila del archivo de traspaso, o el de la columna Posicion si
    ''' la tabla no tiene una columna con ese nombre.
    ''' </summary>
    Public Function CampoBaselec(ByVal Fila As DataRow, ByVal Nombre As String, ByVal Posicion As Integer) As Object
        If Fila.Table.Columns.Contains(Nombre) Then Return Fila(Nombre)
        If Posicion < Fila.Table.Columns.Count Then Return Fila(Posicion)
        Return DBNull.Value
    End Function

End Module
