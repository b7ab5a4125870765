' Lists the delivery-note lines (Albaranes joined with DetalleAlbaran) booked against the order in
' nOrden, optionally with its sub-orders and a date range, in the ListView tabla, with totals
' below it. Load and btnFiltrar both run Filtrar2, which stores a WHERE fragment in Filtro and
' then calls RedibujaTabla2 to query and refill tabla. The radio buttons call muestraColumnas,
' which hides price columns by setting their width to zero. RedibujaTabla2, muestraColumnas,
' btnVer_Click and Imprimir all address tabla's sub-items by fixed position, so they must keep the
' same column order.
Partial Public Class frmMaterialesPorOrden
    ''' <summary>
    ''' When True, Filtrar2 returns at once without touching Filtro or the list.
    ''' </summary>
    Dim bloqueo As Boolean
    Dim Filtro, Filtro2 As String
    ''' <summary>
    ''' Order number used in every query; it must be set before the form loads, because Load runs
    ''' the first query.
    ''' </summary>
    Public nOrden As String

    Private Sub tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles tabla.ColumnClick
        ' Header clicks sort through the same OrdenarFilas sorter that RedibujaTabla2 detaches and
        ' reattaches.
        ModuloComun.OrdenarListView(e.Column, tabla, OrdenarFilas)
    End Sub

    Private Sub frmFacturasPorOrden_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the list immediately, using the checkbox states the form starts with.
        Filtrar2()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ckFecha2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFecha2.CheckedChanged
        ' Only the panel's visibility changes here; Filtrar2 reads ckFecha2 itself, so the date
        ' range takes effect on the next Filtrar2 call.
        pFecha.Visible = ckFecha2.Checked

    End Sub
    Private Sub Filtrar2()
        Dim OrdenFilas, Fecha As String
        If bloqueo Then Exit Sub
        If ckFecha2.Checked Then
            ' BETWEEN includes both bounds, and the dates go into the SQL as quoted day/month/year
            ' text.
            Fecha = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yyyy") & "' "
        Else
            Fecha = ""
        End If
        If ckSubOrdenes2.Checked Then

            ' With sub-orders, the order and its sub-orders ("S" + nOrden + "/" + two digits)
            ' match. Single quotes are doubled so the value stays inside the SQL literal.
            OrdenFilas = " AND (Albaranes.NOrden = '" & Replace(nOrden, "'", "''") & "' OR Albaranes.NOrden LIKE 'S" & Replace(nOrden, "'", "''") & "/%')"
        Else
            ' Without sub-orders, only rows whose order number matches exactly are listed.
            OrdenFilas = " AND Albaranes.NOrden = '" & Replace(nOrden, "'", "''") & "'"
        End If

        ' Every fragment begins with " AND" so it can follow "where 1=1"; for example, nOrden
        ' "120" with sub-orders gives " AND (Albaranes.NOrden = '120' OR Albaranes.NOrden LIKE
        ' 'S120/%')".
        Filtro = Fecha & OrdenFilas
        RedibujaTabla2()
    End Sub


    Private Sub RedibujaTabla2()
        Dim dsDatos As New DataSet, Cadena As String
        Dim sumaCantidad, sumaImporte, sumaImporteNeto As Double
        ' The sorter is detached while rows are added so the list is not re-sorted on each Add,
        ' then reattached at the end.
        tabla.ListViewItemSorter = Nothing
        tabla.BeginUpdate()
        ' Identical lines within one note (same reference, concept, prices, discounts, invoice and
        ' archive flag) merge into one row; Cantidad subtracts returns per line before summing, so
        ' lines of 5 and 5 with 2 returned give 8.
        Cadena = "SELECT  Albaranes.NAlbaran, DetalleAlbaran.Referencia, DetalleAlbaran.Concepto, Sum(DetalleAlbaran.Cantidad-DetalleAlbaran.Abono) As Cantidad, DetalleAlbaran.Precio, DetalleAlbaran.Dto,  Sum(DetalleAlbaran.Importe) As Importe,DetalleAlbaran.neto,DetalleAlbaran.dtoNeto,Sum(DetalleAlbaran.ImporteNeto) AS ImporteNeto,Albaranes.NFactura,Albaranes.Archivado  FROM Albaranes INNER JOIN DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran where 1=1 " & Filtro & "  group by Albaranes.nalbaran,referencia,concepto,precio,dto,neto,dtoneto,NFactura,Archivado"
        ConsultaSQL(Cadena, dsDatos)
        tabla.Items.Clear()

        ' Rows whose net quantity is zero or below are neither listed nor added to the totals.
        For Each Fila As DataRow In dsDatos.Tables(0).Rows
            With Fila
                'si cantidad negativa saltar fila
                If ModuloComun.ExtraeCampo(.Item("Cantidad"), 0) > 0 Then
                    'abrimos fila y lo que queramos
                    tabla.Items.Add(ModuloComun.ExtraeCampo(.Item("NAlbaran"), ""))

                    ' Sub-item order is fixed: 1 Referencia, 2 Concepto, 3 Cantidad, 4 Precio, 5
                    ' Neto, 6 Dto, 7 DtoNeto, 8 Importe, 9 ImporteNeto, 10 NFactura; adding a
                    ' column here shifts the indexes used elsewhere.
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(.Item("Referencia"), ""))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(.Item("Concepto"), ""))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(.Item("Cantidad"), ""))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(Format(ModuloComun.ExtraeCampo(.Item("Precio"), ""), "#,##0.00"))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(Format(ModuloComun.ExtraeCampo(.Item("neto"), ""), "#,##0.00"))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(.Item("Dto"), ""))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(.Item("DtoNeto"), ""))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(Format(ModuloComun.ExtraeCampo(.Item("Importe"), ""), "#,##0.00"))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(Format(ModuloComun.ExtraeCampo(.Item("ImporteNeto"), ""), "#,##0.00"))
                    tabla.Items(tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(.Item("NFactura"), ""))
                    ' The archived flag is kept as "SI" or "NO" in Tag, where btnVer_Click reads
                    ' it back.
                    tabla.Items(tabla.Items.Count - 1).Tag = IIf(ModuloComun.ExtraeCampo(.Item("Archivado"), False) = True, "SI", "NO")
                    ' Totals add the numeric field values, not the formatted text shown in the
                    ' row.
                    sumaCantidad += ModuloComun.ExtraeCampo(.Item("Cantidad"), 0)
                    sumaImporte += ModuloComun.ExtraeCampo(.Item("Importe"), 0)
                    sumaImporteNeto += ModuloComun.ExtraeCampo(.Item("ImporteNeto"), 0)
                End If

            End With

        Next

        'Mostramos los totales
        lbTotalCant.Text = Format(sumaCantidad, "#,##0.00")
        lbTotalImp.Text = Format(sumaImporte, "#,##0.00")
        lbTotalImpNeto.Text = Format(sumaImporteNeto, "#,##0.00")
        tabla.EndUpdate()
        ' Restoring the sorter re-applies the last chosen sort to the new rows.
        tabla.ListViewItemSorter = OrdenarFilas

    End Sub

    Private Sub rbResumen2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        muestraColumnas()
    End Sub
    Private Sub rbNoValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoValorado.CheckedChanged
        muestraColumnas()
    End Sub
    Private Sub rbValoradoPVP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoPVP.CheckedChanged
        muestraColumnas()
    End Sub
    Private Sub rbValoradoNeto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoNeto.CheckedChanged
        muestraColumnas()
    End Sub
    Private Sub muestraColumnas()
        ' The totals panel is shown while any valued mode is selected.
        If rbValorado.Checked Then
            pTotales.Visible = True
        Else
            pTotales.Visible = False
        End If
        If rbNoValorado.Checked Then

            ' Non-valued mode hides columns 4 to 9, leaving note, reference, concept, quantity and
            ' invoice, and returns before the other branches.
            tabla.Columns(4).Width = 0
            tabla.Columns(5).Width = 0
            tabla.Columns(6).Width = 0
            tabla.Columns(7).Width = 0
            tabla.Columns(8).Width = 0
            tabla.Columns(9).Width = 0
            Exit Sub
        End If
        If rbValoradoPVP.Checked Then
            ' PVP mode shows price, discount and amount and hides their net counterparts and the
            ' net total label.
            tabla.Columns(4).Width = 80
            tabla.Columns(5).Width = 0
            tabla.Columns(6).Width = 60
            tabla.Columns(7).Width = 0
            tabla.Columns(8).Width = 100
            tabla.Columns(9).Width = 0
            lbTotalImpNeto.Visible = False

        ElseIf rbValoradoNeto.Checked Then
            ' Net mode shows the net price, net discount and net amount columns instead.
            tabla.Columns(4).Width = 0
            tabla.Columns(5).Width = 80
            tabla.Columns(6).Width = 0
            tabla.Columns(7).Width = 60
            tabla.Columns(8).Width = 0
            tabla.Columns(9).Width = 100
            lbTotalImpNeto.Visible = True

        End If


    End Sub


    Private Sub frmMaterialesPorOrden_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar2()
    End Sub

    Private Sub rbValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValorado.CheckedChanged
        ' Turning on the valued mode selects PVP by default, and that change runs muestraColumnas
        ' through its own handler; turning it off clears both sub-options.
        If rbValorado.Checked Then
            pValorado.Enabled = True
            rbValoradoPVP.Checked = True
        Else
            pValorado.Enabled = False
            rbValoradoPVP.Checked = False
            rbValoradoNeto.Checked = False
        End If
    End Sub
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub

    Private OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Customer and order text copied into every printed row.
    ''' </summary>
    Public orden, cliente As String

    ''' <summary>
    ''' Abre el albarán de la línea elegida.
    ''' </summary>
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        ' With no row selected the button does nothing.
        If tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim Elegido As ListViewItem = tabla.SelectedItems(0)
        Dim f As New frmDetalleAlbaran
        f.NAlbaran = Elegido.Text
        f.WindowState = FormWindowState.Maximized
        ' The flags come from the row itself: Tag for archived, and a non-empty invoice column
        ' (index 10) for invoiced.
        f.Archivado = (Elegido.Tag = "SI")
        f.Facturado = (Elegido.SubItems(10).Text <> "")
        Principal.AbrirForm(f, "Albarán " & Elegido.Text)
    End Sub

    ''' <summary>
    ''' Imprime los materiales de la orden, valorados a PVP o a neto según la opción elegida, o sin
    ''' valorar.
    ''' </summary>
    Private Sub Imprimir()
        Dim Datos As New DatosImp
        Dim Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim Fechas As String = ""
        ' Fechas stays empty when no date range is applied, so the report shows no period.
        If ckFecha2.Checked Then Fechas = "Del " & dtDesde2.Value.ToShortDateString & " al " & dtHasta2.Value.ToShortDateString

        ' tabla columns: Albarán, Ref., Concepto, Cant., Precio, Neto, Desc., Dto. N., Imp., Imp. Neto, Factura.
        For Each Linea As ListViewItem In tabla.Items
            ' Rows come from the list as displayed, so they follow its current sort and exclude
            ' skipped quantities; hidden columns still hold their values and are passed as well.
            Datos.ResumenOrden.AddResumenOrdenRow(nOrden, Linea.SubItems(3).Text, Linea.SubItems(1).Text, Linea.SubItems(2).Text, Fechas, TextoNumerico(Linea.SubItems(5).Text, 0), TextoNumerico(Linea.SubItems(9).Text, 0), TextoNumerico(Linea.SubItems(4).Text, 0), TextoNumerico(Linea.SubItems(8).Text, 0), 0, 0, "Materiales", cliente, orden, Linea.Text)
        Next

        ' The report layout follows the radio choice, with the unvalued layout when neither valued
        ' option is checked.
        If rbValoradoPVP.Checked Then
            Informe = New ResumenOrdenPVP
        ElseIf rbValoradoNeto.Checked Then
            Informe = New ResumenOrden
        Else
            Informe = New ResumenOrdenSinValorar
        End If
        ' Every layout receives the same dataset; only the layout decides which values appear.
        Informe.SetDataSource(Datos)

        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        ' The preview is modal, so this form waits until it is closed.
        Pantalla.ShowDialog()
    End Sub
End Class
