' Lists customer invoices in the Tabla list view and runs the actions on them: view, create,
' delete, archive, mark as posted to accounting, renumber, print and recalculate IVA. Every filter
' control ends in Filtrar, which builds the shared Filtro SQL fragment from the checked options
' and the Archivado mode flag, then calls RedibujaTabla to query invoices and collected
' instalments, refill the rows, colour them by payment state and set the footer totals. Activation
' starts Timer1, whose tick reloads the list and reselects the invoice last opened, kept in the
' NFactura field, so returning from a detail form shows fresh data. Bloqueo suppresses Filtrar
' while Load sets the initial control states, and in archive mode most filter handlers skip the
' automatic reload and wait for btnFiltrar.
Partial Public Class frmFacturas
    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    ''' <summary>
    ''' SQL fragment of extra " AND ..." conditions built by Filtrar and appended to both queries in
    ''' RedibujaTabla; it names columns of Facturas, Clientes and SeriesFacturas, so both queries
    ''' must join those tables.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' View mode: True shows archived invoices, False the active ones; it selects the Archivado
    ''' condition in Filtrar and decides whether filter changes reload the list by themselves.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Number of the invoice last opened from Ver or btnSimular_Click; Timer1_Tick uses it to
    ''' reselect that row after the list is rebuilt.
    ''' </summary>
    Dim NFactura As String
    ''' <summary>
    ''' Sorter detached from Tabla while RedibujaTabla fills it and reattached afterwards; column
    ''' clicks hand it to OrdenarListView.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' True only during frmfacturas_Load, so the CheckedChanged events raised while setting up
    ''' controls do not run a query early.
    ''' </summary>
    Dim Bloqueo As Boolean

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; for example
    ''' O'Brien becomes O''Brien, and CStr turns Nothing into an empty string.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        Return Replace(CStr(Valor), "'", "''")
    End Function

    ''' <summary>
    ''' Opens the renumbering dialog for the first selected invoice, passing its number (column 1)
    ''' and date (column 2).
    ''' </summary>
    Private Sub CambioNFactura()
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim dlgCambio As New dlgCambioNFactura

        dlgCambio.Owner = Me
        dlgCambio.NFactura = Tabla.SelectedItems(0).SubItems(1).Text
        dlgCambio.Fecha = Tabla.SelectedItems(0).SubItems(2).Text
        dlgCambio.ShowDialog()

        ' The list is reloaded only when the dialog reports success and the active view is shown;
        ' in archive mode the user reloads with btnFiltrar.
        If dlgCambio.Ok = True Then
            If Archivado = False Then
                Filtrar()
            End If
        End If
    End Sub

    Private Sub Contabilidad()
        Dim Rs As DataSet
        Dim TActualizar As Boolean

        If Tabla.SelectedItems.Count = 0 Then Exit Sub

        ' The first selected row decides the direction for the whole selection: if it reads "No",
        ' every selected invoice is marked as posted, otherwise every one is unmarked.
        If Tabla.SelectedItems(0).Text = "No" Then
            TActualizar = True

            If MsgBox("¿Confirma marcar las facturas como contabilizadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        Else
            TActualizar = False
            If MsgBox("¿Confirma marcar las facturas como no contabilizadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        End If
        For Each Elemento As ListViewItem In Tabla.SelectedItems
            If TActualizar Then
                EjecutaSQL("UPDATE Facturas SET Contabilizada='1' WHERE NFactura='" & TextoSQL(Elemento.SubItems(1).Text) & "'")
                Tabla.SelectedItems.Item(0).Text = "Si"
                Tabla.SelectedItems.Item(0).ImageIndex = 24
                ' Autoarchiving is read from the first row of ConfigContabilidad; with no rows, or
                ' the flag off, marking as posted never archives anything.
                ConsultaSQL("Select autoArchivado from ConfigContabilidad", Rs)
                If Rs.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(Rs.Tables(0).Rows(0).Item("Autoarchivado"), False) Then
                        ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & TextoSQL(Elemento.SubItems(1).Text) & "'", Rs)         'Miramos si la factura debe pasar a archivado
                        ' Starts True, so an invoice with no instalment rows is archived; any
                        ' instalment that is not both posted and collected turns it False.
                        Dim DebeArchivarse As Boolean = True
                        For Each FilaRs As DataRow In Rs.Tables(0).Rows
                            If Not ExtraeCampo(FilaRs.Item("Contabilizado"), False) Then DebeArchivarse = False
                            If Not ExtraeCampo(FilaRs.Item("Cobrado"), False) Then DebeArchivarse = False
                        Next
                        ' Archiving also flags the delivery notes billed in this invoice, keeping
                        ' Facturas and Albaranes in the same archive state.
                        If DebeArchivarse Then
                            EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura='" & TextoSQL(Elemento.SubItems(1).Text) & "'")
                            EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura='" & TextoSQL(Elemento.SubItems(1).Text) & "'")
                        End If
                    End If
                End If
            Else
                EjecutaSQL("UPDATE Facturas SET Contabilizada='0' where NFactura='" & TextoSQL(Elemento.SubItems(1).Text) & "'")
                ' Unmarking updates the row in place with text and icon, so no reload is needed
                ' for this branch.
                Elemento.Text = "No"
                Elemento.ImageIndex = 25
            End If
        Next

        ' Marking may have archived invoices, which the active-view filter must then hide, so the
        ' list is rebuilt only in that case.
        If TActualizar Then
            Filtrar()
        End If

    End Sub

    ''' <summary>
    ''' Opens the instalments window for the first selected invoice, or with an empty number when
    ''' nothing is selected.
    ''' </summary>
    Private Sub Vencimientos()
        Dim dlgVencimientos As New dlgVencimientos2

        dlgVencimientos.Owner = Me
        If Tabla.SelectedItems.Count > 0 Then
            dlgVencimientos.NFactura = Tabla.SelectedItems(0).SubItems(1).Text
        Else
            dlgVencimientos.NFactura = ""
        End If
        Principal.AbrirForm(dlgVencimientos, "Vencimientos Facturas")
    End Sub

    Private Sub Buscar()
        Dim Rs As Data.DataSet
        Dim Buscador As New dlgBuscador
        Dim i As Integer

        Buscador.Owner = Me
        ' Search mode 15 without preloading; the chosen invoice number comes back in
        ' Buscador.Codigo, and an empty value means the dialog was cancelled.
        Buscador.TipoBuscador = 15
        Buscador.Cargar = False

        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            ConsultaSQL("SELECT * FROM Facturas WHERE NFactura='" & TextoSQL(Buscador.Codigo) & "'", Rs)
            ' Switches to the view that can contain the found invoice; VerArchivados does not
            ' query by itself, so Filtrar is called here, while VerNoArchivados already calls it.
            If ExtraeCampo(Rs.Tables(0).Rows(0).Item("Archivado"), False) Then
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If
            ' Clears the selection and selects the row whose number (column 1) matches; if the
            ' current filters exclude that invoice, no row ends up selected.
            For i = 0 To Tabla.Items.Count - 1
                Tabla.Items.Item(i).Selected = False
                If Tabla.Items.Item(i).SubItems(1).Text = Buscador.Codigo Then
                    Tabla.Items.Item(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Sets Archivado on each selected invoice and on its delivery notes, then reloads so those
    ''' rows leave the active view.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar las facturas seleccionadas?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Dim i As Integer
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE Facturas SET Archivado='1' " & _
                            "WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                    EjecutaSQL("UPDATE Albaranes SET Archivado='1' " & _
                           "WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears Archivado on each selected invoice only; its delivery notes keep their archive flag.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar las facturas seleccionadas?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Dim i As Integer
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE Facturas SET Archivado='0' " & _
                            "WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                Next
                Filtrar()
            End If
        End If
    End Sub

    Private Sub Nuevo()
        Dim dlgDetalles As New frmDetalleFactura

        Principal.AbrirForm(dlgDetalles, "Nueva Factura")
    End Sub

    ''' <summary>
    ''' Opens the detail form for the first selected invoice and records its number so Timer1_Tick
    ''' can reselect it when this form is activated again.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count > 0 Then
            Dim dlgDetalles As New frmDetalleFactura

            NFactura = Tabla.SelectedItems(0).SubItems(1).Text


            dlgDetalles.NFactura = Tabla.SelectedItems(0).SubItems(1).Text
            ' The detail form gets Archivado True when the archive view is shown, when column 0
            ' reads "Sí" (posted), or when the collected amount in column 6 is above zero; for
            ' example a row with 50,00 collected is flagged even if not posted.
            dlgDetalles.Archivado = Archivado Or (Tabla.SelectedItems(0).SubItems(0).Text = "Sí") Or (CDbl(Tabla.SelectedItems(0).SubItems(6).Text) > 0)
            Principal.AbrirForm(dlgDetalles, "Factura " & Tabla.SelectedItems(0).SubItems(1).Text)

        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected invoices after two confirmations, together with their dependent rows,
    ''' and keeps the linked maintenance contract consistent.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar las facturas seleccionadas?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                If MsgBox("La eliminación de facturas puede dejar huecos en la facturación" & Chr(13) & Chr(10) & _
                          "¿Desea eliminar definitivamente las facturas seleccionadas?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    Dim i As Integer
                    Dim Rs As DataSet
                    Dim Cliente As Object = ""
                    Dim Mantenimiento As String = ""
                    Dim Horas As Decimal
                    ' Selected items are indexed directly; the list is not rebuilt until after the
                    ' loop, so the indexes stay valid while rows are deleted from the database.
                    For i = 0 To Tabla.SelectedItems.Count - 1
                        'Se recogen los datos del mantenimiento para poder ajustar sus horas acumuladas al eliminar la factura.
                        Cliente = ""
                        Mantenimiento = ""
                        Horas = 0.0
                        ' The maintenance link is read before the DELETE, because afterwards the
                        ' invoice row no longer exists to supply customer, contract and included
                        ' hours.
                        ConsultaSQL("Select NCliente, NMantenimiento,HorasIncluidas from Facturas Where NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'", Rs)
                        If Rs.Tables(0).Rows.Count > 0 Then
                            ' Invoices without NMantenimiento leave Mantenimiento empty, which
                            ' skips the whole contract adjustment below.
                            If Not IsDBNull(Rs.Tables(0).Rows(0).Item("NMantenimiento")) Then
                                Cliente = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NCLiente"), "")
                                Mantenimiento = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NMantenimiento"), "")
                                Horas = ExtraeCampo(Rs.Tables(0).Rows(0).Item("HorasIncluidas"), 0)
                            End If
                        End If
                        EjecutaSQL("DELETE FROM Facturas WHERE nfactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        If Mantenimiento <> "" Then
                            'Actualizamos la fecha de última facturación en función de la fecha mayor de las facturas que quedan.
                            ConsultaSQL("Select max(fecha) AS fechaMax from Facturas Where NCliente='" & TextoSQL(Cliente) & "' and NMantenimiento='" & TextoSQL(Mantenimiento) & "'", Rs)
                            If Rs.Tables(0).Rows.Count > 0 Then
                                If Not IsDBNull(Rs.Tables(0).Rows(0).Item("fechaMax")) Then
                                    EjecutaSQL("Update MantenimientosClientes set FechaUltimaFact='" & TextoSQL(ExtraeCampo(Rs.Tables(0).Rows(0).Item("fechaMax"), "")) & "' Where  NCliente='" & TextoSQL(Cliente) & "' and NMantenimiento='" & TextoSQL(Mantenimiento) & "'")
                                Else
                                    EjecutaSQL("Update MantenimientosClientes set FechaUltimaFact=fechaInicioMantenimiento Where  NCliente='" & TextoSQL(Cliente) & "' and NMantenimiento='" & TextoSQL(Mantenimiento) & "'")
                                End If
                            End If
                            Dim Horasaux As Decimal = 0
                            ConsultaSQL("Select * from MantenimientosClientes Where NCliente='" & TextoSQL(Cliente) & "' and NMantenimiento='" & TextoSQL(Mantenimiento) & "'", Rs)
                            If Rs.Tables(0).Rows.Count > 0 Then
                                ' Only contracts not on a fixed fee track accumulated hours, so
                                ' only those are offered the adjustment.
                                If ExtraeCampo(Rs.Tables(0).Rows(0).Item("CuotaFija"), False) = False Then
                                    'Si el mantenimiento no es a cuota fija, se ajustan las horas acumuladas.
                                    If MsgBox("Esta factura corresponde a la facturacion del mantenimiento " & ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), "") & ", ¿Desea realizar el ajuste de las horas acumuladas?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                        ' The invoice's included hours are written with a dot as
                                        ' decimal separator, so a value such as 2,5 goes into the
                                        ' statement as 2.5.
                                        EjecutaSQL("Update MantenimientosClientes set horasAcumuladas=HorasAcumuladas-Horas+" & Replace(CStr(Horas), ",", ".") & " Where  NCliente='" & TextoSQL(Cliente) & "' and NMantenimiento='" & TextoSQL(Mantenimiento) & "'")
                                    End If
                                End If
                            End If
                        End If
                        ' Dependent rows are removed and references from delivery notes, repairs
                        ' and serial numbers are set to NULL, so those records become available to
                        ' bill again.
                        EjecutaSQL("DELETE FROM DetalleFactura WHERE nfactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("DELETE FROM VencimientosFacturas WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("DELETE FROM DevolucionesVencimientos WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("DELETE FROM IvaFactura WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("DELETE FROM Tickets2 WHERE Factura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("DELETE FROM TasasFactura WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("UPDATE Albaranes SET NFactura = NULL WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("UPDATE Reparaciones SET NFactura = NULL WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")
                        EjecutaSQL("UPDATE NumerosSerie SET NFacturaSalida = NULL WHERE NFacturaSalida='" & TextoSQL(Tabla.SelectedItems(i).SubItems(1).Text) & "'")

                    Next
                    ' Triggers the same refresh path as window activation: Timer1 fires, the list
                    ' is rebuilt and the last opened invoice is reselected.
                    frmfacturas_Activated(sender, e)
                End If
            End If
        End If

    End Sub

    Private Sub frmfacturas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The control box is turned off again whenever the form is resized.
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Rebuilds Tabla from two queries: one row per invoice with its IVA total, and per invoice the
    ''' sum of collected instalments that have no return recorded.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim SQL As String
        Dim Rs As Data.DataSet
        Dim RsTotales As Data.DataSet
        Dim Fila As DataRow
        Dim FilaRsTotales As DataRow
        Dim TotalIvaCobrado, TotalCobrado As Double
        Dim CobroActual As Double
        Dim ImporteCobro As Double
        Dim TotalIva As Double
        Dim TotalPendiente As Double
        Dim TotalBase As Double
        Dim contabil As Boolean
        Dim Contador As Integer
        ' The sorter is removed during the fill so each Add appends at the end;
        ' Tabla.Items(Contador) below relies on that insertion order, which an active sorter would
        ' change.
        Tabla.ListViewItemSorter = Nothing
        Tabla.BeginUpdate()
        ' IVA rows are joined with LEFT OUTER JOIN so invoices without IvaFactura rows still
        ' appear, with ImporteIva NULL; each quota is rounded to two decimals before summing.
        SQL = "SELECT Facturas.BaseImponible,Sum(Round(IvaFactura.CuotaIva,2)) AS ImporteIva, Facturas.NFactura, Facturas.Contabilizada, " & _
             "Facturas.Fecha, Clientes.Nombre AS Cliente,  Facturas.BaseImponible, Facturas.Total, Facturas.Cobrada AS Cobrada " & _
             "FROM Facturas INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
             "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
             "LEFT OUTER JOIN IvaFactura ON IvaFactura.NFactura=Facturas.NFactura " & _
              "WHERE 1=1 " & Filtro & " Group By Facturas.BaseImponible,Facturas.NFactura, Facturas.Contabilizada, " & _
             "Facturas.Fecha, Clientes.Nombre,   Facturas.BaseImponible, Facturas.Total, Facturas.Cobrada " & _
             " ORDER BY NFactura"
        ConsultaSQL(SQL, Rs)
        ' An instalment counts as collected when Cobrado=1 and no DevolucionesVencimientos row
        ' matches its invoice and number; the Facturas and Clientes joins are there so Filtro's
        ' conditions can be applied.
        ConsultaSQL("SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total " & _
         "FROM VencimientosFacturas  " & _
         " INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
         "LEFT OUTER JOIN " & _
         " DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND " & _
         "  VencimientosFacturas.Numero = DevolucionesVencimientos.NVto " & _
         "INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura " & _
         "INNER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente " & _
         "WHERE " & _
         " (DevolucionesVencimientos.Numero IS NULL) and VencimientosFacturas.Cobrado=1  " & _
         Filtro & _
         " GROUP BY VencimientosFacturas.NFactura", RsTotales)
        ' The invoice number column becomes the primary key so Rows.Find can look up each invoice;
        ' with no rows the key is not set and every invoice takes the fallback below.
        If RsTotales.Tables(0).Rows.Count > 0 Then
            Dim PrimaryKey(1) As DataColumn
            PrimaryKey(0) = RsTotales.Tables(0).Columns(0)
            RsTotales.Tables(0).PrimaryKey = PrimaryKey
        End If
        Contador = 0
        Tabla.Items.Clear()
        CobroActual = 0
        For Each Fila In Rs.Tables(0).Rows
            Dim NFactura As String = ExtraeCampo(Fila.Item("NFactura"), "")
            Dim ImporteFactura As Double = Format(ExtraeCampo(Fila.Item("Total"), 0), "0.00")
            Dim FilaBuscada As DataRow

            Dim key(0) As Object
            If RsTotales.Tables(0).Rows.Count > 0 Then
                key(0) = NFactura
                FilaBuscada = RsTotales.Tables(0).Rows.Find(key)
            Else
                FilaBuscada = Nothing
            End If

            ' Collected amount comes from the instalment sum when present; otherwise it is the
            ' full total if Cobrada reads "Sí" and zero if not.
            If Not FilaBuscada Is Nothing Then
                CobroActual = Format(ExtraeCampo(FilaBuscada.Item("Total"), 0), "0.00")
            Else
                CobroActual = Format(CDbl(IIf(ExtraeCampo(Fila.Item("Cobrada"), "") = "Sí", ExtraeCampo(Fila.Item("Total"), ""), 0)), "0.00")
            End If
            contabil = IIf(ExtraeCampo(Fila.Item("Cobrada"), "") = "Sí", True, False)

            ' Columns in order: posted, number, date, customer, base, total, collected, pending;
            ' other methods read them by these indexes.
            Tabla.Items.Add(IIf(ExtraeCampo(Fila.Item("Contabilizada"), False), "Sí", "No"))

            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("NFactura"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Fecha"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Cliente"), ""))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("BaseImponible"), 0), "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("Total"), ""), "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(CobroActual, "0.00"))
            ' Pending is total minus collected; for example a total of 121,00 with 50,00 collected
            ' shows 71,00.
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ImporteFactura - CobroActual, "0.00"))

            ' Absolute values let credit notes with negative totals be classed the same way: fully
            ' collected, partly collected, or nothing collected each get their own background
            ' colour.
            If Math.Abs(CobroActual) >= Math.Abs(ImporteFactura) Then
                Tabla.Items(Contador).BackColor = Color.FromArgb(&HFFB0FFB0)
            ElseIf Math.Abs(CobroActual) > 0 Then
                Tabla.Items(Contador).BackColor = Color.FromArgb(&HFFFFFFB0)
            Else
                Tabla.Items(Contador).BackColor = Color.FromArgb(&HFFFFB0B0)
            End If
            If ExtraeCampo(Fila.Item("Contabilizada"), False) Then
                Tabla.Items(Contador).ImageIndex = 24
            Else
                Tabla.Items(Contador).ImageIndex = 25
            End If
            ' TotalCobrado adds up invoice totals and TotalIvaCobrado adds up collected amounts;
            ' they feed lbTotalFactura and lbTotalCobFactura.
            TotalCobrado = TotalCobrado + ExtraeCampo(Fila.Item("Total"), "")
            TotalIvaCobrado = TotalIvaCobrado + CobroActual
            TotalPendiente = TotalPendiente + ImporteFactura - CobroActual
            TotalBase = TotalBase + ExtraeCampo(Fila.Item("BaseImponible"), 0)
            TotalIva = TotalIva + ExtraeCampo(Fila.Item("ImporteIva"), 0)
            Contador = Contador + 1
        Next

        Tabla.EndUpdate()
        Tabla.ListViewItemSorter = OrdenarFilas
        ' The selection is gone after the refill, so the selection-based buttons are disabled
        ' until Tabla_SelectedIndexChanged enables them again.
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnCambioNFactura.Enabled = False
        lbTotalBase.Text = Format(TotalBase, "#,##0.00")
        lbTotalIva.Text = Format(TotalIva, "#,##0.00")
        lbTotalFactura.Text = Format(TotalCobrado, "#,##0.00")
        lbTotalCobFactura.Text = Format(TotalIvaCobrado, "#,##0.00")
        lbTotalPteFactura.Text = Format(TotalPendiente, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Down arrow moves focus from the field to the list and selects its first row.
    ''' </summary>
    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub


    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Bloqueo makes the CheckedChanged raised by chCliente return early from Filtrar; the first
    ''' load comes from the Activated event through Timer1.
    ''' </summary>
    Private Sub frmfacturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloqueo = True
        AplicarPermisos()
        Archivado = False
        Tabla.ListViewItemSorter = OrdenarFilas
        chCliente.Checked = True
        Bloqueo = False
        Me.Focus()
        txtCliente.Focus()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides every editing button when ValidarPermiso reports the read-only permission for customer
    ''' invoices.
    ''' </summary>
    Sub AplicarPermisos()
        btnNuevo.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnEliminar.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnArchivar.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnContabilidad.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnCambioNFactura.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnVencimientos.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)

    End Sub


    ''' <summary>
    ''' Any selection change enables the selection-based buttons; the actions themselves check for
    ''' an empty selection.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
        btnContabilidad.Enabled = True
        btnCambioNFactura.Enabled = True
        btnSimular.Enabled = True
    End Sub


    Private Sub Tabla2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub


    ''' <summary>
    ''' Shortcuts F2 new, F3 view, Esc close and F5 delete apply only when the matching button is
    ''' enabled and visible, so they follow the same permissions and selection state; with Shift
    ''' held nothing is handled.
    ''' </summary>
    Private Sub dlgContactosPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Btn As ToolStripButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    Btn = btnNuevo

                Case Keys.F3
                    Btn = btnVer

                Case Keys.Escape
                    Btn = btnCerrar

                Case Keys.F5
                    Btn = btnEliminar

                Case Keys.Enter
                    SendEnter(Me)
            End Select

            If Not Btn Is Nothing Then
                If Btn.Enabled And Btn.Visible Then
                    Select Case e.KeyCode
                        Case Keys.F2
                            Nuevo()
                        Case Keys.F3
                            Ver()
                        Case Keys.Escape
                            Close()
                        Case Keys.F5
                            Eliminar(sender, e)
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The reload is deferred to Timer1 so the activation finishes first, including when returning
    ''' from a detail form.
    ''' </summary>
    Private Sub frmfacturas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Sorting by the clicked column is delegated to OrdenarListView with the shared sorter.
    ''' </summary>
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        Dim ColumnNumber As Integer = e.Column

        OrdenarListView(ColumnNumber, Tabla, OrdenarFilas)

    End Sub

    Private Sub chTodosClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub


    Private Sub btnArchivado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub


    ''' <summary>
    ''' Switches to archive mode without querying: the list is emptied and btnFiltrar is shown so
    ''' the user loads archived invoices explicitly.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Facturas Archivadas"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnCambioNFactura.Enabled = False
        btnFiltrar.Visible = True


    End Sub

    ''' <summary>
    ''' Switches back to active invoices, restores buttons according to permissions and reloads the
    ''' list at once.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = Not ValidarPermiso("FACTURAS CLIENTES", "SOLO LECTURA", False)
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Facturas"
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnCambioNFactura.Enabled = False
        btnFiltrar.Visible = False
        Filtrar()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()


    End Sub

    ''' <summary>
    ''' Combines the checked filters into Filtro and rebuilds the list; each part starts with AND so
    ''' it can follow the fixed "WHERE 1=1" or the collected-instalment conditions.
    ''' </summary>
    Private Sub Filtrar()
        Dim filtroCliente As String
        Dim filtroArchivo As String
        Dim filtroFecha As String

        Dim filtroCodigo As String
        Dim filtroContabilidad As String
        Dim filtroOrden As String
        Dim FiltroProforma As String

        ' Skips all work while Load is still setting up the controls.
        If Bloqueo Then Exit Sub

        If chCliente.Checked Then
            ' The accent- and case-insensitive collation lets a partial name match regardless of
            ' accents or case.
            filtroCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            filtroCliente = ""
        End If
        If chFechaInicio.Checked Then
            ' The end date gets 23:59:59 so invoices stamped during the last selected day are
            ' included.
            filtroFecha = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        Else
            filtroFecha = ""
        End If
        If Archivado Then
            filtroArchivo = " AND (Facturas.Archivado =1) "
        Else
            ' Active invoices include those whose Archivado is NULL, not only those set to 0.
            filtroArchivo = " AND (Facturas.Archivado =0 OR Facturas.Archivado IS NULL) "
        End If

        If chCodigo.Checked Then
            filtroCodigo = " AND Facturas.NFactura LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            filtroCodigo = ""
        End If

        If chOrden.Checked Then
            filtroOrden = " AND Facturas.Norden LIKE '%" & Replace(txtNOrden.Text, "'", "''") & "%' "
        Else
            filtroOrden = ""
        End If

        ' With chContabilidad unchecked filtroContabilidad stays Nothing, which VB concatenates as
        ' an empty string, so no posting condition is added.
        If chContabilidad.Checked Then
            If opContabilizadas.Checked Then
                filtroContabilidad = " AND isNull(Facturas.Contabilizada,'False')='True'"
            Else
                filtroContabilidad = " AND isNull(Facturas.Contabilizada,'False')='False'"
            End If
        End If

        If chProforma.Checked Then
            FiltroProforma = ""
        Else
            ' Pro forma series are hidden unless chProforma is checked; a NULL Proforma counts as
            ' not pro forma.
            FiltroProforma = " and isNull(SeriesFacturas.Proforma,'False')='False'"
        End If

        Filtro = FiltroProforma & filtroFecha & filtroArchivo & filtroCliente & filtroCodigo & filtroContabilidad & filtroOrden

        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Date changes reload the list automatically only in the active view.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Shows or hides the customer name field and search button, then reloads in the active view.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscar.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscar.Visible = False
        End If
        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True
            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If

        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then
            Filtrar()
        End If

    End Sub


    ''' <summary>
    ''' Search mode 1 with preloading; the chosen customer's name goes into txtCliente, whose
    ''' TextChanged reload the explicit call here repeats.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim Buscador As New dlgBuscador

        Buscador.Owner = Me
        Buscador.TipoBuscador = 1
        Buscador.Cargar = True
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            Dim Rs As Data.DataSet

            txtCliente.Text = Buscador.Nombre

            If Archivado = False Then
                Filtrar()
            End If
        End If
    End Sub

    Private Sub txtCliente_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' The timer is one-shot: it stops itself, rebuilds the list and selects the row whose number
    ''' matches the last opened invoice, if still listed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()

        For i As Integer = 0 To Tabla.Items.Count - 1
            If Tabla.Items.Item(i).SubItems(1).Text = NFactura Then
                Tabla.Items.Item(i).Selected = True
                Tabla.EnsureVisible(i)
            End If
        Next

    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub


    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub


    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()

    End Sub


    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar(sender, e)
    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Buscar()
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()


    End Sub

    Private Sub btnVencimientos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVencimientos.Click
        Vencimientos()
    End Sub

    Private Sub btnContabilidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilidad.Click
        Contabilidad()
    End Sub

    Private Sub btnCambioNFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioNFactura.Click
        CambioNFactura()
    End Sub

    ''' <summary>
    ''' La lista de facturas tal como se ve (columnas: contabilizada, número, fecha, cliente, base,
    ''' total, cobrado y pendiente), en frmImprimir.
    ''' </summary>
    Private Sub ImprimirFacturas()
        ' Builds the report rows from the displayed texts, so the amounts are parsed back with
        ' CDbl and CDate; the IVA column is computed as total minus base.
        Dim Imp As New DatosImp
        For Each Item As ListViewItem In Tabla.Items
            Imp.ListadoFacturasClientes.AddListadoFacturasClientesRow(Item.SubItems(1).Text, CDate(Item.SubItems(2).Text), "", Item.SubItems(3).Text, CDbl(Item.SubItems(4).Text), "", _
                CDbl(Item.SubItems(5).Text) - CDbl(Item.SubItems(4).Text), CDbl(Item.SubItems(5).Text), "", CDbl(Item.SubItems(6).Text), CDbl(Item.SubItems(7).Text), "", "", "")
        Next
        Dim Informe As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Informe.SetDataSource(Imp)
        MostrarInforme(Informe, "Listado de facturas", False)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirFacturas()
    End Sub


    ''' <summary>
    ''' After the import dialog closes the list is reloaded, whatever the dialog's result.
    ''' </summary>
    Private Sub btnEnviarTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarTPV.Click
        Dim dlgImportarVentasTPV As New dlgImportarVentasTPV

        dlgImportarVentasTPV.Owner = Me
        dlgImportarVentasTPV.ShowDialog()
        Filtrar()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
    End Sub

    ''' <summary>
    ''' For each selected invoice, regroups its detail lines by IVA type, deletes its IvaFactura
    ''' rows and inserts one row per type whose base is not zero.
    ''' </summary>
    Private Sub recalculaIva()
        Dim Rs As Data.DataSet
        Dim Elemento As ListViewItem
        Dim Cuota As Double
        Dim Fila As Data.DataRow
        Dim CuotaBase As Double
        Dim BaseTotal As Double
        Dim CuotaTotal As Double
        Dim Cuotat As Double
        If MsgBox("Se van a recalcular las cotas de iva de las facturas seleccionadas, ¿desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each Elemento In Tabla.SelectedItems
                ' Quotas are computed in SQL as rate times base over 100; for example a base of
                ' 100 at Valor 21 and ValorRecargo 5.2 gives a quota of 21 and a surcharge of 5.2.
                ConsultaSQL("SELECT     DetalleFactura.TipoIva, DetalleFactura.NFactura, SUM(DetalleFactura.Importe) AS Base, TiposIVA.Valor * SUM(DetalleFactura.Importe) / 100 AS Cuota, " & _
                            " TiposIVA.ValorRecargo * SUM(DetalleFactura.Importe) / 100 AS CuotaRecargo " & _
                            " FROM DetalleFactura INNER JOIN " & _
                            " TiposIVA ON DetalleFactura.TipoIva = TiposIVA.NIVA " & _
                            " WHERE     (DetalleFactura.NFactura = '" & TextoSQL(Elemento.SubItems(1).Text) & "') " & _
                            " GROUP BY DetalleFactura.NFactura, DetalleFactura.TipoIva, TiposIVA.Valor, " & _
                            "TiposIVA.ValorRecargo ", Rs)
                EjecutaSQL("delete IvaFactura Where NFactura='" & TextoSQL(Elemento.SubItems(1).Text) & "'")
                BaseTotal = 0
                CuotaTotal = 0
                CuotaBase = 0
                For Each Fila In Rs.Tables(0).Rows
                    ' Row total is base plus quota plus surcharge, 126.2 in the example above.
                    Cuota = ExtraeCampo(Fila.Item("Base"), 0) + ExtraeCampo(Fila.Item("Cuota"), 0) _
                          + ExtraeCampo(Fila.Item("CuotaRecargo"), 0)
                    If ExtraeCampo(Fila.Item("Base"), 0) <> 0 Then
                        ' Amounts are written with commas replaced by dots so they are read as
                        ' numbers by SQL.
                        EjecutaSQL("Insert into IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                                "values ('" & TextoSQL(ExtraeCampo(Fila.Item("NFactura"), "")) & "','" & TextoSQL(ExtraeCampo(Fila.Item("TipoIva"), "")) & "','" & Replace(ExtraeCampo(Fila.Item("Base"), 0), ",", ".") & "','" & Replace(ExtraeCampo(Fila.Item("Cuota"), 0), ",", ".") & "','" & Replace(ExtraeCampo(Fila.Item("CuotaRecargo"), 0), ",", ".") & "','" & Replace(Cuota, ",", ".") & "')")
                    End If

                    BaseTotal = BaseTotal + ExtraeCampo(Fila.Item("Base"), 0)
                    CuotaTotal = CuotaTotal + ExtraeCampo(Fila.Item("Cuota"), 0)
                    Cuotat = Cuotat + ExtraeCampo(Fila.Item("CuotaRecargo"), 0)
                    CuotaBase = CuotaBase + Cuota
                Next Fila
            Next Elemento
            MsgBox("Ha finalizado correctamente.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub chContabilizadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    ''' <summary>
    ''' Enter with an empty field opens the order search; with text, the first matching open order
    ''' or suborder fills the field and its subject label, and the list is reloaded.
    ''' </summary>
    Private Sub txtNOrden_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNOrden.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim Buscador As dlgBuscadorOrdenes
            Dim Rs As DataSet
            If txtNOrden.Text = "" Then
                Buscador = New dlgBuscadorOrdenes
                Buscador.Owner = Me
                Buscador.ShowDialog()
                If Buscador.NOrden <> "" Then
                    txtNOrden.Text = Buscador.NOrden
                    lbAsuntoOrden.Text = Buscador.Asunto
                    Filtrar()
                End If
            Else
                ' Orders match by prefix of NOrden, suborders when their parent order number
                ' contains the text; the union is ordered by order number and the first row wins.
                ConsultaSQL("SELECT Ordenes.NOrden, Ordenes.FechaEmision,Ordenes.Asunto FROM Ordenes " & _
                    "WHERE (Ordenes.Archivado=0 OR Ordenes.Archivado IS NULL) AND Ordenes.NOrden LIKE '" & Replace(txtNOrden.Text, "'", "''") & "%' " & _
                    "UNION " & _
                    " SELECT Subordenes.NSuborden AS NOrden, Subordenes.FechaEmision,Subordenes.Asunto FROM Subordenes " & _
                    "INNER JOIN Ordenes ON Ordenes.NOrden = Subordenes.NOrden WHERE (Subordenes.Archivado=0 OR " & _
                    "Subordenes.Archivado IS NULL) AND SubOrdenes.NOrden LIKE '%" & Replace(txtNOrden.Text, "'", "''") & "%' " & _
                    "ORDER BY Ordenes.NOrden", Rs)
                If Rs.Tables(0).Rows.Count > 0 Then
                    txtNOrden.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NOrden"), "")
                    lbAsuntoOrden.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Asunto"), "")
                    Filtrar()
                End If
            End If
        End If

    End Sub

    Private Sub txtNOrden_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNOrden.TextChanged

    End Sub

    Private Sub chOrden_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOrden.CheckedChanged
        If chOrden.Checked Then
            txtNOrden.Visible = True
            btnBuscarOrden.Visible = True
            lbAsuntoOrden.Visible = True
            txtNOrden.Focus()
        Else
            txtNOrden.Visible = False
            btnBuscarOrden.Visible = False
            lbAsuntoOrden.Visible = False
        End If
        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Filtering runs in the active view even when the search is cancelled, using whatever number
    ''' is already in the field.
    ''' </summary>
    Private Sub btnBuscarOrden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarOrden.Click
        Dim Buscador As New dlgBuscadorOrdenes

        Buscador.Owner = Me

        Buscador.ShowDialog()
        If Buscador.NOrden <> "" Then
            txtNOrden.Text = Buscador.NOrden
            lbAsuntoOrden.Text = Buscador.Asunto
        End If
        If Archivado = False Then
            Filtrar()
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Shows the posted/not-posted options with the checkbox and reloads, in either view.
    ''' </summary>
    Private Sub chContabilidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chContabilidad.CheckedChanged
        If chContabilidad.Checked Then
            opContabilizadas.Visible = True
            opNoContabilizadas.Visible = True
        Else
            opContabilizadas.Visible = False
            opNoContabilizadas.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub opContabilizadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opContabilizadas.CheckedChanged
        Filtrar()
    End Sub

    Private Sub opNoContabilizadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNoContabilizadas.CheckedChanged
        Filtrar()
    End Sub

    Private Sub chProforma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProforma.CheckedChanged
        Filtrar()
    End Sub

    Private Sub frFiltro_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frFiltro.Enter

    End Sub

    ''' <summary>
    ''' Opens the detail form for the first selected invoice in simulation mode and records its
    ''' number for reselection on return.
    ''' </summary>
    Private Sub btnSimular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimular.Click
        If Tabla.SelectedItems.Count > 0 Then
            Dim dlgDetalles As New frmDetalleFactura

            NFactura = Tabla.SelectedItems(0).SubItems(1).Text


            dlgDetalles.NFactura = Tabla.SelectedItems(0).SubItems(1).Text
            dlgDetalles.simulacion = True
            Principal.AbrirForm(dlgDetalles, "Factura " & Tabla.SelectedItems(0).SubItems(1).Text)

        End If
    End Sub

    ''' <summary>
    ''' Asks for a folder and passes the first selected invoice number, True and the chosen path to
    ''' the FacturaE constructor.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim Factura As FacturaE

        If Tabla.SelectedItems.Count > 0 Then
            If fbFactura.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Factura = New FacturaE(Tabla.SelectedItems(0).SubItems(1).Text, True, fbFactura.SelectedPath)
            End If
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
