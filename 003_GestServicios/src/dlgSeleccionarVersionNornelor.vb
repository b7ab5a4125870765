''' <summary>
''' Dialog where the user picks an option, and Accept stores that option's code in the public ProDis
''' field for the caller.
''' </summary>
Public Class dlgSeleccionarVersionNornelor
    ''' <summary>
    ''' Starts as the same code the standard option sets, so Cancel leaves this value.
    ''' </summary>
    Public ProDis As String = "0985"


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If opEstandar.Checked = True Then ProDis = "0985"
        If opRestaurantes.Checked = True Then ProDis = "0971"

        ' Checked last, so it overrides either earlier choice.
        If rbIcecat.Checked = True Then ProDis = "0932"

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub


    Private Sub dlgSeleccionarVersionNornelor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
