' Keeps the client form's discount and exception lists and shows the client's outgoing order and
' delivery-note history. Each add or modify button opens a modal dialog, fills it from the
' selected ListView row's columns, and on Ok writes the dialog's values back as columns, refusing
' codes that already appear in the same list. Article rows are looked up in the Articulos table so
' that rows flagged AExtinguir are drawn in red. TablaDescuentos has its sorter detached while
' rows are added, edited or removed and reattached afterwards. CargarPedSalida and CargarAlbSalida
' query by the client number in lbNCliente, colour each row by its state and total the
' BaseImponible column.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' End of the date range for CargarPedSalida's filter, used together with dtInicioPedSalida.
    ''' </summary>
    Friend WithEvents dtFinPedSalida As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Adds one or more article codes to the exception list, with columns code, name and reference;
    ''' codes already in the list are skipped silently rather than reported.
    ''' </summary>
    Private Sub btnAgregarExcepcionArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarExcepcionArticulo.Click
        Dim d As dlgBuscarArticulo
        d = New dlgBuscarArticulo

        ' Multi-select mode makes the dialog return its choice in the Articulos array, which is
        ' walked below only when the user confirmed with Ok.
        d.SeleccionMultiple = True
        d.ShowDialog()
        If d.Ok Then
            For j As Integer = 0 To d.Articulos.Length - 1
                Dim carga As Boolean = False
                ' Linear scan of the list's first column; a match sets carga so this code is not
                ' added twice. Selecting the same code twice in one dialog also adds it only once,
                ' because the first copy is already in the list when the second is checked.
                For k As Integer = 0 To Me.listaExcepcionArticulos.Items.Count - 1
                    If listaExcepcionArticulos.Items(k).Text = d.Articulos(j) Then
                        carga = True
                        Exit For
                    End If
                Next
                If carga = False Then
                    Dim campos As DataSet
                    ' Single quotes in the code are doubled so the literal stays intact, e.g. AB'1
                    ' becomes 'AB''1'. The code relies on ConsultaSQL filling campos, since it is
                    ' used right after.
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(d.Articulos(j), "'", "''") & "'", campos)
                    listaExcepcionArticulos.Items.Add(d.Articulos(j))
                    ' Name and reference come from the first returned row, so the lookup expects
                    ' the chosen code to exist in Articulos.
                    listaExcepcionArticulos.Items(listaExcepcionArticulos.Items.Count - 1).SubItems.Add(campos.Tables(0).Rows(0).Item("Nombre"))
                    listaExcepcionArticulos.Items(listaExcepcionArticulos.Items.Count - 1).SubItems.Add(campos.Tables(0).Rows(0).Item("Referencia"))

                    ' AExtinguir is read through ExtraeCampo with False as its default; a true
                    ' value paints the new row red, the same marking the discount table uses.
                    If ExtraeCampo(campos.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        listaExcepcionArticulos.Items(listaExcepcionArticulos.Items.Count - 1).ForeColor = Drawing.Color.Red
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected row, even when several are selected.
    ''' </summary>
    Private Sub btnEliminarExcepcionArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarExcepcionArticulo.Click
        If listaExcepcionArticulos.SelectedItems.Count > 0 Then
            Me.listaExcepcionArticulos.Items.RemoveAt(listaExcepcionArticulos.SelectedItems(0).Index)
        End If
    End Sub

    ''' <summary>
    ''' Concept columns are quantity, concept, price and net; the numeric ones are parsed with CDbl,
    ''' so the text must be a number in the current culture.
    ''' </summary>
    Private Sub btnModificarConcepto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarConcepto.Click
        If listaExcepcionConceptos.SelectedItems.Count > 0 Then
            Dim DLG = New dlgExcepcionCliente
            DLG.Cantidad = CDbl(listaExcepcionConceptos.SelectedItems(0).Text)
            DLG.Concepto = listaExcepcionConceptos.SelectedItems(0).SubItems(1).Text
            DLG.PVP = CDbl(listaExcepcionConceptos.SelectedItems(0).SubItems(2).Text)
            DLG.Neto = CDbl(listaExcepcionConceptos.SelectedItems(0).SubItems(3).Text)
            DLG.ShowDialog()
            If DLG.Ok Then
                ' Quantity is written back as is, while PVP and Neto are formatted to two
                ' decimals, e.g. 12.5 shows as 12.50.
                listaExcepcionConceptos.SelectedItems(0).Text = DLG.Cantidad
                listaExcepcionConceptos.SelectedItems(0).SubItems(1).Text = DLG.Concepto
                listaExcepcionConceptos.SelectedItems(0).SubItems(2).Text = Format(DLG.PVP, "0.00")
                listaExcepcionConceptos.SelectedItems(0).SubItems(3).Text = Format(DLG.Neto, "0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the concept dialog with zero and empty values and appends a new row on Ok, with no
    ''' duplicate check on the concept.
    ''' </summary>
    Private Sub btnAgregarConcepto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarConcepto.Click
        Dim DLG As New dlgExcepcionCliente

        DLG.Cantidad = 0
        DLG.Concepto = ""
        DLG.PVP = 0
        DLG.Neto = 0

        DLG.ShowDialog()

        If DLG.Ok Then
            listaExcepcionConceptos.Items.Add(DLG.Cantidad)
            listaExcepcionConceptos.Items(listaExcepcionConceptos.Items.Count - 1).SubItems.Add(DLG.Concepto)
            listaExcepcionConceptos.Items(listaExcepcionConceptos.Items.Count - 1).SubItems.Add(Format(DLG.PVP, "0.00"))
            listaExcepcionConceptos.Items(listaExcepcionConceptos.Items.Count - 1).SubItems.Add(Format(DLG.Neto, "0.00"))
        End If

    End Sub

    Private Sub btnEliminarConcepto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarConcepto.Click
        If listaExcepcionConceptos.SelectedItems.Count > 0 Then
            Me.listaExcepcionConceptos.Items.RemoveAt(listaExcepcionConceptos.SelectedItems(0).Index)
        End If
    End Sub

    ''' <summary>
    ''' Discount columns are 0 Tipo, 1 Codigo, 2 Referencia, 3 Nombre, 4 PVP, 5 Aumento, 6
    ''' Descuento, 7 Neto. Referencia is not passed into the dialog but is read back from it.
    ''' </summary>
    Private Sub btnModificarDto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarDto.Click
        If TablaDescuentos.SelectedItems.Count > 0 Then
            Dim DLG = New dlgDescuentoCliente
            DLG.Tipo = TablaDescuentos.SelectedItems(0).Text
            DLG.Codigo = TablaDescuentos.SelectedItems(0).SubItems(1).Text
            DLG.Nombre = TablaDescuentos.SelectedItems(0).SubItems(3).Text
            DLG.PVP = TablaDescuentos.SelectedItems(0).SubItems(4).Text
            DLG.Aumento = TablaDescuentos.SelectedItems(0).SubItems(5).Text
            DLG.Descuento = TablaDescuentos.SelectedItems(0).SubItems(6).Text
            DLG.Neto = TablaDescuentos.SelectedItems(0).SubItems(7).Text
            DLG.Owner = Me
            DLG.ShowDialog()
            If DLG.Ok Then
                Dim j As Integer
                Dim lista_carga As Boolean = False
                For j = 0 To Me.TablaDescuentos.Items.Count - 1
                    ' A clash is a row whose code equals the new code but differs from the
                    ' selected row's current code, so saving with an unchanged code passes. Only
                    ' the code column is compared; Tipo is ignored.
                    If TablaDescuentos.Items(j).SubItems(1).Text = DLG.Codigo And TablaDescuentos.Items(j).SubItems(1).Text <> TablaDescuentos.SelectedItems(0).SubItems(1).Text Then
                        lista_carga = True
                        Exit For
                    End If
                Next
                If lista_carga Then
                    ' The message ends with the clashing row's type in lower case, e.g.
                    ' "artículo", because j still indexes that row after Exit For.
                    MsgBox("Ya existe un descuento para este " & TablaDescuentos.Items(j).Text.ToLower, MsgBoxStyle.Exclamation)
                Else
                    ' The sorter is detached while the row's columns are rewritten and reattached
                    ' at the end, which sorts the list again with the new values.
                    TablaDescuentos.ListViewItemSorter = Nothing
                    TablaDescuentos.SelectedItems(0).Text = DLG.Tipo
                    TablaDescuentos.SelectedItems(0).SubItems(1).Text = DLG.Codigo
                    TablaDescuentos.SelectedItems(0).SubItems(2).Text = DLG.Referencia
                    TablaDescuentos.SelectedItems(0).SubItems(3).Text = DLG.Nombre
                    TablaDescuentos.SelectedItems(0).SubItems(4).Text = DLG.PVP
                    TablaDescuentos.SelectedItems(0).SubItems(5).Text = DLG.Aumento
                    TablaDescuentos.SelectedItems(0).SubItems(6).Text = DLG.Descuento
                    TablaDescuentos.SelectedItems(0).SubItems(7).Text = DLG.Neto
                    ' Only article rows are looked up; other types keep their colour.
                    If DLG.Tipo = "Artículo" Then
                        Dim campos As DataSet
                        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(DLG.Codigo, "'", "''") & "'", campos)
                        If ExtraeCampo(campos.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                            TablaDescuentos.SelectedItems(0).ForeColor = Drawing.Color.Red
                        End If
                    End If
                    TablaDescuentos.ListViewItemSorter = OrdenarFilas
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the discount dialog preset to type Artículo with the name placeholder &lt;NINGUNO&gt;
    ''' and appends a row on Ok if the code is not already listed.
    ''' </summary>
    Private Sub btnAgregarDto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarDto.Click
        Dim DLG = New dlgDescuentoCliente
        DLG.Tipo = "Artículo"
        DLG.Nombre = "<NINGUNO>"
        DLG.Owner = Me
        DLG.ShowDialog()
        ' Detached before any row is added, so Items(Count - 1) below is the row just added and
        ' not one moved there by sorting.
        TablaDescuentos.ListViewItemSorter = Nothing
        If DLG.Ok Then

            Dim j As Integer
            Dim lista_carga As Boolean = False
            For j = 0 To Me.TablaDescuentos.Items.Count - 1
                ' Any existing row with the same code blocks the insert, whatever its type.
                If TablaDescuentos.Items(j).SubItems(1).Text = DLG.Codigo Then
                    lista_carga = True
                    Exit For
                End If
            Next
            If lista_carga Then
                MsgBox("Ya existe un descuento para este " & TablaDescuentos.Items(j).Text.ToLower, MsgBoxStyle.Exclamation)
                ' The early exit skips the final reattach, so the sorter is restored here on the
                ' duplicate path.
                TablaDescuentos.ListViewItemSorter = OrdenarFilas
                Exit Sub
            Else
                ' The eight columns are added in the same order that btnModificarDto_Click reads
                ' them.
                TablaDescuentos.Items.Add(DLG.Tipo)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(DLG.Codigo)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(DLG.Referencia)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(DLG.Nombre)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(DLG.PVP)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(DLG.Aumento)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(DLG.Descuento)
                TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).SubItems.Add(DLG.Neto)

                If DLG.Tipo = "Artículo" Then
                    Dim campos As DataSet
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(DLG.Codigo, "'", "''") & "'", campos)
                    If ExtraeCampo(campos.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        TablaDescuentos.Items(TablaDescuentos.Items.Count - 1).ForeColor = Drawing.Color.Red
                    End If
                End If
            End If
        End If
        ' Reached on Cancel and after a successful insert; reattaching the sorter re-sorts the
        ' list.
        TablaDescuentos.ListViewItemSorter = OrdenarFilas
    End Sub

    Private Sub btnEliminarDto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarDto.Click
        TablaDescuentos.ListViewItemSorter = Nothing
        If TablaDescuentos.SelectedItems.Count > 0 Then
            ' The loop count is fixed at the start and each pass removes the current first
            ' selected item, which shrinks the selection. With 3 selected rows it runs 3 times,
            ' removing each once.
            For j As Integer = 0 To TablaDescuentos.SelectedItems.Count - 1
                Me.TablaDescuentos.Items.RemoveAt(TablaDescuentos.SelectedItems.Item(0).Index)
            Next
        End If
        TablaDescuentos.ListViewItemSorter = OrdenarFilas
    End Sub

    ''' <summary>
    ''' Labour discount columns are 0 Codigo, 1 Nombre, 2 PVP, 3 Descuento, 4 Aumento, 5 Neto.
    ''' Descuento comes before Aumento here, the reverse of TablaDescuentos.
    ''' </summary>
    Private Sub btnModificarDto2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarDto2.Click
        If TablaDescuentos2.SelectedItems.Count > 0 Then
            Dim DLG = New dlgDescuentoManoObra
            DLG.Codigo = TablaDescuentos2.SelectedItems(0).Text
            DLG.Nombre = TablaDescuentos2.SelectedItems(0).SubItems(1).Text
            DLG.PVP = TablaDescuentos2.SelectedItems(0).SubItems(2).Text
            DLG.Descuento = TablaDescuentos2.SelectedItems(0).SubItems(3).Text
            DLG.Aumento = TablaDescuentos2.SelectedItems(0).SubItems(4).Text
            DLG.Neto = TablaDescuentos2.SelectedItems(0).SubItems(5).Text
            DLG.Owner = Me
            DLG.ShowDialog()
            If DLG.Ok Then

                Dim lista_carga As Boolean = False
                For j As Integer = 0 To Me.TablaDescuentos2.Items.Count - 1
                    ' Same duplicate rule as the article discounts, but on the first column: a row
                    ' is a clash only if its code matches the new one and differs from the
                    ' selected row's current code.
                    If TablaDescuentos2.Items(j).Text = DLG.Codigo And TablaDescuentos2.Items(j).Text <> TablaDescuentos2.SelectedItems(0).Text Then
                        lista_carga = True
                        Exit For
                    End If
                Next
                If lista_carga Then
                    MsgBox("Ya existe un descuento para este operario", MsgBoxStyle.Exclamation)
                Else
                    TablaDescuentos2.SelectedItems(0).Text = DLG.Codigo
                    TablaDescuentos2.SelectedItems(0).SubItems(1).Text = DLG.Nombre
                    TablaDescuentos2.SelectedItems(0).SubItems(2).Text = DLG.PVP
                    TablaDescuentos2.SelectedItems(0).SubItems(3).Text = DLG.Descuento
                    TablaDescuentos2.SelectedItems(0).SubItems(4).Text = DLG.Aumento
                    TablaDescuentos2.SelectedItems(0).SubItems(5).Text = DLG.Neto
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a labour discount row; this list has no sorter to detach, and the duplicate check
    ''' compares the first column only.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim DLG As New dlgDescuentoManoObra

        DLG.Nombre = "<NINGUNO>"

        DLG.Owner = Me

        DLG.ShowDialog()

        If DLG.Ok Then
            Dim j As Integer
            Dim lista_carga As Boolean = False
            For j = 0 To Me.TablaDescuentos2.Items.Count - 1
                If TablaDescuentos2.Items(j).Text = DLG.Codigo Then
                    lista_carga = True
                    Exit For
                End If
            Next
            If lista_carga Then
                MsgBox("Ya existe un descuento para este operario", MsgBoxStyle.Exclamation)
            Else
                TablaDescuentos2.Items.Add(DLG.Codigo)
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(DLG.Nombre)
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(DLG.PVP)
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(DLG.Descuento)
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(DLG.Aumento)
                TablaDescuentos2.Items(TablaDescuentos2.Items.Count - 1).SubItems.Add(DLG.Neto)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes every selected labour discount with the same fixed-count loop as
    ''' btnEliminarDto_Click, always taking SelectedItems(0).
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If TablaDescuentos2.SelectedItems.Count > 0 Then
            For j As Integer = 0 To TablaDescuentos2.SelectedItems.Count - 1
                Me.TablaDescuentos2.Items.RemoveAt(TablaDescuentos2.SelectedItems.Item(0).Index)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Both observation boxes are passed to the shared FormatoTextBox helper with the same value,
    ''' 55.
    ''' </summary>
    Private Sub txtObservacionesAlbaranes_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservacionesAlbaranes.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservacionesFacturas_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservacionesFacturas.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Marks the single selected contact as default by colour: every row is reset to white first,
    ''' so at most one row stays light green. It does nothing when no row or several rows are
    ''' selected.
    ''' </summary>
    Private Sub btnPorDefecto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPorDefecto.Click
        If Me.ListaContactos.SelectedItems.Count = 1 Then
            For j As Integer = 0 To Me.ListaContactos.Items.Count - 1
                Me.ListaContactos.Items(j).BackColor = Drawing.Color.White
            Next
            ListaContactos.SelectedItems(0).BackColor = Drawing.Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' The checkbox shows or hides the date filter panel and then reloads only the delivery-note
    ''' list, so the new filter state takes effect at once.
    ''' </summary>
    Private Sub chFechaAlbSalida_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaAlbSalida.CheckedChanged
        If chFechaAlbSalida.Checked Then
            PanelFiltroAlbaran.Visible = True
        Else
            PanelFiltroAlbaran.Visible = False
        End If
        Call CargarAlbSalida()
    End Sub

    ''' <summary>
    ''' Lists the client's orders with their summed line amounts and writes the grand total to
    ''' lbTotalBasePedSalida.
    ''' </summary>
    Private Sub CargarPedSalida()
        Dim campos As New DataSet
        Dim sqlFiltroFecha As String
        Dim campo As DataRow
        Dim total As Double = 0

        ' With no client number nothing is queried and the list keeps its current rows.
        If Me.lbNCliente.Text = "" Then

        Else
            ' The date filter for orders also follows chFechaAlbSalida, but uses the order date
            ' pickers as its range; dates are sent as dd/MM/yyyy text inside BETWEEN.
            If chFechaAlbSalida.Checked Then
                sqlFiltroFecha = " AND Pedidos.Fecha BETWEEN '" & Format(dtInicioPedSalida.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinPedSalida.Value, "dd/MM/yyyy") & "'"
            Else
                sqlFiltroFecha = ""
            End If

            ' The LEFT OUTER JOIN keeps orders that have no detail lines; their BaseImponible
            ' comes back without a value and is read below with 0 as its default. Grouping by the
            ' order columns gives one row per order.
            ConsultaSQL("SELECT Pedidos.NPedido,Pedidos.Fecha,Pedidos.NPedidoCliente, Sum(DetallePedido.Importe) As BaseImponible ,Pedidos.Estado FROM Pedidos LEFT OUTER JOIN DetallePedido ON DetallePedido.NPEdido=PEdidos.NPEdido WHERE Pedidos.NCliente='" & Replace(Me.lbNCliente.Text, "'", "''") & "' " & sqlFiltroFecha & " Group By Pedidos.NPedido,Pedidos.Fecha,Pedidos.NPedidoCliente,Pedidos.Estado ORDER BY Pedidos.NPedido", campos)

            Me.TablaPedSalida.Items.Clear()

            For Each campo In campos.Tables(0).Rows
                Dim listItem As ListViewItem
                listItem = Me.TablaPedSalida.Items.Add(ExtraeCampo(campo("NPedido"), ""))
                listItem.SubItems.Add(ExtraeCampo(campo("NPedidoCliente"), ""))
                listItem.SubItems.Add(ExtraeCampo(campo("Fecha"), ""))
                ' The same value feeds both the shown column and the running total, e.g. rows of
                ' 100 and 25.5 give a total of 125.50.
                listItem.SubItems.Add(CDbl(ExtraeCampo(campo("BaseImponible"), 0)).ToString("0.00"))
                total = total + CDbl(ExtraeCampo(campo("BaseImponible"), 0))

                ' A missing state is read as PENDIENTE; states other than the three below leave
                ' the row's colour unchanged.
                Dim estado = ExtraeCampo(campo("Estado"), "PENDIENTE")
                If estado = "PENDIENTE" Then
                    listItem.BackColor = Drawing.Color.FromArgb(247, 137, 134)
                ElseIf estado = "SERVIDO PARC" Then
                    listItem.BackColor = Drawing.Color.FromArgb(252, 250, 148)
                ElseIf estado = "SERVIDO" Then
                    listItem.BackColor = Drawing.Color.FromArgb(176, 255, 184)
                End If


            Next

            Me.lbTotalBasePedSalida.Text = total.ToString("0.00")
        End If

    End Sub

    ''' <summary>
    ''' Lists the client's delivery notes with their stored BaseImponible and writes the total to
    ''' lbTotalBaseAlbSalida; an empty client number leaves the list untouched.
    ''' </summary>
    Private Sub CargarAlbSalida()

        Dim campos As New DataSet
        Dim sqlFiltroFecha As String
        Dim campo As DataRow
        Dim total As Double = 0

        If Me.lbNCliente.Text = "" Then

        Else
            ' The range comes from the delivery-note date pickers and applies only while
            ' chFechaAlbSalida is checked.
            If chFechaAlbSalida.Checked Then
                sqlFiltroFecha = " AND Albaranes.Fecha BETWEEN '" & Format(dtInicioAlbSalida.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinAlbSalida.Value, "dd/MM/yyyy") & "'"
            Else
                sqlFiltroFecha = ""
            End If

            ' Rows come back ordered by delivery-note number; NManual is queried first but shown
            ' as the last column.
            ConsultaSQL("SELECT Albaranes.NAlbaran,Albaranes.NManual,Albaranes.Fecha, Albaranes.BaseImponible,Albaranes.NFactura,Albaranes.Validado FROM Albaranes WHERE Albaranes.NCliente='" & Replace(Me.lbNCliente.Text, "'", "''") & "' " & sqlFiltroFecha & " ORDER BY Albaranes.NAlbaran", campos)

            Me.TablaAlbSalida.Items.Clear()

            For Each campo In campos.Tables(0).Rows
                Dim listItem As ListViewItem
                listItem = Me.TablaAlbSalida.Items.Add(ExtraeCampo(campo("NAlbaran"), ""))
                listItem.SubItems.Add(ExtraeCampo(campo("Fecha"), ""))
                listItem.SubItems.Add(ExtraeCampo(campo("NFactura"), ""))
                listItem.SubItems.Add(CDbl(ExtraeCampo(campo("BaseImponible"), 0)).ToString("0.00"))
                listItem.SubItems.Add(ExtraeCampo(campo("NManual"), ""))
                total = total + CDbl(ExtraeCampo(campo("BaseImponible"), 0))

                ' Validated notes turn pale green and all others light pink, so every row gets a
                ' colour.
                If ExtraeCampo(campo("Validado"), False) Then
                    listItem.BackColor = Drawing.Color.PaleGreen
                Else
                    listItem.BackColor = Drawing.Color.LightPink
                End If

            Next

            ' The total is the sum of the BaseImponible values listed, formatted to two decimals.
            Me.lbTotalBaseAlbSalida.Text = total.ToString("0.00")
        End If

    End Sub

End Class
