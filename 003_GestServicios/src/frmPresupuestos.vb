''' <summary>
''' Lists budgets from the Presupuestos table in the ListView Tabla, filtered by client, date range,
''' code, state and archived flag, and acts on the selected rows. Filter controls call Filtrar,
''' which builds the shared SQL fragment Filtro; RedibujaTabla then runs the query and refills and
''' colours the rows. The Archivado field switches between the normal view and the archived view. In
''' the archived view most change handlers skip refiltering, so btnFiltrar must be used. Activating
''' the form starts Timer1, whose tick refilters and reselects the budget last opened by Ver.
''' Bloqueo stops Filtrar from querying while Load sets up the controls.
''' </summary>
Public Class frmPresupuestos
    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    ''' <summary>
    ''' Holds the AND clauses built by Filtrar, each starting with " AND ". RedibujaTabla appends it
    ''' after "WHERE 1=1", so an empty Filtro means no restriction.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the archived view is shown. It picks the Archivado=1 condition in Filtrar, paints
    ''' every row as ARCHIVADO, is passed to the detail form, and stops the change handlers from
    ''' refiltering automatically.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Code of the budget last opened by Ver. Timer1_Tick reselects the matching row after the list
    ''' is rebuilt, so the user returns to the same row.
    ''' </summary>
    Dim NPresupuesto As String

    ''' <summary>
    ''' Shared with OrdenarListView on column clicks. RedibujaTabla detaches it while filling the
    ''' list and attaches it again afterwards.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Set only during Load. Assigning cbEstado.SelectedIndex or chCliente.Checked there can raise
    ''' change events that call Filtrar, and this flag makes Filtrar return without querying.
    ''' </summary>
    Private Bloqueo As Boolean

    Private Sub Buscar()
        ' Opens the budget search dialog. If a code comes back, reads that budget to learn whether
        ' it is archived, switches to the matching view, and selects its row.
        Dim dlg As New dlgBuscador
        Dim Observaciones As DataSet
        Dim m As Integer
        dlg.Owner = Me
        dlg.TipoBuscador = TipoBuscador.BuscadorPresupuestos
        dlg.Cargar = False
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            ConsultaSQL("SELECT * FROM Presupuestos WHERE NPresupuesto='" & Replace(dlg.Codigo, "'", "''") & "'", Observaciones)
            ' The second argument passed to ExtraeCampo is False. The matching view must be loaded
            ' before the row is searched for.
            If ExtraeCampo(Observaciones.Tables(0).Rows(0).Item("Archivado"), False) Then
                ' VerArchivados only clears the list, so Filtrar is called here to load the
                ' archived rows. VerNoArchivados calls Filtrar itself.
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If
            ' Clears every other selection so only the found budget stays selected. It is then
            ' scrolled into view and focused.
            For m = 0 To Tabla.Items.Count - 1
                Tabla.Items(m).Selected = False
                If Tabla.Items(m).Text = dlg.Codigo Then
                    Tabla.Items(m).Selected = True
                    Tabla.EnsureVisible(m)
                    Tabla.Focus()

                End If

            Next
        End If


    End Sub

    ''' <summary>
    ''' Asks for confirmation, then runs one UPDATE per selected row to set Archivado='1'. Quotes in
    ''' the code are doubled. The following Filtrar removes those rows from the non-archived view.
    ''' </summary>
    Private Sub Archivar()
        Dim m As Integer
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los presupuestos seleccionados?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For m = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE Presupuestos SET Archivado='1' WHERE NPresupuesto='" & Replace(Tabla.SelectedItems(m).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Archivar. It writes Archivado='0', which Filtrar's non-archived condition "=0 OR
    ''' IS NULL" includes, so the rows return to the normal list.
    ''' </summary>
    Private Sub Desarchivar()
        Dim m As Integer
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los presupuestos seleccionados?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For m = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE Presupuestos SET Archivado='0' WHERE NPresupuesto='" & Replace(Tabla.SelectedItems(m).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens an empty detail form through Principal.AbrirForm. No code is set on it.
    ''' </summary>
    Private Sub Nuevo()
        Dim frm As New frmDetallePresupuesto
        Principal.AbrirForm(frm, "Nuevo Presupuesto")
    End Sub

    ''' <summary>
    ''' Opens the first selected budget only and returns early when nothing is selected. It also
    ''' remembers the code in NPresupuesto so the row can be reselected when this form is activated
    ''' again.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Dim frm As New frmDetallePresupuesto
        frm.Text = "Presupuesto " & Tabla.SelectedItems(0).Text
        ' SubItems(0) of a ListViewItem is the item's own text. This is the same value as
        ' Tabla.SelectedItems(0).Text.
        NPresupuesto = Tabla.SelectedItems(0).SubItems(0).Text
        frm.NPresupuesto = Tabla.SelectedItems(0).Text
        frm.WindowState = FormWindowState.Maximized
        ' Passes the current view mode to the detail form.
        frm.Archivado = Archivado

        Principal.AbrirForm(frm, "Presupuesto " & Tabla.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' For each selected budget, deletes the header row and its rows in DetallePresupuesto and
    ''' DetallePresupuesto2, matched on NPresupuesto.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim k As Integer
        Dim Aux As DataSet
        Dim Aux2 As DataSet
        Dim Aux3 As DataRow
        Dim VAux As Double

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los pedidos seleccionados?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For k = 0 To Tabla.SelectedItems.Count - 1

                    EjecutaSQL("DELETE FROM Presupuestos WHERE NPresupuesto='" & Replace(Tabla.SelectedItems(k).Text, "'", "''") & "'")
                    EjecutaSQL("DELETE FROM DetallePresupuesto WHERE NPresupuesto='" & Replace(Tabla.SelectedItems(k).Text, "'", "''") & "'")
                    EjecutaSQL("DELETE FROM DetallePresupuesto2 WHERE NPresupuesto='" & Replace(Tabla.SelectedItems(k).Text, "'", "''") & "'")
                Next
                ' Calls the Activated handler directly. Its timer refilters the list and reselects
                ' NPresupuesto if that row still exists.
                frmAlbaranes_Activated(sender, e)

            End If
        End If
    End Sub

    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on every resize, so the control box stays hidden whatever size the form is given.
        Me.ControlBox = False
    End Sub

    Private Sub RedibujaTabla()
        Dim Aux As DataSet
        Dim Aux2 As DataRow
        Dim Contador As Integer
        ' Detaching the sorter means each Add does not re-sort the list while it is filled. The
        ' current sort order is applied again at the end.
        Tabla.ListViewItemSorter = Nothing
        ' Filtro goes after "WHERE 1=1", so every clause can start with AND. DISTINCT over the
        ' LEFT JOIN collapses the repeated rows the join produces for budgets with several detail
        ' lines.
        ConsultaSQL("SELECT DISTINCT Presupuestos.Titulo, Presupuestos.NPresupuesto, Presupuestos.Estado,Presupuestos.Fecha, Presupuestos.FechaRespuesta,Cliente FROM Presupuestos LEFT JOIN DetallePresupuesto ON Presupuestos.NPresupuesto=DetallePresupuesto.NPresupuesto WHERE 1=1 " & Filtro & " ORDER BY Presupuestos.NPresupuesto ", Aux)
        Tabla.Items.Clear()
        Contador = 0
        For Each Aux2 In Aux.Tables(0).Rows

            ' Column order is code, Fecha, FechaRespuesta, Cliente, state, Titulo. Other methods
            ' match rows by Items(k).Text, which is the code.
            Tabla.Items.Add(ExtraeCampo(Aux2.Item("NPresupuesto"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Aux2.Item("Fecha"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Aux2.Item("FechaRespuesta"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Aux2.Item("Cliente"), ""))
            ' In the archived view every row is labelled ARCHIVADO and painted blue, whatever its
            ' Estado.
            If Archivado = True Then
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("ARCHIVADO")
                Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.FromArgb(148, 184, 250)
            Else
                ' "PENDIENTE" is passed to ExtraeCampo as its second argument. Each of the three
                ' known states gets its own label and background colour.
                Select Case ExtraeCampo(Aux2.Item("Estado"), "PENDIENTE")
                    Case "RECHAZADO"
                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("RECHAZADO")
                        Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.FromArgb(247, 137, 134)

                    Case "PENDIENTE"
                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("PENDIENTE")
                        Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.FromArgb(252, 250, 148)
                    Case "ACEPTADO"
                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("ACEPTADO")
                        Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.FromArgb(176, 255, 184)
                End Select

            End If
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Aux2.Item("Titulo"), ""))

            Contador = Contador + 1
        Next
        Tabla.ListViewItemSorter = OrdenarFilas

        ' The list was just rebuilt with nothing selected, so the row actions are disabled until
        ' SelectedIndexChanged turns them on again.
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
    End Sub


    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        ' The Down arrow moves from the filter box into the list and selects the first row. Enter
        ' on the list then opens that row through Tabla2_KeyDown.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If

    End Sub

    Private Sub frmAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Raised around the setup steps so their change events do not query. The first real load
        ' comes from Activated, through Timer1.
        Bloqueo = True
        CargaComboEstado()
        txtCliente.Focus()
        Archivado = False

        Tabla.ListViewItemSorter = OrdenarFilas

        chCliente.Checked = True
        Bloqueo = False
    End Sub

    Private Sub CargaComboEstado()
        cbEstado.Items.Clear()
        cbEstado.Items.Add(" - Todos - ")
        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("RECHAZADO")
        cbEstado.Items.Add("ACEPTADO")
        cbEstado.SelectedIndex = 0
    End Sub


    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Tabla2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Any selection change enables all four actions. Ver, Eliminar, Archivar and Desarchivar
        ' each check SelectedItems.Count, so with nothing selected they do nothing.
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
    End Sub


    Private Sub Tabla2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Ver()
    End Sub


    ''' <summary>
    ''' Keyboard shortcuts run an action only when its toolbar button is enabled and visible, so the
    ''' keys follow the toolbar state. Nothing runs while Shift is held.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btAux As ToolStripButton = Nothing

        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    btAux = btnNuevo
                    If btAux Is Nothing = False Then
                        If btAux.Enabled = True And btAux.Visible = True Then Nuevo()
                    End If
                Case Keys.F3
                    btAux = btnVer
                    If btAux Is Nothing = False Then
                        If btAux.Enabled = True And btAux.Visible = True Then Ver()
                    End If
                Case Keys.Escape
                    btAux = btnCerrar
                    If btAux Is Nothing = False Then
                        If btAux.Enabled = True And btAux.Visible = True Then Me.Close()
                    End If
                Case Keys.F5
                    btAux = btnEliminar
                    If btAux Is Nothing = False Then
                        If btAux.Enabled = True And btAux.Visible = True Then Eliminar(sender, e)
                    End If
                Case Keys.Enter
                    Call SendEnter(Me)
            End Select
        End If
    End Sub


    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' DoEvents lets pending messages finish before the timer is started. The refresh itself
        ' happens later, in Timer1_Tick.
        System.Windows.Forms.Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Passes the clicked column and the shared sorter to OrdenarListView.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub chTodosClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub


    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    ''' <summary>
    ''' Switches to the archived view and clears the list without querying. btnFiltrar is shown
    ''' because most change handlers skip Filtrar while Archivado is True. New is disabled in this
    ''' view.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Presupuestos Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()

        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False

        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Switches back to the normal view and hides btnFiltrar. It then queries at once, because
    ''' change handlers refilter automatically in this view.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Pedidos"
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
    ''' Builds Filtro from each enabled control and then redraws the list. For example, state
    ''' ACEPTADO, the normal view and client "ana" give " AND Presupuestos.Estado='ACEPTADO' AND
    ''' (Archivado =0 OR Archivado IS NULL)  AND Cliente ... LIKE '%ana%'".
    ''' </summary>
    Private Sub Filtrar()
        Dim StConFra As String
        Dim stValidado As String
        Dim StFra As String
        Dim StFecha As String
        Dim StArchivado As String
        Dim StOrden As String
        Dim StCodigo As String
        Dim StEstado As String

        ' Bloqueo is True only during Load, and this return keeps the setup events from running a
        ' query.
        If Bloqueo = True Then Exit Sub

        If chCliente.Checked = True Then
            ' The _CI_AI collation makes the LIKE ignore case and accents, and the %...% pattern
            ' matches the typed text anywhere in the client name.
            StFecha = " AND Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            StFecha = ""
        End If

        If chFechaInicio.Checked = True Then
            ' Both dates are sent as dd/MM/yyyy text, and BETWEEN includes both ends.
            StFra = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            StFra = ""
        End If

        If Archivado = True Then
            StArchivado = " AND (Archivado =1) "
        Else
            ' A NULL Archivado counts as not archived.
            StArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If chCodigo.Checked = True Then
            ' Matches any budget whose code contains the typed text. For example, "12" matches
            ' codes containing 12 anywhere.
            StCodigo = " AND Presupuestos.NPresupuesto LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            StCodigo = ""
        End If

        If cbEstado.SelectedIndex > 0 Then
            ' Uses the combo text directly as the Estado value.
            StEstado = " AND Presupuestos.Estado='" & cbEstado.Text & "'"
        Else
            StEstado = ""
        End If

        Filtro = StEstado & StFra & StArchivado & StFecha & StCodigo & StConFra & stValidado & StOrden
        RedibujaTabla()

    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        ' Date changes refilter automatically only in the normal view.
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        ' Shows or hides the client box and its search button. Filtrar reads only
        ' chCliente.Checked, so hidden text is ignored.
        If chCliente.Checked = True Then
            txtCliente.Visible = True
            btnBuscar.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscar.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        ' The date pickers and their labels are shown only when the date filter is on. Filtrar
        ' checks chFechaInicio.Checked, not visibility.
        If chFechaInicio.Checked = True Then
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
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        ' Refilters on every keystroke in the normal view.
        FormatoTextBox(sender, 55)
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' Opens the client search dialog and copies the chosen name into txtCliente. If the name
        ' differs, the TextChanged handler has already refiltered, so this call queries again.
        Dim dlg As New dlgBuscador
        Dim Aux As DataSet

        dlg.Owner = Me
        dlg.TipoBuscador = TipoBuscador.Clientes
        dlg.Cargar = True
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtCliente.Text = dlg.Nombre
            If Archivado = False Then Filtrar()
        End If

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        ' Hidden code text still exists, but Filtrar adds the code clause only while chCodigo is
        ' checked.
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub


    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Filtrar()

    End Sub

    Private Sub opValidados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Filtrar()
    End Sub


    Private Sub opNoValidados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub opFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Archivado = False Then Filtrar()

    End Sub

    Private Sub opNoFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Filtrar()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim k As Integer
        ' Stopped first, so each activation gives exactly one refresh.
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()

        ' Reselects the row whose code equals the budget last opened by Ver, and scrolls it into
        ' view.
        For k = 0 To Tabla.Items.Count - 1
            If Tabla.Items(k).Text = NPresupuesto Then
                Tabla.Items(k).Selected = True
                Tabla.EnsureVisible(k)
            End If
        Next

    End Sub

    Private Sub txtManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If Archivado = False Then Filtrar()
    End Sub


    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Same Down-arrow move into the list as txtCliente_KeyDown.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtManual_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Filtrar()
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

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAlbaran.Click
        Buscar()
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub


    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        ' Unlike the other filter handlers, this one refilters in both views.
        Filtrar()
    End Sub

    Private Sub PendienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PendienteToolStripMenuItem.Click
        ' Sets Estado to PENDIENTE for every selected row and leaves FechaRespuesta unchanged.
        ' LinAux and lInAux are the same variable, because VB names are not case-sensitive.
        Dim LinAux As ListViewItem
        If MsgBox("¿Desea considerar los presupuestos seleccionados como 'PENDIENTES'?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each lInAux In Tabla.SelectedItems
                EjecutaSQL("Update Presupuestos set Estado='PENDIENTE' WHere NPresupuesto='" & Replace(lInAux.SubItems(0).Text, "'", "''") & "'")
            Next
            Filtrar()
        End If
    End Sub

    Private Sub AceptadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AceptadoToolStripMenuItem.Click
        ' Also sets FechaRespuesta to today, formatted as Now.ToShortDateString, which follows the
        ' current culture.
        Dim LinAux As ListViewItem
        If MsgBox("¿Desea considerar los presupuestos seleccionados como 'ACEPTADOS'?, se actualizará la fecha de respuesta a dia de hoy.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each lInAux In Tabla.SelectedItems
                EjecutaSQL("Update Presupuestos set Estado='ACEPTADO',FechaRespuesta='" & Now.ToShortDateString & "' WHere NPresupuesto='" & Replace(lInAux.SubItems(0).Text, "'", "''") & "'")
            Next
            Filtrar()
        End If
    End Sub

    Private Sub RechazadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechazadoToolStripMenuItem.Click
        ' Same as AceptadoToolStripMenuItem_Click but with RECHAZADO. It also stamps
        ' FechaRespuesta with today's short date.
        Dim LinAux As ListViewItem
        If MsgBox("¿Desea considerar los presupuestos seleccionados como 'RECHAZADOS'?, se actualizará la fecha de respuesta a dia de hoy.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each lInAux In Tabla.SelectedItems
                EjecutaSQL("Update Presupuestos set Estado='RECHAZADO', FechaRespuesta='" & Now.ToShortDateString & "' Where NPresupuesto='" & Replace(lInAux.SubItems(0).Text, "'", "''") & "'")
            Next
            Filtrar()
        End If

    End Sub

    Private Sub btnGenerarWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerarWord.Click
        VerWord()
    End Sub

    ''' <summary>
    ''' Opens the selected budget's Word file through Word automation. The path is RutaPresupuestos,
    ''' a backslash, the code and ".doc"; for example, code 0042 gives RutaPresupuestos &amp;
    ''' "\0042.doc".
    ''' </summary>
    Private Sub VerWord()
        Dim WrdApp As Word.Application
        If RutaPresupuestos = "" Then
            MsgBox("Atención: No se ha especificado la ruta donde se guardan los presupuestos", MsgBoxStyle.Information)
            Exit Sub
        End If

        WrdApp = New Word.Application

        ' Any exception here shows the file-not-found message. That includes having no row
        ' selected, because SelectedItems(0) is read inside the Try.
        Try
            WrdApp.Documents.Open(RutaPresupuestos & "\" & Tabla.SelectedItems(0).Text & ".doc")
            WrdApp.Visible = True
        Catch
            MsgBox("Atención: No se encuentra el archivo en la ruta especificada", MsgBoxStyle.Exclamation)
        End Try

    End Sub


End Class
