Imports System.Net.Mail
''' <summary>
''' Envío de un correo, con los archivos adjuntos que dé el llamador, por el servidor SMTP de una de
''' las cuentas de correo del operario actual (CuentasCorreo, en la ficha del operario). Se ofrece
''' la cuenta predefinida.
''' </summary>
Public Class dlgCorreo
    Public Para As String
    Public Asunto As String
    ' Rutas de los archivos adjuntos; las vacías no cuentan.
    Public Archivos() As String
    ' El llamador dice si el documento adjunto va valorado; el adjunto ya viene hecho.
    Public Valorado As Boolean

    Private Cuentas As DataTable

    Private Sub dlgCorreo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cuentas = ConsultaSQLParametros("SELECT Nombre, Servidor, Usuario, Password, Predefinido FROM CuentasCorreo WHERE NOperario=@p0 ORDER BY Indice", Format(CInt(NOperarioActual), "0000"))
        cbCuenta.Items.Clear()
        For Each Fila As DataRow In Cuentas.Rows
            cbCuenta.Items.Add(ExtraeCampo(Fila("Nombre"), ""))
            If ExtraeCampo(Fila("Predefinido"), "") = "1" Or cbCuenta.SelectedIndex < 0 Then cbCuenta.SelectedIndex = cbCuenta.Items.Count - 1
        Next
        txtPara.Text = Para
        txtAsunto.Text = Asunto
        lstArchivos.Items.Clear()
        If Archivos IsNot Nothing Then
            For Each Archivo As String In Archivos
                If Archivo <> "" Then lstArchivos.Items.Add(Archivo)
            Next
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cbCuenta.SelectedIndex < 0 Then
            MsgBox("No hay definida ninguna cuenta de correo para el operario." & vbNewLine & "Indíquela en la ficha del operario, pestaña 'Cuentas de Correo'", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Trim(txtPara.Text) = "" Then
            MsgBox("Debe introducir el destinatario del correo", MsgBoxStyle.Exclamation)
            txtPara.Focus()
            Exit Sub
        End If

        Dim Cuenta As DataRow = Cuentas.Rows(cbCuenta.SelectedIndex)
        Try
            ' Varios destinatarios van separados por comas o por punto y coma.
            Dim Mensaje As New MailMessage(ExtraeCampo(Cuenta("Nombre"), ""), Replace(Trim(txtPara.Text), ";", ","))
            Mensaje.Subject = txtAsunto.Text
            Mensaje.Body = txtCuerpo.Text
            For Each Archivo As String In lstArchivos.Items
                Mensaje.Attachments.Add(New Attachment(Archivo))
            Next
            Dim ClienteSmtp As New SmtpClient(ExtraeCampo(Cuenta("Servidor"), ""))
            If ExtraeCampo(Cuenta("Usuario"), "") <> "" Then
                ClienteSmtp.Credentials = New System.Net.NetworkCredential(CStr(ExtraeCampo(Cuenta("Usuario"), "")), CStr(ExtraeCampo(Cuenta("Password"), "")))
            End If
            ClienteSmtp.Timeout = 120000
            ClienteSmtp.Send(Mensaje)
            ' Suelta los adjuntos para que el llamador pueda borrarlos.
            Mensaje.Dispose()
        Catch exc As Exception
            MsgBox("No se ha podido enviar el correo: " & exc.Message & vbNewLine & If(exc.InnerException Is Nothing, "", exc.InnerException.Message), MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgCorreo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then btnCancelar.PerformClick()
    End Sub

End Class
