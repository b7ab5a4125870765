''' <summary>
''' Shows the absence an operator has on a given date, so the caller must set NOperario, Operario
''' and Fecha before showing the dialog. On load it queries absence rows for that operator whose
''' Desde–Hasta range includes Fecha, and shows the absence name and hours from the first row.
''' Escape triggers the cancel button, which closes the form.
''' </summary>
Public Class dlgMostrarAusencia

    Public NOperario, Operario As String
    Public Fecha As Date

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgMostrarAusencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lbFecha.Text = Fecha
        Me.lbOperario.Text = Operario
        Dim rs As DataSet

        ConsultaSQL("SELECT DetalleBajasOperario.Horas,TiposAusencias.Nombre as Ausencia FROM DetalleBajasOperario INNER JOIN TiposAusencias ON DetalleBajasOperario.NAusencia=TiposAusencias.Codigo WHERE NOperario='" & Replace(NOperario, "'", "''") & "' AND '" & Fecha & "' BETWEEN Desde AND Hasta", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            lbAusencia.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Ausencia"), "")
            ' A zero hours value shows 8 instead, so a value of 0 passed as ExtraeCampo's fallback
            ' also yields 8.
            If ExtraeCampo(rs.Tables(0).Rows(0).Item("Horas"), 0) <> 0 Then
                lbHoras.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Horas"), 0)
            Else
                lbHoras.Text = "8"
            End If
        Else
            ' When no absence covers the date, hours show 0 and lbAusencia keeps its design-time
            ' text.
            lbHoras.Text = "0"
        End If
    End Sub

    Private Sub dlgMostrarAusencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.btnCancelar.PerformClick()
    End Sub
End Class
