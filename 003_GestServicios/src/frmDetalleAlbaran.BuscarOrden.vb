' Lets the delivery-note form link itself to an order, repair or notice, and handles keyboard
' shortcuts and background loading on activation. The search button opens a search dialog chosen
' by the checked radio button and copies the picked code and subject into two labels. For orders
' it then reads any linked budget to set the valued checkbox. Function keys F2, F3 and F4 and
' Escape run toolbar actions only when the matching button is enabled and visible. Enter is passed
' to SendEnter except in two named text boxes.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    Private Sub btnBuscarOrden_Click( sender As System.Object,  e As System.EventArgs) Handles btnBuscarOrden.Click
        If rbOrden.Checked Then
            Dim dlg2 As New dlgBuscadorOrdenes
            dlg2.Owner = Me
            dlg2.Cliente = txtCliente.Text
            dlg2.NCliente = txtNCliente.Text
            dlg2.ShowDialog()
            ' The labels are overwritten only when the dialog returns a non-empty order number, so
            ' an empty result keeps the previous selection.
            If dlg2.NOrden <> "" Then
                lbNOrden.Text = dlg2.NOrden
                lbAsuntoOrden.Text = dlg2.Asunto
                ' Must run after lbNOrden is set, because the lookup reads the label text and uses
                ' the parameter only for its first character.
                CargaTipoValoracionOrden(dlg2.NOrden)
            End If
        ElseIf rbReparacion.Checked Then
            Dim dlg As New dlgBuscador
            dlg.Owner = Me
            dlg.TipoBuscador = TipoBuscador.Reparaciones
            dlg.Cargar = False
            dlg.ShowDialog()
            If dlg.Codigo <> "" Then
                lbNOrden.Text = dlg.Codigo
                lbAsuntoOrden.Text = dlg.Nombre
            End If

        ElseIf rbAviso.Checked Then
            Dim dlg As New dlgBuscador
            dlg.Owner = Me
            dlg.TipoBuscador = TipoBuscador.Avisos
            dlg.Cargar = False
            dlg.ShowDialog()
            If dlg.Codigo <> "" Then
                lbNOrden.Text = dlg.Codigo
                lbAsuntoOrden.Text = dlg.Nombre
            End If
        End If
    End Sub
    Private Sub CargaTipoValoracionOrden(ByVal NOrden As String)
        ' A number starting with "S" is treated as a sub-order. The query joins it to its parent
        ' order and matches the budget on the sub-order number, so "S10" is looked up as
        ' NSubOrden. A number such as "10" takes the plain order query below.
        If Mid(NOrden, 1, 1) = "S" Then
            Dim rs As DataSet
            ConsultaSQL("SELECT Ordenes.*,Presupuestos.NPresupuesto,Presupuestos.ImprimirAlbaranesValorados FROM SubOrdenes INNER JOIN Ordenes ON Ordenes.NOrden=Subordenes.NOrden LEFT OUTER JOIN Presupuestos ON Presupuestos.NOrden=Subordenes.NSuborden WHERE NSubOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", rs)
            ' The checkbox changes only when a budget is linked. With no budget, NPresupuesto is
            ' null and the user's current choice stays.
            If Not IsDBNull(rs.Tables(0).Rows(0)("NPresupuesto")) Then
                chValorado.Checked = ExtraeCampo(rs.Tables(0).Rows(0)("ImprimirAlbaranesValorados"), False)
            End If
        Else
            ' An empty label skips the query entirely.
            If lbNOrden.Text <> "" Then
                Dim rs As DataSet
                ConsultaSQL("SELECT Ordenes.*,Presupuestos.NPresupuesto,Presupuestos.ImprimirAlbaranesValorados FROM Ordenes LEFT OUTER JOIN Presupuestos ON Presupuestos.NORden=Ordenes.NOrden WHERE Ordenes.NOrden='" & Replace(lbNOrden.Text, "'", "''") & "'", rs)
                If Not IsDBNull(rs.Tables(0).Rows(0)("NPresupuesto")) Then
                    chValorado.Checked = ExtraeCampo(rs.Tables(0).Rows(0)("ImprimirAlbaranesValorados"), False)
                End If
            End If
        End If
    End Sub
    Private Sub frmDetalleAlbaran_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Runs on every activation, so each return of focus clears scanner data and starts another
        ' loading thread.
        DatosEscaner = ""
        Dim t As New System.Threading.Thread(AddressOf CargaDatosBusquedas)
        t.Start()
    End Sub
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim b As ToolStripButton = Nothing
        ' Every shortcut is ignored while Shift is held.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    b = btnNuevo
                    If Not b Is Nothing Then
                        If b.Enabled And b.Visible Then Nuevo(sender, e)
                    End If
                Case Keys.F3
                    b = btnModificar
                    If Not b Is Nothing Then
                        If b.Enabled And b.Visible Then Modificar(sender, e)
                    End If
                Case Keys.Escape
                    ' Escape cancels the edit while Cancelar is enabled; otherwise it closes the
                    ' form.
                    If btnCancelar.Enabled Then
                        b = btnCancelar
                        If Not b Is Nothing Then
                            If b.Enabled And b.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        b = btnCerrar
                        If Not b Is Nothing Then
                            If b.Enabled And b.Visible Then Me.Close()
                        End If
                    End If
                Case Keys.F4
                    b = btnGuardar
                    If Not b Is Nothing Then
                        If b.Enabled And b.Visible Then Guardar(sender, e)
                    End If
            End Select
            ' Checked separately from the Select, so Enter is handled after any function key.
            If e.KeyCode = Keys.Enter Then
                ' Enter is left to these two controls by name instead of being sent on.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                If Me.ActiveControl.Name = "txtEdicion1" Then Exit Sub
                SendEnter(Me)
            End If
        End If
    End Sub
End Class
