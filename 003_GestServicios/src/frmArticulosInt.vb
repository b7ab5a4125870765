''' <summary>
''' Keeps the rows of the ArticulosInternos table on one form that switches between a browse mode
''' and an edit mode. Nuevo and Modificar enter edit mode through Bloquear(True) and
''' Habilitar(True). Guardar checks the input and sends an INSERT or UPDATE, and a successful save
''' or Cancelar returns to browse mode. The Modificado flag is set by Modificar and cleared by
''' Nuevo; Guardar reads it to choose UPDATE over INSERT, and Cancelar reads it to choose reloading
''' over clearing. CargarArticulo fills the controls and is reached from the search dialog, the
''' previous/next buttons and Cancelar, while F2–F6 and Escape repeat the toolbar buttons.
''' </summary>
Public Class frmArticulosInt
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True while an existing article is being edited; it stays as set until the next Nuevo or
    ''' Modificar, so Cancelar after a save still follows the last mode chosen.
    ''' </summary>
    Private Modificado As Boolean
    Private Calculando As Boolean
    Private ValorIVA As Double
    Private ValorRecargo As Double
    Private ValorIVACompras As Double
    Private ValorRecargoCompras As Double
    ''' <summary>
    ''' Set to True only while CargarArticulo is copying a row into the controls, and back to False
    ''' once it finishes.
    ''' </summary>
    Private Bloq As Boolean
    Private DatosSeleccion As DataSet
    Private NSeleccion As Integer
    Public principal As frmPrincipal

    Public crearNuevo As Boolean
    Public refNuevo As String
    Public nombreNuevo As String

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches the data controls of TabPage1 between editable and locked; only controls placed
    ''' directly inside a GroupBox on that tab are visited, so anything elsewhere keeps its state.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Dim Ctrl As Control, C As Control
        Dim TB As New TextBox, FTB As New TextBoxConFormatoVB.FormattedTextBoxVB, CB As New CheckBox
        Dim DTP As New DateTimePicker, CMB As New ComboBox, Grupo As New GroupBox
        Dim D As New DataGridView, BT As New Button
        ' With no code shown, previous/next are left untouched, so they stay disabled on an empty
        ' form after Limpiar, Eliminar or Cancelar.
        If lbCodigo.Text <> "" Then
            btnAnterior.Enabled = Not (activo)
            btnSiguiente.Enabled = Not (activo)
        End If
        For Each Ctrl In Me.TabPage1.Controls
            If Ctrl.GetType.ToString = Grupo.GetType.ToString Then
                Grupo = Ctrl
                For Each C In Grupo.Controls
                    ' Types are matched by their exact full name, so a control derived from
                    ' TextBox does not fall into the TextBox branch; FormattedTextBoxVB gets its
                    ' own branch for that reason.
                    If C.GetType.ToString = TB.GetType.ToString Then
                        TB = C
                        TB.ReadOnly = Not (activo)
                    ElseIf C.GetType.ToString = FTB.GetType.ToString Then
                        FTB = C
                        FTB.ReadOnly = Not (activo)
                    ElseIf C.GetType.ToString = CMB.GetType.ToString Then
                        CMB = C
                        CMB.Enabled = activo
                    ElseIf C.GetType.ToString = CB.GetType.ToString Then
                        CB = C
                        CB.Enabled = activo
                    ElseIf C.GetType.ToString = DTP.GetType.ToString Then
                        DTP = C
                        DTP.Enabled = activo
                    ElseIf C.GetType.ToString = BT.GetType.ToString Then
                        BT = C
                        BT.Enabled = activo
                    ElseIf C.GetType.ToString = D.GetType.ToString Then
                        D = C
                        D.ReadOnly = Not (activo)
                    End If
                Next
            End If
        Next

        ' txtReferencia is enabled in both modes, and its back colour shows the state: white while
        ' editing, light coral when AExtinguir is checked, beige otherwise.
        If activo = True Then
            txtReferencia.Enabled = True
            txtReferencia.BackColor = Color.White
        Else
            txtReferencia.Enabled = True
        End If
        If activo = False Then
            If chAExtinguir.Checked Then
                txtReferencia.BackColor = Color.LightCoral
            Else
                txtReferencia.BackColor = Color.Beige
            End If
        End If
    End Sub

    ''' <summary>
    ''' Splits the toolbar into two exclusive groups: Guardar and Cancelar are usable only in edit
    ''' mode, and every other button listed here only in browse mode.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not (activo)
        btnModificar.Enabled = Not (activo)
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not (activo)
        btnBuscar.Enabled = Not (activo)
        btnEliminar.Enabled = Not (activo)
    End Sub

    Private Sub frmArticulosInt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim TSB As ToolStripButton = Nothing
        ' Each shortcut fires only when its toolbar button is enabled and visible, so the keys
        ' always follow the state that Bloquear set.
        Select Case e.KeyCode
            Case Keys.F2
                TSB = btnNuevo
                If TSB IsNot Nothing Then
                    If TSB.Enabled = True And TSB.Visible = True Then Call Nuevo()
                End If

            Case Keys.F3
                TSB = btnModificar
                If TSB IsNot Nothing Then
                    If TSB.Enabled = True And TSB.Visible = True Then Call Modificar()
                End If

            ' Escape cancels an edit when Cancelar is available; otherwise it closes the form, the
            ' same as the Cerrar button.
            Case Keys.Escape
                If btnCancelar.Enabled = True Then
                    TSB = btnCancelar
                    If TSB IsNot Nothing Then
                        If TSB.Enabled = True And TSB.Visible = True Then Call Cancelar()
                    End If
                Else
                    TSB = btnCerrar
                    If TSB IsNot Nothing Then
                        If TSB.Enabled = True And TSB.Visible = True Then Me.Close()
                    End If
                End If

            Case Keys.F4
                TSB = btnGuardar
                If TSB IsNot Nothing Then
                    If TSB.Enabled = True And TSB.Visible = True Then Call Guardar()
                End If
            Case Keys.F5
                TSB = btnEliminar
                If TSB IsNot Nothing Then
                    If TSB.Enabled = True And TSB.Visible = True Then Call Eliminar()
                End If

            Case Keys.F6
                TSB = btnBuscar
                If TSB IsNot Nothing Then
                    If TSB.Enabled = True And TSB.Visible = True Then Call Buscar()
                End If

            Case Keys.Enter
                ' En la descripción (multilínea) Enter añade un salto de línea
                If Me.ActiveControl.Name = "txtDescripcion" Then
                    Exit Sub
                End If

                ' Any other Enter is passed to SendEnter together with the form.
                SendEnter(Me)
            Case Else
                Exit Sub
        End Select
    End Sub

    Private Sub frmArticulosInt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Habilitar(False)
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub

    ''' <summary>
    ''' Limpiar blanks lbCodigo, so the new code has to be assigned after it, and Modificado is
    ''' cleared so that Guardar inserts rather than updates.
    ''' </summary>
    Private Sub Nuevo()
        Bloquear(True)
        Habilitar(True)

        Call Limpiar()
        lbCodigo.Text = AsignarCodigoArticulo()
        Modificado = False
        txtReferencia.Enabled = True
        txtReferencia.BackColor = Color.White
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Returns "000001" when MAX comes back empty, as it does on an empty table; otherwise the
    ''' maximum is incremented and padded to six digits, e.g. "000041" becomes 41 + 1 = 42 and then
    ''' "000042".
    ''' </summary>
    Private Function AsignarCodigoArticulo() As String
        'Funcion que devuelve el siguiente codigo para asignar a un nuevo artículo interno
        Dim DS As DataSet
        ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM ArticulosInternos", DS)

        If ExtraeCampo(DS.Tables(0).Rows(0).Item(0), "") = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(DS.Tables(0).Rows(0).Item(0), "") + 1, "000000")
        End If
    End Function

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar()
    End Sub

    Private Sub Modificar()
        Modificado = True
        Bloquear(True)
        Habilitar(True)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub

    ''' <summary>
    ''' Checks are made in order: reference, name, the "##" ban, then a duplicate reference. The
    ''' first one that fails shows a message, focuses its field and exits with the form still in
    ''' edit mode.
    ''' </summary>
    Private Sub Guardar()
        Dim Sql As String, DS As DataSet, PrecioSlashN As String
        'Compruebo datos minimos
        If txtReferencia.Text = "" Then
            MsgBox("Debe introducir una referencia para el artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el artículo", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        If txtNombre.Text.Contains("##") Then
            MsgBox("No puede introducir la cadena ## en el nombre del artículo.", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        'Si la referencia ya existe, aviso
        ConsultaSQL("SELECT * FROM ArticulosInternos WHERE Referencia='" & Comillas(txtReferencia.Text) & "' AND NArticulo<>'" & Comillas(lbCodigo.Text) & "'", DS)
        ' The query leaves out the current NArticulo, so saving an article again with its own
        ' unchanged reference does not count as a clash.
        If DS.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe esta referencia para otro artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
            Exit Sub
        End If

        ' A decimal comma is turned into a point, e.g. "12,50" becomes "12.50", and an empty price
        ' is sent as "0". The stock fields get the same comma replacement but no default.
        If txtPrecioCoste.Text <> "" Then
            PrecioSlashN = Replace(txtPrecioCoste.Text, ",", ".")
        Else
            PrecioSlashN = "0"
        End If

        'Preparo la consulta
        If Modificado Then
            ' Identified by NArticulo, which the user cannot type, so an update never changes the
            ' code.
            EjecutaSQL("UPDATE ArticulosInternos SET Referencia='" & Comillas(txtReferencia.Text) & "',Nombre='" & Comillas(txtNombre.Text) & "',Precio='" & Comillas(PrecioSlashN) & "',Stock='" & Comillas(Replace(txtStockActual.Text, ",", ".")) & "',StockMinimo='" & Comillas(Replace(txtStockMinimo.Text, ",", ".")) & "',Descripcion='" & Comillas(txtDescripcion.Text) & "',AExtinguir='" & IIf(chAExtinguir.Checked, 1, 0) & "' WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'")
        Else
            ' The code was worked out when Nuevo ran, so it is checked again just before the
            ' insert in case a row with that code already exists.
            ConsultaSQL("SELECT * FROM ArticulosInternos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este codigo para otro artículo", MsgBoxStyle.Exclamation)
                lbCodigo.Focus()
                Exit Sub
            Else
                ' AExtinguir is stored as '1' or '0' from the checkbox.
                EjecutaSQL("INSERT INTO ArticulosInternos (NArticulo,Referencia,Precio,Nombre,Descripcion,Stock,StockMinimo,AExtinguir) VALUES ('" & Comillas(lbCodigo.Text) & "'," & "'" & Comillas(txtReferencia.Text) & "'," & "'" & Comillas(PrecioSlashN) & "'," & "'" & Comillas(txtNombre.Text) & "'," & "'" & Comillas(txtDescripcion.Text) & "'," & "'" & Comillas(Replace(txtStockActual.Text, ",", ".")) & "','" & Comillas(Replace(txtStockMinimo.Text, ",", ".")) & "','" & IIf(chAExtinguir.Checked, 1, 0) & "')")
            End If
        End If

        ' The header labels are refreshed only after the write has been sent, so they show the
        ' saved values and not unsaved edits.
        lbReferencia.Text = txtReferencia.Text
        lbArticulo.Text = txtNombre.Text

        Bloquear(False)
        Habilitar(False)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Call Eliminar()
    End Sub

    ''' <summary>
    ''' An empty lbCodigo is how Habilitar and the previous/next handlers tell that no article is
    ''' loaded.
    ''' </summary>
    Private Sub Limpiar()
        lbCodigo.Text = ""
        txtNombre.Text = ""
        txtReferencia.Text = ""
        txtDescripcion.Text = ""
        txtStockActual.Text = ""
        txtPrecioCoste.Text = ""
        txtStockMinimo.Text = ""
        lbReferencia.Text = ""
        lbArticulo.Text = ""
        chAExtinguir.Checked = False
    End Sub

    ''' <summary>
    ''' If the user declines, nothing changes. If they confirm, the form returns to browse mode with
    ''' every button tied to a record disabled, because the cleared form no longer shows an article.
    ''' </summary>
    Private Sub Eliminar()
        Dim DS As DataSet, Res
        Res = MsgBox("¿Desea eliminar el artículo interno '" & lbCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If Res = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE ArticulosInternos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'")
            Bloquear(False)
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
            Call Limpiar()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Call Buscar()
    End Sub

    ''' <summary>
    ''' The dialog is modal, so Codigo is read only after the user has closed it.
    ''' </summary>
    Private Sub Buscar()
        Dim Ds As DataSet, Dlg As dlgBuscador
        Dlg = New dlgBuscador
        Dlg.TipoBuscador = TipoBuscador.BuscadorArticulosInternos
        Dlg.SeleccionMultiple = False
        Dlg.Owner = Me
        Dlg.ShowDialog()

        ' An empty Codigo means nothing was chosen, and the current contents and buttons are kept.
        If Dlg.Codigo <> "" Then
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            btnAnterior.Enabled = True
            btnSiguiente.Enabled = True
            CargarArticulo(Dlg.Codigo)
        End If
        Dim g As Integer
    End Sub

    ''' <summary>
    ''' Fills every field from the first matching row; if no row matches, the controls keep whatever
    ''' they showed before.
    ''' </summary>
    Private Sub CargarArticulo(ByVal NArticulo As String)
        Dim DSt As DataSet

        ConsultaSQL("SELECT ArticulosInternos.*   FROM ArticulosInternos  WHERE NArticulo='" & Comillas(NArticulo) & "'", DSt)
        If DSt.Tables(0).Rows.Count > 0 Then
            Bloq = True
            lbCodigo.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("NArticulo"), "")
            txtNombre.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("Nombre"), "")
            txtReferencia.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("Referencia"), "")
            txtDescripcion.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("Descripcion"), "")
            txtStockActual.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("Stock"), "")
            txtStockMinimo.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("StockMinimo"), "")
            lbReferencia.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("Referencia"), "")
            lbArticulo.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("Nombre"), "")
            ' Null fields fall back to False for AExtinguir and 0 for Precio, while the text
            ' fields fall back to an empty string.
            chAExtinguir.Checked = ExtraeCampo(DSt.Tables(0).Rows(0).Item("AExtinguir"), False)
            txtPrecioCoste.Text = ExtraeCampo(DSt.Tables(0).Rows(0).Item("Precio"), 0)
            ' Same colouring that Habilitar(False) applies, so a loaded article looks the same as
            ' one just saved.
            If chAExtinguir.Checked Then
                txtReferencia.BackColor = Color.LightCoral
            Else
                txtReferencia.BackColor = Color.Beige
            End If

            Bloq = False
        End If
    End Sub

    ''' <summary>
    ''' After editing an existing article, the row is reloaded from the database to throw away the
    ''' edits. After an abandoned Nuevo there is nothing to reload, so the form is cleared and the
    ''' buttons tied to a record are disabled.
    ''' </summary>
    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)

        If Modificado Then
            CargarArticulo(lbCodigo.Text)
        Else
            Call Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
        End If
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtStockActual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStockActual.TextChanged
        Call FormatoTextBox(sender, 5)   '5 = Positivo + Decimal
    End Sub

    Private Sub txtStockMinimo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStockMinimo.TextChanged
        Call FormatoTextBox(sender, 5)   '5 = Positivo + Decimal
    End Sub

    ''' <summary>
    ''' The control box is turned off again on every resize.
    ''' </summary>
    Private Sub frmArticulosInt_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        'Cargar Anterior
        Dim DSt As DataSet
        ' Codes are compared as text; because they are zero-padded to six digits, text order
        ' matches number order, e.g. '000009' < '000010'. The first row in descending order is the
        ' closest lower code.
        If lbCodigo.Text <> "" Then
            DSt = New DataSet
            ConsultaSQL("Select NArticulo from ArticulosInternos WHere NArticulo<'" & Comillas(lbCodigo.Text) & "' order by NArticulo DESC ", DSt)
            ' At the first article no row is returned, and the current one stays loaded.
            If DSt.Tables(0).Rows.Count > 0 Then
                CargarArticulo(DSt.Tables(0).Rows(0).Item("NArticulo"))
            End If
        End If
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        'Cargar siguiente
        Dim DSt As DataSet
        ' Mirror of btnAnterior: the first row in ascending order above the current code is the
        ' next article, and at the last article nothing changes.
        If lbCodigo.Text <> "" Then
            DSt = New DataSet
            ConsultaSQL("Select NArticulo from ArticulosInternos WHere NArticulo>'" & Comillas(lbCodigo.Text) & "' order by NArticulo ASC ", DSt)
            If DSt.Tables(0).Rows.Count > 0 Then
                CargarArticulo(DSt.Tables(0).Rows(0).Item("NArticulo"))
            End If
        End If
    End Sub

    Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
        Call FormatoTextBox(sender, 5)   '5 = Positivo + Decimal
    End Sub

    'Duplica las comillas simples para usar el valor dentro de un literal SQL
    Private Function Comillas(ByVal Valor As String) As String
        ' Example: a reference typed as AB'C is written as AB''C inside the literal, which SQL
        ' reads back as AB'C.
        Return Replace(Valor, "'", "''")
    End Function

End Class
