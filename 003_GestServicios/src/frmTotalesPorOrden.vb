''' <summary>
''' Shows, for one work order, its costs, revenues, profit and budget, summed from supplier
''' invoices, issued invoices, delivery notes and operator hours in the database. The caller sets
''' nOrden, the key matched in SQL, and Orden, the text shown, before the form loads. Load turns on
''' the bloq flag and calls Filtrar, which builds one WHERE fragment per table, with or without
''' sub-orders, and then calls RedibujaTotales. RedibujaTotales runs each query through ConsultaSQL
''' and writes the formatted totals into labels. Every checkbox change reruns that chain, and
''' printing reads the figures back from those labels into a report.
''' </summary>
Public Class frmTotalesPorOrden
    ''' <summary>
    ''' Order key compared with the NOrden columns; it must be set before the form loads, because
    ''' Load runs the queries with it at once.
    ''' </summary>
    Public nOrden As String
    ''' <summary>
    ''' Text shown in lbOrden and in the first column of the printed row; it never enters the SQL.
    ''' </summary>
    Public Orden As String
    Dim bloqueo As Boolean

    Public Sub New()
        InitializeComponent()
        ' The print handler has no Handles clause, so its Click event is wired here after the
        ' controls exist.
        AddHandler btnImprimir.Click, AddressOf btnImprimir_Click
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Dim FiltroFacturasRecibidas, FiltroManoObra, FiltroMateriales, filtroPresupuesto As String
    Dim FiltroFacturasEmitidas, FiltroIngresosManoObra, FiltroIngresosMateriales As String
    Private OrdenarFilas As New ListViewColumnSorter

    Private Sub frmTotalesPorOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbOrden.Text = Orden
        ' bloq must be True before Filtrar runs, because Filtrar and every checkbox handler return
        ' at once while it is False.
        bloq = True
        Filtrar()
    End Sub
    ''' <summary>
    ''' Stays False until Load, so CheckedChanged events raised while InitializeComponent sets the
    ''' initial checkbox states start no query before nOrden is known.
    ''' </summary>
    Dim bloq As Boolean = False
    Private Sub Filtrar()
        If bloq = False Then Exit Sub

        ' Single quotes are doubled so an apostrophe in the key cannot end the SQL literal, e.g.
        ' O'1 becomes O''1.
        Dim nOrdenSql As String = Replace(nOrden, "'", "''")

        ' With sub-orders, every table takes the order and its sub-orders, coded "S" + n + "/" +
        ' two digits. Without sub-orders, the match is exact.
        If chIncluirSubordenes.Checked = True Then
            ' For nOrden 12 this matches NOrden '12' and any 'S12/...' value such as 'S12/03'.
            FiltroFacturasRecibidas = " AND (FacturasProveedor.NOrden = '" & nOrdenSql & "' OR FacturasProveedor.NOrden LIKE 'S" & nOrdenSql & "/%')"
        Else
            FiltroFacturasRecibidas = " AND FacturasProveedor.NOrden = '" & nOrdenSql & "'"
        End If
        If chIncluirSubordenes.Checked = True Then
            FiltroFacturasEmitidas = " AND (Facturas.NOrden = '" & nOrdenSql & "' OR Facturas.NOrden LIKE 'S" & nOrdenSql & "/%')"
        Else
            FiltroFacturasEmitidas = " AND Facturas.NOrden = '" & nOrdenSql & "'"
        End If
        If chIncluirSubordenes.Checked = True Then
            FiltroMateriales = " AND (Albaranes.NOrden = '" & nOrdenSql & "' OR Albaranes.NOrden LIKE 'S" & nOrdenSql & "/%')"
        Else
            FiltroMateriales = " AND Albaranes.NOrden = '" & nOrdenSql & "'"
        End If
        If chIncluirSubordenes.Checked = True Then
            FiltroManoObra = " AND (HorasOperarios.NOrden = '" & nOrdenSql & "' OR HorasOperarios.NOrden LIKE 'S" & nOrdenSql & "/%')"
        Else
            FiltroManoObra = " AND HorasOperarios.NOrden = '" & nOrdenSql & "'"
        End If
        If chIncluirSubordenes.Checked = True Then
            ' No table prefix, because this fragment is appended both to the Presupuestos query
            ' and to the PartidasPresupuesto query.
            filtroPresupuesto = " AND (NOrden = '" & nOrdenSql & "' OR NOrden LIKE 'S" & nOrdenSql & "/%')"
        Else
            filtroPresupuesto = " AND NOrden = '" & nOrdenSql & "'"
        End If

        RedibujaTotales()
    End Sub

    ''' <summary>
    ''' Runs the queries one after another on one shared DataSet and reads the first row of
    ''' Tables(0) after each one. Every SUM goes through ExtraeCampo with a default of 0, since SQL
    ''' SUM over no matching rows gives NULL.
    ''' </summary>
    Private Sub RedibujaTotales()
        Dim sSql As String
        Dim DsUnidadesTipo As New DataSet
        'Traemos las "REPERCUSIONES" (Facturas Por la Orden)
        sSql = "SELECT Sum(FacturasProveedor.BaseImponible) AS Total " & _
               " FROM FacturasProveedor " & _
               " WHERE 1=1 " & FiltroFacturasRecibidas
        ConsultaSQL(sSql, DsUnidadesTipo)
        Dim TotalFRepercutidas As Double = 0
        If DsUnidadesTipo.Tables(0).Rows.Count > 0 Then
            TotalFRepercutidas = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("Total"), 0)
        End If

        'Traemos las "REPERCUSIONES" (Facturas Por la Orden)
        sSql = " SELECT  Sum(Facturas.BaseImponible) AS Total " & _
             "FROM Facturas " & _
             "where  1=1 " & FiltroFacturasEmitidas
        ConsultaSQL(sSql, DsUnidadesTipo)
        Dim TotalFEmitidas As Double = 0
        If DsUnidadesTipo.Tables(0).Rows.Count > 0 Then
            TotalFEmitidas = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("Total"), 0)
        End If
        Dim TotalMateriales, albaranados As Double
        ' Each line is rounded to two decimals before summing, so the totals match the sum of the
        ' rounded line amounts; ImporteNeto becomes material cost and Importe material revenue.
        sSql = "SELECT  Sum(Round(DetalleAlbaran.Importe,2)) As Importe,Sum(Round(DetalleAlbaran.ImporteNeto,2)) AS ImporteNeto " & _
               " FROM Albaranes INNER JOIN DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran " & _
               "where 1=1 " & FiltroMateriales
        ConsultaSQL(sSql, DsUnidadesTipo)
        If DsUnidadesTipo.Tables(0).Rows.Count > 0 Then
            TotalMateriales = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("ImporteNeto"), 0)
            albaranados = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("Importe"), 0)
        End If
        Dim TotalManoObra As Double
        Dim TotalVentas As Double

        ' Module1.HorasAlbaranes picks the labour source: either DetalleAlbaran2 lines on the same
        ' delivery notes, filtered by FiltroMateriales, or hours from HorasOperarios priced per
        ' operator.
        If Module1.HorasAlbaranes = True Then
            sSql = "SELECT  Sum(Round(DetalleAlbaran2.Importe,2)) As TotalVentas,Sum(Round(DetalleAlbaran2.ImporteNeto,2)) AS TotalCostes " & _
               " FROM Albaranes INNER JOIN DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran " & _
               "where 1=1 " & FiltroMateriales
            ConsultaSQL(sSql, DsUnidadesTipo)
            If DsUnidadesTipo.Tables(0).Rows.Count > 0 Then
                TotalManoObra = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("TotalCostes"), 0)
                TotalVentas = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("TotalVentas"), 0)
            End If
        Else
            ' The inner query groups hours by price pair and multiplies each group's hour total by
            ' its prices; the outer query adds the groups. E.g. 3 h at PVPVenta 20 and 2 h at 30
            ' give 60 + 60 = 120 TotVentas.
            sSql = "SELECT SUM(TotalVentas) AS TotVentas, SUM(TotalCostes) AS TotCostes From " & _
                   "(SELECT SUM(HorasOperarios.Cantidad)*Operarios.PVPVenta AS TotalVentas, SUM(HorasOperarios.Cantidad)*Operarios.PrecioNeto AS TotalCostes " & _
                   " FROM HorasOperarios INNER JOIN Operarios ON HorasOperarios.NOperario = Operarios.NOperario " & _
                   "where 1=1 " & FiltroManoObra & " Group By PvpVEnta,PrecioNeto) T1 "
            ConsultaSQL(sSql, DsUnidadesTipo)
            If DsUnidadesTipo.Tables(0).Rows.Count > 0 Then
                TotalManoObra = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("TotCostes"), 0)
                TotalVentas = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("TotVentas"), 0)
            End If
        End If

        lbTotalFacturasRecibidas.Text = Format(TotalFRepercutidas, "#,##0.00")
        lbFacturasEmitidas.Text = Format(TotalFEmitidas, "#,##0.00")
        lbTotalCostesMateriales.Text = Format(TotalMateriales, "#,##0.00")
        lbIngresosMateriales.Text = Format(albaranados, "#,##0.00")
        lbTotalCostesManoObra.Text = Format(TotalManoObra, "#,##0.00")
        lbIngresosManoObra.Text = Format(TotalVentas, "#,##0.00")
        ' Only components whose checkbox is ticked enter the totals, while the six individual
        ' labels always show every amount.
        lbTotalCostes.Text = Format(IIf(chFacturasRecibidas.Checked = True, TotalFRepercutidas, 0) + IIf(chCosteMateriales.Checked = True, TotalMateriales, 0) + IIf(chCostesManoObra.Checked = True, TotalManoObra, 0), "#,##0.00")
        lbTotalIngresos.Text = Format(IIf(chFacturasEmitidas.Checked = True, TotalFEmitidas, 0) + IIf(chIngresosMateriales.Checked = True, albaranados, 0) + IIf(chIngresosManoObra.Checked = True, TotalVentas, 0), "#,##0.00")
        Dim Beneficio, porcBeneficio As Double
        Try
            ' Both values are read back from the formatted labels, so profit uses the totals
            ' rounded to two decimals; if parsing throws, both are set to 0.
            Beneficio = CDbl(lbTotalIngresos.Text) - CDbl(lbTotalCostes.Text)
            If CDbl(lbTotalCostes.Text) <> 0 Then
                ' Income as a percentage of costs: income 1,500 and costs 1,000 give 150.00. With
                ' zero costs the result is set to 0 instead of dividing.
                porcBeneficio = CDbl(lbTotalIngresos.Text) / CDbl(lbTotalCostes.Text) * 100
            Else
                porcBeneficio = 0
            End If
        Catch ex As Exception
            Beneficio = 0
            porcBeneficio = 0
        End Try
        lbBeneficio.Text = Format(Beneficio, "#,##0.00")
        lbPorcBeneficio.Text = Format(porcBeneficio, "#,##0.00")

        ' Only the first matching row is used, so with sub-orders the budget shown depends on row
        ' order. If Presupuestos has no row, PartidasPresupuesto and its Total are tried next.
        sSql = "Select Titulo,BaseImponible from Presupuestos Where 1=1 " & filtroPresupuesto
        ConsultaSQL(sSql, DsUnidadesTipo)
        If DsUnidadesTipo.Tables(0).Rows.Count > 0 Then
            lbTitulo.Text = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("Titulo"), "")
            ' The budget goes in unformatted, unlike the other totals; printing parses it back
            ' with CDbl.
            lbTotalPresupuesto.Text = ExtraeCampo(DsUnidadesTipo.Tables(0).Rows(0).Item("BaseImponible"), 0)
        Else
            Dim DsP As DataSet = Nothing
            sSql = "Select Titulo,Total from PartidasPresupuesto Where 1=1 " & filtroPresupuesto
            ConsultaSQL(sSql, DsP)
            If DsP.Tables(0).Rows.Count > 0 Then
                lbTitulo.Text = ExtraeCampo(DsP.Tables(0).Rows(0).Item("Titulo"), "")
                lbTotalPresupuesto.Text = ExtraeCampo(DsP.Tables(0).Rows(0).Item("Total"), 0)
            Else
                lbTitulo.Text = "NO HAY PRESUPUESTO ASOCIADO"
                lbTotalPresupuesto.Text = "0"
            End If
        End If

    End Sub


    ''' <summary>
    ''' The sub-order box changes the WHERE fragments themselves, so it needs the full Filtrar pass.
    ''' </summary>
    Private Sub chIncluirSubordenes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIncluirSubordenes.CheckedChanged
        If bloq = True Then
            Filtrar()
        End If
    End Sub

    Private Sub frmTotalesPorOrden_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Cleared on every resize so the title-bar buttons stay hidden and btnCerrar remains the
        ' way to close the form.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Cost and income boxes change only which amounts enter the totals, yet each one reruns every
    ''' query through Filtrar.
    ''' </summary>
    Private Sub chFacturasRecibidas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFacturasRecibidas.CheckedChanged
        If bloq = True Then
            Filtrar()
        End If
    End Sub

    Private Sub chCostesManoObra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCostesManoObra.CheckedChanged
        If bloq = True Then
            Filtrar()
        End If
    End Sub

    Private Sub chCosteMateriales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCosteMateriales.CheckedChanged
        If bloq = True Then
            Filtrar()
        End If
    End Sub

    Private Sub chFacturasEmitidas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFacturasEmitidas.CheckedChanged
        If bloq = True Then
            Filtrar()
        End If
    End Sub

    Private Sub chIngresosManoObra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIngresosManoObra.CheckedChanged
        If bloq = True Then
            Filtrar()
        End If
    End Sub

    Private Sub chIngresosMateriales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIngresosMateriales.CheckedChanged
        If bloq = True Then
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Imprime los totales que se ven: costes, ingresos, beneficio y presupuesto de la orden.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Datos As New DatosImp
        ' The row is built from the label text parsed with CDbl, so the printed figures are
        ' exactly the rounded ones on screen. The title may be the no-budget message, and the
        ' second column notes whether sub-orders were included.
        Datos.TotalesOrden.AddTotalesOrdenRow(Orden, IIf(chIncluirSubordenes.Checked, "Incluye subórdenes", ""), CDbl(lbTotalFacturasRecibidas.Text), CDbl(lbTotalCostesManoObra.Text), CDbl(lbTotalCostesMateriales.Text), CDbl(lbTotalCostes.Text), CDbl(lbFacturasEmitidas.Text), CDbl(lbIngresosManoObra.Text), CDbl(lbIngresosMateriales.Text), CDbl(lbTotalIngresos.Text), CDbl(lbBeneficio.Text), CDbl(lbPorcBeneficio.Text), lbTitulo.Text, CDbl(lbTotalPresupuesto.Text))

        Dim Informe As New TotalesOrden
        Informe.SetDataSource(Datos)
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        ' The report opens in a modal preview form, so this handler returns only after the preview
        ' is closed.
        Pantalla.ShowDialog()
    End Sub

End Class
