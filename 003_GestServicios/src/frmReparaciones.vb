''' <summary>
''' Lists repair records in the Tabla list view, filtered by client, code, start date, state,
''' billing status and archived flag. From the list the user can open, create, delete, archive,
''' unarchive or change the state of repairs, and can pass selected repairs on to a delivery note,
''' invoice or TPV ticket form. The filter controls' change handlers call Filtrar, which builds a
''' SQL condition in Filtro and calls RedibujaTabla to query, colour and sort the rows before they
''' are loaded into Tabla. The Archivado flag selects the mode: while it is True most handlers skip
''' Filtrar, so the archived list refreshes only through btnFiltrar or explicit calls. Bloqueo
''' blocks Filtrar during Load, and each activation starts Timer1, whose tick refilters and
''' reselects the repair last opened with Ver.
''' </summary>
Public Class frmReparaciones
    Inherits System.Windows.Forms.Form
    Dim Ordenacion1 As Integer, Ordenacion2 As Integer, Columna1 As Integer, Columna2 As Integer
    ''' <summary>
    ''' Condition fragment built by Filtrar, made of clauses that each begin with " AND ", so it can
    ''' follow "WHERE 1=1" in RedibujaTabla; an empty value leaves the query unfiltered.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the form shows archived repairs; it is set by VerArchivados, VerNoArchivados and
    ''' Load, passed to the detail form in Ver, and tested by the change handlers to decide whether
    ''' to refilter at once.
    ''' </summary>
    Dim Archivado As Boolean

    ''' <summary>
    ''' Number of the repair last opened with Ver; Timer1_Tick reselects the row with this number
    ''' after the list is rebuilt.
    ''' </summary>
    Dim NReparacion As String
    ''' <summary>
    ''' Assigned as Tabla's ListViewItemSorter in Load; column clicks sort through OrdenDatos and
    ''' the DataView in RedibujaTabla.
    ''' </summary>
    Dim OrdenarFilas As ListViewColumnSorter = New ListViewColumnSorter()
    ''' <summary>
    ''' While True, Filtrar returns without querying; Load sets it around its control setup so the
    ''' change events raised there do not run queries.
    ''' </summary>
    Dim Bloqueo As Boolean

    ''' <summary>
    ''' Lets the user pick a repair in the search dialog, switches the list to the archived or
    ''' non-archived mode that contains it, and then selects and scrolls to its row, matched by the
    ''' number in subitem 1.
    ''' </summary>
    Sub Buscar()
        '
        ' Abrir la ventana de Busqueda y seleccionar una Reparación
        '
        Dim nf As String, frmB As New dlgBuscador, rs As DataSet
        frmB.Owner = Me
        frmB.TipoBuscador = 26
        frmB.Cargar = False
        frmB.ShowDialog()

        ' An empty Codigo means the dialog returned no choice, and nothing changes.
        If frmB.Codigo <> "" Then
            Call ConsultaSQL("SELECT * FROM Reparaciones WHERE NReparacion='" & Replace(frmB.Codigo, "'", "''") & "'", rs)
            ' The chosen repair's own archived flag decides the mode, because the list only ever
            ' holds rows of one mode.
            If ExtraeCampo(rs.Tables(0).Rows(0)("Archivado"), False) Then
                Call VerArchivados()
                ' VerArchivados clears the list without querying, so Filtrar has to run here;
                ' VerNoArchivados calls Filtrar itself.
                Call Filtrar()
            Else
                Call VerNoArchivados()
            End If

            ' Clears every selection first so that, once the mode switch has rebuilt the list,
            ' only the found repair ends up selected.
            For a = 0 To Tabla.Items.Count - 1
                Tabla.Items(a).Selected = False
                If Tabla.Items(a).SubItems(1).Text = frmB.Codigo Then
                    Tabla.Items(a).Selected = True
                    Tabla.EnsureVisible(a)
                    Tabla.Focus()
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Marks every selected repair as archived after confirmation; the refresh then drops those
    ''' rows, because the non-archived filter keeps only rows whose Archivado is 0 or NULL.
    ''' </summary>
    Sub Archivar()

        If Tabla.SelectedItems.Count > 0 Then

            If MsgBox("¿Desea archivar los Reparaciones seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                For a = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE Reparaciones SET Archivado='1' WHERE NReparacion='" & Replace(Tabla.SelectedItems(a).SubItems(1).Text, "'", "''") & "'")
                Next
                Call Filtrar()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reverse of Archivar, used in archived mode: sets Archivado to '0' so the rows leave the
    ''' archived list on refresh.
    ''' </summary>
    Sub Desarchivar()

        If Tabla.SelectedItems.Count > 0 Then

            If MsgBox("¿Desea desarchivar los Reparaciones seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For a = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE Reparaciones SET Archivado='0' WHERE NReparacion='" & Replace(Tabla.SelectedItems(a).SubItems(1).Text, "'", "''") & "'")
                Next
                Call Filtrar()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens an empty detail form through Principal.AbrirForm to create a repair.
    ''' </summary>
    Sub Nuevo()
        Dim frmAux As New frmDetalleReparacion
        Call Principal.AbrirForm(frmAux, "Nueva Reparación")

    End Sub

    ''' <summary>
    ''' Opens the first selected repair in the detail form and records its number in NReparacion, so
    ''' that the activation-driven refresh can reselect it later.
    ''' </summary>
    Sub Ver()

        If Tabla.SelectedItems.Count > 0 Then
            Dim frmAux As New frmDetalleReparacion

            NReparacion = Tabla.SelectedItems(0).SubItems(1).Text
            frmAux.NReparacion = Tabla.SelectedItems(0).SubItems(1).Text
            frmAux.WindowState = FormWindowState.Maximized
            frmAux.Archivado = Archivado
            ' A repair counts as billed when any of subitems 6, 7 or 8 holds text; for example,
            ' "", "A12", "" gives True, and only three empty cells give False.
            frmAux.Facturado = IIf(Tabla.SelectedItems(0).SubItems(6).Text = "" And Tabla.SelectedItems(0).SubItems(7).Text = "" And Tabla.SelectedItems(0).SubItems(8).Text = "", False, True)
            Call Principal.AbrirForm(frmAux, "Reparación " & Tabla.SelectedItems(0).SubItems(1).Text)

        End If

    End Sub

    ''' <summary>
    ''' Deletes each selected repair's header row and its rows in both detail tables, then calls the
    ''' Activated handler so the list refreshes on the next Timer1 tick.
    ''' </summary>
    Private Sub Eliminar(sender As Object, e As System.EventArgs)

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar las reparaciones seleccionadas?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For a = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("DELETE FROM Reparaciones WHERE NReparacion='" & Replace(Tabla.SelectedItems(a).SubItems(1).Text, "'", "''") & "'")
                    EjecutaSQL("DELETE FROM DetalleReparacion WHERE NReparacion='" & Replace(Tabla.SelectedItems(a).SubItems(1).Text, "'", "''") & "'")
                    EjecutaSQL("DELETE FROM DetalleReparacion2 WHERE NReparacion='" & Replace(Tabla.SelectedItems(a).SubItems(1).Text, "'", "''") & "'")
                Next
                Call frmAlbaranes_Activated(sender, e)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Hides the control box again on every resize of the form.
    ''' </summary>
    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Queries the repairs matching Filtro, fills the three placeholder columns returned as null,
    ''' orders the rows by OrdenDatos and hands the resulting table to ActualizarDatosTabla.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim rs As New DataTable
        ' The LEFT OUTER JOIN keeps repairs that have no matching supplier, which then get a null
        ' Proveedor; "WHERE 1=1" lets Filtro append its AND clauses unchanged.
        Call ConsultaSQL("SELECT DISTINCT Reparaciones.Validado,case Reparaciones.Validado When '1' then 'Si' else 'No' End AS Val, Reparaciones.Archivado, Reparaciones.NReparacion, Reparaciones.FechaInicio,Reparaciones.FechaFin, Cliente,Proveedores.Nombre As Proveedor,Reparaciones.NFactura,Reparaciones.NAlbaran,Reparaciones.NTicket, Estado, null AS ColorFila, null AS ColorPrimeraCol,null AS IndiceImagen FROM Reparaciones LEFT OUTER JOIN Proveedores ON Proveedores.NProveedor=Reparaciones.NProveedorST  WHERE 1=1 " & Filtro & " ORDER BY Reparaciones.NReparacion", rs)
        For Each tRow As DataRow In rs.Rows
            ' Archived rows are always light blue whatever their state; other rows are coloured by
            ' Estado, and a state not listed leaves ColorFila null.
            If ExtraeCampo(tRow("Archivado"), False) Then

                tRow("ColorFila") = System.Drawing.Color.LightBlue.ToArgb
            Else
                Select Case ExtraeCampo(tRow("Estado"), "")
                    Case "PENDIENTE" : tRow("ColorFila") = System.Drawing.Color.LightPink.ToArgb
                    Case "EN CURSO" : tRow("ColorFila") = System.Drawing.Color.LightYellow.ToArgb
                    Case "REPARADO" : tRow("ColorFila") = System.Drawing.Color.LightGreen.ToArgb
                    Case "NO REPARACION" : tRow("ColorFila") = System.Drawing.Color.LightSalmon.ToArgb
                End Select

            End If
            ' Validation status decides the image index and the colour of the first column,
            ' independently of the row colour.
            If ExtraeCampo(tRow("Validado"), False) Then
                tRow("IndiceImagen") = "20"
                tRow("ColorPrimeraCol") = System.Drawing.Color.LightGreen.ToArgb
            Else
                tRow("IndiceImagen") = "23"
                tRow("ColorPrimeraCol") = System.Drawing.Color.LightSalmon.ToArgb
            End If


        Next
        ' With OrdenDatos empty the rows keep the query's NReparacion order; ToTable copies them
        ' into a new table in the view's sort order.
        Dim dv = New DataView(rs, "", OrdenDatos, DataViewRowState.CurrentRows)
        Dim tAux As DataTable = dv.ToTable
        Call ActualizarDatosTabla(tAux, Tabla, "ColorFila", 1, "IndiceImagen", "ColorPrimeraCol")
    End Sub

    ''' <summary>
    ''' The Down arrow moves focus from the client box into the list and selects the first row, if
    ''' there is one.
    ''' </summary>
    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Order matters here: chCliente is checked while Bloqueo is True, so the Filtrar call from its
    ''' handler returns at once; cbEstado's index is set after Bloqueo is cleared, so a change of
    ''' index there lets its handler run the first real Filtrar.
    ''' </summary>
    Private Sub frmAlbaranes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Bloqueo = True

        txtCliente.Focus()
        Archivado = False
        Tabla.ListViewItemSorter = OrdenarFilas
        chCliente.Checked = True
        Bloqueo = False
        cbEstado.SelectedIndex = 0
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ver needs exactly one selected row; the other actions accept one or more; with no selection
    ''' every action is disabled.
    ''' </summary>
    Private Sub Tabla2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count = 1 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnFacturar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
        ElseIf Tabla.SelectedItems.Count > 1 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = True
            btnFacturar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnFacturar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If
    End Sub

    Private Sub Tabla2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Return Then Ver()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the toolbar, all ignored while Shift is held; each one runs only if
    ''' its button is enabled and visible, so the keys follow the same state as the buttons.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim btn As ToolStripButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Call Nuevo()
                    End If
                Case Keys.F3
                    btn = btnVer
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Call Ver()
                    End If
                Case Keys.Escape
                    btn = btnCerrar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Call Close()
                    End If
                ' F5 deletes the selection here instead of refreshing the list.
                Case Keys.F5  'Eliminar
                    btn = btnEliminar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Call Eliminar(sender, e)
                    End If
                ' Enter is passed to SendEnter with the form.
                Case Keys.Enter  'Enter
                    Call SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Refreshing is deferred to Timer1: DoEvents first processes pending messages, and the tick
    ''' then runs Filtrar and the reselection once activation has finished.
    ''' </summary>
    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' DataView sort expression built from column Tag values, with the repair number column's Tag
    ''' always added as the second key; empty means the query's own order.
    ''' </summary>
    Dim OrdenDatos As String = ""

    ''' <summary>
    ''' Toggles the direction: when the current order is set and does not contain "DESC ", the
    ''' clicked column is sorted descending; otherwise it is sorted ascending. With Tag X and the
    ''' number column's Tag N, the first click gives "X, N", the second "X DESC , N" and the third
    ''' "X, N" again. The clicked column is not compared with the previous one, so the direction
    ''' alternates across columns too.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Comprobar si el tipo de ordenación no es descendente
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            ' Descicionado por numero de referencia
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNReparacion.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNReparacion.Index).Tag
        End If
        Call Filtrar()
    End Sub

    Private Sub chTodosClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Return moves focus into the list and selects the first row, if there is one.
        If e.KeyCode = Keys.Return Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If

        End If

    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        Call VerArchivados()
    End Sub

    ''' <summary>
    ''' Switches to archived mode and empties the list without querying; btnFiltrar, visible only in
    ''' this mode, fetches the rows.
    ''' </summary>
    Private Sub VerArchivados()
        ' Set before the date controls change below, so their change handlers see archived mode
        ' and skip Filtrar.
        Archivado = True

        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Text = "Reparaciones Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True

        ' Forces a start-date filter from 1 January of the current year and locks the checkbox, so
        ' the archived query is always bounded by date.
        dtDesde.Value = CDate("01/01/" & Now.Year)
        chFechaInicio.Checked = True
        chFechaInicio.Enabled = False
        cbEstado.Visible = False
        Label1.Visible = False
        btnCambioEstado.Visible = False
    End Sub

    ''' <summary>
    ''' Restores non-archived mode and its controls, then refreshes the list.
    ''' </summary>
    Private Sub VerNoArchivados()
        ' Cleared first, so the change handler of chFechaInicio below filters again once Archivado
        ' is False.
        Archivado = False

        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Text = "Reparaciones"
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = False
        chFechaInicio.Checked = False
        chFechaInicio.Enabled = True
        cbEstado.Visible = True
        btnCambioEstado.Visible = True
        Label1.Visible = True
        ' Final refresh; the list was just cleared and the handlers above may not have fired if no
        ' value changed.
        Call Filtrar()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        Call VerNoArchivados()
    End Sub

    ''' <summary>
    ''' Builds Filtro from the checked criteria, in a fixed order, and redraws the list; it does
    ''' nothing while Bloqueo is set.
    ''' </summary>
    Sub Filtrar()
        Dim SArchivado As String, SCliente As String, SCodigo As String, SEstado As String, SFecha As String
        Dim SFacturacion As String
        If Bloqueo Then Exit Sub
        If chCliente.Checked Then
            ' The CI_AI collation makes the client match ignore case and accents, and the
            ' surrounding % signs match the text anywhere in the name.
            SCliente = " AND Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            SCliente = ""
        End If
        If chFechaInicio.Checked Then
            ' BETWEEN includes both ends; both dates are sent as dd/MM/yyyy text.
            SFecha = " AND FechaInicio BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            SFecha = ""
        End If
        If Archivado Then
            SArchivado = " AND (Archivado =1) "
        Else
            ' Non-archived mode also counts rows whose Archivado is NULL.
            SArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If
        If chCodigo.Checked Then
            SCodigo = " AND Reparaciones.NReparacion LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            SCodigo = ""
        End If

        ' When checked, billed repairs are included too; when unchecked, only repairs with no
        ' invoice, delivery note or ticket number are shown.
        If chFacturacion.Checked Then
            SFacturacion = ""

        Else
            SFacturacion = " AND (Reparaciones.NFactura IS NULL AND Reparaciones.NAlbaran IS NULL AND Reparaciones.NTicket is NULL)"
        End If
        ' Index 0 adds no state clause; SEstado then stays Nothing, which concatenates as an empty
        ' string.
        If cbEstado.SelectedIndex > 0 Then
            SEstado = " AND Estado='" & cbEstado.Text & "' "
        End If
        Filtro = SFecha & SArchivado & SCliente & SCodigo & SEstado & SFacturacion
        Call RedibujaTabla()
    End Sub

    ''' <summary>
    ''' In archived mode, date changes wait for btnFiltrar instead of refiltering.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Call Filtrar()
    End Sub

    ''' <summary>
    ''' Shows or hides the client box and its search button with the checkbox, then refilters in
    ''' non-archived mode.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscar.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscar.Visible = False
        End If
        If Not Archivado Then Call Filtrar()
    End Sub

    ''' <summary>
    ''' Shows or hides the date range controls with the checkbox, then refilters in non-archived
    ''' mode.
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
        If Not Archivado Then Call Filtrar()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        Call FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Client search dialog: the chosen client's name goes into txtCliente.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim frmAux As New dlgBuscador, ds As DataSet


        frmAux.Owner = Me
        frmAux.TipoBuscador = 1
        frmAux.Cargar = True
        frmAux.ShowDialog()

        If frmAux.Codigo <> "" Then
            ' Setting Text already raises TextChanged, which filters in non-archived mode, so
            ' Filtrar can run twice here.
            txtCliente.Text = frmAux.Nombre
            If Not Archivado Then
                Call Filtrar()
            End If
        End If


    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Call FormatoTextBox(sender, 55)
        If Not Archivado Then Call Filtrar()
    End Sub

    ''' <summary>
    ''' Shows the code box only while its checkbox is checked.
    ''' </summary>
    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFacturacion.CheckedChanged
        If Not Archivado Then Call Filtrar()
    End Sub

    Private Sub opValidados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub opNoValidados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub opFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub opNoFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' One-shot tick: it stops itself, rebuilds the list and selects the row whose number matches
    ''' NReparacion.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Stop()
        Me.Timer1.Enabled = False
        Filtrar()

        For a = 0 To Tabla.Items.Count - 1
            If Tabla.Items(a).SubItems(1).Text = NReparacion Then
                Tabla.Items(a).Selected = True
                Tabla.EnsureVisible(a)
            End If
        Next
    End Sub

    Private Sub txtManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If

        End If
    End Sub

    Private Sub txtManual_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If

        End If
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Call Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub

    Private Sub btnVer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Call Ver()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        Call Eliminar(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAlbaran.Click
        Call Buscar()
    End Sub


    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturar.Click
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Call Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Call Desarchivar()
    End Sub

    Private Sub btnEnviarTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the state-change dialog for the selection and writes the chosen state to every
    ''' selected repair.
    ''' </summary>
    Private Sub btnCambioEstado_Click(sender As System.Object, e As System.EventArgs) Handles btnCambioEstado.Click
        Dim frm As dlgCambioEstado


        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        frm = New dlgCambioEstado
        frm.Owner = Me

        ' With several rows selected there is no single current state, so the dialog starts on
        ' PENDIENTE.
        If Tabla.SelectedItems.Count > 1 Then
            frm.Estado = "PENDIENTE"
        Else

            ' The current state is recovered from the row colour set in RedibujaTabla. A colour
            ' not listed leaves frm.Estado as the dialog sets it. Column 3 is Fecha Fin.
            Select Case Tabla.SelectedItems(0).SubItems(1).BackColor.ToArgb
                Case System.Drawing.Color.LightPink.ToArgb 'Pendiente
                    frm.Estado = "PENDIENTE"
                Case System.Drawing.Color.LightYellow.ToArgb 'En curso
                    frm.Estado = "EN CURSO"
                Case System.Drawing.Color.LightGreen.ToArgb  'Reparado
                    frm.Estado = "REPARADO"
                    frm.fechaFin = CDate(Tabla.SelectedItems(0).SubItems(3).Text)
                Case System.Drawing.Color.LightSalmon.ToArgb  'No reparacion
                    frm.Estado = "NO REPARACION"
                    frm.fechaFin = CDate(Tabla.SelectedItems(0).SubItems(3).Text)
            End Select
        End If

        frm.ShowDialog()

        ' PENDIENTE and EN CURSO clear FechaFin; any other state stores the end date chosen in the
        ' dialog. Filtrar runs even when the dialog is cancelled.
        If frm.ok Then
            For Each Lin As ListViewItem In Tabla.SelectedItems

                Select Case frm.Estado

                    Case "PENDIENTE", "EN CURSO"
                        Call EjecutaSQL("Update Reparaciones Set Estado='" & Replace(frm.Estado, "'", "''") & "', FechaFin=null Where NReparacion='" & Replace(Lin.SubItems(1).Text, "'", "''") & "'")

                    Case Else
                        Call EjecutaSQL("Update Reparaciones Set Estado='" & Replace(frm.Estado, "'", "''") & "', FechaFin='" & frm.fechaFin & "' Where NReparacion='" & Replace(Lin.SubItems(1).Text, "'", "''") & "'")
                End Select

            Next
        End If

        Call Filtrar()

    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged

        If Not Archivado Then
            Call Filtrar()
        End If

    End Sub

    Private Sub AlbaranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlbaranToolStripMenuItem.Click
        Call Albaranar()
    End Sub
    ''' <summary>
    ''' Creates a delivery note from the selected repairs once three checks pass: none already has a
    ''' billing reference in subitems 6 to 8, all share the client shown in subitem 4, and the
    ''' "Nuevo Albarán" window name is free.
    ''' </summary>
    Private Sub Albaranar()
        Dim OK As Boolean, NCliente As String, u As Integer, rs As DataSet, Reps() As String, frmNFac As frmDetalleAlbaran

        For b As Integer = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(b).SubItems(6).Text <> "" Or Tabla.SelectedItems(b).SubItems(7).Text <> "" Or Tabla.SelectedItems(b).SubItems(8).Text <> "" Then
                OK = True
                Exit For
            End If
        Next

        If OK Then
            MsgBox("No se pueden albaranar reparaciones ya cobradas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Tabla.SelectedItems.Count > 0 Then
            ' The first selected row's client is the reference that every other selected row must
            ' match.
            NCliente = Tabla.SelectedItems(0).SubItems(4).Text
        Else
            Exit Sub
        End If

        ReDim Reps(Tabla.SelectedItems.Count)

        For a As Integer = 0 To Tabla.SelectedItems.Count - 1

            Reps(a) = Tabla.SelectedItems(a).SubItems(1).Text

            If NCliente <> Tabla.SelectedItems(a).SubItems(4).Text Then
                OK = True
                Exit For
            End If

        Next

        If OK Then

            MsgBox("No se pueden albaranar reparaciones de distintos clientes", MsgBoxStyle.Exclamation)

            Exit Sub
        End If

        If Not Principal.GetAvailableName("Nuevo Albarán") Then
            Exit Sub
        End If
        frmNFac = New frmDetalleAlbaran

        ' The client number is read from the first repair's record rather than from the list.
        Call ConsultaSQL("SELECT * FROM Reparaciones WHERE NReparacion='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", rs)


        frmNFac.NCliente = rs.Tables(0).Rows(0)("NCliente")
        frmNFac.NumPedidos = Tabla.SelectedItems.Count
        frmNFac.procedenteReparacion = True
        frmNFac.NAlbaran = ""
        frmNFac.Reparaciones = Reps

        Principal.AbrirForm(frmNFac, "Nuevo Albaran")
    End Sub
    Private Sub FacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturaToolStripMenuItem.Click
        Call Facturar()
    End Sub
    ''' <summary>
    ''' Same checks and flow as Albaranar, but it opens an invoice; when the "Nueva Factura" name is
    ''' already taken, the open invoice window is brought up instead.
    ''' </summary>
    Private Sub Facturar()
        Dim OK As Boolean, NCliente As String, u As Integer
        Dim rs As DataSet, Reps() As String, frmNFac As frmDetalleFactura
        For b As Integer = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(b).SubItems(6).Text <> "" Or Tabla.SelectedItems(b).SubItems(7).Text <> "" Or Tabla.SelectedItems(b).SubItems(8).Text <> "" Then
                OK = True
                Exit For
            End If
        Next


        If OK Then
            MsgBox("No se pueden facturar reparaciones ya cobradas", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Tabla.SelectedItems.Count > 0 Then
            NCliente = Tabla.SelectedItems(0).SubItems(4).Text
        Else
            Exit Sub
        End If

        ReDim Reps(Tabla.SelectedItems.Count)

        For a As Integer = 0 To Tabla.SelectedItems.Count - 1

            Reps(a) = Tabla.SelectedItems(a).SubItems(1).Text

            If NCliente <> Tabla.SelectedItems(a).SubItems(4).Text Then
                OK = True
                Exit For
            End If

        Next

        If OK Then
            MsgBox("No se pueden facturar reparaciones de distintos clientes", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Not Principal.GetAvailableName("Nueva Factura") Then
            Principal.AbrirFormAbierto("Nueva Factura")
            Exit Sub
        End If
        frmNFac = New frmDetalleFactura

        Call ConsultaSQL("SELECT * FROM Reparaciones WHERE NReparacion='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", rs)

        frmNFac.NCliente = rs.Tables(0).Rows(0)("NCliente")
        frmNFac.ProcedenteReparacion = True
        frmNFac.NFactura = ""
        frmNFac.Reparaciones = Reps

        Principal.AbrirForm(frmNFac, "Nueva Factura")
    End Sub
    Private Sub TicketTPVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TicketTPVToolStripMenuItem.Click
        Call PasarATicket()
    End Sub
    ''' <summary>
    ''' Same checks as Albaranar, then opens the TPV form modally with the selected repair numbers
    ''' and refilters afterwards, so that ticketed repairs leave the list when billed repairs are
    ''' excluded.
    ''' </summary>
    Private Sub PasarATicket()
        Dim OK As Boolean, NCliente As String, u As Integer
        Dim rs As DataSet, Reps() As String, frmNTpv As frmTPV
        For b As Integer = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(b).SubItems(6).Text <> "" Or Tabla.SelectedItems(b).SubItems(7).Text <> "" Or Tabla.SelectedItems(b).SubItems(8).Text <> "" Then
                OK = True
                Exit For
            End If
        Next


        If OK Then
            MsgBox("No se pueden pasar a ticket reparaciones ya cobradas", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Tabla.SelectedItems.Count > 0 Then
            NCliente = Tabla.SelectedItems(0).SubItems(4).Text
        Else
            Exit Sub
        End If

        ReDim Reps(Tabla.SelectedItems.Count)

        For a As Integer = 0 To Tabla.SelectedItems.Count - 1

            Reps(a) = Tabla.SelectedItems(a).SubItems(1).Text

            If NCliente <> Tabla.SelectedItems(a).SubItems(4).Text Then
                OK = True
                Exit For
            End If

        Next

        If OK Then
            MsgBox("No se pueden pasar a ticket reparaciones de distintos clientes", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        frmNTpv = New frmTPV
        frmNTpv.Owner = Me
        Call ConsultaSQL("SELECT * FROM Reparaciones WHERE NReparacion='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", rs)

        frmNTpv.NCliente = rs.Tables(0).Rows(0)("NCliente")
        frmNTpv.ProcedeReparacion = True
        frmNTpv.Reparaciones = Reps

        frmNTpv.ShowDialog()
        Call Filtrar()

    End Sub

    ''' <summary>
    ''' Creates a delivery note tied to one repair only; it takes the client number from the
    ''' database and the client name from subitem 4.
    ''' </summary>
    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click
        If Tabla.SelectedItems.Count <> 1 Then Exit Sub
        Dim frmAux As New frmDetalleAlbaran, rs As DataSet
        frmAux.albaranReparacion = True
        Call ConsultaSQL("Select NCliente from Reparaciones Where NReparacion='" & Replace(Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            frmAux.NCliente = ExtraeCampo(rs.Tables(0).Rows(0)("NCliente"), "")
        End If
        frmAux.NReparacion = Tabla.SelectedItems(0).SubItems(1).Text
        frmAux.ClienteReparacion = Tabla.SelectedItems(0).SubItems(4).Text
        Call Principal.AbrirForm(frmAux, "Nuevo Albarán")
    End Sub

    Private Sub VerAlbaranesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerAlbaranesToolStripMenuItem.Click
        If Tabla.SelectedItems.Count > 0 Then
            ' Exits when the window name for this repair's delivery notes is not available.
            If Not Principal.GetAvailableName("Albaranes de la Reparación " & Tabla.SelectedItems(0).SubItems(1).Text) Then
                Exit Sub
            End If
            Dim frm As New frmAlbaranesReparacion
            frm.nOrden = Tabla.SelectedItems(0).SubItems(1).Text
            frm.Owner = Me
            frm.Orden = Tabla.SelectedItems(0).SubItems(1).Text
            frm.Cliente = Tabla.SelectedItems(0).SubItems(4).Text
            Call Principal.AbrirForm(frm, "Albaranes de la Reparación " & Tabla.SelectedItems(0).SubItems(1).Text)
        Else
            MsgBox("Debe seleccionar una reparación.", MsgBoxStyle.Information)
        End If


    End Sub


End Class
