' Keeps the price and margin text boxes enabled or disabled to match the checked pricing option,
' and triggers tax recalculation when the PVP text or VAT type changes. The three radio handlers
' share the same branch logic, since CheckedChanged is raised both for the button being cleared
' and the one being set. Each handler adds one step of its own: restoring a saved value from a
' Tag, or copying the recommended price. The BloqImp flag stops tax recalculation while it is
' True.
Partial Public Class dlgAgregarArticulo
    Inherits System.Windows.Forms.Form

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
            ' This restore runs only in this handler, so it happens when rbFijarPvp's change is
            ' raised while margin mode is checked. A Tag of 12.5 shows "12.50", while a zero or
            ' empty Tag (CDbl gives 0) leaves the text unchanged.
            If CDbl(txtBeneficio1.Tag) <> 0 Then txtBeneficio1.Text = Format(txtBeneficio1.Tag, "0.00")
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
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            ' This mirrors the restore above: it puts the saved price back when rbFijarMargen's
            ' change is raised while fixed-PVP mode is checked. A zero Tag keeps the current text.
            If CDbl(txtPrecio.Tag) <> 0 Then txtPrecio.Text = Format(CDbl(txtPrecio.Tag), "0.00")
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
            ' With Bloq False, the recommended price is copied verbatim into txtPrecio, with no
            ' formatting or conversion.
            If Bloq = False Then txtPrecio.Text = txtPvpRecomendado.Text
        End If
    End Sub

    Private Sub txtPVP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPVP.TextChanged

        ' While BloqImp is True, edits to txtPVP do not trigger CalculoImpuestos.
        If BloqImp Then
            Exit Sub
        End If

        CalculoImpuestos(1)
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        If BloqImp Then
            Exit Sub
        End If


        ' VAT type changes call CalculoImpuestos with 0, while PVP edits pass 1. The same BloqImp
        ' check applies.
        CalculoImpuestos(0)
    End Sub
End Class
