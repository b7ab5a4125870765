' Creates a SQL Server database for the application when the setup installs it, and drops it when
' the setup uninstalls it. After installation, the database is created on the local DISCOM
' instance, its schema is built from a SQL script embedded in the assembly, and a fixed set of
' starting rows is inserted. Before uninstallation, the database is dropped while connected to
' master. Every statement goes through ExecuteSql, which opens a connection, runs one command and
' closes it again. Failures are shown in a message box and rethrown to the installer.
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.Data.SqlClient
''' <summary>
''' Chooses which branch DoDBwork runs: creation and seeding, or dropping the database.
''' </summary>
Enum WorkMode
    dbInstall
    dbUninstall
End Enum
''' <summary>
''' RunInstaller(True) makes installer tools pick up this class and raise its install and uninstall
''' events.
''' </summary>
<RunInstaller(True)> _
Public Class Installer
    Inherits System.Configuration.Install.Installer

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Named SQL Server instance on the local machine; every connection string targets
    ''' (local)\DISCOM.
    ''' </summary>
    Const NomInstancia As String = "DISCOM"
    Const NomBD As String = "GestServicios"
    ''' <summary>
    ''' Name of the embedded script resource; GetSql prefixes it with the assembly name.
    ''' </summary>
    Const RutaComandosSQL As String = "BDNornelor.sql"
