Imports ModuloComun
Imports ModuloComun.clsModuloComun
Imports System.IO

Partial Public Class frmPrincipal


    Private Shared Function TextoSQL(ByVal valor As Object) As String
        Return Replace("" & valor, "'", "''")
    End Function

    Private Sub CompruebaActualizaciones()

        Dim dsArticulos As DataSet, dtFechaImportacion As Date, fichero As String
        Dim SubfamiliasNuevas As Boolean, GruposNuevos As Boolean, FamiliasNuevas As Boolean, dsFamilias As DataSet
        Dim dsSubfamilias As DataSet, dsGrupos As DataSet, dataview As DataView
        Dim dsMarcas As DataSet, host As System.Net.IPAddress, hostname As System.Net.IPHostEntry
        Dim ArticulosProcesados As Integer, dsDatosTraspaso As dsDatosTraspaso
        Dim FicheroSubidoOK As Boolean, MarcasNuevas As Boolean, NumeroCliente As String
        Dim dsCodigosBarras As DataSet, dsCopyMarcas As DataSet, NIva As String
        Dim PrefijoCuenta As String, TipoSufijoCuenta As Integer, NCuentaVentas As String, dsPreferencias As DataSet
        Dim GenerarCodigosArticulos As Boolean, NCuentaArticulo As String
        Dim NomEquipo As String = System.Net.Dns.GetHostName()
        hostname = System.Net.Dns.GetHostByName(NomEquipo)
        host = hostname.AddressList(0)

        Dim dsDatos As DataSet
        'Consultamos si hay un bloqueo activo.
        ConsultaSQL("Select * from BloqueoActu", dsDatos, ConSQL, True)


        If dsDatos.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(dsDatos.Tables(0).Rows(0)("Bloqueo"), False) Then
                'Si hay alguno, consultamos el equipo en el que se bloqueó para preguntar.
                If ExtraeCampo(dsDatos.Tables(0).Rows(0)("IP"), "") = host.ToString Then
                    If MsgBox("El proceso de actualización se bloqueó en este equipo, ¿Desea desbloquearlo?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If

                Else
                    'Si se bloqueo en otro equipo, salimos. Solo puede haber uno a la vez por BBDD
                    Exit Sub
                End If
            Else
                'Bloqueamos
                EjecutaSQL("Update BloqueoActu set Bloqueo='True'", ConSQL, True, True)
            End If
        Else
            'Bloqueamos
            EjecutaSQL("Insert into BloqueoActu (Bloqueo) values ('True')", ConSQL, True, True)
        End If


        Try
        'En esta dirección están los ficheros.
        Dim Direccion As String = "ftp://ftp.proveedor.example/"


        'Para que muestre el label.
        estadoVisible = True
        'Estado
        cadenaEstado = "Comprobando actualizaciones de Articulos"
        'Comprobamos que haya conexión a internet
        Dim InternetAccesible As Boolean = False
        Try
            Dim sip As String = System.Net.Dns.Resolve("www.proveedor.example").AddressList(0).ToString
            InternetAccesible = True
        Catch ex As Exception
            EjecutaSQL("Update  BloqueoActu set Bloqueo='False'", ConSQL, True, True)
            InternetAccesible = False
        End Try

        If InternetAccesible Then

            'Comprobamos el producto que tiene el informático

            Dim regKey As Microsoft.Win32.RegistryKey
            Try

                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\CalteTor\\Codes\\" & Encripta(VersionProducto), True)
                If regKey Is Nothing Then
                    regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\CalteTor\\Codes\\" & Encripta(VersionProducto))
                End If
            Catch ex As Exception

                'Me lo creo en usuario. Es que no hay permisos para crearlo en máquina.
                regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\CalteTor\\Codes\\" & Encripta(VersionProducto), True)

                If regKey Is Nothing Then
                    regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\CalteTor\\Codes\\" & Encripta(VersionProducto))
                End If
            End Try

            'Sacamos el número de cliente

            If Not regKey Is Nothing Then

                NumeroCliente = Desencripta(regKey.GetValue("NLEvent", ""))

            End If

            If Not ConexionMySQL() Then
                MsgBox("Compruebe su conexión a internet, debe estar conectado para comprobar la licencia. Si el problema persiste contacte con Quavoria Technology.", MsgBoxStyle.Information)
                'Desbloqueamos
                EjecutaSQL("Update  BloqueoActu set Bloqueo='False'", ConSQL, True, True)
                Exit Sub
            End If
            ConsultaMySQL("Select UltActArticulos from Nornelor Where IdCliente='" & NumeroCliente & "'", dsDatos)

            If dsDatos.Tables(0).Rows.Count > 0 Then

                If IsDBNull(dsDatos.Tables(0).Rows(0).Item(0)) Then
                    MsgBox("No hay ningun registro de actualización previa de la bbdd de artículos.Realize primero una importación del fichero files para poder actualizarlo posteriormente.", MsgBoxStyle.Information)
                    'Desbloqueamos
                    EjecutaSQL("Update  BloqueoActu set Bloqueo='False'", ConSQL, True, True)
                    Exit Sub

                Else
                    'Leemos la fecha de la última actualización.
                    dtFechaImportacion = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item(0), "")

                    'Miramos los días que han pasado desde la última actualización.
                    Dim dias As Integer
                    dias = DateDiff(DateInterval.Day, dtFechaImportacion, Now)
                    'En el bucle haremos que compruebe cada día si esta el fichero subido y lo vaya actualizando hasta el último que haya.
                    If dias > 0 Then

                        'Actulizamos la BBDD para que impida a otros usuarios hacer lo mismo. .
                        EjecutaSQL("Update  BloqueoActu set " & " NOperario='" & Format(CInt(NOperarioActual), "0000") & "',IP='" & host.ToString & "', NomEquipo='" & NomEquipo & "'", ConSQL, True, True)

                    End If

                    'recorremos la carpeta temporal y eliminamos los ficheros que pudieran estar ya descargados. 
                    If Not Directory.Exists(Application.StartupPath & "\Temp") Then
                        Directory.CreateDirectory(Application.StartupPath & "\Temp")
                    Else
                        Try
                            Dim MisFicheros() As String = Directory.GetFiles(Application.StartupPath & "\Temp")
                            For Each fichero In MisFicheros
                                File.Delete(fichero)
                            Next
                        Catch ex As Exception

                        End Try

                    End If

                    'Traspasamos las consultas aisladamente para poder meterlo en un bucle a partir de la fecha de actualización

                    'Consulta de Marcas
                    ConsultaSQL("Select NMarca,CodExterno,Nombre from Marcas", dsMarcas, ConSQL, True)
                    'La BBDD SQL no guarda nada, aunque eliminemos el ultimo articulo. Por ello simulamos la select con máximo más uno y más abajo si no se traspasa ningún articulo ponemos un parametro para que no se actualice nada
                    'Si no hay ninguna marca todavía, suponemos que el cliente no la utiliza.
                    ConsultaSQL("SELECT MAX(NMarca)+1 FROM Marcas", dsCopyMarcas, ConSQL, True)
                    Dim NuevoNumMarca As String
                    For Each fila4 As DataRow In dsCopyMarcas.Tables(0).Rows

                        If IsDBNull(fila4.Item(0)) Then
                            NuevoNumMarca = "0001"

                        Else
                            NuevoNumMarca = Format(ExtraeCampo(fila4.Item(0), "0001"), "0000")


                        End If
                    Next

                    ConsultaSQL("Select NFamilia,CodExterno,Nombre from Familias", dsFamilias, ConSQL, True)
                    'La BBDD SQL no guarda nada, aunque eliminemos el ultimo articulo. Por ello simulamos la select con máximo más uno y más abajo si no se traspasa ningún articulo ponemos un parametro para que no se actualice nada
                    ConsultaSQL("SELECT MAX(NFamilia)+1 FROM Familias", dsCopyMarcas, ConSQL, True)
                    Dim NuevoNumFamilia As String
                    For Each fila4 As DataRow In dsCopyMarcas.Tables(0).Rows

                        If IsDBNull(fila4.Item(0)) Then
                            NuevoNumFamilia = "01"

                        Else
                            NuevoNumFamilia = Format(ExtraeCampo(fila4.Item(0), "01"), "00")


                        End If
                    Next

                    'Consulta de articulos
                    ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM Articulos", dsDatos, ConSQL, True)

                    Dim ProximoNumArticulo As Integer

                    If CStr(ExtraeCampo(dsDatos.Tables(0).Rows(0).Item(0), "")) = "" Then
                        ProximoNumArticulo = 1
                    Else

                        ProximoNumArticulo = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item(0), 0) + 1
                    End If

                    'Recuperamos el iva Predefinido
                    ConsultaSQL("Select NIva from TiposIva Where Predefinido='True'", dsDatos, ConSQL, True)
                    If dsDatos.Tables(0).Rows.Count > 0 Then
                        NIva = "'" & ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NIva"), "") & "'"

                    Else

                        NIva = "null"

                    End If


                    'Consulta las subcuentas
                    ConsultaSQL("Select * from Subcuentas", dsPreferencias, ConSQL, True)
                    If dsPreferencias.Tables(0).Rows.Count > 0 Then

                        'Si esta desmarcado cogemos la genérica de ventas.
                        If ExtraeCampo(dsPreferencias.Tables(0).Rows(0)("GenerarCodigosArticulos"), False) = False Then
                            GenerarCodigosArticulos = False
                        Else
                            GenerarCodigosArticulos = True
                        End If

                        PrefijoCuenta = ExtraeCampo(dsPreferencias.Tables(0).Rows(0)("PrefijoCuenta"), "700000")
                        TipoSufijoCuenta = ExtraeCampo(dsPreferencias.Tables(0).Rows(0)("TipoSufijo"), 0)
                        NCuentaVentas = ExtraeCampo(dsPreferencias.Tables(0).Rows(0)("NCuentaVentas"), "")

                    End If

                    'Consulta de articulos que coincidan con CodExterno o IDFamiliaExt diferente(para modificarlos)
                    'Voy a abrir los datasets con estas consultas, ya que tengo que consultar cada registro de cada día.
                    ConsultaSQL("Select NArticulo,Modificado,CodExterno,Nombre,Referencia from Articulos", dsArticulos, ConSQL, True)
                    ConsultaSQL("Select NFamilia,NSubfamilia,CodExterno,Nombre from Subfamilias", dsSubfamilias, ConSQL, True)
                    ConsultaSQL("Select NFamilia,NSubfamilia,NGrupo,CodExterno,Nombre from Grupos", dsGrupos, ConSQL, True)
                    ConsultaSQL("Select NArticulo,CodigoBarras from CodigosBarras", dsCodigosBarras, ConSQL, True)

                    For WhileTotal = 1 To dias

                        'Primer bucle para ir dia por dia recorriendo los ficheros y actualizando            

                        'Descargamos el fichero con la fecha de la siguiente actualización.
                        'Primero pondremos en la BBDD una linea que iniciará esta importación

                        'Pedimos un código de log
                        Dim CodigoLog As Integer = AsignaCodigoLog()
                        Dim NumeroMarcasNuevas As Integer = 0
                        Dim dtFechaProximoFichero As Date = CDate(dtFechaImportacion.AddDays(WhileTotal))
                        FicheroSubidoOK = False

                        Try
                            DescargarFTP(Direccion & "datosExp" & Format(dtFechaProximoFichero.Day, "00") & "_" & Format(dtFechaProximoFichero.Month, "00") & "_" & dtFechaProximoFichero.Year & ".xml", Application.StartupPath & "\Temp\datosExp" & Format(dtFechaProximoFichero.Day, "00") & "_" & Format(dtFechaProximoFichero.Month, "00") & "_" & Format(dtFechaProximoFichero.Year, "0000") & ".xml", "actualizaciones@proveedor.example", "<ftp-password>")
                            FicheroSubidoOK = True
                        Catch ex As Exception
                            FicheroSubidoOK = False
                        End Try

                        If FicheroSubidoOK Then

                            'Si lo descarga bien lo guardamos en el log.
                            EjecutaSQL("Insert into LogActualizaciones (Id,Fecha,Tipo,Ok) values ('" & CodigoLog & "','" & Now.ToString & "','0','False')", ConSQL, True, True)


                            dsDatosTraspaso = New dsDatosTraspaso
                            dsDatosTraspaso.ReadXml(Application.StartupPath & "\Temp\datosExp" & Format(dtFechaProximoFichero.Day, "00") & "_" & Format(dtFechaProximoFichero.Month, "00") & "_" & Format(dtFechaProximoFichero.Year, "0000") & ".xml", XmlReadMode.ReadSchema)

                            'Primero tratamos las marcas.
                            'bucle para ir recorriendo los registros
                            'Estado
                            cadenaEstado = "          Actualizando Marcas"
                            MarcasNuevas = False

                            For Each fila2 As DataRow In dsDatosTraspaso.Marcas

                                'Consultamos si existe en el dataset
                                dataview = New DataView(dsMarcas.Tables(0), "CodExterno='" & fila2("CodExterno") & "'", "", DataViewRowState.CurrentRows)
                                'Si existe lo recorremos y actualizamos
                                If dataview.ToTable.Rows.Count > 0 Then
                                    'Miramos si a cambiado de Nombre, con que nos sirve, ya que no pueden cambiar selectivamente.

                                    If dataview.ToTable.Rows(0).Item("Nombre") <> fila2("Nombre") Then
                                        'Actualizamos
                                        EjecutaSQL("Update Marcas set Nombre='" & Replace(fila2("Nombre").ToString, "'", "''") & "' Where CodExterno='" & TextoSQL(fila2("CodExterno")) & "'", ConSQL, True, True)

                                        'Insertamos el dellaleLog
                                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','0','1','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                        NumeroMarcasNuevas += 1
                                    End If
                                    'Si no existe, la creamos, (con todos los datos de Discomes. No podemos cambiar selectivamente)
                                Else


                                    EjecutaSQL("Insert into Marcas (NMarca,Nombre,CodExterno) values ('" & NuevoNumMarca & "','" & Replace(fila2("Nombre").ToString, "'", "''") & "','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                    'Insertamos el dellaleLog
                                    EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','0','0','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                    NumeroMarcasNuevas += 1

                                    'Incrementamos el siguiente número de Marca.
                                    NuevoNumMarca = Format(CInt(NuevoNumMarca) + 1, "0000")
                                    'Activamos la variable de marcas nuevas para que refresque los datasets.
                                    MarcasNuevas = True

                                End If


                            Next
                            'Si hay nuevas marcas volvemos a relanzar las consultas que la consultan.
                            If MarcasNuevas Then
                                'Consulta de Marcas
                                ConsultaSQL("Select NMarca,CodExterno,Nombre from Marcas", dsMarcas, ConSQL, True)

                            End If

                            'Ahora las familias
                            'Recorremos el dataset para crear o modificar las familias existentes.
                            'Estado
                            cadenaEstado = "          Actualizando Familias"
                            FamiliasNuevas = False

                            For Each fila2 As DataRow In dsDatosTraspaso.Familias

                                'Consultamos si existe en el dataset
                                dataview = New DataView(dsFamilias.Tables(0), "CodExterno='" & fila2("CodExterno") & "'", "", DataViewRowState.CurrentRows)
                                'Si existe lo recorremos y actualizamos
                                If dataview.ToTable.Rows.Count > 0 Then
                                    'Miramos si a cambiado de Nombre, con que nos sirve, ya que no pueden cambiar selectivamente.

                                    If dataview.ToTable.Rows(0).Item("Nombre") <> fila2("Nombre") Then
                                        'Actualizamos
                                        EjecutaSQL("Update Familias set Nombre='" & Replace(fila2("Nombre").ToString, "'", "''") & "'  Where CodExterno='" & TextoSQL(fila2("CodExterno")) & "'", ConSQL, True, True)


                                        'Insertamos el dellaleLog
                                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','1','1','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                        NumeroMarcasNuevas += 1

                                    End If
                                    'Si no existe, la creamos, (con todos los datos de Discomes. No podemos cambiar selectivamente)
                                Else
                                    'Actualizamos
                                    EjecutaSQL("Insert into Familias (NFamilia,Nombre,CodExterno) values ('" & NuevoNumFamilia & "','" & Replace(fila2("Nombre").ToString, "'", "''") & "','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                    'Insertamos el dellaleLog
                                    EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','1','0','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                    NumeroMarcasNuevas += 1

                                    'Incrementamos el siguiente número de Familia.
                                    NuevoNumFamilia = Format(CInt(NuevoNumFamilia) + 1, "00")
                                    'Activamos la variable de familias nuevas para que refresque los datasets.
                                    FamiliasNuevas = True


                                End If


                            Next
                            'Si hay nuevas familias volvemos a relanzar las consultas que la consultan.
                            cadenaEstado = "          Actualizando Subfamilias"
                            If FamiliasNuevas Then

                                ConsultaSQL("Select NFamilia,CodExterno,Nombre from Familias", dsFamilias, ConSQL, True)

                            End If

                            'Ahora las Subfamilias
                            'Recorremos el dataset para crear o modificar las subfamilias existentes.

                            SubfamiliasNuevas = False

                            For Each fila2 As DataRow In dsDatosTraspaso.Subfamilias

                                'Consultamos si existe en el dataset por Código de Discomes
                                dataview = New DataView(dsSubfamilias.Tables(0), "CodExterno='" & fila2("CodExterno") & "'", "", DataViewRowState.CurrentRows)
                                'Si existe lo recorremos y actualizamos
                                If dataview.ToTable.Rows.Count > 0 Then
                                    'Miramos si ha cambiado de Nombre, con que nos sirve, ya que no pueden cambiar selectivamente. 

                                    If dataview.ToTable.Rows(0).Item("Nombre") <> fila2("Nombre") Then
                                        'Actualizamos
                                        EjecutaSQL("Update Subfamilias set Nombre='" & Replace(fila2("Nombre").ToString, "'", "''") & "' Where CodExterno='" & TextoSQL(fila2("CodExterno")) & "'", ConSQL, True, True)


                                        'Insertamos el DellaleLog
                                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','2','1','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                        NumeroMarcasNuevas += 1

                                    End If
                                    'Si no existe, la creamos, (con todos los datos de Discomes. No podemos cambiar selectivamente)
                                Else

                                    'Nos traemos el NFamilia
                                    Dim dataview2 As DataView
                                    dataview2 = New DataView(dsDatosTraspaso.Familias, "NFamilia='" & fila2("NFamilia") & "'", "", DataViewRowState.CurrentRows)
                                    'Si existe lo recorremos y actualizamos
                                    Dim CodExternoFamilia As Integer = 0
                                    If dataview2.ToTable.Rows.Count > 0 Then
                                        CodExternoFamilia = ExtraeCampo(dataview2.ToTable.Rows(0).Item("CodExterno"), "")
                                    End If

                                    'Nos traemos el NFamilia
                                    Dim dataview4 As DataView
                                    dataview4 = New DataView(dsFamilias.Tables(0), "CodExterno='" & CodExternoFamilia & "'", "", DataViewRowState.CurrentRows)
                                    'Si existe lo recorremos y actualizamos
                                    Dim NFamiliaNueva As String = ""
                                    If dataview4.ToTable.Rows.Count > 0 Then
                                        NFamiliaNueva = ExtraeCampo(dataview4.ToTable.Rows(0).Item("NFamilia"), "")
                                    End If

                                    If NFamiliaNueva <> "" Then
                                        EjecutaSQL("Insert into Subfamilias (NFamilia,NSubfamilia,Nombre,CodExterno) values ('" & NFamiliaNueva & "','" & AsignarCodigoSubfamilia(NFamiliaNueva) & "','" & Replace(fila2("Nombre").ToString, "'", "''") & "','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                        'Insertamos el dellaleLog
                                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','2','0','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                        NumeroMarcasNuevas += 1

                                        SubfamiliasNuevas = True

                                    End If
                                End If
                            Next

                            'Si hay nuevas subfamilias volvemos a relanzar las consultas que la consultan.
                            'Estado
                            cadenaEstado = "          Actualizando Grupos"

                            If SubfamiliasNuevas Then

                                ConsultaSQL("Select NFamilia,NSubfamilia,CodExterno,Nombre from Subfamilias", dsSubfamilias, ConSQL, True)

                            End If
                            GruposNuevos = False

                            For Each fila2 As DataRow In dsDatosTraspaso.Grupos

                                'Consultamos si existe en el dataset
                                dataview = New DataView(dsGrupos.Tables(0), "CodExterno='" & fila2("CodExterno") & "'", "", DataViewRowState.CurrentRows)
                                'Si existe lo recorremos y actualizamos
                                If dataview.ToTable.Rows.Count > 0 Then
                                    'Miramos si ha cambiado de Nombre, con que nos sirve, ya que no pueden cambiar selectivamente.

                                    If dataview.ToTable.Rows(0).Item("Nombre") <> fila2("Nombre") Then
                                        'Actualizamos
                                        EjecutaSQL("Update Grupos set Nombre='" & Replace(fila2("Nombre").ToString, "'", "''") & "' Where CodExterno='" & TextoSQL(fila2("CodExterno")) & "'", ConSQL, True, True)
                                        'Insertamos el dellaleLog
                                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','3','1','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                        NumeroMarcasNuevas += 1

                                    End If
                                    'Si no existe, la creamos, (con todos los datos de Discomes. No podemos cambiar selectivamente)
                                Else
                                    'Nos traemos el NFamilia
                                    Dim dataview2 As DataView

                                    dataview2 = New DataView(dsDatosTraspaso.Familias, "NFamilia='" & fila2("NFamilia") & "'", "", DataViewRowState.CurrentRows)
                                    'Si existe lo recorremos y actualizamos
                                    Dim CodExternoFamilia As Integer = 0
                                    If dataview2.ToTable.Rows.Count > 0 Then
                                        CodExternoFamilia = ExtraeCampo(dataview2.ToTable.Rows(0).Item("CodExterno"), "")
                                    End If

                                    'Nos traemos el NFamilia
                                    Dim dataview4 As DataView
                                    dataview4 = New DataView(dsFamilias.Tables(0), "CodExterno='" & CodExternoFamilia & "'", "", DataViewRowState.CurrentRows)
                                    'Si existe lo recorremos y actualizamos
                                    Dim NFamiliaNueva As String = ""
                                    If dataview4.ToTable.Rows.Count > 0 Then
                                        NFamiliaNueva = ExtraeCampo(dataview4.ToTable.Rows(0).Item("NFamilia"), "")
                                    End If

                                    'Nos traemos el NSubFamilia
                                    Dim dataview8 As DataView
                                    dataview8 = New DataView(dsDatosTraspaso.Subfamilias, "NSubfamilia='" & fila2("NSubfamilia") & "' and NFamilia='" & fila2("NFamilia") & "'", "", DataViewRowState.CurrentRows)
                                    'Si existe lo recorremos y actualizamos
                                    Dim CodExternoSubFamilia As Integer = 0
                                    If dataview8.ToTable.Rows.Count > 0 Then
                                        CodExternoSubFamilia = ExtraeCampo(dataview8.ToTable.Rows(0).Item("CodExterno"), "")
                                    End If

                                    'Nos traemos el NSubFamilia
                                    Dim dataview9 As DataView
                                    dataview9 = New DataView(dsSubfamilias.Tables(0), "CodExterno='" & CodExternoSubFamilia & "'", "", DataViewRowState.CurrentRows)
                                    'Si existe lo recorremos y actualizamos
                                    Dim NSubFamiliaNueva As String = ""
                                    If dataview9.ToTable.Rows.Count > 0 Then
                                        NSubFamiliaNueva = ExtraeCampo(dataview9.ToTable.Rows(0).Item("NSubfamilia"), "")
                                    End If

                                    If NFamiliaNueva <> "" And NSubFamiliaNueva <> "" Then
                                        'Actualizamos
                                        EjecutaSQL("Insert into Grupos (NFamilia,NSubfamilia,NGrupo,Nombre,CodExterno) values ('" & NFamiliaNueva & "','" & NSubFamiliaNueva & "','" & AsignarCodigoGrupo(NFamiliaNueva, NSubFamiliaNueva) & "','" & Replace(fila2("Nombre").ToString, "'", "''") & "','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)


                                        'Insertamos el dellaleLog
                                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','3','0','" & TextoSQL(fila2("CodExterno")) & "')", ConSQL, True, True)
                                        NumeroMarcasNuevas += 1
                                        GruposNuevos = True

                                    End If


                                End If


                            Next

                            If GruposNuevos Then
                                ConsultaSQL("Select NFamilia,NSubfamilia,NGrupo,CodExterno,Nombre from Grupos", dsGrupos, ConSQL, True)
                            End If


                            'Estado
                            cadenaEstado = "          Actualizando Articulos"

                            'Empezamos a recorrer el dataset para controlar el traspaso.
                            ArticulosProcesados = 0
                            ArticulosProcesados = 0
                            For Each fila3 As DataRow In dsDatosTraspaso.Articulos
                                'Consultamos si existe en el dataset
                                dataview = New DataView(dsArticulos.Tables(0), "CodExterno='" & TextoSQL(fila3.Item("CodExterno")) & "'", "", DataViewRowState.CurrentRows)
                                'Si existe lo recorremos y actualizamos
                                If dataview.ToTable.Rows.Count > 0 Then
                                    'Actualizamos si su fecha es mayor a la guerdada.
                                    If CDate(fila3.Item("Modificado")) > CDate(dataview.ToTable.Rows(0).Item("Modificado")) Then

                                        'Nos traemos el NFamilia
                                        Dim dataview2 As DataView
                                        Dim NFamilia2 As Object = ""
                                        Dim NSubfamila2 As Object = ""
                                        Dim NGrupo2 As Object = ""
                                        Dim NMarca2 As String = ""

                                        dataview2 = New DataView(dsFamilias.Tables(0), "codExterno='" & fila3.Item("IDFamiliaExt") & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview2.ToTable.Rows.Count > 0 Then
                                            NFamilia2 = ExtraeCampo(dataview2.ToTable.Rows(0).Item("NFamilia"), "")
                                        End If


                                        'Nos traemos el NSubFamilia
                                        Dim dataview4 As DataView
                                        dataview4 = New DataView(dsSubfamilias.Tables(0), "codExterno='" & fila3.Item("IDSubFamiliaExt") & "' and NFamilia='" & NFamilia2 & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview4.ToTable.Rows.Count > 0 Then
                                            NSubfamila2 = ExtraeCampo(dataview4.ToTable.Rows(0).Item("NSubFamilia"), "")
                                        End If

                                        'Nos traemos el NGrupo
                                        Dim dataview8 As DataView
                                        dataview8 = New DataView(dsGrupos.Tables(0), "codExterno='" & fila3.Item("IDGrupoExt") & "' and NFamilia='" & NFamilia2 & "' and NSubFamilia='" & NSubfamila2 & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview8.ToTable.Rows.Count > 0 Then
                                            NGrupo2 = ExtraeCampo(dataview8.ToTable.Rows(0).Item("NGrupo"), "")
                                        End If

                                        Dim dataView9 As DataView
                                        'Nos traemos el NMarca
                                        dataView9 = New DataView(dsMarcas.Tables(0), "codExterno='" & fila3.Item("IdMarcaExt") & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataView9.ToTable.Rows.Count > 0 Then
                                            NMarca2 = ExtraeCampo(dataView9.ToTable.Rows(0).Item("NMarca"), "")
                                        End If


                                        If NFamilia2 <> "" And NSubfamila2 <> "" And NGrupo2 <> "" Then
                                            EjecutaSQL("Update Articulos set " _
                                                       & "Referencia='" & Replace(fila3.Item("Referencia").ToString, "'", "''") & "'," _
                                                       & "Nombre='" & Replace(fila3.Item("Nombre").ToString, "'", "''") & "'," _
                                                       & "NFamilia='" & NFamilia2 & "',NSubfamilia='" & NSubfamila2 & "'," _
                                                       & "NGrupo='" & NGrupo2 & "',Nmarca='" & NMarca2 & "'," _
                                                       & "IDFamiliaExt='" & TextoSQL(fila3.Item("IDFamiliaExt")) & "',IDSubfamiliaExt='" & TextoSQL(fila3.Item("IDSubfamiliaExt")) & "',IDGrupoExt='" & TextoSQL(fila3.Item("IDGrupoExt")) & "',IDMarcaExt='" & TextoSQL(fila3.Item("IDMarcaExt")) & "'," _
                                                       & "Url_Imagen='" & TextoSQL(fila3.Item("Url_Imagen")) & "'," _
                                                       & "Url_Imagen2='" & TextoSQL(fila3.Item("Url_Imagen2")) & "'," _
                                                       & "Descripcion='" & Replace(fila3.Item("Descripcion").ToString, "'", "''") & "'," _
                                                       & "Modificado='" & TextoSQL(fila3.Item("Modificado")) & "'," _
                                                       & "EnMercado='" & TextoSQL(fila3.Item("EnMercado")) & "'," _
                                                       & "PvpRecomendado='" & TextoSQL(Replace("" & fila3.Item("Pvp"), ",", ".")) _
                                                       & "' Where CodExterno='" & TextoSQL(fila3.Item("CodExterno")) & "'", ConSQL, True, True)

                                            'Insertamos el dellaleLog
                                            EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','4','1','" & TextoSQL(fila3.Item("CodExterno")) & "')", ConSQL, True, True)
                                            NumeroMarcasNuevas += 1
                                        End If

                                        'Ahora los codigos de barras.
                                        Dim dataviewCodigosBarras As New DataView(dsDatosTraspaso.CodigosBarras, "NArticulo='" & fila3.Item("NArticulo") & "' ", "", DataViewRowState.CurrentRows)
                                        For Each fila4 As DataRow In dataviewCodigosBarras.ToTable.Rows
                                            'SI NO EXISTE EL CODIGO DE BARRAS SE ACTUALIZA
                                            Dim dsCodBarras As DataView = New DataView(dsCodigosBarras.Tables(0), "CodigoBarras='" & fila4("CodigoBarras") & "'", "", DataViewRowState.CurrentRows)
                                            If dsCodBarras.ToTable.Rows.Count <= 0 Then
                                                EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & ExtraeCampo(dataview.ToTable.Rows(0).Item("NArticulo"), "") & "','" & TextoSQL(fila4("CodigoBarras")) & "')", ConSQL, True, True)

                                                'Lo añadimos al dataset para sucesivas consultas
                                                Dim filaNueva As DataRow = dsCodigosBarras.Tables(0).NewRow
                                                filaNueva("NArticulo") = ExtraeCampo(dataview.ToTable.Rows(0).Item("NArticulo"), "")
                                                filaNueva("CodigoBarras") = fila4("CodigoBarras")
                                                dsCodigosBarras.Tables(0).Rows.Add(filaNueva)
                                                'Insertamos el DellaleLog
                                                EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,CodigoBarras) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','5','0','" & TextoSQL(fila3.Item("CodExterno")) & "|" & TextoSQL(fila4("CodigoBarras")) & "')", ConSQL, True, True)
                                                NumeroMarcasNuevas += 1
                                            End If
                                        Next

                                    End If
                                    'Si no existe, la creamos, (con todos los datos de Discomes. No podemos cambiar selectivamente)
                                Else
                                    'Si existe el articulo con la misma referencia, le asignamos los códigos externos.

                                    Dim dataview2 As New DataView(dsArticulos.Tables(0), "Referencia='" & TextoSQL(fila3.Item("Referencia")) & "'", "", DataViewRowState.CurrentRows)

                                    'Lo vamos a hacer solo si que se trate de un articulo nuevo que viene con Código externo, puede ser que exista en más de un miniTs
                                    If dataview2.ToTable.Rows.Count > 0 Then

                                        Dim CodExternoFamiliaNuevo, CodExternoSubfamiliaNuevo, CodExternoGrupoNuevo As Object
                                        Dim CodExternoMarcasNuevo As String
                                        CodExternoFamiliaNuevo = ""
                                        CodExternoSubfamiliaNuevo = ""
                                        CodExternoGrupoNuevo = ""
                                        CodExternoMarcasNuevo = ""

                                        'Nos traemos el NFamilia
                                        Dim dataview3 As DataView
                                        dataview3 = New DataView(dsFamilias.Tables(0), "codExterno='" & fila3.Item("IDFamiliaExt") & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview3.ToTable.Rows.Count > 0 Then
                                            CodExternoFamiliaNuevo = ExtraeCampo(dataview3.ToTable.Rows(0).Item("NFamilia"), "")
                                        End If


                                        'Nos traemos el NSubFamilia
                                        Dim dataview5 As DataView
                                        dataview5 = New DataView(dsSubfamilias.Tables(0), "codExterno='" & fila3.Item("IDSubFamiliaExt") & "' and NFamilia='" & CodExternoFamiliaNuevo & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview5.ToTable.Rows.Count > 0 Then
                                            CodExternoSubfamiliaNuevo = ExtraeCampo(dataview5.ToTable.Rows(0).Item("NSubFamilia"), "")
                                        End If

                                        'Nos traemos el NGrupo
                                        Dim dataview7 As DataView
                                        dataview7 = New DataView(dsGrupos.Tables(0), "codExterno='" & fila3.Item("IDGrupoExt") & "' and NFamilia='" & CodExternoFamiliaNuevo & "' and NSubFamilia='" & CodExternoSubfamiliaNuevo & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview7.ToTable.Rows.Count > 0 Then
                                            CodExternoGrupoNuevo = ExtraeCampo(dataview7.ToTable.Rows(0).Item("NGrupo"), "")
                                        End If
                                        'Nos traemos el NMarca
                                        Dim dataview9 As DataView
                                        dataview9 = New DataView(dsMarcas.Tables(0), "codExterno='" & fila3.Item("IdMarcaExt") & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview9.ToTable.Rows.Count > 0 Then
                                            CodExternoMarcasNuevo = ExtraeCampo(dataview9.ToTable.Rows(0).Item("NMarca"), "")
                                        End If

                                        If CodExternoFamiliaNuevo <> "" And CodExternoSubfamiliaNuevo <> "" And CodExternoGrupoNuevo <> "" Then

                                            EjecutaSQL("Update Articulos set " _
                                                       & "CodExterno='" & TextoSQL(fila3.Item("CodExterno")) & "'," _
                                                       & "IDFamiliaExt='" & TextoSQL(fila3.Item("IDFamiliaExt")) & "'," _
                                                       & "IDSubfamiliaExt='" & TextoSQL(fila3.Item("IDSubfamiliaExt")) & "'," _
                                                       & "IDGrupoExt='" & TextoSQL(fila3.Item("IDGrupoExt")) & "'," _
                                                       & "IDMarcaExt='" & TextoSQL(fila3.Item("IDMarcaExt")) & "'," _
                                                       & "Url_Imagen='" & TextoSQL(fila3.Item("Url_Imagen")) & "'," _
                                                       & "Url_Imagen2='" & TextoSQL(fila3.Item("Url_Imagen2")) & "'," _
                                                       & "Modificado='" & TextoSQL(fila3.Item("Modificado")) & "'," _
                                                       & "EnMercado='" & TextoSQL(fila3.Item("EnMercado")) & "'," _
                                                       & "PvpRecomendado='" & TextoSQL(Replace("" & fila3.Item("Pvp"), ",", ".")) _
                                                       & "' Where Referencia='" & Replace(fila3.Item("Referencia").ToString, "'", "''") & "'", ConSQL, True, True)

                                            'Insertamos el dellaleLog
                                            EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','4','1','" & TextoSQL(fila3.Item("CodExterno")) & "')", ConSQL, True, True)
                                            NumeroMarcasNuevas += 1
                                        End If

                                        'Ahora los codigos de barras.
                                        Dim dataviewCodigosBarras As New DataView(dsDatosTraspaso.CodigosBarras, "NArticulo='" & fila3.Item("NArticulo") & "' ", "", DataViewRowState.CurrentRows)
                                        For Each fila4 As DataRow In dataviewCodigosBarras.ToTable.Rows
                                            'SI NO EXISTE EL CODIGO DE BARRAS SE ACTUALIZA
                                            Dim dsCodBarras As DataView = New DataView(dsCodigosBarras.Tables(0), "CodigoBarras='" & fila4("CodigoBarras") & "'", "", DataViewRowState.CurrentRows)
                                            If dsCodBarras.ToTable.Rows.Count <= 0 Then
                                                EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & ExtraeCampo(dataview2.ToTable.Rows(0).Item("NArticulo"), "") & "','" & TextoSQL(fila4("CodigoBarras")) & "')", ConSQL, True, True)

                                                'Lo añadimos al dataset para sucesivas consultas
                                                Dim filaNueva As DataRow = dsCodigosBarras.Tables(0).NewRow
                                                filaNueva("NArticulo") = ExtraeCampo(dataview2.ToTable.Rows(0).Item("NArticulo"), "")
                                                filaNueva("CodigoBarras") = fila4("CodigoBarras")
                                                dsCodigosBarras.Tables(0).Rows.Add(filaNueva)
                                                'Insertamos el DellaleLog
                                                EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,CodigoBarras) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','5','0','" & TextoSQL(fila3.Item("CodExterno")) & "|" & TextoSQL(fila4("CodigoBarras")) & "')", ConSQL, True, True)
                                                NumeroMarcasNuevas += 1
                                            End If
                                        Next

                                    Else

                                        'Actulizamos la BBDD con los datos cargados de Discomes

                                        Dim CodExternoFamiliaNuevo, CodExternoSubfamiliaNuevo, CodExternoGrupoNuevo As Object
                                        Dim CodExternoMarcasNuevo As String
                                        CodExternoFamiliaNuevo = ""
                                        CodExternoSubfamiliaNuevo = ""
                                        CodExternoGrupoNuevo = ""
                                        CodExternoMarcasNuevo = ""

                                        'Nos traemos el NFamilia
                                        Dim dataview3 As DataView
                                        dataview3 = New DataView(dsFamilias.Tables(0), "codExterno='" & fila3.Item("IDFamiliaExt") & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview3.ToTable.Rows.Count > 0 Then
                                            CodExternoFamiliaNuevo = ExtraeCampo(dataview3.ToTable.Rows(0).Item("NFamilia"), "")
                                        End If


                                        'Nos traemos el NSubFamilia
                                        Dim dataview5 As DataView
                                        dataview5 = New DataView(dsSubfamilias.Tables(0), "codExterno='" & fila3.Item("IDSubFamiliaExt") & "' and NFamilia='" & CodExternoFamiliaNuevo & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview5.ToTable.Rows.Count > 0 Then
                                            CodExternoSubfamiliaNuevo = ExtraeCampo(dataview5.ToTable.Rows(0).Item("NSubFamilia"), "")
                                        End If

                                        'Nos traemos el NGrupo
                                        Dim dataview7 As DataView
                                        dataview7 = New DataView(dsGrupos.Tables(0), "codExterno='" & fila3.Item("IDGrupoExt") & "' and NFamilia='" & CodExternoFamiliaNuevo & "' and NSubFamilia='" & CodExternoSubfamiliaNuevo & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview7.ToTable.Rows.Count > 0 Then
                                            CodExternoGrupoNuevo = ExtraeCampo(dataview7.ToTable.Rows(0).Item("NGrupo"), "")
                                        End If
                                        'Nos traemos el NMarca
                                        Dim dataview9 As DataView
                                        dataview9 = New DataView(dsMarcas.Tables(0), "codExterno='" & fila3.Item("IdMarcaExt") & "'", "", DataViewRowState.CurrentRows)
                                        'Si existe lo recorremos y actualizamos
                                        If dataview9.ToTable.Rows.Count > 0 Then
                                            CodExternoMarcasNuevo = ExtraeCampo(dataview9.ToTable.Rows(0).Item("NMarca"), "")
                                        End If

                                        If CodExternoFamiliaNuevo <> "" And CodExternoSubfamiliaNuevo <> "" And CodExternoGrupoNuevo <> "" Then

                                            If GenerarCodigosArticulos Then
                                                NCuentaArticulo = GenerarCodigoContableArticulo(PrefijoCuenta, TipoSufijoCuenta, CodExternoFamiliaNuevo, CodExternoSubfamiliaNuevo, CodExternoGrupoNuevo, ConSQL)
                                            Else
                                                NCuentaArticulo = NCuentaVentas
                                            End If
                                            EjecutaSQL("Insert into Articulos (NArticulo,Referencia,Nombre,NFamilia,NSubfamilia,NGrupo,Nmarca,CodExterno,IDFamiliaExt,IDSubfamiliaExt,IdGrupoExt,IdMarcaExt,Url_Imagen,Url_Imagen2,Descripcion,Modificado,NIva,EnMercado,NCuenta,PvpRecomendado) values ('" _
                                                       & ProximoNumArticulo & "','" & Replace(fila3.Item("Referencia").ToString, "'", "''") & "','" & Replace(fila3.Item("Nombre").ToString, "'", "''") & "','" _
                                                       & CodExternoFamiliaNuevo & "','" & CodExternoSubfamiliaNuevo & "','" & CodExternoGrupoNuevo & "','" & CodExternoMarcasNuevo & "','" & TextoSQL(fila3.Item("CodExterno")) & "','" _
                                                       & TextoSQL(fila3.Item("IDFamiliaExt")) & "','" & TextoSQL(fila3.Item("IDSubfamiliaExt")) & "','" & TextoSQL(fila3.Item("IdGrupoExt")) & "','" & TextoSQL(fila3.Item("IdMarcaExt")) & "','" & TextoSQL(fila3.Item("Url_Imagen")) & "','" & TextoSQL(fila3.Item("Url_Imagen2")) & "','" & Replace(fila3.Item("Descripcion").ToString, "'", "''") & "','" & TextoSQL(fila3.Item("Modificado")) & "'," & NIva & ",'" & TextoSQL(fila3.Item("EnMercado")) & "','" & NCuentaArticulo & "','" & TextoSQL(Replace("" & fila3.Item("Pvp"), ",", ".")) _
                                                       & "')", ConSQL, True, True)

                                            'Insertamos el dellaleLog
                                            EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','4','0','" & TextoSQL(fila3.Item("CodExterno")) & "')", ConSQL, True, True)
                                            NumeroMarcasNuevas += 1

                                            'Ahora los codigos de barras.
                                            Dim dataviewCodigosBarras As New DataView(dsDatosTraspaso.CodigosBarras, "NArticulo='" & fila3.Item("NArticulo") & "'", "", DataViewRowState.CurrentRows)
                                            For Each fila4 As DataRow In dataviewCodigosBarras.ToTable.Rows
                                                'SI NO EXISTE EL CODIGO DE BARRAS SE ACTUALIZA
                                                Dim dsCodBarras As DataView = New DataView(dsCodigosBarras.Tables(0), "CodigoBarras='" & fila4("CodigoBarras") & "'", "", DataViewRowState.CurrentRows)
                                                If dsCodBarras.ToTable.Rows.Count <= 0 Then
                                                    EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & ProximoNumArticulo & "','" & TextoSQL(fila4("CodigoBarras")) & "')", ConSQL, True, True)

                                                    'Lo añadimos al dataset para sucesivas consultas
                                                    Dim filaNueva As DataRow = dsCodigosBarras.Tables(0).NewRow
                                                    filaNueva("NArticulo") = ProximoNumArticulo
                                                    filaNueva("CodigoBarras") = fila4("CodigoBarras")
                                                    dsCodigosBarras.Tables(0).Rows.Add(filaNueva)

                                                    'Insertamos el dellaleLog
                                                    EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,CodigoBarras) values ('" & CodigoLog & "','" & NumeroMarcasNuevas & "','5','0','" & TextoSQL(fila3.Item("CodExterno")) & "|" & TextoSQL(fila4("CodigoBarras")) & "')", ConSQL, True, True)
                                                End If
                                                NumeroMarcasNuevas += 1
                                            Next

                                            'Aumentamos la variable del proximo artículo.
                                            ProximoNumArticulo += 1

                                        End If
                                    End If
                                End If
                                ArticulosProcesados += 1
                            Next

                            'Actualizamos los dataset de Articulos
                            ConsultaSQL("Select NArticulo,Modificado,CodExterno,Nombre,Referencia from Articulos", dsArticulos, ConSQL, True)


                            'Actualizamos la fecha de cambio.
                            EjecutaSQL("Update FechasImportaciones Set FechaDiario='" & dtFechaProximoFichero.ToShortDateString & "'", ConSQL, True, True)
                            EjecutaMySQL("Update Nornelor Set UltActArticulos='" & FechaHoraMySQL(dtFechaProximoFichero) & "' Where IdCliente='" & NumeroCliente & "'")

                            'Actualizamos la tabla de log.
                            EjecutaSQL("Update LogActualizaciones set Ok='True', Mensaje='Importación OK' Where Id='" & CodigoLog & "'", ConSQL, True, True)

                        End If

                    Next


                End If

            End If


        End If

        Finally
            'Desbloqueamos
            EjecutaSQL("Update  BloqueoActu set Bloqueo='False'", ConSQL, True, True)
            'Estado
            estadoVisible = False
        End Try

    End Sub

End Class
