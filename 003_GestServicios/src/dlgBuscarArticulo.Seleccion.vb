' Handles the user actions of an article search dialog. Search fields restart a shared timer and
' run RedibujaTabla on Enter, and the results list Tabla either returns one article or, when
' SeleccionMultiple is set, adds rows to listaSeleccion. Results leave the dialog through Ok,
' NArticulo, NSeleccion and Articulos, which are set before Me.Close, and each accepting path
' calls GuardaBusqueda so that ultimaBusqueda keeps the filters in use. The tree tools share state
' between steps: btnCortar stores the origin codes that btnPegar reads, and btnCortarArticulos
' fills ArticulosCambiar for btnPegarArticulos. Each paste button is enabled by its matching cut
' and disabled again after pasting.
Imports System.Windows.forms
Imports System.Data.SqlClient

Partial Public Class dlgBuscarArticulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-clicking a row depends on the mode. In multiple mode it appends a copy of the row to
    ''' listaSeleccion, so the dialog stays open. In single mode it records the article and closes
    ''' with Ok set.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Tabla.SelectedItems.Count > 0 Then
            If SeleccionMultiple Then
                Dim Repetido As Boolean

                'Comprobamos si el articulo ya está en el listview
                Repetido = ComprobarRepetido(Tabla.SelectedItems(0).Text)
                If Repetido = True Then
                    Exit Sub
                End If

                ' Columns 0 to 7 are copied one by one, so each Tabla row must have at least eight
                ' subitems in the same order that listaSeleccion shows.
                listaSeleccion.Items.Add(Tabla.SelectedItems(0).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(1).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(2).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(3).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(4).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(5).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(6).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(7).Text)
                ' Red text is carried over so that articles marked by btnAExtinguir still stand
                ' out in the selection list. ForeColor is compared through ToArgb rather than as
                ' Color values.
                If Tabla.SelectedItems(0).ForeColor.ToArgb = Color.Red.ToArgb Then listaSeleccion.Items(listaSeleccion.Items.Count - 1).ForeColor = Color.Red
            Else
                ' NSeleccion stores the row's position in Tabla, not a database key, so it is only
                ' meaningful for the result list as it is now drawn.
                NArticulo = Tabla.SelectedItems(0).Text
                Ok = True
                NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                GuardaBusqueda()
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a linear scan of listaSeleccion on the first column text and warns the user when it
    ''' finds a match. Inside this function NArticulo is the parameter, not the form field, so the
    ''' field is never changed here.
    ''' </summary>
    Private Function ComprobarRepetido(ByVal NArticulo As String) As Boolean
        Dim hay As Boolean
        Dim i As Integer

        ' The loop stops at the first match. An empty list leaves hay at its default False, so the
        ' function returns False without a message.
        For i = 0 To listaSeleccion.Items.Count - 1
            If listaSeleccion.Items(i).Text = NArticulo Then
                hay = True
                Exit For
            End If
        Next
        If hay = True Then
            ComprobarRepetido = True
            MsgBox("El artículo elegido ya se ha seleccionado anteriormente", MsgBoxStyle.Exclamation)
        Else
            ComprobarRepetido = False
        End If
    End Function

    ''' <summary>
    ''' Enter on Tabla does the same as a double-click, so keyboard users can either collect
    ''' articles or accept one without the mouse.
    ''' </summary>
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tabla.SelectedItems.Count > 0 Then
                If SeleccionMultiple Then
                    If ComprobarRepetido(Tabla.SelectedItems(0).Text) Then Exit Sub
                    listaSeleccion.Items.Add(Tabla.SelectedItems(0).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(1).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(2).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(3).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(4).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(5).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(6).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(7).Text)
                    If Tabla.SelectedItems(0).ForeColor.ToArgb = Color.Red.ToArgb Then listaSeleccion.Items(listaSeleccion.Items.Count - 1).ForeColor = Color.Red
                Else
                    ' GuardaBusqueda runs before NArticulo is set here, and after it on
                    ' double-click. The order does not matter because GuardaBusqueda only reads
                    ' the filter controls.
                    GuardaBusqueda()
                    NArticulo = Tabla.SelectedItems(0).Text
                    NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                    Ok = True
                    Me.Close()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Ok is set to True first. Single mode resets it to False only when neither an earlier choice
    ''' nor a selected row exists, and in that case the dialog stays open.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim i As Integer
        Ok = True
        GuardaBusqueda()
        If SeleccionMultiple = True Then
            ' With an empty selection list this is ReDim Articulos(-1), which gives a zero-length
            ' array rather than Nothing. For example, three rows give indexes 0 to 2.
            ReDim Articulos(listaSeleccion.Items.Count - 1)
            For i = 0 To listaSeleccion.Items.Count - 1
                Articulos(i) = listaSeleccion.Items(i).Text
            Next
            Me.Close()
        Else
            ' In single mode the dialog closes when an article has already been chosen or a row is selected.
            If NArticulo <> "" Then
                If Tabla.SelectedItems.Count > 0 Then NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                Me.Close()
            Else
                If Tabla.SelectedItems.Count > 0 Then
                    NArticulo = Tabla.SelectedItems(0).Text
                    NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                    Me.Close()
                Else
                    ' The dialog is not closed here, so the user can still pick a row and press
                    ' Aceptar again.
                    Ok = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes a snapshot of every filter control into ultimaBusqueda so that the next search can
    ''' restore it.
    ''' </summary>
    Private Sub GuardaBusqueda()
        ' A new structure is built on each call, so a filter left out below (for example, no brand
        ' chosen) keeps its default value instead of the value from an earlier search.
        ultimaBusqueda = New strucBusqueda
        ultimaBusqueda.BusquedaGuardada = True
        ultimaBusqueda.AExtinguir = chAExtinguir.Checked
        ultimaBusqueda.codigo = txtNArticulo.Text
        ultimaBusqueda.EnMercado = chFueraMercado.Checked
        ultimaBusqueda.Nombre = txtArticulo.Text
        ultimaBusqueda.Descripcion = txtDescripcion.Text
        ultimaBusqueda.Referencia = txtReferencia.Text
        ultimaBusqueda.RefAsociada = chSinRefAsociada.Checked
        ultimaBusqueda.PrimerosResult = chPrimerosResultados.Checked
        ultimaBusqueda.soloStock = chStock.Checked
        ' Index 0 of cbMarcas counts as no brand; btnLimpiar resets to it. Only a real brand is
        ' saved, by its text.
        If cbMarcas.SelectedIndex > 0 Then ultimaBusqueda.Marca = cbMarcas.Text
        ' Tag holds the code picked in the tree and Text holds what the user typed. Both are
        ' trimmed and stored as shown; the queries double single quotes themselves.
        If txtFamilia.Tag <> "" Then ultimaBusqueda.Familia = Trim(txtFamilia.Tag)
        If txtFamilia.Text <> "" Then ultimaBusqueda.FamiliaTxt = Trim(txtFamilia.Text)
        If txtSubfamilia.Tag <> "" Then ultimaBusqueda.SubFamilia = Trim(txtSubfamilia.Tag)
        If txtSubfamilia.Text <> "" Then ultimaBusqueda.SubFamiliaTxt = Trim(txtSubfamilia.Text)
        If txtGrupo.Tag <> "" Then ultimaBusqueda.Grupo = Trim(txtGrupo.Tag)
        If txtGrupo.Text <> "" Then ultimaBusqueda.GrupoTxt = Trim(txtGrupo.Text)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The family box drops its tree code once the user edits it by hand, so a typed name is not
    ''' paired with a stale code. While cargandoDatosArbol is set, the text comes from the tree and
    ''' the Tag is kept.
    ''' </summary>
    Private Sub txtFamilia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFamilia.TextChanged
        FormatoTextBox(sender, 55)
        If Not cargandoDatosArbol Then txtFamilia.Tag = ""
        ' Stopping and starting the timer makes its interval count from the latest keystroke, so a
        ' run of typing produces one delayed tick instead of one per key.
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Follows the same rule as the family box: typing clears the subfamily tree code unless the
    ''' tree is filling the box, and the timer is restarted.
    ''' </summary>
    Private Sub txtSubfamilia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubfamilia.TextChanged
        FormatoTextBox(sender, 55)
        If Not cargandoDatosArbol Then txtSubfamilia.Tag = ""
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Follows the same rule for the group box, which keeps its group tree code only while
    ''' cargandoDatosArbol is set.
    ''' </summary>
    Private Sub txtGrupo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrupo.TextChanged
        FormatoTextBox(sender, 55)
        If Not cargandoDatosArbol Then txtGrupo.Tag = ""
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is wired to an event elsewhere. Its body
    ''' restarts the timer in the same way as the other boxes.
    ''' </summary>
    Private Sub txtMarca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Changing the article number restarts the shared timer. There is no Tag to clear because this
    ''' box is not filled from the tree.
    ''' </summary>
    Private Sub txtNArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNArticulo.TextChanged
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Has no Handles clause. It matches the other field key handlers: Down jumps to the results,
    ''' and Enter searches and then jumps.
    ''' </summary>
    Private Sub txtMarca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Down moves focus to Tabla and selects its first row. Enter first runs the search through
    ''' btnBuscar.PerformClick and then does the same, so Enter, Enter picks the top result. An
    ''' empty result list only moves focus.
    ''' </summary>
    Private Sub txtFamilia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFamilia.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Gives the subfamily box the same Down and Enter keys as the family box.
    ''' </summary>
    Private Sub txtSubfamilia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubfamilia.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Gives the group box the same Down and Enter keys as the family box.
    ''' </summary>
    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Gives the article number box the same Down and Enter keys as the family box.
    ''' </summary>
    Private Sub txtNArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNArticulo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the tree at the group of the selected article. It reads the article's family,
    ''' subfamily and group codes and walks the tree level by level, loading children on demand.
    ''' Nothing happens when no row is selected.
    ''' </summary>
    Private Sub btnVerArbol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerArbol.Click


        Dim DatosMarca As DataSet
        Dim nodo As New TreeNode
        Dim iNFam As Integer
        Dim iNSubFam As Integer
        Dim iNGrupo As Integer
        Dim NFamilia As String
        Dim NSubFamilia As String
        Dim NGrupo As String

        If Tabla.SelectedItems.Count > 0 Then


            ' The article number is put into the SQL text with single quotes doubled. Only the
            ' first row of the result is read.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", DatosMarca)

            NFamilia = ExtraeCampo(DatosMarca.Tables(0).Rows(0).Item("NFamilia"), "")
            NSubFamilia = ExtraeCampo(DatosMarca.Tables(0).Rows(0).Item("NSubfamilia"), "")
            NGrupo = ExtraeCampo(DatosMarca.Tables(0).Rows(0).Item("NGrupo"), "")

            ' Family nodes are matched on the first 2 characters of their text, subfamilies on the
            ' first 4 and groups on the first 6. For example, a family coded "03" matches a node
            ' whose text starts with "03".
            For iNFam = 0 To Arbol.GetNodeCount(False) - 1
                If Mid(Arbol.Nodes.Item(iNFam).Text, 1, 2) = NFamilia Then
                    Arbol.CollapseAll()
                    ' The subfamilies must be loaded before the loop below, which counts the
                    ' children of this node. If they were not loaded, the loop would find no
                    ' subfamily to match. CollapseAll closes branches opened by earlier searches.
                    CargarSubFamilia(iNFam)
                    Arbol.Nodes(iNFam).Expand()
                    For iNSubFam = 0 To Arbol.Nodes(iNFam).GetNodeCount(False) - 1
                        If Mid(Arbol.Nodes(iNFam).Nodes(iNSubFam).Text, 1, 4) = NSubFamilia Then
                            ' Groups are loaded in the same way before they are scanned. The
                            ' matching group node becomes the selected node and the tree takes
                            ' focus.
                            CargarGrupo(iNFam, iNSubFam)
                            Arbol.Nodes(iNFam).Nodes(iNSubFam).Expand()


                            For iNGrupo = 0 To Arbol.Nodes(iNFam).Nodes(iNSubFam).GetNodeCount(False) - 1
                                If Mid(Arbol.Nodes(iNFam).Nodes(iNSubFam).Nodes(iNGrupo).Text, 1, 6) = NGrupo Then
                                    Arbol.Nodes(iNFam).Nodes(iNSubFam).Nodes(iNGrupo).Expand()
                                    Arbol.SelectedNode = Arbol.Nodes(iNFam).Nodes(iNSubFam).Nodes(iNGrupo)
                                    Arbol.Focus()
                                End If
                            Next
                        End If
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected row, even when several are selected.
    ''' </summary>
    Private Sub btnEliminarSeleccion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarSeleccion.Click
        If listaSeleccion.SelectedItems.Count > 0 Then listaSeleccion.Items.Remove(listaSeleccion.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Has no Handles clause. Its body would let the Delete key remove the first selected row, as
    ''' btnEliminarSeleccion does.
    ''' </summary>
    Private Sub listaSeleccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete Then If listaSeleccion.SelectedItems.Count > 0 Then listaSeleccion.Items.Remove(listaSeleccion.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Builds the ORDER BY text from the column Tag, with the NArticulo column Tag as a
    ''' tie-breaker, and then redraws the list.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Toggles between ascending and descending on the whole order string, not per column.
        ' Starting from "" a click gives "X, N", the next gives "X DESC , N", which contains "DESC
        ' ", and the next gives ascending again. A click on another column after an ascending sort
        ' therefore sorts that column descending.
        If InStr(ordenDatosBuscadorArticulo, "DESC ") = 0 And ordenDatosBuscadorArticulo <> "" Then
            ordenDatosBuscadorArticulo = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNArticulo.Index).Tag
        Else
            ordenDatosBuscadorArticulo = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNArticulo.Index).Tag
        End If
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' The tooltip shows the third column of the chosen selection row.
    ''' </summary>
    Private Sub listaSeleccion_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles listaSeleccion.SelectedIndexChanged
        If listaSeleccion.SelectedItems.Count > 0 Then ToolTip1.SetToolTip(listaSeleccion, listaSeleccion.SelectedItems(0).SubItems(2).Text)
    End Sub

    ''' <summary>
    ''' Marks each selected result as AExtinguir='1' in the database and paints it red. That red
    ''' colour is what the selection handlers copy into listaSeleccion.
    ''' </summary>
    Private Sub btnAExtinguir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAExtinguir.Click

        Dim item As ListViewItem

        If MsgBox("¿Desea marcar los artículos seleccionados como a extinguir?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each item In Tabla.SelectedItems
                EjecutaSQL("UPDATE Articulos SET AExtinguir='1' WHERE NArticulo='" & Replace(item.Text, "'", "''") & "'")
                item.ForeColor = Color.Red
            Next
        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause. After confirmation it would clear RefAsociada for each selected
    ''' article, with quotes doubled.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim item As ListViewItem

        If MsgBox("¿Desea eliminar la referencia asociada de los artículos seleccionados?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each item In Tabla.SelectedItems
                EjecutaSQL("UPDATE Articulos SET RefAsociada='' WHERE NArticulo='" & Replace(item.Text, "'", "''") & "'")
            Next
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, deletes each selected article from the Articulos table and removes its
    ''' row from the list.
    ''' </summary>
    Private Sub btnEliminarArticulos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarArticulos.Click

        Dim item As ListViewItem

        If MsgBox("¿Desea eliminar los artículos seleccionados?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each item In Tabla.SelectedItems
                EjecutaSQL("DELETE Articulos WHERE NArticulo='" & Replace(item.Text, "'", "''") & "'")
                item.Remove()
            Next
        End If

    End Sub

    ''' <summary>
    ''' Records which tree group a move of a whole group starts from. btnPegar later reads the three
    ''' stored codes.
    ''' </summary>
    Private Sub btnCortar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCortar.Click

        If IsNothing(Arbol.SelectedNode) Then
            MsgBox("Debe seleccionar el grupo origen de los artículos", MsgBoxStyle.Information)
        Else
            ' Only a node with image index 19 is accepted. Its own text and the texts of its
            ' parent and grandparent give the 6, 4 and 2 character codes, so the node must sit
            ' three levels deep.
            If Arbol.SelectedNode.ImageIndex = 19 Then
                NGrupoOrigen = Mid(Arbol.SelectedNode.Text, 1, 6)
                NSubfamiliaOrigen = Mid(Arbol.SelectedNode.Parent.Text, 1, 4)
                NFamiliaOrigen = Mid(Arbol.SelectedNode.Parent.Parent.Text, 1, 2)

                ' Paste is enabled only after a valid origin has been stored.
                btnPegar.Enabled = True
            Else
                MsgBox("Debe seleccionar el grupo origen de los artículos", MsgBoxStyle.Information)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Moves every article whose family, subfamily and group equal the stored origin codes into the
    ''' group selected now. All of them are changed by one UPDATE.
    ''' </summary>
    Private Sub btnPegar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPegar.Click

        Dim Articulos As DataSet

        If IsNothing(Arbol.SelectedNode) Then
            MsgBox("Debe seleccionar el grupo destino de los artículos", MsgBoxStyle.Information)
        Else
            If Arbol.SelectedNode.ImageIndex = 19 Then
                Dim NGrupo, NSubfamilia, NFamilia As String
                Dim row As DataRow

                NGrupo = Mid(Arbol.SelectedNode.Text, 1, 6)
                NSubfamilia = Mid(Arbol.SelectedNode.Parent.Text, 1, 4)
                NFamilia = Mid(Arbol.SelectedNode.Parent.Parent.Text, 1, 2)

                ' Every code is quote-doubled. The WHERE clause matches all three origin codes
                ' together, because group codes are only unique inside their family and subfamily.
                EjecutaSQL("UPDATE Articulos SET NFamilia='" & Replace(NFamilia, "'", "''") & "' , NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "', NGrupo='" & Replace(NGrupo, "'", "''") & "' WHERE NFamilia='" & Replace(NFamiliaOrigen, "'", "''") & "' AND NSubfamilia='" & Replace(NSubfamiliaOrigen, "'", "''") & "' AND NGrupo='" & Replace(NGrupoOrigen, "'", "''") & "'")


                ' The origin is set to the destination and paste is disabled, so a second move
                ' needs a new cut.
                NGrupoOrigen = NGrupo
                NSubfamiliaOrigen = NSubfamilia
                NFamiliaOrigen = NFamilia
                btnPegar.Enabled = False
                MsgBox("Artículos cambiados correctamente de grupo", MsgBoxStyle.Information)
            Else
                MsgBox("Debe seleccionar el grupo destino de los artículos", MsgBoxStyle.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Assigns the articles stored by btnCortarArticulos to the selected group, with one UPDATE per
    ''' article.
    ''' </summary>
    Private Sub btnPegarArticulos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPegarArticulos.Click

        Dim Articulos As DataSet, DatosGrupo As DataSet

        If IsNothing(Arbol.SelectedNode) Then
            MsgBox("Debe seleccionar el grupo al cual asignar los artículos", MsgBoxStyle.Information)
        Else
            If Arbol.SelectedNode.ImageIndex = 19 Then
                Dim NGrupo, NSubfamilia, NFamilia As String
                Dim row As DataRow
                Dim i As Integer

                NGrupo = Mid(Arbol.SelectedNode.Text, 1, 6)
                NSubfamilia = Mid(Arbol.SelectedNode.Parent.Text, 1, 4)
                NFamilia = Mid(Arbol.SelectedNode.Parent.Parent.Text, 1, 2)

                ' The loop starts at index 1 because ArticulosCambiar is filled from slot 1. For
                ' example, three cut articles give Length 4 and the loop runs i = 1 to 3.
                For i = 1 To ArticulosCambiar.Length - 1
                    EjecutaSQL("UPDATE Articulos SET NFamilia='" & Replace(NFamilia, "'", "''") & "' , NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "', NGrupo='" & Replace(NGrupo, "'", "''") & "' WHERE NArticulo='" & Replace(ArticulosCambiar(i), "'", "''") & "'")
                Next

                btnPegarArticulos.Enabled = False
                MsgBox("Artículos cambiados correctamente de grupo", MsgBoxStyle.Information)
            Else
                MsgBox("Debe seleccionar el grupo al cual asignar los artículos", MsgBoxStyle.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the numbers of the selected result rows in ArticulosCambiar and enables
    ''' btnPegarArticulos.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCortarArticulos.Click

        Dim i As Integer

        If Tabla.SelectedItems.Count = 0 Then
            MsgBox("Debe seleccionar los artículos a cambiar de grupo", MsgBoxStyle.Information)
        Else
            ' ReDim with Count gives Count+1 slots. Slot 0 stays empty and the articles go in
            ' slots 1 to Count, which matches the loop in btnPegarArticulos.
            ReDim ArticulosCambiar(Tabla.SelectedItems.Count)
            For i = 0 To Tabla.SelectedItems.Count - 1
                ArticulosCambiar(i + 1) = Tabla.SelectedItems(i).Text
            Next i

            btnPegarArticulos.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Enables the shared timer without first stopping it, unlike the text boxes, so its countdown
    ''' is not reset.
    ''' </summary>
    Private Sub chAExtinguir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chAExtinguir.CheckedChanged
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Works like the AExtinguir check box: the change only enables the shared timer.
    ''' </summary>
    Private Sub chSinRefAsociada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chSinRefAsociada.CheckedChanged
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Typed characters go to RellenaCombo, and its result decides through e.Handled whether the
    ''' combo box still processes the key itself.
    ''' </summary>
    Private Sub cbMarcas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.forms.KeyPressEventArgs) Handles cbMarcas.KeyPress

        e.Handled = RellenaCombo(cbMarcas, Asc(e.KeyChar))

    End Sub

    ''' <summary>
    ''' Any brand change, including the reset to index 0 in btnLimpiar, redraws the tree.
    ''' </summary>
    Private Sub cbMarcas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMarcas.SelectedIndexChanged
        RedibujaArbol()
    End Sub

    ''' <summary>
    ''' Pressing Enter in Datos runs the search.
    ''' </summary>
    Private Sub Datos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Datos.KeyDown

        If e.KeyCode = Keys.Enter Then btnBuscar.PerformClick()

    End Sub

    ''' <summary>
    ''' Every search path ends here: field Enter keys, Datos Enter and the button itself.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Moves the progress bar by one step and wraps back to 0 at the maximum, giving a repeating
    ''' activity bar.
    ''' </summary>
    Private Sub tmrBarra_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBarra.Tick

        If Barra.Value < Barra.Maximum Then
            Barra.Value += 1
        Else
            Barra.Value = 0
        End If
        ' DoEvents lets the form repaint and handle messages during a tick, so the bar visibly
        ' moves.
        System.Windows.forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Clears the text filters and the results. Each text change also fires its TextChanged
    ''' handler, which restarts Timer1 and clears the family, subfamily and group Tags.
    ''' </summary>
    Private Sub btnLimpiar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimpiar.Click

        txtNArticulo.Text = ""
        txtFamilia.Text = ""
        txtSubfamilia.Text = ""
        txtGrupo.Text = ""
        txtArticulo.Text = ""
        txtDescripcion.Text = ""
        txtEAN.Text = ""
        txtReferencia.Text = ""

        ' Index 0 means no brand, the same case GuardaBusqueda skips. Setting it fires
        ' cbMarcas_SelectedIndexChanged when the index changes, and this requires the combo box to
        ' hold at least one item.
        cbMarcas.SelectedIndex = 0

        Tabla.Items.Clear()

    End Sub

    ''' <summary>
    ''' Double-clicking a tree node runs the search again with the current filters.
    ''' </summary>
    Private Sub Arbol_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles Arbol.NodeMouseDoubleClick
        RedibujaTabla()
    End Sub


End Class 'dlgBuscarArticulo
