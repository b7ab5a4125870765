' Shows invoiced sales statistics. It builds SQL aggregations over DetalleFactura joined to
' Facturas, Articulos and SeriesFacturas, fills ListViews and their total labels, and prints those
' lists through Crystal Reports from a DataSetImp. All three queries share the form field tipo,
' which is set to 0 on load and picks which invoice series are counted. Check boxes show or hide
' their filter inputs, and search dialogs fill those inputs with an article code or name. Printing
' reads each ListView exactly as displayed, so a list has to be loaded before it is printed.
Imports System.Data.SqlClient
Imports GarreTo
Imports Microsoft.Office.Interop
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TablaArt with one row per article: code, reference, name, summed quantity and summed
    ''' amount. It then shows the grand totals, optionally restricted by an exact article code and a
    ''' date range.
    ''' </summary>
    Private Sub btnVerPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click

        Dim total, total_facturadas As Double
        Dim DS_P As New DataSet
        Dim DS_O As New DataSet 'Coger la OP

        ' When chFecha is unchecked, Filtrado is never assigned and stays Nothing, which
        ' concatenates as empty text, so no date condition reaches the query.
        Dim Filtrado, filtroArticuloCliente, Titulo, fSQLTipo As String

        Dim C1 As Boolean

        ' The article filter needs both the check box and a nonempty text. Unchecking chNombre
        ' only hides txtArticulo and keeps its text, so this check is what stops a stale code from
        ' being used.
        C1 = chNombre.Checked And txtArticulo.Text <> ""

        If C1 Then
            ' This tab matches the exact NArticulo code, which is why btnBuscar writes the code
            ' into txtArticulo. Each quote is doubled so the text stays inside the SQL string
            ' literal; for example, A'1 becomes A''1.
            filtroArticuloCliente = " AND Articulos.NArticulo='" & Replace(txtArticulo.Text, "'", "''") & "'"
        Else
            filtroArticuloCliente = ""
        End If


        'filtro FECHAS.
        If chFecha.Checked Then
            ' BETWEEN includes both ends of the range, so invoices dated on dtDesde or dtHasta are
            ' counted.
            Filtrado = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
            Titulo = "Facturación de artículos entre " & Format(dtDesde.Value, "dd/MM/yyyy") & " y " & Format(dtHasta.Value, "dd/MM/yyyy")
        End If

        ' tipo picks invoice series by the first character of NFactura. 0 keeps numbers not
        ' starting with P, 1 keeps only those starting with P, and 2 adds no condition.
        Select Case tipo
            Case 0 'España
                fSQLTipo = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1 'Portugal
                fSQLTipo = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2 'Todas
                fSQLTipo = ""
        End Select

        TablaArt.Items.Clear()

        ' WHERE 1=1 lets each optional filter start with AND. The LEFT JOIN to SeriesFacturas on
        ' the first character of NFactura, together with isNull(proforma,'false'), drops only
        ' lines whose series is marked proforma. Invoices whose series has no SeriesFacturas row
        ' are still counted.
        ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, " & _
                         "ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
             " FROM DetalleFactura INNER JOIN " & _
             " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
             " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                         " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
             " WHERE   1=1 " & _
             fSQLTipo & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
             Filtrado & _
             filtroArticuloCliente & _
             " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia Order By NArticulo", DS_P)


        ' With no rows the list stays empty, and both totals below show 0 formatted as 0.00.
        If DS_P.Tables(0).Rows.Count > 0 Then
            Dim impP As New DataSetImp
            For Each registroImp As DataRow In DS_P.Tables(0).Rows
                ' The subitem order (reference, name, quantity, amount) must match TablaArt's
                ' column order, because ImprimirLista later copies columns by position.
                ' Items(Count - 1) is the row just added.
                TablaArt.Items.Add(ExtraeCampo(registroImp("NArticulo"), ""))
                TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(registroImp("Referencia"), ""))
                TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(registroImp("Nombre"), ""))
                TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registroImp("Cant"), 0), "#,##0.00"))
                TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registroImp("Imp"), 0), "#,##0.00"))
                ' total sums quantities and total_facturadas sums amounts. Both are locals
                ' starting at zero, so each click recomputes them from scratch.
                total = total + ExtraeCampo(registroImp("Cant"), 0)
                total_facturadas = total_facturadas + ExtraeCampo(registroImp("Imp"), 0)
            Next
        End If
        lbTotalCant.Text = Format(total, "#,##0.00")
        lbTotalImp.Text = Format(total_facturadas, "#,##0.00")
    End Sub

    ''' <summary>
    ''' The date pickers and their labels appear only while the date filter is active.
    ''' </summary>
    Private Sub chFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked Then
            Label43.Visible = True
            Label42.Visible = True
            dtDesde.Visible = True
            dtHasta.Visible = True
        Else
            Label43.Visible = False
            Label42.Visible = False
            dtDesde.Visible = False
            dtHasta.Visible = False
        End If
    End Sub

    Private Sub dlgEstadisticas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
    Private Sub CargarConfiguracion()

    End Sub
    ''' <summary>
    ''' The month and year selectors start at the current month and year. Setting udAño here also
    ''' raises udAño_ValueChanged whenever the value actually changes.
    ''' </summary>
    Private Sub dlgEstadisticas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracion()

        ' tipo starts at 0, so by default only invoices whose number does not start with P are
        ' counted.
        tipo = 0
        udMes.Value = Month(Now)
        udMes2.Value = Month(Now)
        udAño.Value = Year(Now)
        udAño2.Value = Year(Now)

    End Sub
    Private Sub dlgEstadisticas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize hides the title-bar control box again, so the form is closed with
        ' btnCerrar.
        ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub ImprimirFacturacion()
        ImprimirLista(TablaArt, "Facturación de Artículos")
    End Sub

    Private Sub ImprimirConsumosArticulos()
        ImprimirLista(lstConsumos, "Consumos Artículos")
    End Sub

    Private Sub ImprimirFacturacionMensual()
        ImprimirLista(Tabla2, "Ventas Artículos Mensuales")
    End Sub

    Private Sub ImprimirFacturacionMensualCli()
        ImprimirLista(Tabla3, "Ventas Mensuales Clientes")
    End Sub

    ''' <summary>
    ''' La lista tal como se ve: la primera fila de Listado lleva los títulos de las columnas y las
    ''' demás una fila de la lista cada una (Campo1 la primera columna, Campo2 la segunda...).
    ''' </summary>
    Private Sub ImprimirLista(ByVal Lista As ListView, ByVal Titulo As String)
        ' Each row holds 14 text fields plus a flag in Campos(14). The flag is True for the single
        ' header row and False for data rows; columns beyond the list's width are left empty.
        Dim Imp As New DataSetImp
        Dim Campos(14) As Object
        For i As Integer = 0 To 13
            ' IIf evaluates both branches, so Math.Min clamps the index to the last column and the
            ' unused branch does not index past the end. For a 5-column list, fields 0 to 4 get
            ' the headers and fields 5 to 13 get empty text.
            Campos(i) = IIf(i < Lista.Columns.Count, Lista.Columns(Math.Min(i, Lista.Columns.Count - 1)).Text, "")
        Next
        ' The header row is added first, before any data row.
        Campos(14) = True
        Imp.Listado.Rows.Add(Campos)
        For Each Item As ListViewItem In Lista.Items
            For i As Integer = 0 To 13
                ' SubItems includes the item's own text at index 0, so field 0 is the first
                ' column. A row with fewer subitems than columns gets empty text for the rest.
                Campos(i) = IIf(i < Item.SubItems.Count, Item.SubItems(Math.Min(i, Item.SubItems.Count - 1)).Text, "")
            Next
            Campos(14) = False
            Imp.Listado.Rows.Add(Campos)
        Next
        ' The title travels to the report in CondicionesListado, and the other condition fields
        ' are left empty.
        Imp.CondicionesListado.AddCondicionesListadoRow(Titulo, "", "", "", "", "", "", "")
        Dim Informe As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, Titulo, False)
    End Sub

    ''' <summary>
    ''' El resumen por meses de la pestaña (lstResumenMeses: mes, cantidad, importe; TablaResumen2:
    ''' mes, base, IVA, importe).
    ''' </summary>
    Private Sub ImprimirResumenMensual(ByVal Lista As ListView, ByVal Titulo As String)
        Dim Imp As New DataSetImp
        For Each Item As ListViewItem In Lista.Items
            ' The list is identified by reference. lstResumenMeses supplies month, quantity and
            ' amount with the last two values as 0. Any other list is read in the four-column
            ' layout.
            If Lista Is lstResumenMeses Then
                Imp.ResumenMensual.AddResumenMensualRow(Item.Text, TextoNumerico(Item.SubItems(1).Text, "0"), TextoNumerico(Item.SubItems(2).Text, "0"), 0, 0)
            Else
                ' TablaResumen2's columns are month, base, VAT and amount. The amount goes third,
                ' base and VAT go last, and the quantity slot is 0.
                Imp.ResumenMensual.AddResumenMensualRow(Item.Text, 0, TextoNumerico(Item.SubItems(3).Text, "0"), TextoNumerico(Item.SubItems(1).Text, "0"), TextoNumerico(Item.SubItems(2).Text, "0"))
            End If
        Next
        Imp.CondicionesListado.AddCondicionesListadoRow(Titulo, "", "", "", "", "", "", "")
        Dim Informe As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, Titulo, False)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ImprimirResumenMensual(lstResumenMeses, "Resumen Ventas Artículos Mensuales")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ImprimirResumenMensual(TablaResumen2, "Resumen Ventas Mensuales Clientes")
    End Sub

    Private Sub ImprimirPedidos()


    End Sub
    Private Sub ImprimirConsumosMP()

    End Sub
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        ' Only tabs 0 to 3 have a print action; any other selected tab prints nothing.
        Select Case TabControl1.SelectedIndex
            Case 0
                ImprimirFacturacion()
            Case 1
                ImprimirConsumosArticulos()
            Case 2
                ImprimirFacturacionMensual()
            Case 3
                ImprimirFacturacionMensualCli()
        End Select

    End Sub

    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        ' Hiding the code box does not clear it. btnVerPedido ignores the text while the box is
        ' unchecked.
        If chNombre.Checked Then
            txtArticulo.Visible = True
            btnBuscar.Visible = True
            lblNombre.Visible = True
            txtArticulo.Focus()
        Else
            txtArticulo.Visible = False
            btnBuscar.Visible = False
            lblNombre.Visible = False
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscarArticulo
        Dim DS As DataSet
        f.Owner = Me
        f.ShowDialog()
        If f.NArticulo <> "" Then
            ' The chosen code is matched exactly, so only that article is returned. An empty code
            ' from the dialog leaves the current text unchanged.
            ConsultaSQL("Select NArticulo,Nombre From Articulos Where NArticulo = '" & Replace(f.NArticulo, "'", "''") & "' order by NArticulo", DS)
            ' An unknown code clears both the code and the displayed name.
            If DS.Tables(0).Rows.Count > 0 Then
                txtArticulo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NArticulo"), "")
                lblNombre.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
            Else
                txtArticulo.Text = ""
                lblNombre.Text = ""
            End If
        End If
    End Sub

    Private Sub chNombre2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre2.CheckedChanged
        If chNombre2.Checked Then
            txtArticulo2.Visible = True
            btnBuscar2.Visible = True
            txtArticulo2.Focus()
        Else
            txtArticulo2.Visible = False
            btnBuscar2.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar2.Click
        ' The per-article list for the chosen month is loaded first, then the month-by-month
        ' summary for the whole year. Both read udAño, and only the list also reads udMes.
        CargarListaVentas()
        CargarResumenVentas()
    End Sub

    Private Sub CargarResumenVentas()
        Dim total, total_facturadas As Double
        Dim DS_P As New DataSet
        Dim DS_O As New DataSet 'Coger la OP

        Dim fMes, fAnyo, titulo, filtroArticuloCliente, fSQLTipo As String

        Dim C1 As Boolean

        ' Unlike the first tab, this filter is a partial match on the article name, so btnBuscar2
        ' fills txtArticulo2 with the name rather than the code.
        C1 = chNombre2.Checked And txtArticulo2.Text <> ""

        If C1 Then
            ' The CI_AI collation makes the LIKE ignore case and accents, so "cafe" matches "CAFÉ
            ' SOLO". The % on each side turns it into a contains search.
            filtroArticuloCliente = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtArticulo2.Text, "'", "''") & "%'"
        Else
            filtroArticuloCliente = ""
        End If


        'filtro FECHAS.
        fAnyo = " AND Year(Facturas.Fecha)='" & udAño.Value & "'"
        titulo = "Facturación de artículos del mes " & udMes.Value & " de " & udAño.Value

        Select Case tipo
            Case 0 'España
                fSQLTipo = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1 'Portugal
                fSQLTipo = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2 'Todas
                fSQLTipo = ""
        End Select

        lstResumenMeses.Items.Clear()

        ' Grouping by Month(Fecha) within one year gives at most 12 rows. Months with no invoice
        ' lines produce no row, so the list can skip months.
        ConsultaSQL(" SELECT    Month(Facturas.Fecha) As mes, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, " & _
                         "ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
             " FROM DetalleFactura INNER JOIN " & _
             " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
             " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                         " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
             " WHERE   1=1 " & _
             fSQLTipo & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
             fAnyo & _
             filtroArticuloCliente & _
             " GROUP BY Month(Facturas.Fecha) order by Month(Facturas.Fecha)", DS_P)


        If DS_P.Tables(0).Rows.Count > 0 Then
            Dim impP As New DataSetImp
            For Each registroImp As DataRow In DS_P.Tables(0).Rows
                ' The month number from SQL is shown as its Spanish name, and its position in the
                ' list follows the ORDER BY.
                lstResumenMeses.Items.Add(MesALetras(CInt(ExtraeCampo(registroImp("mes"), 0))))
                lstResumenMeses.Items(lstResumenMeses.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registroImp("Cant"), 0), "#,##0.00"))
                lstResumenMeses.Items(lstResumenMeses.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registroImp("Imp"), 0), "#,##0.00"))
                total = total + ExtraeCampo(registroImp("Cant"), 0)
                total_facturadas = total_facturadas + ExtraeCampo(registroImp("Imp"), 0)
            Next
        End If
        ' These labels show the yearly sums of quantity and amount across all listed months.
        lbCant3.Text = Format(total, "#,##0.00")
        lbTotalImp3.Text = Format(total_facturadas, "#,##0.00")
    End Sub

    Private Function MesALetras(ByVal mesNum As Integer) As String
        ' Values 1 to 12 map to upper-case Spanish month names. Any other value reaches End
        ' Function and returns Nothing.
        Select Case mesNum
            Case 1
                Return "ENERO"
            Case 2
                Return "FEBRERO"
            Case 3
                Return "MARZO"
            Case 4
                Return "ABRIL"
            Case 5
                Return "MAYO"
            Case 6
                Return "JUNIO"
            Case 7
                Return "JULIO"
            Case 8
                Return "AGOSTO"
            Case 9
                Return "SEPTIEMBRE"
            Case 10
                Return "OCTUBRE"
            Case 11
                Return "NOVIEMBRE"
            Case 12
                Return "DICIEMBRE"
        End Select
    End Function

    ''' <summary>
    ''' Fills Tabla2 with the same per-article aggregation as btnVerPedido. It is limited to the
    ''' single month chosen in udMes of year udAño instead of a date range, and uses the name filter
    ''' from txtArticulo2.
    ''' </summary>
    Private Sub CargarListaVentas()
        Dim total, total_facturadas As Double
        Dim DS_P As New DataSet
        Dim DS_O As New DataSet 'Coger la OP

        Dim fMes, fAnyo, titulo, filtroArticuloCliente, fSQLTipo As String

        Dim C1 As Boolean

        ' The same name filter as CargarResumenVentas, so the monthly list and the yearly summary
        ' always cover the same articles.
        C1 = chNombre2.Checked And txtArticulo2.Text <> ""

        If C1 Then
            filtroArticuloCliente = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtArticulo2.Text, "'", "''") & "%'"
        Else
            filtroArticuloCliente = ""
        End If


        'filtro FECHAS.
        fAnyo = " AND Year(Facturas.Fecha)='" & udAño.Value & "' and Month(Facturas.Fecha)='" & udMes.Value & "'"
        titulo = "Facturación de artículos del mes " & udMes.Value & " de " & udAño.Value

        Select Case tipo
            Case 0 'España
                fSQLTipo = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1 'Portugal
                fSQLTipo = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2 'Todas
                fSQLTipo = ""
        End Select

        Tabla2.Items.Clear()

        ' The month condition added above, for example udMes 3, becomes Month(Facturas.Fecha)='3'.
        ' SQL Server compares that text with the integer month.
        ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, " & _
                         "ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
             " FROM DetalleFactura INNER JOIN " & _
             " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
             " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                         " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
             " WHERE   1=1 " & _
             fSQLTipo & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
             fAnyo & _
             filtroArticuloCliente & _
             " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia Order By NArticulo", DS_P)


        If DS_P.Tables(0).Rows.Count > 0 Then
            Dim impP As New DataSetImp
            For Each registroImp As DataRow In DS_P.Tables(0).Rows
                Tabla2.Items.Add(ExtraeCampo(registroImp("NArticulo"), ""))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(registroImp("Referencia"), ""))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(registroImp("Nombre"), ""))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registroImp("Cant"), 0), "#,##0.00"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(registroImp("Imp"), 0), "#,##0.00"))
                total = total + ExtraeCampo(registroImp("Cant"), 0)
                total_facturadas = total_facturadas + ExtraeCampo(registroImp("Imp"), 0)
            Next
        End If
        lbTotalCant2.Text = Format(total, "#,##0.00")
        lbTotalImp2.Text = Format(total_facturadas, "#,##0.00")
    End Sub

    Private Sub btnBuscar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar2.Click
        Dim f As New dlgBuscarArticulo
        Dim DS As DataSet
        f.Owner = Me
        f.ShowDialog()
        If f.NArticulo <> "" Then
            ConsultaSQL("Select NArticulo,Nombre From Articulos Where NArticulo = '" & Replace(f.NArticulo, "'", "''") & "' order by NArticulo", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                ' The name is stored rather than the code, because txtArticulo2 feeds a name LIKE
                ' filter. A nonexistent code clears the box.
                txtArticulo2.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
            Else
                txtArticulo2.Text = ""
            End If
        End If
    End Sub

    Private Sub udAño_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAño.ValueChanged
        ' lbAño mirrors the selected year as text.
        lbAño.Text = udAño.Value
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Only the visibility of txtNombre changes; its text is kept while hidden.
        If CheckBox2.Checked Then
            txtNombre.Visible = True
        Else
            txtNombre.Visible = False
        End If
    End Sub

    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        ' The search button is shown together with the text box, so the representative can be
        ' typed or picked.
        If chRepresentante.Checked Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim f As New dlgBuscador


        f.Owner = Me

        f.TipoBuscador = 21
        f.ShowDialog()

        ' The name is copied only when the search dialog returns a nonempty Codigo. Cancelling
        ' leaves txtRepresentante unchanged.
        If f.Codigo <> "" Then
            txtRepresentante.Text = f.Nombre
        End If
    End Sub

    Private Sub chNombreArt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombreArt.CheckedChanged
        ' Shows or hides the article name input and its search button, and focuses the input when
        ' shown.
        If chNombreArt.Checked Then
            txtNombreArt.Visible = True
            btnBuscarArt.Visible = True
            txtNombreArt.Focus()
        Else
            txtNombreArt.Visible = False
            btnBuscarArt.Visible = False
        End If
    End Sub

    Private Sub btnBuscarArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArt.Click
        Dim f As New dlgBuscarArticulo
        Dim DS As DataSet
        f.Owner = Me
        f.ShowDialog()
        If f.NArticulo <> "" Then
            ConsultaSQL("Select NArticulo,Nombre From Articulos Where NArticulo = '" & Replace(f.NArticulo, "'", "''") & "' order by NArticulo", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                ' Like btnBuscar2, this stores the article name, not its code.
                txtNombreArt.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
            Else
                txtNombreArt.Text = ""
            End If
        End If
    End Sub
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        ' Both date pickers and their labels appear together, and focus goes to the start date.
        If chFechaInicio.Checked Then
            dtDesde2.Visible = True
            dtHasta2.Visible = True
            Label33.Visible = True
            Label26.Visible = True
            dtDesde2.Focus()
        Else
            dtDesde2.Visible = False
            dtHasta2.Visible = False
            Label33.Visible = False
            Label26.Visible = False
        End If
    End Sub

    Private Sub chDetalleCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDetalleCliente.CheckedChanged
        If chDetalleCliente.Checked Then
            ' This header text is what ImprimirLista prints, so the printed column title follows
            ' the check box.
            lstConsumos.Columns(1).Text = "Articulo/Cliente"
        Else
            lstConsumos.Columns(1).Text = "Cliente"
        End If
    End Sub
    ''' <summary>
    ''' The consumption filter is run when btnFiltrar is clicked.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub


End Class
