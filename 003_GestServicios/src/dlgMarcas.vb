''' <summary>
''' A Windows Forms dialog that lists, creates, edits and deletes rows of the Marcas table, and can
''' hand a chosen brand back to the form that opened it. Loading fills the list through GeneraTabla;
''' selecting a row loads that brand into the text fields. Bloquear sets a browsing state and
''' DesBloquear sets an editing state. Nuevo and Modificar set Modificado, which later tells Guardar
''' whether to INSERT or UPDATE. Guardar, Eliminar and Cancelar return the form to browsing, and
''' Validar stores the code and name in public fields, sets Ok and closes.
''' </summary>
Public Class dlgMarcas

    ''' <summary>
    ''' Filled only by Validar; the caller reads them after the dialog closes, and they are
    ''' meaningful only when Ok is True.
    ''' </summary>
    Public NMarca, Nombre As String
    ''' <summary>
    ''' True only when Validar closed the form; closing from the toolbar or with Escape sets it
    ''' False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Set False by Nuevo and True by Modificar; Guardar reads it to choose between INSERT and
    ''' UPDATE.
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' Set from outside; when True, selecting an existing brand also enables btnValidar.
    ''' </summary>
    Public Origen As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button index is reduced by one, so the toolbar button at position 1 gives case 0
        ' (close), position 3 gives Nuevo, and so on; positions 0, 2 and 8 fall into no case and
        ' do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            ' Ok is cleared so the caller sees no brand was chosen.
            Case is = 0 : Ok = False : Me.Close()
            Case is = 2 : Nuevo()
            Case is = 3 : Modificar()
            Case is = 4 : Guardar()
            Case is = 5 : Cancelar(sender, e)
            Case is = 6 : Eliminar()
            Case is = 8 : Buscar()
            Case is = 9 : Validar()
        End Select
    End Sub

    Private Sub Buscar()
        Dim dialogo As New dlgBuscador
        dialogo.Owner = Me
        dialogo.TipoBuscador = 6
        dialogo.ShowDialog()
        ' The Codigo returned by the search dialog is compared with the first-column text (the
        ' brand code) of every list row.
        If dialogo.Codigo <> "" Then
            For Cont As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(Cont).Text = dialogo.Codigo Then
                    ' The loop does not stop at the first match; selecting an item raises
                    ' Tabla_SelectedIndexChanged, which loads that brand into the fields.
                    Tabla.Items.Item(Cont).Selected = True
                    Tabla.EnsureVisible(Cont)
                End If
            Next
        End If
    End Sub
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts in the browsing state before the list is filled.
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False

        DesBloquear()

        txtCodigo.Enabled = True

        btnEliminar.Enabled = False

        txtCodigo.Focus()
        ' Limpiar must run before the code is assigned, because it blanks txtCodigo.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next code from the highest NMarca plus one; a NULL result (an empty table)
    ''' gives "0001", and a maximum of 12 gives 13, shown as "0013". If the query returns no rows
    ''' the function returns Nothing.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim rsConsulta As DataSet
        ConsultaSQL("SELECT MAX(NMarca)+1 FROM Marcas", rsConsulta)
        For Each row As DataRow In rsConsulta.Tables(0).Rows
            If IsDBNull(row(0)) Then
                AsignarCodigo = "0001"
            Else
                AsignarCodigo = Format(ExtraeCampo(row(0), "0001"), "0000")
            End If
        Next
    End Function

    Private Sub Modificar()
        ' The code box stays locked during an edit, so the UPDATE's WHERE NMarca matches the brand
        ' that was loaded.
        Modificado = True
        DesBloquear()
        ' DesBloquear enables btnEliminar, so it is disabled again here to block deleting in the
        ' middle of an edit.
        btnEliminar.Enabled = False

        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub
    Private Sub Guardar()
        Dim rsDatos As DataSet
        Dim row As DataRow
        Dim SQL(4) As String
        ' Codes longer than four characters are rejected, which matches the four-digit form that
        ' AsignarCodigo produces; the form stays in the editing state.
        If Len(txtCodigo.Text) > 4 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            ErrorProvider1.SetError(txtCodigo, "El formato de código introducido no es correcto")
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la marca", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre de la marca")
            Exit Sub
        End If

        ' Duplicate-name check: it looks for another brand with this name but a different code, so
        ' saving a brand under its own unchanged name is not a conflict. Single quotes are doubled
        ' so the values fit inside SQL string literals.
        SQL(0) = "SELECT Nombre FROM Marcas WHERE Nombre='"
        SQL(1) = Replace(txtNombre.Text, "'", "''")
        SQL(2) = "' AND NMarca<>'"
        SQL(3) = Replace(txtCodigo.Text, "'", "''")
        SQL(4) = "'"
        ConsultaSQL(SQL(0) & SQL(1) & SQL(2) & SQL(3) & SQL(4), rsDatos)
        If rsDatos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una marca con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Ya existe una marca con el mismo nombre")
            Exit Sub
        End If
        If Modificado = False Then
            ' A new brand is inserted only if its code is not already taken; a typed-in existing
            ' code is refused.
            ConsultaSQL("SELECT NMarca FROM Marcas WHERE NMarca='" & Replace(txtCodigo.Text, "'", "''") & "'", rsDatos)
            If rsDatos.Tables(0).Rows.Count <= 0 Then
                ' CodExterno comes from txtCodigo.Tag. It is written as NULL when the Tag is
                ' empty, which is always the case after Limpiar for a new brand.
                EjecutaSQL("INSERT INTO Marcas (NMarca,Nombre,CodExterno,Observaciones) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtNombre.Text, "'", "''") & "'," & IIf(txtCodigo.Tag = "", "NULL", "'" & Replace(txtCodigo.Tag, "'", "''") & "'") & ",'" & Replace(txtObservaciones.Text, "'", "''") & "')")
            Else
                MsgBox("Ya existe este código de marca", MsgBoxStyle.Exclamation)
                ErrorProvider1.SetError(txtCodigo, "Ya existe este código de marca")
                Exit Sub
            End If
        Else
            ' An update runs only if the code still exists in the table. If the row is gone, an
            ' error is shown and the form stays in editing mode.
            ConsultaSQL("SELECT NMarca FROM Marcas WHERE NMarca='" & Replace(txtCodigo.Text, "'", "''") & "'", rsDatos)
            If rsDatos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE Marcas SET " & _
                           "Nombre='" & Replace(txtNombre.Text, "'", "''") & "', " & _
                           "CodExterno=" & IIf(txtCodigo.Tag = "", "NULL", "'" & Replace(txtCodigo.Tag, "'", "''") & "'") & ", " & _
                           "Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "' " & _
                           "WHERE NMarca='" & Replace(txtCodigo.Text, "'", "''") & "'")
            Else
                MsgBox("No existe la marca a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        ErrorProvider1.Dispose()
        ' Only a successful INSERT or UPDATE reaches this point; the form goes back to browsing,
        ' the fields are cleared and the list is reloaded.
        Bloquear()

        Limpiar()
        GeneraTabla()
    End Sub
    ''' <summary>
    ''' Returns to browsing and runs the selection handler again, which reloads the selected brand's
    ''' stored values and re-enables modify and delete. If no row is selected, the fields are left
    ''' as they are.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim rsConsulta As DataSet
        Dim Opt As Object
        Opt = MsgBox("¿Desea eliminar la marca '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        ' MsgBox returns a MsgBoxResult, held here in an Object and compared with Yes.
        If Opt = MsgBoxResult.Yes Then 'Si
            'COMPROBAR SI TIENE ARTÍCULOS
            ConsultaSQL("SELECT * FROM Articulos WHERE NMarca='" & Replace(txtCodigo.Text, "'", "''") & "'", rsConsulta)
            ' Deletion is refused while any Articulos row refers to this brand code.
            If rsConsulta.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la marca porque tiene artículos asociados", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' After the delete, the fields are cleared and the list is rebuilt, so the removed
            ' brand disappears from Tabla.
            EjecutaSQL("DELETE Marcas WHERE NMarca='" & Replace(txtCodigo.Text, "'", "''") & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Browsing state: data fields are disabled and the list is enabled. Modify, delete and
    ''' validate stay off until Tabla_SelectedIndexChanged turns them on for a selected brand.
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
    ''' Editing state: the list, new, search and close are disabled, so nothing can reload the
    ''' fields during an edit. Callers then adjust btnEliminar and txtCodigo to suit a new record or
    ''' a modification.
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

    ''' <summary>
    ''' Tag is reset as well, so a following insert stores CodExterno as NULL.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtCodigo.Tag = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds Tabla from NMarca and Nombre; the code ends up as the item text that Buscar and the
    ''' selection handler match on.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim rsdatos As DataSet
        Dim row As DataRow
        ConsultaSQL("SELECT NMarca,Nombre FROM Marcas", rsdatos)
        ListaData(rsdatos, Tabla, 0, False)

    End Sub


    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TextBoxFormat.Codigo)
    End Sub
    ''' <summary>
    ''' Each change to the name reapplies the Texto formatting to the box.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub
    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub
    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TextBoxFormat.Codigo)
    End Sub
    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub


    ''' <summary>
    ''' Function keys mirror the toolbar, and each one acts only while its button is enabled and
    ''' visible, so shortcuts obey the current browsing or editing state. With Shift held, no key is
    ''' handled.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolBarButton = Nothing
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2 'Nuevo
                    boton = btnNuevo
                    If Not boton Is Nothing Then
                        If boton.Enabled = True And boton.Visible = True Then
                            Nuevo()
                        End If
                    End If

                Case Keys.F3 'Modificar
                    boton = btnModificar
                    If Not boton Is Nothing Then
                        If boton.Enabled = True And boton.Visible = True Then
                            Modificar()
                        End If
                    End If

                Case Keys.Escape 'Cancelar o salir
                    ' Escape cancels an edit when undo is available; otherwise it closes the form,
                    ' as the close button does.
                    If btnDeshacer.Enabled = True Then
                        boton = btnDeshacer
                        If Not boton Is Nothing Then
                            If boton.Enabled = True And boton.Visible = True Then
                                Cancelar(sender, e)
                            End If
                        End If
                    Else
                        boton = btnCerrar
                        If Not boton Is Nothing Then
                            If boton.Enabled = True And boton.Visible = True Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If

                Case Keys.F4 'Guardar
                    boton = btnGuardar
                    If Not boton Is Nothing Then
                        If boton.Enabled = True And boton.Visible = True Then
                            Guardar()
                        End If
                    End If

                Case Keys.F5 'Eliminar
                    boton = btnEliminar
                    If Not boton Is Nothing Then
                        If boton.Enabled = True And boton.Visible = True Then
                            Eliminar()
                        End If
                    End If

                Case Keys.F6 'Buscar
                    boton = btnBuscar
                    If Not boton Is Nothing Then
                        If boton.Enabled = True And boton.Visible = True Then
                            Buscar()
                        End If
                    End If

                Case Keys.F7 'Validar
                    boton = btnValidar
                    If Not boton Is Nothing Then
                        If boton.Enabled = True And boton.Visible = True Then
                            Validar()
                        End If
                    End If

                Case Keys.Enter
                    ' Enter inside txtObservaciones is left alone; in any other control it is
                    ' passed to SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If

            End Select
        End If
    End Sub


    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selecting all text on focus lets typing replace the whole value; sender is used
        ' late-bound as an Object.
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
        Dim rsDatos As DataSet
        ' Nothing happens when the selection becomes empty, so the fields keep their last values.
        If Tabla.SelectedItems.Count > 0 Then
            ' The whole record is fetched again by code; codExterno goes into txtCodigo.Tag rather
            ' than a visible box, so Guardar can write it back.
            ConsultaSQL("SELECT * FROM Marcas WHERE NMarca='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", rsDatos)
            If rsDatos.Tables(0).Rows.Count > 0 Then

                txtCodigo.Text = ExtraeCampo(rsDatos.Tables(0).Rows(0)("NMarca"), "")
                txtCodigo.Tag = ExtraeCampo(rsDatos.Tables(0).Rows(0)("codExterno"), "")
                txtNombre.Text = ExtraeCampo(rsDatos.Tables(0).Rows(0)("Nombre"), "")
                txtObservaciones.Text = ExtraeCampo(rsDatos.Tables(0).Rows(0)("Observaciones"), "")

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validation is offered only when the dialog was opened with Origen set.
                If Origen = True Then btnValidar.Enabled = True
            Else
                ' The selected code no longer exists in the table, so the fields are cleared and
                ' the actions that need a record are disabled.
                Limpiar()

                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub

    Private Sub Validar()
        ' Requires a selected row; it returns the values now in the text boxes, which the
        ' selection handler filled.
        If Tabla.SelectedItems.Count > 0 Then
            NMarca = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Double-clicking a row calls Validar without checking btnValidar, so it returns a brand
        ' even when Origen is False.
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Return on the list also validates directly. Like the double-click, it does not check
        ' btnValidar, so it works even when Origen is False.
        If e.KeyCode = Keys.Return Then
            Validar()
        End If
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ' The code box is formatted as Codigo on every change, including when AsignarCodigo or the
        ' selection handler sets its text.
        FormatoTextBox(sender, TextBoxFormat.Codigo)
    End Sub
End Class
