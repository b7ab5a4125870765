' Handles the estimate's IVA and total, the choice of a client, and switching the price columns
' between retail and net. It also fills material lines from the Articulos table. A cell edit in
' dgMateriales looks up the article by reference or by name and writes its number, name and prices
' into the row. It marks discontinued articles in red, adds a stock tooltip, and then recomputes
' the row amounts and the materials total. EditingControlShowing attaches autocomplete and a
' TextChanged handler to the shared TextodgMateriales editor, and CellEndEdit detaches it again.
' Edits that end in the grid's new row are parked in EdicionFilaNuevaMateriales and replayed by
' UserAddedRow. The Editar flag is lowered while rows are written by code.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES"
    ''' <summary>
    ''' Recomputes the IVA amount and the grand total from the base label and the IVA type chosen in
    ''' cbTipoIVA. The rate is the Valor column of the TiposIVA row whose Nombre matches the combo
    ''' text. If no row matches, the rate is 0, so the total equals the base.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim res As DataSet
        Dim V_IVA As Double

        res = New Data.DataSet
        ' Apostrophes in the combo text are doubled so that the name stays a valid SQL string
        ' literal.
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", res)
        If res.Tables(0).Rows.Count > 0 Then
            V_IVA = ExtraeCampo(res.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            V_IVA = 0
        End If
        ' An empty base counts as 0. For example, a base of 1000 at Valor 21 gives 1000 * 21 / 100
        ' = 210, shown as "210.00".
        lbImporteIVA.Text = Format(IIf(lbBaseImponible.Text = "", 0, lbBaseImponible.Text) * V_IVA / 100, "#,##0.00")
        ' The total re-reads the IVA label that was just formatted, so it adds the IVA rounded to
        ' two decimals. In the example it gives 1000 + 210 = "1,210.00".
        lbTotal.Text = Format(IIf(lbBaseImponible.Text = "", 0, CDbl(lbBaseImponible.Text)) + IIf(lbImporteIVA.Text = "", 0, CDbl(lbImporteIVA.Text)), "#,##0.00")
    End Sub

    ''' <summary>
    ''' Keeps the IVA and the total in step whenever the base label is rewritten.
    ''' </summary>
    Private Sub lbBaseImponible_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        CalcularTotal()
    End Sub

#End Region

    ''' <summary>
    ''' Choosing another IVA type changes the rate, so the IVA and the total are recomputed.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Enter in the client-number box either opens the search dialog, when the box is empty, or
    ''' loads the client whose code was typed.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim valores As New dlgBuscador

                valores.Owner = Me
                ' TipoBuscador 1 makes dlgBuscador search clients; after ShowDialog, an empty
                ' Codigo means the user picked nothing, and the form is left unchanged.
                valores.TipoBuscador = 1
                valores.ShowDialog()

                If valores.Codigo <> "" Then
                    ' For an existing document (NuevoAlbaran False) whose client code changes, the
                    ' code and name are replaced and the lines are repriced through
                    ' RecalcularPrecios. A new document, or the same code picked again, instead
                    ' loads the client's data through CargarDatosCliente.
                    If Not NuevoAlbaran And txtNCliente.Text <> valores.Codigo Then
                        txtNCliente.Text = valores.Codigo
                        txtCliente.Text = valores.Nombre
                        RecalcularPrecios(sender, e)
                    Else
                        txtNCliente.Text = valores.Codigo
                        txtCliente.Text = valores.Nombre
                        CargarDatosCliente()
                    End If
                End If
            Else
                ' With a typed code, the client data is always reloaded; only an existing document
                ' also gets its line prices recalculated for that client.
                If Not NuevoAlbaran Then
                    CargarDatosCliente()
                    RecalcularPrecios(sender, e)
                Else
                    CargarDatosCliente()
                End If
            End If
        End If
    End Sub                                                                                                 'BUSCAR CLIENTE


    Private Sub dgTrabajos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub dgTrabajos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub TextodgNumeroTrabajos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub TextodgTextoTrabajos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub opPVP_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opPVP.CheckedChanged
        CambiarValoracion()
    End Sub

    ''' <summary>
    ''' Switches all four grids (materials, jobs and their second copies) between retail and net
    ''' columns, showing one pair and hiding the other. The totals are then recomputed. Net
    ''' valuation is allowed only when ValoracionPresupuestoNeto is set.
    ''' </summary>
    Private Sub CambiarValoracion()
        If opPVP.Checked Then
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = True
            dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteMaterial.Name).Visible = True
            dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False
            dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = True
            dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = False
            dgTrabajos.Columns(cImporteTrabajo.Name).Visible = True
            dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = False

            dgMateriales2.Columns(cPrecioMaterial2.Name).Visible = True
            dgMateriales2.Columns(cPrecioNetoMaterial2.Name).Visible = False
            dgMateriales2.Columns(cImporteMaterial2.Name).Visible = True
            dgMateriales2.Columns(cImporteNetoMaterial2.Name).Visible = False
            dgTrabajos2.Columns(cPrecioTrabajo2.Name).Visible = True
            dgTrabajos2.Columns(cPrecioNetoTrabajo2.Name).Visible = False
            dgTrabajos2.Columns(cImporteTrabajo2.Name).Visible = True
            dgTrabajos2.Columns(cImpNetoTrabajo2.Name).Visible = False

            CalcularTotalMateriales()
            CalcularTotalOperarios()

        ElseIf ValoracionPresupuestoNeto Then
            dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
            dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = True
            dgMateriales.Columns(cImporteMaterial.Name).Visible = False
            dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = True
            dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = False
            dgTrabajos.Columns(cPrecioNetoTrabajo.Name).Visible = True
            dgTrabajos.Columns(cImporteTrabajo.Name).Visible = False
            dgTrabajos.Columns(cImpNetoTrabajo.Name).Visible = True

            dgMateriales2.Columns(cPrecioMaterial2.Name).Visible = False
            dgMateriales2.Columns(cPrecioNetoMaterial2.Name).Visible = True
            dgMateriales2.Columns(cImporteMaterial2.Name).Visible = False
            dgMateriales2.Columns(cImporteNetoMaterial2.Name).Visible = True
            dgTrabajos2.Columns(cPrecioTrabajo2.Name).Visible = False
            dgTrabajos2.Columns(cPrecioNetoTrabajo2.Name).Visible = True
            dgTrabajos2.Columns(cImporteTrabajo2.Name).Visible = False
            dgTrabajos2.Columns(cImpNetoTrabajo2.Name).Visible = True

            CalcularTotalMateriales()
            CalcularTotalOperarios()
        Else
            ' Without permission, opPVP is checked again. That raises opPVP_CheckedChanged, which
            ' re-enters this method and restores the retail columns before the warning appears.
            opPVP.Checked = True
            MsgBox("Atención: No tiene permiso para valorar el presupuesto a neto", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub txtNManual_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' While Bloq is set, changing the series keeps the current code instead of generating a new
    ''' one through AsignarCodigoPresupuesto.
    ''' </summary>
    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not Bloq Then
            lbCodigo.Text = AsignarCodigoPresupuesto()
        End If
    End Sub

    Private Sub opNeto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opNeto.CheckedChanged
        CambiarValoracion()
    End Sub

    Private Sub opPVPExcepciones_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        CambiarValoracion()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNuevo.Click
        Nuevo(sender, e)
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnModificar.Click
        Modificar(sender, e)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardar.Click
        Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ulos.Click

    End Sub

    Private Sub dgMateriales_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgTrabajos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog when a cell value
    ''' cannot be converted.
    ''' </summary>
    Private Sub dgMateriales_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriales.DataError
        e.Cancel = True

    End Sub

    ''' <summary>
    ''' Same treatment for the jobs grid: conversion errors are absorbed instead of raising the
    ''' grid's error dialog.
    ''' </summary>
    Private Sub dgTrabajos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgTrabajos.DataError
        e.Cancel = True

    End Sub

    Private Sub dgMateriales_CellContentClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' When a reference or concept edit ends, the article is looked up and the row is filled from
    ''' it; the amounts and the materials total are then recalculated. Other columns only reach the
    ''' recalculation at the end.
    ''' </summary>
    Private Sub dgMateriales_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellEndEdit
        Dim rstArticulo As DataSet
        Dim strNomArt As String = ""
        Dim strRefArt As String = ""
        Dim dblPrecArt As Double = 0
        Dim dblStocMin As Double = 0
        Dim dblStoc As Double = 0
        Dim strToolTipText As String = ""

        'Se desactivan los AutoCompletar mientras se modifica el datagrid
        '----------------------------------------------------------------
        If Not TextodgMateriales Is Nothing Then
            ' Both handlers are removed because EditingControlShowing attaches one of them on each
            ' edit and the grid reuses its editing control. Without this, handlers would pile up
            ' and run several times per keystroke.
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgMateriales.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaMateriales = e : Exit Sub
        '----------------------------------------------------------------

        Select Case e.ColumnIndex

            ' Reference column: an exact Referencia match fills NArticulo and the name, plus
            ' Precio and CosteSinIVA as four-decimal text (12.5 becomes "12.5000"), and clears the
            ' description.
            Case dgMateriales.Columns(cReferenciaMaterial.Name).Index
                rstArticulo = New Data.DataSet
                ' A cell left as Nothing compares equal to "" here, so an emptied cell skips the
                ' lookup and leaves the row as it is.
                If dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value <> ("") Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(CStr(dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", rstArticulo)
                    If rstArticulo.Tables(0).Rows.Count > 0 Then

                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Value = ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("Nombre"), "")
                        dgMateriales.Item(cPrecioMaterial.Name, e.RowIndex).Value = Format(ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("Precio"), 0), "0.0000")
                        dgMateriales.Item(cPrecioNetoMaterial.Name, e.RowIndex).Value = Format(ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        dgMateriales.Item(cDescripcionMaterial.Name, e.RowIndex).Value = ""

                        ' Discontinued articles (AExtinguir) get red reference and concept text,
                        ' and others get black. Editar stays False while the cells are rewritten
                        ' and returns True once the tooltip is set.
                        If ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Red
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Red
                        Else
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Black
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Black
                        End If

                        'Mostramos los datos de stock por ToolTip
                        strNomArt = ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("Nombre"), "")
                        strRefArt = ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("Referencia"), "")
                        ' The tooltip price comes from ExtraerPrecio for the article number, not
                        ' from the Precio field written into the price column above, so the two
                        ' can differ.
                        dblPrecArt = Format(ExtraerPrecio(rstArticulo.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        dblStocMin = ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        dblStoc = ExtraeCampo(rstArticulo.Tables(0).Rows(0).Item("Stock"), 0)

                        ' The tooltip shows reference, name, PVP and current versus minimum stock,
                        ' and is copied onto both the reference and the concept cells.
                        strToolTipText = "Referencia:" & vbCrLf & strRefArt & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & strNomArt & vbCrLf & vbCrLf &
                                         "PVP: " & Format(dblPrecArt, "#,##0.0000") & vbCrLf &
                                         "Stock Actual: " & Format(dblStoc, "#,##0.00") & "   " & "Stock Mínimo: " & Format(dblStocMin, "#,##0.00")
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = strToolTipText
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = strToolTipText

                        Editar = True

                    Else
                        ' With an unknown reference, the reference, article number, description
                        ' and tooltips are cleared; the concept and the prices typed earlier are
                        ' kept.
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value = ""
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ""
                        dgMateriales.Item(cDescripcionMaterial.Name, e.RowIndex).Value = ""
                    End If
                End If

            ' Concept column: the typed text goes into LIKE with no wildcards added, so it matches
            ' whole names unless the user types % or _. When several articles match, the first row
            ' returned is used.
            Case dgMateriales.Columns(cConceptoMaterial.Name).Index
                Dim rstArticuloConcepto As DataSet

                rstArticuloConcepto = New Data.DataSet
                If dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value <> ("") Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & Replace(CStr(dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", rstArticuloConcepto)
                    If rstArticuloConcepto.Tables(0).Rows.Count > 0 Then
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value = ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("Referencia"), "")
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("NArticulo"), "")
                        ' The stored Nombre replaces what was typed, so the cell shows the
                        ' article's own spelling of the name.
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Value = ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("Nombre"), "")
                        dgMateriales.Item(cPrecioMaterial.Name, e.RowIndex).Value = Format(ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("Precio"), 0), "0.0000")
                        dgMateriales.Item(cPrecioNetoMaterial.Name, e.RowIndex).Value = Format(ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")

                        dgMateriales.Item(cDescripcionMaterial.Name, e.RowIndex).Value = ""

                        If ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Red
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Red
                        Else
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Black
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = System.Drawing.Color.Black
                        End If

                        'Mostramos los datos de stock por ToolTip
                        strNomArt = ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("Nombre"), "")
                        strRefArt = ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("Referencia"), "")
                        dblPrecArt = Format(ExtraerPrecio(rstArticuloConcepto.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        dblStocMin = ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        dblStoc = ExtraeCampo(rstArticuloConcepto.Tables(0).Rows(0).Item("Stock"), 0)

                        strToolTipText = "Referencia:" & vbCrLf & strRefArt & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & strNomArt & vbCrLf & vbCrLf &
                                         "PVP: " & Format(dblPrecArt, "#,##0.0000") & vbCrLf &
                                         "Stock Actual: " & Format(dblStoc, "#,##0.00") & "   " & "Stock Mínimo: " & Format(dblStocMin, "#,##0.00")
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = strToolTipText
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = strToolTipText

                        Editar = True

                    Else
                        ' With no matching name, the typed concept stays as free text, while the
                        ' article number, description and tooltips are cleared.
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = ""
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ""
                        dgMateriales.Item(cDescripcionMaterial.Name, e.RowIndex).Value = ""
                    End If
                End If

        End Select

        'Calculo los importes
        If (dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value <> "") Or (dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Value <> "") Then
            CalcularImporte(e.RowIndex)
            CalcularImporteNeto(e.RowIndex)
            CalcularTotalMateriales()
        End If
    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNuevaMateriales As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit that ended in the new row now that the row is real. The pending event is
    ''' cleared before the replay, so it runs at most once even if CellEndEdit causes another row to
    ''' be added.
    ''' </summary>
    Private Sub dgMateriales_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgMateriales.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaMateriales
        EdicionFilaNuevaMateriales = Nothing
        If Editada IsNot Nothing Then dgMateriales_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' When a cell editor opens, it is set up according to the column of the first selected cell.
    ''' Reference and concept get suggestion lists rebuilt from Articulos on every edit, plus the
    ''' text handler; every other column gets no autocomplete and the number handler.
    ''' </summary>
    Private Sub dgMateriales_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriales.EditingControlShowing
        Dim rstArticulos As DataSet
        Dim objFila As DataRow

        Dim lstOrigen As AutoCompleteStringCollection
        Dim lstOrigenConcepto As AutoCompleteStringCollection

        Dim strColumnaActual As String
        Dim Coincidencia As Integer
        Dim strEstadoTextBox As String

        If dgMateriales.SelectedCells.Count > 0 Then
            strColumnaActual = dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
            Coincidencia = 0
            ' Coincidencia works as a Boolean flag; it is 1 only for the reference and concept
            ' columns.
            If (strColumnaActual = cReferenciaMaterial.Name) OrElse (strColumnaActual = cConceptoMaterial.Name) Then
                Coincidencia = 1
            End If

            If Coincidencia Then
                'Asigna el control que lanza el evento y lo convierte a uno de tipo TextBox
                'para que se puedan usar sus propiedades
                TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)
                rstArticulos = New Data.DataSet
                strEstadoTextBox = dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
                If strEstadoTextBox = cReferenciaMaterial.Name Then

                    '----------- AUTOCOMPLETAR REFERENCIA MATERIALES ---------------------->>
                    TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                    TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest

                    lstOrigen = New AutoCompleteStringCollection
                    ' The suggestions for the reference column are all article references,
                    ' reloaded from the database each time editing starts.
                    ConsultaSQL("SELECT Referencia FROM Articulos", rstArticulos)
                    For Each objFila In rstArticulos.Tables(0).Rows
                        lstOrigen.Add(objFila("Referencia"))
                    Next
                    TextodgMateriales.AutoCompleteCustomSource = lstOrigen
                    '-----------------------------------------------------------------

                ElseIf strEstadoTextBox = cConceptoMaterial.Name Then
                    TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                    TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest

                    lstOrigenConcepto = New AutoCompleteStringCollection

                    ' The concept column suggests every article name, which CellEndEdit then
                    ' resolves through its LIKE lookup.
                    ConsultaSQL("SELECT * FROM Articulos", rstArticulos)
                    For Each objFila In rstArticulos.Tables(0).Rows
                        lstOrigenConcepto.Add(objFila("Nombre"))
                    Next
                    TextodgMateriales.AutoCompleteCustomSource = lstOrigenConcepto

                Else
                    TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                End If

                AddHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
            Else
                TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)
                TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                AddHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
            End If               'Revisa columnas referencia y concepto
        End If     'dgMateriales.SelectedCell.Count

    End Sub

    ''' <summary>
    ''' Adds the articles chosen in the multi-select search dialog as new material rows. Retail
    ''' price comes from ExtraerPrecio and net price from CosteSinIVA; discontinued articles are
    ''' coloured red.
    ''' </summary>
    Private Sub btnBuscarArticulos1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarArticulos1.Click
        Dim frm As New dlgBuscarArticulo
        Dim rst As New Data.DataSet
        Dim i As Integer
        Dim NuevaFila() As Object

        ' Any open cell edit is committed first, so its CellEndEdit runs before rows are inserted.
        dgMateriales.EndEdit()

        frm.Owner = Me
        frm.SeleccionMultiple = True
        ' SeleccionMultiple lets several articles come back in frm.Articulos; ManoObra False
        ' restricts the dialog to materials.
        frm.ManoObra = False

        frm.ShowDialog()

        If frm.Ok Then

            Editar = False
            ' The loop runs from the last chosen article to the first. When inserting at a fixed
            ' index 4, the picks A, B, C arrive as C, then B pushing C to 5, then A, which gives
            ' A, B, C. When rows are appended with Add, they end up as C, B, A.
            For i = frm.Articulos.Length - 1 To 0 Step -1
                ' The array holds values by column position: 0 article number, 1 reference, 2
                ' name, 6 retail price, 8 net price. The other slots are blank or Nothing.
                ReDim NuevaFila(12)
                ' Every number returned by the dialog must exist in Articulos, because Rows(0) is
                ' read without a count check.
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(frm.Articulos(i), "'", "''") & "'", rst)

                NuevaFila(1) = ExtraeCampo(rst.Tables(0).Rows(0).Item("Referencia"), "")
                NuevaFila(0) = ExtraeCampo(rst.Tables(0).Rows(0).Item("NArticulo"), "")
                NuevaFila(2) = ExtraeCampo(rst.Tables(0).Rows(0).Item("Nombre"), "")
                NuevaFila(3) = ""
                NuevaFila(4) = ""
                NuevaFila(5) = ""
                NuevaFila(6) = Format(ExtraerPrecio(frm.Articulos(i)), "0.0000")
                NuevaFila(7) = ""
                NuevaFila(8) = Format(ExtraeCampo(rst.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                NuevaFila(9) = ""
                NuevaFila(10) = ""

                Dim indexAux As Integer

                ' With no selected row, or exactly one, the article is appended; with two or more,
                ' it is inserted before SelectedRows(0). indexAux keeps the new row's index for
                ' the colouring below.
                If dgMateriales.SelectedRows.Count <> 1 Then
                    If dgMateriales.SelectedRows.Count = 0 Then
                        indexAux = dgMateriales.Rows.Add(NuevaFila)
                    Else
                        indexAux = dgMateriales.SelectedRows(0).Index
                        dgMateriales.Rows.Insert(indexAux, NuevaFila)
                    End If
                Else
                    indexAux = dgMateriales.Rows.Add(NuevaFila)
                End If

                ' Discontinued articles get red reference and concept cells, the same marking that
                ' CellEndEdit gives a looked-up article.
                If ExtraeCampo(rst.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                    dgMateriales.Rows(indexAux).Cells(cReferenciaMaterial.Name).Style.ForeColor = System.Drawing.Color.Red
                    dgMateriales.Rows(indexAux).Cells(cConceptoMaterial.Name).Style.ForeColor = System.Drawing.Color.Red
                Else
                    dgMateriales.Rows(indexAux).Cells(cReferenciaMaterial.Name).Style.ForeColor = System.Drawing.Color.Black
                    dgMateriales.Rows(indexAux).Cells(cConceptoMaterial.Name).Style.ForeColor = System.Drawing.Color.Black
                End If
            Next
            ' Editar is raised again only after every chosen article has been added.
            Editar = True
        End If
    End Sub

End Class
