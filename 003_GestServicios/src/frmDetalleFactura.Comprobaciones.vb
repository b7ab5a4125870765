' Handles form activation, keyboard shortcuts and two checks on invoice data. Each activation
' clears DatosEscaner and starts a background thread running CargaDatosBusquedas. Function and
' Escape keys trigger toolbar actions only while the matching button is enabled and visible.
' ComprobarHuecos looks for the first missing invoice number in the current series and year and
' lets the user reuse it. CompruebaNumsSerie confirms that lines needing serial numbers have
' enough entries in numerosSerie.
Imports System.Windows.Forms
Imports System.Data.DataRow
Imports System.Data.SqlClient
Imports System.Threading


Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    Private Sub frmDetalleFactura_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        DatosEscaner = ""
        ' A new thread is started on every activation, not only the first.
        Dim TCargaDatos As New Threading.Thread(AddressOf CargaDatosBusquedas)
        TCargaDatos.Start()
    End Sub

    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim btn As ToolStripButton = Nothing

        ' Any key pressed with Shift held is ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Me.Nuevo(sender, e)
                    End If
                Case Keys.F3
                    btn = btnModificar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Me.Modificar()
                    End If
                Case Keys.Escape
                    ' Escape cancels while cancelling is possible; otherwise it closes the form.
                    If btnCancelar.Enabled Then
                        btn = btnCancelar
                        If Not btn Is Nothing Then
                            If btn.Enabled And btn.Visible Then Me.Cancelar(sender, e)
                        End If
                    Else
                        btn = btnCerrar
                        If Not btn Is Nothing Then
                            If btn.Enabled And btn.Visible Then Me.Close()
                        End If
                    End If
                Case Keys.F4
                    btn = btnGuardar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Me.Guardar(sender, e)
                    End If
                Case Keys.F5
                    btn = btnGuardar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Me.Imprimir()
                    End If
                Case Keys.F6
                    btn = btnGuardar
                    If Not btn Is Nothing Then
                        If btn.Enabled And btn.Visible Then Me.ImprimirResumen()
                    End If
                Case Keys.Enter
                    ' Enter is left to the observations box and the concepts grid; other controls
                    ' go to SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    If Me.ActiveControl.Name = "dgConceptos" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Function ComprobarHuecos() As String
        ' When Bloqueo2 is set, the function exits without assigning a result, so it returns
        ' Nothing.
        If Bloqueo2 Then Exit Function

        Dim Lote, NuevoID As String

        Dim DS As DataSet
        Dim DR As DataRow
        Dim HuecoEncontrado As Boolean

        Lote = cbSerie.Text
        ' Starting value: series, two-digit year, "0000"; series "A" in 2024 gives "A240000".
        NuevoID = Lote & Mid(CStr(Year(dpFecha.Value)), 3, 2) & "0000"
        HuecoEncontrado = False

        ' Ascending order lets each row be compared with the next expected number.
        ConsultaSQL("SELECT NFactura FROM Facturas WHERE NFactura LIKE '" & Replace(Lote, "'", "''") & Mid(CStr(Year(dpFecha.Value)), 3, 2) & "%' ORDER BY NFactura", DS)

        For Each DR In DS.Tables(0).Rows
            ' Mid(NuevoID, 4, 4) reads the counter assuming a one-character series. With rows
            ' A240001, A240002, A240004, the third pass builds A240003, which differs from
            ' A240004, so a gap is found.
            NuevoID = Lote & Mid(CStr(Year(dpFecha.Value)), 3, 2) & Format(CDbl(Mid(NuevoID, 4, 4)) + 1, "0000")
            If NuevoID <> ExtraeCampo(DR("NFactura"), "") Then
                HuecoEncontrado = True
                Exit For
            End If
        Next

        If HuecoEncontrado Then
            If MsgBox("Existen huecos en la numeración para la serie " & Lote & ". ¿Desea utilizar el primero de estos huecos?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
                ' Drops the series character, so "A240003" returns "240003".
                ComprobarHuecos = Mid(NuevoID, 2, 6)
            Else
                ComprobarHuecos = AsignarCodigoFactura()
            End If
        Else
            ComprobarHuecos = AsignarCodigoFactura()
        End If
    End Function

    Private Function CompruebaNumsSerie() As Boolean
        CompruebaNumsSerie = True
        For Each Linea As DataGridViewRow In dgConceptos.Rows
            ' Only lines tagged "1" are checked, and lines with an empty quantity are skipped.
            If CStr(Linea.Cells(cNumsSerie.Name).Tag) = "1" Then
                Dim dv As DataView
                ' Filters by article number, so lines with the same article share one pool of
                ' serial rows.
                dv = New DataView(numerosSerie, "Narticulo='" & CStr(Linea.Cells(cNArticulo.Name).Value) & "'", "", DataViewRowState.CurrentRows)
                If CStr(Linea.Cells(cCantidad.Name).Value) <> "" Then
                    ' The first line with fewer serials than its quantity gets an error text and
                    ' stops the loop with False.
                    If dv.ToTable.Rows.Count >= CInt(Linea.Cells(cCantidad.Name).Value) Then
                        CompruebaNumsSerie = True
                        Linea.ErrorText = ""
                    Else
                        Linea.ErrorText = "Introduzca el numero de serie"
                        CompruebaNumsSerie = False
                        Exit For
                    End If
                End If
            End If
        Next
    End Function

End Class
