' Builds sales statistics on this dialog by joining SQL WHERE fragments taken from filter controls
' that each have a checkbox, then fills ListViews and total labels from the query results. Filtrar
' uses the first set of controls to total quantities per article, optionally split by client. The
' btnFiltrar5 handler runs CargarListaVentas2 and CargarResumenVentas2, which share the controls
' ending in 2 to sum base, tax and total per client for one month and per month for one year. All
' three read the class field tipo to keep invoices whose number starts with 'P', all others, or
' every invoice. The checkbox handlers only show or hide their inputs, while the query methods
' decide by the Checked state.
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals the quantity sold per article over invoice detail lines that pass the checked
    ''' filters, writing one row per article (or per client and article) into lstConsumos and the
    ''' grand total into lbTotal. Each filter becomes an " AND ..." fragment or an empty string, so
    ''' an unchecked filter adds nothing to the WHERE clause that starts from 1=1.
    ''' </summary>
    Private Sub Filtrar()
        Dim vFiltros As String
        Dim ss As String
        Dim Tabla As New DataSet
        Dim codigo As String
        Dim Consumos As Double
        Dim TotalRegistros As Double
        Dim Cadena As String
        Dim sSelect, sWhere, sParentesisIzquierdo, sParentesisDerecho As String
        Dim sDesde, sDesdeAnt, sHasta, sCadena, sCadena2, sRepresentante, sArticulo, sPais, sPoblacion, sProvincia As String


        'FILTROS 

        If CheckBox2.Checked Then
            ' Single quotes are doubled so the typed text stays inside the SQL literal, turning
            ' D'Arc into D''Arc. The text is wrapped in % on both sides so it matches anywhere in
            ' the name, and an empty box gives LIKE '%%', which still drops clients whose Nombre
            ' is NULL.
            sCadena = " AND Clientes.Nombre like '%" & _
            Replace(txtNombre.Text, "'", "''") & "%'"
            ' vFiltros gathers a readable line for each active filter alongside its SQL fragment.
            vFiltros = vFiltros & "Cliente :" & txtNombre.Text & vbCrLf
        Else
            sCadena = ""
        End If

        ' Población, provincia and país carry no COLLATE clause, so they match under the column's
        ' own collation, unlike the representative and article filters, which force case- and
        ' accent-insensitive comparison.
        If chPoblacion.Checked Then
            sPoblacion = " AND Clientes.Poblacion LIKE '%" & _
            Replace(txtPoblacion.Text, "'", "''") & "%' "
            vFiltros = vFiltros & "Población :" & txtPoblacion.Text & vbCrLf
        Else
            sPoblacion = ""
        End If
        If chProvincia.Checked Then
            sProvincia = " AND Clientes.Provincia LIKE '%" & _
            Replace(txtProvincia.Text, "'", "''") & "%' "
            vFiltros = vFiltros & "Provincia :" & txtProvincia.Text & vbCrLf
        Else
            sProvincia = ""
        End If
        If chPais.Checked Then
            sPais = " AND Clientes.Pais LIKE '%" & _
            Replace(txtPais.Text, "'", "''") & "%' "
            vFiltros = vFiltros & "País :" & txtPais.Text & vbCrLf
        Else
            sPais = ""
        End If

        If chRepresentante.Checked Then
            ' Operarios is joined with LEFT OUTER JOIN, so invoices without a commercial are kept
            ' until this filter is on; their NULL Nombre then fails the LIKE and they drop out.
            sRepresentante = " AND Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & _
            Replace(txtRepresentante.Text, "'", "''") & "%'"
            vFiltros = vFiltros & "Representante :" & txtRepresentante.Text
        Else
            sRepresentante = ""
        End If

        ' Unlike the other filters, this one is skipped when its box is empty, even if it is
        ' checked.
        If chNombreArt.Checked And txtNombreArt.Text <> "" Then
            sArticulo = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & _
            Replace(txtNombreArt.Text, "'", "''") & "%'"
            vFiltros = vFiltros & " Articulo " & txtNombreArt.Text & vbCrLf

        Else
            sArticulo = ""
        End If
        If chFechaInicio.Checked Then
            ' BETWEEN includes both ends, and the dates go to the server as dd/MM/yyyy text, so
            ' the comparison relies on the server reading that day-month-year order. Both bounds
            ' come from dtDesde2 and dtHasta2.
            sDesde = " AND Facturas.Fecha BETWEEN '" & _
            Format(dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & _
            Format(dtHasta2.Value, "dd/MM/yyyy") & "' "
            vFiltros = vFiltros & " Entre el " & Format(dtDesde2.Value, "dd/MM/yyyy") & " y el " & _
                    Format(dtHasta2.Value, "dd/MM/yyyy")
        Else
            sDesde = ""
        End If

        'Construyo parte de la cadena sql
        sWhere = sArticulo & sDesde & sCadena & sProvincia & sPais & sPoblacion & sRepresentante
        ' Proformas are told apart only by the first character of NFactura. A tipo outside 0 to 2
        ' leaves sParentesisDerecho as Nothing, which concatenates as an empty string, so it acts
        ' like case 2.
        Select Case tipo
            Case 0 'Bases
                sParentesisDerecho = " and (LEFT(Facturas.NFactura, 1) <> 'P') "
            Case 1 'Proformas
                sParentesisDerecho = " and (LEFT(Facturas.NFactura, 1) = 'P') "

            Case 2 'Total Facturas
                sParentesisDerecho = ""
        End Select
        lstConsumos.Items.Clear()

        ' With chDetalleCliente the same totals are split by client. Ordering by client name keeps
        ' each client's rows together, which the header logic in the loop depends on.
        If chDetalleCliente.Checked Then
            'Con detalle cliente.
            ConsultaSQL("SELECT Clientes.Nombre AS Cliente, DetalleFactura.NArticulo,Articulos.Referencia,Articulos.Nombre AS Art, SUM(Cantidad) AS Cant FROM         DetalleFactura INNER JOIN " & _
                                          " Facturas ON DetalleFactura.NFactura = Facturas.NFactura " & _
                                          " INNER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                                          " LEFT OUTER JOIN Operarios ON Facturas.NComercial = Operarios.NOperario " & _
                                          " RIGHT OUTER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo  " & _
                                          " WHERE  1=1 " & sParentesisDerecho & sWhere & _
                                          " Group By Clientes.Nombre,Articulos.Nombre,Articulos.Referencia,DetalleFactura.NArticulo Order By Clientes.Nombre, DetalleFactura.NArticulo", Tabla)

            ' codigo holds the previous row's client. On a change, a PowderBlue header row shows
            ' the client name in the second column, preceded by a blank three-cell separator row
            ' except before the first client. codigo starts as Nothing, which VB compares equal to
            ' "", so the first header gets no separator. Example: rows for A, A, B give header A,
            ' two article rows, a blank row, header B, one article row.
            For Each dr As DataRow In Tabla.Tables(0).Rows
                If ExtraeCampo(dr!Cliente, "") <> codigo Then
                    If codigo <> "" Then
                        lstConsumos.Items.Add("")
                        lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                        lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                    End If
                    lstConsumos.Items.Add("")
                    lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr!Cliente, ""))
                    lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                    lstConsumos.Items(lstConsumos.Items.Count - 1).BackColor = Color.PowderBlue
                End If
                codigo = ExtraeCampo(dr!Cliente, "")
                ' Article rows show Referencia, the article name and the quantity in #,##0.00
                ' form, so 1234.5 becomes 1,234.50 where a comma groups thousands.
                lstConsumos.Items.Add(ExtraeCampo(dr!Referencia, ""))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr!Art, ""))

                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr!Cant, 0), "#,##0.00"))
                ' Consumos holds the current row's quantity and TotalRegistros adds it up, so
                ' lbTotal sums every row shown across all clients.
                Consumos = ExtraeCampo(dr!Cant, 0)
                TotalRegistros = TotalRegistros + Consumos
            Next
        Else
            ' The RIGHT OUTER JOIN keeps articles that have no detail lines, with NULL invoice and
            ' client columns and a NULL Cant, which is read with 0 as the second ExtraeCampo
            ' argument. Any condition on Facturas, Clientes or Operarios removes those rows,
            ' including the tipo 0 and 1 tests on NFactura. So they appear only when tipo is 2 and
            ' at most the article filter is active. In the client mode above, they carry an empty
            ' client name and land before the first header.
            ConsultaSQL("SELECT DetalleFactura.NArticulo,Articulos.Referencia,Articulos.Nombre AS Art, SUM(Cantidad) AS Cant FROM         DetalleFactura INNER JOIN " & _
                                          " Facturas ON DetalleFactura.NFactura = Facturas.NFactura " & _
                                          " INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente" & _
                                          " LEFT OUTER JOIN Operarios ON Facturas.NComercial = Operarios.NOperario " & _
                                          " RIGHT OUTER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo  " & _
                                          " WHERE  1=1 " & sParentesisDerecho & sWhere & _
                                          " Group By Articulos.Nombre,Articulos.Referencia,DetalleFactura.NArticulo Order By DetalleFactura.NArticulo ", Tabla)

            For Each dr As DataRow In Tabla.Tables(0).Rows
                lstConsumos.Items.Add(ExtraeCampo(dr!Referencia, ""))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(dr!Art, ""))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr!Cant, 0), "#,##0.00"))
                Consumos = ExtraeCampo(dr!Cant, 0)
                TotalRegistros = TotalRegistros + Consumos
            Next
        End If
        ' Written even when no row comes back, showing 0.00.
        lbTotal.Text = Format(TotalRegistros, "#,##0.00")

        Return


    End Sub

    ''' <summary>
    ''' The sales queries test chCliente2.Checked, not whether the text box is visible.
    ''' </summary>
    Private Sub chCliente2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente2.CheckedChanged
        If chCliente2.Checked Then
            txtNombre2.Visible = True
        Else
            txtNombre2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Focus moves to the text box so typing can start at once, and the search button appears with
    ''' it.
    ''' </summary>
    Private Sub chRepresentante2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante2.CheckedChanged
        If chRepresentante2.Checked Then
            txtRepresentante2.Visible = True
            btnBuscarRepresentante2.Visible = True
            txtRepresentante2.Focus()
        Else
            txtRepresentante2.Visible = False
            btnBuscarRepresentante2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the search closes. An empty Codigo counts as no choice, so the text
    ''' box keeps its value. The name rather than the code is copied, because the queries match
    ''' Operarios.Nombre with LIKE.
    ''' </summary>
    Private Sub btnBuscarRepresentante2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante2.Click

        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = 21
        dlgBuscador.ShowDialog()

        If dlgBuscador.Codigo <> "" Then
            txtRepresentante2.Text = dlgBuscador.Nombre

        End If

    End Sub

    ''' <summary>
    ''' Both the per-client list and the monthly summary read the controls ending in 2, and each
    ''' clears its own ListView before filling it.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar5.Click
        CargarListaVentas2()
        CargarResumenVentas2()
    End Sub

    ''' <summary>
    ''' Sums base, tax and total per month of the year in udAño2 for invoices that pass the filters
    ''' ending in 2, adds one TablaResumen2 row per month and writes the yearly totals to
    ''' lbTotBase2, lbTotIva2 and lbTotImp2.
    ''' </summary>
    Private Sub CargarResumenVentas2()
        Dim Tabla As New DataSet
        Dim TablaT As New DataSet
        Dim r As DataRow
        Dim SSql, vFiltro As String
        Dim Cadena, SelectAcumulado, WhereAcumulado, CadenaAcumulado As String
        Dim TipoFactura, sSelect, sFiltro, sCampoFecha As String

        Dim mImporteIva, Base, ImporteIva, BaseAcumulado, ImporteIvaAcumulado, ImporteAcumulado As Double
        Dim cCliente As String
        Dim sParentesisIzquierdo, sCodProducto As String

        Dim sDesde, sDesdeAnt, sHasta, sCadena, sCliente, sRepresentante, sParentesisDerecho, sPoblacion, sProvincia, sPais As String

        If chCliente2.Checked Then
            sCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & _
            Replace(txtNombre2.Text, "'", "''") & "%'"
        Else
            sCliente = ""
        End If
        If chRepresentante2.Checked Then
            sRepresentante = " AND Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & _
            Replace(txtRepresentante2.Text, "'", "''") & "%'"
        Else
            sRepresentante = ""
        End If
        Select Case tipo

            Case 0 'Bases

                sParentesisDerecho = " and (LEFT(Facturas.NFactura, 1) <> 'P')"

            Case 1 'Proformas
                sParentesisDerecho = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2 ' Total Facturas
                sParentesisDerecho = ""

        End Select
        If chPoblacion2.Checked Then
            sPoblacion = " AND Clientes.Poblacion LIKE '%" & _
            Replace(txtPoblacion2.Text, "'", "''") & "%' "
        Else
            sPoblacion = ""
        End If
        If chProvincia2.Checked Then
            sProvincia = " AND Clientes.Provincia LIKE '%" & _
            Replace(txtProvincia2.Text, "'", "''") & "%' "
        Else
            sProvincia = ""
        End If
        If chPais2.Checked Then
            sPais = " AND Clientes.Pais LIKE '%" & _
            Replace(txtPais2.Text, "'", "''") & "%' "
        Else
            sPais = ""
        End If

        ' Only the year narrows this query, which the server compares with a quoted number; udMes2
        ' is used by the per-client list alone.
        sCampoFecha = " AND Year(Facturas.Fecha)='" & udAño2.Value & "' "

        'Construyo parte de la cadena sql
        sFiltro = sCampoFecha & sCliente & sRepresentante & sDesdeAnt & sPoblacion & sPais & sProvincia

        TablaResumen2.Items.Clear()
        ' SeriesFacturas is matched on the first character of NFactura. Invoices whose series is
        ' flagged proforma are excluded, while those with no matching series count as non-proforma
        ' through isNull. The tipo fragment is applied on top, so with tipo 1 only 'P' invoices
        ' whose series is not flagged remain. With no ORDER BY, months appear in whatever order
        ' the server returns.
        ConsultaSQL(" SELECT     Month(Facturas.Fecha) As mes, " & _
        " Sum(Facturas.BaseImponible) As BaseImp ,Sum(Facturas.Total) As totImp ,SUM(Facturas.ImporteIva) AS TotIva " & _
        " FROM Facturas  INNER JOIN " & _
        " Clientes ON Facturas.NCliente = Clientes.NCliente " & _
        " LEFT OUTER JOIN Operarios ON Facturas.NComercial = Operarios.NOperario  " & _
        "  LEFT OUTER JOIN  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie  " & _
        "Where  (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
        " " & sParentesisDerecho & sFiltro & _
        " GROUP BY   Month(Facturas.Fecha)", Tabla)
        ' With no matching row the list stays empty and the labels below show 0.00.
        If Tabla.Tables(0).Rows.Count > 0 Then
            Dim salidas As New DataSetImp
            Dim Registro As DataRow
            For Each Registro In Tabla.Tables(0).Rows

                ' The month number goes through MesALetras for the first column. Each of the three
                ' amounts is both shown and added to its running total.
                TablaResumen2.Items.Add(MesALetras(ExtraeCampo(Registro!mes, 0)))
                TablaResumen2.Items(TablaResumen2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Registro!BaseImp, 0), "#,##0.00"))
                TablaResumen2.Items(TablaResumen2.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Registro!TotIva, 0)), "#,##0.00"))
                TablaResumen2.Items(TablaResumen2.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Registro!totImp, 0)), "#,##0.00"))
                BaseAcumulado = BaseAcumulado + ExtraeCampo(Registro!BaseImp, 0)
                ImporteIvaAcumulado = ImporteIvaAcumulado + ExtraeCampo(Registro!TotIva, 0)
                ImporteAcumulado = ImporteAcumulado + ExtraeCampo(Registro!totImp, 0)

            Next

        End If

        lbTotBase2.Text = Format(BaseAcumulado, "#,##0.00")
        lbTotIva2.Text = Format(ImporteIvaAcumulado, "#,##0.00")
        lbTotImp2.Text = Format(ImporteAcumulado, "#,##0.00")

    End Sub

    ''' <summary>
    ''' Uses the same filters and tipo handling as CargarResumenVentas2, narrowed to one month and
    ''' grouped per client, filling Tabla3 and the lbTotalBase, lbTotalIva and lbTotalFactura
    ''' labels.
    ''' </summary>
    Private Sub CargarListaVentas2()
        Dim Tabla As New DataSet
        Dim TablaT As New DataSet
        Dim r As DataRow
        Dim SSql, vFiltro As String
        Dim Cadena, SelectAcumulado, WhereAcumulado, CadenaAcumulado As String
        Dim TipoFactura, sSelect, sFiltro, sCampoFecha As String

        Dim mImporteIva, Base, ImporteIva, BaseAcumulado, ImporteIvaAcumulado, ImporteAcumulado As Double
        Dim cCliente As String
        Dim sParentesisIzquierdo, sCodProducto As String

        Dim sDesde, sDesdeAnt, sHasta, sCadena, sCliente, sRepresentante, sParentesisDerecho, sPoblacion, sPais, sProvincia As String


        If chCliente2.Checked Then
            sCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & _
            Replace(txtNombre2.Text, "'", "''") & "%'"
        Else
            sCliente = ""
        End If
        If chRepresentante2.Checked Then
            sRepresentante = " AND Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & _
            Replace(txtRepresentante2.Text, "'", "''") & "%'"
        Else
            sRepresentante = ""
        End If
        Select Case tipo

            Case 0 'Bases

                sParentesisDerecho = " and (LEFT(Facturas.NFactura, 1) <> 'P')"

            Case 1 'Proformas
                sParentesisDerecho = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2 ' Total Facturas
                sParentesisDerecho = ""

        End Select
        If chPoblacion2.Checked Then
            sPoblacion = " AND Clientes.Poblacion LIKE '%" & _
            Replace(txtPoblacion2.Text, "'", "''") & "%' "
        Else
            sPoblacion = ""
        End If
        If chProvincia2.Checked Then
            sProvincia = " AND Clientes.Provincia LIKE '%" & _
            Replace(txtProvincia2.Text, "'", "''") & "%' "
        Else
            sProvincia = ""
        End If
        If chPais2.Checked Then
            sPais = " AND Clientes.Pais LIKE '%" & _
            Replace(txtPais2.Text, "'", "''") & "%' "
        Else
            sPais = ""
        End If
        ' Year and month both come from the up-down controls; with udMes2 at 3, only invoices
        ' dated in the third month of the chosen year are summed.
        sCampoFecha = " AND Year(Facturas.Fecha)='" & udAño2.Value & "' and Month(Facturas.Fecha)='" & udMes2.Value & "' "

        'Construyo parte de la cadena sql
        sFiltro = sCampoFecha & sCliente & sRepresentante & sDesdeAnt & sPoblacion & sProvincia & sPais

        Tabla3.Items.Clear()
        ' Grouping by NCliente as well as NIF and Nombre keeps two clients with the same name on
        ' separate rows.
        ConsultaSQL(" SELECT     Clientes.NIF," & _
        " Sum(Facturas.BaseImponible) As BaseImp ,Sum(Facturas.Total) As totImp ,SUM(Facturas.ImporteIva) AS TotIva, Clientes.Nombre AS Cliente " & _
        " FROM Facturas  INNER JOIN " & _
        " Clientes ON Facturas.NCliente = Clientes.NCliente " & _
        " LEFT OUTER JOIN Operarios ON Facturas.NComercial = Operarios.NOperario " & _
        "  LEFT OUTER JOIN  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie  " & _
        "Where  (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
        " " & sParentesisDerecho & sFiltro & _
        " GROUP BY Facturas.NCliente, Clientes.NIF,  Clientes.Nombre", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            Dim salidas As New DataSetImp
            Dim Registro As DataRow
            For Each Registro In Tabla.Tables(0).Rows
                ' Each row leads with the client name, then base, tax and total with two decimals.
                Tabla3.Items.Add(ExtraeCampo(Registro!Cliente, ""))
                Tabla3.Items(Tabla3.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Registro!BaseImp, 0)), "#,##0.00"))
                Tabla3.Items(Tabla3.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Registro!TotIva, 0)), "#,##0.00"))
                Tabla3.Items(Tabla3.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Registro!totImp, 0)), "#,##0.00"))
                BaseAcumulado = BaseAcumulado + ExtraeCampo(Registro!BaseImp, 0)
                ImporteIvaAcumulado = ImporteIvaAcumulado + ExtraeCampo(Registro!TotIva, 0)
                ImporteAcumulado = ImporteAcumulado + ExtraeCampo(Registro!totImp, 0)
            Next
        End If

        lbTotalBase.Text = Format(BaseAcumulado, "#,##0.00")
        lbTotalIva.Text = Format(ImporteIvaAcumulado, "#,##0.00")
        lbTotalFactura.Text = Format(ImporteAcumulado, "#,##0.00")

    End Sub

    ''' <summary>
    ''' Keeps lbAño2 in step with the selected year.
    ''' </summary>
    Private Sub udAño2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAño2.ValueChanged
        lbAño2.Text = udAño2.Value
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Enter in an empty box opens the article search dialog, while Enter with text looks that text
    ''' up directly. Either way the box and lblNombre are set from the found article, or both are
    ''' cleared.
    ''' </summary>
    Private Sub txtArticulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArticulo.KeyDown
        Dim dlgBuscarArticulo As dlgBuscarArticulo
        Dim dsd As DataSet
        If e.KeyCode = Keys.Enter Then
            If txtArticulo.Text = "" Then

                dlgBuscarArticulo = New dlgBuscarArticulo
                dlgBuscarArticulo.Owner = Me
                dlgBuscarArticulo.ShowDialog()
                If dlgBuscarArticulo.NArticulo <> "" Then
                    ' The chosen code is matched exactly, so only that article is returned.
                    ConsultaSQL("Select NArticulo,Nombre From Articulos Where NArticulo = '" & Replace(dlgBuscarArticulo.NArticulo, "'", "''") & "' order by NArticulo", dsd)
                    If dsd.Tables(0).Rows.Count > 0 Then
                        txtArticulo.Text = ExtraeCampo(dsd.Tables(0).Rows(0)!NArticulo, "")
                        lblNombre.Text = ExtraeCampo(dsd.Tables(0).Rows(0)!Nombre, "")
                    Else
                        txtArticulo.Text = ""
                        lblNombre.Text = ""

                    End If
                End If
            Else
                Dim dsTabla As DataSet
                ' A partial match is accepted: the text may sit anywhere in NArticulo, and the
                ' lowest code in NArticulo order wins. Example: typing 12 with codes 0120 and 1200
                ' present fills in 0120.
                ConsultaSQL("Select NArticulo,Nombre From Articulos Where NArticulo like '%" & Replace(txtArticulo.Text, "'", "''") & "%' order by NArticulo", dsTabla)
                If dsTabla.Tables(0).Rows.Count > 0 Then
                    txtArticulo.Text = ExtraeCampo(dsTabla.Tables(0).Rows(0)!NArticulo, "")
                    lblNombre.Text = ExtraeCampo(dsTabla.Tables(0).Rows(0)!Nombre, "")
                Else
                    ' Clearing both means no name from an earlier lookup stays beside the emptied
                    ' code.
                    txtArticulo.Text = ""
                    lblNombre.Text = ""

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting txtArticulo.Text in the lookup above also raises this event, so FormatoTextBox runs
    ''' on found codes as well as typed ones.
    ''' </summary>
    Private Sub txtArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        FormatoTextBox(sender, 1)

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Only visibility changes here. Filtrar decides by chPoblacion.Checked, so a box hidden by
    ''' unchecking keeps its text but no longer filters.
    ''' </summary>
    Private Sub chPoblacion_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPoblacion.CheckedChanged
        If chPoblacion.Checked Then
            txtPoblacion.Visible = True
        Else
            txtPoblacion.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the province filter used by Filtrar.
    ''' </summary>
    Private Sub chProvincia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProvincia.CheckedChanged
        If chProvincia.Checked Then
            txtProvincia.Visible = True
        Else
            txtProvincia.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the country filter used by Filtrar.
    ''' </summary>
    Private Sub chPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPais.CheckedChanged
        If chPais.Checked Then
            txtPais.Visible = True
        Else
            txtPais.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The inputs ending in 2 feed both sales queries, so toggling this affects the per-client list
    ''' and the monthly summary alike.
    ''' </summary>
    Private Sub chPoblacion2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPoblacion2.CheckedChanged
        If chPoblacion2.Checked Then
            txtPoblacion2.Visible = True
        Else
            txtPoblacion2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the province filter of the two sales queries.
    ''' </summary>
    Private Sub chProvincia2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProvincia2.CheckedChanged
        If chProvincia2.Checked Then
            txtProvincia2.Visible = True
        Else
            txtProvincia2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the country filter of the two sales queries.
    ''' </summary>
    Private Sub chPais2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPais2.CheckedChanged
        If chPais2.Checked Then
            txtPais2.Visible = True
        Else
            txtPais2.Visible = False
        End If

    End Sub

End Class
