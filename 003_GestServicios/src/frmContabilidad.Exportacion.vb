' Exports the entries checked in the visible tab (income, collections, tickets or till closings,
' plus the tabs handled by Filtrar3 to Filtrar5) to text files, then records each export in
' LogContabilizaciones. On load the form reads its settings and fills every list. The first
' SubCuentas row decides whether tickets or closings are exported, and the other tab is removed.
' btnAceptar picks the GenerarFichero variant for the visible tab and the cbTraspaso format. Each
' variant asks for confirmation and calls a Contabilizar routine with the list and the paths in
' lblRuta and lblRuta3. An empty answer leads to a time-stamped copy and a log row; any other
' answer leads to the matching Descontabilizar routine and an error message.
Imports System.IO

Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region
#Region "LOAD"
    Private Sub dlgContabilidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Datos As DataSet
        Dim Datos2 As DataSet

        txtFoco.Focus()
        cbTipo.SelectedIndex = 0
        ' LeerRegistro runs before the list filters, so whatever it loads is in place when the
        ' lists are first filled.
        LeerRegistro()
        Filtro = ""
        Filtrar()
        Filtrar2()
        Filtrar3()
        Filtrar4()
        Filtrar5()
        FiltrarLog()
        ' Only the first SubCuentas row counts, and ExtraeCampo is given "T" as its fallback. Mode
        ' becomes "C" only when that value is exactly "C"; any other value, or an empty table,
        ' gives "T".
        ConsultaSQL("SELECT TipoContabilidad FROM SubCuentas", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(Datos.Tables(0).Rows(0).Item("TipoContabilidad"), "T") = "C" Then
                TipoContabilidad = "C"
                ' btnAceptar compares SelectedTab by reference, so a removed tab page can never
                ' trigger its export.
                TabControl1.TabPages.Remove(tpTickets)
            Else
                TipoContabilidad = "T"
                TabControl1.TabPages.Remove(tpCierres)
            End If
        Else
            TipoContabilidad = "T"
            TabControl1.TabPages.Remove(tpCierres)
        End If

        ' The format starts at index 0, the text journal, and is then overridden by TipoTraspaso
        ' of the first ConfigContabilidad row. That stored integer is used directly as the index,
        ' so it must be within the combo's item range or SelectedIndex throws.
        cbTraspaso.SelectedIndex = 0
        ConsultaSQL("SELECT * FROM ConfigContabilidad", Datos2)
        If Datos2.Tables(0).Rows.Count > 0 Then
            cbTraspaso.SelectedIndex = ExtraeCampo(Datos2.Tables(0).Rows(0).Item("TipoTraspaso"), 0)
        End If

        ' The drawer and terminal combos must be filled here, because GenerarFichero7 reads
        ' cmbCajon and cmbTermCierres.
        RellenaCajones()
        RellenaSeriesTerminales()
        cmbSeriesCierres.SelectedIndex = 0
        ' Both pickers start on 1 January of the current year. The string "01/01/yyyy" is parsed
        ' with the current culture, and it reads the same whether that culture is day-first or
        ' month-first.
        dpDesdeTicket.Value = "01/01/" & Now.Year
        dpDesdeCierres.Value = "01/01/" & Now.Year
    End Sub
#End Region
#Region "Termimales y Cajones"
    ''' <summary>
    ''' Item 0 is always the local terminal, and every other terminal follows, ordered by
    ''' description, as "Descripcion - NTerminal". GenerarFichero7 takes the last two characters of
    ''' the selected text as the terminal code, so "Terminal Local - 03" yields "03"; codes are
    ''' therefore expected to be two characters.
    ''' </summary>
    Private Sub RellenaSeriesTerminales()
        Dim Datos As DataSet

        cmbTermCierres.Items.Clear()
        cmbTermCierres.Items.Add("Terminal Local - " & CodigoTerminal)

        ' Quotes in CodigoTerminal are doubled to keep the SQL literal well formed. The local
        ' terminal is excluded because it is already item 0.
        ConsultaSQL("SELECT * FROM lstTerminales WHERE NTerminal <> '" & Replace(CodigoTerminal, "'", "''") & "' Order BY Descripcion", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            For Each FilaDatos As DataRow In Datos.Tables(0).Rows
                cmbTermCierres.Items.Add(ExtraeCampo(FilaDatos.Item("Descripcion"), "") & " - " & ExtraeCampo(FilaDatos.Item("NTerminal"), ""))
            Next
        End If

        cmbTermCierres.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Lists each distinct drawer code in Movimientos, counting rows without a code as "01", then
    ''' preselects CodigoCajon.
    ''' </summary>
    Private Sub RellenaCajones()
        Dim Datos As New DataSet

        cmbCajon.Items.Clear()
        ConsultaSQL("SELECT isnull(CodCajon,'01') as CodCajon FROM Movimientos GROUP BY isnull(CodCajon,'01') ORDER BY CodCajon", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            For Each FilaDatos As DataRow In Datos.Tables(0).Rows
                cmbCajon.Items.Add(ExtraeCampo(FilaDatos.Item("CodCajon"), "01"))
            Next
        End If

        ' FindStringExact returns -1 when CodigoCajon is not in the list. The next line then falls
        ' back to the first entry, and with no drawers at all the combo is left without a
        ' selection.
        cmbCajon.SelectedIndex = cmbCajon.FindStringExact(CodigoCajon)
        If cmbCajon.Items.Count > 0 And cmbCajon.SelectedIndex < 0 Then cmbCajon.SelectedIndex = 0
    End Sub
#End Region
#Region "Manejo de Controles"
    ''' <summary>
    ''' Changing either date re-filters only the income list; the other tabs keep their contents.
    ''' </summary>
    Private Sub dpDesdeIngresos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        Filtrar()
    End Sub
    Private Sub dpHastaIngresos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        Filtrar()
    End Sub
#End Region
#Region "Opciones de menu"
    ''' <summary>
    ''' Generar Ficheros: exporta la pestaña visible al formato elegido en cbTraspaso (0 diario de
    ''' texto, 1 A3) y vuelve a cargar su lista y el log.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Any index above 0 selects the A3 variant.
        Dim A3 As Boolean = cbTraspaso.SelectedIndex > 0
        If TabControl1.SelectedTab Is tpIngresos Then
            If A3 Then GenerarFicheroA3() Else GenerarFichero()
            Filtrar()
        ElseIf TabControl1.SelectedTab Is TabPage1 Then
            If A3 Then GenerarFichero2A3() Else GenerarFichero2()
            Filtrar2()
        ElseIf TabControl1.SelectedTab Is TabPage4 Then
            If A3 Then GenerarFichero5A3() Else GenerarFichero5()
            Filtrar5()
        ElseIf TabControl1.SelectedTab Is TabPage2 Then
            If A3 Then GenerarFichero3A3() Else GenerarFichero3()
            Filtrar3()
        ElseIf TabControl1.SelectedTab Is TabPage3 Then
            If A3 Then GenerarFichero4A3() Else GenerarFichero4()
            Filtrar4()
        ElseIf TabControl1.SelectedTab Is tpTickets Then
            If A3 Then GenerarFichero6A3() Else GenerarFichero6()
            GeneraTablaTickets()
        ElseIf TabControl1.SelectedTab Is tpCierres Then
            ' Closings have a single export routine, so the chosen format does not change what
            ' runs here.
            GenerarFichero7()
            GeneraTablaCierres()
        End If
        ' The log list is refreshed after every click, including when the user answers No to the
        ' confirmation.
        FiltrarLog()
    End Sub

    ''' <summary>
    ''' Tickets export in text-journal format. On success it also writes the subaccounts for
    ''' TablaTickets to lblRuta2's path, stamps lblFecha and saves the settings, then copies the
    ''' entries file and logs the checked tickets.
    ''' </summary>
    Private Sub GenerarFichero6()
        Dim Respuesta As String
        Dim ahora As Date
        Dim Nombre_Fichero As String

        Dim problema As Boolean

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Respuesta carries an error text, and an empty string means success.
            Respuesta = ContabilizarTickets(TablaTickets, lblRuta.Text, lblRuta3.Text)
            If Respuesta = "" Then
                GenerarSubcuentasT(TablaTickets, lblRuta2.Text)
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()


                ahora = Now
                ' The stamp replaces ":" and "/" so it can be used in a file name. For example, a
                ' day-first "dd/MM/yyyy HH:mm:ss" becomes "dd_MM_yyyy HH_mm_ss".
                Nombre_Fichero = Replace(Replace(ahora.ToShortDateString & " " & ahora.ToLongTimeString, ":", "_"), "/", "_")


                ' The copy name drops the last four characters of the path (a dot and a
                ' three-letter extension), then adds a space, the stamp and ".txt". For example,
                ' C:\x\diario.txt becomes C:\x\diario <stamp>.txt. File.Copy without overwrite
                ' throws IOException if that name already exists.
                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                ' Type 1 with column 1 logs the ticket number of each checked row of TablaTickets.
                GeneraLog(1, ahora.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & Nombre_Fichero & ".txt", TablaTickets, 1)

                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else

                problema = True

                ' On failure the tickets are passed to DescontabilizarTickets before the error
                ' text is shown.
                problema = DescontabilizarTickets()

                If Respuesta <> "" Then MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & Respuesta, MsgBoxStyle.Critical)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Closings export. It passes the series, the drawer and the last two characters of the
    ''' terminal text, all taken from the combos filled at load. On success it writes the
    ''' subaccounts for lstCierres and logs column 1 of its checked rows.
    ''' </summary>
    Private Sub GenerarFichero7()
        Dim Respuesta As String
        Dim ahora As Date
        Dim Nombre_Fichero As String

        Dim problema As Boolean

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Respuesta = ContabilizarCierres(lstCierres, lblRuta.Text, lblRuta3.Text, 1, cmbSeriesCierres.Text, cmbCajon.Text, Strings.Right(cmbTermCierres.Text, 2))
            If Respuesta = "" Then
                GenerarSubcuentasT(lstCierres, lblRuta2.Text)
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()


                ahora = Now
                Nombre_Fichero = Replace(Replace(ahora.ToShortDateString & " " & ahora.ToLongTimeString, ":", "_"), "/", "_")


                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                GeneraLog(1, ahora.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & Nombre_Fichero & ".txt", lstCierres, 1)

                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else

                problema = True

                ' On failure the closings go back through DescontabilizarCierres before the
                ' message is shown.
                problema = DescontabilizarCierres()

                If Respuesta <> "" Then MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & Respuesta, MsgBoxStyle.Critical)

            End If

        End If
    End Sub
    ''' <summary>
    ''' A3 variant of the tickets export. It follows the same flow but generates no subaccounts
    ''' file, so lblRuta2 is not used.
    ''' </summary>
    Private Sub GenerarFichero6A3()
        Dim Respuesta As String
        Dim ahora As Date
        Dim Nombre_Fichero As String

        Dim problema As Boolean

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Respuesta = ContabilizarTickets(TablaTickets, lblRuta.Text, lblRuta3.Text)
            If Respuesta = "" Then
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()


                ahora = Now
                Nombre_Fichero = Replace(Replace(ahora.ToShortDateString & " " & ahora.ToLongTimeString, ":", "_"), "/", "_")


                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                ' Both file columns of this log row receive the same entries-file copy name.
                GeneraLog(1, ahora.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", TablaTickets, 1)

                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else

                problema = True

                problema = DescontabilizarTickets()

                If Respuesta <> "" Then MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & Respuesta, MsgBoxStyle.Critical)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Income export in text-journal format, working from Tabla. On success it writes the
    ''' subaccounts to lblRuta2, and it copies the files at lblRuta and lblRuta3 under one shared
    ''' stamp, so the two names logged match real copies.
    ''' </summary>
    Private Sub GenerarFichero()
        Dim Respuesta As String
        Dim ahora As Date
        Dim Nombre_Fichero As String

        Dim problema As Boolean

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Respuesta = Contabilizar(Tabla, lblRuta.Text, lblRuta3.Text)
            If Respuesta = "" Then
                GenerarSubcuentas(Tabla, lblRuta2.Text)
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()


                ahora = Now
                Nombre_Fichero = Replace(Replace(ahora.ToShortDateString & " " & ahora.ToLongTimeString, ":", "_"), "/", "_")


                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")
                ' Reusing Nombre_Fichero lets the entries and accounts copies of one export be
                ' paired by name.
                File.Copy(lblRuta3.Text, Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                ' No list is passed, so GeneraLog takes column 0 of Tabla's checked rows.
                GeneraLog(1, ahora.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else

                problema = True

                problema = DescontabilizarIngresos()

                If Respuesta <> "" Then MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & Respuesta, MsgBoxStyle.Critical)

            End If

        End If
    End Sub
    ''' <summary>
    ''' A3 income export. It uses ContabilizarA3, writes no subaccounts, copies only lblRuta's file
    ''' and logs that copy in both file columns.
    ''' </summary>
    Private Sub GenerarFicheroA3()
        Dim Respuesta As String
        Dim ahora As Date
        Dim Nombre_Fichero As String

        Dim problema As Boolean

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Respuesta = ContabilizarA3(Tabla, lblRuta.Text, lblRuta3.Text)
            If Respuesta = "" Then
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()


                ahora = Now
                Nombre_Fichero = Replace(Replace(ahora.ToShortDateString & " " & ahora.ToLongTimeString, ":", "_"), "/", "_")


                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                GeneraLog(1, ahora.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)
            Else

                problema = True

                ' The failure path undoes income the same way as the text-journal variant, through
                ' DescontabilizarIngresos.
                problema = DescontabilizarIngresos()

                If Respuesta <> "" Then MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & Respuesta, MsgBoxStyle.Critical)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Inserts one LogContabilizaciones row per call. Tipo is the export kind, and Facturas is a
    ''' comma-separated list built from the checked rows of the list for that kind. A Tipo outside 1
    ''' to 5 inserts nothing.
    ''' </summary>
    Private Sub GeneraLog(ByVal Tipo As Integer, ByVal fechaHora As String, ByVal ficheroContab As String, ByVal ficheroCuentas As String, Optional ByVal Lista As ListView = Nothing, Optional ByVal Columna As Integer = 0)
        Dim Elemento As ListViewItem
        Dim Cadena As String

        ' Apostrophes are doubled in every value concatenated into the SQL. fechaHora comes from
        ' Date.ToString, so its text follows the current culture.
        fechaHora = Replace(fechaHora, "'", "''")
        ficheroContab = Replace(ficheroContab, "'", "''")
        ficheroCuentas = Replace(ficheroCuentas, "'", "''")

        Select Case Tipo
            Case 1  '   ENTRADAS
                Cadena = ""
                ' Case 1 lists column Columna of the checked items of the exported list: Tabla's
                ' invoice numbers unless the caller passes its own list (tickets and closings give
                ' their ticket number, column 1).
                If Lista Is Nothing Then Lista = Tabla
                For Each Elemento In Lista.CheckedItems
                    Cadena = Cadena & Elemento.SubItems(Columna).Text & ","
                Next
                ' Mid drops the trailing comma, so checked items 12 and 15 build "12,15," and then
                ' "12,15". With nothing checked, Cadena stays empty and the row is still inserted.
                If Cadena.Length > 0 Then
                    Cadena = Mid(Cadena, 1, Cadena.Length - 1)
                End If
                EjecutaSQL("Insert into LogContabilizaciones (FechaHora,NOperario,Tipo,Facturas,FicheroContab,FicheroCuentas) Values ('" & fechaHora & "','" & Replace(NOperarioActual, "'", "''") & "','1','" & Replace(Cadena, "'", "''") & "','" & ficheroContab & "','" & ficheroCuentas & "')")


            Case 2  '   COBROS
                Cadena = ""
                For Each Elemento In Tabla2.CheckedItems

                    ' Each collection is logged as the item text and column 5 joined by "/", for
                    ' example "A/B".
                    Cadena = Cadena & Elemento.Text & "/" & Elemento.SubItems(5).Text & ","

                Next
                If Cadena.Length > 0 Then
                    Cadena = Mid(Cadena, 1, Cadena.Length - 1)
                End If
                EjecutaSQL("Insert into LogContabilizaciones (FechaHora,NOperario,Tipo,Facturas,FicheroContab,FicheroCuentas) Values ('" & fechaHora & "','" & Replace(NOperarioActual, "'", "''") & "','2','" & Replace(Cadena, "'", "''") & "','" & ficheroContab & "','" & ficheroCuentas & "')")


            Case 3  '   CESIONES
                Cadena = ""
                ' Type 3 logs only the item text of each checked row of Tabla3.
                For Each Elemento In Tabla3.CheckedItems
                    Cadena = Cadena & Elemento.Text & ","
                Next
                If Cadena.Length > 0 Then
                    Cadena = Mid(Cadena, 1, Cadena.Length - 1)
                End If
                EjecutaSQL("Insert into LogContabilizaciones (FechaHora,NOperario,Tipo,Facturas,FicheroContab,FicheroCuentas) Values ('" & fechaHora & "','" & Replace(NOperarioActual, "'", "''") & "','3','" & Replace(Cadena, "'", "''") & "','" & ficheroContab & "','" & ficheroCuentas & "')")


            Case 4  '   Vencimientos
                Cadena = ""
                For Each Elemento In Tabla4.CheckedItems
                    ' Types 4 and 5 join the item text and column 4 with "/".
                    Cadena = Cadena & Elemento.Text & "/" & Elemento.SubItems(4).Text & ","
                Next
                If Cadena.Length > 0 Then
                    Cadena = Mid(Cadena, 1, Cadena.Length - 1)
                End If
                EjecutaSQL("Insert into LogContabilizaciones (FechaHora,NOperario,Tipo,Facturas,FicheroContab,FicheroCuentas) Values ('" & fechaHora & "','" & Replace(NOperarioActual, "'", "''") & "','4','" & Replace(Cadena, "'", "''") & "','" & ficheroContab & "','" & ficheroCuentas & "')")


            Case 5  '   Pagos
                Cadena = ""
                For Each Elemento In Tabla5.CheckedItems

                    Cadena = Cadena & Elemento.Text & "/" & Elemento.SubItems(4).Text & ","

                Next
                If Cadena.Length > 0 Then
                    Cadena = Mid(Cadena, 1, Cadena.Length - 1)
                End If
                EjecutaSQL("Insert into LogContabilizaciones (FechaHora,NOperario,Tipo,Facturas,FicheroContab,FicheroCuentas) Values ('" & fechaHora & "','" & Replace(NOperarioActual, "'", "''") & "','5','" & Replace(Cadena, "'", "''") & "','" & ficheroContab & "','" & ficheroCuentas & "')")


        End Select


    End Sub

    ''' <summary>
    ''' Collections export from Tabla2 in text-journal format. It uses ContabilizarPagos, writes
    ''' subaccounts to lblRuta2, copies both files under one stamp and logs as type 2 with item text
    ''' and column 5.
    ''' </summary>
    Private Sub GenerarFichero2()
        Dim Respuesta As String
        Dim ahora As Date
        Dim Nombre_Fichero As String
        Dim problema As Boolean

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Respuesta = ContabilizarPagos(Tabla2, lblRuta.Text, lblRuta3.Text)
            If Respuesta = "" Then
                GenerarSubcuentas(Tabla2, lblRuta2.Text)
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()


                ahora = Now
                Nombre_Fichero = Replace(Replace(ahora.ToShortDateString & " " & ahora.ToLongTimeString, ":", "_"), "/", "_")


                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")
                File.Copy(lblRuta3.Text, Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                GeneraLog(2, ahora.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", Strings.Left(lblRuta3.Text, lblRuta3.Text.Length - 4) & " " & Nombre_Fichero & ".txt")


                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)

            Else
                problema = True

                ' problema is overwritten at once by the result of DescontabilizarCobros.
                problema = DescontabilizarCobros()

                If Respuesta <> "" Then MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & Respuesta, MsgBoxStyle.Critical)


            End If

        End If
    End Sub
    ''' <summary>
    ''' A3 collections export. It uses ContabilizarPagosA3, writes no subaccounts file and makes one
    ''' copy, which is logged under both file names.
    ''' </summary>
    Private Sub GenerarFichero2A3()
        Dim Respuesta As String
        Dim ahora As Date
        Dim Nombre_Fichero As String
        Dim problema As Boolean

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Respuesta = ContabilizarPagosA3(Tabla2, lblRuta.Text, lblRuta3.Text)
            If Respuesta = "" Then
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()


                ahora = Now
                Nombre_Fichero = Replace(Replace(ahora.ToShortDateString & " " & ahora.ToLongTimeString, ":", "_"), "/", "_")


                File.Copy(lblRuta.Text, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")

                GeneraLog(2, ahora.ToString, Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt", Strings.Left(lblRuta.Text, lblRuta.Text.Length - 4) & " " & Nombre_Fichero & ".txt")


                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.Information)


            Else
                problema = True

                ' As in the text-journal variant, a non-empty Respuesta sends the collections
                ' through DescontabilizarCobros before the error is shown.
                problema = DescontabilizarCobros()

                If Respuesta <> "" Then MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & Respuesta, MsgBoxStyle.Critical)


            End If

        End If
    End Sub

#End Region
End Class
