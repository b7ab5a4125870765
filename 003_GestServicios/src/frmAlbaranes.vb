''' <summary>
''' Lists delivery notes (albaranes) in a ListView and lets the user filter, sort, open, create,
''' delete, archive, unarchive, invoice or link them to an existing invoice. Every filter control
''' feeds Filtrar, which joins SQL conditions into the Filtro field and calls RedibujaTabla to
''' query, colour by validation and sort the rows with OrdenDatos. Two modes share the form. The
''' normal view reloads on every filter change, while the archived view (Archivado = True) reloads
''' only on btnFiltrar or explicit calls. Activation starts Timer1, whose tick reloads the list and
''' reselects the note last opened with Ver, and Bloqueo keeps Filtrar idle while Load sets up the
''' controls.
''' </summary>
Public Class frmAlbaranes
    Private Ordenacion1 As Integer
    Private Ordenacion2 As Integer
    Private Columna1 As Integer
    Private Columna2 As Integer

    ''' <summary>
    ''' SQL condition fragment built by Filtrar and appended after WHERE 1=1 in RedibujaTabla; it is
    ''' either empty or a series of AND clauses.
    ''' </summary>
    Private Filtro As String
    ''' <summary>
    ''' True while the archived view is shown; it picks the Archivado condition in Filtrar and stops
    ''' the filter handlers from reloading on their own.
    ''' </summary>
    Private Archivado As Boolean
    ''' <summary>
    ''' Code of the note last opened with Ver, reselected by Timer1_Tick after each reload.
    ''' </summary>
    Private NAlbaran As String

    ''' <summary>
    ''' Installed as Tabla's item sorter in Load; the row order handed to the list comes from
    ''' OrdenDatos in RedibujaTabla.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' While True, Filtrar returns without querying; it is set only during Load.
    ''' </summary>
    Private Bloqueo As Boolean

    ''' <summary>
    ''' DataView sort expression built by Tabla2_ColumnClick; empty keeps the query's order by
    ''' NAlbaran.
    ''' </summary>
    Private OrdenDatos As String = ""

    ''' <summary>
    ''' Lets the user pick a note code in dlgBuscador, switches to the archived or normal view to
    ''' match that note's Archivado flag, then selects and scrolls to the matching row.
    ''' </summary>
    Private Sub Buscar()
        Dim formulario As New dlgBuscador
        Dim i As Integer
        Dim EstaArchivado As Boolean
        Dim data As DataSet

        formulario.Owner = Me
        formulario.TipoBuscador = 12
        formulario.Cargar = False

        formulario.ShowDialog()

        If formulario.Codigo <> "" Then
            'comprobar si el codigo pertenece a un albarán 
            'archivado. Si es así, visualizar albaranes archivados
            ModuloComun.ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & EscaparTexto(formulario.Codigo) & "'", data)
            ' ExtraeCampo with default False turns a null Archivado into False, so notes never
            ' archived open in the normal view.
            EstaArchivado = ExtraeCampo(data.Tables(0).Rows(0).Item("Archivado"), False)
            ' VerArchivados leaves the list empty and never filters by itself, so Filtrar is
            ' called explicitly here; VerNoArchivados already ends with Filtrar.
            If EstaArchivado = True Then
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If

            ' Clears every other selection so only the found note stays selected; the code is
            ' compared with the item text, the first column.
            For i = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Selected = False
                If Tabla.Items(i).Text = formulario.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. ab'c becomes
    ''' ab''c.
    ''' </summary>
    Private Function EscaparTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Sets Archivado='1' on each selected note after confirmation, then refreshes; in the normal
    ''' view Filtrar keeps only Archivado 0 or NULL, so the archived notes drop out of the list.
    ''' </summary>
    Private Sub Archivar()
        Dim reg As Integer

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los albaranes seleccionados?", _
                MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For reg = 0 To Tabla.SelectedItems.Count - 1
                    ModuloComun.EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Archivado='0' on each selected note after confirmation, then refreshes; in the archived
    ''' view Filtrar keeps only Archivado = 1, so these notes leave the list.
    ''' </summary>
    Private Sub Desarchivar()
        Dim reg As Integer

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes seleccionados?", _
                MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For reg = 0 To Tabla.SelectedItems.Count - 1
                    ModuloComun.EjecutaSQL("UPDATE Albaranes SET Archivado='0' WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a new invoice form for the selected notes after three checks, each ending the method
    ''' with a message: none may already carry an invoice, none may be unvalidated, and all must
    ''' share the same client. Seleccionado is reused as the failure flag of each check, which works
    ''' because each check returns as soon as the flag is set.
    ''' </summary>
    Private Sub Facturar()
        Dim Seleccionado As Boolean
        Dim i As Integer
        Dim Cliente As String
        Dim f As frmDetalleFactura
        Dim data As DataSet
        Dim Albaranes() As String

        For i = 0 To Tabla.SelectedItems.Count - 1
            ' A non-empty subitem 5 marks a note as already invoiced; Ver and
            ' btnAsociarFactura_Click read the same column.
            If Tabla.SelectedItems(i).SubItems(5).Text <> "" Then
                Seleccionado = True
                Exit For
            End If
        Next
        If Seleccionado = True Then
            MsgBox("No se pueden facturar albaranes ya facturados", vbExclamation)
            Exit Sub
        Else
            'comprobar si existe algún albarán no validado
            For i = 0 To Tabla.SelectedItems.Count - 1
                ' Validation is read back from the row colour: RedibujaTabla stores LightPink in
                ' ColorFila for every row whose Validado is not true, so a pink row means
                ' unvalidated.
                If Tabla.SelectedItems(i).BackColor.ToArgb() = Color.LightPink.ToArgb() Then
                    Seleccionado = True
                    Exit For
                End If
            Next
            If Seleccionado = True Then
                MsgBox(("No se pueden facturar albaranes no validados."), vbExclamation)
                Exit Sub
            Else
                If Tabla.SelectedItems.Count > 0 Then
                    Cliente = Tabla.SelectedItems(0).SubItems(3).Text
                Else
                    Exit Sub
                End If
                ' ReDim with the count as upper bound gives Count + 1 slots, e.g. 3 selected notes
                ' give indexes 0 to 3, with the last slot left Nothing.
                ReDim Albaranes(Tabla.SelectedItems.Count)
                For i = 0 To Tabla.SelectedItems.Count - 1
                    Albaranes(i) = Tabla.SelectedItems(i).Text
                    ' Subitem 3 of the first selected row is the reference value; any row with
                    ' different text stops the loop and blocks invoicing.
                    If Cliente <> Tabla.SelectedItems(i).SubItems(3).Text Then
                        Seleccionado = True
                        Exit For
                    End If
                Next

                If Seleccionado = True Then
                    MsgBox("No se pueden facturar albaranes de distintos clientes", vbExclamation)
                    Exit Sub
                Else
                    ' GetAvailableName returning False means a form with that caption is already
                    ' open, so that form is brought forward instead of a second new invoice being
                    ' opened.
                    If Principal.GetAvailableName("Nueva Factura") = False Then
                        Principal.AbrirFormAbierto("Nueva Factura")
                    Else
                        f = New frmDetalleFactura
                        ' The client number is reread from the database for the first selected
                        ' note; the loop above has already checked that all selected rows show the
                        ' same client text.
                        ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(0).Text) & "'", data)
                        f.NCliente = data.Tables(0).Rows(0).Item("NCliente")
                        f.NAlbaranes = Tabla.SelectedItems.Count
                        f.ProcedenteAlbaran = True
                        f.NFactura = ""
                        f.Albaranes = Albaranes
                        Principal.AbrirForm(f, "Nueva Factura")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens an empty detail form; the list reloads through Activated and Timer1 when this form is
    ''' activated again.
    ''' </summary>
    Private Sub Nuevo()
        Dim f As New frmDetalleAlbaran
        Principal.AbrirForm(f, "Nuevo Albarán")
    End Sub

    ''' <summary>
    ''' Opens the first selected note in the detail form, passing the current mode and whether it is
    ''' invoiced; NAlbaran keeps the code so Timer1_Tick can reselect it after the next reload.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim f As New frmDetalleAlbaran
        NAlbaran = Tabla.SelectedItems(0).SubItems(0).Text
        f.NAlbaran = Tabla.SelectedItems(0).Text
        f.WindowState = FormWindowState.Maximized
        f.Archivado = Me.Archivado
        f.Facturado = IIf(Tabla.SelectedItems(0).SubItems(5).Text = "", False, True)
        Principal.AbrirForm(f, "Albarán " & Tabla.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' Deletes each selected note after confirmation and undoes its effects: order states, served
    ''' quantities on order lines and article stock are restored before the note and its dependent
    ''' rows are removed. DetalleAlbaran must be read before its DELETE, because every restore step
    ''' is driven by those detail rows.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim reg As Integer
        Dim Estado As String
        Dim r As DataRow
        Dim data, data2 As DataSet
        Dim CantidadServida As Double

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los albaranes seleccionados?", _
                MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For reg = 0 To Tabla.SelectedItems.Count - 1
                    'Actualizo el estado de los pedidos asociados
                    ModuloComun.ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaran WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'", data)
                    For Each r In data.Tables(0).Rows
                        If ExtraeCampo(r("NPedido"), "") <> "" Then
                            ' An order stays partly served if any other note still references it;
                            ' otherwise it goes back to pending. E.g. order P1 served by notes A
                            ' and B: deleting A finds B, so P1 becomes SERVIDO PARC; deleting B
                            ' afterwards finds nothing, so PENDIENTE.
                            ConsultaSQL("SELECT DISTINCT NAlbaran FROM DetalleAlbaran WHERE NAlbaran<>'" + EscaparTexto(Tabla.SelectedItems(reg).Text) + "' AND NPedido='" + EscaparTexto(ExtraeCampo(r("NPedido"), "")) + "'", data2)
                            If data2.Tables(0).Rows.Count > 0 Then
                                Estado = "SERVIDO PARC"
                            Else
                                Estado = "PENDIENTE"
                            End If
                            ModuloComun.EjecutaSQL("UPDATE Pedidos SET Estado='" & Estado & "' WHERE NPedido='" + EscaparTexto(ExtraeCampo(r("NPedido"), "")) + "'")
                        End If
                    Next
                    'Actualizo los datos y los pedidos asociados
                    ConsultaSQL("SELECT * FROM DetalleAlbaran WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'", data2)
                    For Each r In data2.Tables(0).Rows
                        ' Each line's quantity is subtracted from CantidadServida of the order
                        ' line with the same article and order.
                        CantidadServida = ExtraeCampo(r("Cantidad"), 0)
                        ' Replace turns the culture's decimal comma into a dot for the SQL
                        ' literal, e.g. 2,5 becomes '2.5'.
                        EjecutaSQL("Update DetallePedido set CantidadServida=CantidadServida-'" & Replace(CantidadServida, ",", ".") & "' WHERE NArticulo='" & EscaparTexto(ExtraeCampo(r("NArticulo"), "")) & "' AND NPedido='" & EscaparTexto(ExtraeCampo(r("NPedido"), "")) & "'")
                    Next
                    'Actualizo stocks
                    ModuloComun.ConsultaSQL("SELECT * FROM DetalleAlbaran WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'", data)
                    For Each r In data.Tables(0).Rows
                        ModuloComun.EjecutaSQL("UPDATE Articulos SET Stock=stock+ '" & Replace(ExtraeCampo(r("Cantidad"), 0) - ExtraeCampo(r("Abono"), 0), ",", ".") & "' WHERE NArticulo='" & EscaparTexto(ExtraeCampo(r("NArticulo"), "")) & "'")
                    Next
                    'Borro el albaran
                    ModuloComun.EjecutaSQL("DELETE FROM Albaranes WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                    ModuloComun.EjecutaSQL("DELETE FROM DetalleAlbaran WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                    ModuloComun.EjecutaSQL("DELETE FROM DetalleAlbaran2 WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                    ModuloComun.EjecutaSQL("DELETE FROM HorasOperarios WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                    ModuloComun.EjecutaSQL("DELETE FROM TasasAlbaran WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                    ModuloComun.EjecutaSQL("DELETE FROM DetalleAlbaranSuplementos WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                    ModuloComun.EjecutaSQL("UPDATE Reparaciones SET NAlbaran = NULL WHERE NAlbaran='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")

                    ModuloComun.EjecutaSQL("UPDATE NumerosSerie SET NAlbaranSalida = NULL WHERE NAlbaranSalida='" & EscaparTexto(Tabla.SelectedItems(reg).Text) & "'")
                Next
                ' The list is not refreshed inside the loop, so SelectedItems keeps the same items
                ' while reg advances; calling the Activated handler starts Timer1, and the reload
                ' happens on its tick.
                Call frmAlbaranes_Activated(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the form's control box hidden each time the size changes.
    ''' </summary>
    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Queries the notes matching Filtro, tags each row with a colour, applies the OrdenDatos sort
    ''' and hands the result to ActualizarDatosTabla for display in Tabla.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim datos As New DataTable
        Dim r As DataRow

        ' The LEFT JOIN exposes DetalleAlbaran columns for the reference and description filters.
        ' DISTINCT collapses the one row per detail line back to one row per note. WHERE 1=1 lets
        ' every fragment of Filtro start with AND, and ColorFila is selected as NULL only to
        ' reserve the column filled below.
        ModuloComun.ConsultaSQL("SELECT DISTINCT Albaranes.NAlbaran,Albaranes.NOrden,Albaranes.NManual,Albaranes.Fecha, Cliente,NFactura,Validado, null AS ColorFila FROM Albaranes " & _
            "LEFT JOIN DetalleAlbaran ON Albaranes.NAlbaran=DetalleAlbaran.NAlbaran WHERE 1=1 " & Filtro & " ORDER BY Albaranes.NAlbaran", datos)
        For Each r In datos.Rows
            ' A null Validado counts as not validated: ExtraeCampo defaults it to False, so the
            ' row gets LightPink, the colour Facturar and btnAsociarFactura_Click test for.
            If ExtraeCampo(r("Validado"), False) = True Then
                r("ColorFila") = Color.PaleGreen.ToArgb()
            Else
                r("ColorFila") = Color.LightPink.ToArgb()
            End If
        Next
        ' With OrdenDatos empty the view keeps the SQL order by NAlbaran; otherwise it sorts by
        ' the expression built in Tabla2_ColumnClick.
        Dim dv As New DataView(datos, "", OrdenDatos, DataViewRowState.CurrentRows)
        Dim tablaDatos As DataTable = dv.ToTable
        ActualizarDatosTabla(tablaDatos, Me.Tabla, "ColorFila", 0, "", "")
    End Sub

    ''' <summary>
    ''' Down arrow in a filter box moves focus into the list and selects its first row, if there is
    ''' one; txtCodigo and txtManual behave the same.
    ''' </summary>
    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Bloqueo is held while the controls are set up, so handlers fired here, such as chCliente's
    ''' CheckedChanged, reach Filtrar and return at once; the first load happens later through
    ''' Activated and Timer1.
    ''' </summary>
    Private Sub frmAlbaranes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Bloqueo = True
        Call AplicarPermisos()
        txtCliente.Focus()
        Archivado = False
        Tabla.ListViewItemSorter = OrdenarFilas
        chCliente.Checked = True
        Bloqueo = False
    End Sub

    ''' <summary>
    ''' Read-only access (ValidarPermiso true for SOLO LECTURA) hides the buttons that create or
    ''' change notes, and delete is shown only with the ELIMINAR permission. VerArchivados and
    ''' VerNoArchivados repeat the read-only test when they swap the archive buttons.
    ''' </summary>
    Sub AplicarPermisos()
        btnNuevo.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
        btnFacturar.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
        btnArchivar.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
        btnAsociarFactura.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
        btnEliminar.Visible = ValidarPermiso("ALBARANES CLIENTES", "ELIMINAR", False)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ver needs exactly one selected row, while the bulk actions accept one or more; with nothing
    ''' selected every action is disabled.
    ''' </summary>
    Private Sub Tabla2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count = 1 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnFacturar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
            btnAsociarFactura.Enabled = True
        ElseIf Tabla.SelectedItems.Count > 1 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = True
            btnFacturar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
            btnAsociarFactura.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnFacturar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
            btnAsociarFactura.Enabled = False
        End If
    End Sub

    Private Sub Tabla2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Call Ver()
    End Sub

    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Ver()
        End If
    End Sub

    ''' <summary>
    ''' Shortcuts act only without Shift, and each runs only if its button is both enabled and
    ''' visible, so permissions and the current selection gate the keys just as they gate the
    ''' buttons.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolStripButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    boton = btnNuevo
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Call Nuevo()
                    End If
                Case Keys.F3
                    boton = btnVer
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Ver()
                    End If
                Case Keys.Escape
                    boton = btnCerrar
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Me.Close()
                    End If
                Case Keys.F5
                    boton = btnEliminar
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Eliminar(sender, e)
                    End If
                Case Keys.Enter
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' DoEvents lets pending messages finish before Timer1 starts; the reload then runs on the tick
    ''' instead of inside activation.
    ''' </summary>
    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        System.Windows.Forms.Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Builds OrdenDatos from the clicked column's Tag, with the note number column's Tag as
    ''' tie-breaker, and toggles direction: a non-empty order without 'DESC ' becomes descending,
    ''' anything else ascending. E.g. from empty, a click on column X gives 'X, N', the next gives
    ''' 'X DESC , N', and the next, finding 'DESC ', gives 'X, N' again. The toggle looks only at
    ''' the previous order, not at which column it used.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNAlbaran.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNAlbaran.Index).Tag
        End If
        Call Filtrar()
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
    ''' Switches to the archived view. Archivado is set first, so the date and checkbox changes
    ''' below fire handlers that skip Filtrar. The list stays empty until Filtrar is called by the
    ''' caller or by btnFiltrar, which only this view shows. The date range is forced on and starts
    ''' on 1 January of the current year.
    ''' </summary>
    Private Sub VerArchivados()
        Me.Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Albaranes Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True
        dtDesde.Value = "01/01/" & Now.Year
        Me.chFechaInicio.Checked = True
        chFechaInicio.Enabled = False
    End Sub

    ''' <summary>
    ''' Restores the normal view, re-enables the date checkbox and reloads the list at once; from
    ''' here on, every filter change refreshes immediately.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Albaranes"
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = False
        Me.chFechaInicio.Checked = False
        chFechaInicio.Enabled = True
        Call Filtrar()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    ''' <summary>
    ''' Builds the Filtro fragment from every enabled filter and redraws the list. Each piece is
    ''' empty or starts with AND, so the pieces can be joined in any order after WHERE 1=1. Returns
    ''' at once while Bloqueo is set.
    ''' </summary>
    Private Sub Filtrar()
        Dim Filtro1, Filtro2, Filtro3, Filtro4, Filtro5, Filtro6, Filtro7, Filtro8, Filtro9 As String
        If Bloqueo Then Exit Sub
        If chCliente.Checked = True Then
            ' The collation compares the client without regard to case or accents, and the % on
            ' both sides matches the text anywhere in the name.
            Filtro3 = " AND Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            Filtro3 = ""
        End If
        If chFechaInicio.Checked = True Then
            ' Both ends are sent as dd/MM/yyyy strings, and BETWEEN includes both days.
            Filtro1 = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            Filtro1 = ""
        End If

        If Archivado = True Then
            Filtro2 = " AND (Archivado =1) "
        Else
            ' Notes with a NULL Archivado count as not archived.
            Filtro2 = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If chCodigo.Checked = True Then
            Filtro4 = " AND Albaranes.NAlbaran LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            Filtro4 = ""
        End If

        If chManual.Checked = True Then
            Filtro6 = " AND Albaranes.NManual LIKE '%" & Replace(txtManual.Text, "'", "''") & "%' "
        Else
            Filtro6 = ""
        End If

        If chValidacion.Checked = True Then
            If opValidados.Checked = True Then
                Filtro9 = " AND Albaranes.Validado=1"
            Else
                ' Unvalidated means Validado is 0 or NULL, matching the pink colouring in
                ' RedibujaTabla.
                Filtro9 = " AND (Albaranes.Validado='0' OR Albaranes.Validado IS NULL) "
            End If
        Else
            Filtro9 = ""
        End If

        ' An unchecked Facturacion box limits the list to notes without an invoice; checking it
        ' removes the limit rather than showing only invoiced notes.
        If chFacturacion.Checked = True Then
            Filtro5 = ""
        Else
            Filtro5 = " AND Albaranes.NFactura IS NULL"
        End If

        ' These two conditions test DetalleAlbaran columns, which works only because RedibujaTabla
        ' joins that table.
        If chReferencia.Checked Then Filtro7 = " AND DetalleAlbaran.Referencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'" Else Filtro7 = ""
        If chDescripcion.Checked Then Filtro8 = " AND DetalleAlbaran.Concepto LIKE '%" & Replace(txtDescripcion.Text, "'", "''") & "%'" Else Filtro8 = ""
        Filtro = Filtro1 & Filtro2 & Filtro3 & Filtro4 & Filtro9 & Filtro5 & Filtro6 & Filtro7 & Filtro8

        Call RedibujaTabla()
    End Sub

    ''' <summary>
    ''' In the archived view, date changes do not reload the list, and the user applies them with
    ''' btnFiltrar; every filter handler below follows the same rule.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Archivado = False Then
            Call Filtrar()
        End If
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then
            Call Filtrar()
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Call Filtrar()
    End Sub

    ''' <summary>
    ''' Hiding the box keeps its text; Filtrar uses the text only while the checkbox is checked.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            txtCliente.Visible = True
            btnBuscar.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscar.Visible = False
        End If
        If Archivado = False Then Call Filtrar()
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
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        Call FormatoTextBox(sender, 55)
        If Archivado = False Then Call Filtrar()
    End Sub

    ''' <summary>
    ''' Picks a client in dlgBuscador and copies its name, not its code, into txtCliente, because
    ''' the client filter matches names with LIKE.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim formulario As New dlgBuscador
        Dim data As DataSet

        formulario.Owner = Me
        formulario.TipoBuscador = 1
        formulario.Cargar = True

        formulario.ShowDialog()

        If formulario.Codigo <> "" Then
            txtCliente.Text = formulario.Nombre
            If Archivado = False Then Call Filtrar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Call FormatoTextBox(sender, 55)
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Archivado = False Then Call Filtrar()
    End Sub

    ''' <summary>
    ''' Checking the box also selects opValidados, so the filter starts on validated notes.
    ''' </summary>
    Private Sub chValidacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValidacion.CheckedChanged
        If chValidacion.Checked = True Then
            Panel1.Visible = True
            opValidados.Checked = True
            opValidados.Focus()
        Else
            Panel1.Visible = False
        End If
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFacturacion.CheckedChanged
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub opValidados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opValidados.CheckedChanged
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub opNoValidados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNoValidados.CheckedChanged
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub opFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub opNoFacturados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then Call Filtrar()
    End Sub

    ''' <summary>
    ''' Stops the timer first so each activation reloads only once, then refreshes and reselects the
    ''' note remembered by Ver, if it is still listed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer
        Timer1.Stop()
        Timer1.Enabled = False
        Call Filtrar()
        For i = 0 To Tabla.Items.Count - 1
            If Tabla.Items(i).Text = NAlbaran Then
                Tabla.Items(i).Selected = True
                Tabla.EnsureVisible(i)
            End If
        Next
    End Sub

    Private Sub chManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chManual.CheckedChanged
        If chManual.Checked = True Then
            txtManual.Visible = True
            txtManual.Focus()
        Else
            txtManual.Visible = False
        End If
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub txtManual_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtManual.TextChanged
        Call FormatoTextBox(sender, 55)
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtManual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtManual.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub chReferencia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chReferencia.CheckedChanged
        If chReferencia.Checked = True Then
            txtReferencia.Visible = True
            txtReferencia.Focus()
        Else
            txtReferencia.Visible = False
        End If
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub chDescripcion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescripcion.CheckedChanged
        If chDescripcion.Checked = True Then
            txtDescripcion.Visible = True
            txtDescripcion.Focus()
        Else
            txtDescripcion.Visible = False
        End If
        If Archivado = False Then Call Filtrar()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Call Ver()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Call Eliminar(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAlbaran.Click
        Call Buscar()
    End Sub

    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturar.Click
        Call Facturar()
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
    ''' Links the selected notes to an invoice chosen in dlgAsociarFactura after the same invoiced
    ''' and validated checks as Facturar; unlike Facturar, a client mismatch only asks for
    ''' confirmation.
    ''' </summary>
    Private Sub btnAsociarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsociarFactura.Click
        Dim Seleccionado As Boolean
        Dim i As Integer
        Dim Cliente As String
        Dim data As DataSet
        Dim Albaranes() As String
        Dim AsociarAFactura As dlgAsociarFactura
        Dim asociar As Boolean


        For i = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(i).SubItems(5).Text <> "" Then
                Seleccionado = True
                Exit For
            End If
        Next
        If Seleccionado = True Then
            MsgBox("No se pueden asociar a factura albaranes ya facturados", vbExclamation)
            Exit Sub
        Else
            'comprobar si existe algún albarán no validado
            For i = 0 To Tabla.SelectedItems.Count - 1
                If Tabla.SelectedItems(i).BackColor.ToArgb() = Color.LightPink.ToArgb() Then
                    Seleccionado = True
                    Exit For
                End If
            Next
            If Seleccionado = True Then
                MsgBox(("No se pueden asociar a factura albaranes no validados."), vbExclamation)
                Exit Sub
            Else
                If Tabla.SelectedItems.Count > 0 Then
                    Cliente = Tabla.SelectedItems(0).SubItems(3).Text
                Else
                    Exit Sub
                End If
                ReDim Albaranes(Tabla.SelectedItems.Count)
                For i = 0 To Tabla.SelectedItems.Count - 1
                    Albaranes(i) = Tabla.SelectedItems(i).Text
                    ' A mismatch does not end the method here; Seleccionado carries it to the
                    ' confirmation below.
                    If Cliente <> Tabla.SelectedItems(i).SubItems(3).Text Then
                        Seleccionado = True
                        Exit For
                    End If
                Next

                AsociarAFactura = New dlgAsociarFactura
                AsociarAFactura.Owner = Me
                ' The dialog starts with the first note's client and can return a different one in
                ' its Cliente property, which is compared below.
                AsociarAFactura.Cliente = Cliente
                AsociarAFactura.ShowDialog()
                asociar = True
                If AsociarAFactura.ok Then
                    ' Mixed clients among the notes, or a dialog client different from theirs, ask
                    ' for confirmation; declining leaves asociar False, and nothing is written.
                    If Seleccionado Or Cliente <> AsociarAFactura.Cliente Then
                        If MsgBox("Los clientes de los albaranes seleccionados y el de la factura no coinciden, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            asociar = True
                        Else
                            asociar = False
                        End If
                    End If

                    If asociar Then
                        If MsgBox("Se van asociar los albaranes seleccionados a la factura " & AsociarAFactura.NFactura & "., ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            For i = 0 To Tabla.SelectedItems.Count - 1
                                ' Each selected note gets the chosen NFactura. After Filtrar,
                                ' these notes leave the list unless chFacturacion is checked,
                                ' since otherwise only notes with NULL NFactura are shown.
                                EjecutaSQL("Update Albaranes Set NFactura='" & EscaparTexto(AsociarAFactura.NFactura) & "' Where NAlbaran='" & EscaparTexto(Tabla.SelectedItems(i).Text) & "'")
                            Next
                            Call Filtrar()
                        End If
                    End If
                End If
            End If
        End If

    End Sub
End Class
