' Handles keyboard input and serial-number checks for the entry-note detail form. On each
' activation it resets the scanner buffer and loads search data on a background thread. KeyDown
' maps F2, F3 and F4 to new, modify and save, and Escape to cancel or close, each firing only when
' the matching toolbar button is enabled and visible. Enter is passed to SendEnter except in two
' text boxes. CompruebaNumsSerie checks that every grid row needing serial numbers has at least as
' many recorded serials as its quantity.
Partial Public Class frmDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form


    Private Sub frmDetalleAlbaranEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reset on every activation so scanner input collected earlier starts again from empty.
        DatosEscaner = ""
        ' A new thread is started on each activation, so the search data loads without blocking
        ' the form's UI thread.
        Dim th As New System.Threading.Thread(AddressOf ModuloComun.CargaDatosBusquedas)
        th.Start()
    End Sub

    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Dim btBoton As ToolStripButton = Nothing
        ' With Shift held, no key is handled here.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2 'nuevo
                    btBoton = btnNuevo
                    If Not btBoton Is Nothing Then
                        ' Gating on the button's state keeps each shortcut to what the toolbar
                        ' currently allows.
                        If btBoton.Enabled And btBoton.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3 'modificar
                    btBoton = btnModificar
                    If Not btBoton Is Nothing Then
                        If btBoton.Enabled And btBoton.Visible Then
                            Modificar(sender, e)
                        End If
                    End If
                Case Keys.Escape
                    ' Escape cancels an edit while cancelling is possible; otherwise it closes the
                    ' form, subject to btnCerrar's state.
                    If btnCancelar.Enabled Then
                        btBoton = btnCancelar
                        If Not btBoton Is Nothing Then
                            If btBoton.Enabled And btBoton.Visible Then
                                Cancelar()
                            End If
                        End If
                    Else
                        btBoton = btnCerrar
                        If Not btBoton Is Nothing Then
                            If btBoton.Enabled And btBoton.Visible Then
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4 'guardar
                    btBoton = btnGuardar
                    If Not btBoton Is Nothing Then
                        If btBoton.Enabled And btBoton.Visible Then
                            Guardar(sender, e)
                        End If
                    End If
                Case Keys.Enter
                    ' Enter in these two boxes is left to the control itself.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    ElseIf Me.ActiveControl.Name = "txtEdicion1" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If

            End Select
        End If
    End Sub

    Private Function CompruebaNumsSerie() As Boolean
        Dim bOK As Boolean = True
        For Each drFila As DataGridViewRow In dgConceptos.Rows
            ' Only rows whose serial cell Tag is "1" need serial numbers.
            If CStr(drFila.Cells(cNumsSerie.Name).Tag) = "1" Then
                ' Apostrophes are doubled so the article number stays a valid quoted filter
                ' literal.
                Dim dvFiltro As New DataView(numerosSerie, "Narticulo='" & Replace(CStr(drFila.Cells(cNArticulo.Name).Value), "'", "''") & "'", "", DataViewRowState.CurrentRows)
                If Not CStr(drFila.Cells(cCantidad.Name).Value) = "" Then
                    ' Example: quantity 3 with 2 matching serials sets the row error and stops at
                    ' that row; rows with an empty quantity are skipped.
                    If dvFiltro.ToTable.Rows.Count >= CInt(drFila.Cells(cCantidad.Name).Value) Then
                        bOK = True
                        drFila.ErrorText = ""
                    Else
                        drFila.ErrorText = "Introduzca el numero de serie"
                        bOK = False
                        Exit For
                    End If
                End If
            End If
        Next
        Return bOK
    End Function


End Class
