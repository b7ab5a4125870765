' Modal choice dialog whose caller reads ok, valorado and pvp after it closes; Aceptar sets them
' from the radio buttons, Cancelar only clears ok.
Imports System.Windows.Forms

Public Class dlgElegirValorado

    Public ok As Boolean
    Public valorado As Boolean
    Public pvp As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ok = True
        ' Flags are only ever set True, so an unchecked option keeps its previous value, which is
        ' False on a new instance.
        If rbValorado.Checked Then valorado = True
        ' pvp needs rbValorado checked too; rbPvp alone leaves it unchanged.
        If rbValorado.Checked And rbPvp.Checked Then pvp = True
        Me.Close()
    End Sub

    Private Sub dlgElegirValorado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub rbValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValorado.CheckedChanged
        If rbValorado.Checked Then
            pValorado.Visible = True
        Else
            pValorado.Visible = False
        End If
    End Sub
End Class
