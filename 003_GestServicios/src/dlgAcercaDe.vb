' Fills the about dialog when it loads. The version label comes from the application's product
' version, and the configuration label comes from the global flags VersionDemostrativa and
' VersionNornelor. The info button reads the system information tool's path from the local machine
' registry and starts it, showing a message box if anything fails.
Imports Microsoft.Win32

Public Class dlgAcercaDe
    Private Sub dlgAcercaDe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.lblVersion.Text = Application.ProductVersion

        ' The demo flag takes precedence over the edition number. A VersionNornelor outside 1 to 4
        ' leaves the label blank.
        If VersionDemostrativa = True Then
            Me.lblConfiguracion.Text = "DEMO DE GESTIÓN DE SERVICIOS"
        Else
            If VersionNornelor = 1 Then
                Me.lblConfiguracion.Text = "EMPRESAS DE SERVICIOS"
            ElseIf VersionNornelor = 2 Then
                Me.lblConfiguracion.Text = "EMPRESAS DE SERVICIOS ELECTRICOS"
            ElseIf VersionNornelor = 3 Then
                Me.lblConfiguracion.Text = "TIENDAS DE INFORMATICA"
            ElseIf VersionNornelor = 4 Then
                Me.lblConfiguracion.Text = "TIENDAS DE INFORMATICA (VERSION BBDD)"
            End If
        End If


    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim reg As RegistryKey = Nothing
        Dim strPATH As String

        Try
            reg = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Shared Tools\MSINFO")
            If Not reg Is Nothing Then
                ' GetValue returns the "No" default when PATH is absent, so a missing value skips
                ' the launch instead of handing Shell an empty command.
                strPATH = CStr(reg.GetValue("PATH", "No"))
                If strPATH <> "No" Then
                    ' Style 1 is AppWinStyle.NormalFocus, so the tool opens in a normal window
                    ' with focus, and Shell returns without waiting for it.
                    Shell(strPATH, 1)
                End If
            End If


        Catch ex As Exception
            MsgBox("No se ha podido mostrar la información del sistema", MsgBoxStyle.Critical)
        Finally
            ' Runs on success and failure alike to release the registry handle; reg is still
            ' Nothing when the key does not exist.
            If reg IsNot Nothing Then reg.Close()
        End Try

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        System.Diagnostics.Process.Start("www.empresa-servicios.example")
    End Sub
End Class
