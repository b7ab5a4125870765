' Implements the actions of the customer maintenance form: cancelling, deleting, listing, keyboard
' shortcuts, loading, permissions and locking or unlocking the edit controls. Toolbar clicks and
' function keys lead to the same routines (Cancelar, Eliminar, Imprimir, Buscar and others), so
' either input takes the same path. Most routines read txtCodigo.Text as the current customer key
' and leave the form in a read-only browsing state through Habilitar(False) and Bloquear(False).
' Editing a maintenance entry is a separate mode: HabilitarMantenimiento(True) disables the main
' toolbar and enables btnGuardarDatos, and btnCancelar_Click checks that flag before cancelling
' the whole record.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set back to False on every load of the form; nothing in these actions sets it to True.
    ''' </summary>
    Public ok As Boolean

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents gbDetalleMant As System.Windows.Forms.GroupBox
    Friend WithEvents rbPack As System.Windows.Forms.RadioButton
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents btnCancelarDatos As System.Windows.Forms.ToolStripButton

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        ' btnGuardarDatos is only enabled while HabilitarMantenimiento(True) is in effect, so an
        ' open maintenance edit blocks cancelling the customer.
        If btnGuardarDatos.Enabled Then
            MsgBox("Esta editando un mantenimiento, termine esto primero para seguir cancelando.", MsgBoxStyle.Information)
        Else
            Cancelar()
        End If

    End Sub

    ''' <summary>
    ''' Leaves the form read-only, with both the general and the maintenance controls locked. If
    ''' Modificado is set, the customer, bank accounts and contacts are reloaded from the database
    ''' for the current code, which discards unsaved changes. Otherwise the fields are cleared and
    ''' the lists are loaded with an empty code, and Modify and Delete are disabled because no
    ''' customer is on screen.
    ''' </summary>
    Private Sub Cancelar()

        Bloquear(False)
        Habilitar(False)
        HabilitarMantenimiento(False)
        If Modificado Then
            CargarCliente(txtCodigo.Text)
            CargarCuentasBancarias(txtCodigo.Text)
            CargarContactos(txtCodigo.Text)

        Else
            Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            CargarContactos("")
            CargarCuentasBancarias("")
            CargarContactos("")
        End If

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        Eliminar()

    End Sub

    ''' <summary>
    ''' Deletes the customer and then its rows in every related table, all keyed by NCliente, after
    ''' a Yes answer in the confirmation box. Each DELETE runs as its own EjecutaSQL call.
    ''' Afterwards the form is cleared just as when cancelling a new record.
    ''' </summary>
    Private Sub Eliminar()

        Dim dsImputaciones As DataSet

        Dim res As Object = MsgBox("¿Desea eliminar el cliente '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
        If res = MsgBoxResult.Yes Then
            ' Doubles any single quote so the code stays inside the SQL string literal. For
            ' example, AB'C becomes AB''C.
            Dim codigo As String = txtCodigo.Text.Replace("'", "''")

            ModuloComun.EjecutaSQL("DELETE Clientes WHERE NCliente='" & codigo & "'")

            ModuloComun.EjecutaSQL("DELETE ContactosCliente WHERE NCliente='" & codigo & "'")

            ModuloComun.EjecutaSQL("DELETE CuentasBancarias WHERE NCliente='" & codigo & "'")

            ModuloComun.EjecutaSQL("DELETE MantenimientosClientes WHERE NCliente='" & codigo & "'")
            ModuloComun.EjecutaSQL("DELETE FROM DireccionesEntregaCliente WHERE NCliente='" & codigo & "'")
            ModuloComun.EjecutaSQL("DELETE FROM DescuentosClientes WHERE NCliente='" & codigo & "'")
            ModuloComun.EjecutaSQL("DELETE FROM DescuentosClientesManoObra WHERE NCliente='" & codigo & "'")
            ModuloComun.EjecutaSQL("DELETE FROM ExcepcionesCliente WHERE NCliente='" & codigo & "'")
            ModuloComun.EjecutaSQL("DELETE FROM OrdenesMantenimiento WHERE NCliente='" & codigo & "'")
            ModuloComun.EjecutaSQL("DELETE FROM ConceptosMantenimientos WHERE NCliente='" & codigo & "'")

            ' Once the record is gone, nothing is left to modify or delete, so both buttons are
            ' switched off before the screen is cleared.
            Bloquear(False)
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            Limpiar()
            CargarContactos("")
            CargarCuentasBancarias("")
            CargarDirecciones("")
        End If

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Buscar()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Imprimir()

    End Sub

    ''' <summary>
    ''' Listado de los clientes de alta que cumplen el filtro de dlgFiltroClientes, en vista previa.
    ''' </summary>
    Private Sub Imprimir()
        ' The filter dialog is modal and owned by this form. If it is closed without confirming
        ' (ok False), no query runs and no report is shown.
        Dim Filtro As New dlgFiltroClientes
        Dim Clientes As DataSet
        Dim Datos As New DatosImp2
        Filtro.Owner = Me
        Filtro.ShowDialog()
        If Not Filtro.ok Then Exit Sub

        ' Only customers not marked as removed (Baja null or 0) are listed. Filtro.filtro is
        ' appended straight after that condition, so it has to be a fragment that continues the
        ' WHERE clause, or an empty string for no extra filter.
        ConsultaSQL("SELECT * FROM Clientes WHERE (Baja IS NULL OR Baja=0)" & Filtro.filtro & " ORDER BY NCliente", Clientes)
        For Each Fila As DataRow In Clientes.Tables(0).Rows
            ' ExtraeCampo replaces null fields with "", so every report row has text in every
            ' column. The company name is repeated on each row.
            Datos.ListadoClientes.AddListadoClientesRow(ExtraeCampo(Fila("NCliente"), ""), ExtraeCampo(Fila("Nombre"), ""), ExtraeCampo(Fila("Direccion"), ""), _
                ExtraeCampo(Fila("CPostal"), ""), ExtraeCampo(Fila("Poblacion"), ""), ExtraeCampo(Fila("Provincia"), ""), ExtraeCampo(Fila("Telefono"), ""), _
                ExtraeCampo(Fila("Fax"), ""), ExtraeCampo(Fila("EMail"), ""), NombreEmpresa, ExtraeCampo(Fila("NIF"), ""))
        Next
        ' A single Condiciones row holds the filter description so the report can print which
        ' conditions were applied.
        Datos.Condiciones.AddCondicionesRow(Filtro.condiciones, "", "", "", "", "", "")

        ' The report is bound to the filled DatosImp2 dataset and shown modally in the preview
        ' form.
        Dim Listado As New ListadoClientes
        Listado.SetDataSource(Datos)
        Dim Visor As New frmImprimir
        Visor.Text = "Listado de clientes"
        Visor.Impresora.ReportSource = Listado
        Visor.ShowDialog()
    End Sub

    ''' <summary>
    ''' Maps function keys to toolbar actions: F2 new, F3 modify, F4 save, F5 delete, F6 search.
    ''' Each action runs only when its button is both enabled and visible, so shortcuts follow the
    ''' same state and permission rules as the buttons.
    ''' </summary>
    Private Sub frmClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim oButton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                oButton = btnNuevo
                If Not oButton Is Nothing Then
                    If oButton.Enabled And oButton.Visible Then Nuevo()
                End If
            Case Keys.F3
                oButton = btnModificar
                If Not oButton Is Nothing Then
                    If oButton.Enabled And oButton.Visible Then Modificar()
                End If
            ' Escape cancels while cancelling is possible. Otherwise it closes the form, but only
            ' if the close button is available.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    oButton = btnCancelar
                    If Not oButton Is Nothing Then
                        If oButton.Enabled And oButton.Visible Then Cancelar()
                    End If
                Else
                    oButton = btnCerrar
                    If Not oButton Is Nothing Then
                        If oButton.Enabled And oButton.Visible Then Close()
                    End If
                End If
            Case Keys.F4
                oButton = btnGuardar
                If Not oButton Is Nothing Then
                    If oButton.Enabled And oButton.Visible Then Guardar()
                End If
            Case Keys.F5
                oButton = btnEliminar
                If Not oButton Is Nothing Then
                    If oButton.Enabled And oButton.Visible Then Eliminar()
                End If
            Case Keys.F6
                oButton = btnBuscar
                If Not oButton Is Nothing Then
                    If oButton.Enabled And oButton.Visible Then Buscar()
                End If


            Case Keys.Enter
                ' Enter is left alone in txtObservaciones. In every other control it goes to
                ' SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub frmClientes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character 13 is the carriage return produced by Enter. It is marked as handled
        ' everywhere except in txtObservaciones, which matches the KeyDown handling.
        If e.KeyChar = Convert.ToChar(13) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Startup order: lock all fields and the maintenance panel, apply tab permissions, fill the
    ''' combos and set their defaults, then open the search. The combos must be filled before any
    ''' SelectedIndex is set, because index 0 has to exist.
    ''' </summary>
    Private Sub frmClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Habilitar(False)
        HabilitarMantenimiento(False)
        AplicarPermisos()

        If sincroTPV Then btnEnviarTPV.Visible = True

        ok = False

        CargarComboIVA()
        CargarComboDescuentos()
        CargarComboDescuentos2()
        CargarComboRetencion()
        cbMesNoPago.SelectedIndex = 0
        cbFormaPago.SelectedIndex = 0
        cbFacturacion.SelectedIndex = 0

        chPedSalida.Checked = True
        ' The day and the month are both 01, so these pickers start on the first day of the
        ' current year whichever day/month order the culture uses.
        dtInicioPedSalida.Value = "01/01/" & Now.Year
        chFechaAlbSalida.Checked = True
        dtInicioAlbSalida.Value = "01/01/" & Now.Year
        chFechaFraEmitida.Checked = True
        dtInicioFraEmitida.Value = "01/01/" & Now.Year
        dtArticulosInicio.Value = "01/01/" & Now.Year

        ' When the form is opened from an order, delivery note or invoice detail form, the
        ' automatic search is skipped. In every other case, including having no owner, Buscar runs
        ' at once.
        If Not Owner Is Nothing Then
            If Owner.Name <> "frmDetalleAlbaran" And Owner.Name <> "frmDetalleFactura" And Owner.Name <> "frmDetallePedido" Then Buscar()
        Else
            Buscar()
        End If


    End Sub

    ''' <summary>
    ''' The addresses tab is always hidden. Orders, delivery notes, invoices and tickets tabs are
    ''' shown only if ValidarPermiso grants the matching permission.
    ''' </summary>
    Sub AplicarPermisos()

        ModuloComun.MostrarOcultarTabPage(TabControl1, tpDirecciones, False)

        ModuloComun.MostrarOcultarTabPage(TabControl1, tpAlbaranes, ModuloComun.ValidarPermiso("ALBARANES CLIENTES", "", False))
        ModuloComun.MostrarOcultarTabPage(TabControl1, tpFacturas, ModuloComun.ValidarPermiso("FACTURAS CLIENTES", "", False))
        ModuloComun.MostrarOcultarTabPage(TabControl1, tpPedidos, ModuloComun.ValidarPermiso("PEDIDOS CLIENTE", "", False))
        ModuloComun.MostrarOcultarTabPage(TabControl1, tpTickets, ModuloComun.ValidarPermiso("GESTION TPV", "", False))

    End Sub

    ''' <summary>
    ''' Index 0 is the "&lt;NINGUNO&gt;" entry, and each group follows as "NGrupo - Nombre" in query
    ''' order, so combo index i matches row i-1 of the result.
    ''' </summary>
    Private Sub CargarComboDescuentos()
        Dim ds As DataSet

        cbGrupoDescuento.Items.Clear()
        cbGrupoDescuento.Items.Add("<NINGUNO>")

        ModuloComun.ConsultaSQL("SELECT * FROM GruposDescuentos", ds)

        For Each row As DataRow In ds.Tables(0).Rows
            cbGrupoDescuento.Items.Add(ModuloComun.ExtraeCampo(row("NGrupo"), "") + " - " + ModuloComun.ExtraeCampo(row("Nombre"), ""))
        Next

        cbGrupoDescuento.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Same layout as CargarComboDescuentos, but filled from the labour discount groups.
    ''' </summary>
    Private Sub CargarComboDescuentos2()
        Dim ds As DataSet

        cbGrupoDescuento2.Items.Clear()
        cbGrupoDescuento2.Items.Add("<NINGUNO>")

        ModuloComun.ConsultaSQL("SELECT * FROM GruposDescuentosManoObra", ds)

        For Each row As DataRow In ds.Tables(0).Rows
            cbGrupoDescuento2.Items.Add(ModuloComun.ExtraeCampo(row("NGrupo"), "") + " - " + ModuloComun.ExtraeCampo(row("Nombre"), ""))
        Next

        cbGrupoDescuento2.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Only direct children of gbDetalleMant are visited. Controls nested in panels or group boxes
    ''' inside it are not reached by the loop and need explicit lines, such as the ones for txtHoras
    ''' through numDias below.
    ''' </summary>
    Private Sub HabilitarMantenimiento(ByVal activo As Boolean)

        'Habilita o deshabilita los controles de la pestaña Mantenimiento en función del parámetro activo

        Dim tx1 As New TextBox
        Dim ch1 As New CheckBox
        Dim dt1 As New DateTimePicker
        Dim cb1 As New ComboBox
        Dim gb1 As New GroupBox
        Dim bt1 As New Button
        Dim rb1 As New RadioButton
        Dim nu1 As New NumericUpDown
        Dim dg1 As New DataGridView


        For Each ctrl As Control In gbDetalleMant.Controls
            ' Types are matched by comparing full type-name strings with those of throwaway
            ' instances. A subclass of a listed control has a different name and is skipped.
            Select Case ctrl.GetType.ToString
                Case tx1.GetType.ToString
                    tx1 = DirectCast(ctrl, TextBox) : tx1.ReadOnly = Not activo
                Case cb1.GetType.ToString
                    cb1 = DirectCast(ctrl, ComboBox) : cb1.Enabled = activo
                Case ch1.GetType.ToString
                    ch1 = DirectCast(ctrl, CheckBox) : ch1.Enabled = activo
                Case dt1.GetType.ToString
                    dt1 = DirectCast(ctrl, DateTimePicker) : dt1.Enabled = activo
                Case bt1.GetType.ToString
                    bt1 = DirectCast(ctrl, Button) : bt1.Enabled = activo
                Case rb1.GetType.ToString
                    rb1 = DirectCast(ctrl, RadioButton) : rb1.Enabled = activo
                Case nu1.GetType.ToString
                    nu1 = DirectCast(ctrl, NumericUpDown) : nu1.Enabled = activo
                Case dg1.GetType.ToString
                    dg1 = DirectCast(ctrl, DataGridView) : dg1.ReadOnly = Not activo
            End Select
        Next

        ' While a maintenance entry is being edited the main toolbar is disabled, so the
        ' maintenance save and cancel buttons are the only way out of that mode.
        ToolStrip1.Enabled = Not activo

        btnGuardarDatos.Enabled = activo
        btnCancelarDatos.Enabled = activo

        txtHoras.ReadOnly = Not activo
        txtPrecioHora.ReadOnly = Not activo
        txtHorasAcum.ReadOnly = Not activo
        numDias.ReadOnly = Not activo

        ' In this billing mode the compensable and fixed-fee options are forced off, Pack is
        ' selected, and the accumulated-hours and notice controls are hidden. Any other mode
        ' re-enables and shows them, but does not restore their checked state.
        If cbFacturacion.SelectedIndex = 5 Then 'si es a cero no hay configuracion
            chCompensable.Checked = False : chCompensable.Enabled = False
            rbPack.Checked = True : rbCuotaFija.Enabled = False

            Label51.Visible = False : txtHorasAcum.Visible = False : chAvisar.Checked = False : chAvisar.Visible = False : pAviso.Visible = False
        Else
            chCompensable.Enabled = True : rbCuotaFija.Enabled = True
            Label51.Visible = True : txtHorasAcum.Visible = True : chAvisar.Visible = True : pAviso.Visible = True
        End If

    End Sub

    Private Sub Habilitar(ByVal activo As Boolean)

        'Bloquea o desbloquea todos los campos de la hoja en función del parámetro activo

        Dim tx1 As New TextBox
        Dim ch1 As New CheckBox
        Dim dt1 As New DateTimePicker
        Dim cb1 As New ComboBox
        Dim gb1 As New GroupBox
        Dim bt1 As New Button
        Dim rb1 As New RadioButton

        ' The previous/next buttons are only touched when a customer code is loaded. With an empty
        ' code they keep their current state.
        If txtCodigo.Text <> "" Then
            btnAnterior.Enabled = Not activo
            btnSiguiente.Enabled = Not activo
        End If
        txtCodigo.ReadOnly = Not activo

        ' Goes through every tab page except the orders, invoices, delivery notes and repairs
        ' pages, and only through GroupBox controls placed directly on those pages. Inside each
        ' group box only direct children of the listed types are switched, and the same type-name
        ' comparison as in HabilitarMantenimiento is used.
        For Each tp As TabPage In TabControl1.Controls
            If tp.Name <> "tpPedidos" And tp.Name <> "tpFacturas" And tp.Name <> "tpAlbaranes" And tp.Name <> "tpReparaciones" Then
                For Each ctrl As Control In tp.Controls
                    If ctrl.GetType.ToString = gb1.GetType.ToString Then
                        gb1 = DirectCast(ctrl, GroupBox)
                        For Each ctrlGB As Control In gb1.Controls
                            Select Case ctrlGB.GetType.ToString
                                Case tx1.GetType.ToString
                                    tx1 = DirectCast(ctrlGB, TextBox) : tx1.ReadOnly = Not activo
                                Case cb1.GetType.ToString
                                    cb1 = DirectCast(ctrlGB, ComboBox) : cb1.Enabled = activo
                                Case ch1.GetType.ToString
                                    ch1 = DirectCast(ctrlGB, CheckBox) : ch1.Enabled = activo
                                Case dt1.GetType.ToString
                                    dt1 = DirectCast(ctrlGB, DateTimePicker) : dt1.Enabled = activo
                                Case bt1.GetType.ToString
                                    bt1 = DirectCast(ctrlGB, Button) : bt1.Enabled = activo
                                Case rb1.GetType.ToString
                                    rb1 = DirectCast(ctrlGB, RadioButton) : rb1.Enabled = activo
                            End Select
                        Next
                    End If
                Next
            End If
        Next

        Panel3.Enabled = activo

        ' Maintenance locking is driven with the opposite flag, so enabling the general fields
        ' unlocks the maintenance data too.
        BloquearMant(Not activo)

    End Sub


End Class
