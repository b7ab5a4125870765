' Lets the user pick articles by brand and by a family, subfamily and group tree, lists the
' matching articles in a grid, and prints or exports the ticked ones. Load fills the brand combo
' and the family level. Selecting a tree node queries and rebuilds that node's children, so lower
' levels exist only after their parent has been selected. Ticks cascade through Arbol_AfterCheck,
' and the shared checkando flag stops that handler from reacting while other code sets ticks
' itself. The search turns the ticked nodes and the brand into a WHERE clause, fills Dato and the
' grid, and Imprimir then takes the ticked grid rows.
Partial Public Class dlgListadoArticulos

    ''' <summary>
    ''' Set True while Arbol_AfterSelect_1 loads a node's children and back to False afterwards.
    ''' </summary>
    Dim cargandoDatosArbol As Boolean
    ''' <summary>
    ''' Holds the result of the last search run by RedibujaTabla. Its first table is what the grid
    ''' is filled from.
    ''' </summary>
    Public Dato As DataSet

    ''' <summary>
    ''' The combo is filled before the tree because RedibujaArbol reads the selected brand. Setting
    ''' the combo's index inside CargaMarcas already raises SelectedIndexChanged, which draws the
    ''' tree once before this call draws it again.
    ''' </summary>
    Private Sub dlgListadoArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargaMarcas()
        RedibujaArbol()
        AsignaTagsTabla()
    End Sub

    ''' <summary>
    ''' Each Tag names the result field the column shows, matching the aliases of the search query.
    ''' For example, cConcepto shows the Articulo alias of Articulos.Nombre.
    ''' </summary>
    Private Sub AsignaTagsTabla()
        'Damos Tag a las columnas:
        dgArticulos.Columns(cCheck.Name).Tag = "Checkar"
        dgArticulos.Columns(cReferencia.Name).Tag = "Referencia"
        dgArticulos.Columns(cNArticulo.Name).Tag = "NArticulo"
        dgArticulos.Columns(cConcepto.Name).Tag = "Articulo"
        dgArticulos.Columns(cDescripcion.Name).Tag = "Descripcion"
        dgArticulos.Columns(cPrecio.Name).Tag = "Precio"
        dgArticulos.Columns(cFamilia.Name).Tag = "Familia"
        dgArticulos.Columns(cSubfamilia.Name).Tag = "Subfamilia"
        dgArticulos.Columns(cGrupo.Name).Tag = "Grupo"
        dgArticulos.Columns(cMarca.Name).Tag = "Marca"
        dgArticulos.Columns(cImagen.Name).Tag = "Url_Imagen"
    End Sub

    'Duplica las comillas simples para incluir el valor dentro de un literal SQL
    Private Function TextoSQL(ByVal valor As Object) As String
        ' Convert.ToString turns Nothing into an empty string. Example: O'Neil becomes O''Neil,
        ' which the database reads back as O'Neil inside the quotes.
        Return Convert.ToString(valor).Replace("'", "''")
    End Function


    ''' <summary>
    ''' Lists only brands with at least one article, because the inner join drops the rest. Each
    ''' item reads Nombre / NMarca  (count), and every query takes the brand code from the text
    ''' after the last slash, so that format must be kept. Index 0 is the all-brands entry and means
    ''' no brand filter.
    ''' </summary>
    Private Sub CargaMarcas()
        Dim Tabla As New DataTable
        Dim rsTemp As DataRow
        ConsultaSQL("Select Marcas.NMarca,Marcas.Nombre,Count(Articulos.NArticulo) AS numArt " & _
            "from Marcas INNER JOIN Articulos ON Articulos.NMarca=Marcas.NMarca" & _
            " Group By Marcas.NMarca,Marcas.Nombre  order by Marcas.Nombre ", Tabla)
        cbMarcas.Items.Clear()
        cbMarcas.Items.Add(" - Todas - ")
        For Each rsTemp In Tabla.Rows
            cbMarcas.Items.Add(ExtraeCampo(rsTemp("Nombre"), "") & " / " & ExtraeCampo(rsTemp("NMarca"), "") & "  (" & ExtraeCampo(rsTemp("numArt"), "") & ")")
        Next
        cbMarcas.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds only the family level; subfamilies and groups are added later, when a node is
    ''' selected. With a brand chosen, only families holding that brand's articles appear, and the
    ''' counts cover that brand alone.
    ''' </summary>
    Private Sub RedibujaArbol()
        'Vacia el Arbol de familias y subfamilias
        Dim rsTemp As DataRow
        Dim Padre As TreeNode
        Dim DatosTabla As DataSet
        Dim i As Integer

        ' The tree is hidden while its nodes are cleared and added, and shown again at the end.
        Arbol.Visible = False
        Arbol.CollapseAll()
        Arbol.Nodes.Clear()

        If cbMarcas.SelectedIndex = 0 Then
            ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt " & _
                        "FROM Familias INNER JOIN  Articulos  On Articulos.NFamilia=Familias.NFamilia Group By Familias.NFamilia,Familias.Nombre Order By Familias.NFamilia", DatosTabla)
        Else
            ' The brand code is the text after the last slash, trimmed, then its first four
            ' characters. Example: Acme / 0012  (7) gives 0012  (7) and then 0012. This relies on
            ' brand codes being four characters long.
            ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt " & _
                        "FROM Familias INNER JOIN Articulos On Articulos.NFamilia=Familias.NFamilia " & _
                        " INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca " & _
                        "Where Marcas.NMarca='" & TextoSQL(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4)) & "' " & _
                        "Group By Familias.NFamilia,Familias.Nombre Order By Familias.NFamilia", DatosTabla)
        End If


        For Each rsTemp In DatosTabla.Tables(0).Rows
            Padre = New TreeNode
            ' ImageIndex doubles as the level marker: 18 for a family, 15 for a subfamily, 19 for
            ' a group. Arbol_AfterCheck and Arbol_AfterSelect_1 branch on these values, so the
            ' images and the cases must change together.
            Padre.ImageIndex = 18
            i = ExtraeCampo(rsTemp("NumArt"), "")

            Padre.Text = rsTemp("NFamilia") & " - " & CType(rsTemp("Nombre"), String).Trim & "  (" & i & ")"
            ' The family code in Tag is what RedibujaTabla puts into its IN list when the family
            ' is ticked.
            Padre.Tag = rsTemp("NFamilia")
            Arbol.Nodes.Add(Padre)
        Next

        Arbol.Visible = True

    End Sub


    Private Sub cbMarcas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbMarcas.KeyPress
        ' e.Handled takes RellenaCombo's result, so when it returns True the typed key does not
        ' reach the combo.
        e.Handled = RellenaCombo(Me.cbMarcas, Asc(e.KeyChar))
    End Sub

    Private Sub cbMarcas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMarcas.SelectedIndexChanged
        ' Changing brand discards the whole tree, including every tick and every loaded subfamily
        ' and group.
        RedibujaArbol()
    End Sub

    Dim checkando As Boolean

    Private Sub btnSeleccionarTodo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo1.Click
        ' checkando keeps Arbol_AfterCheck from cascading on each change, so every level is set
        ' here directly instead.
        checkando = True
        For Each Padre As TreeNode In Arbol.Nodes
            Padre.Checked = True
            For Each hijo As TreeNode In Padre.Nodes
                hijo.Checked = True
                For Each nieto As TreeNode In hijo.Nodes
                    nieto.Checked = True
                Next
            Next
        Next
        checkando = False
    End Sub

    Private Sub btnDeseleccionarTodo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeseleccionarTodo1.Click
        ' The flag again stops both the downward cascade and the unticking of ancestors while
        ' every level is cleared.
        checkando = True
        For Each Padre As TreeNode In Arbol.Nodes
            Padre.Checked = False
            For Each hijo As TreeNode In Padre.Nodes
                hijo.Checked = False
                For Each nieto As TreeNode In hijo.Nodes
                    nieto.Checked = False
                Next
            Next
        Next
        checkando = False
    End Sub


    Private Sub dlgListadoArticulos_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Hides the title-bar buttons every time the form is resized.
        Me.ControlBox = False
    End Sub

    Private Sub Arbol_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

    End Sub


    ''' <summary>
    ''' The family code is the first two characters of the node text (NFamilia - Nombre), so family
    ''' codes are taken as two characters long; the node's Tag is not used here. A brand index of 0
    ''' or -1 means no brand filter. Only subfamilies that have articles appear.
    ''' </summary>
    Private Sub CargarSubFamilia(ByVal i As Integer)
        Dim rsTemp As DataRow
        Dim Padre As TreeNode
        Dim Cod_Fam As String
        Dim numArt As Integer
        Dim Datos As DataSet


        'Hago Primer Select
        Cod_Fam = Mid(Arbol.Nodes(i).Text, 1, 2)

        'Traigo los valores:
        If cbMarcas.SelectedIndex <= 0 Then
            ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt " & _
                        " FROM Subfamilias  INNER JOIN Articulos  On Articulos.NSubFamilia=Subfamilias.NSubFamilia " & _
                    " WHERE Subfamilias.NFamilia='" & TextoSQL(Cod_Fam) & "' " & _
                    " Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", Datos)
        Else
            ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt " & _
                        " FROM Subfamilias  INNER JOIN Articulos On Articulos.NSubFamilia=Subfamilias.NSubFamilia" & _
                        " INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca" & _
                    " WHERE Subfamilias.NFamilia='" & TextoSQL(Cod_Fam) & "'" & _
                    " and  Marcas.NMarca='" & TextoSQL(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4)) & "'  " & _
                    " Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", Datos)
        End If

        ' Children are rebuilt every time the node is selected, so ticks on its subfamilies are
        ' lost. Each rebuilt subfamily takes the family's own tick.
        Arbol.Nodes(i).Nodes.Clear()
        For Each rsTemp In Datos.Tables(0).Rows
            Padre = New TreeNode
            Padre.ImageIndex = 15
            numArt = ExtraeCampo(rsTemp("NumArt"), "")
            Padre.Text = rsTemp("NSubfamilia") + " - " + CType(rsTemp("Nombre"), String).Trim & "  (" & numArt & ")"
            ' The subfamily code in Tag feeds RedibujaTabla's subfamily IN list.
            Padre.Tag = rsTemp("NSubfamilia")
            Padre.Checked = Arbol.Nodes(i).Checked
            Arbol.Nodes(i).Nodes.Add(Padre)
        Next
    End Sub


    ''' <summary>
    ''' The subfamily code is the first four characters of the subfamily node text, so those codes
    ''' are taken as four characters long. i and j are the family's index in the tree and the
    ''' subfamily's index under it, as passed by Arbol_AfterSelect_1. Only groups that have articles
    ''' are listed, filtered by brand when one is chosen.
    ''' </summary>
    Private Sub CargarGrupo(ByVal i As Integer, ByVal j As Integer)
        Dim rsTemp As DataRow
        Dim Padre As TreeNode
        Dim numArt As Integer
        Dim Datos As DataSet

        Dim Cod_Sub As String
        Cod_Sub = Mid(Arbol.Nodes(i).Nodes(j).Text, 1, 4)

        If cbMarcas.SelectedIndex <= 0 Then
            ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt" & _
                        " FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo " & _
                        "  WHERE Grupos.NSubFamilia='" & TextoSQL(Cod_Sub) & "' " & _
                         " Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", Datos)
        Else
            ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt" & _
                       " FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo " & _
                       " INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca " & _
                       "  WHERE Grupos.NSubFamilia='" & TextoSQL(Cod_Sub) & "' " & _
                       " and  Marcas.NMarca='" & TextoSQL(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4)) & "' " & _
                        " Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", Datos)
        End If

        ' Rebuilt on every selection, so ticks on these groups are lost. Each rebuilt group takes
        ' the subfamily's own tick.
        Arbol.Nodes(i).Nodes(j).Nodes.Clear()
        For Each rsTemp In Datos.Tables(0).Rows
            Padre = New TreeNode
            Padre.ImageIndex = 19
            numArt = ExtraeCampo(rsTemp("NumArt"), "")
            Padre.Text = rsTemp("NGrupo") + " - " + CType(rsTemp("Nombre"), String).Trim & "  (" & numArt & ")"
            ' The group code in Tag feeds RedibujaTabla's group IN list.
            Padre.Tag = rsTemp("NGrupo")
            Padre.Checked = Arbol.Nodes(i).Nodes(j).Checked
            Arbol.Nodes(i).Nodes(j).Nodes.Add(Padre)
        Next
    End Sub

    ''' <summary>
    ''' Setting Checked on a child here raises this event again for that child, so ticks spread down
    ''' level by level. Unticking a lower node unticks its ancestors, because RedibujaTabla reads a
    ''' ticked family or subfamily as all of it. Ticking every child does not tick the parent.
    ''' </summary>
    Private Sub Arbol_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol.AfterCheck
        Dim hijo As TreeNode
        Dim nieto As TreeNode

        ' Skipped while other code sets ticks in bulk or unticks an ancestor.
        If checkando Then Exit Sub

        Select Case e.Node.ImageIndex
            Case 18 'Padre (Familias)
                If e.Node.Checked Then
                    ' Only children already loaded by a selection exist here. A family never
                    ' selected has none, but its own tick already covers it in the search.
                    For Each hijo In e.Node.Nodes
                        hijo.Checked = True
                        For Each nieto In hijo.Nodes
                            nieto.Checked = True
                        Next
                    Next
                Else
                    For Each hijo In e.Node.Nodes
                        hijo.Checked = False
                        For Each nieto In hijo.Nodes
                            nieto.Checked = False
                        Next
                    Next
                End If

            Case 15 '(subFamilias)
                If e.Node.Checked Then
                    For Each nieto In e.Node.Nodes
                        nieto.Checked = True
                    Next
                Else
                    For Each nieto In e.Node.Nodes
                        nieto.Checked = False
                    Next
                    ' checkando is set so that the parent's untick does not cascade down and clear
                    ' this subfamily's ticked siblings.
                    If e.Node.Parent.Checked Then
                        checkando = True
                        e.Node.Parent.Checked = False
                        checkando = False
                    End If


                End If
            Case 19 '(Grupos)
                If Not e.Node.Checked Then
                    ' The subfamily is unticked with checkando set, so its own event is skipped.
                    If e.Node.Parent.Checked Then
                        checkando = True
                        e.Node.Parent.Checked = False
                        checkando = False
                    End If
                    ' Because the subfamily's event was skipped, the family has to be unticked
                    ' here as well.
                    If e.Node.Parent.Parent.Checked Then
                        checkando = True
                        e.Node.Parent.Parent.Checked = False
                        checkando = False
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Each selection queries again and replaces the children, so selecting the same node twice
    ''' runs the query twice. Groups have no lower level, so case 19 loads nothing.
    ''' </summary>
    Private Sub Arbol_AfterSelect_1(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol.AfterSelect
        cargandoDatosArbol = True
        Select Case e.Node.ImageIndex
            Case 18 'Padre (Familias)
                CargarSubFamilia(e.Node.Index)
            Case 15 '(subFamilias)
                CargarGrupo(e.Node.Parent.Index, e.Node.Index)
            Case 19 '(Grupos)

        End Select
        cargandoDatosArbol = False
    End Sub

    Private Sub btnBuscar_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscar.Click
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' A ticked family is taken whole and its children are not looked at. Otherwise its ticked
    ''' subfamilies are taken, and under unticked subfamilies its ticked groups. The three IN lists
    ''' are joined with OR inside one bracket, then the brand and discontinued filters are ANDed on.
    ''' With nothing ticked no query runs and the grid keeps its old rows.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Lin As String
        Dim SQLTemp, sqlBorrar, sqlSubfamilia, sqlGrupo, sqlMarca, Cond_AExtinguir, Cond_fuera_Mercado As String
        Dim Padre, Hijo, nieto As TreeNode
        Dim IDs As Object
        Dim IDsHijos As Object
        Dim IDsnietos As String
        Dim rsTemp As DataRow


        'Rellenamos los Cond_Extinguir y fuera de mercado
        If chAExtinguir.Checked Then
            Cond_AExtinguir = ""
        Else
            ' Unless discontinued articles are asked for, only rows with AExtinguir '0' or NULL
            ' pass.
            Cond_AExtinguir = " AND (AExtinguir='0' OR AExtinguir IS NULL)"
        End If
        ' When moduloICECAT is False, or the box is ticked, off-market articles are not filtered.
        ' Otherwise a NULL EnMercado counts as on the market.
        If Not moduloICECAT Or chFueraMercado.Checked Then
            Cond_fuera_Mercado = ""
        Else
            Cond_fuera_Mercado = " AND (isNUll(EnMercado,'True')='True')"
        End If

        'Rellenamos sqlmarca
        If cbMarcas.SelectedIndex > 0 Then
            sqlMarca = " AND Articulos.NMarca='" & TextoSQL(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4)) & "'"
        Else
            sqlMarca = ""
        End If

        IDs = ""
        IDsHijos = ""
        IDsnietos = ""

        For Each Padre In Arbol.Nodes
            If Padre.Checked Then
                ' Each code is quoted and followed by a comma; the last comma is cut off before
                ' the list is used.
                IDs = IDs & "'" & TextoSQL(Padre.Tag) & "',"
            Else
                For Each Hijo In Padre.Nodes
                    If Hijo.Checked Then
                        IDsHijos = IDsHijos & "'" & TextoSQL(Hijo.Tag) & "',"
                    Else
                        For Each nieto In Hijo.Nodes
                            If nieto.Checked Then
                                IDsnietos = IDsnietos & "'" & TextoSQL(nieto.Tag) & "',"
                            End If
                        Next
                    End If
                Next
            End If
        Next

        ' Example: family 01 ticked and, in another family, subfamily 0203 ticked give the
        ' condition AND ( Familias.NFamilia in ('01')  OR Subfamilias.NSubFamilia in ('0203') ),
        ' followed by the brand and discontinued parts.
        If IDs <> "" Then
            'ELiminamos última coma
            IDs = Mid(IDs, 1, IDs.Length - 1)
            'Ponemos Condición
            sqlBorrar = " Familias.NFamilia in (" & IDs & ") "
        Else
            sqlBorrar = ""
        End If

        If IDsHijos <> "" Then
            'ELiminamos última coma
            IDsHijos = Mid(IDsHijos, 1, IDsHijos.Length - 1)
            'Ponemos Condición
            sqlSubfamilia = IIf(IDs = "", "", " OR") & " Subfamilias.NSubFamilia in (" & IDsHijos & ") "
        Else
            sqlSubfamilia = ""
        End If

        If IDsnietos <> "" Then
            'ELiminamos última coma
            IDsnietos = Mid(IDsnietos, 1, IDsnietos.Length - 1)
            'Ponemos Condición
            sqlGrupo = IIf(IDs = "" And IDsHijos = "", "", " OR") & " Grupos.NGrupo in (" & IDsnietos & ") "
        Else
            sqlGrupo = ""
        End If

        'Montamos consulta:
        Lin = Cond_fuera_Mercado & " AND (" & sqlBorrar & sqlSubfamilia & sqlGrupo & ")" & sqlMarca & Cond_AExtinguir

        ' The bar runs from 0 to 1000; tmrBarra_Tick moves it one step per tick and wraps it back
        ' to 0.
        Barra.Maximum = 1000
        Barra.Value = 0

        ' With no codes the bracket would be an empty AND (), so the query only runs when at least
        ' one list has a code.
        If IDs <> "" Or IDsHijos <> "" Or IDsnietos <> "" Then
            'Ponemos la barra automática
            tmrBarra.Stop()
            tmrBarra.Enabled = False
            tmrBarra.Enabled = True
            tmrBarra.Start()

            ' Lets pending window messages run before the query holds this thread.
            Application.DoEvents()
            ' Every row comes back with Checkar 'True', so all results start ticked in the grid.
            ' Subfamilies and groups are joined on the whole code chain, and Marcas by outer join
            ' so that articles without a brand still appear.
            ConsultaSQL("SELECT  'True' AS Checkar,Articulos.EnMercado,Articulos.NArticulo,Referencia,Articulos.Nombre AS Articulo,Articulos.Descripcion," & _
                        "Articulos.precio,Familias.Nombre As Familia,Subfamilias.Nombre As Subfamilia, Grupos.Nombre As Grupo,Marcas.Nombre AS Marca," & _
                        " Articulos.URL_Imagen, Articulos.AExtinguir,Modificado,null AS ColorFondoFila " & _
                        " FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia " & _
                        "INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia " & _
                        "INNER JOIN Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia = Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia " & _
                        "LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca " & _
                        " WHERE 1=1 " & Lin, Dato)
            tmrBarra.Stop()
            tmrBarra.Enabled = False
            Application.DoEvents()

            lbNumResultados.Text = "Nº Resultados: " & Dato.Tables(0).Rows.Count & ". "

            ' Old rows are cleared only when a new query has run.
            dgArticulos.Rows.Clear()

            For Each rsTemp In Dato.Tables(0).Rows
                ' The new row is always the last one, so Count - 1 addresses it for every cell
                ' below.
                dgArticulos.Rows.Add()
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cCheck.Name).Value = ExtraeCampo(rsTemp("Checkar"), True)
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cNArticulo.Name).Value = ExtraeCampo(rsTemp("NArticulo"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = ExtraeCampo(rsTemp("Referencia"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cConcepto.Name).Value = ExtraeCampo(rsTemp("Articulo"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cDescripcion.Name).Value = ExtraeCampo(rsTemp("Descripcion"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cPrecio.Name).Value = ExtraeCampo(rsTemp("Precio"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cMarca.Name).Value = ExtraeCampo(rsTemp("Marca"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cFamilia.Name).Value = ExtraeCampo(rsTemp("Familia"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cSubfamilia.Name).Value = ExtraeCampo(rsTemp("Subfamilia"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cGrupo.Name).Value = ExtraeCampo(rsTemp("Grupo"), "")
                dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).Cells(cImagen.Name).Value = ExtraeCampo(rsTemp("Url_Imagen"), "")

                ' Discontinued is tested first, so an article that is both discontinued and off
                ' the market shows in salmon. A NULL AExtinguir counts as False and a NULL
                ' EnMercado as True.
                If ExtraeCampo(rsTemp("AExtinguir"), False) Then
                    dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Salmon
                ElseIf Not ExtraeCampo(rsTemp("EnMercado"), True) Then
                    dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightYellow
                Else
                    dgArticulos.Rows.Item(dgArticulos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                End If

            Next
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' With Maximum at 1000, the bar fills over 1000 ticks and then starts again from 0.
    ''' </summary>
    Private Sub tmrBarra_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBarra.Tick
        If Barra.Value < Barra.Maximum Then
            Barra.Value += 1
        Else
            Barra.Value = 0
        End If
        Application.DoEvents()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Imprimir(False)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim selRow As DataGridViewRow
        For Each selRow In dgArticulos.Rows
            ' Ticks every grid row. These ticks, not the tree, decide what Imprimir lists.
            selRow.Cells(cCheck.Name).Value = True
        Next
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim selRow As DataGridViewRow
        For Each selRow In dgArticulos.Rows
            ' Unticks every grid row, so Imprimir finds nothing to list until rows are ticked
            ' again.
            selRow.Cells(cCheck.Name).Value = False
        Next
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Imprimir(True)
    End Sub

    ''' <summary>
    ''' Listado de los artículos marcados en la lista. Con Excel se guarda en el fichero que se
    ''' elija, una fila por artículo con las columnas separadas por tabuladores; si no, se muestra
    ''' para imprimir.
    ''' </summary>
    Private Sub Imprimir(ByVal Excel As Boolean)
        ' Cells are copied as strings, and the three empty strings are passed for positions the
        ' grid gives no value.
        Dim Datos As New DatosImp
        Dim selRow As DataGridViewRow

        For Each selRow In dgArticulos.Rows
            ' A check cell with no value counts as unticked through the False default.
            If CBool(ExtraeCampo(selRow.Cells(cCheck.Name).Value, False)) Then
                Datos.ListadoArticulos.AddListadoArticulosRow(CStr(selRow.Cells(cReferencia.Name).Value), CStr(selRow.Cells(cConcepto.Name).Value), "", CStr(selRow.Cells(cPrecio.Name).Value), "", CStr(selRow.Cells(cFamilia.Name).Value), CStr(selRow.Cells(cSubfamilia.Name).Value), CStr(selRow.Cells(cGrupo.Name).Value), CStr(selRow.Cells(cMarca.Name).Value), "")
            End If
        Next
        ' Stops before any dialog opens when nothing is ticked.
        If Datos.ListadoArticulos.Rows.Count = 0 Then
            MsgBox("No hay artículos seleccionados", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Excel Then
            If guardarExcel.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' The False argument replaces an existing file rather than appending to it.
            Using Fichero As New IO.StreamWriter(guardarExcel.FileName, False, System.Text.Encoding.Default)
                ' The header has the same seven columns, in the same order, as each line written
                ' below.
                Fichero.WriteLine("Referencia" & vbTab & "Artículo" & vbTab & "Precio" & vbTab & "Familia" & vbTab & "Subfamilia" & vbTab & "Grupo" & vbTab & "Marca")
                For Each Fila As DatosImp.ListadoArticulosRow In Datos.ListadoArticulos.Rows
                    Fichero.WriteLine(Fila.Referencia & vbTab & Fila.Nombre & vbTab & Fila.Precio & vbTab & Fila.Familia & vbTab & Fila.Subfamilia & vbTab & Fila.Grupo & vbTab & Fila.Marca)
                Next
            End Using
            MsgBox("Listado exportado correctamente", MsgBoxStyle.Information)
        Else
            Dim Listado As New lstArticulos
            ' The report reads the ListadoArticulos table of Datos, and the preview window is
            ' modal.
            Listado.SetDataSource(Datos)
            Dim Pantalla As New frmImprimir
            Pantalla.Text = "Vista Previa"
            Pantalla.Impresora.ReportSource = Listado
            Pantalla.ShowDialog()
        End If
    End Sub

    Private Sub dgArticulos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellContentClick

    End Sub

    Private Sub bgWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork

    End Sub

    ''' <summary>
    ''' ProgressPercentage goes straight into Barra.Value, and a ProgressBar throws if the value
    ''' lies outside Minimum to Maximum (0 to 1000 after a search). UserState becomes the first cell
    ''' of a new grid row.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged

        'En porcentaje va el porcentaje
        Barra.Value = e.ProgressPercentage

        'En UserState va el elemento 
        dgArticulos.Rows.Add(New Object() {e.UserState})
        Application.DoEvents()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' CancelAsync only raises the worker's cancellation request; it does not stop any work by
        ' itself.
        bgWorker.CancelAsync()
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its own error dialog, and setting Cancel
    ''' cancels the operation that failed.
    ''' </summary>
    Private Sub dgArticulos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgArticulos.DataError
        e.Cancel = True
    End Sub

End Class
