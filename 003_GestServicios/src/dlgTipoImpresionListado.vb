''' <summary>
''' Lets the user pick a listing type and confirm or cancel; after it closes, callers check ok and
''' then read tipoListado, which Accept sets from the checked radio button.
''' </summary>
Public Class dlgTipoImpresionListado

    Public tipoListado As Integer

    Public ok As Boolean

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If rbFacturas.Checked Then
            tipoListado = 0
        ElseIf rbListadoClientesBase.Checked Then
            tipoListado = 1
        ElseIf rbDesgloseIva.Checked Then
            tipoListado = 3
        ElseIf rbFacturasIva.Checked Then
            tipoListado = 4
        Else
            ' Code 2 is the fallback whenever none of the four tested buttons is checked.
            tipoListado = 2
        End If

        ok = True
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' tipoListado keeps its previous value here, so it is meaningful only when ok is True.
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgTipoImpresionListado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
