' Loads the shop settings from datosTienda.xml beside the executable into the shared
' dsTiendaOnline dataset, then tests the MySQL database they describe. Connection values come from
' the first row of its ConexionMySQL table. If the test fails, or the user picks the MySQL menu
' item, dlgConfigMySQL opens modally with those values filled in. MSConexion is left holding the
' configured, closed connection.
Imports System.IO
Public Class dlgAsignacionCampos
    Private Sub dlgAsignacionCampos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing file leaves an empty dataset, so ConexionMySQLTienda uses its built-in
        ' defaults.
        If Not File.Exists(Application.StartupPath & "\datosTienda.xml") Then
            dsTiendaOnline = New dsTienda
        Else
            dsTiendaOnline = New dsTienda
            dsTiendaOnline.ReadXml(Application.StartupPath & "\datosTienda.xml")
        End If
        ConexionMySQLTienda()
    End Sub

    Private Sub ConexionMySQLTienda()
        Dim _servidor As String
        Dim _base As String
        Dim _conexionMySQL As String
        Dim _usuario As String
        Dim _contraseña As String
        ' Only row 0 is read. The Else branch repeats the values passed to ExtraeCampo, so with no
        ' row the server is (local), the database tienda, the user root, and the password empty.
        If dsTiendaOnline.ConexionMySQL.Rows.Count > 0 Then
            _servidor = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Servidor"), "(local)")
            _base = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Base"), "tienda")
            _usuario = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Usuario"), "root")
            _contraseña = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Contraseña"), "")
        Else
            _servidor = "(local)"
            _base = "tienda"
            _usuario = "root"
            _contraseña = ""
        End If

        ' The builder escapes special characters in the password, so none need quoting by hand.
        Dim _csb As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder
        _csb.Server = _servidor
        _csb.UserID = _usuario
        _csb.Password = _contraseña
        _csb.Database = _base
        _conexionMySQL = _csb.ConnectionString

        Dim _error As Boolean = False
        Dim _mensajeError As String = ""
        ' Opening and closing at once only tests reachability. A failure is recorded, not thrown,
        ' so the message shows after Finally has closed the connection.
        Try
            MSConexion = New MySql.Data.MySqlClient.MySqlConnection(_conexionMySQL)
            MSConexion.Open()
            MSConexion.Close()
        Catch ex As Exception
            _error = True
            _mensajeError = ex.Message
        Finally
            If MSConexion IsNot Nothing Then MSConexion.Close()
        End Try
        If _error Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbNewLine & _mensajeError & vbNewLine & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            Dim f As New dlgConfigMySQL
            f.Owner = Me
            f.txtServidor.Text = _servidor
            f.txtBaseDatos.Text = _base
            f.txtUsuario.Text = _usuario
            f.txtContraseña.Text = _contraseña
            f.ShowDialog()
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub MySQLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MySQLToolStripMenuItem.Click
        Dim f As New dlgConfigMySQL
        f.Owner = Me
        ' With no stored row, the dialog's fields keep their default contents.
        If dsTiendaOnline.ConexionMySQL.Rows.Count > 0 Then
            f.txtServidor.Text = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Servidor"), "(local)")
            f.txtBaseDatos.Text = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Base"), "tienda")
            f.txtUsuario.Text = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Usuario"), "root")
            f.txtContraseña.Text = ExtraeCampo(dsTiendaOnline.ConexionMySQL.Rows(0).Item("Contraseña"), "")
        End If
        f.ShowDialog()
    End Sub
End Class
