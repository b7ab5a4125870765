' Keeps the GruposOperarios table up to date through a list of codes and names (Tabla) and an edit
' panel holding every column of the selected group. Selecting a row loads it, and the toolbar or
' function keys then run new, modify, save, undo, delete, search and validate. Bloquear and
' DesBloquear switch between browse mode and edit mode. Modificado, set by Nuevo or Modificar,
' tells Guardar whether to INSERT or UPDATE, and a successful save or delete locks, clears and
' reloads the list. Validar hands the chosen Codigo and Nombre back through public fields with Ok
' set to True, while Cerrar writes the hours option to ConfiguracionHoras when
' moduloHorasOperarios is on.
Partial Public Class dlgGruposOperarios
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Filled only by Validar, from the loaded text boxes, for the caller to read after the form
    ''' closes.
    ''' </summary>
    Public Codigo As String
    Public Nombre As String
    ''' <summary>
    ''' Set to True only by Validar. Cerrar and the Escape close set it to False, so a caller can
    ''' tell a pick from a plain close.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Nuevo sets this to False and Modificar sets it to True. Guardar reads it to choose the
    ''' INSERT branch or the UPDATE branch.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' Read only when a row is loaded, where True also enables btnValidar.
    ''' </summary>
    Public Origen As Boolean 'False/Gestión True/Selección

    ''' <summary>
    ''' Holds the sort value last given to ListViewItemComparer (0 or 1). Tabla_ColumnClick flips it
    ''' when the same column is clicked again.
    ''' </summary>
    Private Ordenacion1 As Integer
    ''' <summary>
    ''' The column index of the last header click. A click on any other column restarts the order
    ''' value at 0.
    ''' </summary>
    Private Columna1 As Integer

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Buttons are matched by their position in the toolbar, not by reference, so adding or moving
    ''' a button shifts these indices. Positions not listed here do nothing.
    ''' </summary>
    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button)
            Case 1 ' Cerrar
                Cerrar()
            Case 3 ' Nuevo
                Nuevo()
            Case 4 ' Modificar
                Modificar()
            Case 5 ' Guardar
                Guardar()
            Case 6 ' Deshacer
                Cancelar(sender, e)
            Case 7 'Borrar
                Eliminar()
            Case 9 ' Buscar
                Buscar()
            Case 10 'Validar
                Validar()
        End Select
    End Sub
    ''' <summary>
    ''' Opens dlgBuscador with TipoBuscador 11 and waits for it to close. If it returns a code,
    ''' every list row with that text is selected and scrolled into view. Selecting a row raises
    ''' Tabla_SelectedIndexChanged, which loads the record into the edit panel.
    ''' </summary>
    Private Sub Buscar()
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = 11
        f.ShowDialog()
        If f.Codigo <> "" Then
            For n As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(n).Text = f.Codigo Then
                    Tabla.Items(n).Selected = True
                    Tabla.EnsureVisible(n)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Locks the form before filling the list so it opens in browse mode. If moduloHorasOperarios
    ''' is on, it reads the first ConfiguracionHoras row to pick between chHorasAlbaranes and
    ''' chHorasParte. If that table has no rows, neither box is set here.
    ''' </summary>
    Private Sub dlgContactosCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TablaAux As DataSet

        Call Bloquear()
        Call GeneraTabla()

        TablaAux = New DataSet
        ' With the hours module off, Panel1 is hidden, and Cerrar skips writing the option for the
        ' same reason.
        If moduloHorasOperarios Then
            ConsultaSQLPrincipal("Select * from ConfiguracionHoras", TablaAux)
            If TablaAux.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(TablaAux.Tables(0).Rows(0).Item("HorasAlbaranes"), False) Then
                    Me.chHorasAlbaranes.Checked = True
                Else
                    Me.chHorasParte.Checked = True
                End If
            End If
        Else
            Me.Panel1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Saves the hours option before closing. If ConfiguracionHoras has any rows, the UPDATE has no
    ''' WHERE and sets them all. If it has none, one row is inserted. The value is stored as the
    ''' text 'True' or 'False' and is copied into Module1.HorasAlbaranes so the rest of the program
    ''' sees it without re-reading.
    ''' </summary>
    Private Sub Cerrar()
        Dim TablaAux As DataSet

        TablaAux = New DataSet
        If moduloHorasOperarios Then
            ConsultaSQLPrincipal("Select * from ConfiguracionHoras", TablaAux)
            If TablaAux.Tables(0).Rows.Count > 0 Then
                EjecutaSQLPrincipal("Update ConfiguracionHoras set HorasAlbaranes='" & IIf(Me.chHorasAlbaranes.Checked, "True", "False") & "'")
            Else
                EjecutaSQLPrincipal("Insert into ConfiguracionHoras (HorasAlbaranes) values ('" & IIf(Me.chHorasAlbaranes.Checked, "True", "False") & "')")
            End If
            Module1.HorasAlbaranes = Me.chHorasAlbaranes.Checked
        End If

        ' Closing through Cerrar never reports a selection.
        Ok = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Modificado is False so that Guardar inserts. Limpiar empties txtCodigo, so AsignarCodigo
    ''' must run after it or its code would be wiped. txtCodigo is enabled here so the proposed code
    ''' can be overwritten.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        Call DesBloquear()
        Me.txtCodigo.Enabled = True
        Me.btnEliminar.Enabled = False
        Me.txtNombre.Focus()
        Call Limpiar()
        Me.txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Asks the database for the highest code plus one. An empty table returns NULL, which gives
    ''' "01". Otherwise the number is formatted with "00", so a maximum of 07 gives 8 and then "08".
    ''' A maximum of 99 gives "100", which Guardar's two-character check rejects.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Codigo As String
        Dim Tabla As DataSet
        ConsultaSQLPrincipal("SELECT MAX(Codigo)+1 FROM GruposOperarios", Tabla)
        ' A MAX query returns a single row, so this loop sets Codigo once.
        For Each dr As DataRow In Tabla.Tables(0).Rows
            If IsDBNull(dr(0)) Then
                Codigo = "01"
            Else
                Codigo = Format(ExtraeCampo(dr(0), "01"), "00")
            End If
        Next
        Return Codigo
    End Function
    ''' <summary>
    ''' Sets Modificado to True so Guardar updates. txtCodigo is disabled because the code is the
    ''' key in the UPDATE's WHERE clause. Changing it would target a different row or none. The name
    ''' is fully selected so typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        Call DesBloquear()
        Me.btnEliminar.Enabled = False
        Me.txtCodigo.Enabled = False
        Me.txtNombre.Focus()
        Me.txtNombre.SelectionStart = 0
        Me.txtNombre.SelectionLength = Len(Me.txtNombre.Text)
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal. For example,
    ''' l'aire becomes l''aire. Every value built into the SQL in this form goes through it, except
    ''' the code in Eliminar's confirmation message.
    ''' </summary>
    Private Function Comillas(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function
    ''' <summary>
    ''' Checks run in this order: the code is exactly two characters, the name is not empty, no
    ''' other code has the same name, and then the insert or update runs. Any failed check shows a
    ''' message and leaves the form in edit mode.
    ''' </summary>
    Private Sub Guardar()
        Dim Tabla As DataSet
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del grupo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' The name check excludes the current code, so saving a group under its own unchanged name
        ' passes.
        ConsultaSQLPrincipal("SELECT Nombre FROM GruposOperarios WHERE Nombre='" & Comillas(txtNombre.Text) & "' AND Codigo<>'" & Comillas(txtCodigo.Text) & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un grupo con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            If Not Modificado Then
                ' When inserting, the typed code must not exist yet. The "01" to "99" style code
                ' can be edited by hand after Nuevo.
                ConsultaSQLPrincipal("SELECT Codigo FROM GruposOperarios WHERE Codigo='" & Comillas(txtCodigo.Text) & "'", Tabla)
                If Tabla.Tables(0).Rows.Count <= 0 Then
                    ' Checkboxes are stored as '1' or '0', and every value is quoted. Commas in
                    ' the numeric boxes become dots, so "12,50" is stored as '12.50'. Text in
                    ' boxes hidden by an unchecked band is still written.
                    EjecutaSQLPrincipal("INSERT INTO GruposOperarios (Codigo,Nombre,Lab1,Lab2,Lab3,Sab1,Dom1,LabDe1,LabDe2,labde3,labhasta1,labhasta2,labhasta3,labprecio1,labprecio2,labprecio3,sabde1,sabhasta1,sabprecio1,domprecio1,Nocturnidad,Pernocta,PernoctaInter,Guardia,Km,Dieta,Observaciones) " & _
                    "VALUES ('" & Comillas(txtCodigo.Text) & "'," & _
                    "'" & Comillas(txtNombre.Text) & "'," & _
                    "'" & IIf(Me.chLab1.Checked = True, 1, 0) & "','" & _
                    IIf(Me.chLab2.Checked = True, 1, 0) & "','" & _
                    IIf(Me.chLab3.Checked = True, 1, 0) & "','" & _
                    IIf(Me.chSab1.Checked = True, 1, 0) & "','" & _
                    IIf(Me.chDom1.Checked = True, 1, 0) & "','" & _
                    Comillas(Replace(txtLabDe1.Text, ",", ".")) & "','" & _
                    Comillas(Replace(txtLabDe2.Text, ",", ".")) & "','" & _
                    Comillas(Replace(txtLabDe3.Text, ",", ".")) & "','" & _
                    Comillas(Replace(txtLabHasta1.Text, ",", ".")) & "','" & _
                    Comillas(Replace(txtLabHasta2.Text, ",", ".")) & "','" & _
                    Comillas(Replace(txtLabHasta3.Text, ",", ".")) & "','" & _
                    Comillas(Replace(txtLabPrecio1.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtLabPrecio2.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtLabPrecio3.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtSabDe1.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtSabHasta1.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtSabPrecio1.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtDomPrecio1.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtNocturnidad.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtPernocta.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtPernoctaInter.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtGuardia.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtKm.Text, ",", ".")) & "','" & _
                    Comillas(Replace(Me.txtDieta.Text, ",", ".")) & "','" & _
                    Comillas(txtObservaciones.Text) & "')")
                Else
                    MsgBox("Ya existe este código de grupo", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                ' When updating, the row must still exist. If it was deleted elsewhere, the user
                ' gets a message and stays in edit mode.
                ConsultaSQLPrincipal("SELECT Codigo FROM GruposOperarios WHERE Codigo='" & Comillas(txtCodigo.Text) & "'", Tabla)
                If Tabla.Tables(0).Rows.Count > 0 Then
                    ' Codigo is left out of the SET list because it identifies the row being
                    ' updated.
                    EjecutaSQLPrincipal("UPDATE GruposOperarios SET Nombre='" & Comillas(txtNombre.Text) & "', Observaciones='" & Comillas(txtObservaciones.Text) & "', " & _
                    "lab1='" & IIf(Me.chLab1.Checked = True, 1, 0) & "', " & _
                    "lab2='" & IIf(Me.chLab2.Checked = True, 1, 0) & "', " & _
                    "lab3='" & IIf(Me.chLab3.Checked = True, 1, 0) & "', " & _
                    "sab1='" & IIf(Me.chSab1.Checked = True, 1, 0) & "', " & _
                    "dom1='" & IIf(Me.chDom1.Checked = True, 1, 0) & "', " & _
                    "labde1='" & Comillas(Replace(Me.txtLabDe1.Text, ",", ".")) & "', " & _
                    "labde2='" & Comillas(Replace(Me.txtLabDe2.Text, ",", ".")) & "', " & _
                    "labde3='" & Comillas(Replace(Me.txtLabDe3.Text, ",", ".")) & "', " & _
                    "labhasta1='" & Comillas(Replace(Me.txtLabHasta1.Text, ",", ".")) & "', " & _
                    "labhasta2='" & Comillas(Replace(Me.txtLabHasta2.Text, ",", ".")) & "', " & _
                    "labhasta3='" & Comillas(Replace(Me.txtLabHasta3.Text, ",", ".")) & "', " & _
                    "labprecio1='" & Comillas(Replace(Me.txtLabPrecio1.Text, ",", ".")) & "', " & _
                    "labprecio2='" & Comillas(Replace(Me.txtLabPrecio2.Text, ",", ".")) & "', " & _
                    "labprecio3='" & Comillas(Replace(Me.txtLabPrecio3.Text, ",", ".")) & "', " & _
                    "sabde1='" & Comillas(Replace(Me.txtSabDe1.Text, ",", ".")) & "', " & _
                    "sabhasta1='" & Comillas(Replace(Me.txtSabHasta1.Text, ",", ".")) & "', " & _
                    "sabprecio1='" & Comillas(Replace(Me.txtSabPrecio1.Text, ",", ".")) & "', " & _
                    "domprecio1='" & Comillas(Replace(Me.txtDomPrecio1.Text, ",", ".")) & "', " & _
                    "nocturnidad='" & Comillas(Replace(Me.txtNocturnidad.Text, ",", ".")) & "', " & _
                    "pernocta='" & Comillas(Replace(Me.txtPernocta.Text, ",", ".")) & "', " & _
                    "pernoctainter='" & Comillas(Replace(Me.txtPernoctaInter.Text, ",", ".")) & "', " & _
                    "guardia='" & Comillas(Replace(Me.txtGuardia.Text, ",", ".")) & "', " & _
                    "km='" & Comillas(Replace(Me.txtKm.Text, ",", ".")) & "', " & _
                    "Dieta='" & Comillas(Replace(Me.txtDieta.Text, ",", ".")) & "' " & _
                    "WHERE Codigo='" & Comillas(txtCodigo.Text) & "'")
                Else
                    MsgBox("No existe el grupo a modificar en la base de datos", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' Reached only after a successful insert or update. The duplicate-name branch skips it
            ' and keeps the panel open for correction.
            Call Bloquear()
            Call Limpiar()
            Call GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Discards edits by locking the form and reloading the selected row from the database. With no
    ''' row selected, the reload does nothing, so the typed values stay visible but disabled.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Call Bloquear()
        Call Tabla_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then deletes by code and returns to browse mode with a refreshed
    ''' list. Answering No leaves everything as it was.
    ''' </summary>
    Private Sub Eliminar()
        Dim Tabla As DataSet
        Dim Resp As Object
        Resp = MsgBox("¿Desea eliminar el grupo '" & txtCodigo.Text & "'?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Resp = MsgBoxResult.Yes Then
            EjecutaSQLPrincipal("DELETE GruposOperarios WHERE Codigo='" & Comillas(txtCodigo.Text) & "'")
            Call Bloquear()
            Call Limpiar()
            Call GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Browse mode: the edit panel is disabled and the list and search are enabled. Modificar,
    ''' Eliminar and Validar stay off until Tabla_SelectedIndexChanged loads a row and turns them
    ''' on.
    ''' </summary>
    Private Sub Bloquear()
        Me.Datos.Enabled = False
        Me.txtObservaciones.Enabled = False
        Me.Tabla1.Enabled = True
        Me.btnNuevo.Enabled = True
        Me.btnModificar.Enabled = False
        Me.btnDeshacer.Enabled = False
        Me.btnGuardar.Enabled = False
        Me.btnEliminar.Enabled = False
        Me.btnCerrar.Enabled = True
        Me.btnBuscar.Enabled = True
        Me.btnValidar.Enabled = False
    End Sub
    ''' <summary>
    ''' Edit mode: the list, Nuevo, Cerrar and Buscar are disabled so the selection cannot change in
    ''' the middle of an edit. Eliminar is enabled here, but Nuevo and Modificar switch it off again
    ''' right after calling this.
    ''' </summary>
    Private Sub DesBloquear()
        Me.Datos.Enabled = True
        Me.txtObservaciones.Enabled = True
        Me.Tabla1.Enabled = False
        Me.btnNuevo.Enabled = False
        Me.btnModificar.Enabled = False
        Me.btnDeshacer.Enabled = True
        Me.btnGuardar.Enabled = True
        Me.btnEliminar.Enabled = True
        Me.btnCerrar.Enabled = False
        Me.btnBuscar.Enabled = False
        Me.btnValidar.Enabled = False
    End Sub
    ''' <summary>
    ''' Unchecking a band box raises its CheckedChanged handler, which hides that band's boxes and
    ''' labels. A cleared form therefore shows no time bands.
    ''' </summary>
    Private Sub Limpiar()
        Me.txtCodigo.Text = ""
        Me.txtNombre.Text = ""
        Me.txtObservaciones.Text = ""
        Me.chLab1.Checked = False
        Me.chLab2.Checked = False
        Me.chLab3.Checked = False
        Me.chSab1.Checked = False
        Me.chDom1.Checked = False
        Me.txtLabDe1.Text = ""
        Me.txtLabDe2.Text = ""
        Me.txtLabDe3.Text = ""
        Me.txtLabHasta1.Text = ""
        Me.txtLabHasta2.Text = ""
        Me.txtLabHasta3.Text = ""
        Me.txtLabPrecio1.Text = ""
        Me.txtLabPrecio2.Text = ""
        Me.txtLabPrecio3.Text = ""
        Me.txtSabDe1.Text = ""
        Me.txtSabHasta1.Text = ""
        Me.txtSabPrecio1.Text = ""
        Me.txtDomPrecio1.Text = ""
        Me.txtNocturnidad.Text = ""
        Me.txtPernocta.Text = ""
        Me.txtPernoctaInter.Text = ""
        Me.txtGuardia.Text = ""
        Me.txtKm.Text = ""
        Me.txtDieta.Text = ""
    End Sub
    ''' <summary>
    ''' Reloads the list from the database in code order. Guardar and Eliminar call it so the list
    ''' matches the table after each change.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Tabla As DataSet
        ConsultaSQLPrincipal("SELECT Codigo ,Nombre FROM GruposOperarios ORDER BY Codigo", Tabla)
        ListaData(Tabla, Me.Tabla, 0, False)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtCargo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    ''' <summary>
    ''' A shortcut acts only when its toolbar button is enabled and visible, so the keys follow the
    ''' same browse and edit rules as Bloquear and DesBloquear. With Shift held, no key here does
    ''' anything.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim btn As System.Windows.Forms.ToolBarButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2 ' Nuevo
                    btn = Me.btnNuevo
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Nuevo()
                    End If
                Case Keys.F3 ' Modificar
                    btn = Me.btnModificar
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Modificar()
                    End If
                ' In edit mode, Escape undoes the edit. In browse mode it closes directly without
                ' calling Cerrar, so ConfiguracionHoras is not written on this path.
                Case Keys.Escape ' Deshacer
                    If btnDeshacer.Enabled Then
                        btn = Me.btnDeshacer
                        If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                            Cancelar(sender, e)
                        End If
                    Else
                        btn = Me.btnCerrar
                        If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                            Ok = False
                            Me.Close()
                        End If
                    End If
                Case Keys.F4 ' Guardar
                    btn = Me.btnGuardar
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Guardar()
                    End If
                Case Keys.F5 ' Eliminar
                    btn = Me.btnEliminar
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Eliminar()
                    End If
                Case Keys.F6 ' Buscar
                    btn = Me.btnBuscar
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Buscar()
                    End If
                Case Keys.F7 ' Validar
                    btn = Me.btnValidar
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Validar()
                    End If
                ' Enter is left to txtObservaciones. In any other control it goes to SendEnter.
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
    ''' <summary>
    ''' Selects all the text on focus so typing replaces the whole name.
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
    ''' Loads the first selected row by code. Numeric boxes get 0 as the fallback for ExtraeCampo,
    ''' and checkboxes get False. Setting the checkboxes raises their CheckedChanged handlers, so
    ''' the band boxes show or hide to match the record. When the selection becomes empty, nothing
    ''' changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Tabla As DataSet
        If Me.Tabla.SelectedItems.Count > 0 Then
            ConsultaSQLPrincipal("SELECT * FROM GruposOperarios WHERE Codigo='" & Comillas(Me.Tabla.SelectedItems(0).Text) & "'", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Codigo"), "")
                txtNombre.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "")
                txtObservaciones.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Observaciones"), "")
                Me.chLab1.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Lab1"), False)
                Me.chLab2.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Lab2"), False)
                Me.chLab3.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Lab3"), False)
                Me.chSab1.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Sab1"), False)
                Me.chDom1.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Dom1"), False)
                Me.txtLabDe1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabDe1"), 0)
                Me.txtLabDe2.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabDe2"), 0)
                Me.txtLabDe3.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabDe3"), 0)
                Me.txtLabHasta1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabHasta1"), 0)
                Me.txtLabHasta2.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabHasta2"), 0)
                Me.txtLabHasta3.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabHasta3"), 0)
                Me.txtLabPrecio1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabPrecio1"), 0)
                Me.txtLabPrecio2.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabPrecio2"), 0)
                Me.txtLabPrecio3.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("LabPrecio3"), 0)
                Me.txtSabDe1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("SabDe1"), 0)
                Me.txtSabHasta1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("SabHasta1"), 0)
                Me.txtSabPrecio1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("SabPrecio1"), 0)
                Me.txtDomPrecio1.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("domprecio1"), 0)
                Me.txtNocturnidad.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nocturnidad"), 0)
                Me.txtPernocta.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Pernocta"), 0)
                Me.txtPernoctaInter.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("PernoctaInter"), 0)
                Me.txtGuardia.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Guardia"), 0)
                Me.txtKm.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("km"), 0)
                Me.txtDieta.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Dieta"), 0)

                ' The row-level buttons are enabled here rather than in Bloquear, so they only
                ' turn on once a record is actually loaded.
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True
                If Origen Then Me.btnValidar.Enabled = True
            Else
                Call Limpiar()
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                Me.btnValidar.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Acts only while a list row is selected. Codigo and Nombre come from the text boxes, which
    ''' Tabla_SelectedIndexChanged filled from that row.
    ''' </summary>
    Private Sub Validar()
        If Me.Tabla.SelectedItems.Count > 0 Then
            Codigo = Me.txtCodigo.Text
            Nombre = Me.txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Double-click and Enter on the list call Validar whatever the value of Origen. Either one
    ''' closes the form with Ok set to True.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Call Validar()
    End Sub
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Call Validar()
    End Sub
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Shows or hides the from, until and price boxes and their labels for weekday band 1. The next
    ''' two handlers do the same for bands 2 and 3.
    ''' </summary>
    Private Sub chLab1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLab1.CheckedChanged
        If Me.chLab1.Checked = True Then
            Me.txtLabDe1.Visible = True
            Me.txtLabHasta1.Visible = True
            Me.txtLabPrecio1.Visible = True

            Me.Label1.Visible = True
            Me.Label5.Visible = True
            Me.Label8.Visible = True

        Else
            Me.txtLabDe1.Visible = False
            Me.txtLabHasta1.Visible = False
            Me.txtLabPrecio1.Visible = False

            Me.Label1.Visible = False
            Me.Label5.Visible = False
            Me.Label8.Visible = False
        End If
    End Sub
    Private Sub chLab2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLab2.CheckedChanged
        If Me.chLab2.Checked = True Then
            Me.txtLabDe2.Visible = True
            Me.txtLabHasta2.Visible = True
            Me.txtLabPrecio2.Visible = True


            Me.Label2.Visible = True
            Me.Label6.Visible = True
            Me.Label9.Visible = True
        Else
            Me.txtLabDe2.Visible = False
            Me.txtLabHasta2.Visible = False
            Me.txtLabPrecio2.Visible = False


            Me.Label2.Visible = False
            Me.Label6.Visible = False
            Me.Label9.Visible = False
        End If
    End Sub
    Private Sub chLab3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLab3.CheckedChanged
        If Me.chLab3.Checked = True Then
            Me.txtLabDe3.Visible = True
            Me.txtLabHasta3.Visible = True
            Me.txtLabPrecio3.Visible = True

            Me.Label4.Visible = True
            Me.Label7.Visible = True
            Me.Label10.Visible = True

        Else
            Me.txtLabDe3.Visible = False
            Me.txtLabHasta3.Visible = False
            Me.txtLabPrecio3.Visible = False

            Me.Label4.Visible = False
            Me.Label7.Visible = False
            Me.Label10.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The Saturday band has a single from, until and price set.
    ''' </summary>
    Private Sub chSab1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSab1.CheckedChanged
        If Me.chSab1.Checked = True Then
            Me.txtSabDe1.Visible = True
            Me.txtSabHasta1.Visible = True
            Me.txtSabPrecio1.Visible = True


            Me.Label21.Visible = True
            Me.Label16.Visible = True
            Me.Label12.Visible = True
        Else
            Me.txtSabDe1.Visible = False
            Me.txtSabHasta1.Visible = False
            Me.txtSabPrecio1.Visible = False


            Me.Label21.Visible = False
            Me.Label16.Visible = False
            Me.Label12.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The Sunday band has only a price box.
    ''' </summary>
    Private Sub chDom1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDom1.CheckedChanged
        If Me.chDom1.Checked = True Then
            Me.txtDomPrecio1.Visible = True


            Me.Label11.Visible = True
        Else
            Me.txtDomPrecio1.Visible = False


            Me.Label11.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Clicking the same column again flips the order value between 0 and 1, and a new column
    ''' starts at 0. Both fields start at 0, so a first click on column 0 reaches the second branch
    ''' and gives 1, while a first click on column 1 gives 0.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        If Me.Columna1 = e.Column And Me.Ordenacion1 = 1 Then
            Me.Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            Me.Ordenacion1 = 0
        ElseIf Me.Columna1 = e.Column And Me.Ordenacion1 = 0 Then
            Me.Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 1)
            Me.Ordenacion1 = 1
        Else
            Me.Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            Me.Ordenacion1 = 0
        End If
        Me.Columna1 = e.Column
    End Sub


    ''' <summary>
    ''' The price boxes are passed to FormatoDecimal with 4 when they lose focus. The from and until
    ''' boxes have no such handler.
    ''' </summary>
    Private Sub txtLabPrecio1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLabPrecio1.LostFocus
        FormatoDecimal(sender, 4)
    End Sub
    Private Sub txtLabPrecio2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLabPrecio2.LostFocus
        FormatoDecimal(sender, 4)
    End Sub
    Private Sub txtLabPrecio3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLabPrecio3.LostFocus
        FormatoDecimal(sender, 4)
    End Sub
    Private Sub txtSabPrecio1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSabPrecio1.LostFocus
        FormatoDecimal(sender, 4)
    End Sub
    Private Sub txtDomPrecio1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDomPrecio1.LostFocus
        FormatoDecimal(sender, 4)
    End Sub
    Private Sub txtPrecioHora_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoDecimal(sender, 4)
    End Sub
    ''' <summary>
    ''' This handler, not txtObservaciones_TextChanged, is the one wired to txtObservaciones.
    ''' </summary>
    Private Sub txtObservaciones_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    ''' <summary>
    ''' Guardar replaces commas with dots in this box and the allowance boxes below before storing
    ''' the value.
    ''' </summary>
    Private Sub txtPernocta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPernocta.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtPernoctaInter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPernoctaInter.TextChanged
        FormatoTextBox(sender, 5)
    End Sub
    Private Sub txtGuardia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGuardia.TextChanged
        FormatoTextBox(sender, 5)
    End Sub
    Private Sub txtKm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKm.TextChanged
        FormatoTextBox(sender, 5)
    End Sub
    Private Sub txtDieta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDieta.TextChanged
        FormatoTextBox(sender, 5)
    End Sub
End Class
