' Fills and recalculates the concept lines of an incoming delivery-note grid. Ending an edit in
' the reference, supplier-reference or name column looks the article up in the database and fills
' name, article number, cost price, colour, default quantity, serial-number flag and a tooltip;
' the row amount and materials total are then recalculated. EditingControlShowing attaches
' autocomplete lists and a TextChanged formatter to the shared TextodgConceptos control, and
' CellEndEdit detaches them. Edits that end in the grid's new row are stored in EdicionFilaNueva
' and replayed from UserAddedRow. The remaining handlers forward button clicks to form methods.
Imports GestServicios.ModuloComun
Partial Public Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

#Region "Gestión de Botones"

    ''' <summary>
    ''' Turns any value into text with Convert.ToString, which gives an empty string for Nothing,
    ''' and doubles each single quote so the text fits inside a quoted SQL literal, e.g. D'AGUA
    ''' becomes D''AGUA.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        Return Convert.ToString(Valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Picks the lookup by the edited column: an exact match on Referencia, a LIKE match on the
    ''' supplier's reference, or a LIKE match on Nombre. Each lookup excludes articles flagged
    ''' AExtinguir and fills the row from the first matching row only. Every branch then
    ''' recalculates the row, and so does an edit in any other column.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit

        ' Both formatters are removed because the field may hold either one. Removing a delegate
        ' that was never added has no effect. Without this, an editing control the grid reuses
        ' would gain one more handler on every edit.
        If Not TextodgConceptos Is Nothing Then
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgConceptos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNueva = e : Exit Sub

        Dim Col As Integer = e.ColumnIndex

        ' The reference column needs an exact match, so a partial reference finds nothing and the
        ' typed text stays.
        If Col = dgConceptos.Columns(cReferencia.Name).Index Then

            Dim dsArt As System.Data.DataSet = New DataSet
            Dim PrecioTarifa As Double
            Dim Nombre As String
            Dim Referencia As String
            Dim Stock, StockMinimo As Double
            Dim TextoToolTip As String
            ' VB compares a Nothing cell as equal to "", so an empty cell skips the lookup and the
            ' row keeps whatever it already held.
            If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & TextoSQL(dgConceptos(e.ColumnIndex, e.RowIndex).Value) & "' " & " and isNull(AExtinguir,'False')='False' ", dsArt)
                If dsArt.Tables(0).Rows.Count > 0 Then
                    dgConceptos(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Nombre"), "")
                    dgConceptos(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("NArticulo"), "")
                    ' The price is stored as text with four decimals, e.g. a cost of 12.5 becomes
                    ' 12.5000 in the cell.
                    dgConceptos(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                    If ExtraeCampo(dsArt.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                        dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                    Else
                        dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                        dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                    End If
                    ' Quantity defaults to 1 only when empty, so changing the article of a row
                    ' keeps the quantity already typed.
                    If CStr(dgConceptos(cCantidad.Name, e.RowIndex).Value) = "" Then
                        dgConceptos(cCantidad.Name, e.RowIndex).Value = 1
                    End If

                    ' The serial-number requirement is kept on the cell's Tag as "1" or "0", not
                    ' as a visible value.
                    dgConceptos(cNumsSerie.Name, e.RowIndex).Tag = IIf(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                    Nombre = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Nombre"), "")
                    Referencia = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    ' The cost goes through the four-decimal format before conversion back to
                    ' Double, so the tooltip shows the same rounded value as the price cell.
                    PrecioTarifa = Format(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("CosteSinIva"), ""), "0.0000")
                    StockMinimo = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("StockMinimo"), 0)
                    Stock = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Stock"), 0)
                    ' The same tooltip is put on the reference and name cells, showing reference,
                    ' name, net cost, current stock and minimum stock.
                    TextoToolTip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & _
                    "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & _
                    "Neto: " & Format(PrecioTarifa, "#,##0.0000") & vbCrLf & _
                    "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                    dgConceptos(cReferencia.Name, e.RowIndex).ToolTipText = TextoToolTip
                    dgConceptos(cConcepto.Name, e.RowIndex).ToolTipText = TextoToolTip
                    ' Looks up this article's reference for the supplier in txtNProveedor. With no
                    ' such row, the supplier-reference cell keeps its previous value.
                    ConsultaSQL("SELECT ReferenciasProveedores.Referencia as Referencia FROM ReferenciasProveedores LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo WHERE Articulos.Referencia='" & TextoSQL(dgConceptos(cReferencia.Name, e.RowIndex).Value) & "' AND ReferenciasProveedores.NProveedor='" & TextoSQL(txtNProveedor.Text) & "'", dsArt)

                    If dsArt.Tables(0).Rows.Count > 0 Then
                        dgConceptos(cRefFabricante.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    End If
                Else
                    ' No match clears only the article number and leaves the typed text, so the
                    ' line stays as free text without an article link.
                    dgConceptos(cNArticulo.Name, e.RowIndex).Value = ""
                End If
            End If
        ElseIf Col = dgConceptos.Columns(cRefFabricante.Name).Index Then
            Dim dsArt As System.Data.DataSet = New DataSet
            Dim Referencia As String
            Dim Nombre As String
            Dim TextoToolTip As String
            Dim Stock, StockMinimo As Double
            Dim PrecioTarifa As Double
            If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' LIKE lets the user type % or _ wildcards. The first supplier reference matching
                ' the pattern for this supplier selects the article.
                ConsultaSQL("SELECT Articulos.* FROM ReferenciasProveedores LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo WHERE ReferenciasProveedores.Referencia LIKE '" & TextoSQL(dgConceptos(e.ColumnIndex, e.RowIndex).Value) & "' AND ReferenciasProveedores.NProveedor='" & TextoSQL(txtNProveedor.Text) & "' " & " and isNull(AExtinguir,'False')='False' ", dsArt)
                If dsArt.Tables(0).Rows.Count > 0 Then
                    dgConceptos(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Nombre"), "")
                    dgConceptos(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("NArticulo"), "")
                    ' The internal reference cell is overwritten with the article's stored
                    ' reference, which the follow-up query below uses.
                    dgConceptos(cReferencia.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    dgConceptos(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                    If ExtraeCampo(dsArt.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                        dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                    Else
                        dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                        dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                    End If
                    If CStr(dgConceptos(cCantidad.Name, e.RowIndex).Value) = "" Then
                        dgConceptos(cCantidad.Name, e.RowIndex).Value = 1
                    End If
                    dgConceptos(cNumsSerie.Name, e.RowIndex).Tag = IIf(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                    Nombre = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Nombre"), "")
                    Referencia = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    PrecioTarifa = Format(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("CosteSinIva"), ""), "0.0000")
                    StockMinimo = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("StockMinimo"), 0)
                    Stock = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Stock"), 0)

                    TextoToolTip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & _
                    "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & _
                    "Neto: " & Format(PrecioTarifa, "#,##0.0000") & vbCrLf & _
                    "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                    dgConceptos(cReferencia.Name, e.RowIndex).ToolTipText = TextoToolTip
                    dgConceptos(cConcepto.Name, e.RowIndex).ToolTipText = TextoToolTip

                    ' Re-reading the supplier reference through the internal reference replaces a
                    ' typed pattern with a stored value, e.g. AB% becomes the first matching AB
                    ' reference.
                    ConsultaSQL("SELECT ReferenciasProveedores.Referencia as Referencia FROM ReferenciasProveedores LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo WHERE Articulos.Referencia='" & TextoSQL(dgConceptos(cReferencia.Name, e.RowIndex).Value) & "' AND ReferenciasProveedores.NProveedor='" & TextoSQL(txtNProveedor.Text) & "'", dsArt)
                    If dsArt.Tables(0).Rows.Count > 0 Then
                        dgConceptos(cRefFabricante.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    End If
                Else
                    dgConceptos(cNArticulo.Name, e.RowIndex).Value = ""
                End If
            End If
        ElseIf Col = dgConceptos.Columns(cConcepto.Name).Index Then
            Dim dsArt As System.Data.DataSet = New DataSet
            Dim Nombre, Referencia As String
            Dim PrecioTarifa As Double
            Dim Stock, StockMinimo As Double
            Dim TextoToolTip As String
            If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Names also match with LIKE, so a pattern such as TORN% picks the first matching
                ' article.
                ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & TextoSQL(dgConceptos(e.ColumnIndex, e.RowIndex).Value) & "' " & " and isNull(AExtinguir,'False')='False' ", dsArt)
                If dsArt.Tables(0).Rows.Count > 0 Then
                    dgConceptos(cReferencia.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    ' The name cell is overwritten with the stored name, replacing any wildcard
                    ' pattern the user typed.
                    dgConceptos(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Nombre"), "")
                    dgConceptos(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                    dgConceptos(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("NArticulo"), "")
                    If ExtraeCampo(dsArt.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                        dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                    Else
                        dgConceptos(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                        dgConceptos(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                    End If
                    If CStr(dgConceptos(cCantidad.Name, e.RowIndex).Value) = "" Then
                        dgConceptos(cCantidad.Name, e.RowIndex).Value = 1
                    End If

                    dgConceptos(cNumsSerie.Name, e.RowIndex).Tag = IIf(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                    Nombre = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Nombre"), "")
                    Referencia = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    PrecioTarifa = Format(ExtraeCampo(dsArt.Tables(0).Rows(0).Item("CosteSinIva"), ""), "0.0000")
                    StockMinimo = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("StockMinimo"), 0)
                    Stock = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Stock"), 0)
                    TextoToolTip = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & _
                    "Nombre:" & vbCrLf & Nombre & vbCrLf & vbCrLf & _
                    "Neto: " & Format(PrecioTarifa, "#,##0.0000") & vbCrLf & _
                    "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                    dgConceptos(cReferencia.Name, e.RowIndex).ToolTipText = TextoToolTip
                    dgConceptos(cConcepto.Name, e.RowIndex).ToolTipText = TextoToolTip
                    ConsultaSQL("SELECT ReferenciasProveedores.Referencia as Referencia FROM ReferenciasProveedores LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo WHERE Articulos.Referencia='" & TextoSQL(dgConceptos(cReferencia.Name, e.RowIndex).Value) & "' AND ReferenciasProveedores.NProveedor='" & TextoSQL(txtNProveedor.Text) & "'", dsArt)
                    If dsArt.Tables(0).Rows.Count > 0 Then
                        dgConceptos(cRefFabricante.Name, e.RowIndex).Value = ExtraeCampo(dsArt.Tables(0).Rows(0).Item("Referencia"), "")
                    End If
                Else
                    dgConceptos(cNArticulo.Name, e.RowIndex).Value = ""
                End If
            End If
        End If
        ' Recalculation runs only for rows with a reference or a name. The row amount is computed
        ' before the materials total.
        If dgConceptos(cReferencia.Name, e.RowIndex).Value <> "" Or dgConceptos(cConcepto.Name, e.RowIndex).Value <> "" Then
            CalcularImporteFila(e.RowIndex)
            CalcularTotalMateriales()
        End If

    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNueva As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit that was stored while the row was still the new row, now that the row is
    ''' real.
    ''' </summary>
    Private Sub dgConceptos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgConceptos.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNueva
        ' The field is cleared before the replay, so a second UserAddedRow cannot run the same
        ' edit again.
        EdicionFilaNueva = Nothing
        If Editada IsNot Nothing Then dgConceptos_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' Chooses the autocomplete list and text formatter from the column of the first selected cell.
    ''' DirectCast requires the editing control to be a text box; any other control type throws.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
                ' Text columns get the text formatter, and reference, supplier-reference and name
                ' also get suggestion lists.
                Case cReferencia.Name, cConcepto.Name, cRefFabricante.Name, cPedido.Name
                    'Si estamos en cReferencia, cConcepto, cRefFabricante o cPedido
                    TextodgConceptos = DirectCast(e.Control, DataGridViewTextBoxEditingControl)

                    Dim dsAux As New DataSet
                    Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
                        ' Internal references come from the preloaded dtReferencias dataset,
                        ' without querying the database.
                        Case cReferencia.Name
                            'Si estamos en cReferencia
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim colReferencias As New System.Windows.Forms.AutoCompleteStringCollection()
                            Dim drReferencias As DataRow
                            'Cargar colección con los valores del dataset de Referencias
                            For Each drReferencias In dtReferencias.Tables(0).Rows
                                colReferencias.Add(drReferencias.Item("Referencia"))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = colReferencias

                        Case cRefFabricante.Name
                            'Si estamos en cRefFabricante
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim colReferencias As New System.Windows.Forms.AutoCompleteStringCollection()
                            Dim drReferencias As DataRow
                            ' Supplier references are queried again on each edit, so the list
                            ' follows the supplier currently in txtNProveedor.
                            ConsultaSQL("SELECT Referencia FROM ReferenciasProveedores WHERE NProveedor='" & TextoSQL(txtNProveedor.Text) & "'", dsAux)
                            'Cargar colección con los valores de la consulta
                            For Each drReferencias In dsAux.Tables(0).Rows
                                colReferencias.Add(drReferencias.Item("Referencia"))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = colReferencias

                        Case cConcepto.Name
                            'Si estamos en cConcepto
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim colConceptos As New System.Windows.Forms.AutoCompleteStringCollection()
                            Dim drConceptos As DataRow
                            'Cargar colección con los valores del dataset de Artículos
                            For Each drConceptos In dtArticulos.Tables(0).Rows
                                ' Names come from the preloaded dtArticulos dataset, and a null
                                ' name is added as an empty string.
                                colConceptos.Add(ExtraeCampo(drConceptos.Item("Nombre"), ""))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = colConceptos

                        Case Else
                            ' Switches autocomplete off for the remaining text column, cPedido, so
                            ' suggestions set up for another column do not carry over to this
                            ' editor.
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    End Select
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
                ' The button column gets no handler, so TextodgConceptos keeps its previous value.
                Case cBoton.Name 'En el caso de estar en el botón no hacemos nada
                Case Else
                    ' Any remaining column is treated as a number field.
                    TextodgConceptos = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
            End Select
        End If
    End Sub


    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs on every keystroke and passes the editing control to FormatoTextBox in numeric
        ' mode.
        FormatoTextBox(sender, TextBoxFormat.Numero)
    End Sub

    Private Sub TextodgTextoConceptos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs on every keystroke and passes the editing control to FormatoTextBox in text mode.
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Passes the click's sender and arguments on to Modificar, as the save button does to
        ' Guardar.
        Modificar(sender, e)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        ' Handling DataError suppresses the grid's default error dialog for values it cannot
        ' convert or format. Setting Cancel stops the operation that raised the error.
        e.Cancel = True
    End Sub

    Private Sub btnImprimirEtiquetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiquetas.Click
        ' Opens the label-printing dialog modally for the delivery note number shown in
        ' lbNAlbaran. The dialog is owned by this form.
        Dim ImpresionEtiquetas As New dlgImpresionEtiquetas
        ImpresionEtiquetas.Owner = Me
        ImpresionEtiquetas.NAlbaran = Me.lbNAlbaran.Text
        ImpresionEtiquetas.ShowDialog()
    End Sub

#End Region

End Class
