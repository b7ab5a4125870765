''' <summary>
''' Maintains the GruposDescuentos table of discount groups (two-character code, name,
''' observations): it lists the groups, lets the user create, edit and delete them and, when the
''' caller sets Origen, lets the user pick one and hand it back. The form switches between a browse
''' mode (Bloquear) and an edit mode (DesBloquear). Nuevo and Modificar set Modificado, which tells
''' Guardar whether to insert or update. Every read goes through ConsultaSQL into a DataSet, and
''' GeneraTabla refills the list after each save or delete. The caller should set Origen before
''' showing the form and read Ok, NGrupo and Nombre after it closes.
''' </summary>
Public Class dlgGruposDescuentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled only by Validar, from the text boxes holding the selected group; otherwise left as
    ''' the caller set them.
    ''' </summary>
    Public NGrupo As String
    Public Nombre As String
    ''' <summary>
    ''' Set True only by Validar; Cerrar, and Escape in browse mode, set it False before closing.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar uses it to choose between INSERT and
    ''' UPDATE.
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' When True, selecting a row enables Validar and a double-click or Enter on the list returns
    ''' the group; when False, the form only maintains the table.
    ''' </summary>
    Public Origen As Boolean

#Region " Código generado por el Diseñador de Windows Forms "

    'Requerido por el Diseñador de Windows Forms
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The toolbar position is reduced by one, so the button at position 1 gives case 0
        ' (Cerrar) and the one at position 10 gives case 9 (Validar); results of 1, 7 or any other
        ' number do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 ' Cerrar
                Ok = False
                Me.Close()
            Case 2 ' Nuevo
                Nuevo()
            Case 3 ' Modificar
                Modificar()
            Case 4 ' Guardar
                Guardar()
            Case 5 ' Cancelar
                Cancelar(sender, e)
            Case 6 ' Eliminar
                Eliminar()
            Case 8 'Buscar
                Buscar()
            Case 9
                Validar()
        End Select
    End Sub

    Private Overloads Sub Buscar()

    End Sub

    ''' <summary>
    ''' Starts in browse mode with an empty form and the list filled.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Limpiar runs before the code is assigned, so the proposed code is the only value left in the
    ''' form.
    ''' </summary>
    Private Overloads Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' The database computes the next code as the highest NGrupo plus one; the aggregate returns a
    ''' single row, so the loop assigns the result once. An empty table gives NULL and so "01"; a
    ''' maximum of 7 gives 8, written as "08". Past 99 the result has three digits, and Guardar's
    ''' length check rejects it.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim rs As DataSet
        ConsultaSQL("SELECT MAX(NGrupo)+1 FROM GruposDescuentos", rs)

        For Each NewRow As DataRow In rs.Tables(0).Rows
            If IsDBNull(NewRow.Item(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(NewRow.Item(0), "1"), "00")
            End If
        Next
    End Function

    ''' <summary>
    ''' The code box is locked so the row key cannot change during the UPDATE; Eliminar is switched
    ''' off again after DesBloquear enabled it.
    ''' </summary>
    Private Overloads Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' The checks run in this order: the code must be exactly two characters, the name must not be
    ''' empty, and no other code may already use the name. Then it inserts or updates according to
    ''' Modificado. Any failed check returns while still in edit mode, with the user's input kept.
    ''' </summary>
    Private Overloads Sub Guardar()
        Dim rs As DataSet

        ' For example "5" is rejected, while "05" passes.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del grupo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            ' Apostrophes are doubled so the text stays a valid SQL literal. NGrupo<> leaves out
            ' the group being edited, so saving it under its own name is not treated as a
            ' duplicate.
            ConsultaSQL("SELECT Nombre FROM GruposDescuentos WHERE Nombre='" & Replace(txtNombre.Text, "'", "''") & "' AND NGrupo<>'" & Replace(txtCodigo.Text, "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un grupo con el mismo nombre", MsgBoxStyle.Information)
                SetFocus2(txtNombre)
            Else
                If Modificado = False Then
                    ' For a new group, the code must not exist yet; otherwise nothing is written.
                    ConsultaSQL("SELECT NGrupo FROM GruposDescuentos WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", rs)
                    If rs.Tables(0).Rows.Count <= 0 Then
                        EjecutaSQL("INSERT INTO GruposDescuentos (NGrupo,Nombre,Observaciones) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtNombre.Text, "'", "''") & "','" & Replace(txtObservaciones.Text, "'", "''") & "')")
                    Else : MsgBox("Ya existe este código de grupo", MsgBoxStyle.Exclamation) : Exit Sub
                    End If
                Else
                    ' For an edit, the row must still exist; if another user deleted it, nothing
                    ' is written.
                    ConsultaSQL("SELECT NGrupo FROM GruposDescuentos WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", rs)
                    If rs.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("UPDATE GruposDescuentos SET Nombre='" & Replace(txtNombre.Text, "'", "''") & "', Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "' WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'")
                    Else : MsgBox("No existe el grupo a modificar en la base de datos", MsgBoxStyle.Critical) : Exit Sub
                    End If
                End If
                ' Reached only after a successful INSERT or UPDATE: back to browse mode with a
                ' fresh list.
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drops the edits by reloading the selected row's values. With no row selected, the text boxes
    ''' keep what was typed.
    ''' </summary>
    Private Overloads Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Overloads Sub Eliminar()

        Dim rs As DataSet

        ' Only a Yes answer deletes; No leaves the form unchanged.
        Select Case MsgBox("¿Desea eliminar el grupo '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo)
            Case MsgBoxResult.Yes
                EjecutaSQL("DELETE GruposDescuentos WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'")
                Bloquear()
                Limpiar()
                GeneraTabla()
        End Select
    End Sub

    ''' <summary>
    ''' Browse mode: the list is usable and the fields are read-only. Modificar, Eliminar and
    ''' Validar stay off until Tabla_SelectedIndexChanged finds a row.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        txtObservaciones.Enabled = False
        Tabla1.Enabled = True
        'Edición del cliente
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnValidar.Enabled = False
        btnBuscar.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode: the list is disabled so the selection cannot change mid-edit, and Cerrar is off
    ''' so Escape reaches Cancelar instead of closing.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        txtObservaciones.Enabled = True
        Tabla1.Enabled = False
        'Edición del cliente
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnValidar.Enabled = False
        btnBuscar.Enabled = False
    End Sub

    Private Overloads Sub Limpiar()
        txtCodigo.Text = "" : txtNombre.Text = "" : txtObservaciones.Text = ""
    End Sub

    ''' <summary>
    ''' The first column (NGrupo) becomes each item's text, which Tabla_SelectedIndexChanged uses as
    ''' the lookup key.
    ''' </summary>
    Private Overloads Sub GeneraTabla()
        Dim rs As DataSet
        ConsultaSQL("SELECT NGrupo,Nombre FROM GruposDescuentos", rs)

        ListaData(rs, Tabla, 0, False)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts mirror the toolbar. Each action runs only while its button is enabled and
    ''' visible, so the keys follow the same browse and edit rules. Any key pressed with Shift is
    ''' ignored.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim btn As System.Windows.Forms.ToolBarButton = Nothing

        If e.Shift Then Exit Sub

        Select Case e.KeyCode
            Case Keys.F2 : btn = btnNuevo
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then Nuevo()
                End If
            Case Keys.F3 : btn = btnModificar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then Modificar()
                End If
            ' In edit mode Escape cancels; in browse mode it closes with Ok False.
            Case Keys.Escape
                If btnDeshacer.Enabled Then
                    btn = btnDeshacer
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Cancelar(sender, e)
                    End If
                Else
                    btn = btnCerrar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Ok = False : Me.Close()
                    End If
                End If
            Case Keys.F4 : btn = btnGuardar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then Guardar()
                End If
            Case Keys.F5 : btn = btnEliminar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then Eliminar()
                End If
            Case Keys.F6 : btn = btnBuscar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then Buscar()
                End If
            Case Keys.F7 : btn = btnValidar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then Validar()
                End If
            ' Enter is left to txtObservaciones itself; in any other control SendEnter is called.
            Case Keys.Enter : If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Selecting all the text on focus makes typing replace the whole name.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCargo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtTelefono_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Reloads the chosen group from the database rather than from the list, so the fields show
    ''' current data. If the row has disappeared, the fields are cleared and the row actions
    ''' disabled. When the selection becomes empty, nothing changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim rs As DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM GruposDescuentos WHERE NGrupo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("NGrupo"), "")
                txtNombre.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "")
                txtObservaciones.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Observaciones"), "")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is offered only when the form was opened to choose a group.
                If Origen Then btnValidar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Needs both a selected row and Origen. The values returned are those
    ''' Tabla_SelectedIndexChanged loaded into the text boxes for that row.
    ''' </summary>
    Private Overloads Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NGrupo = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter on the list picks the group, the same as a double-click.
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
