''' <summary>
''' Shows the contacts that belong to one supplier, whose key the caller puts in NProveedor before
''' the form loads, and lets the user add, edit, delete or pick one. On load the form is locked and
''' the list is filled. Picking a row loads that contact into the fields, and Nuevo or Modificar
''' unlock them for editing. Guardar then inserts or updates the contact depending on
''' ModificarContacto, relocks the form, clears the fields and reloads the list. The toolbar and the
''' function keys call the same methods. Validar closes the form and returns the chosen contact
''' through Nombre, EMail and Ok = True.
''' </summary>
Public Class dlgContactosProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplier key used in every query. It must be set before Load, because GeneraTabla runs
    ''' there.
    ''' </summary>
    Public NProveedor As String
    ''' <summary>
    ''' True after Modificar and False after Nuevo. Guardar uses it to choose between UPDATE and
    ''' INSERT.
    ''' </summary>
    Private ModificarContacto As Boolean
    Public Nombre As String
    Public EMail As String
    ''' <summary>
    ''' Result flag for the caller. It is set to True only by Validar, and to False when the form is
    ''' closed from the toolbar or with Escape.
    ''' </summary>
    Public Ok As Boolean
#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button index is shifted down by one before matching, so the button at toolbar index
        ' 3 runs case 2 (Nuevo). Indices with no case do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 ' Cerrar
                Ok = False
                Me.Close()
            Case 2 ' Nuevo Contacto
                Nuevo()
            Case 3 ' Modificar Contacto
                Modificar()
            Case 4 ' Guardar Contacto
                Guardar()
            Case 5 ' Cancelar
                Cancelar(sender, e)
            Case 6 ' Eliminar
                Eliminar()
            Case 8
                Validar()
        End Select
    End Sub

    ''' <summary>
    ''' Starts in locked mode with the list enabled, then fills the list for NProveedor.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub
    ''' <summary>
    ''' Limpiar runs after DesBloquear and before the new code is assigned, so the fields start
    ''' empty and only the code label is filled.
    ''' </summary>
    Private Sub Nuevo()
        ModificarContacto = False
        DesBloquear()
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        lbCodigo.Text = AsignarCodigoContacto()
    End Sub
    ''' <summary>
    ''' MAX over the supplier's contacts returns one row even when the supplier has no contacts; in
    ''' that case the value is NULL and the code is "01". Otherwise, when the value is numeric, the
    ''' "00" format pads it to two digits: a maximum of 7 gives 8, shown as "08", and 11 gives "12".
    ''' </summary>
    Private Function AsignarCodigoContacto() As String
        Dim ds As DataSet
        Dim row As DataRow

        ConsultaSQL("SELECT MAX(NContacto)+1 FROM ContactosProveedor WHERE NProveedor='" & TextoSQL(NProveedor) & "'", ds)
        For Each row In ds.Tables(0).Rows
            If IsDBNull(row(0)) Then
                AsignarCodigoContacto = "01"
            Else
                AsignarCodigoContacto = Format(ExtraeCampo(row(0), "01"), "00")
            End If
        Next
    End Function
    ''' <summary>
    ''' Keeps the loaded code and fields and only unlocks them. The whole name is selected so that
    ''' typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        ModificarContacto = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)

    End Sub
    Private Sub Guardar()
        Dim ds As DataSet
        Dim row As DataRow

        ' An empty name stops the save, marks the box with the error provider and leaves the form
        ' unlocked.
        If txtNombre.Text = "" Then
            'Si no se ha introducido un nombre se manda un error.
            MsgBox("Debe introducir el nombre del contacto", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(Me.txtNombre, "Debe introducir el nombre del contacto")
        Else
            If ModificarContacto = False Then
                'Comprobamos si ya existe el código del nuevo contacto.
                ConsultaSQL("SELECT NContacto FROM ContactosProveedor " & _
                " WHERE NContacto='" & TextoSQL(lbCodigo.Text) & "' AND NProveedor='" & _
                TextoSQL(NProveedor) & "'", ds)
                ' Inserts only if the code shown is still free for this supplier.
                If ds.Tables(0).Rows.Count <= 0 Then
                    EjecutaSQL("INSERT INTO ContactosProveedor (NProveedor,NContacto," & _
                    "Nombre,Cargo,Telefono,EMail,Observaciones) VALUES ('" & TextoSQL(NProveedor) & "','" & _
                    TextoSQL(lbCodigo.Text) & "','" & TextoSQL(txtNombre.Text) & "','" & TextoSQL(txtCargo.Text) & "','" & _
                    TextoSQL(txtTelefono.Text) & "','" & TextoSQL(txtEmail.Text) & "','" & TextoSQL(txtObservaciones.Text) & "')")
                Else
                    ' Another contact already took the code, so a fresh code is shown and nothing
                    ' is saved. The user has to save again.
                    lbCodigo.Text = AsignarCodigoContacto()
                    Exit Sub
                End If
            Else
                'Comprobamos si existe el contacto a modificar.
                ConsultaSQL("SELECT NContacto FROM ContactosProveedor " & _
                " WHERE NContacto='" & TextoSQL(lbCodigo.Text) & "' AND NProveedor='" & _
                TextoSQL(NProveedor) & "'", ds)
                ' Updates only if the row still exists. Otherwise it reports the problem and stays
                ' in edit mode.
                If ds.Tables(0).Rows.Count > 0 Then
                    EjecutaSQL("UPDATE ContactosProveedor SET Nombre='" & TextoSQL(txtNombre.Text) & "', " & _
                    "Cargo='" & TextoSQL(txtCargo.Text) & "', " & _
                    "Telefono='" & TextoSQL(txtTelefono.Text) & "', " & "Email='" & TextoSQL(txtEmail.Text) & "', " & _
                    "Observaciones='" & TextoSQL(txtObservaciones.Text) & "' " & _
                    "WHERE NContacto='" & TextoSQL(lbCodigo.Text) & "' AND NProveedor='" & _
                    TextoSQL(NProveedor) & "'")
                Else
                    MsgBox("No existe el contacto a modificar en la base de datos", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' Reached only after a successful insert or update. The form goes back to locked mode
            ' and the list is reloaded to show the change.
            ErrorProvider1.Dispose()
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Relocks the form, then reruns the selection handler so the fields show the selected contact
    ''' again. If no row is selected, the handler does nothing and the typed values stay visible.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub Eliminar()
        Dim Resp As Object
        'Mostramos el mensaje de confirmación.
        Resp = MsgBox("¿Desea eliminar el contacto '" & lbCodigo.Text & "'?", MsgBoxStyle.Exclamation + _
        MsgBoxStyle.YesNo)
        'Comprobamos la respuesta.
        If Resp = MsgBoxResult.Yes Then
            ' The row is matched on both the contact code and the supplier key.
            EjecutaSQL("DELETE ContactosProveedor WHERE NContacto='" & TextoSQL(lbCodigo.Text) & "' AND NProveedor='" & _
            TextoSQL(NProveedor) & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Browse mode: the list, Nuevo and Cerrar are available. Modificar, Eliminar and Validar stay
    ''' off until the selection handler turns them on for a loaded row.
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
    ''' Edit mode, the inverse of Bloquear. The list and Cerrar are off, so the user can only leave
    ''' by saving or undoing.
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
    Private Sub Limpiar()
        lbCodigo.Text = ""
        txtNombre.Text = ""
        txtCargo.Text = ""
        txtTelefono.Text = ""
        txtEmail.Text = ""
        txtObservaciones.Text = ""

    End Sub
    ''' <summary>
    ''' Lists only code and name for the current supplier. Selecting a row fetches the remaining
    ''' columns.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim ds As DataSet
        Dim row As DataRow
        ConsultaSQL("SELECT NContacto,Nombre FROM ContactosProveedor WHERE NProveedor='" & TextoSQL(NProveedor) & "'", ds)
        ListaData(ds, Tabla, 0, False)
    End Sub
    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCargo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgContactosPro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolBarButton = Nothing

        ' Shortcuts are ignored while Shift is held. Each one acts only if its toolbar button is
        ' enabled and visible, so the keyboard follows the same mode rules as the toolbar.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2 ' Nuevo contacto
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Modificar()
                        End If
                    End If
                ' Escape undoes the edit while Deshacer is enabled. In browse mode it closes the
                ' form with Ok = False.
                Case Keys.Escape 'Si se ha pulsado la tecla Escape.
                    If btnDeshacer.Enabled Then
                        Boton = btnDeshacer
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then
                                Cancelar(sender, e)
                            End If
                        End If
                    Else
                        Boton = btnCerrar
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    Boton = btnGuardar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Guardar()
                        End If
                    End If
                Case Keys.F5
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Eliminar()
                        End If
                    End If
                Case Keys.F6
                    Boton = btnValidar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Validar()
                        End If
                    End If
                ' Enter is left to the observations box when it has focus. Everywhere else it is
                ' passed to SendEnter.
                Case Keys.Enter
                    If ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
                Case Else
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Selects all the text on focus so that typing replaces the current value.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCargo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCargo.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtTelefono_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim ds As DataSet

        ' Runs only when a row is selected. With no selection, the fields and buttons keep their
        ' current state.
        If Tabla.SelectedItems.Count > 0 Then

            ConsultaSQL("SELECT * FROM ContactosProveedor WHERE " & _
            "NContacto='" & TextoSQL(Tabla.SelectedItems(0).Text) & "' " & _
            "AND NProveedor='" & TextoSQL(NProveedor) & "'", ds)

            ' If the selected code no longer exists for this supplier, the fields are cleared and
            ' the actions that need a loaded contact are turned off.
            If ds.Tables(0).Rows.Count > 0 Then

                ' Each column goes through ExtraeCampo with "" as the fallback, so a NULL column
                ' does not fail when assigned to Text.
                lbCodigo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NContacto"), "")
                txtNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                txtCargo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Cargo"), "")
                txtTelefono.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Telefono"), "")
                txtEmail.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("EMail"), "")
                txtObservaciones.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Observaciones"), "")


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
    ''' Needs a selected row and returns the values currently in the name and e-mail boxes. These
    ''' come from the selected row through the selection handler.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 Then
            Nombre = txtNombre.Text
            EMail = txtEmail.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking or pressing Enter in the list picks the contact, the same as the toolbar
    ''' Validar button.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
