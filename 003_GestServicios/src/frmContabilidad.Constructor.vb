Imports GestServicios.Estructuras

Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every WithEvents control below is Nothing until InitializeComponent assigns it, so no
    ''' control may be touched before that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregue cualquier constructor de inicialización después de la llamada a InitializeComponent()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; on the finalizer path they
        ' may already be collected.
        If disposing Then
            ' components stays Nothing when the form holds no components that need a container, so
            ' it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's window handle and child controls are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms

#End Region

    ''' <summary>
    ''' Each list needs its own sorter instance; sharing one would carry the sort column and order
    ''' from one list to another.
    ''' </summary>
    Dim OrdenarFilas1 As New ListViewColumnSorter
    Dim OrdenarFilas2 As New ListViewColumnSorter
    Dim OrdenarFilas3 As New ListViewColumnSorter
    Dim OrdenarFilas5 As New ListViewColumnSorter
    Dim OrdenarCierres As New ListViewColumnSorter
    Dim OrdenarFilas4 As New ListViewColumnSorter
    Dim TipoContabilidad As String = "T"
End Class
