' Dialog that validates an article and writes it to the Articulos table. Guardar checks the
' required fields and that no other article uses the reference. It then writes the article by
' deleting and reinserting its rows, built from the form controls, and can also store a supplier
' reference. Finally it passes code, reference, name and cost back through form-level variables
' and closes the form. The Enter-key handlers on the family, subfamily, group and brand boxes
' resolve a partial code to the first matching row, and a change higher in the hierarchy clears
' the levels below it. CargaMargenFamilia fills the margin from group, subfamily or family when
' margin inheritance is selected, and typing a 12-digit numeric reference appends its EAN-13 check
' digit.
Partial Public Class dlgAgregarArticulo
    Inherits System.Windows.Forms.Form

    'variable que almacena la forma en que se calcula el Precio, el IVA, y el margen.
    'en True los valores del precio son con IVA. Para calcular los demas datos hay que calcular el precio sin IVA
    'en False los valores de precio son sin IVA. Para calcular los demas datos hay que calcular el precio con IVA

    ' Duplica las comillas simples para poder incluir el valor en una cadena SQL
    Private Function ComillasSQL(ByVal valor As Object) As String
        ' Concatenating with an empty string turns Nothing into "" before the replacement, and
        ' each quote is doubled, so O'Neil becomes O''Neil inside the SQL literal.
        Return Replace(valor & "", "'", "''")
    End Function

    ''' <summary>
    ''' The checks run in this order and each one shows a message and leaves without touching the
    ''' database, so only the first failing condition is reported; controls that take typed input
    ''' also get the focus back.
    ''' </summary>
    Private Sub Guardar()
        If lbNFamilia.Text = "" Then
            MsgBox("Debe asignar una familia al artículo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lbNSubfamilia.Text = "" Then
            MsgBox("Debe asignar una subfamilia al artículo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lbNGrupo.Text = "" Then
            MsgBox("Debe asignar un grupo al artículo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtReferencia.Text = "" Then
            MsgBox("Debe introducir una referencia para el artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el artículo", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If
        If txtNombre.Text.Contains("##") Then
            MsgBox("No puede introducir la cadena ## en el nombre del artículo.", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If
        If cmbMedida.SelectedIndex < 0 Then
            MsgBox("Seleccione una unidad de medida del stock", MsgBoxStyle.Information)
            cmbMedida.Focus()
            Exit Sub
        End If

        Dim DS As DataSet
        ' The article's own code is excluded, so saving an existing article with its unchanged
        ' reference passes, while the same reference on any other article stops the save.
        ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & ComillasSQL(txtReferencia.Text) & "' AND NArticulo<>'" & ComillasSQL(lbCodigo.Text) & "'", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe esta referencia para otro artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
            Exit Sub
        End If

        Dim NMarca As String
        ' A missing brand is written as an unquoted SQL NULL, while a present brand code is
        ' quoted, so the value is spliced into the INSERT without surrounding quotes.
        If lbNMarca.Text = "" Then
            NMarca = "NULL"
        Else
            NMarca = "'" & ComillasSQL(lbNMarca.Text) & "'"
        End If

        Dim Modelo As String
        ' Index 0 is treated as "no model" and stored as an empty string; otherwise the model code
        ' is the last two characters of the displayed combo text.
        If cbModelo.SelectedIndex > 0 Then
            Modelo = Microsoft.VisualBasic.Right(cbModelo.Text, 2)
        Else
            Modelo = ""
        End If

        ' Maps the update mode radios to 0 to 3; if none is checked the Integer keeps its default
        ' 0, the same value as margin inheritance.
        Dim tipoActualizacion As Integer
        If rbHeredarMargen.Checked Then
            tipoActualizacion = 0
        ElseIf rbFijarMargen.Checked Then
            tipoActualizacion = 1
        ElseIf rbFijarPvp.Checked Then
            tipoActualizacion = 2
        ElseIf rbFijarPvpRecomendado.Checked Then
            tipoActualizacion = 3
        End If

        'Subcuenta de ventas
        Dim subcuentaVentas As String
        ' Si va relleno
        If cbSubcuentaVentas.SelectedIndex > 0 Then
            subcuentaVentas = "'" & ComillasSQL(cbSubcuentaVentas.SelectedValue) & "'"
        Else
            subcuentaVentas = "null"
        End If

        ' For an existing article the discount rows are deleted before the article row, and the
        ' code is re-queried before the insert, so a row still present under this code stops the
        ' save after the deletes have run.
        If Existe = True Then
            EjecutaSQL("DELETE DescuentosArticulos WHERE NArticulo='" & ComillasSQL(lbCodigo.Text) & "'")
            EjecutaSQL("DELETE Articulos WHERE NArticulo='" & ComillasSQL(lbCodigo.Text) & "'")
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & ComillasSQL(lbCodigo.Text) & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este codigo para otro artículo", MsgBoxStyle.Exclamation)
                lbCodigo.Focus()
                Exit Sub
            End If

            ' Numeric boxes have commas replaced by dots, so a typed 12,50 is sent as '12.50';
            ' every value is quoted, ObligarNumSerie is written as 'True' or 'false', and
            ' CalculoMargenPvp is 1 when rbPvp is checked and 0 otherwise.
            EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,RefAsociada,Nombre,NFamilia,NSubfamilia,NGrupo,NMarca,NModelo,Descripcion,CosteSinIVA,Beneficio1,Beneficio,Precio,NIVA,ObligarNumSerie,CalculoMargenPvp,TipoActualizacion,NCuenta,Medida) VALUES ('" & ComillasSQL(lbCodigo.Text) & "','" & ComillasSQL(txtReferencia.Text) & "','" & ComillasSQL(txtRefProp.Text) & "','" & ComillasSQL(txtNombre.Text) & "','" & ComillasSQL(lbNFamilia.Text) & "','" & ComillasSQL(lbNSubfamilia.Text) & "','" & ComillasSQL(lbNGrupo.Text) & "'," & NMarca & "," & "'" & ComillasSQL(Modelo) & "','" & ComillasSQL(txtDescripcion.Text) & "'," & "'" & ComillasSQL(Replace(txtPrecioCoste.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtBeneficio1.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtBeneficio.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtPrecio.Text, ",", ".")) & "','" & ExtraeCodigoIVA(cbTipoIVA.Text) & "','" & IIf(chObligar.Checked, "True", "false") & "','" & IIf(rbPvp.Checked, 1, 0) & "','" & tipoActualizacion & "'," & subcuentaVentas & ",'" & ComillasSQL(cmbMedida.Text) & "')")
            ' The supplier prompt appears only when both NProveedor and RefFabricante hold text;
            ' for an existing article the reference is inserted without first removing an older
            ' row for the same supplier.
            If NProveedor <> "" And RefFabricante <> "" Then
                If MsgBox("¿Desea guardar la referencia del proveedor?", MsgBoxStyle.YesNo) = vbYes Then EjecutaSQL("Insert into ReferenciasProveedores (NArticulo,NProveedor,Referencia) values ('" & ComillasSQL(lbCodigo.Text) & "','" & ComillasSQL(NProveedor) & "','" & ComillasSQL(RefFabricante) & "')")
            End If
        Else
            ' For a new article the code must not exist yet; the two deletes that follow clear any
            ' discount rows left under that code before the insert.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & ComillasSQL(lbCodigo.Text) & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este codigo para otro artículo", MsgBoxStyle.Exclamation)
                lbCodigo.Focus()
                Exit Sub
            End If
            EjecutaSQL("DELETE DescuentosArticulos WHERE NArticulo='" & ComillasSQL(lbCodigo.Text) & "'")
            EjecutaSQL("DELETE Articulos WHERE NArticulo='" & ComillasSQL(lbCodigo.Text) & "'")
            EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,RefAsociada,Nombre,NFamilia,NSubfamilia,NGrupo,NMarca,NModelo,Descripcion,CosteSinIVA,Beneficio1,Beneficio,Precio,NIVA,ObligarNumSerie,CalculoMargenPvp,TipoActualizacion,NCuenta,Medida) VALUES ('" & ComillasSQL(lbCodigo.Text) & "','" & ComillasSQL(txtReferencia.Text) & "','" & ComillasSQL(txtRefProp.Text) & "','" & ComillasSQL(txtNombre.Text) & "','" & ComillasSQL(lbNFamilia.Text) & "','" & ComillasSQL(lbNSubfamilia.Text) & "','" & ComillasSQL(lbNGrupo.Text) & "'," & NMarca & "," & "'" & ComillasSQL(Modelo) & "','" & ComillasSQL(txtDescripcion.Text) & "'," & "'" & ComillasSQL(Replace(txtPrecioCoste.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtBeneficio1.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtBeneficio.Text, ",", ".")) & "','" & ComillasSQL(Replace(txtPrecio.Text, ",", ".")) & "','" & ExtraeCodigoIVA(cbTipoIVA.Text) & "','" & IIf(chObligar.Checked, "True", "false") & "','" & IIf(rbPvp.Checked, 1, 0) & "','" & tipoActualizacion & "'," & subcuentaVentas & ",'" & ComillasSQL(cmbMedida.Text) & "')")
            If NProveedor <> "" And RefFabricante <> "" Then
                If MsgBox("¿Desea guardar la referencia del proveedor?", MsgBoxStyle.YesNo) = vbYes Then
                    ' Removing the previous reference for this article and supplier first keeps a
                    ' single row per article and supplier pair.
                    EjecutaSQL("DELETE ReferenciasProveedores WHERE NArticulo='" & ComillasSQL(lbCodigo.Text) & "' and NProveedor='" & ComillasSQL(NProveedor) & "'")
                    EjecutaSQL("Insert into ReferenciasProveedores (NArticulo,NProveedor,Referencia) values ('" & ComillasSQL(lbCodigo.Text) & "','" & ComillasSQL(NProveedor) & "','" & ComillasSQL(RefFabricante) & "')")
                End If
            End If
        End If
        ' These variables are set only when the save reaches the end, so every early exit leaves
        ' them as they were; Precio receives the cost text, not the sale price.
        NArticulo = lbCodigo.Text
        Referencia = txtReferencia.Text
        Concepto = txtNombre.Text
        Precio = txtPrecioCoste.Text
        Close()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        ' Appending the digit makes the text 13 characters long and raises TextChanged again,
        ' where the length test fails, so the handler does not loop; any error from the
        ' calculation is swallowed and the reference stays as typed.
        If txtReferencia.Text.Length = 12 And IsNumeric(txtReferencia.Text) Then
            Dim d As String
            Try
                d = CalculaEAN13(txtReferencia.Text)
                txtReferencia.Text = txtReferencia.Text & d
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Returns a single space for any trimmed length other than 7 or 12, so callers get " " instead
    ''' of a digit. Twelve digits use weights 1,3,1,3… and seven use 3,1,3…; for 123456789012 the
    ''' weighted total is 92, the units digit 2 gives 10 - 2 = 8.
    ''' </summary>
    Private Function CalculaEAN13(codigo As String) As String
        Dim Dig1 As String
        Dim Total, i As Integer
        CalculaEAN13 = " "
        codigo = Trim(codigo)
        If Len(codigo) <> 7 And Len(codigo) <> 12 Then
            Exit Function
        End If

        Dig1 = "131313131313"
        If Len(codigo) = 7 Then Dig1 = "3131313"

        Total = 0
        For i = 1 To Len(codigo)
            Total = Total + Val(Mid(codigo, i, 1)) * Val(Mid(Dig1, i, 1))
        Next

        ' Str gives a leading space for non-negative numbers, so Right(...,1) is the units digit
        ' of the total; a units digit of 0 stays 0 instead of becoming 10.
        i = Val(Microsoft.VisualBasic.Right(Str(Total), 1))
        If i > 0 Then
            i = 10 - i
        End If

        CalculaEAN13 = Trim(Str(i))
    End Function

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' With an empty box Enter opens the family search; otherwise the LIKE '%text%' match ordered
    ''' by code takes the first row, so typing 1 selects whichever of 01 or 10 sorts first, and no
    ''' match leaves the text unchanged.
    ''' </summary>
    Private Sub lbNFamilia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNFamilia.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNFamilia.Text = "" Then
                btnBuscarFamila.PerformClick()
                Exit Sub
            End If
            Dim Ds As DataSet
            ConsultaSQL("Select NFamilia,Nombre from Familias Where NFamilia like '%" & ComillasSQL(lbNFamilia.Text) & "%' order by NFamilia", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                lbNFamilia.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NFamilia"), "")
                lbFamilia.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "")
                ' Subfamily and group codes belong to a family, so both are cleared and their
                ' labels reset when a family is chosen.
                lbNSubfamilia.Text = ""
                lbSubfamilia.Text = "<NINGUNA>"
                lbNGrupo.Text = ""
                lbGrupo.Text = "<NINGUNA>"
                ' Si estuviera marcado hereda el margen se lo ponemos al artículo
                If rbHeredarMargen.Checked Then CargaMargenFamilia()
            End If
        End If
    End Sub

    Private Sub lbNFamilia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFamilia.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub lbNSubfamilia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNSubfamilia.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNSubfamilia.Text = "" Then
                btnBuscarSubfamilia.PerformClick()
                Exit Sub
            End If
            ' Subfamilies are looked up only inside the currently chosen family, which must be
            ' filled in first.
            If lbNFamilia.Text = "" Then
                MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim DS As DataSet
            ConsultaSQL("Select NSubFamilia,Nombre from SubFamilias Where NSubFamilia like '%" & ComillasSQL(lbNSubfamilia.Text) & "%' and NFamilia='" & ComillasSQL(lbNFamilia.Text) & "' order by NSubFamilia", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                lbNSubfamilia.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NSubFamilia"), "")
                lbSubfamilia.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
                ' A new subfamily invalidates the chosen group, so only the group is cleared here.
                lbNGrupo.Text = ""
                lbGrupo.Text = "<NINGUNA>"
                ' Si estuviera marcado hereda el margen se lo ponemos al artículo
                If rbHeredarMargen.Checked Then CargaMargenFamilia()
            End If
        End If
    End Sub

    Private Sub lbNSubfamilia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNSubfamilia.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub lbNGrupo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNGrupo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNGrupo.Text = "" Then
                btnBuscarGrupo.PerformClick()
                Exit Sub
            End If
            If lbNSubfamilia.Text = "" Then
                MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim DS As DataSet
            ' The group search is restricted to the exact subfamily and family codes currently on
            ' the form.
            ConsultaSQL("Select NGrupo,Nombre from Grupos Where NGrupo like '%" & ComillasSQL(lbNGrupo.Text) & "%' and NSubFamilia ='" & ComillasSQL(lbNSubfamilia.Text) & "' and NFamilia='" & ComillasSQL(lbNFamilia.Text) & "' order by NGrupo", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                lbNGrupo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NGrupo"), "")
                lbGrupo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
                ' Si estuviera marcado hereda el margen se lo ponemos al artículo
                If rbHeredarMargen.Checked Then CargaMargenFamilia()
            End If
        End If
    End Sub

    Private Sub lbNGrupo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNGrupo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub lbNMarca_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbNMarca.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lbNMarca.Text = "" Then
                btnBuscarMarca.PerformClick()
                Exit Sub
            End If
            Dim DS As DataSet
            ConsultaSQL("Select NMarca,Nombre from Marcas Where NMarca like '%" & ComillasSQL(lbNMarca.Text) & "%' order by NMarca", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                lbNMarca.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NMarca"), "")
                lbMarca.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
            End If
        End If
    End Sub

    Private Sub lbNMarca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNMarca.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' calculoMargenPvp is True whenever rbNeto is unchecked; Calculo is skipped while Bloq is set,
    ''' and its second argument is 0 for True and 1 for False.
    ''' </summary>
    Private Sub rbNeto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNeto.CheckedChanged
        If rbNeto.Checked Then
            calculoMargenPvp = False
        Else
            calculoMargenPvp = True
        End If
        If Not Bloq Then Calculo(1, IIf(calculoMargenPvp = True, 0, 1))
    End Sub

    ''' <summary>
    ''' Runs all three queries and keeps the first level whose AplicarMargen is true, in the order
    ''' group, subfamily, family; each level is matched by its own code alone, and if none applies
    ''' txtBeneficio1 keeps its current text.
    ''' </summary>
    Private Sub CargaMargenFamilia()
        Dim Ds As DataSet
        If Bloq Then Exit Sub
        Dim EncontradoMargen As Boolean = False

        ' Buscamos en el grupo
        ConsultaSQL("Select Margen,AplicarMargen from Grupos Where NGrupo='" & ComillasSQL(lbNGrupo.Text) & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                ' The margin is formatted with two decimals, so a stored 15 is shown as 15
                ' followed by two zero decimals, and a null margin becomes 0.
                txtBeneficio1.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                EncontradoMargen = True
            End If
        End If

        ' Buscamos en la subfamilia
        ConsultaSQL("Select Margen,AplicarMargen from Subfamilias Where NSubfamilia='" & ComillasSQL(lbNSubfamilia.Text) & "'", Ds)
        If Not EncontradoMargen And Ds.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                txtBeneficio1.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                EncontradoMargen = True
            End If
        End If

        ' Buscamos en la familia
        ConsultaSQL("Select Margen,AplicarMargen from Familias Where NFamilia='" & ComillasSQL(lbNFamilia.Text) & "'", Ds)
        If Not EncontradoMargen And Ds.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("AplicarMargen"), False) Then
                txtBeneficio1.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Margen"), 0), "0.00")
                EncontradoMargen = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The handler is wired only to rbHeredarMargen, so it runs when that button changes; each
    ''' branch then reads whichever update-mode button is checked at that moment and enables only
    ''' the boxes that mode lets the user edit.
    ''' </summary>
    Private Sub rbHeredarMargen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHeredarMargen.CheckedChanged
        If rbHeredarMargen.Checked = True Then
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            ' Inheritance disables the margin boxes first, then fills txtBeneficio1 from the
            ' hierarchy.
            CargaMargenFamilia()
        ElseIf rbFijarMargen.Checked = True Then
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = True
            txtBeneficio.Enabled = True
            ' txtBeneficio1.Tag holds a margin that is restored when it is non-zero; a Tag of
            ' Nothing converts to 0 and leaves the text unchanged.
            If CDbl(txtBeneficio1.Tag) <> 0 Then txtBeneficio1.Text = Format(txtBeneficio1.Tag, "0.00")

        ElseIf rbFijarPvp.Checked = True Then
            txtPrecio.Enabled = True
            txtPVP.Enabled = True
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False
        ElseIf rbFijarPvpRecomendado.Checked = True Then
            ' The recommended-price mode leaves all four price and margin boxes disabled.
            txtPrecio.Enabled = False
            txtPVP.Enabled = False
            txtBeneficio1.Enabled = False
            txtBeneficio.Enabled = False

        End If
    End Sub

End Class
