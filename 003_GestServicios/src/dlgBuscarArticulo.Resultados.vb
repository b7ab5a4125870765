' Searches the article catalogue and lets the user pick articles, either one at a time or into a
' multiple-selection list. The filter boxes, checkboxes, brand combo and category tree feed
' RedibujaTabla. RedibujaTabla turns them into SQL conditions, runs the query through ConsultaSQL
' into Dato, colours each row and loads the sorted result into Tabla. Selecting a tree node fills
' the family, subfamily or group box and stores its code in Tag, which the next search matches
' exactly. Pressing Return on an article node either adds it to listaSeleccion or sets Ok and
' closes the dialog.
Partial Public Class dlgBuscarArticulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True only by Arbol_KeyDown when a single article is chosen, just before the form closes.
    ''' </summary>
    Public Ok As Boolean


    ''' <summary>
    ''' Sorter that RedibujaTabla detaches while Tabla is refilled and attaches again afterwards.
    ''' </summary>
    Private OrdenarFilas As ListViewColumnSorter
    ''' <summary>
    ''' Holds the rows of the last search; RedibujaTabla overwrites its ColorFondoFila column before
    ''' display.
    ''' </summary>
    Public Dato As DataSet

    ''' <summary>
    ''' True only while Arbol_AfterSelect is writing the family, subfamily and group boxes.
    ''' </summary>
    Private cargandoDatosArbol As Boolean

    Friend WithEvents txtEAN As System.Windows.Forms.TextBox
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents tmrBarra As System.Windows.Forms.Timer
    Friend WithEvents lbBusqueda As System.Windows.Forms.Label
    Friend WithEvents lbNumResultados As System.Windows.Forms.Label
    Friend WithEvents lbInfo As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip


    ''' <summary>
    ''' Each filter control becomes an " AND ..." fragment, or an empty string when unused, and the
    ''' fragments are appended after a fixed WHERE. Free text is trimmed, quotes are doubled and the
    ''' text is wrapped in % for a contains match. The barcode is the only field matched exactly.
    ''' </summary>
    Private Sub RedibujaTabla()

        Dim DatoPrimeros As DataSet

        Dim fila As DataRow

        Dim InSql7 As String
        Dim InSql6 As String
        Dim InSql5 As String
        Dim InSql4 As String
        Dim InSql3 As String
        Dim InSql2 As String
        Dim InSql1 As String
        Dim InSqlMercado As String
        Dim InSqlFamilia As String
        Dim InSqlSubfamilia As String
        Dim InSqlGrupo As String
        Dim InSqlStock As String
        Dim InSqlMarca As String


        Dim nOpciones As String
        Dim InSql As String

        ' Unless the box is checked, only articles whose AExtinguir is '0' or null are kept.
        If chAExtinguir.Checked Then
            InSql6 = ""
        Else
            InSql6 = " AND (AExtinguir='0' OR AExtinguir IS NULL)"
        End If
        ' The market filter applies only when moduloICECAT is on and the box is unchecked; a null
        ' EnMercado counts as on the market.
        If moduloICECAT = False Or chFueraMercado.Checked Then
            InSqlMercado = ""
        Else
            InSqlMercado = " AND (isNUll(EnMercado,'True')='True')"
        End If



        If txtArticulo.Text <> "" Then
            InSql4 = " AND Articulos.Nombre LIKE '%" & Replace(Trim(txtArticulo.Text), "'", "''") & "%' "
        Else
            InSql4 = ""
        End If

        If txtDescripcion.Text <> "" Then
            InSql1 = " AND Articulos.Descripcion LIKE '%" & Replace(Trim(txtDescripcion.Text), "'", "''") & "%' "
        Else
            InSql1 = ""
        End If

        If txtReferencia.Text <> "" Then
            InSql5 = " AND Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%'"
        Else
            InSql5 = ""
        End If

        If txtNArticulo.Text <> "" Then
            InSql3 = " AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtNArticulo.Text), "'", "''") & "%'"
        Else
            InSql3 = ""
        End If


        If txtEAN.Text <> "" Then
            InSql2 = "  AND CodigoBarras='" & Replace(Trim(txtEAN.Text), "'", "''") & "'"
        Else
            InSql2 = ""
        End If


        If chSinRefAsociada.Checked Then
            InSql7 = " AND (RefAsociada='' OR RefAsociada IS NULL)"
        Else
            InSql7 = ""
        End If


        ' Index 0 means all brands. Otherwise the code is the text after the last "/", trimmed and
        ' cut to 4 characters, so "Marca X / 0012" gives NMarca='0012' and the breadcrumb "Marca X
        ' >".
        If cbMarcas.SelectedIndex > 0 Then
            InSqlMarca = " AND Articulos.NMarca='" & Mid(cbMarcas.Text.Split("/")(cbMarcas.Text.Split("/").Length - 1).Trim, 1, 4) & "'"
            nOpciones = cbMarcas.Text.Split("/")(0) & " >"
        Else
            InSqlMarca = ""
            nOpciones = "TODAS MARCAS >"
        End If


        If txtFamilia.Text <> "" Then
            ' A Tag set from the tree gives an exact code match; a hand-typed name with no Tag
            ' falls back to a LIKE on the name. The Text is checked first, so clearing the Text
            ' drops the filter even if a Tag remains.
            If txtFamilia.Tag <> "" Then
                InSqlFamilia = " AND Familias.NFamilia='" & Replace(Trim(txtFamilia.Tag), "'", "''") & "'"
            Else
                InSqlFamilia = " AND Familias.Nombre LIKE '%" & Replace(Trim(txtFamilia.Text), "'", "''") & "%'"
            End If
            nOpciones = nOpciones & txtFamilia.Text & " >"
        Else
            InSqlFamilia = ""
        End If

        If txtSubfamilia.Text <> "" Then
            If txtSubfamilia.Tag <> "" Then
                InSqlSubfamilia = " AND Subfamilias.NSubfamilia ='" & Replace(Trim(txtSubfamilia.Tag), "'", "''") & "'"
            Else
                InSqlSubfamilia = " AND Subfamilias.Nombre LIKE '%" & Replace(Trim(txtSubfamilia.Text), "'", "''") & "%'"
            End If
            nOpciones = nOpciones & txtSubfamilia.Text & " >"
        Else
            InSqlSubfamilia = ""
        End If

        If txtGrupo.Text <> "" Then
            If txtGrupo.Tag <> "" Then
                InSqlGrupo = " AND Grupos.NGrupo ='" & Replace(Trim(txtGrupo.Tag), "'", "''") & "'"
            Else
                InSqlGrupo = "  AND Grupos.Nombre LIKE '%" & Replace(Trim(txtGrupo.Text), "'", "''") & "%' "
            End If
            nOpciones = nOpciones & txtGrupo.Text & " >"
        Else
            InSqlGrupo = ""
        End If

        ' Keeps only serial numbers that exist and are not yet linked to an outgoing delivery
        ' note, invoice or ticket. With this filter, the Count(NumSerie) in the main query gives
        ' the units in stock.
        If chStock.Checked Then
            InSqlStock = " and isNUll(NumerosSerie.NumSerie,'')<>'' and isNUll(NumerosSerie.NAlbaranSalida,'')='' and isNUll(NumerosSerie.NFacturaSalida,'')='' and isNUll(NumerosSerie.NTicket,'')='' "
        Else
            InSqlStock = ""
        End If

        lbBusqueda.Text = nOpciones


        InSql = InSqlStock & InSqlMercado & InSql3 & InSql4 & InSql1 & InSql5 & InSqlFamilia & InSqlSubfamilia & InSqlGrupo & InSqlMarca & InSql2 & InSql6 & InSql7


        ' Resets the bar and runs the timer only while the queries execute. The sorter is removed
        ' so Tabla is not re-sorted item by item during the refill.
        Barra.Maximum = 1000
        Barra.Value = 0
        tmrBarra.Stop()
        tmrBarra.Enabled = False
        Tabla.ListViewItemSorter = Nothing
        Tabla.BeginUpdate()

        ' Only these inputs start a search. A description, or checkboxes other than stock, on
        ' their own leave the list cleared.
        If chStock.Checked Or cbMarcas.SelectedIndex > 0 Or txtEAN.Text <> "" Or txtFamilia.Text <> "" _
                                    Or txtSubfamilia.Text <> "" Or txtGrupo.Text <> "" Or txtReferencia.Text <> "" _
                    Or txtArticulo.Text <> "" Or txtNArticulo.Text <> "" Then
            tmrBarra.Enabled = True
            tmrBarra.Start()

            ' When results are capped at 200, this uncapped DISTINCT query counts every matching
            ' article so the label can show the true total.
            If chPrimerosResultados.Checked Then
                If ManoObra Then
                    ConsultaSQL("SELECT  DISTINCT  Articulos.NArticulo FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia INNER JOIN Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia = Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca " & _
                    " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo " & _
                    " LEFT OUTER JOIN NumerosSerie On NumerosSerie.NArticulo=Articulos.NArticulo " & _
                                         " LEFT OUTER JOIN TiposIva ON TiposIva.NIva=Articulos.NIva " & _
                                         " WHERE Familias.ManoObra=1 " & InSql, DatoPrimeros)
                Else
                    ConsultaSQL("SELECT  DISTINCT  Articulos.NArticulo  FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia INNER JOIN Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia = Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca" & _
                    " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo  " & _
                    " LEFT OUTER JOIN NumerosSerie On NumerosSerie.NArticulo=Articulos.NArticulo " & _
                    " LEFT OUTER JOIN TiposIva ON TiposIva.NIva=Articulos.NIva " & _
                    " WHERE 1=1 " & InSql, DatoPrimeros)
                End If
            End If


            ' The inner query groups by NumSerie, so the rows multiplied by the barcode join
            ' collapse to one per serial. The outer Count then counts each serial once: 2 barcodes
            ' and 3 serials give 6 joined rows, 3 inner rows and Stock 3. With procedeTPV the
            ' precio column already includes VAT, so precio 100 at Valor 21 shows 121, the same as
            ' precioIva.
            If ManoObra Then
                'TABLA DE MANO DE OBRA
                ConsultaSQL("Select  " _
                            & IIf(chPrimerosResultados.Checked, " TOP 200 ", "") _
                            & " NArticulo,Referencia,Nombre,CosteSinIVA,Iva ,precio, precioIva," _
                            & "Beneficio1,Beneficio,AExtinguir,Nombre,Modificado,Marca,ColorFondoFila,Count(NumSerie) AS Stock " _
                            & "from (" _
                            & "SELECT  Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,TiposIva.Valor AS Iva," _
                            & IIf(procedeTPV, "precio + precio*tiposIva.Valor/100 AS precio", "precio") _
                            & " ,(precio + precio*tiposIva.Valor/100) AS precioIva," _
                            & "Articulos.Beneficio1,Articulos.Beneficio,AExtinguir,MArcas.Nombre AS Marca,Modificado," _
                            & "null AS ColorFondoFila, NumerosSerie.NumSerie " _
                            & "FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia INNER JOIN Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia = Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia" _
                            & " LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca " _
                            & " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo  " _
                            & " LEFT OUTER JOIN NumerosSerie On NumerosSerie.NArticulo=Articulos.NArticulo " _
                            & " LEFT OUTER JOIN TiposIva ON TiposIva.NIva=Articulos.NIva " _
                            & " WHERE Familias.ManoObra=1 " & InSql _
                            & " GROUP BY Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,TiposIva.Valor ," _
                            & IIf(procedeTPV, "precio + precio*tiposIva.Valor/100 ", "precio") _
                            & " ,precio + precio*tiposIva.Valor/100,Articulos.Beneficio1,Articulos.Beneficio," _
                            & "AExtinguir,MArcas.Nombre,Modificado,NumerosSerie.NumSerie ) AS T1" _
                            & " GROUP BY   NArticulo,Referencia,Nombre,CosteSinIVA,Iva ,precio ,Beneficio1,precioIva,Beneficio,AExtinguir,Nombre,Modificado,Marca,ColorFondoFila  ", Dato)

            Else
                'TABLA DE ARTICULOS
                ConsultaSQL("Select  " _
                           & IIf(chPrimerosResultados.Checked, " TOP 200 ", "") _
                           & "  NArticulo,Referencia,Nombre,CosteSinIVA,Iva ,precio, precioIva," _
                           & "Beneficio1,Beneficio,AExtinguir,Nombre,Modificado,Marca,ColorFondoFila,Count(NumSerie) AS Stock from (" _
                           & "SELECT  Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,TiposIva.Valor AS Iva," _
                           & IIf(procedeTPV, "precio + precio*tiposIva.Valor/100 AS precio", "precio") _
                           & ",(precio + precio*tiposIva.Valor/100) AS precioIva," _
                           & "Articulos.Beneficio1,Articulos.Beneficio,AExtinguir,MArcas.Nombre AS Marca,Modificado," _
                           & "null AS ColorFondoFila, NumerosSerie.NumSerie  " _
                           & "FROM Familias INNER JOIN Articulos ON Familias.NFamilia = Articulos.NFamilia INNER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia INNER JOIN Grupos ON Articulos.NGrupo = Grupos.NGrupo AND Articulos.NSubfamilia = Grupos.NSubfamilia AND Articulos.NFamilia = Grupos.NFamilia" _
                           & " LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca" _
                           & " LEFT OUTER JOIN CodigosBarras ON CodigosBarras.NArticulo=Articulos.NArticulo  " _
                           & " LEFT OUTER JOIN NumerosSerie On NumerosSerie.NArticulo=Articulos.NArticulo " _
                           & " LEFT OUTER JOIN TiposIva ON TiposIva.NIva=Articulos.NIva " _
                           & " WHERE 1=1 " & InSql _
                           & " GROUP BY Articulos.NArticulo,Referencia,Articulos.Nombre,CosteSinIVA,TiposIva.Valor ," _
                           & IIf(procedeTPV, "precio + precio*tiposIva.Valor/100 ", "precio") _
                           & " ,precio + precio*tiposIva.Valor/100,Articulos.Beneficio1,Articulos.Beneficio,AExtinguir,MArcas.Nombre,Modificado,NumerosSerie.NumSerie ) As T1 " _
                           & " GROUP BY   NArticulo,Referencia,Nombre,CosteSinIVA,Iva ,precio ,precioIva,Beneficio1,Beneficio,AExtinguir,Nombre,Modificado,Marca,ColorFondoFila   ", Dato)
            End If

            'visualiza los datos encontrados
            tmrBarra.Stop()
            ' num is the total match count, taken from DatoPrimeros when capped. The bar's maximum
            ' comes from Dato because the colouring loop walks Dato.
            tmrBarra.Enabled = False
            Dim num As Integer
            If chPrimerosResultados.Checked Then
                num = DatoPrimeros.Tables(0).Rows.Count
            Else
                num = Dato.Tables(0).Rows.Count()
            End If
            Barra.Maximum = Dato.Tables(0).Rows.Count()
            Barra.Value = 0
            Application.DoEvents()

            ' Shows the total and notes when only the first 200 rows are listed. lbInfo lists the
            ' optional article kinds that were included.
            lbNumResultados.Text = "Nº Resultados: " & num & ". " & IIf(chPrimerosResultados.Checked, "Primeros 200 results.", "")
            lbInfo.Text = IIf(chAExtinguir.Checked, "Art. a extinguir. ", "") & IIf(chSinRefAsociada.Checked, "Art. sin ref. asoc. ", "") & IIf(chFueraMercado.Checked, "Art. fuera de merc. ", "")

            ' Rows with AExtinguir true get Salmon and all others Cornsilk; False is the fallback
            ' passed to ExtraeCampo. ActualizarDatosTabla receives this column by name. DoEvents
            ' on every row lets the bar repaint.
            For Each fila In Dato.Tables(0).Rows
                If CBool(ExtraeCampo((fila.Item("AExtinguir")), False)) Then
                    fila("ColorFondoFila") = Color.Salmon.ToArgb
                Else
                    fila("ColorFondoFila") = Color.Cornsilk.ToArgb
                End If
                ' Guards against setting Value past Maximum.
                If Barra.Value < Barra.Maximum Then Barra.Value += 1
                Application.DoEvents()
            Next

            ' Empty filter and current rows only; the view sorts by ordenDatosBuscadorArticulo,
            ' and ToTable hands a sorted copy to ActualizarDatosTabla.
            Dim dv As New DataView(Dato.Tables(0), "", ordenDatosBuscadorArticulo, DataViewRowState.CurrentRows)
            ActualizarDatosTabla(dv.ToTable, Tabla, "ColorFondoFila", 0, "", "")

        Else
            Tabla.Items.Clear()
            lbNumResultados.Text = ""
            lbInfo.Text = ""
        End If

        ' Ends the batch update and restores the sorter, so column clicks sort again.
        Tabla.EndUpdate()
        Tabla.ListViewItemSorter = OrdenarFilas
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Ignored while Shift is held. F4 and Escape close the dialog.
    ''' </summary>
    Private Sub dlgBuscarCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim botonZoom As ToolBarButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F4
                    Me.Close()
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    ' Enter in the brand combo moves focus to the family box instead of searching.
                    ' In Tabla or listaSeleccion it does nothing here. Anywhere else it runs the
                    ' search and then calls SendEnter.
                    If ActiveControl.Name = "cbMarcas" Then
                        Me.txtFamilia.Focus()
                    ElseIf ActiveControl.Name = "Tabla" Or ActiveControl.Name = "listaSeleccion" Then

                    Else
                        Call RedibujaTabla()
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Down jumps to the results with the first row selected. Enter searches through btnBuscar
    ''' first, then does the same.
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

    ''' <summary>
    ''' Same keyboard behaviour as the article-name box, for the reference box.
    ''' </summary>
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
    ''' The node's ImageIndex tells its level: 18 family, 15 subfamily, 19 group. Node text such as
    ''' "12 - Name (5)" is split into a code and a name. Mid starts two characters after the dash,
    ''' giving "Name (5)"; the text before "(" is trimmed to "Name"; the Tag gets "12".
    ''' </summary>
    Private Sub Arbol_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol.AfterSelect
        cargandoDatosArbol = True
        Select Case e.Node.ImageIndex
            Case 15 + 3
                ' Loads the subfamilies under this family and clears the lower levels so an older
                ' subfamily or group no longer filters.
                CargarSubFamilia(e.Node.Index)
                txtFamilia.Text = Mid(e.Node.Text, e.Node.Text.IndexOf("-") + 3, e.Node.Text.Length - e.Node.Text.IndexOf("-") + 3).Split("(")(0).Trim
                txtFamilia.Tag = e.Node.Text.Split("-")(0).Trim
                txtSubfamilia.Text = ""
                txtGrupo.Text = ""
            Case 15 + 0
                ' Loads the groups for this subfamily, passing the parent family's index and the
                ' node's own index.
                CargarGrupo(e.Node.Parent.Index, e.Node.Index)
                txtSubfamilia.Text = Mid(e.Node.Text, e.Node.Text.IndexOf("-") + 3, e.Node.Text.Length - e.Node.Text.IndexOf("-") + 3).Split("(")(0).Trim
                txtSubfamilia.Tag = e.Node.Text.Split("-")(0).Trim
                txtGrupo.Text = ""
            Case 15 + 4
                txtGrupo.Text = Mid(e.Node.Text, e.Node.Text.IndexOf("-") + 3, e.Node.Text.Length - e.Node.Text.IndexOf("-") + 3).Split("(")(0).Trim
                txtGrupo.Tag = e.Node.Text.Split("-")(0).Trim
        End Select
        cargandoDatosArbol = False
    End Sub

    Private Sub Arbol_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Arbol.DoubleClick

    End Sub

    ''' <summary>
    ''' Stores the first column of the selected row as NArticulo and shows the third column as the
    ''' table's tooltip.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            NArticulo = Tabla.SelectedItems(0).Text
            ToolTip1.SetToolTip(Tabla, Tabla.SelectedItems(0).SubItems(2).Text)
        End If
    End Sub


    ''' <summary>
    ''' Only Return on an article node (ImageIndex 17) acts. The article code comes from the node's
    ''' Tag. The local Dato shadows the form's field, so this lookup leaves the search results
    ''' untouched.
    ''' </summary>
    Private Sub Arbol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Arbol.KeyDown
        Dim Dato As DataSet
        If e.KeyCode = Keys.Return Then
            Select Case Arbol.SelectedNode.ImageIndex
                Case 17
                    NArticulo = Arbol.SelectedNode.Tag
                    ConsultaSQL("SELECT Articulos.Nombre,Referencia,CosteSinIVA,Precio,Marcas.Nombre AS Marca FROM Articulos LEFT OUTER JOIN Marcas ON Marcas.NMArca=Articulos.NMarca WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", Dato)
                    ' In multiple selection the article is appended, unless already listed, and
                    ' the dialog stays open. Otherwise Ok is set and the dialog closes.
                    If SeleccionMultiple Then
                        ' ComprobarRepetido returning True stops the article being added a second
                        ' time.
                        If ComprobarRepetido(NArticulo) Then Exit Sub
                        listaSeleccion.Items.Add(NArticulo)
                        ' Columns in the lookup result are 0 Nombre, 1 Referencia, 2 CosteSinIVA,
                        ' 3 Precio and 4 Marca. They are added as reference, name, brand, then
                        ' cost and price formatted to four decimals.
                        listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(ExtraeCampo(Dato.Tables(0).Rows(0)(1), ""))
                        listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(ExtraeCampo(Dato.Tables(0).Rows(0)(0), ""))
                        listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(ExtraeCampo(Dato.Tables(0).Rows(0)(4), ""))
                        listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Dato.Tables(0).Rows(0)(2), ""), "0.0000"))
                        listaSeleccion.Items(listaSeleccion.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Dato.Tables(0).Rows(0)(3), ""), "0.0000"))
                    Else
                        NArticulo = NArticulo
                        Ok = True
                        Me.Close()
                    End If
            End Select
        End If
    End Sub

End Class
