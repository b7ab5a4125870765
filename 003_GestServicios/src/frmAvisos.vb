''' <summary>
''' Lists service notices from the Avisos table in the Tabla list view, colours each row by its
''' state and archive flag, and lets the user filter, sort, open, create, delete, archive and change
''' the state of notices. Filter controls lead to Filtrar, which builds extra SQL conditions into
''' Filtro. RedibujaTabla then runs the query, fills hidden colour and image columns, applies the
''' OrdenDatos sort and passes the result to ModuloComun.ActualizarDatosTabla. Archivado switches
''' the form between the active and the archived view. In the archived view the change handlers skip
''' filtering, so the list is refreshed by btnFiltrar or by actions that call Filtrar directly.
''' Bloqueo holds back filtering while Load prepares controls, NAviso lets Timer1_Tick reselect the
''' last opened notice, and selected rows can be sent to delivery note, invoice or ticket forms.
''' </summary>
Public Class frmAvisos
    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    ''' <summary>
    ''' Chain of " AND ..." conditions built by Filtrar and appended after "WHERE 1=1" in
    ''' RedibujaTabla; it keeps its last value between calls.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the archived view is shown. It decides which archive condition Filtrar adds,
    ''' whether change handlers refilter, and which flag Ver passes to the detail form.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Number of the notice last opened through Ver, which Timer1_Tick uses to reselect that row
    ''' after each reload.
    ''' </summary>
    Dim NAviso As String
    ''' <summary>
    ''' Set as Tabla's item sorter in Load, while the order of the rows actually loaded comes from
    ''' OrdenDatos.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter

    '---------------------------------------------------------------------------------------------
    ' Sirve como bloqueo para que no se produzcan filtrados de datos hata que los campos esten listos 
    ' para realizar el filtrado
    '---------------------------------------------------------------------------------------------
    Dim Bloqueo As Boolean

    ''' <summary>
    ''' DataView sort expression built from column Tags in Tabla2_ColumnClick. While it is empty,
    ''' rows keep the query's ORDER BY Avisos.NAviso.
    ''' </summary>
    Dim OrdenDatos As String = ""

    ''' <summary>
    ''' Makes a value usable inside a quoted SQL literal: concatenating with "" turns Nothing into
    ''' an empty string, and each single quote is doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function Literal(ByVal valor As Object) As String
        Dim s As String = "" & valor
        Return s.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Finds one notice through the search dialog, switches to the view (archived or not) that
    ''' contains it, then selects and scrolls to its row.
    ''' </summary>
    Private Sub Buscar()
        Dim bd As New dlgBuscador
        Dim ds As DataSet

        bd.Owner = Me
        bd.TipoBuscador = TipoBuscador.Avisos
        bd.Cargar = False
        bd.ShowDialog()

        ' An empty Codigo means the dialog closed without a choice, so nothing changes. The lookup
        ' then reads Rows(0) directly, so the chosen code must exist in Avisos.
        If bd.Codigo <> "" Then
            ConsultaSQL("SELECT * FROM Avisos WHERE NAviso='" & Literal(bd.Codigo) & "'", ds)

            ' VerArchivados does not filter by itself, so Filtrar is called after it.
            ' VerNoArchivados already ends with a Filtrar call.
            If ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("Archivado"), False) Then
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If

            ' Clears any previous selection and selects every row whose sub-item 1 (the notice
            ' number column throughout this form) equals the chosen code.
            For i = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Selected = False

                If Tabla.Items(i).SubItems(1).Text = bd.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If
        bd.Dispose()
    End Sub

    ''' <summary>
    ''' Marks each selected notice as archived with one UPDATE per row, after a Yes/No confirmation.
    ''' The refilter that follows drops those rows from the current view.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los avisos seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    ' Writes the flag as the text '1', which Filtrar's "Archivado =1" condition
                    ' matches.
                    EjecutaSQL("UPDATE Avisos SET Archivado='1' WHERE NAviso='" & Literal(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                Next
                ' Refreshes only when the user confirmed; the updated rows disappear from the
                ' non-archived list because Filtrar keeps Archivado =0 or NULL there.
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Archivar: sets Archivado to '0' for each selected notice, so they leave the
    ''' archived list on the following Filtrar.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los avisos seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE Avisos SET Archivado='0' WHERE NAviso='" & Literal(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens an empty detail form modally and reloads the list once it closes, so a newly saved
    ''' notice appears.
    ''' </summary>
    Private Sub Nuevo()
        Dim aviso As New frmDetalleAviso

        aviso.Owner = Me
        aviso.ShowDialog()
        aviso.Dispose()

        Filtrar()
    End Sub

    ''' <summary>
    ''' Needs at least one selected row and opens only the first selected notice in the modal detail
    ''' form.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count < 1 Then Exit Sub

        Dim aviso As New frmDetalleAviso

        ' Stored before the dialog opens so that, when the form is activated again, Timer1_Tick
        ' can reselect this notice after the reload.
        NAviso = Tabla.SelectedItems(0).SubItems(1).Text

        aviso.NAviso = Tabla.SelectedItems(0).SubItems(1).Text
        ' Passes the current view mode so the detail form knows whether it is showing an archived
        ' notice.
        aviso.Archivado = Archivado
        aviso.Text = "Aviso " & Tabla.SelectedItems(0).SubItems(1).Text
        aviso.ShowDialog()
        aviso.Dispose()

        Filtrar()
    End Sub

    ''' <summary>
    ''' Deletes each selected notice with one DELETE per row after confirmation, then refreshes
    ''' through the Activated handler, which starts Timer1 and so reloads the list and reselects
    ''' NAviso.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los avisos seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("DELETE FROM Avisos WHERE NAviso='" & Literal(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                Next
                frmAlbaranes_Activated(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the control box again on every resize.
    ''' </summary>
    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Loads the filtered notices, joined with Operarios for the operator name. It fills the
    ''' placeholder columns ColorFila, ColorPrimeraCol and IndiceImagen in memory before handing the
    ''' table to ActualizarDatosTabla.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim ds As New DataTable
        ' The null placeholder columns exist only so each DataRow has slots for colours and an
        ' image index. Filtro must start with " AND" to follow "WHERE 1=1".
        ConsultaSQL("SELECT Avisos.Validado,case Avisos.Validado When '1' then 'Si' else 'No' End AS Val, Avisos.Archivado, " & _
                    "Avisos.NAviso,Avisos.FechaRecepcion, Avisos.FechaInicio,Avisos.FechaFin,Avisos.Descripcion, Cliente , Estado,Operarios.Nombre AS Operario, " & _
                    "null AS ColorFila, null AS ColorPrimeraCol,null AS IndiceImagen " & _
                    "FROM Avisos LEFT OUTER JOIN Operarios ON Operarios.NOperario=Avisos.NOperario " & _
                    "WHERE 1=1 " & Filtro & " ORDER BY Avisos.NAviso", ds)

        Dim i As Integer = 0

        For Each dr As DataRow In ds.Rows
            '-- El color del campo oculto se emplea para emplearlo como color de las filas
            If ModuloComun.ExtraeCampo(dr.Item("Archivado"), False) Then
                dr.Item("ColorFila") = Color.LightBlue.ToArgb
            Else
                ' Colours by state text: PENDIENTE pink, EN CURSO yellow, TERMINADO green.
                ' btnCambioEstado_Click reads these same colours back to work out a row's state.
                Select Case ModuloComun.ExtraeCampo(dr.Item("Estado"), "")
                    Case "PENDIENTE"
                        dr.Item("ColorFila") = Color.LightPink.ToArgb
                    Case "EN CURSO"
                        dr.Item("ColorFila") = Color.LightYellow.ToArgb
                    Case "TERMINADO"
                        dr.Item("ColorFila") = Color.LightGreen.ToArgb
                End Select
            End If

            ' Validado decides both the image index ("20" or "23") and the colour of the first
            ' column, independently of the row colour.
            If ModuloComun.ExtraeCampo(dr.Item("Validado"), False) Then
                dr("IndiceImagen") = "20"
                dr.Item("ColorPrimeraCol") = Color.LightGreen.ToArgb
            Else
                dr("IndiceImagen") = "23"
                dr.Item("ColorPrimeraCol") = Color.LightSalmon.ToArgb
            End If
        Next

        ' Applies the column-click sort to the in-memory rows, then passes ColorFila as the row
        ' colour column, 1 as a numeric argument, and the image index and first-column colour
        ' column names.
        Dim dv As New DataView(ds, "", OrdenDatos, DataViewRowState.CurrentRows)
        ModuloComun.ActualizarDatosTabla(dv.ToTable, Tabla, "ColorFila", 1, "IndiceImagen", "ColorPrimeraCol")
    End Sub

    ''' <summary>
    ''' Down arrow moves focus from the client box to the list and selects its first row, if there
    ''' is one.
    ''' </summary>
    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' CargarOperarios runs first, and Bloqueo is raised only around the checkbox setup. Setting
    ''' cbEstado.SelectedIndex after Bloqueo is lowered raises SelectedIndexChanged, which performs
    ''' the form's first full Filtrar.
    ''' </summary>
    Private Sub frmAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarOperarios()

        ' While True, Filtrar exits at once, so the CheckedChanged handler fired by chCliente
        ' below does not query the database.
        Bloqueo = True
        txtCliente.Focus()
        Archivado = False

        '-- Asignamos el comparador de columnas a la tabla
        Tabla.ListViewItemSorter = OrdenarFilas

        ' Turns on the client filter by default; its handler also shows txtCliente and btnBuscar.
        chCliente.Checked = True

        Bloqueo = False
        ' Index 0 means no state filter in Filtrar, so index 1 opens the form already filtered by
        ' the second state entry.
        cbEstado.SelectedIndex = 1
    End Sub

    Private Sub CargarOperarios()
        Dim dsP As DataSet

        ' Operators with a null Baja are treated as 'False' by isNull, so they are listed as
        ' active.
        ConsultaSQL("SELECT * FROM Operarios Where isNUll(Operarios.Baja,'False')='False' ORDER BY NOperario", dsP)

        cbOperario.Items.Clear()
        cbOperario.Items.Add(" - TODOS - ")

        For Each dr As DataRow In dsP.Tables(0).Rows
            ' Filtrar takes the operator code back from the last four characters of this text,
            ' e.g. "ANA - 0012" gives "0012".
            cbOperario.Items.Add(dr("Nombre") & " - " & ExtraeCampo(dr("NOperario"), ""))
        Next

        If cbOperario.Items.Count > 0 Then cbOperario.SelectedIndex = 0
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ver works on one notice, so it is enabled only for exactly one selected row. Delete, archive
    ''' and unarchive accept any non-empty selection, and all four are disabled when nothing is
    ''' selected.
    ''' </summary>
    Private Sub Tabla2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count = 1 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
        ElseIf Tabla.SelectedItems.Count > 1 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If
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
    ''' Keyboard shortcuts: F2 new, F3 view, Esc close, F5 delete. Each acts only while its toolbar
    ''' button is both enabled and visible, so the shortcuts follow the selection and view rules
    ''' applied to the buttons.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim bt As ToolStripButton = Nothing
        Dim MakeIt As Boolean

        ' With Shift held, none of the shortcuts run.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    bt = btnNuevo
                    If Not bt Is Nothing Then
                        MakeIt = bt.Enabled And bt.Visible
                        If MakeIt Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    bt = btnVer
                    If Not bt Is Nothing Then
                        MakeIt = bt.Enabled And bt.Visible

                        If MakeIt Then
                            Ver()
                        End If
                    End If
                Case Keys.Escape
                    bt = btnCerrar
                    If Not bt Is Nothing Then
                        MakeIt = bt.Enabled And bt.Visible
                        If MakeIt Then
                            Me.Close()
                        End If
                    End If
                Case Keys.F5
                    bt = btnEliminar
                    If Not bt Is Nothing Then
                        MakeIt = bt.Enabled And bt.Visible
                        If MakeIt Then
                            Eliminar(sender, e)
                        End If
                    End If
                Case Keys.Enter
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts Timer1 instead of reloading here, so the reload and reselection run from the tick
    ''' after activation has been processed.
    ''' </summary>
    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Builds the DataView sort from the clicked column's Tag, with the notice number column's Tag
    ''' as a tiebreaker, then reloads.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' The direction alternates between clicks whatever column is clicked. Starting from "",
        ' the first click gives "T, N", the second "T DESC , N", the third ascending again, where
        ' T is the clicked Tag and N the notice Tag.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns.Item(cNAviso.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns.Item(cNAviso.Index).Tag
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
    ''' Switches to the archived view. Archivado is set first so that handlers fired by the control
    ''' changes below skip Filtrar, and the list is cleared until the user presses btnFiltrar.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True

        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True

        Me.Text = "Avisos Archivados"

        btnNuevo.Enabled = False
        ' Emptying the list removes the selection, so all selection-dependent buttons are disabled
        ' directly.
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        ' In this view the change handlers do not refilter, so btnFiltrar is the explicit way to
        ' run the query.
        btnFiltrar.Visible = True

        ' The archived list always uses a date range starting on 1 January of the current year;
        ' the date checkbox is forced on and locked so the range cannot be dropped.
        dtDesde.Value = "01/01/" & Now.Year
        chFechaInicio.Checked = True
        chFechaInicio.Enabled = False
        cbEstado.Visible = False
        Label1.Visible = False
        btnCambioEstado.Visible = False
    End Sub
    ''' <summary>
    ''' Returns to the active view. Archivado is cleared first, so unchecking chFechaInicio already
    ''' triggers a Filtrar through its handler before the explicit one at the end.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False

        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False

        Me.Text = "Avisos"

        btnNuevo.Enabled = True
        Tabla.Items.Clear()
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

        ' Runs the query for the restored view, with no date range and with the state filter
        ' visible again.
        Filtrar()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    ''' <summary>
    ''' Turns the filter controls into SQL conditions stored in Filtro, then reloads the list
    ''' through RedibujaTabla. Conditions left unassigned are Nothing and concatenate as empty
    ''' strings.
    ''' </summary>
    Private Sub Filtrar()
        Dim sArchivado As String
        Dim BusCliente As String
        Dim BusFecha As String
        Dim BusCodigo As String
        Dim BusMas As String
        Dim BusValidado2, BusNValidado, BusFacturacion, BusOperario As String
        Dim BusEstado As String

        ' Set by Load while controls are being prepared; any change handler firing then returns
        ' here without querying.
        If Bloqueo = True Then
            Exit Sub
        End If

        '-----------------------------------------------------------------
        ' Se designa la cadena de filtrado para el cliente siempre 
        '-----------------------------------------------------------------
        If chCliente.Checked = True Then
            ' Case- and accent-insensitive substring match on the client name through the
            ' collation, e.g. "jose" finds "JOSÉ".
            BusCliente = " AND Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCliente.Text.Replace("'", "''") & "%'"
        Else
            BusCliente = ""
        End If

        '-----------------------------------------------------------------
        ' Se designan las cadenas de filtrado de fechas si es necesario 
        '-----------------------------------------------------------------
        If chFechaInicio.Checked = True Then
            ' Inclusive range on FechaRecepcion, with both ends written as dd/MM/yyyy text for the
            ' database to convert.
            BusFecha = " AND FechaRecepcion BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            BusFecha = ""
        End If

        ' The active view treats a NULL Archivado as not archived, so notices never flagged still
        ' appear.
        If Archivado = True Then
            sArchivado = " AND (Archivado =1) "
        Else
            sArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If chCodigo.Checked = True Then
            BusCodigo = " AND Avisos.NAviso LIKE '%" & txtCodigo.Text.Replace("'", "''") & "%' "
        Else
            BusCodigo = ""
        End If

        If cbOperario.SelectedIndex > 0 Then
            BusOperario = " AND Avisos.NOperario='" & Microsoft.VisualBasic.Right(cbOperario.Text, 4).Replace("'", "''") & "'"
        Else
            BusOperario = ""
        End If

        ' The state filter is ignored in the archived view, where cbEstado is hidden.
        If cbEstado.SelectedIndex > 0 And Not Archivado Then
            BusEstado = " AND Estado='" & Literal(cbEstado.Text) & "' "
        End If

        ' Order is irrelevant to SQL, since every part begins with " AND".
        Filtro = BusOperario & BusFecha & sArchivado & BusCliente & BusCodigo & BusEstado & BusValidado2 & BusMas & BusFacturacion & BusNValidado

        RedibujaTabla()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        ' Date changes refilter only in the active view; the archived view waits for btnFiltrar.
        If Not Archivado Then Filtrar()
    End Sub
    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivado Then Filtrar()
    End Sub
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub
    ''' <summary>
    ''' Shows or hides the client box and its search button together with the checkbox. Filtrar
    ''' reads only the Checked state, so hidden text is ignored.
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

    ''' <summary>
    ''' FormatoTextBox is applied before refiltering on each keystroke while the active view is
    ''' shown.
    ''' </summary>
    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Lets the user pick a client from the search dialog and puts the client's name (not its code)
    ''' into txtCliente, which the LIKE filter then matches.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim bd As New dlgBuscador
        Dim ds2 As DataSet

        bd.Owner = Me
        bd.TipoBuscador = TipoBuscador.Clientes
        bd.Cargar = True
        bd.ShowDialog()

        If bd.Codigo <> "" Then
            txtCliente.Text = bd.Nombre
            ' Setting txtCliente.Text already raises TextChanged, which refilters in the active
            ' view, so this call runs Filtrar a second time.
            If Not Archivado Then Filtrar()
        End If
        bd.Dispose()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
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
    ''' Fires once per activation: the timer is stopped first so the reload is not repeated, then
    ''' the list is refreshed and the notice stored in NAviso is selected again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()

        For i = 0 To Tabla.Items.Count - 1
            ' Matches sub-item 1 against the stored number; if NAviso is empty or the notice is
            ' filtered out, no row is selected.
            If Tabla.Items(i).SubItems(1).Text = NAviso Then
                Tabla.Items(i).Selected = True
                Tabla.EnsureVisible(i)
            End If
        Next
    End Sub

    Private Sub txtManual_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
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

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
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

    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    Private Sub btnEnviarTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the state-change dialog prefilled from the first selected notice, then applies the
    ''' chosen operator and state to every selected notice.
    ''' </summary>
    Private Sub btnCambioEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstado.Click
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Dim cambioEstado As New dlgCambioEstadoAviso
        Dim ds As DataSet

        cambioEstado.Owner = Me

        ConsultaSQL("Select Avisos.NOperario,Operarios.Nombre From Avisos LEFT OUTER JOIN Operarios ON Operarios.NOperario=Avisos.NOPerario Where NAviso='" & Literal(Tabla.SelectedItems(0).SubItems(1).Text) & "'", ds)

        ' The operator is read from the first selected notice only, even when several are
        ' selected.
        If ds.Tables(0).Rows.Count > 0 Then
            cambioEstado.NOperario = ExtraeCampo(ds.Tables(0).Rows(0).Item("NOperario"), "")
            cambioEstado.Operario = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
        End If

        ' With several rows selected the dialog starts at PENDIENTE. With one row, the state is
        ' inferred from the row colour RedibujaTabla assigned, e.g. a yellow row starts as EN
        ' CURSO with its start date.
        If Tabla.SelectedItems.Count > 1 Then
            cambioEstado.Estado = "PENDIENTE"
        Else

            ' An archived (light blue) row or an unknown state matches no case and leaves the
            ' dialog's Estado at its own default; the button is hidden in the archived view.
            Select Case Tabla.SelectedItems(0).SubItems(1).BackColor.ToArgb
                Case Color.LightPink.ToArgb
                    cambioEstado.Estado = "PENDIENTE"
                Case Color.LightYellow.ToArgb
                    cambioEstado.Estado = "EN CURSO"
                    cambioEstado.fechaIni = Tabla.SelectedItems(0).SubItems(3).Text
                Case Color.LightGreen.ToArgb
                    cambioEstado.Estado = "TERMINADO"
                    cambioEstado.fechaFin = Tabla.SelectedItems(0).SubItems(4).Text
            End Select
        End If

        cambioEstado.ShowDialog()

        ' Nothing is written unless the dialog reports ok.
        If cambioEstado.ok Then
            For Each item As ListViewItem In Tabla.SelectedItems
                Select Case cambioEstado.Estado
                    Case Is = "PENDIENTE"
                        ' PENDIENTE clears both dates, EN CURSO sets the start date and clears the
                        ' end date. Any other state sets only the end date and leaves FechaInicio
                        ' as stored.
                        EjecutaSQL("Update Avisos Set NOperario='" & Literal(cambioEstado.NOperario) & "', " & _
                                   "Estado='" & Literal(cambioEstado.Estado) & "',FechaInicio=null, " & _
                                   "FechaFin=null Where NAviso='" & Literal(item.SubItems(1).Text) & "'")
                    Case Is = "EN CURSO"
                        EjecutaSQL("Update Avisos Set  NOperario='" & Literal(cambioEstado.NOperario) & "'," & _
                                   "Estado='" & Literal(cambioEstado.Estado) & "', FechaInicio='" & Literal(cambioEstado.fechaIni) & "', " & _
                                   "FechaFin=null Where NAviso='" & Literal(item.SubItems(1).Text) & "'")
                    Case Else
                        EjecutaSQL("Update Avisos Set NOperario='" & Literal(cambioEstado.NOperario) & "', " & _
                                   "Estado='" & Literal(cambioEstado.Estado) & "', FechaFin='" & Literal(cambioEstado.fechaFin) & "' Where NAviso='" & Literal(item.SubItems(1).Text) & "'")
                End Select
            Next
        End If
        cambioEstado.Dispose()

        Filtrar()
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub AlbaranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Albaranar()
    End Sub

    ''' <summary>
    ''' Checks that the selected notices are unpaid and belong to one client, then opens a new
    ''' delivery note form for that client through Principal.
    ''' </summary>
    Private Sub Albaranar()
        Dim pedidos() As String
        Dim Igual, Pagos As Boolean
        Dim Cliente As String

        '-----------------------------------------------------------------------------------
        ' Comprobamos que no hay ningún avisos pagado o cobrado
        '-----------------------------------------------------------------------------------
        For i = 0 To Tabla.SelectedItems.Count - 1
            ' Any non-empty text in sub-items 6, 7 or 8 marks a row as already charged and stops
            ' the whole action.
            If Tabla.SelectedItems(i).SubItems(6).Text <> "" Or Tabla.SelectedItems(i).SubItems(7).Text <> "" Or _
               Tabla.SelectedItems(i).SubItems(8).Text <> "" Then
                Pagos = True
                Exit For
            End If
        Next

        If Pagos = True Then
            MsgBox("No se pueden albaranar avisos ya cobrados.", vbExclamation)
            Exit Sub
        End If

        '--------------------------------------------------------------------------------------
        ' Compracion de clientes seleccionados
        '--------------------------------------------------------------------------------------
        If Tabla.SelectedItems.Count > 0 Then
            ' Tomamos de referencia el cliente del primer avisos
            Cliente = Tabla.SelectedItems(0).SubItems(4).Text
        Else
            Exit Sub
        End If

        ReDim pedidos(Tabla.SelectedItems.Count)

        'Se compara cada cliente con el primer cliente asignado en la comprobación anterior
        For i = 0 To Tabla.SelectedItems.Count - 1
            pedidos(i) = Tabla.SelectedItems(i).SubItems(1).Text

            ' Compares sub-item 4 of every selected row with the first one; Igual becomes True as
            ' soon as one differs, and that blocks the action.
            If Cliente <> Tabla.SelectedItems(i).SubItems(4).Text Then
                Igual = True
                Exit For
            End If
        Next

        If Igual = True Then
            MsgBox("No se pueden albaranar Avisos de distintos clientes", vbExclamation)
            Exit Sub
        End If

        ' Stops when Principal.GetAvailableName rejects the form name "Nuevo Albarán".
        If Not Principal.GetAvailableName("Nuevo Albarán") Then Exit Sub

        Dim detalleAlbaran As New frmDetalleAlbaran
        Dim ds As DataSet

        ' The client number comes from the database row of the first selected notice, which is
        ' enough because all selected notices were checked to share sub-item 4.
        ConsultaSQL("SELECT * FROM Avisos WHERE NAviso='" & Literal(Tabla.SelectedItems(0).SubItems(1).Text) & "'", ds)

        detalleAlbaran.NCliente = ds.Tables(0).Rows(0).Item("NCliente")
        detalleAlbaran.NumPedidos = Tabla.SelectedItems.Count
        detalleAlbaran.procedenteReparacion = True
        detalleAlbaran.NAlbaran = ""
        Principal.AbrirForm(detalleAlbaran, "Nuevo Albaran")
    End Sub

    Private Sub FacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Facturar()
    End Sub

    Private Sub Facturar()
        Dim pedidos() As String
        Dim Igual, Pagos As Boolean
        Dim Cliente As String

        '-----------------------------------------------------------------------------------
        ' Comprobamos que no hay ningún pedido pagado o cobrado
        '-----------------------------------------------------------------------------------
        For i = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(i).SubItems(6).Text <> "" Or Tabla.SelectedItems(i).SubItems(7).Text <> "" Or _
               Tabla.SelectedItems(i).SubItems(8).Text <> "" Then
                Pagos = True
                Exit For
            End If
        Next

        If Pagos = True Then
            MsgBox("No se pueden facturar Avisos ya cobradas", vbExclamation)
            Exit Sub
        End If

        '--------------------------------------------------------------------------------------
        ' Compracion de clientes seleccionados
        '--------------------------------------------------------------------------------------
        If Tabla.SelectedItems.Count > 0 Then
            ' Tomamos de referencia el cliente del primer avisos
            Cliente = Tabla.SelectedItems(0).SubItems(4).Text
        Else
            Exit Sub
        End If

        ReDim pedidos(Tabla.SelectedItems.Count)

        'Se compara cada cliente con el primer cliente asignado en la comprobación anterior
        For i = 0 To Tabla.SelectedItems.Count - 1
            pedidos(i) = Tabla.SelectedItems(i).SubItems(1).Text

            If Cliente <> Tabla.SelectedItems(i).SubItems(4).Text Then
                Igual = True
                Exit For
            End If
        Next

        If Igual = True Then
            MsgBox("No se pueden facturar Avisos de distintos clientes", vbExclamation)
            Exit Sub
        End If

        ' When the name is not available, the form already registered under "Nueva Factura" is
        ' brought up and no new invoice is created.
        If Not Principal.GetAvailableName("Nueva Factura") Then
            Principal.AbrirFormAbierto("Nueva Factura")
            Exit Sub
        End If

        Dim detalleFactura As New frmDetalleFactura
        Dim ds As DataSet

        ConsultaSQL("SELECT * FROM Avisos WHERE NAviso='" & Literal(Tabla.SelectedItems(0).SubItems(1).Text) & "'", ds)

        detalleFactura.NCliente = ds.Tables(0).Rows(0).Item("NCliente")
        detalleFactura.ProcedenteReparacion = True
        detalleFactura.NFactura = ""
        Principal.AbrirForm(detalleFactura, "Nueva Factura")
    End Sub

    Private Sub TicketTPVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PasarATicket()
    End Sub

    Private Sub PasarATicket()
        Dim pedidos() As String
        Dim Igual, Pagos As Boolean
        Dim Cliente As String

        '-----------------------------------------------------------------------------------
        ' Comprobamos que no hay ningún pedido pagado o cobrado
        '-----------------------------------------------------------------------------------
        For i = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(i).SubItems(6).Text <> "" Or Tabla.SelectedItems(i).SubItems(7).Text <> "" Or _
               Tabla.SelectedItems(i).SubItems(8).Text <> "" Then
                Pagos = True
                Exit For
            End If
        Next

        If Pagos = True Then
            MsgBox("No se pueden pasar a ticket Avisos ya cobradas", vbExclamation)
            Exit Sub
        End If

        '--------------------------------------------------------------------------------------
        ' Compracion de clientes seleccionados
        '--------------------------------------------------------------------------------------
        If Tabla.SelectedItems.Count > 0 Then
            ' Tomamos de referencia el cliente del primer avisos
            Cliente = Tabla.SelectedItems(0).SubItems(4).Text
        Else
            Exit Sub
        End If

        ReDim pedidos(Tabla.SelectedItems.Count)

        'Se compara cada cliente con el primer cliente asignado en la comprobación anterior
        For i = 0 To Tabla.SelectedItems.Count - 1
            pedidos(i) = Tabla.SelectedItems(i).SubItems(1).Text

            If Cliente <> Tabla.SelectedItems(i).SubItems(4).Text Then
                Igual = True
                Exit For
            End If
        Next

        If Igual = True Then
            MsgBox("No se pueden pasar a ticket Avisos de distintos clientes", vbExclamation)
            Exit Sub
        End If

        ' Same checks as Albaranar, but the ticket form opens modally for the first notice's
        ' client and the list is reloaded when it closes.
        Dim TPV As New frmTPV
        Dim ds As DataSet

        TPV.Owner = Me

        ConsultaSQL("SELECT * FROM Avisos WHERE NAviso='" & Literal(Tabla.SelectedItems(0).SubItems(1).Text) & "'", ds)

        TPV.NCliente = ds.Tables(0).Rows(0).Item("NCliente")
        TPV.ProcedeReparacion = True
        TPV.ShowDialog()
        TPV.Dispose()
        Filtrar()
    End Sub

    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click
        ' Requires exactly one selected notice; the new delivery note is linked to it by number
        ' and takes the client shown in sub-item 5.
        If Tabla.SelectedItems.Count <> 1 Then Exit Sub

        Dim detalleAlbaran = New frmDetalleAlbaran
        Dim ds As DataSet

        detalleAlbaran.albaranAviso = True

        ConsultaSQL("Select NCliente from Avisos Where NAviso='" & Literal(Tabla.SelectedItems(0).SubItems(1).Text) & "'", ds)

        ' If the notice row is not found, NCliente is left unset on the delivery note form.
        If ds.Tables(0).Rows.Count > 0 Then detalleAlbaran.NCliente = ExtraeCampo(ds.Tables(0).Rows(0).Item("NCliente"), "")

        detalleAlbaran.NAviso = Tabla.SelectedItems(0).SubItems(1).Text
        detalleAlbaran.ClienteAviso = Tabla.SelectedItems(0).SubItems(5).Text

        Principal.AbrirForm(detalleAlbaran, "Nuevo Albarán")
    End Sub

    Private Sub VerAlbaranesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerAlbaranesToolStripMenuItem.Click
        If Tabla.SelectedItems.Count > 0 Then
            ' The form name includes the notice number, so each notice's list is registered under
            ' its own name and GetAvailableName is checked before opening another.
            If Not Principal.GetAvailableName("Albaranes del Aviso " & Tabla.SelectedItems(0).SubItems(1).Text) Then Exit Sub

            Dim AlbaranesAviso As New frmAlbaranesAviso

            AlbaranesAviso.nOrden = Tabla.SelectedItems(0).SubItems(1).Text
            AlbaranesAviso.Owner = Me
            AlbaranesAviso.Orden = Tabla.SelectedItems(0).SubItems(1).Text
            AlbaranesAviso.Cliente = Tabla.SelectedItems(0).SubItems(5).Text
            Principal.AbrirForm(AlbaranesAviso, "Albaranes del Aviso " & Tabla.SelectedItems(0).SubItems(1).Text)
        Else
            MsgBox("Debe seleccionar una aviso.", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Operator changes refilter only in the active view.
    ''' </summary>
    Private Sub cbOperario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOperario.SelectedIndexChanged
        If Not Archivado Then Filtrar()
    End Sub
End Class
