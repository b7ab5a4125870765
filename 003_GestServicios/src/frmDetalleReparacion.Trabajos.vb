' Handles the work-lines grid (dgTrabajos) of the repair detail form along with its supplier,
' budget, validation and printing controls. Operator lines are filled from the Operarios table,
' either by typing a reference or sale name in a cell or by picking several operators in the
' search dialog. Each filled line gets a price and the type LAB, and totals are then recomputed
' through CalcularImporte2 and CalcularTotalOperarios. TextChanged handlers are attached to the
' grid's editing control in EditingControlShowing and detached in CellEndEdit, so those two must
' stay paired. Both printouts fill a DatosImp2 through CargarDatosReparacion before VerParte
' previews a Crystal report.
Imports System.Data.OleDb
Imports GarreTo.FacturaElectronica100
Imports GarreTo

Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a work line from the operator that matches the edited cell, then recomputes the line
    ''' amount and the operator total. The reference column matches by suffix, the concept column by
    ''' exact name, and the first returned row wins.
    ''' </summary>
    Private Sub dgTrabajos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellEndEdit
        Dim DS As DataSet
        Dim col As Integer
        ' The handlers were added when the editing control was shown; a DataGridView can reuse
        ' that control for the next cell. Without removing them here, handlers would pile up and
        ' run with the wrong FormatoTextBox limit in other columns. Removing a handler that is not
        ' attached does nothing.
        If TextodgTrabajos IsNot Nothing Then
            RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged
            RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgTrabajos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaTrabajos = e : Exit Sub
        col = e.ColumnIndex
        If col = dgTrabajos.Columns(cRefTrabajo.Name).Index Then
            DS = New DataSet
            If dgTrabajos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' The pattern has a leading % only, so the typed text matches any NOperario ending
                ' with it. For example, typing 12 can match both 12 and 112, and the first row
                ' returned fills the line. Single quotes are doubled so that the literal stays
                ' closed.
                Call ConsultaSQL("SELECT * FROM Operarios WHERE NOperario LIKE '%" & Replace(Trim(dgTrabajos(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), "")
                    dgTrabajos(cConceptoTrabajo.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0)("NombreVenta"), "")

                    ' The price comes from ExtraerPrecioManoObra, given the operator number,
                    ' ExtraerPrecio2, PrecioNeto (0 when null) and the client typed on the form.
                    ' It is stored as text with four decimals, so 12.5 becomes 12.5000 in the
                    ' current culture's format.
                    dgTrabajos(cPrecioTrabajo.Name, e.RowIndex).Value = Format(ExtraerPrecioManoObra(ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), ""), ExtraerPrecio2(DS.Tables(0).Rows(0)("NOperario")), ExtraeCampo(DS.Tables(0).Rows(0)("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
                    dgTrabajos(cDtoTrabajo.Name, e.RowIndex).Value = ExtraerDtoManoObra(ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), ""), txtNCliente.Text)
                    dgTrabajos(cTipoTrabajo.Name, e.RowIndex).Value = "LAB"
                Else
                    ' When no operator matches, only the reference is cleared. A concept already
                    ' on the line keeps it alive, and the check below still recalculates the line.
                    dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value = ""

                End If

            End If
        ElseIf col = dgTrabajos.Columns(cConceptoTrabajo.Name).Index Then
            DS = New DataSet
            If dgTrabajos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' No wildcards are added here, so the sale name must match as typed. Only % or _
                ' typed by the user widen the match.
                Call ConsultaSQL("SELECT * FROM Operarios WHERE NombreVenta LIKE '" & Replace(Trim(dgTrabajos(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), "")
                    dgTrabajos(cConceptoTrabajo.Name, e.RowIndex).Value = ExtraeCampo(DS.Tables(0).Rows(0)("NombreVenta"), "")

                    dgTrabajos(cPrecioTrabajo.Name, e.RowIndex).Value = Format(ExtraerPrecioManoObra(ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), ""), ExtraerPrecio2(DS.Tables(0).Rows(0)("NOperario")), ExtraeCampo(DS.Tables(0).Rows(0)("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
                    dgTrabajos(cDtoTrabajo.Name, e.RowIndex).Value = ExtraerDtoManoObra(ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), ""), txtNCliente.Text)
                    dgTrabajos(cTipoTrabajo.Name, e.RowIndex).Value = "LAB"
                End If
            End If
        End If
        ' With Option Strict off, a cell holding Nothing compares equal to "". A line with neither
        ' a reference nor a concept therefore skips both recalculations.
        If dgTrabajos(cRefTrabajo.Name, e.RowIndex).Value <> "" Or dgTrabajos(cConceptoTrabajo.Name, e.RowIndex).Value <> "" Then

            CalcularImporte2(e.RowIndex)
            CalcularTotalOperarios()
        End If

    End Sub


    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNuevaTrabajos As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit saved by CellEndEdit now that the row is a real one. The field is cleared
    ''' before the call, so a later added row never replays the same edit twice.
    ''' </summary>
    Private Sub dgTrabajos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgTrabajos.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaTrabajos
        EdicionFilaNuevaTrabajos = Nothing
        If Editada IsNot Nothing Then dgTrabajos_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' Chooses the editing behaviour from the column of the first selected cell. Reference and
    ''' concept columns get the text handler, and the concept column also gets suggestions. The type
    ''' column gets nothing. Every other column is cast to a text box and gets the numeric handler.
    ''' </summary>
    Private Sub dgTrabajos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTrabajos.EditingControlShowing
        If dgTrabajos.SelectedCells.Count > 0 Then
            Dim columna As String = dgTrabajos.Columns(dgTrabajos.SelectedCells(0).ColumnIndex).Name
            Select Case columna
                Case cRefTrabajo.Name, cConceptoTrabajo.Name
                    TextodgTrabajos = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Select Case dgTrabajos.Columns(dgTrabajos.SelectedCells(0).ColumnIndex).Name
                        Case cConceptoTrabajo.Name
                            Dim DS As New DataSet
                            Dim DR As DataRow
                            TextodgTrabajos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.Suggest
                            ' Only operators whose Baja is 'False' or null are offered; isNull
                            ' turns a missing Baja into 'False'.
                            Call ConsultaSQL("SELECT NombreVenta FROM Operarios Where isNUll(Baja,'False')='False' ", DS)

                            For Each DR In DS.Tables(0).Rows
                                TextodgTrabajos.AutoCompleteCustomSource.Add(DR.Item("NombreVenta"))
                            Next
                        Case Else
                            ' The editing control can be shared with the concept column, so its
                            ' Suggest mode is switched off explicitly for the reference column.
                            TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.None
                    End Select

                    AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged
                ' No cast and no handler for the type column, so CellEndEdit has nothing of its
                ' own to detach here.
                Case cTipoTrabajo.Name

                Case Else
                    TextodgTrabajos = CType(e.Control, DataGridViewTextBoxEditingControl)
                    AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged
            End Select
        End If
    End Sub

    Private Sub TextodgNumeroTrabajos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub TextodgTextoTrabajos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Rows.Add appends a blank row just before the grid's new row. When exactly one row is
    ''' selected, InsertCopy(source, destination) inserts a copy of that blank row at the selected
    ''' index and pushes the rest down, and the original blank row is then removed. For example,
    ''' with rows 0 to 2 and row 1 selected: Add returns 3, a blank row goes in at 1, the old blank
    ''' moves to 4 and is removed.
    ''' </summary>
    Private Sub btnAñadirLinea2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea2.Click
        Dim NFila As Integer = dgTrabajos.Rows.Add()
        If dgTrabajos.SelectedRows.Count = 1 Then
            dgTrabajos.Rows.InsertCopy(NFila, dgTrabajos.SelectedRows(0).Index)
            dgTrabajos.Rows.RemoveAt(NFila + 1)
        End If
    End Sub

    Private Sub btnEliminarLinea2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea2.Click
        If dgTrabajos.SelectedRows.Count < 1 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' SelectedRows(0) is taken each time because removal changes the selection. The grid's
            ' new row cannot be removed, so it is deselected instead; otherwise the loop would
            ' never end.
            Do While dgTrabajos.SelectedRows.Count > 0
                If Not dgTrabajos.SelectedRows(0).IsNewRow Then
                    dgTrabajos.Rows.Remove(dgTrabajos.SelectedRows(0))
                Else
                    dgTrabajos.SelectedRows(0).Selected = False
                End If
            Loop

            Editar = False
            ' RowsRemoved has already recomputed the total once per removed row; this last call
            ' also covers the case where only the new row was selected.
            CalcularTotalOperarios()
        End If
    End Sub

    Private Sub btnBuscarArticulos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos2.Click
        Dim dlgBuscador As New dlgBuscador
        Dim DS As New DataSet
        ' Commits any cell still being edited, so its CellEndEdit runs before rows are inserted
        ' and indexes shift.
        dgTrabajos.EndEdit()
        dlgBuscador.Owner = Me
        dlgBuscador.SeleccionMultiple = True
        dlgBuscador.TipoBuscador = TipoBuscador.BuscadorOperarios
        dlgBuscador.ShowDialog()
        Editar = False
        If Not dlgBuscador.Operarios Is Nothing Then

            ' Each operator goes through the same add/insert/remove step used by the add-line
            ' button. Going from the first to the last means that, when a row is selected, every
            ' new row lands just above the selection, after the rows added before it, and the
            ' final order matches the dialog's order.
            For i As Integer = 0 To dlgBuscador.Operarios.Length - 1
                Dim FilaNueva As Integer = dgTrabajos.Rows.Add()
                If dgTrabajos.SelectedRows.Count = 1 Then
                    dgTrabajos.Rows.InsertCopy(FilaNueva, dgTrabajos.SelectedRows(0).Index)
                    dgTrabajos.Rows.RemoveAt(FilaNueva + 1)
                    ' After the insert, the selected row has moved down one place, so the new
                    ' blank line sits directly above it. Without a selection, the index from
                    ' Rows.Add is kept.
                    FilaNueva = dgTrabajos.SelectedRows(0).Index - 1
                End If
                ' The dialog returns operator numbers, so an exact match is used and the first row
                ' is read.
                ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(dlgBuscador.Operarios(i), "'", "''") & "'", DS)
                dgTrabajos.Rows(FilaNueva).Cells(cRefTrabajo.Name).Value = ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), "")
                dgTrabajos.Rows(FilaNueva).Cells(cConceptoTrabajo.Name).Value = ExtraeCampo(DS.Tables(0).Rows(0)("NombreVenta"), "")
                dgTrabajos.Rows(FilaNueva).Cells(cPrecioTrabajo.Name).Value = Format(ExtraerPrecioManoObra(ExtraeCampo(DS.Tables(0).Rows(0)("NOperario"), ""), ExtraerPrecio2(dlgBuscador.Operarios(i)), ExtraeCampo(DS.Tables(0).Rows(0)("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
                ' The amount starts as the literal 0,00, written with a comma decimal separator.
                ' The line is marked to be invoiced, and that cell is coloured green.
                dgTrabajos.Rows(FilaNueva).Cells(cImporteTrabajo.Name).Value = "0,00"
                dgTrabajos.Rows(FilaNueva).Cells(cTipoTrabajo.Name).Value = "LAB"
                dgTrabajos.Rows(FilaNueva).Cells(cFacturarTrabajo.Name).Value = "Sí"
                dgTrabajos.Rows(FilaNueva).Cells(cFacturarTrabajo.Name).Style.BackColor = Color.LightGreen
            Next
            CalcularTotalOperarios()
        End If
        ' Editar is set back to True whether or not the dialog returned any operators.
        Editar = True
    End Sub

    Private Sub txtNManual_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ' Changing the series gives a new number from AsignarCodigoAlbaran. While Bloq is set, the
        ' shown number is kept, for example while a stored repair is being loaded.
        If Not Bloq Then Me.lbNAlbaran.Text = AsignarCodigoAlbaran()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo(sender, e)
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar(sender, e)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
    End Sub

    Private Sub dgMateriales_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriales.DataError
        ' Handling DataError stops the grid from showing its default error dialog when a cell
        ' value cannot be converted.
        e.Cancel = True
    End Sub

    Private Sub dgTrabajos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgTrabajos.DataError
        e.Cancel = True
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        CalcularTotal()
    End Sub

    Private Sub dgMateriales_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgMateriales.RowsRemoved
        ' RowsRemoved is raised for each removal, including the ones from the delete buttons, so
        ' totals follow every removed line.
        CalcularTotalMateriales()
    End Sub

    Private Sub dgTrabajos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgTrabajos.RowsRemoved
        CalcularTotalOperarios()
    End Sub

    ''' <summary>
    ''' Picks a supplier in the search dialog, then shows its number, name, phone and first contact,
    ''' and moves the focus to the RMA field. The phone is read from the first Proveedores row with
    ''' that exact number.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dlgBuscador As New dlgBuscador
        Dim DS As DataSet

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = TipoBuscador.BuscadorProveedores
        dlgBuscador.ShowDialog()
        If dlgBuscador.Codigo <> "" Then
            txtNProveedor.Text = dlgBuscador.Codigo
            lblNombre.Text = dlgBuscador.Nombre
            Call ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(dlgBuscador.Codigo, "'", "''") & "'", DS)
            txtTelefono.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Telefono"), "")
            CargarPrimerContacto(dlgBuscador.Codigo)
            txtRMA.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Contacts are ordered by NContacto, so the lowest-numbered one is shown. When the supplier
    ''' has no contacts, txtNombreC keeps whatever it held before.
    ''' </summary>
    Private Sub CargarPrimerContacto(ByVal NProveedor As String)
        Dim DS As DataSet
        Call ConsultaSQL("SELECT * FROM ContactosProveedor WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "' order by NContacto", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            txtNombreC.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Nombre"), "")
        End If
    End Sub

    Public Structure TipoAlbaran
        Public Cantidad As String
        Public Abono As String
        Public Concepto As String
        Public Referencia As String
        Public Precio As String
        Public Importe As String
    End Structure

    ''' <summary>
    ''' The contacts dialog opens only when the typed supplier number exists exactly in Proveedores.
    ''' The contact name is copied back only when the dialog reports Ok.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dlgContactosProveedor As New dlgContactosProveedor
        Dim DS As DataSet
        Call ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor = '" & Replace(txtNProveedor.Text, "'", "''") & "'", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            dlgContactosProveedor.Owner = Me
            dlgContactosProveedor.NProveedor = txtNProveedor.Text
            dlgContactosProveedor.ShowDialog()
            If dlgContactosProveedor.Ok = True Then
                txtNombreC.Text = dlgContactosProveedor.Nombre
            End If
        Else
            MsgBox("No se pueden ver los contactos para el proveedor seleccionado", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub txtDescripcionST_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcionST.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dgMateriales_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellContentClick

    End Sub

    Private Sub dgTrabajos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellContentClick

    End Sub

    ''' <summary>
    ''' On Enter, an empty box opens the supplier search dialog. Typed text is matched anywhere in
    ''' NProveedor with %text%. Only the phone and first contact of the first match are loaded; the
    ''' typed number and lblNombre are left as they are.
    ''' </summary>
    Private Sub txtNProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim DS As DataSet
            Dim dlgBuscador As dlgBuscador
            If txtNProveedor.Text = "" Then
                dlgBuscador = New dlgBuscador
                dlgBuscador.Owner = Me
                dlgBuscador.TipoBuscador = TipoBuscador.BuscadorProveedores
                dlgBuscador.ShowDialog()
                If dlgBuscador.Codigo <> "" Then
                    txtNProveedor.Text = dlgBuscador.Codigo
                    lblNombre.Text = dlgBuscador.Nombre

                End If
            Else

                ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor LIKE '%" & Replace(txtNProveedor.Text, "'", "''") & "%'", DS)
                If DS.Tables(0).Rows.Count > 0 Then

                    txtTelefono.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Telefono"), "")
                    CargarPrimerContacto(ExtraeCampo(DS.Tables(0).Rows(0)("NProveedor"), ""))

                End If
            End If

        End If

    End Sub

    Private Sub txtNProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Flips the validation flag, repaints the button and stores 1 or 0 in Reparaciones. The key is
    ''' the series text followed by the shown number; for example, series A and number 12 give A12.
    ''' </summary>
    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        If Validado Then
            Validado = False
        Else
            Validado = True
        End If
        Validar()
        EjecutaSQL("UPDATE Reparaciones SET Validado='" & IIf(Validado, 1, 0) & "' WHERE NReparacion='" & Replace(Me.cbSerie.Text & Me.lbNAlbaran.Text, "'", "''") & "'")
    End Sub

    ''' <summary>
    ''' The button text and colour show the current flag: salmon for not validated, light green for
    ''' validated.
    ''' </summary>
    Private Sub Validar()
        If Validado = False Then
            btnValidar.Text = "NO VALIDADO"
            btnValidar.BackColor = Color.Salmon
        Else
            btnValidar.Text = "VALIDADO"
            btnValidar.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub ImprimirParteInicioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirParteInicioToolStripMenuItem.Click
        ImprimirParte()
    End Sub

    ''' <summary>
    ''' Opens a new delivery note tied to this repair. The client number comes from the stored
    ''' Reparaciones row rather than from the text box, so when there is no stored row, NCliente is
    ''' left unset on the new form.
    ''' </summary>
    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click
        Dim dsCliente As DataSet
        Dim frmDetalleAlbaran As New frmDetalleAlbaran
        frmDetalleAlbaran.albaranReparacion = True
        Call ConsultaSQL("Select NCliente from Reparaciones Where NReparacion='" & Replace(Me.cbSerie.Text & Me.lbNAlbaran.Text, "'", "''") & "'", dsCliente)
        If dsCliente.Tables(0).Rows.Count > 0 Then frmDetalleAlbaran.NCliente = ExtraeCampo(dsCliente.Tables(0).Rows(0)("NCliente"), "")

        frmDetalleAlbaran.NReparacion = Me.cbSerie.Text & Me.lbNAlbaran.Text
        frmDetalleAlbaran.ClienteReparacion = Me.txtCliente.Text

        Principal.AbrirForm(frmDetalleAlbaran, "Nuevo Albarán")
    End Sub

    Private Sub chPedirConfirmacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPedirConfirmacion.CheckedChanged
        If chPedirConfirmacion.Checked Then
            cbConfirmado.Visible = True
            ' Each time confirmation is switched on, the answer is reset to the first item of the
            ' combo.
            cbConfirmado.SelectedIndex = 0
        Else
            cbConfirmado.Visible = False
        End If
    End Sub

    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = TipoBuscador.BuscadorPresupuestos
        dlgBuscador.ShowDialog()
        If dlgBuscador.Codigo <> "" Then
            ' Links a budget by showing its code and name. The remove button clears both labels,
            ' so they are always set or cleared together.
            lbNPresupuesto.Text = dlgBuscador.Codigo
            lbPresupuesto.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub btnQuitarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarOrden.Click
        lbNPresupuesto.Text = ""
        lbPresupuesto.Text = ""
    End Sub

    Private Sub VerAlbaranesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerAlbaranesToolStripMenuItem.Click
        ' Returns when GetAvailableName rejects the window title. That title is built in the same
        ' way as the one passed to AbrirForm below.
        If Not Principal.GetAvailableName("Albaranes de la Reparación " & Me.cbSerie.Text & Me.lbNAlbaran.Text) Then Exit Sub
        Dim frmAlbaranesReparacion As New frmAlbaranesReparacion
        ' nOrden and Orden both receive the same repair key.
        frmAlbaranesReparacion.nOrden = Me.cbSerie.Text & Me.lbNAlbaran.Text
        frmAlbaranesReparacion.Owner = Me
        frmAlbaranesReparacion.Orden = Me.cbSerie.Text & Me.lbNAlbaran.Text
        frmAlbaranesReparacion.Cliente = Me.txtCliente.Text
        Principal.AbrirForm(frmAlbaranesReparacion, "Albaranes de la Reparación " & Me.cbSerie.Text & Me.lbNAlbaran.Text)
    End Sub

    Private Sub ImprimirParteFinalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirParteFinalToolStripMenuItem.Click
        Imprimir()
    End Sub


    ''' <summary>
    ''' Parte de la reparación para el cliente: sus datos, la avería, el servicio técnico y las
    ''' cláusulas de la configuración de reparaciones.
    ''' </summary>
    Private Sub ImprimirParte()
        Dim DatosImp As New DatosImp2
        CargarDatosReparacion(DatosImp)
        ' The first printout uses the Reparacion report, with only the header and repair data.
        VerParte(New Reparacion, DatosImp, "Parte")
    End Sub

    ''' <summary>
    ''' Parte final: el parte con los materiales y los trabajos hechos, con precios si la
    ''' reparación es valorada.
    ''' </summary>
    Private Sub Imprimir()
        ' Adds material lines first, then work lines, each in grid order and without the grid's
        ' new row. Discount, price and amount are printed only when chValorado is checked and are
        ' sent as 0 otherwise. TextoNumerico turns the cell texts into numbers, with 0 as the
        ' default.
        Dim DatosImp As New DatosImp2
        Dim fila As DataGridViewRow
        CargarDatosReparacion(DatosImp)
        For Each fila In dgMateriales.Rows
            If Not fila.IsNewRow Then
                DatosImp.DetalleAlbaran.AddDetalleAlbaranRow(0, TextoNumerico(fila.Cells(cCantidadMaterial.Name).Value, 0), CStr(fila.Cells(cConceptoMaterial.Name).Value), IIf(chValorado.Checked, TextoNumerico(fila.Cells(cDtoMaterial.Name).Value, 0), 0), IIf(chValorado.Checked, TextoNumerico(fila.Cells(cPrecioMaterial.Name).Value, 0), 0), IIf(chValorado.Checked, TextoNumerico(fila.Cells(cImporteMaterial.Name).Value, 0), 0), CStr(fila.Cells(cReferenciaMaterial.Name).Value), 0, 0, 0, 0, "", "")
            End If
        Next
        For Each fila In dgTrabajos.Rows
            If Not fila.IsNewRow Then
                ' Work lines repeat their concept in the last column, where material lines pass
                ' "".
                DatosImp.DetalleAlbaran.AddDetalleAlbaranRow(0, TextoNumerico(fila.Cells(cCantidadTrabajo.Name).Value, 0), CStr(fila.Cells(cConceptoTrabajo.Name).Value), IIf(chValorado.Checked, TextoNumerico(fila.Cells(cDtoTrabajo.Name).Value, 0), 0), IIf(chValorado.Checked, TextoNumerico(fila.Cells(cPrecioTrabajo.Name).Value, 0), 0), IIf(chValorado.Checked, TextoNumerico(fila.Cells(cImporteTrabajo.Name).Value, 0), 0), CStr(fila.Cells(cRefTrabajo.Name).Value), 0, 0, 0, 0, "", CStr(fila.Cells(cConceptoTrabajo.Name).Value))
            End If
        Next
        VerParte(New ReparacionFinal, DatosImp, "Parte Final")
    End Sub

    ''' <summary>
    ''' La cabecera de la empresa y la fila de la reparación que se ve, con los datos de su cliente.
    ''' </summary>
    Private Sub CargarDatosReparacion(ByVal DatosImp As DatosImp2)
        ' Builds the single repair row of the report: the company header first, then the client's
        ' address from Clientes and the clauses from the first ConfiguracionReparaciones row.
        Dim NIF, Direccion, CPostal, Poblacion, Provincia, Pais, Telefono, Clausulas As String
        Dim Ds As DataSet

        CargarDatosEmpresa(DatosImp)

        ' When no client matches, the address fields stay Nothing and go into the report row
        ' unset, and the same holds for Clausulas.
        Dim DatosCliente As DataTable = ConsultaSQLParametros("SELECT NIF, Direccion, CPostal, Poblacion, Provincia, Pais, Telefono FROM Clientes WHERE NCliente=@p0", txtNCliente.Text)
        If DatosCliente.Rows.Count > 0 Then
            NIF = ExtraeCampo(DatosCliente.Rows(0)("NIF"), "")
            Direccion = ExtraeCampo(DatosCliente.Rows(0)("Direccion"), "")
            CPostal = ExtraeCampo(DatosCliente.Rows(0)("CPostal"), "")
            Poblacion = ExtraeCampo(DatosCliente.Rows(0)("Poblacion"), "")
            Provincia = ExtraeCampo(DatosCliente.Rows(0)("Provincia"), "")
            Pais = ExtraeCampo(DatosCliente.Rows(0)("Pais"), "")
            Telefono = ExtraeCampo(DatosCliente.Rows(0)("Telefono"), "")
        End If
        ConsultaSQL("Select Clausulas from ConfiguracionReparaciones", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then Clausulas = ExtraeCampo(Ds.Tables(0).Rows(0)("Clausulas"), "")

        ' Unchecked optional dates are sent as "". Observations are sent only when chObservaciones
        ' is checked. The confirmation answer is sent only when confirmation is requested.
        ' txtTelefono is the supplier's phone, while the final Telefono is the client's.
        DatosImp.Reparacion.AddReparacionRow(cbSerie.Text & lbNAlbaran.Text, txtNCliente.Text, txtCliente.Text, NIF, Direccion, CPostal, Poblacion, Provincia, Pais, btnEstado.Text, dpFecha.Value.ToShortDateString, IIf(dtFechaFin.Checked, dtFechaFin.Value.ToShortDateString, ""), txtDescripcion.Text, IIf(chObservaciones.Checked, txtObservaciones.Text, ""), lblNombre.Text, txtDescripcionST.Text, txtNombreC.Text, txtTelefono.Text, txtRMA.Text, IIf(dtFechaEnvio.Checked, dtFechaEnvio.Value.ToShortDateString, ""), IIf(dtFechaRecepcion.Checked, dtFechaRecepcion.Value.ToShortDateString, ""), Clausulas, IIf(chPedirConfirmacion.Checked, "Sí", "No"), IIf(chPedirConfirmacion.Checked, cbConfirmado.Text, ""), lbNPresupuesto.Text, lbPresupuesto.Text, Telefono)
    End Sub

    ''' <summary>
    ''' Binds the filled dataset to the given report and shows it in a maximized preview owned by
    ''' this form. The window title is the repair key followed by Titulo.
    ''' </summary>
    Private Sub VerParte(ByVal Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal DatosImp As DatosImp2, ByVal Titulo As String)
        Informe.SetDataSource(DatosImp)
        Dim Formulario As New frmImprimir
        Formulario.Text = "Vista Previa"
        Formulario.WindowState = FormWindowState.Maximized
        Formulario.Impresora.ReportSource = Informe
        Formulario.Owner = Me
        Principal.AbrirForm(Formulario, "Reparación " & cbSerie.Text & lbNAlbaran.Text & " - " & Titulo)
    End Sub
End Class
