' Maintains the TiposIVA table. Selecting a row in Tabla loads all its columns into the edit
' controls. The toolbar or function keys switch between a browse state (Bloquear) and an edit
' state (DesBloquear). Nuevo or Modificar set the Modificado flag, and Guardar checks the input
' and then inserts or updates according to that flag. Every successful save or delete rebuilds the
' list through GeneraTabla. When the caller sets Origen, the form also serves as a picker: Validar
' copies the selected code and name into the public NIVA and Nombre fields, sets Ok and closes.
Imports System.Windows.Forms
Public Class dlgTiposIVA
    ''' <summary>
    ''' Filled only by Validar, with the selected code, so the caller can read it after the form
    ''' closes. Nombre carries the name, and Ok is True only on that path and False after Cerrar.
    ''' </summary>
    Public NIVA As String
    Public Nombre As String
    Public Ok As Boolean
    ''' <summary>
    ''' True while editing an existing row (set by Modificar), False while creating one (set by
    ''' Nuevo). Guardar reads it to choose between UPDATE and INSERT.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' Set by the caller before showing the form. Only when it is True does selecting a row enable
    ''' btnValidar and does Validar return a selection.
    ''' </summary>
    Public Origen As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' After the shift, button index 3 maps to case 2 (Nuevo) and index 9 to case 8 (Buscar).
        ' Shifted values 1 and 7 match no case, so those buttons do nothing here.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1 'Restamos uno por el invisible de fuera
            Case 0 ' Cerrar
                Cerrar()
            Case 2 ' Nuevo
                Nuevo()
            Case 3 ' Modificar
                Modificar()
            Case 4 ' Guardar
                Guardar()
            Case 5 ' Cancelar
                Cancelar(sender, e)
            Case 6 ' Eliminar
                Eliminar()
            Case 8
                Buscar()
            Case 9
                Validar()
        End Select

    End Sub

    ''' <summary>
    ''' Ok is cleared so that a caller using Origen sees that nothing was chosen.
    ''' </summary>
    Private Sub Cerrar()
        Ok = False
        Me.Close()
    End Sub

    Private Sub Buscar()
        ' The search dialog runs modally. Once it closes, its Codigo is compared with the text of
        ' each list item, and every match is selected and scrolled into view. An empty Codigo
        ' leaves the selection as it was.
        Dim Buscador As New dlgBuscador
        Dim At As Integer

        Buscador.Owner = Me
        Buscador.TipoBuscador = 7
        Buscador.Cargar = True
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            For At = 0 To Tabla.Items.Count - 1
                If Tabla.Items(At).Text = Buscador.Codigo Then
                    Tabla.Items(At).Selected = True
                    Tabla.EnsureVisible(At)
                End If
            Next
        End If
        ' ShowDialog does not dispose the form on close, so it is released here once Codigo has
        ' been read.
        Buscador.Dispose()
    End Sub
    

    Private Sub dlgTiposIVA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' The form opens in browse state with the list filled and nothing selected, so the edit fields
    ''' stay empty until a row is picked.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Edit state for a new row: the code box becomes editable and Eliminar is turned off again
    ''' after DesBloquear enabled it. Limpiar runs before the code is proposed, so the suggested
    ''' code is the only value left in the fields.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False

        txtNombre.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub
    ''' <summary>
    ''' Proposes the highest NIVA plus one, formatted with two digits: a maximum of 7 gives "08". On
    ''' an empty table MAX returns NULL and the result is "01". The query yields a single row, so
    ''' the loop body runs once.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Rs1 As DataSet
        Dim Dr1 As DataRow
        ConsultaSQL("SELECT MAX(NIVA)+1 FROM TiposIVA", Rs1)
        For Each Dr1 In Rs1.Tables(0).Rows
            If IsDBNull(Dr1(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(Dr1(0), "01"), "00")
            End If

        Next
    End Function

    ''' <summary>
    ''' Edit state for the loaded row. The code box is locked because its text is the key in the
    ''' UPDATE's WHERE clause. The name is fully selected so that typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, each showing a message, focusing the
    ''' field and marking it with ErrorProvider1. The code must be exactly two characters, the name
    ''' must be non-empty and not used by another code, and the value must be non-empty. Only then
    ''' is the row written.
    ''' </summary>
    Private Sub Guardar()
        Dim Rs As DataSet
        Dim Dr As DataRow
        Dim SQL() As String

        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            ErrorProvider1.SetError(txtCodigo, "El formato de código introducido no es correcto")
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de IVA", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre del tipo de IVA")
            Exit Sub
        Else
            ' The NIVA<> condition leaves out the row being saved, so keeping a row's own name
            ' passes this check.
            ConsultaSQL("SELECT Nombre FROM TiposIVA WHERE Nombre='" & SQLTexto(txtNombre.Text) & "' AND NIVA<>'" & SQLTexto(txtCodigo.Text) & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un tipo de IVA con el mismo nombre", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
                SetFocus2(txtNombre)
                ErrorProvider1.SetError(txtNombre, "Ya existe un tipo de IVA con el mismo nombre")
                Exit Sub
            End If
        End If
        If txtValor.Text = "" Then
            MsgBox("Debe introducir el valor del tipo de IVA", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
            SetFocus2(txtValor)
            ErrorProvider1.SetError(txtValor, "Debe introducir el valor del tipo de IVA")
            Exit Sub
        End If
        If Not Modificado Then
            ' Even for a new row the code is looked up first, because the user may have typed over
            ' the proposed code with one that already exists.
            ConsultaSQL("SELECT NIVA FROM TiposIVA  WHERE NIVA='" & SQLTexto(txtCodigo.Text) & "'", Rs)
            If Rs.Tables(0).Rows.Count <= 0 Then
                ' At most one row is predefined: when this row is marked, the flag is cleared on
                ' every row before the new row stores True.
                If chPredefinido.Checked Then
                    EjecutaSQL("Update TiposIVA set Predefinido='False'")
                End If
                ' Decimal commas in both percentages become points before storing, so "21,5" is
                ' saved as "21.5". The flags are written as the strings True and False.
                EjecutaSQL("INSERT INTO TiposIVA (NIVA,Nombre,Valor,Predefinido,Ventas,Subcuenta,ValorRecargo,SubcuentaRecargo,SubCuentaIVASoportado,Comentario,ComentarioSop,Observaciones) VALUES (" _
                & "'" & SQLTexto(txtCodigo.Text) & "'," _
                    & "'" & SQLTexto(txtNombre.Text) & "'," _
                    & "'" & SQLTexto(Replace(txtValor.Text, ",", ".")) & "'," _
                    & "'" & IIf(chPredefinido.Checked, "True", "False") & "','" & IIf(chVentas.Checked, "True", "False") & "'," _
                    & "'" & SQLTexto(txtCuenta.Text) & "'," _
                    & "'" & SQLTexto(Replace(txtValorRecargo.Text, ",", ".")) & "'," _
                    & "'" & SQLTexto(txtCuentaRecargo.Text) & "'," _
        & "'" & SQLTexto(txtCuentaIVASoportado.Text) & "'," _
        & "'" & SQLTexto(txtComentario.Text) & "'," _
                    & "'" & SQLTexto(txtComentarioSop.Text) & "'," _
                    & "'" & SQLTexto(txtObservaciones.Text) & "')")
                GoTo Despues
            Else
                MsgBox("Ya existe este código de IVA", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' The code being edited must still exist. If no row matches, nothing is written and
            ' the form stays in edit state.
            ConsultaSQL("SELECT NIVA FROM TiposIVA WHERE NIVA='" & SQLTexto(txtCodigo.Text) & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                If chPredefinido.Checked Then
                    ' Same single-predefined rule as on insert: all rows are cleared, then the
                    ' UPDATE sets this one to True.
                    EjecutaSQL("Update TiposIVA set Predefinido='False'")
                End If
                EjecutaSQL("UPDATE TiposIVA " _
                           & "SET Nombre='" & SQLTexto(txtNombre.Text) & "', " _
                           & "Valor='" & SQLTexto(Replace(txtValor.Text, ",", ".")) & "', " _
                           & "Predefinido='" & IIf(chPredefinido.Checked, "True", "False") & "', " _
                           & "Ventas='" & IIf(chVentas.Checked, "True", "False") & "', " _
                           & "Subcuenta='" & SQLTexto(txtCuenta.Text) & "', " _
                           & "ValorRecargo='" & SQLTexto(Replace(txtValorRecargo.Text, ",", ".")) & "', " _
                           & "SubcuentaRecargo='" & SQLTexto(txtCuentaRecargo.Text) & "', " _
            & "SubCuentaIVASoportado='" & SQLTexto(txtCuentaIVASoportado.Text) & "', " _
            & "Comentario='" & SQLTexto(txtComentario.Text) & "', " _
                           & "ComentarioSop='" & SQLTexto(txtComentarioSop.Text) & "', " _
                           & "Observaciones='" & SQLTexto(txtObservaciones.Text) & "' " _
                           & "WHERE NIVA='" & SQLTexto(txtCodigo.Text) & "'")
                GoTo Despues
            Else
                MsgBox("No existe el tipo de IVA a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If


' Common ending for a successful insert or update: back to browse state, and the list is reloaded
' so the new or renamed row appears.
Despues:
        ErrorProvider1.Dispose()
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Discards edits by locking the form and reloading the selected row through the selection
    ''' handler. sender and e are passed on only to fit that handler's signature. With no selection
    ''' the handler does nothing, so the typed text stays in the fields.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Asks for confirmation first. Deletion is then refused while any client (Clientes.NIVA) or
    ''' invoice (Facturas.TipoIva) still uses the code.
    ''' </summary>
    Private Sub Eliminar()
        Dim Rs As DataSet
        Dim Resp As Object
        Resp = MsgBox("¿Desea eliminar el tipo de IVA '" & txtCodigo.Text & "'?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical)
        If Resp = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Clientes WHERE NIVA='" & SQLTexto(txtCodigo.Text) & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de IVA porque existen clientes que trabajan con este tipo de IVA", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ConsultaSQL("SELECT * FROM Facturas WHERE TipoIva='" & SQLTexto(txtCodigo.Text) & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de IVA porque existen facturas que trabajan con este tipo de IVA", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' After deleting, the fields are emptied and the list is rebuilt, leaving no row
            ' selected.
            EjecutaSQL("DELETE TiposIVA WHERE NIVA='" & SQLTexto(txtCodigo.Text) & "'")
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' Browse state: record fields locked, Tabla1 usable, and only Nuevo, Cerrar and Buscar
    ''' enabled. Modificar, Eliminar and Validar come back when a row is selected.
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
    ''' Edit state, the reverse of Bloquear: fields enabled, Tabla1 and the navigation buttons off,
    ''' and Deshacer, Guardar and Eliminar on. Both Nuevo and Modificar then turn Eliminar off
    ''' again.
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
        txtValorRecargo.Text = ""
        txtCuenta.Text = ""
        txtCuentaRecargo.Text = ""
        txtCuentaIVASoportado.Text = ""
        txtComentario.Text = ""
        txtComentarioSop.Text = ""
        txtObservaciones.Text = ""
        ' Checked is a Boolean, so the 0 is converted to False.
        chPredefinido.Checked = 0
        chVentas.Checked = 0
    End Sub

    ''' <summary>
    ''' Only code and name are listed, in code order. The other columns are fetched when a row is
    ''' selected.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Rs As DataSet
        Dim Dr As DataRow
        ConsultaSQL("SELECT NIVA,Nombre FROM TiposIVA ORDER BY NIVA", Rs)
        ListaData(Rs, Tabla, 0, False)
    End Sub

    ''' <summary>
    ''' This handler and the other txtNContacto, txtCargo, txtEMail, txtTelefono and
    ''' txtObservaciones handlers have no Handles clause, so nothing in this class attaches them.
    ''' </summary>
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
    ''' These shortcuts mirror the toolbar and check the same button's Enabled and Visible state, so
    ''' a key only acts when its button could. Any key pressed with Shift is ignored.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Btn As ToolBarButton = Nothing
        If e.Shift Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F2
                Btn = btnNuevo
                If Btn IsNot Nothing Then
                    If Btn.Enabled And Btn.Visible Then Nuevo()
                End If
            Case Keys.F3
                Btn = btnModificar
                If Btn IsNot Nothing Then
                    If Btn.Enabled And Btn.Visible Then Modificar()
                End If
            ' Escape cancels while editing (Deshacer enabled) and closes the form while browsing.
            Case Keys.Escape
                If btnDeshacer.Enabled Then
                    Btn = btnDeshacer
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then Cancelar(sender, e)
                    End If
                Else
                    Btn = btnCerrar
                    If Btn IsNot Nothing Then
                        If Btn.Enabled And Btn.Visible Then Cerrar()
                    End If
                End If
            Case Keys.F4
                Btn = btnGuardar
                If Btn IsNot Nothing Then
                    If Btn.Enabled And Btn.Visible Then Guardar()
                End If
            Case Keys.F5
                Btn = btnEliminar
                If Btn IsNot Nothing Then
                    If Btn.Enabled And Btn.Visible Then Eliminar()
                End If
            Case Keys.F6
                Btn = btnBuscar
                If Btn IsNot Nothing Then
                    If Btn.Enabled And Btn.Visible Then Buscar()
                End If
            Case Keys.F7
                Btn = btnValidar
                If Btn IsNot Nothing Then
                    If Btn.Enabled And Btn.Visible Then Validar()
                End If
            ' Enter is passed to SendEnter except in the observations box, where the box itself
            ' keeps the key.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select

    End Sub

    ''' <summary>
    ''' Selects all text on focus so that typing replaces it. sender is used late-bound and is
    ''' expected to be a text box.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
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
    ''' Loads every column of the selected code. ExtraeCampo receives "" for the text columns, 0 for
    ''' the two percentages and False for the flags. If the code is no longer in the table, the
    ''' fields are cleared and the row actions are disabled. With no selection at all, nothing
    ''' changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Rs As DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM TiposIVA WHERE NIVA='" & SQLTexto(Tabla.SelectedItems(0).Text) & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("NIVA"), "")
                txtNombre.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("Nombre"), "")
                txtValor.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("Valor"), 0)
                chPredefinido.Checked = ExtraeCampo(Rs.Tables(0).Rows(0)("Predefinido"), CBool(0))
                chVentas.Checked = ExtraeCampo(Rs.Tables(0).Rows(0)("Ventas"), CBool(0))
                txtCuenta.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("Subcuenta"), "")
                txtValorRecargo.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("ValorRecargo"), 0)
                txtCuentaRecargo.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("SubcuentaRecargo"), "")
                txtCuentaIVASoportado.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("SubcuentaIVASoportado"), "")
                txtComentario.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("Comentario"), "")
                txtComentarioSop.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("ComentarioSop"), "")
                txtObservaciones.Text = ExtraeCampo(Rs.Tables(0).Rows(0)("Observaciones"), "")
                ' Enabled is a Boolean, so 1 is converted to True and 0 to False.
                btnEliminar.Enabled = 1
                btnModificar.Enabled = 1
                ' Validar becomes reachable only in picker mode.
                If Origen Then
                    btnValidar.Enabled = True
                End If
            Else
                Limpiar()
                btnEliminar.Enabled = 0
                btnModificar.Enabled = 0
                btnValidar.Enabled = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the selection only in picker mode with a row selected. Otherwise nothing happens and
    ''' the form stays open. The values come from the text boxes, which hold the loaded row.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            Me.NIVA = txtCodigo.Text
            Me.Nombre = txtNombre.Text
            Me.Ok = True

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a row or pressing Enter in the list picks it through Validar, under the same
    ''' conditions.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    ''' <summary>
    ''' Each box passes its own format number to FormatoTextBox on every change. The code and
    ''' account boxes share one value and the two percentages another.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtValor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuenta.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValorRecargo.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuentaRecargo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCuentaIVASoportado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuentaIVASoportado.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    'Duplica las comillas simples para usar el texto dentro de una cadena SQL
    Private Function SQLTexto(ByVal Texto As String) As String
        SQLTexto = Replace(Texto, "'", "''")
    End Function
End Class
