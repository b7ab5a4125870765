' Fills the supplier fields from a typed supplier code and handles clicks on the order-line grid.
' A click on the Servido column cycles a line between "Sí" and "No" and colours the cell. When
' btnNuevo is enabled, the change is also written to DetallePedidoEntrada straight away. A click
' on the button column opens dlgAgregarArticulo with the row's data and can copy the saved values
' back into the row. These handlers share lbNPedido, txtNProveedor, Archivado and the row Tag,
' which holds each line's concept number.
Imports GarreTo.ModuloComun

Partial Public Class frmDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Carga los datos del proveedor a partir del código de proveedor introducido
    ''' </summary>
    Private Sub CargarDatosProveedor()
        If txtNProveedor.Text <> "" Then
            Dim ds As DataSet
            ' LIKE '%' plus the code matches any active supplier whose code ends with the typed
            ' text, so typing "12" matches both "0012" and "112", and only the first returned row
            ' is used. Single quotes are doubled so that a quote in the input does not break the
            ' statement.
            ConsultaSQL("SELECT * FROM Proveedores WHERE (Baja=0 OR Baja IS NULL) AND NProveedor LIKE '%" & Replace(Trim(txtNProveedor.Text), "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The box is overwritten with the full stored code, so a partial entry is
                ' completed before CargarPrimerContacto receives it.
                txtNProveedor.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NProveedor"), "")
                lblNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                txtFax.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Fax"), "")
                txtEMail.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("EMail"), "")
                CargarPrimerContacto(txtNProveedor.Text)
            Else
                ' When nothing matches, all supplier fields are cleared and focus returns to the
                ' code box for a new entry.
                txtNProveedor.Text = ""
                lblNombre.Text = ""
                txtFax.Text = ""
                txtEMail.Text = ""
                txtNProveedor.Focus()
            End If
        End If
    End Sub

    Private Sub dgConceptos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        ' A read-only grid ignores clicks entirely, including the Servido toggle and the button
        ' column.
        If dgConceptos.ReadOnly Then Exit Sub

        ' Clicks on header cells arrive with an index of -1 and are ignored.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            ' Empty becomes "Sí", "Sí" becomes "No" and "No" becomes "Sí". Any other value is left
            ' as it is, but CambioEstado still runs.
            If dgConceptos.Columns(cServido.Name).Index = e.ColumnIndex And btnNuevo.Enabled Then
                If Archivado Then Exit Sub
                If ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value, "") = "" Then
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "Sí"
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Style.BackColor = Color.LightGreen
                    ' The row Tag supplies NConcepto, and Servido is stored as '1' or '0' in step
                    ' with the text shown in the cell.
                    EjecutaSQL("UPDATE DetallePedidoEntrada SET Servido='1' WHERE NPedido='" & Replace(lbNPedido.Text, "'", "''") & "' AND NConcepto='" & Replace(CStr(dgConceptos.Rows(e.RowIndex).Tag), "'", "''") & "'")
                ElseIf dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "Sí" Then
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "No"
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Style.BackColor = Color.LightSalmon
                    EjecutaSQL("UPDATE DetallePedidoEntrada SET Servido='0' WHERE NPedido='" & Replace(lbNPedido.Text, "'", "''") & "' AND NConcepto='" & Replace(CStr(dgConceptos.Rows(e.RowIndex).Tag), "'", "''") & "'")
                ElseIf dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "No" Then
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "Sí"
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Style.BackColor = Color.LightGreen
                    EjecutaSQL("UPDATE DetallePedidoEntrada SET Servido='1' WHERE NPedido='" & Replace(lbNPedido.Text, "'", "''") & "' AND NConcepto='" & Replace(CStr(dgConceptos.Rows(e.RowIndex).Tag), "'", "''") & "'")
                End If
                CambioEstado()
            ElseIf dgConceptos.Columns(cServido.Name).Index = e.ColumnIndex Then
                If Archivado Then Exit Sub
                If ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value, "") = "" Then
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "Sí"
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Style.BackColor = Color.LightGreen
                ElseIf dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "Sí" Then
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "No"
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Style.BackColor = Color.LightSalmon
                ElseIf dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "No" Then
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Value = "Sí"
                    dgConceptos.Rows(e.RowIndex).Cells(cServido.Name).Style.BackColor = Color.LightGreen
                End If
                CambioEstado()
            ElseIf e.ColumnIndex = dgConceptos.Columns(cBoton.Name).Index Then
                'abrimos el formulario para añadir articulos en una nueva ventana 
                Dim rs As DataSet
                ' This check uses an exact code match without the Baja filter, unlike
                ' CargarDatosProveedor, so the box must hold a complete code.
                ConsultaSQL("Select * from PRoveedores Where NProveedor='" & Replace(Me.txtNProveedor.Text, "'", "''") & "'", rs)
                If rs.Tables(0).Rows.Count <= 0 Then
                    MsgBox("Debe introducir un proveedor valido para poder guardar el artículo")
                    Exit Sub
                End If
                Dim frm As New dlgAgregarArticulo
                frm.Owner = Me
                frm.Referencia = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value
                frm.RefFabricante = dgConceptos.Rows(e.RowIndex).Cells(cRefProveedor.Name).Value
                frm.Concepto = dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value
                frm.NProveedor = Me.txtNProveedor.Text
                ' An empty price cell is passed to the dialog as 0.
                If CStr(dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value) <> "" Then
                    frm.Precio = dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value
                Else
                    frm.Precio = 0
                End If
                frm.ShowDialog()
                ' The grid is only touched when the dialog reports a save and the user confirms
                ' the update.
                If frm.guardado Then 'comprobamos que entren en el if solo si ha habido modificacion
                    If MsgBox("¿Desea actualizar los artículos de la tabla con los datos guardados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then 'si ha realizado alguna accion sobre el articulo lo actualizamos en la tabla
                        dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value = frm.Referencia
                        dgConceptos.Rows(e.RowIndex).Cells(cConcepto.Name).Value = frm.Concepto
                        ' The price goes back as text with two decimals. CalcularImporteFila
                        ' recomputes this row before CalcularTotalMateriales runs.
                        dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = Format(frm.Precio, "0.00")
                        CalcularImporteFila(e.RowIndex)
                        CalcularTotalMateriales()
                    End If
                End If
                ' A form shown with ShowDialog is not disposed on close, so it is released here
                ' after its properties have been read.
                frm.Dispose()

            End If

        End If
    End Sub

End Class
