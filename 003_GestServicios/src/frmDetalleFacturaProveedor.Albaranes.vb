Imports Facturas.GarreTo
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the concept grid from the delivery notes held in Albaranes(0..NAlbaranes-1). Each note
    ''' gets a header row, then its detail lines, then a blank separator row. The form is then set
    ''' up as a new invoice. NAlbaranes must be at least one, because the trailing comma is cut from
    ''' a non-empty list.
    ''' </summary>
    Private Sub CargarConceptosAlbaranes()
        Dim RsAlbarPro As New DataSet
        Dim RsDAlbarPro As New DataSet
        Dim RsTasas As New DataSet
        Dim FAlbaran As String
        Dim Albaran As String

        ' Bloqueo stays True while the grid is filled and is cleared only after the first
        ' CalcularImporte at the end.
        Bloqueo = True
        TotalMateriales = 0
        Dim cadena As String = ""
        ' Builds the IN list, e.g. notes 12 and 15 give "12,15," and then "12,15" once the last
        ' character is dropped.
        For i As Integer = 0 To NAlbaranes - 1
            cadena = cadena & Albaranes(i) & ","
        Next
        cadena = Mid(cadena, 1, cadena.Length - 1)

        ' Serial numbers are rebuilt from scratch, only for the notes loaded below.
        numerosSerie.Rows.Clear()
        ' Notes come out by date and then by supplier note number, and that order sets the order
        ' of the blocks in the grid.
        ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran  IN (" & cadena & ") ORDER BY Fecha,AlbaranProveedor", RsAlbarPro)
        For Each Lalbaran As DataRow In RsAlbarPro.Tables(0).Rows
            FAlbaran = Format(CDate(ExtraeCampo(Lalbaran.Item("Fecha"), "")), "dd/MM/yy")
            Albaran = ExtraeCampo(Lalbaran.Item("AlbaranProveedor"), "")

            Dim Fila As Integer
            Fila = dgConceptos.Rows.Add()
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = "ALBARAN Nº " & Albaran & " ********** Fecha: " & FAlbaran
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = ""
            ' A VAT type kept in cTipoIva.Tag takes precedence over the first item of the list.
            ' With no items, the cell is left as it was.
            If cTipoIva.Items.Count > 0 Then
                If Not cTipoIva.Tag Is Nothing Then
                    dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Tag
                Else
                    dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                End If
            End If

            ' The LEFT OUTER JOIN keeps lines whose reference matches no article. For those lines,
            ' ObligarNumSerie and AExtinguir come back null and are read as False.
            ConsultaSQL("SELECT DetalleAlbaranEntrada.*,Articulos.ObligarNumSerie, Articulos.AExtinguir FROM DetalleAlbaranEntrada " & _
            " LEFT OUTER JOIN Articulos ON DetalleAlbaranEntrada.Referencia=Articulos.Referencia " & _
            "WHERE NAlbaran='" + Lalbaran.Item("NAlbaran") + "' order by Linea", RsDAlbarPro)
            For Each lineaAlbaran As DataRow In RsDAlbarPro.Tables(0).Rows
                Fila = dgConceptos.Rows.Add()
                dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = lineaAlbaran.Item("Referencia")
                dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(lineaAlbaran.Item("NArticulo"), "")
                dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(lineaAlbaran.Item("Concepto"), "")
                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ExtraeCampo(lineaAlbaran.Item("Cantidad"), "")
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(lineaAlbaran.Item("Precio"), ""), "0.0000")
                dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ExtraeCampo(lineaAlbaran.Item("Dto"), "")
                dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(ExtraeCampo(lineaAlbaran.Item("Importe"), ""), "0.00")
                If (ExtraeCampo(lineaAlbaran.Item("AExtinguir"), False)) Then
                    dgConceptos.Rows(Fila).DefaultCellStyle.ForeColor = Color.Red
                End If
                If cTipoIva.Items.Count > 0 Then
                    If Not cTipoIva.Tag Is Nothing Then
                        dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Tag
                    Else
                        dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                    End If
                End If
                ' The flag "1" or "0" on the serials cell marks whether the article requires
                ' serial numbers.
                dgConceptos.Rows(Fila).Cells(cNumsSerie.Name).Tag = IIf(ExtraeCampo(lineaAlbaran.Item("ObligarNumSerie"), False), "1", "0")

                ' Fees are matched to the line by note and line number (NConcepto = Linea).
                ConsultaSQL("Select TasasAlbaranEntrada.*,Tasas.Nombre from TasasAlbaranEntrada " & _
                            "INNER JOIN Tasas ON Tasas.NTasa=TasasAlbaranEntrada.NTasa " & _
                            "WHere NAlbaran='" & Lalbaran.Item("NAlbaran") & _
                            "' and NConcepto='" & ExtraeCampo(lineaAlbaran.Item("Linea"), "") & "'", RsTasas)

                If RsTasas.Tables(0).Rows.Count > 0 Then
                    ' The fees of the line go into the Tag of its cTasas cell as a TasasDataTable.
                    ' This is the same place the fees dialog reads from and writes to. Lines
                    ' without fees keep a null Tag.
                    Dim TTasas As New dsTasas.TasasDataTable
                    For Each LTasa As DataRow In RsTasas.Tables(0).Rows
                        TTasas.AddTasasRow(ExtraeCampo(LTasa.Item("NArticulo"), ""), ExtraeCampo(LTasa.Item("NTasa"), ""), ExtraeCampo(LTasa.Item("Nombre"), ""), ExtraeCampo(LTasa.Item("Precio"), ""))
                    Next
                    dgConceptos.Rows(Fila).Cells(cTasas.Name).Tag = TTasas
                End If
            Next

            ' RsDAlbarPro is filled again only after the detail loop over it has finished. The
            ' serials of the whole note are appended to numerosSerie.
            ConsultaSQL("Select * from NumerosSerie Where NAlbaranEntrada='" & Lalbaran.Item("NAlbaran") & "'", RsDAlbarPro)
            For Each lineaSerie As DataRow In RsDAlbarPro.Tables(0).Rows
                numerosSerie.AddNumSerieRow(ExtraeCampo(lineaSerie.Item("NArticulo"), ""), ExtraeCampo(lineaSerie.Item("NumSerie"), ""), ExtraeCampo(lineaSerie.Item("NAlbaranEntrada"), ""),
                ExtraeCampo(lineaSerie.Item("NAlbaranSalida"), ""), ExtraeCampo(lineaSerie.Item("NTicket"), ""), ExtraeCampo(lineaSerie.Item("NFacturaEntrada"), ""), ExtraeCampo(lineaSerie.Item("NFacturaSalida"), ""),
                ExtraeCampo(lineaSerie.Item("MesesGarantia"), 0), ExtraeCampo(lineaSerie.Item("Comentario"), ""))
            Next
            Fila = dgConceptos.Rows.Add()
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = ""
            If cTipoIva.Items.Count > 0 Then
                If Not cTipoIva.Tag Is Nothing Then
                    dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Tag
                Else
                    dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                End If
            End If
        Next

        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        cbSerie.Enabled = True

        dpFecha.Value = Now.Date

        ' Here NFactura takes the number without the series, unlike CargarConceptosAlbaranes2,
        ' which puts cbSerie.Text in front of it.
        lbNFactura.Text = ComprobarHuecos()
        ' AsignaCodigoContable reads the year from txtFechaFactura, so that field must already
        ' hold a date.
        txtNumCont.Text = AsignaCodigoContable()
        NFactura = lbNFactura.Text
        NuevaFactura = True
        CalcularImporte()
        Bloqueo = False

        CalcularImporte()

    End Sub

    ''' <summary>
    ''' Asks for supplier delivery notes through a dialog and appends their lines to the grid. Each
    ''' chosen note number is added to Albaranes. Fees and serial numbers are not loaded here.
    ''' </summary>
    Private Sub CargarConceptosAlbaranes2()
        Dim RsConceptos As New DataSet
        Dim FechaUltimoAlbaran As String
        Dim AlbaranUltimo As String
        Dim ProveedorUltimoAlbaran As String
        ' The search only runs once the supplier code fills the whole field, e.g. a MaxLength of 6
        ' needs 6 characters.
        If Len(txtNCliente.Text) <> txtNCliente.MaxLength Then
            Exit Sub
        End If

        Bloqueo = True
        TotalMateriales = 0
        Dim buscarAlbaran As New dlgBuscarAlbaranesProveedor()
        buscarAlbaran.NProveedor = txtNCliente.Text
        buscarAlbaran.NomProveedor = lblNombre.Text
        buscarAlbaran.Owner = Me
        buscarAlbaran.ShowDialog()
        ' If the dialog is cancelled or nothing is checked, only Bloqueo is touched, and it is
        ' reset below.
        If buscarAlbaran.DialogResult = Windows.Forms.DialogResult.OK And buscarAlbaran.Tabla.CheckedItems.Count > 0 Then
            ProcedenteAlbaran = True
            If Albaranes Is Nothing Then
                ' A fresh array gets Count+1 slots, e.g. 2 checked notes give indexes 0 to 2.
                ReDim Albaranes(buscarAlbaran.Tabla.CheckedItems.Count)
            Else
                ReDim Preserve Albaranes(Albaranes.GetLength(0) - 1 + buscarAlbaran.Tabla.CheckedItems.Count)
            End If

            Dim f As Integer
            ' Finds the first free slot. In VB a Nothing string compares equal to "", so newly
            ' allocated slots count as free.
            For f = 0 To Albaranes.GetLength(0) - 1
                If Albaranes(f) = "" Then Exit For
            Next
            For Each item As System.Windows.Forms.ListViewItem In buscarAlbaran.Tabla.CheckedItems
                ' The list columns read here are: the item text as the note number, subitem 1 as
                ' the supplier and subitem 2 as the date.
                FechaUltimoAlbaran = item.SubItems(2).Text
                ProveedorUltimoAlbaran = item.SubItems(1).Text
                AlbaranUltimo = item.Text

                Albaranes(f) = AlbaranUltimo
                f = f + 1

                ' Materiales
                Dim Fila As Integer
                Fila = dgConceptos.Rows.Add()
                dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = "ALBARAN Nº " & AlbaranUltimo & " ********** Fecha: " & FechaUltimoAlbaran
                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = ""
                ' Unlike the other loader, the VAT type is always the first list item and
                ' cTipoIva.Tag is ignored.
                If cTipoIva.Items.Count > 0 Then dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                ConsultaSQL("SELECT DetalleAlbaranEntrada.*,Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt," & _
                    "Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock " & _
                    "FROM DetalleAlbaranEntrada " & _
                      "LEFT OUTER JOIN Articulos ON DetalleAlbaranEntrada.Referencia=Articulos.Referencia " & _
                    "LEFT OUTER JOIN AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran=AlbaranesEntrada.NAlbaran " & _
                    "WHERE DetalleAlbaranEntrada.NAlbaran='" & AlbaranUltimo & _
                    "' ORDER BY DetalleAlbaranEntrada.Linea", RsConceptos)
                For Each rs As DataRow In RsConceptos.Tables(0).Rows
                    Fila = dgConceptos.Rows.Add()
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = rs.Item("Referencia")
                    dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = ExtraeCampo(rs.Item("NArticulo"), "")
                    dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ExtraeCampo(rs.Item("Concepto"), "")
                    ' Null quantities and prices show as 0 here, where the other loader leaves
                    ' them empty.
                    dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ExtraeCampo(rs.Item("Cantidad"), 0)
                    dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(rs.Item("Precio"), 0), "0.0000")
                    ' A zero discount is shown as an empty cell. Any other value is shown with two
                    ' decimals, e.g. 5 becomes "5,00" in a Spanish culture.
                    dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(ExtraeCampo(rs.Item("Dto"), 0) = 0, "", Format(CDbl(ExtraeCampo(rs.Item("Dto"), 0)), "0.00"))
                    dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(ExtraeCampo(rs.Item("Importe"), 0), "0.00")
                    If (cTipoIva.Items.Count > 0) Then dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                    If (ExtraeCampo(rs.Item("AExtinguir"), False)) Then dgConceptos.Rows(Fila).DefaultCellStyle.ForeColor = Color.Red

                Next

                ' Linea en blanco
                Fila = dgConceptos.Rows.Add()
                dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cConcepto.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = ""
                If cTipoIva.Items.Count > 0 Then dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cTipoIva.Items(0)


            Next
            Habilitar(True)
            Bloquear(True)
            txtNCliente.Focus()

            lbNFactura.Text = ComprobarHuecos()
            NFactura = cbSerie.Text & lbNFactura.Text
            NuevaFactura = True
            dpFecha.Value = Now.Date
            cbSerie.Enabled = True
            cbFormaPago.SelectedIndex = 0
            CalcularImporte()
        End If
        ' Bloqueo is cleared whether or not any notes were added.
        Bloqueo = False

    End Sub
    ''' <summary>
    ''' Starts a blank invoice. In the demo version it refuses once three supplier invoices exist,
    ''' e.g. a count of 3 stops it.
    ''' </summary>
    Private Sub Nuevo()

        If VersionDemostrativa Then
            Dim RsCantFPro As New DataSet
            ConsultaSQL("Select Count(*) From FacturasProveedor", RsCantFPro)
            If (RsCantFPro.Tables(0).Rows.Count > 0) Then
                ' A null count is taken as 0.
                If ExtraeCampo(RsCantFPro.Tables(0).Rows(0).Item(0), 0) >= 3 Then
                    MsgBox("En la versión demo no es posible crear mas tres facturas de proveedor.", MsgBoxStyle.Information)
                    Exit Sub
                End If

            End If
        End If


        ' Marks the invoice as not coming from delivery notes.
        ProcedenteAlbaran = False
        Habilitar(True)
        Bloquear(True)
        ' Limpiar runs before the number is assigned, so ComprobarHuecos and AsignaCodigoContable
        ' see the cleared form.
        Limpiar()
        txtNCliente.Focus()
        lbNFactura.Text = ComprobarHuecos()
        NFactura = lbNFactura.Text
        txtNumCont.Text = AsignaCodigoContable()
        NuevaFactura = True
        dpFecha.Value = Now.Date
        dtFechaFactura.Value = Now.Date
        lbBaseImponible.Text = "0,00"
        cbSerie.Enabled = True
        numerosSerie.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Returns the next accounting number for the year of txtFechaFactura: the highest NumCont in
    ''' that year plus one, e.g. 41 gives 42. A year with no invoices has a null MAX, which is read
    ''' as 0 and gives 1.
    ''' </summary>
    Private Function AsignaCodigoContable() As String
        Dim RsCodCont As DataSet
        ConsultaSQL("Select Max(NumCont) as maxim from FacturasProveedor Where Year(Fecha)='" & CDate(txtFechaFactura.Text).Year & "'", RsCodCont)
        ' MAX without GROUP BY always returns one row, so this branch is the one that runs.
        If RsCodCont.Tables(0).Rows.Count > 0 Then
            AsignaCodigoContable = ExtraeCampo(RsCodCont.Tables(0).Rows(0).Item(0), 0) + 1
        Else
            AsignaCodigoContable = "1"
        End If

    End Function
    ''' <summary>
    ''' Resets every field, grid and total of the form, then calls CargarFactura. cbFormaPago,
    ''' cbCuentas and cbTipoRetencion must have at least one item, because each is set to index 0.
    ''' </summary>
    Private Sub Limpiar()
        txtNCliente.Text = ""
        txtNFactura.Text = ""
        lblNombre.Text = ""
        lbNFactura.Text = ""
        dpFecha.Value = Now.Date
        dtFechaFactura.Value = Now.Date
        txtObservaciones.Text = ""
        NFactura = ""
        NFacturaAnt = ""
        cbFormaPago.SelectedIndex = 0
        lblTotalVencim.Text = ""
        dgConceptos.Rows.Clear()
        dgVencimientos2.Rows.Clear()
        lstIva.Rows.Clear()
        txtDtoPPago.Text = ""
        txtImporteIVA.Text = ""
        lbBaseImponible.Text = ""
        txtGastos.Text = ""
        lbTotal.Text = ""
        cbCuentas.SelectedIndex = 0
        cbTipoRetencion.SelectedIndex = 0
        txtImporteRetencion.Text = "0,00"
        CargarFactura()
    End Sub
    ''' <summary>
    ''' Builds the next invoice number: two-digit year followed by a four-digit counter. With series
    ''' "A" in 2024, the highest "A240012" gives "240013", and no match gives "240001". The result
    ''' does not include the series.
    ''' </summary>
    Private Function AsignarCodigoFactura() As String
        ' With no valid date, the function returns Nothing.
        If Not IsDate(txtFechaFactura.Text) Then Exit Function
        Dim RsDoc As DataSet
        ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM FacturasProveedor " & _
                     " WHERE NFactura LIKE '" & cbSerie.Text & Mid(Year(CDate(txtFechaFactura.Text)), 3, 4) & "%' ", RsDoc)
        If ExtraeCampo(RsDoc.Tables(0).Rows(0).Item(0), "") = "" Then
            AsignarCodigoFactura = Mid(Year(CDate(txtFechaFactura.Text)), 3, 4) & "0001"
        Else
            ' Characters 4 to 7 of the stored number are read as the counter, which fits a
            ' one-character series such as "A24" followed by "0012".
            AsignarCodigoFactura = Mid(Year(CDate(txtFechaFactura.Text)), 3, 4) & Format(CDbl(Mid(ExtraeCampo(RsDoc.Tables(0).Rows(0).Item(0), ""), 4, 4)) + 1, "0000")
        End If

    End Function
End Class
