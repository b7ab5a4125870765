''' <summary>
''' Dialog that records whether margins are calculated with respect to the rbPvp option or the
''' rbNeto option. On load it checks the button matching the shared calculoRespectoPvp flag.
''' Accepting clears CalculoMargenes, inserts one row holding "True" or "False", updates the flag
''' and sets ok before closing.
''' </summary>
Public Class dlgCalculoMargen

    Public ok As Boolean

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EjecutaSQL("Delete CalculoMargenes")

        EjecutaSQL("Insert into CalculoMargenes (PVP) values ('" & IIf(Me.rbPvp.Checked, "True", "False") & "')")
        calculoRespectoPvp = Me.rbPvp.Checked
        ok = True
        Me.Close()
    End Sub

    Private Sub dlgCalculoMargen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If calculoRespectoPvp Then
            Me.rbPvp.Checked = True
        Else
            Me.rbNeto.Checked = True
        End If
    End Sub

End Class
