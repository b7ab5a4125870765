''' <summary>
''' A modal dialog for editing one address record through its public fields. The caller sets Nombre
''' through Observaciones before showing it, and Load copies them into the text boxes. Aceptar
''' checks the name, copies the boxes back into the fields and sets Ok to True, while Cancelar (also
''' reached with Escape) sets Ok to False. After the dialog closes, the caller reads Ok to decide
''' whether to use the fields.
''' </summary>
Public Class dlgAñadirDireccion
    Public Nombre As String
    Public Direccion As String
    Public CodPostal As String
    Public Poblacion As String
    Public Provincia As String
    Public Pais As String
    Public Observaciones As String
    Public Ok As Boolean

    ''' <summary>
    ''' Marks the Enter character as handled, except when focus is in txtObservaciones, where it
    ''' passes through to that box.
    ''' </summary>
    Private Sub dlgAñadirDireccion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then
                Exit Sub
            End If

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' The fields must be set before the form loads. Any field left as Nothing shows as an empty
    ''' box.
    ''' </summary>
    Private Sub dlgExcepcionCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        txtDireccion.Text = Direccion
        txtCodPostal.Text = CodPostal
        txtPoblacion.Text = Poblacion
        txtProvincia.Text = Provincia
        txtPais.Text = Pais
        txtObservaciones.Text = Observaciones

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False

        Me.Close()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Only the name is required, and a name of spaces passes this check. On failure the dialog
        ' stays open and Ok keeps its previous value.
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        ' Ok and the fields are written before Close, so they already hold the edited values when
        ' the caller reads them.
        Ok = True
        Nombre = txtNombre.Text
        Direccion = txtDireccion.Text
        CodPostal = txtCodPostal.Text
        Poblacion = txtPoblacion.Text
        Provincia = txtProvincia.Text
        Pais = txtPais.Text
        Observaciones = txtObservaciones.Text
        Me.Close()

    End Sub

    ''' <summary>
    ''' Escape reuses the Cancel button, so both ways of cancelling set Ok to False and close the
    ''' dialog.
    ''' </summary>
    Private Sub dlgExcepcionCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select

    End Sub

    ''' <summary>
    ''' Each text box's TextChanged handler, down to txtObservaciones, passes the same argument 55
    ''' to FormatoTextBox.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub txtDireccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtProvincia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProvincia.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub txtCodPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodPostal.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)

    End Sub


End Class
