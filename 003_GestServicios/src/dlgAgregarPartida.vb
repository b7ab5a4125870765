''' <summary>
''' Modal dialog for entering or editing a line item linked to an order. The caller fills the public
''' fields before showing it. Load copies them into the controls and looks up the order's subject.
''' The accept button writes the edited values back and sets ok, while the cancel button clears ok.
''' The caller is expected to check ok before reading the fields.
''' </summary>
Public Class dlgAgregarPartida
    ''' <summary>
    ''' Stays False unless the accept button passes the title check, so a dialog closed any other
    ''' way reports no change.
    ''' </summary>
    Public ok As Boolean
    Public Titulo As String
    Public Descripcion As String
    Public Observaciones As String

    Public NPartida As String
    Public NOrden As String
    Public CLiente As String
    Private Sub dlgAgregarPartida_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtNPartida.Text = NPartida
        txtTitulo.Text = Titulo
        txtDescripcion.Text = Descripcion
        txtObservaciones.Text = Observaciones
        lbNOrden.Text = NOrden
        If lbNOrden.Text <> "" Then
            Dim ds As DataSet
            ' A number starting with "S" is searched in Subordenes by NSuborden, and any other in
            ' Ordenes by NOrden; single quotes are doubled, so O'1 becomes O''1 inside the
            ' literal.
            If Mid(lbNOrden.Text, 1, 1) = "S" Then
                ConsultaSQL("SELECT * FROM Subordenes WHERE NSuborden='" & Replace(lbNOrden.Text, "'", "''") & "'", ds)
            Else
                ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", ds)
            End If
            ' Only the first matching row's Asunto is shown; with no match the label keeps its
            ' designer text.
            If ds.Tables(0).Rows.Count > 0 Then
                lbAsuntoOrden.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Asunto"), "")
            End If
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty title keeps the dialog open and leaves ok and the fields unchanged.
        If txtTitulo.Text = "" Then MsgBox("Debe indicar un titulo para la partida.", MsgBoxStyle.Information) : Exit Sub
        ok = True
        NPartida = txtNPartida.Text
        Titulo = txtTitulo.Text
        Descripcion = txtDescripcion.Text
        Observaciones = txtObservaciones.Text
        ' Read from the label so an order picked through the search button is returned.
        NOrden = lbNOrden.Text
        Me.Close()
    End Sub

    Private Sub txtTitulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitulo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNPartida_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNPartida.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim dlgBuscadorOrdenes As New dlgBuscadorOrdenes
        dlgBuscadorOrdenes.Owner = Me
        dlgBuscadorOrdenes.Cliente = Me.CLiente
        dlgBuscadorOrdenes.ShowDialog()
        ' An empty result from the search leaves the current order and subject untouched.
        If dlgBuscadorOrdenes.NOrden <> "" Then
            lbNOrden.Text = dlgBuscadorOrdenes.NOrden
            lbAsuntoOrden.Text = dlgBuscadorOrdenes.Asunto
        End If
        dlgBuscadorOrdenes.Dispose()
    End Sub

End Class
