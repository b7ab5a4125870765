''' <summary>
''' Lists internal delivery notes ("albaranes internos") with their operator and date in the Tabla
''' list view, and lets the user open, create, delete, archive or unarchive them. Every refresh goes
''' through Filtrar, which turns the filter controls and the Archivado mode into a SQL condition
''' stored in Filtro. RedibujaTabla then queries and refills the list. Activating the form starts
''' Timer1, whose tick refreshes the list and reselects the note last opened with Ver. The bloqueo
''' flag stops the filter handlers from querying while Load sets up the controls.
''' </summary>
Public Class frmAlbaranesInternos
    Dim Ordenacion1, Ordenacion2, Columna1, Columna2 As Integer
    ''' <summary>
    ''' SQL fragment built by Filtrar and appended after "WHERE 1=1" by RedibujaTabla; it is empty
    ''' until the first Filtrar runs.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the archived view is shown; it picks which Archivado value Filtrar matches, and
    ''' it stops the filter controls from refreshing on their own.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Number of the note last opened through Ver; Timer1_Tick reselects the row with this text
    ''' after each refresh.
    ''' </summary>
    Dim NAlbaran As String
    ''' <summary>
    ''' Shared sorter; RedibujaTabla detaches it while filling and ModuloComun.OrdenarListView
    ''' updates it on column clicks.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter()
    ''' <summary>
    ''' While True, Filtrar returns at once, so handlers fired by Load's control setup do not query
    ''' the database.
    ''' </summary>
    Private bloqueo As Boolean

    ''' <summary>
    ''' Asks dlgBuscador for a note number, switches to the archived or non-archived view that holds
    ''' it, then selects and scrolls to its row.
    ''' </summary>
    Private Sub Buscar()
        Dim dlg As New dlgBuscador
        Dim Ds As New DataSet
        dlg.Owner = Me
        dlg.TipoBuscador = 16
        dlg.Cargar = False
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            ' A row for the chosen code must exist, because Rows(0) is read with no count check; a
            ' null Archivado counts as not archived.
            ConsultaSQL("SELECT * FROM AlbaranesInternos WHERE NAlbaran='" & Replace(dlg.Codigo, "'", "''") & "'", Ds)
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivado"), False) Then
                ' VerArchivados clears the list without querying, so Filtrar is called explicitly
                ' here; VerNoArchivados already calls Filtrar itself.
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If
            ' Clears every other selection so only the found note stays selected.
            For i As Integer = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Selected = False
                If Tabla.Items(i).Text = dlg.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Marks each selected note as archived, one UPDATE per row, then refilters so the notes drop
    ''' out of the non-archived view.
    ''' </summary>
    Private Sub Archivar()
        Dim i As Integer
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los albaranes internos seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE AlbaranesInternos SET Archivado='" & "1" & "' WHERE NAlbaran='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of Archivar: sets Archivado to 0 on each selected row and refilters, which removes
    ''' the notes from the archived view.
    ''' </summary>
    Private Sub Desarchivar()
        Dim i As Integer
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes internos seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE AlbaranesInternos SET Archivado='" & "0" & "' WHERE NAlbaran='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks that no selected row is already invoiced and that all rows share the text in their
    ''' fourth column, then opens a supplier invoice form loaded with the selected note numbers.
    ''' </summary>
    Private Sub Facturar()
        Dim Albaranes() As String
        Dim Ds As New DataSet
        Dim frmDetalleFacturaEntrada As frmDetalleFacturaProveedor
        Dim Error1, Error2 As Boolean
        Dim Cliente As String
        ' Error1 stops at the first row whose fifth column has text.
        For i As Integer = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(i).SubItems(4).Text <> "" Then
                Error1 = True
                Exit For
            End If
        Next
        If Error1 = True Then
            MsgBox("No se pueden facturar albaranes internos ya facturados", MsgBoxStyle.Exclamation)
        Else
            ' With nothing selected the method returns; otherwise the first row's fourth column
            ' becomes the reference value for the check below.
            If Tabla.SelectedItems.Count > 0 Then Cliente = Tabla.SelectedItems(0).SubItems(3).Text Else Exit Sub

            ' ReDim with the count as upper bound gives Count+1 slots, so the last element stays
            ' Nothing.
            ReDim Albaranes(Tabla.SelectedItems.Count)
            For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                Albaranes(i) = Tabla.SelectedItems(i).Text
                If Cliente <> Tabla.SelectedItems(i).SubItems(3).Text Then
                    Error2 = True
                    Exit For
                End If
            Next
            If Error2 = True Then
                MsgBox("No se pueden facturar albaranes de entrada de distintos clientes", MsgBoxStyle.Exclamation)
            Else
                frmDetalleFacturaEntrada = New frmDetalleFacturaProveedor
                ' The supplier number comes from the first selected note only, which the matching
                ' check above makes stand for the whole selection.
                ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Ds)
                frmDetalleFacturaEntrada.NProveedor = Ds.Tables(0).Rows(0).Item("NProveedor")
                frmDetalleFacturaEntrada.NAlbaranes = Tabla.SelectedItems.Count
                frmDetalleFacturaEntrada.ProcedenteAlbaran = True
                frmDetalleFacturaEntrada.NFactura = ""
                frmDetalleFacturaEntrada.Albaranes = Albaranes

                Principal.AbrirForm(frmDetalleFacturaEntrada, "Nueva Fact. Ent.")
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Opens an empty detail form through Principal, which manages the child windows.
    ''' </summary>
    Private Sub Nuevo()
        Dim formulario As New frmDetalleAlbaranInterno
        Principal.AbrirForm(formulario, "Nuevo Alb. Int.")
    End Sub
    ''' <summary>
    ''' Opens the first selected note in its own maximised detail form. The window title "Albarán
    ''' Int. &lt;number&gt;" is also the name Principal checks, so a note that is already open is
    ''' not opened a second time.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        If Not Principal.GetAvailableName("Albarán Int. " & Tabla.SelectedItems(0).Text) Then Exit Sub

        Dim frmDetalleAlbaran As New frmDetalleAlbaranInterno
        frmDetalleAlbaran.Text = "Albarán Int. " & Tabla.SelectedItems(0).Text
        ' Remembered so the refresh after returning to this form can reselect the same row.
        NAlbaran = Tabla.SelectedItems(0).SubItems(0).Text
        frmDetalleAlbaran.NAlbaran = Tabla.SelectedItems(0).Text
        frmDetalleAlbaran.WindowState = FormWindowState.Maximized
        Principal.AbrirForm(frmDetalleAlbaran, "Albarán Int. " & Tabla.SelectedItems(0).Text)
    End Sub
    ''' <summary>
    ''' Deletes each selected note after confirmation. Before deleting, it subtracts every detail
    ''' line's quantity from the matching ArticulosInternos stock, then deletes the header and its
    ''' detail lines, then refreshes through the Activated path.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ds, Ds1 As New DataSet
        Dim j As Integer
        Dim r As DataRow
        Dim Stock As Double
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los albaranes internos seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    j = 0
                    ' The detail lines must be read before the DELETE below, because their
                    ' quantities drive the stock update.
                    ConsultaSQL("SELECT * FROM DetalleAlbaranInterno WHERE NAlbaran='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'", Ds)
                    For Each r In Ds.Tables(0).Rows
                        ConsultaSQL("SELECT * FROM ArticulosInternos WHERE NArticulo='" + Replace(ExtraeCampo(r.Item("NArticulo"), ""), "'", "''") + "'", Ds1)
                        If Ds1.Tables(0).Rows.Count > 0 Then
                            Stock = ExtraeCampo(Ds1.Tables(0).Rows(0).Item("Stock"), 0)
                        End If
                        ' The new stock is written as text with commas turned into dots. For
                        ' example, stock 10,5 minus quantity 2 gives "8,5" under a comma-decimal
                        ' culture, which is written as '8.5'.
                        EjecutaSQL("UPDATE ArticulosInternos SET Stock='" & Replace((Stock - ExtraeCampo(r.Item("Cantidad"), 0)), ",", ".") & "' WHERE NArticulo='" + Replace(ExtraeCampo(r.Item("NArticulo"), ""), "'", "''") + "'")
                    Next r
                    EjecutaSQL("DELETE FROM AlbaranesInternos WHERE NAlbaran='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                    EjecutaSQL("DELETE FROM DetalleAlbaranInterno WHERE NAlbaran='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                ' Reuses the Activated handler so the list refreshes through Timer1 rather than
                ' straight away.
                frmAlbaranes_Activated(sender, e)
            End If
        End If
    End Sub

    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Hides the window's control box again on every resize.
        ControlBox = False
    End Sub
    ''' <summary>
    ''' Runs the filtered query and refills the list with number, date and operator. The INNER JOIN
    ''' leaves out notes whose NOperario matches no operator.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Ds As New DataSet
        Dim i As Integer
        Dim Row As DataRow
        ' With the sorter detached, the list is not re-sorted on each Add during the fill; it is
        ' attached again once the fill is done.
        Tabla.ListViewItemSorter = Nothing
        'Actualiza la tabla con los datos del DataTable
        ModuloComun.ConsultaSQL("SELECT AlbaranesInternos.NAlbaran,AlbaranesInternos.Fecha, Operarios.Nombre as Operario FROM AlbaranesInternos INNER JOIN Operarios ON Operarios.NOperario=AlbaranesInternos.NOperario WHERE 1=1 " & Filtro & " ORDER BY NAlbaran", Ds)
        Tabla.Items.Clear()
        i = 0
        For Each Row In Ds.Tables(0).Rows
            Tabla.Items.Add(ModuloComun.ExtraeCampo(Row.Item("NAlbaran"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(Row.Item("Fecha"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ModuloComun.ExtraeCampo(Row.Item("Operario"), ""))
            i = i + 1
        Next Row
        Tabla.ListViewItemSorter = OrdenarFilas
        ' The refill leaves nothing selected, so the row actions are disabled until
        ' SelectedIndexChanged enables them again.
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
    End Sub
    Private Sub frmAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting chProveedor.Checked below fires its CheckedChanged handler; bloqueo makes that
        ' call to Filtrar do nothing, and the first real load comes from the Activated timer.
        bloqueo = True
        txtProveedor.Focus()
        Archivado = False
        Tabla.ListViewItemSorter = OrdenarFilas
        chProveedor.Checked = True
        bloqueo = False
    End Sub
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Tabla2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Any selection change enables the row actions; the action methods themselves return or do
        ' nothing when nothing is selected.
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
    End Sub
    Private Sub Tabla2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub
    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        Dim Detalle As frmDetalleAlbaranEntrada
        If e.KeyCode = Keys.Enter AndAlso Tabla.SelectedItems.Count > 0 Then
            Ver()
        End If
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts (F2 new, F3 view, F5 delete, Esc close) run only when Shift is not held.
    ''' Each runs only if its toolbar button is enabled and visible, so a key cannot do what the
    ''' button currently cannot.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    btn = btnVer
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then
                            Ver()
                        End If
                    End If
                Case Keys.Escape
                    btn = btnCerrar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then
                            Me.Close()
                        End If
                    End If
                Case Keys.F5
                    btn = btnEliminar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then
                            Eliminar(sender, e)
                        End If
                    End If
                Case Keys.Enter
                    ' Enter is passed to ModuloComun.SendEnter with the form.
                    ModuloComun.SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Defers the refresh: DoEvents lets pending messages run, then Timer1_Tick does the query
    ''' after activation has finished.
    ''' </summary>
    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ModuloComun.OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub
    ''' <summary>
    ''' Switches to the archived view: it swaps the archive buttons, disables creation and clears
    ''' the list without querying. The filter controls no longer refresh on their own, so btnFiltrar
    ''' is shown for manual refreshes.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Albaranes Internos Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True
    End Sub
    ''' <summary>
    ''' Switches back to the live view and refreshes at once, because in this mode the filter
    ''' controls refresh automatically and btnFiltrar is hidden.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Albaranes Internos"
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = False

        Filtrar()
    End Sub
    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    ''' <summary>
    ''' Builds Filtro from the checked filters and redraws. For example, in the live view with the
    ''' operator filter checked and "ana" typed, Filtro is " AND (Archivado =0 OR Archivado IS NULL)
    ''' AND Operarios.Nombre COLLATE ... LIKE '%ana%'".
    ''' </summary>
    Private Sub Filtrar()
        If bloqueo Then Exit Sub

        Dim cNombreCliente, cFecha, cFacturados, cManual As String
        If chProveedor.Checked Then
            ' The CI_AI collation makes the operator-name match ignore case and accents; single
            ' quotes are doubled to keep the literal intact.
            cNombreCliente = " AND Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtProveedor.Text, "'", "''") & "%'"
        Else
            cNombreCliente = ""
        End If
        ' Both dates are sent as dd/MM/yyyy strings, so the server has to read that day-month
        ' order; the range is inclusive at both ends.
        If chFechaInicio.Checked Then cFecha = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' " Else cFecha = ""
        ' In the live view, a NULL Archivado counts as not archived.
        If Archivado = True Then cFacturados = " AND (Archivado =" & 1 & ") " Else cFacturados = " AND (Archivado =" & 0 & " OR Archivado IS NULL) "
        If chCodigo.Checked Then cManual = " AND AlbaranesInternos.NAlbaran LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' " Else cManual = ""

        Filtro = cFecha & cFacturados & cNombreCliente & cManual
        RedibujaTabla()
    End Sub
    ''' <summary>
    ''' Like the other filter handlers, this refreshes only in the live view; the archived view
    ''' waits for btnFiltrar.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Not Archivado Then
            Filtrar()
        End If
    End Sub
    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivado Then
            Filtrar()
        End If
    End Sub
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub
    ''' <summary>
    ''' Shows or hides the operator text box and its search button to match the checkbox, then
    ''' refilters when the live view is shown.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged

        If chProveedor.Checked Then
            txtProveedor.Visible = True
            btnBuscar.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscar.Visible = False
        End If
        If Not Archivado Then
            Filtrar()
        End If

    End Sub
    ''' <summary>
    ''' Shows or hides both date pickers and their labels together.
    ''' </summary>
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged

        If chFechaInicio.Checked Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True
            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If
        If Not Archivado Then
            Filtrar()
        End If
    End Sub
    Private Sub txtProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
        If Not Archivado Then
            Filtrar()
        End If
    End Sub
    ''' <summary>
    ''' Picks an entry with dlgBuscador (type 10) and copies its name into the operator filter.
    ''' Setting the text fires TextChanged, which already refilters when the text changes; the
    ''' explicit call covers the case where the text stays the same.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = 10
        dlg.Cargar = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtProveedor.Text = dlg.Nombre
            If Not Archivado Then
                Filtrar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Down arrow moves from the filter box into the list and selects the first row, if there is
    ''' one.
    ''' </summary>
    Private Sub txtProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProveedor.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub
    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Not Archivado Then
            Filtrar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
        If Not Archivado Then
            Filtrar()
        End If
    End Sub
    ''' <summary>
    ''' The timer is one-shot: it stops itself before refreshing, so each activation gives exactly
    ''' one refresh. It then reselects the row matching NAlbaran.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False

        Filtrar()
        For i As Integer = 0 To Tabla.Items.Count - 1
            If Tabla.Items(i).Text = NAlbaran Then
                Tabla.Items(i).Selected = True
                Tabla.EnsureVisible(i)
            End If
        Next
    End Sub
    Private Sub chFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then
            Filtrar()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as txtCodigo_TextChanged: format the text box, then refilter in the live view.
    ''' </summary>
    Private Sub txtManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
        If Not Archivado Then
            Filtrar()
        End If
    End Sub
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub
    Private Sub txtManual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar(sender, e)
    End Sub

    Private Sub btnBuscarAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAlbaran.Click
        Buscar()
    End Sub

    ''' <summary>
    ''' Facturar is reached only through this handler.
    ''' </summary>
    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Facturar()
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub
End Class
