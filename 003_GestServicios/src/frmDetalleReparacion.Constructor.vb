' Constructs the form with two flags set to True before its controls are built, and frees its
' components on disposal.
Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Both flags are set before InitializeComponent, so they already hold True while the
        ' controls are created.
        Bloq = True
        Lock = True
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Components are released only when disposing is True, not on the finalizer path.
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
