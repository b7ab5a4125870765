''' <summary>
''' Dialog for changing a record's state among PENDIENTE, EN CURSO and TERMINADO, with a date and an
''' operator. The caller fills Estado, fechaIni, fechaFin, Operario and NOperario before showing it.
''' On load, the dialog lists active operators and preselects the state and dates. The radio
''' handlers show only the date panel for the checked state. Aceptar writes the state, one date and
''' the operator code back to the same fields and sets ok, so the caller should read ok first.
''' </summary>
Public Class dlgCambioEstadoAviso
    ''' <summary>
    ''' Set True only by btnAceptar and False by btnCancelar, so callers check it before using the
    ''' other fields.
    ''' </summary>
    Public ok As Boolean
    Public Estado As String
    Public fechaFin As Date
    Public fechaIni As Date
    Public Operario As String
    Public NOperario As String
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The radio handlers share one rule based on whichever button is checked: PENDIENTE hides both
    ''' date panels, EN CURSO shows only the start date and TERMINADO shows only the end date.
    ''' </summary>
    Private Sub rbPendiente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPendiente.CheckedChanged
        If rbPendiente.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True : pFechaIni.Visible = False
        End If
    End Sub

    Private Sub rbEnCurso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnCurso.CheckedChanged
        If rbPendiente.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True : pFechaIni.Visible = False
        End If
    End Sub

    Private Sub rbReparado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReparado.CheckedChanged
        If rbPendiente.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True : pFechaIni.Visible = False
        End If
    End Sub

    Private Sub rbNoReparacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rbPendiente.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = False
        ElseIf rbEnCurso.Checked Then
            pFechaFin.Visible = False : pFechaIni.Visible = True
        ElseIf rbReparado.Checked Then
            pFechaFin.Visible = True : pFechaIni.Visible = False
        End If
    End Sub

    Private Sub dlgCambioEstado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarOperarios()
        ' The unused picker gets Now so it holds a default if the user switches state. A value not
        ' listed here leaves the radios and pickers as designed.
        Select Case Estado
            Case "PENDIENTE"
                rbPendiente.Checked = True
                dtFechaIni.Value = Now : dtFechaFin.Value = Now
            Case "EN CURSO"
                rbEnCurso.Checked = True
                dtFechaIni.Value = fechaIni : dtFechaFin.Value = Now
            Case "TERMINADO"
                rbReparado.Checked = True
                dtFechaFin.Value = fechaFin : dtFechaIni.Value = Now
        End Select
        ' Builds the same "name - code" text as the combo items so the current operator shows as
        ' selected.
        If NOperario <> "" Then cbOperario.Text = Operario & " - " & NOperario
    End Sub
    Private Sub CargarOperarios()
        Dim Ds As DataSet
        Dim dRow As DataRow

        ' Lists only operators whose Baja is null or 'False', ordered by NOperario.
        ConsultaSQL("SELECT * FROM Operarios Where isNUll(Operarios.Baja,'False')='False' ORDER BY NOperario", Ds)
        cbOperario.Items.Clear()
        ' Index 0 is a placeholder, and btnAceptar treats SelectedIndex <= 0 as no operator
        ' chosen.
        cbOperario.Items.Add(" - SELECCIONE - ")

        For Each dRow In Ds.Tables(0).Rows
            cbOperario.Items.Add(dRow("Nombre") & " - " & ExtraeCampo(dRow("NOperario"), ""))
        Next
        ' After the placeholder is added the count is at least one, so the placeholder starts
        ' selected.
        If cbOperario.Items.Count > 0 Then cbOperario.SelectedIndex = 0
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbPendiente.Checked Then
            Estado = "PENDIENTE"
            ' Dates that don't apply to the chosen state are reset to Nothing, the default Date
            ' value.
            fechaFin = Nothing : fechaIni = Nothing
        ElseIf rbEnCurso.Checked Then
            Estado = "EN CURSO"
            fechaFin = Nothing : fechaIni = dtFechaIni.Value
        ElseIf rbReparado.Checked Then
            ' Only TERMINADO needs an operator. Return keeps the dialog open without touching ok.
            If cbOperario.SelectedIndex <= 0 Then
                MsgBox("Debe seleccionar un operario para dar por finalizado el aviso.", MsgBoxStyle.Exclamation)
                Return
            End If
            Estado = "TERMINADO"
            fechaFin = dtFechaFin.Value : fechaIni = Nothing
        End If
        If cbOperario.SelectedIndex > 0 Then
            ' Takes the last four characters of the item text, so "X - 0012" gives "0012". This
            ' depends on operator codes being four characters long.
            NOperario = Strings.Right(cbOperario.Text, 4)
        Else
            NOperario = ""
        End If
        ok = True
        Me.Close()
    End Sub
End Class
