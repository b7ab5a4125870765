' Imports supplier prices from a delimited text file or an Excel workbook, matches each row to an
' article by reference or barcode, shows current and recalculated prices and margins in
' dgArticulos, and writes the new values back to the Articulos table. The file path, file type,
' separator and column positions persist under a per-user registry key: LeerDatos fills the form
' on load and GuardarDatos stores the settings when btnCerrar closes it. MuestraDatos builds the
' grid and calls Calculo on each matched row with cargandoTabla set. User edits pass through
' CellEndEdit into Calculo, which holds bloq true while it rewrites cells. GuardarCambios then
' issues one UPDATE per row that has a new cost or price.
Imports Microsoft.Win32.Registry
Public Class dlgImportacionPrecios
    ''' <summary>
    ''' True while MuestraDatos is writing a matched row. CellEndEdit checks it and returns early
    ''' for most columns, so values placed by the import are not treated as user edits or tinted.
    ''' </summary>
    Private cargandoTabla As Boolean
    ''' <summary>
    ''' Set by Calculo for the duration of a recalculation. CargaMargenFamilia returns at once while
    ''' it is true, and CellEndEdit skips its tint or follow-up calculation when it sees it.
    ''' </summary>
    Private bloq As Boolean
    ''' <summary>
    ''' Editing textbox of the numeric cell being edited. EditingControlShowing attaches the
    ''' TextChanged formatter to it and CellEndEdit detaches it again.
    ''' </summary>
    Private TextodgArticulos As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Index 0 is set before LeerDatos, so the delimited-text layout applies when nothing is stored
    ''' yet. LeerDatos may then replace it with the saved index, which raises SelectedIndexChanged
    ''' and adjusts the visible controls and the file filter.
    ''' </summary>
    Private Sub dlgImportacionPrecios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbTipoArchivo.SelectedIndex = 0
        'Recuperar los datos de registro de las opciones seleccionadas por ultima vez
        LeerDatos()
        'Cargamos los campos Combo
        CargarCombos()
    End Sub

    ''' <summary>
    ''' These texts are the exact strings that MuestraDatos writes, that Calculo and CellEndEdit
    ''' compare, and that GuardarCambios maps back to integers, so renaming one means changing every
    ''' one of those comparisons.
    ''' </summary>
    Private Sub CargarCombos()
        cTipoCalculo.Items.Add("Rspcto. Neto")
        cTipoCalculo.Items.Add("Rspcto. Pvp")

        cTipoAct.Items.Add("Hered. Margen")
        cTipoAct.Items.Add("Fijar Margen")
        cTipoAct.Items.Add("Fijar PVP")
        cTipoAct.Items.Add("PVP Recom. a PVP")
    End Sub

    ''' <summary>
    ''' Reads the last used import settings. The key is created when absent, so on a first run each
    ''' control gets the default passed to GetValue: empty text, or file type 0.
    ''' </summary>
    Private Sub LeerDatos()
        Dim reg As Microsoft.Win32.RegistryKey

        reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\ActualizacionPrecios", True)
        If reg Is Nothing Then reg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\ActualizacionPrecios")
        If Not reg Is Nothing Then
            txtRuta.Text = reg.GetValue("Ruta", "")
            ' The value comes back as the stored integer or as the string default "0", and VB
            ' converts either implicitly to the Integer index.
            cbTipoArchivo.SelectedIndex = reg.GetValue("TipoArchivo", "0")
            txtSeparador.Text = reg.GetValue("Separador", "")
            txtReferencia.Text = reg.GetValue("Referencia", "")
            txtPrecioV.Text = reg.GetValue("PrecioV", "")
            txtPrecioC.Text = reg.GetValue("PrecioC", "")
            txtCodBarras.Text = reg.GetValue("CodBarras", "")
            reg.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the same seven values that LeerDatos reads, under the same key. In this class it is
    ''' called only from btnCerrar_Click, so the settings are kept only when the form is closed with
    ''' that button.
    ''' </summary>
    Private Sub GuardarDatos()
        Dim reg As Microsoft.Win32.RegistryKey

        reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\ActualizacionPrecios", True)
        If reg Is Nothing Then reg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\ActualizacionPrecios")
        If Not reg Is Nothing Then
            reg.SetValue("Ruta", txtRuta.Text)
            ' SetValue stores an Integer as a DWORD value, which LeerDatos reads back and assigns
            ' as the selected index.
            reg.SetValue("TipoArchivo", cbTipoArchivo.SelectedIndex)
            reg.SetValue("Separador", txtSeparador.Text)
            reg.SetValue("Referencia", txtReferencia.Text)
            reg.SetValue("PrecioV", txtPrecioV.Text)
            reg.SetValue("PrecioC", txtPrecioC.Text)
            reg.SetValue("CodBarras", txtCodBarras.Text)
            reg.Close()
        End If

    End Sub


    ''' <summary>
    ''' Settings are saved before closing so that the next LeerDatos restores them.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        GuardarDatos()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index 0 is delimited text: the separator and header option are shown and the open dialog
    ''' lists CSV and TXT files. Index 1 is an .xls workbook read through OLE DB, where neither
    ''' option applies, so both controls are hidden.
    ''' </summary>
    Private Sub cbTipoArchivo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoArchivo.SelectedIndexChanged

        If cbTipoArchivo.SelectedIndex = 0 Then
            Label2.Visible = True
            txtSeparador.Visible = True
            chEncabezados.Visible = True
            Abrir.Filter = "Archivos CSV|*.csv |Archivos TXT|*.txt|Todos los Archivos|*.*"
        ElseIf cbTipoArchivo.SelectedIndex = 1 Then
            Label2.Visible = False
            txtSeparador.Visible = False
            chEncabezados.Visible = False
            Abrir.Filter = "Archivos Excel|*.xls"
        End If
    End Sub

    ''' <summary>
    ''' Only a chosen file that exists is copied into txtRuta. MuestraDatos checks the path again
    ''' because it can also be typed by hand or loaded from the registry.
    ''' </summary>
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        If Abrir.ShowDialog() = DialogResult.OK Then
            If System.IO.File.Exists(Abrir.FileName) Then
                txtRuta.Text = Abrir.FileName
            Else
                MsgBox("La ruta especificada no existe")
            End If
        End If
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        MuestraDatos()
    End Sub
    ''' <summary>
    ''' Builds the grid from the import file. It loads every article with its barcodes once, then
    ''' for each file row reads the reference, barcode, new sale price and new cost at the
    ''' configured positions. It finds the article by reference first and barcode second, and adds a
    ''' grid row with the current values plus the new ones, which Calculo completes. The text and
    ''' Excel branches share that row logic and differ only in how the fields are read.
    ''' </summary>
    Private Sub MuestraDatos()
        Dim miDataSet As DataSet
        Dim miFila As DataRow
        Dim miTabla As DataTable
        Dim nCampos, Cam1, Cam2, camValor, CamCoste As Integer
        Dim miconector As System.Data.OleDb.OleDbConnection
        Dim miAdaptador As System.Data.OleDb.OleDbDataAdapter
        Dim La_Tabla As String
        Dim FilaArticulo As DataRow
        Dim conex As IDbConnection
        Dim i As Integer
        Dim linea As String
        Dim CadenaCampos() As String
        Dim NCampos_L As Integer
        Dim Lector As IO.StreamReader
        Dim valorRefArchivo As Object
        Dim valorCodBarras As String
        Dim nValor As Object
        Dim ValorPrecio As Double
        Dim dv As DataView
        Dim dv2 As DataView
        Dim encontrado As Boolean


        If Not IO.File.Exists(txtRuta.Text) Then
            MsgBox("El fichero indicado no es valido, compruebe la ruta indicada.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Positions are entered 1-based. A blank field becomes 0, and non-numeric text becomes 0
        ' through Val, which after the decrement below gives -1 and means the field is not used.
        ' Example: txtPrecioV "3" reads the third field, index 2.
        Cam2 = CInt(Val(IIf(txtReferencia.Text.Trim = "", 0, txtReferencia.Text)))
        camValor = CInt(Val(IIf(txtPrecioV.Text.Trim = "", 0, txtPrecioV.Text)))
        CamCoste = CInt(Val(IIf(txtPrecioC.Text.Trim = "", 0, txtPrecioC.Text)))
        Cam1 = CInt(Val(IIf(txtCodBarras.Text.Trim = "", 0, txtCodBarras.Text)))

        ' Converts to 0-based indexes for the Split arrays and DataRow.Item. Every later access
        ' checks both index >= 0 and the field count, so -1 or an index past the end simply yields
        ' an empty value.
        Cam1 = Cam1 - 1
        Cam2 = Cam2 - 1
        camValor = camValor - 1
        CamCoste = CamCoste - 1

        'Cargamos la tabla de articulos ordenados por articulo y codigo de barras
        ConsultaSQL("SELECT DISTINCT Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,Precio,Articulos.Beneficio1,Articulos.Beneficio,Articulos.PvpRecomendado,Articulos.TipoActualizacion,Articulos.CalculoMargenPvp,CodigosBarras.CodigoBarras FROM Articulos LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo ORDER BY NArticulo,codigoBarras ", miDataSet)

        'Recuperamos los datos del fichero
        Select Case cbTipoArchivo.SelectedIndex
            ' Delimited text. The file is read twice: first to count its lines for the progress
            ' bar maximum, then to process them.
            Case 0

                ' A separator is required for Split. The single letter T is taken as a tab, as
                ' handled at the Split below.
                If txtSeparador.Text = "" Then
                    MsgBox("Indique el caracter separador del fichero", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If


                ' Encoding.Default is the system ANSI code page, so files saved in that code page
                ' keep their accented characters.
                Lector = New IO.StreamReader(txtRuta.Text, System.Text.Encoding.Default)
                NCampos_L = 0
                linea = ""
                dgArticulos.Rows.Clear()
                ' With headers checked, the first line is consumed before counting, so the
                ' progress maximum excludes it.
                If chEncabezados.Checked = True Then
                    linea = Lector.ReadLine
                End If
                Do
                    linea = Lector.ReadLine
                    NCampos_L = NCampos_L + 1
                Loop While Not Lector.EndOfStream
                Lector.Close()

                ' Reopened because the counting pass has consumed the first stream. The header
                ' line is skipped again in the same way.
                Lector = New IO.StreamReader(txtRuta.Text, System.Text.Encoding.Default)
                Barra.Maximum = NCampos_L
                Barra.Value = 0

                If chEncabezados.Checked = True Then
                    linea = Lector.ReadLine
                End If
                Do
                    linea = Lector.ReadLine
                    ' When txtSeparador is exactly "T", the line is split on a tab character;
                    ' otherwise it is split on the separator the user typed.
                    CadenaCampos = linea.Split(IIf(txtSeparador.Text = "T", vbTab, txtSeparador.Text))
                    ' Every field is reset for each line, so no value from the previous line
                    ' carries over.
                    valorRefArchivo = ""
                    valorCodBarras = ""
                    nValor = 0
                    ValorPrecio = 0
                    ' The field is taken only when its index is configured (>= 0) and present on
                    ' this line; short lines give an empty reference.
                    If CadenaCampos.Length - 1 >= Cam2 And Cam2 >= 0 Then
                        'SI TIENE REFERENCIA
                        valorRefArchivo = CadenaCampos(Cam2)
                    Else
                        valorRefArchivo = ""
                    End If
                    If CadenaCampos.Length - 1 >= Cam1 And Cam1 >= 0 Then
                        valorCodBarras = CadenaCampos(Cam1)
                    Else
                        valorCodBarras = ""
                    End If
                    ' Price text that is not numeric, such as an empty field or a word, counts as
                    ' 0, which later means that the file gives no new sale price.
                    If CadenaCampos.Length - 1 >= camValor And camValor >= 0 Then
                        If IsNumeric(CadenaCampos(camValor)) Then
                            nValor = CadenaCampos(camValor)
                        Else
                            nValor = 0
                        End If
                    Else
                        nValor = 0
                    End If
                    If CadenaCampos.Length - 1 >= CamCoste And CamCoste >= 0 Then
                        If IsNumeric(CadenaCampos(CamCoste)) Then
                            ValorPrecio = CadenaCampos(CamCoste)
                        Else
                            ValorPrecio = 0
                        End If
                    Else
                        ValorPrecio = 0
                    End If
                    ' Lookup order: an exact Referencia match wins, and the barcode is tried only
                    ' when the reference is empty or matches nothing. Apostrophes are doubled so
                    ' that values containing them stay valid in the RowFilter expression.
                    encontrado = False
                    'Primero buscamos si es por referencia
                    dv = New DataView(miDataSet.Tables(0), "Referencia='" & Replace(CStr(valorRefArchivo), "'", "''") & "'", "", DataViewRowState.CurrentRows)
                    ' The article query joins barcodes, so an article with several barcodes
                    ' appears on several rows. Rows(0) takes the first of them, and all of them
                    ' carry the same article fields.
                    If valorRefArchivo <> "" And dv.ToTable.Rows.Count > 0 Then
                        FilaArticulo = dv.ToTable.Rows(0)
                        encontrado = True
                    Else
                        'Buscamos codigo barras
                        dv2 = New DataView(miDataSet.Tables(0), "CodigoBarras='" & Replace(valorCodBarras, "'", "''") & "'", "", DataViewRowState.CurrentRows)
                        If valorCodBarras <> "" And dv2.ToTable.Rows.Count > 0 Then
                            FilaArticulo = dv2.ToTable.Rows(0)
                            encontrado = True
                        End If

                    End If
                    ' File rows that match no article are skipped without any message; only
                    ' matched ones produce grid rows.
                    If encontrado Then

                        'sacamos en el datagrid y lo calculamos
                        dgArticulos.Rows.Add()
                        ' Raised after Rows.Add and lowered after Calculo, so it covers every
                        ' write to this new row.
                        cargandoTabla = True
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = ExtraeCampo(FilaArticulo.Item("Referencia"), "")
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNArticulo.Name).Value = ExtraeCampo(FilaArticulo.Item("NArticulo"), "")
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cConcepto.Name).Value = ExtraeCampo(FilaArticulo.Item("Nombre"), "")
                        ' CalculoMargenPvp true means the margin is taken over the sale price
                        ' ("Rspcto. Pvp"); otherwise it is taken over net cost. Calculo later
                        ' receives this as tipoC 0 or 1.
                        If ExtraeCampo(FilaArticulo.Item("CalculoMargenPvp"), False) Then
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp"
                        Else
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value = "Rspcto. Neto"
                        End If
                        ' TipoActualizacion values 0 to 3 map to the four cTipoAct texts in the
                        ' order CargarCombos lists them, and GuardarCambios maps them back the
                        ' same way. Any other value leaves the cell empty.
                        Dim v As Object = ExtraeCampo(FilaArticulo.Item("TipoActualizacion"), 0)
                        If v = 0 Then
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Hered. Margen"
                        ElseIf v = 1 Then
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Fijar Margen"
                        ElseIf v = 2 Then
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Fijar PVP"
                        ElseIf v = 3 Then
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "PVP Recom. a PVP"
                        End If
                        ' The current price and margin % are stored as both Value and Tag, each
                        ' formatted to four decimals.
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("Precio"), 0), "0.0000")
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Tag = Format(ExtraeCampo(FilaArticulo.Item("Precio"), 0), "0.0000")
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioNeto.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("CosteSinIVA"), 0), "0.0000")
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("Beneficio1"), 0), "0.0000")
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Tag = Format(ExtraeCampo(FilaArticulo.Item("Beneficio1"), 0), "0.0000")
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("Beneficio"), 0), "0.0000")

                        ' nValor is the new sale price and ValorPrecio the new cost from the file.
                        ' If both are present, margins are derived from the price (Tipo 0). If
                        ' only the price is present, the current cost is reused and the same
                        ' calculation runs. If only the cost is present, the price is derived from
                        ' the current margin % (Tipo 2). Rows with neither keep empty new columns,
                        ' which GuardarCambios skips.
                        If nValor > 0 And ValorPrecio > 0 Then
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Value = nValor
                            ' The Tag keeps the imported price, so that choosing "Fijar PVP" later
                            ' in CellEndEdit can restore it.
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Tag = nValor
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCosteN.Name).Value = ValorPrecio
                            ' tipoC is 0 for "Rspcto. Pvp" and 1 otherwise. Example with Rspcto.
                            ' Neto, cost 10 and price 12.5: Calculo sets margin %
                            ' ((12.5/10)-1)*100 = 25.00 and margin amount 2.5000.
                            Calculo(0, IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), dgArticulos.Rows.Count - 1)

                        ElseIf nValor > 0 And ValorPrecio = 0 Then

                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Value = nValor
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Tag = nValor
                            ' With no cost in the file, the current CosteSinIVA becomes the new
                            ' cost, so the margins compare the new price with the unchanged cost.
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCosteN.Name).Value = dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioNeto.Name).Value
                            Calculo(0, IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), dgArticulos.Rows.Count - 1)

                        ElseIf ValorPrecio > 0 And nValor = 0 Then
                            ' For "Fijar PVP" and "PVP Recom. a PVP" the current price is carried
                            ' over as the new price. Otherwise 0 is placed, and Calculo derives
                            ' the price from the copied margin %. Example with Rspcto. Neto, cost
                            ' 8 and margin 25: price 8*1.25 = 10.0000. With Rspcto. Pvp it is
                            ' 8/(1-0.25) = 10.6667.
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Value = IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value) = "Fijar PVP" Or CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value) = "PVP Recom. a PVP", dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Value, nValor)
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Tag = nValor
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCosteN.Name).Value = ValorPrecio
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorcN.Name).Value = dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Value
                            Calculo(2, IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), dgArticulos.Rows.Count - 1)
                        End If
                        cargandoTabla = False
                    End If
                    ' The guard keeps Value within Maximum, because ProgressBar throws when Value
                    ' exceeds it. DoEvents repaints the grid and the bar during long files, and it
                    ' also lets other UI events run in the middle of the import.
                    If Barra.Value < Barra.Maximum Then Barra.Value += 1
                    Application.DoEvents()
                Loop While Not Lector.EndOfStream
                Lector.Close()
            ' Excel workbook. The first table in the OLE DB schema listing is read whole into a
            ' DataSet, and its columns are addressed by the same 0-based positions as the text
            ' fields.
            Case 1
                Dim tabla As New DataTable
                Dim encontro As Boolean
                Dim tablaExcel As DataTable
                Dim NTablaExcel As String
                Dim fila As DataRow
                Dim ColCarac As Char
                Dim miDataSetExcel As DataSet

                Try
                    ' The Excel 8.0 extended property targets .xls files, which matches the filter
                    ' set in cbTipoArchivo_SelectedIndexChanged.
                    miconector = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & txtRuta.Text & " '; Extended Properties=Excel 8.0;")
                    miconector.Open()
                    ' Tables_Info lists the worksheets and named ranges. Only the TABLE_NAME of
                    ' the first entry returned is used, so a single table is imported.
                    tablaExcel = miconector.GetOleDbSchemaTable(Data.OleDb.OleDbSchemaGuid.Tables_Info, Nothing)
                    encontro = True

                Catch ex As Exception
                    encontro = False
                    MsgBox("No se pudo abrir el archivo Excel: " & ex.Message, MsgBoxStyle.Exclamation)
                    If miconector IsNot Nothing Then miconector.Close()
                    Exit Sub

                End Try
                If tablaExcel.Rows.Count > 0 Then
                    NTablaExcel = tablaExcel.Rows(0).Item("TABLE_NAME")
                Else
                    NTablaExcel = ""
                End If

                ' When the workbook lists no table, nothing is read. dgArticulos is not cleared in
                ' this branch, so new rows are appended after any already shown.
                If NTablaExcel <> "" Then


                    ' The adapter gets a fresh, closed connection. Fill opens it itself and closes
                    ' it again when done.
                    miconector.Close()
                    miconector = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & txtRuta.Text & " '; Extended Properties=Excel 8.0;")
                    miAdaptador = New System.Data.OleDb.OleDbDataAdapter("select * from [" & NTablaExcel & "]", miconector)
                    ' Maps the default source name "Table" to "Tabla"; the code below still reads
                    ' the table by index through Tables(0).
                    miAdaptador.TableMappings.Add("Table", "Tabla")

                    miDataSetExcel = New DataSet

                    'RELLENAMOS EL DATASET CON EL ADAPTADOR.
                    miAdaptador.Fill(miDataSetExcel)

                    NCampos_L = 0

                    ' Field bounds come from the sheet's column count rather than from each row,
                    ' since every DataRow carries all the columns.
                    nCampos = miDataSetExcel.Tables(0).Columns.Count
                    Barra.Maximum = miDataSetExcel.Tables(0).Rows.Count
                    Barra.Value = 0
                    ' The connection string sets no HDR option, and the provider's default treats
                    ' the first sheet row as column names, so chEncabezados, hidden for this type,
                    ' has no effect here.
                    For Each fila In miDataSetExcel.Tables(0).Rows

                        valorRefArchivo = ""
                        valorCodBarras = ""
                        nValor = 0
                        ValorPrecio = 0
                        ' ExtraeCampo with default "" covers empty cells that arrive as DBNull.
                        ' Otherwise the bounds checks mirror the text branch.
                        If nCampos - 1 >= Cam2 And Cam2 >= 0 Then
                            'SI TIENE REFERENCIA
                            valorRefArchivo = ExtraeCampo(fila.Item(Cam2), "")
                        Else
                            valorRefArchivo = ""
                        End If
                        If nCampos - 1 >= Cam1 And Cam1 >= 0 Then
                            valorCodBarras = ExtraeCampo(fila.Item(Cam1), "")
                        Else
                            valorCodBarras = ""
                        End If
                        If nCampos - 1 >= camValor And camValor >= 0 Then
                            If IsNumeric(ExtraeCampo(fila.Item(camValor), "")) Then
                                nValor = ExtraeCampo(fila.Item(camValor), "")
                            Else
                                nValor = 0
                            End If
                        Else
                            nValor = 0
                        End If
                        If nCampos - 1 >= CamCoste And CamCoste >= 0 Then
                            If IsNumeric(ExtraeCampo(fila.Item(CamCoste), "")) Then
                                ValorPrecio = ExtraeCampo(fila.Item(CamCoste), "")
                            Else
                                ValorPrecio = 0
                            End If
                        Else
                            ValorPrecio = 0
                        End If
                        ' This is the same reference-then-barcode lookup and row building as in
                        ' the text branch; a change to one copy must be made to the other as well.
                        encontrado = False
                        'Primero buscamos si es por referencia
                        dv = New DataView(miDataSet.Tables(0), "Referencia='" & Replace(CStr(valorRefArchivo), "'", "''") & "'", "", DataViewRowState.CurrentRows)
                        If valorRefArchivo <> "" And dv.ToTable.Rows.Count > 0 Then
                            FilaArticulo = dv.ToTable.Rows(0)
                            encontrado = True
                        Else
                            'Buscamos codigo barras
                            dv2 = New DataView(miDataSet.Tables(0), "CodigoBarras='" & Replace(valorCodBarras, "'", "''") & "'", "", DataViewRowState.CurrentRows)
                            If valorCodBarras <> "" And dv2.ToTable.Rows.Count > 0 Then
                                FilaArticulo = dv2.ToTable.Rows(0)
                                encontrado = True
                            End If

                        End If
                        If encontrado Then

                            'sacamos en el datagrid y lo calculamos
                            dgArticulos.Rows.Add()
                            cargandoTabla = True
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = ExtraeCampo(FilaArticulo.Item("Referencia"), "")
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNArticulo.Name).Value = ExtraeCampo(FilaArticulo.Item("NArticulo"), "")
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cConcepto.Name).Value = ExtraeCampo(FilaArticulo.Item("Nombre"), "")
                            If ExtraeCampo(FilaArticulo.Item("CalculoMargenPvp"), False) Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp"
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value = "Rspcto. Neto"
                            End If

                            Dim v As Object = ExtraeCampo(FilaArticulo.Item("TipoActualizacion"), 0)
                            If v = 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Hered. Margen"
                            ElseIf v = 1 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Fijar Margen"
                            ElseIf v = 2 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Fijar PVP"
                            ElseIf v = 3 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "PVP Recom. a PVP"
                            End If
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("Precio"), 0), "0.0000")
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Tag = Format(ExtraeCampo(FilaArticulo.Item("Precio"), 0), "0.0000")
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioNeto.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("CosteSinIVA"), 0), "0.0000")
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("Beneficio1"), 0), "0.0000")
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Tag = Format(ExtraeCampo(FilaArticulo.Item("Beneficio1"), 0), "0.0000")
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(FilaArticulo.Item("Beneficio"), 0), "0.0000")

                            If nValor > 0 And ValorPrecio > 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Value = nValor
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Tag = nValor
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCosteN.Name).Value = ValorPrecio
                                Calculo(0, IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), dgArticulos.Rows.Count - 1)

                            ElseIf nValor > 0 And ValorPrecio = 0 Then

                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Value = nValor
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Tag = nValor
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCosteN.Name).Value = dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioNeto.Name).Value
                                Calculo(0, IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), dgArticulos.Rows.Count - 1)

                            ElseIf ValorPrecio > 0 And nValor = 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Value = IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value) = "Fijar PVP" Or CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value) = "PVP Recom. a PVP", dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Value, nValor)
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioN.Name).Tag = nValor
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCosteN.Name).Value = ValorPrecio
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorcN.Name).Value = dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Value
                                Calculo(2, IIf(CStr(dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), dgArticulos.Rows.Count - 1)
                            End If
                            cargandoTabla = False
                        End If
                        ' Same progress step and UI pump as in the text branch.
                        If Barra.Value < Barra.Maximum Then Barra.Value += 1
                        Application.DoEvents()
                    Next
                    miconector.Close()

                End If
                ' Also runs when no table name was found. Calling Close on a connection that is
                ' already closed is allowed.
                miconector.Close()
        End Select
    End Sub

    Private Sub dgArticulos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellContentClick

    End Sub

    ''' <summary>
    ''' Applies a user edit. It detaches the numeric formatter, then recalculates the row through
    ''' Calculo according to the edited column and tints the row LightSalmon to mark it as changed.
    ''' The Tipo passed names the changed value: 0 new price, 1 new cost, 2 margin %, 3 margin
    ''' amount. A change of margin basis reuses 1.
    ''' </summary>
    Private Sub dgArticulos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellEndEdit

        ' Pairs with the AddHandler in EditingControlShowing. The grid reuses its editing control,
        ' so without this removal each edit would add one more handler and format the text
        ' repeatedly.
        If TextodgArticulos IsNot Nothing Then RemoveHandler TextodgArticulos.TextChanged, AddressOf TextodgNumeroArticulos_TextChanged

        Select Case e.ColumnIndex
            Case cTipoCalculo.Index
                If cargandoTabla Then Exit Sub
                ' Switching between "Rspcto. Pvp" and "Rspcto. Neto" recomputes the row as though
                ' the cost had changed, with the existing new cost read under the newly chosen
                ' basis.
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon
                Calculo(1, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)

            Case cTipoAct.Index
                ' "Hered. Margen" locks the new price and margins, loads the group, subfamily or
                ' family margin into cMargenPorcN, then recalculates the price from the new margin
                ' %.
                If CStr(dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "Hered. Margen" Then
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenPorcN.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenEurN.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecioN.Name).ReadOnly = True
                    CargaMargenFamilia(dgArticulos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value, e.RowIndex)
                    If Not bloq Then Calculo(2, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)
                ElseIf CStr(dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "Fijar Margen" Then
                    ' "Fijar Margen" unlocks both margin cells and locks the price. When a margin
                    ' is kept in the cMargenPorcN Tag, it is restored and the price is rebuilt
                    ' from it.
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenPorcN.Name).ReadOnly = False
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenEurN.Name).ReadOnly = False
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecioN.Name).ReadOnly = True
                    If CStr(dgArticulos.Rows(e.RowIndex).Cells(cMargenPorcN.Name).Tag) <> "" Then
                        dgArticulos.Rows(e.RowIndex).Cells(cMargenPorcN.Name).Value = dgArticulos.Rows(e.RowIndex).Cells(cMargenPorcN.Name).Tag
                        Calculo(2, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)
                    End If
                ElseIf CStr(dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "Fijar PVP" Then
                    ' "Fijar PVP" unlocks only the price. The imported price saved in the cPrecioN
                    ' Tag by MuestraDatos is restored, and the margins are recomputed from it
                    ' (Tipo 0).
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenPorcN.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenEurN.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecioN.Name).ReadOnly = False
                    If CStr(dgArticulos.Rows(e.RowIndex).Cells(cPrecioN.Name).Tag) <> "" Then
                        dgArticulos.Rows(e.RowIndex).Cells(cPrecioN.Name).Value = dgArticulos.Rows(e.RowIndex).Cells(cPrecioN.Name).Tag
                        Calculo(0, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)
                    End If
                ElseIf CStr(dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "PVP Recom. a PVP" Then
                End If
                ' The lock states and recalculations above run even while loading; only the tint
                ' is suppressed.
                If cargandoTabla Then Exit Sub
                dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            ' A price edit derives both margins from the price. Example with Rspcto. Pvp, cost 6
            ' and price 10: 40.00 % and 4.00.
            Case cPrecioN.Index
                If cargandoTabla Then Exit Sub
                Calculo(0, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            ' A cost edit recomputes the margins or the price, depending on the row's update type.
            Case cCosteN.Index

                If cargandoTabla Then Exit Sub
                Calculo(1, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            ' Example with Rspcto. Pvp, cost 6, margin 40 and no price yet: the price becomes
            ' 6/(1-0.40) = 10.0000 for margin-driven types.
            Case cMargenPorcN.Index
                If cargandoTabla Then Exit Sub
                Calculo(2, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            ' Example with Rspcto. Neto, cost 8 and margin amount 3: the price becomes 11.0000
            ' (except for price-driven types) and the margin % becomes (11/8-1)*100 = 37.50.
            Case cMargenEurN.Index
                If cargandoTabla Then Exit Sub
                Calculo(3, IIf(CStr(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value) = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

        End Select

    End Sub

    ''' <summary>
    ''' Looks up the margin the article inherits. Precedence is group, then subfamily, then family,
    ''' and the first whose AplicarMargen is true wins. With none applicable, cMargenPorcN is left as
    ''' it was.
    ''' </summary>
    Private Sub CargaMargenFamilia(ByVal NArticulo As String, ByVal Fila As Integer)
        Dim miDataSet As DataSet
        Dim miDataSet2 As DataSet
        Dim encontrado As Boolean

        ' Returns while Calculo is running, so that margins are not reloaded in the middle of a
        ' recalculation.
        If bloq Then Exit Sub
        encontrado = False
        ' The group, subfamily and family codes come from the article row. An unknown article
        ' leaves the margin untouched.
        ConsultaSQL("Select NFamilia,NSubfamilia,NGrupo From Articulos Where NArticulo='" & Replace(NArticulo, "'", "''") & "'", miDataSet)
        If miDataSet.Tables(0).Rows.Count > 0 Then
            'Margen Grupo
            ConsultaSQL("Select Margen,AplicarMargen from Grupos Where NGrupo='" & ExtraeCampo(miDataSet.Tables(0).Rows(0).Item("NGrupo"), "") & "'", miDataSet2)
            If miDataSet2.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(miDataSet2.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                    ' The margin is stored as text with two decimals, and Calculo parses it back
                    ' through IsNumeric.
                    dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(ExtraeCampo(miDataSet2.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                    encontrado = True
                End If
            End If

            'Margen SubFamilia
            ConsultaSQL("Select Margen,AplicarMargen from Subfamilias Where NSubfamilia='" & ExtraeCampo(miDataSet.Tables(0).Rows(0).Item("NSubfamilia"), "") & "'", miDataSet2)
            ' The subfamily and family queries always run; encontrado only keeps their results
            ' from overwriting a margin found earlier.
            If Not encontrado And miDataSet2.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(miDataSet2.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                    dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(ExtraeCampo(miDataSet2.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                    encontrado = True
                End If
            End If

            'Margen familia
            ConsultaSQL("Select Margen,AplicarMargen from Familias Where NFamilia='" & ExtraeCampo(miDataSet.Tables(0).Rows(0).Item("NFamilia"), "") & "'", miDataSet2)
            If Not encontrado And miDataSet2.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(miDataSet2.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                    dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(ExtraeCampo(miDataSet2.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                    encontrado = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the new-value columns of one row. Tipo names the value just changed (0 new price,
    ''' 1 new cost, 2 margin %, 3 margin amount). tipoC picks the margin basis: 0 is a margin over
    ''' the sale price, % = 100*(1 - cost/price); 1 is a markup over cost, % = (price/cost - 1)*100.
    ''' All inputs are read into locals first, so the writes below do not change the inputs of this
    ''' call.
    ''' </summary>
    Private Sub Calculo(ByVal Tipo As Integer, ByVal tipoC As Integer, ByVal Fila As Integer)
        Dim tipoA As Integer
        Dim margenPorc, margenEur, precioneto, precioVenta As Double

        ' bloq stays true until the end, so CargaMargenFamilia and the guarded steps in
        ' CellEndEdit stand down in the meantime.
        bloq = True
        ' Empty or non-numeric cells count as 0 in every input below.
        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cCosteN.Name).Value) Then
            precioneto = 0
        Else
            precioneto = dgArticulos.Rows(Fila).Cells(cCosteN.Name).Value
        End If
        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value) Then
            margenPorc = 0
        Else
            margenPorc = dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value
        End If
        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value) Then
            margenEur = 0
        Else
            margenEur = dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value
        End If
        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value) Then
            precioVenta = 0
        Else
            precioVenta = dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value
        End If

        ' tipoA groups the update types. 0 covers "Hered. Margen" and "Fijar Margen", where the
        ' margin drives the price. 1 covers "Fijar PVP" and "PVP Recom. a PVP", where the price is
        ' kept and the margins follow. The tipoA <> 1 and tipoA <> 0 tests below decide which
        ' cells each group may rewrite. An empty or unknown type leaves tipoA at 0.
        If CStr(dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value) = "Hered. Margen" Then
            tipoA = 0 'hereda
        ElseIf CStr(dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value) = "Fijar Margen" Then
            tipoA = 0
        ElseIf CStr(dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value) = "Fijar PVP" Then
            tipoA = 1
        ElseIf CStr(dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value) = "PVP Recom. a PVP" Then
            tipoA = 1
        End If

        ' Margin over sale price. Example with cost 6 and price 10: % = 100*(1-6/10) = 40.00 and
        ' amount 4.00.
        If tipoC = 0 Then
            'calculamos pvp que es mayor
            If Tipo = 0 Then
                '-----------------------------
                'Hemos modificado el precio de venta calculamos los margenes
                '-----------------------------
                If (precioVenta) <> 0 Then
                    ' Runs only when the price is non-zero, since the price is the divisor.
                    dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(100 * (1 - (precioneto / precioVenta)), "0.00")
                    dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) - ExtraeCampo(dgArticulos.Rows(Fila).Cells(cCosteN.Name).Value, 0), "0.00")
                End If
            ElseIf Tipo = 1 Then
                '-----------------------------
                'Hemos modificado el precio neto, calculamos margenes
                '-----------------------------
                If precioVenta = 0 Then
                    ' With no price yet, margin-driven types derive it: cost 6 at 40 % gives
                    ' 6/(1-0.4) = 10.0000. A margin of 0 leaves the price as it is, and
                    ' price-driven types get zeroed margins.
                    If tipoA <> 1 Then
                        If margenPorc <> 0 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format(precioneto / (1 - (margenPorc / 100)), "0.0000")
                    End If
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = "0.00"
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = "0.00"
                Else
                    ' With a price, price-driven types recompute the % from it and margin-driven
                    ' types rebuild the price from the %. The amount is then taken from whatever
                    ' the price cell holds.
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(100 * (1 - (precioneto / precioVenta)), "0.00")
                    If tipoA <> 1 Then
                        If margenPorc <> 0 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format(precioneto / (1 - (margenPorc / 100)), "0.0000")
                    End If
                    If CStr(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value) <> "" And CStr(dgArticulos.Rows(Fila).Cells(cCosteN.Name).Value) <> "" Then
                        dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) - precioneto, "0.0000")
                    End If
                End If
            ElseIf Tipo = 2 Then
                '-----------------------------
                'calculamos margen % ( actualiza el margen nuevo y despues actualiza el pvp, el pvp puede modificar el margen?)
                '-----------------------------
                If precioVenta = 0 Then
                    ' Only margin-driven types write the price here. The margin amount is then
                    ' read back from the price cell.
                    If tipoA <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format(precioneto / (1 - (margenPorc / 100)), "0.0000")
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) - precioneto, "0.00")
                Else
                    ' With a price already present, a margin % edit only refreshes the amount for
                    ' price-driven types; margin-driven rows keep their price.
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = Format(precioVenta - ExtraeCampo(dgArticulos.Rows(Fila).Cells(cCosteN.Name).Value, 0), "0.0000")
                End If
            ElseIf Tipo = 3 Then
                '-----------------------------
                'calculamos margen € ( actualiza el margen nuevo y despues actualiza el pvp, el pvp puede modificar el margen?)
                '-----------------------------
                If precioVenta = 0 Then
                    ' The margin amount is added to the cost: cost 6 plus 4 gives 10.0000.
                    If tipoA <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format(precioneto + margenEur, "0.0000")
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = "0,00"
                Else
                    If tipoA <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format(precioneto + margenEur, "0.0000")
                    ' Here % = (price - cost)/price*100 on the price just written; 10 and 6 give
                    ' 40.00.
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(((ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) - precioneto) / ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0)) * 100, "0.00")
                End If
            End If
        ElseIf tipoC = 1 Then
            'calculamos pvp que es menor
            If Tipo = 0 Then
                'Si modificamos PVP, calculamos margenes
                If precioVenta <> 0 Then
                    ' Markup over cost. Example with cost 8 and price 10: (10/8-1)*100 = 25.00 and
                    ' amount 2.0000.
                    dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(((precioVenta / precioneto) - 1) * 100, "0.00")
                    dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) - ExtraeCampo(dgArticulos.Rows(Fila).Cells(cCosteN.Name).Value, 0), "0.0000")
                End If
            ElseIf Tipo = 1 Then
                'Si modificamos PRECIO NETO
                If precioVenta <> 0 Then
                    ' Markup basis with a price: price-driven types recompute the %, margin-driven
                    ' types rebuild the price as cost*(1+%/100), and the amount follows the price
                    ' cell.
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(((precioVenta / precioneto) - 1) * 100, "0.00")
                    If tipoA <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format((precioneto) * ((margenPorc / 100) + 1), "0.0000")
                    dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) - precioneto, "0.00")
                Else
                    ' With no price, the margins are reset for price-driven types, and
                    ' margin-driven types get a price built from the margin %.
                    If tipoA <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = "0.00"
                    dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = "0.00"
                    If tipoA <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format((precioneto) * ((margenPorc / 100) + 1), "0.0000")
                End If
            ElseIf Tipo = 2 Then
                'Si modificamos margen %
                If tipoA <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format((precioneto) * ((margenPorc / 100) + 1), "0.0000")
                ' Example with cost 8 at 25 %: price 10.0000 for margin-driven types, then amount
                ' 2.00 from the price cell.
                dgArticulos.Rows(Fila).Cells(cMargenEurN.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) - precioneto, "0.00")
            ElseIf Tipo = 3 Then
                'Si modificamos Margen EUR
                If Not (margenEur = 0) And Not (precioneto = 0) Then
                    ' Skipped when the amount or the cost is 0. The % is then taken from the price
                    ' cell, so it reflects the kept price for price-driven types.
                    If tipoA <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value = Format(precioneto + margenEur, "0.0000")
                    If precioneto <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorcN.Name).Value = Format(((((ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioN.Name).Value, 0) / precioneto) - 1) * 100)), "0.00")
                End If
            End If
        End If
        ' Cleared only after all writes, which reopens CargaMargenFamilia and the guarded steps in
        ' CellEndEdit.
        bloq = False
    End Sub

    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        GuardarCambios()
    End Sub

    ''' <summary>
    ''' After confirmation, writes each grid row's new cost, margins, price, update type and margin
    ''' basis into its Articulos record, keyed by NArticulo. Rows with neither a new cost nor a new
    ''' price are left out, and every other row is sent whether or not the user edited it.
    ''' </summary>
    Private Sub GuardarCambios()
        Dim ftipoArt As Integer

        If MsgBox("Va a guardar los datos de la tabla, ¿Desea Continuar?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Barra.Value = 0
        Barra.Maximum = dgArticulos.Rows.Count
        ' EndEdit commits a cell still being edited, so its value is part of the save and its
        ' CellEndEdit recalculation has already run.
        dgArticulos.EndEdit()
        For Each fila As DataGridViewRow In dgArticulos.Rows
            ' These are the same rows that MuestraDatos leaves without new values.
            If CStr(fila.Cells(cCosteN.Name).Value) = "" And CStr(fila.Cells(cPrecioN.Name).Value) = "" Then Continue For
            ' This is the reverse of the mapping in MuestraDatos: the four update-type texts
            ' become 0 to 3, and an unknown text is saved as 0.
            ftipoArt = 0
            If CStr(fila.Cells(cTipoAct.Name).Value) = "Hered. Margen" Then
                ftipoArt = 0
            ElseIf CStr(fila.Cells(cTipoAct.Name).Value) = "Fijar Margen" Then
                ftipoArt = 1
            ElseIf CStr(fila.Cells(cTipoAct.Name).Value) = "Fijar PVP" Then
                ftipoArt = 2
            ElseIf CStr(fila.Cells(cTipoAct.Name).Value) = "PVP Recom. a PVP" Then
                ftipoArt = 3
            End If
            Dim ftipo As Integer
            ' Anything other than "Rspcto. Neto" is saved as 1, which MuestraDatos reads back as
            ' "Rspcto. Pvp".
            If CStr(fila.Cells(cTipoCalculo.Name).Value) = "Rspcto. Neto" Then
                ftipo = 0
            Else
                ftipo = 1
            End If
            ' Decimal commas are turned into points so the numbers reach SQL in invariant form,
            ' and apostrophes are doubled. Every value, numeric or not, is sent as a quoted
            ' literal.
            EjecutaSQL("UPDATE Articulos SET CosteSinIVA='" & Replace(Replace(CStr(fila.Cells(cCosteN.Name).Value), ",", "."), "'", "''") & "', Beneficio1='" & Replace(Replace(CStr(fila.Cells(cMargenPorcN.Name).Value), ",", "."), "'", "''") & "', Beneficio='" & Replace(Replace(CStr(fila.Cells(cMargenEurN.Name).Value), ",", "."), "'", "''") & "', Precio='" & Replace(Replace(CStr(fila.Cells(cPrecioN.Name).Value), ",", "."), "'", "''") & "', TipoActualizacion='" & ftipoArt & "', CalculoMargenPvp='" & ftipo & "'  WHERE NArticulo='" & Replace(CStr(fila.Cells(cNArticulo.Name).Value), "'", "''") & "'")
            ' Maximum equals the row count and each saved row adds one, so Value never exceeds it.
            ' Skipped rows do not advance the bar.
            Barra.Value += 1
        Next
        MsgBox("Datos guardados correctamente", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Handling the event suppresses the grid's default error dialog for a value a cell cannot
    ''' accept, and Cancel cancels the failed operation.
    ''' </summary>
    Private Sub dgArticulos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgArticulos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Attaches the numeric formatter only when the edited cell is in one of the four new-value
    ''' columns. The column is taken from the first selected cell.
    ''' </summary>
    Private Sub dgArticulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgArticulos.EditingControlShowing
        Select Case dgArticulos.Columns(dgArticulos.SelectedCells(0).ColumnIndex).Name
            Case cPrecioN.Name, cCosteN.Name, cMargenPorcN.Name, cMargenEurN.Name
                TextodgArticulos = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler TextodgArticulos.TextChanged, AddressOf TextodgNumeroArticulos_TextChanged
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Passes the editing textbox and the argument 6 to FormatoTextBox on every text change.
    ''' </summary>
    Private Sub TextodgNumeroArticulos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
End Class
