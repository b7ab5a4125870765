Imports CrystalDecisions.CrystalReports.Engine
Imports System.data.OleDb
Imports CrystalDecisions.Shared
Imports Utilidades.TextoFunciones
Imports GestServicios.ModuloComun
Imports Renteren.Utilidades
Imports Renteren.BaseDatos
Imports GestServicios.Utilidades

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "Guardar"
    ''' <summary>
    ''' Validates the form and then saves the albarán as a full replace inside one transaction.
    ''' Every row stored under the key it was loaded with (NAlbaran) is deleted. Header, materials,
    ''' taxes, works, operator hours, supplements and serial numbers are then written under the
    ''' current series plus number. Article stock and the state of each linked order are
    ''' recalculated along the way.
    ''' </summary>
    Private Sub Guardar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objRs As New DataSet
        Dim objRsDetallePedidos As DataSet
        Dim objRsValor As DataSet
        Dim strAnterior As String
        Dim strActual As String
        Dim x As Double
        Dim Stock As Double


        ' Commits any cell still being edited in both grids, so values the user is typing are read
        ' into the saved rows instead of their previous contents.
        dgMateriales.EndEdit()
        dgTrabajos.EndEdit()

        'Comprobar que se ha seleccionado un cliente
        If ConsultaSQLParametros("SELECT * FROM Clientes WHERE NCliente=@p0", txtNCliente.Text).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente para el albarán.", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If

        'Comprobar que  no supera su riesgo máximo
        If ClienteSuperaRiesgo(txtNCliente.Text, x) Then
            ' x is filled by ClienteSuperaRiesgo and shown as the current debt; the user may save
            ' anyway, while answering No leaves before anything has been written.
            If MsgBox("El cliente supera su riesgo máximo, la deuda actual es de " & x & " €, ¿Desea continuar guardando?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el cliente del albarán", MsgBoxStyle.Exclamation)
        Else

            'Comprobar que se ha seleccionado el tipo de IVA
            Dim strTipoIVA As String

            ' Looks up the VAT type by the text shown in the combo; the NIVA of the first matching
            ' row is what goes into the header's TipoIVA column.
            ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & cbTipoIVA.Text & "'", objRs)
            If objRs.Tables(0).Rows.Count > 0 Then
                strTipoIVA = ExtraeCampo(objRs.Tables(0).Rows(0)("NIVA"), 0)
            Else
                ' A VAT type that cannot be found only blocks saving when the albarán is valued;
                ' an unvalued albarán is stored with an empty TipoIVA.
                If chValorado.Checked = True Then
                    MsgBox("Debe introducir el tipo de IVA del albarán", MsgBoxStyle.Exclamation)
                    cbTipoIVA.Focus()
                    Exit Sub
                Else
                    strTipoIVA = ""
                End If
            End If

            'Comprobar que en nuevo que se genera automaticamente no esta ya cogido
            If NAlbaran <> cbSerie.Text & lbNAlbaran.Text Then
                ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & cbSerie.Text & lbNAlbaran.Text & "'", objRs)
                If objRs.Tables(0).Rows.Count > 0 Then
                    lbNAlbaran.Text = AsignarCodigoAlbaran()
                End If
            End If

            'Comprobar que la numeración manual no esta ya cogida
            If (cbSerie.Text = "2" Or cbSerie.Text = "3") And txtNManual.Text <> "" Then
                If ConsultaSQLParametros("SELECT * FROM Albaranes WHERE NManual=@p0 AND NAlbaran <> '" & NAlbaran & "'", txtNManual.Text).Rows.Count > 0 Then
                    MsgBox("Atención: ya existe un albarán con esta numeración manual", MsgBoxStyle.Exclamation)
                    txtNManual.Focus()
                    Exit Sub
                End If
            End If

            ' The date confirmation is skipped when either VentasContado or VtasCto is set;
            ' answering No stops before any write.
            If Not VentasContado And Not VtasCto Then
                If MsgBox("Atención: la fecha seleccionada para el albarán es " & dpFecha.Value & " ¿Es la fecha correcta?", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If

            ' The serial number check runs before the transaction starts, so a failure only shows
            ' the message and leaves the database untouched.
            If Not CompruebaNumsSerie() Then
                MsgBox("Debe indicar los numeros de serie de los articulos que asi lo requieran.", MsgBoxStyle.Exclamation)
            Else

                'Borrar el albarán y sus posibles registros existentes en las tablas.
                'Todo el guardado va en una transacción: si falla una sentencia (su error se muestra) o
                'salta una excepción, no se graba nada y el albarán sigue en edición.
                IniciaTransaccionConexion()
                Try
                ' The deletes use the loaded key while all inserts below use the current series
                ' plus number. When the number changed, the old rows disappear and the albarán is
                ' recreated under the new key.
                EjecutaSQL("DELETE FROM Albaranes WHERE NAlbaran='" & NAlbaran & "'")
                EjecutaSQL("DELETE FROM DetalleAlbaran WHERE NAlbaran='" & NAlbaran & "'")
                EjecutaSQL("DELETE FROM DetalleAlbaran2 WHERE NAlbaran='" & NAlbaran & "'")
                EjecutaSQL("DELETE FROM HorasOperarios WHERE NAlbaran='" & NAlbaran & "'")
                EjecutaSQL("DELETE FROM DetalleAlbaranSuplementos WHERE NAlbaran='" & NAlbaran & "'")
                EjecutaSQL("DELETE FROM TasasAlbaran WHERE NAlbaran='" & NAlbaran & "'")

                'Grabar el registro principal 
                Dim intValor As Integer
                Dim intTipo As Integer
                ' With neither option checked intValor keeps its default of 0, the same as Neto.
                If opNeto.Checked Then
                    intValor = 0
                ElseIf opPVP.Checked Then
                    intValor = 1
                End If
                ' Order maps to 0, repair to 1, and any other choice to 2.
                If rbOrden.Checked Then
                    intTipo = 0
                ElseIf rbReparacion.Checked Then
                    intTipo = 1
                Else
                    intTipo = 2
                End If

                ' The amount labels hold display text with a dot for thousands and a comma for
                ' decimals. Removing the dots and then turning the comma into a point gives a
                ' plain decimal: "1.234,56" becomes "1234,56" and then "1234.56". Check boxes are
                ' stored as 1 or 0, and the four free-text fields go as @p0 to @p3 in this order:
                ' manual number, client number, client name, observations.
                EjecutaSQLParametros("INSERT INTO Albaranes (NAlbaran,NManual,NOrden,TipoOrden,Fecha,NCliente,Cliente,Valorado,ValoradoPVP,Observaciones,ImprimirObservaciones,Validado,OcultarImporte,ImprimirDto,BaseImponible,TipoIVA,ImporteIVA,Total) VALUES ('" & cbSerie.Text & lbNAlbaran.Text & "',@p0,'" & lbNOrden.Text & "','" & intTipo & "','" & dpFecha.Value & "',@p1,@p2,'" & IIf(chValorado.Checked, 1, 0) & "','" & intValor & "',@p3,'" & IIf(chObservaciones.Checked, 1, 0) & "','" & IIf(Validado, 1, 0) & "','" & IIf(chOcultarImporte.Checked, 1, 0) & "','" & IIf(chImprimirDto.Checked, 1, 0) & "','" & Replace(Replace(lbBaseImponible.Text, ".", ""), ",", ".") & "','" & strTipoIVA & "','" & Replace(Replace(lbImporteIVA.Text, ".", ""), ",", ".") & "','" & Replace(Replace(lbTotal.Text, ".", ""), ",", ".") & "')", txtNManual.Text, txtNCliente.Text, txtCliente.Text, txtObservaciones.Text)

                'Actualizar el stock de los materiales copiandolos de la tabla auxiliar DatosAlbaran que contiene la situación original de la recuperacion del albaran
                For Each drOriginal As DataRow In DatosAlbaran.Tables(0).Rows
                    ' DatosAlbaran holds the lines as they were when the albarán was loaded. Each
                    ' line's net quantity (Cantidad minus Abono) is added back to stock before the
                    ' grid lines subtract theirs again, so a re-save does not discount stock
                    ' twice. Example: stock 10 and an original line of 3 with 1 returned gives 12;
                    ' if the grid now has 4 with none returned, the loop below leaves 8.
                    strActual = ExtraeCampo(drOriginal("Cantidad"), 0) - ExtraeCampo(drOriginal("Abono"), 0)
                    Dim strReferencia As String = ExtraeCampo(drOriginal("Referencia"), "")
                    objRs = New DataSet : objRs.Tables.Add(ConsultaSQLParametros("SELECT * FROM Articulos WHERE Referencia=@p0", strReferencia))
                    ' Stock is not reset per line; when no article matches the reference, the
                    ' UPDATE below matches no row either, so the leftover value is never written.
                    If objRs.Tables(0).Rows.Count > 0 Then Stock = ExtraeCampo(objRs.Tables(0).Rows(0)("Stock"), 0)
                    ' Turning the comma into a point writes the decimal with a point whatever
                    ' separator the conversion to text produced.
                    EjecutaSQLParametros("UPDATE Articulos SET Stock='" & Replace(Stock + strActual, ",", ".") & "' WHERE Referencia=@p0", strReferencia)
                Next

                'Grabar los materiales y trabajos del albarán
                For Each drGrid As DataGridViewRow In dgMateriales.Rows
                    ' IsNewRow excludes the grid's blank entry row. NConcepto is the grid
                    ' position, so lines are renumbered from 0 on every save. Facturar is stored
                    ' as 1 when the cell says "Sí" or is empty.
                    If Not drGrid.IsNewRow Then
                        'Insertar el detalle
                        EjecutaSQLParametros("INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,NArticulo,NPedido,Cantidad,Abono,Referencia,Concepto,Dto,Precio,Importe,DtoNeto,Neto,ImporteNeto,Facturar) VALUES ('" & cbSerie.Text & lbNAlbaran.Text & "','" & drGrid.Index & "','" & CStr(drGrid.Cells(cNArticulo.Name).Value) & "','" & CStr(drGrid.Cells(cNPedido.Name).Value) & "','" & Replace(TextoNumerico(drGrid.Cells(cCantidadMaterial.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cAbonoMaterial.Name).Value, "0"), ",", ".") & "',@p0,@p1,'" & Replace(TextoNumerico(drGrid.Cells(cDtoMaterial.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cPrecioMaterial.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cImporteMaterial.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cDtoNetoMaterial.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cPrecioNetoMaterial.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cImporteNetoMaterial.Name).Value, "0"), ",", ".") & "','" & IIf(CStr(drGrid.Cells(cFacturarMaterial.Name).Value) = "Sí" Or drGrid.Cells(cFacturarMaterial.Name).Value Is Nothing, 1, 0) & "')", CStr(ExtraeCampo(drGrid.Cells(cReferenciaMaterial.Name).Value, "")), CStr(ExtraeCampo(drGrid.Cells(cConceptoMaterial.Name).Value, "")))

                        'Actualizar stock 
                        objRs = New DataSet : objRs.Tables.Add(ConsultaSQLParametros("SELECT * FROM Articulos WHERE Referencia=@p0", CStr(ExtraeCampo(drGrid.Cells(cReferenciaMaterial.Name).Value, ""))))
                        If objRs.Tables(0).Rows.Count > 0 Then Stock = ExtraeCampo(objRs.Tables(0).Rows(0)("Stock"), 0)

                        ' cant and abono are held as text; the subtraction below converts them
                        ' back to numbers.
                        Dim cant As String = CDbl(TextoNumerico(drGrid.Cells(cCantidadMaterial.Name).Value, "0"))
                        Dim abono As String = CDbl(TextoNumerico(drGrid.Cells(cAbonoMaterial.Name).Value, "0"))

                        ' Lines without a reference are saved as detail only and change no stock.
                        If drGrid.Cells(cReferenciaMaterial.Name).Value <> "" Then
                            ' Stock drops by the net quantity: stock 12 with quantity 5 and 2
                            ' returned becomes 9.
                            EjecutaSQLParametros("UPDATE Articulos SET Stock='" & Replace(Stock - (cant - abono), ",", ".") & "' WHERE Referencia=@p0", CStr(drGrid.Cells(cReferenciaMaterial.Name).Value))
                        End If

                        ' The taxes of each material line travel in the Tag of its cTasas cell as
                        ' a TasasDataTable. Each tax becomes a TasasAlbaran row keyed by albarán,
                        ' line index and article.
                        Dim dtTasas As New dsTasas.TasasDataTable
                        If Not drGrid.Cells(cTasas.Name).Tag Is Nothing Then
                            dtTasas = drGrid.Cells(cTasas.Name).Tag
                            For Each drTasa As DataRow In dtTasas.Rows
                                EjecutaSQL("Insert into TasasAlbaran (NAlbaran,NConcepto,NArticulo,NTasa,Precio) values ('" & cbSerie.Text & lbNAlbaran.Text & "','" & drGrid.Index & "','" & drGrid.Cells(cNArticulo.Name).Value & "','" & ExtraeCampo(drTasa("NTasa"), "") & "','" & Replace(ExtraeCampo(drTasa("Precio"), ""), ",", ".") & "')")
                            Next
                        End If
                    End If
                Next

                For Each drGrid As DataGridViewRow In dgTrabajos.Rows
                    If Not drGrid.IsNewRow Then
                        Dim intTipoHora As Integer
                        ' FEST maps to 1, NOC to 2, and any other work type to 0; the same code is
                        ' written to DetalleAlbaran2 and to HorasOperarios.
                        If drGrid.Cells(cTipoTrabajo.Name).Value = "FEST" Then
                            intTipoHora = 1
                        ElseIf drGrid.Cells(cTipoTrabajo.Name).Value = "NOC" Then
                            intTipoHora = 2
                        Else
                            intTipoHora = 0
                        End If

                        ' Facturar and Cuadrante are each stored as 1 when their cell says "Sí" or
                        ' is empty.
                        EjecutaSQLParametros("INSERT INTO DetalleAlbaran2 (NAlbaran,NConcepto,Cantidad,Referencia,Operario,Dto,Precio,Importe,DtoNeto,Neto,ImporteNeto,TipoHora,Facturar,Cuadrante) VALUES ('" & cbSerie.Text & lbNAlbaran.Text & "','" & drGrid.Index & "','" & Replace(TextoNumerico(drGrid.Cells(cCantidadTrabajo.Name).Value, "0"), ",", ".") & "',@p0,@p1,'" & Replace(TextoNumerico(drGrid.Cells(cDtoTrabajo.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cPrecioTrabajo.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cImporteTrabajo.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cDtoNetoTrabajo.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cPrecioNetoTrabajo.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cImpNetoTrabajo.Name).Value, "0"), ",", ".") & "','" & intTipoHora & "','" & IIf(drGrid.Cells(cFacturarTrabajo.Name).Value = "Sí" Or drGrid.Cells(cFacturarTrabajo.Name).Value Is Nothing, 1, 0) & "','" & IIf(drGrid.Cells(cCuadrante.Name).Value = "Sí" Or drGrid.Cells(cCuadrante.Name).Value Is Nothing, 1, 0) & "')", CStr(ExtraeCampo(drGrid.Cells(cRefTrabajo.Name).Value, "")), CStr(ExtraeCampo(drGrid.Cells(cConceptoTrabajo.Name).Value, "")))

                        ' An operator-hours row is written only when the line has a reference,
                        ' which goes into NOperario, and Cuadrante counts as yes. Cantidad is
                        ' taken straight from the cell with only its comma replaced.
                        If drGrid.Cells(cRefTrabajo.Name).Value <> "" And IIf(drGrid.Cells(cCuadrante.Name).Value = "Sí" Or drGrid.Cells(cCuadrante.Name).Value Is Nothing, 1, 0) Then
                            EjecutaSQLParametros("INSERT INTO HorasOperarios (NAlbaran,NOrden,NOperario,Cantidad,Precio,Neto,TipoHora,Fecha) VALUES ('" & cbSerie.Text & lbNAlbaran.Text & "','" & lbNOrden.Text & "',@p0,'" & Replace(drGrid.Cells(cCantidadTrabajo.Name).Value, ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cPrecioTrabajo.Name).Value, "0"), ",", ".") & "','" & Replace(TextoNumerico(drGrid.Cells(cPrecioNetoTrabajo.Name).Value, "0"), ",", ".") & "','" & intTipoHora & "','" & dpFecha.Value & "')", CStr(drGrid.Cells(cRefTrabajo.Name).Value))
                        End If
                    End If
                Next

                'Grabar los suplementos
                For I As Integer = 0 To Suplementos.Length - 2
                    ' The loop stops at Length - 2, so the last element of Suplementos is not
                    ' written. Indice is the array position.
                    Dim strTipo As String = Suplementos(I).Tipo
                    Dim intTipoSupl As Integer
                    ' The five known supplement names map to codes 0 to 4. A name outside the list
                    ' assigns nothing, and a VB local declared without an initializer inside a
                    ' loop keeps its value between iterations. Such a row therefore gets the
                    ' previous iteration's code, or 0 on the first pass.
                    If strTipo = "Pernocta Nacional" Then
                        intTipoSupl = 0
                    ElseIf strTipo = "Desplazamiento" Then
                        intTipoSupl = 1
                    ElseIf strTipo = "Guardia" Then
                        intTipoSupl = 2
                    ElseIf strTipo = "Pernocta Internacional" Then
                        intTipoSupl = 3
                    ElseIf strTipo = "Dieta" Then
                        intTipoSupl = 4
                    End If

                    ' Quantity and price are written with a decimal point in place of the comma.
                    EjecutaSQL("INSERT INTO DetalleAlbaranSuplementos (NAlbaran,Indice,NOperario,Cantidad,Tipo,Precio) VALUES ('" & cbSerie.Text & lbNAlbaran.Text & "','" & I & "','" & Suplementos(I).NOperario & "','" & Replace(Suplementos(I).Cantidad, ",", ".") & "','" & intTipoSupl & "','" & Replace(Suplementos(I).Precio, ",", ".") & "')")
                Next

                'Eliminación del Nalbarán del detalle del numero de serie
                EjecutaSQL("Update NumerosSerie Set NAlbaranSalida=null Where NAlbaranSalida='" & cbSerie.Text & lbNAlbaran.Text & "'")

                'Actualizar el numero de serie
                For Each dr As DataRow In numerosSerie.Rows
                    ' Every serial number already linked to this albarán as outgoing has just been
                    ' unlinked. Each row in numerosSerie is now written back with NAlbaranSalida
                    ' set to the current key, carrying its other fields from memory.
                    objRs = New DataSet : objRs.Tables.Add(ConsultaSQLParametros("Select * from NumerosSerie Where NArticulo='" & ExtraeCampo(dr("NArticulo"), "") & "' and NumSerie=@p0", ExtraeCampo(dr("NumSerie"), "")))
                    If objRs.Tables(0).Rows.Count > 0 Then
                        ' A serial number already stored for the same article is removed first, so
                        ' the insert below replaces it rather than adding a second row.
                        EjecutaSQLParametros("Delete NumerosSerie  Where NArticulo='" & ExtraeCampo(dr("NArticulo"), "") & "' and NumSerie=@p0", ExtraeCampo(dr("NumSerie"), ""))
                    End If
                    EjecutaSQLParametros("Insert into NumerosSerie (NArticulo,NumSerie,NAlbaranEntrada,NAlbaranSalida,NTicket,NFacturaEntrada,NFacturaSalida,MesesGarantia,Comentario) values ('" & ExtraeCampo(dr("NArticulo"), "") & "',@p0,'" & ExtraeCampo(dr("NAlbaranEntrada"), "") & "','" & cbSerie.Text & lbNAlbaran.Text & "','" & ExtraeCampo(dr("NTicket"), "") & "','" & ExtraeCampo(dr("NFacturaEntrada"), "") & "','" & ExtraeCampo(dr("NFacturaSalida"), "") & "','" & ExtraeCampo(dr("MesesGarantia"), 0) & "',@p1)", ExtraeCampo(dr("NumSerie"), ""), ExtraeCampo(dr("Comentario"), ""))
                Next

                'Actualizar estado de los pedidos
                ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaran WHERE NAlbaran='" & cbSerie.Text & lbNAlbaran.Text & "'", objRs)
                ' Each distinct order referenced by the albarán's material lines is re-evaluated;
                ' lines with an empty order number are passed over.
                For Each drPedido As DataRow In objRs.Tables(0).Rows
                    Dim blnParc As Boolean = False

                    'Comprobar que no todos los articulos del pedido están totalmente servidos
                    If ExtraeCampo(drPedido("NPedido"), "") <> "" Then
                        Dim strEstado As String = "PENDIENTE"

                        ' The order starts as PENDIENTE and is loaded with all its lines for the
                        ' two passes below.
                        ConsultaSQL("SELECT * FROM DetallePedido WHERE NPedido='" + ExtraeCampo(drPedido("NPedido"), "") + "'", objRsDetallePedidos)

                        'Comprobar que los articulos del pedido no están parcialmente servidos
                        For Each drPedidoLinea As DataRow In objRsDetallePedidos.Tables(0).Rows
                            Dim cantPed As Double = ExtraeCampo(drPedidoLinea("Cantidad"), 0)
                            ' The sum covers every albarán line of this order and article, not
                            ' only the current albarán.
                            ConsultaSQL("SELECT sum(Cantidad) as Cant FROM DetalleAlbaran WHERE NPedido='" + ExtraeCampo(drPedido("NPedido"), "") + "' and NArticulo='" & ExtraeCampo(drPedidoLinea("NArticulo"), "") & "'", objRsValor)

                            Dim cantAlb As Double

                            If objRsValor.Tables(0).Rows.Count > 0 Then cantAlb = ExtraeCampo(objRsValor.Tables(0).Rows(0)("Cant"), 0)
                            ' First pass: the first order line with any served quantity marks the
                            ' order as at least partly served; if none has any, it stays
                            ' PENDIENTE.
                            If Not 0 = cantAlb Then
                                strEstado = "SERVIDO PARC"
                                Exit For
                            End If
                        Next

                        ' Second pass: the order is assumed SERVIDO, each line's CantidadServida
                        ' is set to its summed quantity, and any line served below what was
                        ' ordered turns it into SERVIDO PARC. Example: ordered 10 and 5 and served
                        ' 10 and 3 gives SERVIDO PARC; served 10 and 5 gives SERVIDO.
                        If strEstado = "SERVIDO PARC" Then
                            strEstado = "SERVIDO"
                            For Each drPedidoLinea As DataRow In objRsDetallePedidos.Tables(0).Rows

                                Dim cantPed As Double = ExtraeCampo(drPedidoLinea("Cantidad"), 0)
                                ConsultaSQL("SELECT SUM(Cantidad) as Cant FROM DetalleAlbaran WHERE NArticulo='" & ExtraeCampo(drPedidoLinea("NArticulo"), "") & "' AND NPedido='" + ExtraeCampo(drPedido("NPedido"), "") + "'", objRsValor)
                                Dim cantAlb As Double

                                If objRsValor.Tables(0).Rows.Count > 0 Then
                                    cantAlb = ExtraeCampo(objRsValor.Tables(0).Rows(0)("Cant"), 0)
                                    EjecutaSQL("Update DetallePedido set CantidadServida='" & Replace(cantAlb, ",", ".") & "' WHERE NArticulo='" & ExtraeCampo(drPedidoLinea("NArticulo"), "") & "' AND NPedido='" + ExtraeCampo(drPedido("NPedido"), "") + "'")
                                End If
                                If cantAlb < cantPed Then blnParc = True
                            Next
                        End If

                        If blnParc Then strEstado = "SERVIDO PARC"

                        EjecutaSQL("UPDATE Pedidos SET Estado ='" & strEstado & "' WHERE NPedido='" + ExtraeCampo(drPedido("NPedido"), "") + "'")

                    End If
                Next

                ' When the albarán comes from repairs, each repair number in Reparaciones is
                ' linked to the saved key.
                If procedenteReparacion Then
                    For I As Integer = 0 To Reparaciones.Length - 1
                        EjecutaSQL("UPDATE Reparaciones SET NAlbaran ='" & cbSerie.Text & lbNAlbaran.Text & "' WHERE NReparacion='" & Reparaciones(I) & "'")
                    Next
                End If
                Catch
                    ' The transaction is ended with False and the exception is rethrown unchanged,
                    ' so the caller receives the original error.
                    FinTransaccionConexion(False)
                    Throw
                End Try
                ' Returning here keeps NAlbaran at the loaded key, so a retry deletes the same
                ' rows again.
                If Not FinTransaccionConexion(True) Then Exit Sub

                ' Only after a successful commit does NAlbaran take the saved key, so the next
                ' save deletes and replaces exactly these rows. The form is then reloaded from the
                ' database with CargarAlbaran and left locked.
                NAlbaran = cbSerie.Text & lbNAlbaran.Text
                Habilitar(False)
                Bloquear(False)

                CargarAlbaran(sender, e)
                Lock = True
            End If

        End If
    End Sub
#End Region


End Class
