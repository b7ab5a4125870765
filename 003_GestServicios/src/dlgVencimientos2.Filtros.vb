' Drives the filter panel and list of a form whose ListView, Tabla, holds amounts per row. Each
' checkbox shows or hides its own input controls, and most filter changes call inicializeTimer,
' which restarts the tComp timer so that Filtrar runs once after input settles rather than on
' every keystroke or click. Customer and order codes can be looked up in the database on Enter, or
' picked through the dlgBuscador and dlgBuscadorOrdenes search dialogs. The order checkbox, the
' order search button and order lookups call Filtrar directly instead of going through the timer.
' CalcularTotales reads the rows in Tabla and writes two partial totals and their sum to three
' labels.
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits the list into two sums. A row whose column 9 text is non-empty adds its column 8
    ''' amount to TotalCobrado, and any other row adds its column 7 amount to TotalNoCobrado. Cell
    ''' text is converted to numbers at run time, so an empty or non-numeric amount cell raises a
    ''' conversion error. Example: rows (col 8 = 100, col 9 set) and (col 7 = 40, col 9 empty) give
    ''' 100.00, 40.00 and 140.00.
    ''' </summary>
    Private Sub CalcularTotales()

        Dim fComp As Object
        Dim strFactura As Object
        Dim dbl As Double
        Dim TotalCobrado, TotalNoCobrado As Object


        TotalCobrado = 0
        TotalNoCobrado = 0
        strFactura = 0
        dbl = 0


        For i = 0 To Tabla.Items.Count - 1
            ' Rows whose back color is exactly ARGB (0,255,255,128) are left out of every total,
            ' and all other rows count.
            If Tabla.Items(i).BackColor <> Color.FromArgb(0, 255, 255, 128) Then

                dbl = Tabla.Items(i).SubItems(8).Text
                fComp = Tabla.Items(i).SubItems(9).Text
                If fComp <> "" Then
                    TotalCobrado = TotalCobrado + dbl
                Else
                    TotalNoCobrado = TotalNoCobrado + Tabla.Items(i).SubItems(7).Text
                End If
            End If
        Next i

        ' The pattern gives digit grouping and two decimals, so 1234.5 shows as 1,234.50, with
        ' separators taken from the current culture.
        lblTotalCobrado.Text = Format(TotalCobrado, "#,##0.00")
        lblTotalNoCobrado.Text = Format(TotalNoCobrado, "#,##0.00")
        lblTotal.Text = Format(TotalCobrado + TotalNoCobrado, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Handles chCliente. The customer code box, name label and search button are visible only
    ''' while it is checked, and a refilter is scheduled either way.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged

        If chCliente.Checked = True Then
            txtNCliente.Visible = True
            lblNombre.Visible = True
            btnBuscarCliente.Visible = True
            txtNCliente.Focus()
        Else
            txtNCliente.Visible = False
            lblNombre.Visible = False
            btnBuscarCliente.Visible = False
        End If

        inicializeTimer()

    End Sub

    ''' <summary>
    ''' The two date pickers and their labels are shown only while chFecha is checked. Unchecking
    ''' hides them, and a refilter is still scheduled.
    ''' </summary>
    Private Sub chFecha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged

        If chFecha.Checked = True Then
            dtInicioDesde.Visible = True
            dtInicioFin.Visible = True
            Label1.Visible = True
            Label3.Visible = True

            dtInicioDesde.Focus()
        Else
            dtInicioDesde.Visible = False
            dtInicioFin.Visible = False
            Label1.Visible = False
            Label3.Visible = False
        End If

        inicializeTimer()

    End Sub

    Private Sub chNFactura_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chNFactura.CheckedChanged
        If chNFactura.Checked = True Then
            txtNFactura.Visible = True
            txtNFactura.Focus()
        Else
            txtNFactura.Visible = False
        End If

        inicializeTimer()

    End Sub

    ''' <summary>
    ''' Handles chTipo and toggles cmbTipo the same way as the other filter checkboxes.
    ''' </summary>
    Private Sub chRemesado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTipo.CheckedChanged
        If chTipo.Checked = True Then
            cmbTipo.Visible = True
        Else
            cmbTipo.Visible = False
        End If


        inicializeTimer()

    End Sub

    Private Sub dtInicioDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioDesde.ValueChanged
        inicializeTimer()

    End Sub

    Private Sub dtInicioFin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioFin.ValueChanged
        inicializeTimer()


    End Sub

    Private Sub txtNFactura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNFactura.TextChanged
        ' Every keystroke restarts the debounce, so typing a number triggers one Filtrar after the
        ' last key.
        FormatoTextBox(sender, 55)
        inicializeTimer()

    End Sub

    Private Sub opRemesados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        inicializeTimer()

    End Sub

    Private Sub opSinRemesar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        inicializeTimer()

    End Sub

    Private Sub opTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        inicializeTimer()

    End Sub

    ''' <summary>
    ''' Enter with text looks the customer up and takes the row whose code is the typed one, else the
    ''' first matching row. If nothing matches, the box is cleared and refocused. Enter on an empty
    ''' box opens the search dialog instead.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        Dim Rs As DataSet
        Dim Fila As Integer
        Dim j As Integer

        If e.KeyCode = Keys.Enter And txtNCliente.Text <> "" Then
            ' LIKE '%text' matches codes that end with the trimmed text, and single quotes are
            ' doubled so the text stays inside the SQL literal.
            ConsultaSQL("SELECT * FROM Clientes WHERE NCliente LIKE '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                Fila = 0
                For j = 0 To Rs.Tables(0).Rows.Count - 1
                    ' An exact code match wins over the first suffix match. For typed 12, if rows
                    ' 112 and 12 come back, 12 is taken; if only 112 and 212 come back, row 0 is
                    ' taken.
                    If CStr(ExtraeCampo(Rs.Tables(0).Rows(j).Item("NCliente"), "")) = Trim(txtNCliente.Text) Then
                        Fila = j
                        Exit For
                    End If
                Next j
                txtNCliente.Text = ExtraeCampo(Rs.Tables(0).Rows(Fila).Item("NCliente"), "")
                lblNombre.Text = ExtraeCampo(Rs.Tables(0).Rows(Fila).Item("Nombre"), "")
                ' Filtrar is called here at once instead of through the timer, so Enter refilters
                ' without waiting.
                Filtrar()
            Else
                txtNCliente.Text = ""
                txtNCliente.Focus()
            End If

        ElseIf e.KeyCode = Keys.Enter And txtNCliente.Text = "" Then
            btnBuscarCliente.PerformClick()
        End If


    End Sub

    ''' <summary>
    ''' An empty Codigo after the modal dialog closes means nothing was picked, and the filter is
    ''' left as it was. The dialog is disposed explicitly because closing a form shown with
    ''' ShowDialog does not dispose it.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim Dia As dlgBuscador

        Dia = New dlgBuscador
        Dia.Owner = Me
        Dia.TipoBuscador = 1
        Dia.Cargar = True
        Dia.ShowDialog()

        If Dia.Codigo <> "" Then
            txtNCliente.Text = Dia.Codigo
            lblNombre.Text = Dia.Nombre
            inicializeTimer()
        End If
        Dia.Dispose()
    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' While Bloquear is True, index changes do not schedule a refilter.
        If Bloquear = True Then Exit Sub
        inicializeTimer()
    End Sub


    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Cobrado()

    End Sub

    Private Sub btnSeleccionarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo.Click
        Dim i As Integer

        ' Marks every row selected, then focuses the list so the whole selection is active for
        ' keyboard actions.
        For i = 0 To Tabla.Items.Count - 1
            Tabla.Items(i).Selected = True
        Next i
        Tabla.Focus()
    End Sub

    Private Sub chCobrados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCobrados.CheckedChanged
        If chCobrados.Checked = True Then
            opCobrados.Visible = True
            opNoCobrados.Visible = True
            opCobrados.Focus()
        Else
            opCobrados.Visible = False
            opNoCobrados.Visible = False
        End If
        inicializeTimer()

    End Sub

    Private Sub opCobrados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opCobrados.CheckedChanged
        If Bloquear = True Then Exit Sub
        inicializeTimer()
    End Sub

    Private Sub opNoCobrados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opNoCobrados.CheckedChanged
        inicializeTimer()
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Sorting is delegated to OrdenarListView with the clicked column index and the form's
        ' OrdenarFilas value.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub dlgVencimientos2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub


    ''' <summary>
    ''' Timer1 acts as a one-shot. It stops itself and hands over to tComp, so each of its ticks
    ''' leads to a single Filtrar after tComp's interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        inicializeTimer()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)

    End Sub


    ''' <summary>
    ''' Stopping before starting resets tComp's countdown. A burst of changes therefore yields one
    ''' Filtrar call, one interval after the last change, instead of one per change.
    ''' </summary>
    Private Sub inicializeTimer()
        tComp.Stop()
        tComp.Enabled = False


        tComp.Enabled = True
        tComp.Start()
    End Sub

    ''' <summary>
    ''' Stopping first makes tComp fire once per inicializeTimer call, not repeatedly while Filtrar
    ''' runs.
    ''' </summary>
    Private Sub tComp_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tComp.Tick
        tComp.Stop()
        tComp.Enabled = False
        Filtrar()
    End Sub


    Private Sub chOrden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chOrden.CheckedChanged
        If chOrden.Checked = True Then
            txtNOrden.Visible = True
            btnBuscarOrden.Visible = True
            lbAsuntoOrden.Visible = True
            txtNOrden.Focus()
        Else
            txtNOrden.Visible = False
            btnBuscarOrden.Visible = False
            lbAsuntoOrden.Visible = False
        End If
        ' This toggle refilters immediately rather than scheduling through tComp.
        Filtrar()
    End Sub

    Private Sub btnBuscarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim Dia As dlgBuscadorOrdenes

        Dia = New dlgBuscadorOrdenes
        Dia.Owner = Me
        Dia.ShowDialog()

        If Dia.NOrden <> "" Then
            Me.txtNOrden.Text = Dia.NOrden
            Me.lbAsuntoOrden.Text = Dia.Asunto
        End If
        Dia.Dispose()
        ' Filtrar runs even when the dialog returned no order, so closing it without a choice
        ' still refreshes the list.
        Filtrar()
    End Sub

    Private Sub txtNOrden_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNOrden.KeyDown
        Dim dialogo As dlgBuscadorOrdenes
        Dim Rs As DataSet
        If e.KeyCode = Keys.Enter Then
            If txtNOrden.Text = "" Then
                dialogo = New dlgBuscadorOrdenes
                dialogo.Owner = Me
                dialogo.ShowDialog()
                If dialogo.NOrden <> "" Then
                    txtNOrden.Text = dialogo.NOrden
                    lbAsuntoOrden.Text = dialogo.Asunto
                    Filtrar()
                End If
                dialogo.Dispose()
            Else
                ' Orders are matched by prefix (NOrden LIKE 'text%'), and sub-orders by their
                ' parent NOrden containing the text anywhere. Both parts skip archived rows,
                ' treating NULL as not archived. The UNION removes duplicate rows.
                ConsultaSQL("SELECT Ordenes.NOrden, Ordenes.FechaEmision,Ordenes.Asunto FROM Ordenes WHERE (Ordenes.Archivado=0 OR Ordenes.Archivado IS NULL) AND Ordenes.NOrden LIKE '" & Replace(txtNOrden.Text, "'", "''") & "%' " _
                & "UNION  SELECT Subordenes.NSuborden AS NOrden, Subordenes.FechaEmision,Subordenes.Asunto FROM Subordenes INNER JOIN Ordenes ON Ordenes.NOrden = Subordenes.NOrden WHERE (Subordenes.Archivado=0 OR Subordenes.Archivado IS NULL) AND SubOrdenes.NOrden LIKE '%" & Replace(txtNOrden.Text, "'", "''") & "%' ORDER BY Ordenes.NOrden", Rs)
                ' The first row of the ordered result is taken. With no rows, the typed text and
                ' label stay as they were and no refilter happens.
                If Rs.Tables(0).Rows.Count > 0 Then
                    txtNOrden.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOrden"), "")
                    lbAsuntoOrden.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Asunto"), "")
                    Filtrar()
                End If
            End If
        End If
    End Sub

    Private Sub txtNOrden_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNOrden.TextChanged

    End Sub

    Private Sub dlgVencimientos2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' ControlBox is turned off on every resize, so the title bar shows no system menu or
        ' minimize, maximize and close buttons whatever size or state the form takes.
        Me.ControlBox = False
    End Sub


End Class
