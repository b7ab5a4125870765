Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports GestServicios
Imports Xunit

<CollectionDefinition("Ventanas", DisableParallelization:=True)>
Public Class ColeccionVentanas
End Class

''' <summary>
''' The program's start against the SQL Server stand-in, installed by the installer (002):
''' the licence refused into the demo, the login, the menu built from the database, leaving the program.
''' </summary>
<Collection("Ventanas")>
Public Class ArranqueTests
    Implements IDisposable

    Private Const Servidor As String = "data source=(local)\QUAVORIA;user id=sa;pwd=1234;"

    ' The texts of the message boxes the program showed, answered with their default button.
    Private ReadOnly Mensajes As New List(Of String)
    Private ReadOnly Errores As New List(Of Exception)
    Private ReadOnly Respuestas As New Timer With {.Interval = 100}
    Private Vistos As New List(Of Form)

    Public Sub New()
        AddHandler Respuestas.Tick, AddressOf Responder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Respuestas.Dispose()
    End Sub

    Private Shared Function Consulta(ByVal sql As String) As DataTable
        Dim tabla As New DataTable
        Using da As New SqlDataAdapter(sql, Servidor & "initial catalog=GestServicios;")
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    ''' <summary>The database as the installer leaves it (installutil on BBDDNORNELOR, as a setup does), and the
    ''' first start of the program on this machine (no edition in the registry).</summary>
    Shared Sub New()
        Dim bases As New DataTable
        Using da As New SqlDataAdapter("SELECT name FROM master.dbo.sysdatabases WHERE name = 'GestServicios'", Servidor & "initial catalog=master;")
            da.Fill(bases)
        End Using
        If bases.Rows.Count = 0 Then
            Dim dll = GetType(BBDDNORNELOR.Installer).Assembly.Location
            Dim info As New ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe " & Path.GetFileName(dll))
            info.WorkingDirectory = Path.GetDirectoryName(dll)
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            ' Without a display the installer's MsgBox fails at once instead of waiting for a click.
            info.EnvironmentVariables.Remove("DISPLAY")
            Using proceso = Process.Start(info)
                proceso.StandardOutput.ReadToEnd()
                proceso.WaitForExit(120000)
            End Using
        End If
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Quavoria Technology\GestServicios\VersionProducto", False)
    End Sub

    Private Shared Function Buscar(Of T As Control)(ByVal f As Form, ByVal nombre As String) As T
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>Answers what the program asks while it runs: the demo in the licence dialog, the server in the
    ''' connection dialog, the default button (OK, Yes) of each message box.</summary>
    Private Sub Responder(ByVal sender As Object, ByVal e As EventArgs)
        ' A dialog is answered on the tick after it is first seen, once it is up.
        Dim abiertos = Application.OpenForms.Cast(Of Form).ToList()
        Dim anteriores = Vistos
        Vistos = abiertos
        For Each f As Form In abiertos.Intersect(anteriores).ToList()
            If TypeOf f Is dlgActivacionyDemo Then
                Buscar(Of Button)(f, "btnDemo").PerformClick()
            ElseIf TypeOf f Is dlgConfigSQL AndAlso f.Visible Then
                Buscar(Of TextBox)(f, "txtServidor").Text = "(local)\QUAVORIA"
                Buscar(Of Button)(f, "btnAceptar").PerformClick()
            ElseIf f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.AcceptButton IsNot Nothing Then
                Mensajes.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Starts the login window as the program does and, once its checks are done, types the user and the
    ''' password and accepts. Returns when the login window has closed.</summary>
    Private Function Entrar(ByVal usuario As String, ByVal contraseña As String, ByVal cambioUsuario As Boolean) As frmSplash
        Dim splash As New frmSplash
        splash.CambioUsuario = cambioUsuario
        Dim aceptado As Boolean = False
        Dim login As New Timer With {.Interval = 200}
        AddHandler login.Tick, Sub()
                                   If aceptado OrElse Not Buscar(Of Button)(splash, "btnAceptar").Enabled Then Exit Sub
                                   aceptado = True
                                   Buscar(Of TextBox)(splash, "txtUsuario").Text = usuario
                                   Buscar(Of TextBox)(splash, "txtLogin").Text = contraseña
                                   Buscar(Of Button)(splash, "btnAceptar").PerformClick()
                                   ' A refused login leaves the window open.
                                   If Not splash.IsDisposed Then splash.Close()
                               End Sub
        Dim alFallar As Threading.ThreadExceptionEventHandler = Sub(s, ex)
                                                                   Errores.Add(ex.Exception)
                                                                   splash.Close()
                                                               End Sub
        AddHandler Application.ThreadException, alFallar
        Respuestas.Start()
        login.Start()
        ' Not Application.Run: the login window may close inside one of its own DoEvents, and Mono's loop then waits
        ' for ever for a quit message that nothing posts.
        splash.Show()
        Do Until splash.IsDisposed
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        login.Dispose()
        RemoveHandler Application.ThreadException, alFallar
        Return splash
    End Function

    <Fact>
    Public Sub ElDemoEntraYVeElMenuDeLaBaseDeDatos()
        Dim splash = Entrar("demo", "demo", False)

        Assert.Empty(Errores)
        Assert.True(splash.OK)
        Assert.DoesNotContain(Mensajes, Function(m) m.StartsWith("Error"))
        Assert.True(VersionDemostrativa)
        Dim principal = ModuloComun.Principal
        Assert.NotNull(principal)
        Assert.EndsWith("VERSION DEMOSTRATIVA", principal.Text)

        ' One group button a menu group of the database, in its order, each with an item the demo user may open.
        Dim grupos = Consulta("SELECT Texto FROM GruposMenu ORDER BY Orden").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Texto"))).ToList()
        Dim botones = Buscar(Of ToolStrip)(principal, "Botones")
        Assert.Equal(grupos, botones.Items.Cast(Of ToolStripItem).Select(Function(b) b.Text).ToList())

        ' The first group is open: its items are the tree. In "Informes" the report designer needs permission 21
        ' (INFORMES), which the administrators' group lacks.
        Dim arbol = Buscar(Of TreeView)(principal, "ArbolMenu")
        Assert.Equal({"Clientes", "Proveedores", "Operarios", "Grupos de Usuarios", "Tipos de Ausencias"}, arbol.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        botones.Items(grupos.IndexOf("Informes")).PerformClick()
        Assert.Equal({"Estadísticas"}, arbol.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())

        ' The group's sub-permissions ('5#6#'): it may delete delivery notes and is not read-only.
        Assert.True(ValidarPermiso("ALBARANES CLIENTES", "ELIMINAR", False))
        Assert.False(ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False))

        ' Leaving: the program asks, then writes its settings beside itself.
        principal.Close()
        Assert.Contains("¿Desea cerrar el programa?", Mensajes)
        For Each archivo In {"conexiones.xml", "ConfigTpv.xml", "ConfigEscaner.xml", "EstadoControles.xml"}
            Assert.True(File.Exists(Path.Combine(Application.StartupPath, archivo)), archivo)
            File.Delete(Path.Combine(Application.StartupPath, archivo))
        Next
    End Sub

    <Fact>
    Public Sub SinServidorSePideLaConexionYSeGuarda()
        ' Settings that point at a port where nothing listens.
        Dim archivo = Path.Combine(Application.StartupPath, "conexiones.xml")
        Dim mala As New dsConexion
        mala.ConexionSQL.AddConexionSQLRow("127.0.0.1,1", "", "sa", "1234", "GestServicios")
        mala.WriteXml(archivo)
        Try
            Dim splash = Entrar("demo", "demo", True)

            Assert.Empty(Errores)
            Assert.Contains(Mensajes, Function(m) m.StartsWith("No se ha podido acceder a la base de datos principal"))
            Assert.True(splash.OK)
            Assert.Equal("(local)\QUAVORIA", dsConex.ConexionSQL.Rows(0)("Servidor"))
        Finally
            File.Delete(archivo)
        End Try
    End Sub

    <Fact>
    Public Sub UnaContraseñaDelServidorConPuntoYComaConecta()
        ' The password saved by the connection dialog holds ";" (the stand-in accepts any login).
        Dim archivo = Path.Combine(Application.StartupPath, "conexiones.xml")
        Dim datos As New dsConexion
        datos.ConexionSQL.AddConexionSQLRow("(local)\QUAVORIA", "", "sa", "12;34", "GestServicios")
        datos.WriteXml(archivo)
        Try
            Dim splash = Entrar("demo", "demo", True)

            Assert.Empty(Errores)
            Assert.DoesNotContain(Mensajes, Function(m) m.StartsWith("No se ha podido acceder"))
            Assert.True(splash.OK)
        Finally
            File.Delete(archivo)
        End Try
    End Sub

    <Fact>
    Public Sub UnaContraseñaEquivocadaNoEntra()
        Dim splash = Entrar("demo", "otra", True)

        Assert.Empty(Errores)
        Assert.False(splash.OK)
        Assert.Contains("Acreditación de usuario no válida", Mensajes)
    End Sub

End Class
