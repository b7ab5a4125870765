' Lets the user pick, create, edit and delete the companies listed in the Empresas table of the
' main database, and restart the SQL Server service. On load it tests the main connection, opening
' the SQL configuration dialog if that fails, then locks the edit panel and fills the list. Nuevo
' and Modificar unlock the panel and set Modificado. Guardar reads Modificado to choose between
' two paths: inserting a row and creating a per-company database named from a base name plus the
' two-digit code, or updating the existing row. Selecting a company points the shared Conexion at
' that company's database, stores the code in the registry, may run ActuBD.sql, and then closes
' the form.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.IO
Imports Microsoft.Win32
Imports Microsoft.SqlServer.Management.Smo

Public Class dlgEmpresas

    Public Descripcion As String
    Public Codigo As String
    ''' <summary>
    ''' Set to False on load and by btnCerrar; nothing in this form sets it to True.
    ''' </summary>
    Public Ok As Boolean

    ''' <summary>
    ''' True while an existing company is being edited (set by Modificar) and False for a new one
    ''' (set by Nuevo); Guardar branches on it.
    ''' </summary>
    Private Modificado As Boolean

    'determina de donde ha sido llamado
    Public Origen As Boolean

    ''' <summary>
    ''' CargaConexionPrincipal runs first because it sets BaseDatosApli and conexionPrincipal before
    ''' CargarEmpresas queries the main database.
    ''' </summary>
    Private Sub dlgEmpresas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        CargaConexionPrincipal()
        Bloquear()

        Ok = False
        CargarEmpresas()


    End Sub

#Region "Registro de Empresas"

    ''' <summary>
    ''' Builds the main-database connection string from the first row of dsConex.ConexionSQL and
    ''' tests it by opening and closing conexionPrincipal. Each field has a built-in literal, which
    ''' is used for every field when the table has no rows.
    ''' </summary>
    Private Sub CargaConexionPrincipal()

        Dim servidor As String
        Dim baseDatos As String
        Dim Usuario As String
        Dim contraseña As String
        Dim cnCadena As String

        ' ExtraeCampo receives the same literals as the Else branch as its second argument, so a
        ' row and an empty table give matching results.
        If dsConex.ConexionSQL.Rows.Count > 0 Then
            servidor = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Servidor"), "(local)\QUAVORIA")
            baseDatos = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("BasePrincipal"), "GestServicios")
            Usuario = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Usuario"), "sa")
            contraseña = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Contraseña"), "<contraseña>")
        Else
            servidor = "(local)\QUAVORIA"
            baseDatos = "GestServicios"
            Usuario = "sa"
            contraseña = "<contraseña>"
        End If

        ' MOSTRAR LA BASE DE DATOS EN UNA VARIABLE PUBLICA
        BaseDatosApli = baseDatos

        ' LA LINEA DE CONEXION QUE SE USA PARA TODAS LLAMADAS A BBDD,
        '  ADEMAS ES EXACTAMENTE LA MISMA QUE SE USA EN EL INSTALADOR PARA EL DTS
        cnCadena = CadenaConexionSQL(servidor, Usuario, contraseña, baseDatos, 30, False)

        Dim fallo As Boolean = False
        Dim error_ As String = ""

        ' The open only serves as a probe: the connection is closed again at once and stays in
        ' conexionPrincipal for later calls.
        Try

            conexionPrincipal = New SqlClient.SqlConnection(cnCadena)
            conexionPrincipal.Open()
            conexionPrincipal.Close()

        Catch ex As Exception
            fallo = True
            error_ = ex.Message
        Finally
            conexionPrincipal.Close()
        End Try

        ' On failure the configuration dialog opens prefilled with the values that were just
        ' tried, with principal set to True. Loading continues once the dialog closes.
        If fallo = True Then

            MsgBox("No se ha podido acceder a la base de datos principal, sucedió el siguiente error:" & vbNewLine & _
                error_ & vbNewLine & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)

            Dim cfq As New dlgConfigSQL

            cfq.Owner = Me
            cfq.principal = True

            cfq.txtServidor.Text = servidor
            cfq.txtBaseDatos.Text = baseDatos
            cfq.txtUsuario.Text = Usuario
            cfq.txtContraseña.Text = contraseña

            cfq.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Refills the list with columns code, name and CIF. The first row is always a fixed "00"
    ''' master row with no CIF, followed by one row per Empresas record in NEmpresa order. The row
    ''' whose code equals the global Empresa gets image 24 and the rest get 25. For example, with
    ''' Empresa "03" and records 01 and 03, the rows are 00 (25), 01 (25) and 03 (24).
    ''' </summary>
    Private Sub CargarEmpresas()

        Dim ds As DataSet
        ConsultaSQLPrincipal("SELECT NEmpresa,Empresa,Cif FROM Empresas order by NEmpresa", ds)

        Tabla.Items.Clear()

        Tabla.Items.Add("00")
        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("Empresa maestra")
        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("")
        If Empresa = "00" Then
            Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 24
        Else
            Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 25
        End If

        For Each dr As DataRow In ds.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(dr("NEmpresa"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dr("Empresa"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dr("Cif"), ""))
            If Empresa = ExtraeCampo(dr("NEmpresa"), "") Then
                Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 24
            Else
                Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 25
            End If
        Next

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    ''' <summary>
    ''' Browsing state: the Datos panel is off, while the list, Nuevo and Cerrar are on. Modificar
    ''' and Eliminar stay off until Tabla_SelectedIndexChanged finds a record.
    ''' </summary>
    Private Sub Bloquear()

        Datos.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True

    End Sub

    ''' <summary>
    ''' Editing state, the mirror of Bloquear. Cerrar and the list are disabled so the form can't be
    ''' left mid-edit. Both callers switch btnEliminar back off after this.
    ''' </summary>
    Private Sub DesBloquear()

        Datos.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False

    End Sub

    Private Sub Nuevo()
        If VersionDemostrativa Then
            MsgBox("En la versión demo no es posible crear mas de una empresa.", MsgBoxStyle.Information)

        End If

        ' Answering No returns before any field or button state changes.
        If MsgBox("Las empresas solo podrán crearse desde el equipo servidor de BBDD, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If


        ' Modificado = False makes Guardar take the insert-and-create-database path. The code
        ' field and folder button are enabled only in this mode.
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        btnAbrir.Enabled = True
        txtDescripcion.Focus()

        ' Limpiar runs before the code is assigned so that the suggested code is not wiped.
        Limpiar()


        txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' Proposes MAX(NEmpresa)+1 from the main database, passed through Format with the "00"
    ''' pattern. A NULL result, meaning no companies yet, gives "01". A three-character result such
    ''' as 100 would later be rejected by Guardar's two-character check.
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim ds As DataSet
        Dim Codigo As String = ""

        ConsultaSQLPrincipal("SELECT MAX(NEmpresa)+1 FROM Empresas", ds)
        ' The aggregate query returns a single row, so the loop assigns Codigo once.
        For Each dr As DataRow In ds.Tables(0).Rows
            If IsDBNull(dr(0)) Then
                Codigo = "01"
            Else
                Codigo = Format(ExtraeCampo(dr(0), "01"), "00")
            End If
        Next

        AsignarCodigo = Codigo

    End Function

    ''' <summary>
    ''' Double-clicking a row acts exactly like pressing Seleccionar.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick

        btnSeleccionar.PerformClick()

    End Sub

    ''' <summary>
    ''' Reloads the edit fields for the selected code from the database, including Ruta, which is
    ''' not listed. When no record matches, for instance the added "00" row if Empresas has none,
    ''' the fields are cleared and Modificar/Eliminar are disabled.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim ds As DataSet

        ' ListView also raises this event when the selection is emptied; that case leaves the
        ' fields as they are.
        If Tabla.SelectedItems.Count > 0 Then

            ConsultaSQLPrincipal("SELECT * FROM Empresas WHERE Nempresa='" & Tabla.SelectedItems(0).Text & "'", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NEmpresa"), "")
                txtDescripcion.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Empresa"), "")
                txtNIF.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Cif"), "")
                txtRuta.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Ruta"), "")

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Clears code, name and CIF; txtRuta keeps its value.
    ''' </summary>
    Private Sub Limpiar()

        txtCodigo.Text = ""
        txtDescripcion.Text = ""
        txtNIF.Text = ""

    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Checks run in this order: two-character code, non-empty name, CIF not used under another
    ''' code, CIF format (the user may override), and name not used under another code. After these
    ''' it inserts or updates according to Modificado. Each failed check shows a message and returns
    ''' with the panel still unlocked.
    ''' </summary>
    Private Sub Guardar()

        Dim ds As DataSet, ds2 As DataSet

        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre de la empresa", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If


        ' Excluding the company's own code lets an update keep its CIF. An empty CIF is compared
        ' like any other, so a second company with a blank CIF is refused.
        ConsultaSQLPrincipal("SELECT * FROM Empresas WHERE CIF='" & Replace(txtNIF.Text, "'", "''") & "' AND NEmpresa<>'" & Replace(txtCodigo.Text, "'", "''") & "'", ds2)
        If ds2.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este C.I.F. para otra empresa", MsgBoxStyle.Exclamation)
            txtNIF.Focus()
            Exit Sub
        End If

        ' If ComprobarDocumento throws, this is treated like a False result: the same override
        ' question is asked.
        Try
            If Not ComprobarDocumento(txtNIF.Text) Then
                If MsgBox("El formato del C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", MsgBoxStyle.Exclamation + _
                    MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    txtNIF.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            If MsgBox("El formato del C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", MsgBoxStyle.Exclamation + _
                MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                txtNIF.Focus()

                Exit Sub
            End If
        End Try

        ConsultaSQLPrincipal("SELECT Empresa FROM Empresas WHERE Empresa='" & Replace(txtDescripcion.Text, "'", "''") & "' AND NEMpresa<>'" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una empresa con este nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' A new company needs an existing folder because CrearBBDD places the .mdf and .ldf files
        ' there.
        If Not Modificado Then  ' es un cliente nuevo

            If Not System.IO.Directory.Exists(txtRuta.Text) Then
                MsgBox("Debe indicar una ruta valida para poder crear la BBDD", MsgBoxStyle.Information)
                Exit Sub
            End If


            ConsultaSQLPrincipal("SELECT NEmpresa FROM Empresas WHERE NEmpresa='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
            ' The row is inserted before the database is created; CrearBBDD deletes it again if
            ' CREATE DATABASE fails.
            If ds.Tables(0).Rows.Count <= 0 Then  ' el codigo no existe

                EjecutaSQLPrincipal("INSERT INTO Empresas (NEmpresa,Empresa,Cif,Ruta) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "','" & Replace(txtNIF.Text, "'", "''") & "','" & Replace(txtRuta.Text, "'", "''") & "')")
                CrearBBDD(txtRuta.Text, txtCodigo.Text)

            Else
                MsgBox("Ya existe esta empresa", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Else  ' se esta modificando

            ' Only the name, CIF and Ruta change, keyed by the code, which Modificar locks.
            ' Changing Ruta here does not move any database files.
            ConsultaSQLPrincipal("SELECT NEmpresa FROM Empresas WHERE NEmpresa='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                EjecutaSQLPrincipal("UPDATE Empresas SET Empresa='" & Replace(txtDescripcion.Text, "'", "''") & "', Cif='" & Replace(txtNIF.Text, "'", "''") & "',Ruta='" & Replace(txtRuta.Text, "'", "''") & "'WHERE NEmpresa='" & Replace(txtCodigo.Text, "'", "''") & "'")
            Else
                MsgBox("No existe la empresa a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If

        ' Returns to the browsing state and reloads the list so the new or renamed entry appears.
        Bloquear()
        Limpiar()
        CargarEmpresas()

    End Sub

    ''' <summary>
    ''' Creates the company database on the server named in the registry, connecting to master with
    ''' the registry credentials. The database name is the registry's basePrincipal (default
    ''' BaseDatosApli) plus the code: base X and code 05 give X05, with X05.mdf and X05.ldf in ruta.
    ''' ConexionSQL later opens BaseDatosApli plus the code, so both base names must agree. If
    ''' ActuBD.sql sits beside the program, its statements then run against the new database.
    ''' </summary>
    Private Sub CrearBBDD(ByVal ruta As String, ByVal NEmpresa As String)
        Dim csMaster As String
        Dim laBaseSQL As String
        Dim txtBaseSQL As String
        Dim Nusuario As String
        Dim nPassws As String
        Dim sentenciaSQL As String
        Dim cadena As String
        Dim sqlCommand As SqlCommand
        Dim sqlConex As SqlConnection

        Dim key As RegistryKey
        ' LocalMachine is tried first; if opening or creating the key there throws, the same
        ' subkey under CurrentUser is used.
        Try
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL", True)
            If key Is Nothing Then
                key = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
            End If
        Catch ex As Exception
            key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL", True)
            If key Is Nothing Then
                key = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
            End If

        End Try

        ' Verify the CreateSubKey call by reading the key property.
        If Not (key Is Nothing) Then
            laBaseSQL = key.GetValue("Servidor", "(local)")
            txtBaseSQL = key.GetValue("basePrincipal", BaseDatosApli)
            Nusuario = key.GetValue("Usuario", "sa")
            nPassws = key.GetValue("Contraseña", "<contraseña>")

        End If
        key.Close()

        ' The connection targets master because the new database does not exist yet.
        csMaster = "Server=" & laBaseSQL & ";uid=" & Nusuario & ";pwd=" & nPassws & ";database=master"

        sqlConex = New SqlConnection(csMaster)

        Dim nombreBD As String = txtBaseSQL & NEmpresa

        ' DelimitarNombre brackets the identifiers and single quotes in the file paths are
        ' doubled, so names or paths containing ] or ' stay literal in the statement.
        sentenciaSQL = "CREATE DATABASE  " + DelimitarNombre(nombreBD) + " ON PRIMARY " + _
                    "(NAME = " & DelimitarNombre(nombreBD & "_Data") & ", " + _
                    " FILENAME = '" & Replace(ruta & "\" & nombreBD & ".mdf", "'", "''") & "', " + _
                    " SIZE = 3MB, " + _
                    " FILEGROWTH = 10%) " + _
                    " LOG ON (NAME = " & DelimitarNombre(nombreBD & "_Log") & ", " + _
                    " FILENAME = '" & Replace(ruta & "\" & nombreBD & ".ldf", "'", "''") & "', " + _
                    " SIZE = 1MB, " + _
                    " FILEGROWTH = 10%) "

        sqlCommand = New SqlCommand(sentenciaSQL, sqlConex)

        Try
            sqlConex.Open()
            sqlCommand.ExecuteNonQuery()

            MessageBox.Show("Base de datos creada correctamente.", "Gestion Comercial", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch e As Exception
            ' The Empresas row inserted by Guardar is removed so the list shows no company without
            ' a database. Exit Sub then skips the script step.
            MessageBox.Show(e.ToString())
            EjecutaSQLPrincipal("DELETE Empresas WHERE NEmpresa='" & Replace(NEmpresa, "'", "''") & "'")
            Exit Sub
        Finally
            If sqlConex.State = ConnectionState.Open Then
                sqlConex.Close()
            End If
        End Try

        Dim fallo As Boolean
        Dim SQLdat() As String
        Dim error_sql As String

        If File.Exists(Application.StartupPath & "\ActuBD.sql") Then  ' comprueba si el fichero existe

            fallo = False
            error_sql = ""
            SQLdat = GetTableGenerationSQL()

            ' Pooling is off, so each Open below makes a fresh connection to the new catalog. The
            ' global Conexion keeps pointing at it until ConexionSQL replaces it.
            cadena = "workstation id=" & laBaseSQL & ";packet size=4096;data source=" & _
                laBaseSQL & ";user id=" & Nusuario & ";pwd=" & nPassws & _
                ";Connect Timeout=30;Pooling= false;initial catalog=" & txtBaseSQL & NEmpresa & ";"
            ' A failure of this probe is swallowed; errors surface per statement in the loop
            ' below.
            Try
                Conexion = New SqlClient.SqlConnection(cadena)
                Conexion.Open()
                Conexion.Close()
            Catch ex As Exception

            End Try

            Try
                ' Each piece opens and closes Conexion separately. A failing piece shows its text
                ' and Err.Description, and the loop continues with the next one, so a single bad
                ' statement does not stop the rest. Empty pieces between separators are skipped.
                For Each celda As String In SQLdat
                    If celda <> "" Then
                        Try
                            Dim Comando As New SqlClient.SqlCommand(celda, Conexion)

                            Conexion.Open()
                            Comando.ExecuteNonQuery()
                            Conexion.Close()
                        Catch ex As Exception
                            Conexion.Close()
                            MsgBox("Se ha producido un error al ejecutar el siguiente comando:" & vbNewLine & celda & _
                            vbNewLine & "Error: " & Err.Description, MsgBoxStyle.Critical)
                        End Try
                    End If
                    ' Pumps window messages so the form repaints during a long script.
                    Application.DoEvents()
                Next
            Catch ex As SqlException

                MsgBox("Hubo un error actualizando la base de datos, sucedió el siguiente error:" & vbNewLine & _
                    error_sql & vbNewLine & "Revise que el fichero de actualización y la base de datos sean correctos", MsgBoxStyle.Critical)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Seeds Paises with one row, then loads Provincias and Poblaciones from the embedded resources
    ''' provincias.txt and poblaciones.txt. Fields are pipe-separated: code|name|country for
    ''' provinces and code|name|country|province|postal code for towns. Apostrophes in names are
    ''' replaced by an acute accent rather than doubled. Any error names the import that failed and
    ''' is rethrown to the caller.
    ''' </summary>
    Private Sub InicializaBD()

        Dim sql As String
        sql = "Insert into Paises (Codigo,Nombre) values ('001','ESPAÑA')"

        EjecutaSQL(sql)

        Dim campos() As String
        Dim linea As String

        Dim asm As [Assembly]
        Dim sd As StreamReader
        Dim stream As Stream

        Try
            asm = [Assembly].GetExecutingAssembly()
            stream = asm.GetManifestResourceStream(asm.GetName.Name & ".provincias.txt")
            sd = New StreamReader(stream)

            ' ReadLine returns Nothing at end of stream, which VB compares equal to an empty
            ' string. As a result, both the end of the file and a blank line in the middle stop
            ' the import.
            Do
                linea = sd.ReadLine
                If linea <> vbNullString Then
                    campos = linea.Split("|")
                    sql = " Insert into Provincias (Codigo,Nombre,NPais) values ('" & campos(0) & "','" & Replace(campos(1), "'", "´") & "','" & campos(2) & "')"

                    EjecutaSQL(sql)
                End If

            Loop While linea <> vbNullString

        Catch e As Exception
            MsgBox("Importando Provincias: " & e.Message)
            Throw e
        End Try

        Try
            asm = [Assembly].GetExecutingAssembly()
            stream = asm.GetManifestResourceStream(asm.GetName.Name & ".poblaciones.txt")
            sd = New StreamReader(stream)
            Do
                linea = sd.ReadLine
                If linea <> vbNullString Then
                    campos = linea.Split("|")
                    sql = " Insert into Poblaciones (Codigo,Nombre,NPais,NProvincia,CPostal) values ('" & campos(0) & "','" & Replace(campos(1), "'", "´") & "','" & campos(2) & "','" & campos(3) & "','" & campos(4) & "')"

                    EjecutaSQL(sql)
                End If
            Loop While linea <> vbNullString

        Catch e As Exception
            MsgBox("Importando Poblaciones: " & e.Message)
            Throw e
        End Try

    End Sub
#End Region

#Region "Metodos"

    ''' <summary>
    ''' Wraps the name in brackets and doubles any closing bracket, so a]b becomes [a]]b].
    ''' </summary>
    Private Shared Function DelimitarNombre(ByVal nombre As String) As String
        Return "[" & nombre.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Reads the script from disk and replaces every uppercase GO substring, wherever it occurs,
    ''' with a semicolon. It then splits on semicolons, so "A GO B; C" yields "A ", " B" and " C".
    ''' Consecutive separators leave empty pieces, which callers skip.
    ''' </summary>
    Private Function GetTableGenerationSQL() As String()
        Dim sSql As String = LoadManifestResource(Application.StartupPath & "\Actubd.sql")
        sSql = sSql.Replace("GO", ";")
        Return sSql.Split(";")
    End Function

    ''' <summary>
    ''' Brings the selected company's database up to date with ActuBD.sql beside the program, as
    ''' CrearBBDD does for a new one. Without the file nothing is done.
    ''' </summary>
    Private Sub ActualizarBD()
        If Not File.Exists(Application.StartupPath & "\ActuBD.sql") Then Exit Sub
        For Each query As String In GetTableGenerationSQL()
            ' Statements here run through EjecutaSQL. Pieces that are empty after trimming are
            ' skipped.
            If query.Trim <> "" Then EjecutaSQL(query)
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Reads the whole file at the given path as text. Closing the StreamReader also closes the
    ''' underlying FileStream.
    ''' </summary>
    Private Function LoadManifestResource(ByVal name As String)

        Dim t As New FileStream(name, FileMode.Open)

        Dim str As String
        Dim textReader As New StreamReader(t)
        str = textReader.ReadToEnd()
        textReader.Close()
        Return str

    End Function

#End Region

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click

        abrirDirectorio.ShowDialog()

        ' Only an empty SelectedPath is skipped; after a cancel the dialog keeps its previous
        ' path, which is copied again.
        If abrirDirectorio.SelectedPath <> "" Then
            txtRuta.Text = abrirDirectorio.SelectedPath
        End If

    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click

        Modificar()

    End Sub

    ''' <summary>
    ''' Editing keeps the code and folder fixed because Guardar's update keys on the code, and
    ''' Eliminar stays off. The name is fully selected so typing replaces it.
    ''' </summary>
    Private Sub Modificar()

        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        btnAbrir.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)


    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Bloquear()
        ' Re-running the selection handler reloads the fields from the database, discarding
        ' unsaved edits. When no row is selected, the typed values stay on screen.
        Tabla_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        If Tabla.SelectedItems.Count > 0 Then
            ' The company whose code is in the global Empresa cannot be deleted.
            If Tabla.SelectedItems(0).Text = Empresa Then

                MsgBox("No se puede eliminar la empresa activa.", MsgBoxStyle.Information)
                Exit Sub

            End If
            Eliminar()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the Empresas row and then drops the database named BaseDatosApli
    ''' plus the selected code, if it exists. The existence check avoids an error for a company
    ''' whose database was never created. For the "00" row the name checked is BaseDatosApli &amp;
    ''' "00", not the main database.
    ''' </summary>
    Private Sub Eliminar()

        Dim resp As Object

        resp = MsgBox("Se va a eliminar la empresa '" & txtCodigo.Text & "', se eliminaran todos los datos asociados. ¿Desea continuar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)

        If resp = vbYes Then

            EjecutaSQLPrincipal("DELETE Empresas WHERE NEmpresa='" & Replace(txtCodigo.Text, "'", "''") & "'")
            Dim nombreBD As String = BaseDatosApli & Tabla.SelectedItems(0).Text
            EjecutaSQLPrincipal("IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = N'" & Replace(nombreBD, "'", "''") & "') DROP DATABASE " & DelimitarNombre(nombreBD))

            Bloquear()
            Limpiar()
            CargarEmpresas()
        End If


    End Sub

    Private Sub btnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionar.Click

        If Tabla.SelectedItems.Count > 0 Then

            ' Empresa is set before calling ConexionSQL because that method builds the database
            ' name from it.
            Empresa = Tabla.SelectedItems(0).Text
            If Not ConexionSQL() Then
                MsgBox("No se encuentra la base de datos de la empresa seleccionada, seleccione otra")
            Else


                ' *********************************************
                ' Conectarse CORRECTAMENTE A LA BASE DE DATOS
                Dim key As Microsoft.Win32.RegistryKey
                Try
                    key = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa", True)
                    If key Is Nothing Then
                        key = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa")
                    End If
                Catch ex As Exception
                    key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa", True)
                    If key Is Nothing Then
                        key = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa")
                    End If

                End Try

                ' The chosen code is written to the Empresa registry key when one could be opened
                ' or created.
                If Not (key Is Nothing) Then
                    key.SetValue("Empresa", Empresa)
                    key.Close()
                End If

                ' ActualizarBD runs only when ObtenerNombreEmpresa returns something other than
                ' the cached NombreEmpresa, and the cache is refreshed afterwards.
                If NombreEmpresa <> ObtenerNombreEmpresa() Then
                    ActualizarBD()
                    NombreEmpresa = ObtenerNombreEmpresa()
                End If
                ' The main window's title and status label both show the selected company's name.
                Principal.Text = NombreEmpresa

                Principal.lbStatus.Text = NombreEmpresa

                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Points the shared Conexion at the selected company's database: BaseDatosApli for "00",
    ''' otherwise BaseDatosApli followed by the code, so "03" opens BaseDatosApli &amp; "03". Server
    ''' and credentials come from dsConex with the same literals as CargaConexionPrincipal. The name
    ''' is recorded in BaseConectada before the test. Success requires both an open and a query on
    ''' clientes, so a database without that table is reported as not found.
    ''' </summary>
    Private Function ConexionSQL() As Boolean

        Dim servidor As String
        Dim baseDatos As String
        Dim Usuario As String
        Dim contraseña As String
        Dim cnCadena As String

        If dsConex.ConexionSQL.Rows.Count > 0 Then
            servidor = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Servidor"), "(local)\QUAVORIA")

            Select Case Empresa
                Case "00"
                    baseDatos = BaseDatosApli
                Case Else
                    baseDatos = BaseDatosApli & Empresa
            End Select

            Usuario = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Usuario"), "sa")
            contraseña = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Contraseña"), "<contraseña>")
        Else

            servidor = "(local)\QUAVORIA"
            Select Case Empresa
                Case "00"
                    baseDatos = BaseDatosApli
                Case Else
                    baseDatos = BaseDatosApli & Empresa
            End Select

            Usuario = "sa"
            contraseña = "<contraseña>"
        End If


        ' MOSTRAR LA BASE DE DATOS EN UNA VARIABLE PUBLICA
        BaseConectada = baseDatos

        ' LA LINEA DE CONEXION QUE SE USA PARA TODAS LLAMADAS A BBDD,
        '  ADEMAS ES EXACTAMENTE LA MISMA QUE SE USA EN EL INSTALADOR PARA EL DTS
        cnCadena = CadenaConexionSQL(servidor, Usuario, contraseña, baseDatos, 30, False)

        Dim fallo As Boolean = False
        Dim error_ As String = ""

        Dim ds As DataSet

        Try

            Conexion = New SqlClient.SqlConnection(cnCadena)
            Conexion.Open()
            Conexion.Close()

            ConsultaSQL("Select NCliente From clientes", ds)

        Catch ex As Exception
            fallo = True
            error_ = ex.Message
        Finally
            Conexion.Close()
        End Try

        Return Not fallo


    End Function

    ''' <summary>
    ''' Stops the SQL Server service chosen by NombreServicioSQL through SMO's WMI provider and
    ''' polls until it reports Stopped. It then starts the service and polls until it reports
    ''' Running. Each pass refreshes the state and pumps messages so the status button repaints. The
    ''' list is disabled and pServicio shown for the duration.
    ''' </summary>
    Private Sub btnReiniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReiniciar.Click

        Tabla.Enabled = False
        pServicio.Visible = True
        ' DoEvents after the pause lets pServicio paint before the WMI calls.
        Threading.Thread.Sleep(1000)
        Application.DoEvents()
        Dim mc As New Microsoft.SqlServer.Management.Smo.Wmi.ManagedComputer
        ' objetos de los servicios sql

        Dim svcInstance As Microsoft.SqlServer.Management.Smo.Wmi.Service = mc.Services(NombreServicioSQL())

        svcInstance.Stop()
        ' ServiceState is compared through its enum name produced by String.Format.
        Do While Not String.Format("{0}", svcInstance.ServiceState) = "Stopped"

            btnEstado.Text = "Detenido"
            btnEstado.ImageIndex = 28
            Application.DoEvents()
            svcInstance.Refresh()

        Loop

        svcInstance.Start()

        Do While Not String.Format("{0}", svcInstance.ServiceState) = "Running"

            btnEstado.Text = "Iniciado"
            btnEstado.ImageIndex = 29
            Application.DoEvents()
            svcInstance.Refresh()
        Loop

        MsgBox("Servicio reiniciado correctamente.", MsgBoxStyle.Information)
        Tabla.Enabled = True
        pServicio.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Service name of the configured server: MSSQLSERVER for the default instance, otherwise
    ''' MSSQL$ followed by the instance name.
    ''' </summary>
    Private Function NombreServicioSQL() As String
        Dim servidor As String = "(local)\QUAVORIA"
        If dsConex.ConexionSQL.Rows.Count > 0 Then
            servidor = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Servidor"), "(local)\QUAVORIA")
        End If
        Dim pos As Integer = servidor.IndexOf("\")
        ' For example, "SRV\inst" gives "MSSQL$INST", while a server with no backslash or a
        ' trailing one gives "MSSQLSERVER".
        If pos < 0 OrElse pos = servidor.Length - 1 Then Return "MSSQLSERVER"
        Return "MSSQL$" & servidor.Substring(pos + 1).ToUpper()
    End Function

    Private Sub ToolStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

End Class
