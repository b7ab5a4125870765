' Loads a product catalogue of brands, families, subfamilies, groups, barcodes and articles from
' an XML file that carries its own schema into the SQL Server database. Each button takes a file
' chosen in Abrir and starts a worker thread. ImportarFiles empties the six tables and reinserts
' every row. ImportaFichero matches file rows to existing ones by external code, updates or
' inserts them, and records each change in LogActualizaciones and DetalleLogActualizaciones. Both
' take the single BloqueoActu flag before writing and stop if it is already set. They report
' progress through the Estado field, which tmrEstado copies into lbEstado on the UI thread.
Imports System.Data.SqlClient
Imports System.Threading

''' <summary>
''' Window for importing the catalogue from an XML export. One path replaces every table and the
''' other merges changes with logging; both take the database lock and run on a background thread
''' and report progress through Estado.
''' </summary>
Public Class frmImportacionICCAT
    ''' <summary>
    ''' Built from CadenaConexion each time a run starts and replaced on every click. ImportaFichero
    ''' passes it to its queries and to the code generators it calls.
    ''' </summary>
    Private ConSQL As SqlConnection
    Private importandoFiles As Boolean
    ''' <summary>
    ''' The worker thread writes this progress text and only tmrEstado_Tick reads it. The text
    ''' Esperando... doubles as the idle marker that Button1_Click checks through lbEstado.
    ''' </summary>
    Private Estado As String
    ''' <summary>
    ''' Holds the saved connection settings; ConexionSQL reads only the first ConexionSQL row.
    ''' </summary>
    Public dsConex As dsConexion
    Public dsDatos As dsDatosTraspaso = New dsDatosTraspaso
    Public horaProceso As String
    Public UltimoProceso As Date

