' Main form with shared state (two SQL connections, three thread fields, a tab Hashtable and a
' dsMantenimientos instance); construction only builds the designer controls.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form


    Dim Permisos As String
    Dim tabs As New Hashtable
    Dim fechaActual As Date
    Dim moduloIccat As Boolean
    Dim ConSQL As SqlConnection
    Dim ConSQL2 As SqlConnection
    Dim valorBarra As Integer
    Dim estadoVisible As Boolean
    Dim cadenaEstado As String
    Dim hilo As System.Threading.Thread
    Dim hilo2 As System.Threading.Thread
    Dim hilo3 As System.Threading.Thread
    Dim dsMant As New dsMantenimientos

    ''' <summary>
    ''' InitializeComponent runs first so the designer-made controls exist before any other code
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
