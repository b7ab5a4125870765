''' <summary>
''' Dialog that lets the user choose a file path and enter a password. On load it shows the current
''' values from the shared RutaArchivoBaselec and ContraseñaBaselec. On accept it writes both to the
''' registry and back into those variables. The caller reads Ok after the dialog closes to tell
''' accept from cancel.
''' </summary>
Public Class dlgConfigTraspaso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True only by Button1. Escape closes without touching it, so it keeps its earlier value,
    ''' which is False for a new form.
    ''' </summary>
    Public Ok As Boolean

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Cancelar

        Ok = False
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim objRegistro As Microsoft.Win32.RegistryKey

        ' If opening or creating the key under LocalMachine throws, for example for lack of write
        ' access, the Catch tries the same key path under CurrentUser instead.
        Try
            objRegistro = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec", True)
            If objRegistro Is Nothing Then
                objRegistro = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec")
            End If
        Catch exc As Exception
            objRegistro = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec", True)
            If objRegistro Is Nothing Then
                objRegistro = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaBaselec")
            End If
        End Try

        If Not objRegistro Is Nothing Then
            objRegistro.SetValue("Ruta", lbRuta.Text)
            objRegistro.SetValue("Contraseña", txtContraseña.Text)
            objRegistro.Close()
        End If

        ' The shared variables are updated even when no key was obtained, so the new values still
        ' apply for this session.
        RutaArchivoBaselec = lbRuta.Text
        ContraseñaBaselec = txtContraseña.Text

        Me.Ok = True
        Me.Close()

    End Sub

    Private Sub dlgConfigFax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbRuta.Text = RutaArchivoBaselec
        txtContraseña.Text = ContraseñaBaselec

    End Sub

    Private Sub dlgConfigFax_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape and Enter pressed with Shift are ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click

        ' Cancelling the file dialog keeps the previous path.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            lbRuta.Text = OpenFileDialog1.FileName

        End If
    End Sub
End Class
