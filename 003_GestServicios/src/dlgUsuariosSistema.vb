''' <summary>
''' Maintains the rows of the UsuariosSistema table (code, name, user and password) and can also
''' hand a chosen user back to the caller. The list Tabla is filled from the table, and selecting a
''' row loads that row into the text boxes. Toolbar buttons and function keys move the form between
''' a browsing state and an editing state through Bloquear and DesBloquear; Nuevo or Modificar sets
''' Modificado, which Guardar reads to choose between INSERT and UPDATE. The row handler keeps the
''' loaded password in txtPas.Tag so Guardar can tell whether it changed. When the caller sets
''' Origen before showing the dialog, Validar is offered, and it returns the chosen user through
''' NUsuario, Nombre and Ok.
''' </summary>
Public Class dlgUsuariosSistema
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Results for the caller, written by Validar just before it closes the form; they are left
    ''' untouched on any other exit.
    ''' </summary>
    Public NUsuario As String
    Public Nombre As String
    ''' <summary>
    ''' True only when Validar closed the form; Salir and Escape set it to False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar reads it to decide between inserting and
    ''' updating, and whether the password must be checked for duplicates.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' The caller sets this before showing the form; when it is True, selecting a row enables
    ''' btnValidar.
    ''' </summary>
    Public Origen As Boolean

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The position of the clicked button in the toolbar is shifted down by one before matching.
    ''' For example, the button at index 5 gives case 4 (Guardar), and the button at index 1 gives
    ''' case 0 (Salir). Index 0, and any index without a case, does nothing.
    ''' </summary>
    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick

        Dim IndiceBoton As Integer

        IndiceBoton = BarraContactosCli.Buttons.IndexOf(e.Button)

        Select Case (IndiceBoton - 1)

            Case 0 'Salir
                Ok = False
                Me.Close()
            Case 2 'Nuevo
                Nuevo()
            Case 3 'Modificar
                Modificar()
            Case 4 'Guardar
                Guardar()
            Case 5 'Cancelar
                Call Cancelar(sender, e)
            Case 6 'Eliminar
                Eliminar()
            Case 8 'Buscar
                Buscar()
            Case 9 'Validar
                Validar()

        End Select

    End Sub

    ''' <summary>
    ''' Lets the user pick a code in dlgBuscador and then selects every list item whose text equals
    ''' that code, scrolling to it. Guardar rejects duplicate codes, so normally only one item
    ''' matches. An empty Codigo means nothing was chosen.
    ''' </summary>
    Private Sub Buscar()

        Dim Dialogo As New dlgBuscador
        Dialogo.Owner = Me

        Dialogo.TipoBuscador = 25
        Dialogo.ShowDialog()

        If Dialogo.Codigo <> "" Then
            Dim I As Integer

            For I = 0 To Tabla.Items.Count - 1
                If Tabla.Items(I).Text = Dialogo.Codigo Then
                    Tabla.Items(I).Selected = True
                    Tabla.EnsureVisible(I)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Opens in the browsing state with the list already filled, so no editing control is live
    ''' until Nuevo or a row selection.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Bloquear()
        Call GeneraTabla()

    End Sub

    ''' <summary>
    ''' Starts a new record: the code box is enabled, the fields are cleared, and the code is
    ''' pre-filled with the next free number. Limpiar runs before the code is assigned, because it
    ''' would otherwise wipe that code.
    ''' </summary>
    Private Sub Nuevo()

        If VersionDemostrativa Then
            MsgBox("No se pueden editar los usuarios en la version demostrativa.", MsgBoxStyle.Information)
        Else
            Modificado = False
            Call DesBloquear()
            txtCodigo.Enabled = True
            btnEliminar.Enabled = False
            txtCodigo.Focus()
            Call Limpiar()
            Me.txtCodigo.Text = AsignarCodigo()
        End If

    End Sub

    ''' <summary>
    ''' Proposes the next code as the highest NOperario plus one, for example 7 gives "8". An
    ''' aggregate without GROUP BY returns a single row. On an empty table MAX is NULL and NULL+1
    ''' stays NULL, so the code starts at "1".
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim Codigo As String
        Dim Res As DataSet
        ModuloComun.ConsultaSQLPrincipal("SELECT MAX(NOperario)+1 FROM UsuariosSistema", Res)
        For Each Fila As DataRow In Res.Tables(0).Rows
            If IsDBNull(Fila(0)) Then
                Codigo = "1"
            Else
                Codigo = CStr(ExtraeCampo(Fila(0), "1"))
            End If
        Next
        Return Codigo

    End Function

    ''' <summary>
    ''' Edits the selected row. The code box is disabled because the code is the key used by the
    ''' UPDATE in Guardar. The whole name is selected so that typing replaces it.
    ''' </summary>
    Private Sub Modificar()

        If VersionDemostrativa Then
            MsgBox("No se pueden editar los usuarios en la version demostrativa.", MsgBoxStyle.Information)
        Else
            Modificado = True
            Call DesBloquear()
            btnEliminar.Enabled = False
            txtCodigo.Enabled = False
            txtNombre.Focus()
            txtNombre.SelectionStart = 0
            txtNombre.SelectionLength = Len(Me.txtNombre.Text)
        End If

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, for example O'Neil
    ''' becomes O''Neil. Every query in this form builds its literals through it.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    ''' <summary>
    ''' The checks run in this order and stop at the first failure: the name is not empty, no other
    ''' code has the same name, the password is not in use, and then the row does or does not
    ''' already exist, depending on the mode. Only when all checks pass is the form locked, cleared
    ''' and the list reloaded.
    ''' </summary>
    Private Sub Guardar()

        If Me.txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del usuario.", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre del usuario.")
            Exit Sub
        End If

        Dim Res As DataSet
        ' The name must be unique among rows with a different code. In new mode txtCodigo holds
        ' the proposed code, so any existing row with that name counts as a clash.
        ModuloComun.ConsultaSQLPrincipal("SELECT Nombre FROM UsuariosSistema WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND NOperario<>'" & TextoSQL(txtCodigo.Text) & "'", Res)
        If Res.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un usuario con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Ya existe un usuario con el mismo nombre")
            Exit Sub
        End If

        ' The password must be unique across all users, but it is only checked for a new record or
        ' when it differs from the value stored in the Tag at selection time. Without this test,
        ' saving an unchanged user would find its own row and be refused.
        If (Not Modificado) Or (txtPas.Text <> txtPas.Tag) Then
            ModuloComun.ConsultaSQLPrincipal("SELECT Nombre FROM UsuariosSistema WHERE PassWord='" & TextoSQL(txtPas.Text) & "'", Res)
            If Res.Tables(0).Rows.Count > 0 Then
                MsgBox("El password introducido ya se encuentra en el sistema, cámbielo y vuelva a guardar", MsgBoxStyle.Information)
                Res.Clear()
                SetFocus2(txtPas)
                Exit Sub
            End If
        End If

        ' An insert is refused if the code already exists, which can happen when the user typed a
        ' code by hand or when another record took the proposed one. An update is refused if the
        ' row has meanwhile disappeared.
        If Modificado = False Then
            ModuloComun.ConsultaSQLPrincipal("SELECT NOperario FROM UsuariosSistema WHERE NOperario='" & TextoSQL(Me.txtCodigo.Text) & "'", Res)
            If Res.Tables(0).Rows.Count <= 0 Then
                ModuloComun.EjecutaSQLPrincipal("INSERT INTO UsuariosSistema (NOperario,Nombre,Usuario,Password) VALUES ('" & TextoSQL(Me.txtCodigo.Text) & "','" & TextoSQL(txtNombre.Text) & "','" & TextoSQL(txtUsuario.Text) & "','" & TextoSQL(txtPas.Text) & "')")
            Else
                MsgBox("Ya existe este código de usuario.", MsgBoxStyle.Exclamation)
                ErrorProvider1.SetError(txtCodigo, "Ya existe este código de usuario.")
                Exit Sub
            End If
        Else
            ModuloComun.ConsultaSQLPrincipal("SELECT NOperario FROM UsuariosSistema WHERE NOperario='" & TextoSQL(Me.txtCodigo.Text) & "'", Res)
            If Res.Tables(0).Rows.Count > 0 Then
                EjecutaSQLPrincipal("UPDATE UsuariosSistema SET Nombre='" & TextoSQL(txtNombre.Text) & "', Usuario='" & TextoSQL(txtUsuario.Text) & "', Password='" & TextoSQL(txtPas.Text) & "' WHERE NOperario='" & TextoSQL(Me.txtCodigo.Text) & "'")
            Else
                MsgBox("No existe el usuario a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Disposes the ErrorProvider so that error marks from earlier failed attempts are no
        ' longer shown once the save succeeds.
        ErrorProvider1.Dispose()
        Call Bloquear()
        Call Limpiar()
        Call Me.GeneraTabla()


    End Sub

    ''' <summary>
    ''' Discards the edits by locking the form and reloading the fields from the selected row. If no
    ''' row is selected, the handler does nothing and the typed text stays in the locked boxes.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)

        Call Me.Bloquear()
        Call Me.Tabla_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Deletes the row whose code is shown in txtCodigo, after a Yes/No confirmation. Then, as
    ''' after a save, it locks and clears the form and reloads the list.
    ''' </summary>
    Private Sub Eliminar()

        Dim Res As DataSet
        If VersionDemostrativa Then
            MsgBox("No se pueden editar los usuarios en la version demostrativa.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim respuesta As Object
        respuesta = MsgBox("¿Desea eliminar el usuario '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)

        If respuesta = MsgBoxResult.Yes Then
            EjecutaSQLPrincipal("DELETE UsuariosSistema WHERE NOperario='" & TextoSQL(Me.txtCodigo.Text) & "'")
            Call Me.Bloquear()
            Call Me.Limpiar()
            Call Me.GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' Browsing state: the data panel is disabled and the list is usable; only Nuevo and Cerrar
    ''' stay enabled. Modificar, Eliminar and Validar are re-enabled only by selecting a row.
    ''' </summary>
    Private Sub Bloquear()

        Datos.Enabled = False
        Me.txtUsuario.Enabled = False
        Me.txtPas.Enabled = False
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
    ''' Editing state: the list and Cerrar are disabled so the selection cannot change during an
    ''' edit; Guardar and Deshacer become available. Nuevo and Modificar disable Eliminar again
    ''' right after this call.
    ''' </summary>
    Private Sub DesBloquear()

        Datos.Enabled = True
        Me.txtUsuario.Enabled = True
        Me.txtPas.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnValidar.Enabled = False

    End Sub

    Private Sub Limpiar()

        Me.txtCodigo.Text = ""
        Me.txtNombre.Text = ""
        Me.txtUsuario.Text = ""
        Me.txtPas.Text = ""
    End Sub

    ''' <summary>
    ''' The list items carry NOperario as their text. Buscar and the selection handler both rely on
    ''' this when they match or query by that text.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Res As DataSet
        ModuloComun.ConsultaSQLPrincipal("SELECT NOperario,Nombre FROM UsuariosSistema", Res)
        ModuloComun.ListaData(Res, Me.Tabla, 0, False)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Runs on every change to the text, including values set by code from Limpiar and the row
    ''' loader.
    ''' </summary>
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

    ''' <summary>
    ''' Each shortcut key (F2 to F7, and Escape) acts only while its matching toolbar button is
    ''' enabled and visible, so the keyboard follows the same state rules as the toolbar.
    ''' Combinations with Shift are ignored.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As System.Windows.Forms.ToolBarButton = Nothing

        If e.Shift <> True Then

            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.F2
                    Boton = Me.btnNuevo
                    If Boton Is Nothing = False Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Nuevo()
                        End If
                    End If
                Case System.Windows.Forms.Keys.F3
                    Boton = Me.btnModificar
                    If Boton Is Nothing = False Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Modificar()
                        End If
                    End If
                ' Escape undoes the edit while editing; while browsing it closes the form without
                ' a result.
                Case System.Windows.Forms.Keys.Escape
                    If btnDeshacer.Enabled = True Then
                        Boton = Me.btnDeshacer
                        If Boton Is Nothing = False Then
                            If Boton.Enabled = True And Boton.Visible = True Then
                                Call Cancelar(sender, e)
                            End If
                        End If
                    Else
                        Boton = Me.btnCerrar
                        If Boton Is Nothing = False Then
                            If Boton.Enabled = True And Boton.Visible = True Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case System.Windows.Forms.Keys.F4
                    Boton = Me.btnGuardar
                    If Boton Is Nothing = False Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Guardar()
                        End If
                    End If
                Case System.Windows.Forms.Keys.F5
                    Boton = Me.btnEliminar
                    If Boton Is Nothing = False Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Eliminar()
                        End If
                    End If
                Case System.Windows.Forms.Keys.F6
                    Boton = Me.btnBuscar
                    If Boton Is Nothing = False Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Buscar()
                        End If
                    End If
                Case System.Windows.Forms.Keys.F7
                    Boton = Me.btnValidar
                    If Boton Is Nothing = False Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Validar()
                        End If
                    End If
                ' Enter is passed to SendEnter, except when the active control is named
                ' txtObservaciones, where the key is left alone.
                Case Keys.Enter

                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If

                    Call SendEnter(Me)

            End Select

        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Selects all of the name on focus so that typing replaces it.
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
    ''' Loads the selected row into the fields and stores its password in txtPas.Tag, which Guardar
    ''' compares against. If the row is gone, the fields are cleared and the actions that need a row
    ''' are disabled. With no selection, nothing changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim Data As DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ModuloComun.ConsultaSQLPrincipal("SELECT * FROM UsuariosSistema WHERE Noperario='" & TextoSQL(Tabla.SelectedItems(0).Text) & "'", Data)
            If Data.Tables(0).Rows.Count > 0 Then
                Me.txtCodigo.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Noperario"), "")
                Me.txtNombre.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Nombre"), "")
                Me.txtUsuario.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Usuario"), "")
                Me.txtPas.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Password"), "")
                txtPas.Tag = ExtraeCampo(Data.Tables(0).Rows(0).Item("Password"), "")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                If Me.Origen Then
                    Me.btnValidar.Enabled = True
                End If
            Else
                Call Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the shown code and name to the caller and closes the form, but only while a list
    ''' item is selected.
    ''' </summary>
    Private Sub Validar()

        If Tabla.SelectedItems.Count > 0 Then
            Me.NUsuario = Me.txtCodigo.Text
            Me.Nombre = Me.txtNombre.Text
            Me.Ok = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Double-click and Enter in the list call Validar directly, so these two paths do not depend
    ''' on Origen or on the state of btnValidar.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick

        Call Validar()

    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Validar()
        End If
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Also runs when the code is filled in by Nuevo, by row selection or by Limpiar.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

End Class
