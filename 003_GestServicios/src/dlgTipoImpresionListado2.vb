''' <summary>
''' Asks which listing to print and in what order, and returns the choice through ok, tipoListado
''' and Orden. Accepting sets tipoListado to 0 when rbFacturas is checked and 1 otherwise, and sets
''' Orden to cbOrden's index. The first order is preselected on load, so Orden is 0 by default.
''' </summary>
Public Class dlgTipoImpresionListado2

    Public ok As Boolean
    Public tipoListado As Integer
    Public Orden As Integer

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
        ok = False
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If rbFacturas.Checked Then
            tipoListado = 0
        Else
            tipoListado = 1
        End If
        Orden = cbOrden.SelectedIndex


        ok = True
        Me.Close()
    End Sub

    Private Sub dlgTipoImpresionListado2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbOrden.SelectedIndex = 0
    End Sub
End Class
