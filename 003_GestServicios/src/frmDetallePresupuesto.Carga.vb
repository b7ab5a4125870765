' Loads a budget (presupuesto) into the detail form and switches the form between viewing and
' editing. On load, the form is configured, predefined clauses and combos are filled, and
' CargarPresupuesto reads the material lines, work lines, clauses, header and linked order for
' NPresupuesto into grids and labels, then recalculates totals. When NPresupuesto is empty, a new
' budget is started for the customer in NCliente. Modificar and Duplicar raise Lock and open the
' controls for editing, and Cancelar discards edits by reloading the stored budget. ConsultaSQL
' fills data sets from queries, and ExtraeCampo is given each field together with a fallback
' value.
Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

    Private Sub CargarDatosCliente()
        ' With an empty code box nothing is queried and both text boxes keep their current
        ' contents.
        If txtNCliente.Text <> "" Then

            Dim Datos As New DataSet
            ' The code is matched with LIKE '%…%', so a partial code is enough. An exact code
            ' wins, otherwise the lowest matching NCliente, and the box is then overwritten with
            ' that customer's full code. Single quotes are doubled to keep the text inside the SQL
            ' literal.
            Datos.Tables.Add(ConsultaSQLParametros("SELECT NCliente as Codigo, Clientes.Nombre,DtoProntoPago, TiposIVA.Nombre AS NombreIVA,AlbaranValorado,PVP FROM Clientes LEFT OUTER JOIN TiposIVA ON Clientes.NIVA = TiposIVA.NIVA WHERE  (Baja=0 OR Baja IS NULL) AND  NCliente  like '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "%' order by CASE WHEN NCliente = @p0 THEN 0 ELSE 1 END, NCliente", Trim(txtNCliente.Text)))

            If Datos.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Codigo"), "")
                txtCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")

                ' The valued flag follows the customer's AlbaranValorado field. opPVP is only
                ' forced on when the budget is valued and the customer's PVP flag is true;
                ' otherwise the price option is left as it was.
                chValorado.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("AlbaranValorado"), False)
                If chValorado.Checked Then
                    If ExtraeCampo(Datos.Tables(0).Rows(0)("PVP"), False) Then opPVP.Checked = True
                End If
            Else
                ' With no match, both boxes are cleared and focus goes back to the code box so the
                ' user can type again.
                txtNCliente.Text = ""
                txtCliente.Text = ""
                txtNCliente.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the name of the first VAT type flagged Predefinido='1'. If there is none it returns
    ''' "&lt;NINGUNO&gt;", the same placeholder CargarPresupuesto writes into cbTipoIVA when a
    ''' budget has no VAT type.
    ''' </summary>
    Private Function CargarIVADefecto()
        Dim Datos As DataSet

        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido='1'", Datos)

        If Datos.Tables(0).Rows.Count > 0 Then
            Return (Datos.Tables(0).Rows(0)("Nombre"))
        Else
            Return ("<NINGUNO>")
        End If

    End Function

    Public Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Lock is raised before the controls are switched into edit mode.
        Lock = True

        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()

        ' False marks an edit of the stored budget, unlike Duplicar, which sets True; Cancelar
        ' reads this flag.
        NuevoAlbaran = False

        ' With no current cell in the materials grid there is no cell to open for editing.
        If dgMateriales.CurrentCell Is Nothing Then
            Exit Sub
        End If

        ' Selects the first cell of the first row and opens it for editing; BeginEdit(False) does
        ' not select the cell's whole text.
        If dgMateriales.Rows.Count > 0 Then
            dgMateriales.Item(0, 0).Selected = True
            dgMateriales.BeginEdit(False)
        End If

        Lock = False

    End Sub


    Public Sub Duplicar()
        If Not (MsgBox("¿Desea duplicar el presupuesto actual?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then Exit Sub

        Lock = True

        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()

        ' The header and lines already on screen are kept, and only the code label gets a fresh
        ' number, so the copy carries all shown data under a new code.
        lbCodigo.Text = AsignarCodigoPresupuesto()

        NuevoAlbaran = True

        If dgMateriales.CurrentCell Is Nothing Then
            Exit Sub
        End If

        If dgMateriales.Rows.Count > 0 Then
            dgMateriales.Item(0, 0).Selected = True
            dgMateriales.BeginEdit(False)
        End If

        Lock = False

    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox("¿Desea descartar los cambios realizados en el Presupuesto?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then

            ' The order is clear, disable, lock, then reload the stored record for NPresupuesto,
            ' so the form shows what is in the database. For a budget never saved no header row is
            ' found, and the buttons that need an existing budget are turned off below.
            Limpiar(sender, e)
            Habilitar(False)
            Bloquear(False)

            CargarPresupuesto()

            If NuevoAlbaran Then
                btnModificar.Enabled = False
                btnDuplicar.Enabled = False
                ulos.Enabled = False
                frEstado.Enabled = False
            End If

            Lock = True

        End If

    End Sub

    Private Sub frmDetalleAlbaran_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize.
        Me.ControlBox = False
    End Sub
    Private Sub CargarConfiguracion()
        If moduloOrdenes Then
            frOrden.Visible = True
        Else
            frOrden.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' True opens the partida panels and grids for editing and enables save and cancel, while
    ''' disabling partida selection, add, remove and modify, so the user cannot change partida
    ''' mid-edit. False does the reverse.
    ''' </summary>
    Private Sub HabilitarDatosPartida(ByVal Activo As Boolean)
        Panel21.Enabled = Activo
        Panel23.Enabled = Activo
        dgTrabajos2.ReadOnly = Not Activo
        dgMateriales2.ReadOnly = Not Activo

        cbPartidas.Enabled = Not Activo
        btnAgregarPartida.Enabled = Not Activo
        btnEliminarPartida.Enabled = Not Activo
        btnModificarPartida.Enabled = Not Activo

        btnGuardarDatos.Enabled = Activo
        btnCancelarDatos.Enabled = Activo
        btnModificarDatos.Enabled = Not Activo
    End Sub
    ''' <summary>
    ''' The menu always starts with the fixed "Guardar Actual" item and a separator, followed by one
    ''' item per predefined clause in the order the query returns them.
    ''' </summary>
    Private Sub CargaClausulas()
        Dim Clausulas As DataSet

        ConsultaSQL("SELECT Clausula FROM ClausulasPredefinidas ", Clausulas)
        mClausulas.Items.Clear()

        mClausulas.Items.Add("Guardar Actual")
        Dim r As DataRow
        Dim separador As New ToolStripSeparator
        mClausulas.Items.Add(separador)
        For Each r In Clausulas.Tables(0).Rows
            mClausulas.Items.Add(ExtraeCampo(r.Item("Clausula"), ""))
        Next
    End Sub
    Private Sub frmDetalleAlbaran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracion()
        CargaClausulas()
        txtFoco.Focus()

        ' Bloq stays True for the whole load and is cleared at the end.
        Bloq = True
        Editar = False
        HabilitarDatosPartida(False)

        dgMateriales.Columns(cCantidadMaterial.Name).Width = 55
        dgMateriales.Columns(cReferenciaMaterial.Name).Width = 80
        dgMateriales.Columns(cConceptoMaterial.Name).Width = 435
        ' The discount, price and amount columns of the main materials grid are hidden, but
        ' CargarPresupuesto still fills them.
        dgMateriales.Columns(cDtoMaterial.Name).Visible = False
        dgMateriales.Columns(cPrecioMaterial.Name).Visible = False
        dgMateriales.Columns(cImporteMaterial.Name).Visible = False
        dgMateriales.Columns(cPrecioNetoMaterial.Name).Visible = False
        dgMateriales.Columns(cImporteNetoMaterial.Name).Visible = False

        dgMateriales2.Columns(cCantidadMaterial2.Name).Width = 55
        dgMateriales2.Columns(cReferenciaMaterial2.Name).Width = 80
        dgMateriales2.Columns(cConceptoMaterial2.Name).Width = 435


        ' The reply date defaults to now but unchecked, meaning no reply date until the user ticks
        ' it or the stored budget has one.
        dtFechaRespuesta.Value = Now
        dtFechaRespuesta.Checked = False

        lbBaseImponible.Text = "0,00"

        ' Combos are filled before the budget is loaded, and the budget's VAT type name is then
        ' written into cbTipoIVA.
        CargarCombos()

        CargarPresupuesto()

        ' After loading, the form is left in view mode with editing switched off.
        Bloquear(False)
        Habilitar(False)

        Dim Datos As DataSet

        If Facturado Then
            btnModificar.Enabled = False
        End If

        ' An empty budget number means a new budget. CargarPresupuesto found no header, so the
        ' customer passed in NCliente is used.
        If NPresupuesto = "" Then

            If Not NCliente = "" Then
                ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", Datos)
                ' When the customer exists, its stored name replaces the Cliente value passed in.
                If Datos.Tables(0).Rows.Count > 0 Then Cliente = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "")

            End If
            If Not ValoracionAlbaranVenta Then GroupBox4.Visible = False

            ' CargarDatosCliente may widen a partial code to the full one and fill the name.
            ' Cliente is then written back over txtCliente, so the name from the lookup above, or
            ' the passed-in one, wins. With an empty NCliente, CargarDatosCliente does nothing.
            Nuevo(sender, e)
            txtNCliente.Text = NCliente
            CargarDatosCliente()
            txtCliente.Text = Cliente

        End If

        ' An archived budget cannot be modified, and no new one can be started from this form;
        ' this runs after the new-budget path.
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If

        Bloq = False

    End Sub

    ''' <summary>
    ''' Fills the form in this order: material lines, work lines, clauses, header, linked order,
    ''' documents and partidas, then delivery option, totals and valuation. The same NPresupuesto
    ''' filters every query.
    ''' </summary>
    Private Sub CargarPresupuesto()
        Dim Datos As New DataSet
        Dim Datos3 As New DataSet
        Dim TipoEnvio As Integer

        Dim DatosMateriales As DataSet
        ' Lines are ordered by NConcepto, so the grid shows them in their stored order.
        ConsultaSQL("SELECT Cantidad,Abono,Referencia,NArticulo,Concepto,Descripcion,Dto,Precio,Importe,Neto,ImporteNeto FROM DetallePresupuesto WHERE NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "' ORDER BY NConcepto", DatosMateriales)

        Dim Fila As DataRow

        dgMateriales.Rows.Clear()
        For Each Fila In DatosMateriales.Tables(0).Rows
            Dim nFila As Integer = dgMateriales.Rows.Add()
            dgMateriales.Rows(nFila).Cells(cCantidadMaterial.Name).Value = ExtraeCampo(Fila("Cantidad"), "")
            dgMateriales.Rows(nFila).Cells(cAbonoMaterial.Name).Value = ExtraeCampo(Fila("Abono"), "")
            dgMateriales.Rows(nFila).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(Fila("Referencia"), "")
            dgMateriales.Rows(nFila).Cells(cNArticulo.Name).Value = ExtraeCampo(Fila("NArticulo"), "")
            dgMateriales.Rows(nFila).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(Fila("Concepto"), "")
            dgMateriales.Rows(nFila).Cells(cDtoMaterial.Name).Value = ExtraeCampo(Fila("Dto"), "")
            ' Prices use four decimals and amounts two, but the net amount here uses four, while
            ' the work grid uses two.
            dgMateriales.Rows(nFila).Cells(cPrecioMaterial.Name).Value = Format(ExtraeCampo(Fila("Precio"), 0), "0.0000")
            dgMateriales.Rows(nFila).Cells(cImporteMaterial.Name).Value = Format(ExtraeCampo(Fila("Importe"), 0), "0.00")
            dgMateriales.Rows(nFila).Cells(cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(Fila("Neto"), 0), "0.0000")
            dgMateriales.Rows(nFila).Cells(cImporteNetoMaterial.Name).Value = Format(ExtraeCampo(Fila("ImporteNeto"), 0), "0.0000")

            dgMateriales.Rows(nFila).Cells(cDescripcionMaterial.Name).Value = ExtraeCampo(Fila("Descripcion"), "")

            Dim Descripcion As String = ExtraeCampo(Fila("Descripcion"), "")
            Dim Referencia As String = ExtraeCampo(Fila("Referencia"), "")

            ' The four-decimal string is converted back to Double and then shown with group
            ' separators. For example, 1234.56789 becomes 1234.5679 and appears with a thousands
            ' separator in the tooltip.
            Dim Precio As Double = Format(ExtraeCampo(Fila("Precio"), 0), "0.0000")
            Dim Tip As String = "Cod. Comercial:" & vbCrLf & Referencia & vbCrLf & vbCrLf & "Descripcion:" & vbCrLf & Descripcion & vbCrLf & vbCrLf & "PVP: " & Format(Precio, "#,##0.0000")

            ' The same tooltip is set on both the reference cell and the concept cell.
            dgMateriales.Item(cReferenciaMaterial.Name, nFila).ToolTipText = Tip
            dgMateriales.Item(cConceptoMaterial.Name, nFila).ToolTipText = Tip
        Next

        Dim DatosTrabajos As DataSet
        ConsultaSQL("SELECT Cantidad,Referencia,Operario,Precio,Importe,Neto,ImporteNeto FROM DetallePresupuesto2 WHERE NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "' ORDER BY NConcepto", DatosTrabajos)

        dgTrabajos.Rows.Clear()
        For Each Fila In DatosTrabajos.Tables(0).Rows
            Dim nFila As Integer = dgTrabajos.Rows.Add()
            dgTrabajos.Rows(nFila).Cells(cCantidadTrabajo.Name).Value = ExtraeCampo(Fila("Cantidad"), "")
            dgTrabajos.Rows(nFila).Cells(cRefTrabajo.Name).Value = ExtraeCampo(Fila("Referencia"), "")
            ' The Operario field is shown in the work grid's concept column.
            dgTrabajos.Rows(nFila).Cells(cConceptoTrabajo.Name).Value = ExtraeCampo(Fila("Operario"), "")
            dgTrabajos.Rows(nFila).Cells(cPrecioTrabajo.Name).Value = Format(ExtraeCampo(Fila("Precio"), 0), "0.0000")
            dgTrabajos.Rows(nFila).Cells(cPrecioNetoTrabajo.Name).Value = Format(ExtraeCampo(Fila("Neto"), 0), "0.0000")
            dgTrabajos.Rows(nFila).Cells(cImporteTrabajo.Name).Value = Format(ExtraeCampo(Fila("Importe"), 0), "0.00")
            dgTrabajos.Rows(nFila).Cells(cImpNetoTrabajo.Name).Value = Format(ExtraeCampo(Fila("ImporteNeto"), 0), "0.00")
        Next

        Dim Datos2 As DataSet
        ' Clauses are listed in Indice order.
        ConsultaSQL("SELECT Clausula FROM ClausulasPresupuesto WHERE NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "' ORDER BY Indice", Datos2)


        dgClausulas.Rows.Clear()
        For Each Fila In Datos2.Tables(0).Rows
            Dim nFila As Integer = dgClausulas.Rows.Add()
            dgClausulas.Rows(nFila).Cells(cClausulas.Name).Value = ExtraeCampo(Fila("Clausula"), "")
        Next

        ConsultaSQL("SELECT Presupuestos.*, TiposIVA.Nombre AS NombreIVA FROM Presupuestos LEFT OUTER JOIN TiposIVA ON Presupuestos.TipoIVA = TiposIVA.NIVA WHERE NPresupuesto='" & Replace(NPresupuesto, "'", "''") & "'", Datos)

        If Datos.Tables(0).Rows.Count > 0 Then
            ' Bloqueo is True only while the header fields are being assigned.
            Bloqueo = True
            lbCodigo.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NPresupuesto"), "")
            txtNCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NCliente"), "")
            txtCliente.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Cliente"), "")
            dpFecha.Value = ExtraeCampo(Datos.Tables(0).Rows(0)("Fecha"), Now)
            ' A null reply date leaves the picker unchecked; otherwise it is checked and set to
            ' the stored value.
            If IsDBNull(Datos.Tables(0).Rows(0)("FechaRespuesta")) Then
                dtFechaRespuesta.Checked = False
            Else
                dtFechaRespuesta.Checked = True
                dtFechaRespuesta.Value = Datos.Tables(0).Rows(0)("FechaRespuesta")
            End If

            chValorado.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("Valorado"), False)
            chIvaIncluido.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("IvaIncluido"), False)

            chImprimirValorados.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("ImprimirAlbaranesValorados"), False)


            ' Both options are set from the same field as opposites, and a null value counts as
            ' PVP.
            opPVP.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("ValoradoPVP"), True)
            opNeto.Checked = Not ExtraeCampo(Datos.Tables(0).Rows(0)("ValoradoPVP"), True)

            txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Observaciones"), "")
            txtDescripcion.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Descripcion"), "")
            txtTitulo.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Titulo"), "")

            cbTipoIVA.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>")
            lbBaseImponible.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("BaseImponible"), 0), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("ImporteIVA"), 0), "0.00")
            lbTotal.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Total"), 0), "0.00")

            ' A null value gives 0, and so does a missing header row, because TipoEnvio keeps its
            ' Integer default; either way the fax option is chosen below.
            TipoEnvio = ExtraeCampo(Datos.Tables(0).Rows(0)("TipoEnvio"), 0)
            lbNOrden.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NOrden"), "")

            txtFormaPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("FormaPago"), "")

            ' A null state counts as PENDIENTE. Any value other than the four handled leaves the
            ' button's text and colour unchanged.
            Dim Estado = ExtraeCampo(Datos.Tables(0).Rows(0)("Estado"), "PENDIENTE")
            If Estado = "RECHAZADO" Then
                btnEstado.Text = "RECHAZADO"
                btnEstado.BackColor = System.Drawing.Color.Coral
            ElseIf Estado = "PENDIENTE" Then
                btnEstado.Text = "PENDIENTE"
                btnEstado.BackColor = System.Drawing.Color.FromArgb(252, 250, 148)

            ElseIf Estado = "ACEPTADO" Then
                btnEstado.Text = "ACEPTADO"
                btnEstado.BackColor = System.Drawing.Color.FromArgb(176, 255, 184)

            ElseIf Estado = "ARCHIVADO" Then
                btnEstado.Text = "ARCHIVADO"
                btnEstado.BackColor = System.Drawing.Color.FromArgb(148, 184, 250)

            End If
            Bloqueo = False
        End If

        If Not (lbNOrden.Text = "") Then
            ' A number starting with "S", such as "S12", is looked up in Subordenes by NSuborden;
            ' any other number is looked up in Ordenes.
            If Mid(lbNOrden.Text, 1, 1) = "S" Then

                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(lbNOrden.Text, "'", "''") & "'", Datos)
            Else

                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", Datos)
            End If
            ' The subject label is only set when the order is found; otherwise it keeps its
            ' previous text.
            If Datos.Tables(0).Rows.Count > 0 Then
                lbAsuntoOrden.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Asunto"), "")
            End If
        End If

        ' CargaComboPartidas builds its list from dsPartidas.Partidas and is called after
        ' CargaDatosPartidas for the same number.
        CargarDocumentos(NPresupuesto)
        CargaDatosPartidas(NPresupuesto)
        CargaComboPartidas(NPresupuesto)

        ' 0 selects fax, 1 email and 2 copy; any other value leaves the options as they were.
        Select Case TipoEnvio
            Case 0
                opFax.Checked = True
            Case 1
                opEMail.Checked = True
            Case 2
                opCopia.Checked = True
        End Select

        ' Totals are recomputed from the freshly filled grids before Valoracion runs.
        CalcularTotalMateriales()
        CalcularTotalOperarios()
        CalculaResumen()

        Valoracion()

    End Sub
    ''' <summary>
    ''' The list starts with "&lt;NINGUNA&gt;", followed by one "Titulo - NPartida" entry per row in
    ''' dsPartidas.Partidas, and index 0 is selected.
    ''' </summary>
    Private Sub CargaComboPartidas(ByVal NPresupuesto As String)
        Dim Datos2 As New DataSet
        cbPartidas.Items.Clear()
        cbPartidas.Items.Add("<NINGUNA>")
        Dim Fila As DataRow
        For Each Fila In dsPartidas.Partidas
            cbPartidas.Items.Add(ExtraeCampo(Fila("Titulo"), "") & " - " & ExtraeCampo(Fila("NPartida"), ""))
        Next
        If cbPartidas.Items.Count > 0 Then cbPartidas.SelectedIndex = 0

    End Sub

End Class
