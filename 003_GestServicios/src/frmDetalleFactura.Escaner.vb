' Handles the invoice-lines grid (dgConceptos) of the invoice detail form: VAT mode, scanned
' articles, pasted text, linked work order, serial numbers and the chosen customer. The per-line
' VAT checkbox sets ivaxlineaVentas, which RowsAdded reads to decide whether a new row takes the
' single VAT type from cbTipoIVA. A timer polls DatosEscaner and turns a scanned code into a
' filled row through Articulos lookups. Totals are recomputed through CalcularImporte and
' CalcularTotal after VAT changes or row removals. On closing, the scanner timer stops and the
' serial-numbers-in-concept choice is saved to ConfiguracionGeneral and to NumsSerieConcepto.
Imports System.Windows.Forms

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the per-line VAT column from the Articulos table. A row with a Referencia is looked up
    ''' by that; otherwise its Concepto text is matched against Nombre. Only the first matching
    ''' article counts, and a row whose article has no NIVA keeps whatever VAT type it already had.
    ''' Rows with neither value are skipped.
    ''' </summary>
    Private Sub compruebaIvas()
        'Compruebo si los articulos tienen un tipo de iva distinto al por defecto
        Dim dt As New DataSet
        For Each row As DataGridViewRow In dgConceptos.Rows
            If CStr(row.Cells(cReferencia.Name).Value) <> "" Then
                ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(CStr(row.Cells(cReferencia.Name).Value), "'", "''") & "'", dt)
                If dt.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(dt.Tables(0).Rows(0)("NIVA")) Then
                        dgConceptos(cTipoIva.Name, row.Index).Value = ExtraeNombreIVA(ExtraeCampo(dt.Tables(0).Rows(0)("NIVA"), ""))
                    End If
                End If
            Else
                ' Nombre is compared with LIKE on the raw concept text, so any % or _ typed in the
                ' concept acts as a wildcard; single quotes are doubled before being put into the
                ' SQL.
                If CStr(row.Cells(cConcepto.Name).Value) <> "" Then
                    'Miro en Articulos
                    ConsultaSQL("SELECT NIVA FROM Articulos WHERE Nombre like '" & Replace(CStr(row.Cells(cConcepto.Name).Value), "'", "''") & "'", dt)
                    If dt.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)("NIVA")) Then
                            dgConceptos(cTipoIva.Name, row.Index).Value = ExtraeNombreIVA(ExtraeCampo(dt.Tables(0).Rows(0)("NIVA"), ""))
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Switches between one VAT type for the whole invoice and a VAT type per line. Both branches
    ''' end by recalculating the totals, since the tax changes in either direction.
    ''' </summary>
    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        'Actualiza si hay que calcular el importe aplicando un unico tipo de IVA o varios
        If chIvaXLinea.Checked Then
            pIva.Visible = False
            ivaxlineaVentas = True
            cTipoIva.Visible = True
            ' Per-line mode fills the now visible column from each article's own VAT type.
            compruebaIvas()
        Else
            cTipoIva.Visible = False
            pIva.Visible = True
            ivaxlineaVentas = False
            ' modificandoIva stays True while every row is forced to the single VAT type and
            ' recalculated, so any code that reads the flag can tell these edits come from here.
            modificandoIva = True
            For Each fila As DataGridViewRow In dgConceptos.Rows
                fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                CalcularImporteFila(fila.Index)
                CalcularImporteNetoFila(fila.Index)
            Next
            modificandoIva = False
        End If
        CalcularImporte()
        CalcularTotal()
    End Sub

    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim Buscador As New dlgBuscadorOrdenes

        Buscador.Owner = Me
        Buscador.Cliente = lblNombre.Text

        Buscador.ShowDialog()
        ' An empty NOrden after the dialog closes leaves the current order link unchanged.
        If Buscador.NOrden <> "" Then
            lbNOrden.Text = Buscador.NOrden
            lbAsuntoOrden.Text = Buscador.Asunto
        End If
    End Sub

    ''' <summary>
    ''' Handling the event keeps the grid from raising its default error dialog when a value does
    ''' not fit a cell.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

    Private Sub dgVencimientos2_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgVencimientos2.DataError
        e.Cancel = True
    End Sub

    Private Sub lbBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBase.Click
    End Sub

    Private Sub dgVencimientos2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos2.CellContentClick
    End Sub

    Private Sub lbNFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFPago.Click
    End Sub

    Private Sub lbFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbFPago.Click
    End Sub

    Private Sub btnQuitarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarOrden.Click
        lbNOrden.Text = ""
        lbAsuntoOrden.Text = ""
    End Sub

    Private Sub dgConceptos_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularImporte()
    End Sub

    ''' <summary>
    ''' In single-VAT mode each new row starts with the VAT type chosen in cbTipoIVA, so no line is
    ''' left without one.
    ''' </summary>
    Private Sub dgConceptos_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgConceptos.RowsAdded
        If Not ivaxlineaVentas Then
            dgConceptos.Rows(e.RowIndex).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
        End If
    End Sub

    ''' <summary>
    ''' Polls for scanner input. It acts only while this form is the active MDI child of Principal;
    ''' with no active child it does nothing and the timer keeps running.
    ''' </summary>
    Private Sub tmrEscaner_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEscaner.Tick
        If Principal.ActiveMdiChild Is Nothing Then
        Else

            If Principal.ActiveMdiChild.Name <> Me.Name Then
                Exit Sub
            End If

            ' The timer is stopped while the row is built and restarted at the end, so no new tick
            ' can start processing a second code before this one is finished.
            tmrEscaner.Stop()
            tmrEscaner.Enabled = False

            Dim fila As Integer
            Dim cod As String, dt As DataSet

            ' Scans are processed only while the article search button is enabled; otherwise
            ' DatosEscaner keeps its content until a later tick.
            If btnBuscarArticulos1.Enabled Then
                If DatosEscaner <> "" Then
                    'Toca 1. Intentar añadimos con el actual
                    cod = LeerCodigoBarrasArticulo(DatosEscaner)
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(cod, "'", "''") & "'", dt)
                    If dt.Tables(0).Rows.Count > 0 Then
                        ' A new row is appended at the end. When exactly one row is selected, a
                        ' copy of it is inserted at the selected position and the appended
                        ' original is removed. Example: row 2 selected, Add returns 5, the copy
                        ' lands at 2, the selected row shifts to 3 and the original to 6, which is
                        ' removed; 3 - 1 gives 2.
                        fila = dgConceptos.Rows.Add
                        If dgConceptos.SelectedRows.Count = 1 Then
                            dgConceptos.Rows.InsertCopy(fila, dgConceptos.SelectedRows(0).Index)
                            dgConceptos.Rows.RemoveAt(fila + 1)
                            fila = dgConceptos.SelectedRows(0).Index - 1
                        End If
                        dgConceptos.Rows(fila).Cells(cNArticulo.Name).Value = ExtraeCampo(dt.Tables(0).Rows(0)("NArticulo"), "")
                        dgConceptos.Rows(fila).Cells(cReferencia.Name).Value = ExtraeCampo(dt.Tables(0).Rows(0)("Referencia"), "")
                        dgConceptos.Rows(fila).Cells(cTipo.Name).Value = 1
                        dgConceptos.Rows(fila).Cells(cConcepto.Name).Value = ExtraeCampo(dt.Tables(0).Rows(0)("Nombre"), "")
                        dgConceptos.Rows(fila).Cells(cCantidad.Name).Value = ""
                        ' The sale price comes from ExtraerPrecioMaterial, using the reference,
                        ' the price read from the scanned code, the article cost and the customer,
                        ' and is formatted to four decimals.
                        dgConceptos.Rows(fila).Cells(cPrecio.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(dt.Tables(0).Rows(0)("Referencia"), ""), ExtraerPrecio(cod), ExtraeCampo(dt.Tables(0).Rows(0)("CosteSinIVA"), 0), txtNCliente.Text), "0.0000")
                        dgConceptos.Rows(fila).Cells(cDto.Name).Value = ExtraerDtoMaterial(ExtraeCampo(dt.Tables(0).Rows(0)("Referencia"), ""), txtNCliente.Text)
                        dgConceptos.Rows(fila).Cells(cImporte.Name).Value = "0,00"
                        dgConceptos.Rows(fila).Cells(cPrecioNeto.Name).Value = Format(ExtraeCampo(dt.Tables(0).Rows(0)("CosteSinIVA"), 0), "0.0000")
                        dgConceptos.Rows(fila).Cells(cDtoNeto.Name).Value = ""
                        dgConceptos.Rows(fila).Cells(cImporteNeto.Name).Value = "0,00"
                        ' The row's VAT type is replaced only when the article has one; otherwise
                        ' it keeps the one set when the row was added.
                        If ExtraeCampo(dt.Tables(0).Rows(0)("NIVA"), "") <> "" Then dgConceptos.Rows(fila).Cells(cTipoIva.Name).Value = ExtraeNombreIVA(ExtraeCampo(dt.Tables(0).Rows(0)("NIVA"), ""))

                        ' Articles marked AExtinguir have their reference and concept drawn in
                        ' red, so they stand out in the grid.
                        If ExtraeCampo(dt.Tables(0).Rows(0)("AExtinguir"), False) Then
                            dgConceptos.Rows(fila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                            dgConceptos.Rows(fila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                        Else
                            dgConceptos.Rows(fila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                            dgConceptos.Rows(fila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                        End If

                    End If
                    ' The scanned data is cleared even when no article matched, so an unknown code
                    ' is dropped rather than tried again.
                    DatosEscaner = ""
                End If
            End If
            tmrEscaner.Enabled = True
            tmrEscaner.Start()
        End If
    End Sub

    ''' <summary>
    ''' Before a row is deleted, every serial number in numerosSerie with that row's NArticulo is
    ''' removed, matched only by article number. The DataView shows current rows only, so each
    ''' removal shrinks it and the loop stops once none are left.
    ''' </summary>
    Private Sub dgConceptos_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgConceptos.UserDeletingRow
        Dim dview As New DataView(numerosSerie, "NArticulo='" & Replace(Convert.ToString(dgConceptos.Rows(e.Row.Index).Cells(cNArticulo.Name).Value), "'", "''") & "'", "", DataViewRowState.CurrentRows)
        While dview.ToTable.Rows.Count > 0
            numerosSerie.RemoveNumSerieRow(dview.Item(0).Row)
        End While
    End Sub

    Private Sub dgConceptos_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEnter
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If fbFactura.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The invoice is identified by the series text followed by the invoice number label,
            ' and the folder chosen in fbFactura is passed along.
            Dim fEX As New FacturaE(cbSerie.Text & lbNFactura.Text, True, fbFactura.SelectedPath)
        End If
    End Sub

    ''' <summary>
    ''' Pastes tab-separated text starting at the current cell. Example: "A&lt;tab&gt;B" then "C"
    ''' pasted at column 1, row 0 puts A at (1,0), B at (2,0) and C at (1,1).
    ''' </summary>
    Private Sub PegarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PegarToolStripMenuItem.Click
        'Este evento pega en la rejilla el texto del portapapeles
        Try

            ' Lines are split on CR LF or a lone CR. A trailing line break leaves an empty last
            ' line, and the first empty line ends the paste.
            Dim sRows$() = Clipboard.GetText().Split(New String() {ControlChars.CrLf, ControlChars.Cr}, StringSplitOptions.None)
            Dim sRow As String, sCols() As String, i As Integer = 0
            Dim r As Integer = dgConceptos.CurrentCell.RowIndex
            Dim c As Integer = dgConceptos.CurrentCell.ColumnIndex
            Dim cancelled As Integer = 0

            For Each sRow In sRows
                ' The paste never adds rows; it stops at the grid's last row, and any columns past
                ' the last grid column are dropped.
                If r < dgConceptos.RowCount And sRow.Length > 0 Then
                    sCols = sRow.Split(ControlChars.Tab)
                    For i = 0 To sCols.GetLength(0) - 1
                        If c + i < dgConceptos.ColumnCount Then
                            Dim cell As DataGridViewCell = dgConceptos(c + i, r)
                            If Not cell.ReadOnly Then
                                If CStr(cell.Value) <> sCols(i) Then
                                    ' Values are converted to the cell's ValueType. A failed
                                    ' conversion jumps to the Catch, so cells already pasted keep
                                    ' their new values.
                                    cell.Value = Convert.ChangeType(sCols(i), cell.ValueType)
                                End If
                            Else
                                cancelled += 1
                            End If
                        Else
                            Exit For
                        End If
                    Next
                    r += 1
                Else
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("The data you pasted is in the wrong format for the cell " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The timer is stopped first, so no scanner tick runs while the form closes.
    ''' </summary>
    Private Sub frmDetalleFactura_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrEscaner.Stop()
        tmrEscaner.Enabled = False

        Dim dt As DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", dt)
        ' ConfiguracionGeneral is kept as a single settings row: it is updated if one exists and
        ' inserted otherwise, and the global NumsSerieConcepto is updated to match.
        If dt.Tables(0).Rows.Count > 0 Then
            EjecutaSQL("Update ConfiguracionGeneral Set NumsSerieEnConcepto='" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "'")
        Else
            EjecutaSQL("Insert into ConfiguracionGeneral (NumsSerieEnConcepto) values ('" & IIf(chIncluirNumsSerie.Checked, "True", "False") & "')")
        End If
        NumsSerieConcepto = chIncluirNumsSerie.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New frmClientes
        frm.Owner = Me
        frm.ShowDialog()
        ' Only a confirmed choice changes the customer; the code and name are set before
        ' CargarDatosCliente is called.
        If frm.ok Then
            txtNCliente.Text = frm.codigo
            lblNombre.Text = frm.nombre
            CargarDatosCliente()
        End If
    End Sub
End Class
