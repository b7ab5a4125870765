''' <summary>
''' Se muestra al arrancar cuando la librería de licencias no encuentra la licencia de VersionProducto.
''' Activar vuelve a comprobar la licencia de la versión elegida y la guarda en el registro;
''' Versión Demostrativa sigue con la demo (VersionDemostrativa); Salir cierra el programa.
''' </summary>
Public Class dlgActivacionyDemo

    ' Código de la versión con la que sigue el programa ("" en la versión demostrativa).
    Public VersProd As String = ""

    Private Sub dlgActivacionyDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbVersion.SelectedIndex = 0
    End Sub

    Private Sub btnActivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivar.Click
        Dim Codigo As String = Mid(cbVersion.Text, 1, 4)
        Dim licencia As New Controld.Office
        If Not licencia.BusAcPro(Codigo) Then
            MsgBox("No se ha encontrado una licencia válida para esta versión en este equipo.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim llaveReg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\VersionProducto")
        llaveReg.SetValue("VersionProducto", Codigo)
        llaveReg.Close()

        VersionDemostrativa = False
        VersProd = Codigo
        Me.Close()
    End Sub

    Private Sub btnDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDemo.Click
        VersionDemostrativa = True
        VersProd = ""
        Me.Close()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        End
    End Sub

End Class
