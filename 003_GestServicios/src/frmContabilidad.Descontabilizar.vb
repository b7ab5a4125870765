' Exports the checked rows of the supplier invoice, payment and return lists to accounting entry
' files, and keeps the export paths and options in the current user's registry. It also reverses
' the posted flag on checked rows, and builds date and type filter fragments for the lists. Each
' export asks for confirmation, then calls a ModuloComun routine with a list and the paths held in
' lblRuta/lblRuta3. On success it stamps lblFecha, saves the registry values, copies each output
' file to a timestamped name and logs it. On failure it runs the matching Descontabilizar function
' over the same list before showing the error. The Descontabilizar functions open and close the
' shared Conexion around their own updates.
Imports GarreTo
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Win32

Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports the checked supplier and expense invoices in Tabla3, plus a subaccounts file written
    ''' to lblRuta2. The entry files go to lblRuta and lblRuta3.
    ''' </summary>
    Private Sub GenerarFichero3()
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim resultado As String
            Dim orden As Integer
            ' Maps the sort radio buttons to the order code passed to the export: rbFechaCont
            ' gives 0, rbFechaFactura gives 1, and anything else gives 2.
            If rbFechaCont.Checked Then
                orden = 0
            ElseIf rbFechaFactura.Checked Then
                orden = 1
            Else
                orden = 2
            End If
            ' An empty string means success; any other text is the error message shown to the
            ' user. The fourth argument is 0 when rbNumFactura is checked and 1 otherwise.
            resultado = ModuloComun.ContabilizarFacturasProveedor(Tabla3, lblRuta.Text, lblRuta3.Text, IIf(rbNumFactura.Checked, 0, 1), orden, dtFechaCont.Value)
            If resultado = "" Then
                ' The subaccounts file is written only after the entries were exported without
                ' error.
                ModuloComun.GenerarSubcuentas2(Tabla3, lblRuta2.Text)
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                ' Saving here stores the new lblFecha stamp, so the last export time is shown
                ' again the next time the form loads.
                GuardarRegistro()
                'Utilizo el método Now de VB para obtener la fecha y hora actual
                Dim fActual As Date = Now
                Dim nFichero As String
                ' Replaces ':' and '/' so the date and time can be used in a file name. The date
                ' part follows the machine's short date format, so other separators in that format
                ' pass through unchanged.
                nFichero = Replace(Replace(fActual.ToShortDateString & " " & fActual.ToLongTimeString, ":", "_"), "/", "_")
                ' Strings.Left drops the last four characters, assuming a ".txt"-style extension.
                ' For example, "D:\out\asientos.txt" becomes "D:\out\asientos" followed by a
                ' space, nFichero and ".txt". File.Copy throws if the target already exists, such
                ' as after two exports within the same second.
                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                File.Copy(lblRuta3.Text, Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & nFichero & ".txt")
                ' Log type 3 records the supplier invoice export with the timestamp and both
                ' archived copy paths.
                GeneraLog(3, fActual.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt", Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & nFichero & ".txt")
                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else
                Dim r As Boolean = True
                r = DescontabilizarFacturasProveedor()
                ' Only the error is reported to the user; the Boolean returned by the reversal is
                ' stored in r but never shown.
                If resultado <> "" Then
                    MsgBox("No se ha podido generar el fichero de transpaso." + vbCrLf + "Error: " & resultado, MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Variant of GenerarFichero3 that uses the A3 export routine. It writes no subaccounts file
    ''' and archives only the lblRuta output.
    ''' </summary>
    Private Sub GenerarFichero3A3()
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim resultado As String
            Dim orden As Integer
            If rbFechaCont.Checked Then
                orden = 0
            ElseIf rbFechaFactura.Checked Then
                orden = 1
            Else
                orden = 2
            End If
            ' Takes the same order code and number/date flag as GenerarFichero3 but calls
            ' ContabilizarFacturasProveedorA3.
            resultado = ModuloComun.ContabilizarFacturasProveedorA3(Tabla3, lblRuta.Text, lblRuta3.Text, IIf(rbNumFactura.Checked, 0, 1), orden, dtFechaCont.Value)
            If resultado = "" Then
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()
                'Utilizo el método Now de VB para obtener la fecha y hora actual
                Dim fActual As Date = Now
                Dim nFichero As String
                nFichero = Replace(Replace(fActual.ToShortDateString & " " & fActual.ToLongTimeString, ":", "_"), "/", "_")
                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                ' Only one file is archived, so the lblRuta copy path is passed for both log path
                ' slots.
                GeneraLog(3, fActual.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt", Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else
                Dim r As Boolean = True
                ' Export failed: the posted flag is cleared on every row still checked in Tabla3,
                ' so those rows can be exported again.
                r = DescontabilizarFacturasProveedor()
                If resultado <> "" Then
                    MsgBox("No se ha podido generar el fichero de transpaso." + vbCrLf + "Error: " & resultado, MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the checked returns in Tabla5 and writes subaccounts through the form's own
    ''' GenerarSubcuentas rather than ModuloComun.GenerarSubcuentas2.
    ''' </summary>
    Private Sub GenerarFichero5()
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim resultado As String
            ' Returns take no ordering or numbering options, only the list and the two output
            ' paths.
            resultado = ModuloComun.ContabilizarDevoluciones(Tabla5, lblRuta.Text, lblRuta3.Text)
            If resultado = "" Then
                GenerarSubcuentas(Tabla5, lblRuta2.Text)
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()
                'Utilizo el método Now de VB para obtener la fecha y hora actual
                Dim fActual As Date = Now
                Dim nFichero As String
                nFichero = Replace(Replace(fActual.ToShortDateString & " " & fActual.ToLongTimeString, ":", "_"), "/", "_")
                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                File.Copy(lblRuta3.Text, Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & nFichero & ".txt")
                ' Log type 5 identifies a returns export.
                GeneraLog(5, fActual.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt", Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & nFichero & ".txt")
                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else
                Dim r As Boolean = True
                ' On failure, DescontabilizarDevoluciones clears the flag on each checked return,
                ' matched by invoice number and due-date number.
                r = DescontabilizarDevoluciones()
                If resultado <> "" Then
                    MsgBox("No se ha podido generar el fichero de transpaso." + vbCrLf + "Error: " & resultado, MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A3 variant of the returns export: it writes no subaccounts file and archives only the
    ''' lblRuta output.
    ''' </summary>
    Private Sub GenerarFichero5A3()
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim resultado As String
            resultado = ModuloComun.ContabilizarDevolucionesA3(Tabla5, lblRuta.Text, lblRuta3.Text)
            If resultado = "" Then
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()
                'Utilizo el método Now de VB para obtener la fecha y hora actual
                Dim fActual As Date = Now
                Dim nFichero As String
                nFichero = Replace(Replace(fActual.ToShortDateString & " " & fActual.ToLongTimeString, ":", "_"), "/", "_")
                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                ' Logs type 5 with the single archived copy path repeated in both path slots.
                GeneraLog(5, fActual.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt", Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else
                Dim r As Boolean = True
                r = DescontabilizarDevoluciones()
                If resultado <> "" Then
                    MsgBox("No se ha podido generar el fichero de transpaso." + vbCrLf + "Error: " & resultado, MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A3 export of the checked payments in Tabla4, with no subaccounts file. Only the lblRuta
    ''' output is archived.
    ''' </summary>
    Private Sub GenerarFichero4A3()
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim resultado As String
            ' The numbering flag is 0 when rbNumFactura is checked and 1 otherwise; payments take
            ' no order code.
            resultado = ModuloComun.ContabilizarPagosFacturasA3(Tabla4, lblRuta.Text, lblRuta3.Text, IIf(rbNumFactura.Checked, 0, 1))
            If resultado = "" Then
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()
                'Utilizo el método Now de VB para obtener la fecha y hora actual
                Dim fActual As Date = Now
                Dim nFichero As String
                nFichero = Replace(Replace(fActual.ToShortDateString & " " & fActual.ToLongTimeString, ":", "_"), "/", "_")
                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                ' Log type 4 identifies a payments export; the single copy path fills both slots.
                GeneraLog(4, fActual.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt", Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else
                Dim r As Boolean = True
                ' On failure, DescontabilizarPagos clears the flag in both the expense and the
                ' supplier due-date tables for each checked code.
                r = DescontabilizarPagos()
                If resultado <> "" Then
                    MsgBox("No se ha podido generar el fichero de transpaso." + vbCrLf + "Error: " & resultado, MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the checked payments in Tabla4 and writes their subaccounts through
    ''' GenerarSubcuentas2, as the supplier invoice export does.
    ''' </summary>
    Private Sub GenerarFichero4()
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim resultado As String
            resultado = ModuloComun.ContabilizarPagosFacturas(Tabla4, lblRuta.Text, lblRuta3.Text, IIf(rbNumFactura.Checked, 0, 1))
            If resultado = "" Then
                ' Subaccounts come from the same Tabla4 rows that were just exported.
                ModuloComun.GenerarSubcuentas2(Tabla4, lblRuta2.Text)
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()
                'Utilizo el método Now de VB para obtener la fecha y hora actual
                Dim fActual As Date = Now
                Dim nFichero As String
                nFichero = Replace(Replace(fActual.ToShortDateString & " " & fActual.ToLongTimeString, ":", "_"), "/", "_")
                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt")
                ' Both entry files are archived with the same timestamp suffix, so the two copies
                ' of one run share a name stem.
                File.Copy(lblRuta3.Text, Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & nFichero & ".txt")
                GeneraLog(4, fActual.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & nFichero & ".txt", Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & nFichero & ".txt")
                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else
                Dim r As Boolean = True
                r = DescontabilizarPagos()
                If resultado <> "" Then
                    MsgBox("No se ha podido generar el fichero de transpaso." + vbCrLf + "Error: " & resultado, MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub


#Region " Registro "

    ''' <summary>
    ''' Loads the output paths, last export stamp and option buttons from HKCU. The key is created
    ''' on first use, so a fresh profile gets empty paths and unchecked options.
    ''' </summary>
    Private Sub LeerRegistro()
        Dim nr As RegistryKey
        ' Opens the key writable, because the same handle may be written to afterwards.
        nr = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\GestServicios\\Contabilidad", True)
        If nr Is Nothing Then
            nr = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\GestServicios\\Contabilidad")
        End If
        If Not nr Is Nothing Then
            ' GetValue falls back to the given default when a value is missing, so first use
            ' yields "" and False.
            lblRuta.Text = nr.GetValue("Ruta", "")
            lblRuta2.Text = nr.GetValue("Ruta2", "")
            lblRuta3.Text = nr.GetValue("Ruta3", "")
            lblFecha.Text = nr.GetValue("Fecha", "")
            ' The values were saved from Booleans, which the registry stores as the strings
            ' "True"/"False". Visual Basic converts them back when they are assigned to Checked.
            rbNumCont.Checked = nr.GetValue("NumCont", False)
            rbFechaFactura.Checked = nr.GetValue("FechaFactura", False)
        End If
        nr.Close()
    End Sub

    ''' <summary>
    ''' Writes the current paths, export stamp and two option buttons to the same HKCU key
    ''' LeerRegistro reads. It is called after each successful export and after choosing a new path.
    ''' </summary>
    Private Sub GuardarRegistro()
        Dim nr As RegistryKey
        nr = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\GestServicios\\Contabilidad", True)
        If nr Is Nothing Then
            nr = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\GestServicios\\Contabilidad")
        End If
        If Not nr Is Nothing Then
            nr.SetValue("Ruta", lblRuta.Text)
            nr.SetValue("Ruta2", lblRuta2.Text)
            nr.SetValue("Ruta3", lblRuta3.Text)
            nr.SetValue("Fecha", lblFecha.Text)
            ' Only rbNumCont and rbFechaFactura are stored; the other radio buttons are restored
            ' by the grouping behaviour of their containers.
            nr.SetValue("NumCont", rbNumCont.Checked)
            nr.SetValue("FechaFactura", rbFechaFactura.Checked)
            nr.Close()
        End If
    End Sub

#End Region

#Region " Descontabilizar "

    ''' <summary>
    ''' Resets Contabilizado to 0 on the Facturas row for each checked item in Tabla. The code comes
    ''' from the item's second column. It returns False if any update throws.
    ''' </summary>
    Private Function DescontabilizarIngresos() As Boolean
        Dim cad As String
        Dim correcto As Boolean
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Conexion
        ' The connection is opened before the Try, and updates that ran before an exception stay
        ' applied because no transaction wraps the loop.
        Conexion.Open()
        Try
            Dim i As Integer
            For i = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Checked Then
                    cad = "UPDATE Facturas SET Contabilizado=0 WHERE Codigo=@Codigo"
                    sqlCmd.CommandText = cad
                    ' One command object is reused, so its parameters are cleared before each row
                    ' to avoid adding @Codigo twice.
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@Codigo", Tabla.Items(i).SubItems(1).Text)
                    sqlCmd.ExecuteNonQuery()
                End If
            Next
            correcto = True
        Catch ex As Exception
            correcto = False
        End Try
        Conexion.Close()
        Return correcto
    End Function

    ''' <summary>
    ''' Reverses the posted flag on DevolucionesVencimientos. Each checked row in Tabla5 is matched
    ''' by two keys: the invoice number from column 0 and the due-date number from column 4.
    ''' </summary>
    Private Function DescontabilizarDevoluciones() As Boolean
        Dim cad As String
        Dim correcto As Boolean
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Conexion
        Conexion.Open()
        Try
            Dim i As Integer
            For i = 0 To Tabla5.Items.Count - 1
                If Tabla5.Items(i).Checked Then
                    cad = "UPDATE DevolucionesVencimientos SET Contabilizado=0 WHERE NFactura=@NFactura and NVto=@NVto"
                    sqlCmd.CommandText = cad
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@NFactura", Tabla5.Items(i).SubItems(0).Text)
                    sqlCmd.Parameters.AddWithValue("@NVto", Tabla5.Items(i).SubItems(4).Text)
                    sqlCmd.ExecuteNonQuery()
                End If
            Next
            correcto = True
        Catch ex As Exception
            correcto = False
        End Try
        Conexion.Close()
        Return correcto
    End Function

    ''' <summary>
    ''' Reverses the posted flag on CabTicket for each checked ticket in TablaTickets, keyed by the
    ''' ticket number in column 1.
    ''' </summary>
    Private Function DescontabilizarTickets() As Boolean
        Dim cad As String
        Dim correcto As Boolean
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Conexion
        Conexion.Open()
        Try
            Dim i As Integer
            For i = 0 To TablaTickets.Items.Count - 1
                If TablaTickets.Items(i).Checked Then
                    cad = "UPDATE CabTicket SET Contabilizado=0 WHERE NTicket=@NTicket"
                    sqlCmd.CommandText = cad
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@NTicket", TablaTickets.Items(i).SubItems(1).Text)
                    sqlCmd.ExecuteNonQuery()
                End If
            Next
            correcto = True
        Catch ex As Exception
            correcto = False
        End Try
        Conexion.Close()
        Return correcto
    End Function

    ''' <summary>
    ''' Reverses the posted flag on every Movimientos row whose Ticket matches column 1 of a checked
    ''' item in lstCierres. A single checked closing can therefore reset many movements.
    ''' </summary>
    Private Function DescontabilizarCierres() As Boolean
        Dim cad As String
        Dim correcto As Boolean
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Conexion
        Conexion.Open()
        Try
            Dim i As Integer
            For i = 0 To lstCierres.Items.Count - 1
                If lstCierres.Items(i).Checked Then
                    cad = "UPDATE Movimientos SET Contabilizado=0 WHERE Ticket=@Ticket"
                    sqlCmd.CommandText = cad
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@Ticket", lstCierres.Items(i).SubItems(1).Text)
                    sqlCmd.ExecuteNonQuery()
                End If
            Next
            correcto = True
        Catch ex As Exception
            correcto = False
        End Try
        Conexion.Close()
        Return correcto
    End Function

    ''' <summary>
    ''' Reverses the posted flag on VencimientosFacturas for each checked item in Tabla2, keyed by
    ''' column 1.
    ''' </summary>
    Private Function DescontabilizarCobros() As Boolean
        Dim cad As String
        Dim correcto As Boolean
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Conexion
        Conexion.Open()
        Try
            Dim i As Integer
            For i = 0 To Tabla2.Items.Count - 1
                If Tabla2.Items(i).Checked Then
                    cad = "UPDATE VencimientosFacturas SET Contabilizado=0 WHERE Codigo=@Codigo"
                    sqlCmd.CommandText = cad
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@Codigo", Tabla2.Items(i).SubItems(1).Text)
                    sqlCmd.ExecuteNonQuery()
                End If
            Next
            correcto = True
        Catch ex As Exception
            correcto = False
        End Try
        Conexion.Close()
        Return correcto
    End Function

    ''' <summary>
    ''' Clears the flag in both due-date tables for each checked Tabla4 code because the list mixes
    ''' expense and supplier payments. The update on the table that does not hold the code simply
    ''' affects zero rows.
    ''' </summary>
    Private Function DescontabilizarPagos() As Boolean
        Dim cad As String
        Dim correcto As Boolean
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Conexion
        Conexion.Open()
        Try
            Dim i As Integer
            For i = 0 To Tabla4.Items.Count - 1
                If Tabla4.Items(i).Checked Then
                    cad = "UPDATE VencimientosFacturasGastos SET Contabilizado=0 WHERE Codigo=@Codigo"
                    sqlCmd.CommandText = cad
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@Codigo", Tabla4.Items(i).SubItems(1).Text)
                    sqlCmd.ExecuteNonQuery()

                    cad = "UPDATE VencimientosFacturasProveedor SET Contabilizado=0 WHERE Codigo=@Codigo"
                    sqlCmd.CommandText = cad
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@Codigo", Tabla4.Items(i).SubItems(1).Text)
                    sqlCmd.ExecuteNonQuery()
                End If
            Next
            correcto = True
        Catch ex As Exception
            correcto = False
        End Try
        Conexion.Close()
        Return correcto
    End Function

    ''' <summary>
    ''' Reverses the Contabilizada flag for checked Tabla3 rows. The first character of the code
    ''' chooses the table: "1045" goes to FacturasProveedor, while "2045" or any other leading
    ''' character goes to FacturasGastos.
    ''' </summary>
    Private Function DescontabilizarFacturasProveedor() As Boolean
        Dim cad As String
        Dim correcto As Boolean
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Conexion
        Conexion.Open()
        Try
            Dim i As Integer
            For i = 0 To Tabla3.Items.Count - 1
                If Tabla3.Items(i).Checked Then
                    ' Unlike the other reversals, these tables use the column name Contabilizada.
                    If Mid(Tabla3.Items(i).SubItems(1).Text, 1, 1) = "1" Then
                        cad = "UPDATE FacturasProveedor SET Contabilizada=0 WHERE Codigo=@Codigo"
                    Else
                        cad = "UPDATE FacturasGastos SET Contabilizada=0 WHERE Codigo=@Codigo"
                    End If
                    sqlCmd.CommandText = cad
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@Codigo", Tabla3.Items(i).SubItems(1).Text)
                    sqlCmd.ExecuteNonQuery()
                End If
            Next
            correcto = True
        Catch ex As Exception
            correcto = False
        End Try
        Conexion.Close()
        Return correcto
    End Function

#End Region

    ''' <summary>
    ''' Lets the user pick the main entry file path. The dialog is pre-filled only when the current
    ''' path points to an existing file, and the choice is saved to the registry at once.
    ''' </summary>
    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        If File.Exists(lblRuta.Text) Then
            sdGuardarFichero.FileName = lblRuta.Text
        End If
        If sdGuardarFichero.ShowDialog() = DialogResult.OK Then
            lblRuta.Text = sdGuardarFichero.FileName
            GuardarRegistro()
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the date range controls with the checkbox and then reapplies the filter, so
    ''' unchecking it drops the date condition.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked Then
            Label4.Visible = True
            Label5.Visible = True
            dtDesde.Visible = True
            dtHasta.Visible = True
        Else
            Label4.Visible = False
            Label5.Visible = False
            dtDesde.Visible = False
            dtHasta.Visible = False
        End If
        Filtrar()
    End Sub

    ''' <summary>
    ''' Builds an SQL fragment starting with " AND " so it can be appended to an existing WHERE
    ''' clause. It stores the fragment in Filtro and rebuilds the income list from it.
    ''' </summary>
    Private Sub Filtrar()
        Dim condicion As String
        If chFecha.Checked Then
            ' Both dates are written as two-digit-year dd/MM/yy literals. Their interpretation
            ' depends on the date format of the database session.
            condicion = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yy") & "'"
        Else
            condicion = ""
        End If
        Me.Filtro = condicion
        GeneraTablaIngresos()
    End Sub

    ''' <summary>
    ''' Combines an optional date range and an optional type condition, then passes the fragment
    ''' straight to GeneraTablaLog.
    ''' </summary>
    Private Sub FiltrarLog()
        Dim condicion As String
        If chFechaLog.Checked Then
            ' The times are appended so the range covers whole days, from the start of the first
            ' date to the last second of the second date.
            condicion = " AND FechaHora BETWEEN '" & Format(dtDesdeLog.Value, "dd/MM/yy") & " 00:00:00' AND '" & Format(dtHastaLog.Value, "dd/MM/yy") & " 23:59:59'"
        Else
            condicion = ""
        End If
        Dim tipo As String
        ' Index 0 of cbTipo means no type filter; any other index is used as the Tipo value, so
        ' index 2 gives " AND Tipo='2'".
        If cbTipo.SelectedIndex > 0 Then
            tipo = " AND Tipo='" & cbTipo.SelectedIndex & "'"
        Else
            tipo = ""
        End If
        condicion = condicion & tipo
        GeneraTablaLog(condicion)
    End Sub

    ''' <summary>
    ''' Same date fragment as Filtrar, but stored in Filtro3 and used to rebuild the supplier
    ''' invoice list.
    ''' </summary>
    Private Sub Filtrar3()
        Dim condicion As String
        If chFecha3.Checked Then
            condicion = " AND Fecha BETWEEN '" & Format(dtDesde3.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta3.Value, "dd/MM/yy") & "'"
        Else
            condicion = ""
        End If
        Filtro3 = condicion
        GeneraTablaFacturasProveedor()
    End Sub

    Private Sub Filtrar4()
        Dim condicion As String
        If chFecha4.Checked Then
            ' Fecha is qualified with VencimientosFacturasProveedor, where more than one joined
            ' table may have a Fecha column. The fragment goes to Filtro42 before the payments
            ' list is rebuilt.
            condicion = " AND VencimientosFacturasProveedor.Fecha BETWEEN '" & Format(dtDesde4.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta4.Value, "dd/MM/yy") & "'"
        Else
            condicion = ""
        End If
        Filtro42 = condicion
        GeneraTablaPagosFacturas()
    End Sub

End Class
