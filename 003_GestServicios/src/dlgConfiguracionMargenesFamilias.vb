' Lets the user browse a three-level hierarchy of families, subfamilies and groups read from MySQL
' tables, and view or change the AplicarMargen flag and Margen value of each level. Selecting a
' node in Arbol loads its children on demand and then reads that level's margin into
' chAplicarMargen and txtMargen. Button1 writes those two controls back to the row of the selected
' node. The level of a node is told by its ImageIndex (18 family, 15 subfamily, 19 group), and
' each row's key is cut from the start of the node text. The shared cargando flag makes
' CargarMargen do nothing while child nodes are being added.
Imports MySql.Data.MySqlClient

Public Class dlgConfiguracionMargenesFamilias

    Public Dato As DataSet
    ''' <summary>
    ''' While True, CargarMargen returns at once; the node-building loops set it before adding nodes
    ''' and clear it afterwards.
    ''' </summary>
    Public cargando As Boolean

    Private Sub dlgConfiguracionMargenesFamilias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RedibujaArbol()
    End Sub

    ''' <summary>
    ''' Rebuilds only the top level with one node per family; subfamilies are added later, when a
    ''' family is selected. Both trees are hidden, and only Arbol is shown again at the end.
    ''' </summary>
    Private Sub RedibujaArbol()
        Dim Dato As DataSet
        Arbol.Visible = False
        ArbolMarcas.Visible = False
        Arbol.CollapseAll()
        Arbol.Nodes.Clear()
        ConsultaSQL("SELECT * FROM Familias", Dato)
        
        cargando = True
             
        For Each row As DataRow In Dato.Tables(0).Rows
            Dim nodo As New TreeNode
            nodo.ImageIndex = 18
            ' Later code takes the first two characters of this text as the family code, so "07 -
            ' Herramientas" yields "07"; the code must fill exactly those two characters.
            nodo.Text = row.Item("NFamilia") & " - " & row.Item("Nombre")
            Arbol.Nodes.Add(nodo)
        Next row

        cargando = False

        Arbol.Visible = True
    End Sub
  

    ''' <summary>
    ''' Builds a flat list of brands in ArbolMarcas with image 21, sorted by name, and leaves Arbol
    ''' hidden.
    ''' </summary>
    Private Sub RedibujaArbolMarcas()
        Dim Dato As DataSet
        ArbolMarcas.Visible = False
        Arbol.Visible = False
        ArbolMarcas.CollapseAll()
        ArbolMarcas.Nodes.Clear()
        ConsultaSQL("SELECT * FROM Marcas ORDER BY Nombre", Dato)
        For Each row As DataRow In Dato.Tables(0).Rows
            Dim nodo As New TreeNode
            nodo.ImageIndex = 21
            nodo.Text = row.Item("NMarca") + " - " + row.Item("Nombre")
            ArbolMarcas.Nodes.Add(nodo)
        Next row

        ArbolMarcas.Visible = True

    End Sub

    ''' <summary>
    ''' The node's depth is found from its ImageIndex, and its path is rebuilt from the Index of the
    ''' node and of its parents, which CargarMargen and CargarSubFamilia use to find it again under
    ''' Arbol.Nodes.
    ''' </summary>
    Private Sub Arbol_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol.AfterSelect
        Select Case e.Node.ImageIndex
            Case 18
                ' Children are rebuilt before the margin is read; by then cargando is False again,
                ' so CargarMargen runs.
                CargarSubFamilia(e.Node.Index)
                CargarMargen(e.Node.Index, 0, 0, 0)

            Case 15
                CargarGrupo(e.Node.Parent.Index, e.Node.Index)
                CargarMargen(e.Node.Parent.Index, e.Node.Index, 0, 1)
            Case 19
                ' Group nodes are leaves, so only their margin is loaded.
                CargarMargen(e.Node.Parent.Parent.Index, e.Node.Parent.Index, e.Node.Index, 2)
        End Select
    End Sub

    ''' <summary>
    ''' i, j and k are the sibling indexes at each depth, and tipo picks the table: 0 Familias, 1
    ''' SubFamilias, 2 Grupos.
    ''' </summary>
    Private Sub CargarMargen(ByVal i As Integer, ByVal j As Integer, ByVal k As Integer, ByVal tipo As Integer)
        If cargando Then Exit Sub

        Dim Dato As DataSet

        Select Case tipo
            Case 0
                Dim Familia As String = Mid(Arbol.Nodes(i).Text, 1, 2)
                ConsultaSQL("SELECT AplicarMargen,Margen FROM Familias " & _
                " WHERE Familias.NFamilia='" & Familia & "'", Dato)
                ' When no row matches, the checkbox and text box keep the values from the previous
                ' selection.
                If Dato.Tables(0).Rows.Count > 0 Then
                    chAplicarMargen.Checked = ExtraeCampo(Dato.Tables(0).Rows(0).Item("AplicarMArgen"), False)
                    txtMargen.Text = ExtraeCampo(Dato.Tables(0).Rows(0).Item("Margen"), "0")
                End If

            Case 1
                ' Subfamily codes are four characters, so "0312 - Pinturas" gives "0312"; group
                ' codes in the next case are six.
                Dim SubFamilia As String = Mid(Arbol.Nodes(i).Nodes(j).Text, 1, 4)
                ConsultaSQL("SELECT AplicarMargen,Margen FROM SubFamilias " & _
                " WHERE SubFamilias.NSubfamilia='" & SubFamilia & "' ", Dato)
                If Dato.Tables(0).Rows.Count > 0 Then
                    chAplicarMargen.Checked = ExtraeCampo(Dato.Tables(0).Rows(0).Item("AplicarMArgen"), False)
                    txtMargen.Text = ExtraeCampo(Dato.Tables(0).Rows(0).Item("Margen"), "0")
                End If

            Case 2
                Dim NGrupo As String = Mid(Arbol.Nodes(i).Nodes(j).Nodes(k).Text, 1, 6)
                ConsultaSQL("SELECT AplicarMargen,Margen FROM Grupos " & _
                " WHERE Grupos.NGrupo='" & NGrupo & "'", Dato)
                If Dato.Tables(0).Rows.Count > 0 Then
                    chAplicarMargen.Checked = ExtraeCampo(Dato.Tables(0).Rows(0).Item("AplicarMargen"), False)
                    txtMargen.Text = ExtraeCampo(Dato.Tables(0).Rows(0).Item("Margen"), "0")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Replaces the children of subfamily node j, under family i, with that subfamily's groups,
    ''' ordered by NGrupo.
    ''' </summary>
    Private Sub CargarGrupo(ByVal i As Integer, ByVal j As Integer)
        Dim Dato As DataSet
        Dim Subfamilia As String = Mid(Arbol.Nodes.Item(i).Nodes(j).Text, 1, 4)
        ConsultaSQL("SELECT * FROM Grupos WHERE NSubFamilia='" & Subfamilia & "' ORDER BY NGrupo", Dato)

        ' Clearing first means that selecting a subfamily again rebuilds its groups instead of
        ' duplicating them.
        Arbol.Nodes.Item(i).Nodes(j).Nodes.Clear()

        cargando = True

        For Each row As DataRow In Dato.Tables(0).Rows
            Dim nodo As New TreeNode
            nodo.ImageIndex = 19
            nodo.Text = row.Item("NGrupo") + " - " + row.Item("Nombre")
            Arbol.Nodes.Item(i).Nodes(j).Nodes.Add(nodo)
        Next row

        cargando = False
    End Sub

    ''' <summary>
    ''' Replaces the children of family node i with its subfamilies, ordered by NSubfamilia.
    ''' </summary>
    Private Sub CargarSubFamilia(ByVal i As Integer)
        Dim Dato As DataSet
        Dim Familia As String = Mid(Arbol.Nodes.Item(i).Text, 1, 2)
        ConsultaSQL("SELECT * FROM Subfamilias WHERE NFamilia='" & Familia & "' ORDER BY NSubfamilia", Dato)

        Arbol.Nodes.Item(i).Nodes.Clear()

        cargando = True

        For Each row As DataRow In Dato.Tables(0).Rows
            Dim nodo As New TreeNode
            nodo.ImageIndex = 15
            nodo.Text = row.Item("NSubfamilia") + " - " + row.Item("Nombre")
            Arbol.Nodes.Item(i).Nodes.Add(nodo)

        Next row

        cargando = False
    End Sub

    ''' <summary>
    ''' Loading a row with AplicarMargen false therefore also hides the margin panel.
    ''' </summary>
    Private Sub chAplicarMargen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAplicarMargen.CheckedChanged
        If chAplicarMargen.Checked Then
            pMargen.Visible = True
        Else
            pMargen.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only the selected node is saved; its path is passed in the same i, j, k, tipo form that
    ''' CargarMargen uses.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not Arbol.SelectedNode Is Nothing Then
            Select Case Arbol.SelectedNode.ImageIndex
                Case 18
                    GuardarMargen(Arbol.SelectedNode.Index, 0, 0, 0)
                Case 15
                    GuardarMargen(Arbol.SelectedNode.Parent.Index, Arbol.SelectedNode.Index, 0, 1)
                Case 19
                    GuardarMargen(Arbol.SelectedNode.Parent.Parent.Index, Arbol.SelectedNode.Parent.Index, Arbol.SelectedNode.Index, 2)
            End Select
        Else
            MsgBox("Seleccione una familia/subfamilia/grupo para poder guardar.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Writes the checkbox as the text "True" or "False" and the margin as text to the row picked
    ''' by tipo, using the same code lengths of 2, 4 and 6 characters as CargarMargen.
    ''' </summary>
    Private Sub GuardarMargen(ByVal i As Integer, ByVal j As Integer, ByVal k As Integer, ByVal tipo As Integer)
        Select Case tipo
            Case 0
                Dim Familia As String = Mid$(Arbol.Nodes(i).Text, 1, 2)

                ' A decimal comma becomes a point, so a margin typed as "12,5" is stored as
                ' "12.5".
                EjecutaSQL("Update Familias Set AplicarMargen='" & IIf(chAplicarMargen.Checked, "True", "False") & "', Margen='" & Replace(TextoNumerico(txtMargen.Text, "0"), ",", ".") & _
                           "' WHERE Familias.NFamilia='" & Familia & "'")

            Case 1
                Dim SubFamilia As String = Mid$(Arbol.Nodes(i).Nodes(j).Text, 1, 4)
                EjecutaSQL("Update Subfamilias Set AplicarMargen='" & IIf(chAplicarMargen.Checked, "True", "False") & "', Margen='" & Replace(TextoNumerico(txtMargen.Text, "0"), ",", ".") & _
                           "' WHERE SubFamilias.NSubfamilia='" & SubFamilia & "' ")

            Case 2
                Dim NGrupo As String = Mid$(Arbol.Nodes(i).Nodes(j).Nodes(k).Text, 1, 6)
                EjecutaSQL("Update Grupos Set AplicarMargen='" & IIf(chAplicarMargen.Checked, "True", "False") & "', Margen='" & Replace(TextoNumerico(txtMargen.Text, "0"), ",", ".") & _
                           "' WHERE Grupos.NGrupo='" & NGrupo & "'")
        End Select
    End Sub

    ''' <summary>
    ''' Closing does not save; changes reach the database only through Button1.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub

    Private Sub txtMargen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMargen.TextChanged
        FormatoTextBox(sender, 5)
    End Sub
End Class
