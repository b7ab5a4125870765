''' <summary>
''' Collects the settings for sending articles to a TPV database: the sending mode, the article
''' range or list, the destination, and the SQL Server connection details. On load, the connection
''' fields are filled from the registry. On Aceptar, the mode is read from the radio buttons and an
''' interval is validated. The connection details are then written back to the registry, and a test
''' connection is opened and closed. Results stay in the public fields for reading after the form
''' closes, and ok becomes True only when the test connection succeeds.
''' </summary>
Public Class dlgTipoEnvioTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' tipoEnvio is 0 for rbUnico, 1 for rbTodos, 2 for the interval and 3 for loose articles;
    ''' Articulos is only assigned in mode 3, and destino is the index chosen in cbDestino.
    ''' </summary>
    Public destino As Integer, tipoEnvio As Integer, NArticuloIni As Integer, NArticuloFin As Integer, Articulos As String
    ''' <summary>
    ''' Cancel sets this to False; closing the form any other way leaves its previous value, which
    ''' is False for a new instance.
    ''' </summary>
    Public ok As Boolean

    Private Sub dlgTipoEnvioTPV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgTipoEnvioTPV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        cbDestino.SelectedIndex = 0  'pongo como destino directamente a la baso de datos
        ' Runs after the destination index is set, so the connection boxes show the stored or
        ' default values when the form appears.
        LeerRegistro()

    End Sub

    ''' <summary>
    ''' The four connection boxes pass 55 to FormatoTextBox, the article code boxes pass 1 and the
    ''' loose list passes 2.
    ''' </summary>
    Private Sub txtServidor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtBaseDatos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBaseDatos.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtContraseña_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContraseña.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    ''' <summary>
    ''' Fills the four connection boxes from the registry, using the machine-wide key and falling
    ''' back to the current user's key if opening or creating it throws. For example, if the key
    ''' exists but has no ServidorTPV value, the server box gets "(Local)".
    ''' </summary>
    Private Sub LeerRegistro()
        Dim RegSys As Microsoft.Win32.RegistryKey

        Try
            ' Opening with write access makes an access-denied failure surface here, which is what
            ' sends control to the per-user fallback.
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

        If Not RegSys Is Nothing Then
            ' Each value missing from the key is replaced by the default passed to GetValue.
            txtServidor.Text = RegSys.GetValue("ServidorTPV", "(Local)")
            txtBaseDatos.Text = RegSys.GetValue("baseTPV", "TPVStandar")
            txtUsuario.Text = RegSys.GetValue("UsuarioTPV", "sa")
            txtContraseña.Text = RegSys.GetValue("ContraseñaTPV", "1234")
        End If

        RegSys.Close()
    End Sub

    ''' <summary>
    ''' Uses the same machine-then-user lookup as LeerRegistro, so the values are written where the
    ''' next load will look for them under the same permissions.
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

        If Not RegSys Is Nothing Then
            RegSys.SetValue("ServidorTPV", txtServidor.Text)
            RegSys.SetValue("baseTPV", txtBaseDatos.Text)
            RegSys.SetValue("UsuarioTPV", txtUsuario.Text)
            RegSys.SetValue("ContraseñaTPV", txtContraseña.Text)
            RegSys.Close()
        End If
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: choose the mode, validate the interval, store destino, save to
    ''' the registry, then test the connection. Any failed step exits with the form still open.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbUnico.Checked Then
            ' For modes 0, 1 and 3 NArticuloIni and NArticuloFin are not set here, so the check
            ' below applies only to mode 2.
            tipoEnvio = 0
        Else
            If rbTodos.Checked Then
                tipoEnvio = 1
            Else
                If rbArticulosSueltos.Checked Then
                    tipoEnvio = 3
                    Articulos = txtSueltos.Text
                Else
                    ' Interval mode: a start code is required, and a blank end code means "up to
                    ' the highest NArticulo in Articulos".
                    tipoEnvio = 2
                    If lbCodigo.Text = "" Then
                        MsgBox("Debe indicar un articulo inicial para poder exportarlos.")
                        Exit Sub
                    End If
                    If lbCodigo2.Text = "" Then
                        'Para el articulo final introduzco el le mayor
                        Dim dataAux As DataSet
                        ' For example, a start of 5, a blank end and a highest article number of
                        ' 120 give the range 5 to 120. If the query returns no row, NArticuloFin
                        ' keeps its earlier value.
                        ModuloComun.ConsultaSQL("Select max(NArticulo) from Articulos", dataAux)
                        If dataAux.Tables(0).Rows.Count > 0 Then NArticuloFin = ModuloComun.ExtraeCampo(dataAux.Tables(0).Rows(0).Item(0), 0)
                    Else
                        ' Both code boxes must hold text that CInt can convert to an integer.
                        NArticuloFin = CInt(lbCodigo2.Text)
                    End If

                    NArticuloIni = CInt(lbCodigo.Text)
                End If
            End If
        End If


        ' For example, a start of 10 and an end of 4 show the message, and no registry write or
        ' connection test happens.
        If tipoEnvio = 2 AndAlso NArticuloFin < NArticuloIni Then
            MsgBox("El articulo final no puede ser anterior al articulo inicial para poder exportarlos.")
            Exit Sub
        End If

        destino = cbDestino.SelectedIndex

        ' Saving comes before the connection test, so the entered details are kept even when the
        ' test fails.
        GuardarRegistro()

        Dim cadenaConex As String
        cadenaConex = CadenaConexionSQL(txtServidor.Text, txtUsuario.Text, txtContraseña.Text, txtBaseDatos.Text, 0, False)

        ' DataBaseTPV and ConexionTPV are not fields of this form, so they keep the database name
        ' and the connection object after it closes; the connection is left closed.
        DataBaseTPV = txtBaseDatos.Text
        Dim error_conex As Boolean, Mensage As String = ""
        Try
            ConexionTPV = New SqlClient.SqlConnection(cadenaConex)
            ' Opening and immediately closing only proves that the server, database and
            ' credentials are accepted.
            ConexionTPV.Open()
            ConexionTPV.Close()
        Catch ex As Exception
            error_conex = True
            Mensage = ex.Message
        End Try

        If error_conex Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" &
                Chr(13) & Chr(10) & Mensage & Chr(13) & Chr(10) &
                "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
            ' On failure the dialog stays open with ok unchanged, and focus returns to the server
            ' box for correction.
            SetFocus2(txtServidor)
            Exit Sub
        End If

        'Si llego aquí es que la conexion a la base de datos era correcta
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnBuscarServidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarServidor.Click
        ' The server box is only replaced when the list dialog returns OK; its selected item is
        ' copied as it stands.
        Dim dlgs As New dlgListaSQLServ
        dlgs.Owner = Me

        If dlgs.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtServidor.Text = dlgs.lstServidores.SelectedItem
        End If
    End Sub
    Private Sub btnBuscarBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarBD.Click
        Dim dlgs As dlgListaBaseDatos
        ' The database list depends on a server name, so an empty server box only shows a hint.
        If txtServidor.Text <> "" Then
            dlgs = New dlgListaBaseDatos
            dlgs.Owner = Me
            dlgs.Servidor = txtServidor.Text
            If dlgs.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtBaseDatos.Text = dlgs.lstBases.SelectedItem
            End If
        Else
            MsgBox("Introduzca un nombre de servidor para consultar las bases de datos", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub rbIntervalo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIntervalo.CheckedChanged
        ' The interval panel is visible only while interval mode is selected.
        If rbIntervalo.Checked Then
            pIntervalo.Visible = True


        Else
            pIntervalo.Visible = False
        End If
    End Sub

    Private Sub lbCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub lbCodigo2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCodigo2.TextChanged
        FormatoTextBox(sender, 1)

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSueltos.TextChanged
        FormatoTextBox(sender, 2)
    End Sub

    Private Sub rbUnico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUnico.CheckedChanged

    End Sub

    Private Sub rbTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTodos.CheckedChanged

    End Sub

    Private Sub rbArticulosSueltos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbArticulosSueltos.CheckedChanged
        ' The loose-article panel is shown and its box focused only while that mode is selected.
        If rbArticulosSueltos.Checked Then
            pSueltos.Visible = True
            txtSueltos.Focus()

        Else
            pSueltos.Visible = False
        End If
    End Sub
End Class
