' Dialog for setting this terminal's two-character code and description and its drawer code. On
' load it fills the fields from the Terminal table and the shared ComunTPV.CodigoCajon. On accept
' it validates all three fields, replaces the Terminal table's contents with one row, and stores
' the drawer code in the current user's registry and in dsTPV.Cajon. It then updates the shared
' CodigoCajon and CodigoTerminal before closing.
Option Explicit On

Public Class dlgConfigTerminal


    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.LostFocus
        If (txtCodigo.Text <> "") Then
            ' Pads a numeric entry to two digits, for example "5" becomes "05", so it can pass the
            ' length check on accept. Text that is not a number makes CType throw, and "123" stays
            ' three characters long.
            txtCodigo.Text = Format(CType(txtCodigo.Text, Integer), "00")
        End If
    End Sub


    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Checks run in order: code, then description, then drawer code. The first failure shows a
        ' message, moves focus to that field and leaves without saving anything.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El campo Codigo debe tener una longitud de dos caracteres", MsgBoxStyle.Exclamation)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            MsgBox("El campo Descripción no puede estar en blanco", MsgBoxStyle.Exclamation)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        If Len(txtCodCajon.Text) <> 2 Then
            MsgBox("El campo Codigo Cajón debe tener una longitud de dos caracteres", MsgBoxStyle.Exclamation)
            SetFocus2(txtCodCajon)
            Exit Sub
        End If

        EjecutaSQL("DELETE FROM Terminal")
        ' Because every row is deleted first, the table ends up with exactly this one row.
        ' Doubling single quotes keeps them inside the SQL string literal, so O'Neil is sent as
        ' O''Neil.
        EjecutaSQL("INSERT INTO Terminal (Codigo,Descripcion) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "')")

        GuardarRegistro()
        ' The start takes the drawer from ConfigTpv.xml (dsTPV.Cajon), which is written on leaving.
        dsTPV.Cajon.Rows.Clear()
        dsTPV.Cajon.AddCajonRow(txtCodCajon.Text)
        ' Updating the shared value lets the rest of the program use the new drawer code right
        ' away.
        CodigoCajon = txtCodCajon.Text

        CodigoTerminal = txtCodigo.Text
        Me.Close()

    End Sub

    Private Sub dlgConfigTerminal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataSet
        Dim dr As DataRow

        CambiarEstilo(Me)
        ConsultaSQL("SELECT * FROM Terminal", ds)

        If ds.Tables(0).Rows.Count > 0 Then

            ' If the table holds several rows, the fields end up showing the last row read.
            For Each dr In ds.Tables(0).Rows
                txtCodigo.Text = ExtraeCampo(dr("Codigo"), "")
                txtDescripcion.Text = ExtraeCampo(dr("Descripcion"), "")
            Next

        End If

        txtCodCajon.Text = ComunTPV.CodigoCajon

    End Sub

    Private Sub dlgConfigTerminal_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Enter released anywhere on the form is handed to SendEnter.
        If e.KeyCode = Keys.Enter Then SendEnter(Me)
    End Sub

    Private Sub txtCodCajon_TextChanged(sender As Object, e As System.EventArgs) Handles txtCodCajon.TextChanged
        FormatoTextBox(sender, 1)
    End Sub


    Private Sub LeerRegistro()
        Dim regKey As Microsoft.Win32.RegistryKey

        ' The key is opened writable and created if it is missing. A missing CodCajon value then
        ' reads as an empty string.
        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Cajon", True)
        If regKey Is Nothing Then
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Cajon")
        End If

        If Not regKey Is Nothing Then

            txtCodCajon.Text = CStr(regKey.GetValue("CodCajon", ""))

        End If

        regKey.Close()

    End Sub

    Private Sub GuardarRegistro()
        Dim regKey As Microsoft.Win32.RegistryKey

        ' SetValue needs the key open for writing, hence the True argument. CreateSubKey covers
        ' the first save on a machine.
        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Cajon", True)
        If regKey Is Nothing Then
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Cajon")
        End If

        If Not regKey Is Nothing Then

            regKey.SetValue("CodCajon", txtCodCajon.Text)
            regKey.Close()

        End If


    End Sub
End Class
