' Keeps a client's follow-up notes and the other client tabs working. A note is a rich-text
' document with attachments, stored as a row of SeguimientoClientes plus rows of
' AdjuntosSeguimientoClientes keyed by client number and note index. ModificarSeguimiento decides
' whether saving creates a new index through AsignarCodigoHistorico or reuses the index read from
' dtFecha.Tag. HabilitarSeguimiento switches the controls between browsing and editing, and the
' many toolbar and menu handlers format the text in rtbDoc. The rest renews BONO maintenances,
' opens tickets and repairs, checks credit risk, marks a bank account and fills the repairs list
' with colour codes.
Imports GestServicios.ModuloComun
Imports GestServicios.ModuloCorreo
Imports System.data.sqlclient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports TextBoxConFormatoVB
Imports GarreTo
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

#Region "Seguimiento cliente"
    ''' <summary>
    ''' Saves the note currently on screen in two separate transactions on the shared Conexion:
    ''' first the note row, then the full attachment list. The two commit independently, so a
    ''' failure while writing attachments leaves the note row already committed. No Catch is
    ''' present: an exception leaves through Finally, which closes the connection and so discards
    ''' the uncommitted transaction. On success the note list is reloaded from the database.
    ''' </summary>
    Private Sub GuardarSeguimiento()

        ' One command object serves every statement below; its parameters are cleared between uses
        ' so each statement sees only its own five.
        Dim comando As SqlClient.SqlCommand = Conexion.CreateCommand()
        Dim sentenciaSQL As String
        Dim Param1 As SqlParameter
        Dim Param2 As SqlParameter
        Dim Param3 As SqlParameter
        Dim Param4 As SqlParameter
        Dim Param5 As SqlParameter

        Dim Archivo As FileStream
        Dim binario() As Byte
        Dim datos() As Byte
        Dim longitud As Integer

        Dim ContDoc As Integer = 0
        Dim lstAdjunto As ListViewItem
        Dim CodHistorico As Integer

        ' A new note takes the next free index for the client, while an edited note keeps its
        ' index so the delete-and-insert below replaces the same row.
        If ModificarSeguimiento = False Then
            ' The label text is passed to an Integer parameter through implicit conversion, so a
            ' non-numeric client number throws here.
            CodHistorico = AsignarCodigoHistorico(lbNCliente.Text)
        Else
            CodHistorico = dtFecha.Tag
        End If

        'Cargamos el rtb en un fichero temporal para su copia en la BD.
        rtbDoc.SaveFile(Application.StartupPath & "\temp.rtf")

        'Leemos los datos del archivo temporal y los guardamos en datos binarios (un array de bytes)
        Archivo = File.Open(Application.StartupPath & "\temp.rtf", FileMode.Open)
        ' The buffer is sized to the whole file; an empty file gives ReDim to -1, which is an
        ' empty array.
        ReDim binario((Archivo.Length) - 1)
        Archivo.Position = 0
        Archivo.Read(binario, 0, CInt(Archivo.Length))
        Archivo.Close()

        'guardamos los datos en tabla Histórico de Clientes
        sentenciaSQL = "INSERT INTO SeguimientoClientes (NCliente,Indice,Fecha,Asunto,Descripcion) VALUES (@NCliente,@Indice,@Fecha,@Asunto,@Descripcion)"
        ' The client number, index and date are typed; the subject goes as Char and the RTF bytes
        ' as Image.
        Param1 = New SqlParameter("@NCliente", SqlDbType.Int)
        Param2 = New SqlParameter("@Indice", SqlDbType.Int)
        Param3 = New SqlParameter("@Fecha", SqlDbType.DateTime)
        Param4 = New SqlParameter("@Asunto", SqlDbType.Char)
        Param5 = New SqlParameter("@Descripcion", SqlDbType.Image)


        ' The label text is converted to Int when the command runs, not here.
        Param1.Value = lbNCliente.Text
        Param2.Value = CodHistorico
        Param3.Value = dtFecha.Value
        Param4.Value = txtAsunto.Text
        datos = binario
        longitud = datos.Length
        Param5.Value = datos


        ' The parameters stay attached during the optional DELETE too; that statement references
        ' none of them.
        comando.Parameters.Add(Param1)
        comando.Parameters.Add(Param2)
        comando.Parameters.Add(Param3)
        comando.Parameters.Add(Param4)
        comando.Parameters.Add(Param5)

        ' The shared connection is opened and closed around each transaction; it must be closed on
        ' entry or Open throws InvalidOperationException.
        Conexion.Open()
        Try
            ' In edit mode the old row is deleted in the same transaction as the insert, so it
            ' is kept unless the insert succeeds.
            comando.Transaction = Conexion.BeginTransaction()
            If ModificarSeguimiento Then
                ' The index is an Integer, so only the client number needs its quotes doubled.
                comando.CommandText = "DELETE SeguimientoClientes WHERE NCliente='" & lbNCliente.Text.Replace("'", "''") & "' AND Indice='" & CodHistorico & "'"
                comando.ExecuteNonQuery()
            End If
            comando.CommandText = sentenciaSQL
            comando.ExecuteNonQuery()
            comando.Transaction.Commit()
        Finally
            comando.Transaction = Nothing
            ' Clearing here guarantees the attachment block starts with an empty parameter
            ' collection even after a failure.
            comando.Parameters.Clear()
            Conexion.Close()
        End Try

        ' All attachments of this note are removed first, so the list on screen becomes the
        ' complete set stored in the database. The delete and the inserts run in one transaction,
        ' so the stored attachments are kept unless the whole list is written.
        Conexion.Open()
        Try
        comando.Transaction = Conexion.BeginTransaction()
        comando.CommandText = "DELETE AdjuntosSeguimientoClientes WHERE NCliente='" & lbNCliente.Text.Replace("'", "''") & "' AND IndiceSeguimiento='" & CodHistorico & "'"
        comando.ExecuteNonQuery()

        ' ContDoc renumbers attachments from 0 in list order on every save, e.g. three rows in the
        ' list are stored as 0, 1 and 2 whatever their earlier indices were.
        For Each lstAdjunto In TablaAdjuntos.Items
            sentenciaSQL = "INSERT INTO AdjuntosSeguimientoClientes (NCliente,IndiceSeguimiento,Indice,Nombre,Documento) VALUES (@NCliente,@IndiceSeguimiento,@Indice,@Nombre,@Documento)"
            Param1 = New SqlParameter("@NCliente", SqlDbType.Int)
            Param2 = New SqlParameter("@IndiceSeguimiento", SqlDbType.Int)
            Param3 = New SqlParameter("@Indice", SqlDbType.Int)
            Param4 = New SqlParameter("@Nombre", SqlDbType.Char)
            Param5 = New SqlParameter("@Documento", SqlDbType.Image)
            Param1.Value = lbNCliente.Text
            Param2.Value = CodHistorico
            Param3.Value = ContDoc
            Param4.Value = lstAdjunto.Text
            ' Each list item's Tag must hold the file contents as a Byte array; any other type
            ' makes CType throw and the attachment transaction is discarded.
            datos = CType(lstAdjunto.Tag, Byte())
            longitud = datos.Length
            Param5.Value = datos
            comando.Parameters.Add(Param1)
            comando.Parameters.Add(Param2)
            comando.Parameters.Add(Param3)
            comando.Parameters.Add(Param4)
            comando.Parameters.Add(Param5)
            comando.CommandText = sentenciaSQL
            comando.ExecuteNonQuery()
            ' Cleared per iteration so the next insert does not carry duplicate parameter names.
            comando.Parameters.Clear()
            ContDoc += 1
        Next
        comando.Transaction.Commit()
        Finally
            comando.Transaction = Nothing
            comando.Parameters.Clear()
            Conexion.Close()
        End Try

        ' Reloads the note list so a newly created index appears; CInt throws on a non-numeric
        ' client number.
        CargarSeguimiento(CInt(lbNCliente.Text))

    End Sub

    ''' <summary>
    ''' Returns one past the highest stored index for the client, e.g. indices 1, 2 and 4 give 5. If
    ''' the maximum reads as 0, the first index 1 is returned.
    ''' </summary>
    Private Function AsignarCodigoHistorico(ByVal NCliente As Integer) As Integer
        Dim Ds As DataSet

        ConsultaSQL("SELECT MAX(Indice) as Maximo FROM SeguimientoClientes WHERE NCliente='" & NCliente & "'", Ds)

        If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), 0) = 0 Then
            Return 1
        Else
            ' ExtraeCampo returns the value with a string default here; adding 1 forces a numeric
            ' conversion under late binding, and the return converts the result to Integer.
            Return ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") + 1
        End If
    End Function

    ''' <summary>
    ''' Leaves edit mode, then restores the stored note when editing an existing one, or blanks the
    ''' fields when a new note was being written.
    ''' </summary>
    Private Sub btnDeshacerRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeshacerRegistro.Click
        HabilitarSeguimiento(False)
        If ModificarSeguimiento = True Then
            CargarDetalleSeguimiento(lbNCliente.Text, dtFecha.Tag)
        Else
            LimpiarSeguimiento()
        End If
    End Sub

    ''' <summary>
    ''' activo True enables saving, undo, text editing, attachments and formatting, and disables the
    ''' note list plus new, modify and delete, so the selected note cannot change mid-edit. False
    ''' reverses each setting. The background is set to white only when enabling; disabling leaves
    ''' the current colour.
    ''' </summary>
    Private Sub HabilitarSeguimiento(ByVal activo As Boolean)
        btnNuevoRegistro.Enabled = Not activo
        btnModificarRegistro.Enabled = Not activo
        btnGuardarRegistro.Enabled = activo
        btnDeshacerRegistro.Enabled = activo
        btnEliminarRegistro.Enabled = Not activo
        dtFecha.Enabled = activo
        txtAsunto.ReadOnly = Not activo
        rtbDoc.ReadOnly = Not activo
        If activo = True Then rtbDoc.BackColor = Color.White
        btnAñadirAdjunto.Enabled = activo
        btnEliminarAdjunto.Enabled = activo
        TablaSeguimiento.Enabled = Not activo
        BarraDocumento.Enabled = activo
        MenuDocumento.Enabled = activo
    End Sub

    Private Sub LimpiarSeguimiento()
        ' The date comes from obtenerfechaservidor rather than the local clock.
        dtFecha.Value = obtenerfechaservidor()
        txtAsunto.Text = ""
        rtbDoc.Text = ""
        TablaAdjuntos.Items.Clear()
    End Sub

    ''' <summary>
    ''' Deletes the selected note and its attachments as two statements without a transaction. The
    ''' selected list item's Tag supplies the note index, and the form fields are cleared after the
    ''' list is reloaded.
    ''' </summary>
    Private Sub btnEliminarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarRegistro.Click
        If TablaSeguimiento.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        If MsgBox("¿Desea eliminar el registro actual?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE SeguimientoClientes WHERE NCliente='" & lbNCliente.Text.Replace("'", "''") & "' AND Indice='" & Replace(CStr(TablaSeguimiento.SelectedItems(0).Tag), "'", "''") & "'")
            EjecutaSQL("DELETE AdjuntosSeguimientoClientes WHERE NCliente='" & lbNCliente.Text.Replace("'", "''") & "' AND IndiceSeguimiento='" & Replace(CStr(TablaSeguimiento.SelectedItems(0).Tag), "'", "''") & "'")
            CargarSeguimiento(CInt(lbNCliente.Text))
            LimpiarSeguimiento()
        End If
    End Sub

    Private Sub tbrFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrFont.Click
        ' SelectionFont is Nothing when the selection mixes fonts, so the dialog then opens
        ' without a preset font.
        If rtbDoc.SelectionFont Is Nothing = False Then
            FontDialog1.Font = rtbDoc.SelectionFont
        Else
            FontDialog1.Font = Nothing
        End If
        FontDialog1.ShowApply = True
        If FontDialog1.ShowDialog = DialogResult.OK Then
            rtbDoc.SelectionFont = FontDialog1.Font
        End If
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
    ''' Toggles bold by replacing the whole style, so other styles are dropped, e.g. bold italic
    ''' becomes Regular and italic becomes plain Bold. Nothing happens while the selection mixes
    ''' fonts.
    ''' </summary>
    Private Sub tbrBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrBold.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            With rtbDoc.SelectionFont
                Dim style As FontStyle
                If rtbDoc.SelectionFont.Bold = True Then
                    style = FontStyle.Regular
                Else
                    style = FontStyle.Bold
                End If
                rtbDoc.SelectionFont = New Font(.FontFamily, .Size, style)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same replacement rule as bold, applied to italic.
    ''' </summary>
    Private Sub tbrItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrItalic.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            With rtbDoc.SelectionFont
                Dim style As FontStyle
                If rtbDoc.SelectionFont.Italic = True Then
                    style = FontStyle.Regular
                Else
                    style = FontStyle.Italic
                End If
                rtbDoc.SelectionFont = New Font(.FontFamily, .Size, style)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same replacement rule as bold, applied to underline.
    ''' </summary>
    Private Sub tbrUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrUnderline.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            With rtbDoc.SelectionFont
                Dim style As FontStyle
                If rtbDoc.SelectionFont.Underline = True Then
                    style = FontStyle.Regular
                Else
                    style = FontStyle.Underline
                End If
                rtbDoc.SelectionFont = New Font(.FontFamily, .Size, style)
            End With
        End If

    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        ' Undo and redo are skipped when the control has nothing to undo or redo.
        If rtbDoc.CanUndo = True Then rtbDoc.Undo()
    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        If rtbDoc.CanRedo = True Then rtbDoc.Redo()
    End Sub

    ''' <summary>
    ''' Select all, copy, cut and paste each show a message instead of throwing when the operation
    ''' fails.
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
    ''' Inserts an image by placing a copy on the clipboard and pasting it as a bitmap, which
    ''' replaces whatever the clipboard held before.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem27.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Insertar Imagen"
        OpenFileDialog1.ShowDialog()
        ' FileName is reset before the dialog, so an empty name means the user cancelled.
        If OpenFileDialog1.FileName = "" Then Exit Sub
        Try
            Dim ArchivoIMG As String = OpenFileDialog1.FileName
            Dim imagen As Image
            ' The picture is copied into a new Bitmap and the loaded image is disposed, so the
            ' file is not kept open after insertion.
            Using origen As Image = Image.FromFile(ArchivoIMG)
                imagen = New Bitmap(origen)
            End Using
            Clipboard.SetDataObject(imagen)
            Dim dob As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
            If rtbDoc.CanPaste(dob) Then
                rtbDoc.Paste(dob)
            End If

        Catch ex As Exception
            MsgBox("No se ha podido insertar la imagen", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Menu equivalent of the toolbar font button, with the same preset rule for mixed fonts.
    ''' </summary>
    Private Sub ToolStripMenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            FontDialog1.Font = rtbDoc.SelectionFont
        Else
            FontDialog1.Font = Nothing
        End If
        FontDialog1.ShowApply = True
        If FontDialog1.ShowDialog = DialogResult.OK Then
            rtbDoc.SelectionFont = FontDialog1.Font
        End If
    End Sub

    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        ' The dialog starts from the control's default text colour, not the selection's colour,
        ' and the choice applies only to the selected text.
        ColorDialog1.Color = rtbDoc.ForeColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            rtbDoc.SelectionColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Menu counterparts of bold, underline and italic follow the same style-replacing toggle as
    ''' the toolbar buttons.
    ''' </summary>
    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            With rtbDoc.SelectionFont
                Dim style As FontStyle
                If rtbDoc.SelectionFont.Bold = True Then
                    style = FontStyle.Regular
                Else
                    style = FontStyle.Bold
                End If
                rtbDoc.SelectionFont = New Font(.FontFamily, .Size, style)
            End With
        End If
    End Sub

    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            With rtbDoc.SelectionFont
                Dim style As FontStyle
                If rtbDoc.SelectionFont.Underline = True Then
                    style = FontStyle.Regular
                Else
                    style = FontStyle.Underline
                End If
                rtbDoc.SelectionFont = New Font(.FontFamily, .Size, style)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Removes every style from the selection by setting it to Regular.
    ''' </summary>
    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            With rtbDoc.SelectionFont
                Dim style As FontStyle
                style = FontStyle.Regular
                rtbDoc.SelectionFont = New Font(.FontFamily, .Size, style)
            End With
        End If
    End Sub

    Private Sub ToolStripMenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem32.Click
        If rtbDoc.SelectionFont Is Nothing = False Then
            With rtbDoc.SelectionFont
                Dim style As FontStyle
                If rtbDoc.SelectionFont.Italic = True Then
                    style = FontStyle.Regular
                Else
                    style = FontStyle.Italic
                End If
                rtbDoc.SelectionFont = New Font(.FontFamily, .Size, style)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Changes the background of the whole control rather than of the selection.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ColorDialog1.Color = rtbDoc.BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            rtbDoc.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub ToolStripMenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem38.Click
        ' These menu items set the selected paragraphs' indent in pixels to 0, 5, 10, 15 or 20.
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
    ''' Menu counterparts of the left, centre and right alignment buttons.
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

