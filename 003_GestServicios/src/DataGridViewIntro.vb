''' <summary>
''' Makes Enter act as Tab in the grid: both ProcessDialogKey and OnKeyDown send a Tab keystroke
''' through SendKeys instead of the default Enter handling, and ProcessDialogKey returns True to
''' mark the key as handled.
''' </summary>
Public Class DataGridViewIntro
    Inherits DataGridView

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send(vbTab)
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Then
            SendKeys.Send(vbTab)
        Else
            MyBase.OnKeyDown(e)
        End If
    End Sub

End Class
