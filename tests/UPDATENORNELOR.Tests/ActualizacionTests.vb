Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Xunit

''' <summary>Started by the updater as the new GestServicios.exe: as that one needs its DLLs, it needs UPDATENORNELOR.exe
''' beside it, found only in its own folder, and leaves there a mark naming the file it loaded.</summary>
Public Module ArranqueFalso
    ''' <summary>
    ''' Writes the mark into the current directory, where the test looks for it. Naming frmPrincipal
    ''' makes the runtime load its assembly, so Location is the path of the UPDATENORNELOR.exe copy
    ''' that was actually resolved.
    ''' </summary>
    Public Sub Main()
        File.WriteAllText(Path.Combine(Environment.CurrentDirectory, "arrancado.txt"), GetType(UPDATENORNELOR.frmPrincipal).Assembly.Location)
    End Sub
End Module

''' <summary>UPDATENORNELOR.exe Exe, against an update server on 127.0.0.1 reached as the http_proxy.</summary>
Public Class ActualizacionTests

    ''' <summary>A plain HTTP proxy: answers GET http://host/path with the file of that path, or 404.</summary>
    Private Class ServidorActualizaciones
        Implements IDisposable
        ''' <summary>
        ''' Port 0 lets the system pick a free port, which Puerto reads back after Start.
        ''' </summary>
        Private ReadOnly escucha As New TcpListener(IPAddress.Loopback, 0)
        Private ReadOnly ficheros As Dictionary(Of String, Byte())
        ''' <summary>
        ''' Records the absolute path of every request in arrival order, including ones answered
        ''' 404, so the tests can check which files were asked for.
        ''' </summary>
        Public ReadOnly Pedidos As New List(Of String)

        Public Sub New(ByVal ficheros As Dictionary(Of String, Byte()))
            Me.ficheros = ficheros
            ' Starting here, before the thread runs, means Puerto is valid as soon as the
            ' constructor returns.
            escucha.Start()
            Dim hilo As New Thread(AddressOf Atender)
            ' A background thread still blocked in AcceptTcpClient does not keep the test process
            ' alive.
            hilo.IsBackground = True
            hilo.Start()
        End Sub

        Public ReadOnly Property Puerto As Integer
            Get
                Return CType(escucha.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        ''' <summary>
        ''' Serves one connection at a time until the listener stops. Stop makes AcceptTcpClient
        ''' throw, and the empty catch ends the loop.
        ''' </summary>
        Private Sub Atender()
            Try
                Do
                    Using cliente = escucha.AcceptTcpClient(), flujo = cliente.GetStream()
                        Dim lector As New StreamReader(flujo, Encoding.ASCII)
                        Dim peticion = lector.ReadLine()
                        ' Skips the headers up to the blank line that ends them; no request body
                        ' is read.
                        Do While lector.ReadLine() <> ""
                        Loop
                        Dim ruta = New Uri(peticion.Split(" "c)(1)).AbsolutePath
                        SyncLock Pedidos
                            Pedidos.Add(ruta)
                        End SyncLock
                        Dim cuerpo As Byte() = Nothing
                        Dim cabecera As String
                        ' Matches the exact path, case-sensitively, because the dictionary uses
                        ' the default comparer.
                        If ficheros.TryGetValue(ruta, cuerpo) Then
                            cabecera = "HTTP/1.0 200 OK"
                        Else
                            cabecera = "HTTP/1.0 404 Not Found"
                            cuerpo = New Byte() {}
                        End If
                        ' Content-Length plus Connection: close tell the client where the body
                        ' ends, and leaving the Using closes the connection.
                        Dim respuesta = Encoding.ASCII.GetBytes(cabecera & vbCrLf & "Content-Length: " & cuerpo.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                        flujo.Write(respuesta, 0, respuesta.Length)
                        flujo.Write(cuerpo, 0, cuerpo.Length)
                    End Using
                Loop
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            escucha.Stop()
        End Sub
    End Class

    ''' <summary>
    ''' Builds an isolated folder with the updater, any files named UPDATENORNELOR.exe plus a
    ''' suffix, and the System.*.dll beside it. It also writes text placeholders for the old program
    ''' and script, which the tests compare against afterwards.
    ''' </summary>
    Private Function PrepararCarpeta() As String
        Dim origen = AppDomain.CurrentDomain.BaseDirectory
        Dim carpeta = Path.Combine(Path.GetTempPath(), "actualizacion-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        For Each f In Directory.GetFiles(origen, "UPDATENORNELOR.exe*").Concat(Directory.GetFiles(origen, "System.*.dll"))
            File.Copy(f, Path.Combine(carpeta, Path.GetFileName(f)))
        Next
        File.WriteAllText(Path.Combine(carpeta, "GestServicios.exe"), "version anterior")
        File.WriteAllText(Path.Combine(carpeta, "ActuBD.sql"), "-- version anterior")
        Return carpeta
    End Function

    Private Function Ejecutar(ByVal carpeta As String, ByVal puerto As Integer) As Process
        ' The argument "Exe" is passed to the updater under mono. The working directory is the
        ' copy, so relative file names resolve there.
        Dim info As New ProcessStartInfo("mono", "UPDATENORNELOR.exe Exe")
        info.WorkingDirectory = carpeta
        info.UseShellExecute = False
        ' Sends the updater's HTTP traffic to the local server whatever host it names.
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & puerto
        ' Makes Mono's file access case-insensitive and accept backslash separators.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ''' <summary>
    ''' Polls every 200 ms and returns True once the condition holds, or False after the limit. A 30
    ''' s wait checks about 150 times.
    ''' </summary>
    Private Shared Function Esperar(ByVal condicion As Func(Of Boolean), ByVal segundos As Integer) As Boolean
        Dim limite = DateTime.Now.AddSeconds(segundos)
        Do Until condicion()
            If DateTime.Now > limite Then Return False
            Thread.Sleep(200)
        Loop
        Return True
    End Function

    <Fact>
    Public Sub ReemplazaElProgramaYElScriptYArrancaElNuevo()
        ' The test assembly serves as the new GestServicios.exe. Its entry point is
        ' ArranqueFalso.Main, so a mark in the folder proves the new program was started.
        Dim nuevoExe = File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UPDATENORNELOR.Tests.exe"))
        Dim nuevoSql = Encoding.UTF8.GetBytes("CREATE TABLE Nueva (ID int)")
        Dim carpeta = PrepararCarpeta()
        Using servidor As New ServidorActualizaciones(New Dictionary(Of String, Byte()) From {
                {"/NORNELORUPD/GestServicios.exe", nuevoExe}, {"/NORNELORUPD/ActuBD.sql", nuevoSql}})
            Using proceso = Ejecutar(carpeta, servidor.Puerto)
                ' The 60 s bound makes a hung updater fail the test instead of blocking it.
                Assert.True(proceso.WaitForExit(60000), "el actualizador no terminó")
                Assert.Equal(0, proceso.ExitCode)
            End Using
            Assert.Equal(nuevoExe, File.ReadAllBytes(Path.Combine(carpeta, "GestServicios.exe")))
            Assert.Equal(nuevoSql, File.ReadAllBytes(Path.Combine(carpeta, "ActuBD.sql")))
            Assert.False(File.Exists(Path.Combine(carpeta, "GestServicios.upgrade.exe")))
            Dim marca = Path.Combine(carpeta, "arrancado.txt")
            ' The mark may appear after the updater exits, so it is polled. Requiring non-empty
            ' text avoids reading it while it is still empty.
            Assert.True(Esperar(Function() File.Exists(marca) AndAlso File.ReadAllText(marca) <> "", 30), "no arrancó el programa nuevo")
            ' The mark must name the copy in the test folder, not the one in the build output.
            Assert.Equal(Path.Combine(carpeta, "UPDATENORNELOR.exe"), File.ReadAllText(marca))
        End Using
    End Sub

    <Fact>
    Public Sub SinElProgramaEnElServidorAvisaYNoTocaNada()
        Dim carpeta = PrepararCarpeta()
        Using servidor As New ServidorActualizaciones(New Dictionary(Of String, Byte()))
            Using proceso = Ejecutar(carpeta, servidor.Puerto)
                ' The error message box waits for the user: the process stays until it is closed.
                Assert.True(Esperar(Function() servidor.Pedidos.Contains("/NORNELORUPD/GestServicios.exe"), 90))
                ' If the process is still running after 3 s, the error is taken as shown.
                Assert.False(proceso.WaitForExit(3000), "terminó sin mostrar el error")
                ' Kill is needed because nobody closes the message box.
                proceso.Kill()
            End Using
            Assert.Equal("version anterior", File.ReadAllText(Path.Combine(carpeta, "GestServicios.exe")))
            Assert.Equal("-- version anterior", File.ReadAllText(Path.Combine(carpeta, "ActuBD.sql")))
            ' Once the program is missing, the script must not even be requested.
            Assert.False(servidor.Pedidos.Contains("/NORNELORUPD/ActuBD.sql"))
        End Using
    End Sub

End Class