#End Region

    ''' <summary>
    ''' Starts a renewal only for a selected maintenance of type BONO. The old number is kept in the
    ''' label's Tag, editing is enabled, the maintenance list is locked, the start date is today,
    ''' the used hours are reset to 0, and the new number is one past the highest in the reloaded
    ''' table.
    ''' </summary>
    Private Sub btnRenovar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenovar.Click

        If TablaMantenimientos.SelectedItems.Count > 0 Then
            If TablaMantenimientos.SelectedItems(0).SubItems(2).Text = "BONO" Then
                lbNMantenimiento.Tag = TablaMantenimientos.SelectedItems(0).SubItems(0).Text
                HabilitarMantenimiento(True)
                BloquearMant(True)
                TablaMantenimientos.Enabled = False
                ' The table is reloaded before taking the highest number so the new number is one
                ' past it, e.g. numbers 1, 2 and 5 give number 6.
                CargaTablaMantenimientos()
                dtInicio.Value = Now.ToShortDateString
                Dim MaxNum As Integer = 0
                For Each R As DataRow In dsMant.MantenimientosClientes.Rows
                    ' Val reads a non-numeric or empty number as 0, so such rows never raise the
                    ' maximum.
                    If Val(ExtraeCampo(R.Item("NMantenimiento"), "")) > MaxNum Then MaxNum = Val(ExtraeCampo(R.Item("NMantenimiento"), ""))
                Next
                lbNMantenimiento.Text = MaxNum + 1
                txtHorasAct.Text = "0"
            End If
        End If

    End Sub

    Private Sub btnMailing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailing.Click
        ' Opens the mail dialog modally with this form as owner.
        Dim frm As New dlgCorreo
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

