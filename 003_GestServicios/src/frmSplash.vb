Imports Microsoft.Win32
Imports GestServicios.ModuloComun
Imports System.Data.SqlClient
''' <summary>
''' Login splash window. At load it reads the local XML settings and tests the SQL Server
''' connections. A one-shot timer then runs the schema update, the license check, the optional
''' update check and the loading of global settings before login is enabled. Results are stored in
''' module-level globals (Conexion, conexionPrincipal, Empresa, BaseDatosApli and others) rather
''' than in form state, so other forms depend on this form having finished its start-up sequence.
''' </summary>
Public NotInheritable Class frmSplash

    ''' <summary>
    ''' When True, the form is reused to switch user. A successful login does not open frmPrincipal,
    ''' Cancel closes the form instead of ending the application, and the Cancel button stays
    ''' disabled after start-up.
    ''' </summary>
    Public CambioUsuario As Boolean
    Public servidor As String
    Public BaseDatos As String
    Public Usuario As String

    ''' <summary>
    ''' Result seen by whoever shows the form: True after a successful login, False after Cancel.
    ''' </summary>
    Public OK As Boolean

    Private inicioComprobaciones As Boolean
    ''' <summary>
    ''' Runs on every activation, so focus goes back to the user box each time the window is brought
    ''' to the front.
    ''' </summary>
    Private Sub frmSplash_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        Me.txtUsuario.Focus()
    End Sub

    ''' <summary>
    ''' The cheap set-up runs here, and the slow work is left to tmrComp so the window can paint and
    ''' the progress bar can move before the blocking database and license steps start.
    ''' </summary>
    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Focus()

        ' Si no existe el archivo xml de la conexion lo crea, en caso contrario lo carga
        If Not System.IO.File.Exists(Application.StartupPath & "\conexiones.xml") Then
            ' When conexiones.xml is missing, dsConex stays empty. CargaConexionPrincipal and
            ' ConexionSQL then fall back to their built-in server, database and user instead of
            ' reading row 0.
            dsConex = New dsConexion
        Else
            'Carga del archivo xml de conexiones
            dsConex = New dsConexion
            dsConex.ReadXml(Application.StartupPath & "\conexiones.xml")
        End If

        ' Si no existe el archivo xml de la configuración de las tpv para sincronizar lo crea, en caso contrario lo carga
        If Not System.IO.File.Exists(Application.StartupPath & "\ConfigTpv.xml") Then
            ' Same pattern as above: the dataset is always created, so dsTPV is never Nothing
            ' afterwards, and it is filled only when ConfigTpv.xml exists.
            dsTPV = New dsConfigTPV
        Else
            'Carga del archivo xml de configuración de las tpv
            dsTPV = New dsConfigTPV
            dsTPV.ReadXml(Application.StartupPath & "\ConfigTpv.xml")
        End If

        ' Si no existe el archivo xml de la configuración del lector lo crea

        If Not System.IO.File.Exists(Application.StartupPath & "\ConfigEscaner.xml") Then

            ' As with the other two files, a missing ConfigEscaner.xml leaves dsLector as an
            ' empty, usable dataset rather than Nothing.
            dsLector = New dsEscaner()
        Else
            'Carga del archivo xml de configuración del lector
            dsLector = New dsEscaner()
            dsLector.ReadXml(Application.StartupPath & "\ConfigEscaner.xml")
        End If

        GenerarDatasetEstadoControles()

        Me.txtUsuario.Focus()


        ' Both boxes start empty. In the demo version tmrComp_Tick later fills them with the demo
        ' credentials.
        Me.txtUsuario.Text = ""
        Me.txtLogin.Text = ""


        ' The order of these three calls matters. ComprobarEmpresa sets Empresa, and
        ' CargaConexionPrincipal sets BaseDatosApli and conexionPrincipal. ConexionSQL then builds
        ' the company database name from both, and ActualizarBD later needs Conexion and
        ' conexionPrincipal to exist.
        ComprobarEmpresa()
        CargaConexionPrincipal()
        ConexionSQL()


        ' No login can be attempted while tmrComp_Tick is still updating the database and loading
        ' settings. The buttons are enabled again at the end of that handler.
        Me.btnAceptar.Enabled = False
        Me.btnCancelar.Enabled = False
        inicioComprobaciones = True

        Me.Barra.Visible = True
        ' With Maximum 50 and one step per tmrBarra tick, the bar fills in 50 ticks and then
        ' restarts from 0. It shows activity, not measured progress.
        Me.Barra.Maximum = 50
        Me.Barra.Value = 0

        ' The timer is stopped and restarted with DoEvents in between, so pending paint messages
        ' run and the bar is visible before the blocking work begins.
        Me.tmrBarra.Stop()
        Me.tmrBarra.Enabled = False
        Application.DoEvents()
        Me.tmrBarra.Enabled = True
        Me.tmrBarra.Start()
        Application.DoEvents()

        ' tmrComp disables itself on its first tick, so the start-up checks run exactly once per
        ' Load.
        Me.tmrComp.Enabled = True
        Me.tmrComp.Start()

    End Sub

    ''' <summary>
    ''' Works out the licensed product code and asks for activation when BusAcPro rejects the stored
    ''' one. It then maps the code to the numeric version, seeds the permission tables on a first
    ''' start, and finally validates the license unless the demo flag is set. Any exception from the
    ''' license object or the activation dialog ends the application through End.
    ''' </summary>
    Private Sub ComprobarLicencia()

        Dim EsPrimerInicio As Boolean

        ' A first start is detected per Windows user. Only the absence of this HKCU key sets
        ' EsPrimerInicio, and the key is created here, so later starts by the same user skip the
        ' seeding check.
        Dim llaveregVersProd As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\VersionProducto", True)
        If llaveregVersProd Is Nothing Then
            EsPrimerInicio = True
            llaveregVersProd = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\VersionProducto")
        End If
        If Not llaveregVersProd Is Nothing Then
            ' An unset value yields an empty string, which CargarVersionProducto maps to version
            ' 1.
            VersionProducto = llaveregVersProd.GetValue("VersionProducto", "")
        End If
        llaveregVersProd.Close()

        Try
            Dim licencia As New Controld.Office
            ' When BusAcPro returns False, the activation dialog is shown modally. Whatever it
            ' leaves in VersProd replaces the code read from the registry for the rest of this
            ' run.
            If Not licencia.BusAcPro(VersionProducto) Then
                Dim dlg As New dlgActivacionyDemo
                dlg.Owner = Me
                dlg.ShowDialog()
                VersionProducto = dlg.VersProd
            End If
        Catch ex As Exception
            End
        End Try

        ' This must run before InicializaMenu so the numeric version is already set. Its Case Else
        ' maps every unknown code to 1, so InicializaMenu always receives a value from 1 to 4.
        CargarVersionProducto(VersionProducto)

        If EsPrimerInicio Then
            Dim Dsst As DataSet
            ' The main database may already be seeded even when this user's registry key was
            ' missing. Seeding happens only when InicializacionBBDD has no row or its first row's
            ' Inicializado reads false.
            ConsultaSQLPrincipal("Select * from InicializacionBBDD", Dsst)
            If Dsst.Tables(0).Rows.Count > 0 Then
                If Not ExtraeCampo(Dsst.Tables(0).Rows(0).Item("Inicializado"), False) Then
                    InicializaMenu(VersionNornelor)
                End If
            Else
                InicializaMenu(VersionNornelor)
            End If
        End If

        'Comprobar que la licencia siga siendo válida
        If Not VersionDemostrativa Then
            ' Validation runs on every start, not only the first, and only for non-demo versions.
            CompruebaValidezLicencia(VersionProducto)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the security tables of the main database. Each table is emptied with Delete and
    ''' refilled, so users, groups or permissions created there before are lost. It leaves one
    ''' operator with user and password demo, one administrators group and the module list for the
    ''' version. Only the non-demo path marks InicializacionBBDD as done and stores the encrypted
    ''' initialisation date, so in demo mode nothing records that seeding took place.
    ''' </summary>
    Private Sub InicializaMenu(ByVal Version As Integer)


        ' Operator 1 is put into group 1 and is also the only row written to UsuariosSistema
        ' below. These are the credentials tmrComp_Tick prefills in demo mode.
        EjecutaSQLPrincipal("Delete UsuariosPermisos")
        EjecutaSQLPrincipal("Insert into UsuariosPermisos (NGrupo,NOperario) values ('1','1')")

        EjecutaSQLPrincipal("Delete UsuariosSistema")
        EjecutaSQLPrincipal("Insert into UsuariosSistema (NOperario,Nombre,Usuario,Password) values ('1','ADMINISTRADOR','demo','demo')")

        EjecutaSQLPrincipal("Delete SubpermisosPermisos")
        ' Sub-permission rows point at permission Ids 11 to 14. Those Ids must still be present in
        ' the PermisosAplicacion list that is chosen below.
        EjecutaSQLPrincipal("Insert into SubpermisosPermisos (Id,IdPermiso,Nombre) values ('1','11','SOLO LECTURA')")
        EjecutaSQLPrincipal("Insert into SubpermisosPermisos (Id,IdPermiso,Nombre) values ('5','11','ELIMINAR')")
        EjecutaSQLPrincipal("Insert into SubpermisosPermisos (Id,IdPermiso,Nombre) values ('2','12','SOLO LECTURA')")
        EjecutaSQLPrincipal("Insert into SubpermisosPermisos (Id,IdPermiso,Nombre) values ('6','12','ELIMINAR')")
        EjecutaSQLPrincipal("Insert into SubpermisosPermisos (Id,IdPermiso,Nombre) values ('3','13','SOLO LECTURA')")
        EjecutaSQLPrincipal("Insert into SubpermisosPermisos (Id,IdPermiso,Nombre) values ('4','14','SOLO LECTURA')")

        EjecutaSQLPrincipal("Delete GruposPermisos")
        ' Group 001 is the only group. Its two permission strings are fixed literals and are not
        ' rebuilt from the PermisosAplicacion rows chosen below for the version.
        EjecutaSQLPrincipal("INSERT dbo.GruposPermisos VALUES ('001', N'ADMINISTRADORES', '23#11#12#8#2#17#31#3#20#16#26#18#19#5#25#24#32#13#14#28#27#18#30#1#6#9#10#7#4#29#15#22#32#', '5#6#')")

        ' MENÚ SEGUN LA VERSION SELECCIONADA

        Dim llaveregVers As Microsoft.Win32.RegistryKey
        Dim demoEncriptada, demoDesencriptada As String
        Dim cifrador As Cifrado

        ' The demo list holds the same Ids as case 3: every Id from 1 to 32 except 17 and 23.
        If VersionDemostrativa Then

            EjecutaSQLPrincipal("Delete PermisosAplicacion")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('1','OPERARIOS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('2','ARTICULOS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('3','CLIENTES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('4','PROVEEDORES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('5','CONTROL DE STOCK')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('6','ORDENES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('7','PRESUPUESTOS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('8','ALMACENES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('9','PEDIDOS CLIENTE')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('10','PEDIDOS PROVEEDOR')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('11','ALBARANES CLIENTES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('12','ALBARANES PROVEEDORES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('13','FACTURAS CLIENTES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('14','FACTURAS PROVEEDORES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('15','SELECCION EMPRESA')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('16','CONFIGURACION EMPRESA')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('18','ICECAT')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('19','CONTABILIDAD')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('20','CONFIGURACION APLICACION')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('21','INFORMES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('22','TPV')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('24','CUADRANTE TODOS OPERARIOS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('25','CUADRANTE HORAS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('26','CONFIGURACION OPERARIOS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('27','HORAS ALBARANES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('28','GESTION TPV')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('29','REPARACIONES')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('30','MANTENIMIENTOS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('31','AVISOS')")
            EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('32','ESTADISTICAS')")

        Else
            ' Case 1 writes Ids 1-16, 19-22 and 24-32. Case 2 adds 17 and 23 and leaves out 18.
            ' Case 3 has 18 but not 17 or 23. Case 4 writes only Ids 2, 16, 18 and 20.
            Select Case Version
                Case 1 ' empresa

                    EjecutaSQLPrincipal("Delete PermisosAplicacion")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('1','OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('2','ARTICULOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('3','CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('4','PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('5','CONTROL DE STOCK')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('6','ORDENES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('7','PRESUPUESTOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('8','ALMACENES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('9','PEDIDOS CLIENTE')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('10','PEDIDOS PROVEEDOR')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('11','ALBARANES CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('12','ALBARANES PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('13','FACTURAS CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('14','FACTURAS PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('15','SELECCION EMPRESA')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('16','CONFIGURACION EMPRESA')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('19','CONTABILIDAD')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('20','CONFIGURACION APLICACION')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('21','INFORMES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('22','TPV')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('24','CUADRANTE TODOS OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('25','CUADRANTE HORAS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('26','CONFIGURACION OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('27','HORAS ALBARANES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('28','GESTION TPV')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('29','REPARACIONES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('30','MANTENIMIENTOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('31','AVISOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('32','ESTADISTICAS')")

                Case 2 ' profesional

                    EjecutaSQLPrincipal("Delete PermisosAplicacion")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('1','OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('2','ARTICULOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('3','CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('4','PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('5','CONTROL DE STOCK')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('6','ORDENES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('7','PRESUPUESTOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('8','ALMACENES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('9','PEDIDOS CLIENTE')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('10','PEDIDOS PROVEEDOR')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('11','ALBARANES CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('12','ALBARANES PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('13','FACTURAS CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('14','FACTURAS PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('15','SELECCION EMPRESA')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('16','CONFIGURACION EMPRESA')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('17','ARTICULOS BASELEC')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('19','CONTABILIDAD')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('20','CONFIGURACION APLICACION')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('21','INFORMES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('22','TPV')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('23','ACTUALIZACION BASELEC')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('24','CUADRANTE TODOS OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('25','CUADRANTE HORAS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('26','CONFIGURACION OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('27','HORAS ALBARANES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('28','GESTION TPV')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('29','REPARACIONES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('30','MANTENIMIENTOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('31','AVISOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('32','ESTADISTICAS')")

                Case 3 'platinum

                    EjecutaSQLPrincipal("Delete PermisosAplicacion")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('1','OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('2','ARTICULOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('3','CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('4','PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('5','CONTROL DE STOCK')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('6','ORDENES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('7','PRESUPUESTOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('8','ALMACENES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('9','PEDIDOS CLIENTE')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('10','PEDIDOS PROVEEDOR')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('11','ALBARANES CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('12','ALBARANES PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('13','FACTURAS CLIENTES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('14','FACTURAS PROVEEDORES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('15','SELECCION EMPRESA')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('16','CONFIGURACION EMPRESA')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('18','ICECAT')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('19','CONTABILIDAD')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('20','CONFIGURACION APLICACION')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('21','INFORMES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('22','TPV')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('24','CUADRANTE TODOS OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('25','CUADRANTE HORAS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('26','CONFIGURACION OPERARIOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('27','HORAS ALBARANES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('28','GESTION TPV')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('29','REPARACIONES')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('30','MANTENIMIENTOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('31','AVISOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('32','ESTADISTICAS')")

                    ' Unlike the calls around it, this uses EjecutaSQL, so the BloqueoActu row
                    ' goes to the company database behind Conexion, not the main one. Only cases 3
                    ' and 4 insert it.
                    EjecutaSQL("Insert into BloqueoActu (Bloqueo) values ('True')")

                Case 4 ' configuracion

                    EjecutaSQLPrincipal("Delete PermisosAplicacion")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('2','ARTICULOS')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('18','ICECAT')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('16','CONFIGURACION EMPRESA')")
                    EjecutaSQLPrincipal("Insert into PermisosAplicacion (Id,Nombre) values ('20','CONFIGURACION APLICACION')")

                    EjecutaSQL("Insert into BloqueoActu (Bloqueo) values ('True')")


            End Select
            ' Marks the main database as seeded with the numeric version. Later first starts for
            ' other users then find Inicializado true in ComprobarLicencia and skip
            ' InicializaMenu.
            EjecutaSQLPrincipal("Delete InicializacionBBDD")
            EjecutaSQLPrincipal("Insert into InicializacionBBDD (VersionProducto,Inicializado) values ('" & VersionNornelor & "','True')")
            ' ValorDefecto is emptied so that it ends up holding only the single encrypted value
            ' inserted at the end of this method.
            EjecutaSQLPrincipal("Delete ValorDefecto")

            'Fecha de inicialización cifrada
            demoDesencriptada = Format(Now.Day, "00") & Format(Now.Month, "00") & Format(Now.Year, "0000") & "/0"
            cifrador = New Cifrado(CadenaParaElCifrado)
            demoEncriptada = cifrador.EncriptarDatos(Encripta(demoDesencriptada))

            ' The key is opened writable and created when missing. The same encrypted text is then
            ' written both to this HKCU value and to the ValorDefecto table, so the two copies
            ' match after initialisation.
            llaveregVers = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\.NETFramework\\", True)
            If llaveregVers Is Nothing Then
                llaveregVers = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\.NETFramework\\")
            End If
            If Not llaveregVers Is Nothing Then
                llaveregVers.SetValue("InstallDefault", demoEncriptada)
                llaveregVers.Close()
            End If

            EjecutaSQLPrincipal("Insert into ValorDefecto (Valor) values ('" & demoEncriptada & "')")
        End If

        ' Hides the progress bar at the end of seeding. tmrComp_Tick also hides it when start-up
        ' completes.
        Me.Barra.Visible = False
    End Sub

    ''' <summary>
    ''' Maps the four-character product code to the numeric version global: "0985" gives 1, "0971"
    ''' gives 2, "0932" gives 3 and "0940" gives 4. Any other code, including the empty string read
    ''' from a newly created registry key, gives 1.
    ''' </summary>
    Private Sub CargarVersionProducto(ByVal VersionProducto As String)

        Select Case VersionProducto
            Case "0985"

                VersionNornelor = 1

            Case "0971"

                VersionNornelor = 2

            Case "0932"

                VersionNornelor = 3

            Case "0940"

                VersionNornelor = 4

            Case Else

                VersionNornelor = 1

        End Select

    End Sub

    ''' <summary>
    ''' Loads the printer names, the file path and password from the RutaBaselec key, and the
    ''' budgets path into globals. Each key is opened writable under HKLM and created if missing. If
    ''' that throws, for example when the user lacks rights there, the same path is used under HKCU
    ''' instead. Missing values become empty strings.
    ''' </summary>
    Private Sub CargarDatosRegistro()

        Dim ImpresorasReg As Microsoft.Win32.RegistryKey
        Try
            ImpresorasReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras", True)
            If ImpresorasReg Is Nothing Then
                ImpresorasReg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras")
            End If
        Catch ex As Exception
            ImpresorasReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras", True)
            If ImpresorasReg Is Nothing Then
                ImpresorasReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras")
            End If
        End Try

        If Not ImpresorasReg Is Nothing Then
            ' An empty string here means no printer has been configured for that use, and the
            ' global keeps that empty value.
            ImpresoraFax = ImpresorasReg.GetValue("ImpresoraFax", "")
            ImpresoraAlbaran = ImpresorasReg.GetValue("ImpresoraAlbaran", "")
            ImpresoraGeneral = ImpresorasReg.GetValue("ImpresoraGeneral", "")
        End If
        ImpresorasReg.Close()

        'Ruta del archivo Mde para Baselec.
        Dim baselecReg As Microsoft.Win32.RegistryKey
        Try
            baselecReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec", True)
            If baselecReg Is Nothing Then
                baselecReg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec")
            End If
        Catch ex As Exception
            baselecReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec", True)
            If baselecReg Is Nothing Then
                baselecReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec")
            End If
        End Try
        If Not baselecReg Is Nothing Then
            ' Both values come from the same key. A missing password value gives an empty string,
            ' just like a missing path.
            RutaArchivoBaselec = baselecReg.GetValue("Ruta", "")
            ContraseñaBaselec = baselecReg.GetValue("Contraseña", "")
        End If
        baselecReg.Close()

        'Ruta del archivo .doc donde se crean los presupuestos.
        Dim presupReg As Microsoft.Win32.RegistryKey
        Try
            presupReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos", True)
            If presupReg Is Nothing Then
                presupReg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos")
            End If
        Catch ex As Exception
            presupReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos", True)
            If presupReg Is Nothing Then
                presupReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos")
            End If
        End Try
        If Not presupReg Is Nothing Then
            RutaPresupuestos = presupReg.GetValue("Ruta", "")

        End If
        presupReg.Close()

    End Sub

    ''' <summary>
    ''' Reads the TPV sync settings from the SQL key, using HKLM with an HKCU fallback. Only when
    ''' SincroTPV is true does it test-open a separate connection to the TPV database. A failed test
    ''' opens the TPV SQL configuration dialog, prefilled with the values that failed; the dialog's
    ''' outcome is not checked here.
    ''' </summary>
    Private Sub ConexionSQLTPV()

        Dim baseTPV As String
        Dim serverTPV As String
        Dim UsuarioTPV As String
        Dim ContraseñaTPV As String

        Dim llaveReg As Microsoft.Win32.RegistryKey
        Try
            llaveReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL", True)
            If llaveReg Is Nothing Then
                llaveReg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
            End If
        Catch ex As Exception
            llaveReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL", True)
            If llaveReg Is Nothing Then
                llaveReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
            End If
        End Try

        If Not llaveReg Is Nothing Then
            ' Each missing value falls back to a built-in default: sync off, a local server, the
            ' DataBaseTPV name and a fixed user and password.
            sincroTPV = llaveReg.GetValue("SincroTPV", False)
            serverTPV = llaveReg.GetValue("ServidorTPV", "(local)")
            baseTPV = llaveReg.GetValue("baseTPV", DataBaseTPV)
            UsuarioTPV = llaveReg.GetValue("UsuarioTPV", "sa")
            ContraseñaTPV = llaveReg.GetValue("ContraseñaTPV", "1234")
        End If
        llaveReg.Close()
        ' With sync off, the method returns before ConexionTPV is created.
        If Not sincroTPV Then Exit Sub

        Dim cadenaConexion2 As String
        ' Passes a timeout argument of 30 to CadenaConexionSQL, as ConexionSQL does.
        ' CargaConexionPrincipal omits this argument.
        cadenaConexion2 = CadenaConexionSQL(serverTPV, UsuarioTPV, ContraseñaTPV, baseTPV, 30)
        Dim noexiste As Boolean = False
        Dim cadenaerror As String = ""
        Try
            ' ConexionTPV is opened and closed at once. The test only proves the settings work,
            ' and the object is kept closed in the global for later use.
            ConexionTPV = New SqlClient.SqlConnection(cadenaConexion2)

            ConexionTPV.Open()
            ConexionTPV.Close()

        Catch ex As Exception
            noexiste = True
            cadenaerror = ex.Message
        Finally
            If ConexionTPV IsNot Nothing Then ConexionTPV.Close()
        End Try
        If noexiste Then
            ' The message text carries the exception message, so the user sees the SQL Server
            ' reason before the configuration dialog opens.
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" + vbCrLf + cadenaerror + vbCrLf + "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            Dim dlgConfigSql As New dlgConfigSQLTPV()
            dlgConfigSql.Owner = Me
            dlgConfigSql.txtServidor.Text = serverTPV
            dlgConfigSql.txtBaseDatos.Text = baseTPV
            dlgConfigSql.txtUsuario.Text = UsuarioTPV
            dlgConfigSql.txtContraseña.Text = ContraseñaTPV
            dlgConfigSql.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Reads only the first row of CalculoMargenes. With an empty table, calculoRespectoPvp keeps
    ''' its previous value. The query goes through ConsultaSQL to the company database, so this must
    ''' run after ConexionSQL.
    ''' </summary>
    Private Sub CargaConfiguracionMargenes()

        Dim Ds As DataSet
        ConsultaSQL("SELECT * FROM  CalculoMargenes", Ds)

        If Ds.Tables(0).Rows.Count > 0 Then
            calculoRespectoPvp = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Pvp"), False)
        End If

    End Sub

    ''' <summary>
    ''' Builds the main-database connection from the first ConexionSQL row of conexiones.xml, or
    ''' from built-in defaults when that table has no row. The database name is stored in
    ''' BaseDatosApli before the test, so ConexionSQL can derive company database names from it even
    ''' when the test fails.
    ''' </summary>
    Private Sub CargaConexionPrincipal()

        Dim servidor As String
        Dim contraseña As String
        Dim usuarioSQL As String
        Dim nombreBase As String

        If dsConex.ConexionSQL.Rows.Count > 0 Then
            ' ExtraeCampo receives the same literals that the no-row branch below assigns, so a
            ' row with empty columns and a missing row lead to the same server, database and user.
            servidor = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Servidor"), "(local)\QUAVORIA")
            nombreBase = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("BasePrincipal"), "GestServicios")
            usuarioSQL = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Usuario"), "sa")
            contraseña = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Contraseña"), "1234")
        Else
            servidor = "(local)\QUAVORIA"
            nombreBase = "GestServicios"

            usuarioSQL = "sa"
            contraseña = "1234"
        End If

        ' Set before the connection test, because ConexionSQL, BorraLog and the company database
        ' naming all read BaseDatosApli.
        BaseDatosApli = nombreBase

        Dim cadenaConex As String
        cadenaConex = CadenaConexionSQL(servidor, usuarioSQL, contraseña, nombreBase)

        ' conectado ends up True only when opening failed. The branch below treats it as the
        ' failure flag.
        Dim conectado As Boolean = False
        Dim ErrorConexion As String = ""
        Try
            conexionPrincipal = New SqlClient.SqlConnection(cadenaConex)

            conexionPrincipal.Open()
            conexionPrincipal.Close()

        Catch ex As Exception
            conectado = True
            ErrorConexion = ex.Message
        Finally
            ' Close in Finally runs after both success and failure. After a successful test it
            ' follows the Close above, and closing an already closed SqlConnection has no further
            ' effect.
            If conexionPrincipal IsNot Nothing Then conexionPrincipal.Close()
        End Try

        If conectado Then
            MsgBox("No se ha podido acceder a la base de datos principal, sucedió el siguiente error:" & vbCrLf & ErrorConexion & vbCrLf & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            Dim dlgConfigSql As New dlgConfigSQL()
            dlgConfigSql.Owner = Me
            ' principal tells the dialog that it is editing the main database settings. If the
            ' dialog ends without ok set, End terminates the whole application.
            dlgConfigSql.principal = True
            dlgConfigSql.txtServidor.Text = servidor
            dlgConfigSql.txtBaseDatos.Text = nombreBase
            dlgConfigSql.txtUsuario.Text = usuarioSQL
            dlgConfigSql.txtContraseña.Text = contraseña
            dlgConfigSql.ShowDialog()
            If Not dlgConfigSql.ok Then
                End
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the selected company code from the Empresa key, using HKLM with an HKCU fallback as
    ''' elsewhere. A missing value gives "00", which ConexionSQL treats as using the main database
    ''' name unchanged.
    ''' </summary>
    Private Sub ComprobarEmpresa()

        Dim llaveReg As Microsoft.Win32.RegistryKey
        Try
            llaveReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa", True)
            If llaveReg Is Nothing Then
                llaveReg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa")
            End If
        Catch ex As Exception
            llaveReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa", True)
            If llaveReg Is Nothing Then
                llaveReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa")
            End If
        End Try

        If Not llaveReg Is Nothing Then
            Empresa = llaveReg.GetValue("Empresa", "00")
        End If
        llaveReg.Close()

    End Sub

    ''' <summary>
    ''' Runs the embedded schema script once per application version. It compares
    ''' Application.ProductVersion with the first row of VersionNornelor in the main database and
    ''' skips the script when they match. Any failure of that check, including a missing table or an
    ''' empty result, leaves actualizar True, so the script runs. The script runs on Conexion (the
    ''' company database), while the version stamp is written to the main database.
    ''' </summary>
    Private Sub ActualizarBD()

        Dim actualizar As Boolean = True

        Try
            Dim ds As New DataSet
            ' Reads through conexionPrincipal directly, so CargaConexionPrincipal must already
            ' have created it.
            Dim da As New SqlClient.SqlDataAdapter("Select * from VersionNornelor", conexionPrincipal)
            da.Fill(ds)
            da.Dispose()

            If ds.Tables(0).Rows.Count > 0 Then
                If Application.ProductVersion = ExtraeCampo(ds.Tables(0).Rows(0).Item("Version"), "") Then
                    actualizar = False
                End If
            End If
        Catch ex As Exception

        Finally

        End Try

        If actualizar Then


            Dim correcto As Boolean = False
            Dim ErrSql As String = ""

            ' Each array element is one batch. Empty elements left by the split are skipped in the
            ' loop below.
            Dim sqlStatements As String() = GetTableGenerationSQL()

            Try
                ' Only SqlException is caught here. Statements executed before an error stay
                ' applied, and the version is not stamped, so the whole script runs again on the
                ' next start. Scripts therefore need to tolerate being partly re-run.
                Conexion.Open()
                For Each query As String In sqlStatements
                    If query <> "" Then Call New SqlClient.SqlCommand(query, Conexion).ExecuteNonQuery()
                    ' DoEvents between statements lets tmrBarra keep animating during a long
                    ' script.
                    Application.DoEvents()
                Next
                correcto = True

            Catch sqlEx As SqlClient.SqlException

                ErrSql = sqlEx.Message
                MsgBox("Hubo un error actualizando la base de datos, sucedió el siguiente error:" + vbCrLf + ErrSql + vbCrLf + "Revise que el fichero de actualización y la base de datos sean correctos", MsgBoxStyle.Critical)
            Finally
                Conexion.Close()
            End Try

            ' The version is stamped only after every statement succeeded, and that stamp is what
            ' makes the next start skip the script.
            If correcto Then
                EjecutaSQLPrincipal("Delete VersionNornelor")
                EjecutaSQLPrincipal("Insert into VersionNornelor (Version) values ('" & Application.ProductVersion & "')")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Turns the embedded ActuBD.sql script into separate statements. Each "GO" immediately
    ''' followed by CRLF becomes ";" and the text is then split on ";". For example, "CREATE TABLE A
    ''' (X int)" CRLF "GO" CRLF "CREATE TABLE B (Y int)" gives two statements. Any ";" inside a
    ''' statement also splits it, and a "GO" not directly followed by CRLF stays in the text.
    ''' </summary>
    Private Function GetTableGenerationSQL() As String()

        Dim currentAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

        'generate sql for tables
        Dim sqlGenCode As String = CType(LoadManifestResource(currentAssembly.GetName().Name + ".ActuBD.sql"), String)

        sqlGenCode = sqlGenCode.Replace("GO" + vbCrLf, ";")

        Return sqlGenCode.Split(";")

    End Function

    ''' <summary>
    ''' Reads a resource embedded in the running assembly as text, using StreamReader's default
    ''' encoding detection, and returns it typed as Object. The name must carry the assembly-name
    ''' prefix, as GetTableGenerationSQL builds it.
    ''' </summary>
    Private Function LoadManifestResource(ByVal name As String) As Object

        Dim currentAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

        Dim byteStream As System.IO.Stream = currentAssembly.GetManifestResourceStream(name)

        Dim retVal As String

        Dim reader As New IO.StreamReader(byteStream)

        retVal = reader.ReadToEnd()

        reader.Close()

        Return retVal

    End Function

    ''' <summary>
    ''' Builds the company database connection and the global CadenaConexion. Server and credentials
    ''' come from conexiones.xml, or from defaults, as in CargaConexionPrincipal, but the database
    ''' name is derived. Company "00" uses BaseDatosApli; any other code is appended, so
    ''' "GestServicios" and "03" give "GestServicios03". The chosen name is also stored in
    ''' BaseConectada.
    ''' </summary>
    Private Sub ConexionSQL()

        Dim servidor As String
        Dim contraseña As String
        Dim usuarioSQL As String
        Dim nombreBase As String

        If dsConex.ConexionSQL.Rows.Count > 0 Then
            servidor = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Servidor"), "(local)\QUAVORIA")
            ' The BasePrincipal column is not read here. The name always comes from BaseDatosApli,
            ' which CargaConexionPrincipal must already have set.
            Select Case Empresa
                Case "00"
                    nombreBase = BaseDatosApli
                Case Else
                    nombreBase = BaseDatosApli + Empresa
            End Select
            usuarioSQL = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Usuario"), "sa")
            contraseña = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Contraseña"), "1234")
        Else
            servidor = "(local)\QUAVORIA"

            Select Case Empresa
                Case "00"
                    nombreBase = BaseDatosApli
                Case Else
                    nombreBase = BaseDatosApli + Empresa
            End Select

            usuarioSQL = "sa"
            contraseña = "1234"
        End If

        BaseConectada = nombreBase

        Dim cadenaConex As String
        cadenaConex = CadenaConexionSQL(servidor, usuarioSQL, contraseña, nombreBase, 30)

        ' CadenaConexion is stored before the test, so it holds the attempted string even when
        ' opening fails.
        CadenaConexion = cadenaConex
        Dim noexiste As Boolean = False
        Dim cadenaerror As String = ""
        Try
            Conexion = New SqlClient.SqlConnection(cadenaConex)

            Conexion.Open()
            Conexion.Close()
        Catch ex As Exception
            noexiste = True
            cadenaerror = ex.Message
        Finally
            If Conexion IsNot Nothing Then Conexion.Close()
        End Try

        ' If a company database cannot be opened, Empresa is reset to "00" and the method calls
        ' itself once. The second call uses the main database name, so the recursion stops there.
        ' The reset also changes the global Empresa for the rest of the session. Only a failure
        ' with "00" shows the configuration dialog.
        If noexiste And Empresa <> "00" Then
            Empresa = "00"
            ConexionSQL()
        Else
            If noexiste And Empresa = "00" Then
                MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbCrLf & cadenaerror & vbCrLf & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
                Dim dlgConfigSql As New dlgConfigSQL()
                dlgConfigSql.Owner = Me
                dlgConfigSql.txtServidor.Text = servidor
                dlgConfigSql.txtBaseDatos.Text = nombreBase
                dlgConfigSql.txtUsuario.Text = usuarioSQL
                dlgConfigSql.txtContraseña.Text = contraseña
                dlgConfigSql.ShowDialog()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Rejects an empty user name before calling Validar. An empty password is passed on to
    ''' Validar.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If Me.txtUsuario.Text = "" Then
            MsgBox("Acreditación de usuario no válida", MsgBoxStyle.Critical)
            Me.txtUsuario.Focus()
            Exit Sub
        End If

        If Not Validar(Me.txtUsuario.Text, Me.txtLogin.Text, "") Then
            MsgBox("Acreditación de usuario no válida", MsgBoxStyle.Critical)
            Me.txtUsuario.Focus()
        Else
            ' HorasAlbaranes is set only after a successful login, so it reflects the permissions
            ' of the user who just logged in.
            HorasAlbaranes = ValidarPermiso("HORAS ALBARANES", "", False)
            Me.OK = True

            If Not Me.CambioUsuario Then

                ' On a normal start the main form is shown before this one closes. When
                ' CambioUsuario is set, no form is opened and only OK reports the result.
                Dim frm As New frmPrincipal
                frm.Show()

            End If

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Cancel during start-up ends the application with End. While switching user, it only closes
    ''' the form with OK False.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.OK = False
        If Not CambioUsuario Then
            End
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter is passed to SendEnter and Escape triggers Cancel. Both are ignored while Shift is
    ''' held.
    ''' </summary>
    Private Sub dlgLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not e.Shift Then
            Select Case e.KeyCode
                ' Si pulsa enter
                Case Keys.Enter : SendEnter(CType(Me, Windows.Forms.Form))
                ' Si pulsa escape
                Case Keys.Escape : Me.btnCancelar.PerformClick()
            End Select
        End If
    End Sub

    Private Sub txtLogin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLogin.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Loops the bar: it climbs from 0 to Maximum (50), then goes back to 0 on the following tick.
    ''' </summary>
    Private Sub tmrBarra_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBarra.Tick

        If Me.Barra.Value < Me.Barra.Maximum Then
            Me.Barra.Value += 1
        Else
            Me.Barra.Value = 0
        End If
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Runs the deferred start-up work once. The timer is stopped first so the DoEvents calls
    ''' during the long run cannot start it again. The 500 ms sleep and DoEvents let the splash
    ''' finish painting. The schema update runs before the license check, which may reseed tables.
    ''' Next come the update check, the TPV connection, the company name and margins, demo data,
    ''' registry settings, log cleanup and permissions; only then are the buttons enabled.
    ''' </summary>
    Private Sub tmrComp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrComp.Tick
        Me.tmrComp.Enabled = False
        Me.tmrComp.Stop()
        System.Threading.Thread.Sleep(500)
        Application.DoEvents()
        ActualizarBD()
        ComprobarLicencia()

        If Not VersionDemostrativa Then
            ' Only for licensed versions. It can end the process through Environment.Exit when the
            ' user accepts an update and the updater exists.
            ComprobarActualizaciones()
        Else
            ' Matches the single user that InicializaMenu inserts into UsuariosSistema, so a demo
            ' install can log in straight away.
            Me.txtUsuario.Text = "demo"
            Me.txtLogin.Text = "demo"
        End If

        'si esta activada la sincronizacion de tpv (SincroTPV en el registro) abrimos la conexion
        ConexionSQLTPV()

        NombreEmpresa = ObtenerNombreEmpresa()
        CargaConfiguracionMargenes()

        ' The company name is read before this point, so the label shows the company whose
        ' database ConexionSQL finally connected to, which is "00" after a fallback.
        Me.Label3.Text = NombreEmpresa

        'Cargamos unos articulos de prueba en la version trial
        If VersionDemostrativa Then CargaArticulosPrueba()

        CargarDatosRegistro()

        BorraLog(BaseDatosApli)

        GenerarDatasetPermisos()

        Me.btnAceptar.Enabled = True
        ' Cancel stays disabled while switching user, so the Cancel button cannot close the form
        ' in that mode.
        If Not CambioUsuario Then Me.btnCancelar.Enabled = True
        Application.DoEvents()
        Me.tmrBarra.Stop()
        Me.tmrBarra.Enabled = False
        Me.Barra.Value = 0
        Me.Barra.Visible = False
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Seeds demo sample data, but only into empty tables. Articles are seeded together with
    ''' brands, families, subfamilies and groups, and those lookup tables are deleted and refilled.
    ''' Clients and suppliers are each seeded separately when their own table is empty. The codes
    ''' must agree: article 1 uses family '08', subfamily '0802', group '080209' and brand '0001',
    ''' all of which are inserted below.
    ''' </summary>
    Private Sub CargaArticulosPrueba()

        Dim ds As DataSet

        ConsultaSQL("Select * from Articulos", ds)
        ' The lookup tables below are replaced only when Articulos is empty, so an existing
        ' catalogue keeps its own brands and families.
        If ds.Tables(0).Rows.Count <= 0 Then

            EjecutaSQL("INSERT dbo.Articulos (NArticulo, Referencia, RefAsociada, Nombre, NFamilia, NSubfamilia, NGrupo, NMarca, CosteSinIVA, TipoIVACompra, CosteConIVA, Beneficio1, Beneficio, Precio, PVP2, TipoIVAVenta, PrecioVenta, PrecioTarifa, StockMinimo, Stock, Descripcion, Oferta, InicioOferta, FinOferta, PVPOferta, AExtinguir, Medida, NIVA, NModelo, CodBarras, CalculoMargenPvp, Url_Imagen, Url_Imagen2, Url_Ficha, Catalogo, Modificado, EnMercado, PVPRecomendado, TipoActualizacion, PvpRecomendadoAPvp, FijarMargen, CodExterno, IdFamiliaExt, IdSubfamiliaExt, IdGrupoExt, IdMarcaExt, PedirCantidad, PedirPrecio, PedirDescripcion) VALUES (1, N'C4843AE', NULL, N'Cartucho de tinta magenta HP 10', N'08', N'0802', N'080209', '0001', NULL, NULL, NULL, 25, 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, 'HP 10 Magenta Ink Cartridge', NULL, NULL, NULL, NULL, NULL, NULL, '01', NULL, NULL, NULL, N'http://images2.icecat.biz/img/norm/low/2088-HP.jpg', N'http://images2.icecat.biz/img/norm/high/2088-HP.jpg', NULL, -1, '15-01-2010', -1, 68.97, 0, NULL, NULL, 2088, 225, 373, 377, 1, NULL, NULL, NULL)")
            EjecutaSQL("INSERT dbo.Articulos (NArticulo, Referencia, RefAsociada, Nombre, NFamilia, NSubfamilia, NGrupo, NMarca, CosteSinIVA, TipoIVACompra, CosteConIVA, Beneficio1, Beneficio, Precio, PVP2, TipoIVAVenta, PrecioVenta, PrecioTarifa, StockMinimo, Stock, Descripcion, Oferta, InicioOferta, FinOferta, PVPOferta, AExtinguir, Medida, NIVA, NModelo, CodBarras, CalculoMargenPvp, Url_Imagen, Url_Imagen2, Url_Ficha, Catalogo, Modificado, EnMercado, PVPRecomendado, TipoActualizacion, PvpRecomendadoAPvp, FijarMargen, CodExterno, IdFamiliaExt, IdSubfamiliaExt, IdGrupoExt, IdMarcaExt, PedirCantidad, PedirPrecio, PedirDescripcion) VALUES (2, N'6110V_N', NULL, N'Impresora láser color Phaser 6110N', N'08', N'0803', N'080300', '0030', NULL, NULL, NULL, 25, 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, 'Impresora De Color En Red Phaser 6110. A4, 220 V, 4 Ppm En Color, 16 Ppm En Blanco Y Negro. Gdi, Usb, Red, 64 Mb, Entrada De 150 Hojas.', NULL, NULL, NULL, NULL, NULL, NULL, '01', NULL, NULL, NULL, N'http://images.icecat.biz/img/norm/low/554815-1549.jpg', N'http://images.icecat.biz/img/norm/high/554815-1549.jpg', NULL, -1, '15-01-2010', -1, 0, 0, NULL, NULL, 554815, 225, 235, 0, 30, NULL, NULL, NULL)")
            EjecutaSQL("INSERT dbo.Articulos (NArticulo, Referencia, RefAsociada, Nombre, NFamilia, NSubfamilia, NGrupo, NMarca, CosteSinIVA, TipoIVACompra, CosteConIVA, Beneficio1, Beneficio, Precio, PVP2, TipoIVAVenta, PrecioVenta, PrecioTarifa, StockMinimo, Stock, Descripcion, Oferta, InicioOferta, FinOferta, PVPOferta, AExtinguir, Medida, NIVA, NModelo, CodBarras, CalculoMargenPvp, Url_Imagen, Url_Imagen2, Url_Ficha, Catalogo, Modificado, EnMercado, PVPRecomendado, TipoActualizacion, PvpRecomendadoAPvp, FijarMargen, CodExterno, IdFamiliaExt, IdSubfamiliaExt, IdGrupoExt, IdMarcaExt, PedirCantidad, PedirPrecio, PedirDescripcion) VALUES (3, N'2184B010AA', NULL, N'Pixma MX310', N'08', N'0820', N'082000', '0010', NULL, NULL, NULL, 25, 0, 0, NULL, NULL, NULL, NULL, NULL, NULL, 'Pixma MX310', NULL, NULL, NULL, NULL, NULL, NULL, '01', NULL, NULL, NULL, N'http://images.icecat.biz/img/norm/low/1225800-3421.jpg', N'http://images.icecat.biz/img/norm/high/1225800-3421.jpg', NULL, -1, '2010-01-12', -1, 0, 0, NULL, NULL, 1225800, 225, 304, 0, 10, NULL, NULL, NULL)")
            EjecutaSQL("INSERT dbo.Articulos (NArticulo, Referencia, RefAsociada, Nombre, NFamilia, NSubfamilia, NGrupo, NMarca, CosteSinIVA, TipoIVACompra, CosteConIVA, Beneficio1, Beneficio, Precio, PVP2, TipoIVAVenta, PrecioVenta, PrecioTarifa, StockMinimo, Stock, Descripcion, Oferta, InicioOferta, FinOferta, PVPOferta, AExtinguir, Medida, NIVA, NModelo, CodBarras, CalculoMargenPvp, Url_Imagen, Url_Imagen2, Url_Ficha, Catalogo, Modificado, EnMercado, PVPRecomendado, TipoActualizacion, PvpRecomendadoAPvp, FijarMargen, CodExterno, IdFamiliaExt, IdSubfamiliaExt, IdGrupoExt, IdMarcaExt, PedirCantidad, PedirPrecio, PedirDescripcion) VALUES (4, N'KDL-40P3600', NULL, N'40´´ BRAVIA TV', N'02', N'0213', N'021300', '0005', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, '40´´ BRAVIA TV, 1080p (FullHD), 1920 x 1080, 15000:1, Negro', NULL, NULL, NULL, NULL, NULL, NULL, '01', NULL, NULL, NULL, N'http://images.icecat.biz/img/norm/low/3639065-4817.jpg', N'http://images.icecat.biz/img/norm/high/3639065-4817.jpg', NULL, NULL, '15-01-2010', -1, 0, NULL, NULL, NULL, 3639065, 220, 1078, 0, 5, NULL, NULL, NULL)")
            EjecutaSQL("INSERT dbo.Articulos (NArticulo, Referencia, RefAsociada, Nombre, NFamilia, NSubfamilia, NGrupo, NMarca, CosteSinIVA, TipoIVACompra, CosteConIVA, Beneficio1, Beneficio, Precio, PVP2, TipoIVAVenta, PrecioVenta, PrecioTarifa, StockMinimo, Stock, Descripcion, Oferta, InicioOferta, FinOferta, PVPOferta, AExtinguir, Medida, NIVA, NModelo, CodBarras, CalculoMargenPvp, Url_Imagen, Url_Imagen2, Url_Ficha, Catalogo, Modificado, EnMercado, PVPRecomendado, TipoActualizacion, PvpRecomendadoAPvp, FijarMargen, CodExterno, IdFamiliaExt, IdSubfamiliaExt, IdGrupoExt, IdMarcaExt, PedirCantidad, PedirPrecio, PedirDescripcion) VALUES (5, N'CAB-450', NULL, N'RS-232, Motorola VRC 69xx', N'14', N'1410', N'141014', '1483', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, '', NULL, NULL, NULL, NULL, NULL, NULL, '01', NULL, NULL, NULL, N'http://images.icecat.biz/img/norm/low/2479439-8291.jpg', N'http://images.icecat.biz/img/norm/high/2479439-8291.jpg', NULL, NULL, '15-01-2010', -1, 0, NULL, NULL, NULL, 2479439, 106, 830, 1493, 1483, NULL, NULL, NULL)")

            EjecutaSQL("Delete Marcas")
            EjecutaSQL("INSERT Marcas (NMarca,Nombre,Observaciones,CodExterno) VALUES ('0001', 'HP', NULL, 1)")
            EjecutaSQL("INSERT Marcas (NMarca,Nombre,Observaciones,CodExterno) VALUES ('0005', 'SONY', NULL, 5)")
            EjecutaSQL("INSERT Marcas (NMarca,Nombre,Observaciones,CodExterno) VALUES ('0010', 'CANON', NULL, 10)")
            EjecutaSQL("INSERT Marcas (NMarca,Nombre,Observaciones,CodExterno) VALUES ('0030', 'XEROX', NULL, 30)")
            EjecutaSQL("INSERT Marcas (NMarca,Nombre,Observaciones,CodExterno) VALUES ('1483', 'DATALOGIC', NULL, 1483)")

            EjecutaSQL("Delete Familias")
            EjecutaSQL("INSERT Familias (NFamilia,Nombre,CodExterno) VALUES ('02', 'MONITORES, TV´S Y PROYECTORES', 220)")
            EjecutaSQL("INSERT Familias (NFamilia,Nombre,CodExterno) VALUES ('08', 'IMPRESORAS Y ESCÁNERS',225 )")
            EjecutaSQL("INSERT Familias (NFamilia,Nombre,CodExterno) VALUES ('14', 'COMPONENTES',  106)")

            EjecutaSQL("Delete SubFamilias")
            EjecutaSQL("INSERT SubFamilias (NSubfamilia,Nombre,NFamilia,CodExterno) VALUES ('0213', 'TELEVISORES LCD', '02',  1078)")
            EjecutaSQL("INSERT SubFamilias (NSubfamilia,Nombre,NFamilia,CodExterno) VALUES ('0802', 'FUENTES DE IMPRESIÓN', '08',  373)")
            EjecutaSQL("INSERT SubFamilias (NSubfamilia,Nombre,NFamilia,CodExterno) VALUES ('0803', 'IMPRESORAS LÁSER/LED', '08',  235)")
            EjecutaSQL("INSERT SubFamilias (NSubfamilia,Nombre,NFamilia,CodExterno) VALUES ('0820', 'MULTIFUNCIONALES', '08',  304)")
            EjecutaSQL("INSERT SubFamilias (NSubfamilia,Nombre,NFamilia,CodExterno) VALUES ('1410', 'CABLES PARA COMPUTADORAS Y PERIFÉRICOS', '14', 830)")

            EjecutaSQL("Delete Grupos")
            EjecutaSQL("INSERT Grupos (NGrupo,Nombre,NSubfamilia,NFamilia,Observaciones,codExterno,AplicarMargen,Margen) VALUES ('021300', 'RAIZ', '0213', '02', NULL, 0, NULL, NULL)")
            EjecutaSQL("INSERT Grupos (NGrupo,Nombre,NSubfamilia,NFamilia,Observaciones,codExterno,AplicarMargen,Margen) VALUES ('080209', 'CARTUCHOS DE TINTA', '0802', '08', NULL, 377, NULL, NULL)")
            EjecutaSQL("INSERT Grupos (NGrupo,Nombre,NSubfamilia,NFamilia,Observaciones,codExterno,AplicarMargen,Margen) VALUES ('080300', 'RAIZ', '0803', '08', NULL, 0, NULL, NULL)")
            EjecutaSQL("INSERT Grupos (NGrupo,Nombre,NSubfamilia,NFamilia,Observaciones,codExterno,AplicarMargen,Margen) VALUES ('082000', 'RAIZ', '0820', '08', NULL, 0, NULL, NULL)")
            EjecutaSQL("INSERT Grupos (NGrupo,Nombre,NSubfamilia,NFamilia,Observaciones,codExterno,AplicarMargen,Margen) VALUES ('141014', 'CABLES DE SEÑAL', '1410', '14', NULL, 1493, NULL, NULL)")

        End If

        ' ds is reused for each check, so each Rows.Count test reads only the table just queried.
        ConsultaSQL("Select * from Clientes", ds)
        If ds.Tables(0).Rows.Count <= 0 Then
            EjecutaSQL("Insert into Clientes (NCliente,Nombre,Direccion) values ('000001','Tiendas SL.','C/ Ramon y Cajal 23')")
            EjecutaSQL("Insert into Clientes (NCliente,Nombre,Direccion) values ('000002','Almacenes La Caja','Pol. Ind. La Senia 23')")
        End If

        ConsultaSQL("Select * from Proveedores", ds)
        If ds.Tables(0).Rows.Count <= 0 Then
            EjecutaSQL("Insert into Proveedores (NProveedor,Nombre,Direccion) values ('000001','Distribuidores Martinez SA','Av. La Veleta 22')")
            EjecutaSQL("Insert into Proveedores (NProveedor,Nombre,Direccion) values ('000002','Suministros Informaticos SL','Pol. Ind. 45')")
        End If


    End Sub

    ''' <summary>
    ''' Checks for a newer release. It looks up the update host in DNS, downloads a version file to
    ''' %TEMP%, and compares its first line with the running assembly version. If the user agrees,
    ''' it launches the updater found next to the executable and exits this process. Download errors
    ''' show a message and return without changing anything.
    ''' </summary>
    Private Sub ComprobarActualizaciones()


        'comprobacion conexion con el servidor 
        Dim uriServer As String = "http://www.actualizaciones.example"
        Dim targetAddresses As Net.IPHostEntry

        Try
            targetAddresses = Net.Dns.GetHostEntry(uriServer.Replace("http://", String.Empty))
        Catch ex As Exception
            Dim result As DialogResult = MessageBox.Show(String.Format("Imposible conectar a {0}.Compruebe su conexion a internet y vuelvalo a intentar.", uriServer), "Error comprobando versión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'fin de comprobacion
        Dim uriArchivo As String = "http://www.actualizaciones.example/NORNELORUPD/version.txt"

        ' Descarga de archivo 
        Dim descargador As New System.Net.WebClient

        Try
            descargador.DownloadFile(uriArchivo, Environment.ExpandEnvironmentVariables("%TEMP%") & "/version.txt")

        Catch ex As Exception
            Dim errorDescarga As String = ex.Message
            Dim iconoError As MessageBoxIcon = MessageBoxIcon.Information
            ' The error text decides the wording and icon. Messages about an unresolved host and
            ' 404 messages get their own text. Any other error shows its raw message with the
            ' information icon.
            If ex.Message.Contains("could not be resolved") Then
                errorDescarga = String.Format("No se encuentra {0}." & vbCrLf & "Compruebe la conexión a internet y vuelvalo a intentar.", uriServer)
                iconoError = MessageBoxIcon.Error
            ElseIf ex.Message.Contains("404") Then
                errorDescarga = "Las actualizaciones de NORNELOR no están actualmente disponibles." & vbCrLf & "Intentelo mas tarde."
                iconoError = MessageBoxIcon.Information
            End If

            Dim result As DialogResult = MessageBox.Show(String.Format("{0}", errorDescarga), "Error descargando archivo.", MessageBoxButtons.OK, iconoError)
            Exit Sub
        End Try

        Dim rutaArchivo As String

        'borrar archivo version.txt tras lectura
        If System.IO.File.Exists(Environment.ExpandEnvironmentVariables("%TEMP%") & "/version.txt") Then

            ' Points at the same file as the download target, built with backslashes. It is read
            ' and then deleted right away.
            rutaArchivo = String.Format("{0}\\{1}", Environment.ExpandEnvironmentVariables("%TEMP%"), "version.txt")
            ' acceso a archivo y lectura de la version del servidor
            Dim txt As New IO.StreamReader(rutaArchivo, System.Text.Encoding.Default)
            Dim VersionServer As String = txt.ReadLine
            txt.Close()

            System.IO.File.Delete(rutaArchivo)

            Dim tipoActualizacion As Integer
            Dim versionLocalString As String
            ' comprobacion si hay archivo actualizacion disponible
            If VersionServer.Split("|").Length > 1 Then
                Select Case VersionServer.Split("|")(1)
                    Case "Exe"
                        tipoActualizacion = 0
                        VersionServer = VersionServer.Split("|")(0)
                    Case Else
                        tipoActualizacion = 1
                        VersionServer = VersionServer.Split("|")(0)
                End Select
            Else
                tipoActualizacion = 0
            End If


            'Asigna variables segun version local y version servidor 
            Dim versionServerString As String = VersionServer
            Dim versionActual As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
            versionLocalString = String.Format("{0}.{1}.{2}.{3}", versionActual.Major, versionActual.Minor, versionActual.Build, versionActual.Revision)

            'Comprueba el valor de las variables version 
            If versionActual.CompareTo(New Version(versionServerString.Trim())) < 0 Then

                'Pregunta si se desea actualizar
                Dim resultadoDialogo As DialogResult = MessageBox.Show(String.Format("Hay una actualización de NORNELOR de la versión {0} a la {1} disponible!   ¿Actualizar ahora?", versionLocalString, versionServerString), "Actualización disponible", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                'Comprueba la respuesta de la pregunta que se hace con el dialogo.
                Select Case resultadoDialogo
                    Case DialogResult.Yes

                        'Ejecuta la aplicacion de actualizacion.
                        Dim AppDirectory As String = Windows.Forms.Application.StartupPath
                        Dim appUpdate As String = "UPDATENORNELOR.exe"

                        Dim path As String = IO.Path.Combine(AppDirectory, appUpdate)

                        ' If the updater is not present next to the executable, nothing happens
                        ' and start-up continues normally.
                        If System.IO.File.Exists(path) Then
                            Dim processStartInfo As System.Diagnostics.ProcessStartInfo
                            Dim appUpdateArg As String

                            ' Type 0 passes " Exe" and type 1 passes " Installer" as the updater's
                            ' command line. The working directory is set to the application
                            ' folder.
                            Select Case tipoActualizacion
                                Case 0
                                    appUpdateArg = " Exe"
                                Case 1
                                    appUpdateArg = " Installer"
                            End Select

                            processStartInfo = New System.Diagnostics.ProcessStartInfo(path, appUpdateArg)
                            processStartInfo.WorkingDirectory = AppDirectory

                            System.Diagnostics.Process.Start(processStartInfo)

                            ' Ends the process right after starting the updater, so none of the
                            ' later start-up steps in tmrComp_Tick run.
                            System.Environment.Exit(0)
                        Else
                        End If
                    Case Else

                End Select
            Else
            End If

        Else

        End If

    End Sub

End Class
