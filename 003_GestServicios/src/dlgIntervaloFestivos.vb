''' <summary>
''' Dialog that collects either a date range or a single day with a number of hours, returning the
''' results in public fields that the caller reads after it closes. The opDias option switches which
''' input controls are shown. Accept fills Desde and Hasta, and in single-day mode also Horas,
''' leaving Ok True only when the input passes. Cancel clears Ok before closing.
''' </summary>
Public Class dlgIntervaloFestivos
    Public Desde As String
    Public Hasta As String
    Public Ok As Boolean
    Public Tipo As String
    Public Horas As Double

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Ok = True
        If opDias.Checked Then
            ' The date values are implicitly converted to text, so Desde and Hasta hold them in
            ' the current culture's format; Horas is not assigned in this mode and keeps whatever
            ' value it already had.
            Desde = dtDesde.Value
            Hasta = dtHasta.Value
        Else
            ' A single picked day becomes both ends of the interval, so Desde always equals Hasta
            ' here.
            Desde = dtDia.Value
            Hasta = dtDia.Value
            ' Empty or non-numeric text or exactly "0" is rejected. Ok returns to False and the
            ' dialog stays open.
            If txtHoras.Text = "" Or txtHoras.Text = "0" OrElse Not IsNumeric(txtHoras.Text) Then
                MsgBox("Debe especificar la cantidad de horas", vbExclamation)
                txtHoras.Focus()
                Ok = False
                Exit Sub
            End If
            ' The checks above have already rejected non-numeric text, so this conversion does not
            ' fail.
            Horas = CDbl(txtHoras.Text)
        End If
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub dlgIntervaloFestivos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape closes without touching Ok, so the caller sees whatever Ok already held,
            ' which is False on a fresh dialog.
            Me.Close()
        End If
    End Sub

    Private Sub opDias_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opDias.CheckedChanged
        ' The two groups of controls are toggled in opposite directions, so only one group is
        ' visible at a time.
        If opDias.Checked = True Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            dtDia.Visible = False
            txtHoras.Visible = False
            Label4.Visible = False
            Label5.Visible = False
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label1.Visible = False
            Label2.Visible = False
            dtDia.Visible = True
            txtHoras.Visible = True
            Label4.Visible = True
            Label5.Visible = True
        End If
    End Sub

    Private Sub dlgIntervaloFestivos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
