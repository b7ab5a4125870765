''' <summary>
''' Maintains sale prices and margins for articles grouped in a three-level tree of families,
''' subfamilies and groups. The tree is filled one level at a time as nodes are selected. Each
''' node's text carries its code, name and margin suffix, and the code later reads the key back from
''' it by position. From a selected node the form can edit that level's margin, recompute stored
''' prices for every inheriting article in bulk, or load its articles into a grid. In the grid's
''' edit mode each finished cell edit recalculates the dependent price or margin cells through
''' Calculo and marks the row, and saving writes only marked rows before the grid is reloaded.
''' </summary>
Public Class dlgFamiliasActPrecios
    ''' <summary>
    ''' cargandoTabla is True while GeneraTablaArticulos fills the grid, so CellEndEdit neither
    ''' marks rows nor recalculates them then. bloq is True only while Calculo runs; during that
    ''' time CargaMargenFamilia and the Not bloq checks in the edit handlers skip their work.
    ''' </summary>
    Dim cargandoTabla, bloq As Boolean
    ''' <summary>
    ''' Editing control of the numeric cell being edited. EditingControlShowing attaches the
    ''' TextChanged formatter to it and CellEndEdit detaches it, so the grid's reused text box never
    ''' carries the formatter to other columns or collects duplicate subscriptions.
    ''' </summary>
    Dim TextodgArticulos As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal, e.g. d'or becomes
    ''' d''or; every key built from tree text or grid cells passes through here.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return Replace(CStr(valor), "'", "''")
    End Function

    Private Sub dlgFamiliasActPrecios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)
            ' Shares ConfigurarMargen with the margin menu item, so both act on whichever node is
            ' selected in the tree.
            Case 113 '-> F2
                ConfigurarMargen()
        End Select
    End Sub

    Private Sub dlgFamiliasActPrecios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Combos are filled before anything else so the grid's combo columns hold the exact labels
        ' that later comparisons expect. Only the family level is loaded here; deeper levels
        ' arrive on selection.
        CargarCombos()
        RedibujaArbol()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' These items feed the grid's combo columns. The same strings are compared literally in
    ''' GeneraTablaArticulos, CellEndEdit, HabilitarColumnas, Calculo and GuardarCambios, so
    ''' renaming one here breaks each of those matches. The update-type labels are listed in the
    ''' order of the TipoActualizacion codes 0 to 3 they map to.
    ''' </summary>
    Private Sub CargarCombos()
        'Calculo Margen
        cTipoCalculo.Items.Add("Rspcto. Neto")
        cTipoCalculo.Items.Add("Rspcto. Pvp")
        'Tipo Actualizacion
        cTipoAct.Items.Add("Hered. Margen")
        cTipoAct.Items.Add("Fijar Margen")
        cTipoAct.Items.Add("Fijar PVP")
        cTipoAct.Items.Add("PVP Recom. a PVP")
    End Sub

    ''' <summary>
    ''' Rebuilds the root level with one node per family, ordered by NFamilia. The tree is hidden
    ''' during the rebuild, and any subfamily or group nodes already loaded are discarded with their
    ''' parents.
    ''' </summary>
    Private Sub RedibujaArbol()
        Dim Dt As DataSet
        Arbol.Visible = False
        Arbol.CollapseAll()
        Arbol.Nodes.Clear()
        ' ConsultaSQL fills Dt with the result; only Tables(0) is read below.
        ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,AplicarMargen,Margen FROM Familias   " & _
        "Order By Familias.NFamilia", Dt)
        For Each Row As DataRow In Dt.Tables(0).Rows
            Dim Nodo As New TreeNode
            Dim Margen As String
            ' Image index 18 marks a family node. AfterSelect, btnVerArticulos, btnRevisar and
            ' ConfigurarMargen branch on 18, 15 and 19 to tell family, subfamily and group apart,
            ' so the indices drive the logic and are not only icons.
            Nodo.ImageIndex = 18
            ' AplicarMargen decides whether the |OK tag appears; False is the fallback given to
            ' ExtraeCampo for this column.
            Dim Aplicar As Boolean = ExtraeCampo(Row("AplicarMargen"), False)
            If Aplicar Then
                Margen = "## ( " & ExtraeCampo(Row("Margen"), 0) & "%|OK )"
            Else
                Margen = "## ( " & ExtraeCampo(Row("Margen"), 0) & "% )"
            End If
            ' Text is code, " - ", trimmed name, then the margin suffix, e.g. family 01 with
            ' margin 10 and AplicarMargen set reads "01 - Name## ( 10%|OK )". Later code takes the
            ' code back as the leading characters and ConfigurarMargen splits on # to replace the
            ' suffix, so this layout must be kept.
            Nodo.Text = Row("NFamilia") & " - " & CType(Row("Nombre"), String).Trim & Margen
            Arbol.Nodes.Add(Nodo)
        Next
        Arbol.Visible = True
    End Sub


    ''' <summary>
    ''' Selecting a family loads its subfamilies and selecting a subfamily loads its groups; group
    ''' nodes (19) load nothing. Every selection reloads from the database, replacing that node's
    ''' children.
    ''' </summary>
    Private Sub Arbol_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol.AfterSelect
        Select Case e.Node.ImageIndex
            Case 18
                CargarSubFamilia(e.Node.Index)
            Case 15
                ' A subfamily node's parent is a root node, so Parent.Index is its position in
                ' Arbol.Nodes.
                CargarGrupo(e.Node.Parent.Index, e.Node.Index)
        End Select
    End Sub


    ''' <summary>
    ''' i is the family's position among the root nodes, as passed by AfterSelect.
    ''' </summary>
    Private Sub CargarSubFamilia(ByVal i As Integer)
        Dim Dt As DataSet
        Dim NFamilia As String
        ' The family code is read as the first two characters of the node text, so family codes
        ' are taken to be two characters long.
        NFamilia = Mid(Arbol.Nodes(i).Text, 1, 2)
        ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,AplicarMargen,Margen FROM Subfamilias " & _
                      "WHERE Subfamilias.NFamilia='" & TextoSQL(NFamilia) & "'  " & _
                      "ORDER BY NSubfamilia", Dt)
        ' Existing children are cleared first so that selecting the node again does not duplicate
        ' them.
        Arbol.Nodes(i).Nodes.Clear()
        For Each Row As DataRow In Dt.Tables(0).Rows
            Dim Nodo As New TreeNode
            Nodo.ImageIndex = 15
            Dim Margen As String
            Dim Aplicar As Boolean = ExtraeCampo(Row("AplicarMargen"), False)
            If Aplicar Then
                Margen = "## ( " & ExtraeCampo(Row("Margen"), 0) & "%|OK )"
            Else
                Margen = "## ( " & ExtraeCampo(Row("Margen"), 0) & "% )"
            End If
            ' Same layout as the family nodes, with the four-character subfamily code at the start
            ' that CargarGrupo and later methods read back.
            Nodo.Text = Row("NSubfamilia") + " - " + CType(Row("Nombre"), String).Trim & Margen
            Arbol.Nodes(i).Nodes.Add(Nodo)
        Next
    End Sub


    ''' <summary>
    ''' i is the family's root index and j the subfamily's index under it; together they locate the
    ''' subfamily node whose groups are loaded and replaced.
    ''' </summary>
    Private Sub CargarGrupo(ByVal i As Integer, ByVal j As Integer)
        Dim Dt As DataSet
        Dim NSubFamilia As String
        ' Subfamily codes are read as the first four characters of the node text.
        NSubFamilia = Mid(Arbol.Nodes(i).Nodes(j).Text, 1, 4)
        ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,AplicarMargen,Margen FROM Grupos " & _
                    " WHERE Grupos.NSubFamilia='" & TextoSQL(NSubFamilia) & "' " & _
                    "ORDER BY Grupos.NGrupo", Dt)
        Arbol.Nodes(i).Nodes(j).Nodes.Clear()
        For Each Row As DataRow In Dt.Tables(0).Rows
            Dim Nodo As New TreeNode
            ' Image index 19 marks group nodes; their codes are read back later as the first six
            ' characters of the text.
            Nodo.ImageIndex = 19
            Dim Margen As String
            Dim Aplicar As Boolean = ExtraeCampo(Row("AplicarMargen"), False)
            If Aplicar Then
                Margen = "## ( " & ExtraeCampo(Row("Margen"), 0) & "%|OK )"
            Else
                Margen = "## ( " & ExtraeCampo(Row("Margen"), 0) & "% )"
            End If
            Nodo.Text = Row("NGrupo") + " - " + CType(Row("Nombre"), String).Trim & Margen
            Arbol.Nodes(i).Nodes(j).Nodes.Add(Nodo)
        Next
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    Private Sub Arbol_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles Arbol.NodeMouseClick
    End Sub

    ''' <summary>
    ''' Loads every article that matches the given family, and optionally the subfamily and group,
    ''' into dgArticulos; an empty subfamily or group argument drops that filter. Prices and margins
    ''' are shown with four decimals. The loaded price and margin % are also kept in the cells' Tag
    ''' so CellEndEdit can restore them when the update type changes.
    ''' </summary>
    Private Sub GeneraTablaArticulos(ByVal NFamilia As String, ByVal NSubfamilia As String, ByVal NGrupo As String)
        Dim Dt As DataSet
        Dim Dr As DataRow
        Dim Where As String
        'Montamos el Where
        Where = " and Articulos.NFamilia='" & TextoSQL(NFamilia) & "'"
        If NSubfamilia <> "" Then
            Where = Where & " and Articulos.NSubfamilia='" & TextoSQL(NSubfamilia) & "'"
        Else
            Where = Where & ""
        End If
        If NGrupo <> "" Then
            Where = Where & " and Articulos.NGrupo='" & TextoSQL(NGrupo) & "'"
        Else
            Where = Where & ""
        End If

        '-. Barra de progreso
        Barra.Maximum = 1000
        ' While the query runs, tmrBarra drives the bar against a maximum of 1000 and wraps it to
        ' 0 at the top, as a busy indicator. Meanwhile the grid is hidden and the loading label is
        ' shown.
        Barra.Value = 0
        tmrBarra.Stop()
        tmrBarra.Enabled = False
        lbCargando.Visible = True
        dgArticulos.Visible = False
        ' DoEvents repaints the label and the hidden grid before the blocking query starts.
        Application.DoEvents()
        tmrBarra.Enabled = True
        tmrBarra.Start()

        ConsultaSQL("SELECT DISTINCT Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,Precio,Articulos.Beneficio1,Articulos.Beneficio,Articulos.PvpRecomendado,Articulos.TipoActualizacion,Articulos.CalculoMargenPvp FROM Articulos WHERE 1=1 " & Where, Dt)

        '-. Barra de progreso
        tmrBarra.Stop()
        ' Once the query returns, the bar is re-ranged to the row count and counts real rows. With
        ' zero rows the maximum is 0 and the loop is skipped.
        tmrBarra.Enabled = False
        ' Set before clearing and adding rows so CellEndEdit ignores grid changes during the fill;
        ' it is reset after the loop.
        cargandoTabla = True
        dgArticulos.Rows.Clear()
        Barra.Maximum = Dt.Tables(0).Rows.Count
        Barra.Value = 0
        Application.DoEvents()
        For Each Dr In Dt.Tables(0).Rows
            dgArticulos.Rows.Add()
            ' Every cell is written to the last row, the one just added; columns are looked up by
            ' the designer column's Name.
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = ExtraeCampo(Dr("Referencia"), "")
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNArticulo.Name).Value = ExtraeCampo(Dr("NArticulo"), "")
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cConcepto.Name).Value = ExtraeCampo(Dr("Nombre"), "")
            ' A true CalculoMargenPvp shows as "Rspcto. Pvp" and anything else as "Rspcto. Neto";
            ' GuardarCambios applies the reverse mapping when writing back.
            If ExtraeCampo(Dr("CalculoMargenPvp"), False) Then
                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp"
            Else
                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoCalculo.Name).Value = "Rspcto. Neto"
            End If


            Dim tipo
            ' Codes 0 to 3 map to the four update-type labels; the fallback is 0, and any other
            ' code leaves the cell empty.
            tipo = ExtraeCampo(Dr("TipoActualizacion"), 0)
            If tipo = 0 Then
                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Hered. Margen"
            ElseIf tipo = 1 Then
                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Fijar Margen"
            ElseIf tipo = 2 Then
                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "Fijar PVP"
            ElseIf tipo = 3 Then
                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoAct.Name).Value = "PVP Recom. a PVP"
            End If
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(ExtraeCampo(Dr("Precio"), 0), "0.0000")
            ' Tag keeps the loaded price as formatted text. CellEndEdit and HabilitarColumnas put
            ' it back when the row switches to Fijar PVP, and a switch to PVP Recom. a PVP
            ' overwrites it with the price being replaced.
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Tag = Format(ExtraeCampo(Dr("Precio"), 0), "0.0000")
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioNeto.Name).Value = Format(ExtraeCampo(Dr("CosteSinIVA"), 0), "0.0000")
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Value = Format(ExtraeCampo(Dr("Beneficio1"), 0), "0.0000")
            ' The loaded margin % goes into Tag for the matching restore when the row switches to
            ' Fijar Margen.
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenPorc.Name).Tag = Format(ExtraeCampo(Dr("Beneficio1"), 0), "0.0000")
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(Dr("Beneficio"), 0), "0.0000")
            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioRec.Name).Value = Format(ExtraeCampo(Dr("PvpRecomendado"), 0), "0.0000")

            ' The guard keeps Value from exceeding Maximum, which ProgressBar rejects with an
            ' exception.
            If Barra.Value < Barra.Maximum Then Barra.Value += 1
            ' DoEvents on each row keeps the window painting and the bar moving during long loads.
            Application.DoEvents()
        Next
        cargandoTabla = False
        lbCargando.Visible = False
        dgArticulos.Visible = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs only while tmrBarra is started around a query. The bar climbs to its maximum and
    ''' restarts from 0, so it shows activity rather than real progress.
    ''' </summary>
    Private Sub tmrBarra_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBarra.Tick
        If Barra.Value < Barra.Maximum Then
            Barra.Value += 1
        Else
            Barra.Value = 0
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads the grid for the selected node's scope and leaves it in view mode. Revising, saving
    ''' and cancelling also trigger it through PerformClick.
    ''' </summary>
    Private Sub btnVerArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerArticulos.Click
        If Arbol.SelectedNode Is Nothing Then Exit Sub
        Select Case Arbol.SelectedNode.ImageIndex
            Case 18
                ' A family node passes only its own two-character code.
                GeneraTablaArticulos(Mid(Arbol.SelectedNode.Text, 1, 2), "", "")
                HabilitarTabla(False)
            Case 15
                ' For a subfamily node the family code is the first two characters of the
                ' subfamily's own text, so this filter relies on subfamily codes beginning with
                ' their family's code. Locating the node by Parent.Index and Index resolves to the
                ' selected node itself.
                GeneraTablaArticulos(Mid(Arbol.SelectedNode.Text, 1, 2), Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 4), "")
                HabilitarTabla(False)
            Case 19
                ' For a group node the family code again comes from the group text's first two
                ' characters. The subfamily's four characters and the group's six come from
                ' walking up through Parent.Parent.Index and Parent.Index.
                GeneraTablaArticulos(Mid(Arbol.SelectedNode.Text, 1, 2), Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Parent.Index).Nodes(Arbol.SelectedNode.Parent.Index).Text, 1, 4), Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Parent.Index).Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 6))
                HabilitarTabla(False)
        End Select

    End Sub

    ''' <summary>
    ''' Switches between view mode (False) and edit mode (True). In edit mode the six price and
    ''' margin columns become editable and Guardar and Cancelar are enabled. Modificar,
    ''' btnVerArticulos, the toolbar and the tree are disabled, so the loaded articles cannot be
    ''' replaced while edits are pending.
    ''' </summary>
    Private Sub HabilitarTabla(ByVal Activo As Boolean)
        dgArticulos.Columns(cTipoCalculo.Name).ReadOnly = Not Activo
        dgArticulos.Columns(cTipoAct.Name).ReadOnly = Not Activo
        dgArticulos.Columns(cPrecio.Name).ReadOnly = Not Activo
        dgArticulos.Columns(cPrecioNeto.Name).ReadOnly = Not Activo
        dgArticulos.Columns(cMargenPorc.Name).ReadOnly = Not Activo
        dgArticulos.Columns(cMargenEur.Name).ReadOnly = Not Activo

        btnModificar.Enabled = Not Activo
        btnGuardar.Enabled = Activo
        btnCancelar.Enabled = Activo

        btnVerArticulos.Enabled = Not Activo
        ToolStrip1.Enabled = Not Activo
        Arbol.Enabled = Not Activo
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Bulk revision. It takes the selected level's own margin, provided AplicarMargen is set, and
    ''' rewrites Precio, Beneficio1 and Beneficio for every article at that level whose
    ''' TipoActualizacion is null or 0. The three branches differ only in the table and code length:
    ''' family two characters, subfamily four, group six. Afterwards the user may reload the grid to
    ''' check the result.
    ''' </summary>
    Private Sub btnRevisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevisar.Click
        If Arbol.SelectedNode Is Nothing Then Exit Sub
        Dim Dt As DataSet
        Dim Dr As DataRow
        Dim margen As Double
        Dim nuevoPvp As Double

        Select Case Arbol.SelectedNode.ImageIndex
            Case 18
                ' Reads the family's stored margin settings. A missing row, or AplicarMargen off,
                ' stops the revision with a message before anything is written.
                ConsultaSQL("Select AplicarMargen,Margen from Familias Where NFamilia='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Index).Text, 1, 2)) & "'", Dt)
                If Dt.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(Dt.Tables(0).Rows(0)("AplicarMargen"), False) Then
                        margen = ExtraeCampo(Dt.Tables(0).Rows(0)("Margen"), 0)
                    Else
                        MsgBox("La familia seleccionada no tiene configurada la aplicación del margen.", vbExclamation + vbOKOnly)
                        Exit Sub
                    End If
                Else
                    MsgBox("La familia seleccionada no es valida, seleccione otra", vbExclamation + vbOKOnly)
                    Exit Sub

                End If

                ' Nothing is written unless the user confirms.
                If MsgBox("Se van a revisar los precios para la familia " & Arbol.Nodes(Arbol.SelectedNode.Index).Text & ", ¿Desea Continuar?", vbYesNo) = vbNo Then Exit Sub
                '-. Barra de progreso
                tmrBarra.Enabled = False
                ' The timer animates the bar while the article query runs; after that it is
                ' stopped and the bar counts processed articles.
                tmrBarra.Stop()
                lbCargando.Text = "Revisando Precios de Artículos ..."
                lbCargando.Visible = True
                dgArticulos.Visible = False

                Dim Costeic As Double
                Dim Antes As Double

                Application.DoEvents()
                tmrBarra.Enabled = True
                tmrBarra.Start()

                ' Only articles whose TipoActualizacion is null or '0' are selected, so articles
                ' with a fixed margin or fixed price keep their values. Articles are matched on
                ' their NFamilia column.
                ConsultaSQL("SELECT Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,Precio,Articulos.Beneficio1,Articulos.Beneficio,Articulos.PvpRecomendado,Articulos.TipoActualizacion,Articulos.CalculoMargenPvp FROM Articulos WHERE isNull(TipoActualizacion,'0')='0' and NFamilia='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Index).Text, 1, 2)) & "'", Dt)

                '-. Barra de progreso
                tmrBarra.Stop()
                tmrBarra.Enabled = False
                Barra.Maximum = Dt.Tables(0).Rows.Count
                Barra.Value = 0
                For Each Dr In Dt.Tables(0).Rows
                    ' A true CalculoMargenPvp means the margin is a share of the sale price:
                    ' Precio = cost / (1 - margin/100). With cost 80 and margin 20 this gives 100,
                    ' and Beneficio becomes 20.
                    If ExtraeCampo(Dr("CalculoMargenPvp"), False) Then
                        Costeic = ExtraeCampo(Dr("CosteSinIva"), 0)

                        ' A margin of exactly 100 would divide by zero, so in this branch such
                        ' articles are left unchanged.
                        If margen <> 100 Then
                            nuevoPvp = Costeic / (1 - (margen / 100))
                            Antes = nuevoPvp - Costeic
                            ' Numbers become text under the current culture, so any decimal comma
                            ' is replaced by a point for the SQL. Beneficio1 stores the margin %
                            ' used and Beneficio the money margin.
                            EjecutaSQL("Update Articulos set Precio='" & Replace(nuevoPvp, ",", ".") & "' , Beneficio1='" & Replace(margen, ",", ".") & "', Beneficio='" & Replace(Antes, ",", ".") & "' Where NArticulo='" & TextoSQL(ExtraeCampo(Dr("Narticulo"), "")) & "'")
                        End If
                    Else
                        ' Otherwise the margin is a markup on cost: Precio = cost * (1 +
                        ' margin/100). With cost 80 and margin 20 this gives 96, and Beneficio
                        ' becomes 16.
                        Costeic = ExtraeCampo(Dr("CosteSinIva"), 0)
                        nuevoPvp = Costeic * (1 + (margen / 100))
                        Antes = nuevoPvp - Costeic
                        EjecutaSQL("Update Articulos set Precio='" & Replace(nuevoPvp, ",", ".") & "' , Beneficio1='" & Replace(margen, ",", ".") & "', Beneficio='" & Replace(Antes, ",", ".") & "' Where NArticulo='" & TextoSQL(ExtraeCampo(Dr("Narticulo"), "")) & "'")
                    End If
                    If Barra.Value < Barra.Maximum Then Barra.Value += 1
                    Application.DoEvents()
                Next
                ' Restores the grid and puts back the label text that GeneraTablaArticulos shows
                ' while loading.
                lbCargando.Visible = False
                lbCargando.Text = "Cargando Articulos ..."
                dgArticulos.Visible = True
                Application.DoEvents()
                ' PerformClick reloads the grid through btnVerArticulos_Click for the node still
                ' selected, showing the revised prices.
                If MsgBox("¿Desea cargar los artículos de esta familia para comprobar la actualización?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    btnVerArticulos.PerformClick()
                End If
            Case 15
                ' Subfamily branch: the same flow, using the four-character code looked up in
                ' Subfamilias.
                ConsultaSQL("Select AplicarMargen,Margen from Subfamilias Where  NSubfamilia='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 4)) & "'", Dt)
                If Dt.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(Dt.Tables(0).Rows(0)("AplicarMargen"), False) Then
                        margen = ExtraeCampo(Dt.Tables(0).Rows(0)("Margen"), 0)
                    Else
                        MsgBox("La familia seleccionada no tiene configurada la aplicación del margen.", vbExclamation + vbOKOnly)
                        Exit Sub
                    End If
                Else
                    MsgBox("La familia seleccionada no es valida, seleccione otra", vbExclamation + vbOKOnly)
                    Exit Sub

                End If

                If MsgBox("Se van a revisar los precios para la subfamilia " & Arbol.Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text & ", ¿Desea Continuar?", vbYesNo) = vbNo Then Exit Sub
                '-. Barra de progreso
                tmrBarra.Enabled = False
                tmrBarra.Stop()
                lbCargando.Text = "Revisando Precios de Artículos ..."
                lbCargando.Visible = True
                dgArticulos.Visible = False

                Dim Costeic As Double
                Dim Antes As Double

                Application.DoEvents()
                tmrBarra.Enabled = True
                tmrBarra.Start()

                ' Articles are filtered by their NSubfamilia column alone.
                ConsultaSQL("SELECT Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,Precio,Articulos.Beneficio1,Articulos.Beneficio,Articulos.PvpRecomendado,Articulos.TipoActualizacion,Articulos.CalculoMargenPvp FROM Articulos WHERE isNull(TipoActualizacion,'0')='0' and NSubfamilia='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 4)) & "'", Dt)

                '-. Barra de progreso
                tmrBarra.Stop()
                tmrBarra.Enabled = False
                Barra.Maximum = Dt.Tables(0).Rows.Count
                Barra.Value = 0
                For Each Dr In Dt.Tables(0).Rows
                    If ExtraeCampo(Dr("CalculoMargenPvp"), False) Then
                        Costeic = ExtraeCampo(Dr("CosteSinIva"), 0)

                        If margen <> 100 Then
                            nuevoPvp = Costeic / (1 - (margen / 100))
                            Antes = nuevoPvp - Costeic
                            EjecutaSQL("Update Articulos set Precio='" & Replace(nuevoPvp, ",", ".") & "' , Beneficio1='" & Replace(margen, ",", ".") & "', Beneficio='" & Replace(Antes, ",", ".") & "' Where NArticulo='" & TextoSQL(ExtraeCampo(Dr("Narticulo"), "")) & "'")
                        End If
                    Else
                        Costeic = ExtraeCampo(Dr("CosteSinIva"), 0)
                        nuevoPvp = Costeic * (1 + (margen / 100))
                        Antes = nuevoPvp - Costeic
                        EjecutaSQL("Update Articulos set Precio='" & Replace(nuevoPvp, ",", ".") & "' , Beneficio1='" & Replace(margen, ",", ".") & "', Beneficio='" & Replace(Antes, ",", ".") & "' Where NArticulo='" & TextoSQL(ExtraeCampo(Dr("Narticulo"), "")) & "'")
                    End If
                    If Barra.Value < Barra.Maximum Then Barra.Value += 1
                    Application.DoEvents()
                Next
                lbCargando.Visible = False
                lbCargando.Text = "Cargando Articulos ..."
                dgArticulos.Visible = True
                Application.DoEvents()
                If MsgBox("¿Desea cargar los artículos de esta subfamilia para comprobar la actualización?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    btnVerArticulos.PerformClick()
                End If
            Case 19
                ' Group branch: the same flow, using the six-character group code looked up in
                ' Grupos.
                ConsultaSQL("Select AplicarMargen,Margen from Grupos Where  NGrupo='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Parent.Index).Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 6)) & "'", Dt)
                If Dt.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(Dt.Tables(0).Rows(0)("AplicarMargen"), False) Then
                        margen = ExtraeCampo(Dt.Tables(0).Rows(0)("Margen"), 0)
                    Else
                        MsgBox("La familia seleccionada no tiene configurada la aplicación del margen.", vbExclamation + vbOKOnly)
                        Exit Sub
                    End If
                Else
                    MsgBox("La familia seleccionada no es valida, seleccione otra", vbExclamation + vbOKOnly)
                    Exit Sub

                End If

                If MsgBox("Se van a revisar los precios para el grupo " & Arbol.Nodes(Arbol.SelectedNode.Parent.Parent.Index).Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text & ", ¿Desea Continuar?", vbYesNo) = vbNo Then Exit Sub
                '-. Barra de progreso
                tmrBarra.Enabled = False
                tmrBarra.Stop()
                lbCargando.Text = "Revisando Precios de Artículos ..."
                lbCargando.Visible = True
                dgArticulos.Visible = False

                Dim Costeic As Double
                Dim Antes As Double

                Application.DoEvents()
                tmrBarra.Enabled = True
                tmrBarra.Start()

                ' Articles are filtered by their NGrupo column alone.
                ConsultaSQL("SELECT Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,Precio,Articulos.Beneficio1,Articulos.Beneficio,Articulos.PvpRecomendado,Articulos.TipoActualizacion,Articulos.CalculoMargenPvp FROM Articulos WHERE  isNull(TipoActualizacion,'0')='0' and NGrupo='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Parent.Index).Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 6)) & "'", Dt)

                '-. Barra de progreso
                tmrBarra.Stop()
                tmrBarra.Enabled = False
                Barra.Maximum = Dt.Tables(0).Rows.Count
                Barra.Value = 0
                For Each Dr In Dt.Tables(0).Rows
                    If ExtraeCampo(Dr("CalculoMargenPvp"), False) Then
                        Costeic = ExtraeCampo(Dr("CosteSinIva"), 0)

                        If margen <> 100 Then
                            nuevoPvp = Costeic / (1 - (margen / 100))
                            Antes = nuevoPvp - Costeic
                            EjecutaSQL("Update Articulos set Precio='" & Replace(nuevoPvp, ",", ".") & "' , Beneficio1='" & Replace(margen, ",", ".") & "', Beneficio='" & Replace(Antes, ",", ".") & "' Where NArticulo='" & TextoSQL(ExtraeCampo(Dr("Narticulo"), "")) & "'")
                        End If
                    Else
                        Costeic = ExtraeCampo(Dr("CosteSinIva"), 0)
                        nuevoPvp = Costeic * (1 + (margen / 100))
                        Antes = nuevoPvp - Costeic
                        EjecutaSQL("Update Articulos set Precio='" & Replace(nuevoPvp, ",", ".") & "' , Beneficio1='" & Replace(margen, ",", ".") & "', Beneficio='" & Replace(Antes, ",", ".") & "' Where NArticulo='" & TextoSQL(ExtraeCampo(Dr("Narticulo"), "")) & "'")
                    End If
                    If Barra.Value < Barra.Maximum Then Barra.Value += 1
                    Application.DoEvents()
                Next
                lbCargando.Visible = False
                lbCargando.Text = "Cargando Articulos ..."
                dgArticulos.Visible = True
                Application.DoEvents()
                If MsgBox("¿Desea cargar los artículos de este grupo para comprobar la actualización?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    btnVerArticulos.PerformClick()
                End If
        End Select

    End Sub
    Private Sub AplicarMargenAArticulosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ModificarMargenF2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarMargenF2ToolStripMenuItem.Click
        ConfigurarMargen()
    End Sub

    Private Sub ModificarMargenF2ToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModificarMargenF2ToolStripMenuItem.MouseUp
    End Sub

    ''' <summary>
    ''' Opens dlgMargenFamilia preloaded with the selected node's stored margin and AplicarMargen,
    ''' or 0 and False when the row is missing. After an accepted dialog it writes both values back
    ''' to the matching table and rewrites the node's margin suffix. The margin is written as text
    ''' with a decimal point, and AplicarMargen as the literal 'True' or 'False'.
    ''' </summary>
    Private Sub ConfigurarMargen()
        If Arbol.SelectedNode Is Nothing Then Exit Sub
        ' frm.margen, frm.aplicar and frm.ok carry the values to and from the dialog; frm.ok is
        ' read after ShowDialog returns to decide whether to save.
        Dim frm As New dlgMargenFamilia
        frm.Owner = Me
        Dim Dt As DataSet
        Select Case Arbol.SelectedNode.ImageIndex
            Case 18
                ConsultaSQL("Select AplicarMargen,Margen from Familias Where NFamilia='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Index).Text, 1, 2)) & "'", Dt)
                If Dt.Tables(0).Rows.Count > 0 Then
                    frm.margen = ExtraeCampo(Dt.Tables(0).Rows(0)("Margen"), 0)
                    frm.aplicar = ExtraeCampo(Dt.Tables(0).Rows(0)("AplicarMargen"), False)
                Else
                    frm.margen = 0
                    frm.aplicar = False
                End If
            Case 15
                ConsultaSQL("Select AplicarMargen,Margen from Subfamilias Where NSubfamilia='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 4)) & "'", Dt)
                If Dt.Tables(0).Rows.Count > 0 Then
                    frm.margen = ExtraeCampo(Dt.Tables(0).Rows(0)("Margen"), 0)
                    frm.aplicar = ExtraeCampo(Dt.Tables(0).Rows(0)("AplicarMargen"), False)
                Else
                    frm.margen = 0
                    frm.aplicar = False
                End If

            Case 19
                ConsultaSQL("Select AplicarMargen,Margen from Grupos Where NGrupo='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Parent.Index).Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 6)) & "'", Dt)
                If Dt.Tables(0).Rows.Count > 0 Then
                    frm.margen = ExtraeCampo(Dt.Tables(0).Rows(0)("Margen"), 0)
                    frm.aplicar = ExtraeCampo(Dt.Tables(0).Rows(0)("AplicarMargen"), False)
                Else
                    frm.margen = 0
                    frm.aplicar = False
                End If

        End Select
        ' ShowDialog blocks until the dialog closes; the selected node is checked again before it
        ' is used.
        frm.ShowDialog()
        If frm.ok Then
            If Not Arbol.SelectedNode Is Nothing Then
                Select Case Arbol.SelectedNode.ImageIndex
                    Case 18
                        EjecutaSQL("Update Familias set Margen='" & Replace(frm.margen, ",", ".") & "', AplicarMargen='" & IIf(frm.aplicar, "True", "False") & "' Where NFamilia='" & TextoSQL(Mid(Arbol.SelectedNode.Text, 1, 2)) & "'")
                        If frm.aplicar Then
                            ' Split("#")(0) keeps the text before the first #, which is the code
                            ' and name, and a fresh suffix is appended. "01 - Name## ( 10% )" with
                            ' margin 12 applied becomes "01 - Name## ( 12.00%|OK )", since Format
                            ' gives two decimals.
                            Arbol.SelectedNode.Text = Arbol.SelectedNode.Text.Split("#")(0) & "## ( " & Format(frm.margen, "0.00") & "%|OK )"
                        Else
                            Arbol.SelectedNode.Text = Arbol.SelectedNode.Text.Split("#")(0) & "## ( " & Format(frm.margen, "0.00") & "% )"
                        End If
                    Case 15
                        ' The subfamily key is read from the node reached by Parent.Index and
                        ' Index, which is the selected node.
                        EjecutaSQL("Update SubFamilias set Margen='" & Replace(frm.margen, ",", ".") & "', AplicarMargen='" & IIf(frm.aplicar, "True", "False") & "' Where NSubFamilia='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 4)) & "'")
                        If frm.aplicar Then
                            Arbol.SelectedNode.Text = Arbol.SelectedNode.Text.Split("#")(0) & "## ( " & Format(frm.margen, "0.00") & "%|OK )"
                        Else
                            Arbol.SelectedNode.Text = Arbol.SelectedNode.Text.Split("#")(0) & "## ( " & Format(frm.margen, "0.00") & "% )"
                        End If
                    Case 19
                        EjecutaSQL("Update Grupos set Margen='" & Replace(frm.margen, ",", ".") & "', AplicarMargen='" & IIf(frm.aplicar, "True", "False") & "' Where NGrupo='" & TextoSQL(Mid(Arbol.Nodes(Arbol.SelectedNode.Parent.Parent.Index).Nodes(Arbol.SelectedNode.Parent.Index).Nodes(Arbol.SelectedNode.Index).Text, 1, 6)) & "'")
                        If frm.aplicar Then
                            Arbol.SelectedNode.Text = Arbol.SelectedNode.Text.Split("#")(0) & "## ( " & Format(frm.margen, "0.00") & "%|OK )"
                        Else
                            Arbol.SelectedNode.Text = Arbol.SelectedNode.Text.Split("#")(0) & "## ( " & Format(frm.margen, "0.00") & "% )"
                        End If
                End Select
            End If
        End If
        ' The dialog is disposed whether or not it was accepted.
        frm.Dispose()

    End Sub

    Private Sub dgArticulos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellContentClick

    End Sub

    ''' <summary>
    ''' Enters edit mode on the rows already loaded; no reload happens.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        HabilitarTabla(True)

    End Sub

    ''' <summary>
    ''' Saves marked rows, leaves edit mode and reloads from the database. The reload also runs when
    ''' the save prompt is declined, which drops those edits.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        GuardarCambios()
        HabilitarTabla(False)
        btnVerArticulos.PerformClick()
    End Sub

    ''' <summary>
    ''' Writes back only rows whose BackColor is LightSalmon, the mark CellEndEdit puts on edited
    ''' rows. For each such row it stores CosteSinIVA, Beneficio1, Beneficio, Precio,
    ''' TipoActualizacion and CalculoMargenPvp.
    ''' </summary>
    Private Sub GuardarCambios()
        If Not MsgBox("Va a guardar los cambios realizados,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
        Dim tipo As Integer
        Dim CalculoMargen As Integer
        Barra.Value = 0
        Barra.Maximum = dgArticulos.Rows.Count
        ' EndEdit commits the cell still being edited. That raises CellEndEdit, so the last change
        ' is recalculated and its row marked before the scan.
        dgArticulos.EndEdit()
        For Each Fila As DataGridViewRow In dgArticulos.Rows
            If Fila.DefaultCellStyle.BackColor = Color.LightSalmon Then
                ' Labels map back to TipoActualizacion codes 0 to 3, the inverse of the mapping in
                ' GeneraTablaArticulos.
                If Fila.Cells(cTipoAct.Name).Value = "Hered. Margen" Then
                    tipo = 0
                ElseIf Fila.Cells(cTipoAct.Name).Value = "Fijar Margen" Then
                    tipo = 1
                ElseIf Fila.Cells(cTipoAct.Name).Value = "Fijar PVP" Then
                    tipo = 2
                ElseIf Fila.Cells(cTipoAct.Name).Value = "PVP Recom. a PVP" Then
                    tipo = 3
                End If

                ' "Rspcto. Neto" stores 0 in CalculoMargenPvp and anything else stores 1. This
                ' matches the load, where a true value shows as "Rspcto. Pvp".
                If Fila.Cells(cTipoCalculo.Name).Value = "Rspcto. Neto" Then
                    CalculoMargen = 0
                Else
                    CalculoMargen = 1
                End If

                ' Cell values are written as text with commas turned into points and quotes
                ' doubled; the article is matched by the NArticulo cell.
                EjecutaSQL("UPDATE Articulos SET CosteSinIVA='" & Replace(Replace(Fila.Cells(cPrecioNeto.Name).Value, ",", "."), "'", "''") & "', Beneficio1='" & Replace(Replace(Fila.Cells(cMargenPorc.Name).Value, ",", "."), "'", "''") & "', Beneficio='" & Replace(Replace(Fila.Cells(cMargenEur.Name).Value, ",", "."), "'", "''") & "', Precio='" & Replace(Replace(Fila.Cells(cPrecio.Name).Value, ",", "."), "'", "''") & "', TipoActualizacion='" & tipo & "', CalculoMargenPvp='" & CalculoMargen & "'  WHERE NArticulo='" & Replace(CStr(Fila.Cells(cNArticulo.Name).Value), "'", "''") & "'")


            End If
        Next

    End Sub

    ''' <summary>
    ''' Hides the title-bar control box every time the form is resized, leaving btnCerrar as the
    ''' visible way to close it.
    ''' </summary>
    Private Sub dlgFamiliasActPrecios_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Attached only to the numeric cells' editing text box; FormatoTextBox receives that text box
    ''' and 6.
    ''' </summary>
    Private Sub TextodgNumeroArticulos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)

    End Sub


    Private Sub dgArticulos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellDoubleClick
    End Sub

    ''' <summary>
    ''' Runs after every finished cell edit. It first detaches the numeric formatter. Then, by
    ''' column, it recalculates related cells through Calculo and marks the row LightSalmon so
    ''' GuardarCambios saves it. The tipoC argument is 0 for "Rspcto. Pvp" and 1 otherwise.
    ''' </summary>
    Private Sub dgArticulos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellEndEdit
        ' Removal runs on every edit end, even for columns where the handler was never added;
        ' removing a handler that is not attached has no effect.
        If Not TextodgArticulos Is Nothing Then
            RemoveHandler TextodgArticulos.TextChanged, AddressOf TextodgNumeroArticulos_TextChanged
        End If
        Select Case e.ColumnIndex
            Case cTipoCalculo.Index
                ' Changing the calculation basis recalculates as though the net price had changed.
                If cargandoTabla Then Exit Sub
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon
                Calculo(1, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)

            Case cTipoAct.Index
                ' The update type sets which of margin %, money margin and price may be edited,
                ' and reloads a remembered value. Hered. Margen pulls the inherited margin and
                ' derives the price; Fijar Margen restores margin % from Tag; Fijar PVP restores
                ' the price from Tag. PVP Recom. a PVP copies the recommended price in after
                ' saving the old one in Tag.
                If dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Hered. Margen" Then
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenPorc.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenEur.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).ReadOnly = True
                    ' CargaMargenFamilia may overwrite the margin % cell, and Calculo type 2 then
                    ' derives the price and money margin from it.
                    CargaMargenFamilia(dgArticulos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value, e.RowIndex)
                    If Not bloq Then Calculo(2, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                ElseIf dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Fijar Margen" Then
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenPorc.Name).ReadOnly = False
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenEur.Name).ReadOnly = False
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).ReadOnly = True
                    ' Tag holds the margin text saved at load; an empty Tag leaves the current
                    ' margin in place and skips recalculation.
                    If dgArticulos.Rows(e.RowIndex).Cells(cMargenPorc.Name).Tag <> "" Then
                        dgArticulos.Rows(e.RowIndex).Cells(cMargenPorc.Name).Value = dgArticulos.Rows(e.RowIndex).Cells(cMargenPorc.Name).Tag
                        Calculo(2, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                    End If
                ElseIf dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Fijar PVP" Then
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenPorc.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenEur.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).ReadOnly = False
                    If dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).Tag <> "" Then
                        dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).Tag
                        Calculo(0, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                    End If
                ElseIf dgArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "PVP Recom. a PVP" Then
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenPorc.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cMargenEur.Name).ReadOnly = True
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).ReadOnly = True
                    ' The current price is saved to Tag before being replaced, so a later switch
                    ' to Fijar PVP gets it back.
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).Tag = dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).Value
                    dgArticulos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = dgArticulos.Rows(e.RowIndex).Cells(cPrecioRec.Name).Value
                    If Not bloq Then Calculo(0, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                End If
                ' During a load only the row marking is skipped; the read-only settings and
                ' recalculation above still run.
                If cargandoTabla Then Exit Sub
                dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            ' Each numeric column passes the field that changed as Calculo's Tipo: 0 price, 1 net
            ' price, 2 margin %, 3 money margin.
            Case cPrecio.Index
                If cargandoTabla Then Exit Sub
                Calculo(0, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            Case cPrecioNeto.Index
                If cargandoTabla Then Exit Sub
                Calculo(1, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            Case cMargenPorc.Index
                If cargandoTabla Then Exit Sub
                Calculo(2, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

            Case cMargenEur.Index
                If cargandoTabla Then Exit Sub
                Calculo(3, IIf(dgArticulos.Rows(e.RowIndex).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), e.RowIndex)
                If Not bloq Then dgArticulos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightSalmon

        End Select
    End Sub

    ''' <summary>
    ''' With todas True, unlocks margin %, money margin and price on the row. Otherwise it applies
    ''' the same per-type locking and value restore as the update-type branch of CellEndEdit,
    ''' without marking the row.
    ''' </summary>
    Private Sub HabilitarColumnas(ByVal todas As Boolean, ByVal Fila As Integer)
        If todas Then
            dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).ReadOnly = False
            dgArticulos.Rows(Fila).Cells(cMargenEur.Name).ReadOnly = False
            dgArticulos.Rows(Fila).Cells(cPrecio.Name).ReadOnly = False

        Else
            If dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "Hered. Margen" Then
                dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).ReadOnly = True
                dgArticulos.Rows(Fila).Cells(cMargenEur.Name).ReadOnly = True
                dgArticulos.Rows(Fila).Cells(cPrecio.Name).ReadOnly = True
                CargaMargenFamilia(dgArticulos.Rows(Fila).Cells(cNArticulo.Name).Value, Fila)
                If Not bloq Then Calculo(2, IIf(dgArticulos.Rows(Fila).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), Fila)

            ElseIf dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "Fijar Margen" Then
                dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).ReadOnly = False
                dgArticulos.Rows(Fila).Cells(cMargenEur.Name).ReadOnly = False
                dgArticulos.Rows(Fila).Cells(cPrecio.Name).ReadOnly = True
                If dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Tag <> "" Then
                    dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Tag
                    Calculo(2, IIf(dgArticulos.Rows(Fila).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), Fila)
                End If

            ElseIf dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "Fijar PVP" Then
                dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).ReadOnly = True
                dgArticulos.Rows(Fila).Cells(cMargenEur.Name).ReadOnly = True
                dgArticulos.Rows(Fila).Cells(cPrecio.Name).ReadOnly = False

                If dgArticulos.Rows(Fila).Cells(cPrecio.Name).Tag <> "" Then
                    dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = dgArticulos.Rows(Fila).Cells(cPrecio.Name).Tag
                    Calculo(0, IIf(dgArticulos.Rows(Fila).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), Fila)
                End If

            ElseIf dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "PVP Recom. a PVP" Then
                dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).ReadOnly = True
                dgArticulos.Rows(Fila).Cells(cMargenEur.Name).ReadOnly = True
                dgArticulos.Rows(Fila).Cells(cPrecio.Name).ReadOnly = True


                dgArticulos.Rows(Fila).Cells(cPrecio.Name).Tag = dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value
                dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = dgArticulos.Rows(Fila).Cells(cPrecioRec.Name).Value
                If Not bloq Then Calculo(0, IIf(dgArticulos.Rows(Fila).Cells(cTipoCalculo.Name).Value = "Rspcto. Pvp", 0, 1), Fila)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the margin an article inherits by checking group, then subfamily, then family. The
    ''' first level with AplicarMargen set wins, and its margin goes into the margin % cell with two
    ''' decimals. If no level applies or the article is missing, the cell is left as it was. Does
    ''' nothing while Calculo runs.
    ''' </summary>
    Private Sub CargaMargenFamilia(ByVal NArticulo As String, ByVal Fila As Integer)
        If bloq Then Exit Sub
        Dim Dt, Dt1 As DataSet
        Dim Aplicar As Boolean = False
        ' The article's family, subfamily and group codes are read from the database, not from the
        ' grid or the tree.
        ConsultaSQL("Select NFamilia,NSubfamilia,NGrupo From Articulos Where NArticulo='" & TextoSQL(NArticulo) & "'", Dt)
        If Dt.Tables(0).Rows.Count > 0 Then
            ' Example: group not applied, subfamily applied at 15 and family applied at 10 gives
            ' 15.00. The family query still runs, but Aplicar is already True, so its result is
            ' ignored.
            ConsultaSQL("Select Margen,AplicarMargen from Grupos Where NGrupo='" & TextoSQL(ExtraeCampo(Dt.Tables(0).Rows(0)("NGrupo"), "")) & "'", Dt1)
            If Dt1.Tables(0).Rows.Count > 0 Then
                Dim aplic As Boolean = ExtraeCampo(Dt1.Tables(0).Rows(0)("AplicarMargen"), False)
                If aplic Then
                    dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(ExtraeCampo(Dt1.Tables(0).Rows(0)("Margen"), 0), "0.00")
                    Aplicar = True
                End If
            End If
            ConsultaSQL("Select Margen,AplicarMargen from Subfamilias Where NSubfamilia='" & TextoSQL(ExtraeCampo(Dt.Tables(0).Rows(0)("NSubfamilia"), "")) & "'", Dt1)
            If Not Aplicar And Dt1.Tables(0).Rows.Count > 0 Then
                Dim aplic As Boolean = ExtraeCampo(Dt1.Tables(0).Rows(0)("AplicarMargen"), False)
                If aplic Then
                    dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(ExtraeCampo(Dt1.Tables(0).Rows(0)("Margen"), 0), "0.00")
                    Aplicar = True
                End If
            End If
            ConsultaSQL("Select Margen,AplicarMargen from Familias Where NFamilia='" & TextoSQL(ExtraeCampo(Dt.Tables(0).Rows(0)("NFamilia"), "")) & "'", Dt1)
            If Not Aplicar And Dt1.Tables(0).Rows.Count > 0 Then
                Dim aplic As Boolean = ExtraeCampo(Dt1.Tables(0).Rows(0)("AplicarMargen"), False)
                If aplic Then
                    dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(ExtraeCampo(Dt1.Tables(0).Rows(0)("Margen"), 0), "0.00")
                    Aplicar = True
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Recalculates price, margin % and money margin on one grid row after one of them, or the net
    ''' price, changed. Tipo names the changed field, tipoC the basis, and the row's update type
    ''' decides which cells may be overwritten. Non-numeric cells count as 0, and bloq stays True
    ''' throughout.
    ''' </summary>
    Private Sub Calculo(ByVal Tipo As Integer, ByVal tipoC As Integer, ByVal Fila As Integer)
        'Tipo:
        '0 -> Calculo Precio (PVP)
        '1 -> Calculo Precio Neto
        '2 -> Calculo Margen %
        '3 -> Calculo Margen €        
        'TipoC:
        '0 se calcula con respecto al PVP con IVA y -. Margen €
        '1 se calcula con respecto neto -. PVP con IVA Y Margen %
        'Tipo act:
        '0 -> Hereda margen , actua como 1
        '1 -> Fija Margen (Hay que bloquear Precio, Margen €)
        '2 -> Fija PVP (hay que bloquear Margen %, - Margen €)
        '3 -> Actualiza el PVP (Y bloqueamos todo)
        bloq = True

        Dim margenPorc As Double
        Dim margenEur As Double
        Dim PrecioNeto As Double
        Dim precio As Double
        Dim Tipo1 As Integer

        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cPrecioNeto.Name).Value) Then
            PrecioNeto = 0
        Else
            PrecioNeto = dgArticulos.Rows(Fila).Cells(cPrecioNeto.Name).Value
        End If

        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value) Then
            margenPorc = 0
        Else
            margenPorc = dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value
        End If

        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value) Then
            margenEur = 0
        Else
            margenEur = dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value
        End If

        If Not IsNumeric(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value) Then
            precio = 0
        Else
            precio = dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value
        End If

        ' Tipo1 is 0 for margin-driven rows (Hered. Margen, Fijar Margen) and 1 for price-driven
        ' rows (Fijar PVP, PVP Recom. a PVP); an unmatched label keeps the default 0. Below, Tipo1
        ' <> 1 guards every write to the price and Tipo1 <> 0 guards most writes to the margin %,
        ' so a fixed price or fixed margin is kept.
        If dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "Hered. Margen" Then
            Tipo1 = 0
        ElseIf dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "Fijar Margen" Then
            Tipo1 = 0
        ElseIf dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "Fijar PVP" Then
            Tipo1 = 1
        ElseIf dgArticulos.Rows(Fila).Cells(cTipoAct.Name).Value = "PVP Recom. a PVP" Then
            Tipo1 = 1
        End If
        'Tipo 0 , Se fia al precio para calcular
        If tipoC = 0 Then
            'Calculo Margenes
            If Tipo = 0 Then
                ' PVP basis, price changed: margin % = 100 * (1 - net / price). Net 80 and price
                ' 100 give 20.00 % and a money margin of 20.00. A zero price leaves both margins
                ' untouched.
                If precio <> 0 Then
                    dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(100 * (1 - PrecioNeto / precio), "0.00")
                    dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioNeto.Name).Value, 0), "0.00")
                End If
            ElseIf Tipo = 1 Then
                ' Net price changed with no price yet: margin-driven rows get a price from a
                ' non-zero margin, and price-driven rows get both margins reset to 0.00.
                If precio = 0 Then
                    If Tipo1 <> 1 Then
                        If margenPorc <> 0 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto / (1 - margenPorc / 100), "0.0000")
                    End If
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = "0.00"
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = "0.00"

                Else
                    ' With a price present, price-driven rows keep their price and recompute
                    ' margin % from it. Margin-driven rows recompute the price from margin %, e.g.
                    ' net 80 at 20 % gives 100.0000. A zero margin % leaves the price as it was.
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(100 * (1 - PrecioNeto / precio), "0.00")
                    If Tipo1 <> 1 Then
                        If margenPorc <> 0 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto / (1 - margenPorc / 100), "0.0000")

                    End If
                    ' The money margin is taken from the price cell as it stands now, which may
                    ' have just been rewritten above.
                    If dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value <> "" And dgArticulos.Rows(Fila).Cells(cPrecioNeto.Name).Value <> "" Then
                        dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - PrecioNeto, "0.0000")
                    End If
                End If
            ElseIf Tipo = 2 Then
                ' Margin % changed: margin-driven rows get price = net / (1 - margin/100) and the
                ' matching money margin. Price-driven rows only refresh the money margin from the
                ' existing price.
                If precio = 0 Then
                    If Tipo1 <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto / (1 - (margenPorc / 100)), "0.0000")

                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - PrecioNeto, "0.00")
                Else
                    If Tipo1 <> 1 Then
                        dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto / (1 - (margenPorc / 100)), "0.0000")
                        dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - PrecioNeto, "0.0000")
                    End If
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(precio - ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioNeto.Name).Value, 0), "0.0000")
                End If
            ElseIf Tipo = 3 Then
                ' Money margin changed: margin-driven rows get price = net + money margin.
                ' Price-driven rows with a price get margin % from it, e.g. price 100 and net 80
                ' give 20.00.
                If precio = 0 Then
                    If Tipo1 <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto + margenEur, "0.0000")
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = "0,00"
                Else
                    If Tipo1 <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto + margenEur, "0.0000")
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(((ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - PrecioNeto) / ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0)) * 100, "0.00")
                End If
            End If
        ElseIf tipoC = 1 Then
            ' Net basis, price changed: margin % = (price / net - 1) * 100, so net 80 and price
            ' 100 give 25.00 %. That step is skipped when net is 0, but the money margin is still
            ' updated.
            If Tipo = 0 Then
                If precio <> 0 Then
                    If PrecioNeto <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(((precio / PrecioNeto) - 1) * 100, "0.00")
                    dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecioNeto.Name).Value, 0), "0.0000")
                End If
            ElseIf Tipo = 1 Then
                ' Net price changed: price-driven rows recompute margin % from the price, and
                ' margin-driven rows recompute the price as net * (1 + margin/100), e.g. 80 at 25
                ' % gives 100.0000. The money margin then follows the resulting price.
                If precio <> 0 Then
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(((precio / PrecioNeto) - 1) * 100, "0.00")
                    If Tipo1 <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto * ((margenPorc / 100) + 1), "0.0000")
                    dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - PrecioNeto, "0.00")
                Else
                    If Tipo1 <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = "0.00"
                    dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = "0.00"
                    If Tipo1 <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto * ((margenPorc / 100) + 1), "0.0000")
                End If
            ElseIf Tipo = 2 Then
                ' Margin % changed on the net basis: margin-driven rows get price = net * (1 +
                ' margin/100), then the money margin is taken from the current price.
                If Tipo1 <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto * ((margenPorc / 100) + 1), "0.0000")
                dgArticulos.Rows(Fila).Cells(cMargenEur.Name).Value = Format(ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) - PrecioNeto, "0.00")
            ElseIf Tipo = 3 Then
                ' Money margin changed: runs only when both the money margin and the net price are
                ' non-zero. Margin-driven rows get price = net + money margin, and margin % is
                ' recomputed from the current price, e.g. net 80 plus 20 gives 100 and 25.00 %.
                If margenEur <> 0 And PrecioNeto <> 0 Then
                    If Tipo1 <> 1 Then dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value = Format(PrecioNeto + margenEur, "0.0000")
                    If PrecioNeto <> 0 Then dgArticulos.Rows(Fila).Cells(cMargenPorc.Name).Value = Format(((ExtraeCampo(dgArticulos.Rows(Fila).Cells(cPrecio.Name).Value, 0) / PrecioNeto) - 1) * 100, "0.00")
                End If
            End If

        End If
        bloq = False
    End Sub

    Private Sub dgArticulos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellValueChanged


    End Sub

    ''' <summary>
    ''' Handling DataError keeps the grid from showing its default error dialog for values that fail
    ''' to parse or format.
    ''' </summary>
    Private Sub dgArticulos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgArticulos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Leaves edit mode and reloads the grid, dropping unsaved edits and their row marks.
    ''' </summary>
    Private Sub btnCancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        HabilitarTabla(False)
        btnVerArticulos.PerformClick()
    End Sub

    ''' <summary>
    ''' For the numeric columns, keeps a reference to the grid's text editing control and subscribes
    ''' the formatter to its TextChanged; CellEndEdit removes it again. The column is taken from the
    ''' first selected cell.
    ''' </summary>
    Private Sub dgArticulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgArticulos.EditingControlShowing
        Dim ColumnName = dgArticulos.Columns(dgArticulos.SelectedCells(0).ColumnIndex).Name
        Select Case ColumnName
            Case cPrecio.Name, cPrecioNeto.Name, cMargenPorc.Name, cMargenEur.Name, cPrecioRec.Name
                ' Only the listed text columns reach this cast; the combo columns fall to Case
                ' Else.
                TextodgArticulos = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler TextodgArticulos.TextChanged, AddressOf TextodgNumeroArticulos_TextChanged
            Case Else
                '-. No hay que introducir formato
        End Select

    End Sub


    ''' <summary>
    ''' Opens the price import dialog modally and disposes it afterwards; the tree and grid are not
    ''' reloaded here.
    ''' </summary>
    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        Dim frm As New dlgImportacionPrecios
        frm.Owner = Me
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
