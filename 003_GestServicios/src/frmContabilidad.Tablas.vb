Imports System.Data.SqlClient
Imports System.text
Imports GarreTo
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Tabla with issued invoices not yet posted (Contabilizada null or 0), leaving out
    ''' proforma series. The series is matched on the first character of the invoice number. Filtro
    ''' is pasted after the fixed WHERE conditions and before ORDER BY, so any non-empty value has
    ''' to continue the condition, for example by starting with AND.
    ''' </summary>
    Private Sub GeneraTablaIngresos()
        Dim Dat As DataSet = New DataSet
        Me.Tabla.Items.Clear()
        ' The sorter is taken off while rows are added so the list keeps insertion order. The loop
        ' below addresses each new row by the counter a, which only matches the added item while
        ' nothing re-sorts the list.
        Me.Tabla.ListViewItemSorter = Nothing
        ' The inner join to Clientes drops invoices whose client row is missing.
        ' ISNULL(proforma,'False') counts a series with no proforma value as a normal series.
        ConsultaSQL("SELECT Facturas.NFactura, Facturas.Fecha, Clientes.Nombre,Facturas.BaseImponible,Facturas.ImporteIVA, Facturas.Total  " _
            & "FROM Facturas INNER JOIN SeriesFacturas ON Left(Facturas.NFactura,1)=SeriesFacturas.Serie  " _
            & " INNER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente " _
            & " WHERE (isnull(Facturas.Contabilizada,0)=0) and isNUll(seriesFacturas.proforma,'False')='False'  " & Filtro & " ORDER BY Facturas.NFactura", Dat)
        Dim a As Integer = 0

        For Each fila As DataRow In Dat.Tables(0).Rows

            Me.Tabla.Items.Add(ExtraeCampo(fila(0)))
            Me.Tabla.Items(a).SubItems.Add(ExtraeCampo(fila(1)))
            Me.Tabla.Items(a).SubItems.Add(ExtraeCampo(fila(2)))
            ' Amounts get a thousands separator and two decimals, so 1234.5 shows as "1,234.50",
            ' with separators taken from the current culture.
            Tabla.Items(a).SubItems.Add(Format(CDbl(ExtraeCampo(fila("BaseImponible"))), "#,##0.00"))
            Tabla.Items(a).SubItems.Add(Format(CDbl(ExtraeCampo(fila("ImporteIVA"))), "#,##0.00"))
            Tabla.Items(a).SubItems.Add(Format(CDbl(ExtraeCampo(fila("Total"))), "#,##0.00"))

            ' Every listed invoice starts checked, so all of them are selected unless the user
            ' unticks some.
            Tabla.Items(a).Checked = True
            a = a + 1

        Next
        ' The sorter is attached again only after the list is complete, so column sorting by the
        ' user works on the finished list.
        Me.Tabla.ListViewItemSorter = OrdenarFilas1
        Me.Tabla.EndUpdate()

    End Sub


    ''' <summary>
    ''' Fills TablaLog with the posting log, newest first. filtroLog goes between the join and ORDER
    ''' BY with no WHERE of its own, so a filtering value must bring its own WHERE keyword. The LEFT
    ''' JOIN keeps entries whose operator number has no match in Operarios; Operario is then null.
    ''' </summary>
    Private Sub GeneraTablaLog(ByVal filtroLog As String)
        Dim Dat As DataSet = New DataSet
        TablaLog.Items.Clear()
        TablaLog.ListViewItemSorter = Nothing
        ConsultaSQL("SELECT LogContabilizaciones.*,Operarios.Nombre As Operario FROM LogContabilizaciones " & _
                    "LEFT OUTER JOIN  Operarios ON LogContabilizaciones.NOperario = Operarios.NOperario " & filtroLog & " order by FechaHora DESC ", Dat)
        Dim a As Integer = 0
        For Each fila As DataRow In Dat.Tables(0).Rows
            ' A null timestamp is shown as an empty first column instead of failing on the DBNull.
            TablaLog.Items.Add(IIf(IsDBNull(fila("FechaHora")), "", fila("FechaHora")))
            ' The numeric Tipo is turned into a readable label through TipoLog.
            TablaLog.Items(a).SubItems.Add(Me.TipoLog(CInt(ExtraeCampo(fila("Tipo")))))
            TablaLog.Items(a).SubItems.Add(ExtraeCampo(fila("Operario")))
            TablaLog.Items(a).SubItems.Add(ExtraeCampo(fila("Facturas")))
            TablaLog.Items(a).SubItems.Add(ExtraeCampo(fila("FicheroContab")))
            TablaLog.Items(a).SubItems.Add(ExtraeCampo(fila("FicheroCuentas")))
            a = a + 1
        Next
        ' The log list reuses the same sorter object as Tabla.
        Me.TablaLog.ListViewItemSorter = OrdenarFilas1
        Me.TablaLog.EndUpdate()
    End Sub

    ''' <summary>
    ''' Maps the log type codes 1 to 5 to their labels. Any other code, including 0, returns
    ''' Nothing.
    ''' </summary>
    Private Function TipoLog(ByVal Codigo As Integer) As String
        Select Case Codigo
            Case 1
                Return "Facturas Emitidas"
            Case 2
                Return "Cobros de Facturas"
            Case 3
                Return "Facturas Recibidas"
            Case 4
                Return "Pagos de Facturas"
            Case 5
                Return "Devoluciones Cobros"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills Tabla3 with supplier invoices not yet posted, filtered by Filtro3. Unlike issued
    ''' invoices there is no series or proforma check. The display order differs from the SELECT
    ''' order: NumCont is selected fourth but added as the last column. Changing columns means
    ''' editing both the query and this loop.
    ''' </summary>
    Private Sub GeneraTablaFacturasProveedor()
        Dim Dat As DataSet = New DataSet
        Me.Tabla3.Items.Clear()
        Me.Tabla3.ListViewItemSorter = Nothing
        ConsultaSQL("SELECT fact.NFactura, fact.Fecha, fact.FechaFactura, fact.NumCont, " _
            & " Proveedores.Nombre,fact.BaseImponible,fact.ImporteIVA, fact.Total " _
            & " FROM FacturasProveedor fact INNER JOIN  Proveedores ON fact.NProveedor = Proveedores.NProveedor " _
            & " WHERE (isnull(fact.Contabilizada,0)=0) " & Filtro3 & " ORDER BY fact.NFactura", Dat)
        Dim a As Integer = 0

        For Each fila As DataRow In Dat.Tables(0).Rows

            Me.Tabla3.Items.Add(ExtraeCampo(fila(0)))
            Me.Tabla3.Items(a).SubItems.Add(ExtraeCampo(fila(1)))
            Me.Tabla3.Items(a).SubItems.Add(ExtraeCampo(fila(2)))
            Tabla3.Items(a).SubItems.Add(ExtraeCampo(fila("Nombre")))
            Tabla3.Items(a).SubItems.Add(Format(CDbl(ExtraeCampo(fila("BaseImponible"))), "#,##0.00"))
            Tabla3.Items(a).SubItems.Add(Format(CDbl(ExtraeCampo(fila("ImporteIVA"))), "#,##0.00"))
            Tabla3.Items(a).SubItems.Add(Format(CDbl(ExtraeCampo(fila("Total"))), "#,##0.00"))
            Tabla3.Items(a).SubItems.Add(ExtraeCampo(fila("NumCont")))
            Tabla3.Items(a).Checked = True
            a = a + 1

        Next
        Me.Tabla3.ListViewItemSorter = OrdenarFilas3
        Me.Tabla3.EndUpdate()

    End Sub

    ''' <summary>
    ''' Fills Tabla2 with collected due dates (Cobrado='1') of issued invoices that are not yet
    ''' posted. Archived invoices and proforma series are left out. The SQL CASE turns Clase codes 0
    ''' to 5 into names; any other code gives NULL. Filtro2 ends the query, and there is no ORDER
    ''' BY, so row order is whatever the server returns.
    ''' </summary>
    Private Sub GeneraTablaPagos()
        Dim Dat As DataSet = New DataSet
        Me.Tabla2.Items.Clear()
        Me.Tabla2.ListViewItemSorter = Nothing

        ConsultaSQL("SELECT VencimientosFacturas.Contabilizado ,VencimientosFacturas.NFactura, Clientes.Nombre AS CLIENTE, VencimientosFacturas.Numero, CASE VencimientosFacturas.Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' WHEN 5 THEN 'Tarjeta' END as Clase,  VencimientosFacturas.Fecha as FVto, VencimientosFacturas.Total, VencimientosFacturas.FechaCobro, VencimientosFacturas.Cobrado,VencimientosFacturas.NRemesa, FormasPago.Descripcion as FormaPago " _
                    & "FROM VencimientosFacturas INNER JOIN SeriesFacturas ON Left(VencimientosFacturas.NFactura,1)=SeriesFacturas.Serie " _
                    & "INNER JOIN  Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago WHERE " _
                    & " (Facturas.Archivado IS NULL OR Facturas.Archivado =0)  and isNUll(seriesFacturas.proforma,'False')='False'  " _
                    & "AND VencimientosFacturas.Cobrado='1' AND (VencimientosFacturas.Contabilizado='0' OR VencimientosFacturas.Contabilizado IS NULL) " & Filtro2, Dat)

        Dim a As Integer = 0

        For Each fila As DataRow In Dat.Tables(0).Rows

            ' The new row is reached through Items.Count - 1. With the sorter off, this is the
            ' same item as index a.
            Me.Tabla2.Items.Add(ExtraeCampo(fila("NFactura")))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Cliente")))
            ' FormaPago is null when the invoice's CPago has no match in FormasPago, because of
            ' the LEFT JOIN. "Contado" is passed to ExtraeCampo for this column.
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("FormaPago"), "Contado"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Clase")))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("NRemesa")))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Numero")))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("FVto")))
            ' The total uses "0.00", with no thousands separator, unlike the invoice lists. So
            ' 1234.5 shows as "1234.50".
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format((ExtraeCampo(fila("Total"))), "0.00"))
            ' FechaCobro is read with "01/01/00" as the second argument. When the result equals
            ' that string, the cell is left blank; otherwise the collection date is shown.
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(fila("FechaCobro"), "01/01/00") = "01/01/00", "", ExtraeCampo(fila("FechaCobro"))))
            Tabla2.Items(a).Checked = True
            a = a + 1

        Next
        Me.Tabla2.ListViewItemSorter = OrdenarFilas2
        Me.Tabla2.EndUpdate()


    End Sub

    ''' <summary>
    ''' Fills Tabla4 with collected, unposted due dates of supplier invoices that are not archived,
    ''' filtered by Filtro42 and ordered by invoice number. There is no series join and no
    ''' remittance column. From Clase onward, sub-item positions are one lower than in Tabla2.
    ''' </summary>
    Private Sub GeneraTablaPagosFacturas()
        Dim Dat As DataSet = New DataSet
        Me.Tabla4.Items.Clear()
        Me.Tabla4.ListViewItemSorter = Nothing

        ConsultaSQL("SELECT VencimientosFacturasProveedor.Contabilizado ,VencimientosFacturasProveedor.NFactura, Proveedores.Nombre AS Proveedor, VencimientosFacturasProveedor.Numero, CASE VencimientosFacturasProveedor.Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia'  WHEN 5 THEN 'Tarjeta'  END as Clase,  VencimientosFacturasProveedor.Fecha as FVto, VencimientosFacturasProveedor.Total, VencimientosFacturasProveedor.FechaCobro, VencimientosFacturasProveedor.Cobrado, FormasPago.Descripcion as FormaPago " _
                    & "FROM VencimientosFacturasProveedor INNER JOIN FacturasProveedor ON VencimientosFacturasProveedor.NFactura = FacturasProveedor.NFactura INNER JOIN Proveedores ON FacturasProveedor.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN FormasPago ON FacturasProveedor.CPago = FormasPago.CPago WHERE " _
                    & "(FacturasProveedor.Archivado IS NULL OR FacturasProveedor.Archivado =0) AND VencimientosFacturasProveedor.Cobrado='1' AND (VencimientosFacturasProveedor.Contabilizado='0' OR VencimientosFacturasProveedor.Contabilizado IS NULL) " & Filtro42 & " Order by NFactura", Dat)

        Dim a As Integer = 0

        For Each fila As DataRow In Dat.Tables(0).Rows

            Me.Tabla4.Items.Add(ExtraeCampo(fila("NFactura")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Proveedor")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("FormaPago"), "Contado"))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Clase")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Numero")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("FVto")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(Format((ExtraeCampo(fila("Total"))), "0.00"))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(fila("FechaCobro"), "01/01/00") = "01/01/00", "", ExtraeCampo(fila("FechaCobro"))))
            Tabla4.Items(a).Checked = True
            a = a + 1
        Next
        Me.Tabla4.ListViewItemSorter = OrdenarFilas4
        Me.Tabla4.EndUpdate()


    End Sub


    ''' <summary>
    ''' GuardarRegistro runs during FormClosing, before the form is closed, so the form's controls
    ''' still exist when it is called.
    ''' </summary>
    Private Sub frmContabilidad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        GuardarRegistro()
    End Sub
End Class
