' Saves the incoming delivery note shown in the form. It checks the header, replaces the stored
' header, lines and tax rows, and updates article stock, supplier references, order status, serial
' numbers and prices from the grid. Guardar runs as one fixed sequence: checks, deletion of the
' stored rows, stock reversal from DatosAlbaran, re-insertion of each grid line, recalculation of
' every linked purchase order, re-linking of numerosSerie, then price updates. The order matters
' because stock is first lowered by the loaded quantities and then raised by the grid quantities,
' and order status is read only after the new lines exist. The form then reloads the note from the
' database.
Imports GestServicios.ModuloComun

Partial Public Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    Private Sub Guardar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Commits any cell still being edited, so the values read from dgConceptos below include
        ' the user's last keystrokes.
        dgConceptos.EndEdit()
        Dim Datos As DataSet
        '-Comprobar que los datos son correctos y no quedan campos en blanco
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & EscaparSQL(txtNProveedor.Text) & "'", Datos)
        ' The supplier code must match an existing supplier row; a blank or unknown code stops the
        ' save before anything is written.
        If Datos.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor para el albarán", MsgBoxStyle.Exclamation)
            txtNProveedor.Focus()
            Exit Sub
        End If
        If txtAlbaranProveedor.Text = "" Then
            MsgBox("Debe introducir el número del albarán de entrada", MsgBoxStyle.Exclamation)
            txtAlbaranProveedor.Focus()
            Exit Sub
        End If
        ' Only new notes are checked, because an existing note is expected to find its own number.
        ' On a clash the label takes the value returned by AsignarCodigoAlbaran, and that value is
        ' used for every statement that follows.
        If NuevoAlbaran Then 'Si es un nuevo albarán hay que comprobar que no existe otro con el mismo numero
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & lbNAlbaran.Text & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                lbNAlbaran.Text = AsignarCodigoAlbaran()
            End If
        End If
        ' All checks run before the first DELETE, so a rejected save leaves the stored note
        ' untouched.
        If Not CompruebaNumsSerie() Then
            MsgBox("Debe indicar los numeros de serie de los articulos que asi lo requieran.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim Cantidad As Double
        Dim Stock As Double
        Dim Referencia As String

        '-Almacenar los datos generales del albarán
        EjecutaSQL("DELETE FROM AlbaranesEntrada WHERE NAlbaran='" & lbNAlbaran.Text & "'")
        ' The orders linked to the note are captured before its lines are deleted. An order whose
        ' lines were removed in this edit still has its status recomputed further down.
        Dim PedidosPrevios As DataTable = ConsultaSQLParametros("SELECT DISTINCT NPedido FROM DetalleAlbaranEntrada WHERE NAlbaran=@p0", lbNAlbaran.Text)
        ' Saving is a full replace: header, lines and tax rows are deleted and written again, so
        ' new and existing notes follow the same path.
        EjecutaSQL("DELETE FROM DetalleAlbaranEntrada WHERE NAlbaran='" & lbNAlbaran.Text & "'")
        EjecutaSQL("DELETE FROM TasasAlbaranEntrada WHERE NAlbaran='" & lbNAlbaran.Text & "'")
        EjecutaSQL("INSERT INTO AlbaranesEntrada (NAlbaran,AlbaranProveedor,Fecha,NProveedor,Observaciones)" & _
                " VALUES ('" & lbNAlbaran.Text & "','" & EscaparSQL(txtAlbaranProveedor.Text) & "','" & dpFecha.Value & "','" & EscaparSQL(txtNProveedor.Text) & "','" & EscaparSQL(txtObservaciones.Text) & "')")

        '-Aumentar el stock de las existencias que se introducen en el albarán
        'Primero recorrer todos los registros de productos -servicios en el caso de haberse seleccionado desde DB
        'para restituirle el stock
        For Each row As DataRow In DatosAlbaran.Tables(0).Rows
            ' Each row of DatosAlbaran has its Cantidad subtracted from the article's current
            ' Stock. This reverses the note's earlier effect, and the grid loop below adds the
            ' current quantities back. Example: stock 15, loaded quantity 5, grid quantity 8 gives
            ' 10 here and 18 after the grid loop.
            Cantidad = ExtraeCampo(row.Item("Cantidad"), 0)
            Referencia = ExtraeCampo(row.Item("Referencia"), "")
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & EscaparSQL(Referencia) & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                Stock = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Stock"), 0)
            End If
            EjecutaSQL("UPDATE Articulos SET Stock='" & Replace(Stock - Cantidad, ",", ".") & "' WHERE Referencia='" & EscaparSQL(Referencia) & "'")
        Next

        For Each row As DataGridViewRow In dgConceptos.Rows
            ' The grid's blank placeholder row for new entries is skipped, so it never becomes a
            ' stored line.
            If Not row.IsNewRow Then
                Dim CantidadTexto As String
                Dim Precio As String
                Dim Desc As String
                Dim Importe As String
                ' Non-numeric cells are stored as an unquoted SQL NULL. Numeric cells are quoted
                ' with the decimal comma turned into a dot, for example "12,5" becomes '12.5'. The
                ' same rule applies to price, discount and amount.
                If Not IsNumeric(row.Cells(cCantidad.Name).Value) Then
                    CantidadTexto = "NULL"
                Else
                    CantidadTexto = "'" & Replace(row.Cells(cCantidad.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(row.Cells(cPrecio.Name).Value) Then
                    Precio = "NULL"
                Else
                    Precio = "'" & Replace(row.Cells(cPrecio.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(row.Cells(cDto.Name).Value) Then
                    Desc = "NULL"
                Else
                    Desc = "'" & Replace(row.Cells(cDto.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(row.Cells(cImporte.Name).Value) Then
                    Importe = "NULL"
                Else
                    Importe = "'" & Replace(row.Cells(cImporte.Name).Value, ",", ".") & "'"
                End If

                ' The Linea value is the grid row position plus one, so lines are renumbered 1, 2,
                ' 3… on every save whatever their earlier numbers were.
                EjecutaSQL("INSERT INTO DetalleAlbaranEntrada (NAlbaran,Linea,NArticulo,Cantidad,Referencia,RefProveedor,Concepto,Dto,Precio,Importe,NPedido)" & _
                           " VALUES ('" & lbNAlbaran.Text & "'," & _
                           "'" & row.Index + 1 & "'," & _
                           "'" & EscaparSQL(row.Cells(cNArticulo.Name).Value) & "'," & _
                           "" & CantidadTexto & "," & _
                           "'" & EscaparSQL(row.Cells(cReferencia.Name).Value) & "'," & _
                           "'" & EscaparSQL(row.Cells(cRefFabricante.Name).Value) & "'," & _
                           "'" & EscaparSQL(row.Cells(cConcepto.Name).Value) & "'," & _
                           "" & Desc & "," & _
                           "" & Precio & "," & _
                           "" & Importe & "," & _
                           "'" & EscaparSQL(row.Cells(cPedido.Name).Value) & "')")

                '-Insertar las tasas
                Dim Tasas As New dsTasas.TasasDataTable
                ' The Tasas cell's Tag holds the line's tax table. Each tax row is stored twice:
                ' against this note and line, and as the article's own tax list.
                If row.Cells(cTasas.Name).Tag IsNot Nothing Then
                    'asegurarse de que la tasas son para ese articulo especifico
                    EjecutaSQL("Delete TasasArticulos Where NArticulo='" & EscaparSQL(row.Cells(cNArticulo.Name).Value) & "'")
                    Tasas = row.Cells(cTasas.Name).Tag
                    For Each tr As DataRow In Tasas.Rows
                        EjecutaSQL("Insert into TasasAlbaranEntrada (NAlbaran,NConcepto,NArticulo,NTasa,Precio) values ('" & lbNAlbaran.Text & "','" & row.Index + 1 & "','" & EscaparSQL(row.Cells(cNArticulo.Name).Value) & "','" & EscaparSQL(ExtraeCampo(tr.Item("NTasa"), "")) & "','" & Replace(ExtraeCampo(tr.Item("Precio"), ""), ",", ".") & "')")
                        EjecutaSQL("Insert into TasasArticulos (NArticulo,NTasa,Precio) values ('" & EscaparSQL(row.Cells(cNArticulo.Name).Value) & "','" & EscaparSQL(ExtraeCampo(tr.Item("NTasa"), "")) & "','" & Replace(ExtraeCampo(tr.Item("Precio"), ""), ",", ".") & "')")
                    Next
                End If

                '-Almacenar/actualizar las referencias de proveedor
                ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & EscaparSQL(row.Cells(cReferencia.Name).Value) & "'", Datos)
                ' Supplier references and stock are only touched when the line's Referencia
                ' matches an article. Free-text lines are stored but change nothing else.
                If Datos.Tables(0).Rows.Count > 0 Then
                    ' A blank or Nothing manufacturer reference skips this step. Otherwise the
                    ' pairing for this supplier is deleted and inserted again, which avoids a
                    ' duplicate row.
                    If row.Cells(cRefFabricante.Name).Value <> "" Then
                        EjecutaSQL("DELETE FROM ReferenciasProveedores WHERE Referencia='" & EscaparSQL(row.Cells(cRefFabricante.Name).Value) & "' AND NPRoveedor='" & EscaparSQL(txtNProveedor.Text) & "'")
                        EjecutaSQL("INSERT INTO ReferenciasProveedores (NArticulo,NProveedor,Referencia) VALUES ('" & EscaparSQL(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NArticulo"), "")) & "','" & EscaparSQL(txtNProveedor.Text) & "','" & EscaparSQL(row.Cells(cRefFabricante.Name).Value) & "')")
                    End If
                    '--
                    Stock = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Stock"), 0)
                    ' A non-numeric quantity counts as 0, so such a line leaves the stock
                    ' unchanged.
                    CantidadTexto = CDbl(TextoNumerico(row.Cells(cCantidad.Name).Value, "0"))
                    If row.Cells(cReferencia.Name).Value <> "" Then
                        EjecutaSQL("UPDATE Articulos SET Stock='" & Replace(Stock + CantidadTexto, ",", ".") & "'" & _
                          " WHERE Referencia='" & EscaparSQL(row.Cells(cReferencia.Name).Value) & "'")
                    End If
                End If
            End If
        Next

        '-Actualizar el campo del estado de los albaranes de entrada
        Dim Pendiente As Integer = 0
        ' Each order referenced by the lines, before or after the edit, has its Estado recomputed
        ' from the quantities on all notes, not only this one.
        ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaranEntrada WHERE NAlbaran='" & lbNAlbaran.Text & "'", Datos)
        ' Orders from before and after the edit are merged into one table; an order in both lists
        ' is simply processed twice with the same result.
        For Each previo As DataRow In PedidosPrevios.Rows
            Datos.Tables(0).ImportRow(previo)
        Next
        For Each row As DataRow In Datos.Tables(0).Rows
            ' The flag is reset for each order, so one order's shortfall cannot mark the next one
            ' as pending.
            Dim Pend As Boolean = False
            If ExtraeCampo(row.Item("NPedido"), "") <> "" Then
                Pendiente = 0
                '-Comprobar si alguno de los albaranes de entrada tiene articulos pendientes de recepcionar
                Dim datosPedido As DataSet
                ' Each ordered article's received quantity is summed over every delivery note of
                ' the order, not just this one.
                ConsultaSQL("SELECT * FROM DetallePedidoEntrada WHERE NPedido='" + EscaparSQL(ExtraeCampo(row.Item("NPedido"), "")) + "'", datosPedido)
                For Each Registro As DataRow In datosPedido.Tables(0).Rows
                    Dim recepcionados As DataSet
                    Cantidad = ExtraeCampo(Registro.Item("Cantidad"), 0)
                    ConsultaSQL("SELECT sum(Cantidad) as Cant FROM DetalleAlbaranEntrada WHERE NPedido='" & EscaparSQL(ExtraeCampo(row.Item("NPedido"), "")) & "' and NArticulo='" & EscaparSQL(ExtraeCampo(Registro.Item("NArticulo"), "")) & "'", recepcionados)
                    Dim RecArticulos As Double
                    If recepcionados.Tables(0).Rows.Count > 0 Then
                        RecArticulos = ExtraeCampo(recepcionados.Tables(0).Rows(0).Item("Cant"), 0)
                    End If
                    ' The first pass only looks for any received quantity at all. If none is
                    ' found, every line of the order is reset to Recibido 0 and the order's Estado
                    ' becomes 0.
                    If RecArticulos <> 0 Then
                        Pendiente = 1
                        Exit For
                    End If
                Next
                If Pendiente = 0 Then
                    EjecutaSQLParametros("Update DetallePedidoEntrada set Recibido=0 WHERE NPedido=@p0", ExtraeCampo(row.Item("NPedido"), ""))
                End If
                'Si hay productos sin recepcionar habra que comprobar que han sido por un error a la hora de introducir los albaranes
                'y actualizar la cuantia de los servicios recepcionados
                If Pendiente = 1 Then
                    Pendiente = 2
                    For Each Registro As DataRow In datosPedido.Tables(0).Rows
                        Dim recepcionados As DataSet
                        Cantidad = ExtraeCampo(Registro.Item("Cantidad"), 0)
                        ConsultaSQL("SELECT SUM(Cantidad) as Cant FROM DetalleAlbaranEntrada WHERE NArticulo='" & EscaparSQL(ExtraeCampo(Registro.Item("NArticulo"), "")) & "' AND NPedido='" & EscaparSQL(ExtraeCampo(row.Item("NPedido"), "")) & "'", recepcionados)
                        Dim RecArticulos As Double
                        If recepcionados.Tables(0).Rows.Count > 0 Then
                            RecArticulos = ExtraeCampo(recepcionados.Tables(0).Rows(0).Item("Cant"), 0)
                            EjecutaSQL("Update DetallePedidoEntrada set Recibido='" & Replace(RecArticulos, ",", ".") & "' WHERE NArticulo='" & EscaparSQL(ExtraeCampo(Registro.Item("NArticulo"), "")) & "' AND NPedido='" & EscaparSQL(ExtraeCampo(row.Item("NPedido"), "")) & "'")
                        End If
                        If RecArticulos < Cantidad Then
                            Pend = True
                        End If
                    Next
                End If
                If Pend Then
                    Pendiente = 1
                End If
                EjecutaSQL("UPDATE PedidosEntrada SET Estado ='" & Pendiente & "' WHERE NPedido='" + EscaparSQL(ExtraeCampo(row.Item("NPedido"), "")) + "'")
            End If
        Next
        'Almacenar los numeros de serie afectados
        EjecutaSQL("Update NumerosSerie Set NAlbaranEntrada=null Where NAlbaranEntrada='" & lbNAlbaran.Text & "'")
        ' For each serial in numerosSerie, any stored row with the same article and serial is
        ' deleted and a new one inserted. That row is linked to this note and keeps the other
        ' document links, warranty months and comment from numerosSerie.
        For Each row As DataRow In numerosSerie.Rows
            ConsultaSQL("Select * from NumerosSerie Where NArticulo='" & EscaparSQL(ExtraeCampo(row.Item("NArticulo"), "")) & "' and NumSerie='" & EscaparSQL(ExtraeCampo(row.Item("NumSerie"), "")) & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("Delete NumerosSerie  Where NArticulo='" & EscaparSQL(ExtraeCampo(row.Item("NArticulo"), "")) & "' and NumSerie='" & EscaparSQL(ExtraeCampo(row.Item("NumSerie"), "")) & "'")
            End If
            EjecutaSQL("Insert into NumerosSerie (NArticulo,NumSerie,NAlbaranEntrada,NAlbaranSalida,NTicket,NFacturaEntrada,NFacturaSalida,MesesGarantia,Comentario) values ('" & EscaparSQL(ExtraeCampo(row.Item("NArticulo"), "")) & "','" & EscaparSQL(ExtraeCampo(row.Item("NumSerie"), "")) & "','" & lbNAlbaran.Text & "','" & EscaparSQL(ExtraeCampo(row.Item("NAlbaranSalida"), "")) & "','" & EscaparSQL(ExtraeCampo(row.Item("NTicket"), "")) & "','" & EscaparSQL(ExtraeCampo(row.Item("NFacturaEntrada"), "")) & "','" & EscaparSQL(ExtraeCampo(row.Item("NFacturaSalida"), "")) & "','" & ExtraeCampo(row.Item("MesesGarantia"), 0) & "','" & EscaparSQL(ExtraeCampo(row.Item("Comentario"), "")) & "')")
        Next

        'Si se ha activado la opción de actualizar precios desde compras hay que hacerlo
        For Each rowArticulo As DataGridViewRow In dgConceptos.Rows
            If Not rowArticulo.IsNewRow Then
                ' Price updates only apply to lines tied to an article number. Each article is
                ' read again so its update rule and margin settings come from the database.
                If CStr(rowArticulo.Cells(cNArticulo.Name).Value) <> "" Then
                    Dim TipoAct
                    Dim CalculoMargenPVP As Boolean
                    Dim beneficio As Double
                    Dim Precio As Double
                    Dim PrecioVta As Double
                    Dim Dto As Double
                    Dim Margen As Double
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & EscaparSQL(rowArticulo.Cells(cNArticulo.Name).Value) & "'", Datos)
                    If Datos.Tables(0).Rows.Count > 0 Then
                        TipoAct = ExtraeCampo(Datos.Tables(0).Rows(0).Item("TipoActualizacion"), 0)
                        ' Types 0 and 1 derive a new selling price from the purchase cost. Types 2
                        ' and 3 keep the stored selling price and recompute the margin percentage.
                        ' Any other value changes no price.
                        If TipoAct = 0 OrElse TipoAct = 1 Then
                            CalculoMargenPVP = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CalculoMargenPVP"), False)
                            If CalculoMargenPVP Then
                                If Datos.Tables(0).Rows.Count > 0 Then beneficio = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Beneficio1"), 0)
                                Precio = TextoNumerico(rowArticulo.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rowArticulo.Cells(cDto.Name).Value, "0")
                                ' The cost is the line price less its discount; for example price
                                ' 100 with 10 discount gives 90.
                                Precio = Precio - (Precio * Dto / 100)
                                ' With CalculoMargenPVP the margin is a share of the selling
                                ' price. A Beneficio1 of 100 would divide by zero, so it skips the
                                ' update. Example: cost 80 and 20 gives 80/0.8 = 100, margin 20.
                                If Not beneficio = 100 And Not Precio = 0 Then
                                    PrecioVta = Precio / (1 - (beneficio / 100))
                                    Margen = PrecioVta - Precio
                                    '--
                                    EjecutaSQL("UPDATE Articulos SET Precio='" & Replace(PrecioVta, ",", ".") & "'" & _
                                               ", Beneficio='" & Replace(Margen, ",", ".") & "', CosteSinIVA='" & Replace(Precio, ",", ".") & "'" & _
                                               " WHERE NArticulo='" & EscaparSQL(rowArticulo.Cells(cNArticulo.Name).Value) & "'")

                                End If
                            Else
                                If Datos.Tables(0).Rows.Count > 0 Then beneficio = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Beneficio1"), 0)
                                Precio = TextoNumerico(rowArticulo.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rowArticulo.Cells(cDto.Name).Value, "0")
                                Precio = Precio - (Precio * Dto / 100)
                                If Not Precio = 0 Then
                                    ' Without CalculoMargenPVP the percentage is a markup on cost.
                                    ' Example: cost 80 and 20 gives 80*1.2 = 96, margin 16.
                                    PrecioVta = Precio * ((beneficio / 100) + 1)
                                    Margen = PrecioVta - Precio
                                    EjecutaSQL("UPDATE Articulos SET Precio='" & Replace(PrecioVta, ",", ".") & "'" & _
                                               ", Beneficio='" & Replace(Margen, ",", ".") & "', CosteSinIVA='" & Replace(Precio, ",", ".") & "'" & _
                                               " WHERE NArticulo='" & EscaparSQL(rowArticulo.Cells(cNArticulo.Name).Value) & "'")
                                End If
                            End If
                        ElseIf TipoAct = 2 OrElse TipoAct = 3 Then
                            CalculoMargenPVP = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CalculoMargenPVP"), False)
                            If CalculoMargenPVP Then
                                If Datos.Tables(0).Rows.Count > 0 Then
                                    PrecioVta = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Precio"), 0)
                                End If
                                Precio = TextoNumerico(rowArticulo.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rowArticulo.Cells(cDto.Name).Value, "0")
                                Precio = Precio - (Precio * Dto / 100)
                                '--
                                Margen = PrecioVta - Precio
                                If Not PrecioVta = 0 Then
                                    ' The margin is taken as a share of the stored selling price.
                                    ' Example: price 100 and cost 80 give 100*(1-0.8) = 20.
                                    Dim tpc As Double = 100 * (1 - (Precio / PrecioVta))
                                    If PrecioVta = 0 Then
                                        tpc = 0
                                    End If
                                    EjecutaSQL("UPDATE Articulos SET CosteSinIVA='" & Replace(Precio, ",", ".") & "'" & _
                                           ", Beneficio='" & Replace(Margen, ",", ".") & "', Beneficio1='" & Replace(tpc, ",", ".") & "'" & _
                                           " WHERE NArticulo='" & EscaparSQL(rowArticulo.Cells(cNArticulo.Name).Value) & "'")
                                End If
                            Else
                                If Datos.Tables(0).Rows.Count > 0 Then
                                    PrecioVta = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Precio"), 0)
                                End If
                                Precio = TextoNumerico(rowArticulo.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rowArticulo.Cells(cDto.Name).Value, "0")
                                Precio = Precio - (Precio * Dto / 100)
                                Margen = PrecioVta - Precio
                                If Not PrecioVta = 0 And Not Precio = 0 Then
                                    ' The percentage is a markup over cost. Example: price 100 and
                                    ' cost 80 give (1.25-1)*100 = 25. A zero price or cost skips
                                    ' the update to avoid dividing by zero.
                                    Dim tpc As Double = ((PrecioVta / Precio) - 1) * 100
                                    If PrecioVta = 0 Then
                                        tpc = 0
                                    End If
                                    EjecutaSQL("UPDATE Articulos SET CosteSinIVA='" & Replace(Precio, ",", ".") & "'" & _
                                          ", Beneficio='" & Replace(Margen, ",", ".") & "', Beneficio1='" & Replace(tpc, ",", ".") & "'" & _
                                          " WHERE NArticulo='" & EscaparSQL(rowArticulo.Cells(cNArticulo.Name).Value) & "'")
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' The saved number is kept as the current note, and editing is switched off. CargarAlbaran
        ' then reloads the note from the database.
        NAlbaran = lbNAlbaran.Text
        Habilitar(False)
        Bloquear(False)
        CargarAlbaran()
    End Sub

    'Duplica las comillas simples de un valor antes de incluirlo en una sentencia SQL
    Private Shared Function EscaparSQL(ByVal Valor As Object) As String
        ' Nothing and DBNull both give an empty string, so blank cells are stored as '' rather
        ' than NULL. For example, O'Neil becomes O''Neil.
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Replace(CStr(Valor), "'", "''")
    End Function

End Class
