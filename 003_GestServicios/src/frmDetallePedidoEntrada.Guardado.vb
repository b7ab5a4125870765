' Saves an incoming supplier order shown on the form into PedidosEntrada and DetallePedidoEntrada,
' derives the order state from the quantities recorded in DetalleAlbaranEntrada, and switches the
' form between edit and view modes. Guardar validates the supplier, deletes the stored header and
' lines, reinserts them from the controls and grid, computes Estado in two passes and writes it,
' then reloads through CargarPedido. Cancelar, Habilitar, Bloquear and Limpiar set which controls
' are usable and reset fields. Guardar relies on the form-level Estado, NuevoPedido and NPedido.
' Every text value spliced into SQL passes through TextoSQL.
Partial Public Class frmDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    Private Sub Guardar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rsProveedor As DataSet, rs As DataSet, rsServido As DataSet
        Dim Fila As DataGridViewRow
        Dim Registro As DataRow
        Dim Importe As String, Descuento As String, Precio As String, Cantidad As String
        Dim Servido As String
        Dim ServidoTotal As Double
        Dim CantidadPedida As Double

        ' A supplier code is required before any database work happens.
        If txtNProveedor.Text = "" Then
            MsgBox("Debe introducir el proveedor del pedido", MsgBoxStyle.Exclamation)
            txtNProveedor.Focus()
            Exit Sub
        End If

        ' The code must match an existing Proveedores row. rsProveedor is reused below for the
        ' duplicate-number check.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(txtNProveedor.Text) & "'", rsProveedor)
        If rsProveedor.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor para el pedido", MsgBoxStyle.Exclamation)
            txtNProveedor.Focus()
            Exit Sub
        End If

        ' Commits the cell still being edited so its value is included in the grid loop.
        dgConceptos.EndEdit()

        ' Maps the option buttons to 0, 1 and 2, and any other choice to 3.
        Dim TipoEnvio As Integer
        If opFax.Checked Then
            TipoEnvio = 0
        ElseIf opTelefono.Checked Then
            TipoEnvio = 1
        ElseIf opRepresentante.Checked Then
            TipoEnvio = 2
        Else
            TipoEnvio = 3
        End If


        ' For a new order, if series plus number already exists in PedidosEntrada, a fresh number
        ' is taken from AsignarCodigoPedido before writing. Without this, the delete below would
        ' remove that existing order.
        If NuevoPedido Then
            ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "'", rsProveedor)
            If rsProveedor.Tables(0).Rows.Count > 0 Then lbNPedido.Text = AsignarCodigoPedido()
        End If

        ' Saving is delete-and-reinsert. The header and all lines are removed and written again,
        ' so lines deleted from the grid disappear from the table.
        EjecutaSQL("DELETE FROM PedidosEntrada WHERE NPedido='" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "'")
        EjecutaSQL("DELETE FROM DetallePedidoEntrada WHERE NPedido='" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "'")

        ' Estado here still holds its previous value. It is recalculated below and written again
        ' at the end. Valorado is stored as '1' or '0'.
        EjecutaSQL("INSERT INTO PedidosEntrada (NPedido,Fecha,FechaServicio,NProveedor,Atencion,Fax,EMail,Valorado,Observaciones,Estado,TipoEnvio) " & _
                    "VALUES ('" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "','" & dpFecha.Value & "','" & dpFechaServicio.Value & "','" & TextoSQL(txtNProveedor.Text) & "'," & _
                    "'" & TextoSQL(txtAtencion.Text) & "'," & _
                    "'" & TextoSQL(txtFax.Text) & "'," & _
                    "'" & TextoSQL(txtEMail.Text) & "'," & _
                    "'" & IIf(chValorado.Checked, 1, 0) & "','" & TextoSQL(txtObservaciones.Text) & "','" & Estado & "','" & TipoEnvio & "')")

        ' The grid's blank new-entry row is skipped.
        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                ' Numeric cells become quoted literals with the decimal comma turned into a point,
                ' so "12,5" becomes '12.5'. Empty or non-numeric cells become an unquoted SQL
                ' NULL.
                If Not IsNumeric(Fila.Cells(cCantidad.Name).Value) Then
                    Cantidad = "NULL"
                Else
                    Cantidad = "'" & Replace(Fila.Cells(cCantidad.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Fila.Cells(cRecibido.Name).Value) Then
                    Servido = "NULL"
                Else
                    Servido = "'" & Replace(Fila.Cells(cRecibido.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Fila.Cells(cPrecio.Name).Value) Then
                    Precio = "NULL"
                Else
                    Precio = "'" & Replace(Fila.Cells(cPrecio.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Fila.Cells(cDto.Name).Value) Then
                    Descuento = "NULL"
                Else
                    Descuento = "'" & Replace(Fila.Cells(cDto.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Fila.Cells(cImporte.Name).Value) Then
                    Importe = "NULL"
                Else
                    Importe = "'" & Replace(Fila.Cells(cImporte.Name).Value, ",", ".") & "'"
                End If

                ' NConcepto is the 1-based grid position, which keeps the line order. Servido is 1
                ' only when the cell reads exactly "Sí".
                EjecutaSQL("INSERT INTO DetallePedidoEntrada (NPedido,NArticulo,NConcepto,Servido,Cantidad,Recibido,Referencia,RefProveedor,Concepto,Descuento,Precio,Importe)" & _
                           " VALUES ('" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "','" & TextoSQL(Fila.Cells(cNArticulo.Name).Value) & "','" & Fila.Index + 1 & "','" & IIf(Fila.Cells(cServido.Name).Value = "Sí", 1, 0) & "'," & _
                           Replace(Cantidad, ",", ".") & "," & Replace(Servido, ",", ".") & _
                        ",'" & TextoSQL(Fila.Cells(cReferencia.Name).Value) & "'," & _
                           "'" & TextoSQL(Fila.Cells(cRefProveedor.Name).Value) & "'," & _
                           "'" & TextoSQL(Fila.Cells(cConcepto.Name).Value) & "'," & _
                           "" & Replace(Descuento, ",", ".") & "," & _
                           "" & Replace(Precio, ",", ".") & "," & _
                           "" & Replace(Importe, ",", ".") & ")")

                ' The row's Tag records the line number just stored.
                Fila.Tag = Fila.Index + 1
            End If
        Next

        ' First pass: Estado stays 0 unless some line of this order has a non-zero summed quantity
        ' in DetalleAlbaranEntrada. In that case it becomes 1 and the loop stops.
        Estado = 0
        ConsultaSQL("SELECT * FROM DetallePedidoEntrada WHERE NPedido='" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "'", rsServido)
        For Each Registro In rsServido.Tables(0).Rows
            CantidadPedida = ExtraeCampo(Registro("Cantidad"), 0)

            ConsultaSQL("SELECT sum(Cantidad) as Cant FROM DetalleAlbaranEntrada WHERE NPedido='" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "' and NArticulo='" & TextoSQL(ExtraeCampo(Registro("NArticulo"), "")) & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then ServidoTotal = ExtraeCampo(rs.Tables(0).Rows(0)("Cant"), 0)

            If ServidoTotal <> 0 Then
                Estado = 1
                Exit For
            End If

        Next

        ' Second pass: it starts from 2 and writes each line's summed received quantity into
        ' Recibido, replacing what the grid saved. Completo is set True when any line received
        ' less than it ordered, which drops Estado back to 1. For example, ordered 10 and 5 with
        ' 10 and 3 received gives 1; receiving 10 and 5 gives 2.
        If Estado = 1 Then
            Dim Completo As Boolean
            Estado = 2
            For Each Registro In rsServido.Tables(0).Rows
                CantidadPedida = ExtraeCampo(Registro("Cantidad"), 0)

                ConsultaSQL("SELECT SUM(Cantidad) as Cant FROM DetalleAlbaranEntrada WHERE NArticulo='" + TextoSQL(ExtraeCampo(Registro("NArticulo"), "")) + "' AND NPedido='" + TextoSQL(cbSerie.Text & lbNPedido.Text) & "'", rs)
                If rs.Tables(0).Rows.Count > 0 Then
                    ServidoTotal = ExtraeCampo(rs.Tables(0).Rows(0)("Cant"), 0)
                    EjecutaSQL("Update DetallePedidoEntrada set Recibido='" & Replace(ServidoTotal, ",", ".") & "' WHERE NArticulo='" + TextoSQL(ExtraeCampo(Registro("NArticulo"), "")) + "' AND NPedido='" + TextoSQL(cbSerie.Text & lbNPedido.Text) & "'")
                End If
                If ServidoTotal < CantidadPedida Then Completo = True
            Next

            If Completo Then Estado = 1

        End If

        ' Persists the derived state on the header.
        EjecutaSQL("UPDATE PedidosEntrada SET Estado ='" & Estado & "' WHERE NPedido='" & TextoSQL(cbSerie.Text & lbNPedido.Text) & "'")

        ' Keeps the full key (series plus number) so CargarPedido reloads exactly what was saved,
        ' after the form returns to view mode.
        NPedido = cbSerie.Text & lbNPedido.Text
        Habilitar(False)
        Bloquear(False)

        CargarPedido()
    End Sub

    ''' <summary>
    ''' Asks first; on Yes it returns to view mode, clears the fields and reruns the load handler.
    ''' For a new order nothing is stored yet, so modify, print and the state frame stay disabled.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        If MsgBox("¿Desea descartar los cambios realizados en el pedido?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = vbYes Then
            Habilitar(False)
            Bloquear(False)
            Limpiar()
            frmDetallePedido_Load(sender, e)
            If NuevoPedido Then
                btnModificar.Enabled = False
                btnImprimir.Enabled = False
                frEstado.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' True means edit mode. GroupBox2 stays enabled either way, and frEstado is only usable
    ''' outside editing.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        GroupBox1.Enabled = activo
        GroupBox2.Enabled = True
        GroupBox3.Enabled = activo
        dgConceptos.ReadOnly = Not activo
        frEstado.Enabled = Not activo
        GroupBox6.Enabled = activo
        btnBuscarArticulos.Enabled = activo
        btnAñadirLinea.Enabled = activo
        btnEliminarLinea.Enabled = activo
    End Sub

    ''' <summary>
    ''' True while editing: only Guardar and Cancelar are available, and every other command button
    ''' is disabled until the order is saved or cancelled.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnEnviar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Resets the form to a blank order dated today, with the state button showing "NO SERVIDO" and
    ''' an empty grid.
    ''' </summary>
    Private Sub Limpiar()
        Dim i As Integer
        txtNProveedor.Text = ""
        lblNombre.Text = ""
        lbNPedido.Text = ""
        dpFecha.Value = Now.Date
        dpFechaServicio.Value = Now.Date
        txtObservaciones.Text = ""
        txtAtencion.Text = ""
        txtFax.Text = ""
        txtEMail.Text = ""
        btnEstado.Text = "NO SERVIDO"
        btnEstado.BackColor = Color.Salmon
        dgConceptos.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Nothing or DBNull yields an empty string. Otherwise single quotes are doubled so the value
    ''' stays inside its SQL literal, turning ab'c into ab''c.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Replace(CStr(Valor), "'", "''")
    End Function

End Class
