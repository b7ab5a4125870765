''' <summary>
''' Una publicidad de dos líneas para el visor del TPV. frmConfiguracion la abre vacía para añadir
''' o con las líneas de la fila elegida para modificarla, y lee Aceptar, txtLinea1 y txtLinea2.
''' </summary>
Public Class dlgAñadirPubliVisor
    Public Aceptar As Boolean

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
