' Handles the label-printing, point-of-sale export and supplier-reference parts of the article
' form. Imprimir and EnviarATPV resolve the VAT rate the same way: the selected type first, then
' the default type, then a fixed 16. Each adds that rate to the typed price. Imprimir then hands
' each label to ImprimirEtiqueta, which opens the configured port, fills a template file and
' streams it to the printer. In the supplier grid, EditingControlShowing stores the editor in
' textoDgReferencias and attaches autocomplete and a TextChanged formatter, and the CellEndEdit
' handlers of both grids detach the formatters from it. The remaining handlers open the transfer
' dialogs, toggle the budget date filters or recompute prices.
Imports System.IO

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Editing control of the cell being edited in dgReferencias, set in
    ''' dgReferencias_EditingControlShowing; the CellEndEdit handlers of both grids use it to detach
    ''' the TextChanged formatters attached there.
    ''' </summary>
    Dim textoDgReferencias As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Turns a value into text for a quoted SQL literal: Nothing and DBNull give an empty string,
    ''' and every apostrophe is doubled so it stays inside the quotes, e.g. it's becomes it''s.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return Replace(CStr(valor), "'", "''")
    End Function

    ''' <summary>
    ''' Copies the current article into the point-of-sale database under the code NArticulo, using
    ''' the form's name, family, reference and prices. The VAT lookup goes through ConsultaSQL,
    ''' while the family check and the inserts go through ConsultaSQLTPV and EjecutaSQLTPV.
    ''' </summary>
    Private Sub EnviarATPV(ByVal NArticulo As String)
        Dim DsArticulo As DataSet
        Dim Iva As Double
        Dim PrecioCiva As Double
        Dim Precio As Double

        ' The VAT code taken from the selected entry of cbTipoIVA picks the rate; if no TiposIva
        ' row matches, the row marked Predefinido is used, and with neither the rate falls back to
        ' 16.
        ConsultaSQL("Select valor from TiposIva WHere NIva='" & TextoSQL(ExtraeCodigoIVA(cbTipoIVA.Text)) & "'", DsArticulo)

        '24/03/2011
        If DsArticulo.Tables(0).Rows.Count > 0 Then
            Iva = ExtraeCampo(DsArticulo.Tables(0).Rows(0).Item("Valor"), 16)
        Else
            ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DsArticulo)

            If DsArticulo.Tables(0).Rows.Count > 0 Then
                Iva = ExtraeCampo(DsArticulo.Tables(0).Rows(0).Item("Valor"), 16)
            Else
                Iva = 16
            End If
        End If

        ' The article's family must exist in the point-of-sale familias table, so it is created
        ' from lbNFamilia and lbFamilia, flagged MostrarTPV '1', when the lookup returns no row.
        ConsultaSQLTPV("Select * from familias Where codigo='" & TextoSQL(lbNFamilia.Text) & "'", DsArticulo)

        If DsArticulo.Tables(0).Rows.Count <= 0 Then
            EjecutaSQLTPV("Insert into familias (Codigo,Familia,MostrarTPV) values ('" & TextoSQL(lbNFamilia.Text) & "','" & TextoSQL(lbFamilia.Text) & "','1')")
        End If

        ' An empty price box counts as 0, but any other text that is not a number makes CDbl throw
        ' here, before anything is written to Articulos.
        If txtPrecio.Text <> "" Then
            Precio = CDbl(txtPrecio.Text)
        Else
            Precio = 0
        End If

        ' Price with VAT added; for a price of 10 and a rate of 21 this gives 10 + 210 / 100 =
        ' 12.1.
        PrecioCiva = Precio + (((Precio * Iva) / 100))

		' The short name is cut to 25 characters. Apostrophes in names become an acute accent
		' instead of being doubled. Decimal commas are turned into dots so the numbers reach SQL
		' as numeric literals; the cost and the margin go as parameters, 0 when their box holds no
		' number. The reference is stored as RefFab, and the article code as CodigoBarras.
		' FechaAlta is written as dd/MM/yy.
		EjecutaSQLTPV("INSERT INTO Articulos(CodArticulo,Nombre,Descripcion,CodigoFam,Observaciones,Coste,PVP,Beneficio,Impuestos,Precio,Compuesto,LstCompuesto,CodigoBarras,CodigoMarca,RefFab,PVP1,PVP2,PVP3,PrecioActual,Recargo,ImpuestosR,CosteR,PedirCantidad,PedirPrecio,PedirDescripcion,Detalle,GrupoTallas,UsarTallas,ACocina,UsarEnvases,IAE,RutaEtiq,TipoEtiq,PasarAWeb,FechaAlta) VALUES('" & TextoSQL(NArticulo) & "','" & Replace(IIf(Len(txtNombre.Text) > 25, Mid(txtNombre.Text, 1, 25), txtNombre.Text), "'", "´") & "','" & Replace(txtNombre.Text, "'", "´") & "','" & TextoSQL(lbNFamilia.Text) & "','',@p0," & Replace(PrecioCiva, ",", ".") & ",@p1," & Replace(Iva, ",", ".") & "," & Replace(Precio, ",", ".") & ",0,'||','" & TextoSQL(NArticulo) & "','','" & TextoSQL(txtReferencia.Text) & "',0,0,0,0,0," & Replace(Iva, ",", ".") & ",@p0,0,0,0,'','','0','0','0','','','','0','" & Format(Now, "dd/MM/yy") & "')", If(IsNumeric(txtPrecioCoste.Text), CDbl(txtPrecioCoste.Text), 0), If(IsNumeric(txtBeneficio1.Text), CDbl(txtBeneficio1.Text), 0))
		' The reference text is also registered as a barcode of the article in the CodigosBarras
		' table.
		EjecutaSQLTPV("INSERT INTO CodigosBarras (CodArticulo,CodigoBarras) VALUES('" & TextoSQL(NArticulo) & "','" & TextoSQL(txtReferencia.Text) & "')")

        MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
    End Sub

    Private Sub btnImprimirEtiq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiq.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' Prints txtNumEtiq copies of the article label using the template of the model chosen in
    ''' cbModelo. A count or price that does not convert, an unknown model or a missing template
    ''' file each end the sub without a message.
    ''' </summary>
    Private Sub Imprimir()

        Dim ErrorCheck As Boolean
        Dim DatosImp As DataSet
        Dim i As Integer
        Dim precio As Double
        Dim iva As Double
        Dim numEtiq As Integer

        Try
            ' A count that CInt cannot convert only sets ErrorCheck; the empty branch below then
            ' skips all printing.
            numEtiq = CInt(txtNumEtiq.Text)
        Catch x As Exception
            ErrorCheck = True
        End Try

        DatosImp = New DataSet

        If ErrorCheck Then

        Else

            Try
                precio = CDbl(txtPrecio.Text)
            Catch x As Exception
                ErrorCheck = True
            End Try

            If ErrorCheck Then
                Exit Sub
            End If

            ' The VAT resolution matches EnviarATPV: the selected type, then the Predefinido type,
            ' then 16. The labels therefore show the price with VAT included.
            ConsultaSQL("Select valor from TiposIva WHere NIva='" & TextoSQL(ExtraeCodigoIVA(cbTipoIVA.Text)) & "'", DatosImp)

            '24/03/2011
            If DatosImp.Tables(0).Rows.Count > 0 Then
                iva = ExtraeCampo(DatosImp.Tables(0).Rows(0).Item("Valor"), 16)
            Else
                ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DatosImp)

                If DatosImp.Tables(0).Rows.Count > 0 Then
                    iva = ExtraeCampo(DatosImp.Tables(0).Rows(0).Item("Valor"), 16)
                Else
                    iva = 16
                End If
            End If

            precio = precio + (((precio * iva) / 100))

            ' The model number is the last two characters of the combo text, so an entry ending in
            ' 07 looks up NModelo '07'.
            ConsultaSQL("Select * from ModelosEtiquetas Where NModelo='" & TextoSQL(Microsoft.VisualBasic.Right(cbModelo.Text, 2)) & "'", DatosImp)

            If DatosImp.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If

            ' The Ruta column of the model row names the template file that is handed to
            ' ImprimirEtiqueta for every copy.
            If Not IO.File.Exists(ExtraeCampo(DatosImp.Tables(0).Rows(0).Item("Ruta"), "")) Then
                Exit Sub
            End If

            ' The count is read again from the text box; 0 or a negative number makes the loop
            ' print nothing.
            For i = 1 To CInt(txtNumEtiq.Text)
                ' When dgCodigosBarras has more than one row, the first cell of its first row is
                ' printed as the EAN; otherwise lbCodigo.Text is used. The price goes out with two
                ' decimals in the current culture's format, so 12.1 becomes 12.10.
                If dgCodigosBarras.Rows.Count > 1 Then
                    ImprimirEtiqueta(ExtraeCampo(DatosImp.Tables(0).Rows(0).Item("Ruta"), ""), txtReferencia.Text, lbArticulo.Text, Format(precio, "0.00"), CStr(dgCodigosBarras.Rows(0).Cells(0).Value))
                Else
                    ImprimirEtiqueta(ExtraeCampo(DatosImp.Tables(0).Rows(0).Item("Ruta"), ""), txtReferencia.Text, lbArticulo.Text, Format(precio, "0.00"), lbCodigo.Text)
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Sends a label template file to the label printer line by line, filling in the article's
    ''' data. Template lines starting with "V" declare variable slot nn (characters 2–3, so 00–99 to
    ''' fit Valores) and name the field after the position BuscaCaracter returns. Every line,
    ''' declaring ones included, then has its ^Vnn placeholders replaced before it is sent.
    ''' </summary>
    Function ImprimirEtiqueta(ByVal RutaEtiqueta As String, ByVal Referencia As String, ByVal nomArticulo As String, ByVal precio As String, ByVal ean As String)
        Dim DatosEtiqueta As DataSet
        Dim DatosImp As DataSet
        Dim Puerto As String
        Dim sValor As String
        Dim Valores(99) As String
        Dim numV As Integer
        Dim i As Integer
        Dim DatosT As StreamReader

        ' The port name comes from the first PuertoImpresora row; with no row, or a name other
        ' than the six handled below, no openport call is made before the isready check.
        ConsultaSQL("Select * from PuertoImpresora", DatosEtiqueta)

        If DatosEtiqueta.Tables(0).Rows.Count > 0 Then
            Puerto = ExtraeCampo(DatosEtiqueta.Tables(0).Rows(0).Item("Puerto"), "")
        End If

        If Not IO.File.Exists(RutaEtiqueta) Then
            MsgBox("No se encuentra la etiqueta del artículo.", MsgBoxStyle.Information)
        Else
            ' Port names map to the codes passed to openport: LPT1 to 0, COM1 to COM4 to 1 to 4,
            ' and LPT2 to 5.
            Select Case Puerto

                Case "LPT1"
                    openport("0")

                Case "COM1"
                    openport("1")

                Case "COM2"
                    openport("2")

                Case "COM3"
                    openport("3")

                Case "COM4"
                    openport("4")

                Case "LPT2"
                    openport("5")

            End Select


            ' isready returning 0 is treated as the printer being off or unreachable, and the
            ' function returns here without reading the template.
            If isready = 0 Then
                MsgBox("La impresora de etiquetas está apagada o no se han configurado correctamente las comunicaciones", MsgBoxStyle.Information)
                Exit Function
            End If

            DatosT = New StreamReader(RutaEtiqueta)

            ' One pass per template line; ReadLine gives Nothing at end of file, and that ends the
            ' loop. In VB Nothing compares equal to "", so the sValor <> "" tests below skip both
            ' that final Nothing and blank template lines.
            Do
                sValor = DatosT.ReadLine
                If Microsoft.VisualBasic.Left(sValor, 1) = "V" Then
                    ' Val stops at the first non-digit, so V07 gives slot 7 and V7, also gives 7;
                    ' i is kept one above the highest slot seen, e.g. after V03 it is 4.
                    numV = Val(Mid(sValor, 2, 2))
                    If numV >= i Then
                        i = numV + 1
                    End If
                    ' The field name is compared in upper case, so Precio and PRECIO fill the slot
                    ' alike; an unrecognised name leaves the slot unset.
                    Select Case UCase(Mid(sValor, BuscaCaracter(sValor, ",", 2) + 1))
                        Case "NOMARTICULO"
                            Valores(numV) = nomArticulo

                        Case "REFERENCIA"
                            Valores(numV) = Referencia

                        Case "PRECIO"
                            Valores(numV) = precio

                        Case "EAN"
                            Valores(numV) = ean
                    End Select
                End If
                ' Only slots 0 to i - 1 are substituted, so a ^Vnn placeholder is sent unchanged
                ' until a slot numbered nn or higher has been declared. With V02 naming PRECIO,
                ' ^V02 in a later template line becomes the price.
                For numV = 0 To i - 1
                    If sValor <> "" Then sValor = Replace(sValor, "^V" & Format(numV, "00"), Valores(numV))
                Next
                If sValor <> "" Then
                    ' Accents are removed from each line and a carriage return is appended before
                    ' it goes to the printer.
                    sendcommand(QuitarAcentos(sValor) & Chr(13))
                End If
            Loop Until sValor Is Nothing
            DatosT.Close()
            closeport()
        End If
    End Function

    Private Sub txtNumEtiq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumEtiq.Click

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtRefProp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefProp.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub dgCodigosBarras_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCodigosBarras.CellContentClick

    End Sub

    Private Sub dgReferencias_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferencias.CellContentClick

    End Sub

    ''' <summary>
    ''' Attached in dgReferencias_EditingControlShowing for the supplier-name column and for every
    ''' column other than the two supplier columns.
    ''' </summary>
    Public Sub textoDgTextoReferencias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Attached in dgReferencias_EditingControlShowing only for the supplier-code column.
    ''' </summary>
    Public Sub textoDgNumeroReferencias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Completes a supplier cell from Proveedores: column 0 is searched as a supplier code and any
    ''' other column as a supplier name. A match rewrites both the code and the name columns of the
    ''' row. With no match the typed text stays, and dgReferencias_RowValidating checks the code
    ''' again.
    ''' </summary>
    Private Sub dgReferencias_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferencias.CellEndEdit
        Dim dsPr As DataSet

        ' EditingControlShowing adds a handler every time an editor opens, and the grid can reuse
        ' the same editing control. Without detaching here, each edit would stack another handler.
        If Not textoDgReferencias Is Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
        End If

        dsPr = New DataSet

        If e.ColumnIndex = 0 Then
            'Es codigo de proveedor
            If dgReferencias.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(dgReferencias.Item(e.ColumnIndex, e.RowIndex).Value) & "'", dsPr)

                'comprobamos que el proveedor exista
                If dsPr.Tables(0).Rows.Count > 0 Then
                    dgReferencias.Item(cNProveedor.Name, e.RowIndex).Value = ExtraeCampo(dsPr.Tables(0).Rows(0).Item("NProveedor"), "")
                    dgReferencias.Item(cProveedor.Name, e.RowIndex).Value = ExtraeCampo(dsPr.Tables(0).Rows(0).Item("Nombre"), "")
                End If

            End If
        Else
            'es nombre de proveedor
            If dgReferencias.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ConsultaSQL("SELECT * FROM Proveedores WHERE Nombre='" & TextoSQL(dgReferencias.Item(e.ColumnIndex, e.RowIndex).Value) & "'", dsPr)

                'comprobamos que el proveedor exista
                If dsPr.Tables(0).Rows.Count > 0 Then
                    dgReferencias.Item(cNProveedor.Name, e.RowIndex).Value = ExtraeCampo(dsPr.Tables(0).Rows(0).Item("NProveedor"), "")
                    dgReferencias.Item(cProveedor.Name, e.RowIndex).Value = ExtraeCampo(dsPr.Tables(0).Rows(0).Item("Nombre"), "")
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up the editor according to the column of the first selected cell. The supplier-code
    ''' column gets autocomplete over every NProveedor and the code formatter. The supplier-name
    ''' column gets autocomplete over every Nombre and the text formatter. Any other column gets no
    ''' autocomplete and the text formatter.
    ''' </summary>
    Private Sub dgReferencias_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgReferencias.EditingControlShowing
        Dim nom As String
        Dim dsProveedores As DataSet
        Dim dsNProveedores As DataSet

        If dgReferencias.SelectedCells.Count > 0 Then

            nom = dgReferencias.Columns.Item(dgReferencias.SelectedCells(0).ColumnIndex).Name

            If nom = cNProveedor.Name Then

                Dim FuenteDatos As AutoCompleteStringCollection

                textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)

                dsProveedores = New DataSet

                textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                FuenteDatos = New AutoCompleteStringCollection()

                ' The suggestion list is reloaded from the database each time an editor opens in
                ' this column.
                ConsultaSQL("SELECT NProveedor FROM Proveedores", dsProveedores)

                For Each drP As DataRow In dsProveedores.Tables(0).Rows
                    FuenteDatos.Add(CStr(drP.Item("NProveedor")))
                Next

                textoDgReferencias.AutoCompleteCustomSource = FuenteDatos
                AddHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged

            ElseIf nom = cProveedor.Name Then
                Dim FuenteDatos As AutoCompleteStringCollection

                textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)

                dsNProveedores = New DataSet

                textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                FuenteDatos = New AutoCompleteStringCollection()

                ConsultaSQL("SELECT Nombre FROM Proveedores", dsNProveedores)

                For Each drP As DataRow In dsNProveedores.Tables(0).Rows
                    FuenteDatos.Add(CStr(drP.Item("Nombre")))
                Next

                textoDgReferencias.AutoCompleteCustomSource = FuenteDatos
                AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged

            Else
                textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Autocomplete is switched off explicitly because the grid may hand back an editor
                ' that was configured for a supplier column.
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None

                AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            End If

        End If

    End Sub

    ''' <summary>
    ''' Does nothing while referenciasCargadas is False. Otherwise a row passes only if its supplier
    ''' code in column 0 appears in no other row and exists in Proveedores; failing either, e.Cancel
    ''' keeps the user on the row.
    ''' </summary>
    Private Sub dgReferencias_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgReferencias.RowValidating
        Dim i As Integer
        Dim encontrado As Boolean
        Dim DsCodigo As DataSet

        If Not referenciasCargadas Then

        Else

            ' The empty new row is skipped so that leaving it does not raise the supplier
            ' messages.
            If dgReferencias.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If

            For i = 0 To dgReferencias.Rows.Count - 1
                ' Compares column 0 of this row with every other row, so when two rows hold code 5
                ' the one being validated fails.
                If dgReferencias.Item(0, e.RowIndex).Value = dgReferencias.Item(0, i).Value And Not i = e.RowIndex Then
                    encontrado = True
                End If
            Next

            If encontrado Then
                MsgBox("Ya existe una entrada para este proveedor", MsgBoxStyle.Exclamation)
                e.Cancel = True
            Else
                DsCodigo = New DataSet
                ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(dgReferencias.Item(0, e.RowIndex).Value) & "'", DsCodigo)

                ' A valid code also refreshes the name column, so code and name stay consistent.
                If DsCodigo.Tables(0).Rows.Count > 0 Then
                    dgReferencias.Item(cNProveedor.Name, e.RowIndex).Value = ExtraeCampo(DsCodigo.Tables(0).Rows(0).Item("NProveedor"), "")
                    dgReferencias.Item(cProveedor.Name, e.RowIndex).Value = ExtraeCampo(DsCodigo.Tables(0).Rows(0).Item("Nombre"), "")
                Else
                    MsgBox("Debe indicar un proveedor valido.", MsgBoxStyle.Information)
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' dgCodigosBarras shares textoDgReferencias with dgReferencias, so ending an edit here also
    ''' detaches any formatter left on that editor.
    ''' </summary>
    Private Sub dgCodigosBarras_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCodigosBarras.CellEndEdit
        If Not textoDgReferencias Is Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
        End If
    End Sub

    Private Sub dgCodigosBarras_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgCodigosBarras.EditingControlShowing

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Checking rbNeto clears calculoMargenPvp and unchecking sets it. Then, unless Bloq is set,
    ''' Calculo(1, ...) recomputes with 0 when calculoMargenPvp is True and 1 otherwise.
    ''' </summary>
    Private Sub rbNeto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNeto.CheckedChanged
		If rbNeto.Checked Then
			calculoMargenPvp = False
		Else
			calculoMargenPvp = True
		End If

		If Not Bloq Then
			Calculo(1, IIf(calculoMargenPvp, 0, 1))
        End If
    End Sub

    Private Sub btnAgregarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarArticulos.Click
        AgregarArticulos()
    End Sub

    ''' <summary>
    ''' If the file at RutaArchivoBaselec is missing, dlgConfigTraspaso is shown first and
    ''' dlgTraspaso opens only when it reports Ok; otherwise dlgTraspaso opens directly. Both
    ''' dialogs are modal and owned by this form.
    ''' </summary>
    Private Sub AgregarArticulos()
        Dim frm As dlgConfigTraspaso
        Dim frm1 As dlgTraspaso

        If Not IO.File.Exists(RutaArchivoBaselec) Then
            frm = New dlgConfigTraspaso
            frm.Owner = Me
            frm.ShowDialog()

            If frm.Ok Then
                frm1 = New dlgTraspaso
                frm1.Owner = Me
                frm1.ShowDialog()
            End If

        Else
            frm1 = New dlgTraspaso
            frm1.Owner = Me
            frm1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as AgregarArticulos, ending in dlgTraspaso2 instead of dlgTraspaso.
    ''' </summary>
    Private Sub ActualizarPrecios()
        Dim frm As dlgConfigTraspaso
        Dim frm1 As dlgTraspaso2

        If Not IO.File.Exists(RutaArchivoBaselec) Then
            frm = New dlgConfigTraspaso
            frm.Owner = Me
            frm.ShowDialog()

            If frm.Ok Then
                frm1 = New dlgTraspaso2
                frm1.Owner = Me
                frm1.ShowDialog()
            End If

        Else
            frm1 = New dlgTraspaso2
            frm1.Owner = Me
            frm1.ShowDialog()
        End If
    End Sub

    Private Sub btnActualizarPrecios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarPrecios.Click
        ActualizarPrecios()
    End Sub

    ''' <summary>
    ''' The two date pickers and their labels are visible only while the box is checked, and
    ''' CargarPresupuesto reloads in either state.
    ''' </summary>
    Private Sub chFechaPresupuesto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaPresupuesto.CheckedChanged
        If chFechaPresupuesto.Checked Then
            dtInicioPresupuesto.Visible = True
            dtFinPresupuesto.Visible = True
            Label46.Visible = True
            Label47.Visible = True
        Else
            dtInicioPresupuesto.Visible = False
            dtFinPresupuesto.Visible = False
            Label46.Visible = False
            Label47.Visible = False
        End If
        CargarPresupuesto()
    End Sub

End Class
