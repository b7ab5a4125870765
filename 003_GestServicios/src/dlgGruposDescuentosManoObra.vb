''' <summary>
''' Maintains the rows of the GruposDescuentosManoObra table (a two-character code NGrupo, a name
''' and notes) and can also act as a picker for them. The form switches between a browse state set
''' by Bloquear, where selecting in Tabla fills the fields, and an edit state set by DesBloquear.
''' Nuevo or Modificar enter the edit state, and Guardar, Cancelar or Eliminar leave it. The flag
''' Modificado is set when editing starts and tells Guardar whether to insert or update. Toolbar
''' clicks and function keys call the same routines. When the caller sets Origen to True, confirming
''' a row fills NGrupo and Nombre, sets Ok and closes; the other close paths here set Ok to False.
''' </summary>
Public Class dlgGruposDescuentosManoObra
    Inherits System.Windows.Forms.Form

    Public NGrupo As String
    Public Nombre As String
    Public Ok As Boolean
    Private Modificado As Boolean
    Public Origen As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The toolbar position is shifted down by one before matching, so Case 0 is the button at
        ' index 1. Positions with no Case, such as 1 and 7, do nothing.
        Select Case Me.BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 'Cerrar
                Ok = False
                Me.Close()
            Case 2 'Nuevo
                Nuevo()
            Case 3 'Modificar
                Modificar()
            Case 4  'Guardar
                Guardar()
            Case 5  'Cancelar
                Cancelar(sender, e)
            Case 6  'Eliminar
                Eliminar()
            Case 8  'Buscar
                Buscar()
            Case 9  'Validar
                Validar()
        End Select
    End Sub

    Private Sub Buscar()


    End Sub

    ''' <summary>
    ''' Starts in the browse state so no field can be edited until Nuevo or Modificar is chosen,
    ''' then fills the list.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Bloquear()
        Me.GeneraTabla()

    End Sub

    ''' <summary>
    ''' Modificado = False makes Guardar insert. Limpiar runs before the code is assigned so the
    ''' proposed code is not wiped, and txtCodigo stays editable so the user can override it.
    ''' </summary>
    Private Sub Nuevo()

        Modificado = False
        Me.DesBloquear()
        Me.txtCodigo.Enabled = True
        Me.btnEliminar.Enabled = False
        Me.txtNombre.Focus()
        Me.Limpiar()
        Me.txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' Proposes the next code as the highest existing NGrupo plus one. When the table is empty, MAX
    ''' returns NULL and the result is "01". Otherwise the "00" format pads to two digits, so a next
    ''' number of 8 becomes "08". A result of 100 keeps three digits and is then refused by the
    ''' length check in Guardar.
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim dsT As DataSet

        ConsultaSQL("SELECT MAX(NGrupo)+1 FROM GruposDescuentosManoObra", dsT)

        For Each RFila As DataRow In dsT.Tables(0).Rows

            If IsDBNull(RFila(0)) Then AsignarCodigo = "01" Else AsignarCodigo = Format(ExtraeCampo(RFila(0), "1"), "00")

        Next

    End Function

    ''' <summary>
    ''' Modificado = True makes Guardar update. txtCodigo is disabled because it is the key in the
    ''' UPDATE's WHERE clause, and changing it would point the update at a different row.
    ''' </summary>
    Private Sub Modificar()

        Modificado = True
        Me.DesBloquear()
        Me.btnEliminar.Enabled = False
        Me.txtCodigo.Enabled = False
        Me.txtNombre.Focus()
        Me.txtNombre.SelectionStart = 0
        Me.txtNombre.SelectionLength = Len(Me.txtNombre.Text)

    End Sub

    ''' <summary>
    ''' Checks run in this order: the code must be exactly two characters, the name must be
    ''' non-empty, and no other code may already use the name. Each failure shows a message, focuses
    ''' the field and stays in edit mode so nothing typed is lost.
    ''' </summary>
    Private Sub Guardar()

        Dim dsT As DataSet

        If Len(txtCodigo.Text) <> 2 Then

            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub

        End If

        If Me.txtNombre.Text = "" Then

            MsgBox("Debe introducir el nombre del grupo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub

        End If

        ' NGrupo<> excludes the record being saved, so an update that keeps its own name passes. A
        ' name used by any other group is refused. Quotes are doubled to keep names such as O'Neil
        ' valid inside the SQL literal.
        ConsultaSQL("SELECT Nombre FROM GruposDescuentosManoObra WHERE Nombre='" & Replace(Me.txtNombre.Text, "'", "''") & "' AND " & _
        "NGrupo<>'" & Replace(Me.txtCodigo.Text, "'", "''") & "'", dsT)

        If dsT.Tables(0).Rows.Count > 0 Then

            MsgBox("Ya existe un grupo con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub

        End If


        ' An insert goes ahead only if the code is still free, and an update only if the row still
        ' exists. Both cases re-read the table instead of trusting the list, which may be out of
        ' date.
        If Modificado = False Then

            ConsultaSQL("SELECT NGrupo FROM GruposDescuentosManoObra WHERE NGrupo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", dsT)

            If dsT.Tables(0).Rows.Count <= 0 Then

                EjecutaSQL("INSERT INTO GruposDescuentosManoObra (NGrupo,Nombre,Observaciones) VALUES ('" & _
                  Replace(Me.txtCodigo.Text, "'", "''") & "','" & _
                  Replace(txtNombre.Text, "'", "''") & "','" & _
                  Replace(txtObservaciones.Text, "'", "''") & "')")

            Else

                MsgBox("Ya existe este código de grupo", MsgBoxStyle.Exclamation)

                Exit Sub

            End If

        Else

            ConsultaSQL("SELECT NGrupo FROM GruposDescuentosManoObra WHERE NGrupo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", dsT)

            If dsT.Tables(0).Rows.Count > 0 Then

                EjecutaSQL("UPDATE GruposDescuentosManoObra SET Nombre='" & Replace(Me.txtNombre.Text, "'", "''") & "', " & _
                           "Observaciones='" & Replace(Me.txtObservaciones.Text, "'", "''") & "' WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'")

            Else

                MsgBox("No existe el grupo a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub

            End If

        End If

        ' Reached only after a successful write. The form returns to browse mode, clears the
        ' fields and reloads the list so the change appears.
        Bloquear()
        Me.Limpiar()
        Me.GeneraTabla()

    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)

        Bloquear()

        ' Reloads the fields from the selected row, discarding any unsaved typing; with no
        ' selection the fields are cleared instead.
        If Tabla.SelectedItems.Count = 0 Then Limpiar()
        Tabla_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Deletes the group whose code is in txtCodigo after a Yes/No confirmation. Answering No
    ''' leaves the form and data untouched.
    ''' </summary>
    Private Sub Eliminar()

        Dim dsT As DataSet

        Dim Resp As Object

        Resp = MsgBox("¿Desea eliminar el grupo '" & Me.txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)

        If Resp = MsgBoxResult.Yes Then

            EjecutaSQL("DELETE GruposDescuentosManoObra WHERE NGrupo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'")
            ' After deleting, the form returns to the browse state and the list is rebuilt so the
            ' removed row disappears.
            Me.Bloquear()
            Me.Limpiar()
            Me.GeneraTabla()

        End If

    End Sub

    ''' <summary>
    ''' Browse state: the fields are locked and only Nuevo, Cerrar and Buscar are available.
    ''' Modificar, Eliminar and Validar are enabled again only by Tabla_SelectedIndexChanged once a
    ''' row is loaded.
    ''' </summary>
    Private Sub Bloquear()

        Datos.Enabled = False
        Me.txtObservaciones.Enabled = False
        Tabla1.Enabled = True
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
    ''' Edit state: the lists are locked so the selection cannot change mid-edit, and closing is
    ''' blocked. btnEliminar is enabled here but Nuevo and Modificar turn it off right after.
    ''' </summary>
    Private Sub DesBloquear()

        Datos.Enabled = True
        Me.txtObservaciones.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnValidar.Enabled = False
        btnBuscar.Enabled = False

    End Sub

    Private Sub Limpiar()

        Me.txtCodigo.Text = ""
        Me.txtNombre.Text = ""
        Me.txtObservaciones.Text = ""


    End Sub

    ''' <summary>
    ''' Reloads the list with code and name only. The other columns are fetched per row in
    ''' Tabla_SelectedIndexChanged.
    ''' </summary>
    Private Sub GeneraTabla()

        Dim dsT As DataSet
        Dim DR As DataRow

        ConsultaSQL("SELECT NGrupo,Nombre FROM GruposDescuentosManoObra", dsT)
        ListaData(dsT, Tabla, 0, False)


    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged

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
    ''' Shortcuts apply only without Shift. Each key calls its routine only if the matching button
    ''' is enabled and visible, so the keyboard follows the same browse and edit states as the
    ''' toolbar.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim ObjTool As System.Windows.Forms.ToolBarButton

        ObjTool = Nothing

        If e.Shift = False Then

            Select Case e.KeyCode

                Case Keys.F2 'Nuevo

                    ObjTool = Me.btnNuevo

                    If Not ObjTool Is Nothing Then

                        If ObjTool.Enabled = True And ObjTool.Visible = True Then

                            Nuevo()

                        End If

                    End If

                Case Keys.F3 'Modificar

                    ObjTool = Me.btnModificar

                    If Not ObjTool Is Nothing Then

                        If ObjTool.Enabled = True And ObjTool.Visible = True Then

                            Modificar()

                        End If

                    End If

                Case Keys.Escape 'Cancelar/Salir
                    'btnDeshacer.Enabled ha de ser False siempre que btnModificar.Enabled = True
                    'así nos aseguramos de que no hay ningún registro en edición
                    If btnDeshacer.Enabled = True Then

                        ObjTool = Me.btnDeshacer

                        If Not ObjTool Is Nothing Then

                            If ObjTool.Enabled = True And ObjTool.Visible = True Then

                                Cancelar(sender, e)

                            End If

                        End If

                    Else

                        ObjTool = Me.btnCerrar

                        If Not ObjTool Is Nothing Then

                            If ObjTool.Enabled = True And ObjTool.Visible = True Then

                                Ok = False
                                Me.Close()

                            End If

                        End If

                    End If

                Case Keys.F4 'Guardar

                    ObjTool = Me.btnGuardar

                    If Not ObjTool Is Nothing Then

                        If ObjTool.Enabled = True And ObjTool.Visible = True Then

                            Guardar()

                        End If

                    End If

                Case Keys.F5 'Eliminar

                    ObjTool = Me.btnEliminar

                    If Not ObjTool Is Nothing Then

                        If ObjTool.Enabled = True And ObjTool.Visible = True Then

                            Eliminar()

                        End If

                    End If

                Case Keys.F6 'Buscar

                    ObjTool = Me.btnBuscar

                    If Not ObjTool Is Nothing Then

                        If ObjTool.Enabled = True And ObjTool.Visible = True Then

                            Buscar()

                        End If

                    End If

                Case Keys.F7 'Validar

                    ObjTool = Me.btnValidar

                    If Not ObjTool Is Nothing Then

                        If ObjTool.Enabled = True And ObjTool.Visible = True Then

                            Validar()

                        End If

                    End If


                ' Enter is passed on through SendEnter except in txtObservaciones, where the key
                ' is left alone.
                Case Keys.Enter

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
    ''' Selecting the whole name on focus lets typing replace it at once. Modificar does the same
    ''' explicitly.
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
    ''' Looks up the group by the selected item's text, read as an NGrupo code. With no selection
    ''' nothing changes, which is why Cancelar clears the fields first in that case.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim dsT As DataSet

        If Tabla.SelectedItems.Count > 0 Then

            ConsultaSQL("SELECT * FROM GruposDescuentosManoObra WHERE NGrupo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", dsT)

            ' If the row has gone from the table since the list was built, the fields are cleared
            ' and the row actions are disabled so they cannot act on a missing group.
            If dsT.Tables(0).Rows.Count > 0 Then

                Me.txtCodigo.Text = ExtraeCampo(dsT.Tables(0).Rows(0).Item("NGrupo"), "")
                Me.txtNombre.Text = ExtraeCampo(dsT.Tables(0).Rows(0).Item("Nombre"), "")
                Me.txtObservaciones.Text = ExtraeCampo(dsT.Tables(0).Rows(0).Item("Observaciones"), "")
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True

                ' Validar is enabled only in picker mode, when the caller has set Origen.
                If Origen = True Then Me.btnValidar.Enabled = True

            Else

                Limpiar()
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                Me.btnValidar.Enabled = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Both a selection and Origen are required. The caller then reads NGrupo, Nombre and Ok from
    ''' the public fields after the form closes.
    ''' </summary>
    Private Sub Validar()

        If Tabla.SelectedItems.Count > 0 And Me.Origen = True Then
            Me.NGrupo = Me.txtCodigo.Text
            Me.Nombre = Me.txtNombre.Text
            Me.Ok = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a row confirms it in picker mode. When Origen is False, Validar does
    ''' nothing.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick

        Validar()

    End Sub

    ''' <summary>
    ''' Enter on the list confirms the row, the same as a double-click.
    ''' </summary>
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown

        If e.KeyCode = Keys.Enter Then Validar()

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

        FormatoTextBox(sender, 1)

    End Sub


    Private Sub txtObservaciones_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)

    End Sub
End Class
