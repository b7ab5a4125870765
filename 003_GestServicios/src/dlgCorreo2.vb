' Emails either an article sheet or an order as a PDF attachment. The caller fills the public
' fields before showing the dialog, and the Load handler uses them to prefill the recipient and
' subject. The accept button sends through EnviarFicha or EnviaPedido and then closes the dialog.
' Both senders export the chosen report to a fixed PDF in the startup folder and read the sender
' address, SMTP host, credentials and copy flag from the first DatosEmpresa row. They send only
' when the recipient, sender and server are all non-empty; otherwise they report each missing
' value.
Imports System.Net.Mail
Public Class dlgCorreo2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Para and NPedido are read only in the Load handler, and only when tipoEnvio is not "Ficha":
    ''' one fills the recipient box and the other completes the subject.
    ''' </summary>
    Public Para, NPedido As String
    ''' <summary>
    ''' The order is exported from ped when Valorado is True and from pedsinvalorar otherwise, and
    ''' ficha is exported only for "Ficha". The report needed by the chosen path must be set before
    ''' accepting, because ExportToDisk is called on it directly.
    ''' </summary>
    Public ped As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public pedsinvalorar As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public ficha As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public Articulo As String
    Public Valorado As Boolean

    ''' <summary>
    ''' The comparison is an exact match with "Ficha". Any other value, including Nothing, takes the
    ''' order path both on load and on accept.
    ''' </summary>
    Public tipoEnvio As String  'Pedido - Ficha

    ''' <summary>
    ''' The dialog closes whether or not the send worked, because both senders catch their own
    ''' errors and show them in message boxes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Select Case tipoEnvio
            Case "Ficha"
                EnviarFicha()
            Case Else
                EnviaPedido()
        End Select

        Me.Close()
    End Sub
    Private Sub EnviarFicha()
        Dim Servidor As New Data.DataSet
        Dim Datos As New DataSet1
        Dim Direccion As String = ""
        Dim DireccionEmp As String = ""
        Dim EnvioCopia As Boolean

        Dim ServCorreo As String = ""
        Dim UsuCorreo As String = ""
        Dim ClaveCorreo As String = ""


        ' The export runs before the settings are read and the addresses are checked, so the PDF
        ' is written even when sending is later refused. The fixed name means each export
        ' overwrites the previous file.
        ficha.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Application.StartupPath & "\" & "ficha" & ".pdf")
        Direccion = txtPara.Text

        Try
            ' Only the first row is used. If the table is empty or the query throws (shown as
            ' Error0), the settings keep their defaults of "" and False, and the checks below then
            ' report the missing values.
            ConsultaSQL("SELECT eMail,ServCorreo,Usuario,Clave,EnvioCopia FROM DatosEmpresa", Servidor)
            If Servidor.Tables(0).Rows.Count > 0 Then
                DireccionEmp = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("eMail"), "")
                ServCorreo = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("ServCorreo"), "")
                UsuCorreo = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("Usuario"), "")
                ClaveCorreo = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("Clave"), "")
                EnvioCopia = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("EnvioCopia"), False)
            End If
        Catch exc As Exception
            MsgBox("Error0: " & exc.Message & vbNewLine & If(exc.InnerException Is Nothing, "", exc.InnerException.Message))
        End Try


        ' If any of the three values is empty, nothing is sent, and the Else branch shows one
        ' message for each empty value, so up to three messages appear in turn.
        If Direccion <> "" And DireccionEmp <> "" And ServCorreo <> "" Then
            Try
                ' When EnvioCopia is True, ", " and the company address are appended to the To
                ' text, so the sender also receives the mail. The recipient box can hold several
                ' comma-separated addresses in the same way.
                Using mensaje As New MailMessage(DireccionEmp, Direccion & IIf(EnvioCopia, ", " & DireccionEmp, ""))
                mensaje.Subject = txtAsunto.Text
                mensaje.Attachments.Add(New Attachment(Application.StartupPath & "\" & "ficha" & ".pdf"))
                mensaje.Body = txtCuerpo.Text
                Dim clienteSmtp As New SmtpClient(ServCorreo)
                clienteSmtp.Credentials = New System.Net.NetworkCredential(UsuCorreo, ClaveCorreo)
                ' The timeout is in milliseconds, so 120000 is two minutes. Send is synchronous
                ' and blocks the dialog until it finishes or times out.
                clienteSmtp.Timeout = 120000
                clienteSmtp.Send(mensaje)
                End Using
                Application.DoEvents()
            Catch exc As Exception
                ' Send failures, including a malformed address in txtPara, are shown here as
                ' Error1 together with any inner exception message.
                MsgBox("Error1: " & exc.Message & vbNewLine & If(exc.InnerException Is Nothing, "", exc.InnerException.Message))
            End Try
            Application.DoEvents()
        Else
            If Direccion = "" Then
                MsgBox("No hay definido un e-mail para este cliente", MsgBoxStyle.Information)
            End If
            If DireccionEmp = "" Then
                MsgBox("No hay definido un e-mail origen." & vbNewLine & "Indíquelo en 'Configuración->Configuración de la Aplicación->Datos de Empresa'", MsgBoxStyle.Information)
            End If
            If ServCorreo = "" Then
                MsgBox("No hay definido un servidor de correo saliente." & vbNewLine & "Indíquelo en 'Configuración->Configuración de la Aplicación->Datos de Empresa'", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub EnviaPedido()
        Dim Servidor As New Data.DataSet
        Dim Datos As New DataSet1
        Dim Direccion As String = ""
        Dim DireccionEmp As String = ""
        Dim EnvioCopia As Boolean

        Dim ServCorreo As String = ""
        Dim UsuCorreo As String = ""
        Dim ClaveCorreo As String = ""


        If Valorado = True Then
            ped.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Application.StartupPath & "\" & "Pedido" & ".pdf")
        Else
            pedsinvalorar.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Application.StartupPath & "\" & "Pedido" & ".pdf")
        End If
        Direccion = txtPara.Text

        Try
            ConsultaSQL("SELECT eMail,ServCorreo,Usuario,Clave,EnvioCopia FROM DatosEmpresa", Servidor)
            If Servidor.Tables(0).Rows.Count > 0 Then
                DireccionEmp = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("eMail"), "")
                ServCorreo = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("ServCorreo"), "")
                UsuCorreo = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("Usuario"), "")
                ClaveCorreo = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("Clave"), "")
                EnvioCopia = ExtraeCampo(Servidor.Tables(0).Rows(0).Item("EnvioCopia"), False)
            End If
        Catch exc As Exception
            MsgBox("Error0: " & exc.Message & vbNewLine & If(exc.InnerException Is Nothing, "", exc.InnerException.Message))
        End Try


        If Direccion <> "" And DireccionEmp <> "" And ServCorreo <> "" Then
            Try
                Using mensaje As New MailMessage(DireccionEmp, Direccion & IIf(EnvioCopia, ", " & DireccionEmp, ""))
                mensaje.Subject = txtAsunto.Text
                mensaje.Attachments.Add(New Attachment(Application.StartupPath & "\" & "Pedido" & ".pdf"))
                mensaje.Body = txtCuerpo.Text
                Dim clienteSmtp As New SmtpClient(ServCorreo)
                clienteSmtp.Credentials = New System.Net.NetworkCredential(UsuCorreo, ClaveCorreo)
                clienteSmtp.Timeout = 120000
                clienteSmtp.Send(mensaje)
                End Using
                Application.DoEvents()
            Catch exc As Exception
                MsgBox("Error1: " & exc.Message & vbNewLine & If(exc.InnerException Is Nothing, "", exc.InnerException.Message))
            End Try
            Application.DoEvents()
        Else
            If Direccion = "" Then
                MsgBox("No hay definido un e-mail para este cliente", MsgBoxStyle.Information)
            End If
            If DireccionEmp = "" Then
                MsgBox("No hay definido un e-mail origen." & vbNewLine & "Indíquelo en 'Configuración->Configuración de la Aplicación->Datos de Empresa'", MsgBoxStyle.Information)
            End If
            If ServCorreo = "" Then
                MsgBox("No hay definido un servidor de correo saliente." & vbNewLine & "Indíquelo en 'Configuración->Configuración de la Aplicación->Datos de Empresa'", MsgBoxStyle.Information)
            End If
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' In the "Ficha" case txtPara is left as it is, so the recipient must come from the form
    ''' itself or be typed by the user. The "Ficha" case also retitles the window, while the order
    ''' case keeps the form's own title.
    ''' </summary>
    Private Sub dlgCorreo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case tipoEnvio
            Case "Ficha"
                Me.txtAsunto.Text = "Ficha " & Me.Articulo
                Me.Text = "Envio de ficha de artículo"
            Case Else
                Me.txtPara.Text = Para
                Me.txtAsunto.Text = "Pedido nº " & NPedido
        End Select
    End Sub

    Private Sub txtPara_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPara.TextChanged
        ' The recipient, subject and body boxes all call the same shared routine with the argument
        ' 55 on every text change.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtAsunto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAsunto.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCuerpo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuerpo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
