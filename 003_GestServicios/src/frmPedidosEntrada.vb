''' <summary>
''' Lists incoming supplier orders from PedidosEntrada joined to Proveedores, filtered by supplier
''' name, date range, order number and archived state. Checkbox and text changes call Filtrar, which
''' builds SQL fragments into Filtro. RedibujaTabla then runs the query, colours each row by Estado,
''' applies the column sort held in OrdenDatos and loads the rows into Tabla. The Archivado flag
''' switches between the archived and live views, and in the archived view filter edits do not
''' requery until btnFiltrar is pressed. Each activation starts Timer1, whose tick reloads the list
''' and reselects the last order opened. Selected orders can be opened, deleted, archived or
''' unarchived, or turned into a new incoming delivery note, either whole or line by line.
''' </summary>
Public Class frmPedidosEntrada
    Private Ordenacion1 As Integer
    Private Ordenacion2 As Integer
    Private Columna1 As Integer
    Private Columna2 As Integer
    ''' <summary>
    ''' Holds the optional WHERE fragments built by Filtrar, each starting with " AND ", so
    ''' RedibujaTabla can append them straight after "WHERE 1=1".
    ''' </summary>
    Private Filtro As String
    ''' <summary>
    ''' True while the archived view is shown; it picks the archived clause in Filtrar, is handed to
    ''' detail windows, and stops the change handlers from requerying automatically.
    ''' </summary>
    Private Archivado As Boolean
    ''' <summary>
    ''' Number of the last order opened through Ver; Timer1_Tick reselects the row with this number
    ''' after each reload.
    ''' </summary>
    Private NPedido As String
    Private OrdenarFilas As New ListViewColumnSorter
    Private bloqueo As Boolean
    ''' <summary>
    ''' Sort expression for the DataView in RedibujaTabla; while it is empty the rows keep the SQL
    ''' ORDER BY NPedido order.
    ''' </summary>
    Private OrdenDatos As String = ""


    ''' <summary>
    ''' Search dialog type 14 without preloading; a returned code is looked up to learn its archived
    ''' state, and the matching view is shown so the row is in the list before it is selected.
    ''' </summary>
    Private Sub Buscar()
        Dim Dr As DataSet
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.TipoBuscador = 14
        buscador.Cargar = False
        buscador.ShowDialog()
        If buscador.Codigo <> "" Then
            ' Single quotes are doubled so the code cannot end the SQL string literal early; the
            ' same escaping is used by every query built in this form.
            ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & Replace(buscador.Codigo, "'", "''") & "'", Dr)
            ' VerArchivados only clears the list and does not query, so Filtrar must follow it
            ' here; VerNoArchivados already calls Filtrar itself.
            If ExtraeCampo(Dr.Tables(0).Rows(0)("Archivado"), False) Then
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If
            ' Every row is deselected first, so only the row whose text equals the found code ends
            ' up selected, scrolled into view and focused.
            For i As Integer = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Selected = False
                If Tabla.Items(i).Text = buscador.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets Archivado='1' on each selected order after confirmation, then refilters; under the live
    ''' filter those rows drop out of the list.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los pedidos seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE PedidosEntrada SET Archivado='1' WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverse of Archivar: sets Archivado='0' on each selected order, so after Filtrar they leave
    ''' the archived list.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los pedidos seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE PedidosEntrada SET Archivado='0' WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    Private Sub Nuevo()
        Dim Ventana As New frmDetallePedidoEntrada
        Principal.AbrirForm(Ventana, "Nuevo Pedido Ent.")
    End Sub

    Private Sub Ver()
        ' Nothing happens without a selection; with several rows selected, only the first is
        ' opened.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim VentanaDetalle As New frmDetallePedidoEntrada
        ' Stored so that Timer1_Tick, which runs when this form is activated again after the
        ' detail window, can reselect the same order.
        NPedido = Tabla.SelectedItems(0).SubItems(0).Text
        VentanaDetalle.NPedido = Tabla.SelectedItems(0).Text
        VentanaDetalle.WindowState = FormWindowState.Maximized
        ' The detail window gets the current view's archived flag.
        VentanaDetalle.Archivado = Archivado
        Principal.AbrirForm(VentanaDetalle, "Pedido Ent. " & Tabla.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' For each selected order the header row is deleted first and then its lines in
    ''' DetallePedidoEntrada with the same NPedido.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los pedidos seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("DELETE FROM PedidosEntrada WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                    'eliminamos los detalles de los pedidos
                    EjecutaSQL("DELETE FROM DetallePedidoEntrada WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next i
                'recargamos
                Me.frmpedidos_Activated(sender, e)
            End If
        End If
    End Sub


    Private Sub frmpedidos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize hides the control box, so the form is closed through btnCerrar or the
        ' Escape key.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' The query returns an empty ColorFila column that is filled per row with an ARGB value:
    ''' Estado 2 gives PaleGreen, 0 gives LightPink, anything else Khaki (Estado 1 shows as Khaki).
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Dr As New DataTable, k As DataView, Tmp As DataTable
        ConsultaSQL("SELECT PedidosEntrada.NPedido,PedidosEntrada.Fecha, Proveedores.Nombre as Proveedor,Estado,null As ColorFila" & _
        " FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor" & _
        " WHERE 1=1 " & Filtro & _
        " ORDER BY PedidosEntrada.NPedido", Dr)
        For Each fila As DataRow In Dr.Rows
            If ExtraeCampo(fila("Estado"), 0) = 2 Then
                fila("ColorFila") = Drawing.Color.PaleGreen.ToArgb
            ElseIf ExtraeCampo(fila("Estado"), 0) = 0 Then
                fila("ColorFila") = Drawing.Color.LightPink.ToArgb
            Else
                fila("ColorFila") = Drawing.Color.Khaki.ToArgb
            End If
        Next
        ' Empty row filter plus the OrdenDatos sort; ToTable copies the rows in that order, and
        ' ActualizarDatosTabla loads them using ColorFila as the colour column.
        k = New DataView(Dr, "", OrdenDatos, DataViewRowState.CurrentRows)
        Tmp = k.ToTable
        ActualizarDatosTabla(Tmp, Tabla, "ColorFila", 0, "", "")
        ' The action buttons are disabled after each reload and enabled again only by the next
        ' selection change in Tabla.
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
    End Sub

    Private Sub frmPedidos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bloqueo = True
        Me.txtCliente.Focus()
        Archivado = False
        ' If the box was unchecked, checking it runs chCliente_CheckedChanged, which shows the
        ' supplier box and, with Archivado now False, calls Filtrar.
        Me.chCliente.Checked = True

        bloqueo = False
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every selection change enables all the action buttons, even when nothing is left selected;
    ''' Ver, Eliminar and the archive actions check SelectedItems.Count themselves.
    ''' </summary>
    Private Sub Tabla2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnFacturar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True

    End Sub

    Private Sub Tabla2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    ''' <summary>
    ''' Enter opens the detail window directly as an MDI child of this form's parent, not through
    ''' Principal.AbrirForm, and does not set the NPedido field used for reselection.
    ''' </summary>
    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Tabla.SelectedItems.Count > 0 Then
            Dim VentanaDetalle As New frmDetallePedidoEntrada
            VentanaDetalle.NPedido = Tabla.SelectedItems(0).Text
            VentanaDetalle.Owner = Me.ParentForm
            VentanaDetalle.MdiParent = Me.ParentForm
            VentanaDetalle.Archivado = Archivado
            VentanaDetalle.Show()
        End If
    End Sub

    ''' <summary>
    ''' Form-level shortcuts, used only without Shift: F2 new, F3 view, Escape close, F5 delete.
    ''' Each runs only when its toolbar button is enabled and visible, so the keys follow the same
    ''' state as the buttons.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim boton As ToolStripButton = Nothing
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    boton = btnNuevo
                    If boton Is Nothing = False Then
                        If boton.Enabled And boton.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    boton = btnVer
                    If boton Is Nothing = False Then
                        If boton.Enabled And boton.Visible Then
                            Ver()
                        End If
                    End If
                Case Keys.Escape
                    boton = btnCerrar
                    If boton Is Nothing = False Then
                        If boton.Enabled And boton.Visible Then
                            Me.Close()
                        End If
                    End If
                Case Keys.F5
                    boton = btnEliminar
                    If boton Is Nothing = False Then
                        If boton.Enabled And boton.Visible Then
                            Eliminar(sender, e)
                        End If
                    End If
                Case Keys.Enter
                    SendEnter(Me)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' The reload is left to Timer1 after DoEvents, so it runs once activation has finished, for
    ''' example when returning from a detail window.
    ''' </summary>
    Private Sub frmpedidos_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Each column's Tag is its sort field, with the NPedido column added as a tie-breaker. If the
    ''' current order is set and has no "DESC ", the new order is descending; otherwise it is
    ''' ascending. The check ignores which column was clicked, so clicking a different column after
    ''' an ascending sort gives descending. For a column tagged Fecha: first click "Fecha,
    ''' &lt;NPedido tag&gt;", second "Fecha DESC , &lt;NPedido tag&gt;", third ascending again.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(Me.cNPedido.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(Me.cNPedido.Index).Tag
        End If

        Filtrar()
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
    ''' The archived view hides Archivar and shows Desarchivar, disables new orders and clears the
    ''' list without querying. btnFiltrar is shown because the change handlers do not requery in
    ''' this view.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Pedidos Ent. Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Restores the live view's buttons and title, then queries at once, since filter changes
    ''' requery automatically in this view.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Pedidos Ent."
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
    ''' Each optional fragment is used only when its checkbox is checked. The supplier name is
    ''' matched with LIKE '%text%' under a case- and accent-insensitive collation, so "jose" finds
    ''' "José". The date range uses BETWEEN, which includes both ends.
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltraCliente As String
        Dim FiltraArchivado As String
        Dim FiltroFechas As String
        Dim FiltroCodigo As String

        If chCliente.Checked Then
            FiltraCliente = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Me.txtCliente.Text, "'", "''") & "%'"
        Else
            FiltraCliente = ""
        End If

        If Me.chFechaInicio.Checked Then
            FiltroFechas = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            FiltroFechas = ""
        End If

        If Archivado Then
            FiltraArchivado = " AND (Archivado =1) "
        Else
            ' The live view also shows orders whose Archivado is NULL, not just those set to 0.
            FiltraArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If Me.chCodigo.Checked Then
            FiltroCodigo = " AND PedidosEntrada.NPedido LIKE '%" & Replace(Me.txtCodigo.Text, "'", "''") & "%' "
        Else
            FiltroCodigo = ""
        End If

        ' Example with only supplier "sol" checked in the live view: " AND (Archivado =0 OR
        ' Archivado IS NULL)  AND Proveedores.Nombre ... LIKE '%sol%'". With no boxes checked,
        ' only the archived clause remains.
        Filtro = FiltroFechas & FiltraArchivado & FiltraCliente & FiltroCodigo

        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Date changes requery only in the live view; in the archived view they wait for btnFiltrar.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If Me.chCliente.Checked Then
            Me.txtCliente.Visible = True
            Me.btnBuscar.Visible = True
            txtCliente.Focus()
        Else
            Me.txtCliente.Visible = False
            Me.btnBuscar.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If Me.chFechaInicio.Checked Then
            Me.dtDesde.Visible = True
            Me.dtHasta.Visible = True
            Me.Label4.Visible = True
            Me.Label2.Visible = True
            dtDesde.Focus()
        Else
            Me.dtDesde.Visible = False
            Me.dtHasta.Visible = False
            Me.Label4.Visible = False
            Me.Label2.Visible = False
        End If
        If Archivado = False Then Filtrar()

    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
        ' Each keystroke runs a new query in the live view.
        If Archivado = False Then Filtrar()
    End Sub

    ''' <summary>
    ''' Supplier search dialog type 2, with preloading. Setting txtCliente.Text raises
    ''' txtNCliente_TextChanged, which also calls Filtrar in the live view, so the list is queried
    ''' again here.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.TipoBuscador = 2
        buscador.Cargar = True
        buscador.ShowDialog()
        Dim Dr As DataSet
        If buscador.Codigo <> "" Then
            Me.txtCliente.Text = buscador.Nombre
            If Archivado = False Then Filtrar()
        End If
    End Sub

    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        ' The Down arrow moves from the filter box into the list and selects the first row.
        If e.KeyCode = Keys.Down Then
            Me.Tabla.Focus()
            If Me.Tabla.Items.Count > 0 Then Me.Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If Me.chCodigo.Checked Then
            Me.txtCodigo.Visible = True
            Me.txtCodigo.Focus()
        Else
            Me.txtCodigo.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first, so each activation gives exactly one reload.
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()
        For i As Integer = 0 To Tabla.Items.Count - 1
            ' Only the number stored by Ver is matched; orders opened by Enter or created with
            ' Nuevo are not reselected.
            If Tabla.Items(i).Text = NPedido Then
                Tabla.Items(i).Selected = True
                Tabla.EnsureVisible(i)
            End If
        Next

    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Me.Tabla.Focus()
            If Me.Tabla.Items.Count > 0 Then Me.Tabla.Items(0).Selected = True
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

    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturar.Click

    End Sub

    ''' <summary>
    ''' The selected orders must all share the supplier shown in column 2; the loop stops at the
    ''' first mismatch. Their numbers go into Lineas for the new delivery note.
    ''' </summary>
    Private Sub Albaranar()
        If Tabla.SelectedItems.Count > 0 Then
            Dim proveedor As String = Tabla.SelectedItems(0).SubItems(2).Text
            ' The upper bound is Count, so the array has Count+1 slots and the last one stays
            ' Nothing; NumPedidos gives the real count.
            Dim Lineas(Tabla.SelectedItems.Count) As String
            Dim ConError As Boolean
            For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                Lineas(i) = Tabla.SelectedItems(i).Text
                If proveedor <> Tabla.SelectedItems(i).SubItems(2).Text Then
                    ConError = True
                    Exit For
                End If
            Next
            If ConError Then
                MsgBox("No se pueden albaranar pedidos de distintos proveedores.", MsgBoxStyle.Exclamation)
            Else
                ' Nothing is opened when Principal.GetAvailableName returns False for this title.
                If Principal.GetAvailableName("Nuevo Albaran Ent.") = False Then Exit Sub
                Dim VentanaDetalle As New frmDetalleAlbaranEntrada
                Dim Dr As DataSet
                ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Dr)
                ' The supplier number comes from the first selected order's row. This is enough
                ' because the loop above ensured every selected order shows the same supplier.
                VentanaDetalle.NProveedor = Dr.Tables(0).Rows(0)("NProveedor")
                VentanaDetalle.NumPedidos = Tabla.SelectedItems.Count
                VentanaDetalle.ProcedentePedido = True
                VentanaDetalle.NAlbaran = ""
                VentanaDetalle.Pedidos = Lineas
                Principal.AbrirForm(VentanaDetalle, "Nuevo Albaran Ent. ")

            End If
        End If
    End Sub




    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    Private Sub TodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodoToolStripMenuItem.Click
        Albaranar()
    End Sub

    Private Sub LineasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineasToolStripMenuItem.Click
        AlbaranarLineas()
    End Sub

    ''' <summary>
    ''' Works on exactly one selected order. The dialog picks which of its lines to take, and only
    ''' if it returns ok is a delivery note opened with the dialog's dgConceptos grid and order
    ''' code.
    ''' </summary>
    Private Sub AlbaranarLineas()
        ' This local NPedido hides the field, so this path does not change which row Timer1_Tick
        ' reselects.
        Dim NAlbaran As String, NPedido As String
        If Tabla.SelectedItems.Count = 1 Then
            NPedido = Tabla.SelectedItems(0).SubItems(0).Text
        Else
            Exit Sub
        End If
        Dim VentanaDetalle As New dlgAlbaranarLineasPedidos
        VentanaDetalle.Owner = Me
        VentanaDetalle.NPedido = NPedido
        VentanaDetalle.ShowDialog()
        If VentanaDetalle.ok Then
            If Principal.GetAvailableName("Nuevo Albaran Ent.") = False Then Exit Sub
            Dim VentanaDetalle2 As New frmDetalleAlbaranEntrada
            Dim Dr As DataSet
            ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Dr)
            VentanaDetalle2.NProveedor = Dr.Tables(0).Rows(0)("NProveedor")
            ' Always 1 here, since the method continues only when exactly one order is selected.
            VentanaDetalle2.NumPedidos = Tabla.SelectedItems.Count
            VentanaDetalle2.lineasPedidos = True
            VentanaDetalle2.ProcedentePedido = True
            VentanaDetalle2.NAlbaran = ""
            VentanaDetalle2.tablaLineas = VentanaDetalle.dgConceptos
            VentanaDetalle2.codigoPedido = VentanaDetalle.NPedido
            Principal.AbrirForm(VentanaDetalle2, "Nuevo Albaran Ent. ")
        End If

    End Sub

End Class
