''' <summary>
''' Shows the delivery notes of one order, given in nOrden, and lets the user view, archive or print
''' them. Filtrar2 builds a SQL filter from nOrden and an optional date range, and RedibujaTabla2
''' uses it to fill two lists: tabla3 with one row per note and tabla4 with the note lines.
''' muestraColumnas decides which list, totals and price columns are visible from the summary/detail
''' and valuation options. Opening a note, archiving and printing read back the rows already loaded,
''' relying on their column order and on the Tag that holds the archived flag.
''' </summary>
Public Class frmAlbaranesReparacion
    ''' <summary>
    ''' Order number that every query filters on; Load queries at once, so the caller must set it
    ''' before showing the form.
    ''' </summary>
    Public nOrden As String
    ''' <summary>
    ''' While True, Filtrar2 returns without building a filter or reloading the lists.
    ''' </summary>
    Dim bloqueo As Boolean
    ''' <summary>
    ''' SQL fragment that RedibujaTabla2 appends after "where 1=1" in every query; each part begins
    ''' with " AND" so it can follow that clause directly.
    ''' </summary>
    Dim Filtro As String
    Dim Filtro2 As String
    ''' <summary>
    ''' One sorter shared by both lists; it is detached while a list is refilled and attached again
    ''' afterwards.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Cliente and Orden are copied into every row that Imprimir sends to the report.
    ''' </summary>
    Public Cliente As String
    Public Orden As String

    Public Sub New()
        InitializeComponent()
        ' btnVer_Click has no Handles clause, so it is wired here; the double-click handlers of
        ' both lists reach it through PerformClick.
        AddHandler btnVer.Click, AddressOf btnVer_Click
    End Sub

    Private Sub frmFacturasPorOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' First load uses nOrden with no date range unless ckFecha2 starts checked.
        Filtrar2()
    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ckFecha2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFecha2.CheckedChanged
        ' Only shows or hides the date pickers; the range takes effect on the next Filtrar2, from
        ' Load or btnFiltrar.
        pFecha.Visible = ckFecha2.Checked
    End Sub

    Private Sub Filtrar2()
        Dim xRes As String, xFecha As String
        If bloqueo Then Exit Sub
        If ckFecha2.Checked Then
            ' The dates are written as day/month/year text inside the SQL, and BETWEEN includes
            ' both ends.
            xFecha = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yyyy") & "' "
        Else
            xFecha = ""
        End If

        ' Quotes are doubled so that an order number containing an apostrophe stays inside the
        ' literal, e.g. O'5 becomes 'O''5'.
        xRes = " AND Albaranes.NOrden = '" & Replace(nOrden, "'", "''") & "'"
        Filtro = xFecha & xRes
        RedibujaTabla2()
    End Sub

    Private Sub RedibujaTabla2()
        Dim oTotal As Double
        Dim TotalCant As Double, TotalImporte As Double, TotalImpNeto As Double
        Dim cad As String
        Dim DS As New DataSet
        ' With a sorter attached, the ListView re-sorts on every insertion, so it is removed
        ' during the refill and restored at the end.
        tabla3.ListViewItemSorter = Nothing
        tabla3.BeginUpdate()
        ' Header query: one row per delivery note with its client name, base amount and invoice
        ' number.
        cad = " SELECT  Albaranes.NAlbaran,Albaranes.Validado, Albaranes.Fecha, Clientes.Nombre, Albaranes.BaseImponible,Albaranes.NFactura,Albaranes.Archivado " & _
            " FROM Albaranes INNER JOIN " & _
            " Clientes ON Albaranes.NCliente = Clientes.NCliente where 1=1 " & Filtro & _
             "  order by albaranes.nalbaran "
        Call ConsultaSQL(cad, DS)
        tabla3.Items.Clear()
        For Each fila As DataRow In DS.Tables(0).Rows
            ' tabla3 columns are number, date, client, base and invoice; the invoice must stay
            ' last because btnVer_Click reads the last subitem.
            tabla3.Items.Add(ExtraeCampo(fila("Nalbaran"), "")).subitems.add(ExtraeCampo(fila("Fecha"), ""))
            tabla3.Items(tabla3.Items.Count - 1).subitems.add(ExtraeCampo(fila("Nombre"), ""))
            tabla3.Items(tabla3.Items.Count - 1).subitems.add(ExtraeCampo(fila("BaseImponible"), ""))
            tabla3.Items(tabla3.Items.Count - 1).subitems.add(ExtraeCampo(fila("NFactura"), ""))
            ' The Tag holds "SI" or "NO" for the archived flag, which btnVer_Click compares with
            ' "SI".
            tabla3.Items(tabla3.Items.Count - 1).tag = IIf(ExtraeCampo(fila("Archivado"), False) = True, "SI", "NO")
            ' Validated notes are shown green, the rest pink; tabla4 lines use the same colours.
            If ExtraeCampo(fila("Validado"), False) Then
                tabla3.Items(tabla3.Items.Count - 1).BackColor = Color.PaleGreen
            Else
                tabla3.Items(tabla3.Items.Count - 1).BackColor = Color.LightPink
            End If
            ' Sum of the base amounts of all listed notes, shown under the summary list.
            oTotal += ExtraeCampo(fila("BaseImponible"), 0)
        Next
        lbTotalImporte.Text = Format(oTotal, "#,##0.00")
        tabla3.EndUpdate()
        tabla3.ListViewItemSorter = OrdenarFilas
        tabla4.ListViewItemSorter = Nothing
        tabla4.BeginUpdate()
        ' UNION ALL keeps rows identical in every column for the SUM. Grouping then merges lines
        ' with equal reference, concept, prices and discounts. For example, lines of 2 and 3 units
        ' at the same price become one row of 5.
        cad = " Select nalbaran,validado, referencia,concepto,sum(cantidad) as cantidad,precio,dto,sum(importe) as importe,neto,dtoNeto,sum(ImporteNeto) As ImporteNeto,NFactura,Archivado from (" & _
            "SELECT     Albaranes.Validado,Albaranes.NAlbaran, DetalleAlbaran.Referencia, DetalleAlbaran.Concepto, DetalleAlbaran.Cantidad, DetalleAlbaran.Precio, " & _
                "DetalleAlbaran.Dto,  DetalleAlbaran.Importe,DetalleAlbaran.neto,DetalleAlbaran.dtoNeto,DetalleAlbaran.ImporteNeto,Albaranes.NFactura,Albaranes.Archivado  " & _
            "FROM Albaranes INNER JOIN " & _
                "DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran where 1=1 " & Filtro & _
            "  union all " & _
            "SELECT Albaranes.Validado, Albaranes.NAlbaran, DetalleAlbaran2.Referencia, DetalleAlbaran2.Operario AS Concepto, DetalleAlbaran2.Cantidad, DetalleAlbaran2.Precio, " & _
            " DetalleAlbaran2.Dto, DetalleAlbaran2.Importe,DetalleAlbaran2.neto,DetalleAlbaran2.dtoNeto,DetalleAlbaran2.ImporteNeto,Albaranes.NFactura,Albaranes.Archivado  " & _
            "FROM Albaranes INNER JOIN  " & _
                "DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran where 1=1 " & Filtro & ") as t1  " & _
            "group by validado,nalbaran,referencia,concepto,precio,dto,neto,dtoneto,NFactura,Archivado"

        Call ConsultaSQL(cad, DS)
        tabla4.Items.Clear()
        For Each fila As DataRow In DS.Tables(0).Rows
            ' tabla4 has 11 columns: note, reference, concept, quantity, price, net price,
            ' discount, net discount, amount, net amount and invoice; muestraColumnas and Imprimir
            ' use these index positions.
            tabla4.Items.Add(ExtraeCampo(fila("NAlbaran"), ""))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(ExtraeCampo(fila("Referencia"), ""))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(ExtraeCampo(fila("Concepto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(ExtraeCampo(fila("Cantidad"), ""))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(Format(ExtraeCampo(fila("Precio"), ""), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(Format(ExtraeCampo(fila("neto"), ""), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(ExtraeCampo(fila("Dto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(ExtraeCampo(fila("DtoNeto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(Format(ExtraeCampo(fila("Importe"), ""), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(Format(ExtraeCampo(fila("ImporteNeto"), ""), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).subitems.Add(ExtraeCampo(fila("NFactura"), ""))
            tabla4.Items(tabla4.Items.Count - 1).tag = IIf(ExtraeCampo(fila("Archivado"), False) = True, "SI", "NO")
            If ExtraeCampo(fila("Validado"), False) Then
                tabla4.Items(tabla4.Items.Count - 1).BackColor = Color.PaleGreen
            Else
                tabla4.Items(tabla4.Items.Count - 1).BackColor = Color.LightPink
            End If
            ' Because the query already sums quantity and amounts per group, these totals equal
            ' the sums over the individual lines.
            TotalCant += ExtraeCampo(fila("Cantidad"), 0)
            TotalImporte += ExtraeCampo(fila("Importe"), 0)
            TotalImpNeto += ExtraeCampo(fila("ImporteNeto"), 0)
        Next

        lbTotalCant.Text = Format(TotalCant, "#,##0.00")
        lbTotalImp.Text = Format(TotalImporte, "#,##0.00")
        lbTotalImpNeto.Text = Format(TotalImpNeto, "#,##0.00")
        tabla4.EndUpdate()
        tabla4.ListViewItemSorter = OrdenarFilas
    End Sub

    Private Sub rbDesglose2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDesglose2.CheckedChanged
    End Sub

    Private Sub rbResumen2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbResumen2.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub ckSubOrdenes2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde2.ValueChanged
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta2.ValueChanged
    End Sub

    Private Sub TabControl1_TabIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoPVP.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoValorado.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub muestraColumnas()
        ' The summary view hides the detail list and shows the archive button, which works on the
        ' selection in tabla3.
        If rbResumen2.Checked Then
            tabla4.Visible = False
            btnArchivar.Visible = True
        Else
            tabla4.Visible = True
            btnArchivar.Visible = False
        End If

        ' Amount totals are shown only for a valued detail view; in summary or unvalued mode they
        ' stay hidden.
        If rbValorado.Checked Then
            If rbResumen2.Checked Then
                Label13.Visible = False
                lbTotalImpNeto.Visible = False
                lbTotalImp.Visible = False
                Panel6.Visible = False
            Else
                Panel6.Visible = True
                Label13.Visible = True
                lbTotalImpNeto.Visible = True
                lbTotalImp.Visible = True
            End If
        Else
            Label13.Visible = False
            lbTotalImpNeto.Visible = False
            lbTotalImp.Visible = False
            Panel6.Visible = False

        End If

        If rbNoValorado.Checked Then
            ' A width of 0 hides a column but keeps its data, so Imprimir still reads every value
            ' whatever the view.
            tabla4.Columns(4).Width = 0
            tabla4.Columns(5).Width = 0
            tabla4.Columns(6).Width = 0
            tabla4.Columns(7).Width = 0
            tabla4.Columns(8).Width = 0
            tabla3.Columns(3).Width = 0
            tabla4.Columns(9).Width = 0
        ElseIf rbValoradoPVP.Checked Then
            tabla4.Columns(4).Width = 80
            tabla4.Columns(5).Width = 0
            tabla4.Columns(6).Width = 60
            tabla4.Columns(7).Width = 0
            tabla4.Columns(8).Width = 100
            tabla4.Columns(9).Width = 0
            tabla3.Columns(3).Width = 100
            lbTotalImpNeto.Visible = False
        ElseIf rbValoradoNeto.Checked Then
            tabla4.Columns(4).Width = 0
            tabla4.Columns(5).Width = 80
            tabla4.Columns(6).Width = 0
            tabla4.Columns(7).Width = 60
            tabla4.Columns(8).Width = 0
            tabla4.Columns(9).Width = 100
            tabla3.Columns(3).Width = 100
            lbTotalImpNeto.Visible = True

        End If
    End Sub

    Private Sub frmAlbaranesPorOrden_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        '----- quita el botón de control de la ventana
        Me.ControlBox = False
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoNeto.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar2()
    End Sub
    Private Sub rbValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValorado.CheckedChanged
        ' Checking the valued option selects PVP by default, and that radio's handler then calls
        ' muestraColumnas; unchecking it clears both valuation choices.
        If rbValorado.Checked Then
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

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub
    Private Sub Archivar()
        If tabla3.SelectedItems.Count > 0 Then
            ' Nothing is written unless the user answers Yes.
            If MsgBox("¿Desea archivar los albaranes seleccionados?", vbYesNo + vbQuestion + vbCritical) = vbYes Then
                For i As Integer = 0 To tabla3.SelectedItems.Count - 1
                    ' Each selected note is updated with its own statement; the Tags in the list
                    ' keep their old value until the next Filtrar2.
                    Call EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NAlbaran='" & Replace(tabla3.SelectedItems(i).Text, "'", "''") & "'")
                Next
            End If
        End If
    End Sub



    ''' <summary>
    ''' Abre el albarán elegido en la lista que se ve: el resumen (tabla3) o el desglose (tabla4).
    ''' </summary>
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Whichever list is visible decides where the selection is read from: tabla4 in detail
        ' view, tabla3 in summary view.
        Dim Lista As ListView = IIf(tabla4.Visible, tabla4, tabla3)
        If Lista.SelectedItems.Count = 0 Then Exit Sub
        Dim Elegido As ListViewItem = Lista.SelectedItems(0)
        Dim f As New frmDetalleAlbaran
        f.NAlbaran = Elegido.Text
        f.WindowState = FormWindowState.Maximized
        ' The archived state comes from the Tag set when the list was filled, not from a new
        ' query.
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
        ' The period text is filled only when the date filter is active; otherwise the report gets
        ' an empty string.
        If ckFecha2.Checked Then Fechas = "Del " & dtDesde2.Value.ToShortDateString & " al " & dtHasta2.Value.ToShortDateString

        ' tabla4 columns: Albarán, Ref., Concepto, Cant., Precio, Neto, Desc., Dto. N., Imp., Imp. Neto, Factura.
        For Each Linea As ListViewItem In tabla4.Items
            ' Every line of tabla4 is sent, even when that list is hidden, in the order quantity,
            ' reference, concept, period, net price, net amount, price and amount; text is turned
            ' back into numbers with 0 as the default.
            Datos.ResumenOrden.AddResumenOrdenRow(nOrden, Linea.SubItems(3).Text, Linea.SubItems(1).Text, Linea.SubItems(2).Text, Fechas, TextoNumerico(Linea.SubItems(5).Text, 0), TextoNumerico(Linea.SubItems(9).Text, 0), TextoNumerico(Linea.SubItems(4).Text, 0), TextoNumerico(Linea.SubItems(8).Text, 0), 0, 0, "Albarán", Cliente, Orden, Linea.Text)
        Next

        ' The report class depends on the valuation option; any case other than PVP or net,
        ' including the unvalued one, uses the unvalued listing.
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
        ' The preview opens modally, so this method returns only after it is closed.
        Pantalla.ShowDialog()
    End Sub
End Class
