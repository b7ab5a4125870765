Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Lista los servidores SQL de la red para elegir uno. El que la abre lee lstServidores.SelectedItem
''' cuando devuelve OK.
''' </summary>
Public Class dlgListaSQLServ
    Inherits System.Windows.Forms.Form

    Private Sub dlgListaSQLServ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        Me.Cursor = Cursors.WaitCursor
        BuscarServidores()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Pregunta al servicio SQL Browser (puerto UDP 1434) de los equipos de la red y de este equipo.
    ''' Cada respuesta trae sus instancias: ServerName;EQUIPO;InstanceName;INSTANCIA;...;; una tras
    ''' otra. La instancia por defecto (MSSQLSERVER) se nombra sólo con el equipo.
    ''' </summary>
    Private Sub BuscarServidores()
        lstServidores.Items.Clear()
        Using Udp As New UdpClient()
            Udp.EnableBroadcast = True
            Udp.Client.ReceiveTimeout = 2000
            Dim Peticion() As Byte = {2}
            Try
                Udp.Send(Peticion, Peticion.Length, New IPEndPoint(IPAddress.Broadcast, 1434))
            Catch ex As SocketException
                ' Sin red sólo se pregunta a este equipo.
            End Try
            Udp.Send(Peticion, Peticion.Length, New IPEndPoint(IPAddress.Loopback, 1434))
            Try
                Do
                    Dim Origen As New IPEndPoint(IPAddress.Any, 0)
                    Dim Respuesta() As Byte = Udp.Receive(Origen)
                    If Respuesta.Length > 3 AndAlso Respuesta(0) = 5 Then
                        Dim Texto As String = System.Text.Encoding.ASCII.GetString(Respuesta, 3, Respuesta.Length - 3)
                        For Each Instancia As String In Texto.Split(New String() {";;"}, StringSplitOptions.RemoveEmptyEntries)
                            Dim Campos() As String = Instancia.Split(";"c)
                            Dim Equipo As String = "", NombreInstancia As String = ""
                            For i As Integer = 0 To Campos.Length - 2 Step 2
                                If Campos(i) = "ServerName" Then Equipo = Campos(i + 1)
                                If Campos(i) = "InstanceName" Then NombreInstancia = Campos(i + 1)
                            Next
                            If NombreInstancia <> "" And NombreInstancia <> "MSSQLSERVER" Then Equipo = Equipo & "\" & NombreInstancia
                            If Equipo <> "" And Not lstServidores.Items.Contains(Equipo) Then lstServidores.Items.Add(Equipo)
                        Next
                    End If
                Loop
            Catch ex As SocketException
                ' Pasado el tiempo de espera ya no llegan más respuestas.
            End Try
        End Using
        If lstServidores.Items.Count = 0 Then
            MsgBox("No se ha encontrado ningún servidor SQL en la red.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If lstServidores.SelectedItem Is Nothing Then
            MsgBox("Seleccione un servidor de la lista", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lstServidores_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstServidores.DoubleClick
        btnAceptar.PerformClick()
    End Sub

End Class