#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Installer overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a managed dispose releases the designer container, which stays Nothing here since
        ' InitializeComponent adds nothing.
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs after the base install finishes, so the database is built only once file installation
    ''' has succeeded.
    ''' </summary>
    Private Sub Installer_AfterInstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles MyBase.AfterInstall
        DoDBwork(WorkMode.dbInstall)
    End Sub

    ''' <summary>
    ''' Drops the database before the files are removed.
    ''' </summary>
    Private Sub Installer_BeforeUninstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles MyBase.BeforeUninstall
        DoDBwork(WorkMode.dbUninstall)
    End Sub
    Private Sub DoDBwork(ByVal Mode As WorkMode)
        Dim strConexionMaster As String
        Dim sqlConnection1 As SqlConnection
        Select Case Mode
            Case WorkMode.dbInstall
                ' Creation must come first: DatosIniBD inserts into tables that only exist after
                ' the script in AddDBTable has run.
                AddDBTable(NomBD, RutaComandosSQL)
                'Para insertar los datos iniciales
                DatosIniBD(NomBD)
            Case WorkMode.dbUninstall
                ' This connection string has no initial catalog, and the DROP is sent from master
                ' rather than from GestServicios.
                strConexionMaster = "workstation id=(local)\" & NomInstancia & ";packet size=4096;data source=(local)\" & NomInstancia & ";user id=sa;pwd=YOUR_PASSWORD;"
                sqlConnection1 = New SqlConnection(strConexionMaster)
                Me.ExecuteSql("master", System.String.Concat("Drop DATABASE ", NomBD), sqlConnection1)
        End Select

    End Sub
    ''' <summary>
    ''' Seeds one row into each lookup table, mostly code '01' or series 'A'. Each insert is sent as
    ''' its own command, so each one opens and closes the same SqlConnection object.
    ''' </summary>
    Private Sub DatosIniBD(ByVal strDBName As String)
        Try
            Dim strConexion As String
            Dim sqlConnection1 As SqlConnection
            strConexion = "workstation id=(local)\" & NomInstancia & ";packet size=4096;data source=(local)\" & NomInstancia & ";user id=sa;pwd=YOUR_PASSWORD;initial catalog=" & strDBName & ";"

            sqlConnection1 = New SqlConnection(strConexion)
            Dim sqlInsCTAEMP As String = "INSERT INTO SeriesAlbaranes (Serie) VALUES ('A')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)

            sqlInsCTAEMP = "INSERT INTO SeriesFacturas (Serie) VALUES ('A')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "INSERT INTO SeriesFacturasRecibidas (Serie) VALUES ('A')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "INSERT INTO SeriesPedidos (Serie) VALUES ('A')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "INSERT INTO SeriesPedidosEntrada (Serie) VALUES ('A')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "INSERT INTO SeriesReparaciones (Serie) VALUES ('A')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "Insert into TiposIVA (NIVA,Nombre,Valor,Ventas,Predefinido) values ('01','IVA 16%','16','1','1')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "Insert into TiposRetencion (NRetencion,Nombre,Valor,Predefinido) values ('01','RET 18%','18','1')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "Insert into TiposGastos (Codigo,Nombre,Subcuenta,Comentario,ComentarioSuplido) values ('01','601.0 COMPRAS','600000000','Fra.&FP &P','Fra.&FP &P')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            sqlInsCTAEMP = "Insert into SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario) values ('1','VENTAS','700000000','Fra.&F &C')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)

            sqlInsCTAEMP = "Insert into TiposAusencias (Codigo,Nombre) values ('01','ENFERMEDAD')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)
            ' Sets up a single configuration row of account numbers and comment templates; the
            ' column list and the value list must stay in the same order and have the same count.
            sqlInsCTAEMP = "INSERT INTO Subcuentas (Digitos,SubEmitidas,SubCobros,SubDevoluciones,ComDevoluciones,ComCliEmitidas,ComVentas,ComCobro,ComCliCobros,ComProPagos,ComProGastos,ComNorma,ComDeudaNorma,ComN19,ComN58,ComCliN19,ComCliN58,SubPagoContado,SubTicketE,SubTicketT,TipoContabilidad,SubCierres,ComPago) VALUES " & _
                "('9','700000000','570000000','','Dev.Fra.&F &C','Emi.Fra.&F','Fra.&F &C','Cob.Fra.&F &TC','Cob.Fra.&F &C','Pag.Fra.&FP &P','Rec.Fra.&FP','Dto.Fra.&F &TC','Dto.Fra.&F &C','Ges.Rem.&R n.19','Dto.Rem.&R n.58','Ges.Fra.&F &TC','Dto.Fra.&F &TC','570000000','','','C', '','Pag.Fra.&FP &TC')"
            Me.ExecuteSql(strDBName, sqlInsCTAEMP, sqlConnection1)

        Catch errBDIni As Exception
            MsgBox("Error creando datos iniciales de la base de datos " & strDBName & ": " & errBDIni.Message)
            ' Rethrowing after the message lets the installer see that the step failed.
            Throw errBDIni
        End Try
    End Sub

    Protected Sub AddDBTable(ByVal strDBName As String, ByVal ScriptSQL As String)
        Try
            Dim strConnectionString As String, sqlConnection1 As SqlConnection
            strConnectionString = "workstation id=(local)\" & NomInstancia & ";packet size=4096;data source=(local)\" & NomInstancia & ";user id=sa;pwd=YOUR_PASSWORD;"
            'Creamos la conexion a SQL para crear la BBDD
            sqlConnection1 = New SqlConnection(strConnectionString)
            ' Runs in master because the target database does not exist yet; the script on the
            ' next line then runs inside it.
            Me.ExecuteSql("master", "CREATE DATABASE " & strDBName, sqlConnection1)
            Me.ExecuteSql(strDBName, Me.GetSql(ScriptSQL), sqlConnection1)

        Catch ex As Exception
            MsgBox("In exception handler: " & ex.Message)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The caller's connection is opened, switched to DatabaseName with ChangeDatabase, and closed
    ''' in Finally once the command has run. This is what lets one SqlConnection object be passed to
    ''' many calls in a row. A connection that is still open would make Open throw.
    ''' </summary>
    Private Sub ExecuteSql(ByVal DatabaseName As String, ByVal Sql As String, ByVal sqlConnection1 As SqlConnection)
        Dim sqlCommand1 As New SqlCommand(Sql, sqlConnection1)
        sqlCommand1.Connection.Open()
        sqlCommand1.Connection.ChangeDatabase(DatabaseName)
        Try
            sqlCommand1.ExecuteNonQuery()
        Finally
            sqlCommand1.Connection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Reads an embedded text resource and returns it as one batch for ExecuteNonQuery.
    ''' </summary>
    Private Function GetSql(ByVal Name As String) As String
        Try
            Dim _assembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
            Dim contenido As String
            Dim sr As IO.StreamReader
            ' The resource is named from the assembly name plus Name. For an assembly named Setup,
            ' the lookup is Setup.BDNornelor.sql.
            Dim stream As IO.Stream = _assembly.GetManifestResourceStream(_assembly.GetName.Name & "." & Name)
            sr = New IO.StreamReader(stream)
            Try
                'crear la consulta de las tablas
                contenido = sr.ReadToEnd()
            Finally
                sr.Close()
            End Try
            'Sacamos las Go del Sql
            contenido = Replace(contenido, "GO" & Chr(13) & Chr(10), Chr(13) & Chr(10))

            Return contenido
        Catch er As Exception
            MsgBox("Error Obteniendo Tablas a Generar del Archivo: " & Name & ": " & er.Message)
            Throw er
        End Try
    End Function

End Class
