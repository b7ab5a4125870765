' Lets the user find articles by browsing a family / subfamily / group tree, optionally filtered
' by brand, and restores the previous search the first time the form is activated. Load fills the
' brand combo, draws only the top level of the tree, adapts the list layout and starts the scanner
' timer. The first Activated event restores the saved search from ultimaBusqueda, expands the tree
' down to the saved group, and then runs the search. Tree levels are loaded on demand. Every
' node's text starts with its code ("code - name  (count)"), and the loaders read codes back by
' prefix length: 2 characters for a family, 4 for a subfamily and 6 for a group.
Partial Public Class dlgBuscarArticulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True and no brand is chosen, the family tree counts only articles with ManoObra=1 and
    ''' GroupBox2 is hidden.
    ''' </summary>
    Public ManoObra As Boolean
    Public NArticulo As String
    Public Articulos() As String
    Public SeleccionMultiple As Boolean
    ''' <summary>
    ''' Set in Load and cleared after the first Activated event, so the saved search is restored
    ''' once and not on every reactivation.
    ''' </summary>
    Dim inicioBusqueda As Boolean
    ''' <summary>
    ''' When True, Load relabels the fifth column of both lists as a price including VAT.
    ''' </summary>
    Public procedeTPV As Boolean
    Public NSeleccion As Integer
    Public ArticulosCambiar() As String
    Dim NFamiliaOrigen As String
    Dim NSubfamiliaOrigen As String
    Dim NGrupoOrigen As String

    Friend WithEvents chSinRefAsociada As System.Windows.Forms.CheckBox
    Friend WithEvents cbMarcas As System.Windows.Forms.ComboBox
    Friend WithEvents chAExtinguir As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents chPrimerosResultados As System.Windows.Forms.CheckBox
    Friend WithEvents chFueraMercado As System.Windows.Forms.CheckBox
    Friend WithEvents tmrEscaner As System.Windows.Forms.Timer
    Friend WithEvents chStock As System.Windows.Forms.CheckBox
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents Arbol As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents txtFamilia As System.Windows.Forms.TextBox
    Friend WithEvents txtSubfamilia As System.Windows.Forms.TextBox
    Friend WithEvents txtGrupo As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtNArticulo As System.Windows.Forms.TextBox
    Friend WithEvents listaSeleccion As System.Windows.Forms.ListView


    ''' <summary>
    ''' Rebuilds only the top (family) level; subfamilies and groups are added later by
    ''' CargarSubFamilia and CargarGrupo. The tree is hidden while it is cleared and refilled, so it
    ''' is not redrawn for every node added.
    ''' </summary>
    Private Sub RedibujaArbol()
        Dim Res As DataSet
        Arbol.Visible = False
        Arbol.CollapseAll()
        Arbol.Nodes.Clear()
        ' Index 0 is the " - Todas - " entry added by CargaMarcas, so it means no brand filter.
        ' The inner joins leave out families that have no matching articles.
        If cbMarcas.SelectedIndex = 0 Then
            If ManoObra Then
                ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt FROM Familias INNER JOIN Articulos  On Articulos.NFamilia=Familias.NFamilia WHERE ManoObra=1 Group By Familias.NFamilia,Familias.Nombre Order By Familias.NFamilia", Res)
                GroupBox2.Visible = False
            Else
                ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt FROM Familias INNER JOIN  Articulos  On Articulos.NFamilia=Familias.NFamilia Group By Familias.NFamilia,Familias.Nombre Order By Familias.NFamilia", Res)
            End If
        Else
            ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,count(Articulos.NArticulo) As NumArt FROM Familias INNER JOIN Articulos On Articulos.NFamilia=Familias.NFamilia  INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca Where Marcas.NMarca='" & MarcaSeleccionada() & "' Group By Familias.NFamilia,Familias.Nombre Order By Familias.NFamilia", Res)
        End If

        For Each Fila As DataRow In Res.Tables(0).Rows
            Dim nodo = New TreeNode
            nodo.ImageIndex = 18
            Dim numart As Integer = ExtraeCampo(Fila("NumArt"), "")
            ' Example: NFamilia "01", Nombre "Redes ", 12 articles gives "01 - Redes  (12)".
            ' CargarSubFamilia and CargaUltimaBusqueda depend on the code being the first two
            ' characters.
            nodo.Text = Fila("NFamilia") & " - " & CStr(Fila("Nombre")).Trim & "  (" & numart & ")"
            Arbol.Nodes.Add(nodo)
        Next

        Arbol.Visible = True

    End Sub

    
    ''' <summary>
    ''' Fills the children of family node i. The family code is taken from the first two characters
    ''' of the node text. An index of -1 (no brand selected) is treated like "all brands", the same
    ''' as index 0.
    ''' </summary>
    Private Sub CargarSubFamilia(ByVal i As Integer)
        Dim Res As DataSet
        Dim Familia = Mid(Arbol.Nodes(i).Text, 1, 2)
        If cbMarcas.SelectedIndex <= 0 Then
            ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt  FROM Subfamilias  INNER JOIN Articulos  On Articulos.NSubFamilia=Subfamilias.NSubFamilia  WHERE Subfamilias.NFamilia='" & LiteralSQL(Familia) & "'  Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", Res)
        Else

            ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,count(Articulos.NArticulo) As NumArt  FROM Subfamilias  INNER JOIN Articulos On Articulos.NSubFamilia=Subfamilias.NSubFamilia INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca WHERE Subfamilias.NFamilia='" & LiteralSQL(Familia) & "' and  Marcas.NMarca='" & MarcaSeleccionada() & "'   Group By Subfamilias.NSubfamilia,Subfamilias.Nombre ORDER BY NSubfamilia", Res)
        End If
        ' Existing children are cleared first, so reloading the same family does not duplicate
        ' nodes.
        Arbol.Nodes(i).Nodes.Clear()
        For Each Fila As DataRow In Res.Tables(0).Rows
            Dim nodo = New TreeNode
            nodo.ImageIndex = 15
            Dim numart As Integer = ExtraeCampo(Fila("NumArt"), "")
            nodo.Text = Fila("NSubfamilia") + " - " + CStr(Fila("Nombre")).Trim & "  (" & numart & ")"
            Arbol.Nodes(i).Nodes.Add(nodo)
        Next

    End Sub

    ''' <summary>
    ''' Fills the groups under subfamily j of family i. The first four characters of the subfamily
    ''' node text are used as the code. Example: "0103 - Cables  (5)" gives "0103".
    ''' </summary>
    Private Sub CargarGrupo(ByVal i As Integer, ByVal j As Integer)
        Dim Res As DataSet
        Dim SubFamilia = Mid(Arbol.Nodes(i).Nodes(j).Text, 1, 4)
        If cbMarcas.SelectedIndex <= 0 Then
            ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo   WHERE Grupos.NSubFamilia='" & LiteralSQL(SubFamilia) & "'  Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", Res)
        Else
            ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,count(Articulos.NArticulo) As NumArt FROM Grupos INNER JOIN Articulos  On Articulos.NGrupo=Grupos.NGrupo  INNER JOIN Marcas On Articulos.NMarca=Marcas.NMarca   WHERE Grupos.NSubFamilia='" & LiteralSQL(SubFamilia) & "'  and  Marcas.NMarca='" & MarcaSeleccionada() & "'  Group By Grupos.NGrupo,Grupos.Nombre  ORDER BY  Grupos.NGrupo", Res)
        End If
        Arbol.Nodes(i).Nodes(j).Nodes.Clear()
        For Each Fila As DataRow In Res.Tables(0).Rows
            Dim nodo = New TreeNode
            nodo.ImageIndex = 19
            Dim numart As Integer = ExtraeCampo(Fila("NumArt"), "")
            nodo.Text = Fila("NGrupo") + " - " + CStr(Fila("Nombre")).Trim & "  (" & numart & ")"
            Arbol.Nodes(i).Nodes(j).Nodes.Add(nodo)
        Next

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a '...' SQL literal. Example: "O'Neil"
    ''' becomes "O''Neil".
    ''' </summary>
    Private Function LiteralSQL(ByVal valor As String) As String
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Combo items have the form "Nombre / NMarca  (n)". The text is split on "/", the last piece
    ''' is trimmed, and its first four characters are taken. Example: "Norte / N001  (37)" gives
    ''' last piece " N001  (37)", trimmed to "N001  (37)", then "N001". Taking the last piece keeps
    ''' brand names that contain "/" working.
    ''' </summary>
    Private Function MarcaSeleccionada() As String
        Return LiteralSQL(Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4))
    End Function

    Private Sub CargaConfiguracion()
        ' chFueraMercado stays hidden unless this permission check returns True.
        If ValidarPermiso("ICECAT", "", False) Then
            chFueraMercado.Visible = True
        End If
    End Sub

    Private Sub dlgBuscarArticulo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' DoEvents lets pending messages, such as painting the newly shown form, run before the
        ' restore starts.
        Application.DoEvents()
        If inicioBusqueda Then
            Threading.Thread.Sleep(200)
            CargaUltimaBusqueda()
            inicioBusqueda = False
        End If

    End Sub

    Private Sub dlgBuscarCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Arms the one-time restore that the Activated handler performs.
        inicioBusqueda = True
        CargaConfiguracion()
        ' CargaMarcas must run before RedibujaArbol, because RedibujaArbol reads
        ' cbMarcas.SelectedIndex, which CargaMarcas sets to 0.
        CargaMarcas()
        RedibujaArbol()
        Application.DoEvents()
        NArticulo = ""
        If Not SeleccionMultiple Then
            Tabla1.Height = 407
            Tabla.Height = 337
        End If
        If procedeTPV Then
            ' Assumes both lists already have at least five columns; otherwise Columns(4) throws.
            Tabla.Columns(4).Text = "PVP (Con IVA)"
            Tabla.Columns(4).Width = 120

            listaSeleccion.Columns(4).Text = "PVP (Con IVA)"
            listaSeleccion.Columns(4).Width = 120
        End If
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
        txtReferencia.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Restores the checkboxes and text fields from ultimaBusqueda, then expands the tree to the
    ''' saved family, subfamily and group. Codes go into each TextBox's Tag and display names into
    ''' its Text.
    ''' </summary>
    Private Sub CargaUltimaBusqueda()
        Dim exp1 As String
        Dim exp2 As String
        Dim exp3 As String
        ' With no saved code, the shared sort column and sort order are reset, even if no other
        ' saved search exists.
        If ultimaBusqueda.codigo Is Nothing Then
            colOrdenBuscadorArticulo = 0
            ordenDatosBuscadorArticulo = ""
        End If
        ' Nothing is restored unless BusquedaGuardada is set.
        If Not ultimaBusqueda.BusquedaGuardada Then
        Else

            chAExtinguir.Checked = ultimaBusqueda.AExtinguir
            chSinRefAsociada.Checked = ultimaBusqueda.RefAsociada
            chFueraMercado.Checked = ultimaBusqueda.EnMercado

            txtNArticulo.Text = ultimaBusqueda.codigo
            txtArticulo.Text = ultimaBusqueda.Nombre
            txtDescripcion.Text = ultimaBusqueda.Descripcion
            txtReferencia.Text = ultimaBusqueda.Referencia
            chPrimerosResultados.Checked = ultimaBusqueda.PrimerosResult
            chStock.Checked = ultimaBusqueda.soloStock
            If ultimaBusqueda.Marca <> "" Then
                cbMarcas.Text = ultimaBusqueda.Marca
            End If
            If ultimaBusqueda.Familia <> "" Then

                exp1 = ultimaBusqueda.Familia
                txtFamilia.Tag = exp1

            End If
            If ultimaBusqueda.FamiliaTxt <> "" Then

                txtFamilia.Text = ultimaBusqueda.FamiliaTxt


            End If

            If ultimaBusqueda.SubFamilia <> "" Then

                exp2 = ultimaBusqueda.SubFamilia

                txtSubfamilia.Tag = exp2

            End If

            If ultimaBusqueda.SubFamiliaTxt <> "" Then

                txtSubfamilia.Text = ultimaBusqueda.SubFamiliaTxt

            End If

            If ultimaBusqueda.Grupo <> "" Then

                exp3 = ultimaBusqueda.Grupo

                txtGrupo.Tag = exp3

            End If

            If ultimaBusqueda.GrupoTxt <> "" Then

                txtGrupo.Text = ultimaBusqueda.GrupoTxt

            End If


            ' Walks the tree level by level. A family matches on its 2-character prefix, a
            ' subfamily on 4 and a group on 6. Children are loaded only under a matching parent.
            ' If exp1 is empty, nothing is expanded. The last group that matches becomes the
            ' selected, focused node.
            Dim NumFam As Integer
            'Mostrar SubFamilia seleccionada
            For NumFam = 0 To Arbol.GetNodeCount(False) - 1


                '### No es necesario Quitar los puntos, porque se selecciona el codigo del TextBox Familia 
                If exp1 <> "" And Mid(Arbol.Nodes(NumFam).Text, 1, 2) = exp1 Then


                    Arbol.CollapseAll()
                    CargarSubFamilia(NumFam)
                    Arbol.Nodes(NumFam).Expand()
                    Dim NumSubfam As Integer
                    For NumSubfam = 0 To Arbol.Nodes(NumFam).GetNodeCount(False) - 1

                        '### No es necesario Quitar los puntos, porque se selecciona el codigo del TextBox Familia 
                        If Mid(Arbol.Nodes(NumFam).Nodes(NumSubfam).Text, 1, 4) = exp2 Then
                            CargarGrupo(NumFam, NumSubfam)
                            Arbol.Nodes(NumFam).Nodes(NumSubfam).Expand()
                            Dim NumGrupo As Integer
                            For NumGrupo = 0 To Arbol.Nodes(NumFam).Nodes(NumSubfam).GetNodeCount(False) - 1

                                '### No es necesario Quitar los puntos, porque se selecciona el codigo del TextBox Familia 
                                If Mid(Arbol.Nodes(NumFam).Nodes(NumSubfam).Nodes(NumGrupo).Text, 1, 6) = exp3 Then
                                    Arbol.Nodes(NumFam).Nodes(NumSubfam).Nodes(NumGrupo).Expand()
                                    Arbol.SelectedNode = Arbol.Nodes(NumFam).Nodes(NumSubfam).Nodes(NumGrupo)
                                    Arbol.Focus()                                   '\\ Seleccionar Último Nodo \\
                                End If
                            Next
                        End If
                    Next
                End If

            Next

            ' Clicking the search button runs its handler as if the user had pressed it. DoEvents
            ' then lets the resulting messages finish before RedibujaTabla redraws the list.
            btnBuscar.PerformClick()
            Application.DoEvents()
            RedibujaTabla()
        End If
    End Sub

    ''' <summary>
    ''' Fills the brand combo with a " - Todas - " entry at index 0, followed by brands ordered by
    ''' name. Brands without articles are left out by the inner join. Each item's format must match
    ''' what MarcaSeleccionada parses.
    ''' </summary>
    Private Sub CargaMarcas()
        Dim dt As New DataTable

        ConsultaSQL("Select Marcas.NMarca,Marcas.Nombre,Count(Articulos.NArticulo) AS numArt from Marcas INNER JOIN Articulos ON Articulos.NMarca=Marcas.NMarca Group By Marcas.NMarca,Marcas.Nombre  order by Marcas.Nombre ", dt)
        cbMarcas.Items.Clear()
        cbMarcas.Items.Add(" - Todas - ")
        For Each Fila As DataRow In dt.Rows
            cbMarcas.Items.Add(ExtraeCampo(Fila("Nombre"), "") & " / " & ExtraeCampo(Fila("NMarca"), "") & "  (" & ExtraeCampo(Fila("numArt"), "") & ")")
        Next
        ' Selecting index 0 means "all brands" is the starting state that RedibujaArbol reads.
        cbMarcas.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Stopping the timer and enabling it again restarts its countdown on every keystroke. Timer1
    ''' therefore ticks only after typing has paused for its full interval.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        FormatoTextBox(sender, 55)

        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub txtReferencia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReferencia.KeyPress

    End Sub

    ''' <summary>
    ''' Uses the same restart pattern as the name box, so typing in either field shares the single
    ''' Timer1 countdown.
    ''' </summary>
    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)

        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub


End Class
