Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports ModuloComun

Public Class dlgConfigRutaPresupuestos
    ''' <summary>
    ''' True only after Button1 saves the path; Button2 sets it False, and closing with Escape
    ''' leaves its current value.
    ''' </summary>
    Public Ok As Boolean

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Button2.Click
        Me.Ok = False
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Button1.Click
        'grabamos la ruta de presupuestos
        'y aceptamos el formulario
        Dim objReg As RegistryKey
        
        ' The machine-wide key is opened writable first and created if absent; any exception there
        ' switches to the same path under the current user.
        Try
            objReg = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos", True)
            If objReg Is Nothing Then
                objReg = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos")
            End If

        Catch ex As Exception
            objReg = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos", True)
            If objReg Is Nothing Then
                objReg = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\RutaPresupuestos")
            End If
        End Try
        ' The registry write is skipped when no key was obtained, but the path is still copied to
        ' RutaPresupuestos and the dialog still reports Ok.
        If Not (objReg Is Nothing) Then
            objReg.SetValue("Ruta", lbRuta.Text)
            objReg.Close()
        End If
        RutaPresupuestos = lbRuta.Text

        Me.Ok = True
        Me.Close()
    End Sub

    Private Sub dlgConfigFax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RutaPresupuestos is the same shared value Button1 updates, so reopening the dialog shows
        ' the last saved path.
        lbRuta.Text = RutaPresupuestos
    End Sub
    Private Sub dlgConfigFax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Key handling applies only without Shift: Escape closes without touching Ok, and Enter is
        ' handed to SendEnter.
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

        ' Only an accepted choice replaces the shown path, and nothing is stored until Button1 is
        ' pressed.
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            lbRuta.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
End Class
