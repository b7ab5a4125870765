' Saves an article from the form's fields and handles the lookup keys, reference and margin
' behaviour that feed that save. Guardar checks the required fields, rejects a reference already
' used by another article, builds each column's SQL text, and writes the Articulos row. It can
' also write a customer-specific net price, then publishes the code, reference and name in fields
' and closes the form. The Enter-key handlers fill family, subfamily, group and brand from partial
' codes, and picking a subfamily or group reloads the inherited margin. The radio handlers set
' which price fields are editable, and a 12-digit numeric reference gets its EAN-13 check digit
' appended.
Partial Public Class dlgAgregarArticulo2
    Inherits System.Windows.Forms.Form

#Region "Procedimientos para la gestion del formulario"
    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure, so only one message is shown and
    ''' focus goes to the offending field where there is one.
    ''' </summary>
    Private Sub Guardar()
        Dim vDatos As DataSet
        Dim Mas As String
        Dim SQL As String
        Dim Subcuenta As String
        Dim TipoActualizacionCoste As Integer

        If lbNFamilia.Text = "" Then
            MsgBox("Debe asignar una familia al artículo", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf lbNSubfamilia.Text = "" Then
            MsgBox("Debe asignar una subfamilia al artículo", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf lbNGrupo.Text = "" Then
            MsgBox("Debe asignar un grupo al artículo", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf txtReferencia.Text = "" Then
            MsgBox("Debe introducir una referencia para el artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
            Exit Sub
        ElseIf txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el artículo", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        ElseIf txtNombre.Text.Contains("##") Then 'Este operador espcial se utiliza para separar y se buscan separadores con ("#" & cadena & "#")
            MsgBox("No puede introducir la cadena ## en el nombre del artículo.", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        ElseIf cmbMedida.SelectedIndex < 0 Then
            MsgBox("Seleccione una unidad de medida del stock", MsgBoxStyle.Information)
            cmbMedida.Focus()
            Exit Sub
        End If

        ' The article's own code is excluded, so an article keeps its reference when edited. The
        ' reference has to be unique only across other articles.
        ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Comillas(txtReferencia.Text) & "' AND NArticulo<>'" & Comillas(lbCodigo.Text) & "'", vDatos)

        If vDatos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe esta referencia para otro artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
            Exit Sub
        End If

        ' SQL holds a complete SQL literal, either the bare word NULL or a quoted brand code,
        ' which is why it is spliced into the INSERTs without surrounding quotes.
        If lbNMarca.Text = "" Then
            SQL = "NULL"
        Else
            SQL = ("'" & Comillas(lbNMarca.Text) & "'")
        End If

        ' Index 0 counts as no model, giving an empty string. Otherwise only the last two
        ' characters of the displayed model text are stored in NModelo.
        If cbModelo.SelectedIndex > 0 Then
            Mas = Strings.Right(cbModelo.Text, 2)
        Else
            Mas = ""
        End If


        ' Maps the cost-update mode to 0–3. If no radio is checked the Integer keeps its default
        ' of 0, the same as inherit margin.
        If rbHeredarMargen.Checked Then
            TipoActualizacionCoste = 0
        ElseIf rbFijarMargen.Checked Then
            TipoActualizacionCoste = 1
        ElseIf rbFijarPvp.Checked Then
            TipoActualizacionCoste = 2
        ElseIf rbFijarPvpRecomendado.Checked Then
            TipoActualizacionCoste = 3
        End If

        ' As with the brand, Subcuenta is either the unquoted word null or a quoted account code,
        ' so it is concatenated without extra quotes. Index 0 means no account.
        If cbSubcuentaVentas.SelectedIndex > 0 Then
            Subcuenta = "'" & Comillas(cbSubcuentaVentas.SelectedValue) & "'"
        Else
            Subcuenta = "null"
        End If

        ' Editing is done as delete-then-insert: the article's discounts and row are removed and a
        ' complete new row is written, so every column is taken from the form.
        If Existe Then 'Modificando
            EjecutaSQL("DELETE DescuentosArticulos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'")
            EjecutaSQL("DELETE Articulos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'")

            ' This check runs right after the DELETE of the same code.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'", vDatos)

            If vDatos.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este codigo para otro artículo", MsgBoxStyle.Exclamation)
                lbCodigo.Focus()
                Exit Sub
            End If

            ' Decimal commas in the numeric fields are turned into points before quoting, e.g.
            ' "12,50" is sent as '12.50'. ObligarNumSerie gets "True" or "false", and
            ' CalculoMargenPvp gets 1 when rbPvp is checked, else 0.
            EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,RefAsociada,Nombre,NFamilia,NSubfamilia,NGrupo,NMarca,NModelo,Descripcion,CosteSinIVA,Beneficio1,Beneficio,Precio,NIVA,ObligarNumSerie,CalculoMargenPvp,TipoActualizacion,NCuenta,Medida) " & _
                       "VALUES ('" & Comillas(lbCodigo.Text) & "','" & Comillas(txtReferencia.Text) & _
                       "','" & Comillas(txtRefProp.Text) & "','" & Comillas(txtNombre.Text) & "','" & Comillas(lbNFamilia.Text) & "','" & Comillas(lbNSubfamilia.Text) & "','" & Comillas(lbNGrupo.Text) & "'," & SQL & ",'" & Comillas(Mas) & "','" & Comillas(txtDescripcion.Text) & "','" & _
                       Comillas(Replace(txtPrecioCoste.Text, ",", ".")) & "','" & Comillas(Replace(txtBeneficio1.Text, ",", ".")) & "','" & Comillas(Replace(txtBeneficio.Text, ",", ".")) & "','" & _
                       Comillas(Replace(txtPrecio.Text, ",", ".")) & "','" & Comillas(ExtraeCodigoIVA(cbTipoIVA.Text)) & "','" & IIf(chObligar.Checked, "True", "false") & _
                       "','" & IIf(rbPvp.Checked, 1, 0) & "','" & TipoActualizacionCoste & "'," & Subcuenta & ",'" & Comillas(cmbMedida.Text) & "')")

            ' The special price is written only when there is a customer, a code and a non-empty
            ' special price. The delete first keeps a single DescuentosClientes row per customer
            ' and code.
            If NCliente <> "" And lbCodigo.Text <> "" And txtPrecioEspecial.Text <> "" Then
                If chActualizar.Checked Then
                    EjecutaSQL("Delete DescuentosClientes Where NCliente='" & Comillas(NCliente) & "' and Codigo='" & Comillas(lbCodigo.Text) & "'")
                    ' The row is stored as Tipo 0, PVP 1, no discount or increase, with the
                    ' special price as Neto.
                    EjecutaSQL("INSERT INTO DescuentosClientes(NCliente,Tipo,Codigo,PVP,Descuento,Aumento,Neto) VALUES ('" & Comillas(NCliente) & "','0','" & Comillas(lbCodigo.Text) & "','1',null,null,'" & Comillas(Replace(txtPrecioEspecial.Text, ",", ".")) & "')")
                    ' The outer condition already ensures txtPrecioEspecial is not empty, so
                    ' Precio takes the special price converted with CDbl.
                    Precio = IIf(txtPrecioEspecial.Text = "", txtPrecio.Text, CDbl(txtPrecioEspecial.Text))
                Else
                    ' Without chActualizar no discount row is written, and Precio stays at the
                    ' normal sale price.
                    Precio = txtPrecio.Text
                End If
            End If


        Else 'Es nuevo el articulo

            ' For a new article the code must not exist yet. If it does, nothing is deleted or
            ' inserted and the form stays open.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'", vDatos)

            If vDatos.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este codigo para otro artículo", MsgBoxStyle.Exclamation)
                lbCodigo.Focus()
                Exit Sub
            End If

            ' These deletes run only after the code was found absent in Articulos. They clear any
            ' DescuentosArticulos rows left under the same code.
            EjecutaSQL("DELETE DescuentosArticulos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'")
            EjecutaSQL("DELETE Articulos WHERE NArticulo='" & Comillas(lbCodigo.Text) & "'")

            EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,RefAsociada,Nombre,NFamilia,NSubfamilia,NGrupo,NMarca,NModelo,Descripcion,CosteSinIVA,Beneficio1,Beneficio,Precio,NIVA,ObligarNumSerie,CalculoMargenPvp,TipoActualizacion,NCuenta,Medida) " & _
                       "VALUES ('" & Comillas(lbCodigo.Text) & "'," & "'" & Comillas(txtReferencia.Text) & "'," & "'" & Comillas(txtRefProp.Text) & "'," & "'" & Comillas(txtNombre.Text) & "','" & Comillas(lbNFamilia.Text) & "','" & Comillas(lbNSubfamilia.Text) & "','" & Comillas(lbNGrupo.Text) & "'," & SQL & ",'" & Comillas(Mas) & "','" & Comillas(txtDescripcion.Text) & "','" & _
                       Comillas(Replace(txtPrecioCoste.Text, ",", ".")) & "','" & Comillas(Replace(txtBeneficio1.Text, ",", ".")) & "','" & Comillas(Replace(txtBeneficio.Text, ",", ".")) & "','" & _
                       Comillas(Replace(txtPrecio.Text, ",", ".")) & "','" & Comillas(ExtraeCodigoIVA(cbTipoIVA.Text)) & "','" & IIf(chObligar.Checked, "True", "false") & _
                       "','" & IIf(rbPvp.Checked, 1, 0) & "','" & TipoActualizacionCoste & "'," & Subcuenta & ",'" & Comillas(cmbMedida.Text) & "')")

            ' Unlike the edit path, no DescuentosClientes row is deleted before this insert.
            If NCliente <> "" And lbCodigo.Text <> "" And txtPrecioEspecial.Text <> "" Then
                If chActualizar.Checked Then
                    EjecutaSQL("INSERT INTO DescuentosClientes(NCliente,Tipo,Codigo,PVP,Descuento,Aumento,Neto) VALUES ('" & Comillas(NCliente) & "','0','" & Comillas(lbCodigo.Text) & "','1',null,null,'" & Comillas(Replace(txtPrecioEspecial.Text, ",", ".")) & "')")
                    Precio = IIf(txtPrecioEspecial.Text = "", txtPrecio.Text, CDbl(txtPrecioEspecial.Text))
                Else
                    Precio = txtPrecio.Text
                End If
            End If

        End If

        ' These values are set only after a successful save, just before closing, for the caller
        ' to read. Every early Exit Sub above leaves them untouched and the form open.
        NArticulo = lbCodigo.Text
        Referencia = txtReferencia.Text
        Concepto = txtNombre.Text
        Me.Close()

    End Sub

    ''' <summary>
    ''' Doubles single quotes so any value can sit inside a quoted SQL literal. Convert.ToString
    ''' turns Nothing into an empty string, so null values become ''.
    ''' </summary>
    Private Function Comillas(ByVal valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function

    ''' <summary>
    ''' When the reference becomes exactly 12 numeric characters, the check digit is appended.
    ''' Setting Text raises TextChanged again, but the new length is 13, so it does not loop.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        Dim Cad As String
        Dim Respuesta As String
        ' IsNumeric is checked together with the length, so a 12-character reference with letters
        ' is left as typed.
        If txtReferencia.Text.Length = 12 And IsNumeric(txtReferencia.Text) Then
            Try
                Cad = txtReferencia.Text
                Respuesta = CalculaEAN13(Cad)

                txtReferencia.Text = Cad & Respuesta

            Catch ex As Exception

            End Try

        End If
    End Sub

    'Esta funcion devuelve un indicador para el codigo EAN13 segun el codigo interno
    Private Function CalculaEAN13(ByVal codigo As String) As String
        ' Returns a single check digit as text for a 7- or 12-digit code, or a single space for
        ' any other length after trimming.
        Dim PTRN As String
        Dim tpeso As Integer
        Dim coinc As Integer
        Dim i As Integer
        Dim cont As Integer
        Dim resp As String = " "
        codigo = Trim(codigo)
        ' ' Elimina espacios si tiene
        ' '
        ' ' Si no tiene una longitud de 7 ni de 12, no es una referencia EAN13 valida
        If Len(codigo) <> 7 And Len(codigo) <> 12 Then
            Return resp
        End If
        ' Weights are applied from left to right and alternate 1 and 3, or 3 and 1 for a 7-digit code.
        PTRN = "131313131313"
        ' With 7 digits the weights begin at 3 instead of 1.
        If Len(codigo) = 7 Then PTRN = "3131313"
        tpeso = 0

        ' ' Multiplicamos cada cifra por 1 si es par, o por tres si es impar,
        ' ' recorriendo la cadena de derecha a izquierda. Lo siguiente es sumar los
        ' ' resultados de cada multiplicación
        For i = 1 To Len(codigo)
            ' Worked example for 123456789012: 1+6+3+12+5+18+7+24+9+0+1+6 = 92.
            tpeso = tpeso + Val(Mid(codigo, i, 1)) * Val(Mid(PTRN, i, 1))
        Next i

        ' ' La C del Codigo de Control se calcula aplicando el redondeo, POR EXCESO,
        ' ' de la suma de los pesos, a la decena inmediata superior, y restando el
        ' ' resultado de la suma de pesos.


        coinc = Val(Strings.Right(Str(tpeso), 1))
        ' The check digit is 10 minus the last digit of the sum, or 0 when that digit is 0. For
        ' the sum 92 the last digit is 2, giving 8, so the reference becomes 1234567890128.
        If coinc > 0 Then
            coinc = 10 - coinc
        End If

        ' Str puts a leading space before non-negative numbers, so Trim leaves just the digit.
        resp = Trim(Str(coinc))
        Return resp
    End Function


    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Enter on an empty code opens the family search. Otherwise the typed text is matched anywhere
    ''' in NFamilia and the first match in code order is taken. For example, "2" could match "02"
    ''' before "12".
    ''' </summary>
    Private Sub lbNFamilia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNFamilia.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNFamilia.Text = "" Then
                btnBuscarFamila.PerformClick()
            Else
                Dim vDatos As DataSet

                ConsultaSQL("Select NFamilia,Nombre from Familias Where NFamilia like '%" & Comillas(lbNFamilia.Text) & "%' order by NFamilia", vDatos)

                If vDatos.Tables(0).Rows.Count > 0 Then
                    lbNFamilia.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("NFamilia"), "")
                    lbFamilia.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("Nombre"), "")
                    ' A new family invalidates the lower levels, so subfamily and group are
                    ' cleared and shown as <NINGUNA>.
                    lbNSubfamilia.Text = ""
                    lbSubfamilia.Text = "<NINGUNA>"
                    lbNGrupo.Text = ""
                    lbGrupo.Text = "<NINGUNA>"

                End If
            End If
        End If
    End Sub

    Private Sub lbNFamilia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFamilia.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub lbNSubfamilia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNSubfamilia.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNSubfamilia.Text = "" Then
                btnBuscarSubfamilia.PerformClick()
            Else

                ' The subfamily search is limited to the chosen family, so without a family it
                ' cannot run.
                If lbNFamilia.Text = "" Then
                    MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim vDatos As DataSet
                ConsultaSQL("Select NSubFamilia,Nombre from SubFamilias Where NSubFamilia like '%" & Comillas(lbNSubfamilia.Text) & "%' and NFamilia='" & Comillas(lbNFamilia.Text) & "' order by NSubFamilia", vDatos)

                If vDatos.Tables(0).Rows.Count > 0 Then
                    lbNSubfamilia.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("NSubFamilia"), "")
                    lbSubfamilia.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("Nombre"), "")
                    lbNGrupo.Text = ""
                    lbGrupo.Text = "<NINGUNA>"
                    ' A subfamily change can change the inherited margin, so it is reloaded, but
                    ' only in inherit mode.
                    If rbHeredarMargen.Checked Then CargaMargenFamilia()
                End If

            End If
        End If
    End Sub

    Private Sub lbNSubfamilia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNSubfamilia.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub lbNGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNGrupo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNGrupo.Text = "" Then
                btnBuscarGrupo.PerformClick()
            Else

                ' Groups are filtered by both subfamily and family, so a subfamily has to be
                ' chosen first.
                If lbNSubfamilia.Text = "" Then
                    MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim vDatos As DataSet
                ConsultaSQL("Select NGrupo,Nombre from Grupos Where NGrupo like '%" & Comillas(lbNGrupo.Text) & "%' and NSubFamilia ='" & Comillas(lbNSubfamilia.Text) & "' and NFamilia='" & Comillas(lbNFamilia.Text) & "' order by NGrupo", vDatos)

                If vDatos.Tables(0).Rows.Count > 0 Then
                    lbNGrupo.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("NGrupo"), "")
                    lbGrupo.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("Nombre"), "")
                    ' The inherited margin is reloaded here too, since a group margin takes
                    ' precedence over the subfamily and family margins.
                    If rbHeredarMargen.Checked Then CargaMargenFamilia()
                End If

            End If
        End If
    End Sub

    Private Sub lbNGrupo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNGrupo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Same partial-match rule as the family: an empty code opens the search, and otherwise the
    ''' first brand matching the text is taken. A brand has no levels below it to clear.
    ''' </summary>
    Private Sub lbNMarca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNMarca.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNMarca.Text = "" Then
                btnBuscarMarca.PerformClick()
            Else
                Dim vDatos As DataSet
                ConsultaSQL("Select NMarca,Nombre from Marcas Where NMarca like '%" & Comillas(lbNMarca.Text) & "%' order by NMarca", vDatos)

                If vDatos.Tables(0).Rows.Count > 0 Then
                    lbNMarca.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("NMarca"), "")
                    lbMarca.Text = ExtraeCampo(vDatos.Tables(0).Rows(0).Item("Nombre"), "")
                End If
            End If
        End If
    End Sub

    Private Sub lbNMarca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNMarca.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' calculoMargenPvp is false when the margin is net and true when it is over the sale price.
    ''' The recalculation passes 0 for PVP mode and 1 for net mode, and it is skipped while Bloq is
    ''' set.
    ''' </summary>
    Private Sub rbNeto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNeto.CheckedChanged
        If rbNeto.Checked Then 'margenNeto
            calculoMargenPvp = False
        Else    ' margenPvp
            calculoMargenPvp = True
        End If
        If Not Bloq Then
            Calculo(1, IIf(calculoMargenPvp, 0, 1))
        End If
    End Sub

    Private Sub txtPrecioEspecial_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecioEspecial.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' Fills txtBeneficio1 from the most specific level that has AplicarMargen set: group first,
    ''' then subfamily, then family. Example: group flag off, subfamily flag on with margin 25,
    ''' gives "25.00" and the family is ignored. If no level applies, the field is left unchanged.
    ''' </summary>
    Private Sub CargaMargenFamilia()
        ' Does nothing while Bloq is set, so the margin is not overwritten then.
        If Bloq Then Exit Sub

        Dim vDatos As DataSet
        Dim MargenEncontrado As Boolean

        MargenEncontrado = False

        ' The group is looked up by NGrupo alone, without its subfamily or family.
        ConsultaSQL("Select Margen,AplicarMargen from Grupos Where NGrupo='" & Comillas(lbNGrupo.Text) & "'", vDatos)

        If vDatos.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(vDatos.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                txtBeneficio1.Text = Format(ExtraeCampo(vDatos.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                MargenEncontrado = True
            End If
        End If

        ConsultaSQL("Select Margen,AplicarMargen from Subfamilias Where NSubfamilia='" & Comillas(lbNSubfamilia.Text) & "'", vDatos)

        ' MargenEncontrado makes a higher-precedence margin win. Each later query still runs, but
        ' its result is used only when nothing was found yet.
        If Not MargenEncontrado And vDatos.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(vDatos.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                txtBeneficio1.Text = Format(ExtraeCampo(vDatos.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                MargenEncontrado = True
            End If
        End If

        ConsultaSQL("Select Margen,AplicarMargen from Familias Where NFamilia='" & Comillas(lbNFamilia.Text) & "'", vDatos)

        If Not MargenEncontrado And vDatos.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(vDatos.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                txtBeneficio1.Text = Format(ExtraeCampo(vDatos.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                MargenEncontrado = True
            End If
        End If


    End Sub
    ''' <summary>
    ''' Bound only to rbHeredarMargen, so it runs when that option is checked or unchecked. It sets
    ''' which margin and price boxes can be edited for whichever mode is checked at that moment.
    ''' </summary>
    Private Sub rbHeredarMargen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHeredarMargen.CheckedChanged
        If rbHeredarMargen.Checked Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            ' Inherit mode locks both margins and both prices, and then loads the inherited
            ' margin.
            CargaMargenFamilia()
        ElseIf rbFijarMargen.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
            ' In fixed-margin mode the margin kept in the Tag is restored only when it is not
            ' zero. The Tag must hold a number for CDbl to work.
            If CDbl(txtBeneficio1.Tag) <> 0 Then
                txtBeneficio1.Text = Format(txtBeneficio1.Tag, "0.00")
            End If
        ElseIf rbFijarPvp.Checked Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        ElseIf rbFijarPvpRecomendado.Checked Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        End If
    End Sub

#End Region

End Class
