Imports System.Threading
''' <summary>
''' Declares a single private Thread field and no other members.
''' </summary>
Public Class DatosOnline
    Private hilo As System.Threading.Thread

End Class
