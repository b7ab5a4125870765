' Stand-in for the MSComm ActiveX control (AxMSCommLib.AxMSComm, MSCOMM32.OCX) and its constants
' (MSCommLib), over System.IO.Ports.SerialPort, with the members the code calls. Port n is COMn on
' Windows; elsewhere it is the device "COMn" in the devices folder (the variable
' NORNELOR_DISPOSITIVOS, e.g. a link to a pty) when that is there, else /dev/ttyS(n-1).
' Text goes out and comes in one byte a character in the ANSI code page (1252), as with the control.
' Mono raises no DataReceived event, so a timer looks for received bytes and raises OnComm when
' RThreshold of them are waiting.
Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports System.Runtime.Serialization

Namespace MSCommLib

    Public Enum CommEventConstants
        comEvSend = 1
        comEvReceive = 2
    End Enum

End Namespace

Namespace AxMSCommLib

    Public Class AxMSComm
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly Puerto As New SerialPort
        Private WithEvents Vigilancia As New System.Windows.Forms.Timer With {.Interval = 50}
        Private Esperando As Integer
        Private Evento As Short

        Public Event OnComm As EventHandler

        Public Property CommPort() As Short = 1
        Public Property RTSEnable() As Boolean
        Public Property DTREnable() As Boolean
        Public Property InputLen() As Short
        Public Property RThreshold() As Short
        Public Property OcxState() As System.Windows.Forms.AxHost.State

        Public ReadOnly Property CommEvent() As Short
            Get
                Return Evento
            End Get
        End Property

        Private Shared Function NombrePuerto(ByVal Numero As Integer) As String
            If Path.DirectorySeparatorChar = "\"c Then Return "COM" & Numero
            Dim Carpeta As String = Environment.GetEnvironmentVariable("NORNELOR_DISPOSITIVOS")
            If Carpeta <> "" AndAlso File.Exists(Path.Combine(Carpeta, "COM" & Numero)) Then Return Path.Combine(Carpeta, "COM" & Numero)
            Return "/dev/ttyS" & (Numero - 1)
        End Function

        Public Property PortOpen() As Boolean
            Get
                Return Puerto.IsOpen
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not Puerto.IsOpen Then
                    Puerto.PortName = NombrePuerto(CommPort)
                    Puerto.Encoding = System.Text.Encoding.GetEncoding(1252)
                    Puerto.RtsEnable = RTSEnable
                    Puerto.DtrEnable = DTREnable
                    Try
                        Puerto.Open()
                    Catch ex As IOException When Type.GetType("Mono.Runtime") IsNot Nothing
                        AbrirSinLineasDeModem()
                    End Try
                    Esperando = 0
                    Vigilancia.Enabled = RThreshold > 0
                ElseIf Not value AndAlso Puerto.IsOpen Then
                    Vigilancia.Enabled = False
                    Puerto.Close()
                End If
            End Set
        End Property

        ' Mono's SerialPort always sets DTR on opening, which a device with no modem lines (a pty)
        ' refuses. There the port's stream is made as Mono's SerialPort makes it, less that step.
        Private Sub AbrirSinLineasDeModem()
            Dim Privado As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
            Dim Tipo As Type = GetType(SerialPort).Assembly.GetType("System.IO.Ports.SerialPortStream")
            Dim Flujo As Object = FormatterServices.GetUninitializedObject(Tipo)
            Dim Descriptor As Integer = CInt(Tipo.GetMethod("open_serial", Privado).Invoke(Nothing, New Object() {Puerto.PortName}))
            If Descriptor = -1 OrElse Not CBool(Tipo.GetMethod("set_attributes", Privado).Invoke(Nothing, New Object() {Descriptor, Puerto.BaudRate, Puerto.Parity, Puerto.DataBits, Puerto.StopBits, Puerto.Handshake})) Then
                Throw New IOException("No se puede abrir " & Puerto.PortName)
            End If
            Tipo.GetField("fd", Privado).SetValue(Flujo, Descriptor)
            Tipo.GetField("read_timeout", Privado).SetValue(Flujo, SerialPort.InfiniteTimeout)
            Tipo.GetField("write_timeout", Privado).SetValue(Flujo, SerialPort.InfiniteTimeout)
            GetType(SerialPort).GetField("stream", Privado).SetValue(Puerto, Flujo)
            GetType(SerialPort).GetField("is_open", Privado).SetValue(Puerto, True)
        End Sub

        ' Write-only, as in the control: a String or an array of bytes.
        Public Property Output() As Object
            Get
                Return Nothing
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is Byte() Then
                    Puerto.Write(CType(value, Byte()), 0, CType(value, Byte()).Length)
                Else
                    Puerto.Write(CStr(value))
                End If
            End Set
        End Property

        ' What has arrived, at most InputLen characters (all when InputLen is 0).
        Public ReadOnly Property Input() As String
            Get
                Dim Cuantos As Integer = Puerto.BytesToRead
                If InputLen > 0 Then Cuantos = Math.Min(Cuantos, InputLen)
                If Cuantos = 0 Then Return ""
                Dim Leidos(Cuantos - 1) As Byte
                Cuantos = Puerto.Read(Leidos, 0, Cuantos)
                Esperando = Puerto.BytesToRead
                Return Puerto.Encoding.GetString(Leidos, 0, Cuantos)
            End Get
        End Property

        Public ReadOnly Property OutBufferCount() As Short
            Get
                Return CShort(Puerto.BytesToWrite)
            End Get
        End Property

        Private Sub Vigilancia_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Vigilancia.Tick
            If Not Puerto.IsOpen Then Exit Sub
            Dim Recibidos As Integer = Puerto.BytesToRead
            If Recibidos >= RThreshold AndAlso Recibidos > Esperando Then
                Esperando = Recibidos
                Evento = MSCommLib.CommEventConstants.comEvReceive
                RaiseEvent OnComm(Me, EventArgs.Empty)
            End If
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Vigilancia.Dispose()
                Puerto.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
