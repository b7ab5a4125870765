' Switches the add-article form between pricing modes (inherit margin, fixed margin, fixed PVP,
' recommended PVP) by enabling only the text boxes that the checked radio button lets the user
' edit. The three radio handlers share one If/ElseIf chain, so whichever of them fires, the boxes
' end up matching the radio that is checked at that moment. Tag values on txtBeneficio1 and
' txtPrecio hold amounts that are copied back into the boxes when their mode is chosen. The tax
' dropdown and the PVP box call CalculoImpuestos unless BloqImp is set.
Partial Public Class dlgAgregarArticulo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because the chain tests the checked state rather than the sender, this handler also gives
    ''' the right result when rbFijarMargen is the button being unchecked.
    ''' </summary>
    Private Sub rbFijarMargen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFijarMargen.CheckedChanged
        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
            ' A Tag of Nothing converts to 0, so no value is restored; a Tag of 12.5 shows as
            ' "12.50".
            If Not CDbl(txtBeneficio1.Tag) = 0 Then txtBeneficio1.Text = Format(txtBeneficio1.Tag, "0.00")
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        End If
    End Sub

    Private Sub rbFijarPvp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFijarPvp.CheckedChanged
        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            ' The Tag is converted to Double before formatting, so a stored 8 appears as "8.00".
            If Not CDbl(txtPrecio.Tag) = 0 Then txtPrecio.Text = Format(CDbl(txtPrecio.Tag), "0.00")
        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        End If
    End Sub

    Private Sub rbFijarPvpRecomendado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFijarPvpRecomendado.CheckedChanged
        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPVP.Enabled = False
            txtPrecio.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            ' While Bloq is set, txtPrecio keeps its current text instead of taking the
            ' recommended PVP.
            If Not Bloq Then txtPrecio.Text = txtPvpRecomendado.Text
        End If
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        ' BloqImp lets code change the selection without starting a tax recalculation.
        If BloqImp Then Exit Sub
        ' The argument 0 here and 1 in the PVP handler tell CalculoImpuestos which control
        ' triggered it.
        CalculoImpuestos(0)
    End Sub


    Private Sub txtPVP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPVP.TextChanged
        ' Setting BloqImp before changing txtPVP from code stops CalculoImpuestos from running
        ' again.
        If BloqImp Then
            Exit Sub
        End If
        CalculoImpuestos(1)
    End Sub

End Class
