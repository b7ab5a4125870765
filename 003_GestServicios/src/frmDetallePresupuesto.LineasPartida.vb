' Handles line editing in two grids of the budget detail form: dgMateriales2 holds material lines
' and dgTrabajos2 holds work lines. When an edit ends in a reference or concept cell, the typed
' value is looked up in Articulos or Operarios, and the first matching row fills the line's
' prices. The line amounts and the grid totals are then recalculated. EditingControlShowing
' attaches a TextChanged handler and autocomplete suggestions to the cell's edit text box, and
' CellEndEdit detaches both handlers, so each edit session has its handler attached once. An edit
' that ends in the grid's new row is parked in a field and replayed from UserAddedRow once the row
' is real.
Imports GestServicios.ModuloComun
Imports System.Windows.Forms.DataGridView
Imports GestServicios.ModuloReserva
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The handler is called by the grid and also by dgMateriales2_UserAddedRow with the parked
    ''' arguments. Both TextChanged handlers are removed because EditingControlShowing attached only
    ''' one of them, depending on the column. Removing a delegate that is not attached does nothing,
    ''' so this is harmless for the other one.
    ''' </summary>
    Private Sub dgMateriales2_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales2.CellEndEdit
        If Not TextodgMateriales Is Nothing Then
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgMateriales2.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaMateriales2 = e : Exit Sub
        ' Only the reference and concept columns trigger a lookup. Edits in any other column, such
        ' as quantity or price, skip to the recalculation at the end.
        Select Case e.ColumnIndex
            Case dgMateriales2.Columns(cReferenciaMaterial2.Name).Index
                Dim Datos As New DataSet
                ' With late binding, a cell value of Nothing compares equal to "", so an untouched
                ' cell counts as empty and the line is left unchanged.
                If dgMateriales2(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Single quotes are doubled so the typed text stays inside the SQL string
                    ' literal. The reference must match exactly, and only the first returned row
                    ' is used.
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(dgMateriales2(e.ColumnIndex, e.RowIndex).Value, "'", "''") & "'", Datos)
                    If Datos.Tables.Item(0).Rows.Count > 0 Then
                        dgMateriales2.Item(cNArticulo2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("NArticulo"), "")
                        dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")
                        ' Prices are stored in the cells as text with four decimals. Precio goes
                        ' to the price column and CosteSinIVA to the net price column. The amount
                        ' calculations at the end of this handler read them back from the cells.
                        dgMateriales2.Item(cPrecioMaterial2.Name, e.RowIndex).Value = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Precio"), 0), "0.0000")
                        dgMateriales2.Item(cPrecioNetoMaterial2.Name, e.RowIndex).Value = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("CosteSinIVA"), 0), "0.0000")
                        dgMateriales2.Item(cDescripcionMaterial2.Name, e.RowIndex).Value = ""
                        ' Articles flagged AExtinguir show their reference and concept in red;
                        ' every other found article resets both cells to black. Editar stays False
                        ' while the row is being filled and returns to True once the tooltips are
                        ' written.
                        If ExtraeCampo(Datos.Tables(0).Rows(0)("AExtinguir"), False) = True Then
                            Editar = False
                            dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            Editar = False
                            dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        Dim Nombre As String
                        Dim Referencia As String
                        Dim PVP As Double
                        Dim StockMinimo As Double
                        Dim Stock As Double
                        Dim Tooltip As String
                        Nombre = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")
                        Referencia = ExtraeCampo(Datos.Tables(0).Rows(0)("Referencia"), "")
                        ' The tooltip PVP comes from ExtraerPrecio keyed by NArticulo, not from
                        ' the Precio column written above. Formatting to "0.0000" and assigning to
                        ' a Double rounds it to four decimals.
                        PVP = Format(ExtraerPrecio(Datos.Tables(0).Rows(0)("NArticulo")), "0.0000")
                        StockMinimo = ExtraeCampo(Datos.Tables(0).Rows(0)("StockMinimo"), 0)
                        Stock = ExtraeCampo(Datos.Tables(0).Rows(0)("Stock"), 0)
                        ' The tooltip text is the same for the reference and concept cells. The
                        ' stock figures use digit grouping and two decimals, so a stock of 1234.5
                        ' shows as 1,234.50 in the grid's culture.
                        Tooltip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        'Actualizar la información de RowToolTip para que se pueda mostrar
                        dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).ToolTipText = Tooltip
                        dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).ToolTipText = Tooltip
                        Editar = True
                    Else
                        ' When no article has this reference, the reference, NArticulo and
                        ' description are cleared. The concept, prices and colours are left as
                        ' they were, so the final recalculation then depends on whether the
                        ' concept is still filled.
                        dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).Value = ""
                        dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales2.Item(cNArticulo2.Name, e.RowIndex).Value = ""
                        dgMateriales2.Item(cDescripcionMaterial2.Name, e.RowIndex).Value = ""
                    End If
                End If
            ' The typed name is used as the whole LIKE pattern with no % added. It matches by
            ' equality unless the user types wildcard characters, and the first returned row wins.
            Case dgMateriales2.Columns(cConceptoMaterial2.Name).Index
                Dim Datos As New DataSet
                If dgMateriales2(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & Replace(dgMateriales2(e.ColumnIndex, e.RowIndex).Value, "'", "''") & "'", Datos)
                    If Datos.Tables.Item(0).Rows.Count > 0 Then
                        ' The concept cell is overwritten with the stored Nombre, so the text
                        ' typed by the user is replaced by the article's own spelling.
                        dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Referencia"), "")
                        dgMateriales2.Item(cNArticulo2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("NArticulo"), "")
                        dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")
                        dgMateriales2.Item(cPrecioMaterial2.Name, e.RowIndex).Value = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Precio"), 0), "0.0000")
                        dgMateriales2.Item(cPrecioNetoMaterial2.Name, e.RowIndex).Value = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("CosteSinIVA"), 0), "0.0000")
                        dgMateriales2.Item(cDescripcionMaterial2.Name, e.RowIndex).Value = ""
                        If ExtraeCampo(Datos.Tables(0).Rows(0)("AExtinguir"), False) = True Then
                            Editar = False
                            dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            Editar = False
                            dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If
                        Dim Nombre As String
                        Dim Referencia As String
                        Dim PVP As Double
                        Dim StockMinimo As Double
                        Dim Stock As Double
                        Dim Tooltip As String
                        Nombre = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")
                        Referencia = ExtraeCampo(Datos.Tables(0).Rows(0)("Referencia"), "")
                        PVP = Format(ExtraerPrecio(Datos.Tables(0).Rows(0)("NArticulo")), "0.0000")
                        StockMinimo = ExtraeCampo(Datos.Tables(0).Rows(0)("StockMinimo"), 0)
                        Stock = ExtraeCampo(Datos.Tables(0).Rows(0)("Stock"), 0)
                        Tooltip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        'Actualizar la información de RowToolTip para que se pueda mostrar
                        dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).ToolTipText = Tooltip
                        dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).ToolTipText = Tooltip
                        Editar = True
                    Else
                        ' When no article matches, the typed concept is kept. Only the tooltips,
                        ' NArticulo and description are cleared; the reference cell is not touched
                        ' here.
                        dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales2.Item(cNArticulo2.Name, e.RowIndex).Value = ""
                        dgMateriales2.Item(cDescripcionMaterial2.Name, e.RowIndex).Value = ""
                    End If
                End If
        End Select

        ' The recalculation runs after any edit in a line whose reference or concept is filled.
        ' The line amounts are computed before the total, because CalcularTotalMaterialesPartida
        ' sums the amount cells that these calls write.
        If dgMateriales2.Item(cReferenciaMaterial2.Name, e.RowIndex).Value <> "" Or dgMateriales2.Item(cConceptoMaterial2.Name, e.RowIndex).Value <> "" Then
            CalcularImportePartida(e.RowIndex)
            CalcularImporteNetoPartida(e.RowIndex)
            CalcularTotalMaterialesPartida()
        End If
    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNuevaMateriales2 As DataGridViewCellEventArgs

    ''' <summary>
    ''' UserAddedRow fires once the new row has become a real row, so the parked edit can be
    ''' replayed with the same column and row index. The field is cleared before the replay, so any
    ''' later UserAddedRow does not run the same edit a second time.
    ''' </summary>
    Private Sub dgMateriales2_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgMateriales2.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaMateriales2
        EdicionFilaNuevaMateriales2 = Nothing
        If Editada IsNot Nothing Then dgMateriales2_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' The totals loop over every row, including the grid's new row. TextoNumerico is given "0" for
    ''' each cell it reads. Both label texts are formatted with grouping and two decimals.
    ''' </summary>
    Private Sub CalcularTotalMaterialesPartida()
        Dim ImporteTot As Double = 0
        Dim NetoTot As Double = 0
        For Each FilaDgv As DataGridViewRow In dgMateriales2.Rows
            ImporteTot += TextoNumerico(FilaDgv.Cells(cImporteMaterial2.Name).Value, "0")
        Next
        For Each FilaDgv As DataGridViewRow In dgMateriales2.Rows
            NetoTot += TextoNumerico(FilaDgv.Cells(cImporteNetoMaterial2.Name).Value, "0")
        Next
        lbTotalMaterialesP.Text = Format(ImporteTot, "#,##0.00")
        lbTotalNetoMaterialesP.Text = Format(NetoTot, "#,##0.00")
        ' This sets an empty operators total to a zero text before the margin is worked out. The
        ' margin itself only reads the two materials labels.
        If lbTotalOperariosP.Text = "" Then lbTotalOperariosP.Text = "0,00"
        ' The margin is total minus net, computed from the label texts, which are converted back
        ' to numbers. For example, a total of 1,250.00 and a net of 1,000.00 give 250.00.
        lbMargenMaterial1P.Text = Format((lbTotalMaterialesP.Text) - (lbTotalNetoMaterialesP.Text), "#,##0.00")
        ' The margin percentage divides by the materials total. 250 / 1250 * 100 gives 20,00. A
        ' zero total shows 0,00.
        If CDbl(lbTotalMaterialesP.Text) <> 0 Then
            lbMargenMaterialP.Text = Format((lbMargenMaterial1P.Text) / (lbTotalMaterialesP.Text) * 100, "#,##0.00")
        Else
            lbMargenMaterialP.Text = Format(0, "#,##0.00")
        End If
    End Sub
    ''' <summary>
    ''' The column is taken from the first selected cell. Reference and concept cells get text
    ''' handling and suggestions; every other column gets the numeric TextChanged handler.
    ''' </summary>
    Private Sub dgMateriales2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriales2.EditingControlShowing
        If dgMateriales2.SelectedCells.Count > 0 Then
            Select Case dgMateriales2.Columns(dgMateriales2.SelectedCells(0).ColumnIndex).Name
                Case cReferenciaMaterial2.Name, cConceptoMaterial2.Name
                    TextodgMateriales = e.Control
                    Dim MiDataSet As New DataSet
                    Dim FilaDatos As DataRow
                    Select Case dgMateriales2.Columns(dgMateriales2.SelectedCells(0).ColumnIndex).Name
                        Case cReferenciaMaterial2.Name
                            ' For the reference column, a fresh suggestion list of all Referencia
                            ' values is read from Articulos every time the edit box appears.
                            TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest

                            Dim coleccion As New AutoCompleteStringCollection()
                            ConsultaSQL("SELECT Referencia FROM Articulos", MiDataSet)
                            For Each FilaDatos In MiDataSet.Tables(0).Rows
                                coleccion.Add(FilaDatos("Referencia"))
                            Next
                            TextodgMateriales.AutoCompleteCustomSource = coleccion
                        ' For the concept column, the suggestion list is rebuilt from the Nombre
                        ' of every article each time an edit starts.
                        Case cConceptoMaterial2.Name
                            TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim coleccion As New AutoCompleteStringCollection()
                            ConsultaSQL("SELECT * FROM Articulos", MiDataSet)
                            For Each FilaDatos In MiDataSet.Tables(0).Rows
                                coleccion.Add(FilaDatos("Nombre"))
                            Next
                            TextodgMateriales.AutoCompleteCustomSource = coleccion
                        Case Else
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                    End Select
                    ' This handler stays attached until CellEndEdit removes it when the edit
                    ' finishes.
                    AddHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
                Case Else
                    ' The grid can hand back the same editing control for a different column.
                    ' Suggestions set during a reference or concept edit are therefore switched
                    ' off here before the numeric handler is attached.
                    TextodgMateriales = e.Control
                    TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                    ' Agregar un manejador de eventos al control de edición 
                    ' para validar la entrada de caracteres, el cual permite 
                    ' solo caracteres numericos y decimales. 
                    AddHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
            End Select
        End If
    End Sub
    Private Sub dgTrabajos2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos2.CellContentClick

    End Sub
    ''' <summary>
    ''' This mirrors dgMateriales2_CellEndEdit for the work lines. Handlers are detached, a new-row
    ''' edit is parked for UserAddedRow, the reference or concept is looked up in Operarios, and the
    ''' amounts are recalculated.
    ''' </summary>
    Private Sub dgTrabajos2_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos2.CellEndEdit
        If Not TextodgTrabajos Is Nothing Then
            RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged
            RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgTrabajos2.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaTrabajos2 = e : Exit Sub
        Select Case e.ColumnIndex
            Case dgTrabajos2.Columns(CRefTrabajo2.Name).Index
                Dim Datos As New DataSet
                If dgTrabajos2(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The pattern has a leading % only, so it matches operator codes that end with
                    ' the typed text. Typing "12" matches both "0012" and "112"; a row whose code
                    ' equals the typed text fills the line, otherwise the first row returned.
                    Datos.Tables.Add(ConsultaSQLParametros("SELECT * FROM Operarios WHERE NOperario LIKE '%" & Replace(Trim(dgTrabajos2(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "' ORDER BY CASE WHEN NOperario = @p0 THEN 0 ELSE 1 END", Trim(dgTrabajos2(e.ColumnIndex, e.RowIndex).Value)))

                    If Datos.Tables.Item(0).Rows.Count > 0 Then
                        ' The first row in the ordered result fills the line. An exact code match
                        ' comes first; when there is no exact match, the first suffix match is
                        ' used.
                        dgTrabajos2.Item(CRefTrabajo2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("NOperario"), "")
                        dgTrabajos2.Item(cConceptoTrabajo2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("NombreVenta"), "")
                        ' The price comes from ExtraerPrecio2 keyed by NOperario. The net price is
                        ' the PrecioNeto column, converted with CDbl and formatted to four
                        ' decimals.
                        dgTrabajos2.Item(cPrecioTrabajo2.Name, e.RowIndex).Value = Format(ExtraerPrecio2(Datos.Tables(0).Rows(0)("NOperario")), "0.0000")
                        dgTrabajos2.Item(cPrecioNetoTrabajo2.Name, e.RowIndex).Value = Format(CDbl(ExtraeCampo(Datos.Tables(0).Rows(0)("PrecioNeto"), 0)), "0.0000")
                    Else
                        ' When no operator matches, only the reference cell is cleared. The
                        ' concept and prices stay, so the recalculation below still runs if the
                        ' concept is filled.
                        dgTrabajos2.Item(CRefTrabajo2.Name, e.RowIndex).Value = ""
                    End If
                End If
            ' The typed name is trimmed and used as the whole LIKE pattern. If nothing matches,
            ' the line is left exactly as typed.
            Case dgTrabajos2.Columns(cConceptoTrabajo2.Name).Index
                Dim Datos As New DataSet
                If dgTrabajos2(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Operarios WHERE NombreVenta LIKE '" & Replace(Trim(dgTrabajos2(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Datos)
                    If Datos.Tables.Item(0).Rows.Count > 0 Then
                        dgTrabajos2.Item(CRefTrabajo2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("NOperario"), "")
                        dgTrabajos2.Item(cConceptoTrabajo2.Name, e.RowIndex).Value = ExtraeCampo(Datos.Tables(0).Rows(0)("NombreVenta"), "")
                        dgTrabajos2.Item(cPrecioTrabajo2.Name, e.RowIndex).Value = Format(ExtraerPrecio2(Datos.Tables(0).Rows(0)("NOperario")), "0.0000")
                        dgTrabajos2.Item(cPrecioNetoTrabajo2.Name, e.RowIndex).Value = Format(CDbl(ExtraeCampo(Datos.Tables(0).Rows(0)("PrecioNeto"), 0)), "0.0000")
                    End If
                End If
        End Select

        ' Either key cell being filled triggers the recalculation, and the line amounts are
        ' written before CalcularTotalOperariosPartida runs.
        If dgTrabajos2.Item(CRefTrabajo2.Name, e.RowIndex).Value <> "" Or dgTrabajos2.Item(cConceptoTrabajo2.Name, e.RowIndex).Value <> "" Then
            CalcularImporte2Partida(e.RowIndex)
            CalcularImporteNeto2Partida(e.RowIndex)
            CalcularTotalOperariosPartida()
        End If
    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNuevaTrabajos2 As DataGridViewCellEventArgs

    ''' <summary>
    ''' This replays the edit that dgTrabajos2_CellEndEdit parked while the row was still the new
    ''' row, and clears the field first so the edit runs only once.
    ''' </summary>
    Private Sub dgTrabajos2_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgTrabajos2.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaTrabajos2
        EdicionFilaNuevaTrabajos2 = Nothing
        If Editada IsNot Nothing Then dgTrabajos2_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' Despite its name, PVP holds the line's quantity. The amount is quantity × price, written as
    ''' text with two decimals; for example, a quantity of 2.5 and a price of 12.0000 give 30.00.
    ''' </summary>
    Private Sub CalcularImporte2Partida(ByVal Fila As Integer)
        Dim PVP As Double
        Dim Precio As Double
        Dim Importe As Double
        PVP = TextoNumerico(dgTrabajos2.Rows.Item(Fila).Cells(cCantidadTrabajo2.Name).Value, "0")
        Precio = TextoNumerico(dgTrabajos2.Rows.Item(Fila).Cells(cPrecioTrabajo2.Name).Value, "0")
        Importe = PVP * Precio
        With dgTrabajos2.Rows(Fila)
            .Cells(cImporteTrabajo2.Name).Value = Format(Importe, "0.00")
        End With
    End Sub
    ''' <summary>
    ''' This works the same way as CalcularImporte2Partida but uses the net price column, so a
    ''' quantity of 3 and a net price of 8.5000 give 25.50 in the net amount cell.
    ''' </summary>
    Private Sub CalcularImporteNeto2Partida(ByVal Fila As Integer)
        Dim PVP As Double
        Dim Precio As Double
        Dim Importe As Double
        PVP = TextoNumerico(dgTrabajos2.Rows.Item(Fila).Cells(cCantidadTrabajo2.Name).Value, "0")
        Precio = TextoNumerico(dgTrabajos2.Rows.Item(Fila).Cells(cPrecioNetoTrabajo2.Name).Value, "0")
        Importe = PVP * Precio

        With dgTrabajos2.Rows(Fila)
            .Cells(cImpNetoTrabajo2.Name).Value = Format(Importe, "0.00")
        End With
    End Sub

    ''' <summary>
    ''' The column is taken from the first selected cell. Only the concept column gets suggestions;
    ''' the reference column gets the text handler with suggestions off, and every other column gets
    ''' the numeric handler.
    ''' </summary>
    Private Sub dgTrabajos2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTrabajos2.EditingControlShowing
        If dgTrabajos2.SelectedCells.Count > 0 Then
            Select Case dgTrabajos2.Columns(dgTrabajos2.SelectedCells(0).ColumnIndex).Name
                Case CRefTrabajo2.Name, cConceptoTrabajo2.Name
                    TextodgTrabajos = e.Control
                    Select Case dgTrabajos2.Columns(dgTrabajos2.SelectedCells(0).ColumnIndex).Name
                        ' The NombreVenta values are appended to the editing control's existing
                        ' AutoCompleteCustomSource instead of to a new collection, and the query
                        ' runs on every edit of a concept cell.
                        Case cConceptoTrabajo2.Name
                            Dim miDataSet As New DataSet
                            Dim FilaDatos As DataRow
                            TextodgTrabajos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.Suggest
                            ConsultaSQL("SELECT NombreVenta FROM Operarios", miDataSet)
                            For Each FilaDatos In miDataSet.Tables(0).Rows
                                TextodgTrabajos.AutoCompleteCustomSource.Add(FilaDatos("NombreVenta"))
                            Next
                        Case Else
                            ' The reference column has no suggestion list, so the mode is switched
                            ' off in case the reused editing control still had it set.
                            TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.None
                    End Select
                    AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged
                Case Else
                    ' For the quantity and price columns, suggestions are turned off and the
                    ' numeric TextChanged handler is attached; CellEndEdit removes it when the
                    ' edit ends.
                    TextodgTrabajos = e.Control
                    TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.None
                    ' Agregar un manejador de eventos al control de edición 
                    ' para validar la entrada de caracteres, el cual permite 
                    ' solo caracteres numericos y decimales. 
                    AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged
            End Select
        End If
    End Sub

End Class
