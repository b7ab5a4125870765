' Maintains the TiposAusencias table from a dialog, and can also return one chosen row to whoever
' opened it. The list in Tabla is filled by GeneraTabla, and selecting an item loads that row into
' the edit fields. The toolbar buttons or function keys then call Nuevo, Modificar, Guardar,
' Cancelar or Eliminar. Bloquear and DesBloquear switch the controls between browse mode and edit
' mode. The Modificado flag, set by Nuevo or Modificar, tells Guardar whether to insert or update.
' When the caller sets Origen, Validar hands back the selected code and name through NAusencia,
' Nombre and Ok.
Option Strict Off
Option Explicit On

Partial Public Class dlgTiposAusencias

    ''' <summary>
    ''' Filled only by Validar, just before the dialog closes.
    ''' </summary>
    Public NAusencia As String
    Public Nombre As String
    ''' <summary>
    ''' Set to True only by Validar; the close button and Escape set it to False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar reads it to choose between INSERT and
    ''' UPDATE.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' Set by the caller before showing the dialog; it is what allows Validar, double-click and
    ''' Enter on the list to return a selection.
    ''' </summary>
    Public Origen As Boolean

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The toolbar index is shifted down by one, so the button at index 1 closes, index 3 runs
        ' Nuevo and index 9 runs Validar; any index without a case, including 0, does nothing.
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
                Validar()
        End Select
    End Sub

    ''' <summary>
    ''' Browse mode is set before the list is filled, so no edit button is enabled until a row is
    ''' selected.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        ' Limpiar must run before the code is assigned, otherwise it would blank the code that
        ' AsignarCodigo just produced.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next code as MAX(Codigo)+1 padded to two digits: a maximum of 7 gives "08", and
    ''' an empty table gives NULL, which becomes "01". A result of 100 formats as "100", which
    ''' Guardar then rejects because it is not two characters long.
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim ODataSet As DataSet, ODataRow As DataRow

        Call ConsultaSQL("SELECT MAX(Codigo)+1 FROM TiposAusencias", ODataSet)

        For Each ODataRow In ODataSet.Tables(0).Rows

            If IsDBNull(ODataRow.Item(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(ODataRow.Item(0), "01"), "00")
            End If

        Next

    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        ' The code stays locked while modifying because Guardar uses it as the key in the UPDATE's
        ' WHERE clause.
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    Private Sub Guardar()

        Dim ODataSet As DataSet

        ' The code must be exactly two characters, so "7" is rejected and "07" is accepted.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            ErrorProvider1.SetError(txtCodigo, "El formato de código introducido no es correcto")
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de ausencia", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre del tipo de ausencia")
            Exit Sub
        End If

        ' The name must be unique among the other codes; excluding the current code lets an
        ' unchanged record be saved again. Single quotes are doubled so they stay inside the SQL
        ' literals.
        Call ConsultaSQL("SELECT Nombre FROM TiposAusencias WHERE Nombre='" & _
                  Replace(txtNombre.Text, "'", "''") & "' AND Codigo<>'" & Replace(txtCodigo.Text, "'", "''") & "'", ODataSet)
        If ODataSet.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un tipo de ausencias con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Ya existe un tipo de ausencia con el mismo nombre")
            Exit Sub
        End If

        If Not Modificado Then

            ' A new record's code can be edited by hand, so its existence is checked again before
            ' inserting.
            Call ConsultaSQL("SELECT Codigo FROM TiposAusencias WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'", _
                      ODataSet)

            If ODataSet.Tables(0).Rows.Count <= 0 Then

                Call EjecutaSQL("INSERT INTO TiposAusencias (Codigo,Nombre,Observaciones)" & _
                                       " VALUES ('" & _
                    Replace(txtCodigo.Text, "'", "''") & "','" & _
                    Replace(txtNombre.Text, "'", "''") & "','" & _
                    Replace(txtObservaciones.Text, "'", "''") & "')")

            Else
                MsgBox("Ya existe este código de tipo de ausencia", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Else

            ' An update needs the row to still exist, since it may have been deleted after it was
            ' loaded.
            Call ConsultaSQL("SELECT Codigo FROM TiposAusencias WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'", _
                  ODataSet)

            If ODataSet.Tables(0).Rows.Count > 0 Then

                Call EjecutaSQL("UPDATE TiposAusencias SET " & _
                    "Nombre='" & Replace(txtNombre.Text, "'", "''") & "', " & _
                    "Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "' " & _
                    "WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'")

            Else
                MsgBox("No existe el tipo de ausencia a modificar " & _
                          "en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If

        ' Reached only after a successful INSERT or UPDATE; the dialog returns to browse mode with
        ' empty fields and rereads the list.
        ErrorProvider1.Dispose()
        Bloquear()
        Limpiar()
        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Discards edits by reloading the selected row from the database; if nothing is selected, the
    ''' fields keep whatever was typed.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub Eliminar()

        Dim ODataSet As DataSet

        If MsgBox("¿Desea eliminar el tipo de ausencia '" & txtCodigo.Text & "'?", _
            MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = _
            MsgBoxResult.Yes Then

            ' Deletion is refused while any DetalleBajasOperario row refers to this code through
            ' NAusencia.
            Call ConsultaSQL("SELECT * FROM DetalleBajasOperario WHERE NAusencia='" & _
                      Replace(txtCodigo.Text, "'", "''") & "'", ODataSet)

            If ODataSet.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de ausencia porque existen" & _
                    " operarios asocidados a ese tipo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Call EjecutaSQL("DELETE TiposAusencias" & _
                " WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' Browse mode: the list is enabled and only Nuevo and Cerrar stay active;
    ''' Tabla_SelectedIndexChanged then turns on Modificar, Eliminar and Validar when a row loads.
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
    ''' Edit mode: the list is disabled so a new selection cannot overwrite the fields, and closing
    ''' is blocked until the user saves or cancels.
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
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
    End Sub

    ''' <summary>
    ''' The first column holds Codigo, and Tabla_SelectedIndexChanged reads it from the selected
    ''' item's text to look up the full row.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim ODataSet As DataSet, ODataRow As DataRow
        Call ConsultaSQL("SELECT Codigo,Nombre" & _
            " FROM TiposAusencias", ODataSet)
        Call ListaData(ODataSet, Tabla, 0, False)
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
    ''' Each shortcut works only when its button is enabled and visible, so the keyboard follows the
    ''' same mode rules as the toolbar; holding Shift turns off every shortcut.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim Boton As System.Windows.Forms.ToolBarButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode

                Case Keys.F2
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Modificar()
                    End If
                ' Escape cancels the edit while in edit mode, and closes the dialog with Ok set to
                ' False while browsing.
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        Boton = btnDeshacer
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then Cancelar(sender, e)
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
                        If Boton.Enabled And Boton.Visible Then Guardar()
                    End If
                Case Keys.F5
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Eliminar()
                    End If
                Case Keys.F7
                    Boton = btnValidar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Validar()
                    End If
                Case Keys.Enter
                    ' Enter is left alone when txtObservaciones has focus; on any other control it
                    ' is passed to SendEnter.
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
    ''' Loads the complete row, including Observaciones, which the list does not show. If the row
    ''' has disappeared, the fields are cleared and the action buttons are disabled.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim ODataSet As DataSet

        If Tabla.SelectedItems.Count > 0 Then
            Call ConsultaSQL("SELECT * FROM TiposAusencias WHERE " & _
                "Codigo='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", ODataSet)

            If ODataSet.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(ODataSet.Tables(0).Rows(0).Item("Codigo"), "")
                txtNombre.Text = ExtraeCampo(ODataSet.Tables(0).Rows(0).Item("Nombre"), "")
                txtObservaciones.Text = ExtraeCampo(ODataSet.Tables(0).Rows(0).Item("Observaciones"), "")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is offered only when the dialog was opened for picking a row.
                If Origen Then btnValidar.Enabled = True
            Else
                Call Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Needs a list selection. The values come from the text boxes, which hold the selected row
    ''' after Tabla_SelectedIndexChanged.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 Then
            NAusencia = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-click selects a row only in picking mode; otherwise it does nothing.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Origen Then Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter on the list returns the selection only in picking mode.
        If e.KeyCode = Keys.Enter AndAlso Origen Then Validar()
    End Sub

    ''' <summary>
    ''' txtCodigo uses FormatoTextBox mode 1, as the other short fields do, while the name and notes
    ''' fields use 55.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
