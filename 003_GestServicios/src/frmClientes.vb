Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Dim dsMant As New dsMantenimientos
    Dim OrdenarFilas As New ListViewColumnSorter
    Dim OrdenDatos As String = ""
    ' Estado de las pestañas de mantenimientos y de seguimiento mientras se editan.
    Dim nuevoMant As Boolean
    Dim ModificarSeguimiento As Boolean
    Dim TextodgMantenimientos As DataGridViewTextBoxEditingControl
    ' Código del cliente guardado, que leen los documentos que abren esta ficha para crear uno.
    Public codigo As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on explicit disposal, and only when the container was created.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base form is disposed on every call, including finalization.
        MyBase.Dispose(disposing)
    End Sub
End Class
