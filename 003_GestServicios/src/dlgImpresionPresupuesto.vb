''' <summary>
''' Collects print options for a budget, setting the public ok flag to True on accept or False on
''' cancel before closing, so the caller reads ok afterwards; the chIncluirFichas checkbox is hidden
''' when ValidarPermiso("ICECAT", "", False) returns False.
''' </summary>
Public Class dlgImpresionPresupuesto

    Public ok As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ok = True
        Me.Close()
    End Sub

    Private Sub dlgImpresionPresupuesto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ValidarPermiso("ICECAT", "", False) = False Then chIncluirFichas.Visible = False
    End Sub
End Class
