' Maintains the Familias table: the list shows every family, selecting a row loads it into the
' edit fields, and the toolbar or function keys create, modify, save, cancel, delete, search or
' validate. Bloquear and DesBloquear switch between browse mode (list usable, fields locked) and
' edit mode (fields open, list locked). Modificado, set by Nuevo or Modificar, tells Guardar
' whether to insert or update. SQL is built as strings, with each text value passed through
' TextoSQL. When another window opens the form, Validar copies the selected code and name into
' NFamilia and Nombre and sets Ok, which the caller can read after ShowDialog returns.
Imports GestServicios.ModuloComun

Public Class dlgFamilias
    ' Clase para editar las Familias

    Public NFamilia As String
    Public Nombre As String
    ''' <summary>
    ''' Validar sets it True; the first toolbar button and Escape set it False before closing.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar. Guardar uses it to choose INSERT or UPDATE, and
    ''' to decide whether to compare the stored ObligarNumSerie value.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' When True, selecting a row also enables the validate button.
    ''' </summary>
    Public Origen As Boolean 'Viene de otra ventana

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button index is reduced by one, so the first button maps to -1 and matches no case.
        ' For example, the button at index 3 becomes 2 and runs Nuevo. Shifted indexes 1 and 7
        ' have no case, so those buttons do nothing here.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0
                Ok = False
                Me.Close()
            Case 2
                Nuevo()
            Case 3
                Modificar()
            Case 4
                Guardar()
            Case 5
                Cancelar(sender, e)
            Case 6
                Eliminar()
            Case 8
                Buscar()
            Case 9
                Validar()
            Case 10
                VerSubfamilias()
        End Select
    End Sub

    Private Sub VerSubfamilias()
        Dim fraSubfamilias As dlgSubfamilias
        ' Without a selection nothing opens. Otherwise the first selected item's text, which is
        ' the family code, is handed to the subfamily dialog.
        If Me.Tabla.SelectedItems.Count <= 0 Then Exit Sub
        fraSubfamilias = New dlgSubfamilias
        fraSubfamilias.Owner = Me
        fraSubfamilias.NFamilia = Me.Tabla.SelectedItems(0).Text
        fraSubfamilias.ShowDialog()
        fraSubfamilias.Dispose()
    End Sub

    Private Sub Buscar()
        Dim fraBuscador As New dlgBuscador
        Dim i As Integer
        fraBuscador.Owner = Me
        fraBuscador.TipoBuscador = 3
        fraBuscador.ShowDialog()
        ' An empty Codigo means nothing was chosen. The loop does not stop at the first match, so
        ' every row whose second column equals the code is selected and scrolled into view.
        If fraBuscador.Codigo <> "" Then
            For i = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).SubItems(1).Text = fraBuscador.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        fraBuscador.Dispose()
    End Sub

    Private Sub dlgContactosCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts in browse mode with the list filled and no family loaded.
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        Me.btnEliminar.Enabled = False
        txtNombre.Focus()
        ' Limpiar runs before the code is assigned, so the proposed code is not wiped.
        Limpiar()
        txtCodigo.Text = AsignarCodigo
    End Sub

    ''' <summary>
    ''' Proposes the next code as MAX(NFamilia)+1 padded to two digits. A maximum of 7 gives "08",
    ''' and an empty table returns NULL, which gives "01". A result of 100 formats as "100", which
    ''' Guardar's two-character check refuses.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim rs As DataSet
        ModuloComun.ConsultaSQL("SELECT MAX(NFamilia)+1 FROM Familias", rs)
        For Each row As DataRow In rs.Tables(0).Rows
            If IsDBNull(row(0)) Then AsignarCodigo = "01" Else AsignarCodigo = Format(ModuloComun.ExtraeCampo(row(0), "01"), "00")
        Next
    End Function

    Private Function TextoSQL(ByVal Valor As Object) As String
        ' Doubles single quotes so a value can sit inside a quoted SQL literal; O'Neil becomes
        ' O''Neil.
        Return Replace(CStr(Valor), "'", "''")
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        Me.btnEliminar.Enabled = False
        ' The code is the key in every WHERE clause of the update, so it stays locked while
        ' modifying.
        Me.txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    Private Sub Guardar()
        Dim rs As DataSet
        Dim NeedUpdate As Boolean
        ' The code must be exactly two characters, matching what AsignarCodigo produces for values
        ' up to 99.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtCodigo)
            ErrorProvider1.SetError(txtCodigo, "El formato de código introducido no es correcto")
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la familia", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre de la familia")
            Exit Sub
        End If

        ' Excluding the current code lets a family being modified keep its own name while still
        ' rejecting a name used by another family.
        ModuloComun.ConsultaSQL("SELECT Nombre FROM Familias WHERE Nombre='" _
            & TextoSQL(txtNombre.Text) & "' AND NFamilia<>'" & TextoSQL(txtCodigo.Text) & "'", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una familia con el mismo nombre", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Ya existe una familia con el mismo nombre")
            Exit Sub
        End If

        ' Comprobar si hay que hacer update
        NeedUpdate = True
        ' When modifying, the user is asked only if the checkbox differs from the stored value. If
        ' it is unchanged, or the row is missing, NeedUpdate stays True. A new family always
        ' triggers the question.
        If Modificado Then
            ModuloComun.ConsultaSQL("Select ObligarNumSerie From Familias Where NFamilia='" & TextoSQL(txtCodigo.Text) & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                If ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0)("ObligarNumSerie"), False) <> chObligar.Checked Then
                    If MsgBox("La opcion de obligacion de numero de serie para la familia ha cambiado, ¿Desea aplicar a todos los artículos de la familia?", _
                              MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        NeedUpdate = True
                    Else
                        NeedUpdate = False
                    End If
                End If
            End If
        Else
            If MsgBox(" ¿Desea aplicar la configuración de obligación de numero de serie a todos los artículos de la familia?", _
                           MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                NeedUpdate = True
            Else
                NeedUpdate = False
            End If
        End If

        ' The question above is asked before the duplicate-code check. A refused insert exits
        ' before the cascade at the end, so the answer then has no effect.
        If Not Modificado Then
            ModuloComun.ConsultaSQL("SELECT NFamilia FROM Familias " & _
                " WHERE NFamilia='" & TextoSQL(txtCodigo.Text) & "'", rs)
            If rs.Tables(0).Rows.Count <= 0 Then
                ' Booleans are stored as the text 'True' or 'false'. A comma in the margin is
                ' turned into a dot, and an empty margin is stored as 0. CodExterno comes from
                ' txtCodigo.Tag, which Limpiar empties and a row selection fills.
                ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia,Nombre,CodExterno,AplicarMargen,ObligarNumSerie,Margen,Observaciones) " & _
                    "VALUES ('" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(txtNombre.Text) & "','" & TextoSQL(txtCodigo.Tag) & "','" & IIf(chAplicar.Checked, "True", "false") & "', '" & _
                                             IIf(chObligar.Checked, "True", "false") & "', '" & _
                                             IIf(Me.txtBeneficio1.Text = "", "0", TextoSQL(Replace(Me.txtBeneficio1.Text, ",", "."))) & "', '" & _
                                             TextoSQL(txtObservaciones.Text) & "')")
            Else
                MsgBox("Ya existe este código de familia", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ModuloComun.ConsultaSQL("SELECT NFamilia FROM Familias " & _
                "WHERE NFamilia='" & TextoSQL(txtCodigo.Text) & "'", rs)
            ' The row must still exist; if another user deleted it meanwhile, nothing is written.
            If rs.Tables(0).Rows.Count > 0 Then
                ModuloComun.EjecutaSQL("UPDATE Familias SET Nombre='" & TextoSQL(txtNombre.Text) & "', " & _
                                       "CodExterno='" & TextoSQL(txtCodigo.Tag) & "', " & _
                                       "Observaciones='" & TextoSQL(txtObservaciones.Text) & "', " & _
                                       "AplicarMargen='" & IIf(chAplicar.Checked, "True", "false") & "', " & _
                                       "ObligarNumSerie='" & IIf(chObligar.Checked, "True", "false") & "', " & _
                                       "Margen='" & IIf(Me.txtBeneficio1.Text = "", "0", TextoSQL(Replace(Me.txtBeneficio1.Text, ",", "."))) & "' " & _
                                       "WHERE NFamilia='" & TextoSQL(txtCodigo.Text) & "'")
            Else
                MsgBox("No existe la familia a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Concatenating chObligar.Checked writes "True" or "False". The same value is copied to
        ' every article, subfamily and group whose NFamilia equals this code.
        If NeedUpdate Then
            'Actualizamos la tabla Articulos, Subfamilias y Grupos
            ModuloComun.EjecutaSQL("Update Articulos set ObligarNumSerie='" & chObligar.Checked & "' Where NFamilia='" & TextoSQL(txtCodigo.Text) & "'")
            ModuloComun.EjecutaSQL("Update Subfamilias set ObligarNumSerie='" & chObligar.Checked & "' Where NFamilia='" & TextoSQL(txtCodigo.Text) & "'")
            ModuloComun.EjecutaSQL("Update Grupos set ObligarNumSerie='" & chObligar.Checked & "' Where NFamilia='" & TextoSQL(txtCodigo.Text) & "'")
        End If

        ErrorProvider1.Dispose()
        ' After a successful save the form returns to browse mode, clears the fields and reloads
        ' the list. No row is reselected, so the modify and delete buttons stay disabled.
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Reloads the fields by calling the selection handler directly. If no row is selected, that
    ''' handler does nothing and the edited text stays in the fields.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim Resp As Object
        Dim rs As DataSet

        ' Works on the code in txtCodigo, which holds the selected row because delete is enabled
        ' only after a selection.
        Resp = MsgBox("¿Desea eliminar la familia '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation)
        If Resp = MsgBoxResult.Yes Then
            ModuloComun.ConsultaSQL("SELECT * FROM Subfamilias WHERE NFamilia='" & TextoSQL(txtCodigo.Text) & "'", rs)
            ' Any subfamily that references the code blocks the delete.
            If rs.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la familia porque tiene subfamilias asociadas", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ModuloComun.EjecutaSQL("DELETE Familias WHERE NFamilia='" & TextoSQL(txtCodigo.Text) & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode. Modify, delete and validate stay disabled until Tabla_SelectedIndexChanged
    ''' enables them for a loaded row.
    ''' </summary>
    Private Sub Bloquear()
        Me.Datos.Enabled = False
        txtObservaciones.Enabled = False
        Me.Tabla1.Enabled = True

        Me.btnNuevo.Enabled = True
        Me.btnModificar.Enabled = False
        Me.btnDeshacer.Enabled = False
        Me.btnGuardar.Enabled = False
        Me.btnEliminar.Enabled = False
        Me.btnCerrar.Enabled = True
        Me.btnValidar.Enabled = False
    End Sub

    ''' <summary>
    ''' Edit mode. Closing is disabled, so the edit must be saved or cancelled first. Delete is
    ''' enabled here, but Nuevo and Modificar both disable it right after.
    ''' </summary>
    Private Sub DesBloquear()
        Me.Datos.Enabled = True
        Me.txtObservaciones.Enabled = True
        Me.Tabla1.Enabled = False

        Me.btnNuevo.Enabled = False
        Me.btnModificar.Enabled = False
        Me.btnDeshacer.Enabled = True
        Me.btnGuardar.Enabled = True
        Me.btnEliminar.Enabled = True
        Me.btnCerrar.Enabled = False
        Me.btnValidar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        ' Tag holds the external code of the loaded family and must be cleared with the text, or a
        ' new family would inherit it.
        txtCodigo.Tag = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
        Me.chAplicar.Checked = False
        Me.txtBeneficio1.Text = ""
        Me.chObligar.Checked = False
    End Sub

    Private Sub GeneraTabla()
        Dim rs As DataSet

        ' The list gets the code and name of every family; the code is the item text that the
        ' other methods read back.
        ModuloComun.ConsultaSQL("SELECT NFamilia,Nombre FROM Familias", rs)
        ModuloComun.ListaData(rs, Tabla, 0, False)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim btn As ToolBarButton
        btn = Nothing
        ' With Shift held no shortcut runs. Each function key acts only if its toolbar button is
        ' enabled and visible, so the keyboard follows the same mode rules as the toolbar.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    ' In edit mode Escape cancels the edit; in browse mode it closes the form with
                    ' Ok False.
                    If btnDeshacer.Enabled Then
                        btn = Me.btnDeshacer
                        If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then Cancelar(sender, e)
                    Else
                        btn = Me.btnCerrar
                        If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then
                            Me.Ok = False
                            Me.Close()
                        End If
                    End If
                Case Keys.F2 : btn = Me.btnNuevo : If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then Nuevo()
                Case Keys.F3 : btn = Me.btnModificar : If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then Modificar()
                Case Keys.F4 : btn = Me.btnGuardar : If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then Guardar()
                Case Keys.F5 : btn = Me.btnEliminar : If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then Eliminar()

                Case Keys.F6 : btn = Me.btnBuscar : If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then Buscar()
                Case Keys.F7 : btn = Me.btnValidar : If Not btn Is Nothing AndAlso btn.Enabled AndAlso btn.Visible Then Validar()
                Case Keys.Enter
                    ' Enter is left to the observations box, where it is part of the text;
                    ' elsewhere ModuloComun.SendEnter is called.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    ModuloComun.SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selecting all text on focus makes typing replace the current name.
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

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim rs As DataSet
        If Me.Tabla.SelectedItems.Count > 0 Then
            ' The row is reread from the database by code rather than taken from the list, so all
            ' fields reflect the stored values.
            ModuloComun.ConsultaSQL("SELECT * FROM Familias WHERE NFamilia='" & TextoSQL(Me.Tabla.SelectedItems(0).Text) & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0)("NFamilia"), "")
                txtCodigo.Tag = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0)("codExterno"), "")
                txtNombre.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0)("Nombre"), "")
                txtObservaciones.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0)("Observaciones"), "")
                Me.chAplicar.Checked = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0)("AplicarMargen"), False)
                Me.chObligar.Checked = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0)("ObligarNumSerie"), False)
                ' A NULL margin becomes 0 and shows as "0.00"; 12.5 shows as "12.50".
                Me.txtBeneficio1.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0)("Margen"), 0), "0.00")

                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True
                ' Validation is offered only when the form was opened from another window.
                If Origen Then Me.btnValidar.Enabled = True
            Else
                ' The row no longer exists in the database, so the fields are cleared and the
                ' actions that need a row are disabled.
                Limpiar()
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                Me.btnValidar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also reached by double-click and Enter on the list, which do not check btnValidar. It copies
    ''' from the text boxes, which hold the selected row unless they were edited after loading.
    ''' </summary>
    Private Sub Validar()
        If Me.Tabla.SelectedItems.Count <= 0 Then Exit Sub
        'los valores de NFamilia y Nombre
        Me.NFamilia = Me.txtCodigo.Text
        Me.Nombre = Me.txtNombre.Text
        'cerramos
        Me.Ok = True
        Me.Close()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtBeneficio1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBeneficio1.TextChanged
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub
End Class
