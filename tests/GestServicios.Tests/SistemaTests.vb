Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports GestServicios
Imports Xunit

''' <summary>
''' The system functions from the program's start: the demo logs in and the user
''' opens the windows from the menu and the toolbar, or the main window's timers and threads act.
''' </summary>
<Collection("Ventanas")>
Public Class SistemaTests
    Implements IDisposable

    Private Const Servidor As String = "data source=(local)\QUAVORIA;user id=sa;pwd=1234;"
    Private Const Miembros As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ' The texts of the message boxes the program showed.
    Private ReadOnly Mensajes As New List(Of String)
    ' The button to press (its text) in the message boxes whose text starts so; the others get their default button.
    Private ReadOnly Botones As New Dictionary(Of String, String)
    ' What the user does in each window of a type when it opens.
    Private ReadOnly Usuario As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly Atendidas As New HashSet(Of Form)
    Private ReadOnly Errores As New List(Of Exception)
    Private ReadOnly Abiertas As New Dictionary(Of Form, Date)
    Private ReadOnly Respuestas As New Timer With {.Interval = 100}
    Private Principal As frmPrincipal

    ''' <summary>The database as the installer (002) leaves it, and then the program's first start on this machine (no
    ''' edition in the registry), which writes the demo's users.</summary>
    Shared Sub New()
        If Consulta("SELECT name FROM master.dbo.sysdatabases WHERE name = 'GestServicios'", "master").Rows.Count = 0 Then
            Dim dll = GetType(BBDDNORNELOR.Installer).Assembly.Location
            Dim info As New ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe " & Path.GetFileName(dll))
            info.WorkingDirectory = Path.GetDirectoryName(dll)
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            info.EnvironmentVariables.Remove("DISPLAY")
            Using proceso = Process.Start(info)
                proceso.StandardOutput.ReadToEnd()
                proceso.WaitForExit(120000)
            End Using
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Quavoria Technology\GestServicios\VersionProducto", False)
        End If
    End Sub

    Public Sub New()
        ' As a new process of the program has it (another class's test may leave it set).
        sincroTPV = False
        AddHandler Respuestas.Tick, AddressOf Responder
        Respuestas.Start()
    End Sub

    ''' <summary>Leaving the program (it asks first) and the files it leaves beside itself.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Principal IsNot Nothing Then
            If Not Principal.IsDisposed Then Principal.Close()
            ' A reminder's balloon is a window of the reminder thread (Mono); left to the finalizer, the notify icon
            ' closes it again when it is gone and ends the run.
            GC.SuppressFinalize(Campo(Principal, "_NotifyIcon1"))
        End If
        Respuestas.Dispose()
        For Each archivo In {"conexiones.xml", "ConfigTpv.xml", "ConfigEscaner.xml", "EstadoControles.xml", "datosTienda.xml", "ActuBD.sql"}
            File.Delete(Path.Combine(Application.StartupPath, archivo))
        Next
    End Sub

    Private Shared Function Consulta(ByVal sql As String, Optional ByVal base As String = "GestServicios") As DataTable
        Dim tabla As New DataTable
        Using da As New SqlDataAdapter(sql, Servidor & "initial catalog=" & base & ";")
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    Private Shared Sub Ejecutar(ByVal sql As String, Optional ByVal base As String = "GestServicios")
        Using con As New SqlConnection(Servidor & "initial catalog=" & base & ";"), cmd As New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Buscar(Of T As Control)(ByVal f As Control, ByVal nombre As String) As T
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>A button of a tool bar of the window.</summary>
    Private Shared Function Elemento(ByVal f As Control, ByVal nombre As String) As ToolStripItem
        For Each hijo As Control In f.Controls
            Dim hallado As ToolStripItem = Nothing
            If TypeOf hijo Is ToolStrip Then hallado = Elemento(CType(hijo, ToolStrip).Items, nombre)
            If hallado Is Nothing Then hallado = Elemento(hijo, nombre)
            If hallado IsNot Nothing Then Return hallado
        Next
        Return Nothing
    End Function

    Private Shared Function Elemento(ByVal lista As ToolStripItemCollection, ByVal nombre As String) As ToolStripItem
        For Each item As ToolStripItem In lista
            If item.Name = nombre Then Return item
            If TypeOf item Is ToolStripDropDownItem Then
                Dim hallado = Elemento(CType(item, ToolStripDropDownItem).DropDownItems, nombre)
                If hallado IsNot Nothing Then Return hallado
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function Campo(ByVal objeto As Object, ByVal nombre As String) As Object
        Return objeto.GetType().GetField(nombre, Miembros).GetValue(objeto)
    End Function

    Private Shared Function Invocar(ByVal objeto As Object, ByVal metodo As String, ParamArray argumentos() As Object) As Object
        Try
            Return objeto.GetType().GetMethod(metodo, Miembros).Invoke(objeto, argumentos)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Lets the program run (its timers, threads and windows) until the condition holds or the time is up.</summary>
    Private Shared Sub Esperar(ByVal condicion As Func(Of Boolean), ByVal segundos As Integer)
        Dim limite = Now.AddSeconds(segundos)
        Do Until condicion() OrElse Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Answers what the program asks while it runs: the demo in the licence dialog, the message boxes, and
    ''' the windows the test acts in (through the window's own queue, so that a dialog it opens is answered too).</summary>
    Private Sub Responder(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the newest dialog is answered: one that shows another from its Load is answered after it.
        Dim ultima = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.IsHandleCreated OrElse Atendidas.Contains(f) OrElse (f.Modal AndAlso f IsNot ultima) Then Continue For
            If TypeOf f Is dlgActivacionyDemo Then
                Atendidas.Add(f)
                Buscar(Of Button)(f, "btnDemo").PerformClick()
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                Atendidas.Add(f)
                Dim texto = CStr(f.GetType().GetField("msgbox_text", Miembros).GetValue(f))
                Mensajes.Add(texto)
                Dim respuesta = Botones.FirstOrDefault(Function(b) texto.StartsWith(b.Key))
                Dim boton = CType(f.AcceptButton, Button)
                If respuesta.Key IsNot Nothing Then boton = f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = respuesta.Value)
                boton.PerformClick()
            ElseIf Usuario.ContainsKey(f.GetType()) AndAlso CBool(GetType(Form).GetField("shown_raised", Miembros).GetValue(f)) Then
                ' Once shown (Mono's mark), so that the user acts after the window's Load, as a person does.
                Atendidas.Add(f)
                Dim accion = Usuario(f.GetType())
                Dim cerrada = False
                AddHandler f.FormClosing, Sub() cerrada = True
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        accion(f)
                                                        If Not cerrada AndAlso f.DialogResult = DialogResult.None Then Throw New InvalidOperationException(f.Name & " sigue abierta")
                                                    Catch ex As Exception
                                                        ' The failure is reported by the test; the window closes so that the test goes on.
                                                        Errores.Add(ex)
                                                        f.Close()
                                                    End Try
                                                End Sub))
            ElseIf f.Modal Then
                ' A dialog the test doesn't expect: reported, and closed after a while so that the test goes on.
                If Not Abiertas.ContainsKey(f) Then Abiertas(f) = Now
                If Now > Abiertas(f).AddSeconds(20) Then
                    Errores.Add(New InvalidOperationException(f.Name & " abierta sin esperarla"))
                    f.Close()
                End If
            End If
        Next
    End Sub

    ''' <summary>The program's start: the login window, the demo (the licence is refused) and Aceptar with the
    ''' demo's user, which the demo fills in. Returns the main window.</summary>
    Private Function Entrar() As frmPrincipal
        ModuloComun.Principal = Nothing
        Dim splash As New frmSplash
        Dim login As New Timer With {.Interval = 200}
        AddHandler login.Tick, Sub()
                                   If Not Buscar(Of Button)(splash, "btnAceptar").Enabled Then Exit Sub
                                   login.Stop()
                                   Buscar(Of Button)(splash, "btnAceptar").PerformClick()
                               End Sub
        login.Start()
        splash.Show()
        Esperar(Function() splash.IsDisposed, 120)
        login.Dispose()
        Principal = ModuloComun.Principal
        Assert.NotNull(Principal)
        Return Principal
    End Function

    ''' <summary>The user opens an entry of the menu: the group buttons one by one, then the entry in the tree.</summary>
    Private Sub AbrirMenu(ByVal texto As String)
        Dim arbol = Buscar(Of TreeView)(Principal, "ArbolMenu")
        For Each boton As ToolStripItem In Buscar(Of ToolStrip)(Principal, "Botones").Items
            boton.PerformClick()
            Dim nodo = Nodos(arbol.Nodes).FirstOrDefault(Function(n) n.Text = texto)
            If nodo IsNot Nothing Then
                Invocar(Principal, "ArbolMenu_NodeMouseClick", arbol, New TreeNodeMouseClickEventArgs(nodo, MouseButtons.Left, 1, 0, 0))
                SinErrores()
                Return
            End If
        Next
        Throw New Xunit.Sdk.XunitException("No está en el menú: " & texto)
    End Sub

    <Fact>
    Public Sub ElDemoTraeSusArticulosClientesYProveedores()
        ' The demo's start fills the empty tables with sample rows; the next start finds them and adds none.
        Entrar().Close()
        Entrar()

        Assert.Equal(1, Consulta("SELECT NArticulo FROM Articulos WHERE Referencia='C4843AE'").Rows.Count)
        Assert.Equal(1, Consulta("SELECT NArticulo FROM Articulos WHERE Referencia='CAB-450'").Rows.Count)
        Assert.Equal({"Tiendas SL.", "Almacenes La Caja"}, Consulta("SELECT Nombre FROM Clientes WHERE NCliente IN ('000001','000002') ORDER BY NCliente").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal(2, Consulta("SELECT NProveedor FROM Proveedores WHERE NProveedor IN ('000001','000002')").Rows.Count)
        Assert.Equal("IMPRESORAS Y ESCÁNERS", Consulta("SELECT Nombre FROM Familias WHERE NFamilia='08'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub LaConexionSQLBuscaServidorYBaseYHaceCopiasDeSeguridad()
        ' Conexión SQL Server in the menu; the server and database pickers; two backups and a restore.
        Dim copia1 = Path.Combine(Path.GetTempPath(), "GestServicios-1.bak"), copia2 = Path.Combine(Path.GetTempPath(), "GestServicios-2.bak")
        Dim servidores As String() = Nothing, bases As String() = Nothing, servidorElegido As String = Nothing
        Entrar()
        Usuario(GetType(dlgListaSQLServ)) = Sub(f)
                                                Dim lista = Buscar(Of ListBox)(f, "lstServidores")
                                                servidores = lista.Items.Cast(Of String).ToArray()
                                                ' Aceptar before choosing one is refused.
                                                Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                                lista.SelectedIndex = 0
                                                Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                            End Sub
        Usuario(GetType(dlgListaBaseDatos)) = Sub(f)
                                                  Dim lista = Buscar(Of ListBox)(f, "lstBases")
                                                  bases = lista.Items.Cast(Of String).ToArray()
                                                  lista.SelectedItem = "GestServicios"
                                                  Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                              End Sub
        Usuario(GetType(dlgCopiasSeguridad)) = Sub(f)
                                                   Dim fichero = Buscar(Of TextBox)(f, "txtFichero")
                                                   fichero.Text = copia1
                                                   Buscar(Of Button)(f, "btnCopia").PerformClick()
                                                   Ejecutar("INSERT INTO Marcas (NMarca,Nombre) VALUES ('9999','DESPUES DE LA COPIA')")
                                                   fichero.Text = copia2
                                                   Buscar(Of Button)(f, "btnCopia").PerformClick()
                                                   fichero.Text = copia1
                                                   Buscar(Of Button)(f, "btnRestaurar").PerformClick()
                                                   Buscar(Of Button)(f, "btnCerrar").PerformClick()
                                               End Sub
        Usuario(GetType(dlgConfigSQL)) = Sub(f)
                                             Buscar(Of Button)(f, "btnBuscarServidor").PerformClick()
                                             servidorElegido = Buscar(Of TextBox)(f, "txtServidor").Text
                                             ' The one this machine answers as; the program reaches it as (local)\QUAVORIA.
                                             Buscar(Of TextBox)(f, "txtServidor").Text = "(local)\QUAVORIA"
                                             Buscar(Of Button)(f, "btnBuscarBD").PerformClick()
                                             Buscar(Of Button)(f, "btnCopia").PerformClick()
                                             Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                         End Sub
        Try
            AbrirMenu("Conexión SQL Server")

            Assert.Equal({Environment.MachineName}, servidores)
            Assert.Equal(Environment.MachineName, servidorElegido)
            Assert.Contains("Seleccione un servidor de la lista", Mensajes)
            Assert.Contains("GestServicios", bases)
            Assert.Contains("master", bases)
            Assert.True(File.Exists(copia1) AndAlso File.Exists(copia2))
            Assert.Equal(2, Mensajes.Where(Function(m) m = "Copia de seguridad realizada correctamente.").Count)
            Assert.Contains("Base de datos restaurada correctamente.", Mensajes)
            ' The restored database is the first copy: the brand written after it is gone, the rest is there.
            Assert.Empty(Consulta("SELECT NMarca FROM Marcas WHERE NMarca='9999'").Rows)
            Assert.NotEmpty(Consulta("SELECT ID FROM Menu").Rows)
            Assert.Equal("GestServicios", BaseConectada)

            ' A database the test refuses, then Cancelar: the settings and the connection stay as they were.
            Usuario(GetType(dlgConfigSQL)) = Sub(f)
                                                 Buscar(Of TextBox)(f, "txtBaseDatos").Text = "NoExiste"
                                                 Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                                 Buscar(Of Button)(f, "btnCancelar").PerformClick()
                                             End Sub
            AbrirMenu("Conexión SQL Server")
            Assert.Contains(Mensajes, Function(m) m.StartsWith("No se ha podido acceder a la base de datos"))
            Assert.Equal({"GestServicios", "GestServicios", "GestServicios"}, {BaseConectada, ModuloComun.Conexion.Database, CStr(dsConex.ConexionSQL.Rows(0)("base"))})
        Finally
            File.Delete(copia1)
            File.Delete(copia2)
        End Try
    End Sub

    <Fact>
    Public Sub LasEmpresasSeCreanSeSeleccionanYSeEliminan()
        ' Selección de Empresa in the menu. Two new companies, each with its database built by ActuBD.sql
        ' beside the program; the first is selected, then the master company again, and both are deleted.
        Dim actuBD = Path.Combine(Application.StartupPath, "ActuBD.sql")
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(frmSplash).Assembly.Location), "ActuBD.sql"), actuBD, True)
        Dim carpeta = Path.GetTempPath()
        Dim Elegir = Sub(f As Form, codigo As String)
                         Dim tabla = Buscar(Of ListView)(f, "Tabla")
                         tabla.Items.Cast(Of ListViewItem).First(Function(i) i.Text = codigo).Selected = True
                     End Sub
        Dim Crear = Sub(f As Form, nombre As String, cif As String)
                        Elemento(f, "btnNuevo").PerformClick()
                        Buscar(Of TextBox)(f, "txtDescripcion").Text = nombre
                        Buscar(Of TextBox)(f, "txtNIF").Text = cif
                        Buscar(Of TextBox)(f, "txtRuta").Text = carpeta
                        Elemento(f, "btnGuardar").PerformClick()
                    End Sub
        Entrar()
        Try
            Usuario(GetType(dlgEmpresas)) = Sub(f)
                                                ' A code of one figure is refused; the code proposed is kept.
                                                Elemento(f, "btnNuevo").PerformClick()
                                                Buscar(Of TextBox)(f, "txtCodigo").Text = "1"
                                                Buscar(Of TextBox)(f, "txtDescripcion").Text = "Talleres Uno"
                                                Elemento(f, "btnGuardar").PerformClick()
                                                Elemento(f, "btnCancelar").PerformClick()
                                                Crear(f, "Talleres Uno", "B12345674")
                                                Crear(f, "Talleres Dos", "A58818501")
                                                Elegir(f, "01")
                                                Elemento(f, "btnSeleccionar").PerformClick()
                                            End Sub
            AbrirMenu("Selección de Empresa")

            Assert.Contains("El formato de código introducido no es correcto", Mensajes)
            Assert.Equal(2, Mensajes.Where(Function(m) m = "Base de datos creada correctamente.").Count)
            Assert.Equal({"01", "02"}, Consulta("SELECT NEmpresa FROM Empresas ORDER BY NEmpresa").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
            Assert.Equal("01", Empresa)
            Assert.Equal("GestServicios01", BaseConectada)
            ' The new database has the tables of ActuBD.sql, and no rows of the master company; only the starting sales
            ' subaccount that its invoices need.
            Assert.Empty(Consulta("SELECT NCliente FROM Clientes", "GestServicios01").Rows)
            Assert.Equal("VENTAS", Consulta("SELECT Nombre FROM SubcuentasVentas WHERE Codigo='1'", "GestServicios01").Rows.Cast(Of DataRow).Single()(0))

            Usuario(GetType(dlgEmpresas)) = Sub(f)
                                                ' The active company can't be deleted.
                                                Elegir(f, "01")
                                                Elemento(f, "btnEliminar").PerformClick()
                                                Elegir(f, "02")
                                                Elemento(f, "btnEliminar").PerformClick()
                                                Elegir(f, "00")
                                                Elemento(f, "btnSeleccionar").PerformClick()
                                            End Sub
            AbrirMenu("Selección de Empresa")
            Usuario(GetType(dlgEmpresas)) = Sub(f)
                                                Elegir(f, "01")
                                                Elemento(f, "btnEliminar").PerformClick()
                                                Elemento(f, "btnCerrar").PerformClick()
                                            End Sub
            AbrirMenu("Selección de Empresa")

            Assert.Contains("No se puede eliminar la empresa activa.", Mensajes)
            Assert.Equal("00", Empresa)
            Assert.Equal("GestServicios", BaseConectada)
            Assert.Empty(Consulta("SELECT NEmpresa FROM Empresas").Rows)
            Assert.Empty(Consulta("SELECT name FROM master.dbo.sysdatabases WHERE name LIKE 'GestServicios0%'", "master").Rows)
        Finally
            ' The key the program reads (the machine's; the user's only where that can't be written).
            With Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Empresa")
                .SetValue("Empresa", "00")
                .Flush()
            End With
            For Each codigo In {"01", "02"}
                Ejecutar("DELETE Empresas WHERE NEmpresa='" & codigo & "'")
                Ejecutar("IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = 'GestServicios" & codigo & "') DROP DATABASE GestServicios" & codigo, "master")
            Next
            ' Each statement that built the new databases opened a connection of its own ("Pooling=false"), and Mono's
            ' SqlClient leaves a timer of its connect timeout (30 s) for each: hundreds, which its timer thread
            ' sorts as they run out. The run waits them out: the test domain's unload, aborting that thread in the
            ' middle of a sort, hangs the runner.
            Esperar(Function() False, 31)
        End Try
    End Sub

    Private Sub SinErrores()
        If Errores.Count > 0 Then Throw New Xunit.Sdk.XunitException("En las ventanas: " & String.Join(vbLf, Errores))
    End Sub

    <Fact>
    Public Sub LaComprobacionDeVersionAnunciaUnaNueva()
        ' Run by the full editions at the start (the demo skips it, as the code says): version.txt from the
        ' update server, here served on this machine and reached through the machine's proxy setting. A newer
        ' version is announced (the user says no), an older one is not, and a missing file is reported. Last, the user
        ' says yes and the updater comes up.
        Dim ficheros As New Dictionary(Of String, String)
        Botones("Hay una actualización") = "No"
        If Environment.GetEnvironmentVariable("TEMP") Is Nothing Then Environment.SetEnvironmentVariable("TEMP", Path.GetTempPath())
        Using proxy As New ServidorDePrueba(ficheros), splash As New frmSplash
            ficheros("www.actualizaciones.example/NORNELORUPD/version.txt") = "99.0.0.0|Exe"
            Invocar(splash, "ComprobarActualizaciones")
            ' A newer one whose build and revision run long (their digits together pass an Int32).
            ficheros("www.actualizaciones.example/NORNELORUPD/version.txt") = "1.0.7654.32100|Exe"
            Invocar(splash, "ComprobarActualizaciones")
            ' The version of this program: nothing to announce.
            Dim esta = GetType(frmSplash).Assembly.GetName().Version
            ficheros("www.actualizaciones.example/NORNELORUPD/version.txt") = String.Format("{0}.{1}.{2}.{3}|Installer", esta.Major, esta.Minor, esta.Build, esta.Revision)
            Invocar(splash, "ComprobarActualizaciones")
            ficheros.Clear()
            Invocar(splash, "ComprobarActualizaciones")
            Assert.Equal(4, proxy.Pedidos.Where(Function(r) r = "http://www.actualizaciones.example/NORNELORUPD/version.txt").Count)
        End Using
        Dim avisos = Mensajes.Where(Function(m) m.StartsWith("Hay una actualización")).ToList()
        Assert.Equal(2, avisos.Count)
        Assert.EndsWith(" a la 99.0.0.0 disponible!   ¿Actualizar ahora?", avisos(0))
        Assert.EndsWith(" a la 1.0.7654.32100 disponible!   ¿Actualizar ahora?", avisos(1))
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Las actualizaciones de NORNELOR no están actualmente disponibles."))

        ' Yes ends the program once it has started the updater from the program's folder: answered in a process of its
        ' own, this assembly run as a program (Main below) from its folder, which holds UPDATENORNELOR.exe.
        Dim carpeta = Path.GetDirectoryName(GetType(SistemaTests).Assembly.Location)
        ' Its output is its own, so that the updater, which inherits it, does not hold the run's.
        Using programa = Process.Start(New ProcessStartInfo("mono", "GestServicios.Tests.exe") With {.WorkingDirectory = carpeta, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Assert.True(programa.WaitForExit(120000))
        End Using
        ' The updater (Installer: its window, until the user closes it) stays; started from another folder it dies at once.
        Dim actualizador As Process = Nothing
        Esperar(Function()
                    actualizador = Process.GetProcesses().FirstOrDefault(Function(p) OrdenDe(p).Contains(Path.Combine(carpeta, "UPDATENORNELOR.exe") & vbNullChar))
                    Return actualizador IsNot Nothing
                End Function, 10)
        Assert.NotNull(actualizador)
        Threading.Thread.Sleep(3000)
        Dim vivo = Not actualizador.HasExited
        If vivo Then actualizador.Kill()
        Assert.True(vivo, "el actualizador terminó")
    End Sub

    ''' <summary>Run by LaComprobacionDeVersionAnunciaUnaNueva as a program: the check finds a newer version and the
    ''' user says Yes (the default button).</summary>
    Public Shared Sub Main()
        ' Its timer answers the message boxes.
        Dim prueba As New SistemaTests
        Using proxy As New ServidorDePrueba(New Dictionary(Of String, String) From {{"www.actualizaciones.example/NORNELORUPD/version.txt", "99.0.0.0|Installer"}}), splash As New frmSplash
            Invocar(splash, "ComprobarActualizaciones")
        End Using
    End Sub

    ''' <summary>A process's command line, its arguments split by NUL (Linux), or "" once it has ended.</summary>
    Private Shared Function OrdenDe(ByVal p As Process) As String
        Try
            Return File.ReadAllText("/proc/" & p.Id & "/cmdline")
        Catch ex As IOException
            Return ""
        End Try
    End Function

    <Fact>
    Public Sub SinElServidorDelDistribuidorElCatalogoNoSeActualizaYSeDesbloquea()
        ' The update thread of the full editions 3 and 4 (called here as the main window starts it): the lock
        ' of another computer is respected, and this one's too when the user says so; with no lock the lock is taken
        ' and, with the distributor's server out of reach, given back.
        Entrar()
        Dim esteEquipo = Dns.GetHostByName(Dns.GetHostName()).AddressList(0).ToString
        Botones("El proceso de actualización se bloqueó en este equipo") = "No"
        For Each equipo In {"otro equipo", esteEquipo}
            Ejecutar("DELETE BloqueoActu")
            Ejecutar("INSERT INTO BloqueoActu (Bloqueo,IP) VALUES (1,'" & equipo & "')")
            Invocar(Principal, "CompruebaActualizaciones")
            Assert.Equal({True}, Consulta("SELECT Bloqueo FROM BloqueoActu WHERE IP='" & equipo & "'").Rows.Cast(Of DataRow).Select(Function(r) CBool(r(0))).ToArray())
        Next
        Assert.Single(Mensajes, Function(m) m.StartsWith("El proceso de actualización se bloqueó en este equipo"))

        Ejecutar("DELETE BloqueoActu")
        Invocar(Principal, "CompruebaActualizaciones")
        Assert.Equal({False}, Consulta("SELECT Bloqueo FROM BloqueoActu").Rows.Cast(Of DataRow).Select(Function(r) CBool(r(0))).ToArray())
        Assert.False(CBool(Campo(Principal, "estadoVisible")))
    End Sub

    <Fact>
    Public Sub ElAvisoDeMantenimientosAbreSuPantalla()
        ' The main window's reminder thread reads the customers' maintenance contracts to bill; a click on its
        ' notice opens the maintenance window, which lists the active ones with their next billing date, in red
        ' those already within their days of notice. An inactive contract is left out.
        Dim hoy = Today
        Dim Contrato = Sub(cliente As String, numero As String, nombre As String, activo As Integer, diasAviso As Integer, facturacion As Integer, ultima As Date)
                           Ejecutar("INSERT INTO MantenimientosClientes (NCliente,NMantenimiento,Nombre,Activo,Avisar,Compensables,CuotaFija,DiasAviso,Facturacion,Frecuencia,FrecuenciaAviso,Horas,HorasAcumuladas,PrecioHora,FechaInicioMantenimiento,FechaUltimaFact) VALUES ('" &
                                    cliente & "','" & numero & "','" & nombre & "'," & activo & ",1,0,1," & diasAviso & "," & facturacion & ",1,1,0,0,0,'" & hoy.AddYears(-2).ToString("yyyyMMdd") & "','" & ultima.ToString("yyyyMMdd") & "')")
                       End Sub
        Contrato("000001", "1", "Revisión mensual", 1, 10, 1, hoy.AddMonths(-1).AddDays(5))
        Contrato("000002", "1", "Contrato anual", 1, 5, 3, hoy.AddMonths(-1))
        Contrato("000002", "2", "Contrato antiguo", 0, 5, 1, hoy.AddYears(-1))
        Try
            Entrar()
            Dim avisos = CType(Campo(Principal, "dsMant"), dsMantenimientos).AvisosMantenimientos
            Esperar(Function() avisos.Rows.Count = 2, 30)
            Invocar(Principal, "NotifyIcon1_BalloonTipClicked", Nothing, EventArgs.Empty)

            Dim pantalla = Principal.MdiChildren.OfType(Of frmMantenimientos).Single()
            Dim tabla = Buscar(Of ListView)(pantalla, "Tabla")
            Dim filas = tabla.Items.Cast(Of ListViewItem).ToList()
            Assert.Equal({"Tiendas SL.", "Almacenes La Caja"}, filas.Select(Function(f) f.SubItems(1).Text).ToArray())
            Assert.Equal({"Mensual", "Anual"}, filas.Select(Function(f) f.SubItems(3).Text).ToArray())
            Assert.Equal({hoy.AddDays(5).ToShortDateString, hoy.AddMonths(-1).AddYears(1).ToShortDateString}, filas.Select(Function(f) f.SubItems(5).Text).ToArray())
            Assert.Equal({Color.Red, tabla.ForeColor}, filas.Select(Function(f) f.ForeColor).ToArray())
        Finally
            Ejecutar("DELETE MantenimientosClientes WHERE Nombre IN ('Revisión mensual','Contrato anual','Contrato antiguo')")
        End Try
    End Sub

    <Fact>
    Public Sub LosAlbaranesPendientesSeImprimenEnLaMatricial()
        ' The main window's print timer sends each delivery note marked to print to the delivery-note printer
        ' (its raw printing goes to a file of the printer) and clears the mark; a note not marked is left alone.
        Dim prn = Path.Combine(If(Environment.GetEnvironmentVariable("NORNELOR_DISPOSITIVOS"), "/tmp/nornelor-dispositivos"), "Matricial.prn")
        File.Delete(prn)
        For Each n In {"1", "2", "3"}
            Ejecutar("INSERT INTO Albaranes (NAlbaran,NCliente,Cliente,Fecha,BaseImponible,ImporteIVA,Total,Valorado,PendienteImprimir) VALUES ('10009" & n & "','000001','Tiendas SL.','20240115',10,2.1,12.1,1," & If(n = "3", 0, 1) & ")")
            Ejecutar("INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,Cantidad,Referencia,Concepto,Precio,Dto,Importe,Neto,ImporteNeto) VALUES ('10009" & n & "',1,2,'C4843AE','Cartucho " & n & "',5,0,10,5,10)")
        Next
        ' The first note is of an order, and valued at net price with a discounted line of two units.
        Ejecutar("UPDATE Albaranes SET NOrden='T0009' WHERE NAlbaran='100091'")
        Ejecutar("INSERT INTO Ordenes (NOrden,Asunto) VALUES ('T0009','REFORMA LOCAL')")
        Ejecutar("INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,Cantidad,Referencia,Concepto,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto) VALUES ('100091',2,2,'C4844AE','Cartucho con dto',5,10,9,5,10,9)")
        Try
            Entrar()
            ImpresoraAlbaran = "Matricial"
            Esperar(Function() Consulta("SELECT NAlbaran FROM Albaranes WHERE PendienteImprimir=1").Rows.Count = 0, 30)

            Assert.Empty(Consulta("SELECT NAlbaran FROM Albaranes WHERE PendienteImprimir=1 AND NAlbaran LIKE '10009%'").Rows)
            Dim impreso = File.ReadAllText(prn, Encoding.GetEncoding(1252))
            Assert.Contains("Albaran: 100091", impreso)
            Assert.Contains("Cartucho 2", impreso)
            Assert.DoesNotContain("Albaran: 100093", impreso)
            Assert.Contains("Asunto: REFORMA LOCAL", impreso)
            Assert.Contains("Cartucho con dto".PadRight(39) & "    4,5000", impreso)
        Finally
            Ejecutar("DELETE Ordenes WHERE NOrden='T0009'")
            Ejecutar("DELETE Albaranes WHERE NAlbaran LIKE '10009%'")
            Ejecutar("DELETE DetalleAlbaran WHERE NAlbaran LIKE '10009%'")
        End Try
    End Sub

    <Fact>
    Public Sub ElCodigoDeBarrasLeidoBuscaSuArticulo()
        ' What the scanner sent (DatosEscaner, filled by the main window's serial port) is read by the open
        ' article search (it opens with the articles window), which finds the article of that barcode; a barcode of
        ' no article finds none.
        Ejecutar("INSERT INTO CodigosBarras (NArticulo,CodigoBarras) VALUES ('1','8400000000017')")
        Ejecutar("INSERT INTO CodigosBarras (NArticulo,CodigoBarras) VALUES ('2','8400000000024')")
        Dim hallados As New List(Of String)
        Try
            Entrar()
            Usuario(GetType(dlgBuscarArticulo)) = Sub(f)
                                                      Dim tabla = Buscar(Of ListView)(f, "Tabla")
                                                      For Each leido In {"8400000000017", "8400000000024", "8400000000999"}
                                                          DatosEscaner = leido
                                                          Esperar(Function() DatosEscaner = "", 10)
                                                          hallados.Add(String.Join(",", tabla.Items.Cast(Of ListViewItem).Select(Function(i) i.Text)))
                                                      Next
                                                      Buscar(Of Button)(f, "btnCancelar").PerformClick()
                                                  End Sub
            AbrirMenu("Artículos")

            Assert.Equal({"1", "2", ""}, hallados)
        Finally
            Ejecutar("DELETE CodigosBarras WHERE CodigoBarras IN ('8400000000017','8400000000024')")
        End Try
    End Sub

    <Fact>
    Public Sub LaTiendaOnlineSeConfiguraYSeConecta()
        ' The shop button of the tool bar. With no settings the shop's MySQL server "(local)" is not found and
        ' its settings open; that server is refused again, the right one is kept in datosTienda.xml and shown again
        ' from Conexiones BBDD > MySQL.
        Entrar()
        Using servidorMySQL As New ServidorMySQL({"CREATE DATABASE tienda", "CREATE USER 'tienda'@'localhost' IDENTIFIED BY 'clave'", "GRANT ALL ON tienda.* TO 'tienda'@'localhost'"})
            Dim servidores As New List(Of String)
            Usuario(GetType(dlgConfigMySQL)) = Sub(f)
                                                   servidores.Add(Buscar(Of TextBox)(f, "txtServidor").Text)
                                                   If servidores.Count = 1 Then
                                                       Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                                       Buscar(Of TextBox)(f, "txtServidor").Text = "localhost"
                                                       Buscar(Of TextBox)(f, "txtUsuario").Text = "tienda"
                                                       Buscar(Of TextBox)(f, "txtContraseña").Text = "clave"
                                                   End If
                                                   Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                               End Sub
            Usuario(GetType(dlgAsignacionCampos)) = Sub(f)
                                                        Elemento(f, "MySQLToolStripMenuItem").PerformClick()
                                                        Elemento(f, "btnCerrar").PerformClick()
                                                    End Sub
            Elemento(Principal, "ToolStripButton3").PerformClick()
            SinErrores()

            Assert.Equal({"(local)", "localhost"}, servidores)
            Assert.Equal(2, Mensajes.Where(Function(m) m.StartsWith("No se ha podido acceder a la base de datos")).Count)
            Dim guardado As New dsTienda
            guardado.ReadXml(Path.Combine(Application.StartupPath, "datosTienda.xml"))
            Assert.Equal({"localhost", "tienda", "tienda", "clave"}, guardado.ConexionMySQL.Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
            Assert.Equal("tienda", MSConexion.Database)
        End Using
    End Sub

    <Fact>
    Public Sub LaBaseDelTPVSincronizadoSePideSiNoSeAlcanza()
        ' The TPV's database: with the TPV synchronized (SincroTPV in the registry), the start opens its
        ' connection window when the database of the registry can't be reached, filled with what failed. The same data
        ' is refused again; the right database is kept in the registry and is the TPV's from then on.
        ' The key as the program names it, written at once: Mono keeps one copy a name, which the program's Close ends.
        Dim Clave = Function() Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
        Dim antes As Dictionary(Of String, Object)
        With Clave()
            antes = .GetValueNames().ToDictionary(Function(n) n, Function(n) .GetValue(n))
            .SetValue("ServidorTPV", "(local)\QUAVORIA")
            .SetValue("baseTPV", "TPVTienda")
            .SetValue("SincroTPV", 1)
            .Flush()
        End With
        Dim vistas As New List(Of String)
        Usuario(GetType(dlgConfigSQLTPV)) = Sub(f)
                                                vistas.Add(Buscar(Of TextBox)(f, "txtServidor").Text & " " & Buscar(Of TextBox)(f, "txtBaseDatos").Text)
                                                Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                                Buscar(Of TextBox)(f, "txtBaseDatos").Text = "GestServicios"
                                                Buscar(Of Button)(f, "btnAceptar").PerformClick()
                                            End Sub
        Try
            Entrar()
            SinErrores()

            Assert.Equal({"(local)\QUAVORIA TPVTienda"}, vistas)
            Assert.Equal(2, Mensajes.Where(Function(m) m.StartsWith("No se ha podido acceder a la base de datos")).Count)
            Assert.Equal("GestServicios", Clave().GetValue("baseTPV"))
            Assert.Equal("GestServicios", DataBaseTPV)
        Finally
            sincroTPV = False
            With Clave()
                For Each nombre In {"ServidorTPV", "baseTPV", "UsuarioTPV", "ContraseñaTPV", "SincroTPV"}
                    .DeleteValue(nombre, False)
                Next
                For Each valor In antes
                    .SetValue(valor.Key, valor.Value)
                Next
                .Flush()
            End With
        End Try
    End Sub

    ''' <summary>A MariaDB server (Debian's mariadb-server) on this machine's usual MySQL port, with its data in a folder
    ''' of its own and the statements of inicio run at its start (one a line, as the server reads them).</summary>
    Private Class ServidorMySQL
        Implements IDisposable
        Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "mariadb-" & Guid.NewGuid().ToString("N"))
        Private ReadOnly Proceso As Process

        Public Sub New(ByVal inicio As String())
            Try
                Using c As New TcpClient("127.0.0.1", 3306)
                End Using
                Throw New InvalidOperationException("Another MySQL server holds port 3306")
            Catch ex As SocketException
            End Try
            Directory.CreateDirectory(Carpeta)
            File.WriteAllLines(Path.Combine(Carpeta, "inicio.sql"), inicio.Select(Function(l) l & ";"))
            Dim instalar As New ProcessStartInfo("mariadb-install-db", "--no-defaults --user=root --auth-root-authentication-method=normal --datadir=" & Carpeta & "/datos")
            instalar.UseShellExecute = False
            instalar.RedirectStandardOutput = True
            Using p = Process.Start(instalar)
                p.StandardOutput.ReadToEnd()
                p.WaitForExit()
            End Using
            Dim servidor As New ProcessStartInfo("/usr/sbin/mariadbd", "--no-defaults --user=root --datadir=" & Carpeta & "/datos --socket=" & Carpeta & "/sock --pid-file=" & Carpeta & "/pid --log-error=" & Carpeta & "/error.log --port=3306 --bind-address=127.0.0.1 --init-file=" & Carpeta & "/inicio.sql")
            servidor.UseShellExecute = False
            Proceso = Process.Start(servidor)
            Dim limite = Now.AddSeconds(30)
            Do
                Try
                    Using c As New TcpClient("127.0.0.1", 3306)
                    End Using
                    Exit Do
                Catch ex As SocketException
                    If Proceso.HasExited Then Throw New InvalidOperationException("mariadbd: " & File.ReadAllText(Path.Combine(Carpeta, "error.log")))
                    If Now > limite Then Throw
                    Threading.Thread.Sleep(200)
                End Try
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Proceso.Kill()
            Proceso.WaitForExit()
            Directory.Delete(Carpeta, True)
        End Sub
    End Class

    Private Shared Iterator Function Nodos(ByVal lista As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each nodo As TreeNode In lista
            Yield nodo
            For Each hijo In Nodos(nodo.Nodes)
                Yield hijo
            Next
        Next
    End Function

End Class
