''' <summary>
''' Windows form that shows articles with their stock, minimum stock, cost and sale prices in an
''' editable grid, lets the user enter new values by hand or in bulk, and writes them back to the
''' Articulos table. The grid is filled in one of two ways. Filtrar builds a SQL condition from the
''' checked filter boxes into Filtro and hands it to RedibujaTablaArticulos. In inventory mode the
''' scanner timer appends one row per scanned article and keeps the grid's codes in
''' ArticulosInventario, so FiltrarInventario can rebuild the same list. cargado is cleared while
''' code fills cells so only real edits set cambiado, and Timer1 turns that flag into the enabled
''' state of the regularize button, which the close prompt and F2 also read.
''' </summary>
Public Class frmStock

    ''' <summary>
    ''' SQL condition built by Filtrar, each part starting with " AND ", and appended after "where
    ''' 1=1" by RedibujaTablaArticulos; an empty string means no filter at all.
    ''' </summary>
    Private Filtro As String
    Private FiltroMaterias As String
    Private FiltroMaterias2 As String
    Private cargada As Boolean
    Public block As Boolean
    ''' <summary>
    ''' False while code is writing cells into the grid, so TablaArticulos_CellValueChanged ignores
    ''' those writes; set back to True once loading ends.
    ''' </summary>
    Private cargado As Boolean
    Private mostrado As Boolean
    ''' <summary>
    ''' Set by a user edit in the article grid and cleared after a save; Timer1 reads it to enable
    ''' the regularize button.
    ''' </summary>
    Private cambiado As Boolean
    Private cambiadoM As Boolean
    Private cambiadoP As Boolean
    Private cambiadoMP As Boolean
    Private filtroP As String
    Private filtroMateriasP As String

    ''' <summary>
    ''' Editing text box of a numeric cell while it is being edited; its TextChanged handler is
    ''' attached in EditingControlShowing and detached in CellEndEdit, because the grid reuses the
    ''' same editing control for later cells and each edit would otherwise add one more handler.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl
    Private EditingControlCar As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Article codes of the grid rows, captured after each scan in inventory mode;
    ''' FiltrarInventario rebuilds the grid from it and skips empty entries.
    ''' </summary>
    Private ArticulosInventario() As String


    ''' <summary>
    ''' Shortcuts: Enter goes through SendEnter, Escape closes the form directly, F2 saves only when
    ''' the regularize button is enabled and the first tab is shown, F3 prints and F4 opens the bulk
    ''' change dialog.
    ''' </summary>
    Private Sub frmStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                If Not btnRegularizar.Enabled Then Exit Sub
                If TabControl1.SelectedIndex = 0 Then
                    Regularizar()
                End If
            Case Keys.F3
                Me.Imprimir()
            Case Keys.F4
                Me.Incrementar()
        End Select
    End Sub

    ''' <summary>
    ''' Both timers start last, after the location list and the last regularization date are in
    ''' place; cargado stays False while those loads run.
    ''' </summary>
    Private Sub frmStock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaConfiguracion()
        cargado = False
        block = True
        Me.MdiParent.Focus()
        CargarCombos()
        CargaFechas()
        cargado = True
        Timer1.Enabled = True
        Timer1.Start()
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    ''' <summary>
    ''' Hides the location panel when the moduloAlmacenes flag is off.
    ''' </summary>
    Private Sub CargaConfiguracion()
        If Not moduloAlmacenes Then
            pUbicacion.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the location list with a placeholder at index 0 and then one entry per active height,
    ''' ordered by warehouse, aisle, row and height. Each entry reads "warehouse P.aisle H.row
    ''' A.height- EAN"; for example, warehouse "Central" with aisle 1, row 2, height 3 and EAN "123"
    ''' gives "Central P.1 H.2 A.3- 123".
    ''' </summary>
    Private Sub CargarCombos()
        Dim ds As New DataSet
        Dim fila As DataRow
        ConsultaSQL("SELECT *, Almacenes.Nombre AS Almacen FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Activo='True' Order By Alturas.NAlmacen,nPasillo,Hilera,Altura", ds)
        cbUbicacion.Items.Add(" - Seleccione - ")
        For Each fila In ds.Tables(0).Rows
            cbUbicacion.Items.Add(ExtraeCampo(fila.Item("Almacen"), "") & " P." & ExtraeCampo(fila.Item("nPasillo"), "") & " H." & ExtraeCampo(fila.Item("Hilera"), "") & " A." & ExtraeCampo(fila.Item("Altura"), "") & "- " & ExtraeCampo(fila.Item("EAN"), ""))
        Next

        ' Preselects the first real location when at least one exists; otherwise the placeholder
        ' stays selected.
        If cbUbicacion.Items.Count > 1 Then
            cbUbicacion.SelectedIndex = 1
        Else
            cbUbicacion.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Shows the last regularization date from the first row of UltimaRegularizacionStock, with
    ''' today's date passed to ExtraeCampo as the fallback. When the table has no rows the label
    ''' keeps its previous text.
    ''' </summary>
    Private Sub CargaFechas()
        Dim ds As New DataSet
        ConsultaSQL("Select * from UltimaRegularizacionStock", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            lbFecha.Text = CDate(ExtraeCampo(ds.Tables(0).Rows(0).Item("UltimaArticulos"), Now.ToShortDateString)).ToShortDateString
        End If
    End Sub

    ''' <summary>
    ''' Polls the change flags on each tick instead of reacting to every edit, so the button state,
    ''' the F2 shortcut and the close prompt follow cambiado and cambiadoM within one tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If cambiado Or cambiadoM Then
            btnRegularizar.Enabled = True
        Else
            btnRegularizar.Enabled = False
        End If
    End Sub

    Private Sub frmStock_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' The enabled regularize button stands for unsaved changes, so the warning appears only after
    ''' Timer1 has seen an edit.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        If btnRegularizar.Enabled Then
            If MsgBox("Los datos de las tablas han cambiado, ¿Desea salir sin guardar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moving focus to Barra and calling EndEdit commit a cell that is still in edit mode, so
    ''' Regularizar reads the value just typed rather than the old one.
    ''' </summary>
    Private Sub btnRegularizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegularizar.Click
        Barra.Focus()
        TablaArticulos.EndEdit()
        ' Saving applies only to the article grid on the first tab.
        If TabControl1.SelectedIndex = 0 Then
            Regularizar()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, saves the new-value columns of every grid row to Articulos. It then
    ''' records today's date as the last regularization, clears cambiado and reloads the grid in the
    ''' active mode. After the reload the saved figures appear in the current columns and the
    ''' new-value columns are blank again. Answering No leaves both the database and the flags
    ''' untouched.
    ''' </summary>
    Private Sub Regularizar()
        Dim fila As New DataGridViewRow
        Dim pasillo As String
        Dim dsRegs As DataSet
        Dim fechaReg As String
        Dim Hilera As String
        Dim Altura As String
        Dim Ubic As String
        Dim Stock As Double
        Dim StockMinimo As Double
        Dim PrecioV As Double
        Dim PrecioC As Double

        Ubic = Microsoft.VisualBasic.Right(cbUbicacion.Text, 8)
        pasillo = Mid(Ubic, 1, 2)
        Hilera = Mid(Ubic, 3, 2)
        Altura = Mid(Ubic, 5, 2)
        fechaReg = Mid(Ubic, 7, 2)

        If MsgBox("¿Desea regularizar el stock de los articulos de la tabla actual? " & vbNewLine & " (No se guardaran aquellos que no esten cumplimentados correctamente)", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            For Each fila In TablaArticulos.Rows

                If CStr(fila.Cells(cNStockAct.Name).Value) <> "" Then Stock = CDbl(fila.Cells(cNStockAct.Name).Value)
                If CStr(fila.Cells(cNStockMin.Name).Value) <> "" Then StockMinimo = CDbl(fila.Cells(cNStockMin.Name).Value)
                If CStr(fila.Cells(cNPrecioV.Name).Value) <> "" Then PrecioV = CDbl(fila.Cells(cNPrecioV.Name).Value)
                If CStr(fila.Cells(cNPrecioC.Name).Value) <> "" Then PrecioC = CDbl(fila.Cells(cNPrecioC.Name).Value)
                ' For each of the four new-value columns, an empty cell keeps the database column
                ' as it is, because the SQL assigns the column to itself. A filled cell is parsed
                ' with CDbl and written with its decimal comma turned into a point. For example, a
                ' new stock of "12,5" in a comma culture becomes Stock='12.5', while a blank sale
                ' price leaves Precio=Precio.
                EjecutaSQL("Update Articulos set CosteSinIva=" & IIf(CStr(fila.Cells(cNPrecioC.Name).Value) = "", "CosteSinIva", "'" & Replace(CStr(PrecioC), ",", ".") & "'") & ", Precio=" & IIf(CStr(fila.Cells(cNPrecioV.Name).Value) = "", "Precio", "'" & Replace(CStr(PrecioV), ",", ".") & "'") & ", Stock=" & IIf(CStr(fila.Cells(cNStockAct.Name).Value) = "", "Stock", "'" & Replace(CStr(Stock), ",", ".") & "'") & ", StockMinimo=" & IIf(CStr(fila.Cells(cNStockMin.Name).Value) = "", "StockMinimo", "'" & Replace(CStr(StockMinimo), ",", ".") & "'") & " where NArticulo='" & fila.Cells(cNArticulo.Name).Value & "'")
            Next
        Else
            Exit Sub
        End If

        ' Updates every existing row of the date table, or inserts the first row when the table is
        ' empty.
        ConsultaSQL("Select * from UltimaRegularizacionStock", dsRegs)
        If dsRegs.Tables(0).Rows.Count > 0 Then
            EjecutaSQL("Update UltimaRegularizacionStock set UltimaArticulos='" & Now.ToShortDateString & "'")
        Else
            EjecutaSQL("Insert into UltimaRegularizacionStock (UltimaArticulos) values ('" & Now.ToShortDateString & "')")
        End If
        ' Clearing cambiado lets Timer1 disable the button. The reload that follows writes its
        ' cells with cargado set to False, so those writes do not raise the flag again.
        cambiado = False

        If chInventario.Checked Then
            FiltrarInventario()
        Else
            Filtrar()
        End If

        CargaFechas()

    End Sub

    ''' <summary>
    ''' Builds the SQL condition from the checked filter boxes, stores it in the Filtro field and
    ''' redraws the grid. Quotes in typed text are doubled before they go into the literals. Name
    ''' and family use LIKE with wildcards on both sides under a case- and accent-insensitive
    ''' collation, so "cafe" also finds "Café". The barcode must match exactly.
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltroRBase As String
        Dim FiltroNom As String
        Dim FiltroFamilia As String
        Dim Filtro As String
        Dim FiltroStock As String

        If chNombre.Checked Then
            FiltroNom = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtArticulo.Text, "'", "''") & "%'"
        Else
            FiltroNom = ""
        End If
        If chCodBarras.Checked Then
            FiltroRBase = " AND CodigosBarras.CodigoBarras ='" & Replace(txtCodBarras.Text, "'", "''") & "'"
        Else
            FiltroRBase = ""
        End If
        If chStock.Checked Then
            FiltroStock = " AND Articulos.Stock between " & stockMin.Value & " and " & StockMax.Value
        Else
            FiltroStock = ""
        End If

        ' Keeps articles at or below their minimum stock, with a missing stock or minimum counted
        ' as 0; for example, stock 2 with a minimum of 2 is kept.
        If chStockMin.Checked Then
            FiltroStock = " AND isNull(Articulos.Stock,0)<=isNull(Articulos.StockMinimo,0)"
        Else
            FiltroStock = ""
        End If
        If chFamilia.Checked Then
            FiltroFamilia = " AND Familias.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtFamilia.Text, "'", "''") & "%'"
        Else
            FiltroFamilia = ""
        End If

        ' Every part is joined with AND, so the order of the parts does not change the result.
        Filtro = FiltroRBase & FiltroNom & FiltroStock & FiltroFamilia

        Me.Filtro = Filtro

        RedibujaTablaArticulos()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Articulos using the stored Filtro, in article-code order. cargado is
    ''' False throughout, so filling cells does not count as an edit.
    ''' </summary>
    Private Sub RedibujaTablaArticulos()
        cargado = False
        Dim dsFilt As New DataSet
        Dim dsUltima As New DataSet
        Dim i As Integer = 0

        Dim fila As DataRow
        Dim dFila As DataGridViewRow
        Dim Pasillo As String
        Dim Altura As String
        Dim Ubicacion As String
        Dim Hilera As String
        Dim fechaReg As String
        Dim Stock As Double

        Ubicacion = Microsoft.VisualBasic.Right(cbUbicacion.Text, 8)
        Pasillo = Mid(Ubicacion, 1, 2)
        Hilera = Mid(Ubicacion, 3, 2)
        Altura = Mid(Ubicacion, 5, 2)
        fechaReg = Mid(Ubicacion, 7, 2)

        TablaArticulos.Rows.Clear()

        ConsultaSQL("Select Articulos.Stock, Articulos.Precio, Articulos.StockMinimo As stMin,Articulos.CosteSinIva as preCoste,Articulos.Referencia,Articulos.RefAsociada,ARTICULOS.NArticulo AS Cod,Articulos.Nombre AS Art " & _
                    " FROM Articulos " & _
                    " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo" & _
                    " LEFT OUTER JOIN  Familias ON Articulos.NFamilia = Familias.NFamilia " & _
                    " where 1=1 " & Me.Filtro & " order by Articulos.NArticulo", dsFilt)
        For Each fila In dsFilt.Tables(0).Rows
            Dim dNuevo As Boolean
            Dim j As Integer

            dFila = New DataGridViewRow
            Stock = ExtraeCampo(fila.Item("Stock"), 0)

            ' The stock range is also checked here on the client, with both bounds inclusive; with
            ' a range of 5 to 10, stock 10 is shown and stock 10.5 is not.
            If chStock.Checked Then
                If Stock >= stockMin.Value And Stock <= StockMax.Value Then
                    dNuevo = True
                Else
                    dNuevo = False
                End If
            Else
                dNuevo = True
            End If

            If dNuevo Then
                j = TablaArticulos.Rows.Add
                TablaArticulos.Rows(j).Cells(cNArticulo.Name).Value = ExtraeCampo(fila.Item("Cod"), "")
                TablaArticulos.Rows(j).Cells(cReferencia.Name).Value = ExtraeCampo(fila.Item("Referencia"), "")
                TablaArticulos.Rows(j).Cells(cRefProv.Name).Value = ExtraeCampo(fila.Item("RefAsociada"), "")
                TablaArticulos.Rows(j).Cells(cArticulo.Name).Value = ExtraeCampo(fila.Item("Art"), "")
                ' Current values are shown formatted to two decimals. The new-value columns start
                ' empty, which Regularizar reads as "leave unchanged".
                TablaArticulos.Rows(j).Cells(cStock.Name).Value = Format(Stock, "0.00")
                TablaArticulos.Rows(j).Cells(cStockMin.Name).Value = Format(ExtraeCampo(fila.Item("stMin"), 0), "0.00")
                TablaArticulos.Rows(j).Cells(cNStockAct.Name).Value = ""
                TablaArticulos.Rows(j).Cells(cNStockMin.Name).Value = ""
                TablaArticulos.Rows(j).Cells(cPrecio.Name).Value = Format(ExtraeCampo(fila.Item("preCoste"), 0), "0.00")
                TablaArticulos.Rows(j).Cells(cPrecioV.Name).Value = Format(ExtraeCampo(fila.Item("precio"), 0), "0.00")
                TablaArticulos.Rows(j).Cells(cPrecioN.Name).Value = ""

                ' Rows whose stock is strictly above the minimum get one tint across the eight
                ' current-value columns, and all other rows get the second tint; stock 3 with a
                ' minimum of 3 takes the second one.
                If Stock > ExtraeCampo(fila.Item("stMin"), 0) Then
                    TablaArticulos.Rows(j).Cells(cNArticulo.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cReferencia.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cRefProv.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cArticulo.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cStock.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cStockMin.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cPrecio.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cPrecioV.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                Else
                    TablaArticulos.Rows(j).Cells(cNArticulo.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cReferencia.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cRefProv.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cArticulo.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cStock.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cStockMin.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cPrecio.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cPrecioV.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)

                End If
                i = i + 1

            End If

        Next

        ' EndEdit and DoEvents let the grid finish and repaint before cargado returns to True.
        TablaArticulos.EndEdit()
        Application.DoEvents()
        cargado = True
    End Sub


    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub

    Private Sub btnIncrementar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrementar.Click
        Incrementar()
    End Sub
    ''' <summary>
    ''' Only the new-value columns change, so nothing reaches the database until Regularizar.
    ''' Because cargado is True, these writes set cambiado and enable saving. Nothing happens unless
    ''' the first tab is shown and at least one row is selected.
    ''' </summary>
    Private Sub Incrementar()
        If TabControl1.SelectedIndex = 0 Then
            If TablaArticulos.SelectedRows.Count > 0 Then
                Dim newRow As New DataGridViewRow
                Dim dlgStock As New dlgIncrementarStock
                dlgStock.mostrarMinimos = True
                dlgStock.Owner = Me
                dlgStock.ShowDialog()
                ' The grid is changed only when the dialog reports ok.
                If dlgStock.ok Then
                    If dlgStock.incremento Then
                        For Each newRow In TablaArticulos.SelectedRows
                            ' With incremento the amounts are added to the current values (10.00
                            ' plus 5 gives "15.00"); otherwise the dialog values replace them.
                            newRow.Cells(cNStockAct.Name).Value = Format(CDbl(newRow.Cells(cStock.Name).Value) + dlgStock.incStock, "0.00")
                            newRow.Cells(cNStockMin.Name).Value = Format(CDbl(newRow.Cells(cStockMin.Name).Value) + dlgStock.incStockMin, "0.00")
                        Next
                    Else
                        For Each newRow In TablaArticulos.SelectedRows
                            newRow.Cells(cNStockAct.Name).Value = Format(dlgStock.Stock, "0.00")
                            newRow.Cells(cNStockMin.Name).Value = Format(dlgStock.StockMin, "0.00")
                        Next
                    End If

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the article search. An empty NArticulo leaves the name box alone, and a code that is
    ''' not found in Articulos clears the box.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlgBuscarArt As New dlgBuscarArticulo
        dlgBuscarArt.Owner = Me
        dlgBuscarArt.ShowDialog()

        Dim ds As DataSet
        ' The chosen code is matched exactly, so its own name fills the name box.
        If dlgBuscarArt.NArticulo <> "" Then
            ConsultaSQL("Select NArticulo,Nombre From Articulos Where NArticulo = '" & Replace(dlgBuscarArt.NArticulo, "'", "''") & "' order by NArticulo", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
            Else
                txtArticulo.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' The name box and its search button are visible only while the name filter is checked, and
    ''' Filtrar reads the box only in that state.
    ''' </summary>
    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        If chNombre.Checked Then
            txtArticulo.Visible = True
            btnBuscar.Visible = True
            txtArticulo.Focus()
        Else
            txtArticulo.Visible = False
            btnBuscar.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the range labels and the two bounds only while the stock-range filter is checked.
    ''' </summary>
    Private Sub chStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chStock.CheckedChanged
        If chStock.Checked Then
            lbEntre.Visible = True
            lbY.Visible = True
            stockMin.Visible = True
            StockMax.Visible = True
        Else
            lbEntre.Visible = False
            lbY.Visible = False
            stockMin.Visible = False
            StockMax.Visible = False
        End If
    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged

    End Sub

    ''' <summary>
    ''' The two bounds limit each other, so the range cannot be inverted: raising the lower bound
    ''' lifts the upper bound's minimum.
    ''' </summary>
    Private Sub stockMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stockMin.ValueChanged
        StockMax.Minimum = stockMin.Value
    End Sub

    ''' <summary>
    ''' Lowering the upper bound caps the lower bound's maximum in the same way.
    ''' </summary>
    Private Sub StockMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockMax.ValueChanged
        stockMin.Maximum = StockMax.Value
    End Sub

    ''' <summary>
    ''' Starts editing on a single click, with the cell's text selected so that typing replaces it.
    ''' </summary>
    Private Sub TablaArticulos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellClick
        If TablaArticulos.Rows.Count > 0 Then
            TablaArticulos.BeginEdit(True)
        End If
    End Sub

    ''' <summary>
    ''' Only writes made while cargado is True count as edits; each load sets it to False around its
    ''' own cell writes.
    ''' </summary>
    Private Sub TablaArticulos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellValueChanged
        If cargado Then
            cambiado = True
        End If
    End Sub

    Private Sub TablaMaterias_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If cargado Then
            cambiadoM = True
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Detaches the handlers added in EditingControlShowing once the edit ends.
    ''' </summary>
    Private Sub TablaArticulos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellEndEdit
        If Not EditingControlNum Is Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        If Not EditingControlCar Is Nothing Then RemoveHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
    End Sub

    Private Sub TablaMaterias_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not EditingControlNum Is Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        If Not EditingControlCar Is Nothing Then RemoveHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
    End Sub

    ''' <summary>
    ''' Only the five numeric entry columns get the numeric formatting handler; the column is taken
    ''' from the first selected cell.
    ''' </summary>
    Private Sub TablaArticulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaArticulos.EditingControlShowing
        If TablaArticulos.SelectedCells.Count > 0 Then
            If TablaArticulos.SelectedCells(0).ColumnIndex = cNStockAct.Index Or TablaArticulos.SelectedCells(0).ColumnIndex = cNStockMin.Index Or TablaArticulos.SelectedCells(0).ColumnIndex = cPrecioN.Index Or TablaArticulos.SelectedCells(0).ColumnIndex = cNPrecioV.Index Or TablaArticulos.SelectedCells(0).ColumnIndex = cNPrecioC.Index Then
                EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' The two handlers differ only in the number passed to FormatoTextBox.
    ''' </summary>
    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Opens the lookup with TipoBuscador 3 and copies the chosen name only when Codigo is not
    ''' empty. Filtrar matches families by name with LIKE, not by code.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dlgFamilias As New dlgBuscador

        dlgFamilias.Owner = Me
        dlgFamilias.TipoBuscador = 3
        dlgFamilias.ShowDialog()

        If dlgFamilias.Codigo <> "" Then
            txtFamilia.Text = dlgFamilias.Nombre
        End If
    End Sub

    ''' <summary>
    ''' The family box and its lookup button are visible only while the family filter is checked.
    ''' </summary>
    Private Sub chFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFamilia.CheckedChanged
        If chFamilia.Checked Then
            txtFamilia.Visible = True
            Button1.Visible = True
            txtFamilia.Focus()
        Else
            txtFamilia.Visible = False
            Button1.Visible = False
        End If
    End Sub

    Private Sub txtFamilia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFamilia.TextChanged

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the StockUbicacion rows of each selected article, keyed by the
    ''' value in the row's first cell; Articulos itself is not changed. The grid is refiltered
    ''' whether the answer is Yes or No.
    ''' </summary>
    Private Sub btnEliminarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTarifa.Click

        If TablaArticulos.SelectedRows.Count <= 0 Then Exit Sub

        If MsgBox("Se van a eliminar los registros seleccionados de la tabla de stock de artículos,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each newRow As DataGridViewRow In TablaArticulos.SelectedRows
                EjecutaSQL("Delete StockUbicacion Where NArticulo='" & CStr(newRow.Cells(0).Value) & "'")
            Next
        End If

        Filtrar()

    End Sub


    Private Sub TablaArticulos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellContentClick

    End Sub

    ''' <summary>
    ''' The barcode box is visible only while the barcode filter is checked, and it gets focus ready
    ''' for a scan.
    ''' </summary>
    Private Sub chCodBarras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodBarras.CheckedChanged

        If chCodBarras.Checked Then
            txtCodBarras.Visible = True
            txtCodBarras.Focus()
        Else
            txtCodBarras.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Enter filters at once and then reselects the text, so the next scan or typed code replaces
    ''' it.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            Filtrar()
            txtCodBarras.Focus()
            txtCodBarras.SelectionStart = 0
            txtCodBarras.SelectionLength = txtCodBarras.Text.Length
        End If
    End Sub

    Private Sub txtCodBarras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodBarras.TextChanged

    End Sub

    Private Sub btnImprimirEtiquetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiquetas.Click
        If MsgBox("Se van a imprimir etiquetas de los articulos seleccionados, se imprimirá la cantidad hay en stock. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        End If

    End Sub

    ''' <summary>
    ''' Polls the shared DatosEscaner buffer. The timer stops itself while it works and restarts on
    ''' every exit path, so a slow query cannot overlap the next tick. Outside inventory mode the
    ''' buffer is left untouched.
    ''' </summary>
    Private Sub tmrEscaner_Tick(sender As Object, e As System.EventArgs) Handles tmrEscaner.Tick
        Dim dsDatos As DataSet
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        Dim Stock As Double
        Dim fila As DataGridViewRow
        Dim j As Integer
        Dim i As Integer
        Dim cod As String

        ' The barcode is turned into an article code by LeerCodigoBarrasArticulo. An article
        ' already in the grid only gets its row selected, so scanning it twice adds no second row.
        If DatosEscaner <> "" And chInventario.Checked Then
            cod = LeerCodigoBarrasArticulo(DatosEscaner)

            For Each fila In TablaArticulos.Rows
                If CStr(fila.Cells(cNArticulo.Name).Value) = cod Then
                    fila.Selected = True
                    DatosEscaner = ""
                    tmrEscaner.Enabled = True
                    tmrEscaner.Start()
                    Exit Sub
                End If
            Next

            ' An empty code, meaning the barcode matched no article, is discarded and the grid is
            ' left as it is.
            If cod = "" Then
                DatosEscaner = ""
                tmrEscaner.Enabled = True
                tmrEscaner.Start()
                Exit Sub
            End If

            ' Loads the same columns as RedibujaTablaArticulos, but for this one article only.
            ConsultaSQL("Select Articulos.Stock, Articulos.Precio, Articulos.StockMinimo As stMin,Articulos.CosteSinIva as preCoste,Articulos.Referencia,Articulos.RefAsociada,ARTICULOS.NArticulo AS Cod,Articulos.Nombre AS Art " & _
                   " FROM Articulos " & _
                   " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo" & _
                   " LEFT OUTER JOIN  Familias ON Articulos.NFamilia = Familias.NFamilia " & _
                   " where Articulos.NArticulo='" & Replace(cod, "'", "''") & "' order by Articulos.NArticulo", dsDatos)

            ' The new row is written while cargado is True, so a scanned row also sets cambiado
            ' and enables the regularize button. A code with no Articulos row adds nothing, but
            ' the buffer is still cleared below.
            If dsDatos.Tables(0).Rows.Count > 0 Then

                Dim dFila As DataRow = dsDatos.Tables(0).Rows(0)
                Dim dgRow As DataGridViewRow = New DataGridViewRow
                Stock = ExtraeCampo(dFila.Item("Stock"), 0)

                j = TablaArticulos.Rows.Add
                TablaArticulos.Rows(j).Cells(cNArticulo.Name).Value = ExtraeCampo(dFila.Item("Cod"), "")
                TablaArticulos.Rows(j).Cells(cReferencia.Name).Value = ExtraeCampo(dFila.Item("Referencia"), "")
                TablaArticulos.Rows(j).Cells(cRefProv.Name).Value = ExtraeCampo(dFila.Item("RefAsociada"), "")
                TablaArticulos.Rows(j).Cells(cArticulo.Name).Value = ExtraeCampo(dFila.Item("Art"), "")
                TablaArticulos.Rows(j).Cells(cStock.Name).Value = Format(Stock, "0.00")
                TablaArticulos.Rows(j).Cells(cStockMin.Name).Value = Format(ExtraeCampo(dFila.Item("stMin"), 0), "0.00")
                TablaArticulos.Rows(j).Cells(cNStockAct.Name).Value = ""
                TablaArticulos.Rows(j).Cells(cNStockMin.Name).Value = ""
                TablaArticulos.Rows(j).Cells(cPrecio.Name).Value = Format(ExtraeCampo(dFila.Item("preCoste"), 0), "0.00")
                TablaArticulos.Rows(j).Cells(cPrecioV.Name).Value = Format(ExtraeCampo(dFila.Item("precio"), 0), "0.00")
                TablaArticulos.Rows(j).Cells(cPrecioN.Name).Value = ""

                ' Same tint rule as in RedibujaTablaArticulos: strictly above the minimum takes
                ' the first tint.
                If Stock > ExtraeCampo(dFila.Item("stMin"), 0) Then
                    TablaArticulos.Rows(j).Cells(cNArticulo.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cReferencia.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cRefProv.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cArticulo.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cStock.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cStockMin.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cPrecio.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    TablaArticulos.Rows(j).Cells(cPrecioV.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                Else
                    TablaArticulos.Rows(j).Cells(cNArticulo.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cReferencia.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cRefProv.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cArticulo.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cStock.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cStockMin.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cPrecio.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                    TablaArticulos.Rows(j).Cells(cPrecioV.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)

                End If
            End If
            ' Rebuilds the code list from the grid after each scan so FiltrarInventario can
            ' restore the scanned set after a save. ReDim with the row count gives one slot more
            ' than there are rows; that last slot stays Nothing, which FiltrarInventario's empty
            ' check skips.
            ReDim ArticulosInventario(TablaArticulos.Rows.Count)
            i = 0
            For Each fila In TablaArticulos.Rows
                ArticulosInventario(i) = CStr(fila.Cells(cNArticulo.Name).Value)
                i = i + 1
            Next

            Application.DoEvents()

            ' Clearing the buffer marks the scan as handled, so the next tick waits for new
            ' scanner data.
            DatosEscaner = ""
        End If

        tmrEscaner.Enabled = True
        tmrEscaner.Start()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from ArticulosInventario with one query per stored code, keeping the
    ''' stored order. Before any scan the list is Nothing, and the grid is left empty. Codes that
    ''' are no longer found in Articulos are dropped from the grid.
    ''' </summary>
    Private Sub FiltrarInventario()
        Dim dsFilt As DataSet
        Dim i As Integer = 0
        TablaArticulos.Rows.Clear()
        If ArticulosInventario Is Nothing Then Exit Sub
        ' cargado is set to False only after the empty-list exit, so the early return leaves it
        ' unchanged.
        cargado = False
        Dim cod As String
        Dim Stock As Double
        Dim fila As DataRow
        Dim dFila As DataGridViewRow
        Dim j As Integer

        For i = 0 To ArticulosInventario.Length - 1
            cod = ArticulosInventario(i)
            If cod <> "" Then
                ConsultaSQL("Select Articulos.Stock, Articulos.Precio, Articulos.StockMinimo As stMin,Articulos.CosteSinIva as preCoste,Articulos.Referencia,Articulos.RefAsociada,ARTICULOS.NArticulo AS Cod,Articulos.Nombre AS Art " & _
                                " FROM Articulos " & _
                                " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo" & _
                                " LEFT OUTER JOIN  Familias ON Articulos.NFamilia = Familias.NFamilia " & _
                                " where Articulos.NArticulo='" & Replace(cod, "'", "''") & "' order by Articulos.NArticulo", dsFilt)
                If dsFilt.Tables(0).Rows.Count > 0 Then
                    fila = dsFilt.Tables(0).Rows(0)
                    dFila = New DataGridViewRow
                    Stock = ExtraeCampo(fila.Item("Stock"), 0)

                    j = TablaArticulos.Rows.Add
                    TablaArticulos.Rows(j).Cells(cNArticulo.Name).Value = ExtraeCampo(fila.Item("Cod"), "")
                    TablaArticulos.Rows(j).Cells(cReferencia.Name).Value = ExtraeCampo(fila.Item("Referencia"), "")
                    TablaArticulos.Rows(j).Cells(cRefProv.Name).Value = ExtraeCampo(fila.Item("RefAsociada"), "")
                    TablaArticulos.Rows(j).Cells(cArticulo.Name).Value = ExtraeCampo(fila.Item("Art"), "")
                    TablaArticulos.Rows(j).Cells(cStock.Name).Value = Format(Stock, "0.00")
                    TablaArticulos.Rows(j).Cells(cStockMin.Name).Value = Format(ExtraeCampo(fila.Item("stMin"), 0), "0.00")
                    TablaArticulos.Rows(j).Cells(cNStockAct.Name).Value = ""
                    TablaArticulos.Rows(j).Cells(cNStockMin.Name).Value = ""
                    TablaArticulos.Rows(j).Cells(cPrecio.Name).Value = Format(ExtraeCampo(fila.Item("preCoste"), 0), "0.00")
                    TablaArticulos.Rows(j).Cells(cPrecioV.Name).Value = Format(ExtraeCampo(fila.Item("precio"), 0), "0.00")
                    TablaArticulos.Rows(j).Cells(cPrecioN.Name).Value = ""

                    If Stock > ExtraeCampo(fila.Item("stMin"), 0) Then
                        TablaArticulos.Rows(j).Cells(cNArticulo.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                        TablaArticulos.Rows(j).Cells(cReferencia.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                        TablaArticulos.Rows(j).Cells(cRefProv.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                        TablaArticulos.Rows(j).Cells(cArticulo.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                        TablaArticulos.Rows(j).Cells(cStock.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                        TablaArticulos.Rows(j).Cells(cStockMin.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                        TablaArticulos.Rows(j).Cells(cPrecio.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                        TablaArticulos.Rows(j).Cells(cPrecioV.Name).Style.BackColor = Color.FromArgb(&HFFB0FFB0)
                    Else
                        TablaArticulos.Rows(j).Cells(cNArticulo.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                        TablaArticulos.Rows(j).Cells(cReferencia.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                        TablaArticulos.Rows(j).Cells(cRefProv.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                        TablaArticulos.Rows(j).Cells(cArticulo.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                        TablaArticulos.Rows(j).Cells(cStock.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                        TablaArticulos.Rows(j).Cells(cStockMin.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                        TablaArticulos.Rows(j).Cells(cPrecio.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)
                        TablaArticulos.Rows(j).Cells(cPrecioV.Name).Style.BackColor = Color.FromArgb(&HFFFFB0B0)

                    End If
                End If
            End If

        Next


        cargado = True
    End Sub

    ''' <summary>
    ''' Inventory mode hides the filter group, because the grid is then filled from scans instead of
    ''' filters.
    ''' </summary>
    Private Sub chInventario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chInventario.CheckedChanged
        If chInventario.Checked Then
            GroupBox1.Visible = False
        Else
            GroupBox1.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Listado del stock de los artículos que muestra la tabla, con el filtro aplicado. Valorado
    ''' añade el importe del stock a precio de coste.
    ''' </summary>
    Private Sub Imprimir()
        Dim Datos As New DataSetImp
        Dim fila As DataGridViewRow
        Dim Listado As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Each grid row becomes one report row. The value column is current stock times cost
        ' price, rounded to two decimals; for example, "4.00" and "2.50" give 10. Both cells hold
        ' numbers formatted by this form, so CDbl can parse them back.
        For Each fila In TablaArticulos.Rows
            Datos.Stock.AddStockRow(CStr(fila.Cells(cNArticulo.Name).Value), CStr(fila.Cells(cReferencia.Name).Value), CStr(fila.Cells(cArticulo.Name).Value), "", "", "", CStr(fila.Cells(cStock.Name).Value), CStr(fila.Cells(cStockMin.Name).Value), CStr(fila.Cells(cNStockAct.Name).Value), CStr(fila.Cells(cNStockMin.Name).Value), CStr(fila.Cells(cPrecio.Name).Value), CStr(fila.Cells(cNPrecioC.Name).Value), Math.Round(CDbl(fila.Cells(cStock.Name).Value) * CDbl(fila.Cells(cPrecio.Name).Value), 2), "", CStr(fila.Cells(cRefProv.Name).Value))
        Next

        ' The answer only chooses the report layout; both layouts take the same data set.
        If MsgBox("¿Desea imprimir el listado valorado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Listado = New StockArticulosValorado
        Else
            Listado = New StockArticulos
        End If
        Listado.SetDataSource(Datos)

        ' The preview window shows the report modally and returns when it is closed.
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Listado
        Pantalla.ShowDialog()
    End Sub
End Class
