''' <summary>
''' Datos de la conexión con la base de datos del TPV que se sincroniza. El que la abre rellena los
''' campos con los datos que fallaron; al aceptar se guardan en el registro y se prueba la conexión.
''' </summary>
Public Class dlgConfigSQLTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True sólo tras una prueba de conexión correcta.
    ''' </summary>
    Public ok As Boolean

    Private Sub txtServidor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub

    Private Sub txtBaseDatos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseDatos.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub

    Private Sub txtContraseña_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContraseña.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub

    Private Sub dlgConfigSQLTPV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
    End Sub

    Private Sub dlgConfigSQLTPV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    ''' <summary>
    ''' The key is opened for writing under LocalMachine and created if it is missing. If that
    ''' throws, for example for lack of rights, the same path is used under CurrentUser.
    ''' </summary>
    Private Sub GuardarRegistro()
        Dim RegSys As Microsoft.Win32.RegistryKey

        Try
            RegSys = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL", True)
            If RegSys Is Nothing Then
                RegSys = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
            End If
        Catch ex As Exception
            RegSys = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL", True)
            If RegSys Is Nothing Then
                RegSys = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\SQL")
            End If
        End Try

        ' Values are written only when one of the two attempts returned a key. Otherwise nothing
        ' is saved and no message is shown.
        If Not RegSys Is Nothing Then
            ' The value names end in TPV, which keeps them apart from other values that may share
            ' this key.
            RegSys.SetValue("ServidorTPV", txtServidor.Text)
            RegSys.SetValue("baseTPV", txtBaseDatos.Text)
            RegSys.SetValue("UsuarioTPV", txtUsuario.Text)
            RegSys.SetValue("ContraseñaTPV", txtContraseña.Text)
            RegSys.Close()
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Los datos se guardan antes de la prueba, así se conserva lo escrito aunque falle.
        GuardarRegistro()

        ' DataBaseTPV is changed before the test, so it keeps the new name even when the
        ' connection fails.
        DataBaseTPV = txtBaseDatos.Text
        Dim ocurrioError As Boolean = False
        Dim msgError As String = ""
        Try
            ' ConexionTPV is replaced with a connection built by CadenaConexionSQL before it is
            ' opened, so it keeps the new settings whatever the result.
            ConexionTPV = New SqlClient.SqlConnection(CadenaConexionSQL(txtServidor.Text, txtUsuario.Text, txtContraseña.Text, txtBaseDatos.Text, 30))
            ' Open and Close only test the settings. Any failure is caught and reported below.
            ConexionTPV.Open()
            ConexionTPV.Close()
        Catch ex As Exception
            ocurrioError = True
            msgError = ex.Message
        End Try

        ' On failure the dialog stays open with the focus on the server box and ok is not set. The
        ' registry already holds the new values.
        If ocurrioError Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbCrLf & msgError & vbCrLf & "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
            SetFocus2(txtServidor)
        Else
            ok = True
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

End Class
