' Event handlers for the accounting form's tabs. On each tab, a date checkbox with two pickers
' drives a filter routine that builds an SQL fragment and rebuilds that tab's list, and buttons
' check, uncheck or column-sort the list. Filtrar2 sets the shared Filtro2 field before calling
' GeneraTablaPagos, and Filtrar5 sets the same field before calling GeneraTablaDevoluciones, which
' appends it to its query. GeneraTablaDevoluciones loads returned instalments that are not yet
' marked Contabilizado into Tabla5, with every row checked. The log tab can copy the files
' recorded for a past run back to the current output paths, or reset the Contabilizado flags of
' the entries listed in that run and refresh the matching tab.
Imports GestServicios.ModuloComun
Imports GestServicios.ModuloFacturas
Imports System.IO

Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the payment-date condition for the collections list, or an empty one when the
    ''' checkbox is off, then rebuilds that list. The fragment starts with " AND" so it can be
    ''' appended after an existing WHERE clause, and BETWEEN includes both end dates, written as
    ''' day/month/two-digit-year text.
    ''' </summary>
    Private Sub Filtrar2()
        If chFecha2.Checked Then
            Filtro2 = " AND VencimientosFacturas.FechaCobro BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yy") & "'"
        Else
            Filtro2 = ""
        End If
        GeneraTablaPagos()
    End Sub

    ''' <summary>
    ''' Runs on every resize, so the title-bar control box is switched off again each time the form
    ''' is resized; closing is left to Escape and the close menu item.
    ''' </summary>
    Private Sub frmContabilidad_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Closes the form, the same action as Escape in the KeyDown handler.
    ''' </summary>
    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user choose this tab's output file. The dialog is preloaded with the current path
    ''' only when that file exists, and on cancel neither the label nor GuardarRegistro is touched.
    ''' </summary>
    Private Sub btnExaminar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar2.Click
        If File.Exists(lblRuta2.Text) Then sdGuardarFichero2.FileName = lblRuta2.Text
        If sdGuardarFichero2.ShowDialog = DialogResult.OK Then
            lblRuta2.Text = sdGuardarFichero2.FileName
            GuardarRegistro()
        End If
    End Sub

    ''' <summary>
    ''' Opens the configuration dialog modally with this form as owner, so the form stays blocked
    ''' until the dialog closes.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim miDlg As New dlgConfigContabilidad2
        miDlg.Owner = Me
        miDlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the range labels and pickers only while the date filter is on, then refilters so
    ''' toggling the box takes effect at once; unchecking hides the pickers and drops the date
    ''' condition.
    ''' </summary>
    Private Sub chFecha2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFecha2.CheckedChanged
        If chFecha2.Checked Then
            Label2.Visible = True
            Label3.Visible = True
            dtDesde2.Visible = True
            dtHasta2.Visible = True
        Else
            Label2.Visible = False
            Label3.Visible = False
            dtDesde2.Visible = False
            dtHasta2.Visible = False
        End If
        Filtrar2()
    End Sub

    ''' <summary>
    ''' Every change of either end date reruns the filter and therefore the query.
    ''' </summary>
    Private Sub dtDesde2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde2.ValueChanged
        Filtrar2()
    End Sub

    Private Sub dtHasta2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta2.ValueChanged
        Filtrar2()
    End Sub

    ''' <summary>
    ''' Same show/hide and refilter pattern as the tab 2 checkbox, driving Filtrar3.
    ''' </summary>
    Private Sub chFecha3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFecha3.CheckedChanged
        If chFecha3.Checked Then
            Label7.Visible = True
            Label8.Visible = True
            dtDesde3.Visible = True
            dtHasta3.Visible = True
        Else
            Label7.Visible = False
            Label8.Visible = False
            dtDesde3.Visible = False
            dtHasta3.Visible = False
        End If
        Filtrar3()
    End Sub

    Private Sub dtDesde3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde3.ValueChanged
        Filtrar3()
    End Sub

    Private Sub dtHasta3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta3.ValueChanged
        Filtrar3()
    End Sub

    ''' <summary>
    ''' Same as btnExaminar2_Click, for the path in lblRuta3, which btnRehacer_Click also uses as a
    ''' copy target.
    ''' </summary>
    Private Sub btnExaminar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar3.Click
        If File.Exists(lblRuta3.Text) Then sdGuardarFichero3.FileName = lblRuta3.Text
        If sdGuardarFichero3.ShowDialog = DialogResult.OK Then
            lblRuta3.Text = sdGuardarFichero3.FileName
            GuardarRegistro()
        End If
    End Sub

    ''' <summary>
    ''' Each list passes its own comparer object to OrdenarListView along with the clicked column
    ''' index; Tabla5 reuses Tabla2's comparer when it is rebuilt.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla2.ColumnClick
        OrdenarListView(e.Column, Tabla2, OrdenarFilas2)
    End Sub

    Private Sub Tabla3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla3.ColumnClick
        OrdenarListView(e.Column, Tabla3, OrdenarFilas3)
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        OrdenarListView(e.Column, Tabla, OrdenarFilas1)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Checks every row of Tabla; the button below clears them all, and the same pair exists for
    ''' Tabla2 to Tabla4 and, through Button1 and Button2, for Tabla5.
    ''' </summary>
    Private Sub btnSeleccionarTodo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo1.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla.Items
            miItem.Checked = True
        Next
    End Sub

    Private Sub btnDeseleccionarTodo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeseleccionarTodo1.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla.Items
            miItem.Checked = False
        Next
    End Sub

    Private Sub btnSeleccionarTodo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo2.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla2.Items
            miItem.Checked = True
        Next
    End Sub

    Private Sub btnDeseleccionarTodo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeseleccionarTodo2.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla2.Items
            miItem.Checked = False
        Next
    End Sub

    Private Sub btnDeseleccionarTodo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeseleccionarTodo3.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla3.Items
            miItem.Checked = False
        Next
    End Sub

    Private Sub btnSeleccionarTodo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo3.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla3.Items
            miItem.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Same show/hide and refilter pattern, driving Filtrar4.
    ''' </summary>
    Private Sub chFecha4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFecha4.CheckedChanged
        If chFecha4.Checked Then
            Label11.Visible = True
            Label12.Visible = True
            dtDesde4.Visible = True
            dtHasta4.Visible = True
        Else
            Label11.Visible = False
            Label12.Visible = False
            dtDesde4.Visible = False
            dtHasta4.Visible = False
        End If
        Filtrar4()
    End Sub

    Private Sub dtDesde4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde4.ValueChanged
        Filtrar4()
    End Sub

    Private Sub dtHasta4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta4.ValueChanged
        Filtrar4()
    End Sub

    Private Sub Tabla4_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla4.ColumnClick
        OrdenarListView(e.Column, Tabla4, OrdenarFilas4)
    End Sub

    Private Sub btnSeleccionarTodo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo4.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla4.Items
            miItem.Checked = True
        Next
    End Sub

    Private Sub btnDeseleccionarTodo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeseleccionarTodo4.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla4.Items
            miItem.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Shortcuts apply only while Shift is not held: Escape closes the form and Enter is handed to
    ''' SendEnter with the form.
    ''' </summary>
    Private Sub frmContabilidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim tb As ToolBarButton = Nothing

        If Not e.Shift Then

            Select Case e.KeyCode

                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    SendEnter(Me)

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Same show/hide and refilter pattern for the returns tab, driving Filtrar5.
    ''' </summary>
    Private Sub chFecha5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFecha5.CheckedChanged
        If chFecha5.Checked Then
            Label14.Visible = True
            Label15.Visible = True
            dtDesde5.Visible = True
            dtHasta5.Visible = True
        Else
            Label14.Visible = False
            Label15.Visible = False
            dtDesde5.Visible = False
            dtHasta5.Visible = False
        End If
        Filtrar5()
    End Sub

    Private Sub dtDesde5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde5.ValueChanged
        Filtrar5()
    End Sub

    Private Sub dtHasta5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta5.ValueChanged
        Filtrar5()
    End Sub

    ''' <summary>
    ''' Builds the return-date condition and rebuilds the returns list. It writes the same Filtro2
    ''' field that Filtrar2 sets, so the field holds whichever of the two filters ran last.
    ''' </summary>
    Private Sub Filtrar5()
        Dim f1, f2, f3 As String
        If chFecha5.Checked Then
            f1 = " AND DevolucionesVencimientos.FechaDevolucion BETWEEN '" & Format(dtDesde5.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta5.Value, "dd/MM/yy") & "'"
        Else
            f1 = ""
        End If

        ' With the checkbox off the condition is empty and the returns list is not limited by
        ' date.
        Filtro2 = f1 & f2 & f3
        GeneraTablaDevoluciones()
    End Sub

    ''' <summary>
    ''' Fills Tabla5 with one row per return of an invoice instalment that is not yet marked
    ''' Contabilizado (0 or null) and whose invoice is not archived, ordered by invoice, instalment
    ''' and return number. Inner joins keep only instalments that have a return row and an invoice
    ''' with a client; the left join to FormasPago keeps rows whose payment method is missing.
    ''' </summary>
    Private Sub GeneraTablaDevoluciones()
        Dim miDr As DataRow
        Dim miDs As New DataSet
        Dim jj As Integer


        Tabla5.Items.Clear()
        ' The sorter is detached before adding rows so new items are appended in order; that keeps
        ' Items.Count - 1 and the jj counter pointing at the row just added.
        Tabla5.ListViewItemSorter = Nothing
        '--- Extracción de los datos -----------------------------------------------------------------------------------------
        ConsultaSQL("SELECT DevolucionesVencimientos.FechaDevolucion,DevolucionesVencimientos.Gasto as GastoDev,DevolucionesVencimientos.Numero as numDev, VencimientosFacturas.NRemesa,VencimientosFacturas.Contabilizado ,VencimientosFacturas.NFactura, Clientes.Nombre AS CLIENTE, VencimientosFacturas.Numero, CASE " & _
                    "VencimientosFacturas.Clase  WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' ELSE 'Contado' END" & _
                    " as Clase, " & _
                    " VencimientosFacturas.Fecha as FVto, VencimientosFacturas.Total, DevolucionesVencimientos.FechaCobro, VencimientosFacturas.Cobrado, FormasPago.Descripcion as FormaPago" & _
                    " FROM VencimientosFacturas INNER JOIN " & _
                    " Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN" & _
                    " Clientes ON Facturas.NCliente = Clientes.NCliente INNER JOIN" & _
                    " DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND " & _
                    " VencimientosFacturas.Numero = DevolucionesVencimientos.NVto LEFT OUTER JOIN" & _
                    " FormasPago ON Facturas.CPago = FormasPago.CPago" & _
                        " WHERE (Facturas.Archivado IS NULL OR Facturas.Archivado =0)" & _
                        "AND (DevolucionesVencimientos.Contabilizado=0 OR DevolucionesVEncimientos.Contabilizado IS NULL) " & Filtro2 & _
                        " order by DevolucionesVencimientos.NFactura,DevolucionesVencimientos.NVto,DevolucionesVencimientos.Numero", miDs)

        '--- Generación de las filas ----------------------------------------------------------------------------------------
        jj = 0
        ' Each result row becomes one list item with ten columns. Both joined tables have a Numero
        ' column, so the return's own number is aliased numDev and Numero here reads the
        ' instalment number. The query turns the Clase code into text: 0 to 4 give Talón, Pagaré,
        ' Remesa, Contado and Transferencia, and any other code gives Contado.
        For Each miDr In miDs.Tables(0).Rows
            With Tabla5.Items
                .Add(ExtraeCampo(miDr.Item("NFactura"), ""))
            End With
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(miDr.Item("Cliente"), ""))
            ' FormaPago is null when the left join found no payment method; "Contado" is the
            ' second argument passed for that case.
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(miDr.Item("FormaPago"), "Contado"))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(miDr.Item("Clase"), ""))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(miDr.Item("Numero"), ""))
            ' The return date goes through CDate and is shown as day/month/four-digit year.
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(miDr.Item("FechaDevolucion"), "")), "dd/MM/yyyy"))
            ' Amounts are shown with two decimals, so 12.5 appears as 12.50.
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(miDr.Item("Total"), ""), "0.00"))
            ' For the collection date, Now is passed as the second argument of ExtraeCampo instead
            ' of an empty string.
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(miDr.Item("FechaCobro"), Now)), "dd/MM/yyyy"))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(miDr.Item("NRemesa"), ""))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(miDr.Item("GastoDev"), ""), "0.00"))

            ' Every new row starts checked; jj equals the index of the item just added because no
            ' sorter is attached during the loop.
            Tabla5.Items(jj).Checked = True
            jj = jj + 1
        Next

        ' Reattaching the sorter re-sorts the whole list with OrdenarFilas2, the comparer also
        ' used by Tabla2's column clicks.
        Tabla5.ListViewItemSorter = OrdenarFilas2
        Tabla5.EndUpdate()

    End Sub

    ''' <summary>
    ''' Same show/hide pattern for the log tab; the log filter also reruns when the type combo
    ''' changes.
    ''' </summary>
    Private Sub chFechaLog_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaLog.CheckedChanged
        If chFechaLog.Checked Then
            Label16.Visible = True
            Label17.Visible = True
            dtDesdeLog.Visible = True
            dtHastaLog.Visible = True
        Else
            Label16.Visible = False
            Label17.Visible = False
            dtDesdeLog.Visible = False
            dtHastaLog.Visible = False
        End If
        FiltrarLog()
    End Sub

    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged
        FiltrarLog()
    End Sub

    Private Sub dtDesdeLog_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesdeLog.ValueChanged
        FiltrarLog()
    End Sub

    Private Sub dtHastaLog_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHastaLog.ValueChanged
        FiltrarLog()
    End Sub

    ''' <summary>
    ''' Copies the two files recorded in the first selected log entry back to the current output
    ''' paths, overwriting them. The file in column 4 goes to lblRuta, and if it is missing the
    ''' routine stops before touching the second file. The file in column 5 goes to lblRuta3; if
    ''' that one is missing only a notice appears, and the final message follows in either case.
    ''' </summary>
    Private Sub btnRehacer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRehacer.Click
        Dim miItem As ListViewItem

        If TablaLog.SelectedItems.Count <= 0 Then Exit Sub

        If MsgBox("Esta acción generará de nuevo el fichero de contabilización,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            miItem = TablaLog.SelectedItems(0)

            If File.Exists(miItem.SubItems(4).Text) Then
                File.Copy(miItem.SubItems(4).Text, lblRuta.Text, True)
            Else
                MsgBox("El fichero de contabilizacion no se encuentra, no se puede volver a generar.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If File.Exists(miItem.SubItems(5).Text) Then
                File.Copy(miItem.SubItems(5).Text, lblRuta3.Text, True)
            Else
                MsgBox("El fichero de subcuentas no se encuentra, no se puede volver a generar.", MsgBoxStyle.Information)
            End If
            MsgBox("Ficheros generados correctamente.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Resets the Contabilizado flag for every entry listed in the selected log row. It picks the
    ''' table from the type text in column 1, then reruns that tab's filter to refresh its list.
    ''' Type text that matches no branch updates nothing, and once confirmed, the closing message is
    ''' shown in every case.
    ''' </summary>
    Private Sub btnDeshacer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeshacer.Click
        Dim NFacturas As String
        Dim ii As Integer
        Dim mitipo As String

        If TablaLog.SelectedItems.Count <= 0 Then Exit Sub

        If MsgBox("Esta acción marcará como no contabilizadas las entradas contabilizadas en este fichero,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            mitipo = TablaLog.SelectedItems(0).SubItems(1).Text
            If mitipo = "Facturas Emitidas" Then
                'Facturas Emitidas
                NFacturas = TablaLog.SelectedItems(0).SubItems(3).Text.Replace("'", "''")
                ' Column 3 holds a comma-separated list. Single quotes are doubled once before
                ' splitting, so each piece can go inside a quoted SQL literal. Empty text still
                ' splits into one empty piece, which gives one UPDATE for an empty invoice number.
                For ii = 0 To NFacturas.Split(",").Length - 1
                    EjecutaSQL("UPDATE Facturas SET Contabilizada='0' WHERE NFactura='" & NFacturas.Split(",")(ii) & "'")
                Next
                Filtrar()
            ElseIf mitipo = "Cobros de Facturas" Then
                'Cobros de Facturas
                NFacturas = TablaLog.SelectedItems(0).SubItems(3).Text.Replace("'", "''")
                ' For collections each piece must have the form invoice/instalment: "F10/2,F11/1"
                ' updates invoice F10 instalment 2 and invoice F11 instalment 1. A piece without a
                ' slash makes Split("/")(1) throw.
                For ii = 0 To NFacturas.Split(",").Length - 1
                    EjecutaSQL("UPDATE VencimientosFacturas SET Contabilizado='0' WHERE NFactura='" & NFacturas.Split(",")(ii).Split("/")(0) & "' and Numero='" & NFacturas.Split(",")(ii).Split("/")(1) & "'")
                Next
                Filtrar2()
            ElseIf mitipo = "Facturas Recibidas" Then
                'Facturas Recibidas
                NFacturas = TablaLog.SelectedItems(0).SubItems(3).Text.Replace("'", "''")
                For ii = 0 To NFacturas.Split(",").Length - 1
                    EjecutaSQL("UPDATE FacturasProveedor SET Contabilizada='0' WHERE NFactura='" & NFacturas.Split(",")(ii) & "'")
                Next
                Filtrar3()
            ElseIf mitipo = "Pagos de Facturas" Then
                'Pagos de Facturas
                NFacturas = TablaLog.SelectedItems(0).SubItems(3).Text.Replace("'", "''")
                ' Uses the same invoice/instalment pieces, against the supplier instalment table.
                For ii = 0 To NFacturas.Split(",").Length - 1
                    EjecutaSQL("UPDATE VencimientosFacturasProveedor SET Contabilizado='0' WHERE NFactura='" & NFacturas.Split(",")(ii).Split("/")(0) & "' and Numero='" & NFacturas.Split(",")(ii).Split("/")(1) & "'")
                Next
                Filtrar4()
            ElseIf mitipo = "Devoluciones Cobros" Then
                'Devoluciones Cobros
                NFacturas = TablaLog.SelectedItems(0).SubItems(3).Text.Replace("'", "''")
                ' For returns the second part is matched against NVto, so every return row of that
                ' instalment is reset, not just one return number.
                For ii = 0 To NFacturas.Split(",").Length - 1
                    EjecutaSQL("UPDATE DevolucionesVencimientos SET Contabilizado='0' WHERE NFactura='" & NFacturas.Split(",")(ii).Split("/")(0) & "' and NVto='" & NFacturas.Split(",")(ii).Split("/")(1) & "'")
                Next
                Filtrar5()
            End If


            MsgBox("Entradas desmarcadas correctamente.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Clears every check in the returns list; Button1 below checks them all.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla5.Items
            miItem.Checked = False
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim miItem As ListViewItem
        For Each miItem In Tabla5.Items
            miItem.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Unlike the other tabs there is no checkbox here: every change of either date rebuilds the
    ''' list from GeneraTablaTickets directly.
    ''' </summary>
    Private Sub dpDesdeTicket_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpDesdeTicket.ValueChanged
        GeneraTablaTickets()
    End Sub

    Private Sub dpHastaTicket_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpHastaTicket.ValueChanged
        GeneraTablaTickets()
    End Sub

End Class
