' Manages a supplier record on the form: it validates and saves the supplier with its contacts,
' cancels an edit, deletes the supplier, and lists the supplier's incoming orders and delivery
' notes. Every query is built by joining strings, and each text value passes through TextoSQL
' first. The Modificado field links the steps: Modificar sets it, Guardar picks UPDATE or INSERT
' from it, and Cancelar uses it to choose between reloading and clearing. Bloquear switches the
' buttons between browse mode and edit mode. lbNProveedor holds the loaded supplier's code and
' controls whether the two listing methods run.
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each apostrophe so text can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil; nothing else is escaped.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Sub CargarPedEntrada()
        Dim Datos As New DataSet
        Dim Sql As String
        Dim Fila As DataRow

        ' Running sum of the BaseImponible column over all listed rows; it is shown in
        ' lbTotalBasePedSalida at the end.
        Dim total As Double = 0

        ' An empty label means no supplier is loaded, so the grid is left as it is and no query
        ' runs.
        If lbNProveedor.Text = "" Then Exit Sub

        ' The filter is joined straight into the WHERE clause, so it must start with " AND"; when
        ' it is unchecked, every order of the supplier is returned.
        If chFechaAlbSalida.Checked Then
            Sql = " AND PedidosEntrada.Fecha BETWEEN '" & Format(dtInicioPedSalida.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinPedSalida.Value, "dd/MM/yyyy") & "'"
        Else
            Sql = ""
        End If

        ' The LEFT OUTER JOIN keeps orders that have no detail lines; their Sum is NULL, and the
        ' loop reads it with 0 as the fallback.
        ConsultaSQL("SELECT PedidosEntrada.NPedido,PedidosEntrada.Fecha,PedidosEntrada.FechaServicio, Sum(DetallePedidoEntrada.Importe) As BaseImponible ,PedidosEntrada.Estado " & _
                    "FROM PedidosEntrada LEFT OUTER JOIN DetallePedidoEntrada ON DetallePedidoEntrada.NPEdido=PEdidosEntrada.NPEdido " & _
                    "WHERE PedidosEntrada.NProveedor='" & TextoSQL(lbNProveedor.Text) & "' " & Sql & _
                           " Group By PedidosEntrada.NPedido,PedidosEntrada.Fecha,PedidosEntrada.FechaServicio,PedidosEntrada.Estado " & _
                    "ORDER BY PedidosEntrada.NPedido", Datos)
        TablaPedSalida.Items.Clear()

        ' Rows come ordered by NPedido. Each row adds a ListView item with subitems Fecha,
        ' FechaServicio and the base amount, in that column order.
        For Each Fila In Datos.Tables(0).Rows
            With TablaPedSalida.Items.Add(ExtraeCampo(Fila.Item("NPedido"), ""))
                .SubItems.Add(ExtraeCampo(Fila.Item("Fecha"), ""))
                .SubItems.Add(ExtraeCampo(Fila.Item("FechaServicio"), ""))
                Dim val As Double = ExtraeCampo(Fila.Item("BaseImponible"), 0)
                ' Formats with the current culture, so a sum of 10.5 + 4.25 shows as 14.75, or
                ' 14,75 under a comma-decimal culture.
                .SubItems.Add(val.ToString("0.00"))
                total += ExtraeCampo(Fila.Item("BaseImponible"), 0)
                ' Estado picks the row colour: 2 gives PaleGreen, 0 gives LightPink, and any other
                ' value gives Khaki.
                If ExtraeCampo(Fila.Item("Estado"), 0) = 2 Then
                    .BackColor = Color.PaleGreen
                ElseIf ExtraeCampo(Fila.Item("Estado"), 0) = 0 Then
                    .BackColor = Color.LightPink
                Else
                    .BackColor = Color.Khaki
                End If

            End With
        Next

        lbTotalBasePedSalida.Text = total.ToString("0.00")

    End Sub

    Private Sub CargarAlbEntrada()
        Dim Datos As New DataSet
        Dim Sql As String
        Dim Fila As DataRow

        Dim total As Double = 0

        ' Same early exit as CargarPedEntrada, used when no supplier is loaded.
        If lbNProveedor.Text = "" Then Exit Sub

        ' The checkbox that switches this date filter is chFechaAlbSalida, the same one
        ' CargarPedEntrada reads, but the date range comes from the
        ' dtInicioAlbSalida/dtFinAlbSalida pickers.
        If chFechaAlbSalida.Checked Then
            Sql = " AND AlbaranesEntrada.Fecha BETWEEN '" & Format(dtInicioAlbSalida.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinAlbSalida.Value, "dd/MM/yyyy") & "'"
        Else
            Sql = ""
        End If

        ' NFactura is in the GROUP BY, so each delivery note gives one row with its linked invoice
        ' number and the sum of its detail lines.
        ConsultaSQL("SELECT AlbaranesEntrada.NAlbaran,AlbaranesEntrada.Fecha, Sum(DetalleAlbaranEntrada.Importe) AS BaseImponible,AlbaranesEntrada.NFactura " & _
                    "FROM AlbaranesEntrada LEFT OUTER JOIN DetalleAlbaranEntrada ON DetalleAlbaranEntrada.NAlbaran=AlbaranesEntrada.NAlbaran " & _
                    "WHERE AlbaranesEntrada.NProveedor='" & TextoSQL(lbNProveedor.Text) & "' " & Sql & _
                            " Group By  AlbaranesEntrada.NAlbaran,AlbaranesEntrada.Fecha, AlbaranesEntrada.NFactura " & _
                    "ORDER BY AlbaranesEntrada.NAlbaran", Datos)
        TablaAlbSalida.Items.Clear()

        For Each Fila In Datos.Tables(0).Rows
            With TablaAlbSalida.Items.Add(ExtraeCampo(Fila.Item("NAlbaran"), ""))
                .SubItems.Add(ExtraeCampo(Fila.Item("Fecha"), ""))
                .SubItems.Add(ExtraeCampo(Fila.Item("NFactura"), ""))
                Dim val As Double = ExtraeCampo(Fila.Item("BaseImponible"), 0)
                .SubItems.Add(val.ToString("0.00"))
                total += ExtraeCampo(Fila.Item("BaseImponible"), 0)

                ' The NFactura value, read with False as fallback, decides the colour: a value
                ' that counts as True gives PaleGreen, otherwise LightPink.
                If ExtraeCampo(Fila.Item("NFactura"), False) Then
                    .BackColor = Color.PaleGreen
                Else
                    .BackColor = Color.LightPink
                End If
            End With

        Next

        lbTotalBaseAlbSalida.Text = total.ToString("0.00")

    End Sub

    ''' <summary>
    ''' activo = True is edit mode, where only Guardar and Cancelar can be clicked. False is browse
    ''' mode, where those two are disabled and the other five buttons are enabled.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        BtnNuevo.Enabled = Not activo
        BtnModificar.Enabled = Not activo
        BtnGuardar.Enabled = activo
        BtnCancelar.Enabled = activo
        BtnCerrar.Enabled = Not activo
        BtnBuscar.Enabled = Not activo
        BtnEliminar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Resets every input to its blank state. Setting SelectedIndex = 0 needs each combo to hold at
    ''' least one item, or it throws.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        ' Clearing this label makes CargarPedEntrada and CargarAlbEntrada exit without querying
        ' until a supplier is loaded again.
        lbNProveedor.Text = ""
        lbProveedor.Text = ""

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
        txtNIF.Text = ""
        txtCodContable.Text = ""
        txtObservaciones.Text = ""
        txtWeb.Text = ""
        cbTipoIVA.SelectedIndex = 0
        cbTipoGasto.SelectedIndex = 0

        dtFechaAlta.Value = Date.Today
        dtFechaBaja.Value = Date.Today
        ' An unchecked end date is saved by Guardar as Baja = 0.
        dtFechaBaja.Checked = False
        cbFormaPago.SelectedIndex = 0
        lbNFPago.Text = ""
        lbFPago.Text = ""
        txtDiaPago1.Text = ""
        txtDiaPago2.Text = ""
        txtDiaPago3.Text = ""
        cbMesNoPago.SelectedIndex = 0

        cbCuentas.SelectedIndex = 0

        TablaPedSalida.Items.Clear()
        TablaAlbSalida.Items.Clear()
        TablaFraEmitida.Items.Clear()

        txtObservacionesFacturas.Text = ""
        txtObservacionesAlbaranes.Text = ""

        chMostrarObservacionesAlbaranes.Checked = False
        chMostrarObservacionesFacturas.Checked = False

        ListaContactos.Items.Clear()


    End Sub

    ''' <summary>
    ''' Enters edit mode for the supplier already loaded. With Modificado = True, Guardar will run
    ''' an UPDATE and Cancelar will reload from the database.
    ''' </summary>
    Private Sub Modificar()
        Bloquear(True)
        Habilitar(True)
        Modificado = True
        ' The code is the key in the UPDATE's WHERE clause, so it is locked while editing to keep
        ' the row being updated the same.
        txtCodigo.ReadOnly = True
        txtNIF.Focus()
    End Sub

    Private Sub BtnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message, focuses the control at fault and
    ''' stops the save: code length, non-empty name, unique name, unique NIF, then NIF format.
    ''' Contacts are rewritten only after the supplier row is saved.
    ''' </summary>
    Private Sub Guardar()
        Dim Datos As DataSet
        Dim i As Integer
        Dim Sql As String, CodigoGasto As String, CodigoCuenta As String
        Dim NContacto As String

        ' The code must be exactly 6 characters, so a 5-character code is rejected.
        If Len(txtCodigo.Text) <> 6 Then
            MsgBox("El código de proveedor introducido no es válido", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el proveedor", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        ' Excluding the current NProveedor means re-saving a supplier under its own name does not
        ' count as a clash.
        ConsultaSQL("SELECT * FROM Proveedores WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND NProveedor<>'" & TextoSQL(txtCodigo.Text) & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este nombre para otro proveedor", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        ' Uniqueness is checked only for a non-empty NIF, so several suppliers may have a blank
        ' one.
        If txtNIF.Text <> "" Then
            ConsultaSQL("SELECT * FROM Proveedores WHERE CIF='" & TextoSQL(txtNIF.Text) & "' AND NProveedor<>'" & TextoSQL(txtCodigo.Text) & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este N.I.F./C.I.F. para otro proveedor", MsgBoxStyle.Exclamation)
                txtNIF.Focus()
                Exit Sub
            End If
        End If

        ' A bad format is only a warning: answering Yes saves anyway. The check also runs when the
        ' NIF is empty.
        If Not ComprobarDocumento(txtNIF.Text) Then
            If MsgBox("El formato del N.I.F./C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                txtNIF.Focus()
                Exit Sub
            End If
        End If
        ' The bank account is found by the combo's displayed name. If no Entidades row matches, an
        ' empty code is stored.
        ConsultaSQL("SELECT * FROM Entidades WHERE Nombre='" & TextoSQL(cbCuentas.Text) & "'", Datos)

        If Datos.Tables(0).Rows.Count > 0 Then
            CodigoCuenta = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Codigo"), "")
        Else
            CodigoCuenta = ""
        End If

        If Modificado Then

            ' Index 0 means no expense type. Otherwise the text after the first '-' is trimmed and
            ' mapped to a code, e.g. "A - B" is looked up as "B".
            If cbTipoGasto.SelectedIndex > 0 Then
                CodigoGasto = ExtraeCodigoGasto(cbTipoGasto.Text.Split("-"c)(1).Trim())
            Else
                CodigoGasto = ""
            End If

            ' Dates are joined through their default string conversion. Check states are stored as
            ' quoted 1/0. Commas in the payment days become dots, so "1,5" is stored as "1.5".
            EjecutaSQL("UPDATE Proveedores SET " & _
                       "CIF='" & TextoSQL(txtNIF.Text) & "',FechaBaja='" & dtFechaBaja.Value & "',Baja='" & IIf(dtFechaBaja.Checked, 1, 0) & "'," & _
                       "Nombre='" & TextoSQL(txtNombre.Text) & "',CodContable='" & TextoSQL(txtCodContable.Text) & "',Direccion='" & TextoSQL(txtDireccion.Text) & "',CPostal='" & TextoSQL(txtCPostal.Text) & "'," & _
                       "Poblacion='" & TextoSQL(txtPoblacion.Text) & "',Provincia='" & TextoSQL(txtProvincia.Text) & "',Pais='" & TextoSQL(txtPais.Text) & "',Telefono='" & TextoSQL(txtTelefono.Text) & "',Telefono2='" & TextoSQL(txtTelefono2.Text) & "'," & _
                       "Fax='" & TextoSQL(txtFax.Text) & "',EMail='" & TextoSQL(txtEMail.Text) & "',Observaciones='" & TextoSQL(txtObservaciones.Text) & "',Web='" & TextoSQL(txtWeb.Text) & "'," & _
                       "NIVA='" & ExtraeCodigoIVA(cbTipoIVA.Text) & "',NGasto='" & CodigoGasto & "',Tipo='" & cbTipo.SelectedIndex & "',FechaAlta='" & dtFechaAlta.Value & "',FPago='" & cbFormaPago.SelectedIndex & "'," & _
                       "ObservacionesAlb='" & TextoSQL(txtObservacionesAlbaranes.Text) & "',ObservacionesFact='" & TextoSQL(txtObservacionesFacturas.Text) & "'," & _
                       "MostrarObservacionesAlb='" & IIf(chMostrarObservacionesAlbaranes.Checked, 1, 0) & "',MostrarObservacionesFact='" & IIf(chMostrarObservacionesFacturas.Checked, 1, 0) & "'," & _
                       "CPago='" & TextoSQL(lbNFPago.Text) & "',DiaPago1='" & TextoSQL(Replace(txtDiaPago1.Text, ",", ".")) & "'," & _
                       "DiaPago2='" & TextoSQL(Replace(txtDiaPago2.Text, ",", ".")) & "',DiaPago3='" & TextoSQL(Replace(txtDiaPago3.Text, ",", ".")) & "'," & _
                       "MesNoPago='" & cbMesNoPago.SelectedIndex & "',CuentaBancaria='" & CodigoCuenta & "' WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")
        Else

            ' A new supplier checks that its code is free before the INSERT; an edit skips this
            ' because its code is locked.
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este código de proveedor", MsgBoxStyle.Exclamation)
                txtCodigo.Focus()
                Exit Sub
            End If

            If cbTipoGasto.SelectedIndex > 0 Then
                CodigoGasto = ExtraeCodigoGasto(cbTipoGasto.Text.Split("-"c)(1).Trim())
            Else
                CodigoGasto = ""
            End If

            EjecutaSQL("INSERT INTO Proveedores (NProveedor,Nombre,CIF,CodContable,FechaAlta,FechaBaja,Baja,Direccion,CPostal,Poblacion," & _
                       "Provincia,Pais,Telefono,Telefono2,Fax,Observaciones,ObservacionesAlb,ObservacionesFact,MostrarObservacionesAlb,MostrarObservacionesFact,EMail,Web,NIVA,NGasto,Tipo,FPago,CPago," & _
                       "DiaPago1,DiaPago2,DiaPago3,MesNoPago,CuentaBancaria) " & _
                       "VALUES ('" & TextoSQL(txtCodigo.Text) & "'," & _
                       "'" & TextoSQL(txtNombre.Text) & "'," & _
                       "'" & TextoSQL(txtNIF.Text) & "'," & _
                       "'" & TextoSQL(txtCodContable.Text) & "'," & _
                       "'" & dtFechaAlta.Value & "','" & dtFechaBaja.Value & "','" & IIf(dtFechaBaja.Checked, 1, 0) & "','" & _
                       TextoSQL(txtDireccion.Text) & "','" & _
                       TextoSQL(txtCPostal.Text) & "','" & _
                       TextoSQL(txtPoblacion.Text) & "','" & _
                       TextoSQL(txtProvincia.Text) & "','" & _
                       TextoSQL(txtPais.Text) & "','" & _
                       TextoSQL(txtTelefono.Text) & "','" & _
                       TextoSQL(txtTelefono2.Text) & "','" & _
                       TextoSQL(txtFax.Text) & "','" & _
                       TextoSQL(txtObservaciones.Text) & "','" & _
                       TextoSQL(txtObservacionesAlbaranes.Text) & "','" & _
                       TextoSQL(txtObservacionesFacturas.Text) & "','" & _
                       IIf(chMostrarObservacionesAlbaranes.Checked, 1, 0) & "','" & _
                       IIf(chMostrarObservacionesFacturas.Checked, 1, 0) & "','" & _
                       TextoSQL(txtEMail.Text) & "','" & TextoSQL(txtWeb.Text) & "','" & ExtraeCodigoIVA(cbTipoIVA.Text) & "','" & CodigoGasto & "','" & cbTipo.SelectedIndex & "','" & cbFormaPago.SelectedIndex & "','" & TextoSQL(lbNFPago.Text) & "'," & _
                       "'" & TextoSQL(Replace(txtDiaPago1.Text, ",", ".")) & "'," & _
                       "'" & TextoSQL(Replace(txtDiaPago2.Text, ",", ".")) & "'," & _
                       "'" & TextoSQL(Replace(txtDiaPago3.Text, ",", ".")) & "'," & _
                       "'" & cbMesNoPago.SelectedIndex & "'," & _
                       "'" & CodigoCuenta & "')")
        End If

        ' Contacts are replaced as a whole: every stored row for this code is deleted, and the
        ' list is then written back in full.
        EjecutaSQL("DELETE FROM ContactosProveedor WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")

        For i = 0 To ListaContactos.Items.Count - 1
            Sql = "INSERT INTO ContactosProveedor(NProveedor,NContacto,Nombre,Cargo,Telefono,Fax,EMail,PorDefecto) " & _
            "VALUES ('" & TextoSQL(txtCodigo.Text) & "',"
            ' The item text is NContacto, and subitems 1 to 5 map in order to Nombre, Cargo,
            ' Telefono, Fax and EMail.
            NContacto = ListaContactos.Items(i).Text
            Sql &= "'" & TextoSQL(NContacto) & "',"
            Sql &= "'" & TextoSQL(ListaContactos.Items(i).SubItems(1).Text) & "',"
            Sql &= "'" & TextoSQL(ListaContactos.Items(i).SubItems(2).Text) & "',"
            Sql &= "'" & TextoSQL(ListaContactos.Items(i).SubItems(3).Text) & "',"
            Sql &= "'" & TextoSQL(ListaContactos.Items(i).SubItems(4).Text) & "',"
            Sql &= "'" & TextoSQL(ListaContactos.Items(i).SubItems(5).Text) & "',"
            ' The default contact is known only by its row colour: a LightGreen background saves
            ' PorDefecto = 1.
            Sql &= "'" & IIf(ListaContactos.Items(i).BackColor.Equals(Color.LightGreen), 1, 0) & "')"

            EjecutaSQL(Sql)

        Next

        Bloquear(False)
        Habilitar(False)

        ' The header labels take the saved code, so the order and delivery-note lists can now
        ' query this supplier.
        lbNProveedor.Text = txtCodigo.Text
        lbProveedor.Text = txtNombre.Text

        BarraSeguimiento.Visible = True
        ok = True

        ' The form-level fields codigo and nombre, along with ok, get the saved values.
        codigo = txtCodigo.Text
        nombre = txtNombre.Text

        ' The contact list is reloaded from the rows just written, so it shows the stored state.
        CargarContactos(txtCodigo.Text)

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    ''' <summary>
    ''' Leaving edit mode either restores the stored record (for an edit) or clears the form (for an
    ''' abandoned new supplier).
    ''' </summary>
    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)
        If Modificado Then
            CargarProveedor(txtCodigo.Text)
            CargarContactos(txtCodigo.Text)
        Else
            Limpiar()
            ' After a cleared new record, no supplier is loaded, so Modificar and Eliminar are
            ' disabled on top of Bloquear(False).
            BtnModificar.Enabled = False
            BtnEliminar.Enabled = False
            CargarContactos("")
        End If
    End Sub


    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    ''' <summary>
    ''' Resp is untyped and holds the MsgBox result. Nothing is deleted unless the user answers Yes.
    ''' </summary>
    Private Sub Eliminar()
        Dim Resp

        Resp = MsgBox("¿Desea eliminar el proveedor '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
        If Resp = MsgBoxResult.Yes Then
            ' The supplier row is removed first, then its contacts. Both statements are keyed on
            ' the code in txtCodigo.
            EjecutaSQL("DELETE Proveedores WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")
            EjecutaSQL("DELETE ContactosProveedor WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")
            Bloquear(False)
            BtnModificar.Enabled = False
            BtnEliminar.Enabled = False
            ' The form is cleared with Modificar and Eliminar disabled, because no supplier is
            ' loaded any more.
            Limpiar()
            CargarContactos("")
        End If

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub


End Class
