''' <summary>
''' Maintains the list of single-character series codes kept in SeriesAlbaranesEntrada, showing them
''' in Tabla and letting the user add or remove them. Loading and every successful add or delete
''' call GeneraTabla, so the list always reflects the table after a change. Adding takes the code
''' from cmbSerie, rejects lengths other than one and codes already stored, then saves it. Deleting
''' asks for confirmation and is refused while any AlbaranesEntrada number begins with that code.
''' Escape, F2 and F3 map to close, add and delete.
''' </summary>
Public Class dlgSeriesAlbaranesEntrada

    Private Sub dlgSeriesAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim DS As New DataSet, rwDatos As DataRow
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranesEntrada ORDER BY Serie", DS)
        Tabla.Items.Clear()
        If DS.Tables(0).Rows.Count > 0 Then
            For Each rwDatos In DS.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(rwDatos(0), ""))
            Next rwDatos
        End If
        ' Each reload also resets the combo to its first entry, so after an add the selection
        ' moves back to the top.
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim DS As DataSet, rwDatos As DataRow

        ' Only codes of exactly one character pass, matching the one-character prefix checked on
        ' delete; "10" is rejected for having length 2.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir un número válido del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        Else
            DS = New DataSet
            ' Doubling single quotes keeps the code inside the SQL string literal.
            ConsultaSQL("SELECT Serie FROM SeriesAlbaranesEntrada WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                MsgBox("No se ha podido añadir, el número " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
                SetFocus2(cmbSerie)
                Exit Sub
            End If
            GuardaDatos("SeriesAlbaranesEntrada", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
            GeneraTabla()
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim Resp As Object, DS As DataSet, rwDatos As DataRow

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Resp = MsgBox("Ha decidido eliminar la serie de albaranes '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
        If Resp = MsgBoxResult.Yes Then
            DS = New DataSet
            ' The series is read from the first character of each number, so deleting "A" is
            ' blocked while a note such as "A0001" exists.
            ConsultaSQL("SELECT NAlbaran FROM AlbaranesEntrada WHERE left(NAlbaran,1)='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algun albarán", MsgBoxStyle.Information)
                Exit Sub
            End If
            EjecutaSQL("DELETE SeriesAlbaranesEntrada WHERE Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'")
            GeneraTabla()
        End If
    End Sub

    Private Sub dlgSeriesAlbaranes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()

            Case Keys.F2 'Añadir
                ' Shortcuts click a button only while it is visible and enabled, so they follow
                ' the buttons' current state.
                If btnAñadir.Visible And btnAñadir.Enabled Then btnAñadir.PerformClick()

            Case Keys.F3 'Eliminar
                If btnEliminar.Visible And btnEliminar.Enabled Then btnEliminar.PerformClick()
        End Select
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
