''' <summary>
''' Shows the labour hours booked against order nOrden (and optionally its sub-orders) as one row
''' per operator and price, and prints them as a Crystal report. The caller sets nOrden, orden and
''' cliente before showing the form, because Load immediately runs muestraColumnas and then
''' filtrar3. filtrar3 builds Filtro2 and calls redibujatabla3, which queries the database, fills
''' tabla5 and writes the totals. The radio buttons only change column widths and total visibility;
''' they never re-query. Imprimir reads tabla5's displayed text back into a DatosImp dataset, so
''' printing depends on the formats redibujatabla3 writes.
''' </summary>
Public Class frmManoObraPorOrden
    ''' <summary>
    ''' Used both in the SQL filter and as the key of every printed row, so it must be set before
    ''' the form loads.
    ''' </summary>
    Public nOrden As String
    Public orden As String
    Public cliente As String
    Dim bloqueo As Boolean
    Dim Filtro As String
    Dim Filtro2 As String
    ''' <summary>
    ''' Detached while tabla5 is refilled and reattached afterwards, so column sorting resumes once
    ''' the list is complete.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter

    ''' <summary>
    ''' Column widths are set before loading data, so the first fill already shows the chosen
    ''' valuation layout.
    ''' </summary>
    Private Sub frmFacturasPorOrden_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        muestraColumnas()
        filtrar3()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub filtrar3()
        '/Se filtra por orden y sus subordenes\\
        If ckSubOrdenes3.Checked Then
            ' The order itself and its sub-orders, coded "S" + nOrden + "/" + two digits; single
            ' quotes are doubled so the number stays inside the SQL literal.
            Filtro2 = " AND (HorasOperarios.NOrden = '" & Replace(nOrden, "'", "''") & "' OR HorasOperarios.NOrden LIKE 'S" & Replace(nOrden, "'", "''") & "/%')"
        Else
            ' Without sub-orders only rows whose NOrden matches exactly are counted.
            Filtro2 = " AND HorasOperarios.NOrden = '" & Replace(nOrden, "'", "''") & "'"
        End If
        redibujatabla3()
    End Sub

    Private Sub redibujatabla3()
        Dim Sql As String
        Dim rs As New DataSet
        Dim rs2 As New DataSet
        Dim i As DataRow
        Dim TotHoras As Double
        Dim TotImp As Double
        Dim TotImpNeto As Double

        ' Removing the sorter stops the ListView from re-sorting on every added item.
        tabla5.ListViewItemSorter = Nothing

        tabla5.BeginUpdate()
        tabla5.Items.Clear()

        ' HorasAlbaranes switches the source of the prices: from each HorasOperarios row (only
        ' rows with a non-empty NAlbaran), or from the operator's current rates in Operarios.
        If HorasAlbaranes Then
            ' Grouping includes the price, so an operator booked at two different prices appears
            ' on two rows; HAVING drops groups whose hours net to zero.
            Sql = "SELECT SUM(HorasOperarios.Cantidad) AS TotalHoras, Operarios.Nombre, HorasOperarios.Precio AS PVPVenta,HorasOperarios.Neto As PrecioNeto  FROM HorasOperarios INNER JOIN Operarios ON HorasOperarios.NOperario = Operarios.NOperario where 1=1 and NAlbaran<>'' " & Filtro2 & "  GROUP BY Operarios.Nombre, HorasOperarios.Precio,HorasOperarios.Neto  having SUM(HorasOperarios.Cantidad) <> 0"
            ConsultaSQL(Sql, rs)
            For Each i In rs.Tables(0).Rows
                Dim Lista As Object
                Dim Nombre As String
                Dim THoras As Double
                Dim PVPVenta As Double
                Dim PrecioNeto As Double
                Dim Importe As Double
                Dim ImporteNeto As Double
                Nombre = ExtraeCampo(i.Item("Nombre"), "")
                Lista = tabla5.Items.Add(Nombre)
                THoras = ExtraeCampo(i.Item("TotalHoras"), 0)
                PVPVenta = ExtraeCampo(i.Item("PVPVenta"), 0)
                PrecioNeto = ExtraeCampo(i.Item("PrecioNeto"), 0)
                ' For example 7.5 hours at 30.00 gives an Importe of 225.00; the neto amount uses
                ' PrecioNeto the same way.
                Importe = THoras * PVPVenta
                ImporteNeto = THoras * PrecioNeto
                ' Hours are written unformatted with the " horas" suffix, which Imprimir strips
                ' off again.
                Lista.SubItems.Add(ExtraeCampo(i.Item("TotalHoras"), 0) & " horas")
                Lista.SubItems.Add(Format(PVPVenta, "#,##0.00") & " €")
                Lista.SubItems.Add(Format(PrecioNeto, "#,##0.00") & " €")
                Lista.SubItems.Add(Format(Importe, "#,##0.00") & " €")
                Lista.SubItems.Add(Format(ImporteNeto, "#,##0.00") & " €")
                TotHoras = TotHoras + THoras
                TotImp = TotImp + Importe
                TotImpNeto = TotImpNeto + ImporteNeto
            Next
            ' Totals add up the unrounded amounts, so they can differ slightly from the sum of the
            ' rounded row values.
            lbTotalCant.Text = Format(TotHoras, "#,##0.00")
            lbTotalImp.Text = Format(TotImp, "#,##0.00")
            lbTotalImpNeto.Text = Format(TotImpNeto, "#,##0.00")
        Else 'Estan filtradas por partes
            ' Here the hourly prices come from Operarios, so every hour of one operator is valued
            ' at the same rate.
            Sql = "SELECT SUM(HorasOperarios.Cantidad) AS TotalHoras, Operarios.Nombre, Operarios.PVPVenta,Operarios.PrecioNeto  FROM HorasOperarios INNER JOIN Operarios ON HorasOperarios.NOperario = Operarios.NOperario where 1=1 " & Filtro2 & "  GROUP BY Operarios.Nombre, Operarios.PVPVenta,Operarios.PrecioNeto  having SUM(HorasOperarios.Cantidad) <> 0"
            ConsultaSQL(Sql, rs)
            For Each i In rs.Tables(0).Rows
                Dim Lista As Object
                Dim Nombre As String
                Dim THoras As Double
                Dim PVPVenta As Double
                Dim PrecioNeto As Double
                Dim Importe As Double
                Dim ImporteNeto As Double
                Nombre = ExtraeCampo(i.Item("Nombre"), "")
                Lista = tabla5.Items.Add(Nombre)
                THoras = ExtraeCampo(i.Item("TotalHoras"), 0)
                PVPVenta = ExtraeCampo(i.Item("PVPVenta"), 0)
                PrecioNeto = ExtraeCampo(i.Item("PrecioNeto"), 0)
                Importe = THoras * PVPVenta
                ImporteNeto = THoras * PrecioNeto
                Lista.SubItems.Add(ExtraeCampo(i.Item("TotalHoras"), 0) & " horas")
                Lista.SubItems.Add(Format(PVPVenta, "#,##0.00") & " €")
                Lista.SubItems.Add(Format(PrecioNeto, "#,##0.00") & " €")
                Lista.SubItems.Add(Format(Importe, "#,##0.00") & " €")
                Lista.SubItems.Add(Format(ImporteNeto, "#,##0.00") & " €")
                TotHoras = TotHoras + THoras
                TotImp = TotImp + Importe
                TotImpNeto = TotImpNeto + ImporteNeto
            Next
            lbTotalCant.Text = Format(TotHoras, "#,##0.00")
            lbTotalImp.Text = Format(TotImp, "#,##0.00")
            lbTotalImpNeto.Text = Format(TotImpNeto, "#,##0.00")
        End If

        tabla5.EndUpdate()
        ' Totals are already written, so reattaching the sorter only affects the order of the
        ' rows.
        tabla5.ListViewItemSorter = OrdenarFilas

    End Sub

    ''' <summary>
    ''' Toggling sub-orders rebuilds the filter and re-queries the database.
    ''' </summary>
    Private Sub ckSubOrdenes3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSubOrdenes3.CheckedChanged
        filtrar3()
    End Sub


    Private Sub rbNoValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNoValorado.CheckedChanged
        muestraColumnas()
    End Sub

    ''' <summary>
    ''' A width of 0 hides a column. Columns 2 to 5 hold Precio/Hora, Neto/Hora, Total and Total
    ''' Neto, while operator and hours stay visible. The later If block overrides the label
    ''' visibility set by the first one.
    ''' </summary>
    Private Sub muestraColumnas()
        If rbValorado.Checked = True Then
            Label13.Visible = True
            lbTotalImpNeto.Visible = True
            lbTotalImp.Visible = True
        Else
            Label13.Visible = False
            lbTotalImpNeto.Visible = False
            lbTotalImp.Visible = False
        End If

        If rbNoValorado.Checked = True Then
            tabla5.Columns.Item(2).Width = 0
            tabla5.Columns.Item(3).Width = 0
            tabla5.Columns.Item(4).Width = 0
            tabla5.Columns.Item(5).Width = 0


            Label13.Visible = False
            lbTotalImpNeto.Visible = False
            lbTotalImp.Visible = False

        ElseIf rbValoradoPVP.Checked = True Then
            ' PVP valuation shows the sale price and its total and hides the neto pair.
            tabla5.Columns.Item(2).Width = 85
            tabla5.Columns.Item(3).Width = 0
            tabla5.Columns.Item(4).Width = 88
            tabla5.Columns.Item(5).Width = 0

            Label13.Visible = True
            lbTotalImpNeto.Visible = False
            lbTotalImp.Visible = True

        ElseIf rbValoradoNeto.Checked = True Then
            ' Neto valuation shows the net price and its total and hides the PVP pair.
            tabla5.Columns.Item(2).Width = 0
            tabla5.Columns.Item(3).Width = 85
            tabla5.Columns.Item(4).Width = 0
            tabla5.Columns.Item(5).Width = 88

            Label13.Visible = True
            lbTotalImpNeto.Visible = True
            lbTotalImp.Visible = False
        End If

    End Sub

    Private Sub rbValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbValorado.CheckedChanged
        ' Choosing the valued mode forces the PVP sub-option, whose CheckedChanged handler then
        ' runs muestraColumnas.
        If rbValorado.Checked = True Then
            pValorado.Enabled = True
            rbValoradoPVP.Checked = True
        Else
            pValorado.Enabled = False
            rbValoradoPVP.Checked = False
            rbValoradoNeto.Checked = False
        End If

    End Sub

    Private Sub frmManoObraPorOrden_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is removed again on every resize.
        Me.ControlBox = False
    End Sub

    Private Sub rbValoradoPVP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbValoradoPVP.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub rbValoradoNeto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbValoradoNeto.CheckedChanged

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' Imprime las horas de cada operario en la orden, valoradas a PVP o a neto según la opción
    ''' elegida, o sin valorar.
    ''' </summary>
    Private Sub Imprimir()
        ' Typed dataset filled from the list and handed to whichever report is chosen below.
        Dim Datos As New DatosImp
        Dim Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' tabla5 columns: Operario, Horas ("7,5 horas"), Precio/Hora, Neto/Hora, Total, Total Neto (with " €").
        For Each Linea As ListViewItem In tabla5.Items
            ' Values are parsed back from the displayed text by stripping " horas" and " €", with
            ' TextoNumerico falling back to 0. Hidden columns still hold their text, so all four
            ' amounts are always passed. Argument order is Neto/Hora, Total Neto, Precio/Hora,
            ' Total. Changing the suffixes or number formats in redibujatabla3 would break this
            ' parsing.
            Datos.ResumenOrden.AddResumenOrdenRow(nOrden, Replace(Linea.SubItems(1).Text, " horas", ""), "", Linea.Text, "", TextoNumerico(Replace(Linea.SubItems(3).Text, " €", ""), 0), TextoNumerico(Replace(Linea.SubItems(5).Text, " €", ""), 0), TextoNumerico(Replace(Linea.SubItems(2).Text, " €", ""), 0), TextoNumerico(Replace(Linea.SubItems(4).Text, " €", ""), 0), 0, 0, "Mano de Obra", cliente, orden, "")
        Next

        ' The report layout follows the valuation sub-option; with neither sub-option checked the
        ' unvalued report is used.
        If rbValoradoPVP.Checked Then
            Informe = New ResumenOrdenPVP
        ElseIf rbValoradoNeto.Checked Then
            Informe = New ResumenOrden
        Else
            Informe = New ResumenOrdenSinValorar
        End If
        ' The report binds to the dataset built above, so it prints exactly the rows currently
        ' shown in tabla5.
        Informe.SetDataSource(Datos)

        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        ' The preview is modal, so this form waits until it is closed.
        Pantalla.ShowDialog()
    End Sub
End Class
