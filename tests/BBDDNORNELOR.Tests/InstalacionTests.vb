Imports System.Data.SqlClient
Imports System.IO
Imports Xunit

''' <summary>Mono's installutil runs BBDDNORNELOR.Installer against the SQL Server stand-in, (local)\DISCOM.</summary>
Public Class InstalacionTests

    Private Const Servidor As String = "data source=(local)\DISCOM;user id=sa;pwd=YOUR_PASSWORD;"

    ''' <summary>Runs installutil on the installer's assembly, named from its folder (installutil reads a leading "/" as
    ''' a switch). Without a display the installer's MsgBox fails at once instead of waiting for a click.</summary>
    Private Shared Sub InstallUtil(ByVal argumentos As String)
        Dim dll = GetType(BBDDNORNELOR.Installer).Assembly.Location
        Dim info As New ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe " & argumentos & " " & Path.GetFileName(dll))
        info.WorkingDirectory = Path.GetDirectoryName(dll)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        info.EnvironmentVariables.Remove("DISPLAY")
        Using proceso = Process.Start(info)
            Dim errores = proceso.StandardError.ReadToEndAsync()
            Dim salida = proceso.StandardOutput.ReadToEnd() & errores.Result
            Assert.True(proceso.WaitForExit(120000), "installutil no terminó")
            Assert.Contains("M: OnAfter", salida)
            Assert.DoesNotContain("Can not create installer", salida)
        End Using
    End Sub

    Private Shared Function Consulta(ByVal baseDatos As String, ByVal sql As String) As DataTable
        Dim tabla As New DataTable
        Using da As New SqlDataAdapter(sql, Servidor & "initial catalog=" & baseDatos & ";")
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    Private Shared Sub Ejecuta(ByVal sql As String)
        Using cn As New SqlConnection(Servidor & "initial catalog=GestServicios;"), cmd As New SqlCommand(sql, cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function ExisteBaseDatos() As Boolean
        Return Consulta("master", "SELECT name FROM master.dbo.sysdatabases WHERE name = 'GestServicios'").Rows.Count > 0
    End Function

    ''' <summary>A database left by an earlier run would make CREATE DATABASE fail.</summary>
    Private Shared Sub Instalar()
        If ExisteBaseDatos() Then InstallUtil("/u")
        InstallUtil("")
    End Sub

    <Fact>
    Public Sub InstalarCreaLaBaseConSusFilasYDesinstalarLaBorra()
        Instalar()

        Dim iva = Consulta("GestServicios", "SELECT Nombre, Valor, Predefinido FROM TiposIVA WHERE NIVA = '01'")
        Assert.Equal(1, iva.Rows.Count)
        Assert.Equal("IVA 16%", iva.Rows(0)("Nombre"))
        Assert.Equal(16.0, CDbl(iva.Rows(0)("Valor")))
        Assert.Equal(True, iva.Rows(0)("Predefinido"))
        ' The sales subaccount that a new invoice's lines need.
        Dim ventas = Consulta("GestServicios", "SELECT Codigo, Nombre, Subcuenta FROM SubcuentasVentas")
        Assert.Equal({"1", "VENTAS", "700000000"}, ventas.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(c) CStr(c)))

        ' The menu entry frmPrincipal.CargarMenu shows to a user granted permission 3 (CLIENTES).
        Dim menu = Consulta("GestServicios", "SELECT DISTINCT GruposMenu.Texto AS Grupo, Menu.Texto, Menu.Formulario, Menu.Dialogo FROM GruposMenu INNER JOIN Menu ON GruposMenu.IDGrupo = Menu.IDGrupo INNER JOIN PermisosMenu ON Menu.ID = PermisosMenu.IDMenu WHERE PermisosMenu.Permiso IN ('3')")
        Assert.Equal(1, menu.Rows.Count)
        Assert.Equal("Datos Generales", menu.Rows(0)("Grupo"))
        Assert.Equal("frmClientes", menu.Rows(0)("Formulario"))
        Assert.Equal(False, menu.Rows(0)("Dialogo"))

        InstallUtil("/u")
        Assert.False(ExisteBaseDatos())
    End Sub

    ''' <summary>ActuBD.sql on the installed database, split as frmSplash.ActualizarBD splits it,
    ''' then again as dlgEmpresas.CrearBBDD splits it; every table is already there both times.</summary>
    <Fact>
    Public Sub ActuBDSePuedeEjecutarDosVecesSobreLaBaseInstalada()
        Instalar()
        Try
            Dim script = File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(InstalacionTests).Assembly.Location), "ActuBD.sql"))
            For Each query As String In script.Replace("GO" + vbCrLf, ";").Split(";")
                If query <> "" Then Ejecuta(query)
            Next
            For Each celda As String In script.Replace("GO", ";").Split(";")
                If celda <> "" Then Ejecuta(celda)
            Next
            Assert.Equal(1, Consulta("GestServicios", "SELECT Serie FROM SeriesFacturas").Rows.Count)
            Assert.Equal(1, Consulta("GestServicios", "SELECT Codigo FROM SubcuentasVentas").Rows.Count)
        Finally
            InstallUtil("/u")
        End Try
    End Sub

End Class
