' Handles keyboard shortcuts and activation for the supplier invoice detail form, and checks that
' lines needing serial numbers have enough of them. Each activation clears DatosEscaner and
' reloads search data on a background thread. Function keys run the same actions as the toolbar
' buttons, but only while the matching button is enabled and visible.
Imports GestServicios.ModuloBD
Imports GestServicios.ModuloComun
Partial Public Class frmDetalleFacturaProveedor
    Inherits System.Windows.Forms.Form

    Private Sub frmDetalleFacturaProveedor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        DatosEscaner = ""
        ' Activated fires every time the form regains focus, so this load repeats each time and
        ' runs off the UI thread.
        Dim pr As New Threading.Thread(AddressOf CargaDatosBusquedas)
        pr.Start()

    End Sub

    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim objTemp As System.Windows.Forms.ToolStripButton
        objTemp = Nothing
        ' Any key pressed together with Shift is ignored entirely.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    'F2
                    objTemp = btnNuevo
                    If objTemp IsNot Nothing Then
                        If objTemp.Enabled And objTemp.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    'F3
                    objTemp = btnModificar
                    If objTemp IsNot Nothing Then
                        If objTemp.Enabled And objTemp.Visible Then
                            Modificar()
                        End If
                    End If
                ' Escape cancels the current edit while Cancel is enabled; otherwise it closes the
                ' form, provided the close button is enabled and visible.
                Case Keys.Escape
                    'Esc
                    If btnCancelar.Enabled Then
                        objTemp = btnCancelar
                        If objTemp IsNot Nothing Then
                            If objTemp.Enabled And objTemp.Visible Then
                                Cancelar()
                            End If
                        End If
                    Else
                        objTemp = btnCerrar
                        If objTemp IsNot Nothing Then
                            If objTemp.Enabled And objTemp.Visible Then
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    'F4
                    objTemp = btnGuardar
                    If objTemp IsNot Nothing Then
                        If objTemp.Enabled And objTemp.Visible Then
                            Guardar(sender, e)
                        End If
                    End If
                Case Keys.F5
                    'F5
                    objTemp = btnGuardar
                    If objTemp IsNot Nothing Then
                        If objTemp.Enabled And objTemp.Visible Then
                            ' GuardaryNuevo is True only for the duration of this Guardar call and
                            ' is reset afterwards, so a later F4 save runs without it.
                            GuardaryNuevo = True
                            Guardar(sender, e)
                            GuardaryNuevo = False
                        End If
                    End If
                Case Keys.Enter
                    'intro
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If
                    If Me.ActiveControl.Name = "dgConceptos" Then
                        Exit Sub
                    End If
                    SendEnter(Me)
                Case Else
                    Return
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Only rows whose serial-number cell Tag is "1" and whose quantity is filled are checked. The
    ''' function returns False at the first short row, marks that row's ErrorText and stops, leaving
    ''' later rows unchecked.
    ''' </summary>
    Private Function CompruebaNumsSerie() As Boolean

        CompruebaNumsSerie = True

        For Each fila As DataGridViewRow In dgConceptos.Rows

            If CStr(fila.Cells(cNumsSerie.Name).Tag) = "1" Then

                ' Single quotes in the article number are doubled so the RowFilter expression
                ' stays valid.
                Dim dv As New DataView(numerosSerie, "Narticulo='" & Replace(CStr(fila.Cells(cNArticulo.Name).Value), "'", "''") & "'", "", DataViewRowState.CurrentRows)

                If (CStr(fila.Cells(cCantidad.Name).Value) <> "") Then
                    ' For example, a quantity of 3 with only 2 matching serial rows fails. A
                    ' non-numeric quantity makes CInt throw.
                    If dv.ToTable.Rows.Count >= CInt(fila.Cells(cCantidad.Name).Value) Then
                        CompruebaNumsSerie = True
                        fila.ErrorText = ""
                    Else
                        fila.ErrorText = "Introduzca el numero de serie"
                        CompruebaNumsSerie = False
                        Exit For
                    End If
                End If

            End If

        Next

    End Function

End Class
