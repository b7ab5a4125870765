''' <summary>
''' Maintains the list of one-character repair series held in the SeriesReparaciones table.
''' GeneraTabla reloads the list view from that table in Serie order, and runs on load and after
''' each successful add or delete so the view matches the database. Adding requires a
''' single-character combo value that is not already stored before saving it. Deleting asks for
''' confirmation and refuses while any repair number begins with that series. Escape, F2 and F3
''' close the dialog, add and delete.
''' </summary>
Public Class dlgSeriesReparaciones

    Private Sub dlgSeriesAlbaranes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim Ds As New DataSet
        Dim DRow As DataRow
        ModuloComun.ConsultaSQL("SELECT Serie FROM SeriesReparaciones ORDER BY Serie", Ds)
        ' The list is cleared first so that reloading after an add or delete does not duplicate
        ' entries.
        Me.Tabla.Items.Clear()
        If Ds.Tables(0).Rows.Count > 0 Then
            For Each DRow In Ds.Tables(0).Rows
                Me.Tabla.Items.Add(ModuloComun.ExtraeCampo(DRow.Item(0), ""))
            Next
        End If
        ' Resets the combo to its first entry after each reload.
        Me.cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' A series is exactly one character, matching the single leading character of a repair
        ' number checked on delete.
        If Me.cmbSerie.SelectedIndex < 0 Or Len(Me.cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir un número válido del desplegable", MsgBoxStyle.Exclamation)
            ModuloComun.SetFocus2(Me.cmbSerie)
        Else
            Dim Ds As New DataSet
            Dim DRow As DataRow
            ModuloComun.ConsultaSQL("SELECT Serie FROM SeriesReparaciones WHERE Serie='" & Me.cmbSerie.Text & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se ha podido añadir, el número " & Me.cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
                ModuloComun.SetFocus2(Me.cmbSerie)
            Else
                ModuloComun.GuardaDatos("SeriesReparaciones", "Serie", "'" & Me.cmbSerie.Text & "'")
                Me.GeneraTabla()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' With nothing selected the button does nothing.
        If Me.Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim Response As Object
        Response = MsgBox("Ha decidido eliminar la serie de reparaciones '" & Me.Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If Response = MsgBoxResult.Yes Then
            Dim Ds As New DataSet
            ' A repair belongs to a series when the first character of NReparacion equals it, so
            ' series "A" blocks deletion while a repair such as "A0012" exists.
            ModuloComun.ConsultaSQL("SELECT NReparacion FROM Reparaciones WHERE left(NReparacion,1)='" & Me.Tabla.SelectedItems(0).Text & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Me.Tabla.SelectedItems(0).Text & "' porque existe en alguna reparación.", MsgBoxStyle.Information)
                Exit Sub
            End If
            ModuloComun.EjecutaSQL("DELETE SeriesReparaciones WHERE Serie='" & Me.Tabla.SelectedItems(0).Text & "'")
            Me.GeneraTabla()
        End If
    End Sub

    Private Sub dlgSeriesAlbaranes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' Shortcuts act only when the matching button is visible and enabled.
                If Me.btnAñadir.Visible And Me.btnAñadir.Enabled Then Me.btnAñadir.PerformClick()
            Case Keys.F3
                If Me.btnEliminar.Visible And Me.btnEliminar.Enabled Then Me.btnEliminar.PerformClick()
        End Select
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

End Class
