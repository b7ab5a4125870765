''' <summary>
''' Shows the delivery notes (albaranes) of the order held in nOrden, either as one row per note or
''' as their grouped lines, with totals, and opens or prints them. Load and btnFiltrar both call
''' Filtrar2, which builds the shared SQL fragment Filtro and then calls RedibujaTabla2 to refill
''' tabla3 (notes) and tabla4 (lines). The radio buttons only call muestraColumnas, which shows or
''' hides lists and amount columns without querying again. btnVer opens the selected note, and
''' Imprimir sends the rows of tabla4 to a report. nOrden is read on Load, so it must be set before
''' the form is shown.
''' </summary>
Public Class frmAlbaranesPorOrden
    Public nOrden As String
    'Evita el Bucle Infinito en el Filtrado
    Dim bloqueo As Boolean
    ''' <summary>
    ''' Starts with " AND" and is appended after "where 1=1" in each of the three queries, so the
    ''' SQL stays valid whatever it holds.
    ''' </summary>
    Dim Filtro As String
    Dim Filtro2 As String
    ''' <summary>
    ''' One sorter instance is shared by both lists. It is detached while a list is refilled and
    ''' attached again afterwards.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' These are read only by Imprimir, as report fields.
    ''' </summary>
    Public Cliente As String, Orden As String

    Public Sub New()
        InitializeComponent()
        ' btnVer_Click has no Handles clause and is wired here. The double-clicks on both lists
        ' reach it through PerformClick.
        AddHandler btnVer.Click, AddressOf btnVer_Click
    End Sub

    Private Sub frmFacturasPorOrden_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fills both lists on opening with the default filter options.
        Filtrar2()
    End Sub
    'Botones
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub ckFecha2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFecha2.CheckedChanged
        ' Only shows or hides the date pickers. The range takes effect on the next Filtrar2.
        pFecha.Visible = ckFecha2.Checked
    End Sub
    ''' <summary>
    ''' Changes to the filter checkboxes have no effect until this runs from Load or btnFiltrar. The
    ''' order condition is always present, and the date condition is added only when ckFecha2 is
    ''' checked.
    ''' </summary>
    Private Sub Filtrar2()
        Dim StrFiltro As String, StrFiltroO As String
        If bloqueo = True Then
            Exit Sub
        End If
        If ckFecha2.Checked = True Then
            ' The dates go in as quoted day/month/year text and BETWEEN includes both ends, so
            ' notes on either boundary day are listed.
            StrFiltro = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yyyy") & "' "
        Else
            StrFiltro = ""
        End If
        If ckSubOrdenes2.Checked = True Then
            ' With sub-orders, the order and its sub-orders ("S" + nOrden + "/" + two digits)
            ' match. Quotes are doubled so an apostrophe in nOrden cannot end the literal.
            StrFiltroO = " AND (Albaranes.NOrden = '" & Replace(nOrden, "'", "''") & "' OR Albaranes.NOrden LIKE 'S" & Replace(nOrden, "'", "''") & "/%')"
        Else
            ' For example, nOrden 125 gives " AND Albaranes.NOrden = '125'", which leaves out a
            ' sub-order such as S125/01.
            StrFiltroO = " AND Albaranes.NOrden = '" & Replace(nOrden, "'", "''") & "'"
        End If
        ' The date condition comes before the order condition. Both refer only to Albaranes
        ' columns, so the fragment fits every query that joins Albaranes.
        Filtro = StrFiltro & StrFiltroO
        RedibujaTabla2()
    End Sub
    ''' <summary>
    ''' Runs two queries with the same Filtro. The first gives one row per note in tabla3 and the
    ''' total base amount. The second gives grouped note lines in tabla4 with totals of quantity,
    ''' amount and net amount.
    ''' </summary>
    Private Sub RedibujaTabla2()
        Dim t As String
        Dim dsTabla As New DataSet, registros As IEnumerator, Fila As DataRow
        Dim cont1 As Double, cont2 As Double, cont3 As Double, cont4 As Double
        ' Detaching the sorter keeps the list from re-sorting on every Add during the refill.
        tabla3.ListViewItemSorter = Nothing
        tabla3.BeginUpdate()
        t = " SELECT  Albaranes.NAlbaran,Albaranes.Validado, Albaranes.Fecha, Clientes.Nombre, Albaranes.BaseImponible,Albaranes.NFactura,Albaranes.Archivado " & _
               " FROM Albaranes INNER JOIN  Clientes ON Albaranes.NCliente = Clientes.NCliente where 1=1 " & Filtro & "  order by albaranes.nalbaran "
        ConsultaSQL(t, dsTabla)
        tabla3.Items.Clear()
        registros = dsTabla.Tables(0).Rows.GetEnumerator
        Do While registros.MoveNext
            Fila = registros.Current
            ' tabla3 columns are note, date, customer, base amount and invoice. The invoice must
            ' stay last because btnVer reads the last subitem.
            With tabla3.Items.Add(ExtraeCampo(Fila("Nalbaran"), "")).subitems
                .add(ExtraeCampo(Fila("Fecha"), ""))
                .add(ExtraeCampo(Fila("Nombre"), ""))
                .add(ExtraeCampo(Fila("BaseImponible"), ""))
                .add(ExtraeCampo(Fila("NFactura"), ""))
            End With

            ' btnVer reads this "SI"/"NO" tag to mark the opened note as archived.
            tabla3.Items.Item(tabla3.Items.Count - 1).Tag = IIf(ExtraeCampo(Fila("Archivado"), False) = True, "SI", "NO")

            ' Validated notes are drawn green and the rest pink. tabla4 uses the same colours.
            If ExtraeCampo(Fila("Validado"), False) Then
                tabla3.Items.Item(tabla3.Items.Count - 1).BackColor = Color.PaleGreen
            Else
                tabla3.Items.Item(tabla3.Items.Count - 1).BackColor = Color.LightPink
            End If
            ' Summed from the raw field rather than from the text shown in the list.
            cont4 = cont4 + ExtraeCampo(Fila("BaseImponible"), 0)
        Loop
        lbTotalImporte.Text = Format(cont4, "#,##0.00")
        tabla3.EndUpdate()
        tabla3.ListViewItemSorter = OrdenarFilas
        tabla4.ListViewItemSorter = Nothing
        tabla4.BeginUpdate()
        ' This merges DetalleAlbaran with DetalleAlbaran2 (Operario shown as Concepto). Lines of
        ' one albarán with the same reference, concept, prices and discounts are grouped and
        ' summed, so quantities 2 and 3 appear as one line of 5. UNION ALL keeps rows that are
        ' identical in every column before grouping.
        t = " Select nalbaran,validado, referencia,concepto,sum(cantidad) as cantidad,precio,dto,sum(importe) as importe,neto,dtoNeto,sum(ImporteNeto) As "
        t = t & "ImporteNeto,NFactura,Archivado from (SELECT     Albaranes.Validado,Albaranes.NAlbaran, DetalleAlbaran.Referencia, "
        t = t & "DetalleAlbaran.Concepto, DetalleAlbaran.Cantidad, DetalleAlbaran.Precio, DetalleAlbaran.Dto,  DetalleAlbaran.Importe,"
        t = t & "DetalleAlbaran.neto,DetalleAlbaran.dtoNeto,DetalleAlbaran.ImporteNeto,Albaranes.NFactura,Albaranes.Archivado  FROM Albaranes INNER JOIN "
        t = t & "DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran where 1=1 "
        ' Filtro names Albaranes.Fecha and Albaranes.NOrden, which both inner selects can use
        ' because each one joins Albaranes.
        t = t & Filtro
        t = t & "  union all SELECT Albaranes.Validado, Albaranes.NAlbaran, DetalleAlbaran2.Referencia, "
        t = t & "DetalleAlbaran2.Operario AS Concepto, DetalleAlbaran2.Cantidad, DetalleAlbaran2.Precio, "
        t = t & " DetalleAlbaran2.Dto, DetalleAlbaran2.Importe,DetalleAlbaran2.neto,DetalleAlbaran2.dtoNeto,DetalleAlbaran2.ImporteNeto,Albaranes.NFactura,Albaranes.Archivado "
        t = t & " FROM Albaranes INNER JOIN  DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran where 1=1 "
        t = t & Filtro
        t = t & ") as t1 "
        ' Validado, NFactura and Archivado come from Albaranes, so they have one value per note
        ' and do not split the lines of a note into more groups.
        t = t & " group by validado,nalbaran,referencia,concepto,precio,dto,neto,dtoneto,NFactura,Archivado"
        ConsultaSQL(t, dsTabla)
        tabla4.Items.Clear()
        registros = dsTabla.Tables(0).Rows.GetEnumerator
        Do While registros.MoveNext
            Fila = registros.Current
            ' The subitem order here must match the column indexes used by muestraColumnas and
            ' Imprimir. NFactura is added last for btnVer.
            tabla4.Items.Add(ExtraeCampo(Fila("NAlbaran"), ""))
            With tabla4.Items.Item(tabla4.Items.Count - 1).SubItems
                .Add(ExtraeCampo(Fila("Referencia"), ""))
                .Add(ExtraeCampo(Fila("Concepto"), ""))
                .Add(ExtraeCampo(Fila("Cantidad"), ""))
            End With

            ' Prices and amounts are shown as formatted text. Discounts are kept as the raw field.
            tabla4.Items.Item(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila("Precio"), ""), "#,##0.00"))
            tabla4.Items.Item(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila("neto"), ""), "#,##0.00"))
            tabla4.Items.Item(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Dto"), ""))
            tabla4.Items.Item(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("DtoNeto"), ""))
            tabla4.Items.Item(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila("Importe"), ""), "#,##0.00"))
            tabla4.Items.Item(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila("ImporteNeto"), ""), "#,##0.00"))
            tabla4.Items.Item(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("NFactura"), ""))

            tabla4.Items.Item(tabla4.Items.Count - 1).Tag = IIf(ExtraeCampo(Fila("Archivado"), False) = True, "SI", "NO")

            If ExtraeCampo(Fila("Validado"), False) Then
                tabla4.Items.Item(tabla4.Items.Count - 1).BackColor = Color.PaleGreen
            Else
                tabla4.Items.Item(tabla4.Items.Count - 1).BackColor = Color.LightPink
            End If
            ' The three totals add every grouped row, so the lines of all listed notes count
            ' together.
            cont1 = cont1 + ExtraeCampo(Fila("Cantidad"), 0)
            cont2 = cont2 + ExtraeCampo(Fila("Importe"), 0)
            cont3 = cont3 + ExtraeCampo(Fila("ImporteNeto"), 0)
        Loop
        lbTotalCant.Text = Format(cont1, "#,##0.00")
        lbTotalImp.Text = Format(cont2, "#,##0.00")
        lbTotalImpNeto.Text = Format(cont3, "#,##0.00")
        tabla4.EndUpdate()
        tabla4.ListViewItemSorter = OrdenarFilas
    End Sub
    Private Sub rbDesglose2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDesglose2.CheckedChanged
    End Sub
    Private Sub rbResumen2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbResumen2.CheckedChanged
        muestraColumnas()
    End Sub
    Private Sub ckSubOrdenes2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSubOrdenes2.CheckedChanged

    End Sub


    Private Sub DateTimePicker2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde2.ValueChanged
    End Sub


    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta2.ValueChanged
    End Sub

    Private Sub TabControl1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged


    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbValoradoPVP.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNoValorado.CheckedChanged
        muestraColumnas()
    End Sub
    ''' <summary>
    ''' Hides columns by setting their width to 0 rather than removing them, so column and subitem
    ''' indexes stay fixed. PVP shows Precio (4), Desc. (6) and Imp. (8). Neto shows Neto (5), Dto.
    ''' N. (7) and Imp. Neto (9). Column 3 of tabla3 is the base amount.
    ''' </summary>
    Private Sub muestraColumnas()
        ' With the summary option only tabla3 is seen. btnVer picks its list from this visibility.
        If rbResumen2.Checked = True Then
            tabla4.Visible = False
        Else
            tabla4.Visible = True
        End If
        If rbValorado.Checked = True Then
            ' The totals panel is shown only when the valued option is checked.
            pTotales.Visible = True
        Else
            pTotales.Visible = False
        End If

        ' With no valuation, every price, discount and amount column is hidden in both lists.
        If rbNoValorado.Checked = True Then
            tabla4.Columns(4).Width = 0
            tabla4.Columns(5).Width = 0
            tabla4.Columns(6).Width = 0
            tabla4.Columns(7).Width = 0
            tabla4.Columns(8).Width = 0
            tabla3.Columns(3).Width = 0
            tabla4.Columns(9).Width = 0
        Else
            If rbValoradoPVP.Checked = True Then
                tabla4.Columns(4).Width = 80
                tabla4.Columns(5).Width = 0
                tabla4.Columns(6).Width = 60
                tabla4.Columns(7).Width = 0
                tabla4.Columns(8).Width = 100
                tabla4.Columns(9).Width = 0
                tabla3.Columns(3).Width = 100
            Else
                If rbValoradoNeto.Checked = True Then
                    tabla4.Columns(4).Width = 0
                    tabla4.Columns(5).Width = 80
                    tabla4.Columns(6).Width = 0
                    tabla4.Columns(7).Width = 60
                    tabla4.Columns(8).Width = 0
                    tabla4.Columns(9).Width = 100
                    tabla3.Columns(3).Width = 100
                End If
            End If
        End If
    End Sub

    Private Sub frmAlbaranesPorOrden_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the title-bar box stays off and btnCerrar is the way to close.
        Me.ControlBox = False
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbValoradoNeto.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar2()
    End Sub

    Private Sub rbValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbValorado.CheckedChanged
        ' Checking the valued option picks PVP by default. Unchecking it clears both sub-options,
        ' whose CheckedChanged handlers then call muestraColumnas again.
        If rbValorado.Checked = True Then
            pValorado.Enabled = True
            rbValoradoPVP.Checked = True
        Else
            pValorado.Enabled = False
            rbValoradoPVP.Checked = False
            rbValoradoNeto.Checked = False
        End If

    End Sub

    Private Sub pValorado_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pValorado.Paint

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub

    Private Sub tabla4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabla4.DoubleClick
        btnVer.PerformClick()
    End Sub

    Private Sub tabla3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabla3.DoubleClick
        btnVer.PerformClick()
    End Sub

    ''' <summary>
    ''' Abre el albarán elegido en la lista que se ve: el resumen (tabla3) o el desglose (tabla4).
    ''' </summary>
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens from whichever list is visible. If nothing is selected, nothing opens.
        Dim Lista As ListView = IIf(tabla4.Visible, tabla4, tabla3)
        If Lista.SelectedItems.Count = 0 Then Exit Sub
        Dim Elegido As ListViewItem = Lista.SelectedItems(0)
        Dim f As New frmDetalleAlbaran
        f.NAlbaran = Elegido.Text
        f.WindowState = FormWindowState.Maximized
        ' Compared with the "SI"/"NO" tag set when the list was filled.
        f.Archivado = (Elegido.Tag = "SI")
        ' The invoice number is the last column of both lists.
        f.Facturado = (Elegido.SubItems(Elegido.SubItems.Count - 1).Text <> "")
        Principal.AbrirForm(f, "Albarán " & Elegido.Text)
    End Sub

    ''' <summary>
    ''' Imprime las líneas de los albaranes de la lista, valoradas a PVP o a neto según la opción
    ''' elegida, o sin valorar.
    ''' </summary>
    Private Sub Imprimir()
        Dim Datos As New DatosImp
        Dim Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim Fechas As String = ""
        ' Empty when the date filter is off, so the report shows no period.
        If ckFecha2.Checked Then Fechas = "Del " & dtDesde2.Value.ToShortDateString & " al " & dtHasta2.Value.ToShortDateString

        ' tabla4 columns: Albarán, Ref., Concepto, Cant., Precio, Neto, Desc., Dto. N., Imp., Imp. Neto, Factura.
        For Each Linea As ListViewItem In tabla4.Items
            ' Each row of tabla4 becomes one report row: order, quantity (3), reference (1),
            ' concept (2), period, then net (5), net amount (9), price (4) and amount (8). These
            ' are parsed back from the displayed text, with 0 as the fallback. The rows follow the
            ' last filter, whichever list is visible.
            Datos.ResumenOrden.AddResumenOrdenRow(nOrden, Linea.SubItems(3).Text, Linea.SubItems(1).Text, Linea.SubItems(2).Text, Fechas, TextoNumerico(Linea.SubItems(5).Text, 0), TextoNumerico(Linea.SubItems(9).Text, 0), TextoNumerico(Linea.SubItems(4).Text, 0), TextoNumerico(Linea.SubItems(8).Text, 0), 0, 0, "Albarán", Cliente, Orden, Linea.Text)
        Next

        ' The report layout follows the valuation option. With neither PVP nor net, the unvalued
        ' layout is used.
        If rbValoradoPVP.Checked Then
            Informe = New ResumenOrdenPVP
        ElseIf rbValoradoNeto.Checked Then
            Informe = New ResumenOrden
        Else
            Informe = New lstResumenAlbOrdenesNV
        End If
        Informe.SetDataSource(Datos)

        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        ' The preview is modal, so the form waits until it is closed.
        Pantalla.ShowDialog()
    End Sub
End Class
