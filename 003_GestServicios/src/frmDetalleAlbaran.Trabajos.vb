' Edits the labour lines of the form's dgTrabajos grid. A typed worker code or sale name is looked
' up in Operarios, and the row is filled with the worker's price, net price, customer discount and
' type "LAB"; the billed and cuadrante flags toggle between "Sí" and "No". Any change to the rows
' is followed by a recalculation of the worker totals. The recalculation picks the net or PVP
' variant from opNeto, and CambiarValoracion shows one column set or the other on both grids.
' TextChanged handlers are attached to the grid's editing control when an edit starts and removed
' in CellEndEdit, so they do not pile up on a reused control. Imprimir builds the saved note's
' report from the database rather than from the grids.
Partial Public Class frmDetalleAlbaran
  Inherits System.Windows.Forms.Form

#Region "Declaraciones"

  ' Variables para guardar los datos

#End Region

#Region "Funciones Auxiliares CTRL DG trabajos"
  Private Sub dgTrabajos_AlternatingRowsDefaultCellStyleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgTrabajos.AlternatingRowsDefaultCellStyleChanged

  End Sub
  Private Sub dgTrabajos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellClick
    ' Header clicks carry index -1, so this exit keeps the Columns and Item lookups below in
    ' range.
    If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub

    ' Columna Trabajo
    If cFacturarTrabajo.Name = dgTrabajos.Columns(e.ColumnIndex).Name Then
      ' Any value other than "Sí", including an empty or Nothing cell, falls to the Else branch,
      ' so a first click on a blank flag sets it to "Sí".
      If dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "Sí" Then
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "No"
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightSalmon
        ' The billed flag changes what goes into the totals, so they are recalculated at once with
        ' the variant that matches the valuation the user is seeing.
        If opNeto.Checked Then
          CalcularTotalOperariosNeto()
        Else
          CalcularTotalOperarios()
        End If
      Else
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "Sí"
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightGreen
        ' Calcular detalle
        If opNeto.Checked Then
          CalcularTotalOperariosNeto()
        Else
          CalcularTotalOperarios()
        End If
      End If
    ElseIf cCuadrante.Name = dgTrabajos.Columns(e.ColumnIndex).Name Then
      ' Cambiar de No a Sí al pulsar
      If dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "Sí" Then
        ' The cuadrante flag only toggles, because it plays no part in the totals.
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "No"
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightSalmon
      Else
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "Sí"
        dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightGreen
      End If
    End If

    ' Insertar Precios_Especiales
    If cBoton2.Name = dgTrabajos.Columns(e.ColumnIndex).Name Then
      ' This is a separate If, run after the toggles above. A click on the button column offers to
      ' store the row's current price cell as this customer's price for the worker code.
      If MsgBox("¿Desea guardar el precio como precio especial del cliente?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        ' Format "0.0000" writes the decimal comma of the current culture and no group separator.
        ' Turning the comma into a dot and parsing invariantly reads "12,5000" as 12.5, and the
        ' invariant ToString below puts "12.5" into the SQL. An empty price cell leaves the stored
        ' special price as it was.
        Dim PrecioEspecial As Decimal
        If Not Decimal.TryParse(Replace(dgTrabajos.Rows(e.RowIndex).Cells(cPrecioTrabajo.Name).Value, ",", "."), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, PrecioEspecial) Then Exit Sub
        ' Deleting before inserting leaves a single DescuentosClientesManoObra row per customer
        ' and code, however many times the price is saved; quotes in both values are doubled for
        ' the SQL literals.
        EjecutaSQL("Delete DescuentosClientesManoObra Where NCliente='" & Replace(txtNCliente.Text, "'", "''") & "' and Codigo='" & Replace(dgTrabajos.Item(cRefTrabajo.Index, e.RowIndex).Value, "'", "''") & "'")
        ' The price goes into Neto, with '1' in PVP and nulls in Descuento and Aumento.
        EjecutaSQL("INSERT INTO DescuentosClientesManoObra(NCliente,Codigo,PVP,Descuento,Aumento,Neto) VALUES ('" & Replace(txtNCliente.Text, "'", "''") & "','" & Replace(dgTrabajos.Item(cRefTrabajo.Index, e.RowIndex).Value, "'", "''") & "','1',null,null," & PrecioEspecial.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")")
        MsgBox("Precio especial insertado correctamente.", MsgBoxStyle.Information)
      End If
    End If

  End Sub
  ''' <summary>
  ''' Completes a row when the user finishes typing a code or a name. It copies the matching
  ''' worker's data into the row, recalculates that row's amounts, and then recalculates the grid
  ''' totals.
  ''' </summary>
  Private Sub dgTrabajos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellEndEdit

    Dim Rs As DataSet
    ' EditingControlShowing attached one of these two handlers, and removing a handler that was
    ' never attached does nothing, so both can be removed without checking which one was used.
    If Not IsNothing(TextodgTrabajos) Then
      RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged
      RemoveHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged
    End If
    ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
    ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
    If dgTrabajos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaTrabajos = e : Exit Sub

    ' Only the code and name columns trigger a lookup; edits in any other column go straight to
    ' the recalculation below.
    Select Case e.ColumnIndex
      ' Detalle de los albaranes
      Case dgTrabajos.Columns(cRefTrabajo.Name).Index
        Rs = New DataSet
        ' In VB a Nothing cell compares equal to "", so an untouched cell skips the query.
        If dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
          ' The leading % matches any code ending in the typed text; an exact code is returned
          ' first, otherwise the first row returned wins. Typing "5" can pick "15" or "105" when no
          ' code "5" exists, and the cell is then rewritten with the full code found.
          Rs.Tables.Add(ConsultaSQLParametros("SELECT * FROM Operarios WHERE NOperario LIKE '%" & Replace(Trim(dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "' ORDER BY CASE WHEN NOperario = @p0 THEN 0 ELSE 1 END", Trim(dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value)))
          ' When no worker matches, the code cell is emptied. The lookup by name further down has
          ' no such branch and leaves unmatched text in place.
          If Rs.Tables(0).Rows.Count > 0 Then
            dgTrabajos.Item(cRefTrabajo.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), "")
            dgTrabajos.Item(cConceptoTrabajo.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NombreVenta"), "")
            ' The price comes from ExtraerPrecioManoObra, which receives the code, ExtraerPrecio2
            ' of the code, the worker's PrecioNeto (0 when null) and the customer number. It is
            ' stored as text with four decimals in the current culture's format.
            dgTrabajos.Item(cPrecioTrabajo.Name, e.RowIndex).Value = Format(ExtraerPrecioManoObra(ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), ""), ExtraerPrecio2(Rs.Tables(0).Rows(0).Item("NOperario")), ExtraeCampo(Rs.Tables(0).Rows(0).Item("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
            dgTrabajos.Item(cPrecioNetoTrabajo.Name, e.RowIndex).Value = Format(CDbl(ExtraeCampo(Rs.Tables(0).Rows(0).Item("PrecioNeto"), 0)), "0.0000")
            ' The discount depends on the customer as well as the worker, so changing txtNCliente
            ' later does not refresh rows that are already filled.
            dgTrabajos.Item(cDtoTrabajo.Name, e.RowIndex).Value = ExtraerDtoManoObra(ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), ""), txtNCliente.Text)
            ' Each looked-up row is typed "LAB" and starts with the cuadrante flag set to "Sí".
            dgTrabajos.Item(cTipoTrabajo.Name, e.RowIndex).Value = "LAB"
            dgTrabajos.Item(cCuadrante.Name, e.RowIndex).Value = "Sí"
          Else
            dgTrabajos.Item(cRefTrabajo.Name, e.RowIndex).Value = ""
          End If
        End If

      Case dgTrabajos.Columns(cConceptoTrabajo.Name).Index
        Rs = New DataSet
        If dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
          ' The typed name is used as a LIKE pattern with no wildcards added, so it matches the
          ' whole stored name unless the user types % or _. The first row returned fills the line,
          ' and the name cell is rewritten with the stored spelling.
          ConsultaSQL("SELECT * FROM Operarios WHERE NombreVenta LIKE '" & Replace(Trim(dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Rs)
          If Rs.Tables(0).Rows.Count > 0 Then
            dgTrabajos.Item(cRefTrabajo.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), "")
            dgTrabajos.Item(cConceptoTrabajo.Name, e.RowIndex).Value = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NombreVenta"), "")
            dgTrabajos.Item(cPrecioTrabajo.Name, e.RowIndex).Value = Format(ExtraerPrecioManoObra(ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), ""), ExtraerPrecio2(Rs.Tables(0).Rows(0).Item("NOperario")), ExtraeCampo(Rs.Tables(0).Rows(0).Item("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
            dgTrabajos.Item(cDtoTrabajo.Name, e.RowIndex).Value = ExtraerDtoManoObra(ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), ""), txtNCliente.Text)
            dgTrabajos.Item(cPrecioNetoTrabajo.Name, e.RowIndex).Value = Format(CDbl(ExtraeCampo(Rs.Tables(0).Rows(0).Item("PrecioNeto"), 0)), "0.0000")
            dgTrabajos.Item(cTipoTrabajo.Name, e.RowIndex).Value = "LAB"
            dgTrabajos.Item(cCuadrante.Name, e.RowIndex).Value = "Sí"
          End If
        End If

    End Select

    ' After an unmatched code lookup the code cell is empty, so the row is recalculated only if
    ' its name cell still holds text. CalcularImporteNeto2 and CalcularImporte2 run before the
    ' totals so that the totals include this row's new amounts.
    If dgTrabajos.Item(cRefTrabajo.Name, e.RowIndex).Value <> "" Or dgTrabajos.Item(cConceptoTrabajo.Name, e.RowIndex).Value <> "" Then
      ' Calcular caculos con NETO
      CalcularImporteNeto2(e.RowIndex)
      ' Calcular Importe
      CalcularImporte2(e.RowIndex)
      ' Calcular Totales
      If opNeto.Checked Then
        CalcularTotalOperariosNeto()
      Else
        CalcularTotalOperarios()
      End If

    End If

  End Sub

  ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
  Private EdicionFilaNuevaTrabajos As DataGridViewCellEventArgs

  ''' <summary>
  ''' Replays the edit that CellEndEdit set aside for the new row, now that the row is real. The
  ''' stored edit is cleared before the replay so that it can run only once.
  ''' </summary>
  Private Sub dgTrabajos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgTrabajos.UserAddedRow
    Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaTrabajos
    EdicionFilaNuevaTrabajos = Nothing
    If Editada IsNot Nothing Then dgTrabajos_CellEndEdit(sender, Editada)
  End Sub

  Private Sub dgTrabajos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTrabajos.EditingControlShowing

    ' The first selected cell is taken to be the cell being edited, so the column name below comes
    ' from the selection, not from e.
    If dgTrabajos.SelectedCells.Count <= 0 Then Exit Sub

    Dim NombreCol As String = dgTrabajos.Columns(dgTrabajos.SelectedCells(0).ColumnIndex).Name
    If NombreCol = cRefTrabajo.Name OrElse NombreCol = cConceptoTrabajo.Name Then

      ' Both the code and the name columns edit through a text box editing control, and the field
      ' keeps it so CellEndEdit can detach the handler.
      TextodgTrabajos = CType(e.Control, DataGridViewTextBoxEditingControl)

      Select Case dgTrabajos.Columns(dgTrabajos.SelectedCells(0).ColumnIndex).Name

        Case cConceptoTrabajo.Name

          Dim Rs As New DataSet
          Dim Registro As DataRow

          ' For the name column the edit box suggests names of workers whose Baja is false or
          ' null; a null Baja counts as active through isNull(Baja,'False').
          TextodgTrabajos.AutoCompleteSource = AutoCompleteSource.CustomSource
          TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.Suggest

          ' The names are queried and added each time a name cell enters edit mode.
          ConsultaSQL("SELECT NombreVenta FROM Operarios Where isNUll(Baja,'False')='False' ", Rs)
          For Each Registro In Rs.Tables(0).Rows
            TextodgTrabajos.AutoCompleteCustomSource.Add(Registro("NombreVenta"))
          Next

        Case Else
          ' The grid can hand back the same editing control for another column, so the code column
          ' turns off the suggestions that an earlier name edit may have left on.
          TextodgTrabajos.AutoCompleteMode = AutoCompleteMode.None

      End Select

      ' The code and name columns get the handler that passes 55 to FormatoTextBox; the type
      ' column gets no handler.
      AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgTextoTrabajos_TextChanged

    ElseIf NombreCol = cTipoTrabajo.Name Then


    Else

      ' Every other column, such as price or discount, gets the handler that passes 6 to
      ' FormatoTextBox.
      TextodgTrabajos = CType(e.Control, DataGridViewTextBoxEditingControl)

      ' Permite escribir solo números en las filas que corresponda
      AddHandler TextodgTrabajos.TextChanged, AddressOf TextodgNumeroTrabajos_TextChanged

    End If

  End Sub
  Private Sub TextodgNumeroTrabajos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    FormatoTextBox(sender, 6)
  End Sub
  Private Sub TextodgTextoTrabajos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    FormatoTextBox(sender, 55)
  End Sub
  ''' <summary>
  ''' Adds a line at the end. With exactly one row selected, a row based on the selected one is
  ''' inserted at the new index, and the blank row just added, now pushed to index + 1, is removed.
  ''' With three rows and row 1 selected: Add returns 3, InsertCopy(3, 1) fills index 3 and pushes
  ''' the blank row to 4, and RemoveAt(4) drops it.
  ''' </summary>
  Private Sub btnAñadirLinea2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea2.Click
    Dim IndexNewRow As Integer

    IndexNewRow = dgTrabajos.Rows.Add

    If dgTrabajos.SelectedRows.Count = 1 Then
      dgTrabajos.Rows.InsertCopy(IndexNewRow, dgTrabajos.SelectedRows(0).Index)
      dgTrabajos.Rows.RemoveAt(IndexNewRow + 1)
    End If
  End Sub
  Private Sub btnEliminarLinea2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea2.Click

    If dgTrabajos.SelectedRows.Count <= 0 Then
      MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
      Exit Sub
    End If

    ' Rows are taken from the front of the selection until the selection is empty. The grid's new
    ' row cannot be removed, so it is deselected instead, which still shrinks the selection and
    ' lets the loop end.
    Do While dgTrabajos.SelectedRows.Count > 0
      If Not dgTrabajos.SelectedRows(0).IsNewRow Then
        dgTrabajos.Rows.Remove(dgTrabajos.SelectedRows(0))
      Else
        dgTrabajos.SelectedRows(0).Selected = False
      End If
    Loop
    ' RowsRemoved has already recalculated after each removal. The net and PVP totals are both
    ' recalculated again here, whichever valuation is shown.
    Editar = False

    ' Calcular Totales
    CalcularTotalOperariosNeto()
    CalcularTotalOperarios()

  End Sub
  Private Sub btnBuscarArticulos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos2.Click
    Dim dlgConsulta As dlgBuscador = New dlgBuscador()

    ' DataSets para obtener tablas de las bases de datos
    Dim Rs As DataSet = New DataSet

    ' Committing the pending cell edit first lets its CellEndEdit run before the dialog opens and
    ' rows are added.
    dgTrabajos.EndEdit()
    dlgConsulta.Owner = Me
    dlgConsulta.SeleccionMultiple = True
    dlgConsulta.TipoBuscador = TipoBuscador.Operarios
    dlgConsulta.ShowDialog()
    ' Editar stays False while the selected workers are inserted and is set back to True after the
    ' dialog is disposed.
    Editar = False

    ' When the dialog returns no list of workers, the grid and the totals are left unchanged.
    If dlgConsulta.Operarios Is Nothing = False Then
      ' The loop runs from the first worker to the last, so the new rows keep the dialog's order,
      ' appended or each placed just above the selected row.
      For a As Integer = 0 To dlgConsulta.Operarios.Length - 1
        Dim fila As Integer

        fila = dgTrabajos.Rows.Add

        If dgTrabajos.SelectedRows.Count = 1 Then
          dgTrabajos.Rows.InsertCopy(fila, dgTrabajos.SelectedRows(0).Index)
          dgTrabajos.Rows.RemoveAt(fila + 1)
          fila = dgTrabajos.SelectedRows(0).Index - 1
        End If

        ' Each worker code is queried on its own, and the fields below read the first row of the
        ' first table.
        ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Replace(dlgConsulta.Operarios(a), "'", "''") & "'", Rs)


        dgTrabajos.Rows(fila).Cells(cRefTrabajo.Name).Value = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), "")
        dgTrabajos.Rows(fila).Cells(cConceptoTrabajo.Name).Value = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NombreVenta"), "")
        ' ExtraerPrecio2 receives the code from the dialog, while the other arguments use the
        ' stored NOperario.
        dgTrabajos.Rows(fila).Cells(cPrecioTrabajo.Name).Value = Format(ExtraerPrecioManoObra(ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOperario"), ""), ExtraerPrecio2(dlgConsulta.Operarios(a)), ExtraeCampo(Rs.Tables(0).Rows(0).Item("PrecioNeto"), 0), txtNCliente.Text), "0.0000")
        ' The amount cells start as the literal "0,00", because CalcularImporte2 and
        ' CalcularImporteNeto2 are not called for these rows.
        dgTrabajos.Rows(fila).Cells(cImporteTrabajo.Name).Value = "0,00"
        dgTrabajos.Rows(fila).Cells(cPrecioNetoTrabajo.Name).Value = Format(CDbl(ExtraeCampo(Rs.Tables(0).Rows(0).Item("PrecioNeto"), 0)), "0.0000")
        dgTrabajos.Rows(fila).Cells(cImpNetoTrabajo.Name).Value = "0,00"
        dgTrabajos.Rows(fila).Cells(cTipoTrabajo.Name).Value = "LAB"
        ' Imported workers are marked as billed; their cuadrante cell is not set here, whereas the
        ' code and name lookups set it.
        dgTrabajos.Rows(fila).Cells(cFacturarTrabajo.Name).Value = "Sí"
        dgTrabajos.Rows(fila).Cells(cFacturarTrabajo.Name).Style.BackColor = Color.LightGreen

      Next

      ' Calcular Totales
      CalcularTotalOperariosNeto()
      CalcularTotalOperarios()

    End If

    dlgConsulta.Dispose()
    ' Editar returns to True whether or not any workers were added.
    Editar = True
  End Sub
#End Region

#Region "Funciones Auxiliares CTRL"

  ' Función para Cambiar de PVP a Neto si está marcado el check de Neto. 
  Private Sub opPVP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPVP.CheckedChanged
    CambiarValoracion()
  End Sub
  ''' <summary>
  ''' Shows either the PVP or the net columns and total labels on both grids and recalculates the
  ''' totals of the shown set. With neither option checked it changes nothing.
  ''' </summary>
  Private Sub CambiarValoracion()

    ' Si está marcado PVP
    If opPVP.Checked Then

      ' Realiza los cambios en tener una columna de netos
      Label14.Visible = False
      Label19.Visible = False
      lbTotalNetoMateriales.Visible = False
      Label17.Visible = False
      Label21.Visible = False
      lbTotalNetoOperarios.Visible = False

      ' The discount, price and amount columns of each grid come in two sets, and exactly one set
      ' of each grid is visible after either branch.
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
      ' Calcula totales
      CalcularTotalMateriales()
      ' In PVP mode only the PVP totals are recalculated; the net totals are recalculated when
      ' Neto is chosen.
      CalcularTotalOperarios()

    ElseIf opNeto.Checked Then
      ' Si está marcado el Neto

      ' Realiza los cambios en tener una columna de netos
      Label14.Visible = True
      Label19.Visible = True
      lbTotalNetoMateriales.Visible = True
      Label17.Visible = True
      Label21.Visible = True
      lbTotalNetoOperarios.Visible = True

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

      ' Calcula los totales de las columnas
      CalcularTotalMaterialesNeto()
      CalcularTotalOperariosNeto()

    End If

  End Sub

  ' Controlar el cambio de número de albaran (manual)
  Private Sub txtNManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNManual.TextChanged
    ' Each text box on the header passes its own format to FormatoTextBox on every change.
    FormatoTextBox(sender, TextBoxFormat.Codigo)
  End Sub

  ' Controlar el cambio de serie del albaran
  Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
    ' Asignar código de albaran en función de la serie

    If Bloq Then Exit Sub

    ' The note number depends on the chosen series, so it is reassigned before CambioSerie runs.
    lbNAlbaran.Text = AsignarCodigoAlbaran()
    CambioSerie()

  End Sub

  Private Sub opNeto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNeto.CheckedChanged
    CambiarValoracion()
  End Sub
  Private Sub opPVPExcepciones_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    CambiarValoracion()
  End Sub
  Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
    FormatoTextBox(sender, TextBoxFormat.Codigo)
  End Sub
  Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
    FormatoTextBox(sender, TextBoxFormat.Texto)
  End Sub

  Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
    FormatoTextBox(sender, TextBoxFormat.Texto)
  End Sub

  ''' <summary>
  ''' While btnModificar is enabled, the supplements dialog opens with its add and remove buttons
  ''' disabled.
  ''' </summary>
  Private Sub btnPernoctas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuplementos.Click

    Dim MyForm As New dlgSuplementos
    If btnModificar.Enabled Then
      MyForm.btnAñadirLinea1.Enabled = False
      MyForm.btnEliminarLinea1.Enabled = False
    Else
      MyForm.btnAñadirLinea1.Enabled = True
      MyForm.btnEliminarLinea1.Enabled = True
    End If

    MyForm.Owner = Me
    MyForm.ShowDialog()

    ' After the dialog closes, the button turns green when Suplementos.Length is above 1 and peach
    ' when it is 0 or 1.
    If Suplementos.Length > 1 Then
      btnSuplementos.BackColor = Color.LightGreen
    Else
      btnSuplementos.BackColor = Color.PeachPuff
    End If

  End Sub

#End Region

  ''' <summary>
  ''' El albarán guardado: cabecera de la empresa (Linea1 a Linea5 de DatosEmpresa), cliente,
  ''' materiales y mano de obra, en frmImprimir. Sin valorar, los importes van a cero.
  ''' </summary>
  Private Sub Imprimir()
    ' The series text followed by the number label is the NAlbaran key that every query below
    ' uses, so the report shows what is saved, not unsaved edits on screen.
    Dim Numero As String = cbSerie.Text & lbNAlbaran.Text
    Dim Imp As New DatosImp2
    Dim Cabecera As Object() = CabeceraEmpresaInforme()
    Imp.CabeceraEmpresa.AddCabeceraEmpresaRow(Cabecera(0), Cabecera(1), Cabecera(2))

    ' LEFT joins keep the note's row when its customer or VAT type has no match. Observations
    ' print only when ImprimirObservaciones is 1 and are otherwise sent as ''.
    Dim Albaran As DataTable = ConsultaSQLParametros("SELECT Albaranes.NAlbaran, Albaranes.Fecha, Albaranes.NCliente AS Cliente, Albaranes.Cliente AS NomCli, Albaranes.Valorado, " & _
        "Albaranes.Total, Albaranes.BaseImponible, Albaranes.ImporteIVA, TiposIVA.Nombre AS ValorIVA, CASE WHEN Albaranes.ImprimirObservaciones=1 THEN Albaranes.Observaciones ELSE '' END AS Observaciones, " & _
        "Clientes.Direccion, Clientes.CPostal AS CP, Clientes.Poblacion, Clientes.Provincia, Clientes.Pais, Clientes.Telefono, Clientes.Fax " & _
        "FROM Albaranes LEFT OUTER JOIN Clientes ON Clientes.NCliente=Albaranes.NCliente LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA=Albaranes.TipoIVA " & _
        "WHERE Albaranes.NAlbaran=@p0", Numero)
    CargarTablaInforme(Imp.Albaran, Albaran)
    Dim Lineas As DataSet
    ConsultaSQL("SELECT Linea1, Linea2, Linea3, Linea4, Linea5 FROM DatosEmpresa", Lineas)
    ' Linea1 to Linea5 are copied into every note row. With several DatosEmpresa rows the last one
    ' read wins, and with none the fields stay as loaded.
    For Each Fila As DataRow In Imp.Albaran.Rows
      For Each Linea As DataRow In Lineas.Tables(0).Rows
        For i As Integer = 1 To 5
          Fila("Linea" & i) = ExtraeCampo(Linea("Linea" & i), "")
        Next
      Next
    Next
    ' A missing note row counts as not valued, and so does a null Valorado, through the False
    ' default.
    Dim Valorado As Boolean = Albaran.Rows.Count > 0 AndAlso ExtraeCampo(Albaran.Rows(0)("Valorado"), False)

    ' Material lines are loaded first and labour lines are appended after them, each set in
    ' NConcepto order. Labour rows get Abono 0 and NOperario equal to their Referencia, while
    ' material rows get an empty NOperario.
    CargarTablaInforme(Imp.DetalleAlbaran, ConsultaSQLParametros("SELECT Abono, Cantidad, Concepto AS Descripcion, Dto AS Descuento, Precio, Importe, Referencia, '' AS NOperario FROM DetalleAlbaran WHERE NAlbaran=@p0 ORDER BY NConcepto", Numero))
    CargarTablaInforme(Imp.DetalleAlbaran, ConsultaSQLParametros("SELECT 0 AS Abono, Cantidad, Operario AS Descripcion, Dto AS Descuento, Precio, Importe, Referencia, Referencia AS NOperario FROM DetalleAlbaran2 WHERE NAlbaran=@p0 ORDER BY NConcepto", Numero))
    ' For a note that is not valued, every line's Precio and Importe is set to 0, whatever is
    ' stored.
    If Not Valorado Then
      For Each Fila As DataRow In Imp.DetalleAlbaran.Rows
        Fila("Precio") = 0
        Fila("Importe") = 0
      Next
    End If

    Dim Informe As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Informe.SetDataSource(Imp)
    ' The report's title is the same series and number used as the key.
    MostrarInforme(Informe, "Albarán " & Numero, False)
  End Sub

  ' Generales:
  Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) ' Cerrar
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
    Imprimir()
  End Sub

  Private Sub dgMateriales_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellContentClick

  End Sub

  Private Sub dgTrabajos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellContentClick

  End Sub

  Private Sub dgMateriales_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriales.DataError
    ' Cancelling in the handler keeps the grid from showing its default error dialog when a cell
    ' value does not fit its column.
    e.Cancel = True
  End Sub

  Private Sub dgTrabajos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgTrabajos.DataError
    e.Cancel = True
  End Sub

  Private Sub btnQuitarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarOrden.Click
    lbNOrden.Text = ""
    lbAsuntoOrden.Text = ""
  End Sub

  Private Sub btnImprimirMatricial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirMatricial.Click
    ImprimirMatricial()
  End Sub

  Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBaseImponible.Click

  End Sub

  Private Sub cbTipoIVA_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
    ' A new VAT type changes the total, so it is recalculated at once.
    CalcularTotal()
  End Sub

  Private Sub dgMateriales_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgMateriales.RowsRemoved
    ' Runs after each removal, including one at a time from the delete loops, and refreshes both
    ' the net and PVP totals.
    CalcularTotalMaterialesNeto()
    CalcularTotalMateriales()
  End Sub

  Private Sub dgTrabajos_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgTrabajos.RowsRemoved
    ' The labour grid refreshes both total variants on every removal, the same as the materials
    ' grid.
    CalcularTotalOperariosNeto()
    CalcularTotalOperarios()
  End Sub

End Class
