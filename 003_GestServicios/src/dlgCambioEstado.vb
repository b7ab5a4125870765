''' <summary>
''' Lets the user pick a repair status and, for finished statuses, an end date. The caller sets
''' Estado and fechaFin before showing the dialog, then reads ok, Estado and fechaFin after it
''' closes. Load maps the incoming status text to a radio button. The four CheckedChanged handlers
''' keep the date panel in step with the selection, and Accept writes the choice back.
''' </summary>
Public Class dlgCambioEstado
    ''' <summary>
    ''' Only Accept sets this True and Cancel sets it False, so the caller should check it before
    ''' trusting Estado and fechaFin.
    ''' </summary>
    Public ok As Boolean
    Public Estado As String
    Public fechaFin As Date

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The four CheckedChanged handlers are identical and read every radio button rather than the
    ''' sender. The date panel is shown only for NO REPARACION and REPARADO, so any change to this
    ''' logic must be repeated in all four.
    ''' </summary>
    Private Sub rbPendiente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPendiente.CheckedChanged
        If rbPendiente.Checked Then
            pFechaFin.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False
        ElseIf rbNoReparacion.Checked Then
            pFechaFin.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True
        End If
    End Sub

    Private Sub rbEnCurso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnCurso.CheckedChanged
        If rbPendiente.Checked Then
            pFechaFin.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False
        ElseIf rbNoReparacion.Checked Then
            pFechaFin.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True
        End If
    End Sub

    Private Sub rbReparado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReparado.CheckedChanged
        If rbPendiente.Checked Then
            pFechaFin.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False
        ElseIf rbNoReparacion.Checked Then
            pFechaFin.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True
        End If
    End Sub

    Private Sub rbNoReparacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoReparacion.CheckedChanged
        If rbPendiente.Checked Then
            pFechaFin.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False
        ElseIf rbNoReparacion.Checked Then
            pFechaFin.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True
        End If
    End Sub

    Private Sub dlgCambioEstado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The date is preset to today with no time part. An Estado other than the four cases
        ' checks no button and keeps today's date.
        dtFechaFin.Value = Now.ToShortDateString
        Select Case Estado
            Case "PENDIENTE"
                rbPendiente.Checked = True
            Case "EN CURSO"
                rbEnCurso.Checked = True
            Case "REPARADO"
                rbReparado.Checked = True
                dtFechaFin.Value = fechaFin
            Case "NO REPARACION"
                rbNoReparacion.Checked = True
                dtFechaFin.Value = fechaFin
        End Select
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbPendiente.Checked Then
            Estado = "PENDIENTE"
            ' This literal equals the default Date value, which clears the end date for unfinished
            ' statuses.
            fechaFin = #12:00:00 AM#
        ElseIf rbEnCurso.Checked Then
            Estado = "EN CURSO"
            fechaFin = #12:00:00 AM#
        ElseIf rbNoReparacion.Checked Then
            Estado = "NO REPARACION"
            fechaFin = dtFechaFin.Value
        ElseIf rbReparado.Checked Then
            Estado = "REPARADO"
            fechaFin = dtFechaFin.Value
        End If
        ' If no button is checked, Estado and fechaFin keep their incoming values, yet ok still
        ' becomes True.
        ok = True
        Me.Close()
    End Sub
End Class
