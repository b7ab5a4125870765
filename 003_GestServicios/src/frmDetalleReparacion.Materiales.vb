' Manages the materials grid of a repair detail form, along with its pricing, the tax and total
' labels and the customer lookup. When a grid cell enters edit mode, its editing text box gets a
' suggestion list built from dtReferencias or dtArticulos and a TextChanged handler. The article
' search dialog adds rows by querying Articulos once per chosen article, then prices each one
' through ExtraerPrecio, ExtraerPrecioMaterial and ExtraerDtoMaterial using the customer code in
' txtNCliente. CalcularTotal derives tax and total from lbBaseImponible's text and the IVA rate in
' TiposIVA, and it runs on every change to that label. The shared Editar flag is set to False
' before bulk grid changes.
Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The column of the first selected cell decides the setup: reference and concept columns get a
    ''' suggest list plus the text handler, and every other column gets autocomplete off plus the
    ''' numeric handler.
    ''' </summary>
    Private Sub dgMateriales_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriales.EditingControlShowing
        Dim Dr As DataRow
        If dgMateriales.SelectedCells.Count > 0 Then
            Select Case dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
                Case cReferenciaMaterial.Name, cConceptoMaterial.Name
                    TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Ds As New DataSet
                    Select Case dgMateriales.Columns(dgMateriales.SelectedCells(0).ColumnIndex).Name
                        Case cReferenciaMaterial.Name
                            TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim Col As New AutoCompleteStringCollection

                            ' The list is rebuilt from the first table of dtReferencias on every
                            ' edit, one entry per row, so it reflects the current contents of that
                            ' dataset.
                            For Each Dr In dtReferencias.Tables(0).Rows
                                Col.Add(ExtraeCampo(Dr("Referencia"), ""))
                            Next

                            TextodgMateriales.AutoCompleteCustomSource = Col

                        Case cConceptoMaterial.Name

                            TextodgMateriales.AutoCompleteSource = AutoCompleteSource.CustomSource
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.Suggest
                            Dim Col As New AutoCompleteStringCollection

                            For Each Dr In dtArticulos.Tables(0).Rows
                                Col.Add(ExtraeCampo(Dr("Nombre"), ""))
                            Next

                            TextodgMateriales.AutoCompleteCustomSource = Col

                        Case Else
                            TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None

                    End Select

                    AddHandler TextodgMateriales.TextChanged, AddressOf TextodgTextoMateriales_TextChanged
                Case Else
                    TextodgMateriales = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' DataGridView reuses one text box editing control across cells, so
                    ' autocomplete is switched off here explicitly in case a reference or concept
                    ' cell set it before.
                    TextodgMateriales.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler TextodgMateriales.TextChanged, AddressOf TextodgNumeroMateriales_TextChanged
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Both TextChanged handlers receive the grid's editing text box as sender; they differ only in
    ''' the value passed to FormatoTextBox, 6 for numeric columns and 55 for text columns.
    ''' </summary>
    Private Sub TextodgNumeroMateriales_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub TextodgTextoMateriales_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Returns the Precio of the first Articulos row whose NArticulo matches.
    ''' </summary>
    Private Function ExtraerPrecio(ByVal NArticulo As String) As Double
        Dim Dr As DataRow
        Dim DsArticulos As DataSet

        ' Single quotes in the code are doubled so the value stays inside the SQL string literal.
        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", DsArticulos)

        If DsArticulos.Tables(0).Rows.Count > 0 Then

            Dim NFamilia, NSubfamilia, NGrupo As String
            Dim Precio As Double

            NFamilia = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NFamilia"), "")
            NSubfamilia = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NSubfamilia"), "")
            NGrupo = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NGrupo"), "")
            Precio = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("Precio"), 0)

            Return Precio

        End If
    End Function

    ''' <summary>
    ''' Returns PVPVenta from the first Operarios row matching the operator code.
    ''' </summary>
    Private Function ExtraerPrecio2(ByVal NOperario As String) As Double
        Dim PVPVenta As Double
        Dim DsOperarios As DataSet

        ConsultaSQL("SELECT PVPVenta FROM Operarios WHERE NOperario='" & Replace(NOperario, "'", "''") & "'", DsOperarios)
        PVPVenta = ExtraeCampo(DsOperarios.Tables(0).Rows(0)("PVPVenta"), 0)

        Return PVPVenta
    End Function

    Private Function ExtraerDescuento(ByVal NArticulo As String) As Double
        Dim Dr As DataRow
        Dim DsArticulos As DataSet

        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", DsArticulos)

        Dim NFamilia, NSubfamilia, NGrupo As String
        Dim Precio As Double

        NFamilia = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NFamilia"), "")
        NSubfamilia = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NSubfamilia"), "")
        NGrupo = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NGrupo"), "")


    End Function

    ''' <summary>
    ''' EndEdit commits any pending cell edit before rows are inserted, so that edit is not lost
    ''' when rows shift.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarArticulos1.Click
        Dim Dlg As New dlgBuscarArticulo
        Dim Ds As New DataSet
        dgMateriales.EndEdit()

        Dlg.Owner = Me
        Dlg.SeleccionMultiple = True
        Dlg.ManoObra = False
        Dlg.ShowDialog()

        If Dlg.Ok Then
            ' Editar stays False while rows are filled, and is set back to True afterwards whether
            ' or not any article was added.
            Editar = False
            If Not Dlg.Articulos Is Nothing Then
                Dim i As Integer
                Dim fila As Integer
                For i = 0 To Dlg.Articulos.Length - 1
                    ' Each selected article is queried separately, and articles with no matching
                    ' row are skipped.
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Dlg.Articulos(i), "'", "''") & "'", Ds)
                    If Ds.Tables(0).Rows.Count > 0 Then
                        ' Add appends a blank row; when exactly one row is selected, that blank
                        ' row is copied in at the selected position and the appended original is
                        ' removed. Example: with row 2 selected and Add returning 5, the copy
                        ' lands at 2, the selected row moves to 3 and the original moves to 6 and
                        ' is deleted, so fila becomes 3 - 1 = 2.
                        fila = dgMateriales.Rows.Add()
                        If dgMateriales.SelectedRows.Count = 1 Then
                            dgMateriales.Rows.InsertCopy(fila, dgMateriales.SelectedRows(0).Index)
                            dgMateriales.Rows.RemoveAt(fila + 1)
                            fila = dgMateriales.SelectedRows(0).Index - 1
                        End If
                        dgMateriales.Rows(fila).Cells(cNArticulo.Name).Value = ExtraeCampo(Ds.Tables(0).Rows(0)("NArticulo"), "")
                        dgMateriales.Rows(fila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(Ds.Tables(0).Rows(0)("Referencia"), "")
                        dgMateriales.Rows(fila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(Ds.Tables(0).Rows(0)("Nombre"), "")
                        ' Quantity starts empty and the amount starts at "0,00", written with a
                        ' comma decimal separator.
                        dgMateriales.Rows(fila).Cells(cCantidadMaterial.Name).Value = ""
                        ' The price comes from ExtraerPrecioMaterial, given the reference, the
                        ' article's list price, its cost without VAT and the customer code, and is
                        ' shown to four decimals.
                        dgMateriales.Rows(fila).Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(Ds.Tables(0).Rows(0)("Referencia"), ""), ExtraerPrecio(Dlg.Articulos(i)), ExtraeCampo(Ds.Tables(0).Rows(0)("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        dgMateriales.Rows(fila).Cells(cDtoMaterial.Name).Value = ExtraerDtoMaterial(ExtraeCampo(Ds.Tables(0).Rows(0)("Referencia"), ""), txtNCliente.Text)
                        dgMateriales.Rows(fila).Cells(cImporteMaterial.Name).Value = "0,00"
                        ' New lines start invoiceable, as "Sí" on green, the same pair of value
                        ' and colour that dgTrabajos_CellClick uses.
                        dgMateriales.Rows(fila).Cells(cFacturarMaterial.Name).Value = "Sí"
                        dgMateriales.Rows(fila).Cells(cFacturarMaterial.Name).Style.BackColor = Color.LightGreen
                        ' Articles flagged AExtinguir show their reference and concept in red;
                        ' black is set explicitly otherwise, so each row's colour follows its own
                        ' article.
                        If ExtraeCampo(Ds.Tables(0).Rows(0)("AExtinguir"), False) Then
                            dgMateriales.Rows(fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                            dgMateriales.Rows(fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                        Else
                            dgMateriales.Rows(fila).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                            dgMateriales.Rows(fila).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                        End If

                    End If
                Next
                CalcularTotalOperarios()
            End If
            Editar = True
        End If
    End Sub

    ''' <summary>
    ''' Finds the article by reference to get its number, group, subfamily and family. It then scans
    ''' the customer's discount rows sorted by Tipo and returns the first non-null Descuento whose
    ''' Codigo matches: Tipo 0 checks the article, 1 the group, 2 the subfamily and 3 the family.
    ''' Example: with a Tipo 1 row of 5 for the article's group and a Tipo 3 row of 10 for its
    ''' family, the result is 5.
    ''' </summary>
    Public Function ExtraerDtoMaterial(ByVal Referencia As String, ByVal NCliente As String) As String
        Dim DsArticulos As DataSet
        Dim NArticulo, NFamilia, NSubfamilia, NGrupo As String
        ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(Referencia, "'", "''") & "'", DsArticulos)
        If DsArticulos.Tables(0).Rows.Count > 0 Then
            NFamilia = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NFamilia"), "")
            NSubfamilia = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NSubfamilia"), "")
            NGrupo = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NGrupo"), "")
            NArticulo = ExtraeCampo(DsArticulos.Tables(0).Rows(0)("NArticulo"), 0)
        End If

        Dim Dr As DataRow
        Dim DsDctosCliente As DataSet
        ConsultaSQL("SELECT * FROM DescuentosClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY Tipo", DsDctosCliente)
        If DsDctosCliente.Tables(0).Rows.Count > 0 Then
            For Each Dr In DsDctosCliente.Tables(0).Rows
                If ExtraeCampo(Dr("Tipo"), "") = "0" And ExtraeCampo(Dr("Codigo"), "") = NArticulo Then
                    ' A matching row with a null discount is passed over, and the scan moves on to
                    ' broader levels.
                    If Not IsDBNull(Dr("Descuento")) Then
                        Return ExtraeCampo(Dr("Descuento"), 0)
                    End If
                ElseIf ExtraeCampo(Dr("Tipo"), "") = "1" And ExtraeCampo(Dr("Codigo"), "") = NGrupo Then
                    If Not IsDBNull(Dr("Descuento")) Then
                        Return ExtraeCampo(Dr("Descuento"), 0)
                    End If
                ElseIf ExtraeCampo(Dr("Tipo"), "") = "2" And ExtraeCampo(Dr("Codigo"), "") = NSubfamilia Then
                    If Not IsDBNull(Dr("Descuento")) Then
                        Return ExtraeCampo(Dr("Descuento"), 0)
                    End If
                ElseIf ExtraeCampo(Dr("Tipo"), "") = "3" And ExtraeCampo(Dr("Codigo"), "") = NFamilia Then
                    If Not IsDBNull(Dr("Descuento")) Then
                        Return ExtraeCampo(Dr("Descuento"), 0)
                    End If
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Uses the same add, copy and remove sequence as the article search, so the new blank line
    ''' appears above the selected row, or at the end when the selection is not exactly one row.
    ''' </summary>
    Private Sub btnAñadirLinea_Click(sender As System.Object, e As System.EventArgs) Handles btnAñadirLinea1.Click
        Dim NRow As Integer
        NRow = dgMateriales.Rows.Add()
        If dgMateriales.SelectedRows.Count = 1 Then
            dgMateriales.Rows.InsertCopy(NRow, dgMateriales.SelectedRows(0).Index)
            dgMateriales.Rows.RemoveAt(NRow + 1)
        End If
    End Sub

    Private Sub btnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarLinea1.Click
        If dgMateriales.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Rows are removed one at a time from the head of the selection. The uncommitted new row
        ' cannot be removed, so it is deselected instead, which is what lets the loop finish.
        Do While dgMateriales.SelectedRows.Count > 0
            If Not dgMateriales.SelectedRows(0).IsNewRow Then
                dgMateriales.Rows.Remove(dgMateriales.SelectedRows(0))
            Else
                dgMateriales.SelectedRows(0).Selected = False
            End If
        Loop
        'Se actualizan los totales
        Editar = False
        CalcularTotalMateriales()
    End Sub

    ''' <summary>
    ''' Appends labour articles (ManoObra True) to the first table of DatosAlbaran2, storing the
    ''' article name in the Operario column.
    ''' </summary>
    Private Sub btnArticulos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Dlg As New dlgBuscarArticulo
        Dlg.Owner = Me
        Dlg.ManoObra = True
        Dlg.SeleccionMultiple = True
        Dlg.ShowDialog()

        If Dlg.Ok Then
            Dim i As Integer

            Dim NDr As DataRow

            Dim Ds As DataSet

            For i = 0 To Dlg.Articulos.Length - 1
                NDr = DatosAlbaran2.Tables(0).NewRow

                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Dlg.Articulos(i), "'", "''") & "'", Ds)
                NDr("Operario") = ExtraeCampo(Ds.Tables(0).Rows(0)("Nombre"), "")
                NDr("Referencia") = ExtraeCampo(Ds.Tables(0).Rows(0)("Referencia"), "")
                NDr("Precio") = Format(ExtraerPrecio(Dlg.Articulos(i)), "0.0000")
                NDr("Importe") = 0

                DatosAlbaran2.Tables(0).Rows.Add(NDr)
            Next

            ' AcceptChanges marks the added rows Unchanged, so they no longer count as pending
            ' inserts for that dataset.
            DatosAlbaran2.AcceptChanges()
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Dlg As New dlgDatosEmpresa
        Dlg.Owner = Me
        Dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Tax is the base times Valor / 100, and the total is base plus tax. Example: a base of 100
    ''' with Valor 21 gives 21.00 and 121.00. An IVA name not found gives 0 tax, so the total equals
    ''' the base.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim DsIva As DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", DsIva)
        Dim IVA, REQ As Double
        If DsIva.Tables(0).Rows.Count > 0 Then
            IVA = CDbl(ExtraeCampo(DsIva.Tables(0).Rows(0)("Valor"), 0))
            REQ = CDbl(ExtraeCampo(DsIva.Tables(0).Rows(0)("ValorRecargo"), 0))
        Else
            IVA = 0
            REQ = 0
        End If

        lbImporteIVA.Text = Format(CDbl(TextoNumerico(lbBaseImponible.Text, "0")) * IVA / 100, "#,##0.00")
        ' The total reads back the formatted tax label, so it adds the tax already rounded to two
        ' decimals.
        lbTotal.Text = Format(CDbl(TextoNumerico(lbBaseImponible.Text, "0")) + CDbl(TextoNumerico(lbImporteIVA.Text, "0")), "#,##0.00")
    End Sub

    Private Sub lbBaseImponible_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbBaseImponible.TextChanged
        CalcularTotal()
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Only Enter acts. An empty code opens the customer search (type 1); a typed code loads that
    ''' customer, and on an existing note it also recalculates prices.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim Dlg As New dlgBuscador
                Dlg.Owner = Me
                Dlg.TipoBuscador = 1
                Dlg.ShowDialog()
                ' The code box is empty in this branch and the chosen code is not, so the
                ' comparison below always differs and the path depends only on NuevoAlbaran.
                If Not Dlg.Codigo = "" Then
                    ' On an existing note the customer data is loaded and then prices are
                    ' recalculated, as for a typed code; a new note just loads the customer data.
                    If Not NuevoAlbaran And Not txtNCliente.Text = Dlg.Codigo Then
                        txtNCliente.Text = Dlg.Codigo
                        txtCliente.Text = Dlg.Nombre
                        CargarDatosCliente()
                        RecalcularPrecios(sender, e)
                    Else
                        txtNCliente.Text = Dlg.Codigo
                        txtCliente.Text = Dlg.Nombre
                        CargarDatosCliente()
                    End If
                End If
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

    ''' <summary>
    ''' Clicking the invoice cell flips it between "Sí" on green and "No" on salmon; any other
    ''' value, including empty, becomes "Sí". Header clicks (index -1) are ignored, and the
    ''' operators total is recalculated after each flip.
    ''' </summary>
    Private Sub dgTrabajos_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTrabajos.CellClick
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub
        If cFacturarTrabajo.Name = dgTrabajos.Columns(e.ColumnIndex).Name Then
            If dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "Sí" Then
                dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "No"
                dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightSalmon
                CalcularTotalOperarios()
            Else
                dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Value = "Sí"
                dgTrabajos.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightGreen
                CalcularTotalOperarios()
            End If
        End If
    End Sub

End Class
