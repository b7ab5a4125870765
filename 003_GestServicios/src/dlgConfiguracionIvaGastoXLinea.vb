''' <summary>
''' Loads and saves three per-line flags (sales VAT, purchase VAT, expense) in ConfiguracionIva,
''' which the code treats as holding one row. Loading fills the checkboxes from the first row, and
''' clicking btnCancelar writes them back and refreshes the shared defaults before closing.
''' </summary>
Public Class dlgConfiguracionIvaGastoXLinea

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Dim ds As New DataSet
        ConsultaSQL("Select * from ConfiguracionIva", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' With no WHERE clause, this rewrites every row, and each flag is stored as the text
            ' 'True' or 'False'.
            EjecutaSQL("Update ConfiguracionIva set IvaxLineaVentas='" & IIf(chIvaVentas.Checked, "True", "False") & "', IvaXLineaCompras='" & IIf(chIvaCompras.Checked, "True", "False") & "', GastoXLinea='" & IIf(chGastoXLinea.Checked, "True", "False") & "'")
        Else
            ' The table is empty, so create the row.
            EjecutaSQL("Insert into ConfiguracionIva (IvaXLineaVentas,IvaXLineaCompras,GastoXLinea) values ('" & IIf(chIvaVentas.Checked, "True", "False") & "','" & IIf(chIvaCompras.Checked, "True", "False") & "','" & IIf(chGastoXLinea.Checked, "True", "False") & "')")
        End If
        ' Copies the saved values into the shared defaults, so other code sees them without
        ' reading the table again.
        IvaXLineaVentasDef = chIvaVentas.Checked
        IvaXLineaComprasDef = chIvaCompras.Checked
        GastoXLineaDef = chGastoXLinea.Checked
        Me.Close()
    End Sub

    Private Sub dlgConfiguracionIvaGastoXLinea_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        ConsultaSQL("Select * from ConfiguracionIva", ds)
        ' If there are no rows, the checkboxes keep their designer state.
        If ds.Tables(0).Rows.Count > 0 Then
            chIvaVentas.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("IvaXLineaVentas"), False)
            chIvaCompras.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("IvaXLineaCompras"), False)
            chGastoXLinea.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("GastoXLinea"), False)

        End If
    End Sub
End Class
