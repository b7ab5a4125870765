' Lists the rows of AlbaranesEntrada, joined with Proveedores. The list is narrowed by the form's
' check-box filters and can switch between an archived view and a non-archived view. Every filter
' or view change ends in Filtrar, which builds the SQL fragment in Filtro, and then in
' RedibujaTabla, which runs the query, colours each row by invoice state, sorts by OrdenDatos and
' refills Tabla. Row actions open detail or invoice forms through Principal.AbrirForm, flip the
' Archivado flag, or delete rows after undoing their effect on orders and stock. Data first loads
' on activation: Activated starts Timer1, and its tick refreshes the list and reselects the last
' opened row.
Imports GestServicios.ModuloComun

Public Class frmAlbaranesEntrada

    Private Ordenacion1 As Integer
    Private Ordenacion2 As Integer
    Private Columna1 As Integer
    Private Columna2 As Integer
    ''' <summary>
    ''' SQL conditions built by Filtrar, each starting with " AND ", and appended after "WHERE 1=1"
    ''' in RedibujaTabla.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the archived view is shown; Filtrar uses it to pick the Archivado condition, and
    ''' most filter handlers skip automatic refresh while it is set.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Number of the row last opened through Ver; Timer1_Tick reselects it after each refresh so
    ''' the user returns to the same row.
    ''' </summary>
    Dim NAlbaran As String
    ''' <summary>
    ''' Attached to Tabla on Load, but RedibujaTabla sets Tabla.ListViewItemSorter to Nothing, so
    ''' the row order comes from OrdenDatos instead.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' While True, Filtrar returns at once; Load sets it so check boxes changed during setup do not
    ''' query the database.
    ''' </summary>
    Private bloqueo As Boolean
    ''' <summary>
    ''' Sort expression for the DataView in RedibujaTabla, built by Tabla2_ColumnClick from column
    ''' Tag values; empty keeps the query's NAlbaran order.
    ''' </summary>
    Private OrdenDatos As String = ""

    ''' <summary>
    ''' Asks the search dialog for a row code, switches to the view that holds that row, and then
    ''' selects and scrolls to it in Tabla.
    ''' </summary>
    Private Sub Buscar()
        Dim dlg As New dlgBuscador
        Dim Ds As New DataSet
        dlg.Owner = Me
        dlg.TipoBuscador = 16
        dlg.Cargar = False
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            ' Assumes the chosen code exists, because Rows(0) is read without a row-count check.
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(dlg.Codigo, "'", "''") & "'", Ds)
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivado"), False) Then
                ' VerArchivados does not refresh by itself, so Filtrar is called explicitly here;
                ' VerNoArchivados already calls Filtrar.
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If
            ' Clears every other selection so only the matching row stays selected.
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

    Private Sub Archivar()
        Dim I As Integer
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los albaranes de entrada seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                For I = 0 To Tabla.SelectedItems.Count - 1
                    ' Each selected row is updated by its NAlbaran text, with quotes doubled for
                    ' the SQL literal; Filtrar then drops the rows from the non-archived view.
                    EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='1' WHERE NAlbaran='" & Replace(Tabla.SelectedItems(I).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    Private Sub Desarchivar()
        Dim I As Integer
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes de entrada seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                For I = 0 To Tabla.SelectedItems.Count - 1
                    ' Setting '0' returns the rows to the non-archived view, and Filtrar removes
                    ' them from the archived list shown now.
                    EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='0' WHERE NAlbaran='" & Replace(Tabla.SelectedItems(I).Text, "'", "''") & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a new supplier-invoice form for the selected rows after two checks: none may already
    ''' be invoiced, and all must share the value in subitem 3.
    ''' </summary>
    Private Sub Facturar()
        Dim A As Boolean, igual() As String
        Dim Ds As New DataSet, I As Integer, NCliente As String, dlg As frmDetalleFacturaProveedor
        For I = 0 To Tabla.SelectedItems.Count - 1
            ' A non-empty subitem 4 marks an invoiced row, the same test Ver uses to set
            ' Facturado.
            If Tabla.SelectedItems(I).SubItems(4).Text <> "" Then
                A = True
                Exit For
            End If
        Next
        If A Then
            MsgBox("No se pueden facturar albaranes de entrada ya facturados", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Tabla.SelectedItems.Count > 0 Then
            ' The first selected row sets the reference value; every other selected row must match
            ' it or the whole action is cancelled.
            NCliente = Tabla.SelectedItems(0).SubItems(3).Text
        Else
            Exit Sub
        End If
        ReDim igual(Tabla.SelectedItems.Count)
        For I = 0 To Tabla.SelectedItems.Count - 1
            ' Collects the NAlbaran of each selected row for dlg.Albaranes while the matching
            ' check runs.
            igual(I) = Tabla.SelectedItems(I).Text
            If NCliente <> Tabla.SelectedItems(I).SubItems(3).Text Then
                A = True
                Exit For
            End If
        Next
        If A Then
            MsgBox("No se pueden facturar albaranes de entrada de distintos clientes", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        dlg = New frmDetalleFacturaProveedor
        ' NProveedor is not a list column, so it is read from the database for the first selected
        ' row; the check above means it stands for the whole selection.
        ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Ds)
        dlg.NProveedor = Ds.Tables(0).Rows(0).Item("NProveedor")
        dlg.NAlbaranes = Tabla.SelectedItems.Count
        dlg.ProcedenteAlbaran = True
        dlg.NFactura = ""
        dlg.Albaranes = igual
        Principal.AbrirForm(dlg, "Nueva Fact. Ent.")
    End Sub

    Private Sub Nuevo()
        Dim dlg As frmDetalleAlbaranEntrada
        dlg = New frmDetalleAlbaranEntrada
        Principal.AbrirForm(dlg, "Nuevo Alb. Ent.")
    End Sub

    Private Sub Ver()
        Dim dlg As frmDetalleAlbaranEntrada
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        dlg = New frmDetalleAlbaranEntrada
        dlg.Text = "Albarán Ent. " & Tabla.SelectedItems(0).Text
        NAlbaran = Tabla.SelectedItems(0).SubItems(0).Text
        dlg.NAlbaran = Tabla.SelectedItems(0).Text
        dlg.Archivado = Archivado
        ' Facturado is True whenever subitem 4 holds text; IIf evaluates both branches, which is
        ' harmless with constant values.
        dlg.Facturado = IIf(Tabla.SelectedItems(0).SubItems(4).Text = "", False, True)
        Principal.AbrirForm(dlg, "Albarán Ent. " & Tabla.SelectedItems(0).Text & "")
    End Sub

    Private Sub Eliminar(sender As Object, e As System.EventArgs)
        Dim Ds As New DataSet, D2 As New DataSet, I As Integer, DR As DataRow
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        If MsgBox("¿Desea eliminar los albaranes de entrada seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
            For I = 0 To Tabla.SelectedItems.Count - 1
                Dim NP As Integer = 0
                Dim NAlb As String = Replace(Tabla.SelectedItems(I).Text, "'", "''")
                ' Each distinct order referenced by this row's lines gets its Estado recomputed:
                ' '1' if another row still references the order, otherwise '0'.
                ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaranEntrada WHERE NAlbaran='" & NAlb & "'", Ds)
                For Each DR In Ds.Tables(0).Rows
                    If ExtraeCampo(DR.Item("NPedido"), "") <> "" Then
                        ConsultaSQL("SELECT DISTINCT NAlbaran FROM DetalleAlbaranEntrada WHERE NAlbaran<>'" + NAlb + "' AND NPedido='" + Replace(ExtraeCampo(DR.Item("NPedido"), ""), "'", "''") + "'", D2)
                        If D2.Tables(0).Rows.Count > 0 Then
                            NP = 1
                        Else
                            NP = 0
                        End If
                        EjecutaSQL("UPDATE PedidosEntrada SET Estado='" & NP & "' WHERE NPedido='" + Replace(ExtraeCampo(DR.Item("NPedido"), ""), "'", "''") + "'")
                    End If
                Next
                ConsultaSQL("SELECT * FROM DetalleAlbaranEntrada WHERE NAlbaran='" & NAlb & "'", D2)
                Dim Cantidad As Double
                For Each DR In D2.Tables(0).Rows
                    Cantidad = ExtraeCampo(DR.Item("Cantidad"), 0)
                    ' Cantidad goes through Replace so a decimal comma becomes a dot in the SQL
                    ' literal; for example 2,5 is sent as 2.5 and Recibido drops by that amount
                    ' for the article and order.
                    EjecutaSQL("Update DetallePedidoEntrada set Recibido=Recibido-'" & Replace(Cantidad, ",", ".") & "' WHERE NArticulo='" & Replace(ExtraeCampo(DR.Item("NArticulo"), ""), "'", "''") & "' AND NPedido='" + Replace(ExtraeCampo(DR.Item("NPedido"), ""), "'", "''") + "'")
                Next
                ConsultaSQL("SELECT * FROM DetalleAlbaranEntrada WHERE NAlbaran='" & NAlb & "'", Ds)
                For Each DR In Ds.Tables(0).Rows
                    ' The article is looked up by Referencia but updated by NArticulo from the
                    ' same detail line; lines with no matching Articulos row leave stock
                    ' untouched.
                    ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" + Replace(ExtraeCampo(DR.Item("Referencia"), ""), "'", "''") + "'", D2)
                    Dim Stock As Double
                    If D2.Tables(0).Rows.Count > 0 Then
                        Stock = ExtraeCampo(D2.Tables(0).Rows(0).Item("Stock"), 0)
                        ' The new stock is computed on the client; for example, Stock 10 and line
                        ' Cantidad 3 writes '7'.
                        EjecutaSQL("UPDATE Articulos SET Stock='" & Replace(Stock - ExtraeCampo(DR.Item("Cantidad"), 0), ",", ".") & "' WHERE NArticulo='" & Replace(ExtraeCampo(DR.Item("NArticulo"), ""), "'", "''") & "'")
                    End If
                Next
                EjecutaSQL("DELETE FROM AlbaranesEntrada WHERE NAlbaran='" & NAlb & "'")
                EjecutaSQL("DELETE FROM DetalleAlbaranEntrada WHERE NAlbaran='" & NAlb & "'")
                EjecutaSQL("DELETE FROM TasasAlbaranEntrada WHERE NAlbaran='" & NAlb & "'")
                ' Serial numbers are unlinked rather than deleted, so they survive the removal of
                ' the row.
                EjecutaSQL("UPDATE NumerosSerie SET NAlbaranEntrada = NULL WHERE NAlbaranEntrada='" & NAlb & "'")
            Next
            ' Reuses the activation handler, which starts Timer1 so the list refreshes once
            ' control returns to the message loop.
            Me.frmAlbaranes_Activated(sender, e)
        End If
    End Sub

    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on every resize, so the control box stays hidden even after the host changes the
        ' window state.
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Loads the filtered rows, adds a colour per row, sorts them in memory and refills Tabla, then
    ''' disables the row buttons because any selection is gone.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Dt As New DataTable
        Dim Dv As DataView
        ' Removing the sorter stops the ListView from re-sorting as items are added, so the
        ' DataView order is kept.
        Tabla.ListViewItemSorter = Nothing
        ' "WHERE 1=1" lets Filtro be empty or a chain of " AND ..." pieces; "null AS ColorFila"
        ' adds an empty column that the loop below fills.
        ConsultaSQL("SELECT AlbaranesEntrada.NAlbaran,AlbaranesEntrada.AlbaranProveedor,AlbaranesEntrada.Fecha, Proveedores.Nombre as Proveedor, AlbaranesEntrada.NFactura, null AS ColorFila FROM AlbaranesEntrada INNER JOIN Proveedores ON Proveedores.NProveedor=AlbaranesEntrada.NProveedor WHERE 1=1 " & Filtro & " ORDER BY NAlbaran", Dt)

        For Each DR As DataRow In Dt.Rows
            If ExtraeCampo(DR.Item("NFactura"), "") <> "" Then
                ' Invoiced rows (NFactura set) get PaleGreen and the rest get LightPink, stored as
                ' ARGB integers in ColorFila, which is then named in the ActualizarDatosTabla
                ' call.
                DR.Item("ColorFila") = Color.PaleGreen.ToArgb
            Else
                DR.Item("ColorFila") = Color.LightPink.ToArgb
            End If
        Next


        ' An empty OrdenDatos keeps the query order; otherwise the view sorts by the Tag column
        ' names, for example "Fecha DESC , NAlbaran".
        Dv = New DataView(Dt, "", OrdenDatos, DataViewRowState.CurrentRows)

        ActualizarDatosTabla(Dv.ToTable, Tabla, "ColorFila", 0, "", "")

        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False

    End Sub


    Private Sub frmAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting chProveedor.Checked raises CheckedChanged, which would call Filtrar; bloqueo
        ' makes that call return, and the first load waits for the Activated timer.
        bloqueo = True
        txtProveedor.Focus()
        Archivado = False
        Tabla.ListViewItemSorter = OrdenarFilas
        chProveedor.Checked = True
        bloqueo = False
        AplicarPermisos()
    End Sub

    ''' <summary>
    ''' Hides the editing buttons when ValidarPermiso returns True for the "SOLO LECTURA" check on
    ''' "ALBARANES PROVEEDORES"; VerArchivados and VerNoArchivados repeat the check for the archive
    ''' buttons.
    ''' </summary>
    Public Sub AplicarPermisos()
        btnNuevo.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
        btnEliminar.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
        btnFacturar.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
        btnArchivar.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any selection change enables every row action, even in views where those buttons are hidden;
    ''' the key shortcuts below also check visibility.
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

    ''' <summary>
    ''' Enter opens the detail form directly as an MDI child of the parent form instead of through
    ''' Principal.AbrirForm, and does not set the NAlbaran field, so Timer1_Tick will not reselect
    ''' this row.
    ''' </summary>
    Private Sub Tabla2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        Dim D As frmDetalleAlbaranEntrada
        If e.KeyCode = Keys.Enter AndAlso Tabla.SelectedItems.Count > 0 Then
            D = New frmDetalleAlbaranEntrada
            D.NAlbaran = Tabla.SelectedItems(0).Text
            D.Owner = Me.ParentForm
            D.MdiParent = Me.ParentForm
            D.Archivado = Archivado
            D.Show()
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts act only when Shift is not held, and only when the matching toolbar
    ''' button is enabled and visible, so they follow the same permission and selection state as the
    ''' buttons.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim bt As ToolStripButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2 'BOTON NUEVO
                    bt = btnNuevo
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Nuevo()
                        End If
                    End If

                Case Keys.F3 'BOTON VER
                    bt = btnVer
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Ver()
                        End If
                    End If
                Case Keys.Escape 'BOTON CERRAR
                    bt = btnCerrar
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Me.Close()
                        End If
                    End If

                Case Keys.F5 'BOTON ELIMINAR
                    bt = btnEliminar
                    If Not bt Is Nothing Then
                        If bt.Enabled And bt.Visible Then
                            Eliminar(sender, e)
                        End If
                    End If
                Case Keys.Enter
                    ' Enter is passed to SendEnter with the form itself.
                    SendEnter(Me)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The refresh is deferred to Timer1 so the list reloads after activation finishes; the tick
    ''' also restores the last opened row.
    ''' </summary>
    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Toggles direction on every click no matter which column is clicked. If the current order is
    ''' non-empty and lacks "DESC ", the new order is descending. From empty, clicking Fecha gives
    ''' "Fecha, NAlbaran", the next click gives "Fecha DESC , NAlbaran", and the one after that goes
    ''' back to ascending. NAlbaran breaks ties.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick

        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNAlbaran.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNAlbaran.Index).Tag
        End If


        Filtrar()
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    ''' <summary>
    ''' Switches to archived mode without loading data; the list is cleared and stays empty until
    ''' btnFiltrar, shown only in this mode, is pressed.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        ' Desarchivar is offered only to users who fail the read-only check, the same rule used
        ' for btnArchivar.
        btnDesarchivar.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Text = "Albaranes de Entrada Archivados"
        ' New rows cannot be created from the archived view.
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
    ''' Returns to non-archived mode and reloads at once, because filter controls refresh
    ''' automatically in this mode.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = Not ValidarPermiso("ALBARANES PROVEEDORES", "SOLO LECTURA", False)
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Text = "Albaranes de Entrada"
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
    ''' Builds Filtro from each enabled filter and redraws. Unchecked filters add nothing; checked
    ''' text filters use LIKE '%text%' with quotes doubled.
    ''' </summary>
    Private Sub Filtrar()
        If bloqueo Then Exit Sub
        Dim Proveedor As String
        Dim Fecha As String
        Dim Archivar As String
        Dim Codigo As String
        Dim Facturados As String
        Dim AlbaranManual As String

        If chProveedor.Checked = True Then
            ' The CI_AI collation makes the name match ignore case and accents, so "jose" also
            ' finds "José".
            Proveedor = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtProveedor.Text, "'", "''") & "%'"
        Else
            Proveedor = ""
        End If

        If chFechaInicio.Checked = True Then
            ' Both ends cover whole days, from 00:00:00 on the start date to 23:59:59 on the end
            ' date, written as dd/MM/yyyy text.
            Fecha = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & " 00:00:00' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        Else
            Fecha = ""
        End If

        If Archivado = True Then
            Archivar = " AND (Archivado =1) "
        Else
            ' Rows whose Archivado is NULL count as not archived.
            Archivar = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If chCodigo.Checked = True Then
            Codigo = " AND AlbaranesEntrada.NAlbaran LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            Codigo = ""
        End If

        If chManual.Checked Then
            AlbaranManual = " AND AlbaranesEntrada.AlbaranProveedor LIKE '%" & Replace(txtManual.Text, "'", "''") & "%' "
        Else
            AlbaranManual = ""
        End If

        If chFacturados.Checked = True Then
            Facturados = ""
        Else
            ' With chFacturados unchecked, only rows without an NFactura are listed.
            Facturados = " AND AlbaranesEntrada.NFactura IS NULL"
        End If

        Filtro = Fecha & Archivar & Proveedor & Codigo & Facturados & AlbaranManual

        RedibujaTabla()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        ' In the archived view, changes to filter controls do not refresh; the user must press
        ' btnFiltrar.
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Shows or hides the supplier text box and its search button with the check box before
    ''' refreshing.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged
        If chProveedor.Checked = True Then
            txtProveedor.Visible = True
            btnBuscar.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscar.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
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
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        ' FormatoTextBox is applied on every keystroke before the text is used as a LIKE pattern.
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Fills txtProveedor with the chosen supplier's name, so the filter matches by name text and
    ''' not by supplier code.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = 2
        dlg.Cargar = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtProveedor.Text = dlg.Nombre
            If Not Archivado Then Filtrar()
        End If
    End Sub

    Private Sub txtProveedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProveedor.KeyDown
        ' Down arrow moves focus from the filter box into the list and selects the first row, if
        ' there is one.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' One-shot: the timer stops itself first so the refresh runs once per activation.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()
        For I As Integer = 0 To Tabla.Items.Count - 1
            ' Reselects the row last opened through Ver; if it no longer appears after filtering,
            ' nothing is selected.
            If Tabla.Items(I).Text = NAlbaran Then
                Tabla.Items(I).Selected = True
                Tabla.EnsureVisible(I)
            End If
        Next
    End Sub

    Private Sub chFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFacturados.CheckedChanged
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Handles chManual: toggles the visibility of txtManual, whose text filters on
    ''' AlbaranProveedor.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chManual.CheckedChanged
        If chManual.Checked = True Then
            txtManual.Visible = True
            txtManual.Focus()
        Else
            txtManual.Visible = False
        End If
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtManual_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtManual.TextChanged
        ' Same pattern as the other text filters: format the text, then refresh only in the
        ' non-archived view.
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCodigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Gives the code box the same Down-arrow jump into the list as txtProveedor.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Gives txtManual the same Down-arrow jump into the list.
    ''' </summary>
    Private Sub txtManual_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtManual.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub btnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnVer_Click(sender As System.Object, e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    Private Sub btnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminar.Click
        ' Passes the button's sender and event args through so Eliminar can hand them to the
        ' activation handler when it finishes.
        Eliminar(sender, e)
    End Sub

    Private Sub btnBuscarAlbaran_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarAlbaran.Click
        Buscar()
    End Sub

    Private Sub btnFacturar_Click(sender As System.Object, e As System.EventArgs) Handles btnFacturar.Click
        Facturar()
    End Sub

    Private Sub btnArchivar_Click(sender As System.Object, e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(sender As System.Object, e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub
End Class
