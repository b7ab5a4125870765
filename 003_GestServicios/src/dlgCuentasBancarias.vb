''' <summary>
''' Datos de una cuenta bancaria del cliente. El llamador rellena los campos públicos, muestra el
''' diálogo y, si Ok, lee los campos de vuelta. La cuenta se guarda como Entidad-Oficina-DC-Cuenta,
''' así que cada parte ha de tener su longitud completa (4, 4, 2 y 10 cifras).
''' </summary>
Public Class dlgCuentasBancarias
    ''' <summary>
    ''' The caller fills these fields before showing the dialog, and they are overwritten only by a
    ''' valid Accept.
    ''' </summary>
    Public Nombre As String
    Public IBAN As String
    Public Entidad As String
    Public Oficina As String
    Public DC As String
    Public Cuenta As String
    Public predeterminada As Boolean
    ''' <summary>
    ''' Ok becomes True only after every check in Accept passes, and Cancel sets it to False.
    ''' </summary>
    Public Ok As Boolean

    ''' <summary>
    ''' The values are shown as given, with no check until Accept.
    ''' </summary>
    Private Sub dlgCuentasBancarias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        txtIBAN.Text = IBAN
        txtEntidad.Text = Entidad
        txtOficina.Text = Oficina
        txtDC.Text = DC
        txtCuenta.Text = Cuenta
        chPredeterminada.Checked = predeterminada
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Trim rejects a name made only of spaces.
        If Trim(txtNombre.Text) = "" Then
            MsgBox("Debe introducir el nombre de la cuenta", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If
        ' Each box must be exactly as long as its MaxLength, so the required lengths come from the
        ' designer. For example, an entity of 123 in a box with MaxLength 4 fails. The first short
        ' box gets the focus. The IBAN is not checked.
        For Each Caja As TextBox In New TextBox() {txtEntidad, txtOficina, txtDC, txtCuenta}
            If Len(Caja.Text) <> Caja.MaxLength Then
                MsgBox("El número de cuenta no está completo", MsgBoxStyle.Exclamation)
                Caja.Focus()
                Exit Sub
            End If
        Next

        ' The fields are written only after all checks, so a failed Accept leaves the caller's
        ' values unchanged.
        Ok = True
        Nombre = txtNombre.Text
        IBAN = txtIBAN.Text
        Entidad = txtEntidad.Text
        Oficina = txtOficina.Text
        DC = txtDC.Text
        Cuenta = txtCuenta.Text
        predeterminada = chPredeterminada.Checked
        Me.Close()
    End Sub

    Private Sub dlgCuentasBancarias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves all four account parts, each formatted as Codigo.
    ''' </summary>
    Private Sub txtEntidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntidad.TextChanged, txtOficina.TextChanged, txtDC.TextChanged, txtCuenta.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Codigo)
    End Sub

End Class
