' Builds the list of payment due dates for a supplier invoice in the dgVencimientos2 grid, and
' wires field event handlers on the same form. GenerarVencimientos reads the supplier's three
' fixed payment days from Proveedores and the payment method's type, day list and class from
' FormasPago. It then clears the grid, adds one or more rows, and calls TotalVencimientos to show
' their sum. Regeneration runs whenever the payment-method code label or the invoice total label
' changes, so rows deleted or edited by hand are replaced on the next such change. The delete
' button removes selected rows, renumbers the rest and refreshes the sum.
Imports MySql.Data.MySqlClient
Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    '--------------------------------Mete los vencimientos en el datagrid----------------------------------------------
    Private Sub GenerarVencimientos()


        ' An invalid invoice date leaves the grid and the total label untouched; nothing is
        ' recomputed until the date text parses.
        If IsDate(txtFechaFactura.Text) = False Then


        Else
            Dim Dias, ClasePago As String
            Dim TipoPago, Vinicio, VMedio, VFinal As Integer
            Dim ds, dtProveedor As New DataSet
            Dim Filas As Integer
            Dim dr As DataRow

            ' The supplier is looked up by the code in txtNCliente, with single quotes doubled for
            ' the SQL literal. DiaPago1, DiaPago2 and DiaPago3 become Vinicio, VMedio and VFinal,
            ' the fixed days of the month used to move due dates. A Vinicio of 0 selects the
            ' non-fixed-day paths below.
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNCliente.Text, "'", "''") & "'", dtProveedor)
            If dtProveedor.Tables(0).Rows.Count > 0 Then
                Vinicio = ExtraeCampo(dtProveedor.Tables(0).Rows(0)("DiaPago1"), 0)
                VMedio = ExtraeCampo(dtProveedor.Tables(0).Rows(0)("DiaPago2"), 0)
                VFinal = ExtraeCampo(dtProveedor.Tables(0).Rows(0)("DiaPago3"), 0)
            Else
                ' For an unknown supplier the sub exits before the grid is cleared, so earlier
                ' rows and the total label stay as they were.
                Exit Sub
            End If
            Dim TipoPagoC As Integer
            ' Clearing here matters for the instalment cases, because the last instalment's amount
            ' is the total minus every row currently in the grid. Those rows must all come from
            ' this run.
            dgVencimientos2.Rows.Clear()
            ' TipoPagoC is the combo position; index 0 forces a single cash entry whatever the
            ' FormasPago data says.
            TipoPagoC = cbFormaPago.SelectedIndex
            Dim FechaFactura As Date
            Dim Total As Double

            Total = TextoNumerico(lbTotal.Text, "0") 'Total de la factura
            FechaFactura = txtFechaFactura.Text 'Fecha de la factura
            'SQL coge los datos de días y clase de pago de la tabla de formas de pago
            ConsultaSQL("SELECT Tipo, Dias,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia'  WHEN 5 THEN 'Tarjeta'   END as Clase FROM FormasPago WHERE CPago = '" & Replace(lbNFPago.Text, "'", "''") & "' ", ds)

            ' Index 0 of the payment combo lets the cash entry be created even when FormasPago has
            ' no row for the code. If neither holds, the grid stays empty and the total label
            ' shows zero.
            If ds.Tables(0).Rows.Count > 0 Or cbFormaPago.SelectedIndex = 0 Then
                ' If FormasPago returns several rows for the code, each overwrites the previous
                ' values, so the last row decides TipoPago, Dias and ClasePago. Clase arrives as a
                ' text label mapped from its numeric code by the CASE in the query.
                For Each dr In ds.Tables(0).Rows
                    TipoPago = ExtraeCampo(dr("Tipo"), 0)
                    Dias = ExtraeCampo(dr("Dias"), "")
                    ClasePago = ExtraeCampo(dr("Clase"), "")
                Next
                'En función de si es al contado o no pone el vencimiento
                If TipoPagoC = 0 Then
                    ' Cash gives one row numbered 1, dated on the invoice date and carrying the
                    ' full total.
                    Filas = dgVencimientos2.Rows.Add
                    dgVencimientos2.Rows(Filas).Cells(cNumero.Name).Value = 1
                    dgVencimientos2.Rows(Filas).Cells(cFecha.Name).Value = Format(FechaFactura, "dd/MM/yyyy")
                    dgVencimientos2.Rows(Filas).Cells(cTotal.Name).Value = Total
                    dgVencimientos2.Rows(Filas).Cells(cClase.Name).Value = "Contado"
                Else
                    ' TipoPago picks the schedule: 0 is one payment on the invoice date, 1 is one
                    ' payment after Dias days, and 2 is one instalment per comma-separated entry
                    ' in Dias. Any other value adds no rows and leaves the sum at zero.
                    Select Case TipoPago
                        Case 0
                            Filas = dgVencimientos2.Rows.Add
                            dgVencimientos2.Rows(Filas).Cells(cNumero.Name).Value = 1
                            dgVencimientos2.Rows(Filas).Cells(cFecha.Name).Value = Format(FechaFactura, "dd/MM/yyyy")
                            dgVencimientos2.Rows(Filas).Cells(cTotal.Name).Value = Total
                            dgVencimientos2.Rows(Filas).Cells(cClase.Name).Value = ClasePago
                            'Se usan días fecha fija para pagar varios venciminetos
                            'Por ejemplo 10 y 20, pone un vencimiento a 10 y otro a 20
                        Case 1
                            ' Without fixed days the due date is just the invoice date plus Dias,
                            ' e.g. 30 days later.
                            If Vinicio = 0 Then 'No tiene días fijo
                                Filas = dgVencimientos2.Rows.Add
                                dgVencimientos2.Rows(Filas).Cells(cNumero.Name).Value = 1
                                dgVencimientos2.Rows(Filas).Cells(cFecha.Name).Value = Format(FechaFactura.AddDays(CInt(TextoNumerico(Dias, "0"))), "dd/MM/yyyy")
                                dgVencimientos2.Rows(Filas).Cells(cTotal.Name).Value = Total
                                dgVencimientos2.Rows(Filas).Cells(cClase.Name).Value = ClasePago
                            Else 'Tiene días fijos
                                ' With fixed days, the date after adding Dias moves forward to the
                                ' first of Vinicio, VMedio and VFinal that is not before its day.
                                ' A zero VMedio or VFinal never matches, since no day is <= 0.
                                ' Example with Vinicio 10, VMedio 20 and VFinal 0: day 15 becomes
                                ' day 20 of the same month, and day 25 becomes day 10 of the next
                                ' month.
                                FechaFactura = FechaFactura.AddDays(CInt(TextoNumerico(Dias, "0")))
                                Dim Vencimiento As Date

                                If FechaFactura.Day <= CInt(TextoNumerico(Vinicio, "0")) Then 'Vinicio
                                    ' If the month is too short for the fixed day, e.g. 31 in a
                                    ' 30-day month, whole months are added until one has that many
                                    ' days.
                                    Do While DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < Vinicio
                                        FechaFactura = FechaFactura.AddMonths(1)
                                    Loop

                                    ' The due date is rebuilt from a day/month/year string and
                                    ' converted implicitly when assigned to the Date variable.
                                    FechaFactura = Vinicio & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                                ElseIf FechaFactura.Day <= CInt(TextoNumerico(VMedio, "0")) Then 'VMedio
                                    Do While DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < VMedio
                                        FechaFactura = FechaFactura.AddMonths(1)
                                    Loop

                                    FechaFactura = VMedio & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                                ElseIf FechaFactura.Day <= CInt(TextoNumerico(VFinal, "0")) Then 'VFin
                                    Do While DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < VFinal
                                        FechaFactura = FechaFactura.AddMonths(1)
                                    Loop

                                    FechaFactura = VFinal & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                                Else

                                    ' Past every fixed day, the date moves to the next month and
                                    ' takes the first fixed day there, again skipping months too
                                    ' short for it.
                                    FechaFactura = FechaFactura.AddMonths(1)
                                    Do While DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < Vinicio
                                        FechaFactura = FechaFactura.AddMonths(1)
                                    Loop

                                    FechaFactura = Vinicio & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                                End If
                                Filas = dgVencimientos2.Rows.Add
                                dgVencimientos2.Rows(Filas).Cells(cNumero.Name).Value = 1
                                dgVencimientos2.Rows(Filas).Cells(cFecha.Name).Value = Format(FechaFactura, "dd/MM/yyyy")
                                dgVencimientos2.Rows(Filas).Cells(cTotal.Name).Value = Total
                                dgVencimientos2.Rows(Filas).Cells(cClase.Name).Value = ClasePago
                            End If
                        Case 2
                            If Vinicio = 0 Then 'No tiene días fijo Pone una serie de vencimientos en función del numero de días del segundo vencimiento
                                Dim Veces, DiasAcum, VencAcumulado As Integer
                                Dim AcumTotal As Double
                                Dim FechaVto As Date
                                Veces = 1
                                DiasAcum = 0
                                VencAcumulado = 0
                                AcumTotal = 0
                                ' Veces is the number of instalments, one more than the number of
                                ' commas in Dias, so "30,60,90" gives 3. An empty Dias runs
                                ' neither loop and adds no rows.
                                For i = 1 To Len(Dias)
                                    If Mid(Dias, i, 1) = "," Then
                                        Veces = Veces + 1
                                    End If
                                Next i

                                ' Each digit is concatenated onto DiasAcum and converted back to
                                ' Integer, so "60" builds 6 and then 60. A comma, or the last
                                ' character (appended first), closes one instalment. Any character
                                ' other than a digit or comma makes CInt throw.
                                For i = 1 To Len(Dias)
                                    If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                        If Len(Dias) = i Then
                                            DiasAcum = DiasAcum & CInt(Mid(Dias, i, 1))
                                        End If
                                        ' Each entry counts from the invoice date, not from the
                                        ' previous instalment, because DiasAcum is reset after
                                        ' every row. So "30,60,90" yields the invoice date plus
                                        ' 30, 60 and 90 days.
                                        FechaVto = FechaFactura.AddDays(DiasAcum)
                                        ' The last instalment receives the total minus all rows
                                        ' already added, so rounding remainders land on it.
                                        ' Example: a total of 100 over 3 instalments gives 33.33,
                                        ' 33.33 and 33.34.
                                        If VencAcumulado >= Veces - 1 Then
                                            AcumTotal = Total
                                            For Each f As DataGridViewRow In dgVencimientos2.Rows
                                                If f.IsNewRow = False Then
                                                    AcumTotal = AcumTotal - TextoNumerico(f.Cells(cTotal.Name).Value, "0")
                                                End If
                                            Next
                                        End If
                                        If VencAcumulado < Veces - 1 Then
                                            Dim Vto As Integer
                                            Vto = dgVencimientos2.Rows.Add
                                            dgVencimientos2.Rows(Vto).Cells(cNumero.Name).Value = VencAcumulado + 1
                                            dgVencimientos2.Rows(Vto).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                            ' Every instalment except the last gets Total / Veces
                                            ' rounded to two decimals.
                                            dgVencimientos2.Rows(Vto).Cells(cTotal.Name).Value = Math.Round(Total / Veces, 2)
                                            dgVencimientos2.Rows(Vto).Cells(cClase.Name).Value = ClasePago
                                        Else
                                            Dim Vto As Integer
                                            Vto = dgVencimientos2.Rows.Add
                                            dgVencimientos2.Rows(Vto).Cells(cNumero.Name).Value = VencAcumulado + 1
                                            dgVencimientos2.Rows(Vto).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                            dgVencimientos2.Rows(Vto).Cells(cTotal.Name).Value = AcumTotal
                                            dgVencimientos2.Rows(Vto).Cells(cClase.Name).Value = ClasePago
                                        End If
                                        DiasAcum = 0
                                        VencAcumulado = VencAcumulado + 1

                                    Else
                                        DiasAcum = DiasAcum & CInt(Mid(Dias, i, 1))
                                    End If
                                Next i
                            Else
                                ' This branch uses the same parsing and amount split as the branch
                                ' above. The difference is that each instalment's date is moved to
                                ' one of the supplier's fixed payment days after its days are
                                ' added.
                                Dim Veces, DiasAcum, VencAcumulado As Integer
                                Dim AcumTotal As Double
                                Dim FechaVto As Date
                                Veces = 1
                                DiasAcum = 0
                                VencAcumulado = 0
                                AcumTotal = 0
                                For i = 1 To Len(Dias)
                                    If Mid(Dias, i, 1) = "," Then
                                        Veces = Veces + 1
                                    End If
                                Next i

                                For i = 1 To Len(Dias)

                                    If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                        If Len(Dias) = i Then
                                            DiasAcum = DiasAcum & CInt(Mid(Dias, i, 1))
                                        End If

                                        FechaVto = FechaFactura.AddDays(DiasAcum)

                                        ' The fixed-day slot is chosen from each instalment's own
                                        ' day: the first fixed payment day that is not before it.
                                        If FechaVto.Day <= Vinicio Then 'Vinicio
                                            ' This is the same month-length loop as in the single
                                            ' payment, applied to the instalment date instead of
                                            ' the invoice date.
                                            Do While DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) < Vinicio
                                                FechaVto = FechaVto.AddMonths(1)
                                            Loop
                                            FechaVto = Vinicio & "/" & FechaVto.Month & "/" & FechaVto.Year

                                        ElseIf FechaVto.Day <= VMedio Then 'VMedio
                                            Do While DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) < VMedio
                                                FechaVto = FechaVto.AddMonths(1)
                                            Loop
                                            FechaVto = VMedio & "/" & FechaVto.Month & "/" & FechaVto.Year
                                        ElseIf FechaVto.Day <= VFinal Then 'VFin
                                            Do While DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) < VFinal
                                                FechaVto = FechaVto.AddMonths(1)
                                            Loop
                                            FechaVto = VFinal & "/" & FechaVto.Month & "/" & FechaVto.Year
                                        Else

                                            ' An instalment past every fixed day moves to Vinicio
                                            ' in a following month long enough to hold it.
                                            FechaVto = FechaVto.AddMonths(1)
                                            Do While DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) < Vinicio
                                                FechaVto = FechaVto.AddMonths(1)
                                            Loop
                                            FechaVto = Vinicio & "/" & FechaVto.Month & "/" & FechaVto.Year
                                        End If
                                        ' The remainder is computed after the date is fixed, but
                                        ' only the amount depends on the earlier rows; two
                                        ' instalments can end up on the same fixed day.
                                        If VencAcumulado >= Veces - 1 Then
                                            AcumTotal = Total
                                            For Each f As DataGridViewRow In dgVencimientos2.Rows
                                                If f.IsNewRow = False Then
                                                    AcumTotal = AcumTotal - TextoNumerico(f.Cells(cTotal.Name).Value, "0")
                                                End If
                                            Next
                                        End If
                                        If VencAcumulado < Veces - 1 Then
                                            Dim Vto As Integer
                                            Vto = dgVencimientos2.Rows.Add
                                            dgVencimientos2.Rows(Vto).Cells(cNumero.Name).Value = VencAcumulado + 1
                                            dgVencimientos2.Rows(Vto).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                            dgVencimientos2.Rows(Vto).Cells(cTotal.Name).Value = Math.Round(Total / Veces, 2)
                                            dgVencimientos2.Rows(Vto).Cells(cClase.Name).Value = ClasePago
                                        Else
                                            Dim Vto As Integer
                                            Vto = dgVencimientos2.Rows.Add
                                            dgVencimientos2.Rows(Vto).Cells(cNumero.Name).Value = VencAcumulado + 1
                                            dgVencimientos2.Rows(Vto).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                            dgVencimientos2.Rows(Vto).Cells(cTotal.Name).Value = AcumTotal
                                            dgVencimientos2.Rows(Vto).Cells(cClase.Name).Value = ClasePago
                                        End If
                                        DiasAcum = 0
                                        VencAcumulado = VencAcumulado + 1

                                    Else
                                        DiasAcum = DiasAcum & CInt(Mid(Dias, i, 1))
                                    End If
                                Next i
                            End If

                    End Select
                End If
            End If
            ' The sum label is refreshed whenever the date is valid and the supplier exists. It
            ' shows 0.00 if no rows were added.
            TotalVencimientos()
        End If

    End Sub
    ''' <summary>
    ''' Sums the cTotal cells of every real row, skipping the grid's new-row placeholder. The result
    ''' is shown with thousands grouping and two decimals. It is called after generation and after
    ''' deletions so the label matches the grid.
    ''' </summary>
    Private Sub TotalVencimientos()
        Dim TotalVenc As Double = 0
        For Each f As DataGridViewRow In dgVencimientos2.Rows
            If f.IsNewRow = False Then
                TotalVenc = TotalVenc + TextoNumerico(f.Cells(cTotal.Name).Value, "0")
            End If
        Next
        lblTotalVencim.Text = Format(TotalVenc, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Deletion is only allowed once txtNCliente names an existing supplier, checked with the same
    ''' query used for generation.
    ''' </summary>
    Private Sub btnEliminarVto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim Existe As New DataSet
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNCliente.Text, "'", "''") & "'", Existe)
        If Existe.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
            Exit Sub
        End If

        If dgVencimientos2.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.Information + vbYesNo) = vbYes Then
            ' SelectedRows shrinks as rows are removed, so the loop always takes the first
            ' remaining one. The new-row placeholder cannot be removed, so it is deselected
            ' instead, which lets the loop end.
            While dgVencimientos2.SelectedRows.Count > 0
                If dgVencimientos2.SelectedRows(0).IsNewRow = False Then
                    dgVencimientos2.Rows.Remove(dgVencimientos2.SelectedRows(0))
                Else
                    dgVencimientos2.SelectedRows(0).Selected = False
                End If
            End While
            ' Remaining rows are renumbered from their grid index plus one, so numbering has no
            ' gaps after a deletion.
            For Each FV As DataGridViewRow In dgVencimientos2.Rows
                FV.Cells(cNumero.Name).Value = FV.Index + 1
            Next
            TotalVencimientos()
        End If
    End Sub
    Private Sub lbNFPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        ' Any change of the payment-method code rebuilds the whole schedule, discarding rows added
        ' or edited by hand.
        GenerarVencimientos()
    End Sub
    Private Sub lbTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        ' A change of the invoice total also rebuilds the schedule, so instalment amounts follow
        ' the new total.
        GenerarVencimientos()
    End Sub
    Private Sub dgVencimientos_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Refreshes the sum label from the grid as it stands, without regenerating rows.
        TotalVencimientos()
    End Sub

    Private Sub txtNFactura_Invalidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles txtNFactura.Invalidated

    End Sub
    Private Sub txtNFactura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNFactura.KeyDown
        ' Enter moves focus from the invoice number to the concepts grid.
        If e.KeyCode = Keys.Enter Then dgConceptos.Focus()
    End Sub
    Private Sub txtNFactura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNFactura.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtImporteIVA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImporteIVA.TextChanged
        ' A change in the VAT amount recomputes the invoice total through CalcularTotal.
        CalcularTotal()
    End Sub
    Private Sub btnCuentas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCuentas.Click
        Dim Form As New dlgEntidadesBancarias
        Dim dt As New DataSet
        ' The bank-entity dialog is shown modally with Origen set and this form as owner. After it
        ' closes, the account combo is reloaded before Form.Nombre is written into it.
        Form.Origen = True
        Form.Owner = Me
        Form.ShowDialog()
        CargarComboCuentasBancarias()

        If Form.Ok Then
            cbCuentas.Text = Form.Nombre
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its Ok and Nombre values have been read.
        Form.Dispose()
    End Sub
    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ' Changing the series recomputes the invoice number shown in lbNFactura through
        ' ComprobarHuecos.
        lbNFactura.Text = ComprobarHuecos()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dpFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpFecha.ValueChanged
        ' The accounting date text box mirrors the picker's value as a short date string.
        txtFechaCont.Text = dpFecha.Value.ToShortDateString
        If NuevaFactura Then
        End If
    End Sub
    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        ' Changing the withholding type recomputes the withholding through CalcularRetencion.
        CalcularRetencion()
    End Sub

    Private Sub txtImporteRetencion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImporteRetencion.TextChanged
        ' Editing the withholding amount recomputes the invoice total.
        CalcularTotal()
    End Sub
End Class
