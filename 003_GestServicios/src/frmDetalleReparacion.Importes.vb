' Prices the materials grid (dgMateriales) and the labour grid (dgTrabajos) of a repair form,
' fills article data into material rows as they are typed, and keeps the totals labels up to date.
' Prices and discounts are read from the Articulos and Operarios tables through ConsultaSQL and
' the Extraer helpers, always for the client in txtNCliente. Each row's amount is then computed
' from its quantity, price and discount. Totals add only rows whose billing cell is "Sí" or unset.
' The base label sums both totals, so it is right only after both total methods have run. Edits
' ending in the grid's new row are held back and replayed from UserAddedRow once the row is real.
Imports GestServicios.ModuloComun

Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-prices every filled row of both grids, for example after the client changes. Rows whose
    ''' reference is no longer found keep their current price and discount, but their amount is
    ''' still recomputed. Editar is False while cells are rewritten and set back to True at the end.
    ''' </summary>
    Private Sub RecalcularPrecios(ByVal sender As Object, ByVal e As System.EventArgs)


        'Artículos
        Dim Rs As New DataSet
        ' The same DataSet is refilled by each lookup in both loops, and only the first table's
        ' first row is read after each query.
        Editar = False

        For Each Columna As DataGridViewRow In dgMateriales.Rows
            If Not Columna.IsNewRow Then
                ' Blank or unset references compare equal to "" in Visual Basic, so empty rows are
                ' skipped and never queried.
                If Columna.Cells(cReferenciaMaterial.Name).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" + Replace(CStr(Columna.Cells(cReferenciaMaterial.Name).Value), "'", "''") + "'", Rs)
                    If Rs.Tables(0).Rows.Count > 0 Then

                        ' The client-specific price is derived from the reference, the article's
                        ' base price, its cost without VAT and the client number, then stored as
                        ' text with four decimals.
                        Columna.Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), ""), ExtraerPrecio(ExtraeCampo(Rs.Tables(0).Rows(0)("NArticulo"), "")), ExtraeCampo(Rs.Tables(0).Rows(0)("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        ' The amount is cleared here and rebuilt from the new price and discount
                        ' by CalcularImporte below.
                        Columna.Cells(cImporteMaterial.Name).Value = "0,00"
                        Columna.Cells(cDtoMaterial.Name).Value = ExtraerDtoMaterial(ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), ""), txtNCliente.Text)
                        ' Articles flagged AExtinguir have their reference and concept shown in
                        ' red; others are reset to black, so a colour left by an earlier article
                        ' on the row is cleared.
                        If ExtraeCampo(Rs.Tables(0).Rows(0)("AExtinguir"), False) Then
                            Columna.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                            Columna.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                        Else
                            Columna.Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                            Columna.Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                        End If
                    End If
                    CalcularImporte(Columna.Index)
                End If
            End If
        Next

        'Trabajo manoa de obra
        For Each Columna As DataGridViewRow In dgTrabajos.Rows
            If Not Columna.IsNewRow Then

                If Columna.Cells(cRefTrabajo.Name).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(CStr(Columna.Cells(cRefTrabajo.Name).Value), "'", "''") & "'", Rs)

                    If Rs.Tables(0).Rows.Count > 0 Then
                        ' Labour price comes from the worker number, that worker's base price,
                        ' PrecioNeto and the client, mirroring the material case.
                        Columna.Cells(cPrecioTrabajo.Name).Value = Format(ExtraerPrecioManoObra(ExtraeCampo(Rs.Tables(0).Rows(0)("NOperario"), ""), ExtraerPrecio2(ExtraeCampo(Rs.Tables(0).Rows(0)("NOperario"), "")), ExtraeCampo(Rs.Tables(0).Rows(0)("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
                        Columna.Cells(cImporteTrabajo.Name).Value = "0,00"
                        Columna.Cells(cDtoTrabajo.Name).Value = ExtraerDtoManoObra(ExtraeCampo(Rs.Tables(0).Rows(0)("NOperario"), ""), txtNCliente.Text)

                    End If
                    CalcularImporte2(Columna.Index)
                End If
            End If
        Next
        ' Order matters: CalcularTotalMateriales builds the base from the labour label as it
        ' stands, and CalcularTotalOperarios then rebuilds the base with both fresh totals.
        CalcularTotalMateriales()
        CalcularTotalOperarios()
        Editar = True
    End Sub
    ''' <summary>
    ''' Amount = quantity × price, less the discount percentage. Example: quantity 3, price 12.5,
    ''' discount 10 gives 37.5 − 3.75 = 33.75. Unreadable cells count as 0 through the "0" default.
    ''' </summary>
    Private Sub CalcularImporte(ByVal Fila As Integer)
        Dim Cantidad As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value, "0")
        Dim Dto As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cDtoMaterial.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgMateriales.Rows(Fila).Cells(cPrecioMaterial.Name).Value, "0")
        Dim Importe As Double

        Importe = Cantidad * Precio
        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(Importe, "0.00")
        ' The cell is written again here, so it ends up holding the discounted amount.
        Importe -= Importe * Dto / 100
        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(Importe, "0.00")
    End Sub
    ''' <summary>
    ''' Same formula for a labour row. Example: 2 hours at 30 with 0 discount gives 60, written with
    ''' two decimals.
    ''' </summary>
    Private Sub CalcularImporte2(ByVal Fila As Integer)

        Dim Cantidad As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cCantidadTrabajo.Name).Value, "0")
        Dim Dto As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cDtoTrabajo.Name).Value, "0")
        Dim Precio As Double = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cPrecioTrabajo.Name).Value, "0")
        Dim Importe As Double

        Importe = Cantidad * Precio
        Importe = Importe - (Importe * Dto / 100)
        dgTrabajos.Rows(Fila).Cells(cImporteTrabajo.Name).Value = Format(Importe, "0.00")
    End Sub
    ''' <summary>
    ''' Adds the amounts of billable material rows and refreshes the base label.
    ''' </summary>
    Private Sub CalcularTotalMateriales()
        Dim Total As Double = 0

        For Each Fila As DataGridViewRow In dgMateriales.Rows
            ' A billing cell that is still Nothing counts as billable, so rows never toggled are
            ' included; only "No" rows are left out.
            If CStr(Fila.Cells(cFacturarMaterial.Name).Value) = "Sí" Or Fila.Cells(cFacturarMaterial.Name).Value Is Nothing Then
                Total += TextoNumerico(Fila.Cells(cImporteMaterial.Name).Value, "0")
            End If
        Next
        lbTotalMateriales.Text = Format(Total, "#,##0.00")
        ' An empty labour label would make CDbl fail below, so it is set to zero first.
        If lbTotalOperarios.Text = "" Then lbTotalOperarios.Text = "0,00"
        ' The totals are parsed back from their formatted label text under the current culture,
        ' then added.
        lbBaseImponible.Text = Format(CDbl(lbTotalOperarios.Text) + CDbl(lbTotalMateriales.Text), "#,##0.00")

    End Sub
    ''' <summary>
    ''' Adds the amounts of billable labour rows with the same "Sí"-or-unset rule and recomputes the
    ''' base from both labels.
    ''' </summary>
    Private Sub CalcularTotalOperarios()
        Dim Total As Double = 0

        For Each Fila As DataGridViewRow In dgTrabajos.Rows
            If CStr(Fila.Cells(cFacturarTrabajo.Name).Value) = "Sí" Or Fila.Cells(cFacturarTrabajo.Name).Value Is Nothing Then
                Total += TextoNumerico(Fila.Cells(cImporteTrabajo.Name).Value, "0")
            End If
        Next
        lbTotalOperarios.Text = Format(Total, "#,##0.00")

        lbBaseImponible.Text = Format(CDbl(lbTotalOperarios.Text) + CDbl(lbTotalMateriales.Text), "#,##0.00")

    End Sub
    Private Sub chValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        Valoracion()

    End Sub
    ''' <summary>
    ''' Shows or hides everything about money: the discount, price and amount columns of both grids,
    ''' the totals labels and Panel3. When prices are hidden, the concept columns are widened to
    ''' fill the freed space.
    ''' </summary>
    Private Sub Valoracion()


        If Me.chValorado.Checked Then


            Me.Label5.Visible = True
            Me.Label7.Visible = True
            Me.Label18.Visible = True
            Me.Label11.Visible = True
            Me.Label10.Visible = True
            Me.Label8.Visible = True
            Me.lbBaseImponible.Visible = True
            Me.Panel3.Visible = True
            Me.lbTotalMateriales.Visible = True
            Me.lbTotalOperarios.Visible = True

            ' The narrower concept widths leave room for the price columns shown alongside them.
            dgMateriales.Columns(cConceptoMaterial.Name).Width = 305
            dgTrabajos.Columns(cConceptoTrabajo.Name).Width = 300

            dgMateriales.Columns(cDtoMaterial.Name).Visible = True
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = True
            dgMateriales.Columns(cImporteMaterial.Name).Visible = True
            dgTrabajos.Columns(cDtoTrabajo.Name).Visible = True
            dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = True
            dgTrabajos.Columns(cImporteTrabajo.Name).Visible = True

        Else
            Panel3.Visible = False
            dgMateriales.Columns(cConceptoMaterial.Name).Width = 485
            dgMateriales.Columns(cDtoMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteMaterial.Name).Visible = False
            dgTrabajos.Columns(cConceptoTrabajo.Name).Width = 540
            dgTrabajos.Columns(cDtoTrabajo.Name).Visible = False
            dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = False
            dgTrabajos.Columns(cImporteTrabajo.Name).Visible = False

            Label5.Visible = False
            Label7.Visible = False
            Label18.Visible = False
            Label11.Visible = False
            Label10.Visible = False
            Label8.Visible = False
            lbTotalMateriales.Visible = False
            lbTotalOperarios.Visible = False

        End If


    End Sub

    Private Sub dgMateriales_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellClick
        ' Header clicks arrive with index −1 and are ignored.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Return

        ' Clicking a billing cell on an editable grid toggles it between "Sí" (light green) and
        ' "No" (light salmon) and recomputes the total at once. Any other value, including
        ' Nothing, becomes "Sí".
        If Not dgMateriales.ReadOnly And cFacturarMaterial.Name = dgMateriales.Columns(e.ColumnIndex).Name Then
            'Actualizar los precios
            If dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Sí" Then
                dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "No"

                dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.LightSalmon
                CalcularTotalMateriales()
            Else
                dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Sí"
                dgMateriales.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.LightGreen
                CalcularTotalMateriales()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Completes a material cell edit. A reference or concept fills in the article number, client
    ''' price, discount, colour and a tooltip. Any edit on a row with a reference or concept then
    ''' recomputes its amount and the total.
    ''' </summary>
    Private Sub dgMateriales_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellEndEdit
        If Not TextodgMateriales Is Nothing Then


            ' RemoveHandler with a handler that is not attached does nothing, so both text
            ' handlers are detached whichever one the edit used.
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgMateriales.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaMateriales = e : Exit Sub
        Select Case e.ColumnIndex

            ' A reference is matched exactly; articles with AExtinguir true are excluded, and a
            ' null flag is treated as 'False' by isNull.
            Case dgMateriales.Columns(cReferenciaMaterial.Name).Index

                Dim Rs As New DataSet


                If dgMateriales(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(CStr(dgMateriales(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "' and isNull(AExtinguir,'False')='False' ", Rs)

                    If Rs.Tables(0).Rows.Count > 0 Then
                        dgMateriales(cConceptoMaterial.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0)("Nombre"), "")
                        dgMateriales(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0)("NArticulo"), "")
                        dgMateriales(cPrecioMaterial.Name, e.RowIndex).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), ""), ExtraerPrecio(Rs.Tables(0).Rows(0)("NArticulo")), ExtraeCampo(Rs.Tables(0).Rows(0)("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        dgMateriales(cDtoMaterial.Name, e.RowIndex).Value = ExtraerDtoMaterial(ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), ""), txtNCliente.Text)
                        If ExtraeCampo(Rs.Tables(0).Rows(0)("AExtinguir"), False) Then
                            ' Editar stays False while colours and tooltips are set, and is
                            ' restored after the tooltip is written.
                            Editar = False
                            dgMateriales(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgMateriales(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            Editar = False

                            dgMateriales(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        Dim Nombre As String = ExtraeCampo(Rs.Tables(0).Rows(0)("Nombre"), "")
                        Dim Ref As String = ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), "")
                        ' The tooltip's PVP is the article's base price from ExtraerPrecio, not
                        ' the client price placed in the grid. Format rounds it to four decimals
                        ' before it is converted back to Double.
                        Dim Precio As Double = Format(ExtraerPrecio(Rs.Tables(0).Rows(0)("NArticulo")), "0.0000")

                        Dim StockMin As Double = ExtraeCampo(Rs.Tables(0).Rows(0)("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(Rs.Tables(0).Rows(0)("Stock"), 0)
                        Dim Texto As String = "Referencia:" & vbCrLf & Ref & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & _
                                     vbCrLf & vbCrLf & "PVP: " & Format(Precio, "#,##0.0000") _
                        & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMin, "#,##0.00")

                        dgMateriales(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = Texto
                        dgMateriales(cConceptoMaterial.Name, e.RowIndex).ToolTipText = Texto
                        Editar = True
                    Else
                        ' With no match only the article number is cleared; the typed text, price
                        ' and discount stay as they were.
                        dgMateriales(cNArticulo.Name, e.RowIndex).Value = ""
                    End If
                End If


            ' A concept is matched with LIKE, so % or _ typed by the user act as wildcards and the
            ' first matching article fills the row, reference included.
            Case dgMateriales.Columns(cConceptoMaterial.Name).Index
                Dim Rs As New DataSet
                If dgMateriales(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & Replace(CStr(dgMateriales(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'  and isNull(AExtinguir,'False')='False' ", Rs)

                    If Rs.Tables(0).Rows.Count > 0 Then

                        dgMateriales(cReferenciaMaterial.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), "")
                        dgMateriales(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0)("NArticulo"), "")
                        dgMateriales(cPrecioMaterial.Name, e.RowIndex).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), ""), ExtraerPrecio(Rs.Tables(0).Rows(0)("NArticulo")), ExtraeCampo(Rs.Tables(0).Rows(0)("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        dgMateriales(cDtoMaterial.Name, e.RowIndex).Value = ExtraerDtoMaterial(ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), ""), txtNCliente.Text)
                        If ExtraeCampo(Rs.Tables(0).Rows(0)("AExtinguir"), False) Then
                            Editar = False
                            dgMateriales(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgMateriales(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            Editar = False

                            dgMateriales(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        Dim Nombre As String = ExtraeCampo(Rs.Tables(0).Rows(0)("Nombre"), "")
                        Dim Ref As String = ExtraeCampo(Rs.Tables(0).Rows(0)("Referencia"), "")
                        Dim Precio As Double = Format(ExtraerPrecio(Rs.Tables(0).Rows(0)("NArticulo")), "0.0000")

                        Dim StockMin As Double = ExtraeCampo(Rs.Tables(0).Rows(0)("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(Rs.Tables(0).Rows(0)("Stock"), 0)

                        Dim Texto As String = "Referencia:" & vbCrLf & Ref & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & _
                                     vbCrLf & vbCrLf & "PVP: " & Format(Precio, "#,##0.0000") _
                        & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMin, "#,##0.00")
                        dgMateriales(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = Texto
                        dgMateriales(cConceptoMaterial.Name, e.RowIndex).ToolTipText = Texto
                        Editar = True
                    Else
                        dgMateriales(cNArticulo.Name, e.RowIndex).Value = ""
                    End If
                Else
                    ' Clearing the concept also detaches the row from any article number.
                    dgMateriales(cNArticulo.Name, e.RowIndex).Value = ""
                End If
        End Select
        ' Runs after every column, so quantity, price or discount edits also refresh the amount,
        ' but only on rows naming a reference or concept.
        If dgMateriales(cReferenciaMaterial.Name, e.RowIndex).Value <> "" Or dgMateriales(cConceptoMaterial.Name, e.RowIndex).Value <> "" Then

            CalcularImporte(e.RowIndex)
            CalcularTotalMateriales()
        End If
    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNuevaMateriales As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit stored by CellEndEdit now that the row is no longer the new row. The field
    ''' is cleared before the replay, so each stored edit is handled once and a later row addition
    ''' does not repeat it.
    ''' </summary>
    Private Sub dgMateriales_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgMateriales.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaMateriales
        EdicionFilaNuevaMateriales = Nothing
        If Editada IsNot Nothing Then dgMateriales_CellEndEdit(sender, Editada)
    End Sub
End Class
