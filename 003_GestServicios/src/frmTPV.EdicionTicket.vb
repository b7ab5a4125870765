' Drives the ticket-editing side of the point-of-sale form: opening the cash drawer, keeping each
' ticket line's price, discount and amount consistent while the grid is edited, and managing
' serial numbers, parked tickets and the quantity/price/description toggles. Many actions first
' require a seller code in characters 18–21 of btnVendedor's caption. Ticket numbers are read from
' lbNTicket after the "VENTA Nº: " prefix and refreshed from SacarTicket after dialogs or parking.
' Grid edits follow a fixed cycle: EditingControlShowing attaches a TextChanged handler to the
' editing textbox, and CellEndEdit removes it, recomputes the line and calls Calcular for the
' totals.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Math
Imports System.Resources
Imports System.Runtime.InteropServices
Imports System.Linq


Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a ten-character sequence from the CodCajon1–CodCajon10 values and sends it raw to the
    ''' ticket printer. If no ticket printer is stored yet, the user picks one, and that choice is
    ''' remembered for later calls.
    ''' </summary>
    Private Sub AbrirCajon()
        Dim Secuencia As String = Chr(Ticket.CodCajon1) & Chr(Ticket.CodCajon2) & Chr(Ticket.CodCajon3) & Chr(Ticket.CodCajon4) & Chr(Ticket.CodCajon5) _
                                  & Chr(Ticket.CodCajon6) & Chr(Ticket.CodCajon7) & Chr(Ticket.CodCajon8) & Chr(Ticket.CodCajon9) & Chr(Ticket.CodCajon10)
        ' Everything from here on ignores errors, so a failed printer dialog or send does nothing
        ' visible. Building Secuencia happens above this line, so errors there are not suppressed.
        On Error Resume Next
        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Replaces whatever is in the Impresoras table with the single chosen printer.
                ' Storing it in ImpresorasDef.Tickets makes later calls skip the dialog and take
                ' the Else branch.
                dsTPV.Impresoras.Rows.Clear()
                dsTPV.Impresoras.AddImpresorasRow(Impresoras.PrinterSettings.PrinterName)
                ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, Secuencia)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, Secuencia)
        End If
        On Error GoTo 0
    End Sub

    ' TICKET -----------------------------------------------------------------------------------------------------
    '-Botones de la ACCION_________________________________________________________________
    Private Sub lbPrecio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbPrecio.KeyUp
        ' Pressing Enter in the price box adds the current article to the ticket, the same as
        ' Pasar does elsewhere.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            Pasar()
        End If
    End Sub

    Private Sub btnTickets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTickets.Click
        ' A blank seller code blocks the operation. After the modal ticket dialog closes, the
        ' ticket number is read again because the dialog may have changed the current ticket.
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
        Else
            Dim t As New dlgTickets
            t.Owner = Me
            t.ShowDialog()
            lbNTicket.Text = "VENTA Nº: " & SacarTicket()
            SetFocus2(txtBuscarCodigo)
        End If

    End Sub

    Private Sub TextodgTextoConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The concept column's editing textbox uses 55 as its FormatoTextBox argument. This
        ' handler is attached in EditingControlShowing and detached in CellEndEdit.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Quantity, discount and PVP cells use 5 as their FormatoTextBox argument, with the same
        ' attach/detach cycle as the concept handler.
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub lstTicket1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lstTicket1.CellClick
        ' Header clicks have a negative row index and are ignored. Only a click in the
        ' serial-number column opens the dialog.
        If e.RowIndex < 0 Then Exit Sub

        If e.ColumnIndex = lstTicket1.Columns.Item(cNumsSerie.Name).Index Then
            Dim frm As New dlgNumerosSerie
            frm.Owner = Me

            Dim dActiva As DataSet
            'cargamos en el frm de num de serie los que ya hemos añadido para este
            'ticket en concreto
            ConsultaSQL("Select NArticulo,Referencia,Nombre from Articulos Where NArticulo='" & Replace(lstTicket1.Rows(e.RowIndex).Cells(cCodArticulo1.Name).Value, "'", "''") & "'", dActiva)
            If dActiva.Tables(0).Rows.Count > 0 Then
                Dim dvlin As DataView
                ' Hands the dialog a copy of this article's serial numbers sorted by NumSerie, so
                ' edits in the dialog don't touch numerosSerie until they are accepted. The
                ' document type is 4 and the code is the current ticket number.
                dvlin = New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(dActiva.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "NumSerie ASC ", DataViewRowState.CurrentRows)
                frm.numerosSerie = dvlin.ToTable
                frm.tipoDocumento = 4
                frm.codigo = Mid(lbNTicket.Text, 11)
                frm.NArticulo = ExtraeCampo(dActiva.Tables(0).Rows(0).Item("NArticulo"), "")
                frm.Referencia = ExtraeCampo(dActiva.Tables(0).Rows(0).Item("Referencia"), "")
                frm.Nombre = ExtraeCampo(dActiva.Tables(0).Rows(0).Item("Nombre"), "")

                frm.ShowDialog()
                If frm.ok Then

                    ' Eliminamos los que podiamos, fueran añadidos en otro documento
                    Dim dvActiva As DataView
                    dvActiva = New DataView(numerosSerie, "NArticulo='" & ExtraeCampo(dActiva.Tables(0).Rows(0).Item("NArticulo"), "") & "'", "", DataViewRowState.CurrentRows)

                    ' The DataView follows the table, so each removal shrinks the filtered count
                    ' until it reaches zero. Every serial number of this article is cleared,
                    ' including ones added for another document.
                    While (dvActiva.ToTable.Rows.Count > 0)
                        numerosSerie.RemoveNumSerieRow(dvActiva.Item(0).Row)
                    End While

                    ' Rebuilds the article's serial numbers from every committed row of the dialog
                    ' grid. The grid's blank new-entry row is skipped, and an empty guarantee
                    ' value becomes 0.
                    For Each fila As DataGridViewRow In frm.dgConceptos.Rows
                        If Not fila.IsNewRow Then
                            numerosSerie.AddNumSerieRow( _
                                        ExtraeCampo(dActiva.Tables(0).Rows(0).Item("NArticulo"), ""), _
                                        fila.Cells(frm.cNumSerie.Name).Value, _
                                        fila.Cells(frm.cNAlbaranE.Name).Value, _
                                        fila.Cells(frm.cNAlbaranS.Name).Value, _
                                        fila.Cells(frm.cTicket.Name).Value, _
                                        fila.Cells(frm.cNFacturaE.Name).Value, _
                                        fila.Cells(frm.cNFacturaS.Name).Value, _
                                        ExtraeCampo(fila.Cells(frm.cGarantia.Name).Value, 0), _
        fila.Cells(frm.cComentario.Name).Value)
                        End If
                    Next

                End If

            End If
        End If

    End Sub

    'Para el control de dependientes del campo concepto 
    Private Sub lstTicket1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lstTicket1.CellEndEdit
        ' Por si acaso no funciona la f10 del boton pasar
        Dim ConDto As Decimal, ImpTot As Decimal
        ' Handles the end of an edit to a ticket line. It recomputes dependent cells by column: 0
        ' recomputes the amount, 3 is discount, 4 is PVP and 1 is the concept text. Each change
        ' ends with Calcular refreshing the totals.
        Dim dRegistro As DataRow
        Dim nPrecioConIva As Decimal, nPUnCoIva As Decimal

        ' Detaches both TextChanged handlers before anything else. The grid reuses its editing
        ' textbox, so without this each new edit would add another handler and run FormatoTextBox
        ' several times.
        If Not TextodgConceptos Is Nothing Then
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
            RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
        End If
        If lstTicket1.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' The grid's count includes its blank new row, so this requires at least one real line.
        If lstTicket1.Rows.Count > 1 Then
            If e.ColumnIndex = 0 Then
                ' Amount = PVP × quantity, rounded to 2 decimals with halves away from zero.
                ' Example: 2.345 rounds to 2.35.
                lstTicket1.Rows(e.RowIndex).Cells.Item("cImporte1").Value = Math.Round((lstTicket1.Rows(e.RowIndex).Cells.Item("cPVP1").Value * lstTicket1.Rows(e.RowIndex).Cells.Item("cCantidad1").Value), 2, MidpointRounding.AwayFromZero)
                Calcular()
            End If

            'Al escribir Precio hay que hacer que se calcule el DTO para unos configurables IVA X% ANTES DE INGRESAR y el PVP tb
            If e.ColumnIndex = 3 Then 'DTO
                If lstTicket1.Rows(e.RowIndex).Cells.Item("cDto1").Value >= 0 Then
                    ' Unit PVP is the list price minus the discount percent. Example: price 20,
                    ' discount 15, quantity 3 gives PVP 17 and amount 51. Negative discounts leave
                    ' the line unchanged.
                    nPUnCoIva = lstTicket1.Rows(e.RowIndex).Cells.Item("cPrecio1").Value * (1 - (lstTicket1.Rows(e.RowIndex).Cells.Item("cDto1").Value / 100))
                    nPrecioConIva = nPUnCoIva * lstTicket1.Rows(e.RowIndex).Cells.Item("cCantidad1").Value
                    lstTicket1.Rows(e.RowIndex).Cells.Item("cPVP1").Value = Math.Round(nPUnCoIva, 2, MidpointRounding.AwayFromZero)
                    lstTicket1.Rows(e.RowIndex).Cells.Item("cImporte1").Value = Math.Round(nPrecioConIva, 2, MidpointRounding.AwayFromZero)
                    Calcular()

                End If
            End If

            'Para el control de depentientes al escrirbir PVP, sin IVA
            If e.ColumnIndex = 4 Then 'PVP
                ' Runs the discount calculation the other way: an edited PVP sets the discount
                ' that turns the list price into that PVP. Example: price 20, PVP 17 gives 100 × 3
                ' / 20 = 15.
                If lstTicket1.Rows(e.RowIndex).Cells.Item("cPvp1").Value >= 0 Then
                    ' An empty or zero list price can't be divided by, so the discount is taken as
                    ' 0 in that case.
                    If lstTicket1.Rows(e.RowIndex).Cells.Item("cPrecio1").Value Is Nothing Or CStr(lstTicket1.Rows(e.RowIndex).Cells.Item("cPrecio1").Value) = "" Then
                        ConDto = 0
                    Else
                        If CDbl(lstTicket1.Rows(e.RowIndex).Cells.Item("cPrecio1").Value) = 0 Then
                            ConDto = 0 'Para que no de problemas de división por cero
                        Else
                            ConDto = 100 * ((lstTicket1.Rows(e.RowIndex).Cells.Item("cPrecio1").Value - lstTicket1.Rows(e.RowIndex).Cells.Item("cPVP1").Value) / lstTicket1.Rows(e.RowIndex).Cells.Item("cPrecio1").Value)
                        End If
                    End If
                    ImpTot = lstTicket1.Rows(e.RowIndex).Cells.Item("cPvp1").Value * lstTicket1.Rows(e.RowIndex).Cells.Item("cCantidad1").Value
                    lstTicket1.Rows(e.RowIndex).Cells.Item("cDto1").Value = Math.Round(ConDto, 2, MidpointRounding.AwayFromZero)
                    lstTicket1.Rows(e.RowIndex).Cells.Item("cImporte1").Value = Math.Round(ImpTot, 2, MidpointRounding.AwayFromZero)
                    Calcular()

                    'Dejamos el Precio Articulo Sin IVA igual al PVP ORIGINAL anterior en los ARTICULOS DE FORMACION
                    If lstTicket1.Rows(e.RowIndex).Cells.Item("cCodArticulo1").Value = "" Then
                        ' Lines without an article code take the edited PVP as their new list
                        ' price with a zero discount. The next PVP edit is then measured from this
                        ' value.
                        lstTicket1.Rows(e.RowIndex).Cells.Item("cPrecio1").Value = Math.Round(CDbl(lstTicket1.Rows(e.RowIndex).Cells.Item("cPVp1").Value), 2, MidpointRounding.AwayFromZero)
                        lstTicket1.Rows(e.RowIndex).Cells.Item("cDto1").Value = 0
                    End If
                End If
            End If
            If e.ColumnIndex = 1 Then
                Dim dc As New DataSet
                Dim da As New DataSet
                Dim da2 As New DataSet
                ' A non-empty concept is matched against article names by prefix using LIKE. Only
                ' the first match's NArticulo is used.
                If lstTicket1.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then  ' Estamos escribiendo en la columna de Conceptos
                    ConsultaSQL("SELECT Precio as PVP,Nombre,NArticulo FROM Articulos WHERE Nombre like '" & Replace(lstTicket1.Item(e.ColumnIndex, e.RowIndex).Value, "'", "''") & "%'", dc)
                    If dc.Tables(0).Rows.Count > 0 Then
                        ' Cogemos el código del artículo
                        lblCdArticulo.Text = dc.Tables(0).Rows(0).Item("NArticulo")

                        'cargamos los valores de una línea normal
                        ConsultaSQL("SELECT Articulos.Nombre, Articulos.NArticulo,Articulos.Referencia, Precio as PVP,Articulos.Descripcion, Articulos.PedirCantidad,Articulos.PedirPrecio,Articulos.PedirDescripcion FROM Articulos WHERE Articulos.NArticulo='" & lblCdArticulo.Text & "'", da)
                        ' Fills the article panel as if the article had been scanned. Its Pedir
                        ' flags switch the matching toggle buttons to Brown, the "on" colour those
                        ' buttons use. If several rows came back, the last one's values stay.
                        If da.Tables(0).Rows.Count > 0 Then
                            For Each dRegistro In da.Tables(0).Rows
                                lbArticulo.Text = Trim(ExtraeCampo(dRegistro.Item("Nombre"), ""))
                                lbPrecio.Text = ExtraeCampo(dRegistro.Item("PVP"), "0")
                                lbDescripcion.Text = ExtraeCampo(dRegistro.Item("Descripcion"), "")
                                lbCodBarras.Text = ""
                                If ExtraeCampo(dRegistro.Item("PedirCantidad"), False) Then btnCantidad.BackColor = Color.Brown
                                If ExtraeCampo(dRegistro.Item("PedirPrecio"), False) Then btnModificar.BackColor = Color.Brown
                                If ExtraeCampo(dRegistro.Item("PedirDescripcion"), False) Then btnDescripcion.BackColor = Color.Brown
                                txtBuscarCodigo.Text = lbCodBarras.Text
                                lbRefFab.Text = ExtraeCampo(dRegistro.Item("Referencia"), "")
                                ' Keeps any quantity already typed and falls back to 1 only when
                                ' the box holds no number.
                                If Val(txtCantidad.Text) = 0 Then txtCantidad.Text = "1"
                                CantidadInd = False
                            Next
                        End If

                        ' Swaps the last-sale panel for the article panel and blanks the payment
                        ' fields before the line is added, so leftover figures from the previous
                        ' sale aren't shown.
                        gbUltimaVenta.Visible = False
                        gbArticulo.Visible = True
                        'Para borrar lo de Total última venta ini de cobro
                        lblTotalUltima.Text = ""
                        'Para que NO salga el EURO en efectivo ni en Tarjeta y deje en blanco los cuadradotes blancos
                        lbEntregaEfectivo.Text = ""
                        lbEntregaTarjeta.Text = ""
                        lblDevolucion.Text = ""
                        'Pasar el producto actual
                        Pasar()
                        Try
                            ' Pasar() has already run and added the new line, so the edited row
                            ' it replaces is removed. If removal fails, the empty Catch ignores
                            ' the exception and nothing is removed.
                            lstTicket1.Rows.Remove(lstTicket1.Rows(e.RowIndex))
                        Catch
                        End Try
                    Else

                    End If
                    ' Runs whether or not a matching article was found, so the totals always
                    ' reflect the edited row.
                    Calcular()

                Else

                End If

            End If
        End If

    End Sub

    'Autocompletado en la columna de conceptos y únicamente números en campos numéricos
    Private Sub lstTicket1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles lstTicket1.EditingControlShowing
        ' Stores the editing textbox for CellEndEdit to detach from. The column is chosen by the
        ' first selected cell, which is the cell being edited.
        If lstTicket1.Rows.Count >= 1 Then
            TextodgConceptos = e.Control 'No lo saco del Private Sub por si deseo su acceso global
            If lstTicket1.Columns(lstTicket1.SelectedCells(0).ColumnIndex).Name = "cConcepto1" Then
                Dim da As New DataSet, cmdTexto As String, drFila As DataRow
                Dim colData As AutoCompleteStringCollection
                ' The autocomplete list is rebuilt from every article name each time a concept
                ' cell starts editing, so it always matches the current Articulos table.
                TextodgConceptos.AutoCompleteSource = AutoCompleteSource.CustomSource
                TextodgConceptos.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                colData = New AutoCompleteStringCollection()
                cmdTexto = "SELECT Nombre FROM Articulos"
                ConsultaSQL(cmdTexto, da)
                'Read data from database 
                For Each drFila In da.Tables(0).Rows
                    colData.Add(drFila("Nombre"))
                Next drFila
                TextodgConceptos.AutoCompleteCustomSource = colData
                TextodgConceptos.Show()
                AddHandler TextodgConceptos.TextChanged, AddressOf TextodgTextoConceptos_TextChanged
            ElseIf lstTicket1.Columns(lstTicket1.SelectedCells(0).ColumnIndex).Name = "cCantidad1" Or _
                   lstTicket1.Columns(lstTicket1.SelectedCells(0).ColumnIndex).Name = "cDto1" Or _
                   lstTicket1.Columns(lstTicket1.SelectedCells(0).ColumnIndex).Name = "cPVP1" Then

                ' Numeric columns turn autocomplete off, because the textbox is shared and may
                ' still carry the concept column's settings.
                TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
            End If
        End If
    End Sub

    Private Sub frmTPV_BackgroundImageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackgroundImageChanged
        ' Shows the same ticket dialog as btnTickets under the same seller check, but here the
        ' ticket number label is not refreshed afterwards.
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
        Else
            Dim t As New dlgTickets
            t.Owner = Me
            t.ShowDialog()
        End If
    End Sub


    Private Sub btnNoCobrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoCobrar.Click
        ' Acts only when exactly one cell is selected. It toggles that line's background between
        ' two fixed colours, and the colour itself is how the line is marked.
        If lstTicket1.SelectedCells.Count = 1 Then

            If Mid(btnVendedor.Text, 18, 4) = "" Then
                MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim h As System.Drawing.Color
            h = lstTicket1.Rows(lstTicket1.SelectedCells(0).RowIndex).DefaultCellStyle.BackColor
            ' Colours are compared by Name because that is how the state is read back from the row
            ' style.
            If h.Name = Color.FromArgb(-16192).Name Then
                lstTicket1.Rows(lstTicket1.SelectedCells(0).RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(-1)
            Else
                lstTicket1.Rows(lstTicket1.SelectedCells(0).RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(-16192)
            End If

        End If
        'Comprobar los conceptos con importe 0 para que en caso de practicas NO FORMACION no sea obligatorio escribir el motivo
        Calcular()
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Navy is the "off" state of all three toggle buttons. Cancelling resets them and clears
        ' the search box.
        btnCantidad.BackColor = Color.Navy
        btnModificar.BackColor = Color.Navy
        btnDescripcion.BackColor = Color.Navy
        txtBuscarCodigo.Text = ""
        txtBuscarCodigo.Focus()
    End Sub

    Private Sub btnCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCantidad.Click
        ' The button's colour is its only state: Navy means off and Brown means on. CellEndEdit
        ' also turns it Brown when an article asks for a quantity.
        If btnCantidad.BackColor.Name = Color.Navy.Name Then
            btnCantidad.BackColor = Color.Brown
        Else
            btnCantidad.BackColor = Color.Navy
        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Same Navy/Brown toggle, here for modifying the price. CellEndEdit sets it Brown for
        ' articles with PedirPrecio.
        If btnModificar.BackColor.Name = Color.Navy.Name Then
            btnModificar.BackColor = Color.Brown
        Else
            btnModificar.BackColor = Color.Navy
        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub txtBuscarCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscarCodigo.TextChanged
        ' The search box uses the same FormatoTextBox argument as the concept column.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtBuscarCodigo_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscarCodigo.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Adds the article only when the Enter key's KeyDown also reached this box. An Enter
            ' that began in another control and finished here after a focus change is ignored. The
            ' flag is reset either way.
            If EventoBuscar = False Then
                EventoBuscar = False

            Else
                EventoBuscar = False
                e.Handled = True
                btnAñadir.PerformClick()
            End If
        End If
    End Sub

    Private Sub txtBuscarCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscarCodigo.KeyDown

        ' Marks that Enter was pressed while this box had focus, for KeyUp to check.
        If e.KeyCode = Windows.Forms.Keys.Enter Then EventoBuscar = True

    End Sub

    Private Sub btnDescripcion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescripcion.Click
        ' Same Navy/Brown toggle, here for asking for a description. CellEndEdit sets it Brown for
        ' articles with PedirDescripcion.
        If btnDescripcion.BackColor.Name = Color.Navy.Name Then
            btnDescripcion.BackColor = Color.Brown
        Else
            btnDescripcion.BackColor = Color.Navy
        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

    Private Sub btnAparcar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAparcar.Click
        If Mid(btnVendedor.Text, 18, 4) = "" Then
            MsgBox("SELECCIONE UN VENDEDOR PARA REALIZAR LA OPERACIÓN", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' More than one grid row means at least one real line besides the blank new row.
        If lstTicket1.Rows.Count > 1 Then
            ' Parking needs a numeric seller code and a ticket number exactly 13 characters long
            ' after the "VENTA Nº: " prefix.
            If (IsNumeric(Mid(btnVendedor.Text, 18, 4))) And Len(Mid(lbNTicket.Text, 11)) = 13 Then
                AparcarTicket(Mid(btnVendedor.Text, 18, 4), Mid(lbNTicket.Text, 11))
                ' Cuts the sale button's caption back to its first 33 characters, then a new
                ' ticket number is fetched for the next sale.
                btnVenta.Text = Mid(btnVenta.Text, 1, 33)
                lbNTicket.Text = "VENTA Nº: " & SacarTicket()
            Else
                MsgBox("EL Nº DE VENDEDOR O DE TICKET NO SON CORRECTOS", MsgBoxStyle.Exclamation)
            End If
        Else
            MsgBox("NO SE PUEDE APARCAR UN TICKET SIN CONCEPTOS", MsgBoxStyle.Exclamation)
        End If
        SetFocus2(txtBuscarCodigo)
    End Sub

End Class
