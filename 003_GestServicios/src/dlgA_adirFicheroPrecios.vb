''' <summary>
''' Dialog for entering or editing a supplier's price-file settings: a name, a file path, a sheet
''' number, and the price, stock and reference column numbers. The caller sets the public fields
''' before showing it, and Load copies them into the text boxes. Accept validates the boxes and
''' writes the values back into the same fields. The caller then reads ok to know whether the fields
''' hold committed values. Cancel or Escape sets ok to False and leaves the fields as the caller set
''' them.
''' </summary>
Public Class dlgAñadirFicheroPrecios
    ''' <summary>
    ''' Set to True only at the end of a fully validated Accept. If the window is closed any other
    ''' way than Accept or Cancel, it keeps its previous value.
    ''' </summary>
    Public ok As Boolean
    Public Nombre As String
    Public Fichero As String
    Public ColPrecio As Integer
    Public Hoja As Integer
    Public ColStock As Integer
    Public ColReferencia As Integer

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        ' Keeps the typed path when the dialog is cancelled or returns no file name.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog1.FileName <> "" Then txtArchivo.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub txtHoja_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHoja.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtColPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtColPrecio.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtColStock_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtColStock.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgAñadirFicheroPrecios_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Return passes through unhandled only in txtObservaciones; in every other control it
            ' is swallowed.
            If ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        ElseIf e.KeyChar = Convert.ToChar(Keys.Escape) Then
            ' Escape goes through the same path as the Cancel button, so ok ends up False.
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub dlgAñadirFicheroPrecios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Integer fields are converted to text implicitly, so a column left at 0 shows as "0".
        txtProveedor.Text = Nombre
        txtArchivo.Text = Fichero
        txtColPrecio.Text = ColPrecio
        txtHoja.Text = Hoja
        txtColStock.Text = ColStock
        txtColReferencia.Text = ColReferencia
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Checks run in order, and the first failure shows its message and keeps the dialog open
        ' with the fields untouched. The stock column accepts 0, which the message gives as the
        ' value for a file with no stock column.
        If txtProveedor.Text = "" Then
            MsgBox("Debe indicar un nombre para el proveedor.")
            Exit Sub
        End If
        If Not IO.File.Exists(txtArchivo.Text) Then
            MsgBox("El archivo indicado no existe, comprueba la ruta.")
            Exit Sub
        End If
        If Not IsNumeric(txtHoja.Text) Then
            MsgBox("Debe indicar un numero de hoja.")
            Exit Sub
        End If
        If Not IsNumeric(txtColPrecio.Text) Then
            MsgBox("Debe indicar un numero para la columna de precio.")
            Exit Sub
        End If
        If Not IsNumeric(txtColReferencia.Text) Then
            MsgBox("Debe indicar un numero para la columna de referencia.")
            Exit Sub
        End If
        If Not IsNumeric(txtColStock.Text) Then
            MsgBox("Debe indicar un numero para la columna de stock (0 si no existe).")
            Exit Sub
        End If

        ' Values are copied back only after every check has passed, so the caller never sees a
        ' partly updated set.
        Nombre = txtProveedor.Text
        Fichero = txtArchivo.Text
        Hoja = txtHoja.Text
        ColPrecio = txtColPrecio.Text
        ColStock = txtColStock.Text
        ColReferencia = txtColReferencia.Text
        ok = True
        Me.Close()
    End Sub

    Private Sub txtProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtArchivo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArchivo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtColReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtColReferencia.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
End Class
