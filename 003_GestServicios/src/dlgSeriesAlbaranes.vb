''' <summary>
''' Maintains the list of series codes stored in the SeriesAlbaranes table and shown in the Tabla
''' list. Loading the form and every successful add or delete call GeneraTabla, which reloads the
''' list from the database. A series can be added only if it is a one-character entry picked from
''' cmbSerie and is not already stored. Deleting asks for confirmation and is refused while any
''' Albaranes row uses the series. F2 adds, F3 deletes and Escape closes.
''' </summary>
Public Class dlgSeriesAlbaranes

    Private Sub dlgSeriesAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneraTabla()
    End Sub
    Private Sub GeneraTabla()
        Dim Rs As New DataSet, oRow As DataRow
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranes ORDER BY Serie", Rs)
        ' The list is cleared before refilling so that each reload after an add or delete does not
        ' duplicate entries.
        Tabla.Items.Clear()
        If Rs.Tables(0).Rows.Count > 0 Then
            For Each oRow In Rs.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(oRow.Item(0), ""))
            Next
        End If
        ' The combo is reset to its first entry after every reload.
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' The selected index rejects text typed outside the dropdown. The length check keeps each
        ' series to a single character, which the delete check relies on.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir un número válido del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If
        Dim Rs As New DataSet, oRow As DataRow
        ' Checks for an existing row before GuardaDatos inserts, so the same series is never
        ' stored twice.
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranes WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", Rs)
        If Rs.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, el número " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If
        GuardaDatos("SeriesAlbaranes", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
        GeneraTabla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim Resp As Object = MsgBox("Ha decidido eliminar la serie de albaranes '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
        If Resp <> MsgBoxResult.Yes Then Exit Sub
        Dim rs As New DataSet, oRow As DataRow
        ' A series counts as in use when any NAlbaran starts with it; for example, series "2" is
        ' blocked by an NAlbaran of "2000145".
        ConsultaSQL("SELECT NAlbaran FROM Albaranes WHERE left(NAlbaran,1)='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algun albarán", MsgBoxStyle.Information)
            Exit Sub
        End If
        EjecutaSQL("DELETE SeriesAlbaranes WHERE Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'")
        GeneraTabla()
    End Sub

    Private Sub dlgSeriesAlbaranes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' The shortcut fires only when the button could be clicked, so F2 and F3 cannot
                ' get around a hidden or disabled button.
                If btnAñadir.Visible And btnAñadir.Enabled Then btnAñadir.PerformClick()
            Case Keys.F3
                If btnEliminar.Visible And btnEliminar.Enabled Then btnEliminar.PerformClick()
        End Select
    End Sub

    Private Sub btnCancelar_Click( _
      ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
