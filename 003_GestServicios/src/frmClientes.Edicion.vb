' Edits a client record on a form that switches between browsing and editing by enabling and
' disabling its toolbar buttons. Nuevo and Modificar both enter edit mode through Bloquear,
' Habilitar and HabilitarMantenimiento. Nuevo also resets every field with Limpiar, proposes the
' next six-digit client code and reloads the related lists for a client that has no code saved
' yet. Modificar keeps the loaded data and locks the code. The Modificado flag records which of
' the two paths started the edit. Saving is refused while the maintenance sub-editor still has
' unsaved data.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents lbNCliente As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents cbRetencion As System.Windows.Forms.ComboBox
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodNorma As System.Windows.Forms.TextBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents cbTipoIVA As System.Windows.Forms.ComboBox
    Friend WithEvents dtFechaAlta As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents txtCodContable As System.Windows.Forms.TextBox
    Friend WithEvents txtNIF As System.Windows.Forms.TextBox
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents txtPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtCPostal As System.Windows.Forms.TextBox
    Friend WithEvents TablaMantenimientos As System.Windows.Forms.ListView
    Friend WithEvents dgOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents dgConceptos As System.Windows.Forms.DataGridView
    Friend WithEvents lbNMantenimiento As System.Windows.Forms.Label
    Friend WithEvents txtNombreMant As System.Windows.Forms.TextBox
    Friend WithEvents cbFacturacion As System.Windows.Forms.ComboBox
    Friend WithEvents chActivo As System.Windows.Forms.CheckBox
    Friend WithEvents dtInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbCuotaFija As System.Windows.Forms.RadioButton
    Friend WithEvents txtHoras As System.Windows.Forms.TextBox
    Friend WithEvents chCompensable As System.Windows.Forms.CheckBox
    Friend WithEvents txtPrecioHora As System.Windows.Forms.TextBox
    Friend WithEvents txtHorasAcum As System.Windows.Forms.TextBox
    Friend WithEvents btnGuardarDatos As System.Windows.Forms.ToolStripButton
    Friend WithEvents chOcultarImp As System.Windows.Forms.CheckBox
    Friend WithEvents BarraSeguimiento As System.Windows.Forms.ToolStrip
    Friend WithEvents btnRenovar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMailing As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbTotalTickets As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents chControlarRiesgo As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader80 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnPredeterminar As System.Windows.Forms.Button
    Friend WithEvents btnImportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tpReparaciones As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents chFechaRep As System.Windows.Forms.CheckBox
    Friend WithEvents panelFiltroReparacion As System.Windows.Forms.Panel
    Friend WithEvents dtInicioRep As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFinRep As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TablaRep As System.Windows.Forms.ListView
    Friend WithEvents cValidado As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNReparacion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader81 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader82 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader84 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader85 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader86 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader87 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtCuentaDev As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label

    ''' <summary>
    ''' Set to False by Nuevo and True by Modificar, so it tells whether the record being edited is
    ''' new or already existed.
    ''' </summary>
    Private Modificado As Boolean

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
        BarraSeguimiento.Visible = False  'Para que no me permita crear recordatorios en MODO NUEVO
    End Sub

    Private Sub Nuevo()
        ' The demo limit counts the rows in Clientes before anything changes. With four clients
        ' the count is 4, the message is shown and the form stays in its previous state.
        If VersionDemostrativa Then
            Dim Ds As New DataSet
            ConsultaSQL("Select Count(*) From Clientes", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), 0) >= 4 Then
                    MsgBox("En la versión demo no es posible guardar mas de cuatro clientes.", vbInformation)
                    Exit Sub
                End If
            End If
        End If

        ' The order matters. Limpiar blanks txtCodigo, so the new code must be assigned after it,
        ' or the proposed code would be wiped.
        Bloquear(True)
        Habilitar(True)
        HabilitarMantenimiento(False)
        Limpiar()
        txtCodigo.Text = AsignarCodigo()

        txtCodContable.Text = ""
        txtCuentaDev.Text = ""

        ' The code can be typed only for a new client. Modificar sets this back to read-only so an
        ' existing record keeps its key.
        txtCodigo.ReadOnly = False
        Modificado = False
        txtNIF.Focus()
        CargarContactos("")
        CargarCuentasBancarias("")
        CargarDescuentos("")
        CargarExcepciones("")
        CargarSeguimiento(0)
    End Sub

    ''' <summary>
    ''' Proposes the next client number as the highest NCliente plus one, padded to six digits. For
    ''' example, a maximum of "000042" adds to 43 and is formatted as "000043". When the query
    ''' yields no value, as on an empty table, it starts at "000001". Format only pads, so a maximum
    ''' of 999999 gives the seven-digit "1000000".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Ds As DataSet

        ConsultaSQL("SELECT MAX(NCliente) as Maximo FROM Clientes", Ds)

        If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") = "" Then
            AsignarCodigo = "000001"
        Else
            AsignarCodigo = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") + 1, "000000")
        End If
    End Function

    ''' <summary>
    ''' Works like AsignarCodigo but on the last six characters of CodContable, so a prefix before
    ''' them is ignored. For example, "430000015" gives "000015", and the next value is "000016".
    ''' MAX here compares strings, which orders correctly only while those six characters are
    ''' zero-padded digits.
    ''' </summary>
    Private Function AsignarCodigoContable() As String
        Dim Ds As DataSet

        ConsultaSQL("SELECT MAX(RIGHT(CodContable, 6)) AS Maximo FROM Clientes", Ds)

        If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") = "" Then
            AsignarCodigoContable = "000001"
        Else
            AsignarCodigoContable = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "") + 1, "000000")
        End If
    End Function

    ''' <summary>
    ''' Passing True puts the toolbar in edit mode: only Guardar and Cancelar stay usable, so the
    ''' user cannot close, search, delete or start another record mid-edit. Passing False reverses
    ''' every button.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnBuscar.Enabled = Not activo
        btnEnviarTPV.Enabled = Not activo
        btnEliminar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Resets to defaults, not just to blanks. Some checkboxes end up checked, the dates are set to
    ''' today, the payment label shows "&lt;NINGUNA&gt;" and the discount field shows 0. Each combo
    ''' box is set to index 0, so each must already hold at least one item or the assignment throws.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtNomComercial.Text = ""
        lbNCliente.Text = ""
        lbCliente.Text = ""
        txtNIF.Text = ""
        txtDireccion.Text = ""
        txtCPostal.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""
        txtTelefono.Text = ""
        txtTelefono2.Text = ""
        txtFax.Text = ""
        txtEMail.Text = ""
        txtWeb.Text = ""
        chOcultarImp.Checked = True
        dtFechaBaja.Value = Date.Today
        dtFechaBaja.Checked = False

        txtNIF.Text = ""
        txtDto.Text = 0
        txtCodContable.Text = ""
        txtCuentaDev.Text = ""
        cbTipoIVA.SelectedIndex = 0
        cbRetencion.SelectedIndex = 0
        dtFechaAlta.Value = Date.Today
        cbFormaPago.SelectedIndex = 0
        lbNFPago.Text = ""
        lbFPago.Text = "<NINGUNA>"
        txtCodNorma.Text = ""
        txtDiaPago1.Text = ""
        txtDiaPago2.Text = ""
        txtDiaPago3.Text = ""
        cbMesNoPago.SelectedIndex = 0
        txtRiesgoMaximo.Text = ""
        chValorados.Checked = True
        opPVP.Checked = True
        txtObservaciones.Text = ""
        txtObservacionesAlbaranes.Text = ""
        txtObservacionesFacturas.Text = ""
        chMostrarObservacionesAlbaranes.Checked = False
        chMostrarObservacionesFacturas.Checked = False

        ' The maintenance data is cleared both in the dataset tables and in the list view.
        ' LimpiarMantenimiento then resets the maintenance detail panel, so no contract of the
        ' previous client remains visible or stored.
        dsMant.MantenimientosClientes.Rows.Clear()
        dsMant.OrdenesMantenimiento.Rows.Clear()
        dsMant.Conceptos.Rows.Clear()
        TablaMantenimientos.Items.Clear()
        LimpiarMantenimiento()

        TablaPedSalida.Items.Clear()
        TablaAlbSalida.Items.Clear()
        TablaFraEmitida.Items.Clear()
        TablaDescuentos.Items.Clear()
        TablaDescuentos2.Items.Clear()
    End Sub

    ''' <summary>
    ''' Resets the maintenance detail panel to the defaults for a new contract: fixed fee, active,
    ''' not compensable, and no warning. It is also called by Limpiar.
    ''' </summary>
    Private Sub LimpiarMantenimiento()
        dgOrdenes.Rows.Clear()
        dgConceptos.Rows.Clear()
        lbNMantenimiento.Text = ""
        dtInicio.Tag = Nothing
        ' Assigns a short date string that is converted back to a date in the current culture,
        ' which gives today at midnight.
        dtInicio.Value = Now.ToShortDateString
        rbCuotaFija.Checked = True
        txtNombreMant.Text = ""
        txtPrecioHora.Text = ""
        cbFacturacion.SelectedIndex = 0
        chAvisar.Checked = False
        ' Setting 1 requires the control's Minimum to be at most 1, or the assignment throws.
        numDias.Value = 1
        chActivo.Checked = True
        txtHoras.Text = ""
        txtHorasAcum.Text = ""
        chCompensable.Checked = False
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    ''' <summary>
    ''' Enters edit mode without clearing fields, so the data already loaded becomes editable in
    ''' place. Unlike Nuevo it does not check the demo limit, since no client is added.
    ''' </summary>
    Private Sub Modificar()
        Bloquear(True)
        Habilitar(True)
        HabilitarMantenimiento(False)
        Modificado = True
        txtCodigo.ReadOnly = True
        txtNIF.Focus()
    End Sub

    ''' <summary>
    ''' An enabled btnGuardarDatos means a maintenance contract is still being edited. Guardar is
    ''' not called until that edit is finished, so the client is not saved while the contract is
    ''' pending.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If btnGuardarDatos.Enabled Then
            MsgBox("Esta editando un mantenimiento, termine esto primero para seguir guardando.", vbInformation)
        Else
            Guardar()
        End If
    End Sub

End Class
