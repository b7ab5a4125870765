''' <summary>
''' Mantenimiento de las formas de pago (FormasPago). Tipo dice cómo se calculan los vencimientos de
''' las facturas (0 contado, 1 día fijo del mes siguiente, 2 días fijos, con Dias como lista separada
''' por comas) y Clase el medio de cobro (0 talón, 1 pagaré, 2 remesa, 3 contado, 4 transferencia,
''' 5 tarjeta). Abierto con Origen a True sirve para elegir una: Validar devuelve FPago y Descripcion
''' con Ok a True.
''' </summary>
Public Class dlgFpago
    ''' <summary>
    ''' Set only by Validar, from the text boxes of the selected row; the caller reads it after the
    ''' dialog closes.
    ''' </summary>
    Public FPago As String
    Public Descripcion As String
    ''' <summary>
    ''' True only after Validar; btnCerrar sets it False, and any other way of closing leaves it as
    ''' it was.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' The caller sets this before showing the dialog: True lets the selected row be chosen with
    ''' btnValidar, F7 or a double click on the list.
    ''' </summary>
    Public Origen As Boolean
    ' True al modificar una forma de pago existente, False al crear una nueva.
    Dim Modificado As Boolean

    ''' <summary>
    ''' Starts in the browse state before filling the list, so nothing can be edited until a row is
    ''' selected or Nuevo is pressed.
    ''' </summary>
    Private Sub dlgFpago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Called on load and after each save or delete, so the list follows the table;
    ''' Tabla_SelectedIndexChanged reads the item's text back as CPago.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Leer As DataSet
        ConsultaSQL("SELECT CPago, Descripcion FROM FormasPago ORDER BY CPago", Leer)
        ListaData(Leer, Tabla, 0, False)
    End Sub

    ''' <summary>
    ''' Browse state. Modificar and Eliminar stay off until Tabla_SelectedIndexChanged finds a
    ''' selected row, and Validar stays off until then and only turns on with Origen.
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
    ''' Edit state: only the fields, Guardar and Deshacer work, so the list selection can't change
    ''' while a form of payment is half edited.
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
        txtDescripcion.Text = ""
        ' A new form of payment starts as Tipo 0 and Clase 3, both cash; Clase 3 is also what
        ' Tabla_SelectedIndexChanged uses when the stored one is null.
        cbTipo.SelectedIndex = 0
        txtDias.Text = ""
        cbClase.SelectedIndex = 3
    End Sub

    Private Sub Nuevo()
        Dim Leer As DataSet
        ' Tells Guardar to insert a new row instead of updating.
        Modificado = False
        DesBloquear()
        Limpiar()
        ' Only a new form of payment gets an editable code.
        txtCodigo.Enabled = True
        ' Propone el código siguiente al mayor, con dos cifras: "07" da "08" y una tabla vacía "01".
        ConsultaSQL("SELECT MAX(CPago)+1 FROM FormasPago", Leer)
        ' Codes of three or more digits keep all their digits: 99 gives "100".
        txtCodigo.Text = Format(ExtraeCampo(Leer.Tables(0).Rows(0).Item(0), 1), "00")
        txtDescripcion.Focus()
    End Sub

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        ' La forma de pago se guarda por su código, que no cambia al modificarla.
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
    End Sub

    Private Sub Guardar()
        If Trim(txtCodigo.Text) = "" Then
            MsgBox("Debe introducir el código de la forma de pago", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If Trim(txtDescripcion.Text) = "" Then
            MsgBox("Debe introducir la descripción de la forma de pago", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If
        ' Los vencimientos por días se calculan a partir de Dias: uno o varios números separados por comas.
        If cbTipo.SelectedIndex > 0 And Not (Replace(txtDias.Text, ",", "") <> "" And IsNumeric(Replace(txtDias.Text, ",", ""))) Then
            MsgBox("Debe introducir los días de los vencimientos separados por comas", MsgBoxStyle.Information)
            SetFocus2(txtDias)
            Exit Sub
        End If

        If Modificado Then
            ' On a False result the dialog stays in the edit state, so the user can retry or press
            ' Deshacer.
            If Not EjecutaSQLParametros("UPDATE FormasPago SET Descripcion=@p1, Tipo=@p2, Dias=@p3, Clase=@p4 WHERE CPago=@p0", Trim(txtCodigo.Text), Trim(txtDescripcion.Text), cbTipo.SelectedIndex, txtDias.Text, cbClase.SelectedIndex) Then Exit Sub
        Else
            ' The code is typed by hand, so a code already in use is refused here, before the
            ' insert.
            If ConsultaSQLParametros("SELECT CPago FROM FormasPago WHERE CPago=@p0", Trim(txtCodigo.Text)).Rows.Count > 0 Then
                MsgBox("Ya existe una forma de pago con este código", MsgBoxStyle.Exclamation)
                SetFocus2(txtCodigo)
                Exit Sub
            End If
            If Not EjecutaSQLParametros("INSERT INTO FormasPago (CPago,Descripcion,Tipo,Dias,Clase) VALUES (@p0,@p1,@p2,@p3,@p4)", Trim(txtCodigo.Text), Trim(txtDescripcion.Text), cbTipo.SelectedIndex, txtDias.Text, cbClase.SelectedIndex) Then Exit Sub
        End If
        ' The form goes back to browsing and reloads the list only after a successful write.
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Cancelar()
        Bloquear()
        Limpiar()
        ' Reloads the selected row into the fields, so Deshacer brings back the stored values;
        ' with no selection the fields stay empty.
        Tabla_SelectedIndexChanged(Tabla, EventArgs.Empty)
    End Sub

    Private Sub Eliminar()
        ' The user confirms by description before any usage check runs.
        If MsgBox("¿Desea eliminar la forma de pago '" & txtDescripcion.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' Una forma de pago asignada a clientes, proveedores o facturas no se elimina.
        For Each TablaUso As String In New String() {"Clientes", "Proveedores", "Facturas", "FacturasProveedor"}
            ' The four tables are checked in this order, and the first one that uses the code
            ' stops the delete and is named in the message.
            If ConsultaSQLParametros("SELECT CPago FROM " & TablaUso & " WHERE CPago=@p0", txtCodigo.Text).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la forma de pago porque está asignada en " & TablaUso, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next
        ' On a False result nothing else changes; on success the fields are cleared and the list
        ' reloaded.
        If Not EjecutaSQLParametros("DELETE FROM FormasPago WHERE CPago=@p0", txtCodigo.Text) Then Exit Sub
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    Private Sub Validar()
        ' Acts only when choosing, and takes the values from the text boxes, which hold the
        ' selected row as Tabla_SelectedIndexChanged loaded it.
        If Tabla.SelectedItems.Count > 0 And Origen Then
            FPago = txtCodigo.Text
            Descripcion = txtDescripcion.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Clearing the selection leaves the fields and buttons as they were.
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim Leer As DataTable = ConsultaSQLParametros("SELECT * FROM FormasPago WHERE CPago=@p0", Tabla.SelectedItems(0).Text)
        ' A code no longer in the table leaves everything unchanged.
        If Leer.Rows.Count = 0 Then Exit Sub
        txtCodigo.Text = ExtraeCampo(Leer.Rows(0).Item("CPago"), "")
        txtDescripcion.Text = ExtraeCampo(Leer.Rows(0).Item("Descripcion"), "")
        ' The stored number becomes the list position, so the items of cbTipo (0 to 2) and cbClase
        ' (0 to 5) must stay in code order.
        cbTipo.SelectedIndex = ExtraeCampo(Leer.Rows(0).Item("Tipo"), 0)
        txtDias.Text = ExtraeCampo(Leer.Rows(0).Item("Dias"), "")
        cbClase.SelectedIndex = ExtraeCampo(Leer.Rows(0).Item("Clase"), 3)
        btnModificar.Enabled = True
        btnEliminar.Enabled = True
        ' Validar is enabled only when the dialog was opened for choosing.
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
    Private Sub dlgFpago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2 : Boton = btnNuevo
            Case Keys.F3 : Boton = btnModificar
            Case Keys.F4 : Boton = btnGuardar
            Case Keys.F5 : Boton = btnEliminar
            Case Keys.F7 : Boton = btnValidar
            ' While editing, Deshacer is the enabled button and Escape undoes; while browsing,
            ' Escape closes.
            Case Keys.Escape : Boton = IIf(btnDeshacer.Enabled, btnDeshacer, btnCerrar)
            Case Keys.Enter : SendEnter(Me)
        End Select
        ' A key presses a button only if that button is enabled, so each key follows the same
        ' browse or edit state as the buttons.
        If Boton IsNot Nothing AndAlso Boton.Enabled Then Boton.PerformClick()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Codigo)
    End Sub

    Private Sub txtDias_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDias.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

End Class
