' Lets the user attach an order to the budget and drives the form from the keyboard. The order
' search dialog is opened with the client text, and any order it returns is shown in two labels.
' F2, F3 and F4 run new, modify and save, but only while the matching toolbar button is both
' enabled and visible. Escape cancels the current edit, or closes the form when cancelling is
' unavailable. Enter calls SendEnter, except in three named fields.
Partial Public Class frmDetallePresupuesto
    Inherits System.Windows.Forms.Form

	Public Asunto As String, Cliente As String

#Region " Métodos del formulario "

    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim dialogo As New dlgBuscadorOrdenes
        dialogo.Owner = Me
        dialogo.Cliente = txtCliente.Text
        dialogo.ShowDialog()
        ' An empty order number leaves both labels unchanged, so closing the dialog without
        ' choosing keeps the earlier order.
        If dialogo.NOrden <> "" Then
            lbNOrden.Text = dialogo.NOrden
            lbAsuntoOrden.Text = dialogo.Asunto
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its values have been read.
        dialogo.Dispose()
    End Sub
#End Region

    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing
        With e
            ' Holding Shift turns off every shortcut below.
            If Not .Shift Then
                Select Case .KeyCode
                    Case Keys.F2
                        btn = btnNuevo
                        If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Nuevo(sender, e)
                    Case Keys.F3
                        btn = btnModificar
                        If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Modificar(sender, e)
                    Case Keys.Escape
                        ' While cancelling is possible, Escape undoes the edit and never closes
                        ' the form.
                        If btnCancelar.Enabled Then
                            btn = btnCancelar
                            If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Cancelar(sender, e)
                        Else
                            btn = btnCerrar
                            If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Me.Close()
                        End If
                    Case Keys.F4
                        btn = btnGuardar
                        If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Guardar(sender, e)
                    Case Keys.Enter
                        ' These three fields keep Enter for their own text, so SendEnter is
                        ' skipped for them.
                        If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                        If Me.ActiveControl.Name = "txtDescripcion" Then Exit Sub
                        If Me.ActiveControl.Name = "txtEdicion1" Then Exit Sub

                        SendEnter(Me)
                End Select
            End If
        End With
    End Sub
End Class
