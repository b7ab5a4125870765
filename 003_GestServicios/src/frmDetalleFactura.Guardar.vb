' Validates the invoice form and, once every check passes, writes the invoice to the database as
' one transaction. It writes the header, due dates, lines with their fees, VAT breakdown and
' serial numbers, and links the delivery notes, repairs and maintenance contract it came from.
' Guardar runs all checks first, and each failed check shows a message and returns before anything
' is written. It shares form state with the rest of the partial class, such as NuevaFactura,
' Guardada, numerosSerie, the origin flags and the maintenance fields. EscaparTexto prepares each
' text value that is pasted into the SQL strings.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports GestServicios.ModuloControlForm
Imports GestServicios.FuncionesTextBox
Imports GestServicios.ModuloComun
Imports GestServicios.ModuloFacturas
Imports GestServicios.dsTasasTableAdapters
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has an event-handler signature, but sender and e are not read. Every Exit Sub before the
    ''' transaction starts leaves the database as it was.
    ''' </summary>
    Private Sub Guardar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Comprobar que esta el cliente
        Dim dsAux As DataSet
        ' dsAux is filled by ConsultaSQL and reused by the later queries, so each check reads only
        ' the result of the query just before it.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & EscaparTexto(txtNCliente.Text) & "'", dsAux)

        ' A client number with no matching row stops the save and puts the focus back on that
        ' field.
        If dsAux.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente para la factura", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If

        Dim addeuda As Double
        ' The current debt from ClienteSuperaRiesgo is shown in the prompt. Answering No cancels,
        ' and Yes continues with the save even though the limit is exceeded.
        If ClienteSuperaRiesgo(txtNCliente.Text, addeuda) = True Then
            If MsgBox("El cliente supera su riesgo máximo, la deuda actual es de " & addeuda & " €, ¿Desea continuar guardando?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        'Comprobar que esta el comercial
        If txtNComercial.Text <> "" Then
            ConsultaSQL("SELECT * FROM Operarios WHERE Comercial='1' AND NOperario='" & EscaparTexto(txtNComercial.Text) & "'", dsAux)
            If dsAux.Tables(0).Rows.Count = 0 Then
                MsgBox("Debe seleccionar un comercial válido para la factura", MsgBoxStyle.Exclamation)
                txtNComercial.Focus()
                Exit Sub
            End If
        End If

        ' EndEdit commits any cell still being edited, so the loops below read its final value.
        ' AcceptChanges then marks the pending changes in DatosFactura as accepted.
        dgConceptos.EndEdit()
        dgVencimientos2.EndEdit()
        DatosFactura.AcceptChanges()

        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el cliente de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A payment method is required only when the payment option at index 1 is selected.
        If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
            MsgBox("Debe introducir la forma de pago de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The invoice key is the series text joined to the number, so series "A" and number "0012"
        ' give "A0012". For a new invoice whose key is already taken, AsignarCodigoFactura
        ' supplies a fresh number before anything is written.
        If NuevaFactura = True Then
            ConsultaSQL("SELECT * FROM Facturas WHERE NFactura='" & EscaparTexto(cbSerie.Text & lbNFactura.Text) & "'", dsAux)
            If dsAux.Tables(0).Rows.Count > 0 Then lbNFactura.Text = AsignarCodigoFactura()
        End If

        ' ComprobarFecha receives the full invoice key, and a False result stops the save.
        If Not ComprobarFecha(cbSerie.Text & lbNFactura.Text) Then Exit Sub

        If lstIva.Items.Count <= 0 Then
            MsgBox("Debe introducir el tipo de IVA de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Obtener el codigo de retencion en funcion del tipo seleccionado
        Dim codRetencion As String
        ' If no retention type matches the selected name, codRetencion stays Nothing. EscaparTexto
        ' turns that into an empty string in the header insert.
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & EscaparTexto(cbTipoRetencion.Text) & "'", dsAux)
        If dsAux.Tables(0).Rows.Count > 0 Then codRetencion = ExtraeCampo(dsAux.Tables(0).Rows(0).Item("NRetencion"), 0)

        If dgVencimientos2.Rows.Count <= 0 Then
            MsgBox("Atención: La factura debe tener al menos un vencimiento", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' Any committed due date that carries error text blocks the save. The grid's placeholder
        ' new row is skipped.
        For Each Row As DataGridViewRow In dgVencimientos2.Rows
            If Not Row.IsNewRow Then
                If Row.ErrorText <> "" Then
                    MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbCrLf & "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        Next
        ' A False result means some article that requires serial numbers does not have them.
        If CompruebaNumsSerie() = False Then
            MsgBox("Debe indicar los numeros de serie de los articulos que asi lo requieran.", MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        ' Both labels are converted with CDbl under the current culture, and they must match
        ' exactly. For example, due dates summing 100,00 against a total of 100,01 stop the save.
        If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
            MsgBox("Atención: La suma de vencimientos no coincide con el total de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The escaped key is used in the plain SQL strings below. The parameterized due-date
        ' statement receives the unescaped key instead.
        Dim sNFacturaConsulta As String = EscaparTexto(cbSerie.Text & lbNFactura.Text)

        ' Saving rewrites the invoice instead of updating it. The header, lines, VAT breakdown and
        ' fees for this number are deleted and then inserted again from the form, so anything not
        ' shown on the form is lost. Due dates are kept by number, below. All of it is one
        ' transaction: if a statement fails (its error is shown) or an exception stops the save,
        ' nothing is written and the form stays in edit mode.
        Dim GuardadaAntes As Boolean = Guardada
        ' Guardada is captured beforehand because the point-of-sale branch below sets it to True
        ' inside the transaction. Both failure paths put it back.
        IniciaTransaccionConexion()
        Try
        EjecutaSQL("DELETE FROM Facturas WHERE NFactura='" & sNFacturaConsulta & "'")
        EjecutaSQL("DELETE FROM DetalleFactura WHERE NFactura='" & sNFacturaConsulta & "'")
        EjecutaSQL("DELETE FROM IvaFactura WHERE NFactura='" & sNFacturaConsulta & "'")
        EjecutaSQL("DELETE FROM TasasFactura WHERE NFactura='" & sNFacturaConsulta & "'")

        ' Label amounts lose their thousands dots and then have the decimal comma turned into a
        ' point, so "1.234,56" becomes "1234.56". Values taken from variables, such as
        ' ImporteTotal, only have the comma swapped. Checkboxes are stored as '1' or '0', and
        ' TipoIVA is always stored empty. FPago holds the combo index. NCuenta holds the first two
        ' characters of the chosen account, or empty for <NINGUNO>.
        EjecutaSQL("INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NMantenimiento,HorasIncluidas,NComercial," & _
                                                "PorcentajeComercial,Observaciones,ImprimirObservaciones,ImprimirTasas,Importe,Descuento," & _
                                                "Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) " & _
                          "VALUES ('" & sNFacturaConsulta & "'," & _
                            "'" & dpFecha.Value & "'," & _
                            "'" & EscaparTexto(txtNCliente.Text) & "'," & _
                            "'" & EscaparTexto(lbNOrden.Text) & "'," & _
                                "" & IIf(NMantenimiento <> "", "'" & EscaparTexto(NMantenimiento) & "'", "null") & "," & _
                                "'" & Replace(horasUsadas, ",", ".") & "'," & _
                                "'" & EscaparTexto(txtNComercial.Text) & "'," & _
                                "'" & EscaparTexto(Replace(txtPorcentaje.Text, ",", ".")) & "'," & _
                            "'" & EscaparTexto(txtObservaciones.Text) & "'," & _
                            "'" & IIf(chObservaciones.Checked = True, 1, 0) & "'," & _
                            "'" & IIf(chImprimirTasas.Checked = True, 1, 0) & "'," & _
                            "'" & Replace(ImporteTotal, ",", ".") & "'," & _
                            "'" & IIf(chDescuento.Checked = True, 1, 0) & "'," & _
                            "'" & EscaparTexto(Replace(Replace(txtDtoPPago.Text, ".", ""), ",", ".")) & "'," & _
                            "'" & Replace(Replace(lbBase.Text, ".", ""), ",", ".") & "'," & _
                            "'" & IIf(chIvaXLinea.Checked = True, 1, 0) & "'," & _
                            "'','" & Replace(Replace(lbImporteIVA.Text, ".", ""), ",", ".") & "'," & _
                            "'" & EscaparTexto(codRetencion) & "'," & _
                            "'" & Replace(Replace(lbImporteRetencion.Text, ".", ""), ",", ".") & "'," & _
                            "'" & Replace(Replace(lbTotal.Text, ".", ""), ",", ".") & "'," & _
                            "'" & cbFormaPago.SelectedIndex & "'," & _
                            "'" & EscaparTexto(lbNFPago.Text) & "'," & _
                            "'" & IIf(cbCuentas.Text = "<NINGUNO>", "", EscaparTexto(Mid(cbCuentas.Text, 1, 2))) & "')")

        ' nTipoPago is declared outside the loop. A class text not listed below therefore keeps
        ' the previous row's code, or 0 on the first row.
        Dim nTipoPago As Integer
        Dim Numeros As String = ""
        For Each Row As DataGridViewRow In dgVencimientos2.Rows
            If Not Row.IsNewRow Then
                ' Maps the due date's class text to its stored code: Talón 0, Pagaré 1, Remesa 2,
                ' Contado 3, Transferencia 4, Tarjeta 5.
                Select Case Row.Cells(cClase.Name).Value
                    Case "Talón"
                        nTipoPago = 0
                    Case "Pagaré"
                        nTipoPago = 1
                    Case "Remesa"
                        nTipoPago = 2
                    Case "Contado"
                        nTipoPago = 3
                    Case "Transferencia"
                        nTipoPago = 4
                    Case "Tarjeta"
                        nTipoPago = 5
                End Select

                ' A due date already stored under this number keeps its row, and with it its
                ' collection and bookkeeping columns: only its date, class and amount are updated.
                ' A new number is inserted as uncollected, with zero collected.
                EjecutaSQLParametros("UPDATE VencimientosFacturas SET Fecha=@p2,Clase=@p3,Total=@p4 WHERE NFactura=@p0 AND Numero=@p1; " & _
                           "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Clase,Total,Cobrado,CantidadCobrada) SELECT @p0,@p1,@p2,@p3,@p4,'0','0' " & _
                           "WHERE NOT EXISTS (SELECT * FROM VencimientosFacturas WHERE NFactura=@p0 AND Numero=@p1)", _
                           cbSerie.Text & lbNFactura.Text, Replace(Row.Cells(cNumero.Name).Value, ",", "."), CStr(Row.Cells(cFecha.Name).Value), nTipoPago, _
                           Replace(Row.Cells(cTotal.Name).Value, ",", "."))
                ' Builds the list of numbers kept in the grid for the NOT IN delete. For example,
                ' rows numbered 1, 2 and 4 give "1,2,4". CInt rounds non-integer numbers.
                Numeros = Numeros & IIf(Numeros = "", "", ",") & CInt(Row.Cells(cNumero.Name).Value)
            End If
        Next
        ' Only the due dates no longer in the grid are deleted.
        EjecutaSQL("DELETE FROM VencimientosFacturas WHERE NFactura='" & sNFacturaConsulta & "' AND Numero NOT IN (" & Numeros & ")")

        'Guardar las lineas
        Dim dsTiposIva As DataSet
        ' TiposIva is keyed by Nombre so that Rows.Find can turn each line's VAT name from the
        ' grid into its NIva code.
        Dim miCol(1) As DataColumn
        ConsultaSQL("SELECT NIva,Nombre FROM TiposIva", dsTiposIva)
        miCol(0) = dsTiposIva.Tables(0).Columns("Nombre")
        dsTiposIva.Tables(0).PrimaryKey = miCol
        Dim llave(0) As Object
        Dim encontrado, encontradoNCuenta As DataRow
        encontrado = Nothing

        Dim dsNCuenta As DataSet
        ' Sales subaccounts are keyed by Nombre in the same way, so each line's subaccount name
        ' can be turned into its Codigo.
        ConsultaSQL("SELECT Codigo,Nombre FROM SubcuentasVentas", dsNCuenta)
        Dim miColNCuenta(1) As DataColumn
        miColNCuenta(0) = dsNCuenta.Tables(0).Columns("Nombre")
        dsNCuenta.Tables(0).PrimaryKey = miColNCuenta
        Dim llaveNCuenta(0) As Object
        encontradoNCuenta = Nothing


        For Each Row As DataGridViewRow In dgConceptos.Rows
            If Not Row.IsNewRow Then
                Dim sCantidad, sPrecio, strDto, sImporte, sNeto, strDtoNeto, strImporteNeto As String

                ' Each numeric cell becomes a quoted value with a decimal point, or the literal
                ' NULL when IsNumeric rejects it. For example, "12,5" becomes '12.5' and an empty
                ' cell becomes NULL.
                If Not IsNumeric(Row.Cells(cCantidad.Name).Value) Then
                    sCantidad = "NULL"
                Else
                    sCantidad = "'" & Replace(Row.Cells(cCantidad.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Row.Cells(cPrecio.Name).Value) Then
                    sPrecio = "NULL"
                Else
                    sPrecio = "'" & Replace(Row.Cells(cPrecio.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Row.Cells(cDto.Name).Value) Then
                    strDto = "NULL"
                Else
                    strDto = "'" & Replace(Row.Cells(cDto.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Row.Cells(cImporte.Name).Value) Then
                    sImporte = "NULL"
                Else
                    sImporte = "'" & Replace(Row.Cells(cImporte.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Row.Cells(cPrecioNeto.Name).Value) Then
                    sNeto = "NULL"
                Else
                    sNeto = "'" & Replace(Row.Cells(cPrecioNeto.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Row.Cells(cDtoNeto.Name).Value) Then
                    strDtoNeto = "NULL"
                Else
                    strDtoNeto = "'" & Replace(Row.Cells(cDtoNeto.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(Row.Cells(cImporteNeto.Name).Value) Then
                    strImporteNeto = "NULL"
                Else
                    strImporteNeto = "'" & Replace(Row.Cells(cImporteNeto.Name).Value, ",", ".") & "'"
                End If
                ' A VAT name that is not found in TiposIva is stored as an empty TipoIva.
                llave(0) = Row.Cells(cTipoIva.Name).Value
                encontrado = dsTiposIva.Tables(0).Rows.Find(llave)
                Dim strIva As String = ""
                If Not (encontrado Is Nothing) Then
                    strIva = ExtraeCampo(encontrado.Item("NIva"), 0)
                End If

                llaveNCuenta(0) = Row.Cells(cSubcuenta.Name).Value
                encontradoNCuenta = dsNCuenta.Tables(0).Rows.Find(llaveNCuenta)
                Dim strCodigoNCuenta As String
                strCodigoNCuenta = ""
                ' An unknown subaccount and a code of "0" are both written as SQL null. Any other
                ' code is written quoted.
                If Not (encontradoNCuenta Is Nothing) Then
                    strCodigoNCuenta = ExtraeCampo(encontradoNCuenta.Item("Codigo"), "0")
                Else
                    strCodigoNCuenta = "0"
                End If
                If strCodigoNCuenta = "0" Then
                    strCodigoNCuenta = "null"
                Else
                    strCodigoNCuenta = "'" & strCodigoNCuenta & "'"
                End If

                ' NConcepto is the grid row index plus one, so lines are renumbered 1..n in grid
                ' order on every save. The fee rows below use the same number to point at their
                ' line.
                EjecutaSQL("INSERT INTO DetalleFactura (NFactura,NConcepto,NArticulo,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,NCuenta,TipoIva) " & _
                           "VALUES ('" & sNFacturaConsulta & "'," & _
                               "'" & Row.Index + 1 & "'," & _
                               "'" & EscaparTexto(Row.Cells(cNArticulo.Name).Value) & "'," & _
                               "'" & EscaparTexto(Row.Cells(cTipo.Name).Value) & "'," & _
                               "'" & EscaparTexto(Row.Cells(cReferencia.Name).Value) & "'," & _
                               "'" & EscaparTexto(Row.Cells(cConcepto.Name).Value) & "'," & _
                               "" & sCantidad & "," & _
                               "" & sPrecio & "," & _
                               "" & strDto & "," & _
                               "" & sImporte & "," & _
                               "" & sNeto & "," & _
                               "" & strDtoNeto & "," & _
                               "" & strImporteNeto & "," & _
                               "" & strCodigoNCuenta & ",'" & strIva & "')")
                ' A line's fees travel as a TasasDataTable in the Tag of its Tasas cell. When the
                ' Tag is empty, no fees are inserted for that line.
                Dim dsTasas As New dsTasas.TasasDataTable
                If Not (Row.Cells(cTasas.Name).Tag Is Nothing) Then
                    dsTasas = Row.Cells(cTasas.Name).Tag
                    For Each rowTasa As DataRow In dsTasas.Rows
                        EjecutaSQL("Insert into TasasFactura (NFactura,NConcepto,NArticulo,NTasa,Precio) values ('" & sNFacturaConsulta & "','" & Row.Index + 1 & "','" & EscaparTexto(Row.Cells(cNArticulo.Name).Value) & "','" & EscaparTexto(ExtraeCampo(rowTasa.Item("NTasa"), "")) & "','" & EscaparTexto(Replace(ExtraeCampo(rowTasa.Item("Precio"), ""), ",", ".")) & "')")
                    Next

                End If


            End If
        Next

        Dim myRowTotales As New ListViewItem
        ' Each list item holds one VAT rate. Its text is the rate name, and subitems 1, 3, 4 and 5
        ' are stored as base, VAT amount, surcharge and total; subitem 2 is not stored. Only the
        ' comma is swapped here; no thousands dots are removed.
        For Each myRowTotales In lstIva.Items
            EjecutaSQL("INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                       "VALUES ('" & sNFacturaConsulta & "'," & _
                           "'" & EscaparTexto(myRowTotales.Text) & "'," & _
                           "'" & EscaparTexto(Replace(myRowTotales.SubItems(1).Text, ",", ".")) & "'," & _
                           "'" & EscaparTexto(Replace(myRowTotales.SubItems(3).Text, ",", ".")) & "'," & _
                           "'" & EscaparTexto(Replace(myRowTotales.SubItems(4).Text, ",", ".")) & "'," & _
                           "'" & EscaparTexto(Replace(myRowTotales.SubItems(5).Text, ",", ".")) & "')")
        Next
        'Actualiza el estado los numeros de serie.

        EjecutaSQL("Delete NumerosSerie Where NFacturaSalida='" & sNFacturaConsulta & "'")
        ' Serial numbers already tied to this invoice as outgoing were just deleted. Each row in
        ' numerosSerie is then written again with this invoice as NFacturaSalida. Any existing row
        ' for the same article and serial number is removed first, so the pair ends up with a
        ' single row.
        Dim myRow As DataRow
        For Each myRow In numerosSerie.Rows
            ConsultaSQL("Select * from NumerosSerie Where NArticulo='" & EscaparTexto(ExtraeCampo(myRow.Item("NArticulo"), "")) & "' and NumSerie='" & EscaparTexto(ExtraeCampo(myRow.Item("NumSerie"), "")) & "'", dsAux)
            If dsAux.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("Delete NumerosSerie  Where NArticulo='" & EscaparTexto(ExtraeCampo(myRow.Item("NArticulo"), "")) & "' and NumSerie='" & EscaparTexto(ExtraeCampo(myRow.Item("NumSerie"), "")) & "'")
            End If
            EjecutaSQL("Insert into NumerosSerie (NArticulo,NumSerie,NAlbaranEntrada,NAlbaranSalida,NTicket,NFacturaEntrada,NFacturaSalida,MesesGarantia,Comentario) values ('" & EscaparTexto(ExtraeCampo(myRow.Item("NArticulo"), "")) & "','" & EscaparTexto(ExtraeCampo(myRow.Item("NumSerie"), "")) & "','" & EscaparTexto(ExtraeCampo(myRow.Item("NAlbaranEntrada"), "")) & "','" & EscaparTexto(ExtraeCampo(myRow.Item("NAlbaranSalida"), "")) & "','" & EscaparTexto(ExtraeCampo(myRow.Item("NTicket"), "")) & "','" & EscaparTexto(ExtraeCampo(myRow.Item("NFacturaEntrada"), "")) & "','" & sNFacturaConsulta & "','" & EscaparTexto(ExtraeCampo(myRow.Item("MesesGarantia"), 0)) & "','" & EscaparTexto(ExtraeCampo(myRow.Item("Comentario"), "")) & "')")
        Next

        ' The delivery notes and repairs this invoice came from receive its number, which ties
        ' them to it.
        If ProcedenteAlbaran = True Then
            For i As Integer = 0 To NAlbaranes - 1
                EjecutaSQL("UPDATE Albaranes SET NFactura ='" & sNFacturaConsulta & "' WHERE NAlbaran='" & EscaparTexto(Albaranes(i)) & "'")
            Next
        End If
        If ProcedenteReparacion = True Then
            For i As Integer = 0 To Reparaciones.Length - 1
                EjecutaSQL("UPDATE Reparaciones SET NFactura ='" & sNFacturaConsulta & "' WHERE NReparacion='" & EscaparTexto(Reparaciones(i)) & "'")
            Next
        End If

        ' For a point-of-sale invoice the saved flag is set here. The Catch block and a failed
        ' commit both restore its earlier value.
        If FacturaTPV = True Then Guardada = True
        'Actualizar horas acumuladas del mantenimiento

        If procedeMantenimiento = True Then
            ' Stores the contract's accumulated hours and the date of its latest invoice for this
            ' contract and client.
            EjecutaSQL("Update MantenimientosClientes set HorasAcumuladas='" & Replace(horasAcumuladasMant, ",", ".") & "', FechaUltimaFact='" & dpFecha.Value.ToShortDateString & "' Where NMantenimiento='" & EscaparTexto(NMantenimiento) & "' and NCliente='" & EscaparTexto(NCliente) & "'")

            'Actualizar el estado de los albaranes incluidos
            Dim listaOrdenes As String
            listaOrdenes = ""
            ' Builds a quoted list of orders whose delivery notes are included, for example
            ' 'A1','B2'. The trailing comma is trimmed. With no orders the list is '', which
            ' matches nothing because of the NOrden<>'' condition below.
            ConsultaSQL("Select NOrden from OrdenesMantenimiento Where IncluirAlbaranes='True' and NCliente='" & EscaparTexto(NCliente) & "' and NMantenimiento='" & EscaparTexto(NMantenimiento) & "'", dsAux)
            For Each rowOrden As DataRow In dsAux.Tables(0).Rows
                listaOrdenes &= "'" & EscaparTexto(ExtraeCampo(rowOrden.Item("NOrden"), "")) + "',"
            Next
            If listaOrdenes.Length > 0 Then
                listaOrdenes = Mid(listaOrdenes, 1, listaOrdenes.Length - 1)
            Else
                listaOrdenes = "''"
            End If

            'Fijar albaranes periodo
            ConsultaSQL("SELECT * FROM Albaranes WHERE  ISnuLL(NFactura,'')='' and  NOrden<>'' and NOrden IN (" & listaOrdenes & ") and Fecha Between '" & fechaInicioMant.ToShortDateString & " 00:00:00' and '" & fechaFinMant.ToShortDateString & " 23:59:59' ORDER BY Fecha,NAlbaran", dsAux)
            ' Uninvoiced delivery notes of those orders dated within the contract period are
            ' assigned to this invoice. The period covers whole days, from 00:00:00 on the first
            ' day to 23:59:59 on the last.
            For i As Integer = 0 To dsAux.Tables(0).Rows.Count - 1
                EjecutaSQL("UPDATE Albaranes SET NFactura ='" & sNFacturaConsulta & "' WHERE NAlbaran='" & EscaparTexto(ExtraeCampo(dsAux.Tables(0).Rows(i).Item("NAlbaran"), "")) & "'")
            Next
            'Fijar albaranes anteriores si procede
            If AlbaranesAnterioresInc = True Then
                ' When earlier notes are included, uninvoiced and unarchived notes dated before
                ' the period start are also assigned to this invoice.
                ConsultaSQL("SELECT * FROM Albaranes WHERE ISnuLL(Archivado,'False')='False' and ISnuLL(NFactura,'')='' and NOrden<>'' and NOrden IN (" & listaOrdenes & ") and Fecha <'" & fechaInicioMant.ToShortDateString & " 00:00:00' ORDER BY Fecha,NAlbaran", dsAux)
                For i As Integer = 0 To dsAux.Tables(0).Rows.Count - 1
                    EjecutaSQL("UPDATE Albaranes SET NFactura ='" & sNFacturaConsulta & "' WHERE NAlbaran='" & EscaparTexto(ExtraeCampo(dsAux.Tables(0).Rows(i).Item("NAlbaran"), "")) & "'")
                Next
            End If
        End If
        Catch
            ' Rolls back, restores the saved flag and rethrows, so the caller still receives the
            ' exception and the form keeps its edit state.
            FinTransaccionConexion(False)
            Guardada = GuardadaAntes
            Throw
        End Try
        ' A commit that reports failure also restores the flag and leaves NFactura and the form's
        ' edit state unchanged.
        If Not FinTransaccionConexion(True) Then
            Guardada = GuardadaAntes
            Exit Sub
        End If
        ' NFactura is updated only after a successful commit, and then the form leaves edit mode.
        NFactura = cbSerie.Text & lbNFactura.Text
        Habilitar(False)
        Bloquear(False)

    End Sub

    ''' <summary>
    ''' Doubles single quotes so that a value can sit inside a SQL string literal, for example it's
    ''' becomes it''s. Nothing and DBNull both become an empty string through Convert.ToString.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function


End Class
