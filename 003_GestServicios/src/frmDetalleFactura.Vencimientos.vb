' Builds and maintains the invoice's schedule of due dates (vencimientos) in the dgVencimientos2
' grid and keeps its sum shown in lblTotalVencim. GenerarVencimientos is the core: it reads the
' customer's fixed payment days and the selected payment form, clears the grid and fills it again.
' Changes to the invoice date (for new invoices only), the total label or the payment-form code
' all call it, so any hand-edited instalments are replaced whenever one of these changes. The add
' and delete buttons edit the grid by hand, and every path that changes amounts ends by calling
' TotalVencimientos so the shown sum matches the rows. The file also toggles the discount column
' of the concepts grid and forwards text changes to shared formatting and total routines.
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

    Private Sub dpFecha_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFecha.LostFocus


    End Sub
    ''' <summary>
    ''' Only a new invoice has its number and schedule recomputed when the date changes. mes takes
    ''' the last two digits of the year: 2024 gives "24", that is 24. It is compared with the first
    ''' two characters of the invoice number, and only when they differ is lbNFactura replaced with
    ''' the value ComprobarHuecos returns.
    ''' </summary>
    Private Sub dpFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFecha.ValueChanged
        If NuevaFactura = True Then
            Dim mes As Integer
            mes = Mid(dpFecha.Value.Year, 3, 2)
            Dim ncFinal As String
            If lbNFactura.Text <> "" Then
                If mes <> CInt(Mid(lbNFactura.Text, 1, 2)) Then
                    lbNFactura.Text = ComprobarHuecos()
                End If
            End If
            GenerarVencimientos()
        End If
    End Sub


    ''' <summary>
    ''' Any change to the shown invoice total rebuilds the whole schedule, so amounts the user typed
    ''' into the grid are discarded.
    ''' </summary>
    Private Sub lbTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        GenerarVencimientos()
    End Sub


    ''' <summary>
    ''' Rebuilds the schedule from scratch. It returns early, leaving the grid untouched, when the
    ''' customer code matches no row in Clientes. Otherwise it clears the grid, adds one row per
    ''' instalment and finishes with TotalVencimientos, but only if a payment form was found or the
    ''' combo is at index 0.
    ''' </summary>
    Private Sub GenerarVencimientos()
        Dim NCliente As String
        NCliente = txtNCliente.Text
        Dim fp As Integer
        Dim FPago As String

        Dim FormaPago As DataSet
        Dim datos As DataSet
        ' Commits any cell still being edited so the grid is out of edit mode before its rows are
        ' cleared and rebuilt.
        dgVencimientos2.EndEdit()
        ' Apostrophes in the customer code are doubled so the value stays inside the SQL string
        ' literal.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", datos)
        Dim DiaPago1 As Integer = 0
        Dim DiaPago2 As Integer = 0
        Dim DiaPago3 As Integer = 0

        If datos.Tables(0).Rows.Count > 0 Then
            ' Missing payment days default to 0. A zero day can never be matched by the
            ' day-of-month tests below, because a date's day is at least 1.
            DiaPago1 = ExtraeCampo(datos.Tables(0).Rows(0).Item("DiaPago1"), 0)
            DiaPago2 = ExtraeCampo(datos.Tables(0).Rows(0).Item("DiaPago2"), 0)
            DiaPago3 = ExtraeCampo(datos.Tables(0).Rows(0).Item("DiaPago3"), 0)
        Else
            Exit Sub
        End If
        dgVencimientos2.Rows.Clear()

        Dim IFPago As Integer = cbFormaPago.SelectedIndex
        ' The total label is parsed through TextoNumerico with "0" as fallback, so an empty or
        ' non-numeric label gives a zero total.
        Dim TotalFactura As Decimal = CDbl(TextoNumerico(lbTotal.Text, "0"))
        Dim DiasP As String
        Dim TipoP As Integer
        Dim FechaFactura As Date
        FechaFactura = dpFecha.Value
        Dim Clase As String
        ' The CASE turns the stored numeric class into the label written into each instalment row.
        ' A class outside 0 to 5 yields NULL.
        ConsultaSQL("SELECT Tipo, Dias,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia'  WHEN 5 THEN 'Tarjeta'  END as Clase FROM FormasPago WHERE CPago = '" & Replace(lbNFPago.Text, "'", "''") & "' ", FormaPago)
        ' Index 0 in the combo is accepted even when the code matches no payment form. It leads to
        ' the single cash row below.
        If FormaPago.Tables(0).Rows.Count > 0 Or cbFormaPago.SelectedIndex = 0 Then

            ' If several rows match, each pass overwrites the values, so the last row's type, days
            ' and class are the ones used.
            For Each filaFPago As DataRow In FormaPago.Tables(0).Rows
                TipoP = ExtraeCampo(filaFPago("Tipo"), 0)
                DiasP = ExtraeCampo(filaFPago("Dias"), "")
                Clase = ExtraeCampo(filaFPago("Clase"), "")
            Next

            ' Combo index 0 always produces one cash row for the full total on the invoice date,
            ' whatever payment form was read.
            If IFPago = 0 Then
                Dim i As Integer
                i = dgVencimientos2.Rows.Add()
                dgVencimientos2.Rows(i).Cells(cNumero.Name).Value = 1
                dgVencimientos2.Rows(i).Cells(cFecha.Name).Value = Format(FechaFactura, "dd/MM/yyyy")
                dgVencimientos2.Rows(i).Cells(cTotal.Name).Value = TotalFactura
                dgVencimientos2.Rows(i).Cells(cClase.Name).Value = "Contado"

            Else
                Select Case TipoP
                    Case 0 'Contado
                        Dim i As Integer
                        i = dgVencimientos2.Rows.Add()
                        dgVencimientos2.Rows(i).Cells(cNumero.Name).Value = 1
                        dgVencimientos2.Rows(i).Cells(cFecha.Name).Value = Format(FechaFactura, "dd/MM/yyyy")
                        dgVencimientos2.Rows(i).Cells(cTotal.Name).Value = TotalFactura
                        dgVencimientos2.Rows(i).Cells(cClase.Name).Value = Clase
                    ' Type 1 makes a single instalment at the invoice date plus Dias. When the
                    ' customer has fixed payment days, that date is then moved to one of them.
                    Case 1 'Dia fijo del mes siguiente

                        If DiaPago1 = 0 Then
                            Dim i As Integer
                            i = dgVencimientos2.Rows.Add()
                            dgVencimientos2.Rows(i).Cells(cNumero.Name).Value = 1
                            dgVencimientos2.Rows(i).Cells(cFecha.Name).Value = Format(FechaFactura.AddDays(CInt(TextoNumerico(DiasP, "0"))), "dd/MM/yyyy")
                            dgVencimientos2.Rows(i).Cells(cTotal.Name).Value = TotalFactura
                            dgVencimientos2.Rows(i).Cells(cClase.Name).Value = Clase
                        Else
                            Dim i As Integer
                            ' FechaFactura is a local copy of the picker value, so moving it here
                            ' does not change the control.
                            FechaFactura = FechaFactura.AddDays(CInt(TextoNumerico(DiasP, "0")))
                            ' The due date is moved to the first fixed day not before its own day,
                            ' tried in the order DiaPago1, DiaPago2, DiaPago3. For example,
                            ' invoice 10/03 with Dias 30 gives 09/04; with DiaPago1 15 that
                            ' becomes 15/04. A day of 28 with days 5 and 25 and DiaPago3 0 passes
                            ' all three tests and falls to the next month's DiaPago1, giving
                            ' 05/05.
                            If FechaFactura.Day <= CInt(TextoNumerico(DiaPago1, "0")) Then
                                ' Months that are too short for the payment day are skipped.
                                ' DiaPago1 31 with a date in April moves to May before 31/05 is
                                ' built.
                                While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago1
                                    FechaFactura = FechaFactura.AddMonths(1)
                                End While
                                FechaFactura = CDate(DiaPago1 & "/" & FechaFactura.Month & "/" & FechaFactura.Year)

                            ElseIf FechaFactura.Day <= CInt(TextoNumerico(DiaPago2, "0")) Then
                                While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago2
                                    FechaFactura = FechaFactura.AddMonths(1)
                                End While
                                FechaFactura = CDate(DiaPago2 & "/" & FechaFactura.Month & "/" & FechaFactura.Year)
                            ElseIf FechaFactura.Day <= CInt(TextoNumerico(DiaPago3, "0")) Then
                                While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago3
                                    FechaFactura = FechaFactura.AddMonths(1)
                                End While
                                FechaFactura = CDate(DiaPago3 & "/" & FechaFactura.Month & "/" & FechaFactura.Year)
                            Else
                                ' The date's day is past every configured payment day, so the
                                ' instalment moves to DiaPago1 of the following month, again
                                ' skipping months too short for it.
                                FechaFactura = FechaFactura.AddMonths(1)
                                While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago1
                                    FechaFactura = FechaFactura.AddMonths(1)
                                End While
                                FechaFactura = CDate(DiaPago1 & "/" & FechaFactura.Month & "/" & FechaFactura.Year)
                            End If
                            i = dgVencimientos2.Rows.Add()
                            dgVencimientos2.Rows(i).Cells(cNumero.Name).Value = 1
                            dgVencimientos2.Rows(i).Cells(cFecha.Name).Value = Format(FechaFactura, "dd/MM/yyyy")
                            dgVencimientos2.Rows(i).Cells(cTotal.Name).Value = TotalFactura
                            dgVencimientos2.Rows(i).Cells(cClase.Name).Value = Clase
                        End If

                    ' Type 2 reads Dias as a comma-separated list of day offsets, one instalment
                    ' per entry. For example, "30,60,90" gives three dates 30, 60 and 90 days
                    ' after the invoice date.
                    Case 2 'Dias fijos

                        If DiaPago1 = 0 Then
                            Dim NumeroVto, con, vl As Integer
                            NumeroVto = 1
                            con = 0
                            vl = 0
                            Dim acum As Decimal = 0
                            ' The instalment count is one more than the number of commas, so
                            ' "30,60,90" gives 3. An empty list adds no rows.
                            For i As Integer = 1 To Len(DiasP)

                                If Mid(DiasP, i, 1) = "," Then
                                    NumeroVto = NumeroVto + 1
                                End If
                            Next
                            For i As Integer = 1 To Len(DiasP)
                                ' con is built digit by digit: con & digit joins the two as text,
                                ' and the result is converted back to Integer. With "30", 0 & "3"
                                ' is "03", that is 3, then 3 & "0" is "30", that is 30. The last
                                ' character is appended here because no comma follows it.
                                If Mid(DiasP, i, 1) = "," Or Len(DiasP) = i Then
                                    If Len(DiasP) = i Then
                                        con = con & CInt(Mid(DiasP, i, 1))
                                    End If
                                    ' Every offset counts from the invoice date, not from the
                                    ' previous instalment.
                                    Dim Fven As Date = FechaFactura.AddDays(con)
                                    ' The last instalment takes what remains of the total after
                                    ' the rows already added. The grid was cleared earlier, so
                                    ' those rows are this invoice's earlier instalments. A total
                                    ' of 100 in three parts gives 33.33, 33.33 and 33.34, so
                                    ' rounding never makes the rows' sum differ from the total.
                                    If vl >= NumeroVto - 1 Then
                                        acum = TotalFactura
                                        For Each row As DataGridViewRow In dgVencimientos2.Rows
                                            If Not row.IsNewRow Then acum -= TextoNumerico(row.Cells(cTotal.Name).Value, "0")
                                        Next
                                    End If
                                    If vl < NumeroVto - 1 Then
                                        Dim i2 As Integer = dgVencimientos2.Rows.Add()
                                        dgVencimientos2.Rows(i2).Cells(cNumero.Name).Value = vl + 1
                                        dgVencimientos2.Rows(i2).Cells(cFecha.Name).Value = Format(Fven, "dd/MM/yyyy")
                                        ' Every instalment except the last gets the total divided
                                        ' by the count, rounded to two decimals.
                                        dgVencimientos2.Rows(i2).Cells(cTotal.Name).Value = Math.Round(TotalFactura / NumeroVto, 2)
                                        dgVencimientos2.Rows(i2).Cells(cClase.Name).Value = Clase
                                    Else
                                        Dim i2 As Integer = dgVencimientos2.Rows.Add()
                                        dgVencimientos2.Rows(i2).Cells(cNumero.Name).Value = vl + 1
                                        dgVencimientos2.Rows(i2).Cells(cFecha.Name).Value = Format(Fven, "dd/MM/yyyy")
                                        dgVencimientos2.Rows(i2).Cells(cTotal.Name).Value = acum
                                        dgVencimientos2.Rows(i2).Cells(cClase.Name).Value = Clase
                                    End If
                                    con = 0
                                    vl += 1
                                Else
                                    con = con & CInt(Mid(DiasP, i, 1))
                                End If
                            Next
                        Else

                            ' Same parsing and amount split as the branch above, with each
                            ' instalment date then moved to one of the customer's fixed payment
                            ' days.
                            Dim NumeroVto, con, vl As Integer
                            NumeroVto = 1
                            con = 0
                            vl = 0
                            Dim acum As Decimal = 0
                            For i As Integer = 1 To Len(DiasP)

                                If Mid(DiasP, i, 1) = "," Then
                                    NumeroVto = NumeroVto + 1
                                End If
                            Next
                            For i As Integer = 1 To Len(DiasP)
                                If Mid(DiasP, i, 1) = "," Or Len(DiasP) = i Then
                                    If Len(DiasP) = i Then
                                        con = con & CInt(Mid(DiasP, i, 1))
                                    End If
                                    Dim Fven As Date = FechaFactura.AddDays(con)
                                    ' The payment day is picked by comparing each instalment's own
                                    ' day. Every instalment therefore moves to the first fixed
                                    ' payment day that is not before it.
                                    If Fven.Day <= DiaPago1 Then
                                        While System.DateTime.DaysInMonth(Fven.Year, Fven.Month) < DiaPago1
                                            Fven = Fven.AddMonths(1)
                                        End While
                                        Fven = CDate(DiaPago1 & "/" & Fven.Month & "/" & Fven.Year)

                                    ElseIf Fven.Day <= DiaPago2 Then
                                        While System.DateTime.DaysInMonth(Fven.Year, Fven.Month) < DiaPago2
                                            Fven = Fven.AddMonths(1)
                                        End While
                                        Fven = CDate(DiaPago2 & "/" & Fven.Month & "/" & Fven.Year)
                                    ElseIf Fven.Day <= DiaPago3 Then
                                        While System.DateTime.DaysInMonth(Fven.Year, Fven.Month) < DiaPago3
                                            Fven = Fven.AddMonths(1)
                                        End While
                                        Fven = CDate(DiaPago3 & "/" & Fven.Month & "/" & Fven.Year)
                                    Else
                                        ' Past every configured day, the instalment moves to
                                        ' DiaPago1 of the next month, skipping months too short
                                        ' for that day.
                                        Fven = Fven.AddMonths(1)
                                        While System.DateTime.DaysInMonth(Fven.Year, Fven.Month) < DiaPago1
                                            Fven = Fven.AddMonths(1)
                                        End While
                                        Fven = CDate(DiaPago1 & "/" & Fven.Month & "/" & Fven.Year)
                                    End If
                                    If vl >= NumeroVto - 1 Then
                                        acum = TotalFactura
                                        For Each row As DataGridViewRow In dgVencimientos2.Rows
                                            If Not row.IsNewRow Then acum -= TextoNumerico(row.Cells(cTotal.Name).Value, "0")
                                        Next
                                    End If
                                    If vl < NumeroVto - 1 Then
                                        Dim i2 As Integer = dgVencimientos2.Rows.Add()
                                        dgVencimientos2.Rows(i2).Cells(cNumero.Name).Value = vl + 1
                                        dgVencimientos2.Rows(i2).Cells(cFecha.Name).Value = Format(Fven, "dd/MM/yyyy")
                                        dgVencimientos2.Rows(i2).Cells(cTotal.Name).Value = Math.Round(TotalFactura / NumeroVto, 2)
                                        dgVencimientos2.Rows(i2).Cells(cClase.Name).Value = Clase
                                    Else
                                        Dim i2 As Integer = dgVencimientos2.Rows.Add()
                                        dgVencimientos2.Rows(i2).Cells(cNumero.Name).Value = vl + 1
                                        dgVencimientos2.Rows(i2).Cells(cFecha.Name).Value = Format(Fven, "dd/MM/yyyy")
                                        dgVencimientos2.Rows(i2).Cells(cTotal.Name).Value = acum
                                        dgVencimientos2.Rows(i2).Cells(cClase.Name).Value = Clase
                                    End If
                                    con = 0
                                    vl += 1
                                Else
                                    con = con & CInt(Mid(DiasP, i, 1))
                                End If
                            Next

                        End If

                End Select

            End If
            TotalVencimientos()
        End If


    End Sub
    ''' <summary>
    ''' Sums the amount cell of every real row, leaving out the grid's new-row placeholder, and
    ''' shows the sum with thousands separators and two decimals. Empty or non-numeric cells count
    ''' as 0.
    ''' </summary>
    Private Sub TotalVencimientos()
        Dim Total As Decimal = 0
        For Each row As DataGridViewRow In dgVencimientos2.Rows
            If Not row.IsNewRow Then Total += TextoNumerico(row.Cells(cTotal.Name).Value, "0")
        Next
        lblTotalVencim.Text = Format(Total, "#,##0.00")
    End Sub

    ''' <summary>
    ''' A manual instalment is only added when the customer code matches a row in Clientes. The row
    ''' gets the invoice date, amount 0 and class "Contado", ready to be edited.
    ''' </summary>
    Private Sub btnAñadirVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        Dim NCliente As String
        NCliente = txtNCliente.Text
        Dim datos As DataSet
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", datos)
        If datos.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido" & lblNombre.Text, MsgBoxStyle.Information)

        Else
            Dim i As Integer = dgVencimientos2.Rows.Add()
            ' The number is taken from the row count after the add, which places the new row last
            ' in the sequence.
            dgVencimientos2.Rows(i).Cells(cNumero.Name).Value = dgVencimientos2.Rows.Count
            dgVencimientos2.Rows(i).Cells(cFecha.Name).Value = Format(dpFecha.Value, "dd/MM/yyyy")
            dgVencimientos2.Rows(i).Cells(cTotal.Name).Value = 0
            dgVencimientos2.Rows(i).Cells(cClase.Name).Value = "Contado"
            TotalVencimientos()
        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected row after the same customer check and a confirmation, then renumbers
    ''' and re-totals.
    ''' </summary>
    Private Sub btnEliminarVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim NCliente As String
        NCliente = txtNCliente.Text
        Dim datos As DataSet
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", datos)
        If datos.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido" & lblNombre.Text, MsgBoxStyle.Information)
        Else
            If dgVencimientos2.SelectedRows.Count = 0 Then
                MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Else
                If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    ' SelectedRows is read again on each pass because removing a row changes the
                    ' collection. The new-row placeholder cannot be removed, so it is deselected
                    ' instead; without that, this loop would never end.
                    While dgVencimientos2.SelectedRows.Count > 0
                        If Not dgVencimientos2.SelectedRows(0).IsNewRow Then
                            dgVencimientos2.Rows.Remove(dgVencimientos2.SelectedRows(0))
                        Else
                            dgVencimientos2.SelectedRows(0).Selected = False
                        End If
                    End While
                    ' Renumbering from the row index closes the gaps left by deleted rows, so the
                    ' numbers run from 1 upward.
                    For Each row As DataGridViewRow In dgVencimientos2.Rows
                        row.Cells(cNumero.Name).Value = row.Index + 1
                    Next
                    TotalVencimientos()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' A new payment-form code, whether typed or set by either dialog below, rebuilds the schedule.
    ''' </summary>
    Private Sub lbNFPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        GenerarVencimientos()

    End Sub
    ''' <summary>
    ''' Picks a payment form through the general search dialog. An empty code, as after a cancel,
    ''' leaves both labels unchanged. Writing lbNFPago fires its TextChanged handler and so
    ''' regenerates the instalments.
    ''' </summary>
    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = 8
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            lbNFPago.Text = Buscador.Codigo
            lbFPago.Text = Buscador.Nombre


        End If
    End Sub
    ''' <summary>
    ''' Same outcome through the payment-form dialog: the labels are only written when it reports
    ''' Ok, which again triggers regeneration.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim Formapago As New dlgFpago
        Formapago.Origen = True
        Formapago.Owner = Me
        Formapago.ShowDialog()
        If Formapago.Ok Then
            lbNFPago.Text = Formapago.FPago
            lbFPago.Text = Formapago.Descripcion
        End If
    End Sub

    ''' <summary>
    ''' Checking the box shows the discount column and narrows the concept column by 40 to make room
    ''' for it. Unchecking does the reverse and removes all discounts.
    ''' </summary>
    Private Sub chDescuento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged

        If chDescuento.Checked = True Then
            dgConceptos.Columns(cDto.Name).Visible = True
            dgConceptos.Columns(cConcepto.Name).Width = 512
        Else
            dgConceptos.Columns(cDto.Name).Visible = False
            dgConceptos.Columns(cConcepto.Name).Width = 552
            ' With discounts removed, each line that has an amount is recomputed as quantity times
            ' price, kept as text with two decimals. For example, 3 × 12.5 gives "37.50".
            ' CalcularImporte then runs once for all lines.
            For Each fila As DataGridViewRow In dgConceptos.Rows
                fila.Cells(cDto.Name).Value = ""
                If fila.Cells(cImporte.Name).Value <> "" Then
                    fila.Cells(cImporte.Name).Value = Format(TextoNumerico(fila.Cells(cCantidad.Name).Value, "0") * TextoNumerico(fila.Cells(cPrecio.Name).Value, "0"), "0.00")
                End If

            Next
            CalcularImporte()
        End If

    End Sub

    Private Sub chDtoPPago_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txtDto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularDescuento()
    End Sub
    Private Sub CalcularDescuento()

    End Sub
    Private Sub opTotal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularDescuento()
    End Sub
    Private Sub opMateriales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularDescuento()
    End Sub
    Private Sub opValor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularDescuento()
    End Sub
    Private Sub opPorc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularDescuento()
    End Sub
    Private Sub txtDto_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularDescuento()
    End Sub

    ''' <summary>
    ''' The prompt-payment discount takes part in the invoice totals, so every edit recomputes them
    ''' through CalcularImporte.
    ''' </summary>
    Private Sub txtDtoPPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged
        CalcularImporte()
    End Sub

    Private Sub txtNCliente_TextChanged(sender As Object, e As EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(sender As Object, e As EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
