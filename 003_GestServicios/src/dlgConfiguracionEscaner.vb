' Edits serial scanner settings kept in the first row of the dsLector.Escaner table. On load it
' lists the machine's serial ports and fills the controls from that row, or from fixed defaults
' when the table has no rows. Accepting writes the control texts back into that row, or appends
' one. Cancelling closes without saving.
Imports System.IO.Ports

Public Class dlgConfiguracionEscaner

    Private Sub dlgConfiguracionEscaner_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' GetPortNames is called again on every pass, so the list holds the ports present when the
        ' dialog opens.
        For i = 0 To SerialPort.GetPortNames.Length - 1
            cbPuertos.Items.Add(SerialPort.GetPortNames()(i))
        Next

        ' Only row 0 is read, and each fallback passed to ExtraeCampo matches the default used in
        ' the Else branch.
        If dsLector.Escaner.Rows.Count > 0 Then
            cbPuertos.Text = CStr(ExtraeCampo(dsLector.Escaner.Rows(0).Item("Puerto"), "COM1"))
            txtVelocidad.Text = CStr(ExtraeCampo(dsLector.Escaner.Rows(0).Item("Velocidad"), "9600"))
            txtDatos.Text = CStr(ExtraeCampo(dsLector.Escaner.Rows(0).Item("Bits"), "7"))
            cbParidad.Text = CStr(ExtraeCampo(dsLector.Escaner.Rows(0).Item("Paridad"), "Par"))
            cbParada.Text = CStr(ExtraeCampo(dsLector.Escaner.Rows(0).Item("BitsParada"), "2"))
        Else
            cbPuertos.Text = "COM1"
            txtVelocidad.Text = "9600"
            txtDatos.Text = "7"
            cbParidad.Text = "Par"
            cbParada.Text = "2"
        End If


    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        ' The control texts are stored as entered. An empty table gets a new row, which the next
        ' load reads as row 0.
        If dsLector.Escaner.Rows.Count > 0 Then
            dsLector.Escaner.Rows(0).Item("Puerto") = cbPuertos.Text
            dsLector.Escaner.Rows(0).Item("Velocidad") = txtVelocidad.Text
            dsLector.Escaner.Rows(0).Item("Bits") = txtDatos.Text
            dsLector.Escaner.Rows(0).Item("Paridad") = cbParidad.Text
            dsLector.Escaner.Rows(0).Item("BitsParada") = cbParada.Text
        Else
            dsLector.Escaner.AddEscanerRow(cbPuertos.Text, txtVelocidad.Text, txtDatos.Text, cbParidad.Text, cbParada.Text)
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' dsLector is left untouched, so any edits are discarded.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
