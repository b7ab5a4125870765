' Handles the materials grid of the order detail form. When a reference or name is typed into a
' line, the matching Articulos row fills in the name or reference, article number, prices and a
' default quantity. It also colours the line and sets a stock tooltip, and then the line and grand
' totals are recalculated in the net or the ordinary columns, depending on opNeto.
' EditingControlShowing attaches autocomplete lists and a TextChanged formatter to the cell
' editor, and CellEndEdit detaches that formatter, so the two work as a pair around every edit; an
' edit that ends in the grid's new row is parked in EdicionFilaNueva and replayed from
' UserAddedRow. Buttons add lines picked in the article searcher, insert empty lines above the
' selected one and delete the selected lines, and the rest of the file covers the validation
' button, series-dependent fields and client lookup on Enter.
Option Strict Off
Imports System.Threading
Imports System.Math

Partial Public Class frmDetallePedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after each cell edit of the materials grid. Only the reference and name columns trigger
    ''' an article lookup. Any line that then has a reference or name is recalculated along with the
    ''' totals, so quantity or price edits also refresh the amounts.
    ''' </summary>
    Private Sub dgMateriales_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriales.CellEndEdit
        ' The grid reuses its editing text box across edits, and EditingControlShowing adds a
        ' TextChanged handler each time it shows it. Both handlers are removed here because either
        ' one may be attached; without this they would pile up and run several times per
        ' keystroke. Removing a handler that is not attached does nothing.
        If Not TextodgMateriales Is Nothing Then
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
            RemoveHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
        End If
        ' Mono ends an edit in the grid's new row while it is still the new row (its cells all read
        ' Nothing) and only then makes it a real row, raising UserAddedRow: the edit is handled there.
        If dgMateriales.Rows(e.RowIndex).IsNewRow Then EdicionFilaNueva = e : Exit Sub

        Select Case e.ColumnIndex
            Case dgMateriales.Columns(cReferenciaMaterial.Name).Index 'Referencia
                Dim DatosArticulos As New DataSet
                ' With Option Strict Off this is a VB string comparison, where Nothing equals "",
                ' so an empty or cleared cell skips the lookup and leaves the other cells as they
                ' are.
                If dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Exact match on Referencia. Single quotes in the typed value are doubled so
                    ' they stay inside the SQL literal, and only the first row returned is used.
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(CStr(dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", DatosArticulos)
                    If DatosArticulos.Tables(0).Rows.Count > 0 Then
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Value = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Nombre"), "")
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NArticulo"), "")
                        ' Precio and CosteSinIVA go to the ordinary and the net price columns as
                        ' strings with four decimals; a null field gives 0, shown as "0.0000".
                        dgMateriales.Item(cPrecioMaterial.Name, e.RowIndex).Value = Format((ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Precio"), 0)), "0.0000")
                        dgMateriales.Item(cPrecioNetoMaterial.Name, e.RowIndex).Value = Format((ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("CosteSinIVA"), 0)), "0.0000")
                        ' CStr of an empty cell gives "", so a fresh line gets quantity 1 while a
                        ' quantity typed earlier is kept.
                        If CStr(dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value) = "" Then
                            dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value = 1
                        End If
                        ' Articles flagged AExtinguir show reference and name in red and others in
                        ' black. The colour is set both ways because the cell style stays on the
                        ' cell when the article in the line changes.
                        If CBool(ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("AExtinguir"), False)) Then
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        Dim Nombre As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Nombre"), "")
                        Dim Referencia As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Referencia"), "")
                        ' ExtraerPrecio runs a second query by NArticulo, and the formatted string
                        ' is turned back into a Double by the Option Strict Off conversion.
                        Dim Precio As Double = Format(ExtraerPrecio(DatosArticulos.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        Dim StockMinimo As Double = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Stock"), 0)
                        Dim ToolTipProducto As String = "Referencia:" & vbNewLine & Referencia & vbNewLine & vbNewLine & "Nombre:" & vbNewLine & Nombre & vbNewLine & vbNewLine & "PVP: " & Format(Precio, "#,##0.0000") & vbNewLine & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = ToolTipProducto
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = ToolTipProducto

                        Editar = True
                    Else
                        ' An unknown reference empties the reference cell, so the check below no
                        ' longer counts it, while the other cells keep any values they already
                        ' had.
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value = ""
                    End If
                End If
            Case dgMateriales.Columns(cConceptoMaterial.Name).Index
                Dim DatosArticulos As New DataSet
                If dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The typed name is used as a LIKE pattern, so without wildcards it matches
                    ' whole names, while a typed % or _ can match several articles, of which the
                    ' first row returned wins. Unlike the reference case, a name with no match is
                    ' left as typed.
                    ConsultaSQL("SELECT * FROM Articulos WHERE Nombre like '" & Replace(CStr(dgMateriales.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", DatosArticulos)
                    If DatosArticulos.Tables(0).Rows.Count > 0 Then
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Referencia"), "")
                        dgMateriales.Item(cNArticulo.Name, e.RowIndex).Value = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NArticulo"), "")
                        dgMateriales.Item(cPrecioMaterial.Name, e.RowIndex).Value = Format((ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Precio"), 0)), "0.0000")
                        dgMateriales.Item(cPrecioNetoMaterial.Name, e.RowIndex).Value = Format((ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("CosteSinIVA"), 0)), "0.0000")
                        If CStr(dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value) = "" Then
                            dgMateriales.Item(cCantidadMaterial.Name, e.RowIndex).Value = 1
                        End If
                        If CBool(ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("AExtinguir"), False)) Then
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Red
                        Else
                            Editar = False
                            dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                            dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Style.ForeColor = Color.Black
                        End If

                        Dim Nombre As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Nombre"), "")
                        Dim Referencia As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Referencia"), "")
                        Dim Precio As Double = Format(ExtraerPrecio(DatosArticulos.Tables(0).Rows(0).Item("NArticulo")), "0.0000")
                        Dim StockMinimo As Double = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("StockMinimo"), 0)
                        Dim Stock As Double = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Stock"), 0)
                        Dim ToolTipProducto As String = "Referencia:" & vbNewLine & Referencia & vbNewLine & vbNewLine & "Nombre:" & vbNewLine & Nombre & vbNewLine & vbNewLine & "PVP: " & Format(Precio, "#,##0.0000") & vbNewLine & "Stock Actual: " & Format(Stock, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                        dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).ToolTipText = ToolTipProducto
                        dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).ToolTipText = ToolTipProducto

                        Editar = True
                    End If
                End If
        End Select

        ' Or evaluates both sides. The line is recalculated when either the reference or the name
        ' is non-empty, in the net columns when opNeto is checked and the ordinary ones otherwise,
        ' followed by the total for that same mode only.
        If dgMateriales.Item(cReferenciaMaterial.Name, e.RowIndex).Value <> "" Or dgMateriales.Item(cConceptoMaterial.Name, e.RowIndex).Value <> "" Then 'Si se ha escrito un código o un nombre
            If opNeto.Checked Then
                CalcularImporteNeto(e.RowIndex)
                CalcularTotalMaterialesNeto()

            Else
                CalcularImporte(e.RowIndex)
                CalcularTotalMateriales()

            End If
        End If


    End Sub

    ''' <summary>The edit that ended in the new row (see CellEndEdit), handled once it is a real row.</summary>
    Private EdicionFilaNueva As DataGridViewCellEventArgs

    ''' <summary>
    ''' Replays the edit parked by CellEndEdit once the row has become a real one. The field is
    ''' cleared before the call so that neither the replayed CellEndEdit nor a later UserAddedRow
    ''' can run the same edit twice. When nothing was parked, nothing happens.
    ''' </summary>
    Private Sub dgMateriales_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgMateriales.UserAddedRow
        Dim Editada As DataGridViewCellEventArgs = EdicionFilaNueva
        EdicionFilaNueva = Nothing
        If Editada IsNot Nothing Then dgMateriales_CellEndEdit(sender, Editada)
    End Sub

    ''' <summary>
    ''' Runs each time the grid shows its editor, and the column of the first selected cell decides
    ''' the setup. Reference and name columns get a suggest-mode autocomplete list, built from
    ''' dtReferencias or dtArticulos, and the text formatter; any other column gets no autocomplete
    ''' and the numeric formatter. Every column's editor must be a text box, because the CType cast
    ''' throws for any other editing control. With no selected cell, nothing is attached.
    ''' </summary>
    Private Sub dgMateriales_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriales.EditingControlShowing
        ' Referenciar el TextBox de la celda en edición en caso de que el control que muestre el DataGridView sea el mismo
        ' qué el esperado.
        If dgMateriales.SelectedCells.Count > 0 Then
            Dim Columna As String = dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
            If Columna = cReferenciaMaterial.Name OrElse Columna = cConceptoMaterial.Name Then
                TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim DatosArticulos As New DataSet
                Select Case dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
                    Case cReferenciaMaterial.Name
                        TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                        TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest
                        ' The list is rebuilt from the whole table on every edit, so it reflects
                        ' the table as it is at that moment.
                        Dim myStringCollection As AutoCompleteStringCollection = New AutoCompleteStringCollection()
                        Dim ds As DataRow
                        For Each ds In dtReferencias.Tables(0).Rows()
                            myStringCollection.Add(ds.Item("Referencia"))
                        Next
                        TextodgMateriales.AutoCompleteCustomSource = myStringCollection
                    Case cConceptoMaterial.Name
                        TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                        TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest
                        Dim myStringCollection As AutoCompleteStringCollection = New AutoCompleteStringCollection()
                        Dim ds As DataRow
                        For Each ds In dtArticulos.Tables(0).Rows()
                            myStringCollection.Add(ds.Item("Nombre"))
                        Next
                        TextodgMateriales.AutoCompleteCustomSource = myStringCollection
                    Case Else
                        TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                End Select

                AddHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
            Else
                TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Autocomplete is switched off here because the same editing control may still
                ' carry the list set during a reference or name edit.
                TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                AddHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Formatter for the numeric columns' editor, passing 6 to FormatoTextBox, while the reference
    ''' and name editor below passes 55.
    ''' </summary>
    Private Sub TextodgNumeroMateriales_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub TextodgTextoMateriales_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Looks up the article by its number and returns its Precio, or 0 when that field is null.
    ''' With no matching row the function reaches End Function without a Return and yields the
    ''' Double default 0.
    ''' </summary>
    Private Function ExtraerPrecio(ByVal NArticulo As String) As Double
        Dim DatosArticulos As DataSet

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", DatosArticulos)

        If DatosArticulos.Tables(0).Rows.Count > 0 Then
            Dim NFamilia As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NFamilia"), "")
            Dim NSubfamilia As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NSubfamilia"), "")
            Dim NGrupo As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NGrupo"), "")
            Return CDbl(ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Precio"), 0))
        End If

    End Function

    ''' <summary>
    ''' Returns PVPVenta of the first Operarios row with the given number, or 0 when that field is
    ''' null.
    ''' </summary>
    Private Function ExtraerPrecio2(ByVal NOperario As String) As Double
        Dim DatosArticulos As DataSet

        ConsultaSQL("SELECT PVPVenta FROM Operarios WHERE NOperario='" & Replace(NOperario, "'", "''") & "'", DatosArticulos)

        Return CDbl(ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("PVPVenta"), 0))
    End Function


    Private Function ExtraerDescuento(ByVal NArticulo As String) As Double
        Dim DatosArticulos As DataSet

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", DatosArticulos)

        Dim NFamilia As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NFamilia"), "")
        Dim NSubfamilia As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NSubfamilia"), "")
        Dim NGrupo As String = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("NGrupo"), "")


    End Function

    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstado.Click
    End Sub

    ''' <summary>
    ''' Shows the Validado flag on btnEstado: "NO VALIDADO" on salmon when it is false, "VALIDADO"
    ''' on light green when it is true.
    ''' </summary>
    Private Sub Validar()
        If Not Validado Then
            btnEstado.Text = "NO VALIDADO"
            btnEstado.BackColor = Color.Salmon
        Else
            btnEstado.Text = "VALIDADO"
            btnEstado.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Adds a grid line for every article picked in the multi-select searcher. The scanner timer is
    ''' stopped while the modal dialog is open and restarted afterwards. EndEdit first commits any
    ''' cell being edited, so its CellEndEdit runs before rows move.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos1.Click
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        Dim Buscador As New dlgBuscarArticulo
        Dim Datos As New DataSet
        Dim NFila, i As Integer

        dgMateriales.EndEdit()

        With Buscador
            .Owner = Me
            .SeleccionMultiple = True
            .ManoObra = False
            .ShowDialog()
            If .Ok Then
                ' Editar stays False while the lines are filled and is set back to True once the
                ' loop is done.
                Editar = False
                If Not Buscador.Articulos Is Nothing Then
                    For i = 0 To .Articulos.Length - 1
                        Call ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Buscador.Articulos(i), "'", "''") & "'", Datos)
                        If Datos.Tables(0).Rows.Count > 0 Then
                            ' Rows.Add places the row just before the grid's new row and returns
                            ' its index.
                            NFila = dgMateriales.Rows.Add()
                            ' With exactly one row selected, InsertCopy puts a copy of the added
                            ' row at the selected index, which pushes the selected row down one;
                            ' the original, now at NFila + 1, is removed. Example: five rows with
                            ' row 2 selected; Add returns 5, the copy goes to 2, the selected row
                            ' moves to 3, row 6 is removed and NFila becomes 3 - 1 = 2.
                            If dgMateriales.SelectedRows.Count = 1 Then
                                dgMateriales.Rows.InsertCopy(NFila, dgMateriales.SelectedRows(0).Index)
                                dgMateriales.Rows.RemoveAt(NFila + 1)
                                NFila = dgMateriales.SelectedRows(0).Index - 1
                            End If
                            dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Referencia"), "")
                            dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Nombre"), "")
                            If CStr(dgMateriales.Item(cCantidadMaterial.Name, NFila).Value) = "" Then
                                dgMateriales.Item(cCantidadMaterial.Name, NFila).Value = 1
                            End If
                            dgMateriales.Rows(NFila).Cells(cCantidadServida.Name).Value = ""
                            ' The price comes from ExtraerPrecio, which queries Articulos again by
                            ' the same code, while the net price comes from CosteSinIVA of the row
                            ' already read.
                            dgMateriales.Rows(NFila).Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecio(Buscador.Articulos(i)), "0.0000")
                            dgMateriales.Rows(NFila).Cells(cDtoMaterial.Name).Value = ""
                            ' The amounts start as the literal "0,00" and are overwritten by the
                            ' line calculation below.
                            dgMateriales.Rows(NFila).Cells(cImporteMaterial.Name).Value = "0,00"
                            dgMateriales.Rows(NFila).Cells(cPrecioNetoMaterial.Name).Value = Format((ExtraeCampo(Datos.Tables(0).Rows(0).Item("CosteSinIVA"), 0)), "0.0000")
                            dgMateriales.Rows(NFila).Cells(cDtoNetoMaterial.Name).Value = ""
                            dgMateriales.Rows(NFila).Cells(cImporteNetoMaterial.Name).Value = "0,00"

                            If CBool(ExtraeCampo(Datos.Tables(0).Rows(0).Item("AExtinguir"), False)) Then
                                dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                                dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                            Else
                                dgMateriales.Rows(NFila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                                dgMateriales.Rows(NFila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                            End If
                        End If

                        ' Each line is recalculated as it is added, in the mode chosen by opNeto,
                        ' and the totals are computed once after the loop.
                        If opNeto.Checked Then
                            CalcularImporteNeto(NFila)
                        Else
                            CalcularImporte(NFila)
                        End If

                    Next

                    If opNeto.Checked Then
                        CalcularTotalMaterialesNeto()
                    Else
                        CalcularTotalMateriales()
                    End If
                End If
                Editar = True

            End If
        End With

        tmrEscaner.Start()
        tmrEscaner.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds an empty line. With exactly one row selected, the line is moved to just above that row
    ''' by the same InsertCopy and RemoveAt steps used for searched articles; otherwise it stays
    ''' last, before the new row.
    ''' </summary>
    Private Sub btnAñadirLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea1.Click
        Dim NFila As Integer = dgMateriales.Rows.Add()
        If dgMateriales.SelectedRows.Count = 1 Then
            dgMateriales.Rows.InsertCopy(NFila, dgMateriales.SelectedRows(0).Index)
            dgMateriales.Rows.RemoveAt(NFila + 1)
        End If

    End Sub

    ''' <summary>
    ''' Removes every selected row and then recalculates both totals, ordinary and net, so they stay
    ''' in step whichever mode is shown.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarLinea1.Click
        If dgMateriales.SelectedRows.Count < 1 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            While dgMateriales.SelectedRows.Count > 0
                ' The grid's new row cannot be removed, so it is deselected instead. Either way
                ' the selection shrinks by one row, which lets the loop end.
                If Not dgMateriales.SelectedRows.Item(0).IsNewRow Then
                    dgMateriales.Rows.Remove(dgMateriales.SelectedRows.Item(0))
                Else
                    dgMateriales.SelectedRows.Item(0).Selected = False
                End If

            End While
            Editar = False
            CalcularTotalMateriales()
            CalcularTotalMaterialesNeto()
        End If
    End Sub

    ''' <summary>
    ''' Appends a DataRow to the first table of DatosAlbaran2 for each article picked in the
    ''' searcher, opened with ManoObra set to True. Operario is filled with the article's Nombre,
    ''' Precio comes from ExtraerPrecio, and Importe starts at 0.
    ''' </summary>
    Private Sub btnArticulos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Buscador visual
        Dim Buscador As New dlgBuscarArticulo
        Dim Fila As DataRow
        Dim DatosArticulos As DataSet
        Dim i As Integer

        With Buscador
            .Owner = Me
            .ManoObra = True
            .SeleccionMultiple = True
            .ShowDialog()
            If .Ok Then
                For i = 0 To .Articulos.Length - 1
                    Fila = DatosAlbaran2.Tables(0).NewRow

                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Buscador.Articulos(i), "'", "''") & "'", DatosArticulos)

                    ' A code with no article row adds no line.
                    If DatosArticulos.Tables(0).Rows.Count > 0 Then
                        Fila.Item("Operario") = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Nombre"), "")
                        Fila.Item("Referencia") = ExtraeCampo(DatosArticulos.Tables(0).Rows(0).Item("Referencia"), "")
                        Fila.Item("Precio") = Format(ExtraerPrecio(Buscador.Articulos(i)), "0.0000")
                        Fila.Item("Importe") = 0
                        DatosAlbaran2.Tables(0).Rows.Add(Fila) 'Añade la fila
                    End If
                Next
                ' AcceptChanges marks the added rows as unchanged, so the DataSet no longer tracks
                ' them as added.
                DatosAlbaran2.AcceptChanges()


            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the manual number label and text box only when the series text is "2" or "3", and
    ''' hides them for any other series.
    ''' </summary>
    Private Sub CambioSerie()
        If cbSerie.Text = "2" Or cbSerie.Text = "3" Then
            Label22.Visible = True
            txtNManual.Visible = True
        Else
            Label22.Visible = False
            txtNManual.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the company data dialog modally, owned by this form.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DatosEmpresa As New dlgDatosEmpresa
        With DatosEmpresa
            .Owner = Me
            .ShowDialog()
        End With
    End Sub

    Private Sub CalcularTotal()
    End Sub

    Private Sub lbBaseImponible_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbBaseImponible.TextChanged
        CalcularTotal()
    End Sub
    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Acts only on Enter. With the client number box empty, the searcher opens with TipoBuscador
    ''' 1. With a number already typed, the client's data are loaded and, when NuevoAlbaran is
    ''' False, prices are recalculated as well.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim Buscador As New dlgBuscador
                With Buscador
                    .Owner = Me
                    .TipoBuscador = 1
                    .ShowDialog()
                    If .Codigo <> "" Then
                        ' The box is empty in this branch, so the inequality holds for any code
                        ' returned and the test reduces to Not NuevoAlbaran. In that case the
                        ' client is set and prices are recalculated without calling
                        ' CargarDatosCliente; otherwise the client's data are loaded.
                        If Not NuevoAlbaran And txtNCliente.Text <> .Codigo Then
                            txtNCliente.Text = .Codigo
                            txtCliente.Text = .Nombre
                            RecalcularPrecios(sender, e)
                        Else
                            txtNCliente.Text = .Codigo
                            txtCliente.Text = .Nombre
                            CargarDatosCliente()
                        End If
                    End If
                End With
            Else
                If Not NuevoAlbaran Then
                    CargarDatosCliente()
                    RecalcularPrecios(sender, e)
                Else
                    CargarDatosCliente()
                End If
            End If
        End If
    End Sub

End Class
