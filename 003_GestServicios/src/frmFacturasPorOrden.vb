' Shows the supplier invoices received (first tab) and the customer invoices issued (second tab)
' for the order number in nOrden, each as an invoice list plus a grouped line detail. Filtrar and
' Filtrar2 turn each tab's date and sub-order options into a SQL condition in the shared Filtro
' field, then call RedibujaTabla or RedibujaTabla2. Those run the queries through ConsultaSQL and
' fill the ListViews and total labels. Each condition is read right after it is built, so the two
' tabs can share Filtro. Rows carry "SI"/"NO" in Tag for the archived flag, which btnVer_Click
' passes to the detail form it opens, and ImprimirFacturas sends an invoice list to a report.
Imports System.Data.SqlClient
Imports GestServicios.ModuloComun
Public Class frmFacturasPorOrden

    ''' <summary>
    ''' Order number that every query filters on. Load runs both filters at once, so callers must
    ''' set it before the form is shown.
    ''' </summary>
    Public nOrden As String
    ''' <summary>
    ''' Guard read by Filtrar and Filtrar2: while it is True they return at once, leaving Filtro and
    ''' all four lists unchanged.
    ''' </summary>
    Dim bloqueo As Boolean
    ''' <summary>
    ''' Condition text appended after "WHERE 1=1". Once set it always begins with " AND", because
    ''' both of its parts do. Each tab overwrites it before redrawing.
    ''' </summary>
    Private Filtro As String
    Private Filtro2 As String
    ''' <summary>
    ''' One sorter instance shared by all four lists. It is detached before each fill and
    ''' re-attached afterwards, so its current state applies to whichever list is redrawn.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter()
    Public Cliente As String
    ''' <summary>
    ''' Copied into the order column of every printed report row.
    ''' </summary>
    Public Orden As String


    Private Sub cbFecha1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFecha1.CheckedChanged
        ' Only shows or hides the date pickers. The date range takes effect on the next Filtrar
        ' call, made by btnFiltrar.
        pFecha1.Visible = cbFecha1.Checked
    End Sub

    Private Sub Filtrar()
        Dim fecha As String
        Dim SUBORDENES As String

        ' Returning here also skips RedibujaTabla, so both lists on the first tab keep their
        ' previous contents.
        If bloqueo Then
            Exit Sub
        End If

        If cbFecha1.Checked = True Then
            ' Both ends are written as two-digit day, two-digit month and four-digit year, with
            ' the time of day dropped. BETWEEN includes both ends.
            fecha = " AND FacturasProveedor.Fecha BETWEEN '" & Format(dtDesde1.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta1.Value, "dd/MM/yyyy") & "' "
        Else
            fecha = ""
        End If

        If ckSubOrdenes1.Checked = True Then
            ' Matches the order and its sub-orders, coded "S" + nOrden + "/" + two digits.
            SUBORDENES = " AND (FacturasProveedor.NOrden = '" & Replace(nOrden, "'", "''") & "' OR FacturasProveedor.NOrden LIKE 'S" & Replace(nOrden, "'", "''") & "/%')"
        Else
            ' Without sub-orders, only the exact order number matches. Doubling apostrophes keeps
            ' a quote inside the literal; for example, A'1 becomes 'A''1'.
            SUBORDENES = " AND FacturasProveedor.NOrden = '" & Replace(nOrden, "'", "''") & "'"
        End If


        ' This condition names FacturasProveedor columns, so only the queries in RedibujaTabla can
        ' use it. Filtrar2 replaces it with a Facturas version.
        Filtro = fecha & SUBORDENES

        RedibujaTabla()


    End Sub

    ''' <summary>
    ''' Runs two queries with the current Filtro: a supplier invoice list into tabla and a grouped
    ''' line detail into tabla2. Each list's totals go to its own labels.
    ''' </summary>
    Private Sub RedibujaTabla()

        Dim SQL As String
        Dim ds As New DataSet
        Dim Fecha As Double
        Dim NFactura As String
        Dim total As Double

        ' Ocultamos la ordenación para que no vaya tan lento al añadir muchos items
        tabla.ListViewItemSorter = Nothing
        ' BeginUpdate and EndUpdate bracket the fill so the list repaints once instead of once per
        ' added row.
        tabla.BeginUpdate()

        ' The inner join with Proveedores leaves out invoices whose supplier number has no
        ' matching supplier row.
        SQL = "SELECT FacturasProveedor.NFactura,FacturasProveedor.Archivado, FacturasProveedor.Fecha, Proveedores.Nombre AS Proveedor, " & _
              " FacturasProveedor.BaseImponible, FacturasProveedor.Total " & _
              " FROM FacturasProveedor INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor " & _
              " WHERE 1=1 " & Filtro & _
              " ORDER BY NFactura "

        ConsultaSQL(SQL, ds)
        ' The list is cleared only after the query has run, so it is refilled from scratch on
        ' every call.
        tabla.Items.Clear()

        Fecha = 0
        Dim totBase As Double = 0
        Dim totImp As Double = 0

        For Each fila As DataRow In ds.Tables(0).Rows
            ' ExtraeCampo supplies the second argument when a field is null: an empty string for
            ' text, 0 for amounts.
            NFactura = ExtraeCampo(fila("NFactura"), "")
            total = ExtraeCampo(fila("Total"), 0)
            tabla.Items.Add(ExtraeCampo(fila("NFactura"), ""))
            tabla.Items(tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Fecha"), ""))
            tabla.Items(tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Proveedor"), ""))
            ' Column order is number, date, supplier, base, total. ImprimirFacturas reads SubItems
            ' 1 to 4 by this position.
            tabla.Items(tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("BaseImponible"), 0), "#,##0.00"))
            tabla.Items(tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("Total"), 0), "#,##0.00"))
            ' btnVer_Click turns "SI" back into True for the detail form's Archivado property.
            tabla.Items(tabla.Items.Count - 1).Tag = IIf(ExtraeCampo(fila("Archivado"), False) = True, "SI", "NO")

            ' Totals add the raw field values, not the formatted text. For example, rows of 100.50
            ' and 20.25 give 120.75 before formatting.
            totBase += ExtraeCampo(fila("BaseImponible"), 0)
            totImp += ExtraeCampo(fila("Total"), 0)

        Next

        lbTotalBase.Text = Format(totBase, "#,##0.00")
        lbTotalImporte.Text = Format(totImp, "#,##0.00")


        tabla.EndUpdate()

        ' Volvemos a ordenar
        tabla.ListViewItemSorter = OrdenarFilas



        ' The detail list appears only when the summary option is not checked.
        tabla2.Visible = Not rbResumen.Checked

        ' Ocultamos la ordenación para que no vaya tan lento al añadir muchos items
        tabla2.ListViewItemSorter = Nothing
        tabla2.BeginUpdate()

        ' GROUP BY merges detail lines that are identical in invoice, reference, concept, price,
        ' discount, VAT type, PVP, expense type and article name, and sums their Cantidad and
        ' Importe. For example, lines of 2 and 3 units at the same price become one row of 5. The
        ' left joins keep lines that have no article, VAT type or expense type.
        SQL = "SELECT TiposIva.Nombre,FacturasProveedor.Archivado,FacturasProveedor.nfactura,DetalleFacturaProveedor.Referencia, DetalleFacturaProveedor.Concepto, SUM(DetalleFacturaProveedor.Cantidad) AS Cantidad, " & _
            " DetalleFacturaProveedor.Precio, DetalleFacturaProveedor.Dto, SUM(DetalleFacturaProveedor.Importe) AS Importe, DetalleFacturaProveedor.TipoIva, " & _
            " DetalleFacturaProveedor.PVP, TiposGastos.Nombre, TiposIVA.Nombre AS tipoIVA, Articulos.Nombre AS Articulo " & _
            " FROM DetalleFacturaProveedor INNER JOIN " & _
            " FacturasProveedor ON DetalleFacturaProveedor.NFactura = FacturasProveedor.NFactura LEFT OUTER JOIN " & _
            " Articulos ON DetalleFacturaProveedor.Referencia = Articulos.Referencia LEFT OUTER JOIN " & _
            " TiposIVA ON DetalleFacturaProveedor.TipoIva = TiposIVA.NIVA LEFT OUTER JOIN " & _
            " TiposGastos ON DetalleFacturaProveedor.NGasto = TiposGastos.Codigo " & _
            " WHERE 1 = 1 " & Filtro & _
            "  GROUP BY FacturasProveedor.nfactura,FacturasProveedor.Archivado,DetalleFacturaProveedor.Referencia, DetalleFacturaProveedor.Concepto, DetalleFacturaProveedor.Precio, DetalleFacturaProveedor.Dto, " & _
            " DetalleFacturaProveedor.TipoIva, DetalleFacturaProveedor.PVP, TiposGastos.Nombre, TiposIVA.Nombre, Articulos.Nombre "

        ConsultaSQL(SQL, ds)
        tabla2.Items.Clear()

        Dim tCant As Double = 0
        Dim tImp As Double = 0

        For Each fila As DataRow In ds.Tables(0).Rows
            tabla2.Items.Add(ExtraeCampo(fila("NFactura"), ""))
            tabla2.Items(tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Referencia"), ""))
            tabla2.Items(tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Concepto"), ""))
            ' Quantity goes in as raw text, while price and amount are formatted with two
            ' decimals.
            tabla2.Items(tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Cantidad"), ""))
            tabla2.Items(tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("Precio"), 0), "#,##0.00"))
            tabla2.Items(tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Dto"), ""))
            tabla2.Items(tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("Importe"), 0), "#,##0.00"))
            tabla2.Items(tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Nombre"), ""))
            tabla2.Items(tabla2.Items.Count - 1).Tag = IIf(ExtraeCampo(fila("Archivado"), False) = True, "SI", "NO")
            ' The null default here is 0, so a missing quantity adds nothing to the total.
            tCant += ExtraeCampo(fila("Cantidad"), 0)
            tImp += ExtraeCampo(fila("Importe"), 0)
        Next

        lbTotalCant.Text = Format(tCant, "#,##0.00")
        lbTotalImp.Text = Format(tImp, "#,##0.00")

        tabla2.EndUpdate()

        ' Volvemos a ordenar
        tabla2.ListViewItemSorter = OrdenarFilas

    End Sub

    Private Sub tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles tabla.ColumnClick
        ' Only tabla sorts on header clicks. The other lists are sorted by the shared sorter only
        ' when it is re-attached after a fill.
        OrdenarListView(e.Column, tabla, OrdenarFilas)
    End Sub

    Private Sub frmFacturasPorOrden_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Selects the summary and valued options for both tabs before the first fill.
        rbResumen.Checked = True
        rbValorado.Checked = True
        rbResumen2.Checked = True
        rbValoradoPvp2.Checked = True

        ' Filtrar must finish before Filtrar2 overwrites Filtro. Each redraw reads the field only
        ' within its own call, so this order is enough.
        Filtrar()
        Filtrar2()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button is checked and when it is unchecked. Handling one
    ''' button of an exclusive pair therefore reacts to either choice.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoValorado.CheckedChanged
        MuestraColumnas()
    End Sub

    Private Sub MuestraColumnas()
        ' Changes only layout; nothing is queried again.
        If rbResumen.Checked = True Then
            tabla2.Visible = False
        Else
            tabla2.Visible = True
        End If

        If rbValorado.Checked = True Then
            ' Indices 3 to 7 of tabla2 follow the fill order: quantity, price, discount, amount
            ' and VAT name.
            cBase.Width = 80
            cTotal.Width = 80
            tabla2.Columns(3).Width = 60
            tabla2.Columns(4).Width = 80
            tabla2.Columns(5).Width = 60
            tabla2.Columns(6).Width = 80
            tabla2.Columns(7).Width = 100

            ' In valued mode, Panel3 shows with the summary and pTotales shows with the detail.
            If rbResumen.Checked = True Then
                Panel3.Visible = True
                pTotales.Visible = False
            Else
                Panel3.Visible = False
                pTotales.Visible = True
            End If

        ElseIf rbNoValorado.Checked = True Then
            ' A width of 0 hides a column but keeps its data, so the rows stay the same and can
            ' still be printed.
            cBase.Width = 0
            cTotal.Width = 0
            tabla2.Columns(3).Width = 0
            tabla2.Columns(4).Width = 0
            tabla2.Columns(5).Width = 0
            tabla2.Columns(6).Width = 0
            tabla2.Columns(7).Width = 0
            Panel3.Visible = False
            pTotales.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Does the same for the second tab, using tabla4, cBase2/cTotal2 and Panel6/pTotales2.
    ''' </summary>
    Private Sub MuestraColumnas2()
        If rbResumen2.Checked = True Then
            tabla4.Visible = False
        Else
            tabla4.Visible = True
        End If

        If rbValoradoPvp2.Checked = True Then
            cBase2.Width = 80
            cTotal2.Width = 80
            tabla4.Columns(3).Width = 60
            tabla4.Columns(4).Width = 80
            tabla4.Columns(5).Width = 60
            tabla4.Columns(6).Width = 80
            tabla4.Columns(7).Width = 100

            If rbResumen2.Checked = True Then
                Panel6.Visible = True
                pTotales2.Visible = False
            Else
                Panel6.Visible = False
                pTotales2.Visible = True
            End If


        ElseIf rbNoValorado2.Checked = True Then
            ' Hides the same amount columns of tabla4 that the valued branch sizes.
            tabla4.Columns(3).Width = 0
            tabla4.Columns(4).Width = 0
            tabla4.Columns(5).Width = 0
            tabla4.Columns(6).Width = 0
            tabla4.Columns(7).Width = 0
            cBase2.Width = 0
            cTotal2.Width = 0
            Panel6.Visible = False
            pTotales2.Visible = False
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValorado.CheckedChanged

    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Refreshes the layout when the detail option changes.
    ''' </summary>
    Private Sub rbDesglose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDesglose.CheckedChanged
        MuestraColumnas()
    End Sub

    Private Sub rbResumen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbResumen.CheckedChanged

    End Sub

    Private Sub dtDesde1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde1.ValueChanged

    End Sub

    Private Sub dtHasta1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta1.ValueChanged

    End Sub

    Private Sub ckSubOrdenes1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSubOrdenes1.CheckedChanged

    End Sub

    Private Sub ckFecha2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFecha2.CheckedChanged
        ' Like cbFecha1, this only shows the pickers. Button1 applies the range.
        pFecha.Visible = ckFecha2.Checked
    End Sub

    ''' <summary>
    ''' Same steps as Filtrar, but for the customer invoice table Facturas, using the second tab's
    ''' controls.
    ''' </summary>
    Private Sub Filtrar2()
        Dim fecha As String
        Dim SUBORDENES As String

        If bloqueo Then
            Exit Sub
        End If

        If ckFecha2.Checked = True Then
            ' Uses the same day/month/year text format as Filtrar, applied to Facturas.Fecha.
            fecha = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yyyy") & "' "
        Else
            fecha = ""
        End If

        If ckSubOrdenes2.Checked = True Then
            ' Uses the same rule as Filtrar: the order and its sub-orders.
            SUBORDENES = " AND (Facturas.NOrden = '" & Replace(nOrden, "'", "''") & "' OR Facturas.NOrden LIKE 'S" & Replace(nOrden, "'", "''") & "/%')"
        Else
            SUBORDENES = " AND Facturas.NOrden = '" & Replace(nOrden, "'", "''") & "'"
        End If


        ' Overwrites the condition built by Filtrar. RedibujaTabla has already used it, so the
        ' first tab is unaffected.
        Filtro = fecha & SUBORDENES

        RedibujaTabla2()

    End Sub

    ''' <summary>
    ''' Fills tabla3 with customer invoices and tabla4 with grouped lines, using the Facturas-based
    ''' Filtro. It mirrors RedibujaTabla.
    ''' </summary>
    Private Sub RedibujaTabla2()

        Dim SQL As String
        Dim ds As New DataSet
        Dim Fecha As Double
        Dim NFactura As String
        Dim total As Double

        ' Ocultamos la ordenación para que no vaya tan lento al añadir muchos items
        tabla3.ListViewItemSorter = Nothing
        tabla3.BeginUpdate()

        ' The inner join with Clientes leaves out invoices whose customer number has no matching
        ' customer row.
        SQL = " SELECT  Facturas.NFactura,Facturas.Archivado, Facturas.Fecha, Clientes.Nombre, " & _
              " Facturas.BaseImponible, Facturas.Total" & _
              " FROM Clientes INNER JOIN Facturas ON Clientes.NCliente = Facturas.NCliente" & _
              " where  1=1 " & Filtro & _
              " order by nfactura "


        ConsultaSQL(SQL, ds)
        tabla3.Items.Clear()

        Fecha = 0
        Dim totBase As Double = 0
        Dim totImp As Double = 0

        For Each fila As DataRow In ds.Tables(0).Rows
            NFactura = ExtraeCampo(fila("NFactura"), "")
            total = ExtraeCampo(fila("Total"), 0)
            tabla3.Items.Add(ExtraeCampo(fila("NFactura"), ""))
            tabla3.Items(tabla3.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Fecha"), ""))
            tabla3.Items(tabla3.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Nombre"), ""))
            tabla3.Items(tabla3.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("BaseImponible"), 0), "#,##0.00"))
            ' Column positions match tabla, so ImprimirFacturas can read either list the same way.
            tabla3.Items(tabla3.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("Total"), ""), "#,##0.00"))
            tabla3.Items(tabla3.Items.Count - 1).Tag = IIf(ExtraeCampo(fila("Archivado"), False) = True, "SI", "NO")

            totBase += ExtraeCampo(fila("BaseImponible"), 0)
            totImp += ExtraeCampo(fila("Total"), 0)

        Next

        lbTotalBase2.Text = Format(totBase, "#,##0.00")
        lbTotalImp2.Text = Format(totImp, "#,##0.00")

        tabla3.EndUpdate()

        ' Volvemos a ordenar
        tabla3.ListViewItemSorter = OrdenarFilas


        tabla4.ListViewItemSorter = Nothing
        tabla4.BeginUpdate()

        ' The right join keeps detail lines with no invoice row. However, Filtro compares
        ' Facturas.NOrden, which is null for those lines, so the WHERE clause drops them.
        SQL = " SELECT Facturas.NFactura,Facturas.Archivado, DetalleFactura.Referencia, DetalleFactura.Concepto, SUM(DetalleFactura.Cantidad) AS Cantidad, DetalleFactura.Precio, " & _
              " DetalleFactura.Dto, SUM(DetalleFactura.Importe) AS Importe, TiposIVA.Nombre " & _
              " FROM Facturas RIGHT OUTER JOIN DetalleFactura ON Facturas.NFactura = DetalleFactura.NFactura LEFT OUTER JOIN TiposIVA ON DetalleFactura.TipoIva = TiposIVA.NIVA" & _
              " where 1=1 " & Filtro & _
              " group by Facturas.NFactura,Facturas.Archivado, DetalleFactura.Referencia, DetalleFactura.Concepto, DetalleFactura.Precio, " & _
              " DetalleFactura.Dto, TiposIVA.Nombre"


        ConsultaSQL(SQL, ds)
        tabla4.Items.Clear()

        Dim tCant As Double = 0
        Dim tImp As Double = 0

        For Each fila As DataRow In ds.Tables(0).Rows
            tabla4.Items.Add(ExtraeCampo(fila("NFactura"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Referencia"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Concepto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Cantidad"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("Precio"), 0), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Dto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(fila("Importe"), 0), "#,##0.00"))
            ' TiposIVA.Nombre is the only Nombre column this query selects.
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("nombre"), ""))
            tabla4.Items(tabla4.Items.Count - 1).Tag = IIf(ExtraeCampo(fila("Archivado"), False) = True, "SI", "NO")
            tCant += ExtraeCampo(fila("Cantidad"), 0)
            tImp += ExtraeCampo(fila("Importe"), 0)
        Next

        lbTotalCant2.Text = Format(tCant, "#,##0.00")
        lbTotalImporte2.Text = Format(tImp, "#,##0.00")

        tabla4.EndUpdate()

        ' Volvemos a ordenar
        tabla4.ListViewItemSorter = OrdenarFilas
    End Sub



    Private Sub rbDesglose2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDesglose2.CheckedChanged

    End Sub

    Private Sub rbResumen2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbResumen2.CheckedChanged
        ' Redraws the layout of tabla4 and its totals panels when the summary option changes.
        MuestraColumnas2()
    End Sub


    Private Sub ckSubOrdenes2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubOrdenes2.CheckedChanged

    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde2.ValueChanged

    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta2.ValueChanged

    End Sub

    Private Sub TabControl1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged

    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoPvp2.CheckedChanged
        ' Handles the valued option for the second tab. Its unchecking also fires when the
        ' not-valued option is chosen.
        MuestraColumnas2()
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoValorado2.CheckedChanged

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmFacturasPorOrden_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays hidden after any change to the window
        ' state.
        Me.ControlBox = False 'Se oculta el menú para que no nos lo quiten.
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        ' The active tab decides which pair of lists is checked and which detail form opens.
        Select Case TabControl1.SelectedIndex
            Case 0
                ' A selection in the invoice list takes precedence over one in the detail list.
                If tabla.SelectedItems.Count > 0 Then
                    ' The detail form opens only when GetAvailableName returns True for this
                    ' window title. Otherwise the click does nothing.
                    If Principal.GetAvailableName("Fact. Ent. " & tabla.SelectedItems(0).SubItems(0).Text) Then
                        Dim f As New frmDetalleFacturaProveedor
                        f.NFactura = tabla.SelectedItems(0).SubItems(0).Text
                        f.WindowState = FormWindowState.Maximized
                        ' Turns the "SI"/"NO" Tag set during the fill back into a Boolean.
                        f.Archivado = IIf(tabla.SelectedItems(0).Tag = "SI", True, False)
                        Principal.AbrirForm(f, "Fact. Ent. " & tabla.SelectedItems(0).SubItems(0).Text)
                    Else
                        Exit Sub
                    End If
                ElseIf tabla2.SelectedItems.Count Then
                    If Principal.GetAvailableName("Fact. Ent. " & tabla2.SelectedItems(0).SubItems(0).Text) Then
                        Dim f As New frmDetalleFacturaProveedor
                        f.NFactura = tabla2.SelectedItems(0).SubItems(0).Text
                        f.WindowState = FormWindowState.Maximized
                        f.Archivado = IIf(tabla2.SelectedItems(0).Tag = "SI", True, False)
                        Principal.AbrirForm(f, "Fact. Ent. " & tabla2.SelectedItems(0).SubItems(0).Text)
                    Else
                        Exit Sub
                    End If
                End If
            Case 1
                ' The second tab opens customer invoices under the title "Factura " followed by
                ' the number.
                If tabla3.SelectedItems.Count > 0 Then
                    If Principal.GetAvailableName("Factura " & tabla3.SelectedItems(0).SubItems(0).Text) Then
                        Dim f As New frmDetalleFactura
                        f.NFactura = tabla3.SelectedItems(0).SubItems(0).Text
                        f.WindowState = FormWindowState.Maximized
                        f.Archivado = IIf(tabla3.SelectedItems(0).Tag = "SI", True, False)
                        Principal.AbrirForm(f, "Factura " & tabla3.SelectedItems(0).SubItems(0).Text)
                    Else
                        Exit Sub
                    End If
                ElseIf tabla4.SelectedItems.Count > 0 Then
                    If Principal.GetAvailableName("Factura " & tabla4.SelectedItems(0).SubItems(0).Text) Then
                        Dim f As New frmDetalleFactura
                        f.NFactura = tabla4.SelectedItems(0).SubItems(0).Text
                        f.WindowState = FormWindowState.Maximized
                        f.Archivado = IIf(tabla4.SelectedItems(0).Tag = "SI", True, False)
                        Principal.AbrirForm(f, "Factura " & tabla4.SelectedItems(0).SubItems(0).Text)
                    Else
                        Exit Sub
                    End If
                End If
        End Select
    End Sub

    Private Sub gbValorado1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbValorado1.Enter

    End Sub


    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' Rebuilds the first tab's condition from the current options and refills both of its
        ' lists.
        Filtrar()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Does the same for the second tab.
        Filtrar2()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Printing uses the invoice list of the active tab, not its detail list.
        Select Case TabControl1.SelectedIndex
            Case 0
                Imprimir()
            Case 1
                Imprimir2()
        End Select
    End Sub

    Private Sub tabla2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabla2.SelectedIndexChanged
        ' Selecting a detail row opens its invoice straight away, while tabla and tabla4 need a
        ' double click.
        btnVer.PerformClick()
    End Sub

    Private Sub tabla3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabla3.SelectedIndexChanged
        ' Selecting a customer invoice opens it straight away.
        btnVer.PerformClick()
    End Sub


    Private Sub tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabla.DoubleClick
        ' A double click opens the selected supplier invoice.
        btnVer.PerformClick()
    End Sub

    Private Sub tabla4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabla4.DoubleClick
        ' A double click opens the invoice of the selected grouped line.
        btnVer.PerformClick()
    End Sub

    ''' <summary>
    ''' Imprime las facturas recibidas de la orden (pestaña 0), valoradas o no.
    ''' </summary>
    Private Sub Imprimir()
        ImprimirFacturas(tabla, rbValorado.Checked)
    End Sub

    ''' <summary>
    ''' Imprime las facturas emitidas de la orden (pestaña 1), valoradas o no.
    ''' </summary>
    Private Sub Imprimir2()
        ImprimirFacturas(tabla3, rbValoradoPvp2.Checked)
    End Sub

    ''' <summary>
    ''' Una fila del listado por factura de la lista dada (Nº, Fecha, Nombre, Base, Total).
    ''' </summary>
    Private Sub ImprimirFacturas(ByVal Lista As ListView, ByVal Valorado As Boolean)
        ' Typed dataset that the report is bound to. It is filled only from the rows the list
        ' currently shows.
        Dim Datos As New DatosImp2
        Dim Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Items are read in the list's current display order, so the report follows any sort
        ' applied.
        For Each Factura As ListViewItem In Lista.Items
            ' Values are read back from the displayed text. CDate parses the date cell and throws
            ' if it is empty or not a date. TextoNumerico turns formatted amounts such as
            ' "1,234.50" back into numbers, falling back to 0. The remaining report fields get
            ' empty strings or 0.
            Datos.ListadoFacturasClientes.AddListadoFacturasClientesRow(Factura.Text, CDate(Factura.SubItems(1).Text), "", Factura.SubItems(2).Text, TextoNumerico(Factura.SubItems(3).Text, 0), "", 0, TextoNumerico(Factura.SubItems(4).Text, 0), Orden, 0, 0, "", "", "")
        Next

        ' The valued choice picks between two report layouts; the data passed is the same.
        If Valorado Then
            Informe = New lstResumenFactOrdenes
        Else
            Informe = New lstResumenFactOrdenesNV
        End If
        ' The data source must be set before the report is given to the viewer.
        Informe.SetDataSource(Datos)

        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        ' Shown modally, so this form waits until the preview is closed.
        Pantalla.ShowDialog()
    End Sub
End Class
