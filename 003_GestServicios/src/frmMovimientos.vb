''' <summary>
''' Form for recording a cash movement, either money in (opEntrada) or money out, with a reason and
''' an amount. The accept button checks that both fields are filled, then passes the data to
''' Movimientos. When Ticket.Cajon is set, it also builds a raw control string and sends it to the
''' ticket printer through AbrirCajon. The keyboard handler gives F2, Escape and Enter shortcuts.
''' </summary>
Public Class frmMovimientos

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SQL As String
        Dim SQLi As SqlClient.SqlCommand
        ' Each check exits before anything is recorded if EnBlanco flags its field.
        If EnBlanco(txtMovimiento, "el motivo del movimiento") Then Exit Sub
        If EnBlanco(txtImporte, "el importe del movimiento") Then Exit Sub

        ' Only the type code differs: "2" for entrada and "1" for salida. Both use the current
        ' time, CodVendedor, the amount text as typed and the same fixed remaining arguments.
        If opEntrada.Checked Then
            Movimientos(Now, "2", "", txtMovimiento.Text, CodVendedor, txtImporte.Text, "C", 0, 0, 0, "")
        Else
            Movimientos(Now, "1", "", txtMovimiento.Text, CodVendedor, txtImporte.Text, "C", 0, 0, 0, "")
        End If
        ' The form closes only on this path.
        If Ticket.Cajon Then
            AbrirCajon()
            Me.Close()
        End If
    End Sub

    Private Sub AbrirCajon()
        Dim Patron As String
        ' The ten configured codes are each converted with Chr and joined in order into one
        ' string, which is sent to the printer as is.
        Patron = Chr(Ticket.CodCajon1) & Chr(Ticket.CodCajon2) & Chr(Ticket.CodCajon3) & Chr(Ticket.CodCajon4) & Chr(Ticket.CodCajon5) & _
                Chr(Ticket.CodCajon6) & Chr(Ticket.CodCajon7) & Chr(Ticket.CodCajon8) & Chr(Ticket.CodCajon9) & Chr(Ticket.CodCajon10)

        ' Any error from the dialog, the registry or the raw send is skipped, so the button
        ' handler still reaches its close.
        On Error Resume Next
        ' With no stored ticket printer, the user picks one. That choice is saved in the
        ' current-user registry and in ImpresorasDef.Tickets, so later calls take the Else branch
        ' directly.
        If IsNothing(ImpresorasDef.Tickets) Then
            Impresoras.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            MsgBox("NO HAY UNA IMPRESORA DE TICKETS PREDETERMINADA, SELECCIONELA PARA IMPRIMIR EL TICKET", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            If Impresoras.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                'Registramos la Impresora predeterminada
                Dim Clave As Microsoft.Win32.RegistryKey
                ' The key is opened writable and created if it does not exist.
                Clave = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras", True)
                If Clave Is Nothing Then
                    Clave = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Impresoras")
                End If
                If Not Clave Is Nothing Then
                    Clave.SetValue("Tickets", Impresoras.PrinterSettings.PrinterName)
                    Clave.Close()
                    ImpresorasDef.Tickets = Impresoras.PrinterSettings.PrinterName
                End If

                ' If the dialog is cancelled, nothing is sent.
                RawPrinterHelper.SendStringToPrinter(Impresoras.PrinterSettings.PrinterName, Patron)
            End If
        Else
            RawPrinterHelper.SendStringToPrinter(ImpresorasDef.Tickets, Patron)
        End If
        On Error GoTo 0
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub txtImporte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImporte.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub frmMovimientos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub txtMovimiento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMovimiento.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub frmMovimientos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Escape only clicks Button2 while it is enabled.
        Select Case e.KeyCode
            Case Keys.F2
                If opEntrada.Checked Then
                    opSalida.Checked = True
                Else
                    opEntrada.Checked = True
                End If
            Case Keys.Escape
                If Button2.Enabled = True Then Button2.PerformClick()
            Case Keys.Enter
                SendEnter(Me)
        End Select
    End Sub

    Private Sub opSalida_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opSalida.CheckedChanged
        If opSalida.Checked Then
            opSalida.BackColor = Color.LightGreen
            opEntrada.BackColor = Color.White
        Else
            opEntrada.BackColor = Color.LightGreen
            opSalida.BackColor = Color.White
        End If
    End Sub
End Class
