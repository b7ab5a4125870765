''' <summary>
''' Starts the updater: a first argument of "Exe" opens frmPrincipal modally in mode 0 and
''' "Installer" in mode 1, while any other argument, or none, does nothing.
''' </summary>
Public Module Arranque
    Public Sub Main(ByVal Args As String())
        If Args Is Nothing Then End

        If Args.Length > 0 Then
            If Args(0).ToString = "Exe" Then
                Dim Act As New frmPrincipal
                Act.TipoAct = 0 ' Exe
                Act.ShowDialog()
            ElseIf Args(0).ToString = "Installer" Then
                Dim Act As New frmPrincipal
                Act.TipoAct = 1 'Installer
                Act.ShowDialog()
            End If

        End If
    End Sub
End Module
