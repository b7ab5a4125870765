' Fills the lines of an incoming order from the article database as the user types in the
' dgConceptos grid, and keeps the totals up to date. Each edit session starts in
' EditingControlShowing, which sets up the autocomplete list and attaches a TextChanged formatter
' to the shared TextodgConceptos editing box. CellEndEdit detaches those handlers again, looks up
' the article from the reference, supplier reference or name column, fills the row and
' recalculates the line, served amount and order total. An edit that ends in the grid's new row is
' parked in EdicionFilaNueva and run again from UserAddedRow. The toolbar buttons pass through to
' the form's routines, a series change renumbers the order, and deleting rows recomputes the
' total.
Partial Public Class frmDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

#If False Then ' repite TextoSQL de frmDetallePedidoEntrada.Guardado.vb
    Private Function TextoSQL(ByVal Valor As Object) As String
        ' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
        ' becomes O''Neil; concatenating "" first turns Nothing into an empty string.
        Return Replace(CStr(Valor & ""), "'", "''")
    End Function
#End If

    ''' <summary>
    ''' Runs when an edit in a cell ends. For the three lookup columns it reads the first matching
    ''' article, then writes its name, number, reference, price, colour, tooltip and supplier
    ''' reference into the same row. Every column, lookup or not, ends with the row and total
    ''' recalculation at the bottom.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit

        ' The grid can hand back the same editing box for the next cell, and EditingControlShowing
        ' adds one handler per edit session. Removing both here keeps handlers from piling up or
        ' mixing between text and number columns. Removing a handler that is not attached does
        ' nothing.
        If Not TextodgConceptos Is Nothing Then
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgConceptos.Rows(e.RowIndex).IsNewRow Then EdicionFilaNueva = e : Exit Sub

        ' The Case values are column indexes looked up by name at run time, so reordering the
        ' columns does not change which branch runs.
        Select Case e.ColumnIndex
            'referencia
            Case dgConceptos.Columns(cReferencia.Name).Index
                ' Lookup by the internal reference. It needs an exact match and leaves out
                ' articles whose AExtinguir is true, treating a null AExtinguir as False.
                Dim Articulos As DataSet = New DataSet
                ' With late binding, an empty cell (Nothing) compares equal to "", so an empty
                ' reference skips the lookup and leaves the row as it was.
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & TextoSQL(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value) & "' and isNull(AExtinguir,'False')='False' ", Articulos)
                    ' When several articles match, only the first row returned is used.
                    If Articulos.Tables(0).Rows.Count > 0 Then
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("Nombre"), "")
                        dgConceptos.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("NArticulo"), "")
                        ' The cost is stored as text with four decimals, e.g. 12.5 becomes
                        ' "12.5000". A null cost takes the default 0 and gives "0.0000".
                        dgConceptos.Item(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(Articulos.Tables(0).Rows(0)("CosteSinIva"), 0), "0.0000")
                        '''''para dar cantidad=1 al insertar un articulo nuevo
                        ''''''' SI CANTIDAD = ""
                        If CStr(dgConceptos.Item(cCantidad.Name, e.RowIndex).Value) = "" Then dgConceptos.Item(cCantidad.Name, e.RowIndex).Value = 1
                        ''''''''''MIRAR SI ES EXTINGUIBLE
                        If ExtraeCampo(Articulos.Tables(0).Rows(0)("AExtinguir"), False) Then
                            ' The colour is set in both branches, so a row that held another
                            ' article before does not keep that article's colour.
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        ''' BUSCAR REF PROVEEDOR
                        Dim RefProv As DataSet
                        ' The supplier's own code is looked up from the reference now in the row
                        ' and the supplier number in txtNProveedor.
                        ConsultaSQL("SELECT ReferenciasProveedores.Referencia as Referencia FROM ReferenciasProveedores " & _
                                "LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo " & _
                                    "WHERE Articulos.Referencia='" & TextoSQL(Me.dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Value) & "' " & _
                                    "AND ReferenciasProveedores.NProveedor='" & TextoSQL(Me.txtNProveedor.Text) & "'", RefProv)
                        ' If this supplier has no code for the article, the supplier reference
                        ' cell keeps whatever it held.
                        If RefProv.Tables(0).Rows.Count > 0 Then
                            dgConceptos.Item(cRefProveedor.Name, e.RowIndex).Value = ExtraeCampo(RefProv.Tables(0).Rows(0)("Referencia"), "")
                        End If

                        'TOOLTIP
                        Dim Nombre As String = ExtraeCampo(Articulos.Tables(0).Rows(0)("Nombre"), "")
                        Dim Referencia As String = ExtraeCampo(Articulos.Tables(0).Rows(0)("Referencia"), "")
                        ' Formatting and converting back rounds the cost to four decimals, e.g.
                        ' 3.14159 gives "3.1416" and then 3.1416.
                        Dim PVP As Double = Format(ExtraeCampo(Articulos.Tables(0).Rows(0)("CosteSinIva"), ""), "0.0000")
                        Dim StockMinimo As Double = ExtraeCampo(Articulos.Tables(0).Rows(0)("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(Articulos.Tables(0).Rows(0)("Stock"), 0)

                        ' The tooltip shows reference, name, cost and stock figures. Stock 1234.5
                        ' is shown as 1,234.50, with separators that follow the current culture.
                        Dim infoarticulo As String = "Referencia:" & vbCrLf & _
                            Referencia & vbCrLf & vbCrLf & _
                            "Nombre:" & vbCrLf & _
                            Nombre & vbCrLf & vbCrLf & _
                            "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & _
                            "Stock Actual: " & Format(Stock, "#,##0.00") & _
                            "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        ' The same text goes on both the reference and the name cell, so hovering
                        ' over either shows it.
                        dgConceptos.Item(cReferencia.Name, e.RowIndex).ToolTipText = infoarticulo
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).ToolTipText = infoarticulo

                    End If
                End If
                'FIN REFERENCIA

                'REF. PROVEEDOR
            Case dgConceptos.Columns(Me.cRefProveedor.Name).Index
                ' Lookup by the supplier's code, limited to the supplier in txtNProveedor. It uses
                ' LIKE, so % or _ typed by the user act as wildcards, and the first matching
                ' article wins.
                Dim Articulos As DataSet = New DataSet
                If Me.dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT Articulos.* FROM ReferenciasProveedores " & _
                                "LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo " & _
                                    "WHERE ReferenciasProveedores.Referencia LIKE '" & TextoSQL(Me.dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value) & "' " & _
                                    "AND ReferenciasProveedores.NProveedor='" & TextoSQL(Me.txtNProveedor.Text) & "' " & _
                                    " and isNull(AExtinguir,'False')='False' ", Articulos)
                    If Articulos.Tables(0).Rows.Count > 0 Then
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("Nombre"), "")
                        dgConceptos.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("NArticulo"), "")
                        ' The internal reference is written back from the article, so the
                        ' reference and supplier reference columns agree afterwards.
                        dgConceptos.Item(cReferencia.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("Referencia"), "")
                        dgConceptos.Item(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(Articulos.Tables(0).Rows(0)("CosteSinIva"), 0), "0.0000")

                        ''''''''''MIRAR SI ES EXTINGUIBLE
                        If ExtraeCampo(Articulos.Tables(0).Rows(0)("AExtinguir"), False) Then
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        '''''para dar cantidad=1 al insertar un articulo nuevo
                        ''''''' SI CANTIDAD = ""
                        If CStr(dgConceptos.Item(cCantidad.Name, e.RowIndex).Value) = "" Then dgConceptos.Item(cCantidad.Name, e.RowIndex).Value = 1


                        'TOOLTIP

                        Dim Nombre As String = ExtraeCampo(Articulos.Tables(0).Rows(0)("Nombre"), "")
                        Dim Referencia As String = ExtraeCampo(Articulos.Tables(0).Rows(0)("Referencia"), "")
                        ' Same rounding as in the reference branch; this tooltip labels the cost
                        ' "Neto" instead of "PVP".
                        Dim PVP As Double = Format(ExtraeCampo(Articulos.Tables(0).Rows(0)("CosteSinIva"), ""), "0.0000")
                        Dim StockMinimo As Double = ExtraeCampo(Articulos.Tables(0).Rows(0)("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(Articulos.Tables(0).Rows(0)("Stock"), 0)

                        Dim infoarticulo As String = "Referencia:" & vbCrLf & _
                            Referencia & vbCrLf & vbCrLf & _
                            "Nombre:" & vbCrLf & _
                            Nombre & vbCrLf & vbCrLf & _
                            "Neto: " & Format(PVP, "#,##0.0000") & vbCrLf & _
                            "Stock Actual: " & Format(Stock, "#,##0.00") & _
                            "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        ' Everything taken from the article row is read before Articulos is passed
                        ' to the supplier-code query below, which reuses that same dataset.
                        dgConceptos.Item(cReferencia.Name, e.RowIndex).ToolTipText = infoarticulo
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).ToolTipText = infoarticulo


                        '''''''BUSCAR REFERENCIA PROVEEDOR
                        ConsultaSQL("SELECT ReferenciasProveedores.Referencia as Referencia FROM ReferenciasProveedores " & _
                                "LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo " & _
                                    "WHERE Articulos.Referencia='" & TextoSQL(Me.dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Value) & "' " & _
                                    "AND ReferenciasProveedores.NProveedor='" & TextoSQL(Me.txtNProveedor.Text) & "'", Articulos)
                        ' After the second query, the supplier reference cell takes the code
                        ' stored for the reference just written, which makes a wildcard entry
                        ' exact.
                        If Articulos.Tables(0).Rows.Count > 0 Then
                            dgConceptos.Item(cRefProveedor.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("Referencia"), "")
                        End If
                    Else
                        ' With no match the article number is cleared, so the row no longer points
                        ' at an article it held before. Name, price and reference stay as they
                        ' were.
                        dgConceptos.Item(cNArticulo.Name, e.RowIndex).Value = ""
                    End If

                End If
                'nombre de articulo
            Case dgConceptos.Columns(Me.cConcepto.Name).Index
                ' Lookup by article name with LIKE. The stored name is then written back, so
                ' "torn%" becomes the full name of the first article that matches.
                Dim Articulos As DataSet = New DataSet
                If Me.dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & TextoSQL(Me.dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value) & "' and isNull(AExtinguir,'False')='False' ", Articulos)
                    If Articulos.Tables(0).Rows.Count > 0 Then
                        dgConceptos.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("NArticulo"), "")
                        dgConceptos.Item(cReferencia.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("Referencia"), "")
                        ' Writing the name from code does not start a new edit, so CellEndEdit is
                        ' not raised again by this assignment.
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).Value = ExtraeCampo(Articulos.Tables(0).Rows(0)("Nombre"), "")
                        dgConceptos.Item(cPrecio.Name, e.RowIndex).Value = Format(ExtraeCampo(Articulos.Tables(0).Rows(0)("CosteSinIva"), 0), "0.0000")


                        ''''''''''MIRAR SI ES EXTINGUIBLE
                        If ExtraeCampo(Articulos.Tables(0).Rows(0)("AExtinguir"), False) Then
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Item(cReferencia.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgConceptos.Item(cConcepto.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        '''''''''''''''''BUSCAR REFERENCIAS PROVEEDORES
                        Dim RefProv As DataSet
                        ConsultaSQL("SELECT ReferenciasProveedores.Referencia as Referencia FROM ReferenciasProveedores " & _
                                "LEFT OUTER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo " & _
                                    "WHERE Articulos.Referencia='" & TextoSQL(Me.dgConceptos.Item(Me.cReferencia.Name, e.RowIndex).Value) & "' " & _
                                    "AND ReferenciasProveedores.NProveedor='" & TextoSQL(Me.txtNProveedor.Text) & "'", RefProv)
                        If RefProv.Tables(0).Rows.Count > 0 Then
                            dgConceptos.Item(cRefProveedor.Name, e.RowIndex).Value = ExtraeCampo(RefProv.Tables(0).Rows(0)("Referencia"), "")
                        End If

                        'TOOLTIP
                        Dim Nombre As String = ExtraeCampo(Articulos.Tables(0).Rows(0)("Nombre"), "")
                        Dim Referencia As String = ExtraeCampo(Articulos.Tables(0).Rows(0)("Referencia"), "")
                        Dim PVP As Double = Format(ExtraeCampo(Articulos.Tables(0).Rows(0)("CosteSinIva"), ""), "0.0000")
                        Dim StockMinimo As Double = ExtraeCampo(Articulos.Tables(0).Rows(0)("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(Articulos.Tables(0).Rows(0)("Stock"), 0)

                        Dim infoarticulo As String = "Referencia:" & vbCrLf & _
                            Referencia & vbCrLf & vbCrLf & _
                            "Nombre:" & vbCrLf & _
                            Nombre & vbCrLf & vbCrLf & _
                            "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & _
                            "Stock Actual: " & Format(Stock, "#,##0.00") & _
                            "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        dgConceptos.Item(cReferencia.Name, e.RowIndex).ToolTipText = infoarticulo
                        dgConceptos.Item(cConcepto.Name, e.RowIndex).ToolTipText = infoarticulo
                    End If
                End If

        End Select

        ' Recalculation runs only for rows that have a reference or a name. The cell values are
        ' read again here, so they include what the lookups above just wrote. The line amount and
        ' served amount are computed for this row, then the order total.
        If dgConceptos.Item(cReferencia.Name, e.RowIndex).Value <> "" Or dgConceptos.Item(cConcepto.Name, e.RowIndex).Value <> "" Then
            CalcularImporteFila(e.RowIndex)
            CalcularServido(e.RowIndex)
            CalcularTotalMateriales()
        End If

    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNueva As DataGridViewCellEventArgs

    ''' <summary>
    ''' The pending edit is read and cleared before it is replayed, so it runs at most once. When no
    ''' edit ended in the new row, nothing happens.
    ''' </summary>
    Private Sub dgConceptos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgConceptos.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNueva
        EdicionFilaNueva = Nothing
        ' The replay uses the saved row and column index; by now that row is a real row, so
        ' CellEndEdit gets past its new-row check.
        If Editada IsNot Nothing Then dgConceptos_CellEndEdit(sender, Editada)
    End Sub

#Region "masked"


    ''' <summary>
    ''' The branch is chosen from the column of the first selected cell. Reference, name, served and
    ''' supplier reference columns get the text formatter; every other column gets the number
    ''' formatter. Each session adds exactly one TextChanged handler, which CellEndEdit removes.
    ''' </summary>
    Private Sub dgMateriales_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case Me.dgConceptos.Columns(Me.dgConceptos.SelectedCells(0).ColumnIndex).Name
                Case Me.cReferencia.Name, Me.cConcepto.Name, Me.cServido.Name, cRefProveedor.Name
                    TextodgConceptos = e.Control
                    Dim DataSet1 As DataSet = New DataSet

                    Select Case Me.dgConceptos.Columns(Me.dgConceptos.SelectedCells(0).ColumnIndex).Name
                        Case Me.cReferencia.Name
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim collectionV As AutoCompleteStringCollection = New AutoCompleteStringCollection()
                            ' The reference list is rebuilt from dtReferencias at the start of
                            ' every edit in this column.
                            For Each dRow As DataRow In dtReferencias.Tables(0).Rows
                                collectionV.Add(dRow("Referencia"))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = collectionV

                        Case Me.cRefProveedor.Name
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim collectionV As AutoCompleteStringCollection = New AutoCompleteStringCollection()
                            ' The supplier codes come from the database on each edit, filtered by
                            ' the current txtNProveedor, so the list follows the supplier chosen
                            ' on the form.
                            ConsultaSQL("SELECT Referencia FROM ReferenciasProveedores WHERE NProveedor='" & TextoSQL(Me.txtNProveedor.Text) & "'", DataSet1)
                            For Each dRow As DataRow In DataSet1.Tables(0).Rows
                                collectionV.Add(dRow("Referencia"))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = collectionV


                        Case Me.cConcepto.Name
                            TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim collection As AutoCompleteStringCollection = New AutoCompleteStringCollection()
                            ' Suggestions for the name column come from the Nombre column of
                            ' dtArticulos.
                            For Each dRow As DataRow In dtArticulos.Tables(0).Rows
                                collection.Add(dRow("Nombre"))
                            Next
                            TextodgConceptos.AutoCompleteCustomSource = collection

                        Case Else
                            ' Only the served column reaches this branch. It has no suggestions
                            ' but still gets the text formatter attached below.
                            TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None

                    End Select
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
                Case Else
                    TextodgConceptos = e.Control
                    ' Autocomplete is turned off so a reused editing box does not keep the
                    ' suggestion list from an earlier text column.
                    TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Attached while editing number columns.
    ''' </summary>
    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    ''' <summary>
    ''' Attached while editing the reference, name, served and supplier reference columns.
    ''' </summary>
    Private Sub TextodgTextoConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each toolbar button only forwards to a routine of the form, passing on sender and e where
    ''' that routine takes them.
    ''' </summary>
    Private Sub btnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviar.Click
        Enviar()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()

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

        ' Imprimir and Previsualizar both call imprimir; this one passes False and Previsualizar
        ' passes True.
        imprimir(False)

    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick


    End Sub

    ''' <summary>
    ''' With this handler attached, the grid does not show its own error dialog when a value cannot
    ''' be handled. Setting Cancel stops the operation that failed.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub


#End Region

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the series is set from code, so loading a series
        ' recomputes the order number shown in lbNPedido too.
        Me.lbNPedido.Text = AsignarCodigoPedido()
    End Sub

    Private Sub btnEliminarNoSeleccionados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnPrevisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevisualizar.Click
        imprimir(True)

    End Sub

    ''' <summary>
    ''' Deleting rows changes the order total, so it is worked out again and CambioEstado is called.
    ''' Clearing the grid (a new order, or the lines reloaded) leaves no line: the state stays then.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        ' The total is recomputed even when no line is left.
        CalcularTotalMateriales()
        ' When the user can add rows, an empty grid still has one row, the new-row placeholder.
        ' Checking that the first row is not that placeholder keeps CambioEstado from running on
        ' an order with no lines.
        If dgConceptos.Rows.Count > 0 AndAlso Not dgConceptos.Rows(0).IsNewRow Then CambioEstado()

    End Sub
End Class
