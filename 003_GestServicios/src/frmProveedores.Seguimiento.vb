' Keeps a follow-up history for each supplier on the supplier form: every entry has a date, a
' subject, a rich-text description stored as bytes, and a list of attached files.
' CargarDetalleSeguimiento fills the controls from one stored entry and keeps each attachment's
' bytes in its ListViewItem.Tag, where the view, send and save code read them back.
' HabilitarSeguimiento switches between browsing and editing, and the ModificarSeguimiento flag
' set by the New and Modify buttons decides whether GuardarSeguimiento takes a fresh index or
' reuses the one kept in dtFecha.Tag. The description passes through a temp.rtf file in the
' application folder both when loading and when saving. The remaining handlers format the text in
' rtbDoc from the menu and the toolbar.
#Region "Imports"
Imports System.Data.SqlClient
#End Region

Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

#Region "Historico de seguimientos"

    ''' <summary>
    ''' Shows one stored entry of the supplier given by NProveedor and Indice, then replaces the
    ''' attachment list with that entry's attachments; the same Datos variable receives both query
    ''' results.
    ''' </summary>
    Private Sub CargarDetalleSeguimiento(ByVal NProveedor As String, ByVal Indice As Integer)
        Dim Datos As DataSet
        Dim Fila As DataRow
        Dim Contenido() As Byte
        Dim f As IO.FileStream
        ' Modify and delete are enabled only when a supplier number is shown on the form.
        If lbNProveedor.Text <> "" Then
            btnModificarRegistro.Enabled = True
            btnEliminarRegistro.Enabled = True
        End If

        ' Single quotes in the supplier number are doubled so the text literal stays closed; the
        ' integer Indice is also compared as a quoted literal.
        ConsultaSQL("SELECT * FROM SeguimientoProveedores WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "' AND Indice='" & Indice & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            ' Only the first returned row is used.
            dtFecha.Value = CDate(ExtraeCampo(Datos.Tables(0).Rows(0).Item("Fecha"), ""))
            ' The tag comes from the selected history row, not from the Indice argument, so a row
            ' of TablaSeguimiento must be selected when this runs. GuardarSeguimiento and the undo
            ' button later read this tag as the entry index in edit mode.
            dtFecha.Tag = TablaSeguimiento.SelectedItems(0).Tag
            txtAsunto.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Asunto"), "")
            Try
                ' The description bytes are written over temp.rtf and loaded from there; a failed
                ' conversion, write or load clears the editor instead of raising an error.
                Contenido = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Descripcion"), Nothing)
                If Not IsNothing(Contenido) Then
                    f = New IO.FileStream(Application.StartupPath & "\temp.rtf", IO.FileMode.Create)
                    f.Write(Contenido, 0, Convert.ToInt32(Contenido.Length))
                    f.Close()
                    rtbDoc.LoadFile(Application.StartupPath & "\temp.rtf")
                Else
                    rtbDoc.Clear()
                End If
            Catch
                rtbDoc.Clear()
            End Try
        End If

        ' The list is cleared even when no entry was found, so attachments of an earlier entry
        ' never stay on screen.
        TablaAdjuntos.Items.Clear()
        ' Ordering by Indice gives back the list order that GuardarSeguimiento numbered from 0
        ' when it saved.
        ConsultaSQL("SELECT * from AdjuntosSeguimientoProveedores WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "' AND IndiceSeguimiento='" & Indice & "' ORDER BY Indice", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            For Each Fila In Datos.Tables(0).Rows
                TablaAdjuntos.Items.Add(ExtraeCampo(Fila.Item("Nombre"), ""))
                ' The bytes are kept in the item's Tag; VerAdjunto, the send handler and
                ' GuardarSeguimiento all read attachment content from there.
                Dim Contenido2() As Byte = ExtraeCampo(Fila.Item("Documento"), "")
                Dim longitud As Integer = Contenido2.Length
                TablaAdjuntos.Items(TablaAdjuntos.Items.Count - 1).Tag = Contenido2
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds a file from disk to the attachment list with its whole content loaded into memory;
    ''' nothing reaches the database until the entry is saved.
    ''' </summary>
    Private Sub btnAñadirAdjunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirAdjunto.Click
        Dim Nombre As String
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            Try
                Dim fs As IO.FileStream
                ' FileShare.ReadWrite lets the file be read even while another program holds it
                ' open for writing.
                fs = IO.File.Open(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                ' Takes the text after the last backslash: LastIndexOf is 0-based and Mid is
                ' 1-based, hence +2. For "C:\a\b.txt" the slash is at 4, Mid starts at 6 and
                ' returns "b.txt"; the length argument 6 runs past the end, and Mid stops there.
                Nombre = Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.LastIndexOf("\") + 2, OpenFileDialog1.FileName.Length - OpenFileDialog1.FileName.LastIndexOf("\"))
                TablaAdjuntos.Items.Add(Nombre)

                ' An upper bound of Length - 1 gives exactly Length bytes; an empty file gives
                ' bound -1, an empty array.
                Dim binaryData(fs.Length - 1) As Byte
                ' The Tag takes the array before it is filled; since it holds the same array
                ' object, the Read below fills the bytes the item keeps.
                TablaAdjuntos.Items(TablaAdjuntos.Items.Count - 1).Tag = binaryData
                fs.Position = 0
                fs.Read(binaryData, 0, CInt(fs.Length))
                fs.Close()
            Catch
                MsgBox("No se puede tener acceso al archivo seleccionado", MsgBoxStyle.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Removes the attachment only from the list; the database changes at save time, when
    ''' GuardarSeguimiento deletes and rewrites every attachment of the entry.
    ''' </summary>
    Private Sub btnEliminarAdjunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarAdjunto.Click
        If TablaAdjuntos.SelectedItems.Count > 0 Then
            Dim Clicked As Object
            Clicked = MsgBox("¿Desea eliminar el documento " & TablaAdjuntos.SelectedItems(0).Text & " ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
            If Clicked = MsgBoxResult.Yes Then TablaAdjuntos.Items.RemoveAt(TablaAdjuntos.SelectedItems(0).Index)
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
    ''' <summary>
    ''' Writes the selected attachment to a file named after the item and opens it through the
    ''' shell, so the program associated with its extension shows it.
    ''' </summary>
    Private Sub VerAdjunto()
        Try
            If Me.TablaAdjuntos.SelectedItems.Count > 0 Then
                ' GetFileName drops any folder part of the item text, and the bare name makes the
                ' file land in the process's current directory.
                Dim Nombre As String = IO.Path.GetFileName(Me.TablaAdjuntos.SelectedItems(0).Text)
                Dim Contenido() As Byte = Me.TablaAdjuntos.SelectedItems(0).Tag
                Dim myProcessStartInfo As ProcessStartInfo
                Dim f As IO.FileStream
                ' FileMode.Create overwrites a file of the same name left by an earlier view.
                f = New IO.FileStream(Nombre, IO.FileMode.Create)
                f.Write(Contenido, 0, Convert.ToInt32(Contenido.Length))
                f.Close()
                myProcessStartInfo = New ProcessStartInfo(Nombre)
                myProcessStartInfo.UseShellExecute = True
                Process.Start(myProcessStartInfo)
            End If
        Catch
            MsgBox("No se puede tener acceso al adjunto seleccionado", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every selected attachment into the application folder and passes their paths to the
    ''' mail dialog, then deletes them once the dialog closes.
    ''' </summary>
    Private Sub btnEnviarCorreo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarCorreo.Click
        Dim Elemento As ListViewItem
        ' The array has one slot per selected item; with nothing selected its bound is -1 and an
        ' empty list reaches the dialog.
        Dim Archivos(TablaAdjuntos.SelectedItems.Count - 1) As String
        Dim Contenido() As Byte
        Dim f As IO.FileStream
        Dim Nombre As String
        Dim i As Integer
        Try
            For Each Elemento In TablaAdjuntos.SelectedItems
                Archivos(i) = Application.StartupPath & "\" & IO.Path.GetFileName(Elemento.Text)
                Nombre = Archivos(i)
                Contenido = Elemento.Tag
                f = New IO.FileStream(Nombre, IO.FileMode.Create)
                f.Write(Contenido, 0, Convert.ToInt32(Contenido.Length))
                f.Close()
                i += 1
            Next
        Catch
            ' Elemento still refers to the item whose write failed, so the message names it; the
            ' dialog is not opened in that case.
            MsgBox("No se puede tener acceso al adjunto " & Elemento.Text, MsgBoxStyle.Information)
            Exit Sub
        End Try

        Dim dlg As New dlgCorreo
        dlg.Owner = Me
        dlg.Archivos = Archivos
        ' ShowDialog is modal, so the files stay on disk for as long as the mail dialog is open.
        dlg.ShowDialog()
        ' The paths are rebuilt from the item names as above; errors while deleting are ignored.
        Try
            For Each Elemento In TablaAdjuntos.SelectedItems
                IO.File.Delete(Application.StartupPath & "\" & IO.Path.GetFileName(Elemento.Text))
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True puts the follow-up section in edit mode: save, undo, editors, attachment add and remove
    ''' and the formatting bar and menu turn on, while new, modify, delete and the history list turn
    ''' off, so the selected entry cannot change during an edit. False does the reverse.
    ''' </summary>
    Private Sub HabilitarSeguimiento(ByVal activo As Boolean)
        Me.btnNuevoRegistro.Enabled = Not activo
        Me.btnModificarRegistro.Enabled = Not activo
        Me.btnGuardarRegistro.Enabled = activo
        Me.btnDeshacerRegistro.Enabled = activo
        Me.btnEliminarRegistro.Enabled = Not activo
        Me.dtFecha.Enabled = activo
        Me.txtAsunto.ReadOnly = Not activo
        Me.rtbDoc.ReadOnly = Not activo
        ' The background is set to white only when editing starts; switching back does not change
        ' it.
        If activo Then Me.rtbDoc.BackColor = Color.White
        Me.btnAñadirAdjunto.Enabled = activo
        Me.btnEliminarAdjunto.Enabled = activo
        Me.TablaSeguimiento.Enabled = Not activo
        Me.BarraDocumento.Enabled = activo
        Me.MenuDocumento.Enabled = activo
    End Sub

    ''' <summary>
    ''' Starts a blank entry; clearing the flag makes the save assign a new index.
    ''' </summary>
    Private Sub btnNuevoRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoRegistro.Click
        HabilitarSeguimiento(True)
        LimpiarSeguimiento()
        ModificarSeguimiento = False
    End Sub

    ''' <summary>
    ''' Keeps the loaded contents for editing; the flag makes the save reuse the index in
    ''' dtFecha.Tag.
    ''' </summary>
    Private Sub btnModificarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarRegistro.Click
        HabilitarSeguimiento(True)
        ModificarSeguimiento = True
    End Sub

    ''' <summary>
    ''' The controls are locked before saving, so if GuardarSeguimiento throws, the form is already
    ''' back in browse mode.
    ''' </summary>
    Private Sub btnGuardarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarRegistro.Click
        HabilitarSeguimiento(False)
        GuardarSeguimiento()
    End Sub

    ''' <summary>
    ''' Returns the next free entry index for the supplier, the largest stored Indice plus 1, e.g.
    ''' stored indexes 1, 2 and 5 give 6; a maximum read as 0 gives 1. Callers pass
    ''' lbNProveedor.Text, which is converted to Integer at the call.
    ''' </summary>
    Private Function AsignarCodigoHistorico(ByVal NProveedor As Integer) As Integer
        Dim Datos As DataSet
        ConsultaSQL("SELECT MAX(Indice) as Maximo FROM SeguimientoProveedores WHERE NProveedor='" & NProveedor & "'", Datos)
        ' The default argument is 0 when the maximum is compared and "" when it is added to.
        If ExtraeCampo(Datos.Tables(0).Rows(0).Item(0), 0) = 0 Then Return 1 Else Return ExtraeCampo(Datos.Tables(0).Rows(0).Item(0), "") + 1
    End Function

    ''' <summary>
    ''' Stores the entry being edited, first the entry row and then the full attachment list, each
    ''' step in its own transaction, and finally reloads the history list.
    ''' </summary>
    Private Sub GuardarSeguimiento()
        Dim IndiceAdjunto As Integer
        Dim Consulta As String
        Dim Comando As SqlCommand
        Dim ComandoSeguimiento As SqlCommand = Conexion.CreateCommand()
        Dim Elemento As ListViewItem
        Dim Contenido() As Byte
        Dim TamañoRTB As Integer
        Dim Indice As Integer
        Dim NCliente_ As SqlClient.SqlParameter
        Dim Indice_ As SqlClient.SqlParameter
        Dim Fecha_ As SqlClient.SqlParameter
        Dim Asunto_ As SqlClient.SqlParameter
        Dim RTB_ As SqlClient.SqlParameter

        ' New entries get the next free index; edited entries keep the index loaded into
        ' dtFecha.Tag.
        If Not ModificarSeguimiento Then
            Indice = AsignarCodigoHistorico(lbNProveedor.Text)
        Else
            Indice = dtFecha.Tag
        End If

        'Cargar Rich Textbox en un Array de bytes para almacenar en la base de datos
        rtbDoc.SaveFile(Application.StartupPath & "\temp.rtf")
        Dim f As System.IO.FileStream
        ' The saved RTF file is read back in full to get the bytes for the Descripcion column.
        f = System.IO.File.Open(Application.StartupPath & "\temp.rtf", IO.FileMode.Open)
        Dim BinaryData(f.Length - 1) As Byte
        f.Position = 0
        f.Read(BinaryData, 0, CInt(f.Length))
        f.Close()

        Comando = Conexion.CreateCommand()
        ' The @NCliente parameter carries the supplier number into the NProveedor column.
        Consulta = "INSERT INTO SeguimientoProveedores (NProveedor,Indice,Fecha,Asunto,Descripcion) VALUES (@NCliente,@Indice,@Fecha,@Asunto,@Descripcion)"
        NCliente_ = New SqlClient.SqlParameter("@NCliente", SqlDbType.Int)
        Indice_ = New SqlClient.SqlParameter("@Indice", SqlDbType.Int)
        Fecha_ = New SqlClient.SqlParameter("@Fecha", SqlDbType.DateTime)
        Asunto_ = New SqlClient.SqlParameter("@Asunto", SqlDbType.Char)
        RTB_ = New SqlClient.SqlParameter("@Descripcion", SqlDbType.Image)
        ' The label text goes into an Int parameter and is converted when the command runs.
        NCliente_.Value = lbNProveedor.Text
        Indice_.Value = Indice
        Fecha_.Value = dtFecha.Value
        Asunto_.Value = txtAsunto.Text
        Contenido = BinaryData
        TamañoRTB = Contenido.Length
        RTB_.Value = Contenido
        ' Only ComandoSeguimiento executes here; it runs both the delete and the insert, so its
        ' parameters are added once before either.
        ComandoSeguimiento.Parameters.Add(NCliente_)
        ComandoSeguimiento.Parameters.Add(Indice_)
        ComandoSeguimiento.Parameters.Add(Fecha_)
        ComandoSeguimiento.Parameters.Add(Asunto_)
        ComandoSeguimiento.Parameters.Add(RTB_)
        ' The connection is opened and closed around each transaction. SqlConnection.Open throws if
        ' the connection is already open, so Conexion must be closed when this runs.
        Conexion.Open()
        Try
            ' In edit mode the old row is deleted in the same transaction as the insert, so it
            ' is kept unless the insert succeeds.
            ComandoSeguimiento.Transaction = Conexion.BeginTransaction()
            ' An edit is stored as a delete of the old row followed by an insert with the same
            ' index, not as an UPDATE.
            If ModificarSeguimiento Then
                ComandoSeguimiento.CommandText = "DELETE SeguimientoProveedores WHERE NProveedor='" & Replace(lbNProveedor.Text, "'", "''") & "' AND Indice='" & Indice & "'"
                ComandoSeguimiento.ExecuteNonQuery()
            End If
            ComandoSeguimiento.CommandText = Consulta
            ComandoSeguimiento.ExecuteNonQuery()
            ComandoSeguimiento.Transaction.Commit()
        Finally
            ' Clearing the transaction and parameters lets the same command be reused for the
            ' attachments. If Commit was not reached, closing the connection rolls back the open
            ' transaction.
            ComandoSeguimiento.Transaction = Nothing
            ComandoSeguimiento.Parameters.Clear()
            Conexion.Close()
        End Try

        ' The attachments' delete and inserts run in one transaction, so the stored attachments
        ' are kept unless the whole list is written.
        Conexion.Open()
        Try
        ' Every stored attachment of the entry is removed and then the current list is inserted
        ' again, so the database ends up matching the list exactly.
        ComandoSeguimiento.Transaction = Conexion.BeginTransaction()
        ComandoSeguimiento.CommandText = "DELETE AdjuntosSeguimientoProveedores WHERE NProveedor='" & Replace(lbNProveedor.Text, "'", "''") & "' AND IndiceSeguimiento='" & Indice & "'"
        ComandoSeguimiento.ExecuteNonQuery()
        ' IndiceAdjunto starts at 0, so attachments are numbered 0, 1, 2 in list order;
        ' CargarDetalleSeguimiento reads them back in that order.
        For Each Elemento In TablaAdjuntos.Items
            Comando = Conexion.CreateCommand()
            Consulta = "INSERT INTO AdjuntosSeguimientoProveedores (NProveedor,IndiceSeguimiento,Indice,Nombre,Documento) VALUES (@NCliente,@IndiceSeguimiento,@Indice,@Nombre,@Documento)"
            NCliente_ = New SqlClient.SqlParameter("@NCliente", SqlDbType.Int)
            Indice_ = New SqlClient.SqlParameter("@IndiceSeguimiento", SqlDbType.Int)
            ' The Fecha_ variable is reused here for the attachment's own @Indice.
            Fecha_ = New SqlClient.SqlParameter("@Indice", SqlDbType.Int)
            Asunto_ = New SqlClient.SqlParameter("@Nombre", SqlDbType.Char)
            RTB_ = New SqlClient.SqlParameter("@Documento", SqlDbType.Image)
            NCliente_.Value = lbNProveedor.Text
            Indice_.Value = Indice
            Fecha_.Value = IndiceAdjunto
            Asunto_.Value = Elemento.Text
            ' The bytes come from the Tag, set either when the attachment was loaded or when it
            ' was added from disk.
            Contenido = Elemento.Tag
            TamañoRTB = Contenido.Length
            RTB_.Value = Contenido
            ComandoSeguimiento.Parameters.Add(NCliente_)
            ComandoSeguimiento.Parameters.Add(Indice_)
            ComandoSeguimiento.Parameters.Add(Fecha_)
            ComandoSeguimiento.Parameters.Add(Asunto_)
            ComandoSeguimiento.Parameters.Add(RTB_)
            ComandoSeguimiento.CommandText = Consulta
            ComandoSeguimiento.ExecuteNonQuery()
            ' Parameters are cleared after each insert so the next item's parameters of the same
            ' names are not added a second time.
            ComandoSeguimiento.Parameters.Clear()
            IndiceAdjunto += 1
        Next
        ComandoSeguimiento.Transaction.Commit()
        Finally
            ComandoSeguimiento.Transaction = Nothing
            ComandoSeguimiento.Parameters.Clear()
            Conexion.Close()
        End Try

        'Cargar Tabla de Seguimiento
        CargarSeguimiento(lbNProveedor.Text)
    End Sub

    ''' <summary>
    ''' Ends editing without saving: an edited entry is reloaded from the database using the index
    ''' in dtFecha.Tag, and a new one is cleared.
    ''' </summary>
    Private Sub btnDeshacerRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeshacerRegistro.Click
        HabilitarSeguimiento(False)
        If ModificarSeguimiento Then
            CargarDetalleSeguimiento(lbNProveedor.Text, dtFecha.Tag)
        Else
            LimpiarSeguimiento()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected entry and its attachments, using the row's Tag as the index, then
    ''' refreshes the list and clears the editors.
    ''' </summary>
    Private Sub btnEliminarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarRegistro.Click
        If TablaSeguimiento.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("¿Desea eliminar el registro actual?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' The two deletes run as separate calls outside any shared transaction.
        EjecutaSQL("DELETE SeguimientoProveedores WHERE NProveedor='" & Replace(lbNProveedor.Text, "'", "''") & "' AND Indice='" & TablaSeguimiento.SelectedItems(0).Tag & "'")
        EjecutaSQL("DELETE AdjuntosSeguimientoProveedores WHERE NProveedor='" & Replace(lbNProveedor.Text, "'", "''") & "' AND IndiceSeguimiento='" & TablaSeguimiento.SelectedItems(0).Tag & "'")
        CargarSeguimiento(lbNProveedor.Text)
        LimpiarSeguimiento()
    End Sub

    ''' <summary>
    ''' Lets the user pick a font for the selection, starting from the selection's current font.
    ''' </summary>
    Private Sub tbrFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrFont.Click
        ' SelectionFont is Nothing when the selection mixes several fonts, and the dialog then
        ' opens without a preset font.
        If Not rtbDoc.SelectionFont Is Nothing Then
            FontDialog1.Font = rtbDoc.SelectionFont
        Else
            FontDialog1.Font = Nothing
        End If

        FontDialog1.ShowApply = True

        ' Only the OK result changes the selection's font.
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            rtbDoc.SelectionFont = FontDialog1.Font
        End If
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        ' The CanUndo check makes the command do nothing when there is nothing to undo; the redo
        ' below works the same way.
        If rtbDoc.CanUndo Then
            rtbDoc.Undo()
        End If
    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        If rtbDoc.CanRedo Then
            rtbDoc.Redo()
        End If
    End Sub

    ''' <summary>
    ''' The clipboard commands below each show their own message if the RichTextBox call throws.
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        Try
            rtbDoc.SelectAll()
        Catch ex As Exception
            MsgBox("No es posible seleccionar todo el contenido del documento.", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem24.Click
        Try
            rtbDoc.Copy()
        Catch ex As Exception
            MsgBox("No es posible copiar al portapapeles el contenido del documento.", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem25.Click
        Try
            rtbDoc.Cut()
        Catch ex As Exception
            MsgBox("No es posible cortar al portapapeles contenido del documento.", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem26.Click
        Try
            rtbDoc.Paste()
        Catch ex As Exception
            MsgBox("No es posible pegar al documento el contenido del portapapeles.", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a picture by placing it on the clipboard and pasting it into the document as a
    ''' bitmap, so the clipboard's previous contents are replaced.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem27.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Insertar Imagen"
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName = "" Then Exit Sub

        Try
            Dim strPath As String = OpenFileDialog1.FileName
            Using imgFromFile As Image = Image.FromFile(strPath)
                ' True keeps the image on the clipboard after the program exits.
                Clipboard.SetDataObject(imgFromFile, True)
                Dim dataFormat As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
                ' The paste runs only if the control accepts bitmap data; the Using block disposes
                ' the image once it has been pasted.
                If rtbDoc.CanPaste(dataFormat) Then rtbDoc.Paste(dataFormat)
            End Using
        Catch ex As Exception
            MsgBox("No se ha podido insertar la imagen", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The same font choice as the toolbar's font button, reached from the menu.
    ''' </summary>
    Private Sub ToolStripMenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            FontDialog1.Font = rtbDoc.SelectionFont
        Else
            FontDialog1.Font = Nothing
        End If

        FontDialog1.ShowApply = True

        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            rtbDoc.SelectionFont = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens with the control's overall text colour, not the selection's, and the chosen
    ''' colour is applied only to the selection.
    ''' </summary>
    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        ColorDialog1.Color = rtbDoc.ForeColor

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            rtbDoc.SelectionColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Toggles bold on the selection. The new font carries just one style, so other styles are
    ''' dropped: a bold italic selection becomes regular, and an italic one becomes bold only. The
    ''' italic and underline toggles work the same way.
    ''' </summary>
    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbDoc.SelectionFont.Bold = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Bold
            End If

            rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    Private Sub ToolStripMenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem32.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbDoc.SelectionFont.Italic = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Italic
            End If

            rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbDoc.SelectionFont.Underline = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Underline
            End If

            rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    ''' <summary>
    ''' Clears bold, italic and underline at once, keeping the font family and size.
    ''' </summary>
    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            newFontStyle = FontStyle.Regular

            rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    ''' <summary>
    ''' Sets the selection's left indent in pixels; this and the next four items offer 0, 5, 10, 15
    ''' and 20.
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem38.Click
        rtbDoc.SelectionIndent = 0
    End Sub

    Private Sub ToolStripMenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39.Click
        rtbDoc.SelectionIndent = 5
    End Sub

    Private Sub ToolStripMenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem40.Click
        rtbDoc.SelectionIndent = 10
    End Sub

    Private Sub ToolStripMenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem41.Click
        rtbDoc.SelectionIndent = 15
    End Sub

    Private Sub ToolStripMenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem42.Click
        rtbDoc.SelectionIndent = 20
    End Sub

    ''' <summary>
    ''' The alignment menu items and the toolbar buttons below set the same three alignments on the
    ''' selected paragraphs.
    ''' </summary>
    Private Sub ToolStripMenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem44.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub ToolStripMenuItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem45.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub ToolStripMenuItem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem46.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    Private Sub tbrLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrLeft.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub tbrCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrCenter.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub tbrRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrRight.Click
        rtbDoc.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' The toolbar buttons repeat the menu's bold, italic and underline toggles and also replace
    ''' the whole style of the selection.
    ''' </summary>
    Private Sub tbrBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrBold.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbDoc.SelectionFont.Bold = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Bold
            End If

            rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    Private Sub tbrItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrItalic.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbDoc.SelectionFont.Italic = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Italic
            End If

            rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    Private Sub tbrUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrUnderline.Click
        If Not rtbDoc.SelectionFont Is Nothing Then
            Dim currentFont As System.Drawing.Font = rtbDoc.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbDoc.SelectionFont.Underline = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Underline
            End If

            rtbDoc.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

#End Region

End Class
