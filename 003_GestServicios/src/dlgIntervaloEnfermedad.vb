''' <summary>
''' Dialog that collects an absence period: either a date range or a single day with a number of
''' hours, plus an absence type chosen from the names in the TiposAusencias table. The caller reads
''' the public fields after the dialog closes, with Ok telling acceptance from cancellation. The
''' radio choice sets which inputs are shown and which values accept copies.
''' </summary>
Public Class dlgIntervaloEnfermedad
    Public Desde As String
    Public Hasta As String
    Public Ok As Boolean
    Public Tipo As String
    Public Horas As Double

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Ok = True
        If opDias.Checked = True Then
            ' In range mode Horas is not touched, so it keeps its previous value (0 on a new
            ' instance).
            Desde = dtDesde.Value
            Hasta = dtHasta.Value
        Else
            ' In single-day mode Desde and Hasta get the same date; the hours check rejects only
            ' an empty box or the exact text "0".
            Desde = dtDia.Value
            Hasta = dtDia.Value
            If txtHoras.Text = "" Or txtHoras.Text = "0" Then
                MsgBox("Debe especificar la cantidad de horas", MsgBoxStyle.Exclamation)
                txtHoras.Focus()
                Return
            End If
            Horas = CDbl(txtHoras.Text)
        End If

        ' The dates are stored before this check, so a missing type keeps the dialog open with
        ' them already set; the dialog closes only here.
        If cbTipo.Text = "" Then
            MsgBox("Debe especificar el tipo de ausencia", MsgBoxStyle.Exclamation)
            cbTipo.Focus()
        Else
            Tipo = cbTipo.Text
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub dlgIntervaloFestivos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub opDias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opDias.CheckedChanged
        ' Shows the range pickers or the day-and-hours inputs, never both, matching the branch
        ' taken on accept.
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

    Private Sub dlgIntervaloEnfermedad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarCombo()
    End Sub

    Private Sub CargarCombo()
        Dim DS As DataSet
        Dim DR As DataRow

        ConsultaSQL("SELECT * FROM TiposAusencias ORDER BY Nombre", DS)
        cbTipo.Items.Clear()
        For Each DR In DS.Tables(0).Rows
            cbTipo.Items.Add(ExtraeCampo(DR.Item("Nombre"), ""))
        Next
        ' Preselecting the first name means the type check only fails when the table returns no
        ' rows.
        If cbTipo.Items.Count > 0 Then cbTipo.SelectedIndex = 0
    End Sub

    Private Sub opHoras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opHoras.CheckedChanged

    End Sub
End Class