#Region "Eventos"
    ''' <summary>
    ''' Starts the timer that mirrors Estado into lbEstado and fills the date and lock labels once.
    ''' Nothing in this form reloads those labels after an import ends.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Estado = "Esperando..."
        tmrEstado.Enabled = True
        tmrEstado.Start()
        CargaFechas()
    End Sub
    ''' <summary>
    ''' Only the first row of each query is shown: for the dates, that of the latest full import.
    ''' </summary>
    Private Sub CargaFechas()
        Dim dtsFechas As DataSet
        ' With the newest FechaTotal first, row 0 is the last full import, and the daily date
        ' shown comes from that same row. An empty table shows NO ACT in both labels.
        ConsultaSQL("Select * from FechasImportaciones ORDER BY FechaTotal DESC", dtsFechas)
        If dtsFechas.Tables(0).Rows.Count > 0 Then
            lbFechaActFiles.Text = ExtraeCampo(dtsFechas.Tables(0).Rows(0).Item("FechaTotal"), "")
            lbFechaActDaily.Text = ExtraeCampo(dtsFechas.Tables(0).Rows(0).Item("FechaDiario"), "")
        Else
            lbFechaActFiles.Text = "NO ACT"
            lbFechaActDaily.Text = "NO ACT"
        End If

        ' The same DataSet variable is reused for the lock row. The LEFT JOIN keeps that row even
        ' when NOperario matches no operator, in which case the operator name comes back null.
        ConsultaSQL("Select BloqueoActu.*,Operarios.Nombre As Operario from BloqueoActu LEFT OUTER JOIN Operarios ON Operarios.NOperario=BloqueoActu.NOperario", dtsFechas)
        If dtsFechas.Tables(0).Rows.Count > 0 Then
            ' Bloqueo True shows BLOQUEADO in red with the operator, machine name and IP stored on
            ' that row. False, null or no row at all shows ESPERANDO in black.
            lbStatus.Text = IIf(ExtraeCampo(dtsFechas.Tables(0).Rows(0).Item("Bloqueo"), False) = True, "BLOQUEADO", "ESPERANDO")
            lbStatus.ForeColor = IIf(ExtraeCampo(dtsFechas.Tables(0).Rows(0).Item("Bloqueo"), False) = True, Color.Red, Color.Black)
            lbUsuario.Text = "Operario: " & ExtraeCampo(dtsFechas.Tables(0).Rows(0).Item("Operario"), "") & vbNewLine & "Equipo: " & ExtraeCampo(dtsFechas.Tables(0).Rows(0).Item("NomEquipo"), "") & vbNewLine & "Dir. IP: " & ExtraeCampo(dtsFechas.Tables(0).Rows(0).Item("IP"), "")

        Else
            lbStatus.Text = "ESPERANDO"
            lbStatus.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation and returns True only when the answer is Yes.
    ''' </summary>
    Private Function Salir() As Boolean
        If MsgBox("¿Desea cerrar el programa?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds a connection string from the first saved settings row, or from built-in defaults when
    ''' there is none, always using the database name BaseDatosApli. It then opens and closes one
    ''' connection to test the string. On failure it shows the error and opens dlgConfigSQL
    ''' prefilled with the values that failed, and this method does not retry after the dialog
    ''' closes.
    ''' </summary>
    Private Sub ConexionSQL()
        Dim Servidor As String
        Dim BaseDatos As String
        Dim Usuario As String
        Dim Contraseña As String
        If dsConex.ConexionSQL.Rows.Count > 0 Then
            Servidor = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Servidor"), "(local)\QUAVORIA")
            BaseDatos = BaseDatosApli
            Usuario = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Usuario"), "sa")
            Contraseña = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Contraseña"), "<contraseña>")
        Else
            Servidor = "(local)\QUAVORIA"
            BaseDatos = BaseDatosApli
            Usuario = "sa"
            Contraseña = "<contraseña>"
        End If

        Dim cadenaConn As String
        ' With Pooling off, each SqlConnection opened from this string makes its own physical
        ' connection to the server.
        cadenaConn = "workstation id=" & Servidor & ";packet size=4096;data source=" & Servidor & ";user id=" & Usuario & ";pwd=" & Contraseña & ";Connect Timeout=30;Pooling= false;initial catalog=" & BaseDatos & ";"
        Dim Bloqueado As Boolean = False
        Dim MensajeError As String = ""

        Try
            ' The shared Conexion and CadenaConexion are set here, and CadenaConexion is published
            ' only after Open succeeds. Later runs build their connections from CadenaConexion.
            Conexion = New SqlConnection(cadenaConn)
            Conexion.Open()
            CadenaConexion = cadenaConn
            Conexion.Close()
        Catch ex As Exception
            Bloqueado = True
            MensajeError = ex.Message
        Finally
            Conexion.Close()
        End Try
        If Bloqueado = True Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbNewLine & MensajeError & vbNewLine & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            Dim DlgConfig As New dlgConfigSQL()
            DlgConfig.Owner = Me
            DlgConfig.txtServidor.Text = Servidor
            DlgConfig.txtBaseDatos.Text = BaseDatos
            DlgConfig.txtUsuario.Text = Usuario
            DlgConfig.txtContraseña.Text = Contraseña
            DlgConfig.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Abre el fichero indicado e inserta los datos de articulos en la BBDD
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' lbEstado holds the last Estado copied by the timer, so any other text means a run
        ' started from this window is still going. Runs on other PCs are caught instead by the
        ' BloqueoActu check inside ImportarFiles.
        If lbEstado.Text <> "Esperando..." Then
            MsgBox("El proceso de actualización esta en marcha. Espere a que acabe.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            If MsgBox("El proceso de todo borrará todos los articulos de la BBDD,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' A fresh connection is made for this run. ImportarFiles itself calls EjecutaSQL
                ' and ConsultaSQL without passing it.
                ConSQL = New SqlConnection(CadenaConexion)
                Dim hilo As Thread
                ' The worker reads the path from Abrir.FileName, which is why the thread starts
                ' only after the dialog returned OK and the user confirmed the deletion.
                hilo = New Thread(AddressOf ImportarFiles)
                importandoFiles = True

                hilo.Start()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread to replace the whole catalogue. It checks the file and takes the
    ''' lock, then deletes and refills one table at a time in a fixed order. It ends by recording
    ''' the import date and clearing the lock.
    ''' </summary>
    Private Sub ImportarFiles()

        ' An empty path means no file was chosen, and the run ends before it reads the file or
        ' touches the lock.
        If Abrir.FileName = "" Then Exit Sub
        Dim Fichero As String = Abrir.FileName
        Dim dsImport As New dsDatosTraspaso
        ' ReadSchema needs the schema inline in the file. An unreadable file is refused here, as the
        ' daily import does, before any table is deleted.
        Try
            dsImport.ReadXml(Fichero, XmlReadMode.ReadSchema)
        Catch ex As Exception
            MsgBox("El fichero indicado no es valido.", MsgBoxStyle.Information)
            Exit Sub
        End Try
        ' The update lock of BloqueoActu, taken as the merge (ImportaFichero) takes it, so no merge
        ' runs while the tables are emptied and refilled, and no import starts while one runs.
        Dim dtsBloqueo As DataSet
        ' If the table has no row, one is created already locked. If the row is True, another run
        ' holds the lock and nothing is changed. Otherwise the existing row is set to True.
        ConsultaSQL("Select Bloqueo from BloqueoActu", dtsBloqueo)
        If dtsBloqueo.Tables(0).Rows.Count = 0 Then
            EjecutaSQL("Insert into BloqueoActu (Bloqueo) values ('True')")
        ElseIf ExtraeCampo(dtsBloqueo.Tables(0).Rows(0).Item(0), False) = True Then
            MsgBox("El proceso de actualización esta en marcha. Espere a que acabe.", MsgBoxStyle.Information)
            Exit Sub
        Else
            EjecutaSQL("Update  BloqueoActu set Bloqueo='True'")
        End If

        '---------------------Borramos todas las tablas-----------------
        Estado = "Importando Marcas"
        ' Each table is emptied and then refilled from the file, one statement at a time. Nothing
        ' here catches exceptions; a failure part way leaves tables partly filled and the lock
        ' set, and an unhandled exception on this worker thread ends the process.
        EjecutaSQL("Delete Marcas")
        For Each drImport As DataRow In dsImport.Marcas
            ' Every value passes through TextoSQL so embedded quotes are doubled. The file's own
            ' internal numbers are kept as they are, so afterwards the local numbering matches the
            ' file exactly.
            EjecutaSQL("Insert into Marcas (NMarca,Nombre,codExterno) values ('" & TextoSQL(drImport.Item("NMarca")) & "','" & TextoSQL(drImport.Item("Nombre")) & "','" & TextoSQL(drImport.Item("CodExterno")) & "')")
        Next
        Estado = "Importando Familias"
        EjecutaSQL("Delete Familias")
        For Each drImport As DataRow In dsImport.Familias
            EjecutaSQL("Insert into Familias (NFamilia,Nombre,CodExterno) values ('" & TextoSQL(drImport.Item("NFamilia")) & "','" & TextoSQL(drImport.Item("Nombre")) & "','" & TextoSQL(drImport.Item("CodExterno")) & "')")
        Next
        Estado = "Importando Subfamilias"
        EjecutaSQL("Delete Subfamilias")
        For Each drImport As DataRow In dsImport.Subfamilias
            EjecutaSQL("Insert into Subfamilias (NFamilia,NSubfamilia,Nombre,CodExterno) values ('" & TextoSQL(drImport.Item("NFamilia")) & "','" & TextoSQL(drImport.Item("NSubFamilia")) & "','" & TextoSQL(drImport.Item("Nombre")) & "','" & TextoSQL(drImport.Item("CodExterno")) & "')")
        Next
        Estado = "Importando Grupos"
        EjecutaSQL("Delete Grupos")
        For Each drImport As DataRow In dsImport.Grupos
            EjecutaSQL("Insert into Grupos (NFamilia,NSubfamilia,NGrupo,Nombre,CodExterno) values ('" & TextoSQL(drImport.Item("NFamilia")) & "','" & TextoSQL(drImport.Item("NSubFamilia")) & "','" & TextoSQL(drImport.Item("NGrupo")) & "','" & TextoSQL(drImport.Item("Nombre")) & "','" & TextoSQL(drImport.Item("CodExterno")) & "')")
        Next
        ' Counts the rows done for the progress text. Only barcodes and articles report per-row
        ' counts, for instance Importando C.Barras 3 de 120.
        Dim cont As Integer = 0
        Estado = "Importando CodigosBarras"
        cont = 0
        EjecutaSQL("Delete CodigosBarras")
        For Each drImport As DataRow In dsImport.CodigosBarras
            EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & TextoSQL(drImport.Item("NArticulo")) & "','" & TextoSQL(drImport.Item("CodigoBarras")) & "')")
            cont = cont + 1
            Estado = "Importando C.Barras " & cont & " de " & dsImport.CodigosBarras.Rows.Count
        Next
        Estado = "Importando Articulos"
        EjecutaSQL("Delete Articulos")
        cont = 0
        For Each drImport As DataRow In dsImport.Articulos
            ' Pvp goes into PvpRecomendado with commas turned into dots, so a value read as 12,50
            ' becomes 12.50 in the statement. NIva and NCuenta are not in this column list, unlike
            ' the insert of new articles in ImportaFichero.
            EjecutaSQL("Insert into Articulos (NArticulo,Referencia,Nombre,NFamilia,NSubfamilia,NGrupo,Nmarca,Url_Imagen,Url_Imagen2,Descripcion,Modificado,EnMercado,PvpRecomendado,CodExterno,IdMarcaExt,IdFamiliaExt,IdSubfamiliaExt,IdGrupoExt) values ('" & TextoSQL(drImport.Item("NArticulo")) & "','" & TextoSQL(drImport.Item("Referencia")) & "','" & TextoSQL(drImport.Item("Nombre")) & "','" & TextoSQL(drImport.Item("NFamilia")) & "','" & TextoSQL(drImport.Item("NSubfamilia")) & "','" & TextoSQL(drImport.Item("NGrupo")) & "','" & TextoSQL(drImport.Item("Nmarca")) & "','" & TextoSQL(drImport.Item("Url_Imagen")) & "','" & TextoSQL(drImport.Item("Url_Imagen2")) & "','" & TextoSQL(drImport.Item("Descripcion")) & "','" & TextoSQL(drImport.Item("Modificado")) & "','" & TextoSQL(drImport.Item("EnMercado")) & "','" & TextoSQL(Replace("" & drImport.Item("Pvp"), ",", ".")) & "','" & TextoSQL(drImport.Item("CodExterno")) & "','" & TextoSQL(drImport.Item("IdMarcaExt")) & "','" & TextoSQL(drImport.Item("IdFamiliaExt")) & "','" & TextoSQL(drImport.Item("IdSubfamiliaExt")) & "','" & TextoSQL(drImport.Item("IdGrupoExt")) & "')")
            cont = cont + 1
            Estado = "Importando Articulo " & cont & " de " & dsImport.Articulos.Rows.Count
        Next
        ' Adds a new row rather than updating one, with a null daily date, and CargaFechas shows
        ' it as the newest FechaTotal. The date text follows the machine's short date format.
        EjecutaSQL("Insert into FechasImportaciones (FechaTotal,FechaDiario) values ('" & Now.ToShortDateString & "',null)")
        ' The lock is released only after every table has been refilled; the merge path checks
        ' this same flag before it writes.
        EjecutaSQL("Update  BloqueoActu set Bloqueo='False'")
        Estado = "Esperando..."
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the worker never touches lbEstado directly. Progress appears at
    ''' the timer's interval, not at each change of Estado.
    ''' </summary>
    Private Sub tmrEstado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEstado.Tick
        lbEstado.Text = Estado
    End Sub

#End Region

#Region "Funciones"

    Private Sub CargaUltimasFechas()

    End Sub

#End Region

#Region "EventosSoloArticuloNuevo"

    ''' <summary>
    ''' Starts the merge run. This handler has no lbEstado check; ImportaFichero relies on the
    ''' BloqueoActu flag and returns without a message when the flag is set.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            ConSQL = New SqlConnection(CadenaConexion)
            Dim hilo As Thread
            hilo = New Thread(AddressOf ImportaFichero)
            importandoFiles = True

            hilo.Start()

        End If
    End Sub
    ''' <summary>
    ''' Returns the highest existing Id plus one, so with Ids up to 41 the next header gets 42. An
    ''' empty table gives a null maximum, read back as empty text, and 1 is returned. The value is
    ''' read first and used by a separate insert later.
    ''' </summary>
    Private Function AsignaCodigoLog() As Integer
        Dim dtsLogActu As DataSet
        ConsultaSQL("SELECT MAX(id) as Maximo FROM LogActualizaciones", dtsLogActu)
        If CStr(ExtraeCampo(dtsLogActu.Tables(0).Rows(0).Item(0), "")) = "" Then
            Return 1
        Else
            Return ExtraeCampo(dtsLogActu.Tables(0).Rows(0).Item(0), "") + 1
        End If
    End Function
    ''' <summary>
    ''' Runs on the worker thread to merge the file into the catalogue. It takes the lock and loads
    ''' the current local tables into memory once, then reads the file. It walks brands, families,
    ''' subfamilies, groups and articles in that order, inserting unknown rows, updating changed
    ''' ones and logging each change under one LogActualizaciones header. A level's in-memory list
    ''' is reloaded after it gains rows, so the next level can resolve parents created earlier in
    ''' the same run.
    ''' </summary>
    Private Sub ImportaFichero()

        If Abrir.FileName = "" Then Exit Sub
        Dim Fichero As String = Abrir.FileName
        'Cargamos los datos en dataviews
        Dim listaMarcas As DataSet
        Dim listaFamilias As DataSet
        Dim listaSubFamilias As DataSet
        Dim listaGrupos As DataSet
        Dim listaCodigosBarras As DataSet
        Dim listaArticulos As DataSet
        Dim listaMaximoArticulo As DataSet
        Dim dtsIva As DataSet
        Dim dtsFiltroCuentas As DataSet
        Dim definido As Boolean
        Dim IvaPredefinido As String
        Dim PrefijoCuenta As String
        Dim TipoSufijo As Integer
        Dim NCuenta As String

        'Cargamos en memoria los datos para poder trabajar más deprisa, estaban cargándose en cada fila del datatable!!!!
        '----------Bloqueamos las actualizaciones---------------
        ConsultaSQL("Select Bloqueo from BloqueoActu", dtsIva, ConSQL, True)
        If dtsIva.Tables(0).Rows.Count > 0 Then
            ' This Boolean is local to the block, so the Estado status field keeps its text.
            Dim Estado As Boolean = ExtraeCampo(dtsIva.Tables(0).Rows(0).Item(0), False)
            If Estado = True Then
                Exit Sub
            Else
                EjecutaSQL("Update  BloqueoActu set Bloqueo='True'")
            End If

        Else
            EjecutaSQL("Insert into BloqueoActu (Bloqueo) values ('True')")
        End If


        ConsultaSQL("Select NMarca,CodExterno,Nombre from Marcas", listaMarcas, ConSQL, True)
        ' The server computes MAX+1. With NMarca values up to 12 the first new brand gets 0013,
        ' and an empty table gives null and therefore 0001.
        ConsultaSQL("SELECT MAX(NMarca)+1 FROM Marcas", listaMaximoArticulo, ConSQL, True)
        Dim codMaximoMarca As String
        For Each filaMax As DataRow In listaMaximoArticulo.Tables(0).Rows
            If IsDBNull(filaMax.Item(0)) Then
                codMaximoMarca = "0001"
            Else
                codMaximoMarca = Format(ExtraeCampo(filaMax.Item(0), "0001"), "0000")
            End If
        Next

        ConsultaSQL("Select NFamilia,CodExterno,Nombre from Familias", listaFamilias, ConSQL, True)
        ' Family numbers use two digits: a maximum of 7 gives 08, and an empty table gives 01.
        ConsultaSQL("SELECT MAX(NFamilia)+1 FROM Familias", listaMaximoArticulo, ConSQL, True)
        Dim codMaximoFamilia As String
        For Each filaMax As DataRow In listaMaximoArticulo.Tables(0).Rows
            If IsDBNull(filaMax.Item(0)) Then
                codMaximoFamilia = "01"
            Else
                codMaximoFamilia = Format(ExtraeCampo(filaMax.Item(0), "01"), "00")
            End If
        Next

        ' The next free article number. It is kept as an Integer and raised by one after each new
        ' article in this run; an empty table yields 1.
        ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM Articulos", dtsIva)
        Dim MaximoArticulo As Integer
        If CStr(ExtraeCampo(dtsIva.Tables(0).Rows(0).Item(0), "")) = "" Then
            MaximoArticulo = 1
        Else
            MaximoArticulo = ExtraeCampo(dtsIva.Tables(0).Rows(0).Item(0), 0) + 1
        End If


        ' Kept as a ready SQL fragment: either the quoted NIva of the first row marked
        ' Predefinido, or the bare word null. The fragment is spliced unquoted into the article
        ' insert.
        ConsultaSQL("Select NIva from TiposIva Where Predefinido='True'", dtsIva, ConSQL, True)
        If dtsIva.Tables(0).Rows.Count > 0 Then
            IvaPredefinido = "'" & TextoSQL(ExtraeCampo(dtsIva.Tables(0).Rows(0).Item("NIva"), "")) & "'"
        Else
            IvaPredefinido = "null"
        End If

        ' Only the first Subcuentas row is read. Its GenerarCodigosArticulos flag decides whether
        ' each new article gets an account from GenerarCodigoContableArticulo or the fixed
        ' NCuentaVentas. With no row, definido stays False and NCuenta stays Nothing, which
        ' TextoSQL turns into empty text.
        ConsultaSQL("Select * from Subcuentas", dtsFiltroCuentas, ConSQL, True)
        If dtsFiltroCuentas.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(dtsFiltroCuentas.Tables(0).Rows(0).Item("GenerarCodigosArticulos"), False) = False Then
                definido = False
            Else
                definido = True
            End If
            PrefijoCuenta = ExtraeCampo(dtsFiltroCuentas.Tables(0).Rows(0).Item("PrefijoCuenta"), "700000")
            TipoSufijo = ExtraeCampo(dtsFiltroCuentas.Tables(0).Rows(0).Item("TipoSufijo"), 0)
            NCuenta = ExtraeCampo(dtsFiltroCuentas.Tables(0).Rows(0).Item("NCuentaVentas"), "")
        End If
        ' Articles, subfamilies, groups and barcodes are read once, before the loops. Later, only
        ' lists that gain rows are reloaded, and listaCodigosBarras is kept current by adding rows
        ' in memory.
        ConsultaSQL("Select NArticulo,Modificado,CodExterno,Referencia from Articulos ORDER bY NArticulo", listaArticulos, ConSQL, True)
        ConsultaSQL("Select NFamilia,NSubfamilia,CodExterno,Nombre from Subfamilias", listaSubFamilias, ConSQL, True)
        ConsultaSQL("Select NFamilia,NSubfamilia,NGrupo,CodExterno,Nombre from Grupos", listaGrupos, ConSQL, True)
        ConsultaSQL("Select NArticulo,CodigoBarras from CodigosBarras", listaCodigosBarras, ConSQL, True)

        Dim IdLog As Integer
        Try

            'Generamos el log de actualización
            Dim dsLog As New dsDatosTraspaso
            Try
                ' An unreadable file ends the run here. The Exit Sub still passes through Finally,
                ' which clears the lock taken above.
                dsLog.ReadXml(Fichero, XmlReadMode.ReadSchema)
            Catch ex As Exception
                MsgBox("El fichero indicado no es valido.", MsgBoxStyle.Information)
                Exit Sub
            End Try

            ' The header is written with Ok False and Tipo 1 before any change, so a run that
            ' stops part way leaves a header marked not OK. IdDetalleLog numbers the detail rows
            ' from 0 within this header.
            IdLog = AsignaCodigoLog()
            Dim IdDetalleLog As Integer = 0
            EjecutaSQL("Insert into LogActualizaciones (Id,Fecha,Tipo,Ok) values ('" & IdLog & "','" & Now.ToString & "','1','False')", ConSQL, True, True)

            '---------------------Empezamos a actualizar la BBDD
            Estado = "          Actualizando Marcas"
            Dim cambiosMarca As Boolean = False
            ' In the detail rows, ElementoMod names the table: 0 brand, 1 family, 2 subfamily, 3
            ' group, 4 article, 5 barcode. TipoMod names the change: 0 insert, 1 update. Codigo
            ' holds the external code.
            For Each drLog As DataRow In dsLog.Marcas
                ' Brands match on CodExterno only, and the local NMarca is never taken from the
                ' file. A match with a different Nombre is renamed, an equal name is left alone,
                ' and an unknown code is inserted with the next generated number.
                Dim vistaMarcas As New DataView(listaMarcas.Tables(0), "CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", "", DataViewRowState.CurrentRows)
                If vistaMarcas.ToTable.Rows.Count > 0 Then
                    If vistaMarcas.ToTable.Rows(0).Item("Nombre") <> drLog.Item("Nombre") Then
                        EjecutaSQL("Update Marcas set Nombre='" & TextoSQL(drLog.Item("Nombre")) & "' Where CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", ConSQL, True, True)
                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','0','1','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        IdDetalleLog = IdDetalleLog + 1
                    Else

                    End If
                Else
                    EjecutaSQL("Insert into Marcas (NMarca,Nombre,CodExterno) values ('" & codMaximoMarca & "','" & TextoSQL(drLog.Item("Nombre")) & "','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                    EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','0','0','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                    IdDetalleLog = IdDetalleLog + 1
                    ' Format keeps four digits, so 0013 becomes 0014 for the next new brand.
                    codMaximoMarca = Format(CInt(codMaximoMarca) + 1, "0000")
                    cambiosMarca = True
                End If
            Next
            If cambiosMarca = True Then
                ' Reloaded so articles later in this run can resolve the new brands by CodExterno.
                ConsultaSQL("Select NMarca,CodExterno,Nombre from Marcas", listaMarcas, ConSQL, True)
            End If

            Estado = "          Actualizando Familias"
            Dim cambiosFamilia As Boolean = False
            For Each drLog As DataRow In dsLog.Familias
                ' Families follow the same rules as brands, with two-digit generated numbers.
                Dim vistaFamilias As New DataView(listaFamilias.Tables(0), "CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", "", DataViewRowState.CurrentRows)
                If vistaFamilias.ToTable.Rows.Count > 0 Then
                    If vistaFamilias.ToTable.Rows(0).Item("Nombre") <> drLog.Item("Nombre") Then
                        EjecutaSQL("Update Familias set Nombre='" & TextoSQL(drLog.Item("Nombre")) & "'  Where CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", ConSQL, True, True)
                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','1','1','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        IdDetalleLog = IdDetalleLog + 1
                    Else

                    End If
                Else
                    EjecutaSQL("Insert into Familias (NFamilia,Nombre,CodExterno) values ('" & codMaximoFamilia & "','" & TextoSQL(drLog.Item("Nombre")) & "','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                    EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','1','0','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                    IdDetalleLog = IdDetalleLog + 1
                    ' Two digits again: 08 becomes 09.
                    codMaximoFamilia = Format(CInt(codMaximoFamilia) + 1, "00")
                    cambiosFamilia = True
                End If
            Next
            Estado = "          Actualizando Subfamilias"
            If cambiosFamilia = True Then
                ' Refreshed so the subfamily and group lookups below find families inserted above.
                ' This reload selects only NFamilia and CodExterno.
                ConsultaSQL("Select NFamilia,CodExterno from Familias", listaFamilias, ConSQL, True)
            End If

            Dim cambiosSubFamilia As Boolean = False
            For Each drLog As DataRow In dsLog.Subfamilias
                Dim vistaSubFamilias As New DataView(listaSubFamilias.Tables(0), "CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", "", DataViewRowState.CurrentRows)
                If vistaSubFamilias.ToTable.Rows.Count > 0 Then
                    If vistaSubFamilias.ToTable.Rows(0).Item("Nombre") <> drLog.Item("Nombre") Then
                        EjecutaSQL("Update Subfamilias set Nombre='" & TextoSQL(drLog.Item("Nombre")) & "' Where CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", ConSQL, True, True)
                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','2','1','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        IdDetalleLog = IdDetalleLog + 1
                    Else

                    End If
                Else
                    ' A new subfamily's parent is found in two steps. Its NFamilia, which uses the
                    ' file's numbering, picks the file's family row, and that row's CodExterno
                    ' then picks the local family. For instance, a file family 03 with external
                    ' code 120 maps to whichever local family has CodExterno 120.
                    Dim vistaFamil As New DataView(dsLog.Familias, "NFamilia='" & TextoSQL(drLog.Item("NFamilia")) & "'", "", DataViewRowState.CurrentRows)
                    Dim nFamila As Integer = 0
                    If vistaFamil.ToTable.Rows.Count > 0 Then
                        nFamila = ExtraeCampo(vistaFamil.ToTable.Rows(0).Item("CodExterno"), "")
                    End If
                    Dim vistaFamilias As New DataView(listaFamilias.Tables(0), "CodExterno='" & nFamila & "'", "", DataViewRowState.CurrentRows)
                    Dim nFamilia As String = ""

                    If vistaFamilias.ToTable.Rows.Count > 0 Then
                        nFamilia = ExtraeCampo(vistaFamilias.ToTable.Rows(0).Item("NFamilia"), "")
                    End If
                    ' If no local family is found, the subfamily is skipped and nothing is logged
                    ' for it.
                    If nFamilia <> "" Then
                        ' AsignarCodigoSubfamilia asks the database on each call, so several new
                        ' subfamilies of one family get consecutive numbers.
                        EjecutaSQL("Insert into Subfamilias (NFamilia,NSubfamilia,Nombre,CodExterno) values ('" & TextoSQL(nFamilia) & "','" & TextoSQL(AsignarCodigoSubfamilia(nFamilia)) & "','" & TextoSQL(drLog.Item("Nombre")) & "','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','2','0','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        IdDetalleLog = IdDetalleLog + 1
                        cambiosSubFamilia = True
                    End If


                End If

            Next
            Estado = "          Actualizando Grupos"
            If cambiosSubFamilia = True Then
                ' Refreshed so groups can resolve subfamilies inserted above.
                ConsultaSQL("Select NFamilia,NSubfamilia,CodExterno from Subfamilias", listaSubFamilias, ConSQL, True)
            End If
            Dim cambiosGrupos As Boolean = False
            For Each drLog As DataRow In dsLog.Grupos
                Dim vistaGrupos As New DataView(listaGrupos.Tables(0), "CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", "", DataViewRowState.CurrentRows)
                If vistaGrupos.ToTable.Rows.Count > 0 Then
                    If vistaGrupos.ToTable.Rows(0).Item("Nombre") <> drLog.Item("Nombre") Then
                        EjecutaSQL("Update Grupos set Nombre='" & TextoSQL(drLog.Item("Nombre")) & "' Where CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", ConSQL, True, True)
                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','3','1','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        IdDetalleLog = IdDetalleLog + 1
                    Else

                    End If
                Else
                    ' Parents of a new group are resolved by the same two steps, first the family
                    ' and then the subfamily through the file's Subfamilias rows. The group is
                    ' inserted only when both resolve.
                    Dim vistaFamil As New DataView(dsLog.Familias, "NFamilia='" & TextoSQL(drLog.Item("NFamilia")) & "'", "", DataViewRowState.CurrentRows)
                    Dim nFamila As Integer = 0
                    If vistaFamil.ToTable.Rows.Count > 0 Then
                        nFamila = ExtraeCampo(vistaFamil.ToTable.Rows(0).Item("CodExterno"), "")
                    End If
                    Dim vistaFamilias As New DataView(listaFamilias.Tables(0), "CodExterno='" & nFamila & "'", "", DataViewRowState.CurrentRows)
                    Dim nFamilia As String = ""

                    If vistaFamilias.ToTable.Rows.Count > 0 Then
                        nFamilia = ExtraeCampo(vistaFamilias.ToTable.Rows(0).Item("NFamilia"), "")
                    End If
                    Dim vistaSubFamil As New DataView(dsLog.Subfamilias, "NSubfamilia='" & TextoSQL(drLog.Item("NSubfamilia")) & "'", "", DataViewRowState.CurrentRows)
                    Dim nSubFamila As Integer = 0
                    If vistaSubFamil.ToTable.Rows.Count > 0 Then
                        nSubFamila = ExtraeCampo(vistaSubFamil.ToTable.Rows(0).Item("CodExterno"), "")
                    End If
                    Dim vistaSubFamilias As New DataView(listaSubFamilias.Tables(0), "CodExterno='" & nSubFamila & "'", "", DataViewRowState.CurrentRows)
                    Dim nSubFamilia As String = ""

                    If vistaSubFamilias.ToTable.Rows.Count > 0 Then
                        nSubFamilia = ExtraeCampo(vistaSubFamilias.ToTable.Rows(0).Item("NSubfamilia"), "")
                    End If

                    If nFamilia <> "" And nSubFamilia <> "" Then
                        EjecutaSQL("Insert into Grupos (NFamilia,NSubfamilia,NGrupo,Nombre,CodExterno) values ('" & TextoSQL(nFamilia) & "','" & TextoSQL(nSubFamilia) & "','" & TextoSQL(AsignarCodigoGrupo(nFamilia, nSubFamilia)) & "','" & TextoSQL(drLog.Item("Nombre")) & "','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','3','0','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                        IdDetalleLog = IdDetalleLog + 1
                        cambiosGrupos = True
                    End If


                End If
            Next

            If cambiosGrupos = True Then
                ' Refreshed so articles can resolve groups inserted above.
                ConsultaSQL("Select NFamilia,NSubfamilia,NGrupo,CodExterno from Grupos", listaGrupos, ConSQL, True)
            End If
            Estado = "          Actualizando Articulos"
            Dim contFilas As Integer = 0
            Dim contNArticulos As Integer = 0
            ' Each file article is matched in order: first by CodExterno against local articles,
            ' then by Referencia. If neither matches, it is treated as new.
            For Each drLog As DataRow In dsLog.Articulos
                Dim vistaArticulos As New DataView(listaArticulos.Tables(0), "CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", "", DataViewRowState.CurrentRows)
                If vistaArticulos.ToTable.Rows.Count > 0 Then
                    ' A known article is rewritten only when the file's Modificado is later than
                    ' the stored one. An equal or older date leaves both the article and its
                    ' barcodes untouched.
                    If CDate(drLog.Item("Modificado")) > CDate(vistaArticulos.ToTable.Rows(0).Item("Modificado")) Then
                        Dim NFamilia As Object = ""
                        Dim NSubFamilia As Object = ""
                        Dim NGrupo As Object = ""
                        Dim Nmarca As String = ""

                        ' Parents are resolved from the external ids: the family by IDFamiliaExt,
                        ' the subfamily by IDSubFamiliaExt within that family, and the group by
                        ' IDGrupoExt within both. A missing family leaves NFamilia empty, and the
                        ' following filters on an empty NFamilia then find nothing.
                        Dim vistaFamilia As New DataView(listaFamilias.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDFamiliaExt")) & "'", "", DataViewRowState.CurrentRows)
                        If vistaFamilia.ToTable.Rows.Count > 0 Then
                            NFamilia = ExtraeCampo(vistaFamilia.ToTable.Rows(0).Item("NFamilia"), "")
                        End If


                        Dim vistaSubFamilia As New DataView(listaSubFamilias.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDSubFamiliaExt")) & "' and NFamilia='" & TextoSQL(NFamilia) & "'", "", DataViewRowState.CurrentRows)
                        If vistaSubFamilia.ToTable.Rows.Count > 0 Then
                            NSubFamilia = ExtraeCampo(vistaSubFamilia.ToTable.Rows(0).Item("NSubFamilia"), "")
                        End If

                        Dim vistaGrupo As New DataView(listaGrupos.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDGrupoExt")) & "' and NFamilia='" & TextoSQL(NFamilia) & "' and NSubFamilia='" & TextoSQL(NSubFamilia) & "'", "", DataViewRowState.CurrentRows)
                        If vistaGrupo.ToTable.Rows.Count > 0 Then
                            NGrupo = ExtraeCampo(vistaGrupo.ToTable.Rows(0).Item("NGrupo"), "")
                        End If

                        ' The brand is optional. An unknown IdMarcaExt leaves Nmarca empty, and
                        ' the article is still written.
                        Dim vistaMarcas As New DataView(listaMarcas.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IdMarcaExt")) & "'", "", DataViewRowState.CurrentRows)
                        If vistaMarcas.ToTable.Rows.Count > 0 Then
                            Nmarca = ExtraeCampo(vistaMarcas.ToTable.Rows(0).Item("NMarca"), "")
                        End If


                        ' The update needs all three hierarchy numbers; without them the article
                        ' row stays as it was, though the barcode step below still runs.
                        If NFamilia <> "" And NSubFamilia <> "" And NGrupo <> "" Then
                            EjecutaSQL("Update Articulos set Referencia='" & TextoSQL(drLog.Item("Referencia")) & "',Nombre='" & TextoSQL(drLog.Item("Nombre")) & "',NFamilia='" & TextoSQL(NFamilia) & "',NSubfamilia='" & TextoSQL(NSubFamilia) & "',NGrupo='" & TextoSQL(NGrupo) & "',Nmarca='" & TextoSQL(Nmarca) & "',IDFamiliaExt='" & TextoSQL(drLog.Item("IDFamiliaExt")) & "',IDSubfamiliaExt='" & TextoSQL(drLog.Item("IDSubfamiliaExt")) & "',IDGrupoExt='" & TextoSQL(drLog.Item("IDGrupoExt")) & "',IDMarcaExt='" & TextoSQL(drLog.Item("IDMarcaExt")) & "',Url_Imagen='" & TextoSQL(drLog.Item("Url_Imagen")) & "',Url_Imagen2='" & TextoSQL(drLog.Item("Url_Imagen2")) & "',Descripcion='" & TextoSQL(drLog.Item("Descripcion")) & "',Modificado='" & TextoSQL(drLog.Item("Modificado")) & "',EnMercado='" & TextoSQL(drLog.Item("EnMercado")) & "',PvpRecomendado='" & TextoSQL(Replace("" & drLog.Item("Pvp"), ",", ".")) & "' Where CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "'", ConSQL, True, True)
                            EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','4','1','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                            IdDetalleLog = IdDetalleLog + 1
                        End If
                        ' Barcodes are tied to the article through the file's own NArticulo. Each
                        ' one is checked against every local barcode, whatever its article, and
                        ' only unseen barcodes are inserted, under the local article number.
                        Dim vistaArti As New DataView(dsLog.CodigosBarras, "NArticulo='" & TextoSQL(drLog.Item("NArticulo")) & "' ", "", DataViewRowState.CurrentRows)
                        For Each drCodigoBarras As DataRow In vistaArti.ToTable.Rows
                            Dim vistaArticulosCodigoBarras As New DataView(listaCodigosBarras.Tables(0), "CodigoBarras='" & TextoSQL(drCodigoBarras.Item("CodigoBarras")) & "'", "", DataViewRowState.CurrentRows)
                            If vistaArticulosCodigoBarras.ToTable.Rows.Count <= 0 Then
                                EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & TextoSQL(ExtraeCampo(vistaArticulos.ToTable.Rows(0).Item("NArticulo"), "")) & "','" & TextoSQL(drCodigoBarras.Item("CodigoBarras")) & "')", ConSQL, True, True)
                                Dim drNuevo As DataRow
                                ' Adding the row in memory makes a barcode that appears again
                                ' later in the file count as existing, so it is not inserted
                                ' twice.
                                drNuevo = listaCodigosBarras.Tables(0).NewRow
                                drNuevo.Item("NArticulo") = ExtraeCampo(vistaArticulos.ToTable.Rows(0).Item("NArticulo"), "")
                                drNuevo.Item("CodigoBarras") = drCodigoBarras.Item("CodigoBarras")
                                listaCodigosBarras.Tables(0).Rows.Add(drNuevo)

                                ' Barcode details go into the CodigoBarras column rather than
                                ' Codigo, as the external code and barcode joined by a bar, for
                                ' instance A17|8412345678901.
                                EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,CodigoBarras) values ('" & IdLog & "','" & IdDetalleLog & "','5','0','" & TextoSQL(drLog.Item("CodExterno") & "|" & drCodigoBarras.Item("CodigoBarras")) & "')", ConSQL, True, True)
                                IdDetalleLog = IdDetalleLog + 1

                            End If

                        Next
                    Else

                    End If
                Else
                    ' No local article has this external code, so Referencia is tried next. A
                    ' match is adopted by writing the file's CodExterno and external ids onto it,
                    ' without the date check used above.
                    Dim vistaArticulosReferencia As New DataView(listaArticulos.Tables(0), "Referencia='" & TextoSQL(drLog.Item("Referencia")) & "'", "", DataViewRowState.CurrentRows)
                    If vistaArticulosReferencia.ToTable.Rows.Count > 0 Then
                        Dim NFamilia As Object = ""
                        Dim NSubFamilia As Object = ""
                        Dim NGrupo As Object = ""
                        Dim Nmarca As String = ""

                        Dim vistaFamilia As New DataView(listaFamilias.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDFamiliaExt")) & "'", "", DataViewRowState.CurrentRows)
                        If vistaFamilia.ToTable.Rows.Count > 0 Then
                            NFamilia = ExtraeCampo(vistaFamilia.ToTable.Rows(0).Item("NFamilia"), "")
                        End If


                        Dim vistaSubFamilia As New DataView(listaSubFamilias.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDSubFamiliaExt")) & "' and NFamilia='" & TextoSQL(NFamilia) & "'", "", DataViewRowState.CurrentRows)
                        If vistaSubFamilia.ToTable.Rows.Count > 0 Then
                            NSubFamilia = ExtraeCampo(vistaSubFamilia.ToTable.Rows(0).Item("NSubFamilia"), "")
                        End If

                        Dim vistaGrupo As New DataView(listaGrupos.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDGrupoExt")) & "' and NFamilia='" & TextoSQL(NFamilia) & "' and NSubFamilia='" & TextoSQL(NSubFamilia) & "'", "", DataViewRowState.CurrentRows)
                        If vistaGrupo.ToTable.Rows.Count > 0 Then
                            NGrupo = ExtraeCampo(vistaGrupo.ToTable.Rows(0).Item("NGrupo"), "")
                        End If

                        Dim vistaMarcas As New DataView(listaMarcas.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IdMarcaExt")) & "'", "", DataViewRowState.CurrentRows)
                        If vistaMarcas.ToTable.Rows.Count > 0 Then
                            Nmarca = ExtraeCampo(vistaMarcas.ToTable.Rows(0).Item("NMarca"), "")
                        End If


                        If NFamilia <> "" And NSubFamilia <> "" And NGrupo <> "" Then
                            ' This update leaves Referencia, Nombre, Descripcion and the local
                            ' hierarchy numbers as they are. It matches by Referencia, so every
                            ' local article with that Referencia is changed.
                            EjecutaSQL("Update Articulos set CodExterno='" & TextoSQL(drLog.Item("CodExterno")) & "',IDFamiliaExt='" & TextoSQL(drLog.Item("IDFamiliaExt")) & "',IDSubfamiliaExt='" & TextoSQL(drLog.Item("IDSubfamiliaExt")) & "',IDGrupoExt='" & TextoSQL(drLog.Item("IDGrupoExt")) & "',IDMarcaExt='" & TextoSQL(drLog.Item("IDMarcaExt")) & "',Url_Imagen='" & TextoSQL(drLog.Item("Url_Imagen")) & "',Url_Imagen2='" & TextoSQL(drLog.Item("Url_Imagen2")) & "',Modificado='" & TextoSQL(drLog.Item("Modificado")) & "',EnMercado='" & TextoSQL(drLog.Item("EnMercado")) & "',PvpRecomendado='" & TextoSQL(Replace("" & drLog.Item("Pvp"), ",", ".")) & "' Where Referencia='" & TextoSQL(drLog.Item("Referencia")) & "'", ConSQL, True, True)
                            EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','4','1','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                            IdDetalleLog = IdDetalleLog + 1
                        End If
                        Dim vistaArti As New DataView(dsLog.CodigosBarras, "NArticulo='" & TextoSQL(drLog.Item("NArticulo")) & "' ", "", DataViewRowState.CurrentRows)
                        For Each drCodigoBarras As DataRow In vistaArti.ToTable.Rows
                            Dim vistaArticulosCodigoBarras As New DataView(listaCodigosBarras.Tables(0), "CodigoBarras='" & TextoSQL(drCodigoBarras.Item("CodigoBarras")) & "'", "", DataViewRowState.CurrentRows)
                            If vistaArticulosCodigoBarras.ToTable.Rows.Count <= 0 Then
                                ' New barcodes attach to the article found by Referencia.
                                EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & TextoSQL(ExtraeCampo(vistaArticulosReferencia.ToTable.Rows(0).Item("NArticulo"), "")) & "','" & TextoSQL(drCodigoBarras.Item("CodigoBarras")) & "')", ConSQL, True, True)
                                Dim drNuevo As DataRow
                                drNuevo = listaCodigosBarras.Tables(0).NewRow
                                drNuevo.Item("NArticulo") = ExtraeCampo(vistaArticulosReferencia.ToTable.Rows(0).Item("NArticulo"), "")
                                drNuevo.Item("CodigoBarras") = drCodigoBarras.Item("CodigoBarras")
                                listaCodigosBarras.Tables(0).Rows.Add(drNuevo)

                                EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,CodigoBarras) values ('" & IdLog & "','" & IdDetalleLog & "','5','0','" & TextoSQL(drLog.Item("CodExterno") & "|" & drCodigoBarras.Item("CodigoBarras")) & "')", ConSQL, True, True)
                                IdDetalleLog = IdDetalleLog + 1

                            End If
                        Next

                    Else
                        ' Neither the code nor the Referencia is known locally. The article is
                        ' inserted when its hierarchy resolves; otherwise it is skipped without a
                        ' log row.
                        Dim NFamilia As Object = ""
                        Dim NSubFamilia As Object = ""
                        Dim NGrupo As Object = ""
                        Dim Nmarca As String = ""

                        Dim vistaFamilia As New DataView(listaFamilias.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDFamiliaExt")) & "'", "", DataViewRowState.CurrentRows)
                        If vistaFamilia.ToTable.Rows.Count > 0 Then
                            NFamilia = ExtraeCampo(vistaFamilia.ToTable.Rows(0).Item("NFamilia"), "")
                        End If


                        Dim vistaSubFamilia As New DataView(listaSubFamilias.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDSubFamiliaExt")) & "' and NFamilia='" & TextoSQL(NFamilia) & "'", "", DataViewRowState.CurrentRows)
                        If vistaSubFamilia.ToTable.Rows.Count > 0 Then
                            NSubFamilia = ExtraeCampo(vistaSubFamilia.ToTable.Rows(0).Item("NSubFamilia"), "")
                        End If

                        Dim vistaGrupo As New DataView(listaGrupos.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IDGrupoExt")) & "' and NFamilia='" & TextoSQL(NFamilia) & "' and NSubFamilia='" & TextoSQL(NSubFamilia) & "'", "", DataViewRowState.CurrentRows)
                        If vistaGrupo.ToTable.Rows.Count > 0 Then
                            NGrupo = ExtraeCampo(vistaGrupo.ToTable.Rows(0).Item("NGrupo"), "")
                        End If

                        Dim vistaMarcas As New DataView(listaMarcas.Tables(0), "codExterno='" & TextoSQL(drLog.Item("IdMarcaExt")) & "'", "", DataViewRowState.CurrentRows)
                        If vistaMarcas.ToTable.Rows.Count > 0 Then
                            Nmarca = ExtraeCampo(vistaMarcas.ToTable.Rows(0).Item("NMarca"), "")
                        End If
                        If NFamilia <> "" And NSubFamilia <> "" And NGrupo <> "" Then
                            Dim IdCuenta As String = ""
                            ' The account choice comes from the Subcuentas flag read before the
                            ' loops.
                            If definido = True Then
                                IdCuenta = GenerarCodigoContableArticulo(PrefijoCuenta, TipoSufijo, NFamilia, NSubFamilia, NGrupo, ConSQL)
                            Else
                                IdCuenta = NCuenta
                            End If
                            ' The new article takes MaximoArticulo and the default VAT fragment.
                            ' Because NIva goes in unquoted, a missing default stores a real null.
                            EjecutaSQL("Insert into Articulos (NArticulo,Referencia,Nombre,NFamilia,NSubfamilia,NGrupo,Nmarca,CodExterno,IDFamiliaExt,IDSubfamiliaExt,IdGrupoExt,IdMarcaExt,Url_Imagen,Url_Imagen2,Descripcion,Modificado,NIva,EnMercado,NCuenta,PvpRecomendado) values ('" & MaximoArticulo & "','" & TextoSQL(drLog.Item("Referencia")) & "','" & TextoSQL(drLog.Item("Nombre")) & "','" & TextoSQL(NFamilia) & "','" & TextoSQL(NSubFamilia) & "','" & TextoSQL(NGrupo) & "','" & TextoSQL(Nmarca) & "','" & TextoSQL(drLog.Item("CodExterno")) & "','" & TextoSQL(drLog.Item("IDFamiliaExt")) & "','" & TextoSQL(drLog.Item("IDSubfamiliaExt")) & "','" & TextoSQL(drLog.Item("IdGrupoExt")) & "','" & TextoSQL(drLog.Item("IdMarcaExt")) & "','" & TextoSQL(drLog.Item("Url_Imagen")) & "','" & TextoSQL(drLog.Item("Url_Imagen2")) & "','" & TextoSQL(drLog.Item("Descripcion")) & "','" & TextoSQL(drLog.Item("Modificado")) & "'," & IvaPredefinido & ",'" & TextoSQL(drLog.Item("EnMercado")) & "','" & TextoSQL(IdCuenta) & "','" & TextoSQL(Replace("" & drLog.Item("Pvp"), ",", ".")) & "')", ConSQL, True, True)
                            EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,Codigo) values ('" & IdLog & "','" & IdDetalleLog & "','4','0','" & TextoSQL(drLog.Item("CodExterno")) & "')", ConSQL, True, True)
                            IdDetalleLog = IdDetalleLog + 1
                            'Buscamos los codigos de barras del articulo en el log
                            Dim vistaArti As New DataView(dsLog.CodigosBarras, "NArticulo='" & TextoSQL(drLog.Item("NArticulo")) & "'", "", DataViewRowState.CurrentRows)
                            For Each drCodigoBarras As DataRow In vistaArti.ToTable.Rows
                                Dim vistaArticulosCodigoBarras As New DataView(listaCodigosBarras.Tables(0), "CodigoBarras='" & TextoSQL(drCodigoBarras.Item("CodigoBarras")) & "'", "", DataViewRowState.CurrentRows)
                                If vistaArticulosCodigoBarras.ToTable.Rows.Count <= 0 Then
                                    ' New barcodes use the number just given to the article.
                                    EjecutaSQL("Insert into CodigosBarras (NArticulo,CodigoBarras) values ('" & MaximoArticulo & "','" & TextoSQL(drCodigoBarras.Item("CodigoBarras")) & "')", ConSQL, True, True)
                                    Dim drNuevo As DataRow
                                    drNuevo = listaCodigosBarras.Tables(0).NewRow
                                    drNuevo.Item("NArticulo") = MaximoArticulo
                                    drNuevo.Item("CodigoBarras") = drCodigoBarras.Item("CodigoBarras")
                                    listaCodigosBarras.Tables(0).Rows.Add(drNuevo)
                                    EjecutaSQL("Insert into DetalleLogActualizaciones (IdLog,Id,ElementoMod,TipoMod,CodigoBarras) values ('" & IdLog & "','" & IdDetalleLog & "','5','0','" & TextoSQL(drLog.Item("CodExterno") & "|" & drCodigoBarras.Item("CodigoBarras")) & "')", ConSQL, True, True)
                                End If
                                IdDetalleLog = IdDetalleLog + 1
                            Next
                            ' Advanced only when an article was inserted, so skipped rows leave no
                            ' gaps in the numbering.
                            MaximoArticulo = MaximoArticulo + 1
                        End If

                    End If

                End If
                ' Counts every file row, whatever happened to it, for the progress text, for
                ' instance Actualizando Articulo 40 de 900.
                contNArticulos = contNArticulos + 1

                Estado = "Actualizando Articulo " & contNArticulos & " de " & dsLog.Articulos.Rows.Count
            Next
            ' Reached only when every row was processed without an exception.
            EjecutaSQL("Update LogActualizaciones set Ok='True', Mensaje='Importación OK' Where Id='" & IdLog & "'", ConSQL, True, True)
        Catch ex As Exception
            ' On any exception, the flag is cleared and the header gets Ok False with the
            ' exception message, quoted through SqlStr.
            EjecutaSQL("Update  BloqueoActu set Bloqueo='False'", ConSQL, True, True)
            EjecutaSQL("Update LogActualizaciones set Ok='False', Mensaje='" & SqlStr(ex.Message) & "' Where Id='" & IdLog & "'", ConSQL, True, True)
            Estado = "Esperando..."""
            MsgBox("El proceso de actualización ha fallado, si sigue fallando pongase en contacto con Quavoria Technology." & vbNewLine & ex.Message, MsgBoxStyle.Information)
        Finally
            ' Runs after success, after failure and after the early exit on an unreadable file.
            ' The lock is therefore cleared and the status returns to idle for any run that
            ' reached the Try.
            EjecutaSQL("Update  BloqueoActu set Bloqueo='False'", ConSQL, True, True)
            Estado = "Esperando..."
        End Try

    End Sub

    ''' <summary>
    ''' Subfamily numbers are the family number followed by two digits. Characters 3 and 4 of each
    ''' existing NSubfamilia in that family are read as a number, and the highest plus one is used.
    ''' So family 05 holding 0501 and 0503 gets 0504, and a family with none gets 0501.
    ''' </summary>
    Private Function AsignarCodigoSubfamilia(ByVal NFamilia As String) As String
        Dim NSubFamilia As String
        Dim dtsSub As DataSet
        ConsultaSQL("SELECT MAX(substring(NSubfamilia,3,2))+1 FROM Subfamilias WHERE NFamilia='" & TextoSQL(NFamilia) & "'", dtsSub, ConSQL, True)
        For Each fila As DataRow In dtsSub.Tables(0).Rows
            If IsDBNull(fila.Item(0)) Then
                NSubFamilia = NFamilia & "01"
            Else
                NSubFamilia = NFamilia & Format(ExtraeCampo(fila.Item(0), "01"), "00")
            End If
        Next

        Return NSubFamilia

    End Function
    ''' <summary>
    ''' Group numbers are the subfamily number followed by two digits, taken from characters 5 and 6
    ''' of the existing NGrupo values under that family and subfamily. With 050401 and 050402 the
    ''' next is 050403; with none it is 050401.
    ''' </summary>
    Private Function AsignarCodigoGrupo(ByVal NFamilia As String, ByVal NSubfamilia As String) As String
        Dim NGrupo As String
        Dim dtsGr As DataSet
        ConsultaSQL("SELECT MAX(substring(NGrupo,5,2))+1 FROM Grupos WHERE NSubfamilia='" & TextoSQL(NSubfamilia) & "' AND NFamilia='" & TextoSQL(NFamilia) & "'", dtsGr, ConSQL, True)
        For Each fila As DataRow In dtsGr.Tables(0).Rows
            If IsDBNull(fila.Item(0)) Then
                NGrupo = NSubfamilia & "01"
            Else
                NGrupo = NSubfamilia & Format(ExtraeCampo(fila.Item(0), "01"), "00")
            End If
        Next

        Return NGrupo

    End Function

    ''' <summary>
    ''' Turns any value into text with embedded single quotes doubled, so O'Neil becomes O''Neil,
    ''' and Nothing becomes empty text. It is used both in SQL statements and in DataView filter
    ''' strings, which quote text the same way.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return ("" & valor).Replace("'", "''")
    End Function
#End Region

    ''' <summary>
    ''' Opens the log viewer over the LogActualizaciones data that the merge writes.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim dlgLogActuFichero As New dlgLogActualizaciones
        dlgLogActuFichero.Owner = Me
        dlgLogActuFichero.ShowDialog()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Resets the lock by hand: every BloqueoActu row is deleted and one unlocked row is
        ' inserted, which clears a flag left set by a run that stopped part way. The operator
        ' details label is not changed here.
        If MsgBox("Asegurese de que no se esta actualizando actualmente en ningun PC, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQL("Delete BloqueoActu")
            EjecutaSQL("Insert into BloqueoActu (Bloqueo) values ('False')")
            lbStatus.Text = "ESPERANDO"
            lbStatus.ForeColor = Color.Black
        End If
    End Sub
End Class
