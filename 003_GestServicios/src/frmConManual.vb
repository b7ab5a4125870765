''' <summary>
''' A dialog for entering one manual line (quantity, concept, price and a sales VAT type). Editing
''' quantity or price recalculates the amount label as quantity times price. Editing price or
''' changing the VAT type recalculates a base label by treating the price as VAT-inclusive. On load,
''' the VAT combo is filled from the sales rows of TiposIVA. Accept checks the fields in order,
''' stores the chosen type's rate and surcharge in the public fields, sets Aceptar and closes.
''' </summary>
Public Class frmConManual
    ''' <summary>
    ''' Set only while the amount is being recalculated; either TextChanged handler skips its
    ''' recalculation while it is True.
    ''' </summary>
    Private CalOperaciones As Boolean
    ''' <summary>
    ''' Filled on accept with the selected type's Valor, or 0 when no sales row has that name.
    ''' </summary>
    Public ValorIva As Double
    Public ValorRecargo As Double

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 7)
        If CalOperaciones = False Then
            CalOperaciones = True
            If txtPrecio.Text = "" Then lbImporte.Text = "0"
            If txtCantidad.Text = "" Then lbImporte.Text = "0"
            ' For example, quantity 3 and price 2.5 give 7.5, formatted with DecimVenta.
            If txtCantidad.Text <> "" And txtPrecio.Text <> "" Then lbImporte.Text = Format(CDbl(TextoNumerico(txtCantidad.Text, "0")) * CDbl(TextoNumerico(txtPrecio.Text, "0")), DecimVenta)
            CalOperaciones = False
        End If
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        FormatoTextBox(sender, 6)
        If CalOperaciones = False Then
            CalOperaciones = True
            ' Both texts must be numeric; otherwise the amount shows 0 in the same format.
            If IsNumeric(txtCantidad.Text) And IsNumeric(txtPrecio.Text) Then
                lbImporte.Text = Format(CDbl(TextoNumerico(txtCantidad.Text, "0")) * CDbl(TextoNumerico(txtPrecio.Text, "0")), DecimVenta)
            Else
                lbImporte.Text = Format(0, DecimVenta)
            End If
            CalOperaciones = False
        End If
        If IsNumeric(txtPrecio.Text) Then
            ' The base strips VAT from the price: a price of 121 with a 21 rate gives 121 / 1.21 =
            ' 100.0000.
            lblBaseImp.Text = Format(CDbl(txtPrecio.Text) / (1 + CDbl(ExtraeValorIVA(cmbTipoIVA.Text)) / 100), "0.0000")
        Else
            lblBaseImp.Text = 0
        End If
    End Sub

    Private Sub txtCantidad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyUp
        ' Enter walks the focus from quantity to concept, then price, then the accept button.
        If e.KeyCode = Keys.Enter Then txtConcepto.Focus()
    End Sub

    Private Sub txtConcepto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConcepto.TextChanged

    End Sub

    Private Sub txtConcepto_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConcepto.KeyUp
        If e.KeyCode = Keys.Enter Then txtPrecio.Focus()
    End Sub

    Private Sub txtPrecio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyUp
        If e.KeyCode = Keys.Enter Then btnAceptar.Focus()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtCantidad.Text = "" Then
            MsgBox("INTRODUCE UNA CANTIDAD PARA ACEPTAR", MsgBoxStyle.Exclamation)
        ElseIf IsNumeric(txtCantidad.Text) = False OrElse CDbl(txtCantidad.Text) = 0 Then
            MsgBox("INTRODUCE UNA CANTIDAD MAYOR QUE 0 PARA ACEPTAR", MsgBoxStyle.Exclamation)
        ElseIf txtConcepto.Text = "" Then
            MsgBox("INTRODUCE UN CONCEPTO PARA ACEPTAR", MsgBoxStyle.Exclamation)
        ElseIf IsNumeric(txtPrecio.Text) = False Then
            MsgBox("INTRODUCE UN PRECIO VALIDO PARA ACEPTAR", MsgBoxStyle.Exclamation)

        Else

            Dim Ds As New DataSet
            ' Quotes in the type name are doubled so the name stays inside the SQL string literal.
            ConsultaSQL("SELECT Valor,ValorRecargo FROM TiposIVA WHERE Ventas='True' and Nombre='" & cmbTipoIVA.Text.Replace("'", "''") & "'", Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                ' If several rows share the name, the last one read sets the values.
                For Each oRow As DataRow In Ds.Tables(0).Rows
                    ValorIva = CDbl(ExtraeCampo(oRow.Item("Valor"), 0))
                    ValorRecargo = CDbl(ExtraeCampo(oRow.Item("ValorRecargo"), 0))
                Next
            Else
                ValorIva = 0
                ValorRecargo = 0
            End If

            ' Only this path sets Aceptar; Cancel and Escape close the form without touching it.
            Aceptar = True
            Me.Close()

        End If
    End Sub

    Private Sub frmConManual_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneraTipos()
    End Sub

    Private Sub GeneraTipos()
        Dim DsIVA As New DataSet
        ' Predefined types come first and the rest follow by ascending rate, so index 0 is the
        ' predefined type.
        ConsultaSQL("SELECT NOmbre FROM TiposIVA Where Ventas='True' ORDER BY Predefinido DESC,Valor", DsIVA)
        cmbTipoIVA.Items.Clear()
        If DsIVA.Tables(0).Rows.Count > 0 Then
            For Each oRow As DataRow In DsIVA.Tables(0).Rows
                cmbTipoIVA.Items.Add(ExtraeCampo(oRow.Item(0), ""))
            Next

            If cmbTipoIVA.Items.Count > 0 Then cmbTipoIVA.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmConManual_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Selecting index 0 in GeneraTipos also runs this handler, so the base matches the first type
    ''' from the start.
    ''' </summary>
    Private Sub cmbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoIVA.SelectedIndexChanged
        If IsNumeric(txtPrecio.Text) Then
            lblBaseImp.Text = Format(CDbl(txtPrecio.Text) / (1 + CDbl(ExtraeValorIVA(cmbTipoIVA.Text)) / 100), "0.0000")
        Else
            lblBaseImp.Text = 0
        End If
    End Sub
End Class
