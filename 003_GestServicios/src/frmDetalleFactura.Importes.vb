' Computes the invoice amounts on the form and reacts to changes of customer, series and payment
' method. CalcularImporte groups the grid's concept rows by VAT type into lstIva and applies the
' prompt-payment discount to each group. It then looks up each group's rates in TiposIva and
' writes the VAT, surcharge and base labels. Writing lbBase fires lbBase_TextChanged, which runs
' CalcularTotal to subtract the withholding from TiposRetencion and show the total.
Option Explicit On 

Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the search dialog modally with TipoBuscador 1. An empty Codigo afterwards means
    ''' nothing was picked, so the customer fields are left untouched.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = 1

        f.ShowDialog()

        If f.Codigo <> "" Then
            txtNCliente.Text = f.Codigo
            lblNombre.Text = f.Nombre
            Call CargarDatosCliente()
        End If
    End Sub

    Private Sub CalcularImporte()
        Dim Descuento As Boolean
        Dim DescuentoPorc As Decimal
        Dim i As ListViewItem
        Dim RFila As DataGridViewRow
        Dim Aplicado As Boolean
        Dim nTotalIva As Decimal
        Dim fRecargo As Decimal

        Importe = 0
        ' An empty box gives a 0% discount, and TryParse also leaves 0 when the text is not
        ' numeric.
        Descuento = txtDtoPPago.Text <> ""
        If Descuento Then Decimal.TryParse(txtDtoPPago.Text, DescuentoPorc) Else DescuentoPorc = CType(0, Decimal)

        Importe = 0
        ' The VAT groups are rebuilt from scratch on every call, so amounts are never added twice
        ' across recalculations.
        lstIva.Items.Clear()
        For Each RFila In dgConceptos.Rows
            If Not RFila.IsNewRow Then
                Importe = Importe + ModuloComun.TextoNumerico(RFila.Cells(Me.cImporte.Name).Value, "0")

                ' A row without a VAT type gets the first entry of the combo column before it is
                ' grouped.
                If RFila.Cells(Me.cTipoIva.Name).Value Is Nothing And cTipoIva.Items.Count > 0 Then
                    RFila.Cells(cTipoIva.Name).Value = cTipoIva.Items(0)    ' Si no tiene un valor asignado se le asigna el tipo IVA general
                End If

                Aplicado = False
                ' Rows whose amount is zero add nothing and create no VAT group.
                If ModuloComun.TextoNumerico(RFila.Cells(Me.cImporte.Name).Value, "0") <> 0 Then
                    For Each i In lstIva.Items
                        ' Groups are matched by VAT type name in subitem 2, and the row's amount
                        ' is added to the group's running base in subitem 1.
                        If i.SubItems(2).Text = ModuloComun.ExtraeCampo(RFila.Cells(cTipoIva.Name).Value, "") Then
                            Aplicado = True
                            i.SubItems(1).Text = CType(i.SubItems(1).Text, Double) + ModuloComun.TextoNumerico(RFila.Cells(cImporte.Name).Value, "0")
                            Exit For
                        End If
                    Next
                    If Not Aplicado Then
                        ' New group: Text gets the NIva code later, subitem 1 holds the base and
                        ' subitem 2 the type name. Subitems 3 to 5 are blank until the quota,
                        ' surcharge and group total are filled in below.
                        i = lstIva.Items.Add("")
                        i.SubItems.Add(ModuloComun.TextoNumerico(RFila.Cells(Me.cImporte.Name).Value, "0"))
                        i.SubItems.Add(CType(RFila.Cells(cTipoIva.Name).Value, String))
                        i.SubItems.Add("")
                        i.SubItems.Add("")
                        i.SubItems.Add("")
                        i = Nothing
                    End If
                End If
            End If
        Next


        Dim ds As DataSet = New DataSet
        Dim FIva As Decimal
        Dim FRe As Decimal
        Dim FBase As Decimal
        Dim FTotal As Decimal

        FIva = 0
        FRe = 0
        FBase = 0
        FTotal = 0

        'Calculando los tipos de IVA
        For Each i In lstIva.Items
            ' Discount is taken off each group's base, e.g. 200 with 5% becomes 200 - 200*5/100 =
            ' 190.00.
            i.SubItems(1).Text = Format(CType(i.SubItems(1).Text, Double) - (CType(i.SubItems(1).Text, Double) * Convert.ToDouble(DescuentoPorc)) / 100, "0.00")
            ' One lookup per group by type name, with quotes doubled. A group whose name has no
            ' TiposIva row keeps its discounted base but gets no quota and is left out of the
            ' label totals.
            ConsultaSQL("SELECT NIva,Valor,ValorRecargo FROM TiposIva WHERE Nombre='" & Replace(i.SubItems(2).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim vCuota As Decimal = ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("Valor"), 0)
                Dim vRecargo As Decimal = ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("ValorRecargo"), 0)

                i.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NIva"), "")

                ' With base 190.00, 21% VAT and a 5.2 surcharge rate, quota is 39.90, surcharge
                ' 9.88 and group total 239.78.
                i.SubItems(3).Text = Format(CType(i.SubItems(1).Text, Double) * Convert.ToDouble(vCuota / 100), "0.00")
                i.SubItems(4).Text = Format(CType(i.SubItems(1).Text, Double) * Convert.ToDouble(vRecargo / 100), "0.00")
                i.SubItems(5).Text = Format(CType(i.SubItems(1).Text, Double) + CType(i.SubItems(3).Text, Double) + CType(i.SubItems(4).Text, Double), "0.00")


                ' The totals add each group's amount after rounding it to two decimals away from
                ' zero, so the labels equal the sum of the rounded group figures.
                FIva = FIva + Math.Round(CType(i.SubItems(1).Text, Double) * Convert.ToDouble(vCuota / 100), 2, MidpointRounding.AwayFromZero)
                FRe = FRe + Math.Round(CType(i.SubItems(1).Text, Double) * Convert.ToDouble(vRecargo / 100), 2, MidpointRounding.AwayFromZero)
                FBase = FBase + Math.Round(CType(i.SubItems(1).Text, Double), 2, MidpointRounding.AwayFromZero)
                FTotal = FTotal + Math.Round(CType(i.SubItems(5).Text, Double), 2, MidpointRounding.AwayFromZero)

            End If
        Next


        lbImporteIVA.Text = FIva.ToString("0.00")
        lbImporteRecargo.Text = FRe.ToString("0.00")
        ' The base is written last so that the CalcularTotal it triggers already sees the new VAT
        ' and surcharge labels.
        lbBase.Text = FBase.ToString("0.00")
    End Sub

    ''' <summary>
    ''' Deletes every selected concept row. Before removing a row, it deletes the serial numbers in
    ''' numerosSerie whose NArticulo matches that row.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The loop always works on the first selected row. The new-row placeholder is deselected
        ' instead of removed, so the selection shrinks on every pass and the loop ends.
        While dgConceptos.SelectedRows.Count > 0
            If Not dgConceptos.SelectedRows(0).IsNewRow Then
                Dim dv As DataView
                dv = New DataView(numerosSerie, "NArticulo='" & dgConceptos.SelectedRows(0).Cells(cNArticulo.Name).Value & "'", "", DataViewRowState.CurrentRows)
                ' Rows removed from the table drop out of the CurrentRows view, so the loop
                ' repeats until no serial number for the article remains.
                While dv.ToTable.Rows.Count > 0
                    numerosSerie.RemoveNumSerieRow(dv(0).Row)
                End While
                dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
            Else
                dgConceptos.SelectedRows(0).Selected = False
            End If
        End While
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ' A series change recomputes the invoice number, and reloads the subaccount only when
        ' subcuentaSerie is set.
        lbNFactura.Text = ComprobarHuecos()
        If subcuentaSerie Then CargaConfiguracionSubcuentaSerie()
    End Sub

    Private Sub CargaConfiguracionSubcuentaSerie()
        Dim fila As DataGridViewRow
        Dim ds As DataSet

        ' Finds the sales subaccount name linked to the selected series. It keeps the name in
        ' cSubcuenta.Tag and writes it into every grid row. If the series has no row, the cells
        ' are left as they are.
        ConsultaSQL("Select SubcuentasVentas.Nombre from SubcuentasSeries LEFT OUTER JOIN SubcuentasVentas ON SubcuentasVentas.Codigo=SubcuentasSeries.NCuenta Where Serie='" & Replace(cbSerie.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            cSubcuenta.Tag = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
            For Each fila In dgConceptos.Rows
                fila.Cells(cSubcuenta.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
            Next
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New dlgDatosEmpresa
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Takes the withholding percentage for the chosen name, or 0 if none is found. Total = base +
    ''' VAT + surcharge - base*pct/100, e.g. 1000 + 210 + 0 - 150 = 1,060.00 at 15%.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim ImpIVA As Decimal
        Dim ImpRet As Decimal
        Dim ImpRe As Decimal
        Dim ds As DataSet

        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ImpIVA = ExtraeCampo(ds.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            ImpIVA = 0
        End If

        lbImporteRetencion.Text = Format(ModuloComun.TextoNumerico(lbBase.Text, "0") * Convert.ToDouble(ImpIVA) / 100, "#,##0.00")
        lbTotal.Text = Format(CDbl(ModuloComun.TextoNumerico(lbBase.Text, "0")) + CDbl(ModuloComun.TextoNumerico(lbImporteIVA.Text, "0")) + CDbl(ModuloComun.TextoNumerico(lbImporteRecargo.Text, "0")) - CDbl(ModuloComun.TextoNumerico(lbImporteRetencion.Text, "0")), "#,##0.00")
    End Sub
    ''' <summary>
    ''' Every change of the base label recalculates the withholding and the total.
    ''' </summary>
    Private Sub lbBase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBase.TextChanged
        CalcularTotal()
    End Sub
    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Enter with an empty number opens the same search as btnBuscar, while a typed number loads
    ''' that customer directly.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim f As New dlgBuscador

                f.Owner = Me
                f.TipoBuscador = 1

                f.ShowDialog()

                If f.Codigo <> "" Then
                    txtNCliente.Text = f.Codigo
                    lblNombre.Text = f.Nombre
                    Call CargarDatosCliente()
                End If

            Else

                CargarDatosCliente()
            End If
        End If
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Only index 1 shows the payment-form fields and buttons. Due dates are regenerated
        ' whatever the choice.
        If cbFormaPago.SelectedIndex = 1 Then
            lbNFPago.Visible = True
            lbFPago.Visible = True
            btnBuscarFPago.Visible = True
            btnFPago.Visible = True
        Else
            lbNFPago.Visible = False
            lbFPago.Visible = False
            btnBuscarFPago.Visible = False
            btnFPago.Visible = False
        End If
        Call GenerarVencimientos()
    End Sub

End Class
