' Prices the rows of the form's two grids, dgMateriales for materials and dgTrabajos for labour,
' and builds the totals from them. Each row has a list-price set of columns (price, discount,
' amount) and a net set. Choosing a different client for an existing record rereads every row's
' prices and discounts from the Articulos and Operarios tables for that client. It then recomputes
' each row's net and list amounts and rolls them into the total labels and the taxable base. The
' opPVP and opNeto options decide which amount column feeds the shown totals, and chValorado turns
' the priced layout on or off. The code shares state through the grid cells, the total labels
' (which later sums parse back with CDbl) and the Editar flag.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "Variables publicas"

#End Region

#Region "Subrutinas"
#Region "Control clientes"
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.TipoBuscador = TipoBuscador.Clientes
        buscador.ShowDialog()
        ' An empty Codigo means nothing was picked, so the current client and all prices stay as
        ' they are.
        If buscador.Codigo <> "" Then
            ' For an existing record whose client actually changes, only code and name are
            ' replaced and every row is repriced. For a new record, or when the same client is
            ' chosen again, CargarDatosCliente runs instead and no row is repriced.
            If NuevoAlbaran = False And txtNCliente.Text <> buscador.Codigo Then
                txtNCliente.Text = buscador.Codigo
                txtCliente.Text = buscador.Nombre
                RecalcularPrecios(sender, e)
            Else
                txtNCliente.Text = buscador.Codigo
                txtCliente.Text = buscador.Nombre
                CargarDatosCliente()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reprices every filled row of both grids for the client in txtNCliente, running one query per
    ''' row and reusing the single DataSet rsTem for each ConsultaSQL call. A row whose reference or
    ''' operator code is not found keeps its old prices, but its amounts are still recomputed.
    ''' Editar is False while cells are rewritten and is set back to True only after the last total.
    ''' </summary>
    Private Sub RecalcularPrecios(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rsTem As New DataSet
        '-> cargamos los nuevos precios y dtos en materiales
        Editar = False
        For Each filaGrid As DataGridViewRow In dgMateriales.Rows
            If Not filaGrid.IsNewRow Then
                ' Blank references and the grid's trailing new row are skipped entirely, so they
                ' get neither a query nor an amount recalculation.
                If filaGrid.Cells(cReferenciaMaterial.Name).Value <> "" Then
                    ' Single quotes in the reference are doubled before it is placed inside the
                    ' SQL string literal, so a reference containing a quote still ends the literal
                    ' in the right place.
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" + Replace(CStr(filaGrid.Cells(cReferenciaMaterial.Name).Value), "'", "''") + "'", rsTem)
                    If rsTem.Tables(0).Rows.Count > 0 Then
                        ' The list price comes from Module1.ExtraerPrecioMaterial. It is given the
                        ' reference, ExtraerPrecio of the article number, the cost without VAT and
                        ' the client code, and the result is stored as text with four decimals.
                        filaGrid.Cells(cPrecioMaterial.Name).Value = Format(Module1.ExtraerPrecioMaterial(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("NArticulo"), "")), ExtraeCampo(rsTem.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        ' The amount is zeroed here and rebuilt by CalcularImporte below from the
                        ' new price and discount.
                        filaGrid.Cells(cImporteMaterial.Name).Value = "0,00"
                        filaGrid.Cells(cDtoMaterial.Name).Value = ExtraerDtoMaterial(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)

                        ' The net price is the article's CosteSinIVA and does not depend on the
                        ' client; the net discount cell is left as it was.
                        filaGrid.Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")

                        ' Articles flagged AExtinguir get reference and concept painted red.
                        ' Others are reset to black, so a colour left from an earlier article in
                        ' that row does not linger.
                        If CBool(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("AExtinguir"), False)) Then
                            filaGrid.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                            filaGrid.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                        Else
                            filaGrid.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                            filaGrid.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                        End If
                    End If
                    ' Runs even when the query found nothing, so the row's amounts still reflect
                    ' its current quantity, abono, price and discount.
                    CalcularImporteNeto(filaGrid.Index)
                    CalcularImporte(filaGrid.Index)
                End If
            End If
        Next
        '-> cargamos los nuevos precios y dtos en mano obra
        For Each filaGrid As DataGridViewRow In dgTrabajos.Rows
            If Not filaGrid.IsNewRow Then
                If filaGrid.Cells(cRefTrabajo.Name).Value <> "" Then
                    ' Labour rows are looked up by operator code in Operarios. The net price is
                    ' the operator's PrecioNeto, and the list price comes from
                    ' ExtraerPrecioManoObra with that value and the client code.
                    ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(CStr(filaGrid.Cells(cRefTrabajo.Name).Value), "'", "''") & "'", rsTem)
                    If rsTem.Tables(0).Rows.Count > 0 Then
                        filaGrid.Cells(cPrecioTrabajo.Name).Value = Format(Module1.ExtraerPrecioManoObra(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("NOperario"), ""), ExtraerPrecio2(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("NOperario"), "")), ExtraeCampo(rsTem.Tables(0).Rows(0).Item("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
                        filaGrid.Cells(cImporteTrabajo.Name).Value = "0,00"
                        filaGrid.Cells(cDtoTrabajo.Name).Value = Module1.ExtraerDtoManoObra(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("NOperario"), ""), txtNCliente.Text)
                        filaGrid.Cells(cPrecioNetoTrabajo.Name).Value = Format(CDbl(ExtraeCampo(rsTem.Tables(0).Rows(0).Item("PrecioNeto"), 0)), "0.0000")
                    End If
                    CalcularImporteNeto2(filaGrid.Index)
                    CalcularImporte2(filaGrid.Index)
                End If
            End If
        Next
        ' CalcularTotalMateriales computes the base from the new materials total and the not yet
        ' updated operators label. CalcularTotalOperarios, called last, overwrites lbBaseImponible
        ' with both new totals, so it must stay after the materials call.
        CalcularTotalMaterialesNeto()
        CalcularTotalMateriales()
        CalcularTotalOperariosNeto()
        CalcularTotalOperarios()
        Editar = True
    End Sub
#End Region


#Region "Calculos"

    ''' <summary>
    ''' Example: quantity 5, abono 1, price 10 and discount 15 give (5 - 1) * 10 = 40, then 40 - 40
    ''' * 15 / 100 = 34, written with two decimals. The abono is taken off the quantity before
    ''' pricing, so a line whose abono equals its quantity yields zero.
    ''' </summary>
    Private Sub CalcularImporte(ByVal Fila As Integer)
        Dim Cantidad As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value, "0")
        Dim Abono As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cAbonoMaterial.Name).Value, "0")
        Dim Dto As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cDtoMaterial.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cPrecioMaterial.Name).Value, "0")
        Dim Importe As Double = (Cantidad - Abono) * Precio
        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(Importe, "0.00")
        Importe = Importe - (Importe * Dto / 100)
        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(Importe, "0.00")
    End Sub
    ''' <summary>
    ''' Same formula as CalcularImporte, but it reads the net discount and net price columns and
    ''' writes the net amount column.
    ''' </summary>
    Private Sub CalcularImporteNeto(ByVal Fila As Integer)
        Dim Cantidad As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value, "0")
        Dim Abono As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cAbonoMaterial.Name).Value, "0")
        Dim Dto As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cDtoNetoMaterial.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cPrecioNetoMaterial.Name).Value, "0")
        Dim Importe As Double = (Cantidad - Abono) * Precio
        Importe = Importe - (Importe * Dto / 100)
        dgMateriales.Rows(Fila).Cells(cImporteNetoMaterial.Name).Value = Format(Importe, "0.00")
    End Sub
    ''' <summary>
    ''' Labour amounts have no abono term. For example, quantity 3 at price 20 with discount 10
    ''' gives 60 - 60 * 10 / 100 = 54.
    ''' </summary>
    Private Sub CalcularImporte2(ByVal Fila As Integer)
        Dim Cantidad As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cCantidadTrabajo.Name).Value, "0")
        Dim Dto As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cDtoTrabajo.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cPrecioTrabajo.Name).Value, "0")
        Dim Importe As Double = Cantidad * Precio
        Importe = Importe - (Importe * Dto / 100)
        dgTrabajos.Rows(Fila).Cells(cImporteTrabajo.Name).Value = Format(Importe, "0.00")
    End Sub
    ''' <summary>
    ''' Net counterpart of CalcularImporte2, reading the net discount and net price columns and
    ''' writing cImpNetoTrabajo.
    ''' </summary>
    Private Sub CalcularImporteNeto2(ByVal Fila As Integer)
        Dim Cantidad As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cCantidadTrabajo.Name).Value, "0")
        Dim Dto As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cDtoNetoTrabajo.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cPrecioNetoTrabajo.Name).Value, "0")
        Dim Importe As Double = Cantidad * Precio
        Importe = Importe - (Importe * Dto / 100)
        dgTrabajos.Rows(Fila).Cells(cImpNetoTrabajo.Name).Value = Format(Importe, "0.00")
    End Sub
    Private Sub CalcularTotalMateriales()
        Dim Total As Double = 0
        For Each Fila As DataGridViewRow In dgMateriales.Rows
            ' A row counts when its Facturar cell is "Sí" or holds no value at all, so rows never
            ' marked, including the grid's new row, are summed too; any other text leaves the row
            ' out. opPVP selects the list amount column, otherwise the net one is summed.
            If CStr(Fila.Cells(cFacturarMaterial.Name).Value) = "Sí" Or Fila.Cells(cFacturarMaterial.Name).Value Is Nothing Then
                If opPVP.Checked Then
                    Total = Total + TextoNumerico(Fila.Cells(cImporteMaterial.Name).Value, "0")
                Else
                    Total = Total + TextoNumerico(Fila.Cells(cImporteNetoMaterial.Name).Value, "0")
                End If

            End If
        Next
        lbTotalMateriales.Text = Format(Total, "#,##0.00")
        ' An empty operators label is set to "0,00" so the CDbl below can parse it, since CDbl on
        ' an empty string throws InvalidCastException.
        If lbTotalOperarios.Text = "" Then
            lbTotalOperarios.Text = "0,00"
        End If
        lbBaseImponible.Text = Format(CDbl(lbTotalOperarios.Text) + CDbl(lbTotalMateriales.Text), "#,##0.00")

    End Sub
    ''' <summary>
    ''' Always sums the net amount column, whichever option is chosen, and fills an empty net
    ''' operators label with "0,00". It does not change the taxable base.
    ''' </summary>
    Private Sub CalcularTotalMaterialesNeto()
        Dim Total As Double = 0
        For Each Fila As DataGridViewRow In dgMateriales.Rows
            If CStr(Fila.Cells(cFacturarMaterial.Name).Value) = "Sí" Or Fila.Cells(cFacturarMaterial.Name).Value Is Nothing Then
                Total = Total + TextoNumerico(Fila.Cells(cImporteNetoMaterial.Name).Value, "0")
            End If
        Next
        lbTotalNetoMateriales.Text = Format(Total, "#,##0.00")
        If lbTotalNetoOperarios.Text = "" Then
            lbTotalNetoOperarios.Text = "0,00"
        End If
    End Sub
    Private Sub CalcularTotalOperarios()
        Dim Total As Double = 0
        For Each Fila As DataGridViewRow In dgTrabajos.Rows
            ' Same row filter as the materials total: "Sí" or no value counts, and opPVP picks the
            ' list or net labour amount.
            If CStr(Fila.Cells(cFacturarTrabajo.Name).Value) = "Sí" Or Fila.Cells(cFacturarTrabajo.Name).Value Is Nothing Then
                If opPVP.Checked Then
                    Total = Total + TextoNumerico(Fila.Cells(cImporteTrabajo.Name).Value, "0")
                Else
                    Total = Total + TextoNumerico(Fila.Cells(cImpNetoTrabajo.Name).Value, "0")
                End If

            End If
        Next
        lbTotalOperarios.Text = Format(Total, "#,##0.00")
        ' Parses both display labels back into numbers, so the base follows whatever text the two
        ' total labels currently hold.
        lbBaseImponible.Text = Format(CDbl(lbTotalOperarios.Text) + CDbl(lbTotalMateriales.Text), "#,##0.00")
    End Sub
    Private Sub CalcularTotalOperariosNeto()
        Dim Total As Double = 0
        For Each Fila As DataGridViewRow In dgTrabajos.Rows
            If CStr(Fila.Cells(cFacturarTrabajo.Name).Value) = "Sí" Or Fila.Cells(cFacturarTrabajo.Name).Value Is Nothing Then
                Total = Total + TextoNumerico(Fila.Cells(cImpNetoTrabajo.Name).Value, "0")
            End If
        Next
        lbTotalNetoOperarios.Text = Format(Total, "#,##0.00")
        If lbTotalNetoMateriales.Text = "" Then
            lbTotalNetoMateriales.Text = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Reapplies the whole layout on every toggle; Valoracion reads only the current state of the
    ''' checkbox and the two options.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        Valoracion()
    End Sub
    ''' <summary>
    ''' In the priced layout, if neither option is checked it falls back to opPVP. opNeto then shows
    ''' the net discount, price and amount columns and hides the list ones, and opPVP does the
    ''' reverse. In the unpriced layout all six price columns of each grid are hidden.
    ''' </summary>
    Private Sub Valoracion()
        If chValorado.Checked Then
            Label5.Visible = True
            Label7.Visible = True
            Label18.Visible = True
            Label11.Visible = True
            Label10.Visible = True
            Label8.Visible = True
            lbBaseImponible.Visible = True
            Panel3.Visible = True
            lbTotalMateriales.Visible = True
            lbTotalOperarios.Visible = True
            ' Concept columns are narrowed while price columns may be shown, and are widened to
            ' 485 and 540 in the unpriced branch to take up the freed space.
            dgMateriales.Columns(cConceptoMaterial.Name).Width = 305
            dgTrabajos.Columns(cConceptoTrabajo.Name).Width = 300
            opNeto.Visible = True
            opPVP.Visible = True
            If opNeto.Checked = False And opPVP.Checked = False Then
                opPVP.Checked = True
            End If
            If opNeto.Checked Then
                Label14.Visible = True
                Label19.Visible = True
                lbTotalNetoMateriales.Visible = True
                dgMateriales.Columns(cDtoMaterial.Name).Visible = False
                dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
                dgMateriales.Columns(cImporteMaterial.Name).Visible = False
                dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = True
                dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = True
                dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = True
                dgTrabajos.Columns(cDtoTrabajo.Name).Visible = False
                dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = False
                dgTrabajos.Columns(cImporteTrabajo.Name).Visible = False
                dgTrabajos.Columns(cDtoNetoTrabajo.Name).Visible = True
                dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = True
                dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = True
            Else
                If opPVP.Checked Then
                    dgMateriales.Columns(cDtoMaterial.Name).Visible = True
                    dgMateriales.Columns(cPrecioMaterial.Name).Visible = True
                    dgMateriales.Columns(cImporteMaterial.Name).Visible = True
                    dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = False
                    dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
                    dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False
                    dgTrabajos.Columns(cDtoTrabajo.Name).Visible = True
                    dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = True
                    dgTrabajos.Columns(cImporteTrabajo.Name).Visible = True
                    dgTrabajos.Columns(cDtoNetoTrabajo.Name).Visible = False
                    dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = False
                    dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = False
                End If
            End If
        Else
            Panel3.Visible = False
            dgMateriales.Columns(cConceptoMaterial.Name).Width = 485
            dgMateriales.Columns(cDtoMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteMaterial.Name).Visible = False
            dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False
            dgTrabajos.Columns(cConceptoTrabajo.Name).Width = 540
            dgTrabajos.Columns(cDtoTrabajo.Name).Visible = False
            dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = False
            dgTrabajos.Columns(cImporteTrabajo.Name).Visible = False
            dgTrabajos.Columns(cDtoNetoTrabajo.Name).Visible = False
            dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = False
            dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = False
            Label5.Visible = False
            Label7.Visible = False
            Label18.Visible = False
            Label11.Visible = False
            Label10.Visible = False
            Label8.Visible = False
            lbTotalMateriales.Visible = False
            lbTotalOperarios.Visible = False
            opNeto.Visible = False
            opPVP.Visible = False
            Label14.Visible = False
            Label19.Visible = False
            Label21.Visible = False
            Label17.Visible = False
            lbTotalNetoMateriales.Visible = False
            lbTotalNetoOperarios.Visible = False
        End If
    End Sub

#End Region
#End Region
End Class
