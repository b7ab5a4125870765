' Finds articles through a TreeView (Arbol) of families, subfamilies and groups, optionally
' narrowed by the brand combo; picking tree nodes or typing fills the filter boxes, and
' RedibujaTabla turns every box and check box into one SQL query whose rows fill the ListView
' Tabla. The caller reads the outcome from public fields: Ok, NArticulo and NSeleccion in single
' mode, or Articulos built from listaSeleccion when SeleccionMultiple is set. On load the tree is
' built, and on the first activation the filters saved by GuardaBusqueda in the shared
' ultimaBusqueda are restored and the search is rerun. The cargandoDatosArbol flag must be raised
' whenever code fills the family, subfamily or group boxes, because their TextChanged handlers
' otherwise wipe the code kept in each box's Tag. Several buttons write to the Articulos table
' directly: setting AExtinguir, clearing RefAsociada, deleting articles and moving them between
' groups.
Imports Microsoft.Office.Interop
Public Class dlgBuscarNumsSerie
    ''' <summary>
    ''' When True, the tree lists only families with ManoObra=1, GroupBox2 is hidden, and the result
    ''' query adds Familias.ManoObra=1 to its WHERE clause.
    ''' </summary>
    Public ManoObra As Boolean
    ''' <summary>
    ''' Result flag for the caller: set True when a row or the Aceptar button is accepted, and False
    ''' by Cancelar or by Aceptar pressed in single mode with no article chosen.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Code of the chosen article in single mode; it is cleared on load and then follows the first
    ''' selected row of Tabla, so Aceptar closes only once a row has been picked.
    ''' </summary>
    Public NArticulo As String
    ''' <summary>
    ''' Filled by Aceptar in multiple mode with the code of every row in listaSeleccion, in list
    ''' order; an empty list yields a zero-length array.
    ''' </summary>
    Public Articulos() As String
    ''' <summary>
    ''' Codes captured by the cut-articles button, stored from index 1 up; index 0 is left empty and
    ''' the paste loop starts at 1 to match.
    ''' </summary>
    Public ArticulosCambiar() As String
    ''' <summary>
    ''' Switches between returning one article and collecting many in listaSeleccion; when False,
    ''' load gives the two list panels fixed heights.
    ''' </summary>
    Public SeleccionMultiple As Boolean
    Dim paraBusqueda As Boolean
    ''' <summary>
    ''' Column sorter that is detached from Tabla while it is filled and reattached afterwards.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Raw result of the last search; ColorFondoFila is written into each of its rows before
    ''' display.
    ''' </summary>
    Public Dato As DataSet
    ''' <summary>
    ''' Sorted table built by CargarDataSetOrdenado; for sort column 0 it is the same DataSet object
    ''' as Dato.
    ''' </summary>
    Public DatoOrd As DataSet
    ''' <summary>
    ''' Index within Tabla of the row that was selected when the dialog closed with a choice.
    ''' </summary>
    Public NSeleccion As Integer
    ''' <summary>
    ''' Family, subfamily and group codes of the group cut with btnCortar; btnPegar moves every
    ''' article of this group and then points these fields at the destination.
    ''' </summary>
    Dim NFamiliaOrigen As String
    Dim NSubfamiliaOrigen As String
    Dim NGrupoOrigen As String
    ''' <summary>
    ''' Raised on load so that the first Activated event restores the previous search exactly once.
    ''' </summary>
    Dim inicioBusqueda As Boolean
    ''' <summary>
    ''' When True, column 4 of both lists is relabelled "PVP (Con IVA)" and the query returns precio
    ''' times the VAT value divided by 100 instead of raw precio.
    ''' </summary>
    Public procedeTPV As Boolean

    ''' <summary>
    ''' Rebuilds the top level of Arbol with one node per family that has at least one matching
    ''' article, since the INNER JOIN drops empty families; subfamilies and groups are loaded only
    ''' when a node is selected. Node text is "code - name  (count)", and its first two characters
    ''' are later read back as the family code, so family codes are taken to be two characters long.
    ''' </summary>
    Private sub RedibujaArbol()
        Dim dsConsulta As DataSet
        Dim nodo As TreeNode

        ' The tree is hidden while it is cleared and refilled, and shown again once every family
        ' node has been added.
        Arbol.Visible = False

        'redibujamos
        Arbol.CollapseAll()
        Arbol.Nodes.Clear()
        ' With all brands (index 0) the ManoObra flag decides the query; once a brand is chosen,
        ' only the brand filter applies and GroupBox2 keeps its current visibility.
        If cbMarcas.SelectedIndex = 0 Then
            If ManoObra Then
                ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt " _
                            & "FROM Familias INNER JOIN Articulos  On Articulos.NFamilia=Familias.NFamilia " _
                            & "WHERE ManoObra=1 " _
                            & "Group By Familias.NFamilia,Familias.Nombre " _
                            & "Order By Familias.NFamilia", dsConsulta)

                GroupBox2.Visible = False
            Else
                ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt " _
                            & "FROM Familias INNER JOIN  Articulos  On Articulos.NFamilia=Familias.NFamilia " _
                            & "Group By Familias.NFamilia,Familias.Nombre " _
                            & "Order By Familias.NFamilia", dsConsulta)
            End If
        Else

            ' The brand code is cut from the combo text built by CargaMarcas: the part after the
            ' last "/" is trimmed and its first four characters kept, e.g. "Name / AB12  (37)"
            ' gives "AB12".
            ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt " _
                       & "FROM Familias INNER JOIN Articulos On Articulos.NFamilia=Familias.NFamilia  " _
                       & "INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca " _
                       & "Where Marcas.NMarca='" & Replace(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4), "'", "''") & "' " _
                       & "Group By Familias.NFamilia,Familias.Nombre " _
                       & "Order By Familias.NFamilia", dsConsulta)
        End If

        For Each dRow As DataRow In dsConsulta.Tables(0).Rows
            ' Create a new node.
            nodo = New TreeNode
            ' Image 18 marks family nodes; Arbol_AfterSelect tells the levels apart by these image
            ' numbers (18, 15 and 19).
            nodo.ImageIndex = 18

            'actualizamos el arbol
            Dim NumArt As Integer
            NumArt = ExtraeCampo(dRow("NumArt"), "")
            ' The count goes in parentheses after the name; Arbol_AfterSelect drops it by
            ' splitting on "(".
            nodo.Text = dRow("NFamilia") & " - " & CStr(dRow("Nombre")).Trim _
            & "  (" & NumArt & ")"

            Arbol.Nodes.Add(nodo)
        Next dRow

        Arbol.Visible = True
    End Sub



    ''' <summary>
    ''' Replaces the children of family node i with its subfamilies and their article counts,
    ''' filtered by the chosen brand when there is one. The family code is the first two characters
    ''' of the node text, so i must index a family node.
    ''' </summary>
    Private Sub CargarSubFamilia(ByVal i As Integer)
        Dim dsConsulta As DataSet
        Dim NFamilia As String
        Dim nodo As TreeNode

        NFamilia = Mid(Arbol.Nodes(i).Text, 1, 2)

        ' Uses <= 0 so that an unselected combo (-1) also means all brands.
        If cbMarcas.SelectedIndex <= 0 Then
            ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt " _
                        & " FROM Subfamilias " _
                        & " INNER JOIN Articulos  On Articulos.NSubFamilia=Subfamilias.NSubFamilia " _
                        & " WHERE Subfamilias.NFamilia='" & Replace(NFamilia, "'", "''") & "' " _
                        & " Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", dsConsulta)
        Else
            ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt " _
                        & " FROM Subfamilias " _
                        & " INNER JOIN Articulos On Articulos.NSubFamilia=Subfamilias.NSubFamilia INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca " _
                        & "WHERE Subfamilias.NFamilia='" & Replace(NFamilia, "'", "''") & "' and  Marcas.NMarca='" _
                        & Replace(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4), "'", "''") & "'  " _
                        & " Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", dsConsulta)
        End If

        ' Clearing first makes a repeated selection reload the children instead of adding them
        ' twice.
        Arbol.Nodes(i).Nodes.Clear()

        For Each dRow As DataRow In dsConsulta.Tables(0).Rows
            ' Create a new node.
            nodo = New TreeNode
            ' Image 15 identifies subfamily nodes, which gives case 0 in Arbol_AfterSelect (15 -
            ' 15 = 0).
            nodo.ImageIndex = 15

            'actualizamos el arbol
            Dim NumArt As Integer
            NumArt = ExtraeCampo(dRow("NumArt"), "")

            ' Subfamily codes are read back as the first four characters of this text, e.g. "0501
            ' - Name  (8)" gives "0501".
            nodo.Text = dRow("NSubfamilia") + " - " + CStr(dRow("Nombre")).Trim & "  (" & NumArt & ")"
            Arbol.Nodes(i).Nodes.Add(nodo)
        Next dRow
    End Sub

    ''' <summary>
    ''' Replaces the children of subfamily node j under family i with its groups; the subfamily code
    ''' is the first four characters of that node's text, and the WHERE clause filters on
    ''' Grupos.NSubFamilia alone.
    ''' </summary>
    Private Sub CargarGrupo(ByVal i As Integer, ByVal j As Integer)
        Dim dsConsulta As DataSet
        Dim NSubFamilia As String

        Dim nodo As TreeNode
        NSubFamilia = Mid(Arbol.Nodes(i).Nodes(j).Text, 1, 4)

        If cbMarcas.SelectedIndex <= 0 Then
            ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt " _
                    & "FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo   " _
                    & "WHERE Grupos.NSubFamilia='" & Replace(NSubFamilia, "'", "''") & "' " _
                    & " Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", dsConsulta)
        Else
            ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt " _
                    & "FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo  " _
                    & "INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca   " _
                    & "WHERE Grupos.NSubFamilia='" & Replace(NSubFamilia, "'", "''") & "' " _
                    & " and  Marcas.NMarca='" & Replace(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4), "'", "''") & "' " _
                    & " Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", dsConsulta)
        End If

        Arbol.Nodes(i).Nodes(j).Nodes.Clear()

        For Each dRow As DataRow In dsConsulta.Tables(0).Rows
            ' Create a new node.
            nodo = New TreeNode
            ' Image 19 identifies group nodes; btnCortar, btnPegar and btnPegarArticulos accept
            ' only nodes with this image.
            nodo.ImageIndex = 19

            'actualizamos el arbol
            Dim NumArt As Integer
            NumArt = ExtraeCampo(dRow("NumArt"), "")

            ' Group codes are read back as the first six characters of this text.
            nodo.Text = dRow("NGrupo") + " - " + CStr(dRow("Nombre")).Trim & "  (" & NumArt & ")"
            Arbol.Nodes(i).Nodes(j).Nodes.Add(nodo)
        Next dRow
    End Sub

    Private Sub CargaConfiguracion()
        ' chFueraMercado is shown only when ValidarPermiso grants this permission; otherwise its
        ' visibility is left as it was.
        If ValidarPermiso("ICECAT", "", False) Then chFueraMercado.Visible = True
    End Sub


    ''' <summary>
    ''' Runs on every activation, but the restore runs only on the first one after load because
    ''' inicioBusqueda is cleared right after it; pending window messages are processed and the
    ''' thread pauses 200 ms before the restore.
    ''' </summary>
    Private Sub dlgBuscarArticulo_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Windows.Forms.Application.DoEvents()
        If inicioBusqueda Then
            System.Threading.Thread.Sleep(200)
            CargaUltimaBusqueda()
            inicioBusqueda = False
        End If

    End Sub

    ''' <summary>
    ''' Brands are loaded before the tree because RedibujaArbol reads cbMarcas, and inicioBusqueda
    ''' is set so that the first Activated event restores the last search after this setup.
    ''' </summary>
    Private Sub dlgBuscarCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        inicioBusqueda = True

        CargaConfiguracion()
        ' Setting SelectedIndex to 0 inside CargaMarcas raises SelectedIndexChanged, whose handler
        ' calls RedibujaArbol, so the tree is built there and then again on the next line.
        CargaMarcas()
        RedibujaArbol()
        Windows.Forms.Application.DoEvents()

        NArticulo = ""

        ' Single mode has no selection list to make room for, so both panels get fixed heights.
        If Not SeleccionMultiple Then
            Tabla1.Height = 407
            Tabla.Height = 337
        End If

        If procedeTPV Then
            ' Column 4 is relabelled to match the VAT-based price that the query returns when
            ' procedeTPV is set.
            Tabla.Columns(4).Text = "PVP (Con IVA)"
            Tabla.Columns(4).Width = 120

            listaSeleccion.Columns(4).Text = "PVP (Con IVA)"
            listaSeleccion.Columns(4).Width = 120

        End If

        ' The scanner timer polls DatosEscaner; it is stopped again in FormClosing.
        tmrEscaner.Enabled = True
        tmrEscaner.Start()

        txtReferencia.Focus()
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Puts the filters saved by GuardaBusqueda back into the controls, reopens the tree down to
    ''' the saved group and reruns the search. A Nothing saved code means no search has been saved
    ''' yet, so the shared sort column and sort string are reset, which leaves RedibujaTabla
    ''' unsorted.
    ''' </summary>
    Private Sub CargaUltimaBusqueda()
        Dim familia As String
        Dim subFamilia As String
        Dim grupo As String
        If ultimaBusqueda.codigo Is Nothing Then
            colOrdenBuscadorArticulo = 0
            ordenDatosBuscadorArticulo = ""
        End If

        chAExtinguir.Checked = ultimaBusqueda.AExtinguir
        chSinRefAsociada.Checked = ultimaBusqueda.RefAsociada
        ' EnMercado holds the state of chFueraMercado, which is how GuardaBusqueda stores it.
        chFueraMercado.Checked = ultimaBusqueda.EnMercado
        txtNArticulo.Text = ultimaBusqueda.codigo
        txtArticulo.Text = ultimaBusqueda.Nombre
        txtDescripcion.Text = ultimaBusqueda.Descripcion
        txtReferencia.Text = ultimaBusqueda.Referencia
        chPrimerosResultados.Checked = ultimaBusqueda.PrimerosResult

        ' The saved value is the full item text, e.g. "Name / AB12  (37)", so it matches an item
        ' only while that brand's article count in parentheses is unchanged.
        If ultimaBusqueda.Marca <> "" Then
            cbMarcas.Text = ultimaBusqueda.Marca
        End If

        ' Raised so that the TextChanged handlers keep the codes just put into each box's Tag
        ' instead of clearing them.
        cargandoDatosArbol = True
        If ultimaBusqueda.Familia <> "" Then
            familia = ultimaBusqueda.Familia
            txtFamilia.Tag = familia
        End If
        If ultimaBusqueda.FamiliaTxt <> "" Then
            txtFamilia.Text = ultimaBusqueda.FamiliaTxt
        End If
        If ultimaBusqueda.SubFamilia <> "" Then
            subFamilia = ultimaBusqueda.SubFamilia
            txtSubfamilia.Tag = subFamilia

        End If
        If ultimaBusqueda.SubFamiliaTxt <> "" Then
            txtSubfamilia.Text = ultimaBusqueda.SubFamiliaTxt
        End If
        If ultimaBusqueda.Grupo <> "" Then
            grupo = ultimaBusqueda.Grupo
            txtGrupo.Tag = grupo
        End If
        If ultimaBusqueda.GrupoTxt <> "" Then
            txtGrupo.Text = ultimaBusqueda.GrupoTxt
        End If
        cargandoDatosArbol = False

        ' Walks the tree matching codes by prefix length: two characters for families, four for
        ' subfamilies and six for groups. A family or subfamily is loaded and expanded only on a
        ' match, and selecting the matched group raises AfterSelect, which rewrites txtGrupo. With
        ' no saved family, familia stays Nothing, which VB compares as equal to "", so nothing is
        ' expanded.
        For i As Integer = 0 To Arbol.GetNodeCount(False) - 1
            If familia <> "" And Mid(Arbol.Nodes.Item(i).Text, 1, 2) = familia Then
                Arbol.CollapseAll()
                CargarSubFamilia(i)
                Arbol.Nodes(i).Expand()
                For j As Integer = 0 To Arbol.Nodes(i).GetNodeCount(False) - 1
                    If Mid(Arbol.Nodes(i).Nodes.Item(j).Text, 1, 4) = subFamilia Then
                        CargarGrupo(i, j)
                        Arbol.Nodes(i).Nodes(j).Expand()
                        For k As Integer = 0 To Arbol.Nodes(i).Nodes(j).GetNodeCount(False) - 1
                            If Mid(Arbol.Nodes(i).Nodes(j).Nodes.Item(k).Text, 1, 6) = grupo Then
                                Arbol.Nodes(i).Nodes(j).Nodes.Item(k).Expand()
                                Arbol.SelectedNode = Arbol.Nodes(i).Nodes(j).Nodes.Item(k)
                                Arbol.Focus()
                            End If
                        Next
                    End If
                Next
            End If
        Next

        ' The click runs RedibujaTabla, and the explicit call after DoEvents runs the same search
        ' a second time.
        btnBuscar.PerformClick()
        Windows.Forms.Application.DoEvents()
        RedibujaTabla()
    End Sub


    ''' <summary>
    ''' Fills cbMarcas with " - Todas - " at index 0, followed by one "name / code  (count)" entry
    ''' per brand that has articles, ordered by name; the code part of this text is what other
    ''' methods parse back with Split("/").
    ''' </summary>
    Private Sub CargaMarcas()
        Dim dsConsulta As New DataTable

        ConsultaSQL("Select Marcas.NMarca,Marcas.Nombre,Count(Articulos.NArticulo) AS numArt from Marcas INNER JOIN Articulos ON Articulos.NMarca=Marcas.NMarca Group By Marcas.NMarca,Marcas.Nombre  order by Marcas.Nombre ", dsConsulta)

        cbMarcas.Items.Clear()
        cbMarcas.Items.Add(" - Todas - ")
        For Each drow As DataRow In dsConsulta.Rows
            cbMarcas.Items.Add(ExtraeCampo(drow("Nombre"), "") & " / " & ExtraeCampo(drow("NMarca"), "") & "  (" & ExtraeCampo(drow("numArt"), "") & ")")
        Next
        cbMarcas.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' Stopping, disabling, enabling and starting Timer1 restarts its interval from zero on every
    ''' change; the other filter boxes repeat this pattern.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub txtReferencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtReferencia.KeyPress

    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Builds one WHERE clause from every filter control, shows the filter path in lbBusqueda, runs
    ''' the search into Dato and fills Tabla through ActualizarDatosTabla. Each fragment begins with
    ''' " AND", so the fragments can follow the fixed "1=1" or ManoObra condition in any order.
    ''' Single quotes in the text filters are doubled so that a quote stays inside its SQL literal.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim strConsulta As String
        Dim strWhere As String
        Dim familia As String
        Dim nombre As String
        Dim marca As String
        Dim descripcion As String
        Dim nArticulo As String
        Dim subFamilia As String
        Dim grupo As String
        Dim referencia As String
        Dim nArtBuscado As String
        Dim EAN As String
        Dim filtroAExtinguir As String
        Dim filtroRefAsociada As String

        ' Unchecked, articles with AExtinguir='1' are left out; checked, no condition is added, so
        ' those articles appear along with the rest.
        If chAExtinguir.Checked Then
            filtroAExtinguir = ""
        Else
            filtroAExtinguir = " AND (AExtinguir='0' OR AExtinguir IS NULL)"
        End If

        ' The market filter applies only when moduloICECAT is set; with the box unchecked, a null
        ' EnMercado counts as 'True', so only articles whose value is explicitly something else
        ' are dropped.
        If moduloICECAT Then
            If chFueraMercado.Checked Then
                nArtBuscado = ""
            Else
                nArtBuscado = " AND (isNUll(EnMercado,'True')='True')"
            End If
        Else
            nArtBuscado = ""
        End If

        ' Name, description, reference and code match anywhere in the field (LIKE '%text%') after
        ' trimming, while the barcode below must match exactly.
        If txtArticulo.Text <> "" Then
            nombre = " AND Articulos.Nombre LIKE '%" & Replace(Trim(txtArticulo.Text), "'", "''") & "%' "
        Else
            nombre = ""
        End If
        If txtDescripcion.Text <> "" Then
            descripcion = " AND Articulos.Descripcion LIKE '%" & Replace(Trim(txtDescripcion.Text), "'", "''") & "%' "
        Else
            descripcion = ""
        End If
        If txtReferencia.Text <> "" Then
            referencia = " AND Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%'"
        Else
            referencia = ""
        End If


        If txtNArticulo.Text <> "" Then
            nArticulo = " AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtNArticulo.Text), "'", "''") & "%'"
        Else
            nArticulo = ""
        End If

        If txtEAN.Text <> "" Then
            EAN = "  AND CodigoBarras='" & Replace(Trim(txtEAN.Text), "'", "''") & "'"
        Else
            EAN = ""
        End If


        ' Checked, only articles whose RefAsociada is empty or null are shown.
        If chSinRefAsociada.Checked Then
            filtroRefAsociada = " AND (RefAsociada='' OR RefAsociada IS NULL)"
        Else
            filtroRefAsociada = ""
        End If

        Dim txtArbol As String
        ' With a brand chosen, the path starts with the text before the first "/", e.g. "Name /
        ' AB12  (37)" gives "Name  >".
        If cbMarcas.SelectedIndex > 0 Then
            marca = " AND Articulos.NMarca='" & Replace(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4), "'", "''") & "'"
            txtArbol = cbMarcas.Text.Split("/")(0) & " >"

        Else
            marca = ""
            txtArbol = "TODAS MARCAS >"
        End If


        ' A Tag set from the tree means the box holds a name picked there, so the exact code is
        ' used; a typed name has had its Tag cleared by txtFamilia_TextChanged and falls back to a
        ' LIKE on the name. Subfamily and group follow the same rule.
        If txtFamilia.Text <> "" Then
            If txtFamilia.Tag <> "" Then
                familia = " AND Familias.NFamilia='" & Replace(Trim(txtFamilia.Tag), "'", "''") & "'"
            Else
                familia = " AND Familias.Nombre LIKE '%" & Replace(Trim(txtFamilia.Text), "'", "''") & "%'"
            End If
            ' For example, "TODAS MARCAS >" followed by family "Name" gives "TODAS MARCAS >Name
            ' >".
            txtArbol = txtArbol & txtFamilia.Text & " >"
        Else
            familia = ""
        End If
        If txtSubfamilia.Text <> "" Then
            If txtSubfamilia.Tag <> "" Then
                subFamilia = " AND Subfamilias.NSubfamilia ='" & Replace(Trim(txtSubfamilia.Tag), "'", "''") & "'"
            Else
                subFamilia = " AND Subfamilias.Nombre LIKE '%" & Replace(Trim(txtSubfamilia.Text), "'", "''") & "%'"
            End If
            txtArbol = txtArbol & txtSubfamilia.Text & " >"
        Else
            subFamilia = ""
        End If
        If txtGrupo.Text <> "" Then
            If txtGrupo.Tag <> "" Then
                grupo = " AND Grupos.NGrupo ='" & Replace(Trim(txtGrupo.Tag), "'", "''") & "'"
            Else
                grupo = "  AND Grupos.Nombre LIKE '%" & Replace(Trim(txtGrupo.Text), "'", "''") & "%' "
            End If
            txtArbol = txtArbol & txtGrupo.Text & " >"
        Else
            grupo = ""
        End If

        lbBusqueda.Text = txtArbol
        strWhere = nArtBuscado & nArticulo & nombre & descripcion & referencia & familia & subFamilia _
                     & grupo & marca & EAN & filtroAExtinguir & filtroRefAsociada

        ' While the query runs, the bar has a fixed range of 1000 for tmrBarra to cycle through;
        ' afterwards the range is reset to the row count.
        Barra.Maximum = 1000
        Barra.Value = 0
        tmrBarra.Stop()
        tmrBarra.Enabled = False

        ' With the sorter removed, the ListView does not re-sort as each item is added; the sorter
        ' is reattached after EndUpdate.
        Tabla.ListViewItemSorter = Nothing

        Tabla.BeginUpdate()

        ' A query runs only with a brand, barcode, family, subfamily, group, reference, name or
        ' code filter. The description and the check boxes alone do not count, and without any of
        ' these filters the table and labels are just cleared.
        If cbMarcas.SelectedIndex > 0 Or txtEAN.Text <> "" Or txtFamilia.Text <> "" Or txtSubfamilia.Text <> "" Or txtGrupo.Text <> "" Or txtReferencia.Text <> "" Or txtArticulo.Text <> "" Or txtNArticulo.Text <> "" Then
            tmrBarra.Enabled = True
            tmrBarra.Start()

            If ManoObra Then
                ' DISTINCT merges the extra rows that the LEFT JOIN to CodigosBarras yields for
                ' articles with several barcodes, since no barcode column is selected. TOP 200 is
                ' inserted when chPrimerosResultados is checked. With procedeTPV the price column
                ' is precio*Valor/100, e.g. precio 50 and Valor 21 give 10.5.
                ConsultaSQL("SELECT  DISTINCT  " _
                            & IIf(chPrimerosResultados.Checked = True, " TOP 200 ", "") _
                            & " Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,TiposIva.Valor AS Iva," _
                            & IIf(procedeTPV, "precio*tiposIva.Valor/100 AS precio", "precio") _
                            & " ,Articulos.Beneficio1,Articulos.Beneficio,AExtinguir,MArcas.Nombre AS Marca,Modificado,null AS ColorFondoFila" _
                            & " FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia" _
                            & " INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND" _
                            & " Articulos.NFamilia = Subfamilias.NFamilia INNER JOIN" _
                            & " Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia =" _
                            & " Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia" _
                            & " LEFT OUTER JOIN" _
                            & " Marcas ON Articulos.NMarca = Marcas.NMarca " _
                            & " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo" _
                            & " LEFT OUTER JOIN TiposIva ON TiposIva.NIva=Articulos.NIva " _
                            & " WHERE Familias.ManoObra=1 " & strWhere, Dato)
            Else
                ' Same query without the ManoObra condition; "WHERE 1=1" gives the AND fragments
                ' something to follow when no other condition is fixed.
                ConsultaSQL("SELECT  DISTINCT " _
                            & IIf(chPrimerosResultados.Checked = True, " TOP 200 ", "") _
                            & " Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,TiposIva.Valor AS Iva," _
                            & IIf(procedeTPV, "precio*tiposIva.Valor/100 AS precio", "precio") _
                            & ",Articulos.Beneficio1,Articulos.Beneficio,AExtinguir,MArcas.Nombre AS Marca,Modificado,null AS ColorFondoFila " _
                            & " FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia" _
                            & " INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND" _
                            & " Articulos.NFamilia = Subfamilias.NFamilia INNER JOIN" _
                            & " Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia =" _
                            & " Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia" _
                            & " LEFT OUTER JOIN" _
                            & " Marcas ON Articulos.NMarca = Marcas.NMarca LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo" _
                            & " LEFT OUTER JOIN TiposIva ON TiposIva.NIva=Articulos.NIva " _
                            & " WHERE 1=1 " & strWhere, Dato)
            End If

            tmrBarra.Stop()
            tmrBarra.Enabled = False

            ' From here on, the bar measures progress through the per-row colouring loop.
            Barra.Maximum = Dato.Tables(0).Rows.Count
            Barra.Value = 0

            Windows.Forms.Application.DoEvents()

            lbNumResultados.Text = "Nº Resultados: " & CStr(Dato.Tables(0).Rows.Count) & ". " &
                                   IIf(chPrimerosResultados.Checked, "Primeros 200 results.", "")

            lbInfo.Text = IIf(chAExtinguir.Checked, "Art. a extinguir. ", "") &
                          IIf(chSinRefAsociada.Checked, "Art. sin ref. asoc. ", "") &
                          IIf(chFueraMercado.Checked, "Art. fuera de merc. ", "")

            ' ColorFondoFila, selected as null, is filled with an ARGB colour: Salmon for articles
            ' flagged AExtinguir and Cornsilk for the rest. Its column name is passed to
            ' ActualizarDatosTabla below.
            For Each drow As DataRow In Dato.Tables(0).Rows
                If ExtraeCampo(drow("AExtinguir"), False) Then
                    drow("ColorFondoFila") = Color.Salmon.ToArgb
                Else
                    drow("ColorFondoFila") = Color.Cornsilk.ToArgb
                End If


                ' The bound check keeps Value from going past Maximum, which the ProgressBar would
                ' reject with an exception.
                If Barra.Value < Barra.Maximum Then
                    Barra.Value += 1
                End If
                ' DoEvents on every row lets the bar repaint, and it also lets other queued input
                ' and events run in the middle of the loop.
                Windows.Forms.Application.DoEvents()
            Next
            ' The shared sort string set by Tabla_ColumnClick orders the rows; an empty string
            ' leaves them in query order.
            Dim dv As New DataView(Dato.Tables(0), "", ordenDatosBuscadorArticulo, DataViewRowState.CurrentRows)
            ActualizarDatosTabla(dv.ToTable, Tabla, "ColorFondoFila", 0, "", "")
        Else
            Tabla.Items.Clear()
            lbNumResultados.Text = ""
            lbInfo.Text = ""
        End If

        Tabla.EndUpdate()

        Tabla.ListViewItemSorter = OrdenarFilas

        Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' With Shift not held, F4 and Escape close the dialog. Enter moves from the brand combo to
    ''' txtFamilia, is left to the two lists' own handlers, and anywhere else runs the search and
    ''' then passes the key on through SendEnter.
    ''' </summary>
    Private Sub dlgBuscarCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolBarButton
        boton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F4
                    Close()
                Case Keys.Escape
                    Close()
                Case Keys.Enter
                    If ActiveControl.Name = "cbMarcas" Then
                        txtFamilia.Focus()
                    ElseIf ActiveControl.Name = "Tabla" Or ActiveControl.Name = "listaSeleccion" Then

                    Else
                        RedibujaTabla()

                        SendEnter(Me)
                    End If
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Down moves into the results with the first row selected; Enter searches first and then does
    ''' the same, so the keyboard can be used throughout. The other filter boxes repeat this
    ''' handler.
    ''' </summary>
    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArticulo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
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
    ''' Subtracting 15 maps each level's image to a case: family 18 gives 3, subfamily 15 gives 0
    ''' and group 19 gives 4. Selecting a family or subfamily loads its children and clears the
    ''' deeper boxes, and the flag keeps the TextChanged handlers from wiping the Tags set here.
    ''' </summary>
    Private Sub Arbol_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol.AfterSelect
        cargandoDatosArbol = True

        Select Case e.Node.ImageIndex - 15
            Case 3 'Es una familia
                CargarSubFamilia(e.Node.Index)
                ' Name extraction from "05 - Name  (12)": IndexOf("-") is 3 (zero-based), so Mid
                ' starts at 1-based position 6 and gives "Name  (12)", and splitting on "(" and
                ' trimming leaves "Name". The Tag takes the trimmed text before the first "-",
                ' here "05".
                txtFamilia.Text = Mid(e.Node.Text, e.Node.Text.IndexOf("-") + 3, e.Node.Text.Length - e.Node.Text.IndexOf("-") + 3).Split("(")(0).Trim
                txtFamilia.Tag = e.Node.Text.Split("-")(0).Trim
                ' Because the flag is raised, the lower boxes keep their old Tags when emptied;
                ' RedibujaTabla ignores a Tag whenever its box text is empty.
                txtSubfamilia.Text = ""
                txtGrupo.Text = ""
            Case 0 'Es una Subfamilia
                CargarGrupo(e.Node.Parent.Index, e.Node.Index)
                txtSubfamilia.Text = Mid(e.Node.Text, e.Node.Text.IndexOf("-") + 3, e.Node.Text.Length - e.Node.Text.IndexOf("-") + 3).Split("(")(0).Trim
                txtSubfamilia.Tag = e.Node.Text.Split("-")(0).Trim
                txtGrupo.Text = ""
            Case 4
                txtGrupo.Text = Mid(e.Node.Text, e.Node.Text.IndexOf("-") + 3, e.Node.Text.Length - e.Node.Text.IndexOf("-") + 3).Split("(")(0).Trim
                txtGrupo.Tag = e.Node.Text.Split("-")(0).Trim
        End Select

        cargandoDatosArbol = False
    End Sub

    Private Sub Arbol_DoubleClick(sender As Object, e As EventArgs) Handles Arbol.DoubleClick
    End Sub

    ''' <summary>
    ''' NArticulo tracks the first selected row, and the tooltip shows that row's third column.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            NArticulo = Tabla.SelectedItems(0).Text
            ToolTip1.SetToolTip(Tabla, Tabla.SelectedItems(0).SubItems(2).Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter acts only on nodes with image 17, whose Tag is read as an article code. The article is
    ''' looked up and either appended to listaSeleccion with cost and price formatted to four
    ''' decimals, or returned at once in single mode. The lookup reads Rows(0) without a count
    ''' check, so the code must exist.
    ''' </summary>
    Private Sub Arbol_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Arbol.KeyDown
        Dim dsConsulta As DataSet

        If e.KeyCode = Keys.Enter Then
            If Arbol.SelectedNode.ImageIndex = 17 Then
                NArticulo = Arbol.SelectedNode.Tag
                ConsultaSQL("SELECT Articulos.Nombre,Referencia,CosteSinIVA,Precio,Marcas.Nombre AS Marca FROM Articulos LEFT OUTER JOIN Marcas ON Marcas.NMArca=Articulos.NMarca WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", dsConsulta)
                If SeleccionMultiple Then
                    If ComprobarRepetido(NArticulo) Then Exit Sub
                    listaSeleccion.Items.Add(NArticulo)
                    ' Result columns are taken by position to match the SELECT list: 1 Referencia,
                    ' 0 Nombre, 4 Marca, 2 CosteSinIVA and 3 Precio.
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(ExtraeCampo(dsConsulta.Tables(0).Rows(0)(1), ""))
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(ExtraeCampo(dsConsulta.Tables(0).Rows(0)(0), ""))
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(ExtraeCampo(dsConsulta.Tables(0).Rows(0)(4), ""))
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dsConsulta.Tables(0).Rows(0)(2), ""), "0.0000"))
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dsConsulta.Tables(0).Rows(0)(3), ""), "0.0000"))
                Else
                    NArticulo = NArticulo
                    Ok = True
                    Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' In multiple mode, copies the row's code and its next seven columns into listaSeleccion and
    ''' refuses duplicates; in single mode, records the choice, saves the filters and closes.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Tabla.SelectedItems.Count > 0 Then
            If SeleccionMultiple Then
                If ComprobarRepetido(Tabla.SelectedItems(0).Text) Then
                    Exit Sub
                End If
                listaSeleccion.Items.Add(Tabla.SelectedItems(0).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(1).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(2).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(3).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(4).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(5).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(6).Text)
                listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(7).Text)

                ' A red row marks an article set to AExtinguir by btnAExtinguir during this
                ' session, and the colour is carried over to the selection list.
                If Tabla.SelectedItems(0).ForeColor.ToArgb = Color.Red.ToArgb Then
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).ForeColor = Color.Red
                End If

            Else
                NArticulo = Tabla.SelectedItems(0).Text
                Ok = True
                NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                GuardaBusqueda()

                Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Linear scan on the item text; on a duplicate it also warns the user, so callers only need to
    ''' exit when it returns True.
    ''' </summary>
    Private Function ComprobarRepetido(ByVal NArticulo As String) As Boolean
        Dim repetido As Boolean
        For i As Integer = 0 To listaSeleccion.Items.Count - 1
            If listaSeleccion.Items(i).Text = NArticulo Then
                repetido = True
                Exit For
            End If
        Next
        If repetido Then
            ComprobarRepetido = True
            MsgBox("El artículo elegido ya se ha seleccionado anteriormente", MsgBoxStyle.Exclamation)
        Else
            ComprobarRepetido = False
        End If
    End Function
    ''' <summary>
    ''' Enter does the same as a double-click. Here the filters are saved before NArticulo is set,
    ''' which makes no difference because GuardaBusqueda reads only the filter controls.
    ''' </summary>
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tabla.SelectedItems.Count > 0 Then
                If SeleccionMultiple Then
                    If ComprobarRepetido(Tabla.SelectedItems(0).Text) Then
                        Exit Sub
                    End If
                    listaSeleccion.Items.Add(Tabla.SelectedItems(0).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(1).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(2).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(3).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(4).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(5).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(6).Text)
                    listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Tabla.SelectedItems(0).SubItems(7).Text)

                    If Tabla.SelectedItems(0).ForeColor.ToArgb = Color.Red.ToArgb Then
                        listaSeleccion.Items(listaSeleccion.Items.Count - 1).ForeColor = Color.Red
                    End If
                Else
                    GuardaBusqueda()
                    NArticulo = Tabla.SelectedItems(0).Text
                    NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                    Ok = True
                    Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the filters on every press, even when the dialog stays open. In single mode it closes
    ''' only when NArticulo is set, meaning a row has been selected since load; otherwise Ok is
    ''' reset to False.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Ok = True
        GuardaBusqueda()

        If SeleccionMultiple Then
            ' ReDim to Count - 1 gives exactly Count slots; an empty list yields a zero-length
            ' array.
            ReDim Articulos(listaSeleccion.Items.Count - 1)
            For i As Integer = 0 To listaSeleccion.Items.Count - 1
                Articulos(i) = listaSeleccion.Items(i).Text
            Next
            Close()
        Else
            If NArticulo <> "" Then
                If Tabla.SelectedItems.Count > 0 Then
                    NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                End If
                Close()
            Else
                Ok = False
                If Tabla.SelectedItems.Count > 0 Then
                    NSeleccion = Tabla.Items.IndexOf(Tabla.SelectedItems(0))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces ultimaBusqueda with a new structure each time, so a filter left empty now keeps its
    ''' default value instead of the previous search's value. Both the code in each Tag and the text
    ''' shown are kept, which lets CargaUltimaBusqueda restore the exact-code filter and reopen the
    ''' tree.
    ''' </summary>
    Private Sub GuardaBusqueda()
        ultimaBusqueda = New strucBusqueda()
        ultimaBusqueda.AExtinguir = chAExtinguir.Checked
        ultimaBusqueda.codigo = txtNArticulo.Text
        ultimaBusqueda.EnMercado = chFueraMercado.Checked
        ultimaBusqueda.Nombre = txtArticulo.Text
        ultimaBusqueda.Descripcion = txtDescripcion.Text
        ultimaBusqueda.Referencia = txtReferencia.Text
        ultimaBusqueda.RefAsociada = chSinRefAsociada.Checked
        ultimaBusqueda.PrimerosResult = chPrimerosResultados.Checked

        ' Only a real brand is saved; index 0 leaves Marca at its default, which
        ' CargaUltimaBusqueda treats as no brand.
        If cbMarcas.SelectedIndex > 0 Then
            ultimaBusqueda.Marca = cbMarcas.Text
        End If
        If txtFamilia.Tag <> "" Then
            ' The codes and names are stored as shown, with single quotes left as they are.
            ultimaBusqueda.Familia = Trim(txtFamilia.Tag)
        End If

        If txtFamilia.Text <> "" Then
            ultimaBusqueda.FamiliaTxt = Trim(txtFamilia.Text)
        End If

        If txtSubfamilia.Tag <> "" Then
            ultimaBusqueda.SubFamilia = Trim(txtSubfamilia.Tag)
        End If
        If txtSubfamilia.Text <> "" Then
            ultimaBusqueda.SubFamiliaTxt = Trim(txtSubfamilia.Text)
        End If

        If txtGrupo.Tag <> "" Then
            ultimaBusqueda.Grupo = Trim(txtGrupo.Tag)
        End If
        If txtGrupo.Text <> "" Then
            ultimaBusqueda.GrupoTxt = Trim(txtGrupo.Text)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Close()
    End Sub
    ''' <summary>
    ''' Raised while code, not the user, fills the family, subfamily and group boxes; their
    ''' TextChanged handlers clear the Tag only while it is False.
    ''' </summary>
    Dim cargandoDatosArbol As Boolean
    ''' <summary>
    ''' A user edit clears the Tag, which turns the family filter from an exact code into a name
    ''' search.
    ''' </summary>
    Private Sub txtFamilia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFamilia.TextChanged
        FormatoTextBox(sender, 55)
        If Not cargandoDatosArbol Then txtFamilia.Tag = ""
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub txtSubfamilia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubfamilia.TextChanged
        FormatoTextBox(sender, 55)
        If Not cargandoDatosArbol Then txtSubfamilia.Tag = ""
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub txtGrupo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrupo.TextChanged
        FormatoTextBox(sender, 55)
        If Not cargandoDatosArbol Then txtGrupo.Tag = ""

        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub txtMarca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub txtNArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNArticulo.TextChanged
        FormatoTextBox(sender, 55)
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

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
    ''' Finds the selected article's family, subfamily and group in Arbol and expands down to the
    ''' group, selecting it so that AfterSelect fills txtGrupo. Rows(0) is read without a count
    ''' check, so the selected code must exist in Articulos. Only the matching branch is loaded, and
    ''' the whole tree is collapsed when the family matches.
    ''' </summary>
    Private Sub btnVerArbol_Click(sender As Object, e As EventArgs) Handles btnVerArbol.Click
        Dim dsConsulta As DataSet
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Familia As String
        Dim Grupo As String
        Dim SubFamilia As String
        Dim Marca As String
        Dim nodo As New TreeNode

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", dsConsulta)
            Familia = ExtraeCampo(dsConsulta.Tables(0).Rows(0).Item("NFamilia"), "")
            SubFamilia = ExtraeCampo(dsConsulta.Tables(0).Rows(0).Item("NSubfamilia"), "")
            Grupo = ExtraeCampo(dsConsulta.Tables(0).Rows(0).Item("NGrupo"), "")

            For i = 0 To Arbol.GetNodeCount(False) - 1
                If Mid(Arbol.Nodes.Item(i).Text, 1, 2) = Familia Then
                    Arbol.CollapseAll()
                    CargarSubFamilia(i)
                    Arbol.Nodes(i).Expand()
                    For j = 0 To Arbol.Nodes(i).GetNodeCount(False) - 1
                        If Mid(Arbol.Nodes(i).Nodes.Item(j).Text, 1, 4) = SubFamilia Then
                            CargarGrupo(i, j)
                            Arbol.Nodes(i).Nodes(j).Expand()
                            For k = 0 To Arbol.Nodes(i).Nodes(j).GetNodeCount(False) - 1
                                If Mid(Arbol.Nodes(i).Nodes(j).Nodes.Item(k).Text, 1, 6) = Grupo Then
                                    Arbol.Nodes(i).Nodes(j).Nodes.Item(k).Expand()
                                    Arbol.SelectedNode = Arbol.Nodes(i).Nodes(j).Nodes.Item(k)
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
    ''' Removes only the first selected item of listaSeleccion.
    ''' </summary>
    Private Sub btnEliminarSeleccion_Click(sender As Object, e As EventArgs) Handles btnEliminarSeleccion.Click
        If listaSeleccion.SelectedItems.Count > 0 Then
            listaSeleccion.Items.Remove(listaSeleccion.SelectedItems(0))
        End If
    End Sub

    Private Sub listaSeleccion_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            If listaSeleccion.SelectedItems.Count > 0 Then
                listaSeleccion.Items.Remove(listaSeleccion.SelectedItems(0))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles direction by inspecting the shared sort string: if it is set and holds no "DESC ",
    ''' the clicked column becomes descending, otherwise ascending, with the article code column as
    ''' tiebreak. Column Tags must hold data column names. For example, starting empty, the first
    ''' click gives "Tag, CodeTag", and the next click on the same or any other column gives "Tag
    ''' DESC , CodeTag".
    ''' </summary>
    Private Sub Tabla_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Tabla.ColumnClick

        If InStr(ordenDatosBuscadorArticulo, "DESC ") = 0 And ordenDatosBuscadorArticulo <> "" Then
            ordenDatosBuscadorArticulo = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNArticulo.Index).Tag
        Else
            ordenDatosBuscadorArticulo = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNArticulo.Index).Tag
        End If


        ' The new order is applied by rerunning the whole search, not through the attached sorter.
        RedibujaTabla()

    End Sub

    Private Sub listaSeleccion_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles listaSeleccion.SelectedIndexChanged
        If listaSeleccion.SelectedItems.Count > 0 Then
            ToolTip1.SetToolTip(listaSeleccion, listaSeleccion.SelectedItems(0).SubItems(2).Text)
        End If
    End Sub

    ''' <summary>
    ''' Sets AExtinguir='1' with one UPDATE per selected article and colours the row red, which the
    ''' multi-select copy checks later; the rows stay in the table until the next search.
    ''' </summary>
    Private Sub btnAExtinguir_Click(sender As Object, e As EventArgs) Handles btnAExtinguir.Click
        If MsgBox("¿Desea marcar los artículos seleccionados como a extinguir?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each items As ListViewItem In Tabla.SelectedItems
                EjecutaSQL("UPDATE Articulos SET AExtinguir='1' WHERE NArticulo='" & Replace(items.Text, "'", "''") & "'")
                items.ForeColor = Color.Red
            Next
        End If
    End Sub

    ''' <summary>
    ''' Empties RefAsociada for each selected article with one UPDATE per row and leaves the table
    ''' as it is.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If MsgBox("¿Desea eliminar la referencia asociada de los artículos seleccionados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each items As ListViewItem In Tabla.SelectedItems
                EjecutaSQL("UPDATE Articulos SET RefAsociada='' WHERE NArticulo='" & Replace(items.Text, "'", "''") & "'")

            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes each selected article from Articulos and removes its row from Tabla.
    ''' </summary>
    Private Sub btnEliminarArticulos_Click(sender As Object, e As EventArgs) Handles btnEliminarArticulos.Click
        If MsgBox("¿Desea eliminar los artículos seleccionados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each items As ListViewItem In Tabla.SelectedItems
                EjecutaSQL("DELETE Articulos WHERE NArticulo='" & Replace(items.Text, "'", "''") & "'")
                items.Remove()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only a group node (image 19) can be cut. Its code and the codes of its parent subfamily and
    ''' grandparent family are kept, using the same 6, 4 and 2 character prefixes the tree is built
    ''' with, and Pegar is enabled.
    ''' </summary>
    Private Sub btnCortar_Click(sender As Object, e As EventArgs) Handles btnCortar.Click
        If IsNothing(Arbol.SelectedNode) Then
            MsgBox("Debe seleccionar el grupo origen de los artículos", MsgBoxStyle.Information)
        Else
            If Arbol.SelectedNode.ImageIndex = 19 Then
                NGrupoOrigen = Mid(Arbol.SelectedNode.Text, 1, 6)
                NSubfamiliaOrigen = Mid(Arbol.SelectedNode.Parent.Text, 1, 4)
                NFamiliaOrigen = Mid(Arbol.SelectedNode.Parent.Parent.Text, 1, 2)
                btnPegar.Enabled = True
            Else
                MsgBox("Debe seleccionar el grupo origen de los artículos", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves every article of the cut group into the selected group with a single UPDATE keyed on
    ''' all three origin codes. The origin then becomes the destination and Pegar is disabled, so a
    ''' second paste needs a new cut.
    ''' </summary>
    Private Sub btnPegar_Click(sender As Object, e As EventArgs) Handles btnPegar.Click
        Dim dsConsulta As DataSet
        Dim Grupo As String
        Dim Subfamila As String
        Dim Familia As String
        If IsNothing(Arbol.SelectedNode) Then
            MsgBox("Debe seleccionar el grupo destino de los artículos", MsgBoxStyle.Information)
        Else
            If Arbol.SelectedNode.ImageIndex = 19 Then
                Grupo = Mid(Arbol.SelectedNode.Text, 1, 6)
                Subfamila = Mid(Arbol.SelectedNode.Parent.Text, 1, 4)
                Familia = Mid(Arbol.SelectedNode.Parent.Parent.Text, 1, 2)
                EjecutaSQL("UPDATE Articulos SET NFamilia='" & Replace(Familia, "'", "''") & "' , NSubfamilia='" & Replace(Subfamila, "'", "''") & "', NGrupo='" & Replace(Grupo, "'", "''") & "' WHERE NFamilia='" & Replace(NFamiliaOrigen, "'", "''") & "' AND NSubfamilia='" & Replace(NSubfamiliaOrigen, "'", "''") & "' AND NGrupo='" & Replace(NGrupoOrigen, "'", "''") & "'")
                NGrupoOrigen = Grupo
                NSubfamiliaOrigen = Subfamila
                NFamiliaOrigen = Familia
                btnPegar.Enabled = False
                MsgBox("Artículos cambiados correctamente de grupo", MsgBoxStyle.Information)
            Else
                MsgBox("Debe seleccionar el grupo destino de los artículos", MsgBoxStyle.Information)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reassigns the articles captured by the cut-articles button to the selected group, with one
    ''' UPDATE per code starting at index 1 to skip the empty slot 0.
    ''' </summary>
    Private Sub btnPegarArticulos_Click(sender As Object, e As EventArgs) Handles btnPegarArticulos.Click
        Dim dsConsulta As DataSet
        Dim dsConsulta2 As DataSet
        Dim NotaROTA As String
        Dim Grupo As String
        Dim Subfamila As String
        Dim Familia As String
        Dim res As String
        Dim n As Integer

        If IsNothing(Arbol.SelectedNode) Then
            MsgBox("Debe seleccionar el grupo al cual asignar los artículos", MsgBoxStyle.Information)
        Else
            If Arbol.SelectedNode.ImageIndex = 19 Then
                Grupo = Mid(Arbol.SelectedNode.Text, 1, 6)
                Subfamila = Mid(Arbol.SelectedNode.Parent.Text, 1, 4)
                Familia = Mid(Arbol.SelectedNode.Parent.Parent.Text, 1, 2)
                For i As Integer = 1 To ArticulosCambiar.Length - 1
                    EjecutaSQL("UPDATE Articulos SET NFamilia='" & Replace(Familia, "'", "''") & "' , NSubfamilia='" & Replace(Subfamila, "'", "''") & "', NGrupo='" & Replace(Grupo, "'", "''") & "' WHERE NArticulo='" & Replace(ArticulosCambiar(i), "'", "''") & "'")
                Next

                btnPegarArticulos.Enabled = False
                MsgBox("Artículos cambiados correctamente de grupo", MsgBoxStyle.Information)

            Else
                MsgBox("Debe seleccionar el grupo al cual asignar los artículos", MsgBoxStyle.Information)
            End If

        End If
    End Sub

    ''' <summary>
    ''' ReDim(Count) gives Count + 1 slots; e.g. 3 selected rows give indices 0 to 3, with codes in
    ''' 1 to 3 and 0 left empty, which matches the paste loop.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnCortarArticulos.Click
        If Tabla.SelectedItems.Count = 0 Then
            MsgBox("Debe seleccionar los artículos a cambiar de grupo", MsgBoxStyle.Information)
        Else
            ReDim ArticulosCambiar(Tabla.SelectedItems.Count)
            For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                ArticulosCambiar(i + 1) = Tabla.SelectedItems(i).Text
            Next
            btnPegarArticulos.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Toggling the box does not rerun the search here; it only enables Timer1.
    ''' </summary>
    Private Sub chAExtinguir_CheckedChanged(sender As Object, e As EventArgs) Handles chAExtinguir.CheckedChanged
        Timer1.Enabled = True
    End Sub

    Private Sub chSinRefAsociada_CheckedChanged(sender As Object, e As EventArgs) Handles chSinRefAsociada.CheckedChanged
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' RellenaCombo's Boolean result goes into e.Handled, so when it returns True the combo's own
    ''' handling of the key is suppressed.
    ''' </summary>
    Private Sub cbMarcas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbMarcas.KeyPress
        e.Handled = RellenaCombo(cbMarcas, Asc(e.KeyChar))
    End Sub

    ''' <summary>
    ''' Any brand change rebuilds the tree from its families and drops expanded branches; the
    ''' results are not refreshed until the next search.
    ''' </summary>
    Private Sub cbMarcas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMarcas.SelectedIndexChanged
        RedibujaArbol()
    End Sub

    Private Sub Datos_KeyDown(sender As Object, e As KeyEventArgs) Handles Datos.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        RedibujaTabla()
    End Sub


    ''' <summary>
    ''' Steps the bar up to Maximum and then wraps it back to 0, so it keeps moving however long the
    ''' query takes.
    ''' </summary>
    Private Sub tmrBarra_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBarra.Tick
        If Barra.Value < Barra.Maximum Then
            Barra.Value += 1
        Else
            Barra.Value = 0
        End If
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Each cleared box's TextChanged handler runs with cargandoDatosArbol False, so the Tags are
    ''' cleared too, and a change of brand back to index 0 rebuilds the tree. The check boxes are
    ''' left as they are.
    ''' </summary>
    Private Sub btnLimpiar_Click(sender As Object, e As EventArgs) Handles btnLimpiar.Click
        txtNArticulo.Text = ""
        txtFamilia.Text = ""
        txtSubfamilia.Text = ""
        txtGrupo.Text = ""
        txtArticulo.Text = ""
        txtDescripcion.Text = ""
        txtEAN.Text = ""
        txtReferencia.Text = ""
        cbMarcas.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Double-clicking a node searches with the filters that its selection has just put in the
    ''' boxes.
    ''' </summary>
    Private Sub Arbol_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles Arbol.NodeMouseDoubleClick
        RedibujaTabla()
    End Sub

    Private Sub txtEAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEAN.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Enter Then
            btnBuscar.PerformClick()
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtDescripcion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescripcion.KeyDown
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
    ''' Opens dlgFichaArticulo, modal and owned by this form, for the selected article only when its
    ''' CodExterno is not empty, passing CodExterno, IdMarcaExt and Url_Imagen.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ds1 As DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("Select CodExterno,IdMarcaExt,Url_Imagen from Articulos WHere NArticulo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds1)
            If ds1.Tables(0).Rows.Count > 0 Then
                If CStr(ExtraeCampo(ds1.Tables(0).Rows(0)("CodExterno"), "")) <> "" Then
                    Dim Ficha As New dlgFichaArticulo
                    Ficha.Owner = Me
                    Ficha.NArticuloOnline = ExtraeCampo(ds1.Tables(0).Rows(0)("CodExterno"), "")
                    Ficha.NMarcaOnline = ExtraeCampo(ds1.Tables(0).Rows(0)("IdMarcaExt"), "")
                    Ficha.urlOnline = ExtraeCampo(ds1.Tables(0).Rows(0)("Url_Imagen"), "")
                    Ficha.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stopping the scanner timer here means no further tick runs against the closing form.
    ''' </summary>
    Private Sub dlgBuscarArticulo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
    End Sub

    ''' <summary>
    ''' Picks a sort column from colOrdenBuscadorArticulo, always ascending: 0 keeps Dato itself; 1
    ''' to 7 sort a copy by Referencia, Nombre, Marca, Precio, CosteSinIVA, Beneficio1 and
    ''' Beneficio; 8 sorts by Modificado. Any other value leaves DatoOrd as a new, empty DataSet.
    ''' </summary>
    Private Sub CargarDataSetOrdenado()
        DatoOrd = New DataSet
        Dim orden As String = "ASC"
        Select Case colOrdenBuscadorArticulo
            Case 0
                ' Assignment shares the instance, so later changes through DatoOrd also change
                ' Dato.
                DatoOrd = Dato
            Case 1
                Dim dv As New DataView(Dato.Tables(0), "", "Referencia " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 2
                Dim dv As New DataView(Dato.Tables(0), "", "Nombre " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 3
                Dim dv As New DataView(Dato.Tables(0), "", "Marca  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 4
                Dim dv As New DataView(Dato.Tables(0), "", "Precio  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 5
                Dim dv As New DataView(Dato.Tables(0), "", "CosteSinIVA  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 6
                Dim dv As New DataView(Dato.Tables(0), "", "Beneficio1  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 7
                Dim dv As New DataView(Dato.Tables(0), "", "Beneficio  " & orden, DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
            Case 8
                Dim dv As New DataView(Dato.Tables(0), "", "Modificado ASC", DataViewRowState.CurrentRows)
                DatoOrd.Tables.Add(dv.ToTable)
        End Select

    End Sub

    ''' <summary>
    ''' Polls DatosEscaner, stopping the timer while a scan is handled so that no tick overlaps it
    ''' and restarting it at the end. A scan clears the filters, searches with the converted code in
    ''' txtNArticulo, selects the first row and shows its place in the tree, then empties
    ''' DatosEscaner so the same scan is not handled twice.
    ''' </summary>
    Private Sub tmrEscaner_Tick(sender As Object, e As EventArgs) Handles tmrEscaner.Tick
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False
        If DatosEscaner <> "" Then
            Dim EAN = LeerCodigoBarrasArticulo(DatosEscaner)

            btnLimpiar.PerformClick()
            txtNArticulo.Text = EAN
            btnBuscar.PerformClick()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
            btnVerArbol.PerformClick()
            DatosEscaner = ""
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    ''' <summary>
    ''' Builds the article sheet for the first selected row with GenerarFichaArticulo and exports it
    ''' as a PDF to a fixed file path; a Nothing result shows a message instead.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        If Tabla.SelectedItems.Count > 0 Then
            Dim NotaROTA As CrystalDecisions.CrystalReports.Engine.ReportDocument
            NotaROTA = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            NotaROTA = GenerarFichaArticulo(Tabla.SelectedItems(0).Text, True, True, 0, True, "0", "Condiciones")

            If Not IsNothing(NotaROTA) Then
                NotaROTA.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, "C:\Documents and Settings\usuario\Escritorio\ficha.pdf")
            Else
                MsgBox("No se pudo generar la ficha del artículo", MsgBoxStyle.Information)
            End If
        End If
    End Sub
End Class
