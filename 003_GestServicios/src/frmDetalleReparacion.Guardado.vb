' Handles saving and editing on the repair record form. Keyboard shortcuts lead to the new,
' modify, cancel, save and close actions. Looking up a client fills the client fields and adds
' that client's exception lines to the materials grid. Guardar rewrites the record instead of
' updating it: it deletes the detail rows and header stored under the current NReparacion, inserts
' fresh ones under the key built from series plus number, stores that key back in NReparacion and
' reloads. Modificar and Guardar share the Lock flag and the Habilitar/Bloquear state, and every
' value is placed in the SQL text through EscaparSQL.
Partial Public Class frmDetalleReparacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each activation starts a new background thread running CargaDatosBusquedas and returns
    ''' without waiting for it, so activating the form repeatedly can start several loads.
    ''' </summary>
    Private Sub frmDetalleAlbaran_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim Hilo As New Threading.Thread(AddressOf CargaDatosBusquedas)
        Hilo.Start()
    End Sub


    Private Sub dlgContactosPro_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolStripButton = Nothing

        ' Key combinations with Shift are ignored. Each function key acts only when its toolbar
        ' button is both enabled and visible, so a shortcut can do only what a click could do.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    boton = btnNuevo
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Nuevo(sender, e)
                    End If
                Case Keys.F3
                    boton = Me.btnModificar
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Modificar(sender, e)
                    End If
                ' Escape cancels the edit while btnCancelar is enabled; otherwise it closes the
                ' form through btnCerrar.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        boton = Me.btnCancelar
                        If boton IsNot Nothing Then
                            If boton.Enabled And boton.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        boton = Me.btnCerrar
                        If boton IsNot Nothing Then
                            If boton.Enabled And boton.Visible Then Me.Close()
                        End If
                    End If
                Case Keys.F4
                    boton = Me.btnGuardar
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Guardar(sender, e)
                    End If

                ' Enter is left alone in the text boxes named here, so their own handling of Enter
                ' applies. In any other control it is passed to SendEnter(Me).
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    If Me.ActiveControl.Name = "txtDescripcion" Then Exit Sub
                    If Me.ActiveControl.Name = "txtDescripcionST" Then Exit Sub
                    If Me.ActiveControl.Name = "txtEdicion1" Then Exit Sub
                    'GESTIONAR REPARACIONES - INICIO
                    SendEnter(Me)
                    'GESTIONAR REPARACIONES - FIN
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or DBNull; otherwise it returns the text with every single quote
    ''' doubled, so O'Brien becomes O''Brien and can sit inside a quoted SQL literal.
    ''' </summary>
    Private Function EscaparSQL(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(CStr(valor), "'", "''")
    End Function

    Private Sub Guardar(sender As Object, e As System.EventArgs)
        Dim ds As DataSet
        Dim Fecha0 As String
        Dim Fecha1 As String
        Dim Fecha2 As String

        ' Commits the cell edits still in progress, so the rows read below include what the user
        ' is still typing.
        dgMateriales.EndEdit()
        dgTrabajos.EndEdit()

        ' The client code must match an existing Clientes row exactly. With no match the save
        ' stops and focus goes back to the client code.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & EscaparSQL(txtNCliente.Text) & "'", ds)

        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente para la reparación", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If

        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el cliente de la reparación", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim TipoIVA As String
        ' Looks up the IVA type by its display name to get NIVA. An unknown name stops the save
        ' only when the repair is valued (chValorado); otherwise an empty TipoIVA is stored.
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & EscaparSQL(cbTipoIVA.Text) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            TipoIVA = ExtraeCampo(ds.Tables(0).Rows(0)("NIVA"), 0)
        Else
            If chValorado.Checked Then
                MsgBox("Debe introducir el tipo de IVA de la reparación", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
                cbTipoIVA.Focus()
                Exit Sub
            End If
            TipoIVA = ""
        End If

        'es que se ha cambiado la serie y, por tanto, el código de albarán
        If NReparacion <> cbSerie.Text & lbNAlbaran.Text Then
            ' Runs only when the series plus number now shown differs from the loaded key. If that
            ' new key is already taken, lbNAlbaran is replaced with the value AsignarCodigoAlbaran
            ' returns. For example, loaded A0005 with the series switched to B gives B0005; if
            ' B0005 exists, the number changes.
            ConsultaSQL("SELECT * FROM Reparaciones WHERE NReparacion='" & EscaparSQL(cbSerie.Text & lbNAlbaran.Text) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then lbNAlbaran.Text = AsignarCodigoAlbaran()
        End If

        ' Deletes the detail rows under the old key NReparacion rather than the new one, so a
        ' series change leaves no lines behind under the previous code.
        EjecutaSQL("DELETE FROM DetalleReparacion WHERE NReparacion='" & EscaparSQL(NReparacion) & "'")
        EjecutaSQL("DELETE FROM DetalleReparacion2 WHERE NReparacion='" & EscaparSQL(NReparacion) & "'")

        ' An unchecked date picker becomes the SQL literal null; a checked one becomes a quoted
        ' short date string in the current culture.
        If dtFechaFin.Checked Then Fecha1 = "'" & dtFechaFin.Value.ToShortDateString & "'" Else Fecha1 = "null"
        If dtFechaEnvio.Checked Then Fecha0 = "'" & dtFechaEnvio.Value.ToShortDateString & "'" Else Fecha0 = "null"
        If dtFechaRecepcion.Checked Then Fecha2 = "'" & dtFechaRecepcion.Value.ToShortDateString & "'" Else Fecha2 = "null"

        ' The header delete and insert run in one transaction with XACT_ABORT, so a failed insert
        ' rolls back the delete; the detail deletes above and the detail inserts below run as
        ' separate statements. Amounts lose their "." thousands separators and have "," turned
        ' into ".", so "1.234,56" becomes 1234.56.
        EjecutaSQL("SET XACT_ABORT ON; BEGIN TRAN; DELETE FROM Reparaciones WHERE NReparacion='" & EscaparSQL(NReparacion) & "'; INSERT INTO Reparaciones (NReparacion,FechaInicio,FechaFin,Estado,NCliente,Cliente,Valorado,Descripcion,Observaciones,ImprimirObservaciones,PedirConfirmacion,Confirmado,NPresupuesto,NProveedorST,ContactoST,TelefonoST,RMA,FechaEnvioST,FechaRecepcionST,descripcionST,BaseImponible,TipoIVA,ImporteIVA,Total,Validado) VALUES ('" & EscaparSQL(cbSerie.Text & lbNAlbaran.Text) & "'," & _
                   "'" & dpFecha.Value & "'," & _
                   Fecha1 & ",'" & _
                   Estado & "','" & _
                   EscaparSQL(txtNCliente.Text) & "'," & _
                   "'" & EscaparSQL(txtCliente.Text) & "'," & _
                   "'" & IIf(chValorado.Checked, 1, 0) & "'," & _
                   "'" & EscaparSQL(txtDescripcion.Text) & "'," & _
                   "'" & EscaparSQL(txtObservaciones.Text) & "'," & _
                   "'" & IIf(chObservaciones.Checked, 1, 0) & "'," & _
                   "'" & IIf(chPedirConfirmacion.Checked, 1, 0) & "'," & _
                   "'" & cbConfirmado.SelectedIndex & "'," & _
                   "'" & lbNPresupuesto.Text & "'," & _
                   "'" & EscaparSQL(txtNProveedor.Text) & "'," & _
                   "'" & EscaparSQL(txtNombreC.Text) & "'," & _
                   "'" & EscaparSQL(txtTelefono.Text) & "'," & _
                   "'" & EscaparSQL(txtRMA.Text) & "'," & _
                   "" & Fecha0 & "," & _
                   "" & Fecha2 & _
                   ",'" & EscaparSQL(txtDescripcionST.Text) & "'," & _
                   "'" & Replace(Replace(lbBaseImponible.Text, ".", ""), ",", ".") & "'," & _
                   "'" & TipoIVA & "'," & _
                   "'" & Replace(Replace(lbImporteIVA.Text, ".", ""), ",", ".") & "'," & _
                   "'" & Replace(Replace(lbTotal.Text, ".", ""), ",", ".") & "','" & _
                   Validado & "'); COMMIT TRAN")

        ' Inserts each row except the grid's new-row placeholder, using the grid index as
        ' NConcepto so the lines keep their order.
        For Each fila As DataGridViewRow In dgMateriales.Rows
            If fila.IsNewRow = False Then

                ' Numeric cells go through TextoNumerico with "0" as the fallback, and then ","
                ' becomes ".". Facturar is 1 when the cell reads "Sí" or is empty, so a row with
                ' no billing choice is stored as billed.
                EjecutaSQL("INSERT INTO DetalleReparacion (NReparacion,NConcepto,NArticulo,Cantidad,Referencia,Concepto,Dto,Precio,Importe,Facturar) VALUES ('" & EscaparSQL(cbSerie.Text & lbNAlbaran.Text) & "'," & _
                           "'" & fila.Index & "'," & _
                           "'" & EscaparSQL(fila.Cells(cNArticulo.Name).Value) & "'," & _
                           "'" & Replace(TextoNumerico(fila.Cells(cCantidadMaterial.Name).Value, "0"), ",", ".") & "'," & _
                           "'" & EscaparSQL(fila.Cells(cReferenciaMaterial.Name).Value) & "'," & _
                           "'" & EscaparSQL(fila.Cells(cConceptoMaterial.Name).Value) & "'," & _
                           "'" & Replace(TextoNumerico(fila.Cells(cDtoMaterial.Name).Value, "0"), ",", ".") & "'," & _
                           "'" & Replace(TextoNumerico(fila.Cells(cPrecioMaterial.Name).Value, "0"), ",", ".") & "'," & _
                           "'" & Replace(TextoNumerico(fila.Cells(cImporteMaterial.Name).Value, "0"), ",", ".") & "'," & _
                           "'" & IIf(CStr(fila.Cells(cFacturarMaterial.Name).Value) = "Sí" Or fila.Cells(cFacturarMaterial.Name).Value Is Nothing, 1, 0) & "')")
            End If
        Next

        For Each fila As DataGridViewRow In dgTrabajos.Rows
            If fila.IsNewRow = False Then
                Dim tipoHora As Integer
                ' The work type code FEST maps to TipoHora 1 and NOC maps to 2; anything else,
                ' including an empty cell, maps to 0.
                If fila.Cells(cTipoTrabajo.Name).Value = "FEST" Then
                    tipoHora = 1
                ElseIf fila.Cells(cTipoTrabajo.Name).Value = "NOC" Then
                    tipoHora = 2
                Else
                    tipoHora = 0
                End If

                ' Uses the same numeric conversion and the same Facturar default as the material
                ' rows, with TipoHora taken from above.
                EjecutaSQL("INSERT INTO DetalleReparacion2 (NReparacion,NConcepto,Cantidad,Referencia,Operario,Dto,Precio,Importe,TipoHora,Facturar) VALUES ('" & EscaparSQL(cbSerie.Text & lbNAlbaran.Text) & "'," & _
                           "'" & fila.Index & "'," & _
                           "'" & Replace(TextoNumerico(fila.Cells(cCantidadTrabajo.Name).Value, "0"), ",", ".") & "'," & _
                            "'" & EscaparSQL(fila.Cells(cRefTrabajo.Name).Value) & "','" & _
                            EscaparSQL(fila.Cells(cConceptoTrabajo.Name).Value) & "','" & _
                            Replace(TextoNumerico(fila.Cells(cDtoTrabajo.Name).Value, "0"), ",", ".") & "','" & _
                            Replace(TextoNumerico(fila.Cells(cPrecioTrabajo.Name).Value, "0"), ",", ".") & "','" & _
                           Replace(TextoNumerico(fila.Cells(cImporteTrabajo.Name).Value, "0"), ",", ".") & "','" & _
                           tipoHora & "','" & _
                           IIf(fila.Cells(cFacturarTrabajo.Name).Value = "Sí" Or fila.Cells(cFacturarTrabajo.Name).Value Is Nothing, 1, 0) & "')")
            End If
        Next

        ' The new key becomes current only after all the writes. The deletes above therefore used
        ' the old key, and later saves use this one.
        NReparacion = cbSerie.Text & lbNAlbaran.Text

        ' Leaves edit mode, then reloads through CargarAlbaran so the form shows what was stored.
        Habilitar(False)
        Bloquear(False)

        CargarAlbaran(sender, e)

        ' Lock stays True once the reload has finished.
        Lock = True

    End Sub

    ''' <summary>
    ''' Does nothing when the client code is empty.
    ''' </summary>
    Private Sub CargarDatosCliente()

        If txtNCliente.Text = "" Then
            Exit Sub
        End If

        ' The trimmed code goes into the LIKE pattern with its quotes doubled, and is also passed
        ' separately as @p0 for the exact-match ordering. The table returned by
        ' ConsultaSQLParametros is added to a new DataSet.
        Dim ds As New DataSet
        ' Partial match on the client code; only clients not marked as Baja qualify. The client
        ' with exactly that code wins, else the first one by code.
        ds.Tables.Add(ConsultaSQLParametros("SELECT MostrarObservacionesAlb,ObservacionesAlb,NCliente as Codigo, Clientes.Nombre,DtoProntoPago, Clientes.OcultarImporteAlb, TiposIVA.Nombre AS NombreIVA,AlbaranValorado,PVP FROM Clientes LEFT OUTER JOIN TiposIVA ON Clientes.NIVA = TiposIVA.NIVA " &
        "WHERE  (Baja=0 OR Baja IS NULL) AND  NCliente  like '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "%' order by CASE WHEN NCliente = @p0 THEN 0 ELSE 1 END, NCliente", Trim(txtNCliente.Text)))

        If ds.Tables(0).Rows.Count > 0 Then
            ' Overwrites the typed code with the matched client's full code. For example, typing
            ' 12 with no exact match gives whichever code containing 12 sorts first, such as 0012
            ' before 1200. The IVA name falls back to the default, and the observations are
            ' replaced only when MostrarObservacionesAlb is set.
            txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Codigo"), "")
            txtCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "")
            cbTipoIVA.Text = ExtraeCampo(ds.Tables(0).Rows(0)("NombreIVA"), CargarIVADefecto())
            chValorado.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("AlbaranValorado"), False)
            If ExtraeCampo(ds.Tables(0).Rows(0)("MostrarObservacionesAlb"), False) Then txtObservaciones.Text = ExtraeCampo(ds.Tables(0).Rows(0)("ObservacionesAlb"), "")

            ' Appends the exception lines each time a client is resolved; the grid is not cleared
            ' here first.
            CargarExcepcionesCliente(txtNCliente.Text)
            Exit Sub
        Else
            ' With no match, both client fields are cleared, the IVA goes back to the default and
            ' focus returns to the client code.
            txtNCliente.Text = ""
            txtCliente.Text = ""
            cbTipoIVA.Text = CargarIVADefecto()
            txtNCliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the materials grid from ExcepcionesCliente in two passes, each ordered by NConcepto:
    ''' first the rows linked to an article, then the free-text rows. Editar is held False while the
    ''' rows are added and set back to True at the end.
    ''' </summary>
    Private Sub CargarExcepcionesCliente(ByVal NCliente As String)
        Dim ds As New DataSet
        Dim i As Integer
        Dim dsArticulo As New DataSet

        Editar = False

        ConsultaSQL("SELECT * FROM ExcepcionesCliente WHERE NCliente='" & EscaparSQL(NCliente) & "' AND NArticulo is not NULL ORDER BY NConcepto", ds)

        For Each fila As DataRow In ds.Tables(0).Rows
            ' Skips exception rows whose article is not found in Articulos. Price and amount both
            ' get the ExtraerPrecioMaterial result at four decimals because the quantity is 1, and
            ' the discount comes from ExtraerDtoMaterial.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & EscaparSQL(fila("NArticulo")) & "'", dsArticulo)

            If dsArticulo.Tables(0).Rows.Count > 0 Then
                i = dgMateriales.Rows.Add()
                dgMateriales.Rows(i).Cells(cCantidadMaterial.Name).Value = "1"
                dgMateriales.Rows(i).Cells(cReferenciaMaterial.Name).Value = ExtraeCampo(dsArticulo.Tables(0).Rows(0)("Referencia"), "")
                dgMateriales.Rows(i).Cells(cNArticulo.Name).Value = ExtraeCampo(dsArticulo.Tables(0).Rows(0)("NArticulo"), "")
                dgMateriales.Rows(i).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(dsArticulo.Tables(0).Rows(0)("Nombre"), "")
                dgMateriales.Rows(i).Cells(cPrecioMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(dsArticulo.Tables(0).Rows(0)("Referencia"), ""), ExtraerPrecio(fila("NArticulo")), ExtraeCampo(dsArticulo.Tables(0).Rows(0)("CosteSinIVA"), 0), NCliente), "0.0000")
                dgMateriales.Rows(i).Cells(cImporteMaterial.Name).Value = Format(ExtraerPrecioMaterial(ExtraeCampo(dsArticulo.Tables(0).Rows(0)("Referencia"), ""), ExtraerPrecio(fila("NArticulo")), ExtraeCampo(dsArticulo.Tables(0).Rows(0)("CosteSinIVA"), 0), NCliente), "0.0000")
                dgMateriales.Rows(i).Cells(cDtoMaterial.Name).Value = ExtraerDtoMaterial(ExtraeCampo(dsArticulo.Tables(0).Rows(0)("Referencia"), ""), txtNCliente.Text)
                If dsArticulo.Tables(0).Rows.Count > 0 Then
                    ' Articles marked AExtinguir show their reference and concept in red; all
                    ' others show them in black.
                    Dim aExtinguir As Boolean = ExtraeCampo(dsArticulo.Tables(0).Rows(0)("AExtinguir"), False)
                    If aExtinguir Then
                        dgMateriales.Rows(i).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Red
                        dgMateriales.Rows(i).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Red
                    Else
                        dgMateriales.Rows(i).Cells(cReferenciaMaterial.Name).Style.ForeColor = Color.Black
                        dgMateriales.Rows(i).Cells(cConceptoMaterial.Name).Style.ForeColor = Color.Black
                    End If
                End If
            End If
        Next

        ConsultaSQL("SELECT * FROM ExcepcionesCliente WHERE NCliente='" & EscaparSQL(NCliente) & "' AND NArticulo IS NULL ORDER BY NConcepto", ds)

        For Each fila As DataRow In ds.Tables(0).Rows
            ' Free-text rows take quantity, concept and PVP straight from the exception row.
            ' Importe is Cantidad times PVP at two decimals, so 3 times 2.5 gives 7.50.
            i = dgMateriales.Rows.Add()

            dgMateriales.Rows(i).Cells(cCantidadMaterial.Name).Value = ExtraeCampo(fila("Cantidad"), "")
            dgMateriales.Rows(i).Cells(cConceptoMaterial.Name).Value = ExtraeCampo(fila("Concepto"), "")
            dgMateriales.Rows(i).Cells(cPrecioMaterial.Name).Value = Format(ExtraeCampo(fila("PVP"), ""), "0.0000")
            dgMateriales.Rows(i).Cells(cImporteMaterial.Name).Value = Format(ExtraeCampo(fila("Cantidad"), "") * ExtraeCampo(fila("PVP"), ""), "0.00")
        Next

        Editar = True
    End Sub

    ''' <summary>
    ''' Returns the name of the first TiposIVA row marked Predefinido='1', or the literal
    ''' "&lt;NINGUNO&gt;" when there is none.
    ''' </summary>
    Private Function CargarIVADefecto()
        Dim ds As DataSet

        'cargar IVA predefinido
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido='1'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            Return ds.Tables(0).Rows(0)("Nombre")
        Else
            Return "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Sets Lock while the controls are enabled and focus is moved, and clears it once the form is
    ''' ready for editing. NuevoAlbaran is set False because an existing record is being changed.
    ''' </summary>
    Public Sub Modificar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Lock = True

        Habilitar(True)
        Bloquear(True)
        txtNCliente.Focus()

        NuevoAlbaran = False

        ' Puts the first cell of the work grid into edit mode; the materials grid only gets its
        ' first cell selected.
        If dgTrabajos.Rows.Count > 0 Then
            dgTrabajos(0, 0).Selected = True
            dgTrabajos.CurrentCell = dgTrabajos(0, 0)
            dgTrabajos.BeginEdit(False)
        End If

        If dgMateriales.Rows.Count > 0 Then
            dgMateriales(0, 0).Selected = True
        End If

        Lock = False
    End Sub

End Class
