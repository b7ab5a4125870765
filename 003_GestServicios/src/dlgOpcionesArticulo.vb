''' <summary>
''' Dialog where the user picks one of four article actions; after it closes, the caller reads ok
''' and opcion. Enter accepts and Escape closes.
''' </summary>
Public Class dlgOpcionesArticulo
    Public ok As Boolean
    ''' <summary>
    ''' Set only on accept: 0 for rbModificar, 1 for rbUltimasCompras, 2 for rbFicha, otherwise 3.
    ''' </summary>
    Public opcion As Integer

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Me.rbModificar.Checked Then
            opcion = 0
        ElseIf Me.rbUltimasCompras.Checked Then
            opcion = 1
        ElseIf Me.rbFicha.Checked Then
            opcion = 2
        Else
            opcion = 3
        End If
        ok = True
        Me.Close()
    End Sub

    Private Sub dlgOpcionesArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' With Shift held, Escape and Enter are ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Unlike btnCerrar, Escape does not reset ok, so it keeps its previous value.
                    Me.Close()
                Case Keys.Enter
                    btnAceptar.PerformClick()
            End Select
        End If
    End Sub

    Private Sub dlgOpcionesArticulo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
