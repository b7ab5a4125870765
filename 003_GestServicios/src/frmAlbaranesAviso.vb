''' <summary>
''' Shows the Albaranes records for one order number (nOrden), optionally limited to a date range.
''' It shows them in two lists: tabla3 has one row per record, and tabla4 has one row per grouped
''' detail line. Filtrar2 builds the shared SQL fragment Filtro, and RedibujaTabla2 uses it to
''' refill both lists and their totals. The radio buttons only change which list, columns and totals
''' are visible, through muestraColumnas; they never run a query. Opening, archiving and printing
''' all read their values back from the list items, not from the database.
''' </summary>
Public Class frmAlbaranesAviso
    ''' <summary>
    ''' Order number that the caller must set before the form loads. Filtrar2 quotes it into every
    ''' query, so a later change only takes effect when the filter runs again.
    ''' </summary>
    Public nOrden As String
    ''' <summary>
    ''' While True, Filtrar2 returns at once and leaves Filtro and both lists as they are.
    ''' </summary>
    Private bloqueo As Boolean
    ''' <summary>
    ''' SQL fragment that always starts with " AND ". RedibujaTabla2 appends it after "where 1=1"
    ''' three times, so it may only name Albaranes columns.
    ''' </summary>
    Private Filtro As String
    Private Filtro2 As String
    ''' <summary>
    ''' One sorter shared by tabla3 and tabla4. It is taken off during each refill and put back
    ''' afterwards.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Cliente and Orden are used only as fixed values in every row that Imprimir builds.
    ''' </summary>
    Public Cliente As String
    Public Orden As String

    Public Sub New()
        InitializeComponent()
        ' btnVer_Click has no Handles clause, so this line is its only connection. Without it, the
        ' button and both double-click handlers would do nothing.
        AddHandler btnVer.Click, AddressOf btnVer_Click
    End Sub

    Private Sub frmFacturasPorOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        ' The first load queries with nOrden and the date check box as they stand at that moment.
        Filtrar2()

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub ckFecha2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFecha2.CheckedChanged
        ' This only shows or hides the date pickers. The range is applied the next time Filtrar2
        ' runs.
        pFecha.Visible = ckFecha2.Checked
    End Sub
    Private Sub Filtrar2()
        Dim Filtro0 As String
        Dim Filtro1 As String

        If bloqueo Then Exit Sub

        If ckFecha2.Checked Then
            ' Both dates are written as day/month/four-digit-year text, and BETWEEN includes both
            ' ends. The database must read that text day-first.
            Filtro1 = " AND Albaranes.Fecha BETWEEN '" & Format(Me.dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & _
            Format(Me.dtHasta2.Value, "dd/MM/yyyy") & "' "
        Else
            Filtro1 = ""

        End If

        ' Single quotes are doubled, so an order "A'1" becomes 'A''1' inside the literal.
        Filtro0 = " AND Albaranes.NOrden = '" & Replace(nOrden, "'", "''") & "'"


        ' Both parts begin with AND, so an empty date part still leaves valid SQL after "where
        ' 1=1".
        Filtro = Filtro1 & Filtro0

        RedibujaTabla2()

    End Sub
    Private Sub RedibujaTabla2()
        Dim rs As DataSet
        Dim FilaDS As DataRow
        Dim SQL As String

        Dim Total As Double
        Dim total0 As Double
        Dim total2 As Double
        Dim total3 As Double

        rs = New DataSet()

        ' With no sorter and BeginUpdate active, the ListView neither re-sorts nor repaints after
        ' each Add.
        tabla3.ListViewItemSorter = Nothing
        tabla3.BeginUpdate()

        SQL = " SELECT  Albaranes.NAlbaran,Albaranes.Validado, Albaranes.Fecha, Clientes.Nombre, Albaranes.BaseImponible,Albaranes.NFactura,Albaranes.Archivado  " & _
              "FROM Albaranes INNER JOIN  Clientes ON Albaranes.NCliente = Clientes.NCliente where 1=1 " & Filtro & _
                 "  order by albaranes.nalbaran "


        ' ConsultaSQL fills rs, and only Tables(0) is read afterwards.
        ConsultaSQL(SQL, rs)
        tabla3.Items.Clear()

        For Each FilaDS In rs.Tables(0).Rows


            ' Columns are added in the order number, date, client, base, invoice. The invoice
            ' number comes last, which btnVer_Click relies on.
            With tabla3.Items.Add(ExtraeCampo(FilaDS("Nalbaran"), ""))
                .subitems.add(ExtraeCampo(FilaDS("Fecha"), ""))
                .subitems.add(ExtraeCampo(FilaDS("Nombre"), ""))
                .subitems.add(ExtraeCampo(FilaDS("BaseImponible"), ""))
                .subitems.add(ExtraeCampo(FilaDS("NFactura"), ""))
                ' Tag holds "SI" or "NO", and btnVer_Click compares it with "SI". A null Archivado
                ' counts as "NO".
                .tag = IIf(ExtraeCampo(FilaDS("Archivado"), False) = True, "SI", "NO")

                ' Validated rows are green and all others pink; a null Validado counts as not
                ' validated.
                If ExtraeCampo(FilaDS("Validado"), False) Then _
                       .BackColor = Color.PaleGreen _
                Else .BackColor = Color.LightPink

                ' A null base adds 0, so bases of 100.5 and null give a total of 100.50.
                Total = Total + ExtraeCampo(FilaDS("BaseImponible"), 0)
            End With

        Next


        ' "#,##0.00" turns 1234.5 into "1,234.50", with separators taken from the current culture.
        lbTotalImporte.Text = Format(Total, "#,##0.00")

        tabla3.EndUpdate()
        tabla3.ListViewItemSorter = OrdenarFilas

        '-------------------------- TABLA 4

        tabla4.ListViewItemSorter = Nothing
        tabla4.BeginUpdate()

        ' Filtro is inserted into both UNION branches, so it may only reference Albaranes columns.
        ' UNION ALL keeps every row from the two detail tables before they are summed. The
        ' GROUP BY then adds quantities and amounts for lines that share reference, concept, price
        ' and discounts. A reference sold at two prices stays as two lines.
        SQL = " Select nalbaran,validado, referencia,concepto,sum(cantidad) as cantidad,precio,dto," & _
              "sum(importe) as importe,neto,dtoNeto,sum(ImporteNeto) As ImporteNeto,NFactura,Archivado" & _
              " from (" & _
              "SELECT     Albaranes.Validado,Albaranes.NAlbaran, DetalleAlbaran.Referencia, " & _
              "DetalleAlbaran.Concepto, DetalleAlbaran.Cantidad, DetalleAlbaran.Precio, DetalleAlbaran.Dto, " & _
              " DetalleAlbaran.Importe,DetalleAlbaran.neto,DetalleAlbaran.dtoNeto,DetalleAlbaran.ImporteNeto,Albaranes.NFactura,Albaranes.Archivado " & _
              " FROM Albaranes INNER JOIN " & _
              "DetalleAlbaran ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran where 1=1 " & _
               Filtro & _
              "  union all SELECT Albaranes.Validado, Albaranes.NAlbaran, DetalleAlbaran2.Referencia, DetalleAlbaran2.Operario AS Concepto, " & _
              "DetalleAlbaran2.Cantidad, DetalleAlbaran2.Precio, " & _
              " DetalleAlbaran2.Dto, DetalleAlbaran2.Importe,DetalleAlbaran2.neto,DetalleAlbaran2.dtoNeto,DetalleAlbaran2.ImporteNeto,Albaranes.NFactura,Albaranes.Archivado " & _
              " FROM Albaranes INNER JOIN " & _
                                    " DetalleAlbaran2 ON Albaranes.NAlbaran = DetalleAlbaran2.NAlbaran where 1=1 " & _
               Filtro & _
              ") as t1 " & _
              " group by validado,nalbaran,referencia,concepto,precio,dto,neto,dtoneto,NFactura,Archivado"

        ' The second query reuses the same rs and Filtro, so both lists always cover the same
        ' records.
        ConsultaSQL(SQL, rs)
        tabla4.Items.Clear()

        For Each FilaDS In rs.Tables(0).Rows


            tabla4.Items.Add(ExtraeCampo(FilaDS("NAlbaran"), ""))

            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(FilaDS("Referencia"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(FilaDS("Concepto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(FilaDS("Cantidad"), ""))
            ' Precio, neto, Importe and ImporteNeto are stored as formatted text. Imprimir reads
            ' these texts back through TextoNumerico, so their format must stay readable by it.
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(FilaDS("Precio"), ""), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(FilaDS("neto"), ""), "#,##0.00"))

            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(FilaDS("Dto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(FilaDS("DtoNeto"), ""))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(FilaDS("Importe"), ""), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(FilaDS("ImporteNeto"), ""), "#,##0.00"))
            tabla4.Items(tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(FilaDS("NFactura"), ""))
            ' Same "SI"/"NO" tag as tabla3, so btnVer_Click works on either list.
            tabla4.Items(tabla4.Items.Count - 1).Tag = IIf(ExtraeCampo(FilaDS("Archivado"), False) = True, "SI", "NO")


            If ExtraeCampo(FilaDS("Validado"), False) Then _
                   tabla4.Items(tabla4.Items.Count - 1).BackColor = Color.PaleGreen _
            Else tabla4.Items(tabla4.Items.Count - 1).BackColor = Color.LightPink

            ' Each grouped row already sums its detail lines, so these totals equal the sums over
            ' all detail lines.
            total0 = total0 + ExtraeCampo(FilaDS("Cantidad"), 0)
            total2 = total2 + ExtraeCampo(FilaDS("Importe"), 0)
            total3 = total3 + ExtraeCampo(FilaDS("ImporteNeto"), 0)

        Next

        lbTotalCant.Text = Format(total0, "#,##0.00")
        lbTotalImp.Text = Format(total2, "#,##0.00")
        lbTotalImpNeto.Text = Format(total3, "#,##0.00")

        tabla4.EndUpdate()
        tabla4.ListViewItemSorter = OrdenarFilas
    End Sub

    Private Sub rbDesglose2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDesglose2.CheckedChanged
    End Sub

    Private Sub rbResumen2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbResumen2.CheckedChanged
        ' muestraColumnas works out all visibility from the current radio states, so every option
        ' can call it in any order.
        muestraColumnas()
    End Sub

    Private Sub ckSubOrdenes2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde2.ValueChanged
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta2.ValueChanged
    End Sub

    Private Sub TabControl1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoPVP.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoValorado.CheckedChanged
        muestraColumnas()
    End Sub
    Private Sub muestraColumnas()
        ' Resumen shows only tabla3 and the archive button. Any other choice shows tabla4 and
        ' hides the archive button.
        If rbResumen2.Checked = True Then
            tabla4.Visible = False
            btnArchivar.Visible = True

        Else
            tabla4.Visible = True

            btnArchivar.Visible = False


        End If

        ' The detail totals (Panel6 and its labels) appear only when rbValorado is set and Resumen
        ' is not.
        If rbValorado.Checked = True Then


            If rbResumen2.Checked = True Then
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

        ' A width of 0 hides a column. In tabla4, columns 4 to 9 are Precio, Neto, Desc., Dto. N.,
        ' Imp. and Imp. Neto, and tabla3 column 3 is the base.
        If rbNoValorado.Checked = True Then


            tabla4.Columns(4).Width = 0
            tabla4.Columns(5).Width = 0
            tabla4.Columns(6).Width = 0
            tabla4.Columns(7).Width = 0
            tabla4.Columns(8).Width = 0
            tabla3.Columns(3).Width = 0
            tabla4.Columns(9).Width = 0


        ElseIf rbValoradoPVP.Checked = True Then


            ' PVP mode shows price, discount and amount, and hides their net counterparts.
            tabla4.Columns(4).Width = 80
            tabla4.Columns(5).Width = 0
            tabla4.Columns(6).Width = 60
            tabla4.Columns(7).Width = 0
            tabla4.Columns(8).Width = 100
            tabla4.Columns(9).Width = 0
            tabla3.Columns(3).Width = 100
            ' This comes after the block above, so in PVP mode the net total stays hidden even in
            ' the detail view.
            lbTotalImpNeto.Visible = False


        ElseIf rbValoradoNeto.Checked = True Then
            ' Net mode is the mirror image of PVP: it shows columns 5, 7 and 9 instead of 4, 6 and
            ' 8.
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

    Private Sub frmAlbaranesPorOrden_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize clears ControlBox, leaving the close button (btnCerrar) as the way to close
        ' the form.
        ControlBox = False

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoNeto.CheckedChanged
        muestraColumnas()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar2()
    End Sub

    Private Sub rbValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValorado.CheckedChanged
        If rbValorado.Checked = True Then
            pValorado.Enabled = True

            ' Checking rbValoradoPVP raises its own CheckedChanged, which runs muestraColumnas
            ' with PVP already chosen.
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
        ' Both lists' double-clicks go through btnVer, so opening a record has one code path.
        btnVer.PerformClick()
    End Sub

    Private Sub tabla3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabla3.DoubleClick
        btnVer.PerformClick()
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub
    Private Sub Archivar()
        Dim i As Integer


        ' With no selection, nothing happens and no question is asked.
        If tabla3.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los albaranes seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                For i = 0 To tabla3.SelectedItems.Count - 1

                    ' Each selected record gets its own UPDATE, keyed by the item text (NAlbaran)
                    ' with single quotes doubled. The lists are not redrawn here, so the Tags keep
                    ' their old values until Filtrar2 runs again.
                    EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NAlbaran='" & Replace(tabla3.SelectedItems(i).Text, "'", "''") & "'")


                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Abre el albarán elegido en la lista que se ve: el resumen (tabla3) o el desglose (tabla4).
    ''' </summary>
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' In Resumen mode tabla4 is hidden, so the selection comes from tabla3. Otherwise it comes
        ' from tabla4.
        Dim Lista As ListView = IIf(tabla4.Visible, tabla4, tabla3)
        If Lista.SelectedItems.Count = 0 Then Exit Sub
        Dim Elegido As ListViewItem = Lista.SelectedItems(0)
        Dim f As New frmDetalleAlbaran
        f.NAlbaran = Elegido.Text
        f.WindowState = FormWindowState.Maximized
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
        ' tabla4 is filled on every refresh, so the detail lines get printed even while Resumen
        ' hides them.
        Dim Datos As New DatosImp
        Dim Informe As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim Fechas As String = ""
        ' Without a date range, Fechas stays empty in every printed row.
        If ckFecha2.Checked Then Fechas = "Del " & dtDesde2.Value.ToShortDateString & " al " & dtHasta2.Value.ToShortDateString

        ' tabla4 columns: Albarán, Ref., Concepto, Cant., Precio, Neto, Desc., Dto. N., Imp., Imp. Neto, Factura.
        For Each Linea As ListViewItem In tabla4.Items
            ' Arguments taken from subitems 3, 1, 2, 5, 9, 4 and 8 are quantity, reference,
            ' concept, net price, net amount, price and amount. The two zeros and "Albarán" are
            ' fixed, and the last argument is the record number.
            Datos.ResumenOrden.AddResumenOrdenRow(nOrden, Linea.SubItems(3).Text, Linea.SubItems(1).Text, Linea.SubItems(2).Text, Fechas, TextoNumerico(Linea.SubItems(5).Text, 0), TextoNumerico(Linea.SubItems(9).Text, 0), TextoNumerico(Linea.SubItems(4).Text, 0), TextoNumerico(Linea.SubItems(8).Text, 0), 0, 0, "Albarán", Cliente, Orden, Linea.Text)
        Next

        ' When neither valued option is checked, which includes the state left when rbValorado is
        ' cleared, the unvalued report is used.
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
        ' ShowDialog keeps this form blocked until the preview closes.
        Pantalla.ShowDialog()
    End Sub
End Class
