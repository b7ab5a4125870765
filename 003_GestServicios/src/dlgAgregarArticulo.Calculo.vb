' Loads an article into the dialog, fills the tax-type and label-model combos, proposes a new
' article code, and keeps net price, price with tax, cost, margin percentage and profit amount
' consistent as the user edits any of them. Two shared flags govern the flow: Bloq makes the cost,
' margin and profit handlers return at once, and stops txtPrecio_TextChanged before Calculo, while
' the code itself is writing into the boxes; BloqImp stops txtPrecio_TextChanged from recomputing
' the tax-included price. An edit goes from a TextChanged handler to Calculo, which reads all four
' figures, picks a mode from the update radio buttons and calculoMargenPvp, and writes back the
' derived boxes. Each text change in txtPrecio also refreshes txtPVP through CalculoImpuestos.
Partial Public Class dlgAgregarArticulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Family, group and subfamily are inner joins, so an article lacking any of them returns no
    ''' row and the form is left untouched. Brand, label model and both tax types are outer joins
    ''' and may come back null. Single quotes are doubled, so O'Neil is sent as 'O''Neil'.
    ''' </summary>
    Private Sub CargarArticulo(ByVal NArticulo As String) 'Carga los datos del artículo en el formulario
        Dim DS As DataSet
        ConsultaSQL("SELECT Articulos.* ,ModelosEtiquetas.Nombre AS NombreEtiq,  Familias.Nombre AS Familia, Grupos.Nombre AS Grupo, Subfamilias.Nombre AS Subfamilia,  Marcas.Nombre AS Marca, TiposIVA.Nombre AS IVAVenta, TiposIVA_1.Nombre AS IVACompra " & _
                    "FROM Subfamilias INNER JOIN Grupos INNER JOIN Articulos INNER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia ON Grupos.NGrupo = Articulos.NGrupo ON  Subfamilias.NSubfamilia = Articulos.NSubfamilia LEFT OUTER JOIN " & _
                    " ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo  LEFT OUTER JOIN TiposIVA TiposIVA_1 ON Articulos.TipoIVACompra = TiposIVA_1.NIVA LEFT OUTER JOIN TiposIVA ON Articulos.TipoIVAVenta = TiposIVA.NIVA LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca " & _
                    "WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", DS)
        ' A non-zero row count converts to True, so only the first row is used.
        If DS.Tables(0).Rows.Count Then
            ' Bloq is held for the whole load so the assignments below do not start Calculo.
            Bloq = True
            lbCodigo.Text = ExtraeCampo(DS.Tables(0).Rows(0)("NArticulo"), "")
            lbNFamilia.Text = ExtraeCampo(DS.Tables(0).Rows(0)("NFamilia"), "")
            lbFamilia.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Familia"), "")
            lbNSubfamilia.Text = ExtraeCampo(DS.Tables(0).Rows(0)("NSubFamilia"), "")
            lbSubfamilia.Text = ExtraeCampo(DS.Tables(0).Rows(0)("SubFamilia"), "")
            lbNGrupo.Text = ExtraeCampo(DS.Tables(0).Rows(0)("NGrupo"), "")
            lbGrupo.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Grupo"), "")
            lbNMarca.Text = ExtraeCampo(DS.Tables(0).Rows(0)("NMarca"), "")
            ' BloqImp is held while the tax combo is set; txtPrecio_TextChanged skips
            ' CalculoImpuestos while it is true.
            BloqImp = True
            chObligar.Checked = ExtraeCampo(DS.Tables(0).Rows(0)("ObligarNumSerie"), False)
            ' The stored tax number is turned into its display name, because the combo holds
            ' names, not numbers.
            cbTipoIVA.Text = ExtraeNombreIVA(ExtraeCampo(DS.Tables(0).Rows(0)("NIVA"), ""))
            BloqImp = False
            cbSubcuentaVentas.SelectedValue = ExtraeCampo(DS.Tables(0).Rows(0)("NCuenta"), 0)

            ' A null brand from the outer join shows as <NINGUNA>.
            lbMarca.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Marca"), "<NINGUNA>")
            txtNombre.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Nombre"), "")
            txtReferencia.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Referencia"), "")
            txtRefProp.Text = ExtraeCampo(DS.Tables(0).Rows(0)("RefAsociada"), "")
            txtDescripcion.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Descripcion"), "")
            txtPvpRecomendado.Text = Format(ExtraeCampo(DS.Tables(0).Rows(0)("PvpRecomendado"), 0), "0.0000")
            ' If the stored unit is not in the list, FindStringExact gives -1 and the combo ends
            ' with no selection.
            cmbMedida.SelectedIndex = cmbMedida.FindStringExact(ExtraeCampo(DS.Tables(0).Rows(0)("Medida"), "Uni"))
            lbPrecioCoste.Text = Format(ExtraeCampo(DS.Tables(0).Rows(0)("CosteSinIVA"), 0), "0.0000")
            lbBeneficio1.Text = Format(ExtraeCampo(DS.Tables(0).Rows(0)("Beneficio1"), 0), "0.00")
            lbBeneficio.Text = Format(ExtraeCampo(DS.Tables(0).Rows(0)("Beneficio"), 0), "0.0000")
            lbPrecio.Text = Format(ExtraeCampo(DS.Tables(0).Rows(0)("Precio"), 0), "0.0000")
            ' Refreshes txtPVP from txtPrecio using the tax type just selected.
            CalculoImpuestos(0)
            'Variables de control de cambios
            txtPrecio.Tag = Format(ExtraeCampo(DS.Tables(0).Rows(0)("Precio"), 0), "0.0000")
            txtBeneficio1.Tag = ExtraeCampo(DS.Tables(0).Rows(0)("Beneficio1"), 0)
            txtBeneficio1.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Beneficio1"), 0)
            ' CalculoMargenPvp decides how every handler calls Calculo: true selects margin on
            ' sale price (tipoC 0), false selects markup on cost (tipoC 1).
            If ExtraeCampo(DS.Tables(0).Rows(0)("CalculoMargenPvp"), False) Then
                rbNeto.Checked = False
                rbPvp.Checked = True
                calculoMargenPvp = True
            Else
                rbNeto.Checked = True
                rbPvp.Checked = False
                calculoMargenPvp = False
            End If

            ' Values 0 to 3 pick one of the four update modes; any other value leaves the current
            ' radio selection as it is.
            Select Case ExtraeCampo(DS.Tables(0).Rows(0)("TipoActualizacion"), 0)
                Case 0
                    rbHeredarMargen.Checked = True
                Case 1
                    rbFijarMargen.Checked = True
                Case 2
                    rbFijarPvp.Checked = True
                Case 3
                    rbFijarPvpRecomendado.Checked = True
            End Select
            ' Builds the same "Nombre - NModelo" text that CarcaComboModelo adds as items. An
            ' article without a model gives " - ".
            cbModelo.Text = ExtraeCampo(DS.Tables(0).Rows(0)("NombreEtiq"), "") & " - " & ExtraeCampo(DS.Tables(0).Rows(0)("NModelo"), "")

            ' Recalculation is enabled again only after every control is filled.
            Bloq = False
        End If
    End Sub
    ''' <summary>
    ''' An empty table makes MAX return null, which gives "1". Otherwise the highest value plus one
    ''' is returned, so 41 gives 42.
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
    ''' <summary>
    ''' &lt;NINGUNO&gt; is always item 0. Predefined types are listed first, so index 1 selects the
    ''' default tax type when at least one exists.
    ''' </summary>
    Private Sub CargarComboIVA()
        Dim DS As DataSet, FI As DataRow
        cbTipoIVA.Items.Clear()
        cbTipoIVA.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT Nombre FROM TiposIVA order by Predefinido DESC", DS)
        For Each FI In DS.Tables(0).Rows
            cbTipoIVA.Items.Add(ExtraeCampo(FI("Nombre"), ""))
        Next
        If cbTipoIVA.Items.Count > 1 Then
            cbTipoIVA.SelectedIndex = 1
        Else
            cbTipoIVA.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Items are "Nombre - NModelo", the format CargarArticulo writes back into cbModelo.Text when
    ''' loading.
    ''' </summary>
    Private Sub CarcaComboModelo()
        Dim DS As DataSet, FI As DataRow
        cbModelo.Items.Clear()
        cbModelo.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT NModelo, Nombre FROM ModelosEtiquetas", DS)
        For Each FI In DS.Tables(0).Rows
            cbModelo.Items.Add(ExtraeCampo(FI("Nombre"), "") & " - " & ExtraeCampo(FI("NModelo"), ""))
        Next
        cbModelo.SelectedIndex = 0
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtRefProp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefProp.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtStockActual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub txtStockMinimo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    ''' <summary>
    ''' The tax refresh runs even while Bloq is set, so txtPVP follows prices that Calculo writes.
    ''' BloqImp is still checked, because CalculoImpuestos(1) writes txtPrecio and would otherwise
    ''' re-enter itself.
    ''' </summary>
    Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        If Not BloqImp Then
            CalculoImpuestos(CInt(0))
        End If
        If Bloq Then Exit Sub
        FormatoTextBox(sender, 5)
        ' Tipo 0 tells Calculo that the sale price changed.
        Calculo(0, CInt(IIf(calculoMargenPvp, 0, 1)))
    End Sub
    ''' <summary>
    ''' Tipo 0 goes from net to tax-included: 100 at 21% gives 121.0000. Tipo 1 goes back: 121 /
    ''' 1.21 gives 100.0000. Text that is not numeric gives 0.
    ''' </summary>
    Private Sub CalculoImpuestos(ByVal Tipo As Integer)
        BloqImp = True
        Select Case Tipo
            Case 0
                If IsNumeric(txtPrecio.Text) Then
                    txtPVP.Text = Format(txtPrecio.Text * (1 + ExtraeValorIVA(cbTipoIVA.Text) / 100), "0.0000")
                Else
                    txtPVP.Text = 0
                End If
            Case 1
                If IsNumeric(txtPVP.Text) Then
                    txtPrecio.Text = Format(txtPVP.Text / (1 + ExtraeValorIVA(cbTipoIVA.Text) / 100), "0.0000")
                Else
                    txtPrecio.Text = 0
                End If
        End Select
        BloqImp = False
    End Sub
    Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
        If Bloq Then Exit Sub
        FormatoTextBox(sender, 5)
        ' Tipo 1 tells Calculo that the cost price changed.
        Calculo(1, CInt(IIf(calculoMargenPvp, 0, 1)))
    End Sub
    Private Sub txtBeneficio1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeneficio1.TextChanged
        If Bloq Then Exit Sub
        FormatoTextBox(sender, 5)
        ' Tipo 2 tells Calculo that the margin percentage changed.
        Calculo(2, CInt(IIf(calculoMargenPvp, 0, 1)))
    End Sub
    Private Sub txtBeneficio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeneficio.TextChanged
        If Bloq Then Exit Sub
        FormatoTextBox(sender, 5)
        ' Tipo 3 tells Calculo that the profit amount changed.
        Calculo(3, CInt(IIf(calculoMargenPvp, 0, 1)))
    End Sub
    ''' <summary>
    ''' Tipo says which box changed (0 price, 1 cost, 2 percentage, 3 amount). tipoC chooses the
    ''' formula. Empty or non-numeric boxes count as 0. Bloq is raised so the writes below do not
    ''' call Calculo again.
    ''' </summary>
    Private Sub Calculo(ByVal Tipo As Integer, ByVal tipoC As Integer)
        Bloq = True
        Dim Per As Double, Ben As Double, PC As Double, PV As Double, tipoA As Integer
        If Not IsNumeric(txtPrecioCoste.Text) Then
            PC = 0
        Else
            PC = CDbl(txtPrecioCoste.Text)
        End If
        If Not IsNumeric(txtBeneficio1.Text) Then
            Per = 0
        Else
            Per = CDbl(txtBeneficio1.Text)
        End If
        If Not IsNumeric(txtBeneficio.Text) Then
            Ben = 0
        Else
            Ben = CDbl(txtBeneficio.Text)
        End If
        If Not IsNumeric(txtPrecio.Text) Then
            PV = 0
        Else
            PV = CDbl(txtPrecio.Text)
        End If
        ' tipoA 0 (inherit or fixed margin) lets a new margin or cost move the price. tipoA 1
        ' (fixed or recommended sale price) keeps the price and recomputes the margin. If no
        ' option is checked, tipoA stays 0.
        If rbHeredarMargen.Checked Then
            tipoA = 0 'Cuando es distinto de cero, si resta un precio se mantiene el margen, y si varia el margen se modifica el precio
        ElseIf rbFijarMargen.Checked Then
            tipoA = 0 'Cuando es distinto de cero, si resta un precio se mantiene el margen, y si varia el margen se modifica el precio
        ElseIf rbFijarPvp.Checked Then
            tipoA = 1 'Cuando es 1, SOLO SI resta un precio modifica el margen. Si modifica el margen NO se modifica el precio.
        ElseIf rbFijarPvpRecomendado.Checked Then
            tipoA = 1
        End If
        ' Margin on sale price: percentage = 100 * (1 - PC / PV), so cost 80 and price 100 give
        ' 20.00. Going back, price = PC / (1 - Per / 100), so 80 / 0.80 gives 100.0000.
        If tipoC = 0 Then '0.-Calculo por Margen, 1.-Calculo por Beneficio
            Select Case Tipo
                Case 0 'Cambio en el precio de venta (Público)
                    ' A zero price is skipped to avoid dividing by it.
                    If PV <> 0 Then
                        txtBeneficio1.Text = Format(100 * (1 - PC / PV), "0.00")
                        If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                            txtBeneficio.Text = Format(txtPrecio.Text - PC, "0.0000")
                        End If
                    End If
                Case 1 'Cambio en el precio de compra (Neto sin IVA)
                    ' With no sale price yet, one is derived from the cost and a non-zero margin.
                    ' When the price is kept fixed, margin and profit are set to zero instead.
                    If PV = 0 Then
                        If tipoA <> 1 Then
                            If Per <> 0 Then
                                txtPrecio.Text = Format(PC / (1 - Per / 100), "0.0000")
                            End If
                        End If
                        If tipoA <> 0 Then txtBeneficio1.Text = "0.00"
                        If tipoA <> 0 Then txtBeneficio.Text = "0.00"
                    Else
                        If tipoA <> 0 Then txtBeneficio1.Text = Format(100 * (1 - PC / PV), "0.00")
                        If tipoA <> 1 Then
                            If Per <> 0 Then
                                txtPrecio.Text = Format(PC / (1 - Per / 100), "0.0000")
                            End If
                        End If
                        ' Profit is always taken from the price box as it stands after any rewrite
                        ' above, not from the PV read at the start.
                        If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                            txtBeneficio.Text = Format(txtPrecio.Text - PC, "0.0000")
                        End If
                    End If
                Case 2 'Cambio en el beneficio sobre el precio de compra (Porcentaje)
                    If PV = 0 Then
                        If tipoA <> 1 Then
                            txtPrecio.Text = Format(PC / (1 - Per / 100), "0.0000")
                        End If
                        If tipoA <> 0 Then txtBeneficio.Text = Format(PV - PC, "0.00")
                    Else
                        If tipoA <> 0 Then txtBeneficio.Text = Format(PV - PC, "0.0000")
                        ' After the price may have been rewritten, the next line recomputes the
                        ' profit from it at two decimals, replacing the value set on the line
                        ' above.
                        If tipoA <> 1 Then txtPrecio.Text = Format(PC / (1 - Per / 100), "0.0000")
                        txtBeneficio.Text = Format(txtPrecio.Text - PC, "0.00")
                    End If
                Case 3 'Cambio en el beneficio (en valor)
                    If PV = 0 Then
                        If tipoA <> 1 Then
                            txtPrecio.Text = Format(PC + Ben, "0.0000")
                        End If
                        If tipoA <> 0 Then txtBeneficio1.Text = "0,00"
                    Else
                        If tipoA <> 1 Then
                            txtPrecio.Text = Format(PC + Ben, "0.0000")
                        End If
                        ' The next line recomputes the percentage from the current price box, so
                        ' its value replaces this one.
                        If tipoA <> 0 Then txtBeneficio1.Text = Format((txtPrecio.Text - PC) / PV * 100, "0.00")
                        txtBeneficio1.Text = Format((txtPrecio.Text - PC) / txtPrecio.Text * 100, "0.00")

                    End If
            End Select
        ElseIf tipoC = 1 Then '0.-Calculo por Margen, 1.-Calculo por Beneficio
            ' Markup on cost: percentage = (PV / PC - 1) * 100, so cost 80 and price 100 give
            ' 25.00. Going back, price = PC * (1 + Per / 100), so 80 * 1.25 gives 100.0000.
            Select Case Tipo
                Case 0 'Cambio en el precio de venta (Público)
                    If PV <> 0 Then
                        txtBeneficio1.Text = Format(((PV / PC) - 1) * 100, "0.00")
                        txtBeneficio.Text = Format(PV - PC, "0.0000")
                    End If
                Case 1 'Cambio en el precio de compra (Neto sin IVA)
                    If PV <> 0 Then
                        If tipoA <> 0 Then txtBeneficio1.Text = Format(((PV / PC) - 1) * 100, "0.00")
                        If tipoA <> 1 Then txtPrecio.Text = Format(PC * (Per / 100 + 1), "0.0000")
                        If txtPrecio.Text <> "" And txtPrecioCoste.Text <> "" Then
                            txtBeneficio.Text = Format(txtPrecio.Text - PC, "0.0000")
                        End If
                    Else
                        If tipoA <> 0 Then txtBeneficio1.Text = "0.00"
                        If tipoA <> 0 Then txtBeneficio.Text = "0.00"
                        If tipoA <> 1 Then txtPrecio.Text = Format(PC * (Per / 100 + 1), "0.0000")
                    End If
                Case 2 'Cambio en el beneficio sobre el precio de compra (Porcentaje)
                    If tipoA <> 1 Then txtPrecio.Text = Format(PC * (Per / 100 + 1), "0.0000")
                    ' PV is refreshed from the new price so that the profit below uses it.
                    If tipoA <> 1 Then PV = CDbl(txtPrecio.Text)
                    txtBeneficio.Text = Format(PV - PC, "0.00")
                Case 3 'Cambio en el beneficio (en valor)
                    ' Both profit and cost must be non-zero, because the percentage divides by the
                    ' cost.
                    If Ben <> 0 And PC <> 0 Then
                        If tipoA <> 1 Then txtPrecio.Text = Format(PC + Ben, "0.0000")
                        If tipoA <> 1 Then PV = CDbl(txtPrecio.Text)
                        txtBeneficio1.Text = Format((PV / PC - 1) * 100, "0.00")
                    End If
            End Select
        End If
        ' Handlers may respond to user edits again.
        Bloq = False
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' Answering yes saves and sets guardado, and the form stays open here. Answering no closes
        ' the dialog without saving.
        If MsgBox("¿Desea guardar los cambios realizados?", vbYesNo) = vbYes Then
            Guardar()
            guardado = True
        Else
            Me.Close()
        End If
    End Sub
End Class
