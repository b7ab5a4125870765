' Shows orders (Pedidos) in a ListView and lets the user filter, sort, search, archive, delete and
' turn them into delivery notes through child forms. Every filter control ends in Filtrar, which
' rebuilds the shared WHERE fragment in Filtro and calls RedibujaTabla to query, colour and sort
' the rows. The Archivado flag selects the archived or non-archived view. In archived mode most
' filter handlers skip the refresh, so the list waits for btnFiltrar. Activating the form starts
' Timer1, whose tick refilters and reselects the order last opened by Ver.
Imports GarreTo.ModuloComun
Imports System.Data.OleDb
Public Class frmPedidos
    Inherits System.Windows.Forms.Form
    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    ''' <summary>
    ''' SQL conditions appended after "WHERE 1=1" in RedibujaTabla. Each condition starts with "
    ''' AND", so any subset of them can be concatenated.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the archived view is shown. It drives the archive clause in Filtrar, the row
    ''' colours in RedibujaTabla and whether filter handlers refresh.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Order code remembered by Ver so that Timer1_Tick can reselect that row after the list is
    ''' reloaded.
    ''' </summary>
    Dim NPedido As String

    Dim OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Set during form load so that Filtrar returns at once while controls are being initialised.
    ''' </summary>
    Dim Bloqueo As Boolean
    ''' <summary>
    ''' DataView sort expression built by Tabla2_ColumnClick. When empty, rows keep the query's
    ''' ORDER BY Pedidos.NPedido.
    ''' </summary>
    Dim OrdenDatos As String = ""


    ''' <summary>
    ''' Lets the user pick an order code, switches to whichever view (archived or not) holds that
    ''' order, then selects and scrolls to its row.
    ''' </summary>
    Private Sub Buscar()
        Dim Ds As DataSet

        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = TipoBuscador.Pedidos
        f.Cargar = False
        f.ShowDialog()
        If f.Codigo <> "" Then
            ConsultaSQL("SELECT * FROM Pedidos WHERE NPedido='" & Replace(f.Codigo, "'", "''") & "'", Ds)

            ' VerArchivados only clears the list, so Filtrar must be called to load the archived
            ' rows. VerNoArchivados already calls Filtrar itself.
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivado"), False) Then
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If
            ' Every row is deselected first, so afterwards only the row whose code equals the
            ' chosen one stays selected.
            For i As Integer = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Selected = False
                If Tabla.Items(i).Text = f.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Marks each selected order as archived. The refresh then drops those rows, because the
    ''' non-archived view filters on Archivado = 0 or NULL.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    ' Single quotes in the code are doubled so that they stay inside the SQL
                    ' string literal.
                    EjecutaSQL("UPDATE Pedidos SET Archivado='1' WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverse of Archivar. It is reached from the archived view, where btnDesarchivar is the
    ''' visible button.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    ' The refresh afterwards re-runs the archived filter, so the unarchived rows
                    ' leave the list.
                    EjecutaSQL("UPDATE Pedidos SET Archivado='0' WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a new delivery note from the selected orders. All selected orders must show the same
    ''' client text in sub-item 3. The first selected row supplies the reference client.
    ''' </summary>
    Private Sub Albaranar()
        Dim cliente As String
        If Tabla.SelectedItems.Count > 0 Then
            cliente = Tabla.SelectedItems(0).SubItems(3).Text
        Else
            Exit Sub
        End If


        Dim diferente As Boolean

        ' Collects the selected order codes in selection order; the array is passed to the new
        ' form as Pedidos.
        Dim nped(Tabla.SelectedItems.Count) As String
        For i As Integer = 0 To Tabla.SelectedItems.Count - 1

            nped(i) = Tabla.SelectedItems(i).Text

            ' Stops at the first row whose client differs. The codes gathered so far are
            ' discarded, because the method exits below.
            If cliente <> Tabla.SelectedItems(i).SubItems(3).Text Then
                diferente = True
                Exit For
            End If
        Next

        If diferente Then
            MsgBox("No se pueden albaranar pedidos de distintos clientes", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The new form opens only when Principal.GetAvailableName returns True for this title.
        If Principal.GetAvailableName("Nuevo Albaran") Then
            Dim f As New frmDetalleAlbaran
            Dim ds As DataSet
            ' The client number is read from the database row of the first selected order, not
            ' from the list text.
            ConsultaSQL("SELECT * FROM Pedidos WHERE NPedido='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            f.NCliente = ds.Tables(0).Rows(0).Item("NCliente")
            f.NumPedidos = Tabla.SelectedItems.Count
            f.procedentePedido = True
            f.NAlbaran = ""
            f.Pedidos = nped
            Principal.AbrirForm(f, "Nuevo Albaran")
        End If
    End Sub

    Private Sub Nuevo()
        Dim f As New frmDetallePedido
        Principal.AbrirForm(f, "Nuevo Pedido")
    End Sub

    ''' <summary>
    ''' Opens the first selected order in a detail form and passes along the current archived state.
    ''' Remembering its code lets the later timer refresh select it again.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count > 0 Then
            Dim f As New frmDetallePedido
            NPedido = Tabla.SelectedItems(0).SubItems(0).Text
            f.NPedido = Tabla.SelectedItems(0).Text
            f.Archivado = Archivado
            Principal.AbrirForm(f, "Pedido " & Tabla.SelectedItems(0).Text)
        End If
    End Sub

    ''' <summary>
    ''' For each selected order, deletes both the header row and its detail lines, matching on
    ''' NPedido. It then reuses the Activated handler to schedule the refresh through Timer1.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los pedidos seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                Dim Ds As DataSet
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                    EjecutaSQL("DELETE FROM DetallePedido WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'")
                Next
                frmAlbaranes_Activated(sender, e)
            End If
        End If
    End Sub

    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Re-applied on every resize, so the window keeps no control box whatever state it is
        ' moved to.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Queries the orders matching Filtro, gives each row a colour, sorts the rows by OrdenDatos
    ''' and hands the table to ActualizarDatosTabla. The selection is lost, so the action buttons
    ''' are disabled afterwards.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Datos As New DataTable
        ' The LEFT JOIN lets the Referencia and Concepto filters test detail lines. DISTINCT
        ' collapses the repeated order rows that the join creates, one per detail line. ColorFila
        ' starts as null and is filled below.
        ConsultaSQL("SELECT DISTINCT Pedidos.NPedido, Pedidos.Estado,Pedidos.NPedidoCliente,Pedidos.Fecha, Cliente,Validado,null as ColorFila FROM Pedidos LEFT JOIN DetallePedido ON Pedidos.NPedido=DetallePedido.NPedido WHERE 1=1 " & Filtro & " ORDER BY Pedidos.NPedido", Datos)
        For Each Fila As DataRow In Datos.Rows
            If Archivado Then 'Colores para archivados
                ' Archived rows all get one light blue, whatever their state.
                Fila.Item("ColorFila") = Drawing.Color.FromArgb(148, 184, 250).ToArgb
            Else  'Colores para no archivados
                ' A missing Estado counts as PENDIENTE through the default given to ExtraeCampo. A
                ' state not listed here leaves ColorFila null.
                Select Case ExtraeCampo(Fila.Item("Estado"), "PENDIENTE")
                    Case "PENDIENTE"
                        Fila.Item("ColorFila") = Drawing.Color.FromArgb(247, 137, 134).ToArgb
                    Case "SERVIDO PARC"
                        Fila.Item("ColorFila") = Drawing.Color.FromArgb(252, 250, 148).ToArgb
                    Case "SERVIDO"
                        Fila.Item("ColorFila") = Drawing.Color.FromArgb(176, 255, 184).ToArgb
                End Select
            End If
        Next
        ' The empty row filter keeps all rows. Only the sort expression from OrdenDatos is applied
        ' before the view is copied to a new table.
        Dim view As DataView = New DataView(Datos, "", OrdenDatos, DataViewRowState.CurrentRows)

        ActualizarDatosTabla(view.ToTable, Tabla, "ColorFila", 0, "", "")
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
    End Sub

    ''' <summary>
    ''' Down arrow moves from the filter box into the list and selects its first row, if there is
    ''' one.
    ''' </summary>
    Private Sub txtCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Bloqueo keeps the combo's SelectedIndexChanged and the chCliente.Checked change from
    ''' querying while the form is set up. The list is first filled by the Activated event through
    ''' Timer1.
    ''' </summary>
    Private Sub frmAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloqueo = True
        CargaComboEstado()
        txtCliente.Focus()
        Archivado = False

        Tabla.ListViewItemSorter = OrdenarFilas
        chCliente.Checked = True
        Bloqueo = False
    End Sub

    ''' <summary>
    ''' Index 0 is the "all" entry; Filtrar adds a state condition only for higher indexes. The
    ''' other texts are compared verbatim with Pedidos.Estado and with the colour cases in
    ''' RedibujaTabla.
    ''' </summary>
    Private Sub CargaComboEstado()
        cbEstado.Items.Clear()
        cbEstado.Items.Add(" - Todos - ")
        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("SERVIDO PARC")
        cbEstado.Items.Add("SERVIDO")
        cbEstado.SelectedIndex = 0
    End Sub


    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on both selection and deselection, so the buttons can be enabled with nothing selected.
    ''' The action methods therefore check SelectedItems.Count themselves.
    ''' </summary>
    Private Sub Tabla2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnFacturar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
    End Sub
    Private Sub Tabla2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub
    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub
    ''' <summary>
    ''' Function-key shortcuts act only when the matching toolbar button is enabled and visible, so
    ''' they obey the same rules as the toolbar; for example, F2 does nothing in the archived view,
    ''' where btnNuevo is disabled. Keys pressed with Shift are ignored.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim bt As ToolStripButton = Nothing
        If e.Shift = 0 Then
            Select Case e.KeyCode
                Case Keys.F2
                    bt = btnNuevo
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    bt = btnVer
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Ver()
                        End If
                    End If
                Case Keys.Escape
                    bt = btnCerrar
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Me.Close()
                        End If
                    End If
                Case Keys.F5
                    bt = btnEliminar
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Eliminar(sender, e)
                        End If
                    End If
                Case Keys.Enter
                    ' Enter is handed to SendEnter; this handler does nothing else with it.
                    SendEnter(Me)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' The reload is deferred to Timer1 rather than done here. DoEvents first processes pending
    ''' window messages, so the form can finish activating and painting before the query runs.
    ''' </summary>
    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Application.DoEvents()

        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The sort direction alternates on each click, whatever column is clicked. If OrdenDatos is
    ''' empty or already holds "DESC ", the new order is ascending; otherwise it is descending. The
    ''' order-code column's Tag is always added as a tiebreaker. Example with Tag "Fecha": the first
    ''' click gives "Fecha, &lt;code tag&gt;", the next "Fecha DESC , &lt;code tag&gt;", then
    ''' ascending again.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNPedido.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNPedido.Index).Tag
        End If
        Filtrar()
    End Sub


    Private Sub chTodosClientes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    ''' <summary>
    ''' Switches the toolbar to archived mode without querying. The list stays empty until
    ''' btnFiltrar, shown only in this mode, calls Filtrar.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Pedidos Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Restores the toolbar for live orders and reloads at once, since the filter handlers refresh
    ''' automatically in this mode.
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
        btnFacturar.Enabled = False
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
    ''' Combines every enabled filter into Filtro, then redraws. Unchecked filters add nothing. The
    ''' client, code, reference and description filters use substring LIKE matches.
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltroArchivado As String
        Dim FiltroCodigo As String
        Dim FiltroFecha As String
        Dim FiltroManual As String
        Dim FiltroFacturacion As String
        Dim FiltroDescripcion As String
        Dim FiltroCliente As String
        Dim FiltroEstado As String
        Dim FiltroReferencia As String
        If Bloqueo Then Exit Sub
        If chCliente.Checked Then
            ' This collation makes the client match ignore both case and accents on SQL Server.
            FiltroCliente = " AND Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            FiltroCliente = ""
        End If
        If chFechaInicio.Checked Then
            ' Both ends of the range are included by BETWEEN. The dates are sent as dd/MM/yyyy
            ' text literals.
            FiltroFecha = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            FiltroFecha = ""
        End If
        If Archivado Then
            FiltroArchivado = " AND (Archivado =1) "
        Else
            ' A NULL Archivado counts as not archived, so orders never flagged still appear in the
            ' live view.
            FiltroArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If
        If chCodigo.Checked Then
            FiltroCodigo = " AND Pedidos.NPedido LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            FiltroCodigo = ""
        End If
        If chManual.Checked Then
            FiltroManual = " AND Pedidos.NPedidoCliente LIKE '%" & Replace(txtManual.Text, "'", "''") & "%' "
        Else
            FiltroManual = ""
        End If
        If chReferencia.Checked Then
            FiltroReferencia = " AND DetallePedido.Referencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
        Else
            FiltroReferencia = ""
        End If
        If chDescripcion.Checked Then
            FiltroDescripcion = " AND DetallePedido.Concepto LIKE '%" & Replace(txtDescripcion.Text, "'", "''") & "%'"
        Else
            FiltroDescripcion = ""
        End If
        If cbEstado.SelectedIndex > 0 Then
            ' The combo text is inserted without doubling quotes; it only ever holds one of the
            ' fixed entries added in CargaComboEstado.
            FiltroEstado = " AND Pedidos.Estado='" & cbEstado.Text & "'"
        Else
            FiltroEstado = ""
        End If

        ' Example: state PENDIENTE with client "ana" in the live view gives " AND
        ' Pedidos.Estado='PENDIENTE' AND (Archivado =0 OR Archivado IS NULL)  AND Cliente COLLATE
        ' ... LIKE '%ana%'".
        Filtro = FiltroEstado & FiltroFecha & FiltroArchivado & FiltroCliente & FiltroCodigo & FiltroManual & FiltroReferencia & FiltroDescripcion
        RedibujaTabla()

    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        ' In archived mode, changes only take effect when btnFiltrar is pressed.
        If Not Archivado Then Filtrar()

    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Shows or hides the client box and its search button. In the live view it refreshes even when
    ''' the box is hidden, which removes the client condition.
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
        If Not Archivado Then Filtrar()

    End Sub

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
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Client search, unlike Buscar, which searches orders. It copies the chosen client's name, not
    ''' its code, into the filter box, which then matches by substring.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador
        Dim ds As DataSet
        f.Owner = Me
        f.TipoBuscador = TipoBuscador.Clientes
        f.Cargar = True
        f.ShowDialog()
        If f.Codigo <> "" Then
            txtCliente.Text = f.Nombre
            If Not Archivado Then Filtrar()
        End If

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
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
    ''' Stops itself on the first tick, so each activation causes exactly one refresh. It then
    ''' reselects the order last opened by Ver, if that order is still in the filtered list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()
        For i As Integer = 0 To Tabla.Items.Count - 1
            If Tabla.Items(i).Text = NPedido Then
                Tabla.Items(i).Selected = True
                Tabla.EnsureVisible(i)
            End If
        Next
    End Sub

    Private Sub chManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chManual.CheckedChanged
        If chManual.Checked Then
            txtManual.Visible = True
            txtManual.Focus()
        Else
            txtManual.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtManual.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtManual_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtManual.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub chReferencia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chReferencia.CheckedChanged
        If chReferencia.Checked Then
            txtReferencia.Visible = True
            txtReferencia.Focus()
        Else
            txtReferencia.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub chDescripcion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescripcion.CheckedChanged
        If chDescripcion.Checked Then
            txtDescripcion.Visible = True
            txtDescripcion.Focus()
        Else
            txtDescripcion.Visible = False
        End If
        If Not Archivado Then Filtrar()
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

    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturar.Click
        Albaranar()
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub


    ''' <summary>
    ''' Unlike the other filter handlers, this refreshes in archived mode too. Filtrar still returns
    ''' early while Bloqueo is set during load.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Filtrar()
    End Sub
End Class
