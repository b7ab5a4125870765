''' <summary>
''' Datos de la conexión con la base de datos MySQL de la tienda online. Al aceptar se guardan en
''' datosTienda.xml junto al programa y se prueba la conexión.
''' </summary>
Public Class dlgConfigMySQL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True sólo tras una prueba de conexión correcta.
    ''' </summary>
    Public ok As Boolean

    ''' <summary>
    ''' All four boxes pass each change through FormatoTextBox with the Texto format.
    ''' </summary>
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

    Private Sub dlgConfigMySQL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
    End Sub

    Private Sub dlgConfigMySQL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter is handed to SendEnter. Escape is not handled here, so cancelling needs the
        ' button.
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    ''' <summary>
    ''' The dataset keeps a single connection row. If a row exists, its first row is updated,
    ''' otherwise a row is added. The whole dsTiendaOnline dataset is then written to the startup
    ''' folder, not only this table.
    ''' </summary>
    Private Sub GuardarDatos()
        If dsTiendaOnline.ConexionMySQL.Rows.Count > 0 Then
            dsTiendaOnline.ConexionMySQL.Rows(0).Item("Servidor") = txtServidor.Text
            dsTiendaOnline.ConexionMySQL.Rows(0).Item("Base") = txtBaseDatos.Text
            dsTiendaOnline.ConexionMySQL.Rows(0).Item("Usuario") = txtUsuario.Text
            dsTiendaOnline.ConexionMySQL.Rows(0).Item("Contraseña") = txtContraseña.Text
        Else
            dsTiendaOnline.ConexionMySQL.AddConexionMySQLRow(txtServidor.Text, txtBaseDatos.Text, txtUsuario.Text, txtContraseña.Text)
        End If
        dsTiendaOnline.WriteXml(Application.StartupPath & "\datosTienda.xml")
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Los datos se guardan antes de la prueba, así se conserva lo escrito aunque falle.
        GuardarDatos()

        ' The error is only recorded inside the Try, and the message box is shown after it.
        Dim ocurrioError As Boolean = False
        Dim msgError As String = ""
        Try
            ' The builder assembles the connection string from the four fields instead of joining
            ' them by hand.
            Dim csb As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder
            csb.Server = txtServidor.Text
            csb.UserID = txtUsuario.Text
            csb.Password = txtContraseña.Text
            csb.Database = txtBaseDatos.Text
            ' MSConexion is replaced before Open, so after a failed test it still holds the new,
            ' unopened connection.
            MSConexion = New MySql.Data.MySqlClient.MySqlConnection(csb.ConnectionString)
            ' The connection is opened and closed at once, which is only a test of the settings.
            MSConexion.Open()
            MSConexion.Close()
        Catch ex As Exception
            ocurrioError = True
            msgError = ex.Message
        End Try

        ' On failure the dialog stays open with the focus on the server box and ok is not set, so
        ' the caller can tell it failed.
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
