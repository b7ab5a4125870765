''' <summary>
''' Shows, creates and edits a single service notice stored in the Avisos table. On load it fills
''' the operator list, reads the notice named by NAviso and, if NAviso is empty, starts a new one
''' prefilled with the caller's NCliente and Cliente. Nuevo and Modificar switch the form into
''' editing through Habilitar(True) and Bloquear(True); Guardar and Cancelar switch it back and
''' repopulate the controls from the database through CargarAlbaran. NAviso is the key of the stored
''' row, while lbNAlbaran holds the code shown and saved, and NuevoAlbaran decides how
''' AsignarCodigoAlbaran builds that code. Validado and Estado are kept in fields between loading,
''' toggling and saving. Printing fills a DatosImp2 dataset and opens the Aviso report in a preview
''' form.
''' </summary>
Public Class frmDetalleAviso
    Public VentasContado As Boolean
    Public VtasCto As Boolean
    ''' <summary>
    ''' Key of the stored notice. It is empty while a new notice is unsaved, and Guardar sets it to
    ''' the saved code; CargarAlbaran and ImprimirParte both query by this value.
    ''' </summary>
    Public NAviso As String
    Public NCliente As String
    Public NOrden As String
    ''' <summary>
    ''' Status text that Guardar writes verbatim into Avisos.Estado; Limpiar resets it to PENDIENTE
    ''' and CargarAlbaran overwrites it from the row.
    ''' </summary>
    Public Estado As String
    ''' <summary>
    ''' True after Nuevo and False after Modificar; it selects the branch in AsignarCodigoAlbaran
    ''' and in the client search handlers.
    ''' </summary>
    Private NuevoAlbaran As Boolean
    Private TotalMateriales As Double
    Private TotalOperarios As Double
    Private Contador1 As Integer
    Private Contador2 As Integer
    ''' <summary>
    ''' Validation flag shown by Validar, saved by Guardar and also written straight to the row by
    ''' btnValidar_Click.
    ''' </summary>
    Private Validado As Boolean
    Private DatosAlbaran As DataSet
    Private DatosAlbaran2 As DataSet
    Private Fila As Integer
    Private Columna As Integer
    Private Editar As Boolean
    Public Asunto As String
    Private Bloqueo As Boolean
    ''' <summary>
    ''' When set by the caller, Load disables Modificar and Nuevo so the notice stays read-only.
    ''' </summary>
    Public Archivado As Boolean
    Public Cliente As String
    Private Bloq As Boolean = True
    Private Lock As Boolean = True

    Public Facturado As Boolean
    Public NArticuloSel As String

    Dim TextodgMateriales As DataGridViewTextBoxEditingControl
    Dim TextodgTrabajos As DataGridViewTextBoxEditingControl
    Public Pedidos() As String
    Public NumPedidos As Integer

    Public procedentePedido As Boolean

    Public Structure TipoAlbaran
        Dim Cantidad As String
        Dim Abono As String
        Dim Concepto As String
        Dim Referencia As String
        Dim Precio As String
        Dim Importe As String
    End Structure

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shortcuts act only when the matching toolbar button is both enabled and visible, so F2, F3
    ''' and F4 follow the current view or edit mode. Escape cancels while editing (btnCancelar
    ''' enabled) and closes the form otherwise. Nothing happens while Shift is held.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton
        Dim vKeyCode As Keys

        btn = Nothing

        If e.Shift = False Then
            vKeyCode = e.KeyCode

            If vKeyCode = Keys.F2 Then 'Nuevo
                btn = btnNuevo
                If Not btn Is Nothing Then
                    If (btn.Enabled And btn.Visible) Then Nuevo(sender, e)
                End If
            ElseIf vKeyCode = Keys.F3 Then 'Modificar
                btn = btnModificar
                If Not btn Is Nothing Then
                    If (btn.Enabled And btn.Visible) Then Modificar(sender, e)
                End If
            ElseIf vKeyCode = Keys.Escape Then 'Cancelar
                If btnCancelar.Enabled Then
                    btn = btnCancelar
                    If Not btn Is Nothing Then
                        If (btn.Enabled And btn.Visible) Then Cancelar(sender, e)
                    End If
                Else
                    btn = btnCerrar
                    If Not btn Is Nothing Then
                        If (btn.Enabled And btn.Visible) Then Me.Close()
                    End If
                End If
            ElseIf vKeyCode = Keys.F4 Then 'Guardar
                btn = btnGuardar
                If Not btn Is Nothing Then
                    If (btn.Enabled And btn.Visible) Then Guardar(sender, e)
                End If
            ElseIf vKeyCode = Keys.Enter Then
                ' Enter inside these controls is left to the control itself, so multi-line text
                ' keeps its new line instead of being passed to SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then
                    Exit Sub
                ElseIf Me.ActiveControl.Name = "txtDescripcion" Then
                    Exit Sub
                ElseIf Me.ActiveControl.Name = "txtDescripcionST" Then
                    Exit Sub
                ElseIf Me.ActiveControl.Name = "txtEdicion1" Then
                    Exit Sub
                End If
                SendEnter(Me)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Checks that the client exists, keeps the notice code unique, then replaces the stored row
    ''' with the form's values and reloads it.
    ''' </summary>
    Private Sub Guardar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DatosTemp As DataSet
        Dim FechaFin As String
        Dim fechaInicio As String
        ''Cargar datos del Cliente
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", DatosTemp)
        If DatosTemp.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente para la Aviso", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If

        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el cliente de la Aviso", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The shown code differs from the key for a new notice. If another notice already uses
        ' that code, a fresh one is generated; e.g. label 240007 already saved elsewhere gives
        ' 240008 when 240007 is the highest.
        If NAviso <> lbNAlbaran.Text Then
            ConsultaSQL("SELECT * FROM Avisos WHERE NAviso='" & lbNAlbaran.Text & "'", DatosTemp)
            If DatosTemp.Tables(0).Rows.Count > 0 Then
                lbNAlbaran.Text = AsignarCodigoAlbaran()
            End If
        End If



        ' An unchecked picker becomes SQL null, and a checked one becomes a quoted short date
        ' string, so its format follows the current culture.
        If dtFechaFin.Checked Then
            FechaFin = "'" & dtFechaFin.Value.ToShortDateString & "'"
        Else
            FechaFin = "null"
        End If

        If dpFecha.Checked Then
            fechaInicio = "'" & dpFecha.Value.ToShortDateString & "'"
        Else
            fechaInicio = "null"
        End If
        Dim NOperario As String
        ' Index 0 is the " - SELECCIONE - " placeholder. Otherwise the code is the last four
        ' characters of the item text "Nombre - NOperario", e.g. "Ana - 0012" gives "0012", so
        ' this relies on codes being four characters long.
        If cbOperario.SelectedIndex > 0 Then
            NOperario = Microsoft.VisualBasic.Right(cbOperario.Text, 4)
        Else
            NOperario = ""
        End If

        ' Delete and insert run in one transaction with XACT_ABORT ON, so an error in either rolls
        ' both back and the old row is kept. For a new notice NAviso is empty, so the delete
        ' targets no saved notice. Validado is concatenated as a Boolean, so its text form is
        ' stored.
        EjecutaSQL("SET XACT_ABORT ON; BEGIN TRAN; DELETE FROM Avisos WHERE NAviso='" & NAviso & "'; INSERT INTO Avisos (NAviso,FechaRecepcion,FechaInicio,FechaFin,Estado,NCliente,Cliente,Descripcion,NOperario,Observaciones,Validado) VALUES ('" & _
        lbNAlbaran.Text & "','" & dtFechaRecepcion.Value & "'," & fechaInicio & "," & FechaFin & ",'" & Estado & "','" & _
        Replace(txtNCliente.Text, "'", "''") & "','" & _
        Replace(txtCliente.Text, "'", "''") & "','" & _
        SqlStr(txtDescripcion.Text) & "','" & _
        NOperario & "','" & _
        SqlStr(txtObservaciones.Text) & "','" & _
        Validado & "'); COMMIT TRAN")
        ' The saved code becomes the key, so CargarAlbaran reads back exactly the row just
        ' written; the form then returns to view mode.
        NAviso = lbNAlbaran.Text
        Habilitar(False)
        Bloquear(False)
        CargarAlbaran(sender, e)
        Lock = True
    End Sub

    ''' <summary>
    ''' Resolves the typed code to an active client and copies its code, name and ObservacionesAlb
    ''' into the form. If nothing matches, it clears both client boxes and refocuses the code. An
    ''' empty code box does nothing.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim DatosTemp As New DataSet

        If txtNCliente.Text <> "" Then
            ' Matches with LIKE '%code%' among active clients and takes an exact match first,
            ' otherwise the first row by NCliente, so a partial code expands to that client. It
            ' also replaces the notes with the client's ObservacionesAlb.
            DatosTemp.Tables.Add(ConsultaSQLParametros("SELECT MostrarObservacionesAlb,ObservacionesAlb,NCliente as Codigo, Clientes.Nombre,DtoProntoPago, Clientes.OcultarImporteAlb, TiposIVA.Nombre AS NombreIVA,AlbaranValorado,PVP FROM Clientes LEFT OUTER JOIN TiposIVA ON Clientes.NIVA = TiposIVA.NIVA WHERE  (Baja=0 OR Baja IS NULL) AND  NCliente  like '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "%' order by CASE WHEN NCliente = @p0 THEN 0 ELSE 1 END, NCliente", Trim(txtNCliente.Text)))
            If DatosTemp.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(DatosTemp.Tables(0).Rows.Item(0).Item("Codigo"), "")
                txtCliente.Text = ExtraeCampo(DatosTemp.Tables(0).Rows.Item(0).Item("Nombre"), "")
                txtObservaciones.Text = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("ObservacionesAlb"), "")
            Else
                txtNCliente.Text = ""
                txtCliente.Text = ""
                txtNCliente.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enters editing for the loaded notice. Setting NuevoAlbaran to False makes
    ''' AsignarCodigoAlbaran keep the existing code.
    ''' </summary>
    Public Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Lock = True
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        NuevoAlbaran = False
        Lock = False
    End Sub

    ''' <summary>
    ''' After confirmation, Limpiar and CargarAlbaran reload the stored notice by NAviso. For an
    ''' unsaved new notice NAviso is empty, so the form stays blank and the buttons that need a
    ''' saved row are disabled.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox("¿Desea descartar los cambios realizados en el aviso?", MsgBoxStyle.Exclamation + vbYesNo) = MsgBoxResult.Yes Then
            Limpiar(sender, e)
            Habilitar(False)
            Bloquear(False)
            CargarAlbaran(sender, e)
            If NuevoAlbaran Then
                btnModificar.Enabled = False
                btnImprimir.Enabled = False
                btnValidar.Enabled = False
                btnAlbaranes.Enabled = False
            End If
            Lock = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every resize, so the control box stays hidden whatever the window state.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Operators are loaded before CargarAlbaran because it selects the notice's operator in that
    ''' list. The Facturado and Archivado checks come after Bloquear(False), which re-enables the
    ''' buttons they disable.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFoco.Focus()
        Bloq = True
        CargarOperarios()
        CargarAlbaran(sender, e)

        Bloquear(False)
        Habilitar(False)
        If Facturado Then
            btnModificar.Enabled = False
        End If
        ' An empty key means a new notice: the caller's client code is resolved by
        ' CargarDatosCliente, then the caller's Cliente text overrides the looked-up name.
        If NAviso = "" Then
            Nuevo(sender, e)
            txtNCliente.Text = NCliente
            CargarDatosCliente()
            txtCliente.Text = Cliente
            Validado = False
            Validar()
        End If
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If
        Bloq = False
    End Sub

    ''' <summary>
    ''' Lists operators whose Baja is false or null, in NOperario order, after a placeholder at
    ''' index 0. Each item reads "Nombre - NOperario", the format that Guardar and CargarAlbaran
    ''' parse and rebuild.
    ''' </summary>
    Private Sub CargarOperarios()
        Dim DatosTemp As DataSet
        ConsultaSQL("SELECT * FROM Operarios Where isNUll(Operarios.Baja,'False')='False' ORDER BY NOperario", DatosTemp)
        cbOperario.Items.Clear()
        cbOperario.Items.Add(" - SELECCIONE - ")
        For Each registro As DataRow In DatosTemp.Tables(0).Rows

            cbOperario.Items.Add(registro.Item("Nombre") & " - " & ExtraeCampo(registro.Item("NOperario"), ""))

        Next
        If cbOperario.Items.Count > 0 Then
            cbOperario.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' In the demo version creation is refused as soon as the Avisos table holds at least one row.
    ''' </summary>
    Private Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DatosTemp As DataSet
        If VersionDemostrativa = True Then
            DatosTemp = New DataSet
            ConsultaSQL("Select Count(*) From Avisos", DatosTemp)
            If DatosTemp.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item(0), 0) >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas de un aviso.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If
        Editar = False
        Lock = True
        Habilitar(True)
        Bloquear(True)
        NuevoAlbaran = True
        dtFechaRecepcion.Value = Now.Date
        cbOperario.SelectedIndex = 0
        Validado = False
        ' NuevoAlbaran and the empty key are set before Limpiar, so its call to CargarAlbaran
        ' finds no row. The code is assigned after Limpiar because Limpiar blanks the label.
        NAviso = ""
        Limpiar(sender, e)
        lbNAlbaran.Text = AsignarCodigoAlbaran()
        txtNCliente.Focus()
        Lock = False
    End Sub

    ''' <summary>
    ''' Resets the editable fields to today's date and PENDIENTE. Unchecked pickers mean both dates
    ''' are saved as null. It ends with CargarAlbaran, so for a saved notice the stored values come
    ''' straight back. The operator and Validado are not reset here.
    ''' </summary>
    Private Sub Limpiar(ByVal sender As Object, ByVal e As System.EventArgs)
        txtNCliente.Text = ""
        txtCliente.Text = ""
        lbNAlbaran.Text = ""
        txtObservaciones.Text = ""
        txtDescripcion.Text = ""
        ' CDate of the short date string gives today at midnight.
        dpFecha.Value = CDate(Now.Date.ToShortDateString)
        dpFecha.Checked = False
        dtFechaFin.Value = CDate(Now.Date.ToShortDateString)
        dtFechaFin.Checked = False

        dtFechaRecepcion.Value = CDate(Now.Date.ToShortDateString())
        Estado = "PENDIENTE"
        CargarAlbaran(sender, e)
    End Sub

    ''' <summary>
    ''' Codes are two year digits followed by a four-digit sequence. For an existing notice it keeps
    ''' the first six characters of NAviso.
    ''' </summary>
    Private Function AsignarCodigoAlbaran() As String
        Dim DatosTemp As DataSet
        If NuevoAlbaran = False Then
            Return Mid(NAviso, 1, 6)
        Else
            ' Mid(year, 3, 4) on a four-digit year keeps its last two digits, e.g. 2024 gives
            ' "24", and MAX is taken over codes with that prefix.
            ConsultaSQL("SELECT MAX(NAviso) as Maximo FROM Avisos WHERE NAviso LIKE '" & Mid(CStr(Year(Now)), 3, 4) & "%'", DatosTemp)
            If ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item(0), "") = "" Then
                Return Mid(CStr(Year(Now)), 3, 4) & "0001"
            Else
                ' Characters 3 to 6 of the highest code are the sequence, which is increased and
                ' padded: "240041" gives 41 + 1, so the result is "240042". With no code for the
                ' year, the result is "240001".
                Return Mid(CStr(Year(Now)), 3, 4) & Format(CDbl(Mid(ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item(0), ""), 3, 4)) + 1, "0000")
            End If
        End If
    End Function

    ''' <summary>
    ''' The data groups can be edited only while editing, and the validate button works only in view
    ''' mode.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        GroupBox1.Enabled = activo
        GroupBox2.Enabled = activo
        GroupBox3.Enabled = activo
        btnValidar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' True means editing: Save and Cancel are on and the navigation, print and delivery-note
    ''' buttons are off. False reverses every one of them.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
        btnAlbaranes.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Fills the controls from the row keyed by NAviso, with the operator name joined in. When no
    ''' row exists, the controls are left as they are and only the validate button is refreshed from
    ''' the current Validado.
    ''' </summary>
    Private Sub CargarAlbaran(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DatosTemp As DataSet
        ConsultaSQL("SELECT Avisos.*,Operarios.Nombre As Operario  FROM Avisos left outer join operarios ON Operarios.NOperario=Avisos.NOperario WHERE NAviso='" & NAviso & "'", DatosTemp)
        If DatosTemp.Tables(0).Rows.Count > 0 Then
            Bloqueo = True
            lbNAlbaran.Text = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("NAviso"), "")
            txtNCliente.Text = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("NCliente"), "")
            txtCliente.Text = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("Cliente"), "")
            dtFechaRecepcion.Value = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("FechaRecepcion"), "")

            ' Dates are applied only when not null; otherwise the picker keeps its earlier state,
            ' which Limpiar has already unchecked.
            If IsDBNull(DatosTemp.Tables(0).Rows(0).Item("FechaInicio")) = False Then
                dpFecha.Checked = True

                dpFecha.Value = DatosTemp.Tables(0).Rows(0).Item("FechaInicio")
            End If
            If IsDBNull(DatosTemp.Tables(0).Rows(0).Item("FechaFin")) = False Then
                dtFechaFin.Checked = True
                dtFechaFin.Value = DatosTemp.Tables(0).Rows(0).Item("FechaFin")
            End If

            ' The combo starts at the placeholder. When the notice has an operator, the text is
            ' rebuilt as in CargarOperarios. If that operator is not in the active list, it is
            ' added so it can still be shown.
            cbOperario.SelectedIndex = 0
            If ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("Operario"), "") <> "" Then
                Dim TextoOperario As String = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("Operario"), "") & " - " & ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("NOperario"), "")
                If cbOperario.FindStringExact(TextoOperario) < 0 Then cbOperario.Items.Add(TextoOperario)
                cbOperario.Text = TextoOperario
            End If
            txtObservaciones.Text = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("Observaciones"), "")
            txtDescripcion.Text = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("Descripcion"), "")

            Validado = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("Validado"), False)

            Estado = ExtraeCampo(DatosTemp.Tables(0).Rows(0).Item("ESTADO"), "PENDIENTE")
            btnEstado.Text = Estado
            ' Only these three statuses set a colour; any other value keeps the button's previous
            ' colour.
            Select Case Estado
                Case "PENDIENTE" : btnEstado.BackColor = Color.LightPink
                Case "EN CURSO" : btnEstado.BackColor = Color.LightYellow
                Case "TERMINADO" : btnEstado.BackColor = Color.LightGreen
            End Select

            Bloqueo = False
        End If
        Validar()
    End Sub


    ''' <summary>
    ''' Opens the search dialog in mode 1 and uses the returned code only when it is not empty. On
    ''' an existing notice with a different client, only the code and name are copied, so the notice
    ''' keeps its notes. Otherwise CargarDatosCliente also runs and replaces the notes with the
    ''' client's ObservacionesAlb.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        'Cargar buscador de Clientes
        Dim Formulario As New dlgBuscador
        Dim Resultado As DialogResult
        Formulario.Owner = Me
        Formulario.TipoBuscador = 1
        Resultado = Formulario.ShowDialog()

        If Formulario.Codigo <> "" Then
            If NuevoAlbaran = False And txtNCliente.Text <> Formulario.Codigo Then
                txtNCliente.Text = Formulario.Codigo
                txtCliente.Text = Formulario.Nombre
            Else
                txtNCliente.Text = Formulario.Codigo
                txtCliente.Text = Formulario.Nombre
                CargarDatosCliente()
            End If
        End If
        Formulario.Dispose()
    End Sub

    ''' <summary>
    ''' Enter on an empty code opens the same search as btnBuscar. A typed code is resolved by
    ''' CargarDatosCliente in both branches.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                'Cargar buscador de Clientes
                Dim Formulario As New dlgBuscador
                Dim Resultado As DialogResult
                Formulario.Owner = Me
                Formulario.TipoBuscador = 1
                Resultado = Formulario.ShowDialog()

                If Formulario.Codigo <> "" Then
                    If NuevoAlbaran = False And txtNCliente.Text <> Formulario.Codigo Then
                        txtNCliente.Text = Formulario.Codigo
                        txtCliente.Text = Formulario.Nombre
                    Else
                        txtNCliente.Text = Formulario.Codigo
                        txtCliente.Text = Formulario.Nombre
                        CargarDatosCliente()
                    End If
                End If
                Formulario.Dispose()
            Else
                If NuevoAlbaran = False Then
                    CargarDatosCliente()
                Else
                    CargarDatosCliente()
                End If
            End If
        End If
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo(sender, e)
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar(sender, e)
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar(sender, e)

    End Sub
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
        Exit Sub

    End Sub

    Private Sub txtDescripcionST_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Flips the flag, refreshes the button and writes 1 or 0 straight to the row named by
    ''' lbNAlbaran, independently of Guardar.
    ''' </summary>
    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        If Validado Then
            Validado = False
        Else
            Validado = True
        End If
        Validar()
        EjecutaSQL("UPDATE Avisos SET Validado='" & IIf(Validado = True, 1, 0) & "' WHERE NAviso='" & lbNAlbaran.Text & "'")
    End Sub

    ''' <summary>
    ''' Changes only the button's text and colour to match Validado.
    ''' </summary>
    Private Sub Validar()
        If Not Validado Then
            btnValidar.Text = "NO VALIDADO"
            btnValidar.BackColor = Color.Salmon
        Else
            btnValidar.Text = "VALIDADO"
            btnValidar.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub ImprimirParteInicioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ImprimirParte()
    End Sub

    ''' <summary>
    ''' Opens a new delivery note linked to this notice. The client code comes from the saved row,
    ''' not the text box, so unsaved client changes are not passed on, and an unsaved notice leaves
    ''' NCliente unset.
    ''' </summary>
    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click
        Dim albaran As New frmDetalleAlbaran
        Dim datostemp As DataSet
        albaran.albaranAviso = True
        ConsultaSQL("Select NCliente from Avisos Where NAviso='" & lbNAlbaran.Text & "'", datostemp)
        If datostemp.Tables(0).Rows.Count > 0 Then
            albaran.NCliente = ExtraeCampo(datostemp.Tables(0).Rows.Item(0).Item("NCliente"), "")
        End If
        albaran.NAviso = lbNAlbaran.Text
        albaran.ClienteAviso = txtCliente.Text
        Principal.AbrirForm(albaran, "Nuevo Albarán")
    End Sub

    ''' <summary>
    ''' Continues only when Principal.GetAvailableName accepts the window title built from the
    ''' notice code.
    ''' </summary>
    Private Sub VerAlbaranesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerAlbaranesToolStripMenuItem.Click
        If Principal.GetAvailableName("Albaranes de la Aviso " & lbNAlbaran.Text) = False Then Exit Sub
        Dim Formulario As New frmAlbaranesReparacion
        Formulario.nOrden = lbNAlbaran.Text
        Formulario.Owner = Me
        Formulario.Orden = lbNAlbaran.Text
        Formulario.Cliente = txtCliente.Text
        Principal.AbrirForm(Formulario, "Albaranes de la Aviso " & lbNAlbaran.Text)
    End Sub

    Private Sub ImprimirParteFinalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Imprimir()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirParte()
    End Sub

    ''' <summary>
    ''' Builds the report from company data plus one header row, read by the saved key NAviso,
    ''' joining client contact fields and the operator name. Unsaved edits are therefore not
    ''' printed, and with no stored row the report receives only the company data.
    ''' </summary>
    Private Sub ImprimirParte()

        Dim DatosImp As New DatosImp2
        Dim DatosTemp As DataSet


        CargarDatosEmpresa(DatosImp)

        ConsultaSQL("SELECT Avisos.*, Clientes.Telefono, CLientes.NIF,Clientes.Direccion,Clientes.Poblacion,Clientes.CPostal,Clientes.Provincia,Clientes.Pais,Operarios.Nombre AS Operario FROM Avisos LEFT OUTER JOIN Clientes ON Clientes.NCliente=Avisos.NCliente left outer join operarios ON Operarios.NOperario=Avisos.NOperario   WHERE NAviso='" & NAviso & "'", DatosTemp)

        If DatosTemp.Tables(0).Rows.Count > 0 Then
            Dim RegCab As DataRow = DatosTemp.Tables(0).Rows(0)
            DatosImp.Aviso.AddAvisoRow(ExtraeCampo(RegCab.Item("NAviso"), ""), ExtraeCampo(RegCab.Item("NCliente"), ""), ExtraeCampo(RegCab.Item("Cliente"), ""), ExtraeCampo(RegCab.Item("NIF"), ""), ExtraeCampo(RegCab.Item("Direccion"), ""), ExtraeCampo(RegCab.Item("CPostal"), ""), ExtraeCampo(RegCab.Item("Poblacion"), ""), ExtraeCampo(RegCab.Item("Provincia"), ""), ExtraeCampo(RegCab.Item("Pais"), ""), ExtraeCampo(RegCab.Item("Estado"), ""), ExtraeCampo(RegCab.Item("FechaInicio"), ""), ExtraeCampo(RegCab.Item("FechaFin"), ""), ExtraeCampo(RegCab.Item("Descripcion"), ""), ExtraeCampo(RegCab.Item("Observaciones"), ""), ExtraeCampo(RegCab.Item("NAviso"), ""), "", ExtraeCampo(RegCab.Item("FechaRecepcion"), ""), ExtraeCampo(RegCab.Item("Operario"), ""), ExtraeCampo(RegCab.Item("Telefono"), ""))
        End If

        ' The Aviso report is bound to the filled dataset, then shown maximized in a preview form
        ' titled with the notice code.
        Dim Imp As New Aviso

        Imp.SetDataSource(DatosImp)

        Dim Formulario As New frmImprimir
        Formulario.Text = "Vista Previa"
        Formulario.WindowState = FormWindowState.Maximized
        Formulario.Impresora.ReportSource = Imp
        Formulario.Owner = Me
        Formulario.Impresora.Refresh()
        Principal.AbrirForm(Formulario, "Aviso " & lbNAlbaran.Text)
    End Sub


    ''' <summary>
    ''' Un aviso tiene un solo parte: el informe Aviso.
    ''' </summary>
    Private Sub Imprimir()
        ImprimirParte()
    End Sub

End Class
