' Saves the supplier invoice edited in this form to the database. Guardar runs a chain of checks
' (supplier, invoice number, tax rows, due dates, dates, accounting number, due-date total and
' serial numbers) and stops at the first failure with a message. It then removes the header, line,
' tax and fee rows stored under the previous key NFacturaAnt and writes them again under series
' plus number. Due dates, serial numbers, linked delivery notes and article costs are brought in
' line next. Finally the new key goes into NFacturaAnt, so the next save replaces what this one
' wrote; TextoSQL quotes every text value embedded in the SQL.
Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form
#Region "funciones Generales"
    ''' <summary>
    ''' Validates the form, then deletes every stored row under NFacturaAnt and re-inserts the whole
    ''' invoice under cbSerie.Text &amp; lbNFactura.Text; due dates still in the grid keep their stored
    ''' row instead (moved to the new key). Guardando stays True while the save runs.
    ''' </summary>
    Private Sub Guardar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Raised before any grid edit is committed; each message-and-exit check up to the totals
        ' comparison lowers it again before returning.
        Guardando = True
        Dim dsCli As DataSet
        ' Commits a cell still being edited in the concepts grid, so the totals loop and the
        ' inserts below read the typed value rather than the old one.
        dgConceptos.EndEdit()
        ' The supplier code must match a row in Proveedores; an empty or unknown code returns zero
        ' rows and stops the save. dsCli is reused as the result holder for every later lookup in
        ' this method.
        Call ModuloComun.ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(txtNCliente.Text) & "'", dsCli)
        If dsCli.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor para la factura", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Guardando = False
            Exit Sub
        End If
        ' Runs the due-date grid's Leave handler as if focus had left it. AcceptChanges then marks
        ' every row of DatosFactura as unchanged.
        Call dgVencimientos_Leave(sender, e)
        DatosFactura.AcceptChanges()
        dgVencimientos2.EndEdit()
        ' Because of the Proveedores lookup above, an empty code reaches this check only if a
        ' supplier is stored with an empty code.
        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el proveedor de la factura", MsgBoxStyle.Exclamation)
            Guardando = False
            Exit Sub
        End If
        If txtNFactura.Text = "" Then
            MsgBox("Debe introducir el número de la factura del proveedor", MsgBoxStyle.Exclamation)
            txtNFactura.Focus()
            Guardando = False
            Exit Sub
        End If
        ' For a new invoice, a proposed key (series text plus number label) that is already taken
        ' is replaced by the number AsignarCodigoFactura returns.
        If NuevaFactura Then
            Call ModuloComun.ConsultaSQL("SELECT * FROM FacturasProveedor WHERE NFactura='" & TextoSQL(cbSerie.Text & lbNFactura.Text) & "'", dsCli)
            If dsCli.Tables(0).Rows.Count > 0 Then
                lbNFactura.Text = AsignarCodigoFactura()
            End If
        End If
        ' The rows of lstIva become the IvaFacturaProveedor rows further down, so at least one is
        ' required.
        If lstIva.Rows.Count <= 0 Then
            MsgBox("Debe introducir el tipo de IVA de la factura", MsgBoxStyle.Exclamation)
            Guardando = False
            Exit Sub
        End If
        ' NRetencion stays Nothing when no retention type has this name; TextoSQL turns that into
        ' an empty string, so the header stores ''.
        Dim NRetencion As String
        Call ModuloComun.ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & TextoSQL(cbTipoRetencion.Text) & "'", dsCli)
        If dsCli.Tables(0).Rows.Count > 0 Then
            NRetencion = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("NRetencion"), 0)
        End If
        ' If the grid allows adding rows, its blank new row is counted here as well.
        If dgVencimientos2.Rows.Count <= 0 Then
            MsgBox("Atención: La factura debe tener al menos un vencimiento", MsgBoxStyle.Exclamation)
            Guardando = False
            Exit Sub
        End If
        ' Despite its name, FechaCont carries the SQL literal for the NumCont column: either the
        ' quoted accounting number or the bare keyword null.
        Dim FechaCont As String
        ' IsDate parses using the current culture, so the accepted formats follow the machine's
        ' regional settings.
        If Not IsDate(txtFechaFactura.Text) Then
            MsgBox("Indique una fecha de factura valida para poder guardar", MsgBoxStyle.OkOnly)
            Guardando = False
            Exit Sub
        End If
        If Not IsDate(txtFechaCont.Text) Then
            MsgBox("Indique una fecha de contabilizacion valida para poder guardar", MsgBoxStyle.OkOnly)
            Guardando = False
            Exit Sub
        End If
        If txtNumCont.Text <> "" Then
            ' The accounting number must be unique among invoices whose stored key has characters
            ' 2–3 (SQL Substring is 1-based) equal to the first two of the number label. For
            ' example, key "A240017" gives "24", and label "240017" gives "24". The invoice's own
            ' previous key is excluded, so saving it again does not clash with itself.
            Call ModuloComun.ConsultaSQL("Select * from FacturasProveedor Where NumCont='" & TextoSQL(txtNumCont.Text) & "' and Substring(NFactura,2,2)='" & TextoSQL(Mid(lbNFactura.Text, 1, 2)) & "' and NFactura<>'" & TextoSQL(NFacturaAnt) & "'", dsCli)
            If dsCli.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe una factura con esta numeracion de contabilidad", MsgBoxStyle.Information)
                Guardando = False
                Exit Sub
            End If
            FechaCont = "'" & TextoSQL(txtNumCont.Text) & "'"
        Else
            FechaCont = "null"
        End If
        ' A row's ErrorText is set by the due-date validation elsewhere in the form; any non-empty
        ' text blocks the save.
        For Each rw As DataGridViewRow In dgVencimientos2.Rows
            If Not rw.IsNewRow Then
                If rw.ErrorText <> "" Then
                    MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbCrLf & "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                    Guardando = False
                    Exit Sub
                End If
            End If
        Next

        ' Both labels are parsed with CDbl under the current culture and compared exactly, so the
        ' due dates must add up to the invoice total to the last decimal.
        If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
            MsgBox("Atención: La suma de vencimientos no coincide con el total de la factura", MsgBoxStyle.Exclamation)
            Guardando = False
            Exit Sub
        End If
        Dim Rw2 As DataGridViewRow
        ' Importe here is the form-level field (the locals of the same name are declared later,
        ' inside loops). It receives the sum of the line amounts, with non-numeric cells counting
        ' as 0; e.g. lines of 10 and 15,5 give 25.5. The header insert stores it.
        Importe = 0
        For Each Rw2 In dgConceptos.Rows
            If Not Rw2.IsNewRow Then
                Importe = Importe + TextoNumerico(Rw2.Cells(cImporte.Name).Value, "0")
            End If
        Next
        ' CompruebaNumsSerie decides whether every article that needs serial numbers has them; a
        ' False result stops the save before anything is deleted.
        If Not CompruebaNumsSerie() Then
            MsgBox("Debe indicar los numeros de serie de los articulos que asi lo requieran.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Header, lines, tax summary and per-line fees are removed under the previous key and
        ' rebuilt below. Due dates are not deleted here because they are reconciled row by row
        ' further down.
        EjecutaSQL("DELETE FROM FacturasProveedor WHERE NFactura='" & TextoSQL(NFacturaAnt) & "'")
        EjecutaSQL("DELETE FROM DetalleFacturaProveedor WHERE NFactura='" & TextoSQL(NFacturaAnt) & "'")
        EjecutaSQL("DELETE FROM IvaFacturaProveedor WHERE NFactura='" & TextoSQL(NFacturaAnt) & "'")
        EjecutaSQL("DELETE FROM TasasFacturaEntrada WHERE NFactura='" & TextoSQL(NFacturaAnt) & "'")
        ' Amount labels shown with thousand dots and decimal comma have the dots removed and the
        ' comma turned into a point, e.g. "1.234,56" becomes "1234.56"; discount and expenses only
        ' get the comma replaced. Type and payment method are stored as the combo's selected
        ' index. NCuenta is the account combo's first two characters, or empty for "<NINGUNO>".
        EjecutaSQL("INSERT INTO FacturasProveedor (NFactura,FacturaProveedor,Tipo,Fecha,FechaFactura,NumCont,NProveedor,NOrden,Observaciones,FPago,CPago,Importe,Descuento,BaseImponible,ImporteIVA,NRetencion,ImporteRetencion,Gastos,IvaXLinea,GastoXLinea,Total,NCuenta) " & _
                "VALUES ('" & TextoSQL(cbSerie.Text & _
                lbNFactura.Text) & "'," & _
                "'" & TextoSQL(txtNFactura.Text) & "'," & _
                "'" & cbTipo.SelectedIndex & "','" & _
                TextoSQL(txtFechaCont.Text) & "','" & TextoSQL(txtFechaFactura.Text) & "'," & FechaCont & "," & _
                "'" & TextoSQL(txtNCliente.Text) & "'," & _
                "'" & TextoSQL(lbNOrden.Text) & "'," & _
                "'" & TextoSQL(txtObservaciones.Text) & "','" & _
                cbFormaPago.SelectedIndex & "','" & TextoSQL(lbNFPago.Text) & "'," & _
                "'" & Replace(Importe, ",", ".") & "','" & TextoSQL(Replace(txtDtoPPago.Text, ",", ".")) & "','" & TextoSQL(Replace(Replace(lbBaseImponible.Text, ".", ""), ",", ".")) & "','" & TextoSQL(Replace(Replace(txtImporteIVA.Text, ".", ""), ",", ".")) & "'," & _
                "'" & TextoSQL(NRetencion) & "'," & _
                "'" & TextoSQL(Replace(Replace(txtImporteRetencion.Text, ".", ""), ",", ".")) & "','" & TextoSQL(Replace(txtGastos.Text, ",", ".")) & "','" & IIf(chIvaXLinea.Checked, 1, 0) & "','" & IIf(chGastoXLinea.Checked, 1, 0) & "','" & TextoSQL(Replace(Replace(lbTotal.Text, ".", ""), ",", ".")) & "','" + TextoSQL(IIf(cbCuentas.Text = "<NINGUNO>", "", Mid(cbCuentas.Text, 1, 2))) + "')")
        ' VAT types get Nombre as primary key so that the VAT name shown in each concept row can
        ' be resolved to its NIva with Rows.Find.
        Call ModuloComun.ConsultaSQL("SELECT NIva,Nombre FROM TiposIva", dsCli)
        Dim parIva(0) As Object
        Dim pk(1) As DataColumn
        pk(0) = dsCli.Tables(0).Columns("Nombre")
        dsCli.Tables(0).PrimaryKey = pk
        Dim rwTipo As DataRow = Nothing

        Dim dsGasto As DataSet
        ' Expense types are ordered by Codigo, so the first row is the lowest code; it serves as
        ' the default for lines without a type.
        Call ModuloComun.ConsultaSQL("SELECT Codigo,Nombre FROM TiposGastos ORDER BY Codigo", dsGasto)
        Dim Clave(0) As Object
        Dim pk2(1) As DataColumn
        pk2(0) = dsGasto.Tables(0).Columns("Nombre")
        dsGasto.Tables(0).PrimaryKey = pk2
        Dim rwTipoGasto As DataRow = Nothing

        For Each rw As DataGridViewRow In dgConceptos.Rows
            If Not rw.IsNewRow Then
                Dim Cantidad As String
                Dim Precio As String
                Dim Dto As String
                Dim Importe As String
                ' Non-numeric cells become an unquoted SQL NULL; numeric ones are quoted with
                ' comma turned into point, e.g. "2,5" becomes '2.5'.
                If Not IsNumeric(rw.Cells(cCantidad.Name).Value) Then
                    Cantidad = "NULL"
                Else
                    Cantidad = "'" & Replace(rw.Cells(cCantidad.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(rw.Cells(cPrecio.Name).Value) Then
                    Precio = "NULL"
                Else
                    Precio = "'" & Replace(rw.Cells(cPrecio.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(rw.Cells(cDto.Name).Value) Then
                    Dto = "NULL"
                Else
                    Dto = "'" & Replace(rw.Cells(cDto.Name).Value, ",", ".") & "'"
                End If
                If Not IsNumeric(rw.Cells(cImporte.Name).Value) Then
                    Importe = "NULL"
                Else
                    Importe = "'" & Replace(rw.Cells(cImporte.Name).Value, ",", ".") & "'"
                End If
                ' The lookup is by VAT name; when no type matches, Iva stays empty and the line is
                ' stored with an empty TipoIva.
                parIva(0) = rw.Cells(cTipoIva.Name).Value
                rwTipo = dsCli.Tables(0).Rows.Find(parIva)
                Dim Iva As String = ""
                If Not rwTipo Is Nothing Then
                    Iva = ExtraeCampo(rwTipo.Item("NIva"), 0)
                End If
                'comprobar el tipo de gasto
                If rw.Cells(cTipoGasto.Name).Value Is Nothing And dsGasto.Tables(0).Rows.Count > 0 Then
                    rw.Cells(cTipoGasto.Name).Value = ExtraeCampo(dsGasto.Tables(0).Rows(0).Item("Nombre"), "")
                End If
                Clave(0) = rw.Cells(cTipoGasto.Name).Value
                rwTipoGasto = dsGasto.Tables(0).Rows.Find(Clave)
                Dim CodGasto As String = ""
                If Not rwTipoGasto Is Nothing Then
                    CodGasto = ExtraeCampo(rwTipoGasto.Item("Codigo"), 0)
                End If
                ' NConcepto is the row's grid position plus one, so lines are renumbered 1..n in
                ' display order on every save; the fee rows below use the same number.
                EjecutaSQL("INSERT INTO DetalleFacturaProveedor (NFactura,NConcepto,NArticulo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,DtoTot,NGasto,TipoIva) " & _
                           "VALUES ('" & TextoSQL(cbSerie.Text & _
                    lbNFactura.Text) & "'," & _
                    "'" & (rw.Index + 1) & "'," & _
                    "'" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "'," & _
                    "'" & TextoSQL(rw.Cells(cReferencia.Name).Value) & "'," & _
                    "'" & TextoSQL(rw.Cells(cConcepto.Name).Value) & "'," & _
                    "" & Cantidad & "," & _
                    "" & Precio & "," & _
                    "" & Dto & "," & _
                    "" & Importe & "," & _
                    "'" & IIf(ExtraeCampo(rw.Cells(cDtoTot.Name).Value, False), "True", "False") & "'," & _
                    "'" & TextoSQL(CodGasto) & "'," & _
                    "'" & TextoSQL(Iva) & "')")
                ' The fees cell's Tag holds the line's fee table. When present, the article's
                ' stored fee list in TasasArticulos is replaced by this line's fees, and each fee
                ' is also recorded against the invoice line. If one article has fees on several
                ' lines, the last such line's list is what remains in TasasArticulos.
                Dim tasas As New dsTasas.TasasDataTable
                If Not rw.Cells(cTasas.Name).Tag Is Nothing Then
                    tasas = CType(rw.Cells(cTasas.Name).Tag, dsTasas.TasasDataTable)
                    EjecutaSQL("Delete TasasArticulos Where NArticulo='" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "'")
                    For Each filaTas As DataRow In tasas.Rows
                        EjecutaSQL("Insert into TasasFacturaEntrada (NFactura,NConcepto,NArticulo,NTasa,Precio) values ('" & TextoSQL(cbSerie.Text & _
                    lbNFactura.Text) & "','" & (rw.Index + 1) & "','" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "','" & TextoSQL(ExtraeCampo(filaTas.Item("NTasa"), "")) & "','" & TextoSQL(Replace(ExtraeCampo(filaTas.Item("Precio"), ""), ",", ".")) & "')")
                        EjecutaSQL("Insert into TasasArticulos (NArticulo,NTasa,Precio) values ('" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "','" & TextoSQL(ExtraeCampo(filaTas.Item("NTasa"), "")) & "','" & TextoSQL(Replace(ExtraeCampo(filaTas.Item("Precio"), ""), ",", ".")) & "')")

                    Next
                End If

            End If
        Next
        ' Tax grid cells are read by position: 0 type, 1 taxable base, 3 VAT amount, 4 surcharge,
        ' 5 total; column 2 is not stored.
        Dim rwIva As New DataGridViewRow
        For Each rwIva In lstIva.Rows

            EjecutaSQL("INSERT INTO IvaFacturaProveedor (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & _
                        TextoSQL(cbSerie.Text & lbNFactura.Text) & "','" & _
                       TextoSQL(rwIva.Cells(0).Value) & "','" & _
                        TextoSQL(Replace(rwIva.Cells(1).Value, ",", ".")) & "','" & _
                       TextoSQL(Replace(rwIva.Cells(3).Value, ",", ".")) & "','" & _
                        TextoSQL(Replace(rwIva.Cells(4).Value, ",", ".")) & "','" & _
                       TextoSQL(Replace(rwIva.Cells(5).Value, ",", ".")) & "')")
        Next
        ' Tipo maps the class text to a code 0–5. A class not listed keeps the value from the
        ' previous row (or 0 on the first), since Tipo is declared outside the loop.
        Dim Tipo As Integer
        Dim Numeros As String = ""
        For Each rw As DataGridViewRow In dgVencimientos2.Rows
            If Not rw.IsNewRow Then
                Select Case rw.Cells(cClase.Name).Value
                    Case "Talón"
                        Tipo = 0
                    Case "Pagaré"
                        Tipo = 1
                    Case "Remesa"
                        Tipo = 2
                    Case "Contado"
                        Tipo = 3
                    Case "Transferencia"
                        Tipo = 4
                    Case "Tarjeta"
                        Tipo = 5
                End Select
                ' A due date already stored under this number keeps its row, and with it its
                ' payment and bookkeeping columns: only its key, date, class and amount are
                ' updated. A new number is inserted.
                EjecutaSQLParametros("UPDATE VencimientosFacturasProveedor SET NFactura=@p0,Fecha=@p2,Clase=@p3,Total=@p4 WHERE NFactura=@p5 AND Numero=@p1; " & _
                            "INSERT INTO VencimientosFacturasProveedor (NFactura,Numero,Fecha,Clase,Total) SELECT @p0,@p1,@p2,@p3,@p4 " & _
                            "WHERE NOT EXISTS (SELECT * FROM VencimientosFacturasProveedor WHERE NFactura=@p0 AND Numero=@p1)", _
                            cbSerie.Text & lbNFactura.Text, Replace(rw.Cells(cNumero.Name).Value, ",", "."), CStr(rw.Cells(cFecha.Name).Value), Tipo, _
                            Replace(rw.Cells(cTotal.Name).Value, ",", "."), NFacturaAnt)
                ' Numeros collects the grid's due-date numbers as a comma list, e.g. "1,2,3", for
                ' the NOT IN clause that follows.
                Numeros = Numeros & IIf(Numeros = "", "", ",") & CInt(rw.Cells(cNumero.Name).Value)
            End If
        Next
        ' Only the due dates no longer in the grid are deleted.
        EjecutaSQL("DELETE FROM VencimientosFacturasProveedor WHERE NFactura='" & TextoSQL(NFacturaAnt) & "' AND Numero NOT IN (" & Numeros & ")")
        ' Every serial number linked to this key is unlinked first; then each row of numerosSerie
        ' is deleted and re-inserted with the current key, keeping its other columns from memory.
        ' Serial numbers dropped from the list therefore stay stored but lose the link.
        EjecutaSQL("UPdate NumerosSerie Set NFacturaEntrada=null Where NFacturaEntrada='" & TextoSQL(cbSerie.Text & lbNFactura.Text) & "'")
        Dim ra As DataRow
        For Each ra In numerosSerie.Rows
            Call ModuloComun.ConsultaSQL("Select * from NumerosSerie Where NArticulo='" & TextoSQL(ExtraeCampo(ra.Item("NArticulo"), "")) & "' and NumSerie='" & TextoSQL(ExtraeCampo(ra.Item("NumSerie"), "")) & "'", dsCli)
            If dsCli.Tables(0).Rows.Count > 0 Then
                Call EjecutaSQL("Delete NumerosSerie  Where NArticulo='" & TextoSQL(ExtraeCampo(ra.Item("NArticulo"), "")) & "' and NumSerie='" & TextoSQL(ExtraeCampo(ra.Item("NumSerie"), "")) & "'")
            End If
            EjecutaSQL("Insert into NumerosSerie (NArticulo,NumSerie,NAlbaranEntrada,NAlbaranSalida,NTicket,NFacturaEntrada,NFacturaSalida,MesesGarantia,Comentario) values ('" & _
                       TextoSQL(ExtraeCampo(ra.Item("NArticulo"), "")) & "','" & _
                       TextoSQL(ExtraeCampo(ra.Item("NumSerie"), "")) & "','" & TextoSQL(ExtraeCampo(ra.Item("NAlbaranEntrada"), "")) & "','" & TextoSQL(ExtraeCampo(ra.Item("NAlbaranSalida"), "")) & "','" & TextoSQL(ExtraeCampo(ra.Item("NTicket"), "")) & "','" & TextoSQL(cbSerie.Text & lbNFactura.Text) & "','" & _
                       TextoSQL(ExtraeCampo(ra.Item("NFacturaSalida"), "")) & "','" & TextoSQL(ExtraeCampo(ra.Item("MesesGarantia"), 0)) & "','" & TextoSQL(ExtraeCampo(ra.Item("Comentario"), "")) & "')")
        Next
        ' Delivery notes this invoice was created from are pointed at the current key.
        If ProcedenteAlbaran Then
            For i As Integer = 0 To Albaranes.GetLength(0) - 1
                EjecutaSQL("UPDATE AlbaranesEntrada SET NFactura ='" & TextoSQL(cbSerie.Text & lbNFactura.Text) & _
                           "' WHERE NAlbaran='" & TextoSQL(Albaranes(i)) & "'")
            Next
        End If
        Dim despues As Boolean
        Dim mTipoAct As Object

        ' Updates each line's article from the purchase price net of discount. TipoActualizacion 0
        ' or 1 recomputes the sale price from the stored margin Beneficio1; 2 or 3 keeps the
        ' stored sale price and recomputes the margin. Any other value leaves the article
        ' untouched. CalculoMargenPVP chooses between margin on sale price and markup on cost.
        For Each rw As DataGridViewRow In dgConceptos.Rows
            ' These locals hide the form-level Importe inside the loop, so the header amount
            ' computed earlier is not changed here.
            Dim Importe, Dto, Precio, Beneficio, beneficio1 As Double
            If Not rw.IsNewRow Then
                If CStr(rw.Cells(cNArticulo.Name).Value) <> "" Then
                    Call ModuloComun.ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "'", dsCli)
                    If dsCli.Tables(0).Rows.Count > 0 Then
                        mTipoAct = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("TipoActualizacion"), 0)
                        If mTipoAct = 0 OrElse mTipoAct = 1 Then
                            despues = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("CalculoMargenPVP"), False)
                            If despues Then
                                If dsCli.Tables(0).Rows.Count > 0 Then beneficio1 = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("Beneficio1"), 0)
                                Importe = TextoNumerico(rw.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rw.Cells(cDto.Name).Value, "0")
                                ' Net cost after the line discount: price 50 with 10% discount
                                ' gives 45.
                                Importe = Importe - (Importe * Dto / 100)
                                If (beneficio1 <> 100 And Importe <> 0) Then
                                    ' Margin on sale price: cost 45 with Beneficio1 25 gives 45 /
                                    ' 0.75 = 60 and Beneficio 15. A margin of 100 is skipped
                                    ' because it would divide by zero, and zero cost is skipped
                                    ' too.
                                    Precio = Importe / (1 - (beneficio1 / 100))
                                    Beneficio = Precio - Importe
                                    EjecutaSQL("UPDATE Articulos SET " & _
                                                         " Precio='" & Replace(Precio, ",", ".") & _
                                                         "', Beneficio='" & Replace(Beneficio, ",", ".") & _
                                                         "', CosteSinIVA='" & Replace(Importe, ",", ".") & _
                                                         "' WHERE NArticulo='" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "'")
                                End If
                            Else

                                If dsCli.Tables(0).Rows.Count > 0 Then beneficio1 = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("Beneficio1"), 0)
                                Importe = TextoNumerico(rw.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rw.Cells(cDto.Name).Value, "0")
                                Importe = Importe - (Importe * Dto / 100)
                                If (beneficio1 <> 100 And Importe <> 0) Then
                                    ' Markup on cost: cost 45 with Beneficio1 25 gives 45 × 1.25 =
                                    ' 56.25 and Beneficio 11.25.
                                    Precio = Importe * ((beneficio1 / 100) + 1)
                                    Beneficio = Precio - Importe
                                    EjecutaSQL("UPDATE Articulos SET " & _
                                                         " Precio='" & Replace(Precio, ",", ".") & _
                                                         "', Beneficio='" & Replace(Beneficio, ",", ".") & _
                                                         "', CosteSinIVA='" & Replace(Importe, ",", ".") & _
                                                         "' WHERE NArticulo='" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "'")
                                End If
                            End If


                        ElseIf mTipoAct = 2 OrElse mTipoAct = 3 Then
                            despues = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("CalculoMargenPVP"), False)
                            If despues Then

                                If dsCli.Tables(0).Rows.Count > 0 Then Precio = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("Precio"), 0)
                                Importe = TextoNumerico(rw.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rw.Cells(cDto.Name).Value, "0")
                                Importe = Importe - (Importe * Dto / 100)
                                Beneficio = Precio - Importe
                                If (Precio <> 0) Then


                                    ' Margin on the kept sale price: price 60 and cost 45 give 100
                                    ' × (1 − 0.75) = 25.
                                    beneficio1 = 100 * (1 - (Importe / Precio))

                                    If Precio = 0 Then
                                        beneficio1 = 0
                                    End If

                                    EjecutaSQL("UPDATE Articulos SET " & _
                                                         "CosteSinIVA='" & Replace(Importe, ",", ".") & _
                                                         "', Beneficio='" & Replace(Beneficio, ",", ".") & _
                                                         "', Beneficio1='" & Replace(beneficio1, ",", ".") & _
                                                         "' WHERE NArticulo='" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "'")
                                End If
                            Else
                                If dsCli.Tables(0).Rows.Count > 0 Then Precio = ExtraeCampo(dsCli.Tables(0).Rows(0).Item("Precio"), 0)
                                Importe = TextoNumerico(rw.Cells(cPrecio.Name).Value, "0")
                                Dto = TextoNumerico(rw.Cells(cDto.Name).Value, "0")
                                Importe = Importe - (Importe * Dto / 100)
                                Beneficio = Precio - Importe
                                If (Precio <> 0 And Importe <> 0) Then


                                    ' Markup over cost on the kept price: price 60 and cost 45
                                    ' give (60 / 45 − 1) × 100 ≈ 33.33; zero cost is excluded by
                                    ' the condition above.
                                    beneficio1 = ((Precio / Importe) - 1) * 100

                                    If Precio = 0 Then
                                        beneficio1 = 0
                                    End If

                                    EjecutaSQL("UPDATE Articulos SET " & _
                                                         "CosteSinIVA='" & Replace(Importe, ",", ".") & _
                                                         "', Beneficio='" & Replace(Beneficio, ",", ".") & _
                                                         "', Beneficio1='" & Replace(beneficio1, ",", ".") & _
                                                         "' WHERE NArticulo='" & TextoSQL(rw.Cells(cNArticulo.Name).Value) & "'")
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next



        ' The saved key becomes NFacturaAnt, so the next save deletes and rebuilds exactly these
        ' rows and the due-date update matches them.
        NFactura = cbSerie.Text & lbNFactura.Text
        NFacturaAnt = NFactura
        Habilitar(False)
        Bloquear(False)
        Guardando = False
        ' Nuevo runs only after Guardando has been lowered, once the whole save has completed.
        If GuardaryNuevo Then Call Nuevo()
    End Sub

    ''' <summary>
    ''' Convert.ToString returns an empty string for Nothing, and each single quote is doubled so
    ''' the text fits inside a quoted SQL literal, e.g. "D'Oro" becomes "D''Oro".
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

#End Region


End Class