#Region "Tickets"

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' A double-click opens a ticket only when exactly one row is selected.
        If Tabla.SelectedItems.Count = 1 Then VerTicket()
    End Sub

    ''' <summary>
    ''' Opens the selected ticket in a modeless dialog. A code starting with D is titled as a
    ''' return, any other code as a ticket.
    ''' </summary>
    Private Sub VerTicket()
        Dim Ticket As dlgVerTicket

        If Tabla.SelectedItems.Count <> 1 Then
            MsgBox("Seleccione un ticket para poder verlo", MsgBoxStyle.Information)
            Exit Sub
        End If

        Ticket = New dlgVerTicket()
        Ticket.Owner = Me
        Ticket.CodTicket = Tabla.SelectedItems(0).SubItems(0).Text
        If Mid(Tabla.SelectedItems(0).SubItems(0).Text, 1, 1) = "D" Then
            Ticket.Text = "Devolución Nº " & Tabla.SelectedItems(0).SubItems(0).Text
        Else
            Ticket.Text = "Ticket Nº " & Tabla.SelectedItems(0).SubItems(0).Text
        End If

        Ticket.Show()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim Deuda As Double
        ' The debt figure shown comes from the Deuda variable after ClienteSuperaRiesgo runs,
        ' whichever branch is taken.
        If ClienteSuperaRiesgo(lbNCliente.Text, Deuda) Then
            MsgBox("El cliente supera su riesgo máximo, la deuda actual es de " & Deuda & " €", MsgBoxStyle.Information)
        Else
            MsgBox("El cliente no supera su riesgo máximo.", MsgBoxStyle.Information)
        End If
    End Sub

