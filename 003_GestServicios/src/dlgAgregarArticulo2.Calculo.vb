' Loads one article into the dialog and keeps its sale price, cost, margin percentage, profit
' amount and tax-inclusive price in step as the user edits them. CargarArticulo and the two combo
' loaders fill controls from query results returned by ConsultaSQL. Each of the four price-related
' TextChanged handlers calls Calculo with a code for the field that changed and a formula mode
' taken from calculoMargenPvp. Two shared flags stop feedback loops: Bloq mutes the Calculo
' handlers while code writes to the boxes, and BloqImp stops CalculoImpuestos from re-entering
' when it rewrites txtPrecio.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class dlgAgregarArticulo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one article row into the form's labels, boxes, combos and radio buttons, using
    ''' ExtraeCampo with a fallback for each column.
    ''' </summary>
    Private Sub CargarArticulo(ByVal NArticulo As String)
        Dim DR As DataRow
        Dim DS As DataSet
        ' Quotes in the code are doubled so the value stays inside the SQL string literal. Family,
        ' group and subfamily are inner joins, so the article needs all three to return a row.
        ' Label model, both tax types and brand are outer joins and may be missing.
        ConsultaSQL("SELECT Articulos.* ,ModelosEtiquetas.Nombre AS NombreEtiq,  Familias.Nombre AS Familia, Grupos.Nombre AS Grupo, Subfamilias.Nombre AS Subfamilia,  Marcas.Nombre AS Marca, TiposIVA.Nombre AS IVAVenta, TiposIVA_1.Nombre AS IVACompra FROM Subfamilias INNER JOIN Grupos INNER JOIN Articulos INNER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia ON Grupos.NGrupo = Articulos.NGrupo ON  Subfamilias.NSubfamilia = Articulos.NSubfamilia LEFT OUTER JOIN  ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo  LEFT OUTER JOIN TiposIVA TiposIVA_1 ON Articulos.TipoIVACompra = TiposIVA_1.NIVA LEFT OUTER JOIN TiposIVA ON Articulos.TipoIVAVenta = TiposIVA.NIVA LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", DS)

        ' With no matching row, every control keeps its previous content.
        If DS.Tables(0).Rows.Count > 0 Then
            ' Bloq stays set until the end of the block, so the box writes below do not start
            ' Calculo.
            Bloq = True
            DR = DS.Tables(0).Rows(0)
            lbCodigo.Text = ExtraeCampo(DR.Item("NArticulo"), "")
            lbNFamilia.Text = ExtraeCampo(DR.Item("NFamilia"), "")
            lbFamilia.Text = ExtraeCampo(DR.Item("Familia"), "")
            lbNSubfamilia.Text = ExtraeCampo(DR.Item("NSubFamilia"), "")
            lbSubfamilia.Text = ExtraeCampo(DR.Item("SubFamilia"), "")
            lbNGrupo.Text = ExtraeCampo(DR.Item("NGrupo"), "")
            lbGrupo.Text = ExtraeCampo(DR.Item("Grupo"), "")
            lbNMarca.Text = ExtraeCampo(DR.Item("NMarca"), "")

            ' BloqImp is raised while the tax combo is set from the article.
            BloqImp = True
            cbTipoIVA.Text = ExtraeNombreIVA(ExtraeCampo(DR.Item("NIVA"), ""))
            BloqImp = False
            cbSubcuentaVentas.SelectedValue = ExtraeCampo(DR.Item("NCuenta"), 0)
            chObligar.Checked = ExtraeCampo(DR.Item("ObligarNumSerie"), False)

            lbMarca.Text = ExtraeCampo(DR.Item("Marca"), "<NINGUNA>")
            txtNombre.Text = ExtraeCampo(DR.Item("Nombre"), "")
            txtReferencia.Text = ExtraeCampo(DR.Item("Referencia"), "")
            txtRefProp.Text = ExtraeCampo(DR.Item("RefAsociada"), "")

            txtDescripcion.Text = ExtraeCampo(DR.Item("Descripcion"), "")
            txtPvpRecomendado.Text = Format(ExtraeCampo(DR.Item("PvpRecomendado"), 0), "0.0000")
            ' FindStringExact returns -1 when the unit is not in the list, and that index clears
            ' the selection.
            cmbMedida.SelectedIndex = cmbMedida.FindStringExact(ExtraeCampo(DR.Item("Medida"), "Uni"))

            lbPrecioCoste.Text = Format(ExtraeCampo(DR.Item("CosteSinIVA"), 0), "0.0000")
            lbBeneficio1.Text = Format(ExtraeCampo(DR.Item("Beneficio1"), 0), "0.00")
            lbBeneficio.Text = Format(ExtraeCampo(DR.Item("Beneficio"), 0), "0.0000")
            lbPrecio.Text = Format(ExtraeCampo(DR.Item("Precio"), 0), "0.0000")

            ' Rebuilds txtPVP from whatever txtPrecio holds at this moment, using the tax type
            ' just selected.
            CalculoImpuestos(0)
            ' The stored price and margin are also kept in the Tag properties, apart from what the
            ' user later types.
            txtPrecio.Tag = Format(ExtraeCampo(DR.Item("Precio"), 0), "0.0000")
            txtBeneficio1.Tag = ExtraeCampo(DR.Item("Beneficio1"), 0)
            ' txtBeneficio1_TextChanged sees Bloq set and exits, so loading the margin does not
            ' recalculate the price.
            txtBeneficio1.Text = ExtraeCampo(DR.Item("Beneficio1"), 0)

            ' The flag picks Calculo's mode. True means margin as a share of sale price (tipoC 0).
            ' False means markup over cost (tipoC 1).
            If ExtraeCampo(DR.Item("CalculoMargenPvp"), False) Then
                rbNeto.Checked = False
                rbPvp.Checked = True
                calculoMargenPvp = True
            Else
                rbNeto.Checked = True
                rbPvp.Checked = False
                calculoMargenPvp = False
            End If
            ' Maps 0–3 onto the four update-policy radio buttons. Any other value leaves them as
            ' they were.
            Select Case ExtraeCampo(DR.Item("TipoActualizacion"), 0)
                Case 0 'Automática
                    rbHeredarMargen.Checked = True
                Case 1 'Fijar margen
                    rbFijarMargen.Checked = True
                Case 2 'Fijar PVP
                    rbFijarPvp.Checked = True
                Case 3 'Fijar PVp recomendado
                    rbFijarPvpRecomendado.Checked = True
            End Select

            ' Uses the same "Nombre - NModelo" text that CarcaComboModelo builds, so the combo can
            ' match one of its items.
            cbModelo.Text = ExtraeCampo(DR.Item("NombreEtiq"), "") & " - " & ExtraeCampo(DR.Item("NModelo"), "")
            Bloq = False
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next article code as the highest stored code plus one. For example, a maximum
    ''' of 41 gives "42". An empty result gives "1".
    ''' </summary>
    Private Function AsignarCodigoArticulo() As String
        Dim DS As DataSet
        ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM Articulos", DS)
        If CStr(ExtraeCampo(DS.Tables(0).Rows(0).Item(0), "")) = "" Then
            Return "1"
        Else
            Return ExtraeCampo(DS.Tables(0).Rows(0).Item(0), 0) + 1
        End If
    End Function

    Private Sub CargarComboIVA()
        Dim DS As DataSet
        Dim DR As DataRow

        cbTipoIVA.Items.Clear()
        cbTipoIVA.Items.Add("<NINGUNO>")
        ' Predefined rates are sorted first, so index 1 below is the predefined rate whenever one
        ' exists.
        ConsultaSQL("SELECT Nombre FROM TiposIVA order by Predefinido DESC", DS)
        For Each DR In DS.Tables(0).Rows
            cbTipoIVA.Items.Add(ExtraeCampo(DR.Item("Nombre"), ""))
        Next

        ' "<NINGUNO>" is selected only when the table has no rates.
        If cbTipoIVA.Items.Count > 1 Then
            cbTipoIVA.SelectedIndex = 1
        Else
            cbTipoIVA.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills the label-model combo with "Nombre - NModelo" entries after a leading
    ''' "&lt;NINGUNO&gt;", and selects "&lt;NINGUNO&gt;".
    ''' </summary>
    Private Sub CarcaComboModelo()
        Dim DS As DataSet
        Dim DR As DataRow

        cbModelo.Items.Clear()
        cbModelo.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT NModelo, Nombre FROM ModelosEtiquetas", DS)
        For Each DR In DS.Tables(0).Rows
            cbModelo.Items.Add(ExtraeCampo(DR.Item("Nombre"), "") & " - " & ExtraeCampo(DR.Item("NModelo"), ""))
        Next

        cbModelo.SelectedIndex = 0

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtRefProp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefProp.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtStockActual_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtStockMinimo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Keeps txtPVP in step with the net price and then rebalances margin and profit.
    ''' </summary>
    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        ' BloqImp is set while CalculoImpuestos writes txtPrecio itself. This keeps a gross-to-net
        ' conversion from bouncing back into a net-to-gross one.
        If Not BloqImp Then
            CalculoImpuestos(0)
        End If

        ' The tax refresh above runs even under Bloq, so prices that Calculo writes still update
        ' txtPVP.
        If Bloq Then
            Exit Sub
        End If

        FormatoTextBox(sender, 5)
        Calculo(0, IIf(calculoMargenPvp, 0, 1))
    End Sub

    ''' <summary>
    ''' Tipo 0 turns the net price into the tax-inclusive price, and Tipo 1 does the reverse. For
    ''' example, 100 at a 21 rate gives 121.0000, and 121 gives back 100.0000. A non-numeric source
    ''' sets the target to 0.
    ''' </summary>
    Private Sub CalculoImpuestos(ByVal Tipo As Integer)
        BloqImp = True
        Select Case Tipo
            Case 0
                If IsNumeric(txtPrecio.Text) Then
                    txtPVP.Text = Format((CDbl(txtPrecio.Text) * (1 + CDbl(ExtraeValorIVA(cbTipoIVA.Text)) / 100)), "0.0000")
                Else
                    txtPVP.Text = 0
                End If
            Case 1
                If IsNumeric(txtPVP.Text) Then
                    txtPrecio.Text = Format((CDbl(txtPVP.Text) / (1 + CDbl(ExtraeValorIVA(cbTipoIVA.Text)) / 100)), "0.0000")
                Else
                    txtPrecio.Text = 0
                End If
        End Select
        BloqImp = False
    End Sub

    Private Sub txtPrecioCoste_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged

        If Bloq Then
            Exit Sub
        End If

        FormatoTextBox(sender, 5)
        Calculo(1, IIf(calculoMargenPvp, 0, 1))
    End Sub

    Private Sub txtBeneficio1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBeneficio1.TextChanged
        If Bloq Then
            Exit Sub
        End If

        FormatoTextBox(sender, 5)

        Calculo(2, IIf(calculoMargenPvp, 0, 1))
    End Sub

    Private Sub txtBeneficio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBeneficio.TextChanged
        If Bloq Then
            Exit Sub
        End If

        FormatoTextBox(sender, 5)

        Calculo(3, IIf(calculoMargenPvp, 0, 1))
    End Sub

    ''' <summary>
    ''' Tipo says which field changed: 0 sale price, 1 cost, 2 margin percentage, 3 profit amount.
    ''' tipoC 0 treats the margin as a percentage of the sale price, and tipoC 1 treats it as a
    ''' markup over cost.
    ''' </summary>
    Private Sub Calculo(ByVal Tipo As Integer, ByVal tipoC As Integer)
        ' Bloq is set first so the text boxes written below do not call Calculo again. BloqImp is
        ' left alone, so txtPrecio writes still refresh txtPVP.
        Bloq = True
        Dim Precio As Double
        Dim Beneficio1 As Double
        Dim Beneficio As Double
        Dim PrecioCoste As Double
        Dim TipoAc As Integer

        If Not IsNumeric(txtPrecioCoste.Text) Then
            PrecioCoste = 0
        Else
            PrecioCoste = CDbl(txtPrecioCoste.Text)
        End If
        If Not IsNumeric(txtBeneficio1.Text) Then
            Beneficio1 = 0
        Else
            Beneficio1 = CDbl(txtBeneficio1.Text)
        End If
        If Not IsNumeric(txtBeneficio.Text) Then
            Beneficio = 0
        Else
            Beneficio = CDbl(txtBeneficio.Text)
        End If
        If Not IsNumeric(txtPrecio.Text) Then
            Precio = 0
        Else
            Precio = CDbl(txtPrecio.Text)
        End If
        ' TipoAc 0 (inherit or fix margin) keeps the margin and recalculates the price. TipoAc 1
        ' (fix PVP or recommended PVP) keeps the price and recalculates the margin. With no radio
        ' checked, it stays 0.
        If rbHeredarMargen.Checked Then
            TipoAc = 0
        ElseIf rbFijarMargen.Checked Then
            TipoAc = 0
        ElseIf rbFijarPvp.Checked Then
            TipoAc = 1
        ElseIf rbFijarPvpRecomendado.Checked Then
            TipoAc = 1
        End If

        If tipoC = 0 Then
            If Tipo = 0 Then
                ' With cost 60 and price 100, the margin is 40.00 and the profit 40.0000. A zero
                ' price skips the division and changes nothing.
                If Precio <> 0 Then
                    txtBeneficio1.Text = Format(100 * (1 - PrecioCoste / Precio), "0.00")
                    If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(CDbl(txtPrecio.Text) - PrecioCoste, "0.0000")
                    End If
                End If
            ElseIf Tipo = 1 Then
                ' With cost 60, margin 40 and TipoAc 0, the price becomes 60/(1-0.40) = 100.0000.
                If Precio = 0 Then   'Si el precio de venta esta a 0
                    If TipoAc <> 1 Then
                        If Beneficio1 <> 0 Then
                            txtPrecio.Text = Format(PrecioCoste / (1 - Beneficio1 / 100), "0.0000")
                        End If
                    End If
                    If TipoAc <> 0 Then
                        txtBeneficio1.Text = "0.00"
                    End If
                    If TipoAc <> 0 Then
                        txtBeneficio.Text = "0.00"
                    End If
                Else
                    If TipoAc <> 0 Then
                        txtBeneficio1.Text = Format(100 * (1 - PrecioCoste / Precio), "0.00")
                    End If
                    If TipoAc <> 1 Then
                        If Beneficio1 <> 0 Then
                            txtPrecio.Text = Format(PrecioCoste / (1 - Beneficio1 / 100), "0.0000")
                        End If
                    End If
                    ' The profit is read back from txtPrecio so it reflects any price just
                    ' written.
                    If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(CDbl(txtPrecio.Text) - PrecioCoste, "0.0000")
                    End If
                End If
            ElseIf Tipo = 2 Then
                If Precio = 0 Then  'precio venta=0
                    If TipoAc <> 1 Then 'Fijar PVP
                        txtPrecio.Text = Format(PrecioCoste / (1 - Beneficio1 / 100), "0.0000")
                    End If
                    If TipoAc <> 0 Then
                        txtBeneficio.Text = Format(Precio - PrecioCoste, "0.00")
                    End If
                Else
                    If TipoAc <> 0 Then
                        txtBeneficio.Text = Format(Precio - PrecioCoste, "0.0000")
                    End If
                    If TipoAc <> 1 Then
                        txtPrecio.Text = Format(PrecioCoste / (1 - Beneficio1 / 100), "0.0000")
                    End If
                    ' Runs after both branches above and recomputes the profit from the current
                    ' txtPrecio text, so its value is the one that remains.
                    txtBeneficio.Text = Format(CDbl(txtPrecio.Text) - PrecioCoste, "0.00")
                End If
            ElseIf Tipo = 3 Then
                If Precio = 0 Then
                    If TipoAc <> 1 Then
                        ' With cost 60 and profit 25, the price becomes 85.0000.
                        txtPrecio.Text = Format(PrecioCoste + Beneficio, "0.0000")
                    End If
                    If TipoAc <> 0 Then
                        txtBeneficio1.Text = "0,00"
                    End If
                Else
                    If TipoAc <> 1 Then
                        txtPrecio.Text = Format(PrecioCoste + Beneficio, "0.0000")
                    End If
                    If TipoAc <> 0 Then
                        txtBeneficio1.Text = Format(((CDbl(txtPrecio.Text) - PrecioCoste) / Precio) * 100, "0.00")
                    End If
                    ' Recomputes the margin from the current txtPrecio text and overwrites the
                    ' value set just above.
                    txtBeneficio1.Text = Format(((CDbl(txtPrecio.Text) - PrecioCoste) / CDbl(txtPrecio.Text)) * 100, "0.00")
                End If
            End If

        ElseIf tipoC = 1 Then
            If Tipo = 0 Then
                If Precio <> 0 Then
                    ' Markup over cost: with price 100 and cost 60, this gives (100/60-1)*100 =
                    ' 66.67.
                    txtBeneficio1.Text = Format(((Precio / PrecioCoste) - 1) * 100, "0.00")
                    If txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(CDbl(txtPrecio.Text) - PrecioCoste, "0.0000")
                    End If
                End If
            ElseIf Tipo = 1 Then
                If Precio <> 0 Then
                    If TipoAc <> 0 Then
                        txtBeneficio1.Text = Format(((Precio / PrecioCoste) - 1) * 100, "0.00")
                    End If
                    If TipoAc <> 1 Then
                        txtPrecio.Text = Format(PrecioCoste * ((Beneficio1 / 100) + 1), "0.0000")
                    End If
                    If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                        txtBeneficio.Text = Format(CDbl(txtPrecio.Text) - PrecioCoste, "0.0000")
                    End If
                Else
                    If TipoAc <> 0 Then
                        txtBeneficio1.Text = "0.00"
                    End If
                    If TipoAc <> 0 Then
                        txtBeneficio.Text = "0.00"
                    End If
                    If TipoAc <> 1 Then
                        txtPrecio.Text = Format(PrecioCoste * ((Beneficio1 / 100) + 1), "0.0000")
                    End If
                End If
            ElseIf Tipo = 2 Then
                If TipoAc <> 1 Then
                    ' With cost 50 and markup 20, the price becomes 50*1.20 = 60.0000 and the
                    ' profit 10.00. Precio is refreshed so the profit uses the new price.
                    txtPrecio.Text = Format(PrecioCoste * ((Beneficio1 / 100) + 1), "0.0000")
                    Precio = CDbl(txtPrecio.Text)
                End If
                txtBeneficio.Text = Format(Precio - PrecioCoste, "0.00")
            ElseIf Tipo = 3 Then
                ' Runs only with a non-zero cost and profit. For example, cost 50 and profit 25
                ' give price 75.0000 and markup 50.00.
                If Beneficio <> 0 And PrecioCoste <> 0 Then
                    If TipoAc <> 1 Then
                        txtPrecio.Text = Format(PrecioCoste + Beneficio, "0.0000")
                        Precio = CDbl(txtPrecio.Text)
                    End If
                    txtBeneficio1.Text = Format(((Precio / PrecioCoste) - 1) * 100, "0.00")
                End If
            End If
        End If
        ' Re-enables the TextChanged handlers once every dependent field is written.
        Bloq = False
    End Sub

    ''' <summary>
    ''' Yes saves through Guardar and sets guardado without closing here. No closes the form without
    ''' saving.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        If MsgBox("¿Desea guardar los cambios realizados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Guardar()
            guardado = True
        Else
            Close()
        End If
    End Sub
End Class
