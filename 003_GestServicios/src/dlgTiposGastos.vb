''' <summary>
''' Mantenimiento de los tipos de gastos de las facturas de proveedor (TiposGastos), con la subcuenta
''' contable y los comentarios de sus asientos. Abierto con Origen a True sirve para elegir uno:
''' Validar devuelve Nombre y subcuenta con Ok a True.
''' </summary>
Public Class dlgTiposGastos
    ''' <summary>
    ''' Nombre and subcuenta are filled only by Validar, for the caller to read after the dialog
    ''' closes.
    ''' </summary>
    Public Nombre As String
    Public subcuenta As String
    ''' <summary>
    ''' Ok is True only after Validar; closing with btnCerrar sets it to False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Origen puts the form in selection mode. Only then do btnValidar and a double-click return
    ''' the chosen type.
    ''' </summary>
    Public Origen As Boolean
    ' True al modificar un tipo de gasto existente, False al crear uno nuevo.
    Dim Modificado As Boolean

    ''' <summary>
    ''' The form starts in browse mode, with the list usable and the data panel locked.
    ''' </summary>
    Private Sub dlgTiposGastos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' The first column of the list is Codigo. Tabla_SelectedIndexChanged uses it to reload the
    ''' full row.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Leer As DataSet
        ConsultaSQL("SELECT Codigo, Nombre, Subcuenta FROM TiposGastos ORDER BY Codigo", Leer)
        ListaData(Leer, Tabla, 0, False)
    End Sub

    ''' <summary>
    ''' Browse state. Only Nuevo and Cerrar are on. Modificar, Eliminar and Validar stay off until
    ''' Tabla_SelectedIndexChanged enables them for a selected row.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        Tabla1.Enabled = True
        btnCerrar.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnGuardar.Enabled = False
        btnDeshacer.Enabled = False
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
    End Sub

    ''' <summary>
    ''' Edit state. Only Guardar and Deshacer are on, and the list and Cerrar are disabled, so the
    ''' selection cannot change in the middle of an edit.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        Tabla1.Enabled = False
        btnCerrar.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnGuardar.Enabled = True
        btnDeshacer.Enabled = True
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtSubcuenta.Text = ""
        txtComentario.Text = ""
        txtComentarioSuplido.Text = ""
    End Sub

    Private Sub Nuevo()
        Dim Leer As DataSet
        Modificado = False
        DesBloquear()
        Limpiar()
        txtCodigo.Enabled = True
        ' Propone el código siguiente al mayor, con dos cifras: "07" da "08" y una tabla vacía "01".
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM TiposGastos", Leer)
        ' The "00" pattern pads to two digits only: a maximum of 8 gives "09", while 99 gives
        ' "100".
        txtCodigo.Text = Format(ExtraeCampo(Leer.Tables(0).Rows(0).Item(0), 1), "00")
        txtNombre.Focus()
    End Sub

    ''' <summary>
    ''' No data is reloaded here; the edit starts from the values that the selection handler put in
    ''' the boxes.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        ' El tipo de gasto se guarda por su código, que no cambia al modificarlo.
        txtCodigo.Enabled = False
        txtNombre.Focus()
    End Sub

    Private Sub Guardar()
        ' Code and name are required. The subaccount and the comments may be empty.
        If Trim(txtCodigo.Text) = "" Then
            MsgBox("Debe introducir el código del tipo de gasto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If Trim(txtNombre.Text) = "" Then
            MsgBox("Debe introducir el nombre del tipo de gasto", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        If Modificado Then
            ' @p0 to @p4 follow the argument order. On failure EjecutaSQLParametros returns False
            ' and the form stays in edit mode. The subaccount and comments are stored untrimmed.
            If Not EjecutaSQLParametros("UPDATE TiposGastos SET Nombre=@p1, Subcuenta=@p2, Comentario=@p3, ComentarioSuplido=@p4 WHERE Codigo=@p0", Trim(txtCodigo.Text), Trim(txtNombre.Text), txtSubcuenta.Text, txtComentario.Text, txtComentarioSuplido.Text) Then Exit Sub
        Else
            ' The duplicate check runs only on insert, because in edit mode the code box is
            ' locked.
            If ConsultaSQLParametros("SELECT Codigo FROM TiposGastos WHERE Codigo=@p0", Trim(txtCodigo.Text)).Rows.Count > 0 Then
                MsgBox("Ya existe un tipo de gasto con este código", MsgBoxStyle.Exclamation)
                SetFocus2(txtCodigo)
                Exit Sub
            End If
            If Not EjecutaSQLParametros("INSERT INTO TiposGastos (Codigo,Nombre,Subcuenta,Comentario,ComentarioSuplido) VALUES (@p0,@p1,@p2,@p3,@p4)", Trim(txtCodigo.Text), Trim(txtNombre.Text), txtSubcuenta.Text, txtComentario.Text, txtComentarioSuplido.Text) Then Exit Sub
        End If
        ' After saving, the form returns to browse mode. The boxes keep the saved values until
        ' another row is selected.
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' The boxes are cleared, then the selection handler is called by hand to reload the row that
    ''' is still selected. With no selection they stay empty.
    ''' </summary>
    Private Sub Cancelar()
        Bloquear()
        Limpiar()
        Tabla_SelectedIndexChanged(Tabla, EventArgs.Empty)
    End Sub

    Private Sub Eliminar()
        ' The confirmation shows the name. The checks and the delete use the code.
        If MsgBox("¿Desea eliminar el tipo de gasto '" & txtNombre.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' Un tipo de gasto asignado a proveedores o a líneas de facturas no se elimina.
        For Each TablaUso As String In New String() {"Proveedores", "DetalleFacturaProveedor"}
            ' The table name comes only from the fixed array above; the code is passed as a
            ' parameter.
            If ConsultaSQLParametros("SELECT NGasto FROM " & TablaUso & " WHERE NGasto=@p0", txtCodigo.Text).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de gasto porque está asignado en " & TablaUso, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next
        ' Bloquear turns Modificar and Eliminar off again, so nothing stays enabled for a row that
        ' is gone.
        If Not EjecutaSQLParametros("DELETE FROM TiposGastos WHERE Codigo=@p0", txtCodigo.Text) Then Exit Sub
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    Private Sub Validar()
        ' Outside selection mode, or with no row selected, this does nothing. That makes a
        ' double-click harmless in plain maintenance. The returned values come from the boxes,
        ' which hold the selected row.
        If Tabla.SelectedItems.Count > 0 And Origen Then
            Nombre = txtNombre.Text
            subcuenta = txtSubcuenta.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The full row is read again because the list lacks the comment columns. If the code is no
    ''' longer in the table, the boxes keep their previous values.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim Leer As DataTable = ConsultaSQLParametros("SELECT * FROM TiposGastos WHERE Codigo=@p0", Tabla.SelectedItems(0).Text)
        If Leer.Rows.Count = 0 Then Exit Sub
        txtCodigo.Text = ExtraeCampo(Leer.Rows(0).Item("Codigo"), "")
        txtNombre.Text = ExtraeCampo(Leer.Rows(0).Item("Nombre"), "")
        txtSubcuenta.Text = ExtraeCampo(Leer.Rows(0).Item("Subcuenta"), "")
        txtComentario.Text = ExtraeCampo(Leer.Rows(0).Item("Comentario"), "")
        txtComentarioSuplido.Text = ExtraeCampo(Leer.Rows(0).Item("ComentarioSuplido"), "")
        btnModificar.Enabled = True
        btnEliminar.Enabled = True
        btnValidar.Enabled = Origen
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnDeshacer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeshacer.Click
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        Validar()
    End Sub

    ''' <summary>
    ''' Las mismas teclas que los demás mantenimientos: F2 nuevo, F3 modificar, F4 guardar, F5
    ''' eliminar, F7 validar y Escape cancela la edición o cierra.
    ''' </summary>
    Private Sub dlgTiposGastos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' A key clicks its button only when that button is enabled, so each key follows the
        ' current state. For example, F4 does nothing in browse mode.
        Dim Boton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2 : Boton = btnNuevo
            Case Keys.F3 : Boton = btnModificar
            Case Keys.F4 : Boton = btnGuardar
            Case Keys.F5 : Boton = btnEliminar
            Case Keys.F7 : Boton = btnValidar
            ' Escape undoes the edit while Deshacer is enabled, and otherwise closes the form.
            Case Keys.Escape : Boton = IIf(btnDeshacer.Enabled, btnDeshacer, btnCerrar)
            ' Enter is handed to SendEnter and clicks no button.
            Case Keys.Enter : SendEnter(Me)
        End Select
        If Boton IsNot Nothing AndAlso Boton.Enabled Then Boton.PerformClick()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged, txtSubcuenta.TextChanged
        ' The code box and the subaccount box share this handler and the same Codigo formatting.
        FormatoTextBox(sender, TextBoxFormat.Codigo)
    End Sub

End Class
