''' <summary>
''' Edits one concept line (name, quantity, sale price, net) as a modal-style exchange through
''' public fields. The caller fills the fields, and Load copies them into the text boxes. Accept
''' validates the boxes, writes the values back into the fields and sets Ok to True. Cancel or
''' Escape sets Ok to False and leaves the fields as they were. The caller should check Ok after the
''' dialog closes before reading the fields.
''' </summary>
Public Class dlgExcepcionCliente
    Public Concepto As String
    Public PVP As Double
    Public Neto As Double
    Public Cantidad As Double
    ''' <summary>
    ''' Only the two buttons set this, so closing the window any other way leaves its previous
    ''' value.
    ''' </summary>
    Public Ok As Boolean
    '-------------------------------------------------------------------------------------------------
    Private Sub dlgExcepcionCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtConcepto.Text = Concepto
        txtPVP.Text = PVP
        txtNeto.Text = Neto
        txtCantidad.Text = Cantidad

    End Sub
    '-------------------------------------------------------------------------------------------------
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Ok = False
        Me.Close()

    End Sub
    '-------------------------------------------------------------------------------------------------
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Quantity and concept are required, but price and net may be left blank.
        If txtCantidad.Text = "" Then
            MsgBox("Debe introducir la cantidad", MsgBoxStyle.Exclamation)
            txtCantidad.Focus()
            Exit Sub
        End If
        If txtConcepto.Text = "" Then
            MsgBox("Dehe introducir el nombre del concepto", MsgBoxStyle.Exclamation)
            txtConcepto.Focus()
            Exit Sub
        End If
        ' For example, "abc" in the price box fails here, while a blank price passes and is stored
        ' as 0 below.
        If Not IsNumeric(txtCantidad.Text) OrElse (txtPVP.Text <> "" AndAlso Not IsNumeric(txtPVP.Text)) OrElse (txtNeto.Text <> "" AndAlso Not IsNumeric(txtNeto.Text)) Then
            MsgBox("Debe introducir un valor numérico", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Ok = True
        ' Quantity can't be blank at this point, so the text is converted to Double implicitly.
        Cantidad = IIf(txtCantidad.Text = "", 0, txtCantidad.Text)
        Concepto = txtConcepto.Text
        PVP = IIf(txtPVP.Text = "", 0, txtPVP.Text)
        Neto = IIf(txtNeto.Text = "", 0, txtNeto.Text)
        Me.Close()

    End Sub
    '-------------------------------------------------------------------------------------------------
    Private Sub dlgExcepcionCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter in the net box accepts the dialog, and Enter in any other control is
                ' passed to SendEnter.
                If Me.ActiveControl.Name = "txtNeto" Then
                    btnAceptar.PerformClick()
                Else
                    SendEnter(Me)
                End If
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select

    End Sub

    Private Sub txtConcepto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConcepto.TextChanged

        FormatoTextBox(sender, 55)

    End Sub
End Class
