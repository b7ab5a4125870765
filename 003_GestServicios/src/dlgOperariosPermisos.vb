' A Windows Forms dialog for maintaining permission groups in the GruposPermisos table:
' ListaGrupos lists the groups, Lista holds a checkable entry for each application permission, and
' txtNombre holds the group name. Selecting a group loads its row, keeps its code in Me.Tag and
' checks the permissions named in its '#'-terminated Permisos string. Nuevo reserves the next
' code, Modificar remembers the old name in txtNombre.Tag, and Guardar checks that the name is
' unique, rebuilds the string from the checked items, then deletes and reinserts the row under
' Me.Tag. Bloquear and DesBloquear switch between browsing and editing, and both the toolbar and
' the function keys call the same actions.
Partial Class dlgOperariosPermisos

    ''' <summary>
    ''' Set while ListaGrupos_SelectedIndexChanged is loading a group, so a selection change raised
    ''' during that load is ignored instead of being handled again.
    ''' </summary>
    Private Evento As Boolean

    Private Structure Permiso
        Dim Nombre As String
    End Structure

    ''' <summary>
    ''' Los permisos de la aplicación (PermisosAplicacion, cargados al iniciar en DatosPermisos) en
    ''' orden de Id, desde el índice 1.
    ''' </summary>
    Private ReadOnly Property MatrizPermisos() As Permiso()
        Get
            ' Dim Matriz(N) gives N+1 slots (0 to N), so slot 0 stays empty and slot i holds row
            ' i-1. With three rows, the slots are 0 to 3 and 1 to 3 are filled. The array is
            ' rebuilt from DatosPermisos on every access.
            Dim Matriz(DatosPermisos.Rows.Count) As Permiso
            For i As Integer = 1 To DatosPermisos.Rows.Count
                Matriz(i).Nombre = ExtraeCampo(DatosPermisos.Rows(i - 1).Item("Nombre"), "")
            Next
            Return Matriz
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button index is shifted down by one, so the button at position 1 closes the dialog
        ' and the one at position 4 gives case 3, Modificar. Positions that map to no case do
        ' nothing.
        Select Case Me.BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 : Me.Close()
            Case 2 : Nuevo()        'Nuevo
            Case 3 : Modificar()    'Modificar
            Case 4 : Guardar()      'Guardar
            Case 5 : Cancelar()     'Cancelar
            Case 6 : Eliminar()     'Eliminar
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Puts the form in browse state before filling the group list and the permission list.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
        GeneraPermisos()
    End Sub
    Sub GeneraPermisos()
        Dim i As Integer
        Lista.Items.Clear()
        ' Each item is created with its number as text, then its Text is replaced by the
        ' permission name. The visible text, which is also what Guardar stores and LeerPermiso
        ' matches, is therefore the name.
        For i = 1 To UBound(MatrizPermisos)
            Lista.Items.Add(CStr(i)).Text = MatrizPermisos(i).Nombre
        Next i

    End Sub
    Private Sub Nuevo()
        Dim tmprec As New DataSet

        If VersionDemostrativa Then
            MsgBox("No se pueden editar los permisos en la version demostrativa.", MsgBoxStyle.Information)
            Exit Sub
        End If
        DesBloquear()
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        ' An empty Tag marks a new group, so Guardar always runs the duplicate-name check for it.
        txtNombre.Tag = ""

        ' Takes the highest numeric code plus one, or 1 when the table is empty.
        ConsultaSQLPrincipal("SELECT isnull(MAX(cast(NGrupoPermisos as int)),0)+1 FROM GruposPermisos", tmprec)
        ' The result goes into Me.Tag, which is the code Guardar writes. RellenaCar is given
        ' length 3 and "0".
        Me.Tag = RellenaCar(ExtraeCampo(tmprec.Tables(0).Rows(0).Item(0), 1), 3, "0")
    End Sub
    Private Sub Modificar()
        If VersionDemostrativa Then
            MsgBox("No se pueden editar los permisos en la version demostrativa.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Trim(txtNombre.Text) = "" Then
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        DesBloquear()
        btnEliminar.Enabled = False
        ' Keeps the name as loaded, so Guardar can skip the duplicate check if the name is not
        ' changed.
        txtNombre.Tag = txtNombre.Text
        txtNombre.Focus()

        txtNombre.SelectAll()
    End Sub
    Private Sub Guardar()
        Dim tmprec As DataSet, toda As String
        If Trim(txtNombre.Text) = "" Then
            MsgBox("El campo grupo no está cumplimentado correctamente", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            ' The comparison ignores case, so renaming "ventas" to "Ventas" does not trigger the
            ' lookup.
            If txtNombre.Tag = "" Or UCase(txtNombre.Tag) <> UCase(Trim(txtNombre.Text)) Then
                'HA CAMBIADO ES SU NOMBRE POR LO QUE PUEDA SER QUE LO ESTÉ CAMBIANDO POR UNO
                'QUE YA EXISTA.
                tmprec = New DataSet
                ' Doubling apostrophes keeps a name such as O'Neil from breaking the quoted SQL
                ' literal.
                ConsultaSQLPrincipal("SELECT Nombre FROM GruposPermisos  WHERE Nombre='" & Replace(Trim(txtNombre.Text), "'", "''") & "'", tmprec)
                If tmprec.Tables(0).Rows.Count > 0 Then
                    MsgBox("El nombre de grupo introducido ya se encuentra en el sistema, cámbielo y vuelva a guardar", MsgBoxStyle.Information)
                    SetFocus2(txtNombre)
                    Exit Sub
                Else
                    tmprec.Clear()
                End If
            End If
            Dim i As Integer
            For i = 0 To Lista.Items.Count - 1
                If Lista.Items(i).Checked = True Then
                    ' Each checked name is followed by "#", for example "Ventas#Compras#".
                    ' LeerPermiso needs that trailing "#" to pick up the last name.
                    toda = toda & Lista.Items(i).Text & "#"
                End If
            Next i

            If toda = "" Then
                'LOS PERMISOS NO DEBEN QUEDAR A NULL
                MsgBox("No hay seleccionados permisos para el nuevo grupo.", MsgBoxStyle.Information)
                Exit Sub
            End If

            'Si había permisos los elimina para después insertarlos todos
            EjecutaSQLPrincipal("DELETE FROM GruposPermisos WHERE NGrupoPermisos='" + Me.Tag + "'")
            EjecutaSQLPrincipal("INSERT INTO GruposPermisos (NGrupoPermisos,Nombre,Permisos) values ( '" + Me.Tag + "', '" + Replace(Trim(txtNombre.Text), "'", "''") + "', '" + toda + "')")
            Bloquear()
            GeneraTabla()

        End If
    End Sub
    Private Sub Cancelar()
        Bloquear()
        Limpiar()
    End Sub
    Private Sub Eliminar()
        Dim tmprec As DataSet
        If VersionDemostrativa Then
            MsgBox("No se pueden editar los permisos en la version demostrativa.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Me.Tag is empty after Limpiar or before any group has been selected.
        If Me.Tag = "" Then
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        tmprec = New DataSet
        ' Deletion is refused while any row in Operarios still references this group code.
        ConsultaSQLPrincipal("Select * from Operarios where NGrupoPermisos='" + Me.Tag + "'", tmprec)

        If tmprec.Tables(0).Rows.Count > 0 Then
            'HAY OPERARIOS CON ESE GRUPO ASIGNADO POR LO QUE NO SE PUEDE ELIMINAR
            MsgBox("No se puede eliminar. Este grupo tiene operarios asignados.", MsgBoxStyle.Exclamation)
            tmprec.Clear()
            Exit Sub
        End If
        tmprec.Clear()

        If MsgBox("¿Desea eliminar el grupo '" & txtNombre.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQLPrincipal("DELETE GruposPermisos WHERE NGrupoPermisos='" & Me.Tag & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse state: the group list and Nuevo are usable, the data frame and the edit buttons are
    ''' not. Selecting a group later enables Modificar and Eliminar again.
    ''' </summary>
    Private Sub Bloquear()
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        frDatos.Enabled = False
    End Sub

    ''' <summary>
    ''' Edit state: the group list is locked so the selection, and with it Me.Tag, cannot change
    ''' while editing.
    ''' </summary>
    Private Sub DesBloquear()
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        frDatos.Enabled = True
    End Sub
    Private Sub Limpiar()
        With Me
            .Tag = ""
            .txtNombre.Text = ""
        End With

        ' Rebuilding the permission list also leaves every item unchecked.
        GeneraPermisos()
    End Sub
    Sub LeerPermiso(ByVal Permiso As String)
        Dim NumPermiso As String
        Dim i, j, k As Integer

        'Desmarco antes todos los items
        For j = 0 To Lista.Items.Count - 1
            Lista.Items(j).Checked = False
        Next j
        ' Characters accumulate until a "#" is found. Every list item whose text equals the
        ' collected name is then checked, and the buffer is reset. With "Ventas#Compras" only
        ' Ventas is checked, because the last name has no terminator.
        For k = 1 To Len(Permiso)
            If Mid(Permiso, k, 1) = "#" Then
                For i = 0 To Lista.Items.Count - 1
                    If Lista.Items(i).Text = NumPermiso Then
                        Lista.Items(i).Checked = True
                    End If

                Next i
                NumPermiso = ""
            Else
                NumPermiso = NumPermiso & Mid(Permiso, k, 1)
            End If
        Next k

    End Sub

    Private Sub GeneraTabla()
        Dim rs As New DataSet
        Dim row As DataRow
        ListaGrupos.Items.Clear()
        ' Codes are strings, so the ORDER BY sorts them as text.
        ConsultaSQLPrincipal("SELECT NGrupoPermisos as COD,Nombre as GRUPO FROM GruposPermisos ORDER BY NGrupoPermisos", rs)
        For Each row In rs.Tables(0).Rows
            ListaGrupos.Items.Add(row("COD"))
            ListaGrupos.Items(ListaGrupos.Items.Count - 1).SubItems.Add(row("GRUPO"))
        Next
    End Sub
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim obj As System.Windows.Forms.ToolBarButton

        obj = Nothing

        ' Shortcuts act only without Shift, and only when the matching button is enabled and
        ' visible, so the keys follow the same state as Bloquear and DesBloquear. Escape cancels
        ' while editing and closes the dialog otherwise.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    obj = btnNuevo
                    If Not (obj Is Nothing) Then
                        If obj.Enabled And obj.Visible Then
                            Nuevo()    'Nuevo
                        End If
                    End If
                Case Keys.F3
                    obj = btnModificar
                    If Not (obj Is Nothing) Then
                        If obj.Enabled And obj.Visible Then
                            Modificar()
                        End If
                    End If
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        obj = btnDeshacer
                        If Not (obj Is Nothing) Then
                            If obj.Enabled And obj.Visible Then
                                Cancelar()
                            End If
                        End If
                    Else
                        obj = btnCerrar
                        If Not (obj Is Nothing) Then
                            If obj.Enabled And obj.Visible Then
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    obj = btnGuardar
                    If Not (obj Is Nothing) Then
                        If obj.Enabled And obj.Visible Then
                            Guardar()
                        End If
                    End If

                Case Keys.F5
                    obj = btnEliminar
                    If Not (obj Is Nothing) Then
                        If obj.Enabled And obj.Visible Then
                            Eliminar()
                        End If
                    End If
            End Select
        End If
    End Sub
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub ListaGrupos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaGrupos.SelectedIndexChanged
        Dim rs As New DataSet
        Dim toda As String
        ' These buttons are enabled before the Evento check, so a nested call still enables them.
        btnModificar.Enabled = True
        btnEliminar.Enabled = True

        If Evento Then Exit Sub
        Evento = True

        If ListaGrupos.SelectedItems.Count > 0 Then
            ConsultaSQLPrincipal("SELECT * FROM GruposPermisos WHERE NGrupoPermisos='" & ListaGrupos.SelectedItems(0).Text & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                ' Me.Tag becomes the selected code, which Guardar and Eliminar then use as their
                ' key.
                Me.Tag = ExtraeCampo(rs.Tables(0).Rows(0).Item("NGrupoPermisos"), "")
                txtNombre.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "")
                toda = ExtraeCampo(rs.Tables(0).Rows(0).Item("Permisos"), "")
                btnEliminar.Enabled = True
                LeerPermiso(toda)
            End If
        End If
        Evento = False
    End Sub
End Class
