' Parks and restores point-of-sale tickets shown in the grid lstTicket1, either in memory per
' seller or in the database. GuardaVendedor and CargaVendedor copy grid rows to and from the
' Vendedor array, with a "#" concept as the end marker. AparcarTicket writes the grid and the
' serial numbers held in numerosSerie to CabTicketAparc, TicketsAparc and NumerosSerie inside one
' transaction, and empties both only after commit. RecuperarTicket lets the user pick one of the
' seller's parked tickets, rebuilds the grid and numerosSerie from it, may delete the parked rows,
' and then calls Calcular. PrecioSinIVA looks up an article's tax value and tax name.
Imports System.Drawing.Printing
Imports GestServicios.TPVVentas
Imports System.Data.SqlClient

Partial Public Class frmTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the tax value of the article's sales tax type, turned into a String by the return
    ''' type, and passes the type name back through Descripcion. If no article row matches, the
    ''' result is 16 with an empty name. If several rows come back, the last one wins. Quotes in
    ''' CodArt are doubled before it goes into the SQL text.
    ''' </summary>
    Private Function PrecioSinIVA(ByVal CodArt As String, ByVal CodPrecio As String, Optional ByRef Descripcion As String = "") As String
        Dim dSet As DataSet
        Dim Dr As DataRow
        Dim ValorIva As Decimal
        ConsultaSQL("SELECT TiposIva.Valor,TiposIva.Nombre as Descripcion FROM Articulos LEFT OUTER JOIN TiposIva ON Articulos.TipoIvaVenta=TiposIva.NIva  WHERE NArticulo='" & Replace(CodArt, "'", "''") & "'", dSet)

        If dSet.Tables(0).Rows.Count > 0 Then
            For Each Dr In dSet.Tables(0).Rows
                ' The LEFT OUTER JOIN leaves both columns null when the article's tax type has no
                ' TiposIva row, so each column goes through ExtraeCampo with a second argument: 16
                ' for the value and an empty string for the name.
                ValorIva = ExtraeCampo(Dr.Item(0), 16)
                Descripcion = ExtraeCampo(Dr("Descripcion"), "")
            Next
        Else
            ValorIva = 16
            Descripcion = ""
        End If
        Return (ValorIva)
    End Function

    ''' <summary>
    ''' Saves the visible ticket into slot NVendedor of the in-memory Vendedor array so
    ''' CargaVendedor can rebuild it later. CodTicket keeps the whole label text, prefix included.
    ''' Every grid row except the last is copied, and the slot right after them gets the "#" marker.
    ''' Example: a grid of 4 rows copies indices 0 to 2 and marks index 3. Entries left over from a
    ''' longer earlier ticket sit beyond the marker and are never read.
    ''' </summary>
    Private Sub GuardaVendedor(ByVal NVendedor As Integer)
        Dim i As Integer

        CodTicket(NVendedor) = lbNTicket.Text

        For i = 0 To lstTicket1.Rows.Count - 2

            Vendedor(NVendedor, i).Cantidad = lstTicket1.Rows(i).Cells("cCantidad1").Value
            Vendedor(NVendedor, i).Concepto = lstTicket1.Rows(i).Cells("cConcepto1").Value
            Vendedor(NVendedor, i).Precio = lstTicket1.Rows(i).Cells("cPVP1").Value
            Vendedor(NVendedor, i).Importe = lstTicket1.Rows(i).Cells("cImporte1").Value
            Vendedor(NVendedor, i).Articulo = lstTicket1.Rows(i).Cells("cCodArticulo1").Value
            Vendedor(NVendedor, i).Almacen = lstTicket1.Rows(i).Cells("cCodAlmacen1").Value
            Vendedor(NVendedor, i).CodPrecio = lstTicket1.Rows(i).Cells("cCodPrecio1").Value
            Vendedor(NVendedor, i).Impuestos = lstTicket1.Rows(i).Cells("cValorIVA1").Value
            ' A row is flagged as not to be charged when its back colour has the same name as
            ' Color.FromArgb(-16192), which is the colour CargaVendedor paints on such rows.
            Vendedor(NVendedor, i).NoCobrar = IIf(lstTicket1.Rows(i).DefaultCellStyle.BackColor.Name = (Color.FromArgb(-16192).Name), True, False)
        Next
        Vendedor(NVendedor, lstTicket1.Rows.Count - 1).Concepto = "#" 'Marca de final de Ticket
    End Sub

    ''' <summary>
    ''' Rebuilds lstTicket1 from slot NVendedor of Vendedor. It stops at the "#" marker written by
    ''' GuardaVendedor, or at a slot whose Concepto was never set. Only the fields GuardaVendedor
    ''' stores are restored, so cValorRecargo1 and cPrecio1 stay empty, and the ticket label is not
    ''' touched.
    ''' </summary>
    Private Sub CargaVendedor(ByVal NVendedor As Integer)
        Dim i As Integer

        lstTicket1.Rows.Clear()
        i = 0

        Do Until Vendedor(NVendedor, i).Concepto = "#" Or IsNothing(Vendedor(NVendedor, i).Concepto)
            ' Rows.Add with a single value fills only the first column. The other cells are then
            ' set by name on row i, which is the row just added because the grid was cleared.
            lstTicket1.Rows.Add(Vendedor(NVendedor, i).Cantidad)
            lstTicket1.Rows(i).Cells("cConcepto1").Value = Vendedor(NVendedor, i).Concepto
            lstTicket1.Rows(i).Cells("cPVP1").Value = Vendedor(NVendedor, i).Precio
            lstTicket1.Rows(i).Cells("cImporte1").Value = Vendedor(NVendedor, i).Importe
            lstTicket1.Rows(i).Cells("cCodArticulo1").Value = Vendedor(NVendedor, i).Articulo
            lstTicket1.Rows(i).Cells("cCodAlmacen1").Value = Vendedor(NVendedor, i).Almacen
            lstTicket1.Rows(i).Cells("cCodPrecio1").Value = Vendedor(NVendedor, i).CodPrecio
            lstTicket1.Rows(i).Cells("cValorIVA1").Value = Vendedor(NVendedor, i).Impuestos
            ' Gives not-charged rows the -16192 colour and all others -1, mirroring the colour
            ' test in GuardaVendedor.
            lstTicket1.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(IIf(Vendedor(NVendedor, i).NoCobrar, -16192, -1))
            i += 1
        Loop

    End Sub

    ''' <summary>
    ''' Parks the current grid in the database under the number shown in lbNTicket, together with
    ''' the serial numbers in numerosSerie. All writes share one transaction on Conexion, so a
    ''' failure leaves neither the header, the lines nor the serial changes. Conexion must be closed
    ''' on entry, because it is opened here and closed in Finally.
    ''' </summary>
    Private Sub AparcarTicket(ByVal NVendedor As Integer, ByVal NTicket As String)

        Dim dSet As New DataSet
        Dim i As Integer
        Dim Cmd As SqlClient.SqlCommand
        Dim Txt As String
        Dim trans As SqlTransaction
        Dim ErrStr As String

        ' Mid(..., 11) strips the 10-character "VENTA Nº: " prefix, so "VENTA Nº: 0001" gives
        ' "0001". If that number is already used by a sold or a parked ticket, SacarTicket
        ' supplies a new one before anything is written.
        ConsultaSQL("SELECT NTicket FROM CabTicket WHERE NTicket='" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "' UNION " & _
            "SELECT NTicket FROM CabTicketAparc WHERE NTicket='" & Replace(Mid(lbNTicket.Text, 11), "'", "''") & "'", dSet)
        If dSet.Tables(0).Rows.Count > 0 Then
            lbNTicket.Text = "VENTA Nº: " & SacarTicket()
        End If

        Dim dSetNS As DataSet
        ' All existing article and serial pairs are read before the transaction opens. They act as
        ' an in-memory index for the existence check in the serial loop.
        ConsultaSQL("Select NArticulo,NumSerie from NumerosSerie", dSetNS)

        Cmd = Conexion.CreateCommand
        Conexion.Open()
        ' The same transaction name is passed again to Rollback in the Catch block.
        trans = Conexion.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
        Cmd.Connection = Conexion
        Cmd.Transaction = trans

        Try
            ' The header carries zero totals and no client. It is identified by the ticket number
            ' and by four characters of btnVendedor starting at position 18, and RecuperarTicket
            ' lists parked tickets by that seller code.
            Txt = "INSERT INTO CabTicketAparc(NTicket,Total,Cambio,Entrega,Pago,Tarjeta,Fecha_Hora,Cliente,Detallado,Vendedor) VALUES(" & _
                "@NTicket,'" & Str(Val2("0")) & "','" & Str(Val2("0")) & "','" & Str(Val2("0")) & "','0','0','" & _
                Format(Now, "dd/MM/yy HH:mm") & "','','0',@Vendedor)"
            Cmd.CommandText = Txt
            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@NTicket", Mid(lbNTicket.Text, 11))
            Cmd.Parameters.AddWithValue("@Vendedor", Mid(btnVendedor.Text, 18, 4))
            Cmd.ExecuteNonQuery()

            ' Writes one line for each grid row except the last, with Indice taken from i through
            ' RellenaCar. Cells that fail IsNumeric are stored as 0, and Str always writes numbers
            ' with a period as the decimal separator, whatever the culture.
            For i = 0 To lstTicket1.Rows.Count - 2
                Txt = "INSERT INTO TicketsAparc(NTicket,Indice,Cantidad,Concepto,PVP,CodArticulo,CodAlmacen,CodPrecio,Cobrar,Impuestos,PrecioOriginal,RecargoVenta) VALUES(" & _
                "@NTicket,'" & RellenaCar(i, 2, "0") & "','" & _
                Str(CDbl(IIf(IsNumeric(lstTicket1.Rows(i).Cells("cCantidad1").Value), lstTicket1.Rows(i).Cells("cCantidad1").Value, "0")))
                Txt = Txt & "',@Concepto,'" & Str(CDbl(IIf(IsNumeric(lstTicket1.Rows(i).Cells("cPVP1").Value), lstTicket1.Rows(i).Cells("cPVP1").Value, "0")))
                ' Cobrar is "0" for rows painted in the not-charged colour and "1" otherwise,
                ' which is the inverse of the NoCobrar flag kept by GuardaVendedor.
                Txt = Txt & "',@CodArticulo,@CodAlmacen," & _
                  "@CodPrecio,'" & IIf(lstTicket1.Rows(i).DefaultCellStyle.BackColor.Name = (Color.FromArgb(-16192).Name), "0", "1") + "','" & _
                  Str(CDbl(TextoNumerico(lstTicket1.Rows(i).Cells("cValorIVA1").Value, 0))) & "','" & Str(CDbl(IIf(IsNumeric(lstTicket1.Rows(i).Cells("cPrecio1").Value), lstTicket1.Rows(i).Cells("cPrecio1").Value, "0"))) + "','" & Str(CDbl(TextoNumerico(lstTicket1.Rows(i).Cells("cValorRecargo1").Value, 0))) & "')"

                Cmd.CommandText = Txt
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@NTicket", Mid(lbNTicket.Text, 11))
                Cmd.Parameters.AddWithValue("@Concepto", Convert.ToString(lstTicket1.Rows(i).Cells("cConcepto1").Value))
                Cmd.Parameters.AddWithValue("@CodArticulo", Convert.ToString(lstTicket1.Rows(i).Cells("cCodArticulo1").Value))
                Cmd.Parameters.AddWithValue("@CodAlmacen", Convert.ToString(lstTicket1.Rows(i).Cells("cCodAlmacen1").Value))
                Cmd.Parameters.AddWithValue("@CodPrecio", Convert.ToString(lstTicket1.Rows(i).Cells("cCodPrecio1").Value))
                Cmd.ExecuteNonQuery()
            Next

            ' Serials already tied to this ticket number are removed first, so parking the same
            ' number again replaces its set instead of adding to it.
            Txt = "Delete NumerosSerie Where NTicket=@NTicket"
            Cmd.CommandText = Txt
            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@NTicket", Mid(lbNTicket.Text, 11))
            Cmd.ExecuteNonQuery()
            ' Any existing row with the same article and serial is deleted before the insert,
            ' which moves the serial onto this ticket. The match is made against dSetNS, not
            ' against the database. Each inserted pair is then added to dSetNS, so a pair that
            ' appears twice in numerosSerie is deleted and reinserted rather than stored twice.
            For Each dR As DataRow In numerosSerie.Rows
                ' Quotes are doubled because the values become part of the DataView row filter
                ' text.
                Dim Dv As DataView = New DataView(dSetNS.Tables(0), "NArticulo='" & Replace(Convert.ToString(ExtraeCampo(dR.Item("NArticulo"), "")), "'", "''") & "' and NumSerie='" & Replace(Convert.ToString(ExtraeCampo(dR.Item("NumSerie"), "")), "'", "''") & "'", "", DataViewRowState.CurrentRows)
                If Dv.ToTable().Rows.Count > 0 Then
                    Txt = "Delete NumerosSerie  Where NArticulo=@NArticulo and NumSerie=@NumSerie"
                    Cmd.CommandText = Txt
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@NArticulo", Convert.ToString(ExtraeCampo(dR.Item("NArticulo"), "")))
                    Cmd.Parameters.AddWithValue("@NumSerie", Convert.ToString(ExtraeCampo(dR.Item("NumSerie"), "")))
                    Cmd.ExecuteNonQuery()
                End If
                ' MesesGarantia goes into the SQL text as a literal, while every other column
                ' comes from a parameter, with NTicket set to this ticket.
                Txt = "Insert into NumerosSerie (NArticulo,NumSerie,NAlbaranEntrada,NAlbaranSalida,NTicket,NFacturaEntrada,NFacturaSalida,MesesGarantia,Comentario)" & _
                " values (@NArticulo,@NumSerie,@NAlbaranEntrada," & _
                "@NAlbaranSalida,@NTicket,@NFacturaEntrada,@NFacturaSalida,'" & _
                ExtraeCampo(dR.Item("MesesGarantia"), 0) & "',@Comentario)"
                Cmd.CommandText = Txt
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@NArticulo", Convert.ToString(ExtraeCampo(dR.Item("NArticulo"), "")))
                Cmd.Parameters.AddWithValue("@NumSerie", Convert.ToString(ExtraeCampo(dR.Item("NumSerie"), "")))
                Cmd.Parameters.AddWithValue("@NAlbaranEntrada", Convert.ToString(ExtraeCampo(dR.Item("NAlbaranEntrada"), "")))
                Cmd.Parameters.AddWithValue("@NAlbaranSalida", Convert.ToString(ExtraeCampo(dR.Item("NAlbaranSalida"), "")))
                Cmd.Parameters.AddWithValue("@NTicket", Mid(lbNTicket.Text, 11))
                Cmd.Parameters.AddWithValue("@NFacturaEntrada", Convert.ToString(ExtraeCampo(dR.Item("NFacturaEntrada"), "")))
                Cmd.Parameters.AddWithValue("@NFacturaSalida", Convert.ToString(ExtraeCampo(dR.Item("NFacturaSalida"), "")))
                Cmd.Parameters.AddWithValue("@Comentario", Convert.ToString(ExtraeCampo(dR.Item("Comentario"), "")))
                Cmd.ExecuteNonQuery()
                Dim drNS As DataRow = dSetNS.Tables(0).NewRow()
                drNS.Item("NArticulo") = ExtraeCampo(dR.Item("NArticulo"), "")
                drNS.Item("NumSerie") = ExtraeCampo(dR.Item("NumSerie"), "")
                dSetNS.Tables(0).Rows.Add(drNS)
            Next

            ' numerosSerie and the grid are cleared only after the commit; on failure both keep
            ' their contents.
            trans.Commit()

            numerosSerie.Rows.Clear()
            lstTicket1.Rows.Clear()

        Catch ex As Exception
            Try

                ' Any exception from the rollback is caught. Its message is shown only while
                ' the transaction still has a connection.
                trans.Rollback("Transaccion")
            Catch ex2 As Exception
                If Not trans.Connection Is Nothing Then
                    ErrStr = "Hubo el siguiente error deshaciendo los cambios: " & ex2.Message
                    MsgBox(ErrStr, MsgBoxStyle.Critical)
                End If
            End Try
            ' This message is shown whether or not the rollback succeeded.
            ErrStr = "Ha ocurrido el siguiente error aparcando el ticket en la base de datos: " & _
                 ex.Message & vbCrLf & "No se ha podido guardar el albarán"

            MsgBox(ErrStr, MsgBoxStyle.Critical)
        Finally
            ' Runs on success and on failure alike, leaving Conexion closed for the next call.
            Conexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads a parked ticket into the grid and numerosSerie. The list query pads NVendedor to four
    ''' digits (7 becomes "0007"), while the dialog takes its seller code from btnVendedor. Nothing
    ''' changes unless the dialog returns with Aceptar set and exactly one ticket selected. The
    ''' dialog is disposed on both ways out.
    ''' </summary>
    Private Sub RecuperarTicket(ByVal NVendedor As Integer)
        Dim Dv As dlgAparcados = New dlgAparcados
        Dim dSet As New DataSet
        Dim w As Integer
        Dim dR As DataRow
        Dim Msg1 As MsgBoxResult
        Dim Descuento As Decimal
        Dv.Owner = Me
        ConsultaSQL("SELECT NTicket FROM CabTicketAparc WHERE Vendedor='" & Format(NVendedor, "0000") & "'", dSet)
        w = 0
        If dSet.Tables(0).Rows.Count > 0 Then
            For Each dR In dSet.Tables(0).Rows
                ' Each list item shows a running index and holds the ticket number as its second
                ' column, which is read back as SubItems(1) after the dialog closes.
                Dv.Tabla.Items.Add(w)

                Dv.Tabla.Items(Dv.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dR.Item(0), ""))
                w = w + 1
            Next
        End If


        Dv.lblVendedor.Text = Mid(btnVendedor.Text, 18)
        Dv.NVendedor = Mid(btnVendedor.Text, 18, 4)
        Dv.ShowDialog()

        If Dv.Aceptar Then
            If Dv.Tabla.SelectedItems.Count = 1 Then
                ' A count above one means the grid holds at least one line besides its last row,
                ' so the user must confirm before that ticket is overwritten.
                If lstTicket1.Rows.Count > 1 Then
                    Msg1 = MsgBox("¿DESEA SOBREESCRIBIR EL TICKET ACTUAL CON EL DESAPARCADO?", MsgBoxStyle.YesNo)
                    If Msg1 <> MsgBoxResult.Yes Then Dv.Dispose() : Exit Sub
                End If

                ' Puts back the "VENTA Nº: " prefix that AparcarTicket strips with Mid(..., 11).
                lbNTicket.Text = "VENTA Nº: " & Dv.Tabla.SelectedItems(0).SubItems(1).Text

                lstTicket1.Rows.Clear()
                For w = 0 To Dv.lstTicket.Items.Count - 1
                    ' The discount is the percentage by which the price in SubItems(2) falls below
                    ' SubItems(9), and SubItems(9) also fills cPrecio1. Example: 20 and 15 give
                    ' 100 * (20 - 15) / 20 = 25. When SubItems(9) is zero or negative the discount
                    ' is 0, which avoids a division by zero.
                    If CDbl(Dv.lstTicket.Items(w).SubItems(9).Text) > 0 Then
                        Descuento = 100 * (CDbl(Dv.lstTicket.Items(w).SubItems(9).Text) - CDbl(Dv.lstTicket.Items(w).SubItems(2).Text)) / CDbl(Dv.lstTicket.Items(w).SubItems(9).Text)
                    Else
                        Descuento = 0
                    End If
                    lstTicket1.Rows.Add(Dv.lstTicket.Items(w).SubItems(0).Text)
                    lstTicket1.Rows(w).Cells("cConcepto1").Value = Dv.lstTicket.Items(w).SubItems(1).Text
                    lstTicket1.Rows(w).Cells("cPVP1").Value = Dv.lstTicket.Items(w).SubItems(2).Text
                    lstTicket1.Rows(w).Cells("cImporte1").Value = Dv.lstTicket.Items(w).SubItems(3).Text
                    lstTicket1.Rows(w).Cells("cCodArticulo1").Value = Dv.lstTicket.Items(w).SubItems(4).Text
                    lstTicket1.Rows(w).Cells("cCodAlmacen1").Value = Dv.lstTicket.Items(w).SubItems(5).Text
                    lstTicket1.Rows(w).Cells("cCodPrecio1").Value = Dv.lstTicket.Items(w).SubItems(6).Text
                    lstTicket1.Rows(w).Cells("cValorIVA1").Value = Dv.lstTicket.Items(w).SubItems(7).Text
                    lstTicket1.Rows(w).Cells("cValorRecargo1").Value = Dv.lstTicket.Items(w).SubItems(8).Text
                    lstTicket1.Rows(w).Cells("cPrecio1").Value = Dv.lstTicket.Items(w).SubItems(9).Text
                    lstTicket1.Rows(w).Cells("cDto1").Value = Math.Round(Descuento, 2)
                    lstTicket1.Rows(w).DefaultCellStyle.BackColor = Dv.lstTicket.Items(w).BackColor
                Next
                Dim dSetNumSerie As DataSet
                ' The ticket's serials are copied from NumerosSerie into numerosSerie. Parking the
                ' ticket again deletes and rewrites them under its number.
                ConsultaSQL("Select * from NumerosSerie Where NTicket='" & Replace(Dv.Tabla.SelectedItems(0).SubItems(1).Text, "'", "''") & "'", dSetNumSerie)
                numerosSerie.Rows.Clear()
                For Each dR In dSetNumSerie.Tables(0).Rows
                    numerosSerie.AddNumSerieRow(ExtraeCampo(dR.Item("NArticulo"), ""), _
                                                ExtraeCampo(dR.Item("NumSerie"), ""), _
                                                ExtraeCampo(dR.Item("NAlbaranEntrada"), ""), _
                                                ExtraeCampo(dR.Item("NAlbaranSalida"), ""), _
                                                ExtraeCampo(dR.Item("NTicket"), ""), _
                                                ExtraeCampo(dR.Item("NFacturaEntrada"), ""), _
                                                ExtraeCampo(dR.Item("NFacturaSalida"), ""), _
                                                ExtraeCampo(dR.Item("MesesGarantia"), 0), _
                                                ExtraeCampo(dR.Item("Comentario"), ""))
                Next
                ' The parked header and lines are deleted outside any transaction. This happens
                ' only when the dialog's seller code is numeric and its NumTicket is 13 characters
                ' long. The rows in NumerosSerie are left in place.
                If IsNumeric(Dv.NVendedor) And Len(Dv.NumTicket) = 13 Then
                    EjecutaSQL("Delete FROM TicketsAparc WHERE NTicket='" & Replace(Dv.NumTicket, "'", "''") & "'")
                    EjecutaSQL("Delete FROM CabTicketAparc WHERE NTicket='" & Replace(Dv.NumTicket, "'", "''") & "'")
                End If
                Calcular()
            End If
        End If

        Dv.Dispose()
    End Sub
End Class
