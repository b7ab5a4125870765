' Fills and prices rows of the materials grid on the delivery-note form, and toggles the note's
' validation flag. When a reference or name cell is committed, the first matching article in
' Articulos that is not flagged AExtinguir fills the rest of the row: name, article number,
' prices, discount, default quantity, serial-number flag, colours and tooltip. The row amounts and
' the materials total are then recalculated. EditingControlShowing attaches autocomplete lists and
' a TextChanged formatter to the cell's editing text box, and CellEndEdit removes them. An edit
' that ends in the grid's new row is stored in EdicionFilaNuevaMateriales until UserAddedRow
' replays it.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Color
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports CrystalDecisions.Windows.Forms
Imports System.Data.OleDb

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the reference and name columns trigger an article lookup; edits in any other column go
    ''' straight to the recalculation at the end. VB compares a cell value of Nothing with "" as
    ''' equal, so blank and never-filled cells both count as empty in the tests below.
    ''' </summary>
    Private Sub dgMateriales_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellEndEdit
        'Capturamos el evento al finalizar la edición de una celda

        Dim dsRef As New System.Data.DataSet
        Dim dsNom As New System.Data.DataSet
        Dim Concepto As String
        Dim Precio As Double
        Dim Referencia As String
        Dim Mensaje As String
        Dim StockMinimo As Double
        Dim Stock As Double

        ' TextodgMateriales is the editing control last prepared by EditingControlShowing, which
        ' adds one of the two handlers. Removing both is harmless, because RemoveHandler of a
        ' handler that is not attached has no effect. Without this, a reused editing control would
        ' gain one more handler per edit and format its text several times.
        If Not TextodgMateriales Is Nothing Then
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgMateriales.Rows(e.RowIndex).IsNewRow Then EdicionFilaNuevaMateriales = e : Exit Sub

        ' The column indices are looked up by each column's name, so reordering the grid's columns
        ' does not change which branch runs.
        Select Case e.ColumnIndex 'Identificar y formatear el contenido de la celda que se está editando
            Case dgMateriales.Columns(cReferenciaMaterial.Name).Index 'Referencia

                'Si el campo está vacío salimos
                If dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Matches the reference exactly, with single quotes doubled inside the SQL
                    ' literal. isNull(AExtinguir,'False')='False' keeps only articles not flagged,
                    ' and a null flag counts as not flagged. When several rows match, only the
                    ' first is used.
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(CStr(dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "' and isNull(AExtinguir,'False')='False' ", dsRef)
                    If dsRef.Tables(0).Rows.Count > 0 Then 'Si existe la referencia

                        'Rellenar el resto de columnas con los datos correspondientes a dicha referencia
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Value = ExtraeCampo(dsRef.Tables(0).Rows(0).Item("Nombre"), "")
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(dsRef.Tables(0).Rows(0).Item("NArticulo"), "")
                        ' The sale price comes from ExtraerPrecioMaterial, which gets the
                        ' reference, the list price that ExtraerPrecio reads by NArticulo, the
                        ' cost without VAT and the customer number from txtNCliente. It is stored
                        ' as text with four decimals.
                        dgMateriales.Item(cPrecioMaterial.Name, e.RowIndex).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(dsRef.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(dsRef.Tables(0).Rows(0).Item("NArticulo")), ExtraeCampo(dsRef.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        ' The discount is looked up per reference and customer, and stored
                        ' unformatted.
                        dgMateriales.Item(cDtoMaterial.Name, e.RowIndex).Value = ExtraerDtoMaterial(ExtraeCampo(dsRef.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                        ' The net price column receives the article's cost without VAT, not the
                        ' sale price. A cost of 12.5 is stored as "12.5000", and a null cost as
                        ' "0.0000".
                        dgMateriales.Item(cPrecioNetoMaterial.Name, e.RowIndex).Value = Format(ExtraeCampo(dsRef.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        ' CStr of an empty cell gives "", so the quantity defaults to 1 only when
                        ' none was entered. A quantity the user already typed is kept when the
                        ' article changes.
                        If CStr(dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value) = "" Then
                            dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value = 1
                        End If

                        ' The reference and name cells turn red when the article is flagged
                        ' AExtinguir. Otherwise they are set back to black, which clears a red
                        ' left by an earlier article in the same row.
                        If ExtraeCampo(dsRef.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Red
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Red

                        Else
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        ' The serial-number cell's Tag holds "1" when ObligarNumSerie is set and
                        ' "0" otherwise, including when it is null.
                        dgMateriales.Item(cNumsSerie.Name, e.RowIndex).Tag = IIf(ExtraeCampo(dsRef.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")

                        'Datos para el mensaje emergente
                        Concepto = ExtraeCampo(dsRef.Tables(0).Rows(0).Item("Nombre"), "")
                        Referencia = ExtraeCampo(dsRef.Tables(0).Rows(0).Item("Referencia"), "")
                        ' Format returns text, which is converted back to Double, so the tooltip
                        ' price is rounded to four decimals. For example, 3.14159 becomes 3.1416.
                        Precio = Format(ExtraerPrecio(dsRef.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        StockMinimo = ExtraeCampo(dsRef.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        Stock = ExtraeCampo(dsRef.Tables(0).Rows(0).Item("Stock"), 0)

                        'Caso de que lo encuentre situará el mensaje emergente enla Referencia y el Concepto
                        Mensaje = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Concepto & vbCrLf & vbCrLf & "PVP: " & Format(Precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        ' Both cells get the same tooltip: reference, name, list price, current
                        ' stock and minimum stock.
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = Mensaje
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = Mensaje
                        Editar = True
                    Else 'Si no se encuentra la referencia, vaciamos los campos relacionados
                        ' An unknown reference clears only the article number. The name, prices
                        ' and quantity keep whatever values the row already had.
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ""

                    End If
                End If
            ' The name is matched with LIKE, so any % or _ the user types acts as a wildcard.
            ' Without them, the match is on the whole name, and the first matching row is used.
            Case dgMateriales.Columns(cConceptoMaterial.Name).Index 'Concepto
                If dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & Replace(CStr(dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'  and isNull(AExtinguir,'False')='False' ", dsNom)
                    If dsNom.Tables(0).Rows.Count > 0 Then
                        'Si existe el artículo, rellenamos las celdas de la fila correspondiente
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value = ExtraeCampo(dsNom.Tables(0).Rows(0).Item("Referencia"), "")
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(dsNom.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgMateriales.Item(cPrecioMaterial.Name, e.RowIndex).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(dsNom.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(dsNom.Tables(0).Rows(0).Item("NArticulo")), ExtraeCampo(dsNom.Tables(0).Rows(0).Item("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        dgMateriales.Item(cDtoMaterial.Name, e.RowIndex).Value = ExtraerDtoMaterial(ExtraeCampo(dsNom.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                        dgMateriales.Item(cPrecioNetoMaterial.Name, e.RowIndex).Value = Format(ExtraeCampo(dsNom.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                        dgMateriales.Item(cNumsSerie.Name, e.RowIndex).Tag = IIf(ExtraeCampo(dsNom.Tables(0).Rows(0).Item("ObligarNumSerie"), False), "1", "0")
                        If CStr(dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value) = "" Then
                            dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value = 1
                        End If

                        If ExtraeCampo(dsNom.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Red
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Red
                        Else
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        'Datos para el mensaje emergente
                        Concepto = ExtraeCampo(dsNom.Tables(0).Rows(0).Item("Nombre"), "")
                        Referencia = ExtraeCampo(dsNom.Tables(0).Rows(0).Item("Referencia"), "")
                        Precio = Format(ExtraerPrecio(dsNom.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        StockMinimo = ExtraeCampo(dsNom.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        Stock = ExtraeCampo(dsNom.Tables(0).Rows(0).Item("Stock"), 0)

                        'Caso de que lo encuentre situará el mensaje emergente en la Referencia y el Concepto
                        Mensaje = "Referencia:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & Concepto & vbCrLf & vbCrLf & "PVP: " & Format(Precio, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")

                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = Mensaje
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = Mensaje
                        Editar = True
                    Else
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ""
                    End If
                Else
                    ' A cleared name also clears the article number. A cleared reference does not,
                    ' because the reference branch has no Else.
                    dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ""
                End If
            Case Else
        End Select
        ' Amounts are recalculated only when the row still identifies an article by reference or
        ' by name, so a row with both cells blank leaves the totals untouched.
        If dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value <> "" Or dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Value <> "" Then

            'Calculamos los totales de la tabla
            CalcularImporteNeto(e.RowIndex)
            ' The net amount of the row is computed before its amount. The grand total then uses
            ' the net or the gross calculation, depending on the opNeto option.
            CalcularImporte(e.RowIndex)
            If opNeto.Checked = True Then
                CalcularTotalMaterialesNeto()
            Else
                CalcularTotalMateriales()
            End If


        End If
    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNuevaMateriales As DataGridViewCellEventArgs

    Private Sub dgMateriales_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgMateriales.UserAddedRow
        ' The field is copied and cleared before the replay, so a stored edit is handled only
        ' once. By now the row is no longer the new row, so CellEndEdit processes the edit instead
        ' of storing it again.
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNuevaMateriales
        EdicionFilaNuevaMateriales = Nothing
        If Editada IsNot Nothing Then dgMateriales_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' The handler is chosen by the column of the first selected cell. CType assumes the editor is
    ''' a text box and fails for any other editing control.
    ''' </summary>
    Private Sub dgMateriales_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriales.EditingControlShowing
        'Capturamos cuándo se empieza a editar la celda

        Dim dr As DataRow
        Dim DatCol As AutoCompleteStringCollection
        Dim DatCol2 As AutoCompleteStringCollection
        If dgMateriales.SelectedCells.Count > 0 Then
            Select Case dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
                Case cReferenciaMaterial.Name, cConceptoMaterial.Name
                    'Referencia a la celda que estamos editando
                    TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)

                    Dim dsBusq As New System.Data.DataSet
                    Select Case dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
                        Case cReferenciaMaterial.Name 'Referencia
                            ' Autocomplete suggestions for references come from dtReferencias. The
                            ' list is rebuilt each time editing starts, so it reflects that data
                            ' set's current rows; a null reference is added as "".
                            TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest
                            DatCol = New AutoCompleteStringCollection

                            For Each dr In dtReferencias.Tables(0).Rows
                                DatCol.Add(ExtraeCampo(dr.Item("Referencia"), ""))
                            Next

                            TextodgMateriales.AutoCompleteCustomSource = DatCol
                        Case cConceptoMaterial.Name 'Concepto -> Nombre
                            TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest
                            ' Name suggestions come from dtArticulos, rebuilt the same way for
                            ' each edit.
                            DatCol2 = New AutoCompleteStringCollection

                            For Each dr In dtArticulos.Tables(0).Rows
                                DatCol2.Add(ExtraeCampo(dr.Item("Nombre"), ""))
                            Next
                            TextodgMateriales.AutoCompleteCustomSource = DatCol2

                        Case Else
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                    End Select
                    'Atachamos un manejador para el evento TextChanged
                    AddHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
                ' Every other column gets no autocomplete and the numeric formatter.
                Case Else
                    'Referencia a la celda que estamos editando
                    TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)
                    TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                    'Atachamos un manejador para el evento TextChanged
                    AddHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Attached to the editor of every column other than reference and name; it passes the editing
    ''' text box and 6 to FormatoTextBox on each change.
    ''' </summary>
    Private Sub TextodgNumeroMateriales_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    ''' <summary>
    ''' Attached to the editor of the reference and name columns; it passes the editing text box and
    ''' 55 to FormatoTextBox on each change.
    ''' </summary>
    Private Sub TextodgTextoMateriales_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Returns the Precio column of the Articulos row with this NArticulo. The result is 0 when no
    ''' row exists or the price is null, since Precio keeps its default value in that case.
    ''' </summary>
    Private Function ExtraerPrecio(ByVal NArticulo As String) As Double

        Dim dsCalculo As System.Data.DataSet
        Dim dsCalculo2 As System.Data.DataSet
        Dim dsCalculo3 As System.Data.DataSet
        Dim NFamilia As String
        Dim NSubfamilia As String
        Dim NGrupo As String
        Dim Precio As Double
        Dim drCalculo As DataRow

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", dsCalculo)
        If dsCalculo.Tables(0).Rows.Count > 0 Then
            NFamilia = ExtraeCampo(dsCalculo.Tables(0).Rows(0).Item("NFamilia"), "")
            NSubfamilia = ExtraeCampo(dsCalculo.Tables(0).Rows(0).Item("NSubfamilia"), "")
            NGrupo = ExtraeCampo(dsCalculo.Tables(0).Rows(0).Item("NGrupo"), "")
            Precio = ExtraeCampo(dsCalculo.Tables(0).Rows(0).Item("Precio"), 0)
        End If
        Return Precio

    End Function
    ''' <summary>
    ''' Returns the PVPVenta of the operator with this NOperario, with 0 for a null price.
    ''' </summary>
    Private Function ExtraerPrecio2(ByVal NOperario As String) As Double

        Dim dsPrecio As DataSet

        ConsultaSQL("SELECT PVPVenta FROM Operarios WHERE NOperario='" & Replace(NOperario, "'", "''") & "'", dsPrecio)

        Return ExtraeCampo(dsPrecio.Tables(0).Rows(0).Item("PVPVenta"), 0)

    End Function
    Private Function ExtraerDescuento(ByVal NArticulo As String) As Double

        Dim dsCalculo As System.Data.DataSet
        Dim dsCalculo2 As System.Data.DataSet
        Dim dsCalculo3 As System.Data.DataSet
        Dim NFamilia As String
        Dim NSubfamilia As String
        Dim NGrupo As String
        Dim drCalculo As DataRow

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", dsCalculo)

        NFamilia = ExtraeCampo(dsCalculo.Tables(0).Rows(0).Item("NFamilia"), "")
        NSubfamilia = ExtraeCampo(dsCalculo.Tables(0).Rows(0).Item("NSubfamilia"), "")
        NGrupo = ExtraeCampo(dsCalculo.Tables(0).Rows(0).Item("NGrupo"), "")

    End Function
    ''' <summary>
    ''' Flips the flag, repaints the button through Validar and then stores the flag as '1' or '0'.
    ''' The row key is the series followed by the number: series "A" with number "0123" updates
    ''' NAlbaran "A0123".
    ''' </summary>
    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        If Validado = True Then
            Validado = False
        Else
            Validado = True
        End If

        Validar()
        EjecutaSQL("UPDATE Albaranes SET Validado='" & IIf(Validado = True, 1, 0) & "' WHERE NAlbaran='" & Replace(cbSerie.Text & lbNAlbaran.Text, "'", "''") & "'")
    End Sub

    ''' <summary>
    ''' Shows the current Validado value on the button: red-toned "NO VALIDADO" or green "VALIDADO".
    ''' Only the button changes here; the database is not touched.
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

End Class
