' Shows and edits one week of worked hours as a grid, with a row for each worker and order and a
' quantity and hour-type pair of cells for each day from Monday to Sunday. The year and week
' controls set Año and Semana. CargarDatos turns them into the Monday-to-Sunday range held in
' lbDesde and lbHasta, reads HorasOperarios for that range, and folds one database row per day
' into grid rows. Habilitar switches between browsing and editing. guardarTabla checks the grid,
' deletes the stored rows for the same range and worker filter, inserts seven rows per grid line
' and reloads. The bloqueo flag stops control changes made during loading from triggering reloads.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class frmIntroducirHorasCuadrante
    ''' <summary>
    ''' Año and Semana stay 0 until the up-down controls' events set them, and CargarDatos does
    ''' nothing while either is 0.
    ''' </summary>
    Dim Año, Semana As Integer
    ''' <summary>
    ''' While True, the ValueChanged and SelectedIndexChanged handlers still update their fields but
    ''' don't reload the grid.
    ''' </summary>
    Dim bloqueo As Boolean
    ''' <summary>
    ''' Editing control of the quantity cell being edited, kept so that CellEndEdit can detach
    ''' CambioTexto from it.
    ''' </summary>
    Dim texto As DataGridViewTextBoxEditingControl
    Public principal As frmPrincipal

    Public Sub New()
        InitializeComponent()
        ' btnOperarios_Click has no Handles clause, so it is wired here once for each form
        ' instance.
        AddHandler btnOperarios.Click, AddressOf btnOperarios_Click
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F4 saves and F3 enters edit mode. Escape while editing (Cancel enabled) reloads the week to
    ''' drop unsaved changes and leaves edit mode; otherwise Escape closes the form.
    ''' </summary>
    Private Sub frmIntroducirHorasCuadrante_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F4
                guardarTabla()
            Case Keys.F3
                Habilitar(True)
            Case Keys.Escape
                If btnCancelar.Enabled = True Then
                    CargarDatos()
                    Habilitar(False)
                Else
                    Me.Close()
                End If
        End Select
    End Sub

    
    Private Sub dlgIntroducirHorasCuadrante_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The permission decides both worker lists. In CargarDatos and guardarTabla it also
        ' decides whether the week is limited to the user's own worker.
        VerTodosOperariosCuadranteHoras = ValidarPermiso("CUADRANTE TODOS OPERARIOS", "", False)

        ' Setting the year under bloqueo stores Año without loading. The week, set next with
        ' bloqueo cleared, can then load once both values are known.
        bloqueo = True
        udAño.Value = Year(Now)
        bloqueo = False
        ' Week number counted with Monday as first day, as CargarDatos does, and week 1 holding 1 January.
        udSemana.Value = DatePart("ww", Now.Date, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)

        ' The combo is filled before the grid's worker column, and setting it to index 0 also
        ' reloads the week.
        CargarComboOperarios()
        CargarOperarios()


    End Sub

    Private Sub CargarComboOperarios()
        Dim ds As DataSet, dr As DataRow

        If VerTodosOperariosCuadranteHoras = True Then
            ' Only workers whose Baja is 'False', or null and so read as 'False', are listed.
            ' Items read 'NOperario - Nombre', the form that Left(…, 4) relies on later.
            ConsultaSQL("SELECT * FROM Operarios  Where isNUll(Operarios.Baja,'False')='False'  ORDER  BY NOperario", ds)
        Else
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(NOperarioActual, "'", "''") & "'", ds)
        End If


        cbOperario.Items.Clear()
        cbOperario.Items.Add(" - Seleccione - ")
        For Each dr In ds.Tables(0).Rows
            cbOperario.Items.Add(ExtraeCampo(dr("NOperario") & " - " & dr("Nombre"), ""))
        Next
        ' Selecting index 0 raises SelectedIndexChanged, which reloads the week without a worker
        ' filter (only the user's own worker without the all-workers permission).
        If cbOperario.Items.Count > 0 Then cbOperario.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills the grid's worker column. Unlike the combo it includes workers marked as Baja. Items
    ''' read 'Nombre - NOperario', the same form CargarDatos writes to cell 0 and guardarTabla reads
    ''' back with Right(…, 4).
    ''' </summary>
    Private Sub CargarOperarios()
        Dim ds As DataSet, dr As DataRow

        If VerTodosOperariosCuadranteHoras = True Then
            ConsultaSQL("SELECT * FROM Operarios ORDER BY NOperario", ds)
        Else
            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(NOperarioActual, "'", "''") & "'", ds)
        End If

        Column1.Items.Clear()

        ' SELECCIONAR is the placeholder that new rows get in Tabla_RowsAdded, and guardarTabla
        ' refuses to save a row that still holds it.
        Column1.Items.Add("SELECCIONAR")
        For Each dr In ds.Tables(0).Rows
            Column1.Items.Add(ExtraeCampo(dr("nombre") & " - " & ExtraeCampo(dr("noperario"), ""), ""))
        Next
    End Sub

    Private Sub udSemana_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles udSemana.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reloads even when the value is unchanged, which ValueChanged would not do.
            Semana = udSemana.Value
            CargarDatos()
        End If

    End Sub

    Private Sub udSemana_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udSemana.ValueChanged
        Semana = udSemana.Value
        If Not bloqueo Then
            CargarDatos()
        End If

    End Sub

    Private Sub udAño_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles udAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            Año = udAño.Value
            CargarDatos()
        End If
    End Sub

    Private Sub udAño_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udAño.ValueChanged
        Año = udAño.Value
        If Not bloqueo Then
            CargarDatos()
        End If
    End Sub

    ''' <summary>
    ''' Derives the week range, queries that week's hours with the current worker filter and
    ''' rebuilds the grid.
    ''' </summary>
    Private Sub CargarDatos()
        Dim ds As DataSet, dr As DataRow, Fecha As Date, NOperarioAnt, NOperarioAct, NordenAnt, NordenAct As String, cadwhereOperario As String
        If Año = 0 Or Semana = 0 Then Exit Sub
        ' Weeks begin on Monday. If 1 January is a Monday, week N starts 7*(N-1) days later.
        ' Otherwise the loop walks to the first Monday and week N starts 7*(N-2) days after it, so
        ' week 1 holds 1 January and starts in the previous year. Example: with 1 January on a
        ' Thursday the first Monday is 5 January, so week 1 runs from 29 December to 4 January and
        ' week 2 from 5 to 11 January.
        Fecha = New Date(Año, 1, 1)
        If Fecha.DayOfWeek = DayOfWeek.Monday Then
            lbDesde.Text = Fecha.AddDays(7 * (Semana - 1))
            lbHasta.Text = Fecha.AddDays(7 * (Semana - 1)).AddDays(6)
        Else
            While Fecha.DayOfWeek <> DayOfWeek.Monday
                Fecha = Fecha.AddDays(1)
            End While
            lbDesde.Text = Fecha.AddDays(7 * (Semana - 2))
            lbHasta.Text = Fecha.AddDays(7 * (Semana - 2)).AddDays(6)
        End If

        ' A chosen combo item 'NOperario - Nombre' gives its first four characters as the worker
        ' number; for example, '0012 - …' gives '0012'. With no choice made, users without the
        ' permission still see only their own worker.
        If cbOperario.SelectedIndex > 0 Then
            cadwhereOperario = " and Operarios.NOperario='" & Replace(Strings.Left(cbOperario.Text, 4), "'", "''") & "' "
        ElseIf Not VerTodosOperariosCuadranteHoras Then
            cadwhereOperario = " and Operarios.NOperario='" & Replace(NOperarioActual, "'", "''") & "' "
        Else
            cadwhereOperario = ""
        End If


        ' The BETWEEN bounds are the label texts, written in the current culture's date format.
        ' TipoHora 0, 1 and 2 come back as LAB, FES and NOC, the codes guardarTabla maps back.
        ' Ordering by worker and order keeps every day of a pair together for the grouping below.
        ConsultaSQL("SELECT HorasOperarios.*, Operarios.Nombre as Operario, CASE TipoHora WHEN 0 THEN 'LAB' WHEN 1 THEN 'FES' WHEN 2 THEN 'NOC' END as Tipo FROM HorasOperarios INNER JOIN Operarios ON Operarios.NOperario=HorasOperarios.NOperario WHERE Fecha BETWEEN '" & lbDesde.Text & "' AND '" & lbHasta.Text & "' " & cadwhereOperario & " ORDER BY NOperario,NOrden", ds)
        ' Clearing leaves only the new-row placeholder, and DoEvents processes pending window
        ' messages before the loop.
        Tabla.Rows.Clear()
        Application.DoEvents()

        For Each dr In ds.Tables(0).Rows
            NOperarioAct = ExtraeCampo(dr("NOperario"), "")
            NordenAct = ExtraeCampo(dr("NOrden"), "")
            ' A new grid row starts whenever the worker or order differs from the previous
            ' database row, so one grid row collects up to seven days of one pair.
            If NOperarioAct <> NOperarioAnt Or NordenAct <> NordenAnt Then
                Tabla.Rows.Add()
            End If
            ' The last grid row is the new-row placeholder, so the row just added sits at Count -
            ' 2. Cell 0 is written as 'Nombre - NOperario' to match Column1's items.
            Tabla.Rows(Tabla.Rows.Count - 2).Cells(0).Value = ExtraeCampo(dr("Operario") + " - " + ExtraeCampo(dr("NOperario"), ""), "")
            Tabla.Rows(Tabla.Rows.Count - 2).Cells(1).Value = ExtraeCampo(dr("NOrden"), "")
            Fecha = ExtraeCampo(dr("Fecha"), "")

            ' Monday fills cells 3 and 4, and each later day the next two cells, up to Sunday at
            ' 15 and 16. Two database rows for the same day overwrite each other.
            Select Case Fecha.DayOfWeek
                Case DayOfWeek.Monday
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(3).Value = ExtraeCampo(dr("Cantidad"), "")
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(4).Value = ExtraeCampo(dr("Tipo"), "")
                Case DayOfWeek.Tuesday
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(5).Value = ExtraeCampo(dr("Cantidad"), "")
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(6).Value = ExtraeCampo(dr("Tipo"), "")
                Case DayOfWeek.Wednesday
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(7).Value = ExtraeCampo(dr("Cantidad"), "")
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(8).Value = ExtraeCampo(dr("Tipo"), "")
                Case DayOfWeek.Thursday
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(9).Value = ExtraeCampo(dr("Cantidad"), "")
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(10).Value = ExtraeCampo(dr("Tipo"), "")
                Case DayOfWeek.Friday
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(11).Value = ExtraeCampo(dr("Cantidad"), "")
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(12).Value = ExtraeCampo(dr("Tipo"), "")
                Case DayOfWeek.Saturday
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(13).Value = ExtraeCampo(dr("Cantidad"), "")
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(14).Value = ExtraeCampo(dr("Tipo"), "")
                Case DayOfWeek.Sunday
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(15).Value = ExtraeCampo(dr("Cantidad"), "")
                    Tabla.Rows(Tabla.Rows.Count - 2).Cells(16).Value = ExtraeCampo(dr("Tipo"), "")
            End Select
            NOperarioAnt = NOperarioAct
            NordenAnt = NordenAct
        Next


    End Sub

    ''' <summary>
    ''' Runs on each text change in a quantity cell, between EditingControlShowing and CellEndEdit.
    ''' </summary>
    Private Sub CambioTexto(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)

    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Habilitar(True)
    End Sub

    ''' <summary>
    ''' True turns on Panel2, the grid and its columns, Save and Cancel, and turns off Panel1,
    ''' Modify and Close; False reverses this. Close stays disabled while editing, so leaving means
    ''' saving or cancelling first.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Panel2.Enabled = activo

        Tabla.ReadOnly = Not activo
        ' The designer gave each column the grid's read-only state; they follow the grid.
        For Each Columna As DataGridViewColumn In Tabla.Columns
            Columna.ReadOnly = Not activo
        Next
        Panel1.Enabled = Not activo


        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnModificar.Enabled = Not activo
        btnCerrar.Enabled = Not activo

    End Sub
    ''' <summary>
    ''' Validates every data row, rejects repeated worker and order pairs, then replaces the week's
    ''' stored hours with the grid and returns to browsing. A failed check shows a message, selects
    ''' the cell concerned and exits before anything is deleted.
    ''' </summary>
    Private Sub guardarTabla()
        Dim r As DataGridViewRow, NOperario, NOrden, cadwhereOperario As String, i, Registro As Integer, valor As Object, fecha As Date, tipo As Integer


        ' Commits the cell being edited so its value takes part in the checks and the insert.
        Tabla.EndEdit()
        'comprueba errores
        For Each r In Tabla.Rows
            If Not r.IsNewRow Then
                If r.Cells(0).Value = "" Or r.Cells(0).Value = "SELECCIONAR" Then
                    MsgBox("Debe especificar un operario", MsgBoxStyle.Information)
                    r.Cells(0).Selected = True
                    Exit Sub
                End If
            End If
            If Not r.IsNewRow Then
                If r.Cells(1).Value = "" Then
                    MsgBox("Debe especificar una orden", MsgBoxStyle.Information)
                    r.Cells(1).Selected = True
                    Exit Sub
                End If
            End If
        Next

        ' comprueba que no haya dos filas iguales ( con mismo operario y orden)
        For Each r In Tabla.Rows
            ' Each row is compared with the rows after it on the full texts of cells 0 and 1.
            NOperario = r.Cells(0).Value
            NOrden = r.Cells(1).Value
            For i = r.Index + 1 To Tabla.Rows.Count - 1
                If Tabla.Rows(i).Cells(0).Value = NOperario And Tabla.Rows(i).Cells(1).Value = NOrden Then
                    MsgBox("No puede asociar un operario a una misma orden más de una vez", MsgBoxStyle.Information)
                    Tabla.Rows(i).Cells(0).Selected = True
                    Exit Sub
                End If
            Next
        Next

        ' Built the same way as in CargarDatos, so the delete targets the same worker set the grid
        ' was loaded with.
        If cbOperario.SelectedIndex > 0 Then
            cadwhereOperario = " and NOperario='" & Replace(Strings.Left(cbOperario.Text, 4), "'", "''") & "' "
        ElseIf Not VerTodosOperariosCuadranteHoras Then
            cadwhereOperario = " and NOperario='" & Replace(NOperarioActual, "'", "''") & "' "
        Else
            cadwhereOperario = ""
        End If


        ' The whole week is deleted (for the chosen worker, the user's own worker without the
        ' all-workers permission, or for everyone) and then rebuilt from the grid. Any row not
        ' shown in the grid is lost.
        EjecutaSQL("DELETE HorasOperarios WHERE Fecha BETWEEN '" & lbDesde.Text & "' AND '" & lbHasta.Text & "' " & cadwhereOperario)

        For Each r In Tabla.Rows
            If Not r.IsNewRow Then

                'recorre la tabla 
                For i = 1 To 7
                    ' Day i (1 = Monday) reads its type from cell (i-1)*2+4 and its quantity from
                    ' the cell before it, so i = 1 uses cells 3 and 4 and i = 7 uses cells 15 and
                    ' 16. Its date is lbDesde plus i-1 days.
                    valor = r.Cells((i - 1) * 2 + 4).Value

                    ' A cell holding none of the three codes leaves tipo at the value from the
                    ' previous day or row.
                    If valor = "LAB" Then
                        tipo = 0
                    ElseIf valor = "FES" Then
                        tipo = 1
                    ElseIf valor = "NOC" Then
                        tipo = 2
                    End If

                    ' A row is inserted for every day, including those with an empty quantity. The
                    ' worker number is the last four characters of 'Nombre - NOperario', and a
                    ' decimal comma becomes a point, so '7,5' is sent as '7.5'.
                    EjecutaSQL("INSERT INTO HorasOperarios (NOperario,NOrden,Fecha,Cantidad,TipoHora) VALUES ('" & Replace(Strings.Right(r.Cells(0).Value, 4), "'", "''") & "','" & Replace(r.Cells(1).Value, "'", "''") & "','" & CDate(lbDesde.Text).AddDays(i - 1) & "','" & Replace(Replace(r.Cells((i - 1) * 2 + 3).Value, ",", "."), "'", "''") & "','" & tipo & "')")
                Next
            End If
        Next


        ' Reloading shows the week as stored, regrouped by worker and order.
        Habilitar(False)
        CargarDatos()

    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click


        guardarTabla()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancelling discards edits by reloading from the database.
        Habilitar(False)
        CargarDatos()

    End Sub
    Private Sub frmIntroducirHorasCuadrante_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is removed again on every resize.
        Me.ControlBox = False
    End Sub


    Private Sub Tabla_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellClick
        Dim dlg As dlgBuscadorOrdenes
        ' Column 2 is the button column that opens the order search. The clicked cell is e's: the
        ' selection may not have moved to it yet when CellClick is raised.
        If e.ColumnIndex = 2 Then 'el botón de buscar ordenes
            dlg = New dlgBuscadorOrdenes
            dlg.Owner = Me
            dlg.ShowDialog()
            ' An empty NOrden after the dialog means nothing was picked, and the cell keeps its
            ' value.
            If dlg.NOrden <> "" Then
                Tabla.Rows(e.RowIndex).Cells(1).Value = dlg.NOrden
            End If
        End If
    End Sub

    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        Try
            ' The empty Catch covers an edit ending before any quantity control was stored in
            ' texto.
            RemoveHandler texto.TextChanged, AddressOf CambioTexto
        Catch

        End Try
    End Sub

    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        Try
            ' Columns 3, 5, …, 15 are the daily quantity columns. The grid reuses its text editing
            ' control across columns, so the handler is attached here and removed in CellEndEdit
            ' to keep the formatting off other cells.
            If Tabla.SelectedCells(0).ColumnIndex = 3 Or Tabla.SelectedCells(0).ColumnIndex = 5 Or Tabla.SelectedCells(0).ColumnIndex = 7 Or Tabla.SelectedCells(0).ColumnIndex = 9 Or Tabla.SelectedCells(0).ColumnIndex = 11 Or Tabla.SelectedCells(0).ColumnIndex = 13 Or Tabla.SelectedCells(0).ColumnIndex = 15 Then
                texto = e.Control
                AddHandler texto.TextChanged, AddressOf CambioTexto
            End If
        Catch
        End Try

    End Sub

   

    Private Sub Tabla_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Tabla.RowsAdded
        ' The row at Count - 1 is the new-row placeholder, so each blank row starts with
        ' SELECCIONAR as the worker and LAB for all seven days.
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(0).Value = "SELECCIONAR"
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(4).Value = "LAB"
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(6).Value = "LAB"
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(8).Value = "LAB"
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(10).Value = "LAB"
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(12).Value = "LAB"
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(14).Value = "LAB"
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(16).Value = "LAB"
    End Sub

    Private Sub btnEliminarLinea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarLinea.Click

        ' Rows leave only the grid; the database changes when the week is saved.
        If Tabla.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o más filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        While Tabla.SelectedRows.Count > 0
            ' The new-row placeholder can't be removed, so it is deselected instead, which lets
            ' the loop end.
            If Not Tabla.SelectedRows(0).IsNewRow Then
                Tabla.Rows.Remove(Tabla.SelectedRows(0))
            Else
                Tabla.SelectedRows(0).Selected = False
            End If
        End While

    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    Private Sub Tabla_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Tabla.DataError
        ' Cancels the grid's data errors, such as a cell value not among a combo column's items,
        ' so no error dialog is shown.
        e.Cancel = True
    End Sub

    Private Sub cbOperario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOperario.SelectedIndexChanged
        ' Changing the worker reloads the week with the new filter.
        If Not bloqueo Then
            CargarDatos()
        End If

    End Sub
    ''' <summary>
    ''' Abre la pantalla de operarios y, al volver, carga de nuevo las listas de operarios, por si
    ''' se ha dado de alta alguno.
    ''' </summary>
    Private Sub btnOperarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Refilling the combo afterwards resets it to index 0, which also reloads the week.
        Dim f As New frmOperarios
        f.Owner = Me
        f.ShowDialog()
        CargarComboOperarios()
        CargarOperarios()
    End Sub

End Class
