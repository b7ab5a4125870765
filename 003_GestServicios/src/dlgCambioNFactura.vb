''' <summary>
''' Renumbers an existing invoice and can change its date. The caller sets NFactura and Fecha before
''' showing the form and reads Ok afterwards. Load splits the seven-character number into series
''' (one character), year (two) and sequence (four), fills the series combo and lists unused
''' sequence numbers. Changing the series rebuilds that gap list and proposes a number. Accept
''' validates the new number, warns when the date falls outside the dates of the neighbouring
''' invoices, then rewrites the number in the invoice and in each dependent table.
''' </summary>
Public Class dlgCambioNFactura
    ''' <summary>
    ''' Original invoice number, read by Load and used as the WHERE key of every update in Accept,
    ''' so it must be set before the form is shown.
    ''' </summary>
    Public NFactura As String
    Public Fecha As String
    ''' <summary>
    ''' Result for the caller: set to True only after the updates have run; cancelling or declining
    ''' the confirmation leaves it False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' True while Load fills the combo and sets the series, so cbSerie_SelectedIndexChanged does
    ''' nothing until the year and number fields have been populated.
    ''' </summary>
    Private cargandoSeries As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Fecha1, Fecha2 As String
        Dim ds As DataSet
        ' Only the length is checked, so a value such as "12a4" passes this test.
        If Len(txtNumero.Text) <> 4 Then
            MsgBox("El número de factura debe tener 4 dígitos", vbExclamation)
        Else
            ' The year part of the new number must equal the two-digit year of the chosen date.
            If lbAño.Text <> Format(dtFecha.Value, "yy") Then
                MsgBox("La serie del año de la factura debe coincidir con el año de la fecha de factura", vbExclamation)
            Else
                ' The invoice being edited is excluded, so keeping its own number is not reported
                ' as a duplicate.
                ConsultaSQL("SELECT NFactura FROM Facturas WHERE NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' AND NFactura<>'" & Replace(lbNFactura.Text, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    MsgBox("El nuevo número de factura ya existe", vbExclamation)
                Else
                    ' Answering No closes the form without changes and Ok stays False.
                    If MsgBox("¿Desea realmente cambiar el número de factura y fecha?", vbQuestion + vbYesNo + vbCritical) = vbNo Then
                        Me.Close()
                    Else
                        'Averiguamos el hueco entre el nuevo número y los anteriores (si hay)
                        ConsultaSQL("SELECT Fecha FROM Facturas WHERE NFactura = (SELECT MIN(NFactura) From Facturas WHERE NFactura LIKE '" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & "%'" & _
                            " AND NFactura<>'" & Replace(lbNFactura.Text, "'", "''") & "' AND (NFactura > '" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "'))", ds)
                        ' Fecha1 is the date of the nearest later invoice in the same series and
                        ' year, meaning the smallest number above the new one, with the edited
                        ' invoice left out.
                        If ds.Tables(0).Rows.Count > 0 Then
                            Fecha1 = Format(CDate(ExtraeCampo(ds.Tables(0).Rows(0).Item("Fecha"), "")), "dd/MM/yyyy")
                        End If
                        'Averiguamos el hueco entre el nuevo número y los posteriores (si hay)
                        ConsultaSQL("SELECT * FROM Facturas WHERE NFactura = (SELECT MAX(NFactura) From Facturas WHERE NFactura LIKE '" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & "%' AND NFactura<>'" & Replace(lbNFactura.Text, "'", "''") & "'" & _
                        " AND  (NFactura < '" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "'))", ds)
                        ' Fecha2 is the date of the nearest earlier invoice, meaning the largest
                        ' number below the new one; either value stays empty when no such
                        ' neighbour exists.
                        If ds.Tables(0).Rows.Count > 0 Then
                            Fecha2 = Format(CDate(ExtraeCampo(ds.Tables(0).Rows(0).Item("Fecha"), "")), "dd/MM/yyyy")
                        End If
                        'Validamos el rango de fechas
                        If Fecha2 <> "" And Fecha1 <> "" Then
                            'Comprobamos que la fecha del nuevo nº esta comprendido entre la fecha2 y la fecha1
                            If (dtFecha.Value < Fecha2) Or (dtFecha.Value.Date > Fecha1) Then
                                ' The date should lie between the dates of the previous and next
                                ' invoices so that numbering follows date order; this is only a
                                ' warning, and Yes continues with the update.
                                If MsgBox("La fecha debe estar comprendida entre el " & Format(CDate(Fecha2), "dd/MM/yy") & " y el " & Format(CDate(Fecha1), "dd/MM/yy") & vbCrLf & _
                                "¿Está seguro de continuar?", vbYesNo) = vbNo Then Exit Sub
                            End If
                        ElseIf Fecha2 <> "" And Fecha1 = "" Then
                            ' Only an earlier neighbour exists, so the new number would be the
                            ' last one of its series and year.
                            If dtFecha.Value < Fecha2 Then
                                If MsgBox("La fecha debe ser mayor o igual que el " & Format(CDate(Fecha2), "dd/MM/yy") & vbCrLf & "¿Está seguro de continuar?", vbYesNo) = vbNo Then Exit Sub
                            End If
                        ElseIf Fecha2 = "" And Fecha1 <> "" Then
                            ' Only a later neighbour exists, so the new number would be the first
                            ' one of its series and year.
                            If dtFecha.Value.Date > Fecha1 Then
                                If MsgBox("La fecha debe ser menor o igual que el " & Format(CDate(Fecha1), "dd/MM/yy") & vbCrLf & "¿Está seguro de continuar?", vbYesNo) = vbNo Then Exit Sub
                            End If
                        End If
                        'Apañamos el lio
                        EjecutaSQL("UPDATE Facturas SET NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' , Fecha='" & dtFecha.Value & "' WHERE NFactura='" & Replace(NFactura, "'", "''") & "'")
                        EjecutaSQL("UPDATE DetalleFactura SET NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' WHERE NFactura='" & Replace(NFactura, "'", "''") & "'")
                        EjecutaSQL("UPDATE VencimientosFacturas SET NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' WHERE NFactura='" & Replace(NFactura, "'", "''") & "'")
                        EjecutaSQL("UPDATE DevolucionesVencimientos SET NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' WHERE NFactura='" & Replace(NFactura, "'", "''") & "'")
                        EjecutaSQL("UPDATE IvaFactura SET NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' WHERE NFactura='" & Replace(NFactura, "'", "''") & "'")
                        EjecutaSQL("UPDATE Albaranes SET NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' WHERE NFactura='" & Replace(NFactura, "'", "''") & "'")
                        EjecutaSQL("UPDATE Tickets2 SET Factura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' WHERE Factura='" & Replace(NFactura, "'", "''") & "'")
                        EjecutaSQL("UPDATE Reparaciones SET NFactura='" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & Replace(txtNumero.Text, "'", "''") & "' WHERE NFactura='" & Replace(NFactura, "'", "''") & "'")
                        Ok = True
                        Me.Close()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub dlgCambioNFactura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargandoSeries = True
        lbNFactura.Text = NFactura
        lbFecha.Text = Fecha
        CargarCombos()
        ' The number is split by position: "A230015" gives series A, year 23 and number 0015.
        cbSerie.Text = Mid(NFactura, 1, 1)
        cargandoSeries = False
        lbAño.Text = Mid(NFactura, 2, 2)
        upAño.Text = Mid(NFactura, 2, 2)
        txtNumero.Text = Mid(NFactura, 4, 4)
        ' The Fecha string is converted implicitly to a Date.
        dtFecha.Value = Fecha
        ' Called directly here because the series change event was suppressed during loading.
        CargarListaHuecos()
    End Sub

    Private Sub CargarCombos()
        Dim ds As DataSet
        ConsultaSQL("SELECT * FROM SeriesFacturas ORDER BY Serie", ds)
        For Each dRow As DataRow In ds.Tables(0).Rows
            cbSerie.Items.Add(dRow.Item("Serie"))
        Next
        ' This selection raises SelectedIndexChanged, which returns early while cargandoSeries is
        ' True.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub CargarListaHuecos()
        Dim ds As DataSet
        Dim cont As Integer
        Dim NFactura As String
        ' The local NFactura shadows the field, so Me.NFactura is the original number; the year
        ' always comes from that original number, not from lbAño.
        NFactura = cbSerie.Text & Mid(Me.NFactura, 2, 2) & "0001"
        ConsultaSQL("SELECT NFactura FROM Facturas WHERE NFactura LIKE '" & Replace(cbSerie.Text, "'", "''") & Replace(Mid(Me.NFactura, 2, 2), "'", "''") & "%' ORDER BY NFactura", ds)
        cont = 0
        Lista.Items.Clear()
        ' The loop walks the expected sequence against the ordered rows. With A230001 and A230003
        ' stored, candidate A230001 matches and advances the row; A230002 differs and is listed;
        ' A230003 matches and the loop ends, leaving only A230002.
        Do While cont <= ds.Tables(0).Rows.Count - 1
            If NFactura <> ExtraeCampo(ds.Tables(0).Rows(cont).Item("NFactura"), "") Then
                Lista.Items.Add(NFactura)
            Else
                cont = cont + 1
            End If
            ' The candidate advances on every pass, whether it matched or was listed as a gap.
            NFactura = cbSerie.Text & Mid(Me.NFactura, 2, 2) & Format(CDbl(Mid(NFactura, 4, 4)) + 1, "0000")
        Loop
    End Sub

    Private Sub upAño_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upAño.ValueChanged
        ' Pads the value to two digits, so 5 becomes "05".
        lbAño.Text = Format(upAño.Value, "00")
    End Sub

    Private Sub btnUsar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsar.Click
        If Lista.SelectedItems.Count > 0 Then
            ' Copies the selected gap's year and sequence into the edit fields; the series is
            ' already the one the list was built for.
            lbAño.Text = Mid(Lista.SelectedItems(0).Text, 2, 2)
            upAño.Text = Mid(Lista.SelectedItems(0).Text, 2, 2)
            txtNumero.Text = Mid(Lista.SelectedItems(0).Text, 4, 4)
        End If
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ' Skipped while loading, otherwise the gap list is rebuilt for the new series and a number
        ' is proposed.
        If cargandoSeries Then Exit Sub
        CargarListaHuecos()
        AsignarCodigoFactura()
    End Sub

    Private Sub AsignarCodigoFactura()
        Dim ds As DataSet
        ' Returning to the original series restores the original year and number.
        If cbSerie.Text = Mid(NFactura, 1, 1) Then
            lbAño.Text = Mid(NFactura, 2, 2)
            upAño.Text = Mid(NFactura, 2, 2)
            txtNumero.Text = Mid(NFactura, 4, 4)

        Else
            ' Uses the year currently shown in lbAño, not the original one.
            ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM Facturas WHERE NFactura LIKE '" & Replace(cbSerie.Text, "'", "''") & Replace(lbAño.Text, "'", "''") & "%'", ds)
            If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), "") = "" Then
                txtNumero.Text = "0001"
            Else
                ' Proposes the next number after the highest one: a maximum of A230041 gives
                ' "0041" plus one, so "0042".
                txtNumero.Text = Format(CDbl(Mid(ExtraeCampo(ds.Tables(0).Rows(0).Item(0), ""), 4, 4)) + 1, "0000")
            End If
        End If
    End Sub
End Class
