' Sends text and control frames to a display over a TCP socket: each public routine builds a
' string and passes it to EnviarTramaVisor_TCP, which ASCII-encodes and sends it.
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Text

Module ComunicacionVisor

    Dim SocketVisor As System.Net.Sockets.Socket
    Dim VisorConectado As Boolean = False
    Public Function EnviaTexto(ByVal Texto As String)
        EnviarTramaVisor_TCP(Texto)

    End Function
    Public Sub BorrarVisor()
        EnviarTramaVisor_TCP("")
    End Sub
    Public Sub EstablecerPosicionVisor(ByVal Posicion As Integer)
        ' Position 0 gives character 49, the digit "1"; position 2 gives "3".
        EnviarTramaVisor_TCP(Chr(4) + Chr(1) + "P" + Chr(49 + Posicion) + Chr(23))
    End Sub
    Public Sub MostrarDemoVisor()
        EnviarTramaVisor_TCP("")
    End Sub

    Public Function EnviarTramaVisor_TCP(ByVal Trama As String) As String
        Dim Exito As Boolean = False
        Dim DatosEnviar() As Byte
        Dim Respuesta As String
        Dim DatosRecibidos As Integer
        Dim Datos(1024) As Byte
        Try
            Do While Not Exito
                DatosEnviar = System.Text.Encoding.ASCII.GetBytes(Trama)
                ' A failed send closes the socket and clears VisorConectado instead of raising the
                ' error.
                Try
                    SocketVisor.Send(DatosEnviar)
                Catch ex As Exception
                    SocketVisor.Close()
                    VisorConectado = False
                End Try
                ' Set after every attempt, so the loop body runs once.
                Exito = True
            Loop
        Catch ex As Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
    End Function


End Module
