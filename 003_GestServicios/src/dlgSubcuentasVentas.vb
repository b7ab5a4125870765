''' <summary>
''' Runs a dialog for maintaining the SubcuentasVentas table, each row holding a code, name,
''' subcuenta, comment and notes, and, when Origen is set, for picking one row and handing it back
''' to the caller. Control alternates between a browse mode (Bloquear) and an edit mode
''' (DesBloquear), which enable opposite sets of toolbar buttons. Toolbar clicks and function keys
''' route to the same Nuevo, Modificar, Guardar, Cancelar, Eliminar, Buscar and Validar routines.
''' Selecting a list row reloads its fields from the database. Each successful save or delete
''' relocks the form, clears it and rebuilds the list.
''' </summary>
Public Class dlgSubcuentasVentas
    Public NTipoCliente As String
    Public Nombre As String
    ''' <summary>
    ''' Together with NTipoCliente and Nombre, this holds the picked row's values for the caller,
    ''' filled only by Validar.
    ''' </summary>
    Public subcuenta As String
    ''' <summary>
    ''' True only after Validar picks a row; closing by toolbar or Escape sets it to False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Chooses what Guardar runs: False (set by Nuevo) means INSERT, True (set by Modificar) means
    ''' UPDATE of the code shown.
    ''' </summary>
    Private Modificado As Boolean

    ''' <summary>
    ''' One sorter instance kept for the form's lifetime, so column-click sorting state carries
    ''' across list rebuilds.
    ''' </summary>
    Dim OrdenarFilas As ListViewColumnSorter = New ListViewColumnSorter()

    ''' <summary>
    ''' Set by the caller; when True, a selected row can be returned through Validar, and btnValidar
    ''' is enabled on selection.
    ''' </summary>
    Public Origen As Boolean

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, and turns Nothing into
    ''' an empty string; for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return Valor.Replace("'", "''")
    End Function

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button's position is shifted down by one, so Case 0 is the second toolbar button and
        ' the first button (index -1) matches nothing; positions with no Case do nothing.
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
            Case 8 'Buscar
                Buscar()
            Case 9 'Validar
                Validar()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the search dialog as an owned modal window and, if it returns a code, selects every
    ''' list row whose first column matches it and scrolls it into view.
    ''' </summary>
    Private Sub Buscar()
        Dim clsNom As New dlgBuscador
        Dim I As Integer
        clsNom.Owner = Me
        clsNom.TipoBuscador = TipoBuscador.SubcuentasVentas
        clsNom.ShowDialog()

        ' An empty Codigo means the search dialog returned nothing, so the current selection is
        ' left untouched.
        If clsNom.Codigo <> "" Then
            For I = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(I).Text = clsNom.Codigo Then
                    Tabla.SelectedItems.Clear()
                    Tabla.Items.Item(I).Selected = True
                    Tabla.EnsureVisible(I)
                End If
            Next I
        End If
    End Sub
    ''' <summary>
    ''' Starts in browse mode with no row selected, then fills the list.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub
    ''' <summary>
    ''' Clearing Modificado makes Guardar insert; Eliminar is disabled again because DesBloquear
    ''' enables it.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        ' Limpiar runs before the code is proposed, since it blanks txtCodigo too.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub
    ''' <summary>
    ''' Proposes the next code as the table's maximum plus one; for codes 1, 2 and 5 it returns 6.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim ds As New DataSet
        Dim I As DataRow

        ' Preset to "1" so an empty result set still yields a code.
        AsignarCodigo = "1"

        ConsultaSQL("SELECT MAX(Codigo)+1 FROM SubcuentasVentas", ds)

        For Each I In ds.Tables(0).Rows
            With I
                ' MAX over an empty table gives NULL, which also falls back to "1".
                If IsDBNull(.Item(0)) Then
                    AsignarCodigo = "1"
                Else
                    AsignarCodigo = ExtraeCampo(.Item(0), "1")
                End If
            End With
        Next I
    End Function
    ''' <summary>
    ''' Locks the code box so the WHERE clause of the UPDATE in Guardar targets the row being
    ''' edited, and selects the whole name for overtyping.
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
    ''' Validates name and subcuenta, rejects a name already used by another code, then inserts or
    ''' updates depending on Modificado; any failed check shows a message and leaves the form in
    ''' edit mode.
    ''' </summary>
    Private Sub Guardar()
        Dim ds As New DataSet
        Dim Sql As String()

        ' Each required field stops the save on empty and puts focus back on that box.
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la subcuenta de venta", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        If txtSubcuenta.Text = "" Then
            MsgBox("Debe introducir la subcuenta asociada al subcuenta de venta", MsgBoxStyle.Information)
            SetFocus2(txtSubcuenta)
            Exit Sub
        End If

        'Comprueba que no exista ninguno con el mismo nombre
        Sql = {"SELECT Nombre FROM SubcuentasVentas WHERE Nombre='", TextoSQL(txtNombre.Text), "' AND Codigo<>'", TextoSQL(txtCodigo.Text), "'"}
        ConsultaSQL(Join(Sql, ""), ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un subcuenta de venta con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' The proposed code is checked again before inserting, because it may already exist by the
        ' time of saving; a duplicate aborts with a warning.
        If Modificado = False Then 'Estamos añadiendo
            ConsultaSQL("SELECT Codigo FROM SubcuentasVentas WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'", ds)
            If ds.Tables(0).Rows.Count <= 0 Then
                Sql = {"INSERT INTO SubcuentasVentas (Codigo,Nombre,Subcuenta,Comentario,Observaciones) VALUES ('", TextoSQL(txtCodigo.Text), "','", TextoSQL(txtNombre.Text), "','", TextoSQL(txtSubcuenta.Text), "','", TextoSQL(txtComentario.Text), "','", TextoSQL(txtObservaciones.Text), "')"}
                EjecutaSQL(Join(Sql, ""))
            Else
                MsgBox("Ya existe este código de subcuenta de venta", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else 'Modificamos
            ' For an update the row must still exist; if it was removed meanwhile, nothing is
            ' written.
            ConsultaSQL("SELECT Codigo FROM SubcuentasVentas WHERE Codigo='" + TextoSQL(txtCodigo.Text) + "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Sql = {"UPDATE SubcuentasVentas SET Nombre='", TextoSQL(txtNombre.Text), "', Observaciones='", TextoSQL(txtObservaciones.Text), "', Subcuenta='", TextoSQL(txtSubcuenta.Text), "', Comentario='", TextoSQL(txtComentario.Text), "' WHERE Codigo='", TextoSQL(txtCodigo.Text), "'"}
                EjecutaSQL(Join(Sql, ""))
            Else
                MsgBox("No existe el subcuenta de venta a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        ' Only reached after a successful write: back to browse mode with a fresh list.
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub
    ''' <summary>
    ''' Drops unsaved edits by relocking and reloading the selected row; with no selection the boxes
    ''' keep their current text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' For one selected row, confirms and then refuses deletion while the code is referenced by
    ''' invoice lines, articles, billing series or the default sales account; with several selected,
    ''' it deletes each one after a single Yes/No prompt.
    ''' </summary>
    Private Sub Eliminar()
        Dim ds As New DataSet

        If Tabla.SelectedItems.Count = 1 Then
            Dim resp As Object

            resp = MsgBox("¿Desea eliminar la subcuentas de venta '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
            If resp = MsgBoxResult.Yes Then
                ' These reference checks run in order, and the first table with a match aborts
                ' with its own message.
                ConsultaSQL("SELECT * FROM DetalleFactura WHERE NCuenta='" & TextoSQL(txtCodigo.Text) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    MsgBox("No se puede eliminar la subcuenta de venta porque existen facturas asociadas a este subcuenta de venta.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ConsultaSQL("SELECT * FROM Articulos WHERE NCuenta='" & TextoSQL(txtCodigo.Text) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    MsgBox("No se puede eliminar la subcuenta de venta porque existen articulos asociados a este subcuenta de venta.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ConsultaSQL("SELECT * FROM SubcuentasSeries WHERE NCuenta='" & TextoSQL(txtCodigo.Text) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    MsgBox("No se puede eliminar la subcuenta de venta porque existen series de facturación con esta subcuenta de venta.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ConsultaSQL("SELECT * FROM Subcuentas WHERE NCuentaVentas='" & TextoSQL(txtCodigo.Text) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    MsgBox("No se puede eliminar la subcuenta de venta esta es la seleccionada como cuenta de ventas por defecto.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' txtCodigo holds the selected row's code because Tabla_SelectedIndexChanged
                ' loaded it.
                EjecutaSQL("DELETE SubcuentasVentas WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'")

                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        ElseIf Tabla.SelectedItems.Count > 1 Then
            Dim I As ListViewItem
            If MsgBox("Se van a eliminar todas las cuentas de ventas seleccionadas, esto puede causar problemas por perdida de datos en facturas, articulos,...¿Desea contiuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            For Each I In Tabla.SelectedItems
                EjecutaSQL("DELETE SubcuentasVentas WHERE Codigo='" & TextoSQL(I.Text) & "'")
            Next
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Browse mode: the detail panel is read-only and the list usable; Modificar and Eliminar stay
    ''' off until Tabla_SelectedIndexChanged enables them for a selection.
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
    ''' Edit mode: the list and closing are disabled so the selection cannot change mid-edit; only
    ''' Deshacer and Guardar lead back out.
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
    ''' Resets every detail box; the comment box is set to its default template text rather than
    ''' left empty.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
        txtSubcuenta.Text = ""
        txtComentario.Text = "Fra.&F &C"
    End Sub
    ''' <summary>
    ''' Reloads the list ordered by Nombre; ListaData is passed 0 and False, the latter keeping
    ''' column widths.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim ds As New DataSet

        ' The sorter is detached while filling so rows keep the query's name order, then
        ' reattached so column clicks sort again.
        Tabla.ListViewItemSorter = Nothing
        ConsultaSQL("SELECT Codigo,Nombre,Subcuenta FROM SubcuentasVentas order by Nombre", ds)
        ListaData(ds, Tabla, 0, False) 'False: Que no redimensione las columnas
        Tabla.ListViewItemSorter = OrdenarFilas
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
    ''' Maps F2 to F7 and Escape onto the toolbar actions, acting only when the matching button is
    ''' enabled and visible, so keyboard use follows the same mode rules as the toolbar.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolBarButton = Nothing

        ' With Shift held, no key is handled here.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then Nuevo()
                    End If
                Case Keys.F3
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then Modificar()
                    End If
                ' Escape cancels an edit when Deshacer is enabled, otherwise closes the dialog as
                ' if Cerrar were pressed.
                Case Keys.Escape
                    If btnDeshacer.Enabled = True Then
                        Boton = btnDeshacer
                        If Not Boton Is Nothing Then
                            If Boton.Enabled = True And Boton.Visible = True Then Cancelar(sender, e)
                        End If
                    Else
                        Boton = btnCerrar
                        If Not Boton Is Nothing Then
                            If Boton.Enabled = True And Boton.Visible = True Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    Boton = btnGuardar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then Guardar()
                    End If
                Case Keys.F5
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then Eliminar()
                    End If
                Case Keys.F6
                    Boton = btnBuscar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then Buscar()
                    End If
                Case Keys.F7
                    Boton = btnValidar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then Validar()
                    End If
                ' Enter is passed to SendEnter except in txtObservaciones, where it stays inside
                ' that box.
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
    ''' Clicking a column header re-sorts by that column through the shared sorter.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    ''' <summary>
    ''' Loads the full row for the first selected item into the detail boxes and enables Modificar
    ''' and Eliminar, plus Validar when Origen is set.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim ds As New DataSet

        ' With nothing selected, the boxes and buttons keep their state.
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM SubcuentasVentas WHERE Codigo='" & TextoSQL(Tabla.SelectedItems(0).Text) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Codigo"), "")
                txtNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                txtSubcuenta.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Subcuenta"), "")
                txtComentario.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Comentario"), "")
                txtObservaciones.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Observaciones"), "")

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                If Origen = True Then
                    btnValidar.Enabled = True
                End If
            Else
                ' The listed code no longer exists in the table, so the form is cleared and the
                ' row actions are disabled.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the shown row to the caller by copying it into the public fields, setting Ok and
    ''' closing; it does nothing unless a row is selected and Origen is True.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NTipoCliente = txtCodigo.Text
            Nombre = txtNombre.Text
            subcuenta = txtSubcuenta.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a row picks it when Validar's conditions hold.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    ''' <summary>
    ''' Enter on the list picks the selected row in the same way.
    ''' </summary>
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtSubcuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtSubcuenta_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubcuenta.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtComentario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComentario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtSubCuentaSuplido_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub
End Class
