' Computes the line amounts, totals, margins and summary of a quote form from two grids, materials
' and labour, plus the per-partida tables in dsPartidas. Ending an edit in the labour grid looks
' up the operator, fills the row and reruns its amount methods and the labour totals; removing
' material rows reruns the material totals. The total methods write formatted text into labels and
' later read it back with CDbl, so the labels act as shared running state between them.
' CalcularTotalMateriales and CalcularTotalOperarios each rebuild the taxable base from both label
' totals, so whichever runs last sets it. In the labour grid, EditingControlShowing attaches
' TextChanged handlers that CellEndEdit detaches, and an edit that ends in the new row is stored
' and replayed from UserAddedRow.
Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    Dim Fila As Integer
    Dim Editar As Boolean
    ''' <summary>
    ''' The text box editing the current labour cell, kept so CellEndEdit can detach the TextChanged
    ''' handler that EditingControlShowing attached; without that, each edit would add another
    ''' handler to the grid's reused editing control.
    ''' </summary>
    Dim TextodgTrabajos As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Holds the Partidas, MaterialesPartida and TrabajadoresPartida tables whose Importe columns
    ''' are added into the taxable base and the summary.
    ''' </summary>
    Dim dsPartidas As Datos

    Friend WithEvents dgMateriales As System.Windows.Forms.DataGridView
    Friend WithEvents lbMargenOperarios2 As System.Windows.Forms.Label
    Friend WithEvents lbMargenOperarios1 As System.Windows.Forms.Label
    Friend WithEvents lbTotalNetoOperarios As System.Windows.Forms.Label
    Friend WithEvents lbTotalOperarios As System.Windows.Forms.Label
    Friend WithEvents lbBaseImponible As System.Windows.Forms.Label
    ''' <summary>
    ''' One line per partida: a title followed by two formatted amounts, filled by CalculaResumen.
    ''' </summary>
    Friend WithEvents TablaResumen As System.Windows.Forms.ListView

    ''' <summary>
    ''' Appends a row; when exactly one row is selected, the appended blank row is swapped for one
    ''' based on the selected row.
    ''' </summary>
    Private Sub btnAñadirLinea1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirLinea1.Click
        Dim i As Integer
        ' Rows.Add returns the index of the appended row.
        i = dgMateriales.Rows.Add
        If dgMateriales.SelectedRows.Count = 1 Then
            ' InsertCopy puts the row based on the selection at index i, pushing the blank row to
            ' i + 1, which the next line removes, so the row count grows by one either way.
            dgMateriales.Rows.InsertCopy(i, dgMateriales.SelectedRows(0).Index)
            dgMateriales.Rows.RemoveAt(i + 1)
        End If
    End Sub

    Private Sub btnEliminarLinea1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click
        If dgMateriales.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Rows are removed one at a time because each removal changes SelectedRows; the grid's new
        ' row can't be removed, so it is deselected instead, otherwise the loop would never end.
        While dgMateriales.SelectedRows.Count > 0
            If Not dgMateriales.SelectedRows(0).IsNewRow Then
                dgMateriales.Rows.Remove(dgMateriales.SelectedRows(0))
            Else
                dgMateriales.SelectedRows(0).Selected = False
            End If
        End While
        Editar = False

        ' Totals are recomputed from the remaining rows' stored amounts; no row amount is
        ' recalculated here.
        CalcularTotalMateriales()

    End Sub
    ''' <summary>
    ''' Writes a material row's amount: (quantity minus Abono) times price, less Dto percent. E.g.
    ''' quantity 10, Abono 2, price 5, Dto 10 gives 8 × 5 = 40, minus 4, stored as the text 36.00.
    ''' Each cell is read through TextoNumerico with the fallback "0".
    ''' </summary>
    Private Sub CalcularImporte(ByVal Fila As Integer)
        Dim sCantidad, sAbono, sDto, sPrecio As Double
        Dim sImporte As Double
        sCantidad = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value, "0")
        sAbono = TextoNumerico(dgMateriales.Rows(Fila).Cells(cAbonoMaterial.Name).Value, "0")
        sDto = TextoNumerico(dgMateriales.Rows(Fila).Cells(cDtoMaterial.Name).Value, "0")
        sPrecio = TextoNumerico(dgMateriales.Rows(Fila).Cells(cPrecioMaterial.Name).Value, "0")

        sImporte = (sCantidad - sAbono) * sPrecio
        sImporte = sImporte - (sImporte * sDto / 100)
        ' The amount is stored as text with two decimals and the totals read it back, so they add
        ' rounded values.
        dgMateriales.Rows(Fila).Cells(cImporteMaterial.Name).Value = Format(sImporte, "0.00")
    End Sub
    ''' <summary>
    ''' Same formula as CalcularImporte but with the net price column, writing the net amount that
    ''' the material margin is measured against.
    ''' </summary>
    Private Sub CalcularImporteNeto(ByVal Fila As Integer)
        Dim sCantidad, sAbono, sDto, sPrecio As Double
        Dim sImporte As Double
        sCantidad = TextoNumerico(dgMateriales.Rows(Fila).Cells(cCantidadMaterial.Name).Value, "0")
        sAbono = TextoNumerico(dgMateriales.Rows(Fila).Cells(cAbonoMaterial.Name).Value, "0")
        sDto = TextoNumerico(dgMateriales.Rows(Fila).Cells(cDtoMaterial.Name).Value, "0")
        sPrecio = TextoNumerico(dgMateriales.Rows(Fila).Cells(cPrecioNetoMaterial.Name).Value, "0")

        sImporte = (sCantidad - sAbono) * sPrecio
        sImporte = sImporte - (sImporte * sDto / 100)
        dgMateriales.Rows(Fila).Cells(cImporteNetoMaterial.Name).Value = Format(sImporte, "0.00")
    End Sub
    ''' <summary>
    ''' A labour row's amount is just quantity times price, with no Abono or discount; e.g. 3 × 12.5
    ''' gives 37.50.
    ''' </summary>
    Private Sub CalcularImporte2(ByVal Fila As Integer)
        Dim sCantidad As Double
        Dim sPrecio As Double
        Dim sImporte As Double

        sCantidad = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cCantidadTrabajo.Name).Value, "0")
        sPrecio = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cPrecioTrabajo.Name).Value, "0")
        sImporte = (sCantidad) * sPrecio
        dgTrabajos.Rows(Fila).Cells(cImporteTrabajo.Name).Value = Format(sImporte, "0.00")
    End Sub
    ''' <summary>
    ''' Same product using the net price, stored in cImpNetoTrabajo for the labour margin.
    ''' </summary>
    Private Sub CalcularImporteNeto2(ByVal Fila As Integer)
        Dim sCantidad As Double
        Dim sPrecio As Double
        Dim sImporte As Double

        sCantidad = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cCantidadTrabajo.Name).Value, "0")
        sPrecio = TextoNumerico(dgTrabajos.Rows(Fila).Cells(cPrecioNetoTrabajo.Name).Value, "0")
        sImporte = (sCantidad) * sPrecio
        dgTrabajos.Rows(Fila).Cells(cImpNetoTrabajo.Name).Value = Format(sImporte, "0.00")
    End Sub
    ''' <summary>
    ''' Sums the material amounts and net amounts, shows them, then rebuilds the taxable base and
    ''' the material margin.
    ''' </summary>
    Private Sub CalcularTotalMateriales()
        Dim fila As DataGridViewRow
        Dim total, total2 As Double
        total = 0
        For Each fila In dgMateriales.Rows
            total = total + TextoNumerico(fila.Cells(cImporteMaterial.Name).Value, "0")
        Next
        total2 = 0
        For Each fila In dgMateriales.Rows
            total2 = total2 + TextoNumerico(fila.Cells(cImporteNetoMaterial.Name).Value, "0")
        Next
        lbTotalMateriales.Text = Format(total, "#,##0.00")
        lbTotalNetoMateriales.Text = Format(total2, "#,##0.00")

        ' CDbl on an empty label would throw, so a labour total that has not been computed yet is
        ' given a value before it is read below.
        If lbTotalOperarios.Text = "" Then
            lbTotalOperarios.Text = "0,00"
        End If

        Dim dFila As DataRow
        Dim Manipulacion As Double
        Dim Transporte As Double

        Manipulacion = 0
        ' Importe is added across every row of both partida tables, whatever their partida, so the
        ' base includes all partidas at once.
        For Each dFila In dsPartidas.MaterialesPartida.Rows
            Manipulacion += ExtraeCampo(dFila("Importe"), 0)
        Next
        Transporte = 0
        For Each dFila In dsPartidas.TrabajadoresPartida.Rows
            Transporte += ExtraeCampo(dFila("Importe"), 0)
        Next
        ' The taxable base adds the labour and material totals read back from their labels to the
        ' two partida sums; e.g. 100 + 200 + 30 + 20 gives 350.00.
        lbBaseImponible.Text = Format(CDbl(lbTotalOperarios.Text) + CDbl(lbTotalMateriales.Text) + Manipulacion + Transporte, "#,##0.00")
        ' Margin is sale total minus net total, and the percentage is margin over sale total; e.g.
        ' 200 and 150 give 50.00 and 25.00. A zero total shows 0.00 instead of dividing by zero.
        lbMargenMaterial1.Text = Format(CDbl(lbTotalMateriales.Text) - CDbl(lbTotalNetoMateriales.Text), "#,##0.00")
        If CDbl(lbTotalMateriales.Text) <> 0 Then
            lbMargenMaterial2.Text = Format(CDbl(lbMargenMaterial1.Text) / CDbl(lbTotalMateriales.Text) * 100, "#,##0.00")
        Else
            lbMargenMaterial2.Text = Format(0, "#,##0.00")
        End If

    End Sub
    ''' <summary>
    ''' Fills TablaResumen: a first line for the main partida with the material and labour grid
    ''' totals, then one line per row of dsPartidas.Partidas with the Importe sums of its
    ''' MaterialesPartida and TrabajadoresPartida rows.
    ''' </summary>
    Private Sub CalculaResumen()
        Dim fila As DataGridViewRow
        Dim Partida As Datos.PartidasRow
        Dim dFila As DataRow
        Dim vDatos As DataView
        Dim vDatos2 As DataView

        Dim Manipulacion As Double
        Dim Transporte As Double
        Dim total As Double
        Dim total2 As Double
        total = 0
        For Each fila In dgMateriales.Rows
            total = total + TextoNumerico(fila.Cells(cImporteMaterial.Name).Value, "0")
        Next
        total2 = 0
        For Each fila In dgTrabajos.Rows
            total2 = total2 + TextoNumerico(fila.Cells(cImporteTrabajo.Name).Value, "0")
        Next
        TablaResumen.Items.Clear()
        TablaResumen.Items.Add("PARTIDA PRINCIPAL DEL PRESUPUESTO")
        TablaResumen.Items(TablaResumen.Items.Count - 1).SubItems.Add(Format(total, "#,##0.00"))
        TablaResumen.Items(TablaResumen.Items.Count - 1).SubItems.Add(Format(total2, "#,##0.00"))
        For Each Partida In dsPartidas.Partidas
            ' The filter compares NPartida as a string literal, with single quotes doubled so a
            ' quote in the code doesn't end it; CurrentRows leaves out deleted rows.
            vDatos = New DataView(dsPartidas.MaterialesPartida, "NPartida='" & Replace(ExtraeCampo(Partida.Item("NPartida"), ""), "'", "''") & "'", "", Global.System.Data.DataViewRowState.CurrentRows)
            Manipulacion = 0
            For Each dFila In vDatos.ToTable.Rows
                Manipulacion += ExtraeCampo(dFila("Importe"), 0)
            Next
            vDatos2 = New DataView(dsPartidas.TrabajadoresPartida, "NPartida='" & Replace(ExtraeCampo(Partida.Item("NPartida"), ""), "'", "''") & "'", "", Global.System.Data.DataViewRowState.CurrentRows)
            Transporte = 0
            For Each dFila In vDatos2.ToTable.Rows
                Transporte += ExtraeCampo(dFila("Importe"), 0)
            Next
            ' Each partida line shows its Titulo, then the material sum, then the labour sum,
            ' matching the two columns of the first line.
            TablaResumen.Items.Add(ExtraeCampo(Partida.Item("Titulo"), ""))
            TablaResumen.Items(TablaResumen.Items.Count - 1).SubItems.Add(Format(Manipulacion, "#,##0.00"))
            TablaResumen.Items(TablaResumen.Items.Count - 1).SubItems.Add(Format(Transporte, "#,##0.00"))
        Next
    End Sub
    ''' <summary>
    ''' Mirrors CalcularTotalMateriales for the labour grid: totals, taxable base and the labour
    ''' margin. The base uses the material total's label as it stands, so that label must already
    ''' hold a number.
    ''' </summary>
    Private Sub CalcularTotalOperarios()
        Dim fila As DataGridViewRow
        Dim total, total2 As Double
        total = 0
        For Each fila In dgTrabajos.Rows
            total = total + TextoNumerico(fila.Cells(cImporteTrabajo.Name).Value, "0")
        Next
        total2 = 0
        For Each fila In dgTrabajos.Rows
            total2 = total2 + TextoNumerico(fila.Cells(cImpNetoTrabajo.Name).Value, "0")
        Next
        lbTotalOperarios.Text = Format(total, "#,##0.00")
        lbTotalNetoOperarios.Text = Format(total2, "#,##0.00")
        If lbTotalOperarios.Text = "" Then
            lbTotalOperarios.Text = "0,00"
        End If

        Dim dFila As DataRow
        Dim Manipulacion As Double
        Dim Transporte As Double

        Manipulacion = 0
        For Each dFila In dsPartidas.MaterialesPartida.Rows
            Manipulacion += ExtraeCampo(dFila("Importe"), 0)
        Next
        Transporte = 0
        For Each dFila In dsPartidas.TrabajadoresPartida.Rows
            Transporte += ExtraeCampo(dFila("Importe"), 0)
        Next

        lbBaseImponible.Text = Format(CDbl(lbTotalOperarios.Text) + CDbl(lbTotalMateriales.Text) + Manipulacion + Transporte, "#,##0.00")
        ' E.g. labour total 80 and net 60 give a margin of 20.00, that is 25.00 percent.
        lbMargenOperarios1.Text = Format(CDbl(lbTotalOperarios.Text) - CDbl(lbTotalNetoOperarios.Text), "#,##0.00")
        If CDbl(lbTotalOperarios.Text) <> 0 Then
            lbMargenOperarios2.Text = Format(CDbl(lbMargenOperarios1.Text) / CDbl(lbTotalOperarios.Text) * 100, "#,##0.00")
        Else
            lbMargenOperarios2.Text = Format(0, "#,##0.00")
        End If
    End Sub

    Private Sub dgTrabajos_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellContentClick

    End Sub

    ''' <summary>
    ''' When a reference or concept is typed, looks up the operator in Operarios, fills reference,
    ''' concept, price and net price, then recomputes the row and the labour totals; edits in other
    ''' columns go straight to the recomputation.
    ''' </summary>
    Private Sub dgTrabajos_CellEndEdit1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellEndEdit

        ' Both handlers are removed because EditingControlShowing attached only one of them,
        ' depending on the column; removing a handler that isn't attached does nothing.
        If Not TextodgTrabajos Is Nothing Then
            RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged
            RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgTrabajos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaTrabajos = e : Exit Sub
        Select Case e.ColumnIndex
            Case dgTrabajos.Columns(cRefTrabajo.Name).Index
                Dim ds As New DataSet
                If dgTrabajos(e.ColumnIndex, e.RowIndex).Value <> "" Then

                    ' The leading % matches any NOperario that ends with the typed text; a row whose
                    ' code equals the typed text fills the row, otherwise the first match. Single
                    ' quotes are doubled so the typed text stays inside the SQL literal.
                    ds.Tables.Add(ConsultaSQLParametros("SELECT * FROM Operarios WHERE NOperario LIKE '%" & Replace(Trim(dgTrabajos(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "' ORDER BY CASE WHEN NOperario = @p0 THEN 0 ELSE 1 END", Trim(dgTrabajos(e.ColumnIndex, e.RowIndex).Value)))
                    ' Only the first row is used; with no match the reference cell is cleared so
                    ' an unknown code is not kept.
                    If ds.Tables(0).Rows.Count > 0 Then
                        dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NOperario"), "")
                        dgTrabajos(cConceptoTrabajo.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NombreVenta"), "")
                        ' Price comes from ExtraerPrecio2 for the operator code, net price from
                        ' the row's PrecioNeto, both shown with four decimals.
                        dgTrabajos(cPrecioTrabajo.Name, e.RowIndex).Value = Format(ExtraerPrecio2(ds.Tables(0).Rows(0)("NOperario")), "0.0000")
                        dgTrabajos(cPrecioNetoTrabajo.Name, e.RowIndex).Value = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("PrecioNeto"), 0)), "0.0000")
                    Else
                        dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value = ""
                    End If
                End If
            Case dgTrabajos.Columns(cConceptoTrabajo.Name).Index
                Dim ds As New DataSet
                If dgTrabajos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' With no wildcards, LIKE here matches a NombreVenta equal to the typed text
                    ' unless the user types % or _ themselves; when nothing matches, the typed
                    ' concept is left as it is.
                    Call ConsultaSQL("SELECT * FROM Operarios WHERE NombreVenta LIKE '" & Replace(Trim(dgTrabajos(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NOperario"), "")
                        dgTrabajos(cConceptoTrabajo.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NombreVenta"), "")
                        dgTrabajos(cPrecioTrabajo.Name, e.RowIndex).Value = Format(ExtraerPrecio2(ds.Tables(0).Rows(0)("NOperario")), "0.0000")
                        dgTrabajos(cPrecioNetoTrabajo.Name, e.RowIndex).Value = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("PrecioNeto"), 0)), "0.0000")
                    End If
                End If
        End Select
        ' A row with neither reference nor concept is not recomputed, so its amounts and the
        ' totals stay as they were.
        If dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value <> "" Or dgTrabajos(cConceptoTrabajo.Name, e.RowIndex).Value <> "" Then
            CalcularImporte2(e.RowIndex)
            CalcularImporteNeto2(e.RowIndex)
            CalcularTotalOperarios()
        End If

    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNuevaTrabajos As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit stored by CellEndEdit now that the row is a real one; the field is cleared
    ''' first so the stored edit runs at most once.
    ''' </summary>
    Private Sub dgTrabajos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgTrabajos.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaTrabajos
        EdicionFilaNuevaTrabajos = Nothing
        If Editada IsNot Nothing Then dgTrabajos_CellEndEdit1(sender, Editada)
    End Sub

    ''' <summary>
    ''' The column is taken from the first selected cell: reference and concept get the text
    ''' handler, concept also gets suggestions from every NombreVenta, and any other column gets the
    ''' numeric handler. The cast assumes the column edits through a text box.
    ''' </summary>
    Private Sub dgTrabajos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTrabajos.EditingControlShowing

        If dgTrabajos.SelectedCells.Count > 0 Then
            If dgTrabajos.Columns(dgTrabajos.SelectedCells(0).ColumnIndex).Name = cRefTrabajo.Name OrElse dgTrabajos.Columns(dgTrabajos.SelectedCells(0).ColumnIndex).Name = cConceptoTrabajo.Name Then
                TextodgTrabajos = CType(e.Control, DataGridViewTextBoxEditingControl)
                Select Case dgTrabajos.Columns(dgTrabajos.SelectedCells(0).ColumnIndex).Name
                    Case cConceptoTrabajo.Name
                        Dim ds As New DataSet
                        TextodgTrabajos.AutoCompleteSource = AutoCompleteSource.CustomSource
                        TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.Suggest

                        ' The names are queried again each time a concept cell starts editing.
                        Call ConsultaSQL("SELECT NombreVenta FROM Operarios", ds)
                        For Each fila As DataRow In ds.Tables(0).Rows
                            TextodgTrabajos.AutoCompleteCustomSource.Add(fila("NombreVenta"))
                        Next
                    Case Else
                        TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.None
                End Select

                AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged
            Else
                ' Referencia a la celda   
                TextodgTrabajos = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Agregar el manejador de eventos para el evento TextChanged.   
                TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.None
                AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged
            End If
        End If
    End Sub

End Class
