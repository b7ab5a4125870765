' Drives the order form's editing cycle. On load it fills the series combo and loads the current
' order, or starts a new one for the preset customer when no order number is set. Nuevo, Modificar
' and Cancelar switch the form between read-only and editing through Habilitar and Bloquear, and
' the Lock flag is raised around header changes. Guardar validates the header and rewrites the
' order and its lines by deleting and reinserting them. It then derives the delivery status from
' DetalleAlbaran and reloads. Keyboard shortcuts call the same routines, but only when the
' matching toolbar button is enabled and visible.
Imports System.Threading
Imports Microsoft.office.Interop

Partial Public Class frmDetallePedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the order search modally, passing the current customer code. The result is copied only
    ''' when the dialog returns a non-empty NOrden, so closing it without a choice keeps the order
    ''' already linked.
    ''' </summary>
    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim Buscador As New dlgBuscadorOrdenes
        Buscador.Owner = Me
        Buscador.Cliente = txtNCliente.Text
        Buscador.ShowDialog()
        If Buscador.NOrden <> "" Then
            lbNOrden.Text = Buscador.NOrden
            lbAsuntoOrden.Text = Buscador.Asunto
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first, so CargaDatosBusquedas starts on a new thread
    ''' each time the form regains focus. The scanner buffer DatosEscaner is cleared right after the
    ''' thread starts.
    ''' </summary>
    Private Sub frmDetallePedido_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim t As New System.Threading.Thread(AddressOf CargaDatosBusquedas)
        t.Start()
        DatosEscaner = ""
    End Sub

    ''' <summary>
    ''' Shortcuts act only without Shift, and only when the matching toolbar button is both enabled
    ''' and visible. A key therefore never triggers an action the toolbar currently disallows.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim tsButton As ToolStripButton = Nothing
        If Not (e.Shift) Then
            Select Case e.KeyCode
                Case Keys.F2
                    tsButton = btnNuevo
                    If Not tsButton Is Nothing AndAlso tsButton.Enabled AndAlso tsButton.Visible Then
                        Nuevo(sender, e)
                    End If
                Case Keys.F3
                    tsButton = btnModificar
                    If Not tsButton Is Nothing AndAlso tsButton.Enabled AndAlso tsButton.Visible Then
                        Modificar(sender, e)
                    End If
                ' Escape has two meanings. While editing (btnCancelar enabled) it asks whether to
                ' discard changes; otherwise it closes the form, provided btnCerrar is enabled and
                ' visible.
                Case Keys.Escape
                    If (btnCancelar.Enabled = True) Then
                        tsButton = btnCancelar
                        If Not tsButton Is Nothing AndAlso tsButton.Enabled AndAlso tsButton.Visible Then
                            Cancelar(sender, e)
                        End If
                    Else
                        tsButton = btnCerrar
                        If Not tsButton Is Nothing AndAlso tsButton.Enabled AndAlso tsButton.Visible Then
                            Me.Close()
                        End If
                    End If
                Case Keys.F4
                    tsButton = btnGuardar
                    If Not tsButton Is Nothing AndAlso tsButton.Enabled AndAlso tsButton.Visible Then
                        Guardar(sender, e)
                    End If
                ' Enter is left to the control itself in txtObservaciones and txtEdicion1; in
                ' every other control it is passed to SendEnter.
                Case Keys.Enter
                    If ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    If ActiveControl.Name = "txtEdicion1" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Saves as a full rewrite. The header and lines under the previous key NPedido are deleted,
    ''' then inserted again under series plus number, so a renumbered order moves to its new key.
    ''' Every validation that fails exits before the deletes, which leaves the stored order
    ''' untouched.
    ''' </summary>
    Private Sub Guardar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dsExiste As DataSet
        Dim dsConsulta1, dsConsulta2, dsConsulta3 As DataSet
        Dim sSQL As String
        Dim Estado, sAux1, sAux2, sAux3 As String
        Dim dCantidadPed, dCantidadAlb As Double
        Dim i, nColor As Integer
        Dim dImpAux
        Dim dRes As DialogResult
        Dim CumpleTodo As Boolean

        ' Commits any pending cell edit, so the value still being typed in the grid is included in
        ' the inserted lines.
        dgMateriales.EndEdit()

        'Vamos a mirar si el código del cliente existe
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", dsExiste)
        If dsExiste.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente para el albarán", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If
        'Estudiamos que campos son obligatorios
        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el cliente del albarán", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim Riesgo As Double
        ' A customer above its risk limit only triggers a warning showing the debt returned in
        ' Riesgo; answering Yes continues the save.
        If ClienteSuperaRiesgo(txtNCliente.Text, Riesgo) Then
            If MsgBox("El cliente supera su riesgo máximo, la deuda actual es de " & Riesgo & " €, ¿Desea continuar guardando?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        ' True for a new order, where NPedido is empty, or after the series or number changed. If
        ' the target key already exists, a fresh number is assigned instead of failing. Example:
        ' NPedido "1000045" with series "1" and number "000046" already stored gets a new number.
        If NPedido <> cbSerie.Text & lbNPedido.Text Then
            ConsultaSQL("SELECT * FROM Pedidos WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'", dsExiste)
            If dsExiste.Tables(0).Rows.Count > 0 Then
                'Código de albarán repetido
                lbNPedido.Text = AsignarCodigoPedido()
            End If
        End If

        ' For series 2 and 3 the check runs only when a customer order number is entered.
        If (cbSerie.Text = "2" Or cbSerie.Text = "3") And txtNManual.Text <> "" Then
            ' Excludes the order's own previous key, so resaving an order with an unchanged
            ' customer order number does not flag itself as a duplicate.
            ConsultaSQL("SELECT * FROM Pedidos WHERE Npedidocliente='" & Replace(txtNManual.Text, "'", "''") & "' AND NPedido <> '" & Replace(NPedido, "'", "''") & "'", dsExiste)
            If dsExiste.Tables(0).Rows.Count > 0 Then
                MsgBox("Atención: ya existe un pedido con esta numeración de pedido de cliente.", MsgBoxStyle.Exclamation)
                txtNManual.Focus()
                Exit Sub
            End If
        End If
        ' The date confirmation is skipped in counter-sale mode, when VentasContado or VtasCto is
        ' set.
        If Not VentasContado And Not VtasCto Then
            If MsgBox("Atención: la fecha seleccionada para el pedido es " & dpFecha.Value & " ¿Es la fecha correcta?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        'Guardar
        EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='" & Replace(NPedido, "'", "''") & "'")
        EjecutaSQL("DELETE FROM DetallePedido WHERE NPedido='" & Replace(NPedido, "'", "''") & "'")


        ' With neither option checked, TipoImporte keeps the Integer default 0, the same value as
        ' net.
        Dim TipoImporte As Integer
        If opNeto.Checked Then
            TipoImporte = 0
        ElseIf opPVP.Checked Then
            TipoImporte = 1
        End If
        ' Amounts are converted from comma-decimal display text: thousands dots are removed and
        ' the decimal comma becomes a dot, so "1.234,56" is stored as "1234.56". The header always
        ' goes under the new key built from series plus number.
        EjecutaSQL("INSERT INTO Pedidos (NPedido,NPedidoCliente,NOrden,Fecha,NCliente,Cliente,Valorado,ValoradoPVP,Observaciones,ImprimirObservaciones,Validado,OcultarImporte,BaseImponible,TipoIVA,ImporteIVA,Total) " & _
                    "VALUES ('" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'," & _
                    "'" & Replace(txtNManual.Text, "'", "''") & "'," & _
                    "'" & Replace(lbNOrden.Text, "'", "''") & "'," & _
                    "'" & Me.dpFecha.Value & "'," & _
                    "'" & Replace(txtNCliente.Text, "'", "''") & "'," & _
                    "'" & Replace(txtCliente.Text, "'", "''") & "'," & _
                    "'" & IIf(chValorado.Checked, 1, 0) & "'," & _
                    "'" & TipoImporte & "'," & _
                    "'" & Replace(txtObservaciones.Text, "'", "''") & "'," & _
                    "'" & IIf(chObservaciones.Checked, 1, 0) & "'," & _
                    "'" & IIf(Validado, 1, 0) & "'," & _
                    "'" & IIf(chOcultarImporte.Checked, 1, 0) & "'," & _
                    "'" & Replace(Replace(Me.lbBaseImponible.Text, ".", ""), ",", ".") & "'," & _
                    "'" & sAux1 & "'," & _
                    "'0'," & _
                    "'0')")
        ' The grid's placeholder new row is skipped. Each line's NConcepto is its grid row index,
        ' so the stored numbering follows the current grid order. Numeric cells go through
        ' TextoNumerico with "0" as fallback, then have their comma turned into a dot.
        For Each rowTemp As DataGridViewRow In dgMateriales.Rows
            If Not rowTemp.IsNewRow Then
                EjecutaSQL("INSERT INTO DetallePedido (NPedido,NConcepto,NArticulo,Cantidad,CantidadServida,Referencia,Concepto,Dto,Precio,Importe,DtoNeto,Neto,ImporteNeto) " & _
                            "VALUES ('" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "','" & rowTemp.Index & "','" & Replace(CStr(rowTemp.Cells(cNArticulo.Name).Value), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cCantidadMaterial.Name).Value, "0"), ",", "."), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cCantidadServida.Name).Value, "0"), ",", "."), "'", "''") & "','" & Replace(CStr(rowTemp.Cells(cReferenciaMaterial.Name).Value), "'", "''") & "','" & Replace(CStr(rowTemp.Cells(cConceptoMaterial.Name).Value), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cDtoMaterial.Name).Value, "0"), ",", "."), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cPrecioMaterial.Name).Value, "0"), ",", "."), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cImporteMaterial.Name).Value, "0"), ",", "."), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cDtoNetoMaterial.Name).Value, "0"), ",", "."), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cPrecioNetoMaterial.Name).Value, "0"), ",", "."), "'", "''") & "','" & Replace(Replace(TextoNumerico(rowTemp.Cells(cImporteNetoMaterial.Name).Value, "0"), ",", "."), "'", "''") & "')")
            End If
        Next

        'Mirar si está servido o no
        Estado = "PENDIENTE"

        'si alguna cantidad es inferior, parcialmente servido
        ConsultaSQL("SELECT * FROM DetallePEdido WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'", dsConsulta1)
        ' First pass: the sum queried covers all delivery note lines of the order, not just the
        ' current line, so it is the same on every iteration. Any nonzero total marks the order
        ' partly served and stops the loop. An order with no lines stays PENDIENTE.
        For Each r1 As DataRow In dsConsulta1.Tables(0).Rows
            dCantidadPed = ExtraeCampo(r1("Cantidad"), 0)
            ConsultaSQL("SELECT sum(Cantidad) as Cant FROM DetalleAlbaran WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'", dsConsulta2)
            If dsConsulta2.Tables(0).Rows.Count > 0 Then
                dCantidadAlb = ExtraeCampo(dsConsulta2.Tables(0).Rows(0)("Cant"), 0)
            End If
            If dCantidadAlb <> 0 Then
                Estado = "SERVIDO PARC"
                Exit For
            End If

        Next

        'Si todo coincide está servido
        If Estado = "SERVIDO PARC" Then
            ' Second pass starts from fully served and compares, per line, the quantity ordered
            ' with the total delivered for that article. Example: ordered A 10 and B 5, delivered
            ' A 10 and B 3 gives "SERVIDO PARC"; delivering B 5 gives "SERVIDO".
            Estado = "SERVIDO"

            For Each r1 As DataRow In dsConsulta1.Tables(0).Rows
                dCantidadPed = ExtraeCampo(r1("Cantidad"), 0)
                ConsultaSQL("SELECT SUM(Cantidad) as Cant FROM DetalleAlbaran WHERE NArticulo='" & Replace(CStr(ExtraeCampo(r1("NArticulo"), "")), "'", "''") & "' AND NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'", dsConsulta2)
                If dsConsulta2.Tables(0).Rows.Count > 0 Then
                    dCantidadAlb = ExtraeCampo(dsConsulta2.Tables(0).Rows(0)("Cant"), 0)
                End If
                ' CumpleTodo is set when at least one article was delivered in a smaller quantity
                ' than ordered; it is never reset inside the loop.
                If dCantidadAlb < dCantidadPed Then
                    CumpleTodo = True
                End If
            Next

        End If

        If CumpleTodo Then Estado = "SERVIDO PARC"

        EjecutaSQL("UPDATE Pedidos SET Estado ='" & Estado & "' WHERE NPedido='" & Replace(cbSerie.Text & lbNPedido.Text, "'", "''") & "'")

        ' Mirrors the computed status on btnEstado's text and colour; Guardar itself only produces
        ' the first three values.
        Select Case Estado
            Case "PENDIENTE"
                btnEstado.Text = "PENDIENTE"
                btnEstado.BackColor = Color.Salmon
            Case "SERVIDO PARC"
                btnEstado.Text = "SERVIDO PARC"
                btnEstado.BackColor = Color.FromArgb(252, 250, 148)
            Case "SERVIDO"
                btnEstado.Text = "SERVIDO"
                btnEstado.BackColor = Color.FromArgb(176, 255, 184)
            Case "ARCHIVADO"
                btnEstado.Text = "ARCHIVADO"
                btnEstado.BackColor = Color.FromArgb(148, 184, 250)
        End Select

        ' NPedido takes the new key only after all writes, because the deletes above had to use
        ' the old key. CargarPedido then reloads the form from the database.
        NPedido = cbSerie.Text & lbNPedido.Text
        Habilitar(False)
        Bloquear(False)
        CargarPedido(sender, e)
        Lock = True
    End Sub

    Private Sub CargarDatosCliente()
        Dim dsCliente As New DataSet
        If txtNCliente.Text <> "" Then
            ' This is a partial match on the code among customers not marked as dropped. An exact
            ' match wins; otherwise the lowest code wins. With no code "12", typing "12" picks
            ' "0012" over "120". With no match, both fields are cleared.
            dsCliente.Tables.Add(ConsultaSQLParametros("SELECT NCliente as Codigo, Clientes.Nombre,DtoProntoPago, TiposIVA.Nombre AS NombreIVA,AlbaranValorado,PVP FROM Clientes LEFT OUTER JOIN TiposIVA ON Clientes.NIVA = TiposIVA.NIVA WHERE  (Baja=0 OR Baja IS NULL) AND  NCliente  like '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "%' order by CASE WHEN NCliente = @p0 THEN 0 ELSE 1 END, NCliente", Trim(txtNCliente.Text)))
            ' The first matched row overwrites the typed text with the full code and name. The
            ' valued flag comes from the customer. opPVP is switched on only for valued customers
            ' flagged PVP, and is never switched off here.
            If dsCliente.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0)("Codigo"), "")
                txtCliente.Text = ExtraeCampo(dsCliente.Tables(0).Rows(0)("Nombre"), "")
                chValorado.Checked = ExtraeCampo(dsCliente.Tables(0).Rows(0)("AlbaranValorado"), False)
                If chValorado.Checked Then
                    If ExtraeCampo(dsCliente.Tables(0).Rows(0)("PVP"), False) Then
                        opPVP.Checked = True
                    End If
                End If

            Else
                txtNCliente.Text = ""
                txtCliente.Text = ""
                txtNCliente.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the name of the first IVA type flagged Predefinido '1', or the literal
    ''' "&lt;NINGUNO&gt;" when none exists.
    ''' </summary>
    Private Function CargarIVADefecto()
        Dim dsConfig As DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido='1'", dsConfig)
        If dsConfig.Tables(0).Rows.Count > 0 Then
            Return dsConfig.Tables(0).Rows(0)("Nombre")
        Else
            Return "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Enters edit mode for an existing order. NuevoAlbaran is set False, which Cancelar checks
    ''' afterwards. When the grid has no current cell the method returns before clearing Lock, so
    ''' Lock stays True.
    ''' </summary>
    Public Sub Modificar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Lock = True  'Para que ningún cambio de cabecera provoque Calculo
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        NuevoAlbaran = False
        If dgMateriales.CurrentCell Is Nothing Then
            Exit Sub
        End If
        ' Selects the first cell and opens it for editing, so typing starts on the first material
        ' line.
        If dgMateriales.Rows.Count > 0 Then
            dgMateriales.Item(0, 0).Selected = True
            dgMateriales.BeginEdit(False)
        End If
        Lock = False
    End Sub

    ''' <summary>
    ''' Discarding clears the header and reloads the stored order through CargarPedido. For a new
    ''' order nothing was stored, so modify, print and the status frame are left disabled.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBox("¿Desea descartar los cambios realizados en el pedido?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Limpiar(sender, e)
            Habilitar(False)
            Bloquear(False)
            CargarPedido(sender, e)
            If NuevoAlbaran Then
                btnModificar.Enabled = False
                btnImprimir.Enabled = False
                frEstado.Enabled = False
            End If
            Lock = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the window's control box on every resize, so it stays hidden after any size change.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Shows the work-order frame only when moduloOrdenes is set.
    ''' </summary>
    Private Sub CargarConfiguracion()
        If moduloOrdenes Then
            frOrden.Visible = True
        Else
            frOrden.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: the series combo is filled before CargarPedido runs. Bloq stays True for
    ''' the whole load and is cleared only near the end, just before CambioSerie runs and the
    ''' scanner timer starts.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracion()

        txtFoco.Focus()
        Bloq = True
        Editar = False

        dgMateriales.Columns(cCantidadMaterial.Name).Width = 55
        dgMateriales.Columns(cCantidadServida.Name).Width = 55
        dgMateriales.Columns(cReferenciaMaterial.Name).Width = 80
        dgMateriales.Columns(cConceptoMaterial.Name).Width = 435

        ' Price and discount columns are hidden in this form, but Guardar still reads and stores
        ' their values.
        dgMateriales.Columns(cDtoMaterial.Name).Visible = False
        dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
        dgMateriales.Columns(cImporteMaterial.Name).Visible = False
        dgMateriales.Columns(cDtoNetoMaterial.Name).Visible = False
        dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
        dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False
        lbBaseImponible.Text = "0,00"


        CargarCombos()

        CargarPedido(sender, e)

        Bloquear(False)
        Habilitar(False)

        ' Invoiced orders cannot be modified. For archived orders, the check below also disables
        ' creating a new one.
        If Facturado Then btnModificar.Enabled = False

        If Not ValoracionAlbaranVenta Then
            GroupBox4.Visible = False
        End If

        Dim dsExiste As DataSet
        ' Without an order number the form opens as a new order for the preset NCliente. The name
        ' is looked up first; Nuevo then clears the header; finally the code and name are written
        ' back, and CargarDatosCliente fills the remaining customer fields.
        If NPedido = "" Then
            If NCliente <> "" Then
                ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dsExiste)
                If dsExiste.Tables(0).Rows.Count > 0 Then
                    Cliente = ExtraeCampo(dsExiste.Tables(0).Rows(0)("Nombre"), "")
                End If
            End If

            If Not ValoracionAlbaranVenta Then
                GroupBox4.Visible = False
            End If

            Nuevo(sender, e)

            txtNCliente.Text = NCliente
            CargarDatosCliente()
            txtCliente.Text = Cliente
            Validado = False
            Validar()

        Else
            'Editar
        End If

        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If
        Bloq = False

        CambioSerie()

        tmrEscaner.Start()
        tmrEscaner.Enabled = True

    End Sub

    ''' <summary>
    ''' Fills the series combo in Serie order and selects the first entry; with no series rows the
    ''' combo is left without a selection.
    ''' </summary>
    Private Sub CargarCombos()

        Dim dsConfig As DataSet
        ConsultaSQL("SELECT * FROM SeriesPedidos ORDER BY Serie", dsConfig)

        For Each r As DataRow In dsConfig.Tables(0).Rows
            cbSerie.Items.Add(r("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If

    End Sub

    Private Sub Nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Demo limit: creation is refused once Pedidos holds three or more rows, counted across
        ' all series.
        If VersionDemostrativa Then

            Dim dsExiste As New DataSet
            ConsultaSQL("Select Count(*) From Pedidos", dsExiste)

            If dsExiste.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(dsExiste.Tables(0).Rows(0)(0), 0) >= 3 Then
                    MsgBox("En la versión demo no es posible crear mas de tres pedidos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If


        End If

        Editar = False
        Lock = True
        Habilitar(True)
        Bloquear(True)
        NuevoAlbaran = True

        dpFecha.Value = Now.Date
        lbTotalMateriales.Text = "0,00"
        lbBaseImponible.Text = "0,00"

        Validado = False
        Validar()

        cbSerie.Enabled = True

        ' Emptying NPedido makes the next Guardar treat the order as new. The key comparison then
        ' differs, so the duplicate-number check runs, and the deletes target the empty key rather
        ' than an existing order.
        NPedido = ""

        ' Runs after the defaults above, so lbNPedido stays empty until the next line assigns a
        ' number.
        Limpiar(sender, e)
        ' Limpiar unchecked chValorado and chOcultarImporte, so the defaults for a new order are
        ' set again after it.
        chValorado.Checked = True

        lbNPedido.Text = AsignarCodigoPedido()

        txtNCliente.Focus()
        dgMateriales.Rows.Clear()
        chOcultarImporte.Checked = True

        Lock = False

        ' In counter-sale mode amounts are shown and the preset customer is filled in. This
        ' happens after Lock is cleared, so these changes are not shielded by it.
        If VentasContado Or VtasCto Then
            chOcultarImporte.Checked = False
            txtNCliente.Text = NCliente
            CargarDatosCliente()
            txtCliente.Text = Cliente
        End If

    End Sub

    ''' <summary>
    ''' Resets the header to empty and the status button to "NO VALIDADO" in salmon, then reloads
    ''' via CargarPedido using the current NPedido. When called from Nuevo, NPedido has already been
    ''' emptied.
    ''' </summary>
    Private Sub Limpiar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dgMateriales.EndEdit()

        txtNCliente.Text = ""
        lbNOrden.Text = ""
        lbAsuntoOrden.Text = ""
        txtCliente.Text = ""
        lbNPedido.Text = ""
        txtNManual.Text = ""
        dpFecha.Value = Now.Date
        txtObservaciones.Text = ""
        chObservaciones.Checked = False
        chValorado.Checked = False
        chOcultarImporte.Checked = False
        btnEstado.Text = "NO VALIDADO"
        btnEstado.BackColor = Color.Salmon

        CargarPedido(sender, e)
    End Sub

End Class
