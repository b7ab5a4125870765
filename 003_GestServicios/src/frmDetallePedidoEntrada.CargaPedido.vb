' Shows one supplier order and its lines on a form, and lets the user edit the lines, reprice them
' and track how much has been delivered. CargarPedido reads the order header and its lines and
' fills the grid, running CalcularServido on each row. The buttons add lines, either blank or from
' the article search, and remove lines. After lines change, CalcularImporteFila, CalcularServido,
' CalcularTotalMateriales and CambioEstado run in that order. The form-level Estado value (0, 1 or
' 2) is shared by CargarPedido, CambioEstado and btnEstado_Click, and both CambioEstado and
' btnEstado_Click also write it back to PedidosEntrada.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports GarreTo.Facturae

Partial Public Class frmDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects the form-level NPedido to be set. The lines query fills the form-level DatosPedido
    ''' rather than a local, so the lines dataset stays on the form after loading.
    ''' </summary>
    Private Sub CargarPedido()

        Dim Datos As DataSet
        Dim TipoEnvio As Integer

        ' The join to Proveedores is an inner join, so an order whose supplier row is missing
        ' returns no header row and every header control keeps its previous value.
        ConsultaSQL("SELECT PedidosEntrada.*,Proveedores.Nombre as Proveedor FROM PedidosEntrada INNER JOIN Proveedores ON Proveedores.NProveedor=PedidosEntrada.NProveedor WHERE NPedido='" & Replace(NPedido, "'", "''") & "'", Datos)

        If Datos.Tables(0).Rows.Count > 0 Then
            ' The order key is split into a one-character series and the next six characters, for
            ' example "A000123" gives series "A" and number "000123". Elsewhere the key is rebuilt
            ' as cbSerie.Text & lbNPedido.Text.
            cbSerie.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NPedido"), ""), 1, 1)
            lbNPedido.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NPedido"), ""), 2, 6)
            lblNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Proveedor"), "")
            txtNProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NProveedor"), "")
            dpFecha.Value = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Fecha"), "")
            dpFechaServicio.Value = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FechaServicio"), Now)
            txtAtencion.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Atencion"), "")
            txtFax.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Fax"), "")
            txtEMail.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("EMail"), "")
            txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Observaciones"), "")
            ' Sets the form-level Estado used by the Select Case at the end and by CambioEstado
            ' and btnEstado_Click. If no header row is found, Estado keeps its prior value and
            ' TipoEnvio stays 0, which selects opFax.
            Estado = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Estado"), 0)

            chValorado.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Valorado"), False)
            TipoEnvio = ExtraeCampo(Datos.Tables(0).Rows(0).Item("TipoEnvio"), 0)
        End If


        'Cargamos las lineas
        ConsultaSQL("SELECT DetallePedidoEntrada.NConcepto,DetallePedidoEntrada.NArticulo,CASE DetallePedidoEntrada.Servido WHEN 0 THEN 'No' WHEN 1 THEN 'Sí' END AS Servido,DetallePedidoEntrada.Cantidad,DetallePedidoEntrada.Recibido,DetallePedidoEntrada.Referencia,DetallePedidoEntrada.RefProveedor,DetallePedidoEntrada.Concepto,DetallePedidoEntrada.Descuento,DetallePedidoEntrada.Precio,DetallePedidoEntrada.Importe,Articulos.AExtinguir as AExtinguir,Articulos.Nombre as NombreArt,Articulos.NArticulo as NArticuloArt,Articulos.StockMinimo,Articulos.Stock,Articulos.CosteSinIva FROM DetallePedidoEntrada LEFT OUTER JOIN Articulos ON DetallePedidoEntrada.NArticulo=Articulos.NArticulo WHERE DetallePedidoEntrada.NPedido='" & Replace(NPedido, "'", "''") & "' ORDER BY DetallePedidoEntrada.NConcepto", DatosPedido)

        Dim i As Integer
        Dim reader As DataRow

        ' Each line's NConcepto goes into the row Tag rather than a cell, so the line key stays
        ' out of the visible columns.
        dgConceptos.Rows.Clear()
        For Each reader In DatosPedido.Tables(0).Rows
            i = dgConceptos.Rows.Add()

            dgConceptos.Rows(i).Tag = ExtraeCampo(reader.Item("NConcepto"), "")
            dgConceptos.Rows(i).Cells(cServido.Name).Value = ExtraeCampo(reader.Item("Servido"), "")
            dgConceptos.Rows(i).Cells(cNArticulo.Name).Value = ExtraeCampo(reader.Item("NArticulo"), "")
            ' The SQL CASE returns 'No' for 0 and 'Sí' for 1, so any other stored value shows an
            ' empty cell with a salmon background.
            dgConceptos.Rows(i).Cells(cServido.Name).Style.BackColor = IIf(ExtraeCampo(reader.Item("Servido"), "") = "Sí", Color.LightGreen, Color.LightSalmon)
            dgConceptos.Rows(i).Cells(cRecibido.Name).Value = ExtraeCampo(reader.Item("Recibido"), 0)
            dgConceptos.Rows(i).Cells(cReferencia.Name).Value = ExtraeCampo(reader.Item("Referencia"), "")
            dgConceptos.Rows(i).Cells(cRefProveedor.Name).Value = ExtraeCampo(reader.Item("RefProveedor"), "")
            dgConceptos.Rows(i).Cells(cConcepto.Name).Value = ExtraeCampo(reader.Item("Concepto"), "")
            dgConceptos.Rows(i).Cells(cCantidad.Name).Value = ExtraeCampo(reader.Item("Cantidad"), "")
            ' Price, discount and amount are checked for DBNull first, so a missing value shows
            ' blank instead of being formatted.
            dgConceptos.Rows(i).Cells(cPrecio.Name).Value = IIf(IsDBNull(reader.Item("Precio")), "", Format(ExtraeCampo(reader.Item("Precio"), ""), "0.0000"))
            dgConceptos.Rows(i).Cells(cDto.Name).Value = IIf(IsDBNull(reader.Item("Descuento")), "", Format(ExtraeCampo(reader.Item("Descuento"), ""), "0.00"))
            dgConceptos.Rows(i).Cells(cImporte.Name).Value = IIf(IsDBNull(reader.Item("Importe")), "", Format(ExtraeCampo(reader.Item("Importe"), ""), "0.00"))

            ' Highlights the line whose reference matches the form's Referencia and scrolls the
            ' grid to it. The non-empty test stops an empty Referencia from matching every line
            ' that has no reference.
            If ExtraeCampo(reader.Item("Referencia"), "") = Referencia And ExtraeCampo(reader.Item("Referencia"), "") <> "" Then
                dgConceptos.Rows(i).DefaultCellStyle.BackColor = Color.LightSeaGreen
                dgConceptos.FirstDisplayedScrollingRowIndex = i
            End If

            ' Lines whose article is flagged AExtinguir are drawn in red text across the whole
            ' row.
            If ExtraeCampo(reader.Item("AExtinguir"), False) Then
                dgConceptos.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If

            ' The join to Articulos is a LEFT OUTER JOIN, so free-text lines have a null
            ' NombreArt. Only lines with a matched article get the tooltip with reference, name,
            ' cost and stock.
            If ExtraeCampo(reader.Item("NombreArt"), "") <> "" Then
                Dim NombreArticulo As String = ExtraeCampo(reader.Item("NombreArt"), "")
                Dim ReferenciaArticulo As String = ExtraeCampo(reader.Item("Referencia"), "")
                Dim PVP As Double = Format(ExtraeCampo(reader.Item("CosteSinIva"), ""), "0.0000")

                Dim StockMinimo As Double = ExtraeCampo(reader.Item("StockMinimo"), 0)
                Dim StockActual As Double = ExtraeCampo(reader.Item("Stock"), 0)

                Dim Comentario As String = "Referencia:" & vbCrLf & ReferenciaArticulo & vbCrLf & vbCrLf & "Nombre:" & vbCrLf & NombreArticulo & vbCrLf & vbCrLf & "PVP: " & Format(PVP, "#,##0.0000") & vbCrLf & "Stock Actual: " & Format(StockActual, "#,##0.00") & "   Stock Mínimo: " & Format(StockMinimo, "#,##0.00")
                dgConceptos.Item(cReferencia.Name, i).ToolTipText = Comentario
                dgConceptos.Item(cConcepto.Name, i).ToolTipText = Comentario
            End If

            ' Recomputes Servido from Recibido and Cantidad, so the stored Servido value is
            ' replaced whenever Recibido is filled in.
            CalcularServido(i)
        Next


        ' Maps the stored send method 0–3 to the option buttons. Any other value leaves every
        ' option as it was.
        Select Case TipoEnvio
            Case 0 : opFax.Checked = True
            Case 1 : opTelefono.Checked = True
            Case 2 : opRepresentante.Checked = True
            Case 3 : opEMail.Checked = True
        End Select

        ' Paints the status button from Estado without writing to the database. The colours and
        ' texts match btnEstado_Click and CambioEstado.
        Select Case Estado
            Case 0
                btnEstado.BackColor = Color.Salmon
                btnEstado.Text = "NO SERVIDO"
            Case 1
                btnEstado.BackColor = Color.Khaki
                btnEstado.Text = "INCOMPLETO"
            Case 2
                btnEstado.BackColor = Color.LightGreen
                btnEstado.Text = "SERVIDO"
        End Select
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub


    ''' <summary>
    ''' Opens the contacts dialog only after confirming that the typed supplier number exists in
    ''' Proveedores. Accepting a contact overwrites the Atencion and EMail fields with the chosen
    ''' contact's name and email.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim DatosProveedor As DataSet
        Dim dlgProveedores As New dlgContactosProveedor

        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor = '" & Replace(txtNProveedor.Text, "'", "''") & "'", DatosProveedor)
        If DatosProveedor.Tables(0).Rows.Count > 0 Then
            dlgProveedores.Owner = Me
            dlgProveedores.NProveedor = txtNProveedor.Text
            dlgProveedores.ShowDialog()
            If dlgProveedores.Ok Then
                txtAtencion.Text = dlgProveedores.Nombre
                txtEMail.Text = dlgProveedores.EMail
            End If
        Else
            MsgBox("No se pueden ver los contactos para el proveedor seleccionado", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtAtencion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAtencion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub


    ''' <summary>
    ''' Cycles the status by hand, 0 to 1, 1 to 2 and 2 back to 0, then stores it at once. Any
    ''' Estado outside 0–2 is left unchanged but is still written back.
    ''' </summary>
    Private Sub btnEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstado.Click
        If Estado = 2 Then
            Estado = 0
            btnEstado.BackColor = Color.Salmon
            btnEstado.Text = "NO SERVIDO"
        ElseIf Estado = 0 Then
            Estado = 1
            btnEstado.BackColor = Color.Khaki
            btnEstado.Text = "INCOMPLETO"
        ElseIf Estado = 1 Then
            Estado = 2
            btnEstado.BackColor = Color.LightGreen
            btnEstado.Text = "SERVIDO"
        End If
        EjecutaSQL("UPDATE PedidosEntrada SET Estado='" & Estado & "' WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'")
    End Sub

    'COMPRUEBA LOS SERVIDOS Y ACTUALIZA EL ESTADO DEL PEDIDO
    Private Sub CambioEstado()
        Dim row As DataGridViewRow
        Dim T, F As Boolean

        T = False : F = False

        'Miramos que hay Servido o Sin Servir
        For Each row In dgConceptos.Rows
            If Not row.IsNewRow Then
                If row.Cells(cServido.Name).Value = "No" Then
                    T = True
                ElseIf row.Cells(cServido.Name).Value = "Sí" Then
                    F = True
                End If
            End If
        Next

        If T = True And F = False Then
            Estado = 0
        ElseIf T = False And F = True Then
            Estado = 2
        Else
            Estado = 1
        End If

        ' A partial receipt still counts as incomplete. For example, two lines both "No" would
        ' give 0, but if either has Recibido 3 the result becomes 1. Status 2 is never lowered by
        ' this check.
        If Estado <> 2 Then
            For Each row In dgConceptos.Rows
                If TextoNumerico(row.Cells(cRecibido.Name).Value, 0) <> 0 Then
                    Estado = 1
                End If
            Next
        End If

        ' Unlike btnEstado_Click, this always persists the computed status, so any manual status
        ' is replaced whenever lines are added.
        Select Case Estado
            Case 0
                btnEstado.BackColor = Color.Salmon
                btnEstado.Text = "NO SERVIDO"
                EjecutaSQL("UPDATE PedidosEntrada SET Estado='0' WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'")
            Case 1
                btnEstado.BackColor = Color.Khaki
                btnEstado.Text = "INCOMPLETO"
                EjecutaSQL("UPDATE PedidosEntrada SET Estado='1' WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'")
            Case 2
                btnEstado.BackColor = Color.LightGreen
                btnEstado.Text = "SERVIDO"
                EjecutaSQL("UPDATE PedidosEntrada SET Estado='2' WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'")
        End Select
    End Sub


    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        Valoracion()
    End Sub

    ''' <summary>
    ''' Hiding the price, discount and amount columns widens Concepto from 395 to 575 pixels, taking
    ''' up the freed space. GroupBox4 is shown only while the order is priced.
    ''' </summary>
    Private Sub Valoracion()
        If chValorado.Checked Then
            dgConceptos.Columns(cConcepto.Name).Width = 395
            dgConceptos.Columns(cPrecio.Name).Visible = True
            dgConceptos.Columns(cDto.Name).Visible = True
            dgConceptos.Columns(cImporte.Name).Visible = True

            GroupBox4.Visible = True
        Else
            GroupBox4.Visible = False
            dgConceptos.Columns(cConcepto.Name).Width = 575
            dgConceptos.Columns(cPrecio.Name).Visible = False
            dgConceptos.Columns(cDto.Name).Visible = False
            dgConceptos.Columns(cImporte.Name).Visible = False
        End If
    End Sub

    Private Sub btnBuscarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos.Click

        Dim NFila As Integer

        ' Pauses the scanner timer while the modal search dialog is open and restarts it at the
        ' end, so scans are not handled mid-insert.
        tmrEscaner.Enabled = False
        tmrEscaner.Stop()

        Dim dlgBuscarArticulo As New dlgBuscarArticulo
        Dim DatosArticulo As New DataSet

        ' Commits any cell still being edited before rows are added or copied.
        dgConceptos.EndEdit()

        dlgBuscarArticulo.Owner = Me
        dlgBuscarArticulo.SeleccionMultiple = True
        dlgBuscarArticulo.ManoObra = False

        dlgBuscarArticulo.ShowDialog()

        If dlgBuscarArticulo.Ok Then
            ' The dialog allows multiple selection, so each returned article number is looked up
            ' and added as its own line. Numbers not found in Articulos add no row.
            For i As Integer = 0 To dlgBuscarArticulo.Articulos.Length - 1
                ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(dlgBuscarArticulo.Articulos(i), "'", "''") & "'", DatosArticulo)
                If DatosArticulo.Tables(0).Rows.Count > 0 Then
                    'Insertamos una Fila
                    NFila = dgConceptos.Rows.Add()
                    ' Inserts a blank row at the selected position instead of at the end. For
                    ' example, with five rows and row 2 selected, Add returns 5, InsertCopy places
                    ' a copy of that blank row at 2 and pushes the selected row to 3 and the
                    ' appended row to 6, and RemoveAt(6) drops it. NFila then becomes 3 − 1 = 2.
                    If dgConceptos.SelectedRows.Count = 1 Then
                        dgConceptos.Rows.InsertCopy(NFila, dgConceptos.SelectedRows(0).Index)
                        dgConceptos.Rows.RemoveAt(NFila + 1)
                        NFila = dgConceptos.SelectedRows(0).Index - 1
                    End If

                    dgConceptos.Rows(NFila).Cells(cServido.Name).Value = "No"

                    dgConceptos.Rows(NFila).Cells(cReferencia.Name).Value = ExtraeCampo(DatosArticulo.Tables(0).Rows(0).Item("Referencia"), "")
                    dgConceptos.Rows(NFila).Cells(cConcepto.Name).Value = ExtraeCampo(DatosArticulo.Tables(0).Rows(0).Item("Nombre"), "")

                    ' Fills in a default quantity of 1 only when the cell is empty.
                    If CStr(dgConceptos(cCantidad.Name, NFila).Value) = "" Then
                        dgConceptos(cCantidad.Name, NFila).Value = 1
                    End If

                    dgConceptos.Rows(NFila).Cells(cNArticulo.Name).Value = ExtraeCampo(DatosArticulo.Tables(0).Rows(0).Item("NArticulo"), "")

                    dgConceptos.Rows(NFila).Cells(cRecibido.Name).Value = ""
                    ' New lines take the article's cost without VAT as the price. Recibido and
                    ' discount start empty, so CalcularServido leaves Servido as "No".
                    dgConceptos.Rows(NFila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(DatosArticulo.Tables(0).Rows(0).Item("CosteSinIva"), 0), "0.0000")
                    dgConceptos.Rows(NFila).Cells(cDto.Name).Value = ""
                    dgConceptos.Rows(NFila).Cells(cImporte.Name).Value = "0,00"
                    If ExtraeCampo(DatosArticulo.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        dgConceptos.Rows(NFila).Cells(cReferencia.Name).Style.ForeColor = Color.Red
                        dgConceptos.Rows(NFila).Cells(cConcepto.Name).Style.ForeColor = Color.Red
                    Else
                        dgConceptos.Rows(NFila).Cells(cReferencia.Name).Style.ForeColor = Color.Black
                        dgConceptos.Rows(NFila).Cells(cConcepto.Name).Style.ForeColor = Color.Black
                    End If
                End If

                CalcularImporteFila(NFila)
                CalcularServido(NFila)
            Next
            ' The total and the order status are recomputed once after all selected articles are
            ' added, not for each one.
            CalcularTotalMateriales()
            CambioEstado()
        End If

        tmrEscaner.Enabled = True
        tmrEscaner.Start()

    End Sub

    ''' <summary>
    ''' Uses the same insert-at-selection technique as the article search, but leaves the new row
    ''' empty and then re-derives the order status.
    ''' </summary>
    Private Sub btnAñadirLinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirLinea.Click
        Dim NFila As Integer

        NFila = dgConceptos.Rows.Add()
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(NFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(NFila + 1)
        End If

        CambioEstado()
    End Sub


    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarLinea.Click
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' Always removes the first selected row until none remain. The grid's new-row
            ' placeholder cannot be removed, so it is deselected instead, otherwise SelectedRows
            ' would never empty and the loop would not end.
            While dgConceptos.SelectedRows.Count > 0
                If Not dgConceptos.SelectedRows(0).IsNewRow Then
                    dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
                Else
                    dgConceptos.SelectedRows(0).Selected = False
                End If
            End While
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while Recibido is empty, so lines with nothing received keep their current
    ''' Servido. Otherwise the line is served when Recibido ≥ Cantidad, for example Recibido 5 and
    ''' Cantidad 4 gives "Sí", and Recibido 3 gives "No".
    ''' </summary>
    Private Sub CalcularServido(ByVal Fila As Integer)
        If CStr(dgConceptos.Rows(Fila).Cells(cRecibido.Name).Value) <> "" Then
            If TextoNumerico(dgConceptos.Rows(Fila).Cells(cRecibido.Name).Value, 0) >= TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, 0) Then
                dgConceptos.Rows(Fila).Cells(cServido.Name).Value = "Sí"
                dgConceptos.Rows(Fila).Cells(cServido.Name).Style.BackColor = Color.LightGreen
            Else
                dgConceptos.Rows(Fila).Cells(cServido.Name).Value = "No"
                dgConceptos.Rows(Fila).Cells(cServido.Name).Style.BackColor = Color.LightSalmon
            End If
        End If
    End Sub

    ''' <summary>
    ''' Amount is quantity times price, less a percentage discount. For example, 3 × 10.5 = 31.5,
    ''' and a 20% discount removes 6.3, leaving 25.20. Cells are read through TextoNumerico with 0
    ''' as the second argument.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim Cantidad, Dto, Precio, Importe As Double

        Cantidad = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, 0)
        Dto = TextoNumerico(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, 0)
        Precio = TextoNumerico(dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value, 0)

        Importe = Cantidad * Precio
        Importe -= (Importe * Dto / 100)

        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(Importe, "0.00")
    End Sub

    ''' <summary>
    ''' Sums the amount cells of every grid row into the total label, reading each through
    ''' TextoNumerico with 0 as the second argument.
    ''' </summary>
    Private Sub CalcularTotalMateriales()
        Dim PrecioTotal As Double
        Dim Row As DataGridViewRow

        PrecioTotal = 0

        For Each Row In dgConceptos.Rows
            PrecioTotal += TextoNumerico(Row.Cells(cImporte.Name).Value, 0)
        Next

        lbPrecioTotal.Text = Format(PrecioTotal, "#,##0.00")
    End Sub

    Private Sub txtNProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        ' Pressing Enter on an empty supplier field opens the search dialog (TipoBuscador 2) and
        ' loads the supplier only if a code is returned. With a number already typed, that
        ' supplier is loaded directly.
        If e.KeyCode = Keys.Enter Then
            If txtNProveedor.Text = "" Then
                Dim dlgBuscador As New dlgBuscador

                dlgBuscador.Owner = Me
                dlgBuscador.TipoBuscador = 2
                dlgBuscador.ShowDialog()
                If dlgBuscador.Codigo <> "" Then
                    txtNProveedor.Text = dlgBuscador.Codigo
                    lblNombre.Text = dlgBuscador.Nombre

                    CargarDatosProveedor()
                End If
            Else
                CargarDatosProveedor()
            End If

        End If
    End Sub

End Class
