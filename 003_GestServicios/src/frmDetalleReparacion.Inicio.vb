' Drives the repair-order detail form: loading a record, starting a new one, clearing fields,
' cancelling edits and switching between browsing and editing. Load sets up both grids, fills the
' series and VAT combos, loads the record through CargarAlbaran and leaves the form in browse
' mode. An empty NReparacion makes Load start a new record through Nuevo, which clears the form
' with Limpiar and numbers it with AsignarCodigoAlbaran. Habilitar switches the data-entry
' controls and Bloquear switches the toolbar buttons, so the two are called together whenever the
' mode changes.
Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On Yes, clears and reloads the record and returns to browse mode; for a never-saved record,
    ''' the buttons that need an existing repair stay disabled, and Lock is left True.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBox("¿Desea descartar los cambios realizados en la reparación?", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical + _
                  MsgBoxStyle.Question) = MsgBoxResult.Yes Then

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

    Private Sub frmDetalleAlbaran_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Cleared on every resize, so the title-bar buttons stay hidden whatever size change
        ' occurs.
        ControlBox = False
    End Sub

    Private Sub frmDetalleAlbaran_Load(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles MyBase.Load

        txtFoco.Focus()
        ' Bloq stays True for the whole load and is cleared only at its end.
        Bloq = True
        Editar = False

        dgMateriales.Columns(cCantidadMaterial.Name).Width = 50
        dgMateriales.Columns(cReferenciaMaterial.Name).Width = 120
        dgMateriales.Columns(cConceptoMaterial.Name).Width = 465
        dgMateriales.Columns(cDtoMaterial.Name).Visible = False
        dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
        dgMateriales.Columns(cImporteMaterial.Name).Visible = False
        dgMateriales.Columns(cFacturarMaterial.Name).Width = 40

        dgTrabajos.Columns(cCantidadTrabajo.Name).Width = 70
        dgTrabajos.Columns(cRefTrabajo.Name).Width = 70
        dgTrabajos.Columns(cConceptoTrabajo.Name).Width = 660
        dgTrabajos.Columns(cDtoTrabajo.Name).Visible = False
        dgTrabajos.Columns(cPrecioTrabajo.Name).Visible = False
        dgTrabajos.Columns(cImporteTrabajo.Name).Visible = False
        dgTrabajos.Columns(cTipoTrabajo.Name).Width = 55
        ' Moves the type column to display position 7 without changing its index in the Columns
        ' collection.
        dgTrabajos.Columns(cTipoTrabajo.Name).DisplayIndex = 7
        dgTrabajos.Columns(cFacturarTrabajo.Name).Width = 50

        lbTotal.Text = "0,00"
        CargarCombos()
        CargarAlbaran(sender, e)

        ' Browse mode is set before the Facturado and Archivado checks, so Bloquear cannot
        ' re-enable the buttons those checks disable.
        Bloquear(False)
        Habilitar(False)

        If Facturado Then btnModificar.Enabled = False

        If NReparacion = "" Then 'Nuevo albaran
            ' Nuevo empties the client fields through Limpiar, so NCliente and Cliente are written
            ' back after it.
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

    Private Sub CargarCombos()
        Dim datos As DataSet
        Dim campos As DataRow

        'Estado
        cbConfirmado.SelectedIndex = 0

        'Series
        ConsultaSQL("SELECT * FROM SeriesReparaciones ORDER BY Serie", datos)
        For Each campos In datos.Tables(0).Rows
            cbSerie.Items.Add(campos("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

        'Tipo IVA
        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", datos)
        ' "<NINGUNO>" takes index 0, so the VAT combo never ends up empty and starts on that
        ' entry.
        cbTipoIVA.Items.Add("<NINGUNO>")
        For Each campos In datos.Tables(0).Rows
            cbTipoIVA.Items.Add(campos("Nombre"))
        Next
        If cbTipoIVA.Items.Count > 0 Then cbTipoIVA.SelectedIndex = 0

    End Sub

    Private Sub Nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim datos As DataSet

        ' In demo mode creation is refused once Reparaciones holds four or more rows, counted over
        ' the whole table.
        If VersionDemostrativa Then
            datos = New DataSet
            ConsultaSQL("Select Count(*) From Reparaciones", datos)
            If datos.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(datos.Tables(0).Rows(0).Item(0), 0) >= 4 Then
                    MsgBox("En la versión demo no es posible crear mas un cuatro reparaciones.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Editar = False
        ' Lock is raised while the form is reset and lowered only at the end.
        Lock = True
        Habilitar(True)
        Bloquear(True)
        ' Set before AsignarCodigoAlbaran runs, so a fresh number is generated instead of keeping
        ' the edited record's number.
        NuevoAlbaran = True
        dpFecha.Value = Now.Date
        lbTotalMateriales.Text = "0,00"
        lbTotalOperarios.Text = "0,00"
        lbTotal.Text = "0,00"
        Validado = False
        cbSerie.Enabled = True
        NReparacion = ""
        Limpiar(sender, e)
        ' Limpiar unchecks chValorado, so it is re-checked here.
        chValorado.Checked = True
        ' Filled after Limpiar, which empties lbNAlbaran.
        lbNAlbaran.Text = AsignarCodigoAlbaran()
        txtNCliente.Focus()
        dgMateriales.Rows.Clear()
        dgTrabajos.Rows.Clear()
        Lock = False
    End Sub

    Private Sub Limpiar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Pending cell edits are committed before the fields are reset; the closing CargarAlbaran
        ' then reloads the form from the cleared state.
        dgMateriales.EndEdit()
        dgTrabajos.EndEdit()
        txtNCliente.Text = ""
        txtCliente.Text = ""
        lbNAlbaran.Text = ""
        txtObservaciones.Text = ""
        txtDescripcion.Text = ""
        txtDescripcionST.Text = ""
        txtNombreC.Text = ""
        txtTelefono.Text = ""
        txtRMA.Text = ""
        txtNProveedor.Text = ""
        lblNombre.Text = ""
        chPedirConfirmacion.Checked = False
        cbConfirmado.SelectedIndex = 0
        lbNPresupuesto.Text = ""
        lbPresupuesto.Text = ""
        dpFecha.Value = Now.Date.ToShortDateString
        dtFechaFin.Value = Now.Date.ToShortDateString
        dtFechaFin.Checked = False
        dtFechaEnvio.Value = Now.Date.ToShortDateString
        dtFechaEnvio.Checked = False
        dtFechaRecepcion.Value = Now.Date.ToShortDateString
        dtFechaRecepcion.Checked = False
        Estado = "PENDIENTE"
        chObservaciones.Checked = False
        chValorado.Checked = False
        CargarAlbaran(sender, e)
    End Sub

    Private Function AsignarCodigoAlbaran() As String
        Dim datos As DataSet

        'Si modificamos un albaran, dejamos su numeracion original
        If Not NuevoAlbaran Then
            ' When editing and the series is unchanged, returns the existing number without its
            ' one-character series prefix.
            If Mid(NReparacion, 1, 1) = cbSerie.Text Then
                Return Mid(NReparacion, 2, 6)
            End If
        End If


        'Capturamos su ultimo numero, y en funcion de él asignamos el siguiente
        ConsultaSQL("SELECT MAX(NReparacion) as Maximo FROM Reparaciones WHERE NReparacion LIKE '" & Replace(cbSerie.Text, "'", "''") & Mid(Year(System.DateTime.Now), 3, 4) & "%'", datos)
        If ExtraeCampo(datos.Tables(0).Rows(0).Item(0), "") = "" Then Return (Mid(Year(System.DateTime.Now), 3, 4)) & "0001"
        ' Characters 4 to 7 of the maximum are the counter: for series A and a year ending in YY,
        ' a maximum of AYY0007 gives 7 + 1 and returns YY0008, without the series letter.
        Return (Mid(Year(System.DateTime.Now), 3, 4)) & (Format(CDbl(Mid(ExtraeCampo(datos.Tables(0).Rows(0).Item(0), ""), 4, 4)) + 1, "0000"))
    End Function

    Private Sub Habilitar(ByVal activo As Boolean)

        GroupBox1.Enabled = activo
        ' GroupBox2 stays enabled in both modes, and btnValidar is available only outside editing.
        GroupBox2.Enabled = True
        GroupBox3.Enabled = activo
        btnValidar.Enabled = Not activo
        gbServicioTecnico.Enabled = activo
        btnBuscarArticulos1.Enabled = activo
        btnBuscarArticulos2.Enabled = activo
        btnAñadirLinea1.Enabled = activo
        btnAñadirLinea2.Enabled = activo
        btnEliminarLinea1.Enabled = activo
        btnEliminarLinea2.Enabled = activo
        Panel3.Enabled = activo
        ' Both grids become read-only whenever editing is switched off.
        dgMateriales.ReadOnly = Not activo
        dgTrabajos.ReadOnly = Not activo

    End Sub

    Private Sub Bloquear(ByVal activo As Boolean)

        ' True means an editing session: Save and Cancel are enabled while New, Modify, Close,
        ' Print and the delivery-notes button are disabled.
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
        btnAlbaranes.Enabled = Not activo
    End Sub


End Class
