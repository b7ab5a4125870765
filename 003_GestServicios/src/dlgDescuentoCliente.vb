''' <summary>
''' Dialog that sets up one customer price rule: the user picks a target (an article, or a group,
''' subfamily or family) and a rule, which is a percentage discount, a percentage increase with an
''' optional discount on top, or a fixed net price. The caller fills the public fields before
''' showing it, Load copies them into the controls, and Aceptar checks the input and writes the
''' results back with Ok = True. The radio-button handlers show only the controls that fit the
''' current choice. The text and option handlers recompute the preview price in lbPVPNuevo through
''' CalcularDescuento and CalcularAumento. Family, subfamily and group form a chain, so choosing a
''' parent clears its children.
''' </summary>
Public Class dlgDescuentoCliente
    ''' <summary>
    ''' Set to True only when Aceptar passes every check; Cancelar and Esc set it to False, so the
    ''' caller reads it after ShowDialog to know whether to keep the other fields.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Codigo, Nombre and Tipo are read by Load and rewritten by Aceptar; Load treats any Tipo
    ''' other than "Artículo", "Grupo" or "Subfamilia" as a family.
    ''' </summary>
    Public Codigo As String
    Public Nombre As String
    ''' <summary>
    ''' Set from the Articulos row only for an article target and only when that row exists; the
    ''' other targets reset it to "".
    ''' </summary>
    Public Referencia As String
    Public Tipo As String
    Public Cantidad As Double
    ''' <summary>
    ''' Aceptar fills one of Descuento, Aumento and Neto per rule and leaves the others "", except
    ''' that in increase mode Descuento holds the optional discount applied after the increase.
    ''' </summary>
    Public Descuento As String
    Public Aumento As String
    Public Neto As String
    ''' <summary>
    ''' Base of the rule as a string: "PVP", "PVP/PVP", "Neto" or "Neto/PVP"; Load maps "PVP" and
    ''' "PVP/PVP" to opPVP and any other value to opCoste.
    ''' </summary>
    Public PVP As String
    ''' <summary>
    ''' The article's CosteSinIVA, used by CalcularAumento as the base when opCoste is chosen
    ''' instead of the sale price.
    ''' </summary>
    Public PrecioNeto As Double


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click   ' Botón "Cancelar"
        Ok = False
        Close()                 ' Cerramos el formulario
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click   ' Botón "Aceptar"
        Dim DSTemporal As DataSet

        ' The code label of the chosen target must be filled in, because Aceptar copies Codigo
        ' from it; the final Else covers opFamilia.
        If opArticulo.Checked Then                                              ' Comprobamos que hay algún artículo o familia elegido para aplicar el descuento    
            If lbNArticulo.Text = "" Then
                MsgBox("Debe elegir un artículo al cual aplicar el descuento", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        ElseIf opGrupo.Checked Then
            If lbNGrupo.Text = "" Then
                MsgBox("Debe elegir un grupo al cual aplicar el descuento", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        ElseIf opSubfamilia.Checked Then
            If lbNSubfamilia.Text = "" Then
                MsgBox("Debe elegir una subfamilia a la que aplicar el descuento", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            If lbNFamilia.Text = "" Then
                MsgBox("Debe elegir una familia a la que aplicar el descuento", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' Only the value box of the active rule must be filled in; the discount over the increase
        ' is optional.
        If opDescuento.Checked Then                                             ' Comprobamos que se ha elegido el descuento deseado
            If txtDescuento.Text = "" Then
                MsgBox("Debe establecer un valor para el descuento", MsgBoxStyle.Exclamation)
                txtDescuento.Focus()
                Exit Sub
            End If
        ElseIf opAumento.Checked Then
            If txtAumento.Text = "" Then
                MsgBox("Debe establecer un valor para el aumento", MsgBoxStyle.Exclamation)
                txtAumento.Focus()
                Exit Sub
            End If
        Else
            If txtNeto.Text = "" Then
                MsgBox("Debe establecer un valor neto", MsgBoxStyle.Exclamation)
                txtNeto.Focus()
                Exit Sub
            End If
        End If

        If opArticulo.Checked Then                                              ' Extraemos la referencia
            ' Single quotes are doubled so the code can sit inside the SQL literal; if no row is
            ' found, Referencia keeps the value the caller gave it.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(lbNArticulo.Text, "'", "''") & "'", DSTemporal)
            If DSTemporal.Tables(0).Rows.Count > 0 Then
                Referencia = DSTemporal.Tables(0).Rows(0)("Referencia")
            End If
            Codigo = lbNArticulo.Text                                           ' Extraemos el código y la descripción
            Nombre = lbArticulo.Text
            Tipo = "Artículo"
        ElseIf opGrupo.Checked Then
            ' Only an article has a Referencia, so the other targets clear it.
            Referencia = ""
            Codigo = lbNGrupo.Text                                              ' Extraemos el código y la descripción
            Nombre = lbGrupo.Text
            Tipo = "Grupo"
        ElseIf opSubfamilia.Checked Then
            Referencia = ""
            Codigo = lbNSubfamilia.Text                                         ' Extraemos el código y la descripción
            Nombre = lbSubfamilia.Text
            Tipo = "Subfamilia"
        Else
            Referencia = ""
            Codigo = lbNFamilia.Text                                            ' Extraemos el código y la descripción
            Nombre = lbFamilia.Text
            Tipo = "Familia"
        End If

        If opDescuento.Checked Then                                             ' Extraemos el valor de descuento, aumento o neto
            ' Format rounds to two decimals in the current culture, e.g. a typed 7.5 becomes
            ' "7.50"; CDbl can be used here because the emptiness check above already passed.
            Descuento = Format(CDbl(txtDescuento.Text), "0.00")
            Aumento = ""
            Neto = ""
        ElseIf opAumento.Checked Then
            Aumento = Format(CDbl(txtAumento.Text), "0.00")
            Descuento = ""
            Neto = ""
            ' A blank box here means no discount after the increase, and that is stored as "" so
            ' Load later restores an empty box.
            If txtDtoSobreAumento.Text = "" Then
                Descuento = ""
            Else
                Descuento = Format(CDbl(txtDtoSobreAumento.Text), "0.00")
            End If
        Else
            ' The net price keeps four decimals, matching the "0.0000" format of the price labels,
            ' while percentages keep two.
            Neto = Format(CDbl(txtNeto.Text), "0.0000")
            Aumento = ""
            Descuento = ""
        End If


        ' The string records the base of an increase and whether a discount follows it, e.g.
        ' opCoste with a 5 in txtDtoSobreAumento gives "Neto/PVP"; discount and net rules always
        ' store "PVP".
        If opDescuento.Checked Then                                             ' Extraemos sobre de que se va a aplicar según el caso
            PVP = "PVP"
        ElseIf opAumento.Checked Then
            If opPVP.Checked And txtDtoSobreAumento.Text = "" Then
                PVP = "PVP"
            ElseIf opPVP.Checked And txtDtoSobreAumento.Text <> "" Then
                PVP = "PVP/PVP"
            ElseIf opCoste.Checked And txtDtoSobreAumento.Text = "" Then
                PVP = "Neto"
            ElseIf opCoste.Checked And txtDtoSobreAumento.Text <> "" Then
                PVP = "Neto/PVP"
            End If
        Else
            PVP = "PVP"
        End If

        ' Reached only after all checks, so Ok = True guarantees that Codigo, Tipo and one rule
        ' value were set.
        Ok = True
        Close()
    End Sub

    ''' <summary>
    ''' Keys are acted on only when Shift is not held; Shift+Esc and Shift+Enter are ignored here.
    ''' </summary>
    Private Sub dlgCuentasBancarias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape                                                ' Si se pulsa la tecla ESC se cierra el formulario
                    Ok = False
                    Close()
                ' Enter is passed to the shared SendEnter helper instead of confirming the dialog;
                ' Aceptar still needs its own button.
                Case Keys.Enter                                                 ' Envía el enter
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Discount mode shows only its value box and label and hides the base options and the extra
    ''' discount, which apply only to an increase; it then refreshes the preview.
    ''' </summary>
    Private Sub opDescuento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opDescuento.CheckedChanged
        If opDescuento.Checked Then
            txtDescuento.Visible = True
            txtAumento.Visible = False
            txtNeto.Visible = False

            Label1.Visible = True
            Label2.Visible = False
            Label5.Visible = False

            opPVP.Visible = False
            opCoste.Visible = False

            txtDtoSobreAumento.Visible = False
            Label3.Visible = False
            Label4.Visible = False

            CalcularDescuento()
        End If
    End Sub

    ''' <summary>
    ''' Increase mode is the only mode that shows the PVP/cost base choice and the discount over the
    ''' increase; CalcularAumento refreshes the preview for the current base.
    ''' </summary>
    Private Sub opAumento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opAumento.CheckedChanged
        If opAumento.Checked Then
            txtDescuento.Visible = False
            txtAumento.Visible = True
            txtNeto.Visible = False

            Label1.Visible = False
            Label2.Visible = True
            Label5.Visible = False

            opPVP.Visible = True
            opCoste.Visible = True

            txtDtoSobreAumento.Visible = True
            Label3.Visible = True
            Label4.Visible = True

            CalcularAumento()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other two modes, this does not recompute the preview; lbPVPNuevo follows txtNeto
    ''' through its TextChanged handler.
    ''' </summary>
    Private Sub opNeto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opNeto.CheckedChanged
        If opNeto.Checked Then
            txtDescuento.Visible = False
            txtAumento.Visible = False
            txtNeto.Visible = True

            Label1.Visible = False
            Label2.Visible = False
            Label5.Visible = True

            opPVP.Visible = False
            opCoste.Visible = False

            txtDtoSobreAumento.Visible = False
            Label3.Visible = False
            Label4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' An article target shows the article picker, the current and new price labels and the net
    ''' option, and hides the whole family chain. The call to opNeto_CheckedChanged then fixes the
    ''' rule controls again, which has an effect only if opNeto is checked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opArticulo.CheckedChanged
        If opArticulo.Checked Then
            Label6.Visible = True
            lbNArticulo.Visible = True
            lbArticulo.Visible = True
            btnBuscarArticulo.Visible = True

            Label7.Visible = False
            lbNGrupo.Visible = False
            lbGrupo.Visible = False
            btnBuscarGrupo.Visible = False
            btnGrupos.Visible = False

            Label8.Visible = False
            lbNSubfamilia.Visible = False
            lbSubfamilia.Visible = False
            btnBuscarSubfamilia.Visible = False
            btnSubfamilias.Visible = False

            Label9.Visible = False
            lbNFamilia.Visible = False
            lbFamilia.Visible = False
            btnBuscarFamilia.Visible = False
            btnFamilias.Visible = False

            Label13.Visible = True
            Label21.Visible = True
            lbPVenta.Visible = True
            lbPVPNuevo.Visible = True
            opNeto.Visible = True
            opNeto_CheckedChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' A group is picked within a subfamily, and a subfamily within a family, so all three pickers
    ''' stay visible. Price preview and the net option exist only for articles, so they are hidden.
    ''' </summary>
    Private Sub opGrupo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opGrupo.CheckedChanged
        If opGrupo.Checked Then
            Label7.Visible = True
            lbNGrupo.Visible = True
            lbGrupo.Visible = True
            btnBuscarGrupo.Visible = True
            btnGrupos.Visible = True
            Label6.Visible = False
            lbNArticulo.Visible = False
            lbArticulo.Visible = False
            btnBuscarArticulo.Visible = False

            Label8.Visible = True
            lbNSubfamilia.Visible = True
            lbSubfamilia.Visible = True
            btnBuscarSubfamilia.Visible = True
            btnSubfamilias.Visible = True

            Label9.Visible = True
            lbNFamilia.Visible = True
            lbFamilia.Visible = True
            btnBuscarFamilia.Visible = True
            btnFamilias.Visible = True

            Label13.Visible = False
            Label21.Visible = False
            lbPVenta.Visible = False
            lbPVPNuevo.Visible = False
            opNeto.Visible = False
            opNeto_CheckedChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' A subfamily needs its family, so the family picker stays visible while the group and article
    ''' pickers are hidden.
    ''' </summary>
    Private Sub opSubfamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opSubfamilia.CheckedChanged
        If opSubfamilia.Checked Then
            Label8.Visible = True
            lbNSubfamilia.Visible = True
            lbSubfamilia.Visible = True
            btnBuscarSubfamilia.Visible = True
            btnSubfamilias.Visible = True
            Label6.Visible = False
            lbNArticulo.Visible = False
            lbArticulo.Visible = False
            btnBuscarArticulo.Visible = False

            Label7.Visible = False
            lbNGrupo.Visible = False
            lbGrupo.Visible = False
            btnBuscarGrupo.Visible = False
            btnGrupos.Visible = False

            Label9.Visible = True
            lbNFamilia.Visible = True
            lbFamilia.Visible = True
            btnBuscarFamilia.Visible = True
            btnFamilias.Visible = True

            Label13.Visible = False
            Label21.Visible = False
            lbPVenta.Visible = False
            lbPVPNuevo.Visible = False
            opNeto.Visible = False
            opNeto_CheckedChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Family is the top of the chain, so only its own picker is shown.
    ''' </summary>
    Private Sub opFamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opFamilia.CheckedChanged
        If opFamilia.Checked Then
            Label9.Visible = True
            lbNFamilia.Visible = True
            lbFamilia.Visible = True
            btnBuscarFamilia.Visible = True
            btnFamilias.Visible = True
            Label6.Visible = False
            lbNArticulo.Visible = False
            lbArticulo.Visible = False
            btnBuscarArticulo.Visible = False

            Label7.Visible = False
            lbNGrupo.Visible = False
            lbGrupo.Visible = False
            btnBuscarGrupo.Visible = False
            btnGrupos.Visible = False

            Label8.Visible = False
            lbNSubfamilia.Visible = False
            lbSubfamilia.Visible = False
            btnBuscarSubfamilia.Visible = False
            btnSubfamilias.Visible = False

            Label13.Visible = False
            Label21.Visible = False
            lbPVenta.Visible = False
            lbPVPNuevo.Visible = False
            opNeto.Visible = False
            opNeto_CheckedChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Opens the article search for a single article, then reads its name, sale price and cost from
    ''' Articulos. Both price labels start at the current price, so the preview shows no change
    ''' until a rule value is typed.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dB As New dlgBuscarArticulo
        Dim DSTemporal As DataSet

        dB.ManoObra = False
        dB.SeleccionMultiple = False
        dB.Owner = Me
        dB.ShowDialog()

        If dB.Ok Then
            lbNArticulo.Text = dB.NArticulo
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(dB.NArticulo, "'", "''") & "'", DSTemporal)
            ' Rows(0) is read without a count check, so this relies on the returned code existing
            ' in Articulos.
            lbArticulo.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Nombre"), "")
            lbPVenta.Text = Format(ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Precio"), 0), "0.0000")
            lbPVPNuevo.Text = Format(ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Precio"), 0), "0.0000")
            PrecioNeto = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("CosteSinIVa"), 0)
        End If
    End Sub

    ''' <summary>
    ''' A non-empty Codigo from the search means a family was chosen. The subfamily and group
    ''' belonged to the old family, so their codes are cleared and their names show
    ''' "&lt;NINGUNA&gt;".
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim dB As New dlgBuscador

        dB.Owner = Me
        dB.TipoBuscador = 3
        dB.ShowDialog()

        If dB.Codigo <> "" Then
            lbNFamilia.Text = dB.Codigo
            lbFamilia.Text = dB.Nombre
            lbNSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
        End If
    End Sub

    ''' <summary>
    ''' Same effect as the family search, but through the family list dialog, which signals a choice
    ''' with Ok instead of a non-empty code.
    ''' </summary>
    Private Sub btnFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFamilias.Click
        Dim dF As New dlgFamilias

        dF.Origen = True
        dF.Owner = Me
        dF.ShowDialog()

        If dF.Ok Then
            lbNFamilia.Text = dF.NFamilia
            lbFamilia.Text = dF.Nombre
            lbNSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
        End If
    End Sub

    ''' <summary>
    ''' The family code is passed on so the search offers only that family's subfamilies; a new
    ''' subfamily clears the group below it.
    ''' </summary>
    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        Dim dB As New dlgBuscador

        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        dB.Owner = Me
        dB.NFamilia = lbNFamilia.Text
        dB.TipoBuscador = 4
        dB.ShowDialog()

        If dB.Codigo <> "" Then
            lbNSubfamilia.Text = dB.Codigo
            lbSubfamilia.Text = dB.Nombre
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
        End If
    End Sub

    ''' <summary>
    ''' Same rules as the subfamily search, using the subfamily list dialog filtered by the chosen
    ''' family.
    ''' </summary>
    Private Sub btnSubfamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubfamilias.Click
        Dim dS As New dlgSubfamilias

        If lbNFamilia.Text = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        dS.Owner = Me
        dS.NFamilia = lbNFamilia.Text
        dS.ShowDialog()

        If dS.Ok Then
            lbNSubfamilia.Text = dS.NSubfamilia
            lbSubfamilia.Text = dS.Nombre
            lbNGrupo.Text = ""
            lbGrupo.Text = "<NINGUNA>"
        End If
    End Sub

    ''' <summary>
    ''' A group search needs both parent codes, so it is blocked until a subfamily (and therefore a
    ''' family) is set.
    ''' </summary>
    Private Sub btnBuscarGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarGrupo.Click
        Dim dB As New dlgBuscador

        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        dB.Owner = Me
        dB.NFamilia = lbNFamilia.Text
        dB.NSubfamilia = lbNSubfamilia.Text
        dB.TipoBuscador = 5
        dB.ShowDialog()

        If dB.Codigo <> "" Then
            lbNGrupo.Text = dB.Codigo
            lbGrupo.Text = dB.Nombre
        End If
    End Sub

    ''' <summary>
    ''' List-dialog version of the group search, filtered by the same family and subfamily codes.
    ''' </summary>
    Private Sub btnGrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupos.Click
        Dim dG As New dlgGrupos

        If lbNSubfamilia.Text = "" Then
            MsgBox("Antes de elegir un grupo debe elegir una subfamilia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        dG.Owner = Me
        dG.NFamilia = lbNFamilia.Text
        dG.NSubfamilia = lbNSubfamilia.Text
        dG.ShowDialog()

        If dG.Ok Then
            lbNGrupo.Text = dG.NGrupo
            lbGrupo.Text = dG.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Each change reformats the box through FormatoTextBox and then recomputes the preview, so
    ''' lbPVPNuevo tracks every keystroke.
    ''' </summary>
    Private Sub txtDescuento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescuento.TextChanged
        FormatoTextBox(sender, 5)
        CalcularDescuento()
    End Sub

    ''' <summary>
    ''' New price = PVP − PVP × Dto / 100, e.g. a price of 20.0000 with 15 gives 17.0000; only
    ''' articles have a price, so other targets leave the label alone.
    ''' </summary>
    Private Sub CalcularDescuento()
        Dim Dto, PVP As Double

        ' An empty box counts as 0, and a filled one is converted to Double by implicit conversion
        ' in the current culture.
        Dto = IIf(txtDescuento.Text = "", 0, txtDescuento.Text)
        PVP = IIf(lbPVenta.Text = "", 0, lbPVenta.Text)

        If opArticulo.Checked Then
            lbPVPNuevo.Text = Format(PVP - (PVP * Dto / 100), "0.0000")
        End If
    End Sub


    Private Sub txtAumento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAumento.TextChanged
        FormatoTextBox(sender, 5)
        CalcularAumento()
    End Sub

    ''' <summary>
    ''' Raises the base by Aum percent, rounds it to four decimals, then takes DtoSobAum percent
    ''' off. E.g. PVP 10 with a 20 increase gives 12.0000, and a further 10 discount gives 10.8000.
    ''' It is called from the increase box, the extra-discount box and both base options.
    ''' </summary>
    Private Sub CalcularAumento()
        Dim Aum, DtoSobAum, PVP, Coste As Double

        Aum = IIf(txtAumento.Text = "", 0, txtAumento.Text)                     ' El aumento
        PVP = IIf(lbPVenta.Text = "", 0, lbPVenta.Text)                         ' El PVP actual
        If opArticulo.Checked Then
            If opPVP.Checked Then
                ' Formatting to a string and converting back to Double rounds the raised price to
                ' four decimals before the discount is applied.
                Coste = Format(PVP + (PVP * Aum / 100), "0.0000")
            Else
                ' With opCoste the increase is applied to the article's cost (PrecioNeto) instead
                ' of its sale price.
                Coste = Format(PrecioNeto + (PrecioNeto * Aum / 100), "0.0000")
            End If
        End If
        DtoSobAum = IIf(txtDtoSobreAumento.Text = "", 0, txtDtoSobreAumento.Text)         ' Descuento sobre aumento
        ' Coste is assigned only for an article target; otherwise it keeps its default of 0, and
        ' the hidden label gets 0.0000.
        lbPVPNuevo.Text = Format(Coste - (Coste * DtoSobAum / 100), "0.0000")     ' Calculamos el nuevo PVP
    End Sub

    ''' <summary>
    ''' In net mode the typed value is the new price itself, shown with four decimals and 0 when the
    ''' box is empty.
    ''' </summary>
    Private Sub txtNeto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNeto.TextChanged
        FormatoTextBox(sender, 5)
        lbPVPNuevo.Text = Format(CDbl(IIf(txtNeto.Text = "", 0, txtNeto.Text)), "0.0000") ' Actualizamos el nuevo PVP
    End Sub

    ''' <summary>
    ''' Restores the dialog from the fields set by the caller. The target option is checked first so
    ''' its handler sets which controls are visible, then the codes and names are filled in. For an
    ''' article, the name and prices are reloaded from Articulos; for a group or subfamily, the
    ''' parent codes are looked up through joins.
    ''' </summary>
    Private Sub dlgDescuentoCliente_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim DSTemporal As DataSet

        If Tipo = "Artículo" Then
            opArticulo.Checked = True
            lbNArticulo.Text = Codigo
            lbArticulo.Text = Nombre
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(Codigo, "'", "''") & "'", DSTemporal)
            If DSTemporal.Tables(0).Rows.Count > 0 Then
                lbArticulo.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Nombre"), "")
                lbPVenta.Text = Format(ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Precio"), 0), "0.0000")
                lbPVPNuevo.Text = Format(ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Precio"), 0), "0.0000")
                PrecioNeto = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("CosteSinIVA"), 0)
            End If
        ElseIf Tipo = "Grupo" Then
            opGrupo.Checked = True
            lbNGrupo.Text = Codigo
            lbGrupo.Text = Nombre
            ' Grupos is joined to Familias and Subfamilias so the group's parent codes and names
            ' fill the pickers that the group option made visible.
            ConsultaSQL("SELECT Subfamilias.NSubfamilia, Subfamilias.Nombre AS Subfamilia, Familias.NFamilia, Familias.Nombre AS Familia FROM Grupos INNER JOIN Familias ON Grupos.NFamilia = Familias.NFamilia INNER JOIN Subfamilias ON Grupos.NSubfamilia = Subfamilias.NSubfamilia WHERE NGrupo='" & Replace(Codigo, "'", "''") & "'", DSTemporal)
            lbNSubfamilia.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("NSubfamilia"), "")
            lbSubfamilia.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Subfamilia"), "")
            lbNFamilia.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("NFamilia"), "")
            lbFamilia.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Familia"), "")
        ElseIf Tipo = "Subfamilia" Then
            opSubfamilia.Checked = True
            lbNSubfamilia.Text = Codigo
            lbSubfamilia.Text = Nombre
            ConsultaSQL("SELECT Familias.NFamilia, Familias.Nombre AS Familia FROM Subfamilias INNER JOIN Familias ON Subfamilias.NFamilia = Familias.NFamilia WHERE NSubfamilia='" & Replace(Codigo, "'", "''") & "'", DSTemporal)
            lbNFamilia.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("NFamilia"), "")
            lbFamilia.Text = ExtraeCampo(DSTemporal.Tables(0).Rows(0)("Familia"), "")
        Else
            opFamilia.Checked = True
            lbNFamilia.Text = Codigo
            lbFamilia.Text = Nombre
        End If

        ' Neto takes priority, then Aumento, otherwise Descuento, matching how Aceptar leaves the
        ' unused values "". This runs after the article prices are loaded, so the TextChanged
        ' handlers compute the preview from the real price.
        If Neto <> "" Then
            opNeto.Checked = True
            txtNeto.Text = Neto
        ElseIf Aumento <> "" Then
            opAumento.Checked = True
            txtAumento.Text = Aumento
            txtDtoSobreAumento.Text = Descuento
        Else
            opDescuento.Checked = True
            txtDescuento.Text = Descuento
        End If

        ' The base option is set even for modes that hide it, so switching to increase mode later
        ' still shows the base that was saved.
        If PVP = "PVP" Or PVP = "PVP/PVP" Then
            opPVP.Checked = True
        Else
            opCoste.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Checking or unchecking either base option recomputes the increase preview.
    ''' </summary>
    Private Sub opPVP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPVP.CheckedChanged
        CalcularAumento()
    End Sub

    Private Sub opCoste_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCoste.CheckedChanged
        CalcularAumento()
    End Sub

    ''' <summary>
    ''' The discount after the increase is reformatted and fed into the same CalcularAumento, so the
    ''' preview reflects both percentages.
    ''' </summary>
    Private Sub txtDtoSobreAumento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoSobreAumento.TextChanged
        FormatoTextBox(sender, 5)
        CalcularAumento()
    End Sub
End Class
