''' <summary>
''' Browses the log of past updates: a combo lists each logged update, and choosing one fills the
''' message label, the brand combo, a family tree and the article list with the records tied to that
''' log entry. Every query joins DetalleLogActualizaciones by IDLog and filters ElementoMod with a
''' fixed code: '0' for brands, '1' for families, '2' for subfamilies, '3' for groups and '4' for
''' articles. The tree is filled lazily. Families load up front, subfamilies load when a family node
''' is selected, and groups load when a subfamily node is selected. A TipoMod of 0 marks a record as
''' new, and any other value marks it as modified.
''' </summary>
Public Class dlgLogActualizaciones

	''' <summary>
	''' Single sorter shared by the article list, so column clicks keep their sort state between
	''' reloads of the list.
	''' </summary>
	Private OrdenarFilas As New ListViewColumnSorter

	Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
		Me.Close()
	End Sub

	Private Sub dlgLogActualizaciones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		CargaComboActualizaciones()
	End Sub


	''' <summary>
	''' Rebuilds only the top level with one node per family, with text such as "03 - Name - Nueva".
	''' Hiding the tree during the rebuild avoids redrawing it node by node.
	''' </summary>
	Private Sub RedibujaArbol(ByVal IdLog As String)
		Dim Tabla As DataSet, Reg As DataRow
		Dim Nodo As TreeNode
		Dim i As Integer
		Arbol.Visible = False
		Arbol.CollapseAll()
		Arbol.Nodes.Clear()
		ConsultaSQL("SELECT Familias.NFamilia,Familias.Nombre,DetalleLogActualizaciones.TipoMod FROM Familias INNER JOIN DetalleLogActualizaciones ON DetalleLogActualizaciones.Codigo=Familias.CodExterno Where  DetalleLogActualizaciones.ElementoMod='1' and DetalleLogActualizaciones.IDLog='" & Replace(IdLog, "'", "''") & "'  Order By Familias.NFamilia", Tabla)
		For Each Reg In Tabla.Tables(0).Rows
			Nodo = New TreeNode
			' The image index is also the node's level tag. Arbol_AfterSelect reads 18 as a family
			' node, 15 as a subfamily node and 19 as a group node.
			Nodo.ImageIndex = 18
			Nodo.Text = Reg("NFamilia") & " - " & CStr(Reg("Nombre")).Trim & IIf(ExtraeCampo(Reg("TipoMod"), 0) = 0, " - Nueva", " - Mod")
			Arbol.Nodes.Add(Nodo)
		Next
		Arbol.Visible = True
	End Sub

	Private Sub CargaMarcas(ByVal IdLog As String)
		Dim Tabla As New DataSet, Reg As DataRow
		ConsultaSQL("Select Marcas.NMarca,Marcas.Nombre,DetalleLogActualizaciones.TipoMod from Marcas INNER JOIN DetalleLogActualizaciones ON DetalleLogActualizaciones.Codigo=Marcas.CodExterno Where  DetalleLogActualizaciones.ElementoMod='0' and DetalleLogActualizaciones.IDLog='" & Replace(IdLog, "'", "''") & "' order by Marcas.Nombre ", Tabla)
		cbMarcas.Items.Clear()
		If Tabla.Tables(0).Rows.Count > 0 Then
			For Each Reg In Tabla.Tables(0).Rows
				' Entry text is "Name / Number - Nueva" or "Name / Number - Mod". It is display
				' only and is never parsed back.
				cbMarcas.Items.Add(ExtraeCampo(Reg("Nombre"), "") & " / " & ExtraeCampo(Reg("NMarca"), "") & IIf(ExtraeCampo(Reg("TipoMod"), 0) = 0, " - Nueva", " - Mod"))
			Next
		Else
			cbMarcas.Items.Add(" - NINGUNA - ")
		End If
		' Index 0 is always valid here, because the combo holds either the results or the " -
		' NINGUNA - " entry.
		cbMarcas.SelectedIndex = 0
	End Sub

	Private Sub CargaComboActualizaciones()
		Dim Tabla As DataSet, Reg As DataRow
		ConsultaSQL("Select ID,Fecha,OK from LogActualizaciones Order By Fecha DESC", Tabla)
		cbActualizaciones.Items.Clear()
		' Placeholder at index 0. The change handler ignores it, so setting SelectedIndex below
		' loads nothing. Each real entry reads "ID - Fecha OK" or "ID - Fecha ERR".
		cbActualizaciones.Items.Add(" - SELECCIONE - ")
		For Each Reg In Tabla.Tables(0).Rows
			cbActualizaciones.Items.Add(ExtraeCampo(Reg("ID"), "") & " - " & Reg("Fecha") & IIf(ExtraeCampo(Reg("OK"), False), " OK", " ERR"))
		Next
		cbActualizaciones.SelectedIndex = 0
	End Sub

	Private Sub Arbol_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol.AfterSelect
		Dim Tabla As DataSet
		Dim i, j As Integer
		Dim Subfamilia As String, Reg As DataRow, Nodo As TreeNode, Grupo As String
		Dim NodoPadre As TreeNode
		' Group nodes (image 19) have no further level, so selecting one loads nothing. Each
		' selection clears and reloads the node's children, so the tree always shows fresh data
		' for the current log.
		Select Case e.Node.ImageIndex
			Case 18
				' The log ID is the combo text before its first hyphen, including the separator
				' space.
				CargarSubFamilia(e.Node.Index, cbActualizaciones.Text.Split("-")(0))
			Case 15
				CargarGrupo(e.Node.Parent.Index, e.Node.Index, cbActualizaciones.Text.Split("-")(0))
		End Select
	End Sub

	Private Sub CargarSubFamilia(ByVal i As Integer, ByVal IDLog As String)
		Dim Tabla As DataSet
		' The family number is taken as the first two characters of the node text. This relies on
		' family numbers being two characters wide.
		Dim Familia As String = Mid(Arbol.Nodes.Item(i).Text, 1, 2), Reg As DataRow, Nodo As TreeNode
		ConsultaSQL("SELECT  Subfamilias.NSubfamilia,Subfamilias.Nombre,DetalleLogActualizaciones.TipoMod  FROM Subfamilias INNER JOIN DetalleLogActualizaciones ON DetalleLogActualizaciones.Codigo=Subfamilias.CodExterno   WHERE  DetalleLogActualizaciones.ElementoMod='2' and   DetalleLogActualizaciones.IDLog='" & Replace(IDLog, "'", "''") & "' and Subfamilias.NFamilia='" & Replace(Familia, "'", "''") & "'  ORDER BY NSubfamilia", Tabla)
		Arbol.Nodes.Item(i).Nodes.Clear()
		For Each Reg In Tabla.Tables(0).Rows
			Nodo = New TreeNode
			Nodo.ImageIndex = 15
			Nodo.Text = Reg("NSubfamilia") + " - " + CStr(Reg("Nombre")).Trim & IIf(ExtraeCampo(Reg("TipoMod"), 0) = 0, " - Nuevo", " - Mod")
			Arbol.Nodes.Item(i).Nodes.Add(Nodo)
		Next
	End Sub

	Private Sub CargarGrupo(ByVal i As Integer, ByVal j As Integer, ByVal IDLog As String)
		Dim Tabla As DataSet
		Dim Subfamilia As String, Reg As DataRow, Nodo As TreeNode, Grupo As String
		Dim NodoPadre As TreeNode
		' The subfamily number is the node text before the first " - ".
		Subfamilia = Split(Arbol.Nodes.Item(i).Nodes.Item(j).Text, " - ")(0)
		ConsultaSQL("SELECT  Grupos.NGrupo,Grupos.Nombre,DetalleLogActualizaciones.TipoMod   FROM Grupos INNER JOIN DetalleLogActualizaciones ON DetalleLogActualizaciones.Codigo=Grupos.CodExterno WHERE  DetalleLogActualizaciones.ElementoMod='3' and DetalleLogActualizaciones.IDLog='" & Replace(IDLog, "'", "''") & "' and Grupos.NSubFamilia='" & Replace(Subfamilia, "'", "''") & "' ORDER BY Grupos.NGrupo", Tabla)
		Arbol.Nodes.Item(i).Nodes.Item(j).Nodes.Clear()
		For Each Reg In Tabla.Tables(0).Rows
			Nodo = New TreeNode
			Nodo.ImageIndex = 19
			Nodo.Text = Reg("NGrupo") + " - " + CStr(Reg("Nombre")).Trim & IIf(ExtraeCampo(Reg("TipoMod"), 0) = 0, " - Nuevo", " - Mod")
			Arbol.Nodes.Item(i).Nodes.Item(j).Nodes.Add(Nodo)
		Next
	End Sub

	Private Sub CargaArticulos(ByVal IDLog As String)
		Dim Tabla As DataSet, Reg As DataRow, Extra
		' The left join to CodigosBarras can repeat an article once per barcode. No barcode column
		' is selected, so DISTINCT collapses those repeats into one row.
		ConsultaSQL("SELECT DISTINCT Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,PvpRecomendado,Articulos.Beneficio1,Articulos.Beneficio,AExtinguir,MArcas.Nombre AS Marca,Familias.Nombre as Familia,Subfamilias.Nombre as Subfamilia,Grupos.Nombre As Grupo,DetalleLogActualizaciones.TipoMod " & _
	" FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia INNER JOIN DetalleLogActualizaciones ON DetalleLogActualizaciones.Codigo=Articulos.CodExterno" & _
	" INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia INNER JOIN Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia = Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia" & _
	" LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo " & _
	  " WHERE  DetalleLogActualizaciones.ElementoMod='4' and DetalleLogActualizaciones.IDLog='" & Replace(IDLog, "'", "''") & "'", Tabla)

		' The local DataSet named Tabla hides the ListView field, hence Me.Tabla. The sorter is
		' removed while filling so the list is not re-sorted on every insert, then it is restored
		' afterwards.
		Me.Tabla.ListViewItemSorter = Nothing
		Me.Tabla.Items.Clear()
		Me.Tabla.BeginUpdate()
		For Each Reg In Tabla.Tables(0).Rows
			Me.Tabla.Items.Add(ExtraeCampo(Reg("NArticulo"), ""))
			' Sub-items must be added in the ListView's column order. Prices are shown with four
			' decimals, for example 12.5 becomes "12.5000", and Beneficio1 is shown with two.
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Referencia"), ""))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Nombre"), ""))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Marca"), ""))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Reg("PvpRecomendado"), 0), "0.0000"))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Reg("CosteSinIVA"), 0), "0.0000"))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Reg("Beneficio1"), 0), "0.00"))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Reg("Beneficio"), 0), "0.0000"))

			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Familia"), ""))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Subfamilia"), ""))
			Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Grupo"), ""))
			Extra = ExtraeCampo(Reg("TipoMod"), 0)
			' New records are shown green, modified ones (1) salmon, and any other TipoMod value
			' keeps the default colour.
			If Extra = 0 Then
				Me.Tabla.Items(Me.Tabla.Items.Count - 1).BackColor = Color.LightGreen
			ElseIf Extra = 1 Then
				Me.Tabla.Items(Me.Tabla.Items.Count - 1).BackColor = Color.Salmon
			End If
		Next
		Me.Tabla.EndUpdate()
		Me.Tabla.ListViewItemSorter = OrdenarFilas
		Application.DoEvents()
	End Sub

	Private Sub cbActualizaciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbActualizaciones.SelectedIndexChanged
		Dim Tabla As DataSet
		' An index below 1 covers the placeholder at 0 and the -1 of an empty selection.
		If cbActualizaciones.SelectedIndex < 1 Then Exit Sub
		ConsultaSQL("Select Mensaje from LogActualizaciones Where ID='" & Replace(cbActualizaciones.Text.Split("-")(0), "'", "''") & "'", Tabla)
		' If no log row matches, the label keeps its previous message.
		If Tabla.Tables(0).Rows.Count > 0 Then
			Me.lbMensaje.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("Mensaje"), "")
		End If
		Me.CargaMarcas(cbActualizaciones.Text.Split("-")(0))
		Me.RedibujaArbol(cbActualizaciones.Text.Split("-")(0))
		Me.CargaArticulos(cbActualizaciones.Text.Split("-")(0))
	End Sub


	Private Sub Tabla_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick

		' Sorting is delegated to OrdenarListView with the shared OrdenarFilas, so repeated clicks
		' on a column work against the same sorter state.
		OrdenarListView(e.Column, Tabla, OrdenarFilas)

	End Sub

End Class
