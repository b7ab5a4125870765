' Drives the three tabs of a ticket control form: tickets in Tabla, cash closings in lstCierres
' and cash entries and exits in lstEntSal. Filter combos and text boxes only store SQL fragments
' starting with " AND " in form fields (Filtro, FiltroVendedor, FiltroSerie, FiltroTerminal and
' the "2" and "3" variants), and the lists are rebuilt through GeneraTabla when a filter button is
' pressed, the tab changes or the movements seller combo changes. Selection handlers keep NTicket,
' TotalTicket and the toolbar buttons in step with each list, and the F-key shortcuts check those
' same buttons. Contabilidad flips accounting flags both in the database and on the list items.
' Printing copies the rows shown in the active list into a Crystal report.
Partial Public Class frmTicketsControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switching filter mode shows the matching panel, empties the other box and rebuilds Filtro
    ''' from the box that stays in use.
    ''' </summary>
    Private Sub cmbFiltro_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFiltro.SelectedIndexChanged
        Select Case cmbFiltro.SelectedIndex
            Case 0 'Cliente
                pClientes.Visible = True
                pTickets.Visible = False
                txtTicket.Text = ""
                ' This must come after clearing txtTicket, because that clear raises
                ' txtTicket_TextChanged, which writes an empty ticket pattern into Filtro.
                ' Doubling single quotes keeps text such as A'B inside the SQL literal, and the
                ' trailing % makes it a prefix match.
                Filtro = " AND CabTicket.Cliente LIKE '" & Replace(txtCliente.Text, "'", "''") & "%'"
            Case 1  'Numero
                pClientes.Visible = False
                pTickets.Visible = True
                txtCliente.Text = ""
                ' This comes after clearing txtCliente for the same reason, since that clear
                ' rewrites Filtro as a client pattern and does a name lookup.
                Filtro = " AND CabTicket.NTicket LIKE '" & Replace(txtTicket.Text, "'", "''") & "%'"
        End Select
    End Sub

    ''' <summary>
    ''' Opens dlgBuscador modally with TipoBuscador 1 and copies back the chosen code and name.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim f As New dlgBuscador
        f.TipoBuscador = 1
        f.Owner = Me
        f.ShowDialog()
        ' Setting the text raises txtCliente_TextChanged, which rebuilds Filtro and may overwrite
        ' lblCliente, so the dialog's Nombre is written after it.
        txtCliente.Text = f.Codigo
        lblCliente.Text = f.Nombre

    End Sub

    ''' <summary>
    ''' This handles this form's own Resize despite its name. ControlBox is forced to False on every
    ''' resize.
    ''' </summary>
    Private Sub frmFacturar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Entries are built by RellenaVendedores as "Nombre - NOperario". Right(…, 4) keeps the last
    ''' four characters, so "X - 0012" filters CabTicket.Vendedor='0012'.
    ''' </summary>
    Private Sub cmbVendedores_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVendedores.SelectedIndexChanged
        Select Case cmbVendedores.Text
            Case "<Todos>"
                FiltroVendedor = ""
            Case Else
                FiltroVendedor = " AND CabTicket.Vendedor='" & Microsoft.VisualBasic.Right(cmbVendedores.Text, 4) & "' "
        End Select
    End Sub

    Private Sub cmbSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSerie.SelectedIndexChanged
        ' The index is shifted down by one, so the first entry (index 0 → -1) and no selection (-1
        ' → -2) both fall into Case Else with no filter. Index 1 selects series 'T', 2 selects 'D'
        ' and 3 selects 'R', tested on the first character of NTicket.
        Select Case cmbSerie.SelectedIndex - 1
            Case 0
                FiltroSerie = " AND left(CabTicket.NTicket,1)='T' "
            Case 1
                FiltroSerie = " AND left(CabTicket.NTicket,1)='D' "
            Case 2
                FiltroSerie = " AND left(CabTicket.NTicket,1)='R' "
            Case Else
                FiltroSerie = ""
        End Select
    End Sub

    ''' <summary>
    ''' Swallows the Enter character so it does not reach the focused control. txtObservaciones is
    ''' the exception and still receives it.
    ''' </summary>
    Private Sub frmTicketsControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Return
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Filtro is rebuilt on each keystroke. The name lookup runs only at length 5, the width that
    ''' txtCliente_LostFocus pads to. Typing "123" shows no name, while leaving the box turns it
    ''' into "00123", raises this handler again and fills lblCliente.
    ''' </summary>
    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
        Filtro = " AND CabTicket.Cliente LIKE '" & Replace(txtCliente.Text, "'", "''") & "%'"
        If Len(txtCliente.Text) = 5 Then
            lblCliente.Text = LeerNombreCli(txtCliente.Text)
        Else
            lblCliente.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Like the client box, this overwrites the shared Filtro, so whichever of the two boxes
    ''' changed last decides the filter.
    ''' </summary>
    Private Sub txtTicket_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTicket.TextChanged
        FormatoTextBox(sender, TextBoxFormat.Texto)
        Filtro = " AND CabTicket.Nticket LIKE '" & Replace(txtTicket.Text, "'", "''") & "%'"
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' With one ticket selected, NTicket comes from column 1 and TotalTicket from column 6. With
    ''' several selected, Ver is disabled because it works on a single ticket, but delete and
    ''' accounting stay enabled for the whole selection.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count <= 0 Then
            NTicket = ""
            TotalTicket = ""
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnContabilizar.Enabled = False
        ElseIf Tabla.SelectedItems.Count = 1 Then
            NTicket = Tabla.SelectedItems(0).SubItems(1).Text
            TotalTicket = Tabla.SelectedItems(0).SubItems(6).Text
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnContabilizar.Enabled = True
        Else
            NTicket = ""
            TotalTicket = ""
            btnVer.Enabled = False
            btnEliminar.Enabled = True
            btnContabilizar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Forgets the current ticket number and disables the three ticket actions.
    ''' </summary>
    Private Sub Bloquear()
        NTicket = ""
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnContabilizar.Enabled = False
    End Sub

    Private Sub RellenaVendedores()
        Dim Tabla As DataSet
        Dim Linea As DataRow
        cmbVendedores.Items.Clear()
        cmbVendEntSal.Items.Clear()
        ' This local Tabla is a DataSet and hides the form's ListView of the same name inside this
        ' method.
        ConsultaSQL("SELECT NOperario,Nombre FROM Operarios Order BY Nombre", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            cmbVendedores.Items.Add("<Todos>")
            cmbVendEntSal.Items.Add("<Todos>")
            For Each Linea In Tabla.Tables(0).Rows
                cmbVendedores.Items.Add(ExtraeCampo(Linea.Item("Nombre"), "") & " - " & ExtraeCampo(Linea.Item("NOperario"), ""))
                cmbVendEntSal.Items.Add(ExtraeCampo(Linea.Item("Nombre"), "") & " - " & ExtraeCampo(Linea.Item("NOperario"), ""))
            Next
            ' Selecting index 0 raises both SelectedIndexChanged handlers, which clear
            ' FiltroVendedor and FiltroVendedor3. The cmbVendEntSal handler also calls GeneraTabla
            ' unless EventoCombo is False.
            cmbVendedores.SelectedIndex = 0
            cmbVendEntSal.SelectedIndex = 0
        End If
    End Sub

    Private Sub RellenaTerminales()
        Dim Tabla As DataSet
        Dim Linea As DataRow

        cmbTerminales.Items.Clear()
        cmbTermCierres.Items.Clear()
        cmbTermEntSal.Items.Clear()


        cmbTerminales.Items.Add("<Todos>")
        cmbTermEntSal.Items.Add("<Todos>")

        cmbTerminales.Items.Add("Terminal Local - " & CodigoTerminal)
        cmbTermCierres.Items.Add("Terminal Local - " & CodigoTerminal)
        cmbTermEntSal.Items.Add("Terminal Local - " & CodigoTerminal)

        ' The local code is excluded here because it was already added as "Terminal Local".
        ConsultaSQL("SELECT * FROM lstTerminales WHERE NTerminal <> '" & CodigoTerminal & "' Order BY Descripcion", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            For Each Linea In Tabla.Tables(0).Rows
                cmbTerminales.Items.Add(ExtraeCampo(Linea.Item("Descripcion"), "") & " - " & ExtraeCampo(Linea.Item("NTerminal"), ""))
                cmbTermCierres.Items.Add(ExtraeCampo(Linea.Item("Descripcion"), "") & " - " & ExtraeCampo(Linea.Item("NTerminal"), ""))
                cmbTermEntSal.Items.Add(ExtraeCampo(Linea.Item("Descripcion"), "") & " - " & ExtraeCampo(Linea.Item("NTerminal"), ""))
            Next
        End If
        ' Index 0 always exists, because the local entry is added even when the query returns
        ' nothing. These selections raise the handlers that set the initial terminal filters, and
        ' for closings that filter is the local terminal.
        cmbTerminales.SelectedIndex = 0
        cmbTermCierres.SelectedIndex = 0
        cmbTermEntSal.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Returns the Nombre of the client whose NCliente matches, or "" when none does. If several
    ''' rows match, the loop leaves the last one's value.
    ''' </summary>
    Private Function LeerNombreCli(ByVal NCliente As String) As String
        Dim Tabla As DataSet
        Dim Linea As DataRow

        ' An empty code returns at once without querying.
        If NCliente = "" Then Return ""
        Tabla = New DataSet
        ConsultaSQL("SELECT Nombre FROM Clientes  WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            For Each Linea In Tabla.Tables(0).Rows()
                LeerNombreCli = ExtraeCampo(Linea.Item(0), "")
            Next
        Else
            LeerNombreCli = ""
        End If
    End Function

    Private Sub btnBuscarCliente_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles btnBuscarCliente.KeyDown
        If e.KeyCode = Keys.Enter Then SendEnter(Me)
    End Sub

    ''' <summary>
    ''' F2, F4 and F10 act only when the matching toolbar button is enabled, so the keys follow the
    ''' same rules as the selection handlers. F10 tests only Enabled, but the TabControl handler
    ''' disables Contabilizar whenever it hides it.
    ''' </summary>
    Private Sub frmFacturar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                If btnVer.Enabled And btnVer.Visible Then VerTicket()
            Case Keys.F4
                If btnEliminar.Enabled And btnEliminar.Visible Then Eliminar()
            Case Keys.F10
                If btnContabilizar.Enabled Then Contabilidad()
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                ' Enter is left alone in txtObservaciones so it can take new lines, and in Tabla
                ' because Tabla_KeyDown opens the ticket.
                If Me.ActiveControl.Name = "txtObservaciones" Or Me.ActiveControl.Name = "Tabla" Then Return
                SendEnter(Me)
        End Select
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Opens the ticket only when exactly one row is selected.
        If Tabla.SelectedItems.Count = 1 Then VerTicket()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            VerTicket()
        End If
    End Sub

    ''' <summary>
    ''' Totals every row in Tabla, not just the selection. Columns 8 to 11 go to the net, discount,
    ''' collected and pending labels, with "0" as TextoNumerico's fallback. For example, bases of
    ''' 10.5 and 4.25 add up to 14.75 and are shown with two decimals.
    ''' </summary>
    Private Sub Calcular()
        Dim I As Integer
        Dim SumaBase As Double
        Dim SumaIva As Double
        Dim SumaTotal As Double
        Dim SumaPend As Double

        SumaBase = 0
        SumaIva = 0
        SumaTotal = 0
        SumaPend = 0

        For I = 0 To Tabla.Items.Count - 1
            SumaBase += TextoNumerico(Tabla.Items(I).SubItems(8).Text, "0")
            SumaIva += TextoNumerico(Tabla.Items(I).SubItems(9).Text, "0")
            SumaTotal += TextoNumerico(Tabla.Items(I).SubItems(10).Text, "0")
            SumaPend += TextoNumerico(Tabla.Items(I).SubItems(11).Text, "0")
        Next
        lblTotalNeto.Text = Format(SumaBase, "0.00")
        lbTotalDesc.Text = Format(SumaIva, "0.00")
        lbTotalCob.Text = Format(SumaTotal, "0.00")
        lbTotalPend.Text = Format(SumaPend, "0.00")

    End Sub

    ''' <summary>
    ''' Numeric codes are padded to five digits, so "123" becomes "00123". This raises TextChanged
    ''' again and triggers the name lookup.
    ''' </summary>
    Private Sub txtCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.LostFocus
        If IsNumeric(txtCliente.Text) Then
            Me.txtCliente.Text = Format(CInt(txtCliente.Text), "00000")
        End If
    End Sub

    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the accounting flag of each selected row independently, one UPDATE per row. Image 22
    ''' is read as not accounted and set to '1' with image 21 and "Si". Any other image is set to
    ''' '0' with image 22 and "No", so a mixed selection swaps every row. Tabs other than 0 and 1 do
    ''' nothing.
    ''' </summary>
    Private Sub Contabilidad()
        If TabControl1.SelectedIndex = 0 Then
            If Tabla.SelectedItems.Count < 1 Then Exit Sub
            If MsgBox("¿Confirma marcar/Desmarcar los tickets como contabilizados?" & vbCrLf _
                      & "Los tickets contabilizados se marcaran como no contabilizados y viceversa.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each Item As ListViewItem In Tabla.SelectedItems
                    If Item.ImageIndex = 22 Then
                        EjecutaSQL("UPDATE CabTicket SET Contabilizado='1' WHERE NTicket='" & Item.SubItems(1).Text & "'")
                        Item.Text = "Si"
                        Item.ImageIndex = 21
                    Else
                        EjecutaSQL("UPDATE CabTicket SET Contabilizado='0' where NTicket='" & Item.SubItems(1).Text & "'")
                        Item.Text = "No"
                        Item.ImageIndex = 22
                    End If
                Next
            End If
        ElseIf TabControl1.SelectedIndex = 1 Then
            If lstCierres.SelectedItems.Count < 1 Then Exit Sub
            If MsgBox("¿Confirma marcar/Desmarcar los cierres de caja como contabilizados?" & vbCrLf _
                      & "Los cierres contabilizados se marcaran como no contabilizados y viceversa.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each Item As ListViewItem In lstCierres.SelectedItems
                    If Item.ImageIndex = 22 Then
                        ' Closings are identified by their Fila value from column 1, where tickets
                        ' use NTicket.
                        EjecutaSQL("UPDATE Movimientos SET Contabilizado='1' WHERE Fila='" & Item.SubItems(1).Text & "'")
                        Item.Text = "Si"
                        Item.ImageIndex = 21
                    Else
                        EjecutaSQL("UPDATE Movimientos SET Contabilizado='0' where Fila='" & Item.SubItems(1).Text & "'")
                        Item.Text = "No"
                        Item.ImageIndex = 22
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0, and -1 when no tab is selected, both print tickets. Index 1 prints closings and any
    ''' other index prints entries and exits.
    ''' </summary>
    Private Sub Imprimir()

        If TabControl1.SelectedIndex <= 0 Then
            ImprimirTickets()
        ElseIf TabControl1.SelectedIndex = 1 Then
            ImprimirCierres()
        Else
            ImprimirEntSal()
        End If
    End Sub

    Private Sub ImprimirTickets()
        ImprimirLista(Tabla, New ListaTickets, "LISTADO DE TICKETS", dpDesde.Value, dpHasta.Value)
    End Sub

    Private Sub ImprimirCierres()
        ImprimirLista(lstCierres, New ListaCierres, "LISTADO DE CIERRES DE CAJA", dpDesdeCierres.Value, dpHastaCierres.Value)
    End Sub

    Private Sub ImprimirEntSal()
        ImprimirLista(lstEntSal, New ListaMovimientos, "LISTADO DE ENTRADAS Y SALIDAS DE CAJA", dpDesdeEntSal.Value, dpHastaEntSal.Value)
    End Sub

    ''' <summary>
    ''' Lleva las filas de la lista tal como se ven (filtro y orden) al informe: cada columna a un
    ''' campo de Listado (Campo1, Campo2...) y el título y las fechas a CondicionesListado.
    ''' </summary>
    Private Sub ImprimirLista(ByVal Lista As ListView, ByVal Informe As CrystalDecisions.CrystalReports.Engine.ReportClass, ByVal Titulo As String, ByVal Desde As Date, ByVal Hasta As Date)
        ' Campos holds indexes 0 to 13, which gives the 14 text arguments of AddListadoRow. The
        ' closing False is passed separately.
        Dim Ds As New DataSetImp
        Dim Campos(13) As String

        ' The subtitle shows both dates with two-digit day, month and year.
        Ds.CondicionesListado.AddCondicionesListadoRow(Titulo, "Desde el " & Format(Desde, "dd/MM/yy") & " hasta el " & Format(Hasta, "dd/MM/yy"), "", "", "", "", "", "")
        For Each Item As ListViewItem In Lista.Items
            For i As Integer = 0 To 13
                ' Columns an item lacks are sent as "", and columns past index 13 are dropped.
                If i < Item.SubItems.Count Then Campos(i) = Item.SubItems(i).Text Else Campos(i) = ""
            Next
            Ds.Listado.AddListadoRow(Campos(0), Campos(1), Campos(2), Campos(3), Campos(4), Campos(5), Campos(6), Campos(7), Campos(8), Campos(9), Campos(10), Campos(11), Campos(12), Campos(13), False)
        Next

        ' The report is bound before the preview opens. ShowDialog is modal, so this method
        ' returns only after the preview is closed.
        Informe.SetDataSource(Ds)
        Dim Pantalla As New frmImprimir
        Pantalla.Text = "Vista Previa"
        Pantalla.Impresora.ReportSource = Informe
        Pantalla.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rows whose column 2 reads exactly "Entrada" add to entries, and every other row adds to
    ''' exits. Amounts come from column 9 through CDbl, which throws on text that is not numeric.
    ''' Entries of 100 and 20 with an exit of 30 show 120, 30 and a balance of 90, with no fixed
    ''' decimal format, unlike Calcular.
    ''' </summary>
    Private Sub calculaTotales()
        Dim TEntrada As Double
        Dim TSalida As Double
        For Each Item As ListViewItem In lstEntSal.Items
            If Item.SubItems(2).Text = "Entrada" Then
                TEntrada += CDbl(Item.SubItems(9).Text)
            Else
                TSalida += CDbl(Item.SubItems(9).Text)
            End If
        Next
        lbTotSal.Text = TSalida
        lbTotEnt.Text = TEntrada
        lbSaldo.Text = TEntrada - TSalida

    End Sub

    Private Sub dpDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDesde.ValueChanged

    End Sub

    Private Sub dpHasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpHasta.ValueChanged

    End Sub

    ''' <summary>
    ''' In LIKE each _ matches any one character, so this requires characters 4 and 5 of NTicket to
    ''' equal the last two characters of the entry. "Terminal Local - 07" gives '___07', which
    ''' matches a ticket starting "TAB07".
    ''' </summary>
    Private Sub cmbTerminales_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTerminales.SelectedIndexChanged
        Select Case cmbTerminales.Text
            Case "<Todos>"
                FiltroTerminal = ""
            Case Else
                FiltroTerminal = " AND left(CabTicket.NTicket,5) like '___" & Microsoft.VisualBasic.Right(cmbTerminales.Text, 2) & "' "
        End Select


    End Sub

    ''' <summary>
    ''' Each tab change clears the current ticket and disables the actions until something is
    ''' selected again. The third tab also hides Ver and Contabilizar. The list for the new tab is
    ''' then rebuilt.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            btnVer.Visible = True
            NTicket = ""
            TotalTicket = ""
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnContabilizar.Enabled = False
            btnContabilizar.Visible = True
        ElseIf TabControl1.SelectedIndex = 1 Then
            btnVer.Visible = True
            NTicket = ""
            TotalTicket = ""
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnContabilizar.Enabled = False
            btnContabilizar.Visible = True
        Else
            btnVer.Visible = False
            NTicket = ""
            TotalTicket = ""
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnContabilizar.Visible = False
            btnContabilizar.Enabled = False
        End If
        GeneraTabla()
    End Sub

    Private Sub dpDesdeCierres_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDesdeCierres.ValueChanged

    End Sub

    Private Sub dpHastaCierres_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpHastaCierres.ValueChanged

    End Sub

    Private Sub cmbTermCierres_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTermCierres.SelectedIndexChanged
        ' Every entry in this combo is longer than three characters, so any selection sets the
        ' filter from its last two characters. With empty text the previous filter is kept.
        If Len(cmbTermCierres.Text) > 3 Then FiltroTerminal2 = " AND Movimientos.CodTerminal='" & Microsoft.VisualBasic.Right(cmbTermCierres.Text, 2) & "' "
    End Sub

    Private Sub cmbSeriesCierres_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSeriesCierres.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Ver is enabled only for a single closing, which matches lstCierres_DoubleClick needing
    ''' exactly one selected row.
    ''' </summary>
    Private Sub lstCierres_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCierres.SelectedIndexChanged
        If lstCierres.SelectedItems.Count <= 0 Then
            btnContabilizar.Enabled = False
            btnEliminar.Enabled = False
            btnVer.Enabled = False

        ElseIf lstCierres.SelectedItems.Count = 1 Then

            btnEliminar.Enabled = True
            btnContabilizar.Enabled = True
            btnVer.Enabled = True
        Else

            btnEliminar.Enabled = True
            btnContabilizar.Enabled = True
            btnVer.Enabled = False
        End If
    End Sub

    Private Sub dpDesdeEntSal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpDesdeEntSal.ValueChanged

    End Sub

    Private Sub dpHastaEntSal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpHastaEntSal.ValueChanged

    End Sub

    Private Sub cmbTermEntSal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTermEntSal.SelectedIndexChanged
        Select Case cmbTermEntSal.Text
            Case "<Todos>"
                FiltroTerminal3 = ""
            Case Else
                FiltroTerminal3 = " AND Movimientos.CodTerminal='" & Microsoft.VisualBasic.Right(cmbTermEntSal.Text, 2) & "' "
        End Select
    End Sub


    Private Sub cmbVendEntSal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVendEntSal.SelectedIndexChanged
        Select Case cmbVendEntSal.Text
            Case "<Todos>"
                FiltroVendedor3 = ""
            Case Else
                ' This takes the last four characters of the "Nombre - NOperario" entry as the
                ' movement's seller code.
                FiltroVendedor3 = " AND Movimientos.CodVendedor='" & Microsoft.VisualBasic.Right(cmbVendEntSal.Text, 4) & "' "
        End Select
        ' When EventoCombo is False only the filter is stored. Otherwise the movement list is
        ' rebuilt at once, including when RellenaVendedores selects the first entry.
        If EventoCombo = False Then Exit Sub
        GeneraTabla()
    End Sub

    Private Sub cmbSerieEntSal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSerieEntSal.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' On this tab only Eliminar depends on the selection, since Ver and Contabilizar are hidden.
    ''' </summary>
    Private Sub lstEntSal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEntSal.SelectedIndexChanged
        If lstEntSal.SelectedItems.Count <= 0 Then
            btnEliminar.Enabled = False
        ElseIf lstEntSal.SelectedItems.Count = 1 Then

            btnEliminar.Enabled = True
        Else
            btnEliminar.Enabled = True
        End If
    End Sub


    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Each list passes its own field to OrdenarListView (OrdenarTickets, OrdenarCierres,
        ' OrdenarMovimientos), so the three lists do not share that argument.
        OrdenarListView(e.Column, Tabla, OrdenarTickets)
    End Sub

    Private Sub lstCierres_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstCierres.ColumnClick
        OrdenarListView(e.Column, lstCierres, OrdenarCierres)
    End Sub

    Private Sub lstEntSal_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstEntSal.ColumnClick
        OrdenarListView(e.Column, lstEntSal, OrdenarMovimientos)
    End Sub

    ''' <summary>
    ''' Opens the cash control dialog preset to the clicked closing: Fila from column 1, date from
    ''' column 2, terminal from column 3, drawer from column 4 and the number from the cNumCierre
    ''' column. The terminal, series and drawer combos are locked so the dialog stays on that
    ''' closing.
    ''' </summary>
    Private Sub lstCierres_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCierres.DoubleClick
        If lstCierres.SelectedItems.Count <> 1 Then Exit Sub
        Dim F As New dlgControlCaja
        F.Owner = Me
        ' Fila is compared as a quoted string, so only rows earlier than this closing's Fila are
        ' included.
        F.CierreIndicado = " AND Fila < '" & lstCierres.SelectedItems(0).SubItems(1).Text & "'"
        F.FechaCierre = lstCierres.SelectedItems(0).SubItems(2).Text
        F.LetraSerie = cmbSeriesCierres.Text
        F.CodCajon = lstCierres.SelectedItems(0).SubItems(4).Text
        F.TerminalIni = lstCierres.SelectedItems(0).SubItems(3).Text
        F.cmbTerminales.Enabled = False
        F.cmbSerie.Enabled = False
        F.cmbCajones.Enabled = False
        F.lblNumCierre.Text = lstCierres.SelectedItems(0).SubItems(cNumCierre.Index).Text
        F.ShowDialog()

    End Sub

    Private Sub btnFiltrarCierres_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrarCierres.Click
        GeneraTabla()
    End Sub

    Private Sub btnFiltrarMovimientos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrarMovimientos.Click
        GeneraTabla()
        ' Totals are computed after GeneraTabla so they add up the refreshed rows.
        calculaTotales()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVer.Click
        VerTicket()
    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnContabilidad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContabilizar.Click
        Contabilidad()
    End Sub


    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()


    End Sub


End Class
