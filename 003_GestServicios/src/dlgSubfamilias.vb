' Lets the user browse, create, edit, delete and pick subfamilies of one family, whose code the
' caller puts in NFamilia before showing the form. On load the edit panel is locked and the list
' is filled. Selecting a row loads its fields. Nuevo or Modificar unlocks editing and sets
' Modificado, and Guardar validates, inserts or updates, then relocks and reloads. Toolbar buttons
' and function keys lead to the same methods. Validar writes the chosen code and name into the
' public fields and sets Ok before closing, so callers read NSubfamilia, Nombre and Ok after
' ShowDialog.
Imports System.Windows.Forms

Public Class dlgSubfamilias
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NFamilia is input set by the caller and filters every query. NSubfamilia and Nombre are
    ''' outputs filled only by Validar, and Ok is True only when Validar closed the form.
    ''' </summary>
    Public NSubfamilia, NFamilia, Nombre As String
    Public Ok As Boolean
    ''' <summary>
    ''' True after Modificar and False after Nuevo. Guardar uses it to choose UPDATE or INSERT and
    ''' to pick which serial-number prompt to show.
    ''' </summary>
    Private Modificado As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button index is shifted down by one, so Case 0 is the second button and the first
        ' button (index 0, giving -1) does nothing. Unlisted results such as 1 and 7 also do
        ' nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 'Close
                Ok = False
                Me.Close()
            Case 2 'Nuevo
                Nuevo()
            Case 3 'Modificar
                Modificar()
            Case 4 'Guardar
                Guardar()
            Case 5 'Cancelar
                Cancelar(sender, e)
            Case 6 'Eliminar
                Eliminar()
            Case 8
                Buscar()
            Case 9
                Validar()

            Case 10 'Grupos
                VerGrupos()
        End Select
    End Sub

    Private Sub VerGrupos()
        ' Needs a selected row. Groups are opened with the first two characters of the selected
        ' code as family and the whole code as subfamily.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim dialogo As New dlgGrupos
        dialogo.Owner = Me
        dialogo.NFamilia = Mid(Tabla.SelectedItems(0).Text, 1, 2)
        dialogo.NSubfamilia = Me.Tabla.SelectedItems(0).Text
        dialogo.ShowDialog()

    End Sub

    ''' <summary>
    ''' Searches within the current family (search type 4). When a code comes back, every list row
    ''' with that exact text is selected and scrolled into view.
    ''' </summary>
    Private Sub Buscar()
        Dim Dialogo As New dlgBuscador
        Dialogo.Owner = Me
        Dialogo.NFamilia = NFamilia
        Dialogo.TipoBuscador = 4
        Dialogo.ShowDialog()
        If Dialogo.Codigo <> "" Then
            Dim i As Integer
            For i = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = Dialogo.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
    End Sub

    Private Sub dlgContactosCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Locks first so the form opens in browse mode before the list is filled.
        Me.Bloquear()
        Me.GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False
        Me.DesBloquear()
        Me.txtCodigoSubfamilia.Enabled = True
        Me.btnEliminar.Enabled = False
        Me.txtNombre.Focus()
        ' Limpiar also blanks the family label, so the label and the proposed code must be set
        ' after it, not before.
        Me.Limpiar()
        Me.lbCodigoFamilia.Text = Me.NFamilia
        Me.txtCodigoSubfamilia.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As String
        Dim dsDatos As DataSet
        ' Takes characters 3–4 of every code in the family, keeps the highest and adds one. With
        ' 0301 and 0307 present the query returns 8. An empty family gives NULL.
        ConsultaSQL("SELECT MAX(substring(NSubfamilia,3,2))+1 FROM Subfamilias WHERE NFamilia='" & TextoSQL(NFamilia) & "'", dsDatos)
        For Each rowProv As DataRow In dsDatos.Tables(0).Rows
            ' NULL means the family has no subfamilies yet, so numbering starts at "01".
            If IsDBNull(rowProv(0)) Then
                AsignarCodigo = "01"
            Else
                ' Pads to two digits, so 8 becomes "08". After 99 the result is "100", which
                ' Guardar rejects because the code must be exactly two characters.
                AsignarCodigo = Format(ExtraeCampo(rowProv(0), "01"), "00")
            End If
        Next

    End Function

    Private Function TextoSQL(ByVal valor As String) As String
        ' Doubles each single quote so the value can sit inside a SQL string literal, e.g. O'Neil
        ' becomes O''Neil.
        Return Replace(valor, "'", "''")
    End Function

    Private Sub Modificar()
        Modificado = True
        Me.DesBloquear()
        Me.btnEliminar.Enabled = False
        ' The code box stays disabled while editing, because the full code is the key the UPDATE
        ' and the propagation statements match on.
        Me.txtCodigoSubfamilia.Enabled = False
        Me.txtNombre.Focus()
        Me.txtNombre.SelectionStart = 0
        Me.txtNombre.SelectionLength = Len(Me.txtNombre.Text)
    End Sub

    ''' <summary>
    ''' Order matters: code length, then a non-empty name, then a unique name, then the
    ''' serial-number decision, then the write, then propagation, and finally relock and reload. Any
    ''' failed check exits with the panel still unlocked, so the user can correct and save again.
    ''' </summary>
    Private Sub Guardar()
        Dim dsDatos As DataSet
        Dim GuardarRef As Boolean

        If Len(Me.txtCodigoSubfamilia.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            Me.SetFocus2(Me.txtCodigoSubfamilia)
            Me.ErrorProvider1.SetError(Me.txtCodigoSubfamilia, "El formato de código introducido no es correcto")
            Exit Sub
        End If

        If Me.txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la subfamilia", MsgBoxStyle.Information)
            Me.SetFocus2(Me.txtNombre)
            Me.ErrorProvider1.SetError(Me.txtNombre, "Debe introducir el nombre de la subfamilia")
            Exit Sub
        End If

        ' The subfamily's own full code is excluded, so saving an edit without renaming does not
        ' match itself. Only names within the same family count as duplicates.
        ConsultaSQL("SELECT Nombre FROM SubFamilias WHERE Nombre='" & TextoSQL(Me.txtNombre.Text) & "' AND NSubFamilia<>'" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "' AND NFamilia='" & TextoSQL(Me.NFamilia) & "'", dsDatos)
        If dsDatos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una subfamilia con el mismo nombre", MsgBoxStyle.Information)
            Me.SetFocus2(Me.txtNombre)
            Me.ErrorProvider1.SetError(Me.txtNombre, "Ya existe una subfamilia con el mismo nombre")
            Exit Sub
        End If

        ' When editing, the user is asked only if the stored ObligarNumSerie differs from the
        ' checkbox. If it is unchanged, GuardarRef stays True and the same value is rewritten to
        ' articles and groups. A new subfamily always gets the question.
        GuardarRef = True
        If Modificado = True Then
            ConsultaSQL("Select ObligarNumSerie From SubFamilias Where NSubfamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "'", dsDatos)
            If dsDatos.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("ObligarNumSerie"), False) <> Me.chObligar.Checked Then
                    If MsgBox("La opcion de obligacion de numero de serie para la subfamilia ha cambiado, ¿Desea aplicar a todos los artículos de la subfamilia?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        GuardarRef = True
                    Else
                        GuardarRef = False
                    End If
                End If
            End If
        Else
            If MsgBox(" ¿Desea aplicar la configuración de obligación de numero de serie a todos los artículos de la subfamilia?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GuardarRef = True
            Else
                GuardarRef = False
            End If
        End If
        If Modificado = False Then
            ' The code is checked again before inserting, because it can be typed by hand. A
            ' duplicate aborts before anything is written, but the propagation answer has already
            ' been asked.
            ConsultaSQL("SELECT NSubfamilia FROM Subfamilias WHERE NSubfamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "' AND NFamilia='" & TextoSQL(Me.NFamilia) & "'", dsDatos)
            If dsDatos.Tables(0).Rows.Count <= 0 Then
                ' CodExterno comes from the code box Tag, which is filled on selection and emptied
                ' by Limpiar. The margin has commas turned into dots and an empty box stored as 0.
                ' The flags are written as the strings 'True' or 'false'.
                EjecutaSQL("INSERT INTO Subfamilias (NSubfamilia,NFamilia,CodExterno,Nombre,AplicarMargen,ObligarNumSerie,Margen,Observaciones) " & _
                           "VALUES ('" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "'," & _
                             "'" & TextoSQL(Me.NFamilia) & "'," & _
                           "'" + TextoSQL(Me.txtCodigoSubfamilia.Tag) + "'," & _
                           "'" & TextoSQL(Me.txtNombre.Text) & "'," & _
                            "'" & IIf(Me.chAplicar.Checked, "True", "false") & "', " & _
                            "'" & IIf(Me.chObligar.Checked, "True", "false") & "', " & _
                            "'" & IIf(txtBeneficio1.Text = "", "0", TextoSQL(Replace(txtBeneficio1.Text, ",", "."))) & "', " & _
                           "'" & TextoSQL(Me.txtObservaciones.Text) & "')")
            Else
                MsgBox("Ya existe este código de subfamilia", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' An update requires the row to still exist. If it was deleted meanwhile, nothing is
            ' written and propagation is skipped.
            ConsultaSQL("SELECT NSubfamilia FROM Subfamilias WHERE NSubfamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "' AND NFamilia='" & TextoSQL(Me.NFamilia) & "'", dsDatos)
            If dsDatos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE Subfamilias SET Nombre='" & TextoSQL(Me.txtNombre.Text) & "', " & _
                                "CodExterno='" & TextoSQL(Me.txtCodigoSubfamilia.Tag) & "', " & _
                                "Observaciones='" & TextoSQL(Me.txtObservaciones.Text) & "', " & _
                                "AplicarMargen='" & IIf(Me.chAplicar.Checked, "True", "false") & "', " & _
                                 "ObligarNumSerie='" & IIf(Me.chObligar.Checked, "True", "false") & "', " & _
                                "Margen='" & IIf(txtBeneficio1.Text = "", "0", TextoSQL(Replace(txtBeneficio1.Text, ",", "."))) & "' " & _
                        "WHERE NSubfamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "' AND NFamilia='" & TextoSQL(Me.NFamilia) & "'")
            Else
                MsgBox("No existe la subfamilia a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        If GuardarRef Then
            ' Concatenating the Boolean writes "True" or "False". Articles and groups are matched
            ' on the full code only, not on the family.
            EjecutaSQL("Update Articulos set ObligarNumSerie='" & Me.chObligar.Checked & "' Where NSubFamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "'")
            EjecutaSQL("Update Grupos set ObligarNumSerie='" & Me.chObligar.Checked & "' Where NSubFamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "'")
        End If

        Me.ErrorProvider1.Dispose()
        ' Back to browse mode with empty fields and a reloaded list, so the list shows the new or
        ' renamed row.
        Me.Bloquear()
        Me.Limpiar()
        Me.GeneraTabla()

    End Sub

    ''' <summary>
    ''' Edits are discarded by relocking and re-reading the selected row from the database. If no
    ''' row is selected, the reload does nothing and the typed text stays visible but locked.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Me.Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim dsDatos As DataSet

        ' The full code shown in the fields is what gets deleted, not the list text directly.
        If MsgBox("¿Desea eliminar la subfamilia '" & Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text & "'?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Grupos WHERE NSubfamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "' AND NFamilia='" & TextoSQL(Me.NFamilia) & "'", dsDatos)
            ' Deletion is refused while any group in Grupos refers to this subfamily and family.
            If dsDatos.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la subfamilia porque tiene grupos asociados", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            EjecutaSQL("DELETE Subfamilias WHERE NSubfamilia='" & TextoSQL(Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text) & "' AND NFamilia='" & TextoSQL(Me.NFamilia) & "'")
            Me.Bloquear()
            Me.Limpiar()
            Me.GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: only New and Close stay on, and Tabla1 is enabled. Modify, Delete and Validate
    ''' come back through the selection handler when a row is loaded.
    ''' </summary>
    Private Sub Bloquear()
        Me.Datos.Enabled = False
        Me.txtObservaciones.Enabled = False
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
    ''' Edit mode: Tabla1 and Close are disabled, and Undo and Save are enabled. Nuevo and Modificar
    ''' then switch Delete off again.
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
        Me.txtCodigoSubfamilia.Text = ""
        ' The Tag holds the external code, so clearing it keeps a new subfamily from inheriting
        ' the previous row's CodExterno.
        Me.txtCodigoSubfamilia.Tag = ""
        Me.lbCodigoFamilia.Text = ""
        Me.txtNombre.Text = ""
        Me.txtObservaciones.Text = ""
        Me.chAplicar.Checked = False
        Me.chObligar.Checked = False
        Me.txtBeneficio1.Text = ""

    End Sub

    Private Sub GeneraTabla()
        Dim dsDatos As DataSet
        ' The list gets only code and name for the current family. The other columns are read per
        ' row when a row is selected.
        ConsultaSQL("SELECT NSubfamilia,Nombre FROM Subfamilias WHERE NFamilia='" & TextoSQL(Me.NFamilia) & "'", dsDatos)
        ListaData(dsDatos, Me.Tabla, 0, False)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtCargo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Function keys act like the toolbar but only when the matching button is enabled and visible,
    ''' so they follow the mode set by Bloquear and DesBloquear. Nothing happens while Shift is
    ''' held.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim btn As ToolBarButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    btn = btnModificar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Modificar()
                    End If
                Case Keys.Escape
                    ' Escape cancels an edit when Undo is available. Otherwise it closes the form
                    ' with Ok False, the same as the Close button.
                    If btnDeshacer.Enabled Then
                        btn = btnDeshacer
                        If Not btn Is Nothing Then
                            If btn.Enabled And btn.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        btn = btnCerrar
                        If Not btn Is Nothing Then
                            If btn.Enabled And btn.Visible Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    btn = btnGuardar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Guardar()
                    End If
                Case Keys.F5
                    btn = btnEliminar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Eliminar()
                    End If
                Case Keys.F6
                    btn = btnBuscar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Buscar()
                    End If
                Case Keys.F7
                    btn = btnValidar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Validar()
                    End If
                Case Keys.Enter
                    ' Enter is left alone in the observations box. Elsewhere it is passed to
                    ' SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selects the whole name on focus, so typing replaces it.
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
    ''' Nothing happens when the selection becomes empty, so the fields keep the last row. A
    ''' selected row that no longer exists clears the fields and disables Modify, Delete and
    ''' Validate.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim dsDatos As DataSet

        If Me.Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Subfamilias WHERE NSubfamilia='" & TextoSQL(Me.Tabla.SelectedItems(0).Text) & "' AND NFamilia='" & TextoSQL(Me.NFamilia) & "'", dsDatos)
            If dsDatos.Tables(0).Rows.Count > 0 Then
                Me.lbCodigoFamilia.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NFamilia"), "")
                ' The full code is split back into its parts: the family label comes from the
                ' NFamilia column and characters 3–4 go into the code box, e.g. 0305 gives "05".
                Me.txtCodigoSubfamilia.Text = Mid(ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NSubFamilia"), ""), 3, 2)
                Me.txtCodigoSubfamilia.Tag = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("CodExterno"), "")
                Me.txtNombre.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Nombre"), "")
                Me.txtObservaciones.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Observaciones"), "")
                Me.chAplicar.Checked = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("AplicarMargen"), False)
                Me.chObligar.Checked = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("ObligarNumSerie"), False)
                ' The margin is shown with two decimals, and a missing value shows as 0.00.
                Me.txtBeneficio1.Text = Format(ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True
                Me.btnValidar.Enabled = True
            Else
                Me.Limpiar()
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                Me.btnValidar.Enabled = False
            End If
        End If
    End Sub

    Private Sub Validar()
        ' Needs a list selection, but the returned code is built from the family label and code
        ' box, which show the last loaded row.
        If Me.Tabla.SelectedItems.Count > 0 Then
            NSubfamilia = Me.lbCodigoFamilia.Text & Me.txtCodigoSubfamilia.Text
            Nombre = Me.txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-click and Enter on the list both pick the row through Validar.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoSubfamilia.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub Datos_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datos.Enter

    End Sub
End Class
