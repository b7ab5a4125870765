''' <summary>
''' Shows the groups of one family and subfamily, which the caller sets in NFamilia and NSubfamilia
''' before showing the form. The user can create, edit, delete and search groups, and can return one
''' of them to the caller. Toolbar buttons and function keys both lead to Nuevo, Modificar, Guardar,
''' Cancelar, Eliminar, Buscar and Validar. Bloquear switches to browse mode, with the list enabled,
''' and DesBloquear switches to edit mode, with the fields enabled. Modificado is set by Nuevo or
''' Modificar and tells Guardar whether to insert or update. A full group code is the subfamily code
''' in lbCodigoSubFamilia followed by the two-character code in txtCodigoGrupo.
''' </summary>
Public Class dlgGrupos
    ''' <summary>
    ''' Output set by Validar: the full code of the accepted group, built from the subfamily label
    ''' plus the two-character group code.
    ''' </summary>
    Public NGrupo As String
    ''' <summary>
    ''' Inputs that every query filters on, so both must be set before the form loads.
    ''' </summary>
    Public NSubfamilia As String
    Public NFamilia As String
    Public Nombre As String
    ''' <summary>
    ''' True only after Validar accepts a row. The close button and Escape set it to False before
    ''' closing.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar. Guardar uses it to choose between INSERT and
    ''' UPDATE.
    ''' </summary>
    Dim Modificado As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button's position is shifted down by one before matching, so the second toolbar
        ' button is the one that closes. Positions with no Case do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 : Ok = False : Me.Close()
            Case 2 : Nuevo()
            Case 3 : Modificar()
            Case 4 : Guardar()
            Case 5 : Cancelar(sender, e)
            Case 6 : Eliminar()
            Case 8 : Buscar()
            Case 9 : Validar()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the search dialog limited to the same family and subfamily. It then selects and
    ''' scrolls to every list row whose text equals the returned code. Selecting a row raises
    ''' Tabla_SelectedIndexChanged, which loads that group into the fields.
    ''' </summary>
    Private Sub Buscar()
        Dim Buscador As New dlgBuscador
        Dim I As Integer

        Buscador.Owner = Me
        Buscador.NFamilia = NFamilia
        Buscador.NSubfamilia = NSubfamilia
        Buscador.TipoBuscador = TipoBuscador.Grupos
        Buscador.ShowDialog()
        ' An empty code means the search was left without a choice, so the list is not touched.
        If Buscador.Codigo <> "" Then
            For I = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(I).Text = Buscador.Codigo Then
                    Tabla.Items.Item(I).Selected = True
                    Tabla.EnsureVisible(I)
                End If
            Next I
        End If
    End Sub

    ''' <summary>
    ''' Starts in browse mode and fills the list. This depends on NFamilia and NSubfamilia having
    ''' been assigned by the caller.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigoGrupo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        ' Limpiar also blanks the subfamily label, so the label is restored afterwards and the
        ' next free code is proposed.
        Limpiar()
        lbCodigoSubFamilia.Text = NSubfamilia
        txtCodigoGrupo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Takes characters 5–6 of each NGrupo in this family and subfamily, adds one to their numeric
    ''' maximum and formats the result as two digits. Example: groups ending in 03 and 07 give 8,
    ''' which becomes "08". With no groups, MAX is NULL and "01" is used. A maximum of 99 gives
    ''' "100", which Guardar's two-character check then refuses.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim rsC As DataSet, Reg As DataRow

        ConsultaSQL("SELECT MAX(substring(NGrupo,5,2))+1 FROM Grupos WHERE NSubfamilia='" & Comillas(NSubfamilia) & "' AND NFamilia='" & Comillas(NFamilia) & "'", rsC)
        ' The aggregate returns one row, so the loop assigns the result once.
        For Each Reg In rsC.Tables(0).Rows()
            If IsDBNull(Reg(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(Reg(0), "01"), "00")
            End If
        Next
    End Function

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a SQL string literal, e.g. d'Or becomes
    ''' d''Or.
    ''' </summary>
    Private Function Comillas(ByVal Valor As Object) As String
        Return Replace(CStr(Valor), "'", "''")
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        ' The group code is part of the key used by Guardar's UPDATE WHERE clause, so it cannot be
        ' edited here. Only the name and the other fields change.
        txtCodigoGrupo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' Checks run in order: code length, non-empty name, then name unique within the family and
    ''' subfamily. Any failure shows a message, marks the field and leaves edit mode active for
    ''' correction. The method then saves the group and may copy the serial-number setting to the
    ''' group's articles. Finally it returns to browse mode and reloads the list.
    ''' </summary>
    Private Sub Guardar()
        Dim rsC As DataSet, rsUpdate As DataSet
        Dim Ok As Boolean

        ' The code must be exactly two characters: "5" is refused and "05" is accepted.
        If Len(txtCodigoGrupo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigoGrupo)
            ErrorProvider1.SetError(txtCodigoGrupo, "El formato de código introducido no es correcto")
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del grupo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre del grupo")
            Exit Sub
        End If

        ' Excludes the record's own full code, so an edit that keeps the same name is not reported
        ' as a duplicate.
        ConsultaSQL("SELECT Nombre FROM Grupos WHERE Nombre='" & Replace(txtNombre.Text, "'", "''") & "' AND NGrupo<>'" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "' AND NFamilia='" & Comillas(NFamilia) & "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'", rsC)
        If rsC.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un grupo con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Ya existe un grupo con el mismo nombre")
            Exit Sub
        End If

        ' This Ok is the local variable declared in this method. It only decides whether articles
        ' get the ObligarNumSerie value, and it leaves the form's Ok field untouched.
        Ok = True
        ' On an edit, the user is asked only when the stored flag differs from the checkbox. If
        ' the flag is unchanged or no row is found, Ok stays True and articles are rewritten with
        ' the same value. On a new group the user is always asked.
        If Modificado Then
            ConsultaSQL("Select ObligarNumSerie From Grupos Where NGrupo='" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "'", rsUpdate)
            If rsUpdate.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(rsUpdate.Tables(0).Rows(0).Item("ObligarNumSerie"), False) <> chObligar.Checked Then
                    If MsgBox("La opcion de obligacion de numero de serie para la familia ha cambiado, ¿Desea aplicar a todos los artículos del grupo?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Ok = True
                    Else
                        Ok = False
                    End If
                End If
            End If
        Else
            If (MsgBox(" ¿Desea aplicar la configuración de obligación de numero de serie a todos los artículos del grupo?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                Ok = True
            Else
                Ok = False
            End If
        End If

        ' Inserts only if the full code is not already used in this family and subfamily.
        ' CodExterno comes from the code box's Tag, which is filled when a row is loaded and
        ' blanked by Limpiar. An empty margin is stored as "0" and commas become dots, so "12,5"
        ' is saved as "12.5".
        If Not Modificado Then
            ConsultaSQL("SELECT NGrupo FROM Grupos WHERE NGrupo='" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "' AND NFamilia='" & Comillas(NFamilia) & "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'", rsC)
            If rsC.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO Grupos (NGrupo,NSubfamilia,NFamilia,CodExterno,Nombre,AplicarMargen,ObligarNumSerie,Margen,Observaciones) VALUES ('" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "'," & "'" & Comillas(NSubfamilia) & "'," & "'" & Comillas(NFamilia) & "'," & "'" & Comillas(txtCodigoGrupo.Tag) & "'," & "'" & Replace(txtNombre.Text, "'", "''") & "'," & "'" & IIf(chAplicar.Checked, "True", "false") & "', " & "'" & IIf(chObligar.Checked, "True", "false") & "', " & "'" & Comillas(IIf(txtBeneficio1.Text = "", "0", Replace(txtBeneficio1.Text, ",", "."))) & "', " & "'" & Replace(txtObservaciones.Text, "'", "''") & "')")
            Else
                MsgBox("Ya existe este código de grupo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' The update needs the row to exist under all three keys. Otherwise it reports the
            ' error and stays in edit mode.
            ConsultaSQL("SELECT NGrupo FROM Grupos WHERE NGrupo='" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "' AND NFamilia='" & Comillas(NFamilia) & "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'", rsC)
            If rsC.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE Grupos SET Nombre='" & Replace(txtNombre.Text, "'", "''") & "', " & _
                           "CodExterno='" & Comillas(txtCodigoGrupo.Tag) & "', " & _
                           "Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "', " & _
                           "AplicarMargen='" & IIf(chAplicar.Checked, "True", "false") & "', " & _
                           "ObligarNumSerie='" & IIf(chObligar.Checked, "True", "false") & "', " & _
                           "Margen='" & Comillas(IIf(txtBeneficio1.Text = "", "0", Replace(txtBeneficio1.Text, ",", "."))) & "' " & _
                           "WHERE NGrupo='" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "' AND NFamilia='" & Comillas(NFamilia) & "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'")
            Else
                MsgBox("No existe el grupo a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        ' Concatenating the Boolean writes "True" or "False" into every article whose NGrupo
        ' matches the full group code.
        If Ok Then
            EjecutaSQL("Update Articulos set ObligarNumSerie='" & chObligar.Checked & "' Where NGrupo='" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "'")
        End If
        ' After a successful save the form goes back to browse mode, clears the fields and reloads
        ' the list from the database.
        ErrorProvider1.Dispose()
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Leaves edit mode and re-runs the selection handler, which reloads the fields from the
    ''' selected row and discards the edits. If no row is selected, the fields keep their current
    ''' text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Works on the code shown in the fields, not the list selection. Deletion is refused while any
    ''' article in the same family and subfamily references the group.
    ''' </summary>
    Private Sub Eliminar()
        Dim Resp As Object
        Dim rsC As DataSet

        Resp = MsgBox("¿Desea eliminar el grupo '" & lbCodigoSubFamilia.Text & txtCodigoGrupo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
        If Resp = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Articulos WHERE NGrupo='" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "' AND NFamilia='" & Comillas(NFamilia) & "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'", rsC)
            If rsC.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el grupo porque tiene artículos asociados", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            EjecutaSQL("DELETE Grupos WHERE NGrupo='" & Comillas(lbCodigoSubFamilia.Text & txtCodigoGrupo.Text) & "' AND NFamilia='" & Comillas(NFamilia) & "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'")

            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: only New and Close stay enabled. Tabla_SelectedIndexChanged later enables
    ''' Modify, Delete and Validate when a record loads.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        txtObservaciones.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnValidar.Enabled = False
    End Sub

    ''' <summary>
    ''' Edit mode: the list and navigation buttons are disabled until Guardar or Cancelar calls
    ''' Bloquear. Nuevo and Modificar disable Delete again right after this call.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        txtObservaciones.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnValidar.Enabled = False
    End Sub

    ''' <summary>
    ''' Also blanks the Tag that holds CodExterno and the subfamily label. Callers that need the
    ''' label, such as Nuevo, set it again afterwards.
    ''' </summary>
    Private Sub Limpiar()
        lbCodigoSubFamilia.Text = ""
        txtCodigoGrupo.Text = ""
        txtNombre.Text = ""
        txtCodigoGrupo.Tag = ""
        txtObservaciones.Text = ""
        chObligar.Checked = False
        chAplicar.Checked = False
        txtBeneficio1.Text = ""
    End Sub

    Private Sub GeneraTabla()
        Dim rsC As DataSet

        ' The first column holds NGrupo, which Buscar compares against and the selection handler
        ' uses as its query key.
        ConsultaSQL("SELECT NGrupo,Nombre FROM Grupos WHERE NFamilia='" & Comillas(NFamilia) & "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'", rsC)
        ListaData(rsC, Tabla, 0, False)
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
    ''' Mirrors the toolbar. Each key acts only when its button is enabled and visible, so the
    ''' keyboard follows the same mode rules as Bloquear and DesBloquear. Nothing happens while
    ''' Shift is held.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Btn As System.Windows.Forms.ToolBarButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    Btn = btnNuevo
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    Btn = btnModificar
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then
                            Modificar()
                        End If
                    End If
                ' Escape cancels when in edit mode. Otherwise it closes the form with Ok set to
                ' False.
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        Btn = btnDeshacer
                        If Btn IsNot Nothing Then
                            If Btn.Enabled And Btn.Visible Then
                                Cancelar(sender, e)
                            End If
                        End If
                    Else
                        Btn = btnCerrar
                        If Btn IsNot Nothing Then
                            If Btn.Enabled And Btn.Visible Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    Btn = btnGuardar
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then
                            Guardar()
                        End If
                    End If
                Case Keys.F5
                    Btn = btnEliminar
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then
                            Eliminar()
                        End If
                    End If
                Case Keys.F6
                    Btn = btnBuscar
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then
                            Buscar()
                        End If
                    End If
                Case Keys.F7
                    Btn = btnValidar
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then
                            Validar()
                        End If
                    End If
                Case Keys.Enter
                    ' In the observations box the handler returns early, so SendEnter is not
                    ' called for that box.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Selects all the text on focus, so typing replaces the current name.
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
    ''' Loads the first selected group under the current family and subfamily. The two-character
    ''' code is cut from positions 5–6 of NGrupo, and the margin is shown with two decimals, e.g.
    ''' 12.5 becomes 12.50. A missing row clears the fields and disables Modify, Delete and
    ''' Validate. A change that leaves nothing selected does nothing.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim rsC As DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Grupos WHERE NGrupo='" & Comillas(Tabla.SelectedItems.Item(0).Text) & _
                        "' AND NFamilia='" & Comillas(NFamilia) & _
                        "' AND NSubfamilia='" & Comillas(NSubfamilia) & "'", rsC)
            If rsC.Tables(0).Rows.Count > 0 Then
                lbCodigoSubFamilia.Text = ExtraeCampo(rsC.Tables(0).Rows.Item(0)("NSubFamilia"), "")
                txtCodigoGrupo.Text = Mid(ExtraeCampo(rsC.Tables(0).Rows.Item(0)("NGrupo"), ""), 5, 2)
                txtCodigoGrupo.Tag = ExtraeCampo(rsC.Tables(0).Rows.Item(0)("CodExterno"), "")
                txtNombre.Text = ExtraeCampo(rsC.Tables(0).Rows.Item(0)("Nombre"), "")
                txtObservaciones.Text = ExtraeCampo(rsC.Tables(0).Rows.Item(0)("Observaciones"), "")
                chAplicar.Checked = ExtraeCampo(rsC.Tables(0).Rows.Item(0)("AplicarMargen"), False)
                chObligar.Checked = ExtraeCampo(rsC.Tables(0).Rows.Item(0)("ObligarNumSerie"), False)
                txtBeneficio1.Text = Format(ExtraeCampo(rsC.Tables(0).Rows.Item(0)("Margen"), 0), "0.00")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                btnValidar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected row. It returns the code and name currently shown in the fields, sets Ok
    ''' and closes the form.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 Then
            NGrupo = lbCodigoSubFamilia.Text & txtCodigoGrupo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

#Region "Controles de pantalla"
    ''' <summary>
    ''' A double-click or Enter on the list accepts the selected group, just like the Validate
    ''' button.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub
#End Region

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoGrupo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

End Class
