''' <summary>
''' Proposes the next accounting number from which supplier invoices can be renumbered, and returns
''' the user's choice to the caller through ok and numInicial. On load it takes the highest NumCont
''' in FacturasProveedor plus one, or 1 when the query returns no rows. It raises numCont's Maximum
''' first so that the proposed value fits the control's range. Accepting copies the chosen value and
''' sets ok to True; cancelling sets ok to False.
''' </summary>
Public Class dlgRenumeracionNumCont

    Public ok As Boolean
    Public numInicial As Integer
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ok = True
        numInicial = numCont.Value
        Me.Close()
    End Sub

    Private Sub dlgRenumeracionNumCont_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim propuesto As Integer = AsignaCodigoContable()
        If propuesto > numCont.Maximum Then numCont.Maximum = propuesto
        numCont.Value = propuesto
    End Sub

    Private Function AsignaCodigoContable() As Integer

        Dim dsProv As DataSet

        ConsultaSQL("Select Max(NumCont) as maxim from FacturasProveedor", dsProv)
        If dsProv.Tables(0).Rows.Count > 0 Then


            Return ExtraeCampo(dsProv.Tables(0).Rows(0).Item(0), 0) + 1

        End If
        Return 1

    End Function

End Class
