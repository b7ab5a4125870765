''' <summary>
''' Searches serial numbers and lists each one in dgConceptos with its article and linked entry and
''' exit documents, optionally valued at cost and sale price. The checkboxes and combo boxes only
''' show or hide filter inputs. Filtrar reads them all at once, builds one SQL query, refills the
''' grid and totals the prices. Each grid row's Tag holds the article number, which the delete path
''' reuses. A caller may set NArticulo, Nombre, Referencia and buscando before the form loads, and
''' reads ok afterwards; context-menu handlers open the selected row's documents in their own forms.
''' </summary>
Public Class dlgBuscadorNumsSerie
    ''' <summary>
    ''' Article number set by the caller. When it is not empty, Load locks the article filter to it
    ''' and copies it into lbReferencia.Tag, the value Filtrar actually filters on.
    ''' </summary>
    Public NArticulo As String
    ''' <summary>
    ''' Article name shown in lbArticulo when NArticulo is preset.
    ''' </summary>
    Public Nombre As String
    ''' <summary>
    ''' Article reference shown in lbReferencia when NArticulo is preset.
    ''' </summary>
    Public Referencia As String
    ''' <summary>
    ''' Set before loading to open in selection mode. Load then shows btnSeleccionar, forces the
    ''' stock filter and runs Filtrar, and a double-click on a row can close the form.
    ''' </summary>
    Public buscando As Boolean
    ''' <summary>
    ''' Set to True by btnSeleccionar or a selection-mode double-click, and only when exactly one
    ''' row is selected. Otherwise the form closes without changing it.
    ''' </summary>
    Public ok As Boolean

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows or hides the chosen-article labels and the search button. Filtrar reads the checkbox
    ''' itself, so unchecking it drops the article filter but keeps the article in lbReferencia.Tag
    ''' for when it is checked again.
    ''' </summary>
    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        If chNombre.Checked = True Then
            lbArticulo.Visible = True
            lbReferencia.Visible = True
            btnBuscar.Visible = True
        Else
            lbArticulo.Visible = False
            lbReferencia.Visible = False
            btnBuscar.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Only toggles the entry panel. Filtrar applies entry filters only while chEntrada is checked,
    ''' whatever the panel shows.
    ''' </summary>
    Private Sub chEntrada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEntrada.CheckedChanged
        If chEntrada.Checked = True Then
            pEntrada.Visible = True
        Else
            pEntrada.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Index 0 means no entry document type, so the code box and date range are hidden. Indexes 1
    ''' and 2 (delivery note and supplier invoice in Filtrar) show them.
    ''' </summary>
    Private Sub cbEntrada_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEntrada.SelectedIndexChanged
        If cbEntrada.SelectedIndex > 0 Then
            lbCodigoE.Visible = True
            txtCodigoE.Visible = True
            Label2.Visible = True
            Label4.Visible = True
            dtDesdeE.Visible = True
            dtHastaE.Visible = True
        Else
            lbCodigoE.Visible = False
            txtCodigoE.Visible = False
            Label2.Visible = False
            Label4.Visible = False
            dtDesdeE.Visible = False
            dtHastaE.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Works like the entry combo: index 0 hides the code and date inputs. Indexes 1 to 3 (delivery
    ''' note, invoice and ticket in Filtrar) show them.
    ''' </summary>
    Private Sub cbSalida_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSalida.SelectedIndexChanged
        If cbSalida.SelectedIndex > 0 Then
            lbCodigoS.Visible = True
            txtCodigoS.Visible = True
            Label1.Visible = True
            Label3.Visible = True
            dtDesdeS.Visible = True
            dtHastaS.Visible = True
        Else
            lbCodigoS.Visible = False
            txtCodigoS.Visible = False
            Label1.Visible = False
            Label3.Visible = False
            dtDesdeS.Visible = False
            dtHastaS.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Opens the article picker modally and reloads the chosen article's name and reference. The
    ''' article number goes into lbReferencia.Tag because Filtrar filters on that Tag, not on the
    ''' visible text.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dialogo As New dlgBuscarArticulo
        Dim rs As DataSet

        dialogo.Owner = Me
        dialogo.ShowDialog()
        ' An empty number means the picker returned no article, so the current choice is kept.
        If dialogo.NArticulo <> "" Then
            Call ConsultaSQL("Select NArticulo,Nombre,Referencia From Articulos Where NArticulo='" & Replace(dialogo.NArticulo, "'", "''") & "' order by NArticulo", rs)
            ' If no article matches, the labels and Tag are emptied, and a later Filtrar with
            ' chNombre checked filters on an empty article number.
            If rs.Tables(0).Rows.Count > 0 Then
                lbArticulo.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Nombre"), "")
                lbReferencia.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Referencia"), "")
                lbReferencia.Tag = ExtraeCampo(rs.Tables(0).Rows(0)("NArticulo"), "")
            Else
                lbArticulo.Text = ""
                lbReferencia.Text = ""
                lbReferencia.Tag = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the defaults before the caller's preset is applied. Setting both combo indexes to 0
    ''' fires their handlers, which hide the code and date inputs. The price columns and totals
    ''' panel start hidden.
    ''' </summary>
    Private Sub dlgBuscadorNumsSerie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbEntrada.SelectedIndex = 0
        cbSalida.SelectedIndex = 0
        cPrecio.Visible = False
        cPrecioCoste.Visible = False
        pTotales.Visible = False
        ' The stock date starts at today, and both "from" dates start at 1 January of the current
        ' year, given as text that the Value assignment converts.
        dtFechaStock.Value = Now.ToShortDateString
        dtDesdeE.Value = "01/01/" & Now.Year
        dtDesdeS.Value = "01/01/" & Now.Year
        'Si viene definido el articulo filtramos por él
        If NArticulo <> "" Then
            ' Checking chNombre fires its handler, which shows the article labels. Disabling it
            ' keeps the user from dropping the preset article filter.
            chNombre.Checked = True
            chNombre.Enabled = False
            lbReferencia.Text = Referencia
            lbReferencia.Tag = NArticulo
            lbArticulo.Text = Nombre
        End If

        ' In selection mode the stock checkbox is forced on and locked. Checking it fires
        ' chStock_CheckedChanged, which unchecks and disables chStockAFecha. Filtrar runs last so
        ' that it sees both the preset article and the stock filter.
        If buscando = True Then
            btnSeleccionar.Visible = True
            chStock.Checked = True
            chStock.Enabled = False
            Filtrar()
        Else
            btnSeleccionar.Visible = False
            chStock.Checked = False
            chStock.Enabled = True
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Builds each WHERE fragment as a string that is either empty or starts with AND. It appends
    ''' them all after "Where 1=1", so any combination of filters yields valid SQL. It then fills
    ''' the grid and the two totals. Quotes in user text are doubled before they go inside SQL
    ''' literals.
    ''' </summary>
    Private Sub Filtrar()
        Dim filtroNS As String
        Dim filtroA As String
        Dim filtroEA As String
        Dim filtroFA As String
        Dim filtroS As String
        Dim rs As DataSet
        Dim fila As DataRow
        Dim codigoS As String
        Dim codigoE As String
        Dim filtroStockAFecha As String
        Dim precio As Double
        Dim precioCoste As Double
        ' Substring match on the serial number: typing ABC also finds XABC1.
        If chNumSerie.Checked = True Then
            filtroNS = " and NumerosSerie.NumSerie like '%" & Replace(txtNumSerie.Text, "'", "''") & "%'"
        Else
            filtroNS = ""
        End If
        If chNombre.Checked = True Then
            filtroA = " and NumerosSerie.NArticulo='" & Replace(CStr(lbReferencia.Tag), "'", "''") & "'"
        Else
            filtroA = ""
        End If
        ' In stock means no exit delivery note, no exit invoice and no ticket. isNull makes NULL
        ' and an empty string count the same.
        If chStock.Checked = True Then
            filtroEA = " and (isNull(NumerosSerie.NAlbaranSalida,'')='' and isNull(NumerosSerie.NFacturaSalida,'')='' and isNull(NumerosSerie.NTicket,'')='') "
        Else
            filtroEA = ""
        End If
        'Filtrado por entradas
        If chEntrada.Checked = True Then
            ' Index 1 filters by entry delivery note and index 2 by supplier invoice. The code
            ' condition is added only when the code box has text, but the date range applies
            ' whenever index 1 or 2 is chosen.
            Select Case cbEntrada.SelectedIndex
                Case 0
                    codigoE = ""
                    filtroFA = ""
                Case 1
                    If txtCodigoE.Text.Trim <> "" Then
                        codigoE = " and AlbaranesEntrada.NAlbaran='" & Replace(txtCodigoE.Text, "'", "''") & "'"
                    Else
                        codigoE = ""
                    End If
                    ' BETWEEN includes both ends of the range, and the dates are sent as
                    ' dd/MM/yyyy text.
                    filtroFA = " AND AlbaranesEntrada.Fecha BETWEEN '" & Format(dtDesdeE.Value, "dd/MM/yyyy") & _
                               "' AND '" & Format(dtHastaE.Value, "dd/MM/yyyy") & "' "

                Case 2
                    If txtCodigoE.Text.Trim <> "" Then
                        codigoE = " and FacturasProveedor.NFactura='" & Replace(txtCodigoE.Text, "'", "''") & "'"
                    Else
                        codigoE = ""
                    End If
                    filtroFA = " AND FacturasProveedor.Fecha BETWEEN '" & Format(dtDesdeE.Value, "dd/MM/yyyy") & _
                               "' AND '" & Format(dtHastaE.Value, "dd/MM/yyyy") & "' "
            End Select
        End If
        'Filtrado por salidas
        If chSalida.Checked = True Then
            ' Exit document type: 1 is the customer delivery note, 2 the customer invoice and 3
            ' the ticket. As with entries, the code is optional and the date range always applies.
            Select Case cbSalida.SelectedIndex
                Case 0
                    codigoS = ""
                    filtroS = ""
                Case 1
                    If txtCodigoS.Text.Trim <> "" Then
                        codigoS = " and Albaranes.NAlbaran='" & Replace(txtCodigoS.Text, "'", "''") & "'"
                    Else
                        codigoS = ""
                    End If
                    filtroS = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesdeS.Value, "dd/MM/yyyy") & _
                               "' AND '" & Format(dtHastaS.Value, "dd/MM/yyyy") & "' "
                Case 2
                    If txtCodigoS.Text.Trim <> "" Then
                        codigoS = " and Facturas.NFactura='" & Replace(txtCodigoS.Text, "'", "''") & "'"
                    Else
                        codigoS = ""
                    End If
                    filtroS = " AND Facturas.Fecha BETWEEN '" & Format(dtDesdeS.Value, "dd/MM/yyyy") & _
                               "' AND '" & Format(dtHastaS.Value, "dd/MM/yyyy") & "' "
                Case 3
                    If txtCodigoS.Text.Trim <> "" Then
                        codigoS = " and CabTicket.NTicket='" & Replace(txtCodigoS.Text, "'", "''") & "'"
                    Else
                        codigoS = ""
                    End If
                    ' Fecha_Hora carries a time of day, so the upper bound gets 23:59:59. A range
                    ' ending on day D therefore takes tickets up to D 23:59:59, the whole last
                    ' day.
                    filtroS = " AND CabTicket.Fecha_Hora BETWEEN '" & Format(dtDesdeS.Value, "dd/MM/yyyy") & _
                               "' AND '" & Format(dtHastaS.Value, "dd/MM/yyyy") & " 23:59:59' "
            End Select
        End If

        ' Stock on a date: the unit must have come in by the end of that day, through an entry
        ' delivery note or a supplier invoice. Each exit document must also be absent or dated on
        ' or after that day, so units that left later still count as stock on the chosen date.
        If chStockAFecha.Checked = True Then
            filtroStockAFecha = " AND (AlbaranesEntrada.Fecha<='" & Format(dtFechaStock.Value, "dd/MM/yyyy") & " 23:59:59' or FacturasProveedor.Fecha<='" & _
            Format(dtFechaStock.Value, "dd/MM/yyyy") & " 23:59:59') " & _
            " AND ((isNull(NumerosSerie.NAlbaranSalida,'')='' or Albaranes.Fecha>='" & _
            Format(dtFechaStock.Value, "dd/MM/yyyy") & "') and " & _
            "(isNull(NumerosSerie.NFacturaSalida,'')='' or Facturas.Fecha>='" & Format(dtFechaStock.Value, "dd/MM/yyyy") & _
            "') and (isNull(NumerosSerie.NTicket,'')='' or CabTicket.Fecha_Hora>='" & _
            Format(dtFechaStock.Value, "dd/MM/yyyy") & "'))"
        End If
        ' Previous results are cleared first. The totals start from zero because precio and
        ' precioCoste are fresh locals on every call.
        dgConceptos.Rows.Clear()

        ' Every join is LEFT OUTER, so a serial number is listed even with no article or
        ' documents. Line prices are net of discount: Precio 100 with Dto 15 gives 100*(1-15/100)
        ' = 85, and a NULL Dto counts as 0. Detail lines are matched on document number plus
        ' article.
        Call ConsultaSQL("Select Articulos.NArticulo, Articulos.Nombre AS Articulo," & _
                         "NumerosSerie.NumSerie,NumerosSerie.MesesGarantia,NumerosSerie.Comentario," & _
                         "NAlbaranSalida,NAlbaranEntrada,NFacturaSalida,NFacturaEntrada,NumerosSerie.NTicket," & _
                         " DetalleAlbaranEntrada.Precio*(1-isNUll(DetalleAlbaranEntrada.Dto,0)/100) As PreAlbEnt," & _
                         "DetalleAlbaran.Precio*(1-isNUll(DetalleAlbaran.Dto,0)/100) As PreAlb," & _
                         "DetalleFactura.Precio*(1-isNUll(DetalleFactura.Dto,0)/100) As PreFact," & _
                         "DetalleFacturaProveedor.Precio*(1-isNull(DetalleFacturaProveedor.Dto,0)/100) As PreFactEnt," & _
                         " Tickets.BaseImp As PreTicket " & _
                         " From NumerosSerie LEFT OUTER JOIN Articulos ON NumerosSerie.NArticulo=Articulos.NArticulo" & _
                         " LEFT OUTER JOIN AlbaranesEntrada ON AlbaranesEntrada.NAlbaran=NumerosSerie.NAlbaranEntrada" & _
                         " LEFT OUTER JOIN DetalleAlbaranEntrada ON DetalleAlbaranEntrada.NAlbaran=AlbaranesEntrada.NAlbaran AND DetalleAlbaranEntrada.NArticulo=Articulos.NArticulo" & _
                         " LEFT OUTER JOIN Albaranes ON Albaranes.NAlbaran=NumerosSerie.NAlbaranSalida LEFT OUTER JOIN DetalleAlbaran ON DetalleAlbaran.NAlbaran=Albaranes.NAlbaran AND DetalleAlbaran.NArticulo=NumerosSerie.NArticulo " & _
                         " LEFT OUTER JOIN CabTicket ON CabTicket.NTicket=NumerosSerie.NTicket LEFT OUTER JOIN Tickets ON Tickets.NTicket=CabTicket.NTicket AND Tickets.codArticulo=NumerosSerie.NArticulo " & _
                         " LEFT OUTER JOIN FacturasProveedor ON FacturasProveedor.NFactura=NumerosSerie.NFacturaEntrada" & _
                         " LEFT OUTER JOIN DetalleFacturaProveedor ON DetalleFacturaProveedor.NFactura=FacturasProveedor.NFactura AND DetalleFacturaProveedor.NArticulo=NumerosSerie.NArticulo " & _
                         " LEFT OUTER JOIN Facturas ON Facturas.NFactura=NumerosSerie.NFacturaSalida LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura AND DetalleFactura.NArticulo=NumerosSerie.NArticulo " & _
                         " Where 1=1 " & filtroNS & filtroA & filtroEA & codigoE & filtroFA & _
                         codigoS & filtroS & filtroStockAFecha & " order by NumSerie", rs)

        ' Each result row adds one grid row, and its cells are filled through the index of the
        ' last row.
        For Each fila In rs.Tables(0).Rows
            dgConceptos.Rows.Add()
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cArticulo.Name).Value = ExtraeCampo(fila("Articulo"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNumSerie.Name).Value = ExtraeCampo(fila("NumSerie"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cGarantia.Name).Value = ExtraeCampo(fila("MesesGarantia"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cComentario.Name).Value = ExtraeCampo(fila("Comentario"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNAlbaranS.Name).Value = ExtraeCampo(fila("NAlbaranSalida"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNAlbaranE.Name).Value = ExtraeCampo(fila("NAlbaranEntrada"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNFacturaS.Name).Value = ExtraeCampo(fila("NFacturaSalida"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cNFacturaE.Name).Value = ExtraeCampo(fila("NFacturaEntrada"), "")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cTicket.Name).Value = ExtraeCampo(fila("NTicket"), "")
            ' Cost takes the supplier invoice price first, then the entry delivery note price, and
            ' otherwise shows 0. Only a price that was found adds to the cost total.
            If Not IsDBNull(fila("PreFactEnt")) Then
                ' Rounded to two decimals with midpoints away from zero, so 0.125 becomes 0.13
                ' instead of the 0.12 that the default to-even rounding gives.
                dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecioCoste.Name).Value = Math.Round(ExtraeCampo(fila("PreFactEnt"), 0), 2, MidpointRounding.AwayFromZero)
                precioCoste += Math.Round(ExtraeCampo(fila("PreFactEnt"), 0), 2, MidpointRounding.AwayFromZero)
            Else
                If Not IsDBNull(fila("PreAlbEnt")) Then
                    dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecioCoste.Name).Value = Math.Round(ExtraeCampo(fila("PreAlbEnt"), 0), 2, MidpointRounding.AwayFromZero)
                    precioCoste += Math.Round(ExtraeCampo(fila("PreAlbEnt"), 0), 2, MidpointRounding.AwayFromZero)
                Else
                    dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecioCoste.Name).Value = 0
                End If
            End If


            ' Sale price order: customer invoice price, then the ticket base amount, then the
            ' delivery note price, and otherwise 0. As with cost, only a found price adds to the
            ' total.
            If Not IsDBNull(fila("PreFact")) Then
                dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecio.Name).Value = Math.Round(ExtraeCampo(fila("PreFact"), 0), 2, MidpointRounding.AwayFromZero)
                precio += Math.Round(ExtraeCampo(fila("PreFact"), 0), 2, MidpointRounding.AwayFromZero)
            Else
                If Not IsDBNull(fila("PreTicket")) Then
                    dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecio.Name).Value = Math.Round(ExtraeCampo(fila("PreTicket"), 0), 2, MidpointRounding.AwayFromZero)
                    precio += Math.Round(ExtraeCampo(fila("PreTicket"), 0), 2, MidpointRounding.AwayFromZero)
                Else
                    If Not IsDBNull(fila("PreAlb")) Then
                        dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecio.Name).Value = Math.Round(ExtraeCampo(fila("PreAlb"), 0), 2, MidpointRounding.AwayFromZero)
                        precio += Math.Round(ExtraeCampo(fila("PreAlb"), 0), 2, MidpointRounding.AwayFromZero)
                    Else
                        dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecio.Name).Value = 0
                    End If
                End If
            End If

            ' The article number in the row Tag, together with the serial number, identifies the
            ' record when deleting.
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Tag = ExtraeCampo(fila("NArticulo"), "")
        Next
        'Totalizamos
        lbTotalCoste.Text = Format(precioCoste, "#,##0.00")
        ' Like the cost total above, the sale total gets a group separator and two decimals:
        ' 1234.5 shows as 1,234.50 under a culture using comma and point.
        lbTotalVenta.Text = Format(precio, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Opens the exit delivery note of the single selected row. Before handing the form to
    ''' Principal.AbrirForm, it sets the note's archived state and whether it is invoiced, both read
    ''' from Albaranes.
    ''' </summary>
    Private Sub VerAlbaranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerAlbaranToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleAlbaran
        ' Zero or several selected rows leave the menu action doing nothing.
        If dgConceptos.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        If CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranS.Name).Value) <> "" Then
            f2 = New frmDetalleAlbaran
            f2.Text = "Albarán " & CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranS.Name).Value)
            f2.NAlbaran = CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranS.Name).Value)
            f2.NAlbaran = CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranS.Name).Value)
            Call ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & Replace(CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranS.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
                ' The note counts as invoiced when its NFactura field is not empty.
                f2.Facturado = IIf(ExtraeCampo(rs.Tables(0).Rows(0)("NFactura"), "") = "", False, True)
            End If
            Call Principal.AbrirForm(f2, "Albarán " & CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranS.Name).Value))
        End If
    End Sub

    ''' <summary>
    ''' Opens the entry delivery note from cNAlbaranE of the selected row. The archived and invoiced
    ''' flags are read from AlbaranesEntrada in the same way as for exit notes.
    ''' </summary>
    Private Sub VerFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerFacturaToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleAlbaranEntrada
        If dgConceptos.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        If CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranE.Name).Value) <> "" Then
            f2 = New frmDetalleAlbaranEntrada
            f2.Text = "Albarán Ent. " & CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranE.Name).Value)
            f2.NAlbaran = CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranE.Name).Value)
            f2.NAlbaran = CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranE.Name).Value)
            Call ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranE.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
                f2.Facturado = IIf(ExtraeCampo(rs.Tables(0).Rows(0)("NFactura"), "") = "", False, True)
            End If
            Call Principal.AbrirForm(f2, "Albarán Ent. " & CStr(dgConceptos.SelectedRows(0).Cells(cNAlbaranE.Name).Value) & "")
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer invoice from cNFacturaS of the selected row, passing only its archived
    ''' flag read from Facturas.
    ''' </summary>
    Private Sub TicketToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleFactura
        If dgConceptos.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        If CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaS.Name).Value) <> "" Then
            f2 = New frmDetalleFactura
            f2.NFactura = CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaS.Name).Value)
            Call ConsultaSQL("SELECT * FROM Facturas  WHERE NFactura='" & Replace(CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaS.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
            End If
            Call Principal.AbrirForm(f2, "Factura " & CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaS.Name).Value))
        End If
    End Sub

    ''' <summary>
    ''' Opens the supplier invoice from cNFacturaE of the selected row, with its archived flag read
    ''' from FacturasProveedor.
    ''' </summary>
    Private Sub VerFacturaEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerFacturaEntradaToolStripMenuItem.Click
        Dim rs As DataSet
        Dim f2 As frmDetalleFacturaProveedor

        If dgConceptos.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        If CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaE.Name).Value) <> "" Then
            f2 = New frmDetalleFacturaProveedor
            f2.NFactura = CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaE.Name).Value)
            Call ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NFactura='" & Replace(CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaE.Name).Value), "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                f2.Archivado = ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False)
            End If
            Call Principal.AbrirForm(f2, "Fact. Ent. " & CStr(dgConceptos.SelectedRows(0).Cells(cNFacturaE.Name).Value))
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected row's ticket in a modeless window owned by this form.
    ''' </summary>
    Private Sub VerTicketToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerTicketToolStripMenuItem.Click
        Dim f2 As dlgVerTicket
        If dgConceptos.SelectedRows.Count <> 1 Then
            Exit Sub
        End If

        If CStr(dgConceptos.SelectedRows(0).Cells(cTicket.Name).Value) <> "" Then
            f2 = New dlgVerTicket
            f2.Owner = Me
            f2.CodTicket = CStr(dgConceptos.SelectedRows(0).Cells(cTicket.Name).Value)
            ' A code starting with D gets a return title; any other code gets a ticket title.
            If Mid(CStr(dgConceptos.SelectedRows(0).Cells(cTicket.Name).Value), 1, 1) = "D" Then
                f2.Text = "Devolución Nº " & CStr(dgConceptos.SelectedRows(0).Cells(cTicket.Name).Value)
            Else
                f2.Text = "Ticket Nº " & CStr(dgConceptos.SelectedRows(0).Cells(cTicket.Name).Value)
            End If
            f2.Show()
        End If
    End Sub

    ''' <summary>
    ''' Hides the title-bar buttons on every resize, so the form is closed through its own buttons.
    ''' </summary>
    Private Sub dlgBuscadorNumsSerie_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub
    ''' <summary>
    ''' Only toggles the exit panel. Filtrar checks chSalida itself.
    ''' </summary>
    Private Sub chSalida_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSalida.CheckedChanged
        If chSalida.Checked = True Then
            pSalidas.Visible = True
        Else
            pSalidas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The choice is accepted only with exactly one row selected; otherwise the form stays open.
    ''' </summary>
    Private Sub btnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionar.Click
        If dgConceptos.SelectedRows.Count = 1 Then
            ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Focus moves to the box so the serial number can be typed at once.
    ''' </summary>
    Private Sub chNumSerie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNumSerie.CheckedChanged
        If chNumSerie.Checked = True Then
            txtNumSerie.Visible = True
            txtNumSerie.Focus()
        Else
            txtNumSerie.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, deletes every selected serial number, matching on both the serial number
    ''' and the article number in the row Tag. It then re-runs Filtrar so the grid shows what
    ''' remains under the current filters.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If dgConceptos.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        If MsgBox("Se van a eliminar los numeros de serie seleccionados, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim fila As DataGridViewRow
        For Each fila In dgConceptos.SelectedRows
            EjecutaSQL("Delete NumerosSerie Where NumSerie='" & Replace(CStr(fila.Cells(cNumSerie.Name).Value), "'", "''") & "' and NArticulo='" & Replace(CStr(fila.Tag), "'", "''") & "'")
        Next
        Call Filtrar()
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    ''' <summary>
    ''' A double-click selects a row only in selection mode, and only when a single row is selected.
    ''' </summary>
    Private Sub dgConceptos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgConceptos.DoubleClick
        If buscando = True Then
            If dgConceptos.SelectedRows.Count = 1 Then
                ok = True
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The price columns and totals panel are only shown or hidden here. Filtrar computes the
    ''' prices and totals either way.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        If chValorado.Checked = True Then
            cPrecio.Visible = True
            cPrecioCoste.Visible = True
            pTotales.Visible = True
        Else
            cPrecio.Visible = False
            cPrecioCoste.Visible = False
            pTotales.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' chStock and chStockAFecha exclude each other: checking one unchecks and disables the other,
    ''' and unchecking it enables the other again.
    ''' </summary>
    Private Sub chStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chStock.CheckedChanged
        If chStock.Checked = True Then
            chStockAFecha.Checked = False
            chStockAFecha.Enabled = False
        Else
            chStockAFecha.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The stock date picker is visible only while the stock-on-date filter is on.
    ''' </summary>
    Private Sub chStockAFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chStockAFecha.CheckedChanged
        If chStockAFecha.Checked = True Then
            chStock.Checked = False
            chStock.Enabled = False
            dtFechaStock.Visible = True
        Else
            chStock.Enabled = True
            dtFechaStock.Visible = False
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Call Imprimir()
    End Sub

    ''' <summary>
    ''' Listado de los números de serie que muestra la tabla, con sus documentos y precios.
    ''' </summary>
    Private Sub Imprimir()
        ' Copies the grid row by row into the NumerosSerie table of DatosImp, so the report lists
        ' exactly the current results, including the prices even while their columns are hidden.
        ' The warranty and prices pass through TextoNumerico with 0 as the second argument.
        Dim Datos As New DatosImp
        For Each fila As DataGridViewRow In dgConceptos.Rows
            Datos.NumerosSerie.AddNumerosSerieRow("", "", CStr(fila.Cells(cArticulo.Name).Value), CStr(fila.Cells(cNumSerie.Name).Value), CInt(TextoNumerico(fila.Cells(cGarantia.Name).Value, 0)), CStr(fila.Cells(cComentario.Name).Value), CStr(fila.Cells(cNAlbaranS.Name).Value), CStr(fila.Cells(cNAlbaranE.Name).Value), CStr(fila.Cells(cNFacturaS.Name).Value), CStr(fila.Cells(cNFacturaE.Name).Value), CStr(fila.Cells(cTicket.Name).Value), TextoNumerico(fila.Cells(cPrecioCoste.Name).Value, 0), TextoNumerico(fila.Cells(cPrecio.Name).Value, 0))
        Next

        ' The report is bound to the filled dataset and shown in a modal preview window.
        Dim Listado As New lstNumerosSerie
        Listado.SetDataSource(Datos)
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Listado
        Pantalla.ShowDialog()
    End Sub
End Class
