' Handles the client form's contracts tab, its order and follow-up panels, and the list events of
' its other tabs. Contract edits are made in the form's controls and written by
' GuardarDatosMantenimiento into the in-memory dataset dsMant, replacing every row that carries
' the contract number. The nuevoMant flag and the Tag values of dtInicio and lbNMantenimiento
' carry state from the add or modify buttons to the save button, and the save button resets that
' state afterwards. Follow-up records are read with ConsultaSQL. Their attachment bytes are kept
' in each ListViewItem.Tag and written to disk only when viewed or mailed.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    'Eventos del TAB de Mantenimientos
    Private Sub GuardarDatosMantenimiento(ByVal NMantenimiento As String)

        'Eliminamos el mantenimiento de los datasets de memoria para cargar la versión actualizada
        Dim Vista As New DataView(dsMant.MantenimientosClientes, "NMantenimiento='" & NMantenimiento & "'", "", DataViewRowState.CurrentRows)
        ' Each pass removes the first row the view shows, and the view drops removed rows, so the
        ' loop ends when no row with this number is left. Clearing the old rows first keeps the
        ' rows added below from appearing twice.
        While Vista.ToTable.Rows.Count > 0
            dsMant.MantenimientosClientes.RemoveMantenimientosClientesRow(Vista(0).Row)
        End While

        ' The concept lines of the same contract are cleared the same way, so the grid below
        ' becomes their only source.
        Vista = New DataView(dsMant.Conceptos, "NMantenimiento='" & NMantenimiento & "'", "", DataViewRowState.CurrentRows)
        While Vista.ToTable.Rows.Count > 0
            dsMant.Conceptos.RemoveConceptosRow(Vista(0).Row)
        End While

        ' The linked orders are cleared too, because dgOrdenes is re-read in full below.
        Vista = New DataView(dsMant.OrdenesMantenimiento, "NMantenimiento='" & NMantenimiento & "'", "", DataViewRowState.CurrentRows)
        While Vista.ToTable.Rows.Count > 0
            dsMant.OrdenesMantenimiento.RemoveOrdenesMantenimientoRow(Vista(0).Row)
        End While

        ' FechaActAuto is stored with the contract row; when no case below applies it keeps the
        ' Date default of 1 January 0001.
        Dim FechaActAuto As Date
        ' For a new contract the date is one billing period before the start. For example, combo
        ' index 2 gives code 1, so a start of 15 March is stored as 15 February.
        If nuevoMant Then
            'Es un nuevo mantenimiento, no hay fecha de última actualización tag así que actualizamos la fecha una unidad
            Select Case cbFacturacion.SelectedIndex - 1
                Case 0
                    FechaActAuto = dtInicio.Value.AddDays(-7)
                Case 1
                    FechaActAuto = dtInicio.Value.AddMonths(-1)
                Case 2
                    FechaActAuto = dtInicio.Value.AddMonths(-3)
                Case 3
                    FechaActAuto = dtInicio.Value.AddYears(-1)
            End Select
        Else
            'Si se está modificando el mantenimiento usamos la fecha de última actualización automatica tag
            FechaActAuto = dtInicio.Tag
        End If
        ' The stored billing code is the combo index minus one, so index 1 is saved as 0. Empty
        ' hour and price boxes are saved as "0" rather than empty text.
        dsMant.MantenimientosClientes.AddMantenimientosClientesRow(lbNCliente.Text, "", lbNMantenimiento.Text, txtNombreMant.Text, cbFacturacion.SelectedIndex - 1, 1, _
                                                               dtInicio.Value, numDias.Value, rbCuotaFija.Checked, chActivo.Checked, FechaActAuto, _
                                                               IIf(txtHoras.Text = "", "0", txtHoras.Text), chCompensable.Checked, _
                                                               IIf(txtPrecioHora.Text = "", "0", txtPrecioHora.Text), _
                                                               IIf(txtHorasAcum.Text = "", "0", txtHorasAcum.Text), "", "", chAvisar.Checked, 1, Date.MinValue)

        ' EndEdit commits the cell that is still being typed, so its value is read by the loop
        ' below.
        dgConceptos.EndEdit()

        'Concepto
        For Each R As DataGridViewRow In dgConceptos.Rows
            If Not R.IsNewRow Then
                ' The row's grid position becomes the line number of the concept; empty quantity
                ' or price cells are saved as 0.
                dsMant.Conceptos.AddConceptosRow(lbNCliente.Text, lbNMantenimiento.Text, R.Index, R.Cells(cConcepto.Name).Value, _
                                                 IIf(CStr(R.Cells(cCantidad.Name).Value) = "", 0, R.Cells(cCantidad.Name).Value), _
                                                 IIf(CStr(R.Cells(cPrecio.Name).Value) = "", 0, R.Cells(cPrecio.Name).Value))
            End If
        Next

        ' The order grid is committed for the same reason before it is read.
        dgOrdenes.EndEdit()
        For Each R As DataGridViewRow In dgOrdenes.Rows
            If Not R.IsNewRow Then
                ' Each order row stores its number and the albaranes flag; the subject column is
                ' shown but not saved.
                dsMant.OrdenesMantenimiento.AddOrdenesMantenimientoRow(lbNCliente.Text, lbNMantenimiento.Text, R.Cells(cNOrden.Name).Value, R.Cells(cAlbaranes.Name).Value)
            End If
        Next

        'Marcamos el mantenimiento que se ha modificado como inactivo
        If CStr(lbNMantenimiento.Tag) <> "" Then
            ' When lbNMantenimiento.Tag holds another contract number, that contract is closed. It
            ' is marked inactive and its end date becomes today, with the time of day removed by
            ' the round trip through ToShortDateString.
            Vista = New DataView(dsMant.MantenimientosClientes, "NMantenimiento='" & CStr(lbNMantenimiento.Tag) & "'", "", DataViewRowState.CurrentRows)
            If Vista.ToTable.Rows.Count > 0 Then
                Vista(0).Row.Item("Activo") = False
                Vista(0).Row.Item("FechaFin") = CDate(Now.ToShortDateString)
            End If
        End If


    End Sub

    Private Sub btnModMantenimiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnEliminarMantenimiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the order search dialog for the current client; an empty NOrden after it closes means
    ''' no order was picked, and nothing is added.
    ''' </summary>
    Private Sub btnAñadirOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirOrden.Click
        Dim FrmBuscador As New dlgBuscadorOrdenes
        FrmBuscador.Owner = Me
        FrmBuscador.Cliente = lbCliente.Text
        FrmBuscador.ShowDialog()
        If FrmBuscador.NOrden <> "" Then
            dgOrdenes.Rows.Add() 'Añadimos línea en blanco
            ' The chosen order fills the last grid row, and its albaranes flag starts checked.
            dgOrdenes.Rows(dgOrdenes.Rows.Count - 1).Cells(cNOrden.Name).Value = FrmBuscador.NOrden
            dgOrdenes.Rows(dgOrdenes.Rows.Count - 1).Cells(cAsunto.Name).Value = FrmBuscador.Asunto
            dgOrdenes.Rows(dgOrdenes.Rows.Count - 1).Cells(cAlbaranes.Name).Value = True
        End If
    End Sub

    ''' <summary>
    ''' Only the first selected row is removed, and only from the grid; dsMant changes at the next
    ''' save.
    ''' </summary>
    Private Sub btnEliminarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarOrden.Click
        If dgOrdenes.SelectedRows.Count > 0 Then
            dgOrdenes.Rows.Remove(dgOrdenes.SelectedRows(0))
        End If
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub TextodgNumeroMantenimientos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Attached and detached at run time by the two handlers below, so it reacts only while a
        ' quantity or price cell is being edited.
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' The grid reuses its editing TextBox, so the handler is detached after each edit;
        ' otherwise every later edit would add another subscription and format the text again for
        ' each one.
        If Not TextodgMantenimientos Is Nothing Then
            RemoveHandler TextodgMantenimientos.TextChanged, AddressOf TextodgNumeroMantenimientos_TextChanged
        End If
    End Sub

    Private Sub dgConceptos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        ' Every data error of the concepts grid is cancelled, whatever cell or context raised it.
        e.Cancel = True
    End Sub

    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' The column is taken from the first selected cell; only the quantity and price columns
        ' get the text handler.
        Select Case dgConceptos.Columns(dgConceptos.SelectedCells(0).ColumnIndex).Name
            Case cCantidad.Name, cPrecio.Name
                TextodgMantenimientos = e.Control
                AddHandler TextodgMantenimientos.TextChanged, AddressOf TextodgNumeroMantenimientos_TextChanged
        End Select
    End Sub

    Private Sub rbPack_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPack.CheckedChanged
        ' The pack panel is visible exactly while the pack option is checked.
        If rbPack.Checked Then
            pPack.Visible = True
        Else
            pPack.Visible = False
        End If
    End Sub

    Private Sub txtHoras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHoras.TextChanged
        ' The box and the value 5 are passed to ModuloComun.FormatoTextBox on every change;
        ' txtHorasAcum passes 6.
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtPrecioHora_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioHora.TextChanged
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtHorasAcum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHorasAcum.TextChanged
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub

    Private Sub btnGuardarDatos_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardarDatos.Click
        ' An index of 0 or below is refused, so the billing code saved later is never negative.
        If cbFacturacion.SelectedIndex <= 0 Then
            MsgBox("Debe indicar el tipo de facturación para poder guardar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtNombreMant.Text = "" Then
            MsgBox("Debe indicar el nombre del mantenimiento para poder guardar.", MsgBoxStyle.Information)
            Exit Sub
        End If
        'Cargamos datos en el dataset de mantenimientos
        GuardarDatosMantenimiento(lbNMantenimiento.Text)
        ' Order matters: the data is saved while nuevoMant still tells new from modified, and only
        ' then is the flag cleared and the list reloaded.
        nuevoMant = False
        HabilitarMantenimiento(False)
        BloquearMant(False)
        TablaMantenimientos.Enabled = True
        CargaTablaMantenimientos()
        ' Clearing the Tag stops the next save from closing the same earlier contract again.
        lbNMantenimiento.Tag = ""
    End Sub

    ''' <summary>
    ''' Cancelling never calls GuardarDatosMantenimiento, so dsMant keeps its rows and only the
    ''' editing state is reset.
    ''' </summary>
    Private Sub btnCancelarDatos_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelarDatos.Click
        HabilitarMantenimiento(False)
        BloquearMant(False)
        TablaMantenimientos.Enabled = True
        nuevoMant = False
        lbNMantenimiento.Tag = ""
        Application.DoEvents()
    End Sub

    '-----------------------------------------------------------------------------
    'Funciones de la tabla de pedidos de salida
    '-----------------------------------------------------------------------------
    Private Sub TablaPedSalida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaPedSalida.DoubleClick
        ' A double click acts as the view button, so both paths run the same code.
        btnVerPedido.PerformClick()
    End Sub

    Private Sub TablaPedSalida_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaPedSalida.SelectedIndexChanged

    End Sub


    '-----------------------------------------------------------------------------------------------
    '     Funciones de la tabla de Albaranes de Salida emitidos al cliente
    '-------------------------------------------------------------------------------------------------
    Private Sub TablaAlbSalida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaAlbSalida.DoubleClick
        btnVerAlbSalida.PerformClick()
    End Sub

    Private Sub TablaAlbSalida_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaAlbSalida.SelectedIndexChanged

    End Sub


    '-----------------------------------------------------------------------------
    'Funciones de la tabla de facturas
    '------------------------------------------------------------------------
    Private Sub TablaFraEmitida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaFraEmitida.DoubleClick
        btnVerFraEmitida.PerformClick()
    End Sub

    Private Sub TablaFraEmitida_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaFraEmitida.SelectedIndexChanged

    End Sub


    Private Sub dtArticulosInicio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtArticulosInicio.ValueChanged
        ' Either date picker rebuilds the article table, so changing both runs
        ' GeneraTablaArticulos twice.
        GeneraTablaArticulos()
    End Sub

    Private Sub dtArticulosFin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtArticulosFin.ValueChanged
        GeneraTablaArticulos()
    End Sub

    Private Sub TablaArticulos_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaArticulos.ColumnClick
        ' All three sortable lists pass the same OrdenarFilas value, so their sort state is
        ' shared.
        OrdenarListView(e.Column, TablaArticulos, OrdenarFilas)
    End Sub

    Private Sub TablaDescuentos_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaDescuentos.ColumnClick
        OrdenarListView(e.Column, TablaDescuentos, OrdenarFilas)
    End Sub

    Private Sub opcionFiltrar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opcionFiltrar.CheckedChanged
        ' The date pickers and their labels are visible only while filtering is on; the tickets
        ' are reloaded only when a client number is set.
        If opcionFiltrar.Checked Then
            dpDesde.Visible = True
            dpHasta.Visible = True
            Label59.Visible = True
            Label60.Visible = True
        Else
            dpDesde.Visible = False
            dpHasta.Visible = False
            Label59.Visible = False
            Label60.Visible = False
        End If
        If lbNCliente.Text <> "" Then CargarTickets(lbNCliente.Text)
    End Sub

    Private Sub txtNTicket_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNTicket.TextChanged
        ' Unlike the other filters, a change of ticket number reloads without checking the client
        ' number.
        CargarTickets(lbNCliente.Text)
    End Sub

    Private Sub dpDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDesde.ValueChanged
        If lbNCliente.Text <> "" Then CargarTickets(lbNCliente.Text)
    End Sub

    Private Sub dpHasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpHasta.ValueChanged
        If lbNCliente.Text <> "" Then CargarTickets(lbNCliente.Text)
    End Sub

    '-------------------------------------------------------------------------
    'Funciones de la tabla de Tickets
    '---------------------------------------------------------------------
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub


    ''' <summary>
    ''' Editing is enabled and the list is locked before the number is chosen, and nuevoMant makes
    ''' the save compute a start-based update date.
    ''' </summary>
    Private Sub btnAñadirMantenimiento_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirMantenimiento.Click
        HabilitarMantenimiento(True)
        LimpiarMantenimiento()
        BloquearMant(True)
        nuevoMant = True
        TablaMantenimientos.Enabled = False
        ' The new number is one more than the highest number currently in memory. Example:
        ' numbers 1, 2 and 5 give contract 6.
        Dim MaxNum As Integer = 0
        For Each R As DataRow In dsMant.MantenimientosClientes.Rows
            ' Deleted rows are skipped because reading their fields throws; Val gives 0 for text
            ' that is not a number, so such numbers never raise the maximum. On an empty table the
            ' first contract is 1.
            If R.RowState <> DataRowState.Deleted AndAlso Val(ExtraeCampo(R.Item("NMantenimiento"), "")) > MaxNum Then MaxNum = Val(ExtraeCampo(R.Item("NMantenimiento"), ""))
        Next
        lbNMantenimiento.Text = MaxNum + 1
    End Sub

    Private Sub BloquearMant(ByVal Activo As Boolean)
        ' Passing True disables the four list buttons while a contract is being edited; False
        ' enables them again.
        btnAñadirMantenimiento.Enabled = Not Activo
        btnModMantenimiento.Enabled = Not Activo
        btnRenovar.Enabled = Not Activo
        btnEliminarMantenimiento.Enabled = Not Activo
    End Sub

    Private Sub btnModMantenimiento_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModMantenimiento.Click

        ' Nothing happens without a selection; nuevoMant stays False, so the save reads the update
        ' date from dtInicio.Tag.
        If TablaMantenimientos.SelectedItems.Count <= 0 Then Exit Sub
        HabilitarMantenimiento(True)
        BloquearMant(True)
        TablaMantenimientos.Enabled = False
        CargaTablaMantenimientos()

    End Sub

    Private Sub btnEliminarMantenimiento_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarMantenimiento.Click

        If TablaMantenimientos.SelectedItems.Count <= 0 Then Exit Sub
        LimpiarMantenimiento()
        ' Rows are removed at once, without confirmation, from MantenimientosClientes; the removal
        ' loop works as in GuardarDatosMantenimiento.
        Dim Vista = New DataView(dsMant.MantenimientosClientes, "NMantenimiento='" & TablaMantenimientos.SelectedItems(0).Text & "'", "", DataViewRowState.CurrentRows)
        While Vista.ToTable.Rows.Count > 0
            dsMant.MantenimientosClientes.RemoveMantenimientosClientesRow(Vista(0).Row)
        End While
        CargaTablaMantenimientos()

    End Sub


    Private Sub cbFacturacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFacturacion.SelectedIndexChanged

        ' Index 5 switches to a pack-only layout. Pack is forced, fixed fee and compensation are
        ' disabled, and the accumulated hours and alert controls are hidden and cleared.
        If cbFacturacion.SelectedIndex = 5 Then
            chCompensable.Checked = False
            chCompensable.Enabled = False

            rbPack.Checked = True
            rbCuotaFija.Enabled = False

            Label51.Visible = False
            txtHorasAcum.Visible = False

            chAvisar.Checked = False
            chAvisar.Visible = False

            pAviso.Visible = False

        Else
            ' Other indexes re-enable and show those controls but leave the pack and checkbox
            ' values as they are; pAviso is shown here even when chAvisar is unchecked.
            chCompensable.Enabled = True

            rbCuotaFija.Enabled = True

            Label51.Visible = True
            txtHorasAcum.Visible = True

            chAvisar.Visible = True

            pAviso.Visible = True

        End If

    End Sub

    Private Sub chAvisar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAvisar.CheckedChanged
        If chAvisar.Checked Then
            pAviso.Visible = True
        Else
            pAviso.Visible = False
        End If
    End Sub

    '------------------------------------------------------------------------------
    'Funciones del TAB Seguimiento de Clientes
    '--------------------------------------------------------------------------------

    Private Sub TablaSeguimiento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaSeguimiento.SelectedIndexChanged
        ' The record index is read from the selected item's Tag; with no selection the detail
        ' panel is cleared.
        If TablaSeguimiento.SelectedItems.Count > 0 Then
            CargarDetalleSeguimiento(lbNCliente.Text, TablaSeguimiento.SelectedItems(0).Tag)
        Else
            LimpiarSeguimiento()
        End If
    End Sub

    Private Sub CargarDetalleSeguimiento(ByVal NCliente As String, ByVal Indice As Integer)
        ' The modify and delete buttons are enabled only when a client number is shown.
        If lbNCliente.Text <> "" Then
            btnModificarRegistro.Enabled = True
            btnEliminarRegistro.Enabled = True
        End If
        'Cargamos el Tab de Seguimiento
        Dim Ds As DataSet
        ' Single quotes in the client number are doubled so the text stays inside the SQL literal.
        ConsultaSQL("SELECT * FROM SeguimientoClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND Indice='" & Indice & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            dtFecha.Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Fecha"), "")
            'Guardamos el índice del bloque en el tag de la fecha
            dtFecha.Tag = TablaSeguimiento.SelectedItems(0).Tag
            txtAsunto.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Asunto"), "")

            'Cargamos en el visor el documento asociado a la acción
            Try
                ' The description is stored as RTF bytes. They are written to temp.rtf in the
                ' program folder, overwriting any earlier copy, and loaded from there; any failure
                ' clears the viewer.
                Dim Bytes As Byte() = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Descripcion"), Nothing)
                If Not IsNothing(Bytes) Then
                    Dim Adjunto As New System.IO.FileStream(Application.StartupPath & "\temp.rtf", IO.FileMode.Create)
                    Adjunto.Write(Bytes, 0, Convert.ToInt32(Bytes.Length))
                    Adjunto.Close()

                    rtbDoc.LoadFile(Application.StartupPath & "\temp.rtf")
                Else
                    rtbDoc.Clear()
                End If
            Catch

                rtbDoc.Clear()
            End Try
        End If

        'Cargamos la tabla de adjuntos
        TablaAdjuntos.Items.Clear()
        ' The same Ds variable is reused for the attachment query, which lists the attachments in
        ' order of their own index.
        ConsultaSQL("SELECT * from AdjuntosSeguimientoClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND IndiceSeguimiento='" & Indice & "' ORDER BY Indice", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            For Each R As DataRow In Ds.Tables(0).Rows
                TablaAdjuntos.Items.Add(ExtraeCampo(R.Item("Nombre"), ""))
                Dim Bytes As Byte() = ExtraeCampo(R.Item("Documento"), Nothing)
                Dim Tam As Integer = 0
                If Not IsNothing(Bytes) Then Tam = Bytes.Length
                ' Each attachment's bytes ride in the item's Tag, so viewing, mailing and saving
                ' need no further query.
                TablaAdjuntos.Items(TablaAdjuntos.Items.Count - 1).Tag = Bytes
            Next
        End If
    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged

    End Sub

    Private Sub btnAñadirAdjunto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirAdjunto.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            Dim NItems As Integer = TablaAdjuntos.Items.Count
            Try
                'Leemos el archivo y lo guardamos en el tag del Item de la tabla
                Dim Lector As System.IO.FileStream
                ' ReadWrite sharing lets a file that another program has open still be read.
                Lector = System.IO.File.Open(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)

                ' Mid is 1-based while LastIndexOf is 0-based, hence the +2. For "C:\a\b.txt", the
                ' last backslash is at 4, so Mid starts at 6 and returns "b.txt"; the length of 6
                ' is longer than the 5 characters left, which Mid allows.
                Dim NombreArchivo As String = Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.LastIndexOf("\") + 2, OpenFileDialog1.FileName.Length - OpenFileDialog1.FileName.LastIndexOf("\"))
                TablaAdjuntos.Items.Add(NombreArchivo)

                ' read the file to a byte array
                Dim Bytes(0 To Lector.Length - 1) As Byte
                ' The array is stored in the Tag before it is filled; Tag holds the same array, so
                ' the Read below fills the attachment's data.
                TablaAdjuntos.Items(TablaAdjuntos.Items.Count - 1).Tag = Bytes
                Lector.Position = 0
                Lector.Read(Bytes, 0, Lector.Length)
                Lector.Close() ' close file reader
            Catch
                ' When the failure comes after the item was added, the new item is removed,
                ' leaving the list as it was.
                If TablaAdjuntos.Items.Count > NItems Then TablaAdjuntos.Items.RemoveAt(NItems)
                MsgBox("No se puede tener acceso al archivo seleccionado", MsgBoxStyle.Information)
            End Try
        End If

    End Sub

    Private Sub btnEliminarAdjunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarAdjunto.Click
        If TablaAdjuntos.SelectedItems.Count > 0 Then
            Dim Resp = MsgBox("¿Desea eliminar el documento " & TablaAdjuntos.SelectedItems(0).Text & " ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
            If Resp = MsgBoxResult.Yes Then
                ' The attachment leaves only the list; no database row is touched here.
                TablaAdjuntos.Items.RemoveAt(TablaAdjuntos.SelectedItems(0).Index)
            End If
        Else
            MsgBox("Debe seleccionar un adjunto para poder eliminarlo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnVerAdjunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAdjunto.Click
        If TablaAdjuntos.SelectedItems.Count > 0 Then
            VerAdjunto()
        Else
            MsgBox("Debe seleccionar un documento para poder visualizarlo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub VerAdjunto()
        Try

            If TablaAdjuntos.SelectedItems.Count > 0 Then
                Dim NombreArchivo As String = TablaAdjuntos.SelectedItems(0).Text
                Dim Bytes As Byte() = TablaAdjuntos.SelectedItems(0).Tag
                ' The file is written under the item's bare name, so it lands in the current
                ' working directory and replaces any file of that name there.
                Dim Adjunto As New System.IO.FileStream(NombreArchivo, IO.FileMode.Create)
                Adjunto.Write(Bytes, 0, Convert.ToInt32(Bytes.Length))
                Adjunto.Close()

                Dim MyProcess As New ProcessStartInfo(NombreArchivo)
                ' Shell execution opens the file with whatever program the system associates with
                ' its extension.
                MyProcess.UseShellExecute = True
                Process.Start(MyProcess)
            End If
        Catch
            MsgBox("No se puede tener acceso al adjunto seleccionado", MsgBoxStyle.Information)
        End Try


    End Sub


    Private Sub btnEnviarCorreo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarCorreo.Click
        'Guardamos los archivos adjuntos en el disco duro y cargamos su ruta en el array pasado al formulario de envio de correo
        Dim ArrayRutas(TablaAdjuntos.SelectedItems.Count - 1) As String
        Dim i As Integer
        For Each Item As ListViewItem In TablaAdjuntos.SelectedItems
            Dim Adjunto As System.IO.FileStream = Nothing
            Try
                ' Files are written to the program folder under their list names, and i counts
                ' those fully written.
                ArrayRutas(i) = Application.StartupPath & "\" & Item.Text
                Dim NombreArchivo As String = ArrayRutas(i)
                Dim Bytes As Byte() = Item.Tag
                Adjunto = New System.IO.FileStream(NombreArchivo, IO.FileMode.Create)
                Adjunto.Write(Bytes, 0, Convert.ToInt32(Bytes.Length))
                Adjunto.Close()
                i += 1
            Catch
                If Not Adjunto Is Nothing Then
                    Try
                        Adjunto.Close()
                    Catch
                    End Try
                    ' A stream that was opened means a file exists on disk, so i is raised to
                    ' include it in the deletion below.
                    i += 1
                End If
                ' Every file written so far is deleted, one Try each, so one failed delete does
                ' not stop the others; then the send is abandoned.
                For j As Integer = 0 To i - 1
                    Try
                        System.IO.File.Delete(ArrayRutas(j))
                    Catch
                    End Try
                Next
                MsgBox("No se puede tener acceso al adjunto " & Item.Text, MsgBoxStyle.Information)
                Exit Sub
            End Try
        Next

        Dim FrmCorreo As New dlgCorreo
        FrmCorreo.Owner = Me
        ' The dialog receives the paths; the files must stay on disk until ShowDialog returns.
        FrmCorreo.Archivos = ArrayRutas
        FrmCorreo.ShowDialog()

        'Borramos los archivos adjuntos del disco duro
        Try
            ' The paths are rebuilt from the item texts. One Try wraps the whole loop, so the
            ' first failed delete ends the cleanup.
            For Each Item As ListViewItem In TablaAdjuntos.SelectedItems
                System.IO.File.Delete(Application.StartupPath & "\" & Item.Text)
            Next
        Catch
        End Try
    End Sub

    Private Sub btnNuevoRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoRegistro.Click
        HabilitarSeguimiento(True)
        LimpiarSeguimiento()
        ' ModificarSeguimiento is False for a new record and True for an edit, and
        ' GuardarSeguimiento reads that state when it runs.
        ModificarSeguimiento = False
    End Sub

    Private Sub btnModificarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarRegistro.Click
        HabilitarSeguimiento(True)
        ModificarSeguimiento = True
    End Sub

    Private Sub btnGuardarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarRegistro.Click
        ' Editing is turned off before GuardarSeguimiento runs, so the controls are locked during
        ' the save.
        HabilitarSeguimiento(False)
        GuardarSeguimiento()
    End Sub



End Class
