''' <summary>
''' Edits a margin value and an apply flag. The caller sets margen and aplicar before showing the
''' dialog, and Load copies them into the controls. Accept validates the text, writes both values
''' back and sets ok to True before closing, while Cancel sets ok to False, so callers should read
''' the results only when ok is True.
''' </summary>
Public Class dlgMargenFamilia
    Public margen As Double
    Public aplicar As Boolean
    Public ok As Boolean

    Private Sub txtMargen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMargen.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgMargenFamilia_KeyDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles Me.KeyDown

        ' Enter and Escape reuse the button handlers, so the keyboard goes through the same
        ' validation and the same setting of ok as the mouse.
        Select Case e.KeyCode
            Case Keys.Enter
                btnAceptar.PerformClick()
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub dlgMargenFamilia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Shows the incoming margin with two decimals, so 12.5 appears as "12.50".
        txtMargen.Text = Format(margen, "0.00")
        chAplicarMargen.Checked = aplicar
        txtMargen.Focus()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Empty text yields 0; other text goes through CDbl with the current culture, and
        ' non-numeric text is reported while the dialog stays open.
        If txtMargen.Text <> "" AndAlso Not IsNumeric(txtMargen.Text) Then
            MsgBox("El margen no es un número válido.", MsgBoxStyle.Exclamation)
            txtMargen.Focus()
            Exit Sub
        End If
        margen = If(txtMargen.Text = "", 0, CDbl(txtMargen.Text))
        aplicar = chAplicarMargen.Checked
        ok = True
        Me.Close()
    End Sub
End Class
