' Shows, creates and edits one work order, or one sub-order of an order, in a form that switches
' between a read-only view and an edit mode. The caller sets the public fields before showing it.
' Suborden picks the sub-order table. NOrden or NSuborden names the record to load, and an empty
' value starts a new one. NCliente and Cliente pre-fill a new order's client, and Archivado blocks
' New and Modify. Nuevo, NuevaSuborden and Modificar unlock fields and buttons through Habilitar
' and Bloquear; Guardar validates, assigns a final code for new records and rewrites the row in
' one transaction; Cancelar reloads from the database. Toolbar buttons and the F2, F3, F4 and
' Escape keys reach the same methods, and menu items open related screens for the code shown in
' lbNOrden.
Partial Public Class frmDetalleOrden
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Code of the order to show; empty on entry means a new order. CargarOrden overwrites it with
    ''' the stored value and Guardar with a newly assigned code. In sub-order mode it is the parent
    ''' order used to build and find sub-order codes.
    ''' </summary>
    Public NOrden As String
    Public NCliente As String
    ''' <summary>
    ''' True while editing a record not yet stored, for orders and sub-orders alike; Guardar then
    ''' assigns a fresh code, while Modificar sets it False so the current code is rewritten.
    ''' </summary>
    Public NuevaOrden As Boolean
    ''' <summary>
    ''' Selects SubOrdenes over Ordenes for loading, saving and code assignment; the client then
    ''' comes from the parent order and its controls are locked.
    ''' </summary>
    Public Suborden As Boolean
    Public NSuborden As String
    ''' <summary>
    ''' When set, Load disables New and Modify after Bloquear(False) has enabled them.
    ''' </summary>
    Public Archivado As Boolean
    ''' <summary>
    ''' Client name shown next to NCliente when Load starts a new order.
    ''' </summary>
    Public Cliente As String


    ''' <summary>
    ''' The search dialog is modal; an empty Codigo after it closes is taken as no choice and leaves
    ''' the client fields unchanged.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = 1
        f.ShowDialog()
        If f.Codigo <> "" Then
            txtNCliente.Text = f.Codigo
            lbCliente.Text = f.Nombre
            CargarDatosCliente()
        End If
    End Sub

    ''' <summary>
    ''' Enter on an empty box opens the same search as btnBuscar; with text present it resolves the
    ''' typed code directly.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim f As New dlgBuscador
                f.Owner = Me
                f.TipoBuscador = 1
                f.ShowDialog()
                If f.Codigo <> "" Then
                    txtNCliente.Text = f.Codigo
                    lbCliente.Text = f.Nombre
                    CargarDatosCliente()
                End If
            Else
                CargarDatosCliente()
            End If
        End If
    End Sub

    Private Sub CargarDatosCliente()
        If txtNCliente.Text <> "" Then
            Dim ds As DataSet
            Dim Fila As Integer
            Dim j As Integer
            ' Only clients with Baja 0 or NULL are searched. The LIKE pattern has a wildcard only
            ' in front, so it matches codes ending in the typed text: typing 12 finds 12, 112 and
            ' 0012.
            ConsultaSQL("SELECT NCliente as Codigo, Clientes.Nombre, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Clientes.FPago" & _
            " FROM Clientes LEFT OUTER JOIN" & _
            " FormasPago ON Clientes.CPago = FormasPago.CPago LEFT OUTER JOIN" & _
            " TiposIVA ON Clientes.NIVA = TiposIVA.NIVA" & _
            " WHERE (Baja=0 OR Baja IS NULL) AND NCliente LIKE '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "'", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                ' The row whose code is the typed one is taken, else the first matching row.
                Fila = 0
                For j = 0 To ds.Tables(0).Rows.Count - 1
                    If CStr(ExtraeCampo(ds.Tables(0).Rows(j)("Codigo"), "")) = Trim(txtNCliente.Text) Then
                        Fila = j
                        Exit For
                    End If
                Next j
                ' The box is replaced with the full stored code, so typing 12 with no exact match
                ' and 112 as first row leaves 112 in the box; with no match at all only the name
                ' label is cleared.
                txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(Fila)("Codigo"), "")
                lbCliente.Text = ExtraeCampo(ds.Tables(0).Rows(Fila)("Nombre"), "")
            Else
                lbCliente.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts in view mode; the Archivado check must come after Bloquear(False), which would
    ''' otherwise re-enable New and Modify.
    ''' </summary>
    Private Sub frmDetalleOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFoco.Focus()
        Bloquear(False)
        Habilitar(False)
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If
        ' Sub-order mode relabels the number field and locks the client controls, since the client
        ' belongs to the parent order; an empty NSuborden starts a new sub-order after the load
        ' has found nothing.
        If Suborden Then
            lbNOrden.Visible = True
            Label1.Text = "Nº Suborden:"
            CargarSubOrden()
            lbCliente.Enabled = False
            txtNCliente.Enabled = False
            btnBuscar.Enabled = False
            If NSuborden = "" Then NuevaSuborden()
        Else
            Label1.Text = "Nº Orden:"
            CargarOrden()
            ' A new order starts after CargarOrden found nothing; the caller's client is copied in
            ' afterwards because Nuevo's Limpiar has just blanked it.
            If NOrden = "" Then
                Nuevo()
                txtNCliente.Text = NCliente
                lbCliente.Text = Cliente
                CargarDatosCliente()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables the three group boxes holding the editable fields; NuevaSuborden disables GroupBox3
    ''' again afterwards.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        GroupBox1.Enabled = activo
        GroupBox2.Enabled = activo
        GroupBox3.Enabled = activo
    End Sub

    ''' <summary>
    ''' True enters edit mode with only Save and Cancel available; False returns to view mode with
    ''' New, Modify, Close and Print. The key shortcuts check these same Enabled flags.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
    End Sub

    Private Sub Nuevo()
        'Comprobamos si estamos en la versión demostrativa
        If VersionDemostrativa Then
            Dim DtAux As DataSet = New DataSet
            ' The demo limit counts every row in Ordenes, not just this client's: with one or more
            ' stored, Nuevo shows the message and returns before touching the form.
            ConsultaSQL("Select Count(*) From Ordenes", DtAux)
            If DtAux.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DtAux.Tables(0).Rows(0)(0), 0) >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas una orden de trabajo.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        Limpiar()
        txtNCliente.Focus()

        ' The shown code is only a preview: Guardar asks AsignarCodigoOrden again for a new order,
        ' so an order saved elsewhere in the meantime can change the stored number.
        Dim Codigo As String = AsignarCodigoOrden()
        lbNOrden.Text = Codigo

        NuevaOrden = True
        dtFechaInicio.Value = Now.Date
        dtFechaEmision.Value = Now.Date
        dtFechaFin.Value = Now.Date
    End Sub

    Private Sub NuevaSuborden()
        'Comprobamos si estamos en la versión demostrativa
        If VersionDemostrativa Then
            Dim DtAux As DataSet = New DataSet
            ' Here the limit is per parent order: sub-order codes begin with S and the order code,
            ' so the LIKE counts this order's sub-orders.
            ConsultaSQL("Select Count(*) From  SubOrdenes WHERE NSubOrden LIKE 'S" & Replace(NOrden, "'", "''") & "%'", DtAux)
            If DtAux.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DtAux.Tables(0).Rows(0)(0), 0) >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas una suborden por orden.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        Limpiar()
        txtNCliente.Focus()

        lbNOrden.Text = AsignarCodigoSubOrden()

        NuevaOrden = True
        dtFechaInicio.Value = Now.Date
        dtFechaEmision.Value = Now.Date

        Dim ds As DataSet
        ' The client is copied from the parent order; its row must exist, since Rows(0) is read
        ' without a count check.
        ConsultaSQL("SELECT Ordenes.* FROM Ordenes WHERE Ordenes.Norden='" & Replace(NOrden, "'", "''") & "'", ds)

        txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("NCliente"), "")
        lbCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Cliente"), "")


        ' Must follow Habilitar(True), which has just re-enabled GroupBox3.
        GroupBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Blanks the editable fields and resets all three dates to today, leaving the end date
    ''' checked.
    ''' </summary>
    Private Sub Limpiar()
        txtNCliente.Text = ""
        lbCliente.Text = ""
        lbNOrden.Text = ""
        lbNOrden.Text = ""
        dtFechaInicio.Value = Now.Date
        dtFechaEmision.Value = Now.Date
        dtFechaFin.Value = Now.Date
        txtAsunto.Text = ""
        txtDescripcion.Text = ""
        dtFechaFin.Checked = True
    End Sub

    ''' <summary>
    ''' Order codes are the last two digits of the current year plus a six-digit sequence per year.
    ''' Mid from position 3 takes those two digits; the query adds one to the highest sequence among
    ''' codes with that prefix. Example: year ending in 25, highest code 25000041, MAX gives 42 and
    ''' the code becomes 25000042. With no orders that year MAX is NULL and the 1 given to
    ''' ExtraeCampo is used, giving 25000001.
    ''' </summary>
    Private Function AsignarCodigoOrden() As String
        Dim Codigo As String
        Dim ds As DataSet
        ConsultaSQL("SELECT max(substring(NOrden,3,6))+1 as Max FROM Ordenes WHERE substring(NOrden,1,2)='" & Mid(Year(Date.Now), 3, 4) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            Codigo = ExtraeCampo(ds.Tables(0).Rows(0)("Max"), 1)
        End If
        Return Mid(Year(Date.Now), 3, 4) & Codigo.PadLeft(6, "0")
    End Function

    Private Function AsignarCodigoSubOrden() As String
        'Obtenemos el máximo de las subórdenes
        Dim ds As DataSet
        ' Sub-order codes are S, the parent code, a slash and a two-digit counter; with no
        ' existing sub-order the first is S25000042/01.
        ConsultaSQL("SELECT MAX(NSubOrden) as Maximo FROM SubOrdenes WHERE NSubOrden LIKE 'S" & Replace(NOrden, "'", "''") & "%'", ds)
        If ExtraeCampo(ds.Tables(0).Rows(0)(0), "") = "" Then
            Return "S" & NOrden & "/01"
        End If
        ' The counter is read back from the highest existing code; its position is 10 for a
        ' seven-character parent code and 11 otherwise, matching the eight characters
        ' AsignarCodigoOrden yields. Example: highest S25000042/03, Mid at 11 gives 03, plus one,
        ' formatted 04.
        If NOrden.Length = 7 Then
            'Pasamos el final de la cadena encontrada a numero
            Return "S" & NOrden & "/" & Format(CDbl(Mid(ExtraeCampo(ds.Tables(0).Rows(0)(0), ""), 10, 2)) + 1, "00")
        Else
            Return "S" & NOrden & "/" & Format(CDbl(Mid(ExtraeCampo(ds.Tables(0).Rows(0)(0), ""), 11, 2)) + 1, "00")
        End If
    End Function

   
    ''' <summary>
    ''' With no matching row the controls keep their current values, so after Limpiar an empty or
    ''' unknown NOrden leaves a blank form.
    ''' </summary>
    Private Sub CargarOrden()
        Dim ds As DataSet
        ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(NOrden, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            NOrden = ExtraeCampo(ds.Tables(0).Rows(0)("NOrden"), "")
            lbNOrden.Text = NOrden
            txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("NCliente"), "")
            lbCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Cliente"), "")
            dtFechaEmision.Value = ExtraeCampo(ds.Tables(0).Rows(0)("FechaEmision"), "")
            dtFechaInicio.Value = ExtraeCampo(ds.Tables(0).Rows(0)("FechaInicio"), "")
            ' A fixed fallback is passed for an empty FechaFin; the Fin column drives the
            ' checkbox, which Guardar stores back and Imprimir uses to decide whether to print the
            ' end date.
            dtFechaFin.Value = ExtraeCampo(ds.Tables(0).Rows(0)("FechaFin"), "01/01/1900")
            dtFechaFin.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("Fin"), False)
            txtAsunto.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Asunto"), "")
            txtDescripcion.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Descripcion"), "")
        End If

    End Sub

    Private Sub CargarSubOrden()
        Dim ds As DataSet
        ' Sub-order rows carry no client; the join to the parent order supplies its code and name
        ' under the aliases NCli and Cli.
        ConsultaSQL("SELECT Subordenes.*, Ordenes.Cliente as Cli, Ordenes.NCliente as NCli FROM Subordenes INNER JOIN Ordenes ON Subordenes.NOrden = Ordenes.NOrden WHERE NsubOrden='" & Replace(NSuborden, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            lbNOrden.Text = NSuborden
            txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("NCli"), "")
            lbCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Cli"), "")
            dtFechaEmision.Value = ExtraeCampo(ds.Tables(0).Rows(0)("FechaEmision"), "")
            dtFechaInicio.Value = ExtraeCampo(ds.Tables(0).Rows(0)("FechaInicio"), "")
            dtFechaFin.Value = ExtraeCampo(ds.Tables(0).Rows(0)("FechaFin"), "01/01/1900")
            dtFechaFin.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("Fin"), False)
            txtAsunto.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Asunto"), "")
            txtDescripcion.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Descripcion"), "")
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: the exact client code must exist in Clientes (this query has no Baja
    ''' filter, unlike CargarDatosCliente), then a subject is required. The first failure shows a
    ''' message, focuses the field and leaves edit mode on.
    ''' </summary>
    Private Sub Guardar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ds As DataSet
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente para la orden", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If

        If txtNCliente.Text = "" Then
            MsgBox("Debe seleccionar un cliente para la orden", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If

        If txtAsunto.Text = "" Then
            MsgBox("Debe especificar un asunto", MsgBoxStyle.Exclamation)
            txtAsunto.Focus()
            Exit Sub
        End If

        ' Only new records get a code here; after Modificar the loaded code is kept, so the delete
        ' below removes the old row and the insert rewrites it.
        If NuevaOrden Then
            If Suborden Then
                NSuborden = AsignarCodigoSubOrden()
            Else
                NOrden = AsignarCodigoOrden()
            End If
        End If

        If Suborden Then
            ' Delete and insert run in one transaction with XACT_ABORT ON, so an error in the
            ' insert also rolls back the delete. Fin is stored as 1 or 0 from the end-date
            ' checkbox, and sub-orders store only the parent NOrden, not the client.
            EjecutaSQL("SET XACT_ABORT ON; BEGIN TRAN; DELETE FROM SubOrdenes WHERE NSubOrden='" & Replace(NSuborden, "'", "''") & "'; INSERT INTO SubOrdenes (NSuborden,NOrden,FechaEmision,FechaInicio,FechaFin,Asunto,Descripcion,Fin) VALUES ('" & _
            Replace(NSuborden, "'", "''") & "'," & "'" & Replace(NOrden, "'", "''") & "'," & "'" & dtFechaEmision.Value & "','" & dtFechaInicio.Value & "','" & dtFechaFin.Value & "','" & Replace(txtAsunto.Text, "'", "''") & "'," & _
            "'" & Replace(txtDescripcion.Text, "'", "''") & "'," & "'" & IIf(dtFechaFin.Checked = True, 1, 0) & "'); COMMIT TRAN")

        Else
            ' Order rows also store the client code and the client name as shown in lbCliente.
            EjecutaSQL("SET XACT_ABORT ON; BEGIN TRAN; DELETE FROM Ordenes WHERE NOrden='" & Replace(NOrden, "'", "''") & "'; INSERT INTO Ordenes (NOrden,FechaEmision,FechaInicio,NCliente,Cliente,FechaFin,Asunto,Descripcion,Fin) VALUES ('" & _
            Replace(NOrden, "'", "''") & "'," & "'" & dtFechaEmision.Value & "','" & dtFechaInicio.Value & "','" & Replace(txtNCliente.Text, "'", "''") & "'," & "'" & Replace(lbCliente.Text, "'", "''") & "','" & dtFechaFin.Value & "','" & Replace(txtAsunto.Text, "'", "''") & "'," & _
            "'" & Replace(txtDescripcion.Text, "'", "''") & "'," & "'" & IIf(dtFechaFin.Checked = True, 1, 0) & "'); COMMIT TRAN")
        End If

        Habilitar(False)
        Bloquear(False)
    End Sub

    ''' <summary>
    ''' Clearing NuevaOrden makes Guardar reuse the current code instead of assigning one.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
        Bloquear(True)
        NuevaOrden = False
    End Sub

    ''' <summary>
    ''' Discards edits by reloading the record with the current NOrden or NSuborden. A new record
    ''' has nothing stored yet, so the form stays blank and Modify and Print, just enabled by
    ''' Bloquear(False), are turned off again.
    ''' </summary>
    Private Sub Cancelar()
        Limpiar()
        Habilitar(False)
        Bloquear(False)
        If Suborden Then
            CargarSubOrden()
        Else
            CargarOrden()
        End If

        If NuevaOrden Then
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
        End If
    End Sub


    Private Sub frmDetalleOrden_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on each resize so the title-bar buttons stay hidden.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Shortcuts mirror the toolbar: F2 new, F3 modify, F4 save, Escape cancels in edit mode or
    ''' closes otherwise, each only while its button is enabled and visible. Any key with Shift held
    ''' is ignored. A form's KeyDown sees keys aimed at child controls only when KeyPreview is on.
    ''' </summary>
    Private Sub frmDetalleOrden_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim b As ToolStripButton = Nothing

        If Not (e.Shift) Then
            Select Case e.KeyCode
                Case Keys.F2
                    b = btnNuevo
                    If Not b Is Nothing Then
                        If b.Enabled And b.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    b = btnModificar
                    If Not b Is Nothing Then
                        If b.Enabled And b.Visible Then Modificar()
                    End If
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        b = btnCancelar
                        If Not b Is Nothing Then
                            If b.Enabled And b.Visible Then Cancelar()
                        End If
                    Else
                        b = btnCerrar
                        If Not b Is Nothing Then
                            If b.Enabled And b.Visible Then Me.Close()
                        End If
                    End If
                Case Keys.F4
                    b = btnGuardar
                    If Not b Is Nothing Then
                        If b.Enabled And b.Visible Then Guardar(sender, e)
                    End If
                Case Keys.Enter
                    ' Enter is left unhandled in txtDescripcion; in any other control it goes to
                    ' SendEnter.
                    If Me.ActiveControl.Name = "txtDescripcion" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If

    End Sub

    Private Sub txtAsunto_TextChanged(ByVal s As Object, ByVal e As System.EventArgs) Handles txtAsunto.TextChanged
        FormatoTextBox(s, 0)
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal s As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(s, 1)
    End Sub

    Private Sub txtCliente_TextChanged(ByVal s As Object, ByVal e As System.EventArgs)
        FormatoTextBox(s, 55)
    End Sub

    Private Sub txtNPresupuesto_TextChanged(ByVal s As Object, ByVal e As System.EventArgs)
        FormatoTextBox(s, 55)
    End Sub

    Private Sub txtNOrden_TextChanged(ByVal s As Object, ByVal e As System.EventArgs)
        FormatoTextBox(s, 1)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub


    ''' <summary>
    ''' Imprime la orden que se ve, con la dirección y el teléfono de su cliente, en el informe Orden.
    ''' </summary>
    Private Sub Imprimir()
        Dim Datos As New DatosImp
        Dim Direccion, Poblacion, Provincia, Telefono As String
        ' The client lookup uses a query parameter; if no client is found the four address fields
        ' stay Nothing and enter the row as such.
        Dim DatosCliente As DataTable = ConsultaSQLParametros("SELECT Direccion, Poblacion, Provincia, Telefono FROM Clientes WHERE NCliente=@p0", txtNCliente.Text)
        If DatosCliente.Rows.Count > 0 Then
            Direccion = ExtraeCampo(DatosCliente.Rows(0)("Direccion"), "")
            Poblacion = ExtraeCampo(DatosCliente.Rows(0)("Poblacion"), "")
            Provincia = ExtraeCampo(DatosCliente.Rows(0)("Provincia"), "")
            Telefono = ExtraeCampo(DatosCliente.Rows(0)("Telefono"), "")
        End If
        ' The report row is built from what the form shows, not from the database, so unsaved
        ' edits print too; the end date is blank unless checked, and the trailing empty strings
        ' fill the remaining columns.
        Datos.Ordenes.AddOrdenesRow(lbNOrden.Text, lbCliente.Text, Direccion, Poblacion, Provincia, Telefono, txtAsunto.Text, txtDescripcion.Text, dtFechaEmision.Value.ToShortDateString, dtFechaInicio.Value.ToShortDateString, IIf(dtFechaFin.Checked, dtFechaFin.Value.ToShortDateString, ""), "", "", "", "", "")

        ' The Orden report is bound to the DatosImp data and previewed modally in frmImprimir.
        Dim Informe As New Orden
        Informe.SetDataSource(Datos)
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        Pantalla.ShowDialog()
    End Sub

    ' Resumen: each summary screen of the order (or sub-order) shown opens in its own tab.
    Private Sub AlbaranesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlbaranesToolStripMenuItem.Click
        ' Each related screen gets the code from lbNOrden, which holds the sub-order code in
        ' sub-order mode, and a caption of code and subject; Principal.AbrirForm opens it under
        ' the given title.
        Dim f As New frmAlbaranesPorOrden
        f.nOrden = lbNOrden.Text
        f.Orden = lbNOrden.Text & " - " & txtAsunto.Text
        f.Cliente = lbCliente.Text
        Principal.AbrirForm(f, "Albaranes de la Orden " & lbNOrden.Text)
    End Sub

    Private Sub FacturasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturasToolStripMenuItem.Click
        Dim f As New frmFacturasPorOrden
        f.nOrden = lbNOrden.Text
        f.Orden = lbNOrden.Text & " - " & txtAsunto.Text
        f.Cliente = lbCliente.Text
        Principal.AbrirForm(f, "Facturas de la Orden " & lbNOrden.Text)
    End Sub

    Private Sub ManoObraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManoObraToolStripMenuItem.Click
        Dim f As New frmManoObraPorOrden
        f.nOrden = lbNOrden.Text
        f.orden = lbNOrden.Text & " - " & txtAsunto.Text
        f.cliente = lbCliente.Text
        Principal.AbrirForm(f, "Mano de Obra de la Orden " & lbNOrden.Text)
    End Sub

    Private Sub MaterialesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaterialesToolStripMenuItem.Click
        Dim f As New frmMaterialesPorOrden
        f.nOrden = lbNOrden.Text
        f.orden = lbNOrden.Text & " - " & txtAsunto.Text
        f.cliente = lbCliente.Text
        Principal.AbrirForm(f, "Materiales de la Orden " & lbNOrden.Text)
    End Sub

    Private Sub TotalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalesToolStripMenuItem.Click
        ' Unlike the other related screens, Totales receives no client name.
        Dim f As New frmTotalesPorOrden
        f.nOrden = lbNOrden.Text
        f.Orden = lbNOrden.Text & " - " & txtAsunto.Text
        Principal.AbrirForm(f, "Totales de la Orden " & lbNOrden.Text)
    End Sub

    Private Sub ResumenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumenToolStripMenuItem.Click
        ' The summary opens as a modal dialog owned by this form instead of through
        ' Principal.AbrirForm.
        Dim dlg As New dlgResumenOrden
        dlg.NOrden = lbNOrden.Text
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

End Class
