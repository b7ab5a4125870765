' Calls FormatoTextBox with argument 1 on txtCuentaDev each time its text changes.
Imports System.Data.OleDb

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    Private Sub txtCuentaDev_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuentaDev.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
End Class
