' Lets the user choose three printers, saved under the ImpresoraFax, ImpresoraAlbaran and
' ImpresoraGeneral names. Loading fills three combo boxes with the installed printers and
' preselects the values currently held in the shared variables of the same names. Accepting writes
' the three combo texts to the registry and copies them into those shared variables, so the rest
' of the program sees the choice at once.
Imports Microsoft.Win32

Public Class dlgConfigFax

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim clave As RegistryKey
        ' The machine-wide key is tried first. If opening or creating it throws, for example
        ' without rights to write under LocalMachine, the same path under CurrentUser is used
        ' instead.
        Try
            clave = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras", True)
            If clave Is Nothing Then
                clave = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras")
            End If
        Catch ex As Exception
            clave = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras", True)
            If clave Is Nothing Then
                clave = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestServicios\\Configuracion\\Impresoras")
            End If
        End Try
        ' When neither hive yields a key, nothing is persisted.
        If Not (clave Is Nothing) Then
            clave.SetValue("ImpresoraFax", Me.cbImpresoras.Text)
            clave.SetValue("ImpresoraAlbaran", Me.cbImpresoraAlbaran.Text)
            clave.SetValue("ImpresoraGeneral", Me.cbImpresora.Text)
            clave.Close()
        End If

        ' These are set whatever the registry outcome, so the choice still holds for the current
        ' session.
        ImpresoraFax = Me.cbImpresoras.Text
        ImpresoraAlbaran = Me.cbImpresoraAlbaran.Text
        ImpresoraGeneral = Me.cbImpresora.Text


        Me.Close()
    End Sub

    Private Sub dlgConfigFax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        For i = 0 To Printing.PrinterSettings.InstalledPrinters.Count - 1
            Me.cbImpresoras.Items.Add(Printing.PrinterSettings.InstalledPrinters(i))
            Me.cbImpresoraAlbaran.Items.Add(Printing.PrinterSettings.InstalledPrinters(i))
            Me.cbImpresora.Items.Add(Printing.PrinterSettings.InstalledPrinters(i))
        Next

        ' Each box is preselected by matching the stored printer name against the installed names
        ' added above.
        Me.cbImpresoras.SelectedItem = ImpresoraFax
        Me.cbImpresoraAlbaran.SelectedItem = ImpresoraAlbaran
        Me.cbImpresora.SelectedItem = ImpresoraGeneral
    End Sub

    Private Sub dlgConfigFax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Any key pressed with Shift is ignored, so Shift+Enter and Shift+Escape do nothing here.
        If e.Shift Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                SendEnter(Me)
        End Select
    End Sub
End Class