#End Region

#Region "Sección Cuentas Bancarias"


    ''' <summary>
    ''' All rows are reset to white before the selected one turns light green, so at most one
    ''' account is highlighted.
    ''' </summary>
    Private Sub btnPredeterminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPredeterminar.Click
        If TablaCuentas.SelectedItems.Count > 0 Then
            Dim lst As ListViewItem
            For Each lst In TablaCuentas.Items
                lst.BackColor = Color.White
            Next
            TablaCuentas.SelectedItems(0).BackColor = Color.LightGreen
        End If
    End Sub

#End Region

    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        Dim dlg As New dlgImportacionClientes()
        dlg.Owner = Me
        ' tipo is set to 0 before the import dialog opens modally.
        dlg.tipo = 0
        dlg.ShowDialog()
    End Sub

#Region "Sección Reparaciones"
    ''' <summary>
    ''' Shows the date filter only while the box is checked and reloads the repairs so the filter
    ''' takes effect or is removed.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaRep.CheckedChanged
        If chFechaRep.Checked Then
            panelFiltroReparacion.Visible = True
        Else
            panelFiltroReparacion.Visible = False
        End If
        CargarReparaciones()
    End Sub

    ''' <summary>
    ''' Each change to either date reloads the list straight away.
    ''' </summary>
    Private Sub dtFinPedSalida_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFinPedSalida.ValueChanged
        CargarPedSalida()
    End Sub

    Private Sub dtInicioPedSalida_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioPedSalida.ValueChanged
        CargarPedSalida()
    End Sub

    Private Sub dtInicioRep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioRep.ValueChanged
        CargarReparaciones()
    End Sub

    Private Sub dtFinRep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFinRep.ValueChanged
        CargarReparaciones()
    End Sub

    ''' <summary>
    ''' Lists the client's repairs, optionally limited to a start-date range, and adds three
    ''' computed columns before binding. An archived repair is light blue whatever its state;
    ''' otherwise the state picks pink, yellow, green or salmon, and any other state leaves the row
    ''' colour null. A validated repair gets image index "20" with a green first column, any other
    ''' gets "23" with a salmon one.
    ''' </summary>
    Private Sub CargarReparaciones()
        Dim datos As DataTable = New DataTable
        Dim datosVista As DataView
        Dim condFecha As String
        Dim condCliente As String
        Dim linea As DataRow
        Dim Estado As Object


        If chFechaRep.Checked = True Then
            ' The range is inserted as dd/MM/yyyy text, and BETWEEN includes both end dates.
            condFecha = " AND FechaInicio BETWEEN '" & Format(dtInicioRep.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinRep.Value, "dd/MM/yyyy") & "' "
        Else
            condFecha = ""
        End If

        condCliente = " AND NCliente='" & lbNCliente.Text.Replace("'", "''") & "'"

        ' WHERE 1=1 lets each optional condition begin with AND whether or not the date filter is
        ' present.
        ConsultaSQL("SELECT DISTINCT Reparaciones.Validado,case Reparaciones.Validado When '1' then 'Si' else 'No' End AS Val, Reparaciones.Archivado, Reparaciones.NReparacion, Reparaciones.FechaInicio,Reparaciones.FechaFin, Proveedores.Nombre As Proveedor,Reparaciones.NFactura,Reparaciones.NAlbaran,Reparaciones.NTicket, Estado, null AS ColorFila, null AS ColorPrimeraCol,null AS IndiceImagen FROM Reparaciones LEFT OUTER JOIN Proveedores ON Proveedores.NProveedor=Reparaciones.NProveedorST  WHERE 1=1 " & condFecha & condCliente & " ORDER BY Reparaciones.NReparacion", datos)
        For Each linea In datos.Rows
            If ExtraeCampo(linea.Item("Archivado"), False) Then
                linea.Item("ColorFila") = Color.LightBlue.ToArgb()
            Else
                Estado = ExtraeCampo(linea.Item("Estado"), "")
                If Estado = "PENDIENTE" Then
                    linea.Item("ColorFila") = Color.LightPink.ToArgb()
                ElseIf Estado = "EN CURSO" Then
                    linea.Item("ColorFila") = Color.LightYellow.ToArgb()
                ElseIf Estado = "REPARADO" Then
                    linea.Item("ColorFila") = Color.LightGreen.ToArgb()
                ElseIf Estado = "NO REPARACION" Then
                    linea.Item("ColorFila") = Color.LightSalmon.ToArgb()
                End If
            End If
            If ExtraeCampo(linea.Item("Validado"), False) Then
                linea.Item("IndiceImagen") = "20"
                linea.Item("ColorPrimeraCol") = Color.LightGreen.ToArgb()
            Else
                linea.Item("IndiceImagen") = "23"
                linea.Item("ColorPrimeraCol") = Color.LightSalmon.ToArgb()
            End If
        Next

        ' The DataView reorders the rows by OrdenDatos before the table is handed to
        ' ActualizarDatosTabla.
        datosVista = New DataView(datos, "", OrdenDatos, DataViewRowState.CurrentRows)
        ActualizarDatosTabla(datosVista.ToTable, TablaRep, "ColorFila", 1, "IndiceImagen", "ColorPrimeraCol")

    End Sub

    ''' <summary>
    ''' Opens the selected repair maximized. Archivado is read fresh from the database and stays at
    ''' the form's default when no row matches. Facturado is True when any of subitems 5, 6 and 7
    ''' has text.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TablaRep.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        Dim frm As New frmDetalleReparacion
        Dim ds As DataSet
        frm.NReparacion = TablaRep.SelectedItems(0).SubItems(1).Text
        frm.WindowState = FormWindowState.Maximized
        ConsultaSQL("Select Archivado from Reparaciones Where NReparacion='" & TablaRep.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            frm.Archivado = ExtraeCampo(ds.Tables(0).Rows(0).Item("Archivado"), False)
        End If
        frm.Facturado = IIf(TablaRep.SelectedItems(0).SubItems(5).Text = "" And TablaRep.SelectedItems(0).SubItems(6).Text = "" And TablaRep.SelectedItems(0).SubItems(7).Text = "", False, True)
        Principal.AbrirForm(frm, "Reparación " & TablaRep.SelectedItems(0).SubItems(1).Text)
    End Sub

#End Region


End Class
