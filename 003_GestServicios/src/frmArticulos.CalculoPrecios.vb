' Keeps the cost, margin percentage, margin amount and sale price boxes of the article form in
' step: each box's TextChanged handler calls Calculo, and changes to the sale price also refresh
' the tax-inclusive price through CalculoImpuestos. The shared flags Bloq and BloqImp are raised
' while code writes into these boxes, so the writes do not start another round of recalculation.
' The file also computes an EAN check digit and steps through a list of selected articles. It
' fills the goods-received list for the current reference, with an optional date range and totals,
' and can open a chosen delivery note.
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorter for TablaAlbEntrada, taken off while the list is refilled and put back once all rows
    ''' are in.
    ''' </summary>
    Private OrdenarFilas As ListViewColumnSorter

    ''' <summary>
    ''' Returns only the check digit, as a string, for a 7- or 12-digit code; the digit is not
    ''' appended to the code.
    ''' </summary>
    Private Function CalculaEAN13(ByVal codigo As String) As String
        Dim strCodBarra As String
        Dim strFaktor, Digit As String
        Dim intFakt, intStell, Summe As Integer
        ' Any other length after trimming leaves this single space as the result.
        CalculaEAN13 = " "
        ' verifica la longitud del CODIGO

        codigo = Trim(codigo)

        If Len(codigo) <> 7 And Len(codigo) <> 12 Then Exit Function

        ' calcula la prueba suma factorial
        ' multiplicar a: alterar los pesos 1 y 3
        strFaktor = "131313131313"
        ' Seven-digit codes start with weight 3 so that the last digit before the check digit is
        ' always weighted 3, as with twelve-digit codes.
        If Len(codigo) = 7 Then strFaktor = "3131313"
        ' inicializar la variable Sum
        Summe = 0
        ' en el bluce for next calcular la suma ponderada
        For intFakt = 1 To Len(codigo)
            ' Weights alternate 1,3 from the leftmost digit, or 3,1 for a 7-digit code. A character that is not a digit
            ' counts as 0 through Val. Example: 400638133393 gives a sum of 89.
            Summe = Summe + Val(Mid(codigo, intFakt, 1)) * Val(Mid(strFaktor, intFakt, 1))
        Next intFakt
        ' toma del resultado solo la posicion del valor, la prueba suma
        intStell = Val(Strings.Right(Str(Summe), 1))
        ' calcula el valor de DIGITO de CONTROL: 10 - last square
        If intStell > 0 Then intStell = 10 - intStell
        Digit = Trim(Str(intStell))
        CalculaEAN13 = Digit

    End Function

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DFam As New dlgFamilias
        DFam.Origen = False
        DFam.Owner = Me
        DFam.ShowDialog()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New dlgMarcas
        dlg.Origen = False
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
        ' Bloq is raised while Calculo or a LostFocus handler writes into the boxes; without this
        ' check those writes would recalculate again.
        If Bloq Then Exit Sub

        FormatoTextBox(sender, 5)
        ' Tipo 1 tells Calculo that the cost changed. calculoMargenPvp picks the formula: 0 treats
        ' the margin as a share of the sale price, and 1 treats it as a markup on cost.
        Calculo(1, IIf(calculoMargenPvp, 0, 1))
    End Sub

    ''' <summary>
    ''' Recalculates the other price boxes after the box named by Tipo changes (0 sale price, 1
    ''' cost, 2 margin percentage, 3 margin amount). Empty or non-numeric boxes count as 0. tipoC 0
    ''' uses margin on price, so cost 60 and price 100 give 40.00 %, and cost 60 with 40 % gives 60
    ''' / 0.6 = 100. tipoC 1 uses markup on cost, so cost 80 and price 100 give 25.00 %, and cost 80
    ''' with 25 % gives 80 * 1.25 = 100.
    ''' </summary>
    Private Sub Calculo(ByVal Tipo As Integer, ByVal tipoC As Integer)
        Dim Coste As Double
        Dim Beneficio As Double
        Dim Precio As Double
        Dim Benef As Double
        Dim CalculoFijarBeneficio As Integer

        ' Every box written below fires its TextChanged handler, and each of those handlers
        ' returns at once while this flag is set.
        Bloq = True
        If Not IsNumeric(txtPrecioCoste.Text) Then
            Coste = 0
        Else
            Coste = txtPrecioCoste.Text
        End If
        If Not IsNumeric(txtBeneficio1.Text) Then
            Benef = 0
        Else
            Benef = txtBeneficio1.Text
        End If
        If Not IsNumeric(txtBeneficio.Text) Then
            Beneficio = 0
        Else
            Beneficio = txtBeneficio.Text
        End If
        If Not IsNumeric(txtPrecio.Text) Then
            Precio = 0
        Else
            Precio = txtPrecio.Text
        End If
        ' 0 means the margin is kept and the price is recomputed from it; 1 means the price is
        ' kept and the margin is recomputed from it. If no option is checked, the value stays at
        ' its default of 0.
        If rbHeredarMargen.Checked Then
            CalculoFijarBeneficio = 0
        ElseIf rbFijarMargen.Checked Then
            CalculoFijarBeneficio = 0
        ElseIf rbFijarPvp.Checked Then
            CalculoFijarBeneficio = 1
        ElseIf rbFijarPvpRecomendado.Checked Then
            CalculoFijarBeneficio = 1
        End If

        If tipoC = 0 Then
            If Tipo = 0 Then
                If Precio <> 0 Then
                    ' A changed sale price only updates the margin boxes, and only when the price
                    ' is not zero, to avoid dividing by it.
                    txtBeneficio1.Text = Format(100 * (1 - Coste / Precio), "0.00")
                    If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(txtPrecio.Text - txtPrecioCoste.Text, "0.0000")
                    End If
                End If
            ElseIf Tipo = 1 Then
                ' With no sale price yet, a fixed-price setting cannot derive a margin, so both
                ' margin boxes are set to zero instead.
                If Precio = 0 Then
                    If CalculoFijarBeneficio <> 1 Then
                        If Benef <> 0 Then
                            ' Skipped when the margin is zero, so the typed price is left
                            ' untouched. The formula assumes a margin below 100 %.
                            txtPrecio.Text = Format(Coste / (1 - Benef / 100), "0.0000")
                        End If
                    End If
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio1.Text = "0.00"
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio.Text = "0.00"
                Else
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio1.Text = Format(100 * (1 - Coste / Precio), "0.00")
                    If CalculoFijarBeneficio <> 1 Then
                        If Benef <> 0 Then
                            txtPrecio.Text = Format(Coste / (1 - Benef / 100), "0.0000")
                        End If
                    End If
                    If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(txtPrecio.Text - txtPrecioCoste.Text, "0.0000")
                    End If
                End If
            ElseIf Tipo = 2 Then
                If Precio = 0 Then
                    If CalculoFijarBeneficio <> 1 Then
                        txtPrecio.Text = Format(Coste / (1 - Benef / 100), "0.0000")
                    End If
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio.Text = Format(Precio - Coste, "0.00")
                Else
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio.Text = Format(Precio - Coste, "0.0000")
                    If CalculoFijarBeneficio <> 1 Then
                        txtPrecio.Text = Format(Coste / (1 - Benef / 100), "0.0000")
                    End If
                    ' The amount is taken from the price box just written, so it matches the price
                    ' derived from the new percentage.
                    txtBeneficio.Text = Format(txtPrecio.Text - Coste, "0.00")
                End If
            ElseIf Tipo = 3 Then
                If Precio = 0 Then
                    If CalculoFijarBeneficio <> 1 Then
                        ' Price is cost plus the margin amount, for example 60 + 40 = 100.0000.
                        txtPrecio.Text = Format(Coste + Beneficio, "0.0000")
                    End If
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio1.Text = "0,00"
                Else
                    If CalculoFijarBeneficio <> 1 Then
                        txtPrecio.Text = Format(Coste + Beneficio, "0.0000")
                    End If
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio1.Text = Format((txtPrecio.Text - Coste) / Precio * 100, "0.00")
                    If txtPrecioCoste.Text <> "" Then
                        ' Recomputed from the box texts rather than the locals, because the price
                        ' box may have just been rewritten above.
                        If CDbl(txtPrecio.Text) <> 0 Then txtBeneficio1.Text = Format((txtPrecio.Text - txtPrecioCoste.Text) / txtPrecio.Text * 100, "0.00")
                    Else
                        txtBeneficio1.Text = "100.00"
                    End If
                End If
            End If
        ElseIf tipoC = 1 Then
            If Tipo = 0 Then
                If Precio <> 0 Then
                    ' Markup on cost needs a non-zero cost; otherwise the percentage box is left
                    ' as it was.
                    If Coste <> 0 Then txtBeneficio1.Text = Format((Precio / Coste - 1) * 100, "0.00")
                    If txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(txtPrecio.Text - txtPrecioCoste.Text, "0.0000")
                    End If
                End If
            ElseIf Tipo = 1 Then
                If Precio <> 0 Then
                    If CalculoFijarBeneficio <> 0 And Coste <> 0 Then txtBeneficio1.Text = Format((Precio / Coste - 1) * 100, "0.00")
                    If CalculoFijarBeneficio <> 1 Then txtPrecio.Text = Format(Coste * (Benef / 100 + 1), "0.0000")
                    If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(txtPrecio.Text - txtPrecioCoste.Text, "0.0000")
                    End If
                Else
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio1.Text = "0.00"
                    If CalculoFijarBeneficio <> 0 Then txtBeneficio.Text = "0.00"
                    If CalculoFijarBeneficio <> 1 Then txtPrecio.Text = Format(Coste * (Benef / 100 + 1), "0.0000")
                End If
            ElseIf Tipo = 2 Then
                If CalculoFijarBeneficio <> 1 Then
                    txtPrecio.Text = Format(Coste * (Benef / 100 + 1), "0.0000")
                    ' The local is refreshed so that the amount on the next line uses the new
                    ' price, for example cost 80 at 25 % gives 100 and an amount of 20.00.
                    Precio = txtPrecio.Text
                End If
                txtBeneficio.Text = Format(Precio - Coste, "0.00")
            ElseIf Tipo = 3 Then
                ' Runs only when both the margin amount and the cost are non-zero, because the
                ' percentage divides by the cost.
                If Beneficio <> 0 And Coste <> 0 Then
                    If CalculoFijarBeneficio <> 1 Then
                        txtPrecio.Text = Format(Coste + Beneficio, "0.0000")
                    End If
                    txtBeneficio1.Text = Format((txtPrecio.Text / Coste - 1) * 100, "0.00")
                End If
            End If
        End If
        ' Lowered only after all boxes are written, so user edits trigger recalculation again.
        Bloq = False
    End Sub

    Private Sub txtBeneficio1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeneficio1.TextChanged
        If Bloq Then Exit Sub

        FormatoTextBox(sender, 5)
        ' Tipo 2: the margin percentage changed.
        Calculo(2, IIf(calculoMargenPvp, 0, 1))
    End Sub

    Private Sub txtBeneficio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeneficio.TextChanged
        If Bloq Then Exit Sub

        FormatoTextBox(sender, 5)
        ' Tipo 3: the margin amount changed.
        Calculo(3, IIf(calculoMargenPvp, 0, 1))
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        ' Runs before the Bloq check, so the tax-inclusive price also follows prices that Calculo
        ' writes. BloqImp stops the reverse update in CalculoImpuestos(1) from looping back here.
        If Not BloqImp Then CalculoImpuestos(0)
        If Bloq Then Exit Sub

        FormatoTextBox(sender, 5)
        Calculo(0, IIf(calculoMargenPvp, 0, 1))
    End Sub

    ''' <summary>
    ''' Tipo 0 derives the tax-inclusive price from the net price, and Tipo 1 does the reverse. The
    ''' rate read from the tax-type combo is treated as a percentage; for example, 100 at 21 gives
    ''' 121.0000, and 121 gives 100.0000 back.
    ''' </summary>
    Private Sub CalculoImpuestos(ByVal Tipo As Integer)
        BloqImp = True
        Select Case Tipo
            Case 0
                If txtPrecio.Text <> "" Then
                    txtPVP.Text = Format(txtPrecio.Text * (1 + ExtraeValorIVA(cbTipoIVA.Text) / 100), "0.0000")
                Else
                    txtPVP.Text = 0
                End If
            Case 1
                If txtPVP.Text <> "" Then
                    txtPrecio.Text = Format(txtPVP.Text / (1 + ExtraeValorIVA(cbTipoIVA.Text) / 100), "0.0000")
                Else
                    txtPrecio.Text = 0
                End If
        End Select
        BloqImp = False
    End Sub

    Private Sub txtPrecioCoste_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.LostFocus
        Bloq = True
        ' Rounds the text to four decimals, with an empty box shown as zero. Bloq keeps this
        ' rewrite from starting a recalculation.
        txtPrecioCoste.Text = Format(CDbl(IIf(txtPrecioCoste.Text = "", 0, txtPrecioCoste.Text)), "0.0000")
        Bloq = False
    End Sub

    Private Sub txtBeneficio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBeneficio.LostFocus
        Bloq = True
        txtBeneficio.Text = Format(CDbl(IIf(txtBeneficio.Text = "", 0, txtBeneficio.Text)), "0.0000")
        Bloq = False
    End Sub

    Private Sub txtPrecio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecio.LostFocus
        Bloq = True
        txtPrecio.Text = Format(CDbl(IIf(txtPrecio.Text = "", 0, txtPrecio.Text)), "0.0000")
        Bloq = False
    End Sub

    Private Sub txtBeneficio1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBeneficio1.LostFocus
        Bloq = True
        ' The percentage box keeps two decimals, unlike the four used by the money boxes.
        txtBeneficio1.Text = Format(CDbl(IIf(txtBeneficio1.Text = "", 0, txtBeneficio1.Text)), "0.00")
        Bloq = False
    End Sub

    ''' <summary>
    ''' NSeleccion is the position in DatosSeleccion2, and the article is loaded by the text of that
    ''' row's first column. At the first row, a click only disables the button.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        If lbCodigo.Text <> "" Then
            If IsNothing(DatosSeleccion2) Then Exit Sub
            If NSeleccion > 0 Then
                btnAnterior.Enabled = True

                NSeleccion = NSeleccion - 1
                If NSeleccion < DatosSeleccion2.Items.Count - 1 Then
                    btnSiguiente.Enabled = True
                End If

                If DatosSeleccion2.Items.Count > 0 Then
                    CargarArticulo(DatosSeleccion2.Items(NSeleccion).SubItems(0).Text)
                End If
            Else
                btnAnterior.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        If lbCodigo.Text <> "" Then
            If IsNothing(DatosSeleccion2) Then Exit Sub
            ' At the last row a click only disables the button, so the index never goes past the
            ' end.
            If NSeleccion <> DatosSeleccion2.Items.Count - 1 Then
                NSeleccion = NSeleccion + 1

                If DatosSeleccion2.Items.Count > 0 Then
                    CargarArticulo(DatosSeleccion2.Items(NSeleccion).SubItems(0).Text)
                End If

                If NSeleccion > 0 Then
                    btnAnterior.Enabled = True
                End If
            Else
                btnSiguiente.Enabled = False
            End If
        End If
    End Sub

    Private Sub chFechaAlbEntrada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaAlbEntrada.CheckedChanged
        ' The date pickers and their labels are shown only while the filter is on. The list is
        ' reloaded either way so that it matches the new state.
        If chFechaAlbEntrada.Checked Then
            dtInicioAlbEntrada.Visible = True
            dtFinAlbEntrada.Visible = True
            Label27.Visible = True
            Label28.Visible = True
        Else
            dtInicioAlbEntrada.Visible = False
            dtFinAlbEntrada.Visible = False
            Label27.Visible = False
            Label28.Visible = False
        End If
        CargarAlbEntrada()
    End Sub

    Private Sub dtInicioAlbEntrada_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioAlbEntrada.ValueChanged
        CargarAlbEntrada()
    End Sub

    Private Sub CargarAlbEntrada()
        ' With no reference loaded there is nothing to look up, and the list keeps its previous
        ' rows.
        If lbReferencia.Text = "" Then Exit Sub
        Dim Ssql As String
        Dim Importe As Double
        Dim TImporte As Double
        Dim Unid As Double
        Dim TUnid As Double
        Dim Dato As DataRow
        Dim Ds As DataSet

        If chFechaAlbEntrada.Checked Then
            ' Both ends are sent as day/month/year text, and BETWEEN includes both dates.
            Ssql = " AND Fecha BETWEEN '" & Format(dtInicioAlbEntrada.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFinAlbEntrada.Value, "dd/MM/yyyy") & "'"
        Else
            Ssql = ""
        End If
        ' With the sorter removed, rows are not re-sorted on each Add; the sorter is attached
        ' again after the loop.
        TablaAlbEntrada.ListViewItemSorter = Nothing
        ' Single quotes in the reference are doubled so that they stay inside the SQL string
        ' literal.
        ConsultaSQL("SELECT AlbaranesEntrada.Fecha,AlbaranesEntrada.NAlbaran,AlbaranesEntrada.AlbaranProveedor,Proveedores.Nombre AS Proveedor, DetalleAlbaranEntrada.Cantidad, DetalleAlbaranEntrada.Dto,DetalleAlbaranEntrada.Precio, DetalleAlbaranEntrada.Importe FROM AlbaranesEntrada INNER JOIN DetalleAlbaranEntrada ON AlbaranesEntrada.NAlbaran = DetalleAlbaranEntrada.NAlbaran INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor WHERE Referencia='" & Replace(lbReferencia.Text, "'", "''") & "'" & Ssql & " ORDER BY Fecha ", Ds)
        TablaAlbEntrada.Items.Clear()
        For Each Dato In Ds.Tables(0).Rows
            TablaAlbEntrada.Items.Add(ExtraeCampo(Dato("NAlbaran"), ""))
            TablaAlbEntrada.Items(TablaAlbEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(Dato("AlbaranProveedor"), ""))
            TablaAlbEntrada.Items(TablaAlbEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(Dato("Fecha"), ""))
            TablaAlbEntrada.Items(TablaAlbEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(Dato("Proveedor"), ""))
            TablaAlbEntrada.Items(TablaAlbEntrada.Items.Count - 1).SubItems.Add(ExtraeCampo(Dato("Cantidad"), ""))
            Importe = ExtraeCampo(Dato("Dto"), 0)
            Unid = ExtraeCampo(Dato("Precio"), 0)
            ' The unit price is shown net of the line discount, for example a price of 10 with a
            ' 15 discount gives 8.5000. Importe is reused here to hold the discount.
            Unid = Unid - (Unid * Importe / 100)
            TablaAlbEntrada.Items(TablaAlbEntrada.Items.Count - 1).SubItems.Add(Format(Unid, "0.0000"))
            TablaAlbEntrada.Items(TablaAlbEntrada.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Dato("Importe"), 0), "0.00"))
            ' The totals add up every returned row, so with the date filter on they cover only
            ' that range.
            TUnid = TUnid + ExtraeCampo(Dato("Cantidad"), 0)
            TImporte = TImporte + ExtraeCampo(Dato("Importe"), 0)
        Next

        TablaAlbEntrada.ListViewItemSorter = OrdenarFilas

        lbTotalAlbEntrada.Text = TUnid
        lbImporteAlbEntrada.Text = Format(TImporte, "0.00")
    End Sub

    Private Sub btnVerAlbaranEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaranEntrada.Click
        ' Needs a selected row; the first column holds the delivery note number.
        If TablaAlbEntrada.SelectedItems.Count <= 0 Then Exit Sub

        Dim frmAlb As New frmDetalleAlbaranEntrada
        Dim Ds As DataSet

        frmAlb.Text = "Albarán Ent. " & TablaAlbEntrada.SelectedItems(0).Text
        frmAlb.NAlbaran = TablaAlbEntrada.SelectedItems(0).SubItems(0).Text
        frmAlb.NAlbaran = TablaAlbEntrada.SelectedItems(0).Text
        ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(TablaAlbEntrada.SelectedItems(0).Text, "'", "''") & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            frmAlb.Archivado = ExtraeCampo(Ds.Tables(0).Rows(0)("Archivado"), False)
            ' The note counts as invoiced when its NFactura field is non-empty.
            frmAlb.Facturado = IIf(ExtraeCampo(Ds.Tables(0).Rows(0)("NFactura"), "") = "", False, True)
        End If

        ' The detail form is shown through Principal.AbrirForm, with the note number in its title.
        Principal.AbrirForm(frmAlb, "Albarán Ent. " & TablaAlbEntrada.SelectedItems(0).Text & "")
    End Sub

    Private Sub dtFinAlbEntrada_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinAlbEntrada.ValueChanged
        CargarAlbEntrada()
    End Sub

    Private Sub chFechaFraEntrada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFraEntrada.CheckedChanged
        ' Same show-or-hide and reload pattern as the goods-received date filter, applied to the
        ' incoming invoice list.
        If chFechaFraEntrada.Checked Then
            dtInicioFraEntrada.Visible = True
            dtFinFraEntrada.Visible = True
            Label24.Visible = True
            Label26.Visible = True
        Else
            dtInicioFraEntrada.Visible = False
            dtFinFraEntrada.Visible = False
            Label24.Visible = False
            Label26.Visible = False
        End If
        CargarFraEntrada()
    End Sub
End Class
