Option Strict Off
Imports System
Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' Form that animates a looping bar while, in mode 0, a background thread downloads the new
''' executable and the database script, then starts the executable and ends this process.
''' </summary>
Public Class frmPrincipal
    ''' <summary>
    ''' Download thread, checked when closing so the form cannot shut mid-update.
    ''' </summary>
    Dim hilo As Threading.Thread
    ''' <summary>
    ''' Status text written by the worker thread and copied into lbStatus on each timer tick.
    ''' </summary>
    Dim estado As String

    ''' <summary>
    ''' Set by Main before ShowDialog: 0 starts the download, 1 only shows the animated bar.
    ''' </summary>
    Public TipoAct As Integer

    Private Sub tmrBarra_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBarra.Tick

        lbStatus.Text = estado

        ' The bar climbs one step per tick up to Maximum, 50 from Load, then wraps, e.g. 49, 50,
        ' 0, so it shows activity rather than real progress.
        If Barra.Value < Barra.Maximum Then
            Barra.Value += 1
        Else
            Barra.Value = 0
        End If

        Application.DoEvents()
    End Sub

    Private Sub frmPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If hilo IsNot Nothing AndAlso hilo.IsAlive Then
            MsgBox("Espere a que acaben las actualizaciones para apagar el programa.", MsgBoxStyle.Exclamation)
            ' Cancelling the close keeps the form open while the download thread is still alive.
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        System.Threading.Thread.Sleep(500)

        Barra.Visible = True
        Barra.Maximum = 50
        Barra.Value = 0
        tmrBarra.Stop()
        tmrBarra.Enabled = False
        Application.DoEvents()
        tmrBarra.Enabled = True
        tmrBarra.Start()
        Application.DoEvents()

        ' Mode 1 starts no thread, so the form keeps showing the moving bar.
        If TipoAct = 0 Then
            hilo = New System.Threading.Thread(AddressOf DescargaActualizaciones)
            hilo.Start()
        End If

    End Sub

    Private Sub DescargaActualizaciones()
        System.Threading.Thread.Sleep(500)

        Dim sLocalPath As String
        Dim servidor As String
        Dim carpetaPrograma As String
        Dim carpetaServidor As String

        carpetaPrograma = Application.StartupPath
        servidor = "http://www.updates.example"
        carpetaServidor = "NORNELORUPD"
        sLocalPath = "GestServicios.exe"

        ' Builds the URL as server/folder/GestServicios.exe.
        Dim sRemotePath As String = System.String.Join("/", servidor, carpetaServidor, sLocalPath)
        ' Downloading to a separate name leaves the current executable in place until the download
        ' has succeeded.
        Dim local As String = Path.Combine(carpetaPrograma, "GestServicios.upgrade.exe")
        Dim eliminar As String = Path.Combine(carpetaPrograma, sLocalPath)

        Try
            'con un try, por si falla poder responder en casos determinados
            estado = "Conectando con el servicio..."
            Dim web As New WebClient
            estado = "Descargando archivos..."
            web.DownloadFile(sRemotePath, local)
            ' The old file is deleted first because File.Move throws if the destination already
            ' exists.
            File.Delete(eliminar)

            'este metodo es mucho mas seguro que hacer un system("cmd")
            File.Move(local, eliminar)

            'AQUI REALIZAMOS LA DESCARGA DEL SCRIPT DE BASE DE DATOS
            'INICIO
            ' Definimos variables de descarga BD

            Dim blocal As String
            Dim bsRemotePath As String
            Dim bdestino As String
            Dim bsLocalPath As String
            Dim beliminar As String
            ' Errors in the script download are caught here and ignored, so the executable update
            ' still goes on to the restart.
            Try
                bdestino = Application.StartupPath
                Dim bservidor, bcarpetaServidor, barchivoScript As String
                bservidor = "http://www.updates.example"
                bcarpetaServidor = "NORNELORUPD"
                barchivoScript = "ActuBD.sql"
                bsLocalPath = "ActuBD.upgrade.sql"

                bsRemotePath = System.String.Join("/", bservidor, bcarpetaServidor, barchivoScript)
                blocal = Path.Combine(bdestino, bsLocalPath)
                beliminar = Path.Combine(bdestino, barchivoScript)

                'Inicio la descarga normalmente
                web.DownloadFile(bsRemotePath, blocal)
                ' The script is replaced with the same download, delete and move order as the
                ' executable.
                File.Delete(beliminar)

                'este metodo es mucho mas seguro que hacer un system("cmd")
                File.Move(blocal, beliminar)
            Catch eex As Exception

            End Try
            'FIN

            Dim pi As New System.Diagnostics.ProcessStartInfo(eliminar)
            pi.WorkingDirectory = carpetaPrograma
            ' The replaced executable is started from the program folder before this process
            ' exits.
            System.Diagnostics.Process.Start(pi)
            ' Exit(0) ends the whole process at once, so the lines after it do not run.
            System.Environment.Exit(0)
            estado = "Hecho!"
        Catch ex As Exception
            ' On any failure of the executable update, the error is shown and End terminates the
            ' program.
            MessageBox.Show(String.Format("Error during upgrade.{0}{1}", vbCrLf, ex.Message))

            End
        End Try

        tmrBarra.Stop()
        tmrBarra.Enabled = False
        Barra.Value = 0
        Barra.Visible = False
        Application.DoEvents()
    End Sub

End Class
