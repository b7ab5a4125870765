' Edits, tests and stores the SQL Server connection settings (server, database, user, password)
' kept in the first row of dsConex.ConexionSQL. The caller sets principal before the form loads,
' because Load reads it. When principal is True, the database name goes to the basePrincipal
' column and the tested connection to conexionPrincipal; when it is False, they go to base and
' Conexion. On Accept, a connection string is built with CadenaConexionSQL and opened as a test.
' Only after a successful test are the settings saved and BaseDatosApli and BaseConectada updated,
' with ok telling the caller the result.
Imports System.Data.SqlClient

Public Class dlgConfigSQL
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Picks the column and the global connection that Accept works with. It must be set before
    ''' Show, since LeerRegistro reads it during Load.
    ''' </summary>
    Public principal As Boolean
    ''' <summary>
    ''' Becomes True only after a successful connection test in Accept. Cancel sets it to False.
    ''' </summary>
    Public ok As Boolean

    Private Sub txtServidor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtBaseDatos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseDatos.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtContraseña_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContraseña.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgConfigSQL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The style is applied before the boxes are filled, so the text set by LeerRegistro lands
        ' in boxes that already have their final look.
        CambiarEstilo(Me)
        LeerRegistro()
    End Sub

    Private Sub dlgConfigSQL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    ''' <summary>
    ''' Only row 0 of ConexionSQL is read. Each stored field is passed to ExtraeCampo together with
    ''' the value that the no-row branch uses.
    ''' </summary>
    Private Sub LeerRegistro()
        If dsConex.ConexionSQL.Rows.Count > 0 Then
            txtServidor.Text = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Servidor"), "(local)\QUAVORIA")
            If principal = True Then
                txtBaseDatos.Text = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("basePrincipal"), "GestServicios")
            Else
                txtBaseDatos.Text = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("base"), "GestServicios")
            End If

            txtUsuario.Text = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Usuario"), "sa")
            txtContraseña.Text = ExtraeCampo(dsConex.ConexionSQL.Rows(0).Item("Contraseña"), "1234")
        Else
            txtServidor.Text = "(local)\QUAVORIA"
            If principal = True Then
                txtBaseDatos.Text = "GestServicios"
            Else
                txtBaseDatos.Text = "GestServicios"
            End If
            txtUsuario.Text = "sa"
            txtContraseña.Text = "1234"
        End If
    End Sub

    ''' <summary>
    ''' Writes back into row 0 when it exists, touching only the database column that matches
    ''' principal, so the other database name stays as it was.
    ''' </summary>
    Private Sub GuardarRegistro()
        If dsConex.ConexionSQL.Rows.Count > 0 Then
            dsConex.ConexionSQL.Rows(0).Item("Servidor") = txtServidor.Text
            If principal = True Then
                dsConex.ConexionSQL.Rows(0).Item("basePrincipal") = txtBaseDatos.Text
            Else
                dsConex.ConexionSQL.Rows(0).Item("base") = txtBaseDatos.Text
            End If

            dsConex.ConexionSQL.Rows(0).Item("Usuario") = txtUsuario.Text
            dsConex.ConexionSQL.Rows(0).Item("Contraseña") = txtContraseña.Text
        Else
            ' The row arguments are server, base, user, password and basePrincipal. For example,
            ' with principal True and the database "Ventas", base is stored as "" and
            ' basePrincipal as "Ventas".
            dsConex.ConexionSQL.AddConexionSQLRow(txtServidor.Text, IIf(principal = True, "", txtBaseDatos.Text), txtUsuario.Text, txtContraseña.Text, IIf(principal = True, txtBaseDatos.Text, ""))
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim CadConex As String
        ' Uses the same builder as btnCopia. The only difference is that Accept names the database
        ' from the box.
        CadConex = CadenaConexionSQL(txtServidor.Text, txtUsuario.Text, txtContraseña.Text, txtBaseDatos.Text, 30, False)

        Dim ocurrioError As Boolean = False
        Dim msgError As String = ""
        If principal Then
            Try
                Dim Prueba As New SqlConnection(CadConex)
                ' Open followed at once by Close only checks the settings; the connection object
                ' goes to the global only when they work.
                Prueba.Open()
                Prueba.Close()
                conexionPrincipal = Prueba
            Catch ex As Exception
                ocurrioError = True
                msgError = ex.Message
            End Try
            If ocurrioError Then
                MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & Chr(13) & Chr(10) & msgError & Chr(13) & Chr(10) & "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
                SetFocus2(txtServidor)
                Exit Sub
            Else
                ok = True
                ' Close does not end this handler, so the code carries on to GuardarRegistro
                ' below.
                Me.Close()
            End If

        Else
            Try
                Dim Prueba As New SqlConnection(CadConex)
                Prueba.Open()
                Prueba.Close()
                ' The open test works like the principal branch, but the connection goes to
                ' Conexion instead of conexionPrincipal.
                Conexion = Prueba
            Catch ex As Exception
                ocurrioError = True
                msgError = ex.Message
            End Try

            If ocurrioError Then
                MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & Chr(13) & Chr(10) & msgError & Chr(13) & Chr(10) & "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
                SetFocus2(txtServidor)
                Exit Sub
            Else
                ok = True
                ' As above, execution continues after Close to save the settings.
                Me.Close()
            End If
        End If

        ' Only settings that passed the test are kept (a failed test has left above), so Cancel
        ' after a failed test leaves the stored settings and the globals as they were.
        GuardarRegistro()
        ' Both globals get the box value whether principal is True or False.
        BaseDatosApli = txtBaseDatos.Text
        BaseConectada = txtBaseDatos.Text

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopia.Click
        Dim CadConex As String
        ' Connects to Master instead of the database in the box, so the test does not depend on
        ' the chosen database existing.
        CadConex = CadenaConexionSQL(txtServidor.Text, txtUsuario.Text, txtContraseña.Text, "Master", 30, False)
        BaseDatosApli = txtBaseDatos.Text
        Dim ocurrioError As Boolean = False
        Dim msgError As String = ""
        Try
            ' Conexion and BaseDatosApli are replaced before the test, and they keep the new
            ' values even when Open throws.
            Conexion = New SqlConnection(CadConex)
            Conexion.Open()
            Conexion.Close()
            ' The backup dialog opens only after the test connection has opened and closed without
            ' an error.
            Dim copia As New dlgCopiasSeguridad
            copia.Owner = Me
            copia.ShowDialog()
        Catch ex As Exception
            ocurrioError = True
            msgError = ex.Message
            MsgBox("No se ha podido establecer una conexión con el servidor de base de " & _
            "datos, compruebe que los datos introducidos sean corectos" & vbCrLf & "Error: " _
            & msgError, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnBuscarServidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarServidor.Click
        Dim frmConfig As New dlgListaSQLServ
        frmConfig.Owner = Me
        ' The chosen item is copied into the box only when the list dialog returns OK.
        If frmConfig.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtServidor.Text = frmConfig.lstServidores.SelectedItem
        End If
    End Sub

    Private Sub btnBuscarBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarBD.Click
        ' An empty server name is rejected here, so the database list dialog is never given a
        ' blank Servidor.
        If txtServidor.Text <> "" Then
            Dim frmConfig As New dlgListaBaseDatos
            frmConfig.Owner = Me
            frmConfig.Servidor = txtServidor.Text
            If frmConfig.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtBaseDatos.Text = frmConfig.lstBases.SelectedItem
            End If
        Else
            MsgBox("Introduzca un nombre de servidor para consultar las bases de datos", MsgBoxStyle.Information)
        End If
    End Sub

End Class
