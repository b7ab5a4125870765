''' <summary>
''' Maintains the TiposRetencion table through a modal form: a list shows code and name, and the
''' fields below show the full selected row. The user can edit, create, delete or search rows from
''' the toolbar or by function keys. Bloquear and DesBloquear switch between browsing and editing by
''' enabling the data panel, the list and the buttons. The Modificado flag, set by Nuevo or
''' Modificar, tells Guardar whether to INSERT or UPDATE. When the caller sets Origen, Validar hands
''' the selected code and name back through public fields and closes the form with Ok set to True.
''' </summary>
Public Class dlgTiposRetencion
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Output for the caller, written only by Validar together with Nombre; Ok becomes True only
    ''' there and is set False when the form is closed from its close button or Escape.
    ''' </summary>
    Public NRetencion As String
    Public Nombre As String
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar reads it to choose between inserting a
    ''' new row and updating an existing one.
    ''' </summary>
    Dim Modificado As Boolean

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Actions are matched to the toolbar button's position in the Buttons collection, not to the
    ''' button object, so inserting or reordering buttons shifts every action.
    ''' </summary>
    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick

        Select Case BarraContactosCli.Buttons.IndexOf(e.Button)
            Case 1
                'Cerrar ventana
                Ok = False
                Me.Close()
            Case 3
                'Nuevo
                Nuevo()
            Case 4
                'Modificar
                Modificar()
            Case 5
                'Guardar
                Guardar()
            Case 6
                'Cancelar
                Cancelar(sender, e)
            Case 7
                'Eliminar
                Eliminar()
            Case 9
                'Buscar
                Buscar()
            Case 10
                'Validar
                Validar()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the shared search dialog modally and, once it closes, selects the row whose code the
    ''' search returned.
    ''' </summary>
    Private Sub Buscar()
        Dim Buscador As New dlgBuscador
        Dim Data As DataSet
        Dim i As Integer

        Buscador.Owner = Me

        'Titulo
        Buscador.TipoBuscador = TipoBuscador.TiposRetencion

        ' Autorizacion de carga de datos
        Buscador.Cargar = True

        Buscador.ShowDialog()

        If Buscador.Codigo <> "" Then
            For i = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = Buscador.Codigo Then
                    ' Selecting an item raises Tabla.SelectedIndexChanged, which loads that row's
                    ' fields into the form.
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' The form starts in browse mode with the list filled from the database.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Clears the fields and proposes the next free code; only here is txtCodigo made editable,
    ''' because a new row needs its key.
    ''' </summary>
    Private Sub Nuevo()

        Modificado = False

        DesBloquear()
        txtCodigo.Enabled = True

        btnEliminar.Enabled = False

        txtNombre.Focus()

        'Limpiamos los datos del control 
        Limpiar()
        ' Runs after Limpiar, which would otherwise blank the proposed code.
        txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' Takes the highest stored code plus one and pads it to two digits. For example, a maximum of
    ''' 7 gives 8, formatted as "08". An empty table makes MAX return NULL, which gives "01". A
    ''' maximum of 99 gives "100", which Guardar rejects because it is not two characters long.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Leer As DataSet
        Dim Codigo As String
        ConsultaSQL("SELECT MAX(NRetencion)+1 FROM TiposRetencion", Leer)
        For Each row As DataRow In Leer.Tables(0).Rows
            If IsDBNull(row(0)) Then
                Codigo = "01"
            Else
                Codigo = Format(ExtraeCampo(row(0), "01"), "00")
            End If
        Next
        Return Codigo
    End Function


    ''' <summary>
    ''' Enters edit mode for the row already loaded; Modificado makes the next Guardar issue an
    ''' UPDATE.
    ''' </summary>
    Private Sub Modificar()

        Modificado = True

        DesBloquear()
        btnEliminar.Enabled = False

        ' The code is the WHERE key of the UPDATE in Guardar, so it stays read-only while editing.
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0

        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so user text can sit inside a quoted SQL literal; "d'obra" becomes
    ''' "d''obra".
    ''' </summary>
    Private Function TextoSQL(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: code length, non-empty name, unique name, non-empty value. The
    ''' first one that fails shows a message, marks the field with ErrorProvider1 and stops without
    ''' writing. After a successful write the form returns to browse mode and reloads the list.
    ''' </summary>
    Private Sub Guardar()
        Dim Leer As DataSet
        Dim row As DataRow
        Dim v() As String

        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            ErrorProvider1.SetError(txtCodigo, "El formato de código introducido no es correcto")
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de retención", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre del tipo de retención")
            Exit Sub
        End If

        'Comprobamos que no hay ningún otro tipo con el mismo nombre
        ConsultaSQL("SELECT Nombre FROM TiposRetencion WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND NRetencion<>'" & TextoSQL(txtCodigo.Text) & "'", Leer)
        If Leer.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un tipo de retención con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Ya existe un tipo de retención con el mismo nombre")
            Exit Sub
        End If

        'Comprobamos que se ha introducido el valor de la retención
        If txtValor.Text = "" Then
            MsgBox("Debe introducir el valor del tipo de retención", MsgBoxStyle.Information)
            SetFocus2(txtValor)
            ErrorProvider1.SetError(txtValor, "Debe introducir el valor del tipo de retención")
            Exit Sub
        End If

        If Modificado = False Then
            'Comprobamos que no hay otro tipo de retención con el mismo código
            ConsultaSQL("SELECT NRetencion FROM TiposRetencion WHERE NRetencion='" & TextoSQL(txtCodigo.Text) & "'", Leer)
            If Leer.Tables(0).Rows.Count <= 0 Then
                ' Clears the flag on every row first, so that after the save the checked row is
                ' the only predefined one.
                If chPredefinido.Checked Then
                    EjecutaSQL("Update TiposRetencion set Predefinido='False'")
                End If
                ' All values are sent as quoted text. In Valor the decimal comma is turned into a
                ' point, so "15,5" is stored as '15.5'.
                EjecutaSQL("INSERT INTO TiposRetencion (NRetencion,Nombre,Valor,Predefinido,Subcuenta,SubcuentaSoportado,Comentario,ComentarioRecib,Observaciones) " & _
                                     "VALUES ('" & TextoSQL(txtCodigo.Text) & "'," & _
                                     "'" & TextoSQL(txtNombre.Text) & "'," & _
                                     "'" & TextoSQL(Replace(txtValor.Text, ",", ".")) & "'," & _
                                     "'" & IIf(chPredefinido.Checked, "True", "False") & "'," & _
                                     "'" & TextoSQL(txtCuenta.Text) & "'," & _
                                     "'" & TextoSQL(txtSoportado.Text) & "'," & _
                                     "'" & TextoSQL(txtComentario.Text) & "'," & _
                                     "'" & TextoSQL(txtComentarioSop.Text) & "'," & _
                                     "'" & TextoSQL(txtObservaciones.Text) & "')")

            Else
                MsgBox("Ya existe este código de retención", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else

            'Comprobamos que existe el tipo de retención a modificar
            ConsultaSQL("SELECT NRetencion FROM TiposRetencion WHERE NRetencion='" & TextoSQL(txtCodigo.Text) & "'", Leer)
            ' Guards against the row having been deleted elsewhere since it was loaded into the
            ' form.
            If Leer.Tables(0).Rows.Count > 0 Then
                If chPredefinido.Checked Then
                    EjecutaSQL("Update TiposRetencion set Predefinido='False'")
                End If
                EjecutaSQL("UPDATE TiposRetencion SET Nombre='" & TextoSQL(txtNombre.Text) & "', " & _
                                     "Valor='" & TextoSQL(Replace(txtValor.Text, ",", ".")) & "', " & _
                                     "Predefinido='" & IIf(chPredefinido.Checked, "True", "False") & "', " & _
                                     "Subcuenta='" & TextoSQL(txtCuenta.Text) & "', " & _
                                     "SubcuentaSoportado='" & TextoSQL(txtSoportado.Text) & "', " & _
                                     "Comentario='" & TextoSQL(txtComentario.Text) & "', " & _
                                     "ComentarioRecib='" & TextoSQL(txtComentarioSop.Text) & "', " & _
                                     "Observaciones='" & TextoSQL(txtObservaciones.Text) & "' " & _
                            "WHERE NRetencion='" & TextoSQL(txtCodigo.Text) & "'")
            Else
                MsgBox("No existe el tipo de retención a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Only reached after a successful INSERT or UPDATE; every failing path has already left
        ' through Exit Sub.
        ErrorProvider1.Dispose()
        Bloquear()
        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Discards edits by locking the form and reloading the still-selected row from the database,
    ''' overwriting the field contents.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Deletion needs confirmation and is refused while any customer or supplier invoice refers to
    ''' this code.
    ''' </summary>
    Private Sub Eliminar()
        Dim r As Object
        Dim Leer As DataSet

        r = MsgBox("¿Desea eliminar el tipo de retención '" + txtCodigo.Text + "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
        If r = vbYes Then
            'Comprobamos que no hay facturas que tengan asocidadas
            ConsultaSQL("SELECT * FROM Facturas WHERE NRetencion='" & TextoSQL(txtCodigo.Text) & "'", Leer)
            If Leer.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de retención porque existen facturas asociadas a este tipo de retención", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NRetencion='" & TextoSQL(txtCodigo.Text) & "'", Leer)
            If Leer.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de retención porque existen facturas asociadas a este tipo de retención", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' On success the fields are emptied, because the row they showed no longer exists.
            EjecutaSQL("DELETE TiposRetencion WHERE NRetencion='" & TextoSQL(txtCodigo.Text) & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: the list is usable and the fields are not. Modificar, Eliminar and Validar stay
    ''' off until Tabla_SelectedIndexChanged loads a row.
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
        btnBuscar.Enabled = True

    End Sub

    ''' <summary>
    ''' Edit mode: the list, search and close are disabled so the selection cannot change while
    ''' editing. Nuevo and Modificar turn Eliminar off again right after calling this.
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
        btnBuscar.Enabled = False

    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtValor.Text = ""
        txtCuenta.Text = ""
        txtSoportado.Text = ""
        txtComentario.Text = ""
        txtComentarioSop.Text = ""
        txtObservaciones.Text = ""
        chPredefinido.Checked = False

    End Sub

    ''' <summary>
    ''' Refills the list with code and name only; the other columns are read per row in
    ''' Tabla_SelectedIndexChanged.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Leer As DataSet
    
        ConsultaSQL("SELECT NRetencion,Nombre FROM TiposRetencion", Leer)
        ListaData(Leer, Tabla, 0, False)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Function keys mirror the toolbar. Each one acts only if its button is currently enabled and
    ''' visible, so shortcuts follow the same mode rules as Bloquear and DesBloquear. Nothing
    ''' happens while Shift is held.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim BtnTool As ToolBarButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    BtnTool = btnNuevo
                    If Not BtnTool Is Nothing Then
                        If BtnTool.Enabled And BtnTool.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    BtnTool = btnModificar
                    If Not BtnTool Is Nothing Then
                        If BtnTool.Enabled And BtnTool.Visible Then Modificar()
                    End If
                ' Escape cancels the edit while in edit mode; otherwise it closes the form as the
                ' close button does.
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        BtnTool = btnDeshacer
                        If Not BtnTool Is Nothing Then
                            If BtnTool.Enabled And BtnTool.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        BtnTool = btnCerrar
                        If Not BtnTool Is Nothing Then
                            If BtnTool.Enabled And BtnTool.Visible Then Ok = False : Me.Close()
                        End If
                    End If
                Case Keys.F4
                    BtnTool = btnGuardar
                    If Not BtnTool Is Nothing Then
                        If BtnTool.Enabled And BtnTool.Visible Then Guardar()
                    End If
                Case Keys.F5
                    BtnTool = btnEliminar
                    If Not BtnTool Is Nothing Then
                        If BtnTool.Enabled And BtnTool.Visible Then Eliminar()
                    End If
                Case Keys.F6
                    BtnTool = btnBuscar
                    If Not BtnTool Is Nothing Then
                        If BtnTool.Enabled And BtnTool.Visible Then Buscar()
                    End If
                Case Keys.F7
                    BtnTool = btnValidar
                    If Not BtnTool Is Nothing Then
                        If BtnTool.Enabled And BtnTool.Visible Then Validar()
                    End If
                ' Enter is passed on through SendEnter, except in txtObservaciones, where the key
                ' is left to the box itself.
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Selects the whole name when it gains focus, so typing replaces it.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Loads every column of the selected row into the fields. A code no longer in the table
    ''' empties the fields and disables the row actions instead.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Leer As DataSet

        ' With no item selected, the fields and buttons keep their previous state.
        If Tabla.SelectedItems.Count > 0 Then

            ConsultaSQL("SELECT * FROM TiposRetencion WHERE NRetencion='" & TextoSQL(Tabla.SelectedItems(0).Text) & "'", Leer)

            If Leer.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("NRetencion"), "")
                txtNombre.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("Nombre"), "")
                txtValor.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("Valor"), 0)
                txtCuenta.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("Subcuenta"), "")
                txtSoportado.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("SubcuentaSoportado"), "")
                txtComentario.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("Comentario"), "")
                txtComentarioSop.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("ComentarioRecib"), "")
                chPredefinido.Checked = ExtraeCampo(Leer.Tables(0).Rows(0).Item("Predefinido"), False)
                txtObservaciones.Text = ExtraeCampo(Leer.Tables(0).Rows(0).Item("Observaciones"), "")
                'Activa los botones de Modificar y borrar ya que es selecciona una entrada
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is offered only when the form was opened to pick a value.
                If Origen Then
                    btnValidar.Enabled = True
                End If
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Set by the caller before showing the form; when False, Validar does nothing.
    ''' </summary>
    Public Origen As Boolean


    ''' <summary>
    ''' Returns the loaded code and name to the caller and closes the form. It needs both a list
    ''' selection and Origen.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NRetencion = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-click and Enter on the list act as the Validar button.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtValor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCuenta.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
End Class
