' Loads the data behind the delivery-note detail form and sets the form's modes. Typing a customer
' code fills in that customer's defaults and appends that customer's exception lines to the
' materials grid. Load runs in a fixed order: it sizes the grids, loads the combos and the current
' note, and then, when the note is new, picks a series and customer, starts a blank note and ties
' it to an order, repair or notice. Modificar and Cancelar move the form between edit and read
' modes. The Lock, Bloq and Editar flags are shared with the rest of the class and are raised
' while the form is being changed in code.
Imports System.Data.SqlClient
Imports System.Environment
Imports GarreTo

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the customer by partial code and takes the first row. Exact matches sort first;
    ''' otherwise matches sort by NCliente as text. Typing "12" selects "12" if it exists, or else
    ''' the lowest match such as "0120". That row's code then replaces what was typed. An empty box
    ''' does nothing.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim dataSet As New DataSet
        If txtNCliente.Text <> "" Then
            ' The typed text is embedded in the LIKE pattern with its quotes doubled, and it is
            ' also passed as @p0 for the exact-match ordering.
            dataSet.Tables.Add(ConsultaSQLParametros("SELECT MostrarObservacionesAlb,ObservacionesAlb,NCliente as Codigo, Clientes.Nombre,DtoProntoPago, Clientes.OcultarImporteAlb, TiposIVA.Nombre AS NombreIVA,AlbaranValorado,PVP FROM Clientes LEFT OUTER JOIN TiposIVA ON Clientes.NIVA = TiposIVA.NIVA WHERE  (Baja=0 OR Baja IS NULL) AND  NCliente  like '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "%' order by CASE WHEN NCliente = @p0 THEN 0 ELSE 1 END, NCliente", Trim(txtNCliente.Text)))
            If dataSet.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("Codigo"), "")
                txtCliente.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("Nombre"), "")
                ' CargarIVADefecto is evaluated as an argument, so it queries TiposIVA on every
                ' call, even when the customer has a VAT type.
                cbTipoIVA.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("NombreIVA"), CargarIVADefecto())
                chValorado.Checked = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("AlbaranValorado"), False)
                chOcultarImporte.Checked = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("OcultarImporteAlb"), False)
                ' Observations are only written when the customer's flag is set; otherwise any
                ' text already in the box is kept.
                If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarObservacionesAlb"), False) Then
                    txtObservaciones.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("ObservacionesAlb"), "")
                End If
                ' The PVP option is only ever switched on here, and only for valued notes; it is
                ' never cleared.
                If chValorado.Checked Then
                    If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("PVP"), False) Then
                        opPVP.Checked = True
                    End If
                End If
                ' The materials grid is not cleared first, so each customer load appends that
                ' customer's exception rows after any rows already present.
                CargarExcepcionesCliente(txtNCliente.Text)
            Else
                ' No match: the code and name are cleared, VAT returns to the default, and focus
                ' goes back so the user can retype.
                txtNCliente.Text = ""
                txtCliente.Text = ""
                cbTipoIVA.Text = CargarIVADefecto()
                txtNCliente.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the customer's exception lines to dgMateriales in two passes: first the lines linked to
    ''' an article, then the free-text lines. Editar is False while rows are added and is set True
    ''' at the end, whatever its value was before the call.
    ''' </summary>
    Private Sub CargarExcepcionesCliente(ByVal NCliente As String)
        Dim dataSet As New DataSet, dataSet2 As New DataSet, fila As DataRow, i As Integer
        Editar = False
        ConsultaSQL("SELECT * FROM ExcepcionesCliente WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND NArticulo is not NULL ORDER BY NConcepto", dataSet)
        For Each fila In dataSet.Tables(0).Rows
            ' Each article-linked exception costs one extra query. Exceptions whose article no
            ' longer exists in Articulos add no row.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(CStr(fila("NArticulo")), "'", "''") & "'", dataSet2)
            If dataSet2.Tables(0).Rows.Count > 0 Then
                i = dgMateriales.Rows.Add()
                ' Quantity is fixed at 1, so price and amount get the same computed value. The net
                ' price and net amount both show the article's cost without VAT.
                dgMateriales.Rows(i).Cells(Me.cCantidadMaterial.Name).Value = "1"
                dgMateriales.Rows(i).Cells(Me.cReferenciaMaterial.Name).Value = ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("Referencia"), "")
                dgMateriales.Rows(i).Cells(Me.cNArticulo.Name).Value = ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("NArticulo"), "")
                dgMateriales.Rows(i).Cells(Me.cConceptoMaterial.Name).Value = ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("Nombre"), "")
                dgMateriales.Rows(i).Cells(Me.cPrecioMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(fila("NArticulo")), ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("CosteSinIVA"), 0), NCliente), "0.0000")
                dgMateriales.Rows(i).Cells(Me.cImporteMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("Referencia"), ""), ExtraerPrecio(fila("NArticulo")), ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("CosteSinIVA"), 0), NCliente), "0.0000")
                ' The discount is looked up with the code in txtNCliente, while the price uses the
                ' NCliente parameter. The two only agree when the caller passes that box's text.
                dgMateriales.Rows(i).Cells(Me.cDtoMaterial.Name).Value = ExtraerDtoMaterial(ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("Referencia"), ""), txtNCliente.Text)
                dgMateriales.Rows(i).Cells(Me.cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                dgMateriales.Rows(i).Cells(Me.cImporteNetoMaterial.Name).Value = Format(ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("CosteSinIVA"), 0), "0.0000")
                If dataSet2.Tables(0).Rows.Count > 0 Then
                    ' Articles flagged AExtinguir show their reference and concept in red; all
                    ' others are reset to black.
                    If ExtraeCampo(dataSet2.Tables(0).Rows(0).Item("AExtinguir"), False) Then
                        dgMateriales.Rows(i).Cells(Me.cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                        dgMateriales.Rows(i).Cells(Me.cConceptoMaterial.Name).Style.ForeColor = Color.Red
                    Else
                        dgMateriales.Rows(i).Cells(Me.cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                        dgMateriales.Rows(i).Cells(Me.cConceptoMaterial.Name).Style.ForeColor = Color.Black
                    End If
                End If
            End If
        Next
        ' Free-text exceptions are copied as they are. Amount = Cantidad × PVP, rounded to two
        ' decimals, while prices keep four. For example, Cantidad 3 and PVP 2.5 give an amount of
        ' 7.50, with the decimal separator of the current culture.
        ConsultaSQL("SELECT * FROM ExcepcionesCliente WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND NArticulo IS NULL ORDER BY NConcepto", dataSet)
        For Each fila In dataSet.Tables(0).Rows
            i = dgMateriales.Rows.Add()
            dgMateriales.Rows(i).Cells(Me.cCantidadMaterial.Name).Value = ExtraeCampo(fila("Cantidad"), "")
            dgMateriales.Rows(i).Cells(Me.cConceptoMaterial.Name).Value = ExtraeCampo(fila("Concepto"), "")
            dgMateriales.Rows(i).Cells(Me.cPrecioMaterial.Name).Value = Format(ExtraeCampo(fila("PVP"), ""), "0.0000")
            dgMateriales.Rows(i).Cells(Me.cImporteMaterial.Name).Value = Format(ExtraeCampo(fila("Cantidad"), "") * ExtraeCampo(fila("PVP"), ""), "0.00")
            dgMateriales.Rows(i).Cells(Me.cPrecioNetoMaterial.Name).Value = Format(ExtraeCampo(fila("Neto"), ""), "0.0000")
            dgMateriales.Rows(i).Cells(Me.cImporteNetoMaterial.Name).Value = Format(ExtraeCampo(fila("Cantidad"), "") * ExtraeCampo(fila("Neto"), ""), "0.00")
        Next
        Editar = True
    End Sub

    ''' <summary>
    ''' Returns the name of the first VAT type marked Predefinido='1', or the literal
    ''' "&lt;NINGUNO&gt;" when none is marked. With no As clause, the return type is Object.
    ''' </summary>
    Private Function CargarIVADefecto()
        Dim dataSet As DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido='1'", dataSet)
        If dataSet.Tables(0).Rows.Count > 0 Then
            Return dataSet.Tables(0).Rows(0).Item("Nombre")
        Else
            Return "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Switches the loaded note into edit mode. NuevoAlbaran = False marks it as an existing note.
    ''' Lock stays True while controls are enabled and focus is moved, and is released at the end.
    ''' </summary>
    Public Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Lock = True
        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()
        NuevoAlbaran = False

        ' Puts the first work line straight into edit mode. Materials only get their first cell
        ' selected.
        If Me.dgTrabajos.Rows.Count > 0 Then
            dgTrabajos.Item(0, 0).Selected = True
            dgTrabajos.CurrentCell = dgTrabajos(0, 0)
            dgTrabajos.BeginEdit(False)
        End If
        If Me.dgMateriales.Rows.Count > 0 Then dgMateriales.Item(0, 0).Selected = True
        Lock = False
    End Sub

    ''' <summary>
    ''' Runs only when the user confirms. The form is cleared, locked, and reloaded through
    ''' CargarAlbaran, so unsaved edits are lost. Answering No changes nothing.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox("¿Desea descartar los cambios realizados en el albarán?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Limpiar(sender, e)
            Habilitar(False)
            Bloquear(False)
            CargarAlbaran(sender, e)
            ' A new note that is cancelled has nothing to modify, print or invoice, so those
            ' actions stay disabled.
            If NuevoAlbaran Then
                btnModificar.Enabled = False
                btnImprimir.Enabled = False
                btnFacturar.Enabled = False
                btnImprimirMatricial.Enabled = False
                frEstado.Enabled = False
            End If
            ' Lock is left True after cancelling, unlike Modificar, which releases it.
            Lock = True
        End If
    End Sub
    Private Sub frmDetalleAlbaran_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' ControlBox is turned off again on every resize, so the form's window buttons never come
        ' back.
        Me.ControlBox = False
    End Sub

    Private Sub CargarConfiguracion()
        ' The associated-order frame is shown only when the orders module is on.
        If moduloOrdenes Then
            frOrden.Visible = True
        Else
            frOrden.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For each materials row whose serial-number cell has Tag "1", counts the entries in
    ''' numerosSerie for that article and compares the count with the quantity. Quantity 3 with 2
    ''' serials sets the row error and returns False at once. Rows with an empty quantity are
    ''' skipped. The count is per article, so two rows for the same article draw on the same
    ''' serials.
    ''' </summary>
    Private Function CompruebaNumsSerie() As Boolean
        Dim bRes As Boolean = True
        For Each fila As DataGridViewRow In dgMateriales.Rows
            If CStr(fila.Cells(Me.cNumsSerie.Name).Tag) = "1" Then
                Dim numerosSerieRow As New DataView(numerosSerie, "Narticulo='" & Replace(CStr(fila.Cells(Me.cNArticulo.Name).Value), "'", "''") & "'", "", DataViewRowState.CurrentRows)
                If Not CStr(fila.Cells(Me.cCantidadMaterial.Name).Value) = "" Then
                    If numerosSerieRow.ToTable.Rows.Count >= CInt(fila.Cells(Me.cCantidadMaterial.Name).Value) Then
                        bRes = True
                        fila.ErrorText = ""
                    Else
                        fila.ErrorText = "Introduzca el numero de serie"
                        bRes = False
                        Exit For
                    End If
                End If
            End If
        Next
        Return bRes
    End Function

    ''' <summary>
    ''' The order matters: configuration and grid layout come first, then combos, then the stored
    ''' note (CargarAlbaran), then the new-note defaults, and last permissions, the series refresh
    ''' and the scanner timer.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracion()
        txtFoco.Focus()

        ' Bloq stays True until the new-note setup and permissions are done, and is released just
        ' before CambioSerie.
        Bloq = True
        Editar = False

        dgMateriales.Columns(Me.cCantidadMaterial.Name).Width = 50
        dgMateriales.Columns(Me.cAbonoMaterial.Name).Width = 50
        dgMateriales.Columns(Me.cReferenciaMaterial.Name).Width = 120
        dgMateriales.Columns(Me.cConceptoMaterial.Name).Width = 435
        ' Discount, price and amount columns start hidden in both grids.
        dgMateriales.Columns(Me.cDtoMaterial.Name).Visible = False
        dgMateriales.Columns(Me.cPrecioMaterial.Name).Visible = False
        dgMateriales.Columns(Me.cImporteMaterial.Name).Visible = False
        dgMateriales.Columns(Me.cDtoNetoMaterial.Name).Visible = False
        dgMateriales.Columns(Me.cPrecioNetoMaterial.Name).Visible = False
        dgMateriales.Columns(Me.cImporteNetoMaterial.Name).Visible = False
        dgMateriales.Columns(Me.cFacturarMaterial.Name).Width = 40
        dgMateriales.Columns(Me.cBoton.Name).DisplayIndex = 13
        dgMateriales.Columns(Me.cNumsSerie.Name).DisplayIndex = 14
        dgMateriales.Columns(Me.cTasas.Name).DisplayIndex = 15
        dgMateriales.Columns(Me.cNumsSerie.Name).Width = 30
        dgMateriales.Columns(Me.cTasas.Name).Width = 30
        dgMateriales.Columns(Me.cBoton.Name).Width = 25

        dgTrabajos.Columns(Me.cCantidadTrabajo.Name).Width = 70
        dgTrabajos.Columns(Me.cRefTrabajo.Name).Width = 70
        dgTrabajos.Columns(Me.cConceptoTrabajo.Name).Width = 660
        dgTrabajos.Columns(Me.cDtoTrabajo.Name).Visible = False
        dgTrabajos.Columns(Me.cPrecioTrabajo.Name).Visible = False
        dgTrabajos.Columns(Me.cImporteTrabajo.Name).Visible = False
        dgTrabajos.Columns(Me.cDtoNetoTrabajo.Name).Visible = False
        dgTrabajos.Columns(Me.cPrecioNetoTrabajo.Name).Visible = False
        dgTrabajos.Columns(Me.cImpNetoTrabajo.Name).Visible = False
        dgTrabajos.Columns(Me.cTipoTrabajo.Name).Width = 55
        dgTrabajos.Columns(Me.cTipoTrabajo.Name).DisplayIndex = 7
        dgTrabajos.Columns(Me.cFacturarTrabajo.Name).Width = 50
        dgTrabajos.Columns(Me.cBoton2.Name).DisplayIndex = 12
        dgTrabajos.Columns(Me.cBoton2.Name).Width = 25


        chIncluirNumsSerie.Checked = NumsSerieConceptoAlbaran
        lbTotal.Text = "0,00"

        CargarCombos()
        CargarAlbaran(sender, e)
        Bloquear(False)
        Habilitar(False)

        Dim dataSet As DataSet

        ' An invoiced note cannot be modified.
        If Facturado Then
            btnModificar.Enabled = False
        End If

        If ValoracionAlbaranVenta = False Then
            GroupBox4.Visible = False
        End If

        ' An empty NAlbaran means a new note is being created.
        If NAlbaran = "" Then
            ' Cash sales take their series and counter customer from the first series flagged
            ' VentasContado. The customer name is then looked up so the boxes can be filled.
            If VentasContado Then
                ConsultaSQL("SELECT * FROM SeriesAlbaranes WHERE VentasContado=1", dataSet)

                If dataSet.Tables(0).Rows.Count > 0 Then
                    cbSerie.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("Serie"), "")
                    NCliente = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("NClienteContado"), "")
                End If

                If NCliente <> "" Then
                    ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dataSet)
                    If dataSet.Tables(0).Rows.Count > 0 Then
                        Cliente = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("Nombre"), "")
                    End If
                End If
            Else
                ' Otherwise the series comes from the current operator. The operator number is
                ' padded to four digits, so "7" is looked up as "0007".
                ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & Format(CDbl(NOperarioActual), "0000") & "'", dataSet)
                If dataSet.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("SerieAlbaran"), "") <> "" Then
                        cbSerie.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("SerieAlbaran"), "")
                    End If
                End If
            End If

            If Not ValoracionAlbaranVenta Then
                GroupBox4.Visible = False
            End If

            ' Nuevo runs before the customer is filled in. CargarDatosCliente then applies that
            ' customer's defaults and exception lines, and may replace the code with the first
            ' partial match.
            Nuevo(sender, e)
            txtNCliente.Text = NCliente
            txtCliente.Text = Cliente
            CargarDatosCliente()

            ' Repair and notice notes take their series from ConfiguracionReparaciones. The number
            ' is assigned only after the series is set, because AsignarCodigoAlbaran is called
            ' after cbSerie changes.
            If albaranReparacion Then
                frOrden.Text = "Reparación Asociada"
                rbReparacion.Checked = True
                Label26.Text = "Reparacion :"
                lbNOrden.Text = NReparacion
                lbAsuntoOrden.Text = ClienteReparacion

                ConsultaSQL("SElect SerieAlbaranes from ConfiguracionReparaciones", dataSet)
                If dataSet.Tables(0).Rows.Count > 0 Then
                    cbSerie.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("SerieAlbaranes"), "")
                    lbNAlbaran.Text = AsignarCodigoAlbaran()
                End If
            ElseIf albaranAviso Then
                frOrden.Text = "Aviso Asociado"
                rbAviso.Checked = True
                Label26.Text = "Aviso :"
                lbNOrden.Text = NAviso
                lbAsuntoOrden.Text = ClienteAviso

                ConsultaSQL("SElect SerieAlbaranes from ConfiguracionReparaciones", dataSet)
                If dataSet.Tables(0).Rows.Count > 0 Then
                    cbSerie.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("SerieAlbaranes"), "")
                    lbNAlbaran.Text = AsignarCodigoAlbaran()
                End If
            Else
                ' Other notes show the linked order, and its valuation type is loaded only when an
                ' order number exists.
                lbNOrden.Text = NOrden
                lbAsuntoOrden.Text = Asunto
                If NOrden <> "" Then
                    CargaTipoValoracionOrden(NOrden)
                End If
            End If

            ' Validado is reset before Validar is called.
            Validado = False
            Validar()
            ' A note that comes from an order takes precedence over one that comes from a repair.
            If procedentePedido = True Then
                CargarPedido()
            ElseIf procedenteReparacion = True Then
                CargarReparacion()
            End If
        End If

        ' Archived notes can be neither modified nor used to start a new note.
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If

        AplicarPermisos()
        Bloq = False


        ' CambioSerie runs after Bloq is released, and the scanner timer starts last, once the
        ' form is fully loaded.
        CambioSerie()
        tmrEscaner.Enabled = True
        tmrEscaner.Start()
    End Sub

    ''' <summary>
    ''' Hides the New and Modify buttons for users whose "ALBARANES CLIENTES" permission is
    ''' read-only. ValidarPermiso is called once for each button.
    ''' </summary>
    Public Sub AplicarPermisos()
        btnNuevo.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
        btnModificar.Visible = Not ValidarPermiso("ALBARANES CLIENTES", "SOLO LECTURA", False)
    End Sub


End Class
